' Links the main form to a beacon over a serial or Bluetooth port and over a TCP gateway session.
' Serial data arrives in comActivo_DataReceived on the port's worker thread, which either gathers
' setup text until a '#' arrives or appends raw bytes to mvarDatosRecibidosCOM.
' Procesar_Trama_Respuesta routes a complete response frame to a fill-in routine chosen by its
' type and subtype bytes. The gateway side builds clsCliente on a button press, sends it a random
' four-digit key and starts a countdown; the client's events and CierreConexionGPRS then move the
' shared flags and controls between the connected and idle states. Helpers that may run off the UI
' thread re-post themselves with BeginInvoke before touching controls.
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Syncfusion.Windows.Forms.Tools

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns False for a Nothing frame, for text that holds the response header more than once,
    ''' for a frame whose byte 10 is not 1, or when any step throws. A frame shorter than 11 bytes
    ''' fails at the fixed offsets below, and the Catch turns that into a message box and False.
    ''' Otherwise the result is True, except for subtype 0, whose result comes from the
    ''' configuration routine.
    ''' </summary>
    Public Function Procesar_Trama_Respuesta(TramaIn() As Byte) As Boolean
        Try
            If IsNothing(TramaIn) Then
                Return False
            End If

            ' The ASCII text is used only to count headers; null padding is stripped so it does
            ' not split or lengthen the text.
            Dim TramaString As String = System.Text.Encoding.ASCII.GetString(TramaIn).Replace(vbNullChar, "")

            ' One header at the start yields two pieces: an empty one and the rest. A frame with
            ' no header yields one piece and is still processed. Two headers, as in two frames run
            ' together, yield three pieces and the frame is rejected, with the raw text shown to
            ' the user.
            Dim SplitTramas = Split(TramaString, mvarCabeceraTramaRespuesta)
            If SplitTramas.Length > 2 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(694) & ": " & TramaString, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If

            ' Type, subtype and the flag byte are read at fixed offsets 5, 6 and 10 of the raw
            ' byte array, not of the stripped text.
            Dim Tipo As Byte = TramaIn(5)
            Dim subtipo As Byte = TramaIn(6)
            Dim Byte_FW_SinWho As Integer = TramaIn(10)

            ' A 13-byte type 0, subtype 18 frame from the BTV5 model on the Iridium transmission
            ' mode is accepted whatever its byte 10 holds.
            If mvarTipoBaliza = TipoBaliza.MODELO_BTV5 AndAlso fComunicacion.cmbComPuertoTelemando.SelectedIndex = MODO_TRANSMISION.Iridium AndAlso Tipo = 0 AndAlso subtipo = 18 AndAlso TramaIn.Length = 13 Then
                Byte_FW_SinWho = 1
            End If

            ' Byte 10 must be exactly 1 for any routing to happen; every other value goes to the
            ' warning branch below.
            If Byte_FW_SinWho = 1 Then

                Select Case Tipo
                    Case 0
                        ' Subtypes that hold only a comment, and any subtype not listed, do
                        ' nothing but still reach Return True.
                        Select Case subtipo
                            Case 1
                                'Verificar contador de contaminantes.
                            Case 9
                                'Configuracion del transpondedor aCid  RX
                            Case 19
                                'pasarela GPRS RX
                            Case 20
                                'Interrogar GPRS RX
                            Case 21
                                'Confirmar GPRS RX
                            Case 22
                                'Anular detecciones RX
                            Case 0
                                ' Only this subtype hands back its routine's own result instead of
                                ' the fixed True.
                                Return Rellenar_Controles_CONFIGURACION(TramaIn)
                            Case 15
                                Rellenar_Controles_ESTADO_PARTE_1(TramaIn)

                            Case 16
                                Rellenar_Controles_ESTADO_PARTE_2(TramaIn)

                            Case 17
                                Rellenar_Controles_ESTADO_PARTE_3(TramaIn)
                            Case 2
                                Rellenar_Controles_ESTADO_EXTRAS(TramaIn)
                            Case 4
                                Rellenar_Controles_ALARMAS(TramaIn)
                            Case 5
                                Rellenar_Controles_GPS(TramaIn)
                            Case 3
                                Rellenar_Controles_TEST(TramaIn)
                            ' Subtypes 6 and 7 share one handler, and subtype 8 uses the
                            ' table-version variant.
                            Case 6
                                Completar_FicheroVirtual_Ritmos(TramaIn)
                            Case 7
                                Completar_FicheroVirtual_Ritmos(TramaIn)
                            Case 8
                                Completar_FicheroVirtual_Ritmos_versionTabla(TramaIn)
                            Case 24
                                Completar_Ritmos_DatosExtras(TramaIn)

                            Case 10
                                Rellenar_Controles_ESTADO_AIS(TramaIn)

                            Case 11
                                Rellenar_Controles_INFO_IRIDIUM(TramaIn)
                            Case 12
                                Rellenar_Controles_CONF_GSM(TramaIn)
                            Case 13
                                Rellenar_Controles_CONF_RADIO(TramaIn)
                            Case 14

                                Rellenar_Controles_INFO_RADIO(TramaIn)

                            Case 18
                                Rellenar_Controles_INFO_LAN(TramaIn)
                            ' Subtype 40 means different data on different models; on any other
                            ' model nothing is filled in, yet True is still returned.
                            Case 40
                                If mvarTipoBaliza = TipoBaliza.MODELO_500F Then
                                    Rellenar_Controles_CONF_MODBUS(TramaIn)
                                ElseIf mvarTipoBaliza = TipoBaliza.MODELO_BTV5 Then
                                    Rellenar_Controles_CONF_LAN(TramaIn)
                                End If
                            Case 23
                                Rellenar_Controles_CONF_IOT(TramaIn)
                            Case 50
                                Rellenar_Controles_CONF_IR(TramaIn)
                        End Select

                    ' Type 1 and type 2 frames are accepted without any action, and so is any
                    ' other type value.
                    Case 1

                        'ENVIO
                        If subtipo = 0 Then
                            'confirmacion del envio tabla
                        ElseIf subtipo = 1 Then
                            'confirmacion del envio tabla FW
                        End If
                    Case 2
                        'PEDIR CONFIGURACION INICIAL
                End Select
                Return True
            Else
                ' The warning goes up before mvarEsFwSinWho is cleared, and the False return tells
                ' the caller the frame was not used.
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(832), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Me)
                mvarEsFwSinWho = False
                Return False
            End If

        Catch ex As Exception
            ' A frame too short for the byte offsets lands here.
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False

        End Try

    End Function


    ''' <summary>
    ''' Runs on the serial port's worker thread, so every control change below goes through
    ''' BeginInvoke or a helper that marshals itself.
    ''' </summary>
    Private Sub comActivo_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles comActivo.DataReceived

        Dim CadenaIn As String = ""
        Dim stringin2 As String = ""


        Try
            ' Setup mode: the reply may come in several pieces, so text gathers in
            ' mvarLastTramaRecibida across events. After a 200 ms pause, a '#' anywhere in the
            ' gathered text ends setup mode, and later events take the binary path.
            If mvarEstableciendoConexionBT Then
                comActivo.ReadTimeout = 200
                CadenaIn = comActivo.ReadExisting()
                Console.WriteLine("**")
                Console.Write(CadenaIn)
                If Not IsNothing(CadenaIn) Then
                    If CadenaIn.Length > 0 Then
                        mvarLastTramaRecibida = mvarLastTramaRecibida & CadenaIn
                        Mi_Sleep(200)
                        If Not IsNothing(mvarLastTramaRecibida) Then
                            If mvarLastTramaRecibida.Length > 0 Then
                                If mvarLastTramaRecibida.Contains("#") = True Then
                                    mvarEstableciendoConexionBT = False
                                End If
                            End If
                        End If
                    End If
                End If

                ' Leaving here keeps setup text out of the binary buffer.
                Exit Sub
            End If


            ' With no bytes waiting, Num_Bytes is 0 and the array is declared with upper bound -1,
            ' which makes it empty, so the read and the append do nothing.
            Dim Num_Bytes As Integer = comActivo.BytesToRead()
            Dim mArrData(Num_Bytes - 1) As Byte
            comActivo.Read(mArrData, 0, Num_Bytes)
            ' La trama que vamos recibiendo vamos acumulándolas en la propiedad
            ' mvarDatosRecibidosCOM
            If IsNothing(mvarDatosRecibidosCOM) Then
                ' ReDim to -1 gives an empty array, so Concat always has a first source.
                ReDim mvarDatosRecibidosCOM(-1)
            End If
            ' Concat builds a new array that holds the old bytes followed by this chunk. Nothing
            ' in this handler clears the buffer, so it grows until another part of the form resets
            ' it.
            mvarDatosRecibidosCOM = System.Linq.Enumerable.Concat(mvarDatosRecibidosCOM, mArrData).ToArray()

            ' The echo to the console form and the debug file happens only while connected over
            ' Bluetooth with console output switched on.
            If mvarConectadoxBT = True Then
                If mvarMostrarInfoConsolaBT Then
                    stringin2 = System.Text.Encoding.ASCII.GetString(mArrData)
                    MostrarTextoConsola_v2(stringin2)
                    Filedebug(stringin2)
                End If
            End If

            If mvarConectadoxBT Then

                ' Status markers are searched for in this chunk alone, so a marker split across
                ' two reads is not matched.
                Dim cadena = System.Text.Encoding.ASCII.GetString(mArrData)
                ' InStr returns a position, and any non-zero value counts as True here.
                If InStr(cadena, "+DISCONNECT") Then
                    Inicializar_BotonBlueTooth()
                    Me.BeginInvoke(New MethodInvoker(Sub() ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(849), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)))
                ElseIf InStr(cadena, "+JDY-25M-START") > 0 Then

                    ' A module start banner triggers a warning only when the code did not ask for
                    ' the reset itself. The flag is cleared on both paths, so only the next banner
                    ' counts as expected.
                    If mvarResetRealizadoPorCodigo = False Then
                        Me.BeginInvoke(New MethodInvoker(Sub() ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(850), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)))
                    End If

                    mvarResetRealizadoPorCodigo = False

                End If

            End If


        Catch ex As Exception
            ' Errors go only to the console, so a failed read is silent in the UI.
            Console.WriteLine("Error:" & ex.Message & "CadenaIn: " & CadenaIn)
        End Try

    End Sub

    ''' <summary>
    ''' May be called from the serial thread; it re-posts itself to the UI thread and then appends
    ''' only when a form named frmConsola is open.
    ''' </summary>
    Public Sub MostrarTextoConsola_v2(texto As String)

        If Me.InvokeRequired Then
            ' Como es un hilo diferente (Account conviene usar Invoke) para que se 
            ' ejecute con el hilo principal
            ' Si fuese con el mismo hilo en el que se crearon puede usarse BeginInvoke
            ' que es como el . pero asincronamente sin hasta que el hilo principal no puede.
            Dim d As New Delegado_MostrarTextoConsola_v2(AddressOf MostrarTextoConsola_v2)
            ' BeginInvoke queues the call and returns at once, so the serial thread does not wait
            ' for the UI.
            Me.BeginInvoke(d, New Object() {texto})
        Else
            Try
                Dim FormAbierto As Boolean = False
                ' The open-form check runs by form name, and the default frmConsola instance is
                ' then written to.
                For Each F As Form In My.Application.OpenForms
                    If F.Name = "frmConsola" Then
                        FormAbierto = True
                    End If
                Next

                If FormAbierto = False Then
                    Exit Sub
                End If

                ' ScrollToCaret after AppendText keeps the newest text in view.
                frmConsola.rtbConsola.AppendText(texto)
                frmConsola.rtbConsola.ScrollToCaret()


            Catch ex As Exception
                Console.WriteLine("MostrarTextoConsola: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try

            ' Both branches set the same user mode; only the Msmtsunami user type goes straight to
            ' the PRO configuration.
            If MySettings.TipoUsuario = TIPO_USUARIO.Msmtsunami Then
                mvarModoUsuario = MODO_USUARIO.TELSAREX
                Habilitar_Configuracion_PRO()
            Else
                ' The basic mode starts as the logo's double-click leaves PRO mode: its controls
                ' hidden behind the password.
                mvarModoUsuario = MODO_USUARIO.TELSAREX
                picLogoTELSAREX_Click(picLogoTelsarex, EventArgs.Empty)
            End If


            ' The Bluetooth check box is shown only when the selected port item's text contains
            ' "COM".
            If InStr(cmbPuertos.SelectedItem, "COM") > 0 Then
                chkMainBluetooth.Visible = True
                chkMainBluetooth.Visible = True
            Else
                chkMainBluetooth.Visible = False
            End If

            ' Above 100% scaling, the form is moved near the top-left and its height is capped to
            ' the primary screen's working area, and the panel scrolls over an area the size of
            ' fInformacion.
            If mvarEscalaDPI > 1 Then
                Me.Location = New Point(-15, 0)
                Dim primaryScreen As Screen = Screen.PrimaryScreen
                If Me.Height > primaryScreen.WorkingArea.Height Then
                    Me.Height = primaryScreen.WorkingArea.Height
                End If
                ' En lugar de Height le daremos el máximo permitido por la pantalla
                pnlContenedorFormularios.AutoScroll = True
                pnlContenedorFormularios.AutoScrollMinSize = fInformacion.Size
                pnlContenedorFormularios.VerticalScroll.Visible = True
                pnlContenedorFormularios.HorizontalScroll.Visible = True
                ' The "125" in the message is replaced by the actual scale in percent, so a scale
                ' of 1.5 shows 150.
                MsgBox(mvarCadenaTraduccion(885).Replace("125", mvarEscalaDPI * 100), MsgBoxStyle.Exclamation)
            End If


        Catch ex As Exception

        End Try

    End Sub
    '
    Private Sub btnConectarPasarelaGPRS_Click(sender As Object, e As EventArgs) Handles btnConectarPasarelaGPRS.Click

        Try

            ' The button's Tag holds the state: "START" opens a session and any other value closes
            ' it.
            If btnConectarPasarelaGPRS.Tag = "START" Then

                Dim ipPublica As String = ""

                ' The public address is shown on its label before any input is checked.
                ipPublica = WhatsmyIP()

                lblIPpublica.Text = mvarCadenaTraduccion(696) & " " & ipPublica

                If Not IsNumeric(nudServerPort.Value) Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(686), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(687), Nothing)
                    Exit Sub
                End If

                ' Four random bytes become an unsigned integer taken modulo 9999 and padded to
                ' four digits, so the key lies between 0000 and 9998. For example, 123456 gives
                ' 3468 and 42 gives "0042".
                Dim bytesClave(3) As Byte
                Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
                    rng.GetBytes(bytesClave)
                End Using

                mvarkeygprs = Format(BitConverter.ToUInt32(bytesClave, 0) Mod 9999UI, "0000")

                Dim ipGPRS As Net.IPAddress = Nothing
                ' Commas are turned into dots only for this check, so "192,168,1,10" passes. The
                ' client below is built from the field text as typed.
                Dim resultsParseIP As Boolean = IPAddress.TryParse(txtDireccionPasarelaGRPS.Text.Replace(",", "."), ipGPRS)

                If resultsParseIP = False Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(688), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(689), Nothing)
                    Exit Sub

                End If

                ClienteGPRS = New clsCliente((txtDireccionPasarelaGRPS.Text), Convert.ToInt32(nudServerPort.Value))

                ' The Refresh paints the wait cursor before the connect call.
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                ClienteGPRS.Conectar()
                Me.Cursor = Cursors.Default

                ' Address and port are saved whether or not the connection succeeds, because the
                ' save comes before the check.
                MySettings.ConexionGPRS_IP = txtDireccionPasarelaGRPS.Text
                MySettings.ConexionGPRS_Puerto = nudServerPort.Value
                MySettings.Save()

                ' On a TCP connection, the state goes yellow and the countdown starts. The key is
                ' sent as ASCII and stored on the client, and the user is shown it after the
                ' "SUCLAVE!GPRS=" prefix. The optical test controls stay disabled until the
                ' session closes.
                If ClienteGPRS.EstoyConectadoServidoTCPIP Then

                    btnConectarPasarelaGPRS.Tag = "STOP"

                    btnConectarPasarelaGPRS.Text = mvarCadenaTraduccion(708)

                    lblEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(704) & "..."
                    pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Amarillo
                    ' TimeSpan(hours, minutes, seconds): the spinner value is taken as minutes.
                    mvartmsTimeoutGPRS = New TimeSpan(0, Convert.ToInt32(nudTimeoutConexionGPRS.Value), 0)
                    tmrConexionGPRS.Enabled = True
                    nudServerPort.Enabled = False
                    cmbPuertos.Enabled = False

                    ClienteGPRS.EnviarDatos(Encoding.ASCII.GetBytes(mvarkeygprs))
                    ClienteGPRS.m_keygprs = mvarkeygprs

                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(690) & " " & vbNewLine & "SUCLAVE!GPRS=" & mvarkeygprs, vbInformation, MsgBoxStyle.OkCancel, "", Nothing)

                    Habilitar_TestLuminoso(False)

                End If

            Else
                ' Stop path: close the session, then give back the optical test controls.
                CierreConexionGPRS()
                Habilitar_TestLuminoso(True)
            End If

        Catch ex As Exception
            ModMsgBox.MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Turns the optical test and telecommand controls on fTelemandos on or off as a group. Errors,
    ''' for example from a form not yet built, are ignored.
    ''' </summary>
    Public Sub Habilitar_TestLuminoso(ByVal Valor As Boolean)
        Try

            fTelemandos.btnTeleTestOpticoPorcentaje.Enabled = Valor
            fTelemandos.lblTelePWMtest.Enabled = Valor
            fTelemandos.nudTelePWMtest.Enabled = Valor
            fTelemandos.btnTeleTestOpticoConfig.Enabled = Valor

            fTelemandos.pnlBotonesTelemandos.Enabled = Valor

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each tick takes one second off the countdown. At zero or below, the key is cleared, the
    ''' timer is stopped, the user is told, and the session is closed.
    ''' </summary>
    Private Sub tmrConexionGPRS_Tick(sender As Object, e As EventArgs) Handles tmrConexionGPRS.Tick

        mvartmsTimeoutGPRS = mvartmsTimeoutGPRS.Subtract(New TimeSpan(0, 0, 1))

        If mvartmsTimeoutGPRS.TotalSeconds <= 0 Then
            mvarkeygprs = ""
            tmrConexionGPRS.Enabled = False
            ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(691), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(692), Nothing)
            CierreConexionGPRS()

        End If

        ' Only the Minutes and Seconds parts are shown, so 65 minutes left reads "05:00".
        lblTimeoutComunicaciones.Text = Format(mvartmsTimeoutGPRS.Minutes, "00") & ":" & Format(mvartmsTimeoutGPRS.Seconds, "00")

    End Sub

    Private Sub nudTimeoutConexionGPRS_ValueChanged(sender As Object, e As EventArgs) Handles nudTimeoutConexionGPRS.ValueChanged

        ' The reset display shows minutes without padding, so 5 reads "5:00" while the running
        ' countdown shows "05:00".
        lblTimeoutComunicaciones.Text = nudTimeoutConexionGPRS.Value & ":00"

    End Sub

    ''' <summary>
    ''' Shared close routine for the stop button, the countdown timeout and the client's
    ''' ConexionTerminada event. If ClienteGPRS was never created, reading its property throws, and
    ''' the Catch restores the cursor and reports the error.
    ''' </summary>
    Private Sub CierreConexionGPRS()
        Try
            tmrConexionGPRS.Enabled = False
            cmbPuertos.Enabled = True
            lblTimeoutComunicaciones.Text = nudTimeoutConexionGPRS.Value & ":00"

            pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Rojo
            nudServerPort.Enabled = True

            ' Desconectar is called only while the client still reports a connection, so a session
            ' the server already dropped is not disconnected twice.
            If ClienteGPRS.EstoyConectadoServidoTCPIP Then
                ClienteGPRS.Desconectar()
            End If
            btnConectarPasarelaGPRS.Tag = "START"
            nudServerPort.Enabled = True
            btnConectarPasarelaGPRS.Text = mvarCadenaTraduccion(709)
            lblEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(705)
            btnConectarPasarelaGPRS.Enabled = True
            Me.Cursor = Cursors.Default
            mvarConectadoxGPRS = False

            Habilitar_TestLuminoso(True)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(695) & ": " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' ConexionTerminada can arrive off the UI thread, so the handler re-posts itself before it
    ''' clears the key, stops the countdown and closes the session.
    ''' </summary>
    Private Sub Permitir_CerrarConexion() Handles ClienteGPRS.ConexionTerminada
        If Me.InvokeRequired Then
            ' Como es un hilo diferente (Account conviene usar Invoke) para que se 
            ' ejecute con el hilo principal
            ' Si fuese con el mismo hilo en el que se crearon puede usarse BeginInvoke
            ' que es como el . pero asincronamente sin hasta que el hilo principal no puede.
            Dim d As New Delegate_CerrarConexion(AddressOf Permitir_CerrarConexion)
            Me.BeginInvoke(d)
        Else
            mvarkeygprs = ""
            tmrConexionGPRS.Enabled = False
            ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(693), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            CierreConexionGPRS()
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Raised by the client once the gateway server confirms the link. The indicator turns green
    ''' and the countdown restarts from the full spinner value, replacing the one started at the
    ''' button press.
    ''' </summary>
    Public Sub ConexionConPasarelaGPRS() Handles ClienteGPRS.ConexionConServidorEstablecida

        Try

            If Me.InvokeRequired Then
                ' Como es un hilo diferente (Account conviene usar Invoke) para que se 
                ' ejecute con el hilo principal
                ' Si fuese con el mismo hilo en el que se crearon puede usarse BeginInvoke
                ' que es como el . pero asincronamente sin hasta que el hilo principal no puede.
                Dim d As New Delegate_ConexionConPasarelaGPRS(AddressOf ConexionConPasarelaGPRS)
                Me.BeginInvoke(d)
            Else


                btnConectarPasarelaGPRS.Tag = "STOP"
                mvarConectadoxGPRS = True
                pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Verde
                mvartmsTimeoutGPRS = New TimeSpan(0, Convert.ToInt32(nudTimeoutConexionGPRS.Value), 0)
                tmrConexionGPRS.Enabled = True
                nudServerPort.Enabled = False
                lblEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(706)
                btnConectarPasarelaGPRS.Text = mvarCadenaTraduccion(708)
                btnConectarPasarelaGPRS.Enabled = True
                pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Verde
                Me.Cursor = Cursors.Default
                ' Turns the form's command buttons on for the now-active gateway link.
                HabilitarBotones(True)

            End If

        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Returns at once while the translation table is still Nothing. If the status text contains
    ''' entry 707, the label is marked "RECON" and shown in red with the yellow indicator; any other
    ''' text clears the mark and takes the public-address label's color.
    ''' </summary>
    Private Sub lblEstadoConexion_TextChanged(sender As Object, e As EventArgs) Handles lblEstadoConexion.TextChanged

        Try

            If IsNothing(mvarCadenaTraduccion) Then
                Exit Sub
            End If

            If InStr(lblEstadoConexion.Text, mvarCadenaTraduccion(707)) > 0 Then
                lblEstadoConexion.Tag = "RECON"
                lblEstadoConexion.ForeColor = Color.Red
                pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Amarillo
            Else
                lblEstadoConexion.Tag = ""
                lblEstadoConexion.ForeColor = lblIPpublica.ForeColor
            End If

        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Any open console form is closed first. In the "START" state, an empty device grid starts a
    ''' search with code 1, the same code the refresh button uses; otherwise the existing grid is
    ''' brought to the front. Any other Tag calls code 3.
    ''' </summary>
    Private Sub btnBTConectarMain_Click(sender As Object, e As EventArgs) Handles btnBTConectarMain.Click

        Dim frmConsolaAbierto As Boolean = False

        pnlPuerto.Enabled = True

        For Each F As Form In My.Application.OpenForms
            If F.Name = "frmConsola" Then
                frmConsolaAbierto = True
            End If
        Next

        If frmConsolaAbierto Then
            frmConsola.Close()
        End If

        If btnBTConectarMain.Tag = "START" Then

            ActualizarColumnasGridBluetooth()

            If dgvDispBT.Rows.Count = 0 Then
                ConexionBluetooth(1, False)
            Else

                pnlGridBluetooth.BringToFront()
                pnlGridBluetooth.Visible = True
            End If
        Else
            ConexionBluetooth(3, False)
        End If
    End Sub

    ''' <summary>
    ''' Errors, such as a missing "cMAC" column, are ignored.
    ''' </summary>
    Private Sub ActualizarColumnasGridBluetooth()
        Try

            ' The MAC column is shown only in TELSAREX mode, which frmMain_Shown sets for the
            ' Msmtsunami user type.
            If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                dgvDispBT.Columns("cMAC").Visible = True


            Else
                dgvDispBT.Columns("cMAC").Visible = False

            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnConectarBT_Click(sender As Object, e As EventArgs) Handles btnBTConectar.Click
        ' Code 2 is used only by this button.
        ConexionBluetooth(2, False)
    End Sub


    Private Sub BtnRefrescarBT_Click(sender As Object, e As EventArgs) Handles btnBTRefrescar.Click
        ConexionBluetooth(1, False)
    End Sub

    ''' <summary>
    ''' Discovery is stopped, followed by a 500 ms pause, only when the button's Tag reads
    ''' "DESCUBRIENDO_DISPOSITIVOS". The stop flag is set on every click either way.
    ''' </summary>
    Private Sub BtnCancelarBT_Click(sender As Object, e As EventArgs) Handles btnBTCancelar.Click

        Try

            If sender.tag = "DESCUBRIENDO_DISPOSITIVOS" Then
                DetenerDescubrimiento_DispositivosBluetooth()
                Mi_Sleep(500)
            End If

            mvarDetenerBusquedaDispositivos = True
        Catch ex As Exception

        End Try


    End Sub

    Private Sub tmrpbarBT_Tick(sender As Object, e As EventArgs) Handles tmrpbarBT.Tick
        ' Each tick moves the progress bar up by one.
        pbarBluetooth.Value = pbarBluetooth.Value + 1
    End Sub


    ''' <summary>
    ''' Replaces the log text rather than appending to it. Text containing entry 858 is shown in red
    ''' and returns early. Otherwise, red marks text containing entry 315 or "ERROR", and anything
    ''' else takes the blue color.
    ''' </summary>
    Public Sub EscribirLogBT(ByVal TextoIn As String)

        If Me.InvokeRequired Then
            ' Como es un hilo diferente (Account conviene usar Invoke) para que se 
            ' ejecute con el hilo principal
            ' Si fuese con el mismo hilo en el que se crearon puede usarse BeginInvoke
            ' que es como el . pero asincronamente sin hasta que el hilo principal no puede.
            Dim d As New Delegado_EscribirLogBT(AddressOf EscribirLogBT)
            Me.BeginInvoke(d, New Object() {TextoIn})
        Else
            txtLogBT.Text = TextoIn

            If TextoIn.Contains(mvarCadenaTraduccion(858)) Then 'Recuperar el acceso a la balizar
                txtLogBT.ForeColor = Color.Red
                Return
            End If

            ' Or, unlike OrElse, evaluates both Contains calls.
            If TextoIn.Contains(mvarCadenaTraduccion(315)) Or TextoIn.Contains("ERROR") Then
                txtLogBT.ForeColor = Color.Red

            Else
                txtLogBT.ForeColor = COLOR_AZUL_TELSAREX
            End If
        End If

    End Sub


    ''' <summary>
    ''' Appends the text as given, adding no line break, so callers must supply their own
    ''' separators.
    ''' </summary>
    Public Sub EscribirLogBT_Panel(ByVal TextoIn As String)

        If Me.InvokeRequired Then
            ' Como es un hilo diferente (Account conviene usar Invoke) para que se 
            ' ejecute con el hilo principal
            ' Si fuese con el mismo hilo en el que se crearon puede usarse BeginInvoke
            ' que es como el . pero asincronamente sin hasta que el hilo principal no puede.
            Dim d As New Delegado_EscribirLogBT_Panel(AddressOf EscribirLogBT_Panel)
            Me.BeginInvoke(d, New Object() {TextoIn})
        Else
            txtLogBTPanel.AppendText(TextoIn)
        End If

    End Sub


    ''' <summary>
    ''' Marshals onto the UI thread, then shows the text as given on the retry label.
    ''' </summary>
    Public Sub EscribirReintentos(ByVal TextoIn As String)

        If Me.InvokeRequired Then
            ' Como es un hilo diferente (Account conviene usar Invoke) para que se 
            ' ejecute con el hilo principal
            ' Si fuese con el mismo hilo en el que se crearon puede usarse BeginInvoke
            ' que es como el . pero asincronamente sin hasta que el hilo principal no puede.
            Dim d As New Delegado_EscribirReintentos(AddressOf EscribirReintentos)
            Me.BeginInvoke(d, New Object() {TextoIn})
        Else
            lblReintentosBT.Text = TextoIn
        End If

    End Sub



    ''' <summary>
    ''' Puts the Bluetooth side back in its idle state: both connection flags cleared, button back
    ''' to "START", indicator red and log emptied. The button caption reuses text entry 702 with
    ''' "GPRS" replaced by "BLUETOOTH".
    ''' </summary>
    Public Sub Inicializar_BotonBlueTooth()

        If Me.InvokeRequired Then
            ' Como es un hilo diferente (Account conviene usar Invoke) para que se 
            ' ejecute con el hilo principal
            ' Si fuese con el mismo hilo en el que se crearon puede usarse BeginInvoke
            ' que es como el . pero asincronamente sin hasta que el hilo principal no puede.
            Dim d As New Delegado_InicializarBotonBT(AddressOf Inicializar_BotonBlueTooth)
            Me.BeginInvoke(d)
        Else
            mvarConectadoxBT = False
            mvarEstableciendoConexionBT = False
            btnBTConectarMain.Enabled = True
            btnBTConectarMain.Tag = "START"
            btnBTConectarMain.Text = mvarCadenaTraduccion(702).Replace("GPRS", "BLUETOOTH")
            lblBTEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(698)
            pboxConBTEstadoConexion.BackgroundImage = My.Resources.Rojo
            txtLogBT.Text = ""
            chkMainBluetooth.Enabled = True
            chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOn
            pnlBT.Refresh()
        End If

    End Sub


    ''' <summary>
    ''' CheckedChanged also fires on unchecking, and the server panel is shown regardless of the new
    ''' state. It is moved to the client panel's location so that both panels share one spot.
    ''' </summary>
    Private Sub RbtnConIpBalizaServidor_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnConIpBalizaServidor.CheckedChanged

        Try

            pnlConIpParaCliente.Visible = False
            pnlConIpParaServidor.Visible = True
            pnlConIpParaServidor.Location = pnlConIpParaCliente.Location

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Like the server handler, this runs on any change of Checked and does not look at the new
    ''' value.
    ''' </summary>
    Private Sub RbtnConIpBalizaCliente_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnConIpBalizaCliente.CheckedChanged

        Try

            pnlConIpParaCliente.Visible = True
            pnlConIpParaServidor.Visible = False

        Catch ex As Exception

        End Try

    End Sub


End Class
