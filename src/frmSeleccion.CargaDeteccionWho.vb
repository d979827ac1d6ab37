' Runs the device selection form: it lists the serial ports, restores the saved port, model,
' language and communication type, and then scans ports for a connected beacon. The Load handler
' fills the combos from MySettings and may start an update check. The auto-select button sends
' each communication type down its own path. For COM it tries three searches in order: the last
' port and model, then a WHO frame scan of every port, then a generic detection. A successful WHO
' scan saves the port and model to MySettings and closes the form, and the caller reads the result
' from mvarTipoBaliza and PUERTO_COM_SELECCION_ACTUAL.
Imports System.IO.Ports

Partial Public Class frmSeleccion
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Adds the extended style bit &H2000000, the Win32 composited style, so the form and
            ' its child controls paint double-buffered and flicker less while the many panels
            ' redraw.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' The title panels act as a drag handle for the borderless form. Mouse capture is released
    ''' first, and then WM_SYSCOMMAND with the move-by-caption code is sent, so Windows drags the
    ''' window as if its title bar had been pressed.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTitulo.MouseDown, Panel1.MouseDown, Panel3.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub
    ''' <summary>
    ''' Same drag technique, but the message goes to pnlGridCOM's handle, so dragging the grid title
    ''' moves only that panel inside the form.
    ''' </summary>
    Private Sub lblTituloGridBT_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloGrid.MouseDown
        ReleaseCapture()
        SendMessage(pnlGridCOM.Handle, &H112, &HF012, 0)
    End Sub
    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' Errors are ignored so that a failure while disposing one form does not stop the rest of
        ' the shutdown, which ends the whole process with End.
        On Error Resume Next

        frmConBluetooth.Dispose()
        frmConBluetooth.Close()

        Me.Dispose()
        Me.Close()
        End

    End Sub
    Private Sub frmSeleccion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while the controls are filled and shown at the end of setup,
            ' so the user never sees half-set combos.
            Me.Visible = False
            lblPuerto.Text = ""


            'CAMBIO DE MODO USUARIO:
            If MySettings.TipoUsuario <> MODO_USUARIO.TECNICO And
                    MySettings.TipoUsuario <> MODO_USUARIO.USUARIO Then
                'Forzamos a que el modo usuario sea usuario
                MySettings.TipoUsuario = MODO_USUARIO.USUARIO
                MySettings.Save()
            End If
            ' Any stored user type other than TECNICO or USUARIO has just been reset to USUARIO
            ' and saved, so mvarModoUsuario only ever holds one of those two.
            mvarModoUsuario = MySettings.TipoUsuario

            'We seteamos primero como visible y así despues borramos el que no se vaya a ver
            lblCombo.Visible = True
            cmbSelector_ProDispositivo.Visible = True
            btnSelector_AbrirSoftware.Visible = True

            Dim mvarLista As New List(Of String)
            mvarLista.Add("AUTO")
            For Each PortNameValue As String In My.Computer.Ports.SerialPortNames
                mvarLista.Add(PortNameValue)
            Next
            ' The list is sorted as strings, so "AUTO" comes before any "COM" name, and for
            ' example COM1, COM10 and COM3 appear in that text order, not in numeric order.
            mvarLista.Sort()
            cmbPuertos.DataSource = mvarLista
            cmbPuertos.DropDownListView.ItemHeight = 25
            cmbPuertos.Font = New Font("Roboto", 12, FontStyle.Regular)
            cmbPuertos.SelectedIndex = 0
            cmbPuertos.SelectedItem = "AUTO"
            cmbPuertos.MaxDropDownItems = 30


            lblPuerto.Text = "AUTO"

            ' An empty saved port becomes "AUTO" and is saved, so the lookup below always has a
            ' value to match.
            If MySettings.PuertoCOM = "" Then
                MySettings.PuertoCOM = "AUTO"
                MySettings.Save()
            End If

            ' The saved port is selected only if it is still among the current ports. A port that
            ' has disappeared leaves the selection and label at "AUTO".
            If mvarLista.IndexOf(MySettings.PuertoCOM) > -1 Then
                cmbPuertos.SelectedItem = (MySettings.PuertoCOM)
                lblPuerto.Text = MySettings.PuertoCOM
            End If

            ' The saved communication type is restored only when advanced options are both visible
            ' and enabled. Every other case forces plain COM.
            If My.Settings.OpcionesAvanzadasVisible = True Then
                chkOpcionesAvanzadas.Visible = True

                If My.Settings.OpcionesAvanzadas = True Then
                    chkOpcionesAvanzadas.Checked = True

                    mvarTipoComunicacion = MySettings.TipoComunicacion

                    Select Case mvarTipoComunicacion
                        Case TIPO_DE_COMUNICACION.COM
                            rbtnTipoCOM.Checked = True
                        Case TIPO_DE_COMUNICACION.BLUETOOTH
                            rbtnTipoBT.Checked = True
                            ' Only Bluetooth also needs the saved beacon name and MAC address,
                            ' held in module variables for the Bluetooth detection path.
                            mvarNombreBalizaBluetooth = MySettings.NombreBalizaBT
                            mvarMacBalizaBluetooth = MySettings.MacBalizaBT
                        Case TIPO_DE_COMUNICACION.GPRS
                            rbtnTipoGPRS.Checked = True
                        Case TIPO_DE_COMUNICACION.IP
                            rbtnTipoIP.Checked = True
                        Case TIPO_DE_COMUNICACION.RADIO
                            rbtnTipoRADIO.Checked = True
                        Case TIPO_DE_COMUNICACION.MQTT
                            rbtnTipoMQTT.Checked = True
                    End Select
                Else
                    chkOpcionesAvanzadas.Checked = False
                    mvarTipoComunicacion = TIPO_DE_COMUNICACION.COM
                End If

            Else
                chkOpcionesAvanzadas.Visible = False
                chkOpcionesAvanzadas.Checked = False
                mvarTipoComunicacion = TIPO_DE_COMUNICACION.COM
            End If

            cmbIdiomas.DropDownListView.ItemHeight = 25
            cmbIdiomas.Font = New Font("Roboto", 12, FontStyle.Regular)
            cmbIdiomas.MaxDropDownItems = 4
            ' The handler is detached while the data source and text are set, so filling the
            ' language combo does not run a language change. It is attached again afterwards.
            RemoveHandler cmbIdiomas.SelectedIndexChanged, AddressOf cmbIdiomas_SelectedIndexChanged
            cmbIdiomas.DataSource = ListaIdiomas()

            'Busco en el combo el idioma actual:
            Try
                ' Setting the text may fail if the current language is not in the list. The
                ' exception is ignored and the combo keeps its default item.
                cmbIdiomas.Text = mvarIdiomaActual
            Catch ex As Exception
            End Try
            AddHandler cmbIdiomas.SelectedIndexChanged, AddressOf cmbIdiomas_SelectedIndexChanged


            Dim mvarLista2 As New List(Of String)
            mvarLista2.Add("SERIE - 360")
            mvarLista2.Add("MCL360XS")
            mvarLista2.Add("MCL100")
            mvarLista2.Add("MBL120")
            mvarLista2.Add("MBL")
            mvarLista2.Add("MRL")

            cmbSelector_ProDispositivo.DataSource = mvarLista2
            cmbSelector_ProDispositivo.DropDownListView.ItemHeight = 35
            cmbSelector_ProDispositivo.Font = New Font("Roboto", 15, FontStyle.Regular)
            cmbSelector_ProDispositivo.SelectedIndex = 0
            cmbSelector_ProDispositivo.MaxDropDownItems = 6

            ' The saved model is converted to a number and mapped to a combo index: B360 gives 0,
            ' 3 gives 1, 2 gives 2, MF20 gives 4 and 5 gives 1. Values outside 1 to 6 (the list
            ' count), or an empty setting, set mvarTipoBaliza to -1.
            If MySettings.frmSeleccion_Modelo <> "" Then
                mvarTipoBaliza = MySettings.frmSeleccion_Modelo
                If mvarTipoBaliza >= 1 And mvarTipoBaliza <= mvarLista2.Count Then
                    If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                        cmbSelector_ProDispositivo.SelectedIndex = 0
                    ElseIf mvarTipoBaliza = 3 Then
                        cmbSelector_ProDispositivo.SelectedIndex = 1
                    ElseIf mvarTipoBaliza = 2 Then
                        cmbSelector_ProDispositivo.SelectedIndex = 2
                    ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        cmbSelector_ProDispositivo.SelectedIndex = 4
                    ElseIf mvarTipoBaliza = 5 Then
                        cmbSelector_ProDispositivo.SelectedIndex = 1
                    End If
                Else
                    mvarTipoBaliza = -1
                End If
            Else
                mvarTipoBaliza = -1
            End If

            DarFormato_BordeBotones(btnSelector_AbrirSoftware)
            DarFormato_BordeBotones(btnCancelar)
            DarFormato_BordeBotones(btnRefresh)
            DarFormato_BordeBotones(btnConectar)

            dgvDispositivos.Columns("cProducto").HeaderText = mvarCadenaTraduccion(628)
            dgvDispositivos.Columns("cPuerto").HeaderText = mvarCadenaTraduccion(629)
            dgvDispositivos.Columns("cVelocidad").HeaderText = mvarCadenaTraduccion(630)

            lblTituloGrid.Text = mvarCadenaTraduccion(631)
            lblInfoSeleccionar.Text = mvarCadenaTraduccion(632)

            btnRefresh.Text = mvarCadenaTraduccion(633)
            btnConectar.Text = mvarCadenaTraduccion(634)
            btnCancelar.Text = mvarCadenaTraduccion(178)
            chkOpcionesAvanzadas.Text = mvarCadenaTraduccion(863)

            dgvDispositivos.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            dgvDispositivos.RowTemplate.Height = 25

            ' Centres the grid panel horizontally inside Panel1, 50 pixels from the top. For
            ' example, widths of 800 and 500 give x = 150.
            pnlGridCOM.Location = New Point((Panel1.Width - pnlGridCOM.Width) / 2, 50)

            'Despues de mostrar el Formulario buscamos bluetooth
            'Lo trataremos como COM
            LabelUltimoModelo_ConectadoBluetooth()
            Me.Visible = True
            ' The form is shown before the update check, so a download dialog opened below appears
            ' over a visible form.
            Me.Show()

            ''' COMPROBAR HAY NUEVA VERSION
            'mirar si se tiene conexión a internet
            If Revision_ConexionInternet() Then
                'HAY CONEXION A INTERNET
                Comprobar_Actualizaciones_DesdeFrmSeleccion()
            End If

            pnlBarra.Parent = Panel1

        Catch ex As Exception
            ' Whatever failed, the form is made visible again before the error is shown, so the
            ' user is never left with a hidden window.
            Me.Visible = True
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Exit Sub
        End Try

    End Sub

    Private Sub Comprobar_Actualizaciones_DesdeFrmSeleccion()
        Try
            '''Cargar configuración guardada:
            If MySettings.ActualizacionAuto = True Then

                'AUTOMATIC UPDATING INFO
                Dim mvarRespuesta As String = BuscarActualizaciones(MySettings.RutaActualizaciones & "smartcom_360" & ".log", CTE_VERSION, True)
                ' Any reply other than the two listed outcomes opens the download dialog modally.
                ' Exceptions from the check are ignored, so a failed update lookup never blocks
                ' selection.
                If mvarRespuesta <> "VERSION_ACTUALIZADA_OK" And mvarRespuesta <> "ERROR_CHANGELOG" Then
                    frmDownload.ShowDialog()
                End If

            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub BtnSelecAuto_Click(sender As Object, e As EventArgs) Handles btnSelecAuto.Click
        Try
            ' The communication type panel is disabled for the whole detection, so the type cannot
            ' change halfway. It is enabled again on both the normal and the error exit.
            pnlTipoComunicacion.Enabled = False

            Select Case mvarTipoComunicacion
                Case TIPO_DE_COMUNICACION.COM
                    Detectar_Baliza_Conectada_Tipo_COM()
                Case TIPO_DE_COMUNICACION.BLUETOOTH
                    Detectar_Baliza_Conectada_Tipo_BLUETOOTH()
                Case TIPO_DE_COMUNICACION.GPRS 'Solo recogemos el puerto de comunicación (No cuela la baliza)
                    ' For GPRS, IP, RADIO and MQTT no beacon is probed: the model is set to B360
                    ' and the form closes at once with the chosen communication type.
                    mvarTipoBaliza = TIPO_BALIZA.B360
                    Me.Cursor = Cursors.Default
                    Me.Close()
                Case TIPO_DE_COMUNICACION.IP 'Solo recogemos el puerto de comunicación (No cuela la baliza)
                    mvarTipoBaliza = TIPO_BALIZA.B360
                    Me.Cursor = Cursors.Default
                    Me.Close()
                Case TIPO_DE_COMUNICACION.RADIO 'Solo recogemos el puerto de comunicación (No cuela la baliza)
                    mvarTipoBaliza = TIPO_BALIZA.B360
                    Me.Cursor = Cursors.Default
                    Me.Close()

                Case TIPO_DE_COMUNICACION.MQTT  'Solo recogemos el puerto de comunicación (No cuela la baliza)
                    mvarTipoBaliza = TIPO_BALIZA.B360
                    Me.Cursor = Cursors.Default
                    Me.Close()


            End Select

            pnlTipoComunicacion.Enabled = True
            Exit Sub
        Catch ex As Exception
            pnlTipoComunicacion.Enabled = True
            MsgBoxOni(ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Chains three detection strategies and stops at the first that reports success. The last-port
    ''' check counts as a success when it returns non-zero, the WHO scan when it returns True, and
    ''' the generic detection runs only when both fail.
    ''' </summary>
    Private Sub Detectar_Baliza_Conectada_Tipo_COM()
        Try
            'primero buscamos en el ultimo puerto usado
            If Detectar_Baliza_Conectada_UltimoModelo_UltimoPuerto() <> 0 Then Exit Sub

            mvarTipoBaliza = -1
            If Detectar_Baliza_Conectada_PorTramaWho() Then Exit Sub
            Detectar_Baliza_Conectada()
            Exit Sub
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sends a WHO frame to each candidate port and identifies the model from the reply. It returns
    ''' True when the caller should stop searching: either a model was found and saved, or the user
    ''' declined further searching. It returns False when the generic detection should run.
    ''' </summary>
    Private Function Detectar_Baliza_Conectada_PorTramaWho() As Boolean
        Try

            Me.Cursor = Cursors.WaitCursor

            mvarTipoBaliza = -1
            mvarDetenerLaBusqueda = False

            ' The grid is cleared and Refresh and Connect are disabled so that rows and buttons
            ' reflect only this scan.
            If dgvDispositivos.Rows.Count > 0 Then dgvDispositivos.Rows.Clear()

            btnRefresh.Enabled = False
            btnConectar.Enabled = False

            If cmbPuertos.SelectedItem = "AUTO" Then
                pnlGridCOM.Visible = True
                pnlBusquedaFondo.Visible = True
            End If

            Dim mvarIdx As Integer = 0

            Dim bufferDatosEnviar As Byte() = MontarTramaWho()
            Dim mvarTiempoEspera As Integer = -1
            mvarTiempoEspera = 3100

            ' The bar gets two steps per port, and after each port it is set to 2 * index + 1.
            ' With 3 ports the maximum is 6, the values go 1, 3, 5, and the bar jumps to 6 when
            ' the loop ends.
            pbarScan.Maximum = My.Computer.Ports.SerialPortNames.Count * 2
            pbarScan.Value = 0

            btnCancelar.Focus()

            ' Keys are the port names with "COM" removed, converted to Integer, so the SortedList
            ' runs ports in numeric order, for example COM3 before COM10. A name that does not
            ' convert, or a repeated key, raises an error and ends in the Catch block, which
            ' returns False.
            Dim mvarLista19 As New SortedList(Of Integer, String)
            ' A specific COM port in the combo restricts the scan to that port. "AUTO" scans every
            ' port on the machine.
            If InStr(cmbPuertos.SelectedItem, "COM") > 0 Then
                mvarLista19.Add(cmbPuertos.SelectedItem.Replace("COM", ""), cmbPuertos.SelectedItem)
            Else
                For Each PortNameValue As String In My.Computer.Ports.SerialPortNames
                    mvarLista19.Add(PortNameValue.Replace("COM", ""), PortNameValue)
                Next
            End If


            For Each PORT_COM_SELECCION_ACTUAL As String In mvarLista19.Values

                ' DoEvents keeps the UI responsive between ports and lets other event handlers
                ' run. Those handlers may change mvarDetenerLaBusqueda, which is checked after
                ' each port.
                System.Windows.Forms.Application.DoEvents()

                PUERTO_COM_SELECCION_ACTUAL = PORT_COM_SELECCION_ACTUAL
                Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & vbCrLf)

                lblScan.ForeColor = COLOR_AZUL_TELSAREX
                lblScan.Text = mvarCadenaTraduccion(635) & " " & PUERTO_COM_SELECCION_ACTUAL
                lblScan.Refresh()

                Dim mvarErrorDescripcion_TMP As String = ""


                ' Waits up to 3100 ms for a reply. The outcome comes back in
                ' mvarErrorDescripcion_TMP, which the branches below compare as
                ' "OTRO_DISPOSITIVO", "TimeOut", "COM_Ocupado" or "Ok".
                Dim mvarBufferRespuesta As Byte() = EnviarTrama_EsperarRespuesta(bufferDatosEnviar, mvarErrorDescripcion_TMP, mvarTiempoEspera, 1)
                'Agregado 2021 05 30
                'Al salir de entrar tramas cerramos el puerto y así poder usarlo el WRAPPER MCL360 en carga de firmware dsPic11 ( sin esto no iba)
                DesconectarCom_Seleccion()

                ' A different device, or a busy port, is listed in the grid for information only.
                ' mvarTipoBaliza stays -1, so these rows never enable Connect or end the scan.
                If mvarErrorDescripcion_TMP = "OTRO_DISPOSITIVO" Then
                    '===> LO METEMOS EN EL GRID <===
                    dgvDispositivos.Rows.Add(Split(mvarCadenaTraduccion(636) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "9600", vbTab))
                    dgvDispositivos.ClearSelection()

                    'Seguimos buscando

                ElseIf mvarErrorDescripcion_TMP = "TimeOut" Then
                ElseIf mvarErrorDescripcion_TMP = "COM_Ocupado" Then

                    dgvDispositivos.Rows.Add(Split(mvarCadenaTraduccion(639) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                    dgvDispositivos.ClearSelection()

                ElseIf mvarErrorDescripcion_TMP = "Ok" Then
                    'Hemos recibido respuesta del Dispottivo
                    'Veremos si es válido
                    Dim mvarRespuesta As String = System.Text.Encoding.ASCII.GetString(mvarBufferRespuesta).Replace(vbNullChar, "")
                    'Miramos si es un WHO
                    If InStr(mvarRespuesta, "#WHO") > 0 Then
                        'En principio deberia venir con menos de 200 ms.
                        mvarRespuesta = Split(mvarRespuesta, ",")(1)
                        mvarRespuesta = mvarRespuesta.Replace(vbCrLf, "")

                        'Miramos la versión:
                        If InStr(mvarRespuesta, "B360") > 0 Then

                            'añadimos al grid
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(TIPO_DE_BALIZA.BALIZA_360) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                            mvarTipoBaliza = TIPO_DE_BALIZA.BALIZA_360
                            Exit For
                        ElseIf InStr(mvarRespuesta, "MF07") > 0 Then

                            'añadimos al grid
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(TIPO_DE_BALIZA.BALIZA_MBL120) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                            mvarTipoBaliza = TIPO_DE_BALIZA.BALIZA_MBL120
                            Exit For

                        ElseIf InStr(mvarRespuesta, "MF08") > 0 Then

                            'añadimos al grid
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(TIPO_DE_BALIZA.BALIZA_MRL) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                            mvarTipoBaliza = TIPO_DE_BALIZA.BALIZA_MRL
                            Exit For

                        ElseIf InStr(mvarRespuesta, "MF20") > 0 Then

                            'añadimos al grid
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(TIPO_DE_BALIZA.BALIZA_MCL100) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                            mvarTipoBaliza = TIPO_DE_BALIZA.BALIZA_MCL100
                            Exit For

                        ElseIf InStr(mvarRespuesta, "MF09") > 0 Then
                            'añadimos al grid
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(TIPO_DE_BALIZA.BALIZA_MCL360XS) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                            mvarTipoBaliza = TIPO_DE_BALIZA.BALIZA_MCL360XS
                            Exit For

                        End If
                    End If
                    ' An "Ok" reply matching no known model leaves mvarTipoBaliza at -1 and the
                    ' scan goes on to the later ports.
                    If mvarTipoBaliza <> -1 Then Exit For

                Else
                    'otra opción'
                    mvarTipoBaliza = -1
                End If

                ' Progress is updated after every port, whether or not it answered. The stop flag
                ' is then checked so the scan ends after the current port.
                pbarScan.Value = 2 * mvarIdx + 1
                pbarScan.Refresh()
                If mvarDetenerLaBusqueda = True Then Exit For
                mvarIdx += 1
                If mvarDetenerLaBusqueda = True Then Exit For
            Next
            pbarScan.Value = pbarScan.Maximum
            pbarScan.Refresh()
            Mi_Sleep(100)

            Me.Cursor = Cursors.Default

            pnlBusquedaFondo.Visible = False
            btnRefresh.Enabled = True

            ' Connect is enabled only when a model was identified. Otherwise the grid is hidden
            ' and the user is asked whether to keep searching.
            If dgvDispositivos.Rows.Count > 0 And mvarTipoBaliza <> -1 Then
                btnConectar.Enabled = True
            Else
                pnlGridCOM.Visible = False
                'HAY QUE ELEGIR EL CABRON DE DISPOSITIVO?
                If MsgBoxOni(mvarCadenaTraduccion(833), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "Búsqueda de dispositivos.", Me) = MsgBoxResult.Yes Then

                    ' Yes returns False, so the caller goes on to the generic detection. No shows
                    ' a warning and returns True, which ends the COM detection with mvarTipoBaliza
                    ' at -1.
                    Return False
                Else
                    MsgBoxOni(Split(mvarCadenaTraduccion(637), ".")(0), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(638), Me)
                    Return True
                End If

            End If

            If mvarTipoBaliza <> -1 Then
                ' The found port and model are saved, so the next Load pre-selects them in the
                ' port and model combos. The form then closes and the caller reads the result.
                MySettings.PuertoCOM = PUERTO_COM_SELECCION_ACTUAL
                MySettings.frmSeleccion_Modelo = mvarTipoBaliza
                MySettings.Save()
                Me.Close()
                Return True
            Else
                mvarTipoBaliza = -1
                Return False
            End If

        Catch ex As Exception
            ' On any error the cursor, overlay and Refresh button are restored, and False is
            ' returned, so the caller still tries the generic detection.
            Me.Cursor = Cursors.Default
            pnlBusquedaFondo.Visible = False
            btnRefresh.Enabled = True

            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function


End Class
