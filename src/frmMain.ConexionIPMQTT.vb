Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Syncfusion.SfListView.WinForms
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Messages
Imports Syncfusion.Windows.Forms

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Toggles the first IP panel between connecting and disconnecting. The button's Tag holds the
    ''' state: "START" means idle and "STOP" means connected. To connect, it validates the input,
    ''' builds a new clsCliente, calls Conectar and then checks EstoyConectadoServidoTCPIP. The
    ''' panel switches to the connected look only when that check is true. Otherwise the Tag stays
    ''' "START", so the next click tries again.
    ''' </summary>
    Private Sub btnConIpConectar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConIpConectar.Click
        Try

            If btnConIpConectar.Tag = "START" Then
                If Not IsNumeric(nudConIpPuerto.Value) Then
                    MsgBoxOni(mvarCadenaTraduccion(686), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(687), Nothing)
                    Exit Sub
                End If

                Dim direccionIP As IPAddress = Nothing
                ' Commas are turned into dots before parsing, so an address typed with commas
                ' between its octets still parses. When parsing fails, a message is shown and
                ' nothing else changes.
                If IPAddress.TryParse(txtConIpIP.Text.Replace(",", "."), direccionIP) = False Then
                    MsgBoxOni(mvarCadenaTraduccion(688), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(689), Nothing)
                    Exit Sub
                End If

                ' The host passed to clsCliente gets the same comma-to-dot replacement as the
                ' parse check above, so the client uses exactly the address that was validated.
                ClienteIP = New clsCliente(txtConIpIP.Text.Replace(",", "."), Convert.ToInt32(nudConIpPuerto.Value))

                Me.Cursor = Cursors.WaitCursor
                ' The form is repainted so the wait cursor is visible before Conectar runs on the
                ' UI thread.
                Me.Refresh()
                ClienteIP.Conectar()
                Me.Cursor = Cursors.Default

                'Save preferencias
                MySettings.ConexionIP_IP = txtConIpIP.Text
                ' The address and port are saved before the connection result is checked, so they
                ' are kept even when the connection fails.
                MySettings.ConexionIP_Puerto = nudConIpPuerto.Value
                MySettings.Save()

                ' Setting Tag to "STOP" here makes the next click go to the disconnect branch.
                ' mvarConectadoxIP is the connection flag that the IP handlers in this file share.
                If ClienteIP.EstoyConectadoServidoTCPIP = True Then
                    btnConIpConectar.Tag = "STOP"
                    mvarConectadoxIP = True
                    btnConIpConectar.Text = mvarCadenaTraduccion(708)
                    lblIpEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(699)
                    pboxConIpEstadoConexion.BackgroundImage = My.Resources.Verde
                    nudConIpPuerto.Enabled = False
                    cmbPuertos.Enabled = False
                    ' The light test stays disabled while an IP connection is open. Both branches
                    ' of the disconnect path turn it back on.
                    Habilitar_TestLuminoso(False)
                End If
            Else
                CierreConexionIP()
                Habilitar_TestLuminoso(True)
            End If
        Catch ex As Exception
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same START/STOP flow as btnConIpConectar_Click, but for the second panel. The
    ''' cleaned address is written back into the text box. When the beacon-server option is
    ''' unchecked, an identification string is sent right after a successful connection.
    ''' </summary>
    Private Sub btnConIpConectar_v2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConIpConectar_v2.Click
        Try

            If btnConIpConectar_v2.Tag = "START" Then
                If Not IsNumeric(nudConIpPuerto_v2.Value) Then
                    MsgBoxOni(mvarCadenaTraduccion(686), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(687), Nothing)
                    Exit Sub
                End If

                Dim direccionIP As IPAddress = Nothing
                ' Commas become dots and spaces are removed, and the result is written back to the
                ' text box. That cleaned text is what clsCliente receives and what is saved in the
                ' settings.
                txtConIpIP_v2.Text = txtConIpIP_v2.Text.Replace(",", ".").Replace(" ", "")
                If IPAddress.TryParse(txtConIpIP_v2.Text.Replace(",", ".").Replace(" ", ""), direccionIP) = False Then
                    MsgBoxOni(mvarCadenaTraduccion(688), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(689), Nothing)
                    Exit Sub
                End If

                ClienteIP = New clsCliente(txtConIpIP_v2.Text, Convert.ToInt32(nudConIpPuerto_v2.Value))

                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                ClienteIP.Conectar()
                Me.Cursor = Cursors.Default

                'Save preferencias
                MySettings.ConexionIP_IP = txtConIpIP_v2.Text
                MySettings.ConexionIP_Puerto = nudConIpPuerto_v2.Value
                MySettings.Save()

                If ClienteIP.EstoyConectadoServidoTCPIP = True Then
                    If rbtnConIpBalizaServidor.Checked = False Then
                        ' Puts the installation and remote numbers between dollar signs. For
                        ' example, installation 3 and remote 12 give "$3,12$". It is sent as ASCII
                        ' followed by CR LF.
                        Dim codigo As String = "$" & nudConIpNumInstalacion.Value & "," & nudConIpNumRemota.Value & "$"
                        ClienteIP.EnviarDatos(Encoding.ASCII.GetBytes(codigo & vbCrLf))
                    End If
                    btnConIpConectar_v2.Tag = "STOP"
                    mvarConectadoxIP = True
                    btnConIpConectar_v2.Text = mvarCadenaTraduccion(708)
                    lblIpEstadoConexion_v2.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(699)
                    pboxConIpEstadoConexion_v2.BackgroundImage = My.Resources.Verde
                    nudConIpPuerto_v2.Enabled = False
                    ' cmbPuertos is disabled during an IP connection. CierreConexionIP enables it
                    ' again.
                    cmbPuertos.Enabled = False
                    Habilitar_TestLuminoso(False)
                End If
            Else
                CierreConexionIP()
                Habilitar_TestLuminoso(True)
            End If
        Catch ex As Exception
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Resets both IP panels to the disconnected state, whichever panel opened the connection,
    ''' because they share ClienteIP and mvarConectadoxIP. The connect buttons and the
    ''' connection-terminated handler both call it. Desconectar runs only when the client reports
    ''' that it is still connected.
    ''' </summary>
    Private Sub CierreConexionIP()
        Try
            cmbPuertos.Enabled = True
            pboxConIpEstadoConexion.BackgroundImage = My.Resources.Rojo
            nudConIpPuerto.Enabled = True
            pboxConIpEstadoConexion_v2.BackgroundImage = My.Resources.Rojo
            nudConIpPuerto_v2.Enabled = True

            If ClienteIP.EstoyConectadoServidoTCPIP = True Then ClienteIP.Desconectar()

            btnConIpConectar.Tag = "START"
            nudConIpPuerto.Enabled = True
            ' The button caption reuses a translated string, with "GPRS" replaced by "IP".
            btnConIpConectar.Text = mvarCadenaTraduccion(702).Replace("GPRS", "IP")
            lblIpEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(698)
            btnConIpConectar.Enabled = True

            btnConIpConectar_v2.Tag = "START"
            nudConIpPuerto_v2.Enabled = True
            btnConIpConectar_v2.Text = mvarCadenaTraduccion(702).Replace("GPRS", "IP")
            lblIpEstadoConexion_v2.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(698)
            btnConIpConectar_v2.Enabled = True

            Me.Cursor = Cursors.Default
            mvarConectadoxIP = False

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(mvarCadenaTraduccion(695).Replace("GPRS", "IP") + ": " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the client's ConexionTerminada event, which can be raised off the UI thread. In that
    ''' case, BeginInvoke queues this same method on the UI thread without waiting. The second call
    ''' then shows the notice and resets both panels through CierreConexionIP.
    ''' </summary>
    Private Sub Permitir_CerrarConexion_ConexionIP() Handles ClienteIP.ConexionTerminada
        If Me.InvokeRequired Then
            Dim delegado As New Delegate_CerrarConexion_ConexionIP(AddressOf Permitir_CerrarConexion_ConexionIP)
            Me.BeginInvoke(delegado)
        Else
            MsgBoxOni(mvarCadenaTraduccion(778), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            CierreConexionIP()
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Handles ConexionConServidorEstablecida using the same BeginInvoke re-entry. On the UI
    ''' thread, it puts both IP panels into the connected state and sets both Tags to "STOP", so the
    ''' next click on either button disconnects. It also calls HabilitarBotones(True).
    ''' </summary>
    Public Sub ConexionConIP() Handles ClienteIP.ConexionConServidorEstablecida
        Try
            If Me.InvokeRequired Then
                Dim delegado As New Delegate_ConexionConIP(AddressOf ConexionConIP)
                Me.BeginInvoke(delegado)
            Else
                btnConIpConectar.Tag = "STOP"
                btnConIpConectar_v2.Tag = "STOP"
                mvarConectadoxIP = True
                pboxConIpEstadoConexion.BackgroundImage = My.Resources.Verde
                nudConIpPuerto.Enabled = False
                lblIpEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(779)
                btnConIpConectar.Text = mvarCadenaTraduccion(708)
                btnConIpConectar.Enabled = True
                pboxConIpEstadoConexion.BackgroundImage = My.Resources.Verde
                pboxConIpEstadoConexion_v2.BackgroundImage = My.Resources.Verde
                nudConIpPuerto_v2.Enabled = False
                lblIpEstadoConexion_v2.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(779)
                btnConIpConectar_v2.Text = mvarCadenaTraduccion(708)
                btnConIpConectar_v2.Enabled = True
                pboxConIpEstadoConexion_v2.BackgroundImage = My.Resources.Verde
                Me.Cursor = Cursors.Default
                HabilitarBotones(True)
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The IP and Bluetooth status labels share this handler, but it always reads
    ''' lblIpEstadoConexion's text. When that text contains translation 707, both IP labels are
    ''' tagged "RECON", turned red and given the yellow indicator. Otherwise the tags are cleared
    ''' and the colour is copied from lblIPpublica.
    ''' </summary>
    Private Sub lblIpEstadoConexion_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblIpEstadoConexion.TextChanged, lblBTEstadoConexion.TextChanged
        Try
            ' Exits while the translation table has not been loaded, because the index lookups
            ' below would fail without it.
            If IsNothing(mvarCadenaTraduccion) = True Then Exit Sub
            If InStr(lblIpEstadoConexion.Text, mvarCadenaTraduccion(707)) > 0 Then
                lblIpEstadoConexion.Tag = "RECON"
                lblIpEstadoConexion.ForeColor = Color.Red
                pboxConIpEstadoConexion.BackgroundImage = My.Resources.Amarillo

                lblIpEstadoConexion_v2.Tag = "RECON"
                lblIpEstadoConexion_v2.ForeColor = Color.Red
                pboxConIpEstadoConexion_v2.BackgroundImage = My.Resources.Amarillo
            Else
                lblIpEstadoConexion.Tag = ""
                lblIpEstadoConexion.ForeColor = lblIPpublica.ForeColor

                lblIpEstadoConexion_v2.Tag = ""
                lblIpEstadoConexion_v2.ForeColor = lblIPpublica.ForeColor
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub lblTituloMqtt_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloMqtt.MouseDown
        ReleaseCapture()
        SendMessage(pnlMQTTconf.Handle, &H112, 61458, 0)
    End Sub

    ''' <summary>
    ''' Fills the MQTT settings panel from the saved preferences and then shows it at 100,100.
    ''' Loading has its own Try, so an error in one field skips the rest of the loading but still
    ''' shows the panel.
    ''' </summary>
    Private Sub BtnMQTTConfig_Click(sender As Object, e As EventArgs) Handles btnMQTTConfig.Click
        Try

            Try
                'Si hay preferencias las recupero
                txtMqttTopic.Text = MySettings.ConexionMQTT_Topic
                ' Called after the topic text is set. The connect handler later requires both
                ' mvarMQTT_Topic_Publish and mvarMQTT_Topic_Subscribe to be non-empty.
                MontarCadenasMQTT()
                txtConMQTT_Direccion.Text = MySettings.ConexionMQTT_Direccion
                txtConMQTT_Usuario.Text = MySettings.ConexionMQTT_Usuario
                txtConMQTT_Password.Text = MySettings.ConexionMQTT_Pass
                ' A saved index is applied only when it is below 5. That matches the indexes 0 to
                ' 4 that the connect handler maps to SSL settings.
                If MySettings.ConexionMQTT_Ssl < 5 Then cmbConMQTT_Ssl.SelectedIndex = MySettings.ConexionMQTT_Ssl
                ' The port is applied only when the saved text is non-empty and numeric. Otherwise
                ' the control keeps its current value.
                If MySettings.ConexionMQTT_Puerto <> "" Then
                    If IsNumeric(MySettings.ConexionMQTT_Puerto) Then nudConMQTT_Puerto.Value = MySettings.ConexionMQTT_Puerto
                End If
            Catch ex As Exception
                'Nada que hacer si hay error
            End Try

            pnlMQTTconf.Location = New Point(100, 100)
            pnlMQTTconf.Visible = True
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMQTTConfigCerrar_Click(sender As Object, e As EventArgs) Handles btnMQTTConfigCerrar.Click
        pnlMQTTconf.Visible = False
    End Sub

    ''' <summary>
    ''' Saves every MQTT field, including the timeout, and calls MontarCadenasMQTT after setting the
    ''' topic. Hiding the panel comes after Save, and exceptions are swallowed. If saving fails, the
    ''' panel stays open and no message is shown.
    ''' </summary>
    Private Sub BtnMQTTGuardar_Click(sender As Object, e As EventArgs) Handles btnMQTTGuardar.Click
        Try
            MySettings.ConexionMQTT_Topic = txtMqttTopic.Text
            MontarCadenasMQTT()
            MySettings.ConexionMQTT_Direccion = txtConMQTT_Direccion.Text
            MySettings.ConexionMQTT_Puerto = nudConMQTT_Puerto.Value
            MySettings.ConexionMQTT_Usuario = txtConMQTT_Usuario.Text
            MySettings.ConexionMQTT_Pass = txtConMQTT_Password.Text
            MySettings.ConexionMQTT_Ssl = cmbConMQTT_Ssl.SelectedIndex
            MySettings.TimeOut = Convert.ToInt32(nudConMQTT_TimeOut.Value)
            MySettings.Save()
            pnlMQTTconf.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gives MQTT the same START/STOP toggle as the IP buttons. Before connecting, it requires a
    ''' non-empty broker address with no commas and both topics set. Any exception puts the Tag back
    ''' to "START" and re-enables the config button, so the user can try again.
    ''' </summary>
    Private Sub BtnConMQTTConectar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConMQTTConectar.Click
        Try
            If btnConMQTTConectar.Tag = "START" Then
                If Not IsNumeric(nudConMQTT_Puerto.Value) Then
                    MsgBoxOni(mvarCadenaTraduccion(686), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(687), Nothing)
                    Exit Sub
                End If

                If txtConMQTT_Direccion.Text = "" Or InStr(txtConMQTT_Direccion.Text, ",") > 0 Then
                    MsgBoxOni(mvarCadenaTraduccion(688).Replace("IP", "MQTT"), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(689), Nothing)
                    Exit Sub
                End If

                If mvarMQTT_Topic_Publish = "" Or mvarMQTT_Topic_Subscribe = "" Then
                    MsgBoxOni(mvarCadenaTraduccion(688).Replace("IP", "MQTT"), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(689), Nothing)
                    Exit Sub
                End If



                pnlMQTTconf.Visible = False

                'iniciamos la conexión
                Dim broker As String = txtConMQTT_Direccion.Text
                Dim port As Integer = nudConMQTT_Puerto.Text
                Dim user As String = txtConMQTT_Usuario.Text
                Dim pass As String = txtConMQTT_Password.Text
                Dim ssl As Integer = cmbConMQTT_Ssl.SelectedIndex
                Dim sslProtocol As MqttSslProtocols = MqttSslProtocols.None
                Dim IsSsl As Boolean = True


                ' Maps the combo index to the transport. Index 0 is plain TCP with no SSL, and
                ' indexes 1 to 4 use SSL with the listed protocol. Any other index, such as -1
                ' with nothing selected, keeps protocol None with IsSsl still True.
                Select Case ssl
                    Case 0
                        sslProtocol = MqttSslProtocols.None
                        IsSsl = False
                    Case 1
                        sslProtocol = MqttSslProtocols.SSLv3
                    Case 2
                        sslProtocol = MqttSslProtocols.TLSv1_0
                    Case 3
                        sslProtocol = MqttSslProtocols.TLSv1_1
                    Case 4
                        sslProtocol = MqttSslProtocols.TLSv1_2
                End Select


                ' Builds the M2Mqtt client with the broker, port, secure flag and SSL protocol.
                ' Both certificate arguments are Nothing.
                ClienteMQTT = New MqttClient(broker, port, IsSsl, Nothing, Nothing, sslProtocol)
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                ' Connect is synchronous on the UI thread, which is why the wait cursor is set
                ' before the call. The client ID is empty, and the user and password come from the
                ' panel.
                ClienteMQTT.Connect("", user, pass)
                Me.Cursor = Cursors.Default
                Me.Refresh()

                'Save preferencias
                MySettings.ConexionMQTT_Direccion = txtConMQTT_Direccion.Text
                MySettings.ConexionMQTT_Puerto = nudConMQTT_Puerto.Value
                MySettings.ConexionMQTT_Usuario = txtConMQTT_Usuario.Text
                MySettings.ConexionMQTT_Pass = txtConMQTT_Password.Text
                MySettings.ConexionMQTT_Ssl = ssl
                MySettings.Save()

                ' The handler and the subscription are added only after a successful connect, so
                ' MQTT_DataReceived never sees a half-connected client.
                If ClienteMQTT.IsConnected = True Then
                    btnConMQTTConectar.Tag = "STOP"
                    mvarConectadoxMQTT = True
                    btnMQTTConfig.Enabled = False

                    'Cargar manejador de MQTT
                    AddHandler ClienteMQTT.MqttMsgPublishReceived, AddressOf MQTT_DataReceived
                    Dim strTopic(0) As String
                    Dim QoSLevels(0) As Byte
                    strTopic(0) = mvarMQTT_Topic_Subscribe
                    ' The single subscribed topic uses QoS level 1.
                    QoSLevels(0) = &H1
                    ClienteMQTT.Subscribe(strTopic, QoSLevels)


                    btnConMQTTConectar.Text = mvarCadenaTraduccion(708)
                    lblMQTTEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(699)
                    pboxConMQTTEstadoConexion.BackgroundImage = My.Resources.Verde
                    nudConMQTT_Puerto.Enabled = False
                    cmbPuertos.Enabled = False
                    Habilitar_TestLuminoso(False)


                End If
            Else
                ' The cancel flag is raised before closing, so any code that checks
                ' mvarProcesoConexionCanceladoPorUsuario treats this disconnect as requested by
                ' the user.
                mvarProcesoConexionCanceladoPorUsuario = True
                CierreConexionMQTT()
                btnConMQTTConectar.Tag = "START"
                btnMQTTConfig.Enabled = True
                Habilitar_TestLuminoso(True)
            End If
        Catch ex As Exception
            btnConMQTTConectar.Tag = "START"
            btnMQTTConfig.Enabled = True
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Me.Cursor = Cursors.Default
            Me.Refresh()
        End Try
    End Sub

    ''' <summary>
    ''' Puts the MQTT panel back in the disconnected state, with Tag "START", caption and label.
    ''' Disconnect is called only when the client reports that it is connected.
    ''' </summary>
    Private Sub CierreConexionMQTT()
        Try
            cmbPuertos.Enabled = True
            pboxConMQTTEstadoConexion.BackgroundImage = My.Resources.Rojo
            nudConMQTT_Puerto.Enabled = True


            If ClienteMQTT.IsConnected Then ClienteMQTT.Disconnect()


            btnConMQTTConectar.Tag = "START"
            nudConMQTT_Puerto.Enabled = True
            ' The caption reuses the GPRS connect string, with "GPRS" replaced by "MQTT".
            btnConMQTTConectar.Text = mvarCadenaTraduccion(702).Replace("GPRS", "MQTT")
            lblMQTTEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(698)
            btnConMQTTConectar.Enabled = True

            Me.Cursor = Cursors.Default
            mvarConectadoxMQTT = False

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(mvarCadenaTraduccion(695).Replace("GPRS", "MQTT") + ": " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    Private Sub BtnMQTT_Cancelar_Click(sender As Object, e As EventArgs) Handles btnMQTT_Cancelar2.Click
        mvarProcesoConexionCanceladoPorUsuario = True
    End Sub

    ''' <summary>
    ''' The countdown timer runs only while the timeout panel is visible.
    ''' </summary>
    Private Sub pnlMQTT_TimeOut_VisibleChanged(sender As Object, e As EventArgs) Handles pnlMQTT_TimeOut.VisibleChanged
        If sender.visible Then

            tmrConexionMQTT.Enabled = True
        Else
            tmrConexionMQTT.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Counts lblMQTT_TimeOut down in MM:SS form, one step per tick. A single number counts as
    ''' whole minutes, so "5" becomes "04:59". With two parts, "02:10" becomes "02:09", "02:00"
    ''' becomes "01:59", and "00:00" stays "00:00". Text that is not numeric raises an exception,
    ''' which is swallowed, so the label does not change.
    ''' </summary>
    Private Sub tmrConexionMQTT_Tick(sender As Object, e As EventArgs) Handles tmrConexionMQTT.Tick
        Try
            Dim lastValueStr As String()
            Dim newValue As String

            lastValueStr = Split(lblMQTT_TimeOut.Text, ":")
            If lastValueStr.Length = 1 Then
                If IsNumeric(lastValueStr(0)) AndAlso lastValueStr(0) > 0 Then
                    newValue = (lastValueStr(0) - 1).ToString.PadLeft(2, "0") + ":59"
                    lblMQTT_TimeOut.Text = newValue
                End If
            Else
                If lastValueStr(1) > 0 Then
                    newValue = lastValueStr(0) + ":" + (lastValueStr(1) - 1).ToString.PadLeft(2, "0")
                ElseIf lastValueStr(0) = 0 And lastValueStr(1) = 0 Then
                    newValue = "00:00"
                Else
                    newValue = (lastValueStr(0) - 1).ToString.PadLeft(2, "0") + ":59"
                End If
                lblMQTT_TimeOut.Text = newValue

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The MQTT version of the status-label handler. Text containing translation 707 gives the
    ''' "RECON" tag, red text and the yellow indicator. The else branch resets only the tag and the
    ''' colour.
    ''' </summary>
    Private Sub lblMqTTEstadoConexion_TextChanged(sender As Object, e As EventArgs) Handles lblMQTTEstadoConexion.TextChanged
        Try
            If IsNothing(mvarCadenaTraduccion) = True Then Exit Sub
            If InStr(lblMQTTEstadoConexion.Text, mvarCadenaTraduccion(707)) > 0 Then
                lblMQTTEstadoConexion.Tag = "RECON"
                lblMQTTEstadoConexion.ForeColor = Color.Red
                pboxConMQTTEstadoConexion.BackgroundImage = My.Resources.Amarillo
            Else
                lblMQTTEstadoConexion.Tag = ""
                lblMQTTEstadoConexion.ForeColor = lblIPpublica.ForeColor
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

End Class
