' Drives a Bluetooth module on a serial port with AT commands from the main form. It configures
' the module, runs device discovery into the form's grid, pairs with a chosen or remembered device
' using a PIN or password, resets the module by pulsing RTS and checks the link status.
' ConexionBluetooth is the entry point and dispatches on a step number: 1 discovers, 2 connects
' and 3 disconnects. Every exchange goes through EnviarTrama_esperarRespuesta_Conexion_BT, which
' writes a command and then polls the shared mvarLastTramaRecibida buffer until it sees an
' expected reply or the timeout runs out. Module-level flags such as
' mvarDetenerBusquedaDispositivos and mvarModuloBluetoothConfigurado carry state between calls.
' Most routines open the port in configuration mode first and close it with DesconectarCom when
' they finish.
Imports System.Text.RegularExpressions

Module ModBluetooth

    Public mvarPinConexionDirectaDesdeFrmSeleccion As String = ""

    ''' <summary>
    ''' Set to True when a discovery, connect or status query starts, and cleared when a connect
    ''' succeeds, when no grid row is selected, or when a stop or status check ends.
    ''' </summary>
    Public mvarEstableciendoConexionBT As Boolean = False
    ''' <summary>
    ''' Receive buffer for EnviarTrama_esperarRespuesta_Conexion_BT, which this module only reads
    ''' and clears. It is emptied before each send. Each non-empty chunk is then appended to the
    ''' reply and the buffer is emptied again, so text arriving between polls builds up here.
    ''' </summary>
    Public mvarLastTramaRecibida As String = ""
    ''' <summary>
    ''' Cancel flag, checked on every poll while an AT+INQ4 inquiry or an AT+CONA connect is
    ''' waiting. When it is True the send loop quits all retries at once. Discovery resets it to
    ''' False both before and after the inquiry.
    ''' </summary>
    Public mvarDetenerBusquedaDispositivos As Boolean = False

    ''' <summary>
    ''' Becomes True only after the role, baud and auto-start commands all answer OK. While it is
    ''' True, EstablecerConfiguracionModuloBT skips configuration and only sends AT+RESET.
    ''' </summary>
    Public mvarModuloBluetoothConfigurado As Boolean = False
    ''' <summary>
    ''' Raised just before the RTS reset pulse. Nothing in this module clears it.
    ''' </summary>
    Public mvarResetRealizadoPorCodigo As Boolean = False

    'Para reconexion automatica
    Public mvarNombreBalizaBluetooth As String = ""
    ''' <summary>
    ''' Used with mvarNombreBalizaBluetooth by direct mode in ConexionBluetooth. Both must be
    ''' non-empty for step 1 to try connecting without running discovery.
    ''' </summary>
    Public mvarMacBalizaBluetooth As String = ""

    ''' <summary>
    ''' Holds the discovered MACs, each wrapped as ;MAC;, so a lookup of ;AB12; cannot match inside
    ''' a longer address. It is emptied at the start of each discovery, so the same device is never
    ''' added to the grid twice in one run.
    ''' </summary>
    Public mvarStrMacs As String = ""


#Region "DEVICE ENERGY HUB"

    ''' <summary>
    ''' Picks a regex from the reply text. A reply containing PIN gets the 0-65535 pattern, and one
    ''' containing PASSWORD gets exactly six letters or digits. With neither word, the pattern left
    ''' in mvarCadenaValidacionBt by the last call is used. Empty input returns True without any
    ''' check. For a PIN, 65535 and 0123 pass, while 65536, 70000 and 00123 fail. On a mismatch it
    ''' shows one of two messages and returns False. An exception also returns False.
    ''' </summary>
    Public Function Verificar_TipoCadena_Bluetooth(TipoIn As String, TextoIn As String) As Boolean
        Try
            'Verificacion de solo numeros positivos (0-65535)
            If InStr(TipoIn, "PIN") > 0 Then
                ' The alternatives build the range digit by digit: 65530-65535, 65500-65529,
                ' 65000-65499 and 60000-64999, then five digits starting 1-5, or one to four
                ' digits, or 0.
                mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"
                'Verificacion de solo numeros y letras (exactamente 6 digitos)
            ElseIf InStr(TipoIn, "PASSWORD") > 0 Then
                mvarCadenaValidacionBt = "^[a-zA-Z0-9]{" & 6 & "}$"
            End If
            Dim patronValidacion As String = mvarCadenaValidacionBt
            Dim textoValidar As String = TextoIn
            If textoValidar <> "" AndAlso Not Regex.IsMatch(textoValidar, patronValidacion) Then
                ' The PIN pattern literal is compared to choose the PIN message. Any other pattern
                ' gets the password message.
                If patronValidacion = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$" Then
                    MsgBoxOni(mvarCadenaTraduccion(887) & vbCrLf & vbCrLf & mvarCadenaTraduccion(1047),
                              MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "Bluetooth", Nothing)
                    Return False
                End If
                MsgBoxOni(mvarCadenaTraduccion(1048) & vbCrLf & vbCrLf & mvarCadenaTraduccion(1038),
                          MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "Bluetooth", Nothing)
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' parteProceso selects 1 discover, 2 connect or 3 disconnect. Any other value just opens and
    ''' closes the port. ModoDirecto takes the saved name and MAC instead of the selected grid row.
    ''' A port whose name contains COM must be chosen. Every path that opens the port, including the
    ''' error handler, closes it again before returning.
    ''' </summary>
    Public Sub ConexionBluetooth(parteProceso As Integer, Optional ModoDirecto As Boolean = False)

        Try
            Dim form = frmMain

            form.txtLogBTPanel.Text = ""

            ' Default per-attempt wait of 200 ms for the discovery handshake. The connect step
            ' raises it to 5000.
            Dim TimeOut As Integer = 200
            Dim Tramaresp As String
            Dim NombreDispositivoBt As String = ""
            Dim MacDispositivoBt As String = ""

            ' Checked before any port is opened, so a bad selection only shows a message.
            If InStr(form.cmbPuertos.Text, "COM") = 0 Then
                MsgBoxOni(mvarCadenaTraduccion(417), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                Exit Sub
            End If

            ' Opens or reopens the port at 38400 with RTS low. Its result is ignored; the IsOpen
            ' test below is what catches a failure and restores the button.
            ConectarBT_ModoConfig()

            If form.comActivo.IsOpen = False Then
                frmMain.Inicializar_BotonBlueTooth()
                DesconectarCom()
                form.dgvDispBT.Rows.Clear()

                MsgBoxOni(mvarCadenaTraduccion(851), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                Exit Sub
            End If

            '***************************************************************************************************
            '************************** D E S C U B R I R    D I S P O S I T I V O S ****************************
            '***************************************************************************************************

            If parteProceso = 1 Then
                'Descubrimiento de dispositivos
                form.btnBTConectarMain.Enabled = False
                form.Cursor = Cursors.WaitCursor
                form.btnBTConectar.Enabled = False
                form.btnBTRefrescar.Enabled = False
                mvarEstableciendoConexionBT = True

                If ModoDirecto Then
                    If mvarNombreBalizaBluetooth <> "" And mvarMacBalizaBluetooth <> "" Then
                        ' Makes up to two connect attempts with the remembered device. The second
                        ' runs only if the first left mvarConectadoxBT False. Each recursive call
                        ' reenters with step 2, which opens and closes the port itself.
                        For i As Integer = 1 To 2
                            If mvarConectadoxBT = False Then
                                ConexionBluetooth(2, True)
                            End If
                        Next
                    End If
                Else
                    ' Discovery runs only if EstablecerConfiguracionModuloBT returned OK. That
                    ' result reflects its final AT+RESET exchange.
                    If InStr(EstablecerConfiguracionModuloBT(), "OK") > 0 Then
                        Descubrir_Dispositivos_BT(TimeOut)
                    End If
                End If
                form.Cursor = Cursors.Default
                form.btnBTConectar.Enabled = True
                form.btnBTRefrescar.Enabled = True
                form.btnBTConectarMain.Enabled = True

                '***************************************************************************************************
                '******************************** C O N E C T A R   B A L I Z A ************************************
                '***************************************************************************************************
            ElseIf parteProceso = 2 Then

                form.Cursor = Cursors.WaitCursor
                form.btnBTConectar.Enabled = False
                form.btnBTRefrescar.Enabled = False

                ' Cleared first, so a failed attempt leaves the link marked down. That is the
                ' value the retry loop in step 1 tests.
                mvarConectadoxBT = False
                mvarEstableciendoConexionBT = True

                If ModoDirecto Then
                    NombreDispositivoBt = mvarNombreBalizaBluetooth
                    MacDispositivoBt = mvarMacBalizaBluetooth
                Else
                    Dim SelectedRow As Integer = -1
                    ' With no current row the index stays -1, and the connect is abandoned after
                    ' restoring the buttons and closing the port.
                    If form.dgvDispBT.CurrentRow IsNot Nothing Then SelectedRow = form.dgvDispBT.CurrentRow.Index
                    If SelectedRow = -1 Then
                        MsgBoxOni(mvarCadenaTraduccion(640), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                        mvarEstableciendoConexionBT = False
                        form.Cursor = Cursors.Default
                        form.btnBTConectar.Enabled = True
                        form.btnBTRefrescar.Enabled = True
                        DesconectarCom()
                        Exit Sub
                    End If
                    ' Column 0 holds the name and column 1 the MAC, matching the row layout
                    ' written by IncluirDispositivosGridBluetooth.
                    NombreDispositivoBt = form.dgvDispBT(0, SelectedRow).Value
                    MacDispositivoBt = form.dgvDispBT(1, SelectedRow).Value
                End If
                f_EscribirLog(mvarCadenaTraduccion(859) & " " & NombreDispositivoBt)

                form.btnBTCancelar.Text = mvarCadenaTraduccion(178)
                BarraProgreso(True, 5000)
                TimeOut = 5000
                ' Connects by MAC with two attempts of 5 s each. The send routine stops early on a
                ' PIN or PASSWORD prompt, or on +CONNECTED without +DISCONNECT.
                Tramaresp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+CONA" & MacDispositivoBt, 2, TimeOut, "PIN")

                ' Only hides the bar; the maximum argument is ignored when deactivating.
                BarraProgreso(False, 20000)

                'Mantenemos timeOut a 5 segundos para esperar la respuesta del PIN o PASSWORD, algo mas, si no tiene configurado el PIN
                'en   el controlador de mano, podria saturarse el programa... Por otro lado, el resultado de una armada sin cliente
                'bluetooth no genera la respuesta de PIN o PASSWORD, pero segun su configuracion, la respuesta si se genera PIN u OK

                If (InStr(Tramaresp, "PIN") > 0 Or InStr(Tramaresp, "PASSWORD") > 0) And InStr(Tramaresp, "ERROR") = 0 Then

                    ' A prompt appears only when the form's PIN box is empty. The entered value is
                    ' stored in that box, so later connects reuse it without asking.
                    If form.nudPINBT.Text = "" Then

                        Dim cadenaIngresada As String = ""

                        ' The reply decides the prompt: PIN asks for up to five digits, otherwise
                        ' PASSWORD asks for six characters. A cancelled InputBox gives an empty
                        ' string, which passes Verificar_TipoCadena_Bluetooth unchecked.
                        If InStr(Tramaresp, "PIN") > 0 Then
                            cadenaIngresada = InputBox("PIN [max. 5]:", "Bluetooth", "123")
                        ElseIf InStr(Tramaresp, "PASSWORD") > 0 Then
                            cadenaIngresada = InputBox("PASSWORD [6]:", "Bluetooth", "A12b34")
                        End If
                        form.nudPINBT.Text = cadenaIngresada
                    End If

                    ' Tramaresp is passed as the type, so the PIN or PASSWORD word in the reply
                    ' chooses the regex. The answer is sent with a bare LF terminator, and the
                    ' wait ends early on PIN:OK or PIN:ERROR.
                    If Verificar_TipoCadena_Bluetooth(Tramaresp, form.nudPINBT.Text) Then
                        TimeOut = 5000
                        Tramaresp = EnviarTrama_esperarRespuesta_Conexion_BT("PIN:" & form.nudPINBT.Text, 2, TimeOut, "PIN:OK", vbLf)
                        ' A code after PIN:OK selects a device model through
                        ' CambioDeSoftware_aPeticionCliente before the general OK test below.
                        ' Replies without one of these three codes skip this step.
                        If InStr(Tramaresp, "PIN:OK 05") > 0 Then
                            '13/10/2023
                            'A petición del cliente, se pide cambiar a DISPOSITIVO_MF07
                            CambioDeSoftware_aPeticionCliente("DISPOSITIVO_MF07")

                        ElseIf InStr(Tramaresp, "PIN:OK 08") > 0 Then
                            '13/11/2023
                            CambioDeSoftware_aPeticionCliente("DISPOSITIVO_MF08")

                        ElseIf InStr(Tramaresp, "PIN:OK 09") > 0 Then
                            '24/05/2024
                            'Los equipos deben llamarse DISPOSITIVO_MF09
                            CambioDeSoftware_aPeticionCliente("DISPOSITIVO_MF09")
                        End If

                        ' Any OK anywhere in the reply counts as success, so the coded PIN:OK
                        ' replies above also reach this branch.
                        If InStr(Tramaresp, "OK") > 0 Then
                            f_EscribirLog(mvarCadenaTraduccion(860) & " " & NombreDispositivoBt)
                            mvarConectadoxBT = True
                            mvarEstableciendoConexionBT = False

                            form.btnBTConectarMain.Enabled = True
                            form.btnBTConectarMain.Tag = "STOP"
                            form.btnBTConectarMain.Text = mvarCadenaTraduccion(708)
                            form.lblBTEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(699)
                            form.pboxConBTEstadoConexion.BackgroundImage = My.Resources.Verde
                            form.chkMainBluetooth.Enabled = False
                            form.chkMainBluetooth.BackgroundImage = My.Resources.IcoBTGrisOn

                            ' The working port, model, name and MAC are stored in MySettings and
                            ' saved straight away.
                            MySettings.PuertoCOM = form.cmbPuertos.Text
                            MySettings.frmSeleccion_Modelo = mvarTipoBaliza
                            MySettings.NombreBalizaBT = NombreDispositivoBt
                            MySettings.MacBalizaBT = MacDispositivoBt
                            MySettings.Save()

                            form.pnlGridBluetooth.Visible = False
                            form.chkMainRadio.Checked = False

                            form.pnlPuerto.Enabled = False
                            ' Once paired, the configuration port is closed. The status label,
                            ' icon and STOP tag set above mark the link as up.
                            DesconectarCom()

                        ElseIf InStr(Tramaresp, "PIN:ERROR") > 0 AndAlso InStr(Tramaresp, "PIN:ERROR 0") = 0 Then 'No estamos confirmando que el PIN sea correcto PIN:OK-PIN:ERROR
                            ' Each failure path pulses an RTS reset before reporting. PIN:ERROR 3
                            ' lands here, while PIN:ERROR 0 and PIN:ERROR 05 both contain
                            ' PIN:ERROR 0 and take the next branch.
                            RealizarReset_ModuloBluetooth()
                            MsgBoxOni(mvarCadenaTraduccion(887), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)

                        ElseIf InStr(Tramaresp, "PIN:ERROR 0") > 0 Then 'No hay codigo bt??
                            RealizarReset_ModuloBluetooth()
                            MsgBoxOni(mvarCadenaTraduccion(1044), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)

                        Else
                            RealizarReset_ModuloBluetooth()
                            MsgBoxOni(mvarCadenaTraduccion(852), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                        End If
                    End If

                Else
                    'ARMADAS SIN CLIENTES BLUETOOTH, ACTUANDO COMO MAESTRAS
                    If InStr(Tramaresp, "OK") > 0 AndAlso InStr(Tramaresp, "+CONNECTED>>0x") > 0 AndAlso InStr(Tramaresp, MacDispositivoBt) > 0 AndAlso
                       InStr(Tramaresp, "PIN") = 0 AndAlso InStr(Tramaresp, "+DISCONNECT") = 0 Then

                        ' Reached when the reply shows OK and +CONNECTED for this MAC, with no
                        ' prompt and no +DISCONNECT, meaning the link formed without asking for a
                        ' PIN. That case gets its own message.
                        RealizarReset_ModuloBluetooth()
                        MsgBoxOni(mvarCadenaTraduccion(888), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)

                    Else
                        ' Any other reply without a prompt, including an empty one after a
                        ' timeout, is reported as a generic connection failure.
                        RealizarReset_ModuloBluetooth()
                        MsgBoxOni(mvarCadenaTraduccion(852), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)

                    End If
                End If

                form.Cursor = Cursors.Default
                form.btnBTConectar.Enabled = True
                form.btnBTRefrescar.Enabled = True

                '***************************************************************************************************
                '***************************************** D E S C O N E C T A R ***********************************
                '***************************************************************************************************
            ElseIf parteProceso = 3 Then
                'DesConexión de dispositivos
                form.btnBTConectarMain.Enabled = False
                ' Disconnects by resetting the module, then re-enables the Bluetooth checkbox, the
                ' main button and the port panel that step 2 disabled.
                f_EscribirLog(UCase(mvarCadenaTraduccion(705) & "..."))
                RealizarReset_ModuloBluetooth()
                frmMain.Inicializar_BotonBlueTooth()
                DesconectarCom()
                form.chkMainBluetooth.Enabled = True
                form.chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOn
                form.btnBTConectarMain.Enabled = True
                form.pnlPuerto.Enabled = True
            End If
            form = Nothing

            ' Runs for every step, so the port is closed even if a branch already closed it.
            DesconectarCom()

        Catch ex As Exception
            ' On any exception the cursor and buttons return to their idle state and the port is
            ' closed. mvarEstableciendoConexionBT is left as it was.
            DesconectarCom()
            frmMain.Cursor = Cursors.Default
            frmMain.btnBTConectar.Enabled = True
            frmMain.btnBTRefrescar.Enabled = True
            frmMain.btnBTConectarMain.Enabled = True
            frmMain.Inicializar_BotonBlueTooth()
            DesconectarCom()
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
            frmMain.btnBTConectarMain.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Shows the device panel, checks that the module answers AT, then runs an inquiry. Partial
    ''' replies are added to the grid by the send routine while it waits, and once more from the
    ''' final reply here. Any failed exchange resets the module. It returns True unless an exception
    ''' occurs, whether or not devices were found.
    ''' </summary>
    Private Function Descubrir_Dispositivos_BT(TimeOut As Integer)
        Try
            Dim form = frmMain
            Dim TramaResp As String = ""

            mvarStrMacs = ""

            ' When the maximised setting is on, the panel moves to x 100 and is stretched to the
            ' container height minus one pixel.
            If ModSettings.MySettings.panelBTmaxi Then
                form.pnlGridBluetooth.Location = New Point(100, 0)
                form.pnlGridBluetooth.Height = form.pnlContenedorFormularios.Height - 1
            End If

            form.pnlGridBluetooth.BringToFront()
            form.pnlGridBluetooth.Visible = True


            f_EscribirLog(mvarCadenaTraduccion(861))

            TramaResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 2, TimeOut, "OK")

            If InStr(TramaResp, "OK") > 0 Then
                'Formamos el listado en el DataGridView
                form.dgvDispBT.Rows.Clear()

                form.pnlGridBluetooth.BringToFront()
                form.pnlGridBluetooth.Visible = True

                ' The Tag marks a running discovery for the cancel button. BarraProgreso(False)
                ' clears it when the inquiry ends.
                form.btnBTCancelar.Tag = "DESCUBRIENDO_DISPOSITIVOS"
                mvarDetenerBusquedaDispositivos = False
                form.btnBTCancelar.Text = mvarCadenaTraduccion(1002)

                ' The bar covers 40 s, two inquiry attempts of 20 s each. Its maximum is set in
                ' seconds.
                BarraProgreso(True, 40000)
                TimeOut = 20000

                ' A single attempt, ended by +INQE, by a cancel, or when its 20 s run out. Interim
                ' chunks replace the reply with OK, so an OK here means the wait ended before
                ' +INQE arrived.
                TramaResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+INQ4", 1, TimeOut, "+INQE")
                'En modo configuración, este comando "AT+INQ4\r\n"Inquiry bluetooth. 3 scans (= 3x2,5s)
                '                                                           TimeOut debe ser >= 2500ms

                If mvarDetenerBusquedaDispositivos = False Then
                    ' An OK reply therefore triggers one more inquiry, unless the user cancelled
                    ' meanwhile.
                    If InStr(TramaResp, "OK") > 0 Then
                        '?? Porque a veces responde OK???? ante un AT+INQ4, no vuelva a enviar el comando y que continue hasta que responda +INQE?
                        TramaResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+INQ4", 1, TimeOut, "+INQE")
                    End If
                End If

                mvarDetenerBusquedaDispositivos = False

                BarraProgreso(False, 20000)

                ' A reply without OK, such as an empty one after a cancel, leads to a module reset
                ' instead of adding rows.
                If InStr(TramaResp, "OK") > 0 Then
                    '+INQ E<cr><lf> Indica el fin del inquiry y la lista de dispositivos.
                    f_EscribirLog(mvarCadenaTraduccion(862))
                    ' Rows already added during the wait are skipped here, because their MACs are
                    ' already in mvarStrMacs.
                    IncluirDispositivosGridBluetooth(TramaResp)
                Else
                    RealizarReset_ModuloBluetooth()
                End If
            Else
                RealizarReset_ModuloBluetooth()
            End If

            form = Nothing

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends AT+STOP, two attempts of 200 ms each. The send routine keeps +INQE in the reply only
    ''' for this command, so the test below can see it. Without it the module is reset. This routine
    ''' does not touch mvarDetenerBusquedaDispositivos.
    ''' </summary>
    Public Sub DetenerDescubrimiento_DispositivosBluetooth()
        Try
            Dim TramaResp As String = ""

            ConectarBT_ModoConfig()

            'PARAR EL DESCUBRIMIENTO DE DISPOSITIVOS DE MANERA REMOTA
            TramaResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STOP", 2, 200, "+INQE")

            If InStr(TramaResp, "+INQE") > 0 Then
                'El modulo bt, responde bien, aunque no estubiera descubriendo nada
                frmMain.Inicializar_BotonBlueTooth()
                BarraProgreso(False, 20000)
            Else
                RealizarReset_ModuloBluetooth()
            End If
            DesconectarCom()
        Catch ex As Exception
            mvarEstableciendoConexionBT = False
            DesconectarCom()
        End Try
    End Sub

    ''' <summary>
    ''' Closes the port when its baud rate or name differs from the requested rate or the selected
    ''' COM entry, then calls ConectarCom. RTS is then driven low, the level
    ''' RealizarReset_ModuloBluetooth pulses from. It returns False only on an exception.
    ''' </summary>
    Private Function ConectarBT_ModoConfig(Optional ByVal BaudRateIn As Integer = 38400) As Boolean
        Try
            'Conecta el Bluetooth con el control usado
            If frmMain.comActivo.BaudRate <> BaudRateIn Or frmMain.comActivo.PortName <> frmMain.cmbPuertos.Text Then
                DesconectarCom()
            End If

            ConectarCom(BaudRateIn, True)

            frmMain.comActivo.RtsEnable = False

            Return True

        Catch ex As Exception
            Return False
            'Aqui hay un desastre porque el dispositivo no se puede comunicar....
        End Try

    End Function

    ''' <summary>
    ''' The returned OK or ERROR comes only from the final AT+RESET; the configuration steps just
    ''' log their results and set mvarModuloBluetoothConfigurado. The order is: find the module at
    ''' 38400 or else 9600, then role, baud and auto-start, each logged as n/4. It ends with a 1.5 s
    ''' pause. Any exception closes the port and returns ERROR.
    ''' </summary>
    Private Function EstablecerConfiguracionModuloBT() As String
        Dim mensajeError As String = ""
        Dim mensajeOK As String = ""

        'Hemos estado realizando las pruebas base de las elnevo originales
        'En esos equipos, cada vez que abrimos el menu bluetooth, enviamos configuración al mismo
        'Estos procesos duran aproximadamente 2 segundos

        Try
            'Realizamo las configuraciones en modo consulta de BaudRate 38400 o 9600, los modulos bluetooth
            'trabajan a las dos velocidades, con lo que, si venimos de trabajar a 19200, nos quedamos seguros

            Dim TimeOut As Integer = 200
            ' Starts as ERROR. The AT+RESET result below always overwrites it before return.
            Dim TramaResp As String = "ERROR"
            Dim RoleResp As String = ""
            Dim BaudResp As String = ""
            Dim MasterResp As String = ""

            mensajeError = mvarCadenaTraduccion(315)
            mensajeOK = mvarCadenaTraduccion(146) & ": "

            'Configuracion del EAI
            If mvarModuloBluetoothConfigurado = False Then

                ' Three attempts of 200 ms each at the current rate.
                TramaResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 3, TimeOut, "OK")

                If InStr(TramaResp, "OK") = 0 Then 'Probamos enviando AT a 9600
                    'Debe estar a 9600
                    ConectarBT_ModoConfig(9600)
                    TramaResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 3, TimeOut, "OK")
                    If InStr(TramaResp, "OK") = 0 Then
                        'No conecta, se quedará a 9600 pero no podrémos comunicar. Procede a encender y apagar de nuevo el módulo
                        'y protejemos en los botones que acceden a esta funcion

                        f_EscribirLog("1/4 " & mensajeOK & mensajeError)
                        f_EscribirLogPanel("1/4 " & mensajeOK & mensajeError & vbCrLf)
                        TramaResp = "ERROR"

                        'Resetearlo, con el protocolo que tenemos de Reset, es decir, encenderlo y apagarlo con RTS
                        RealizarReset_ModuloBluetooth()

                    Else
                        'Si estaba a 9600, configuramos todo pero sin resetear
                        f_EscribirLog("1/4 " & mensajeOK & "OK")
                        f_EscribirLogPanel("1/4 " & mensajeOK & "OK" & vbCrLf)
                        TramaResp = "OK"
                    End If
                Else
                    f_EscribirLog("1/4 " & mensajeOK & "OK")
                    f_EscribirLogPanel("1/4 " & mensajeOK & "OK" & vbCrLf)
                    TramaResp = "OK"
                End If

                ' Runs only when the module answered AT at one of the two rates. The role command
                ' gets ten attempts. All three commands run even if an earlier one failed, and the
                ' configured flag is set only when all three pass.
                If TramaResp = "OK" Then
                    'Poner el ROLE en Slave or Master como clase que inicializa
                    RoleResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+ROLE1", 10, TimeOut, "OK")
                    If InStr(RoleResp, "OK") = 0 Then
                        f_EscribirLog("2/4 : ERROR")
                        f_EscribirLogPanel("2/4 : ERROR" & vbCrLf)
                        RoleResp = "ERROR"
                    Else
                        f_EscribirLog("2/4 : OK")
                        f_EscribirLogPanel("2/4 : OK" & vbCrLf)
                        RoleResp = "OK"
                    End If

                    'Establecer la velocidad de trabajo a 38400
                    BaudResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+BAUD6", 3, TimeOut, "OK")
                    If InStr(BaudResp, "OK") = 0 Then
                        f_EscribirLog("3/4 : ERROR")
                        f_EscribirLogPanel("3/4 : ERROR" & vbCrLf)
                        BaudResp = "ERROR"
                    Else
                        f_EscribirLog("3/4 : OK")
                        f_EscribirLogPanel("3/4 : OK" & vbCrLf)
                        BaudResp = "OK"
                    End If

                    'Poner el Master en ON al inicializar el dispositivo
                    MasterResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STARTEN1", 3, TimeOut, "OK")
                    If InStr(MasterResp, "OK") = 0 Then
                        f_EscribirLog("4/4 : ERROR")
                        f_EscribirLogPanel("4/4 : ERROR" & vbCrLf)
                        MasterResp = "ERROR"
                    Else
                        f_EscribirLog("4/4 : OK")
                        f_EscribirLogPanel("4/4 : OK" & vbCrLf)
                        MasterResp = "OK"
                    End If

                    If RoleResp = "OK" And BaudResp = "OK" And MasterResp = "OK" Then
                        'La primera vez que se ejecute, no permitimos la reconexion hasta que no estén
                        'todas correctas
                        mvarModuloBluetoothConfigurado = True
                    End If
                End If

            End If

            ' Sent on every call, configured or not, and its answer alone decides the return
            ' value.
            TramaResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+RESET", 3, TimeOut, "OK")

            If InStr(TramaResp, "OK") = 0 Then
                f_EscribirLog(mensajeOK & mensajeError)
                f_EscribirLogPanel(mensajeOK & mensajeError & vbCrLf)
                TramaResp = "ERROR"
            Else
                f_EscribirLog(mensajeOK & "OK")
                f_EscribirLogPanel(mensajeOK & "OK" & vbCrLf)
                TramaResp = "OK"
            End If

            ' Waits 1.5 s after AT+RESET, so discovery in ConexionBluetooth starts only after that
            ' pause.
            Mi_Sleep(1500)

            Return TramaResp

        Catch ex As Exception
            DesconectarCom()
            f_EscribirLog(mensajeOK & mensajeError & "!")
            f_EscribirLogPanel(mensajeOK & mensajeError & "!" & vbCrLf)
            Return "ERROR"
        End Try

    End Function

    ''' <summary>
    ''' Opens the port and marks the reset as driven by code. It then sets RTS high and low twice in
    ''' 100 ms steps, leaving it low. After a 1.5 s pause the port is closed, and any error also
    ''' closes it.
    ''' </summary>
    Public Sub RealizarReset_ModuloBluetooth()
        Try
            'RESET DEL MODULO BLUETOOTH
            ConectarBT_ModoConfig()

            mvarResetRealizadoPorCodigo = True

            frmMain.comActivo.RtsEnable = True
            Mi_Sleep(100)
            frmMain.comActivo.RtsEnable = False
            Mi_Sleep(100)
            frmMain.comActivo.RtsEnable = True
            Mi_Sleep(100)
            frmMain.comActivo.RtsEnable = False

            f_EscribirLog(mvarCadenaTraduccion(858))
            Mi_Sleep(1500)
            DesconectarCom()
        Catch ex As Exception
            DesconectarCom()
        End Try
    End Sub

    ''' <summary>
    ''' The maximum is the timeout in seconds: 5000 gives 5 steps and 40000 gives 40. The quotient
    ''' is rounded when converted to Integer, so 2500 gives 2. Deactivating stops the timer, hides
    ''' the bar and clears the cancel button's Tag.
    ''' </summary>
    Private Sub BarraProgreso(activar As Boolean, Optional ByVal MaxValue As Integer = 20000)
        Try
            Dim form = frmMain
            If activar = True Then
                form.pbarBluetooth.Value = 0
                form.tmrpbarBT.Enabled = True
                form.pbarBluetooth.Maximum = MaxValue / 1000
                form.pnlProgressbarFondo.Visible = True
                form.pbarBluetooth.Refresh()
            Else
                form.tmrpbarBT.Enabled = False
                form.pnlProgressbarFondo.Visible = False
                form.btnBTCancelar.Tag = ""
            End If
            form = Nothing
        Catch ex As Exception
            frmMain.tmrpbarBT.Enabled = False
            frmMain.pnlProgressbarFondo.Visible = False
            frmMain.btnBTCancelar.Tag = ""
        End Try
    End Sub


    ''' <summary>
    ''' Queries the module only while mvarConectadoxBT is set; otherwise it returns True. Only a
    ''' reply containing +STAT=0 shows a message, resets the button and returns False. Any other
    ''' reply, including none, returns True. An exception closes the port and returns False.
    ''' </summary>
    Public Function VerificarConexionBluetooth() As Boolean
        Try
            If mvarConectadoxBT Then
                Dim TramaResp As String = ""

                ConectarBT_ModoConfig()

                mvarEstableciendoConexionBT = True

                ' Two attempts with a short 150 ms window. Being under 200 ms also makes the pause
                ' after each received chunk 500 ms.
                TramaResp = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STAT", 2, 150, "+STAT")
                'Los comandos AT se responderan en el baudrate actual del modulo bt
                'AT+STAT = OK  orden estado

                mvarEstableciendoConexionBT = False

                DesconectarCom()      'No cierra el hilo... cuelga el programa.... se desconecta el modulo bt...

                If InStr(TramaResp, "+STAT=0") > 0 Then
                    MsgBoxOni(mvarCadenaTraduccion(857), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                    frmMain.Inicializar_BotonBlueTooth()
                    Return False
                End If

                Return True

            Else
                Return True
            End If


        Catch ex As Exception
            DesconectarCom()
            mvarEstableciendoConexionBT = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes TramaStr plus FinalTrama as ASCII to the open port. It then polls
    ''' mvarLastTramaRecibida, calling DoEvents each pass so the form and the flags can change
    ''' meanwhile, and appends each chunk to the reply. The wait ends on the expected text, a
    ''' command-specific stop or after Timeout ms, and the command is retried up to Max_reintentos
    ''' times. Each retry starts with an empty reply, so only the last attempt's text is returned,
    ''' with NULs removed. An empty command returns an empty string without sending.
    ''' </summary>
    Public Function EnviarTrama_esperarRespuesta_Conexion_BT(TramaStr As String, Max_reintentos As Integer, Timeout As Integer,
                                                             RespuestasEsperada As String,
                                                             Optional FinalTrama As String = vbCrLf) As String

        On Error GoTo error01

        Dim DateInicio As Date
        Dim RespuestaStr As String = ""
        Dim SendBytes() As Byte
        ' Pause after each received chunk: 500 ms for short waits, 1000 ms when Timeout exceeds
        ' 200. A 5000 ms connect therefore waits 1 s per chunk before running the checks.
        Dim RxTimeOutDivider As Integer = 500
        If Timeout > 200 Then
            RxTimeOutDivider = 1000
        End If

        If TramaStr.Length = 0 Then GoTo SalirSinEnviar

        f_EscribirLogPanel("Tx:" & TramaStr & vbCrLf)

        For Reintentos As Integer = 1 To Max_reintentos

            f_EscribirLogPanel("Reintento: " & Reintentos & "/" & Max_reintentos & vbCrLf)
            Console.WriteLine(vbCrLf & Reintentos & "/" & Max_reintentos & " Envio trama: " & TramaStr)

            'Envio de la trama
            If InStr(TramaStr, "AT+CONA") > 0 Then
                ' Connect attempts restart the progress bar on each retry.
                BarraProgreso(True, Timeout)
            End If

            RespuestaStr = ""
            mvarLastTramaRecibida = ""
            SendBytes = System.Text.Encoding.ASCII.GetBytes(TramaStr & FinalTrama)
            frmMain.comActivo.Write(SendBytes, 0, SendBytes.Length)

            ' The deadline is fixed after the write, so pauses inside the loop count against it.
            DateInicio = Now.AddMilliseconds(Timeout)
            'Bucle hasta que llegue la respuesta o hasta que se acabe el tiempo de respuesta
            While (Now <= DateInicio)
                My.Application.DoEvents()
                ' Cancelling affects only inquiry and connect commands and leaves the whole retry
                ' loop, so no further attempts are sent.
                If mvarDetenerBusquedaDispositivos = True And (InStr(TramaStr, "INQ4") > 0 Or InStr(TramaStr, "CONA") > 0) Then
                    Exit For
                End If
                If Not mvarLastTramaRecibida Is Nothing AndAlso mvarLastTramaRecibida.Length > 0 Then

                    f_EscribirLogPanel("Rx:" & mvarLastTramaRecibida)

                    RespuestaStr = RespuestaStr & mvarLastTramaRecibida
                    mvarLastTramaRecibida = ""

                    Mi_Sleep(RxTimeOutDivider)

                    ' During an inquiry, each chunk ending in CRLF is added to the grid straight
                    ' away. Without +INQE the reply becomes OK plus CRLF and later chunks are
                    ' appended to that. With +INQE the inquiry is over and all retries end.
                    If InStr(TramaStr, "INQ4") > 0 Then
                        If InStr(RespuestaStr, vbCrLf) > 0 AndAlso RespuestaStr.EndsWith(vbCrLf) Then
                            IncluirDispositivosGridBluetooth(RespuestaStr)
                            If InStr(RespuestaStr, "+INQE") = 0 Then
                                RespuestaStr = "OK" & vbCrLf
                            Else
                                Exit For
                            End If
                        End If
                    End If

                    ' Only other commands get +INQE lines stripped. AT+STOP keeps them because its
                    ' caller looks for +INQE.
                    If InStr(TramaStr, "INQ4") = 0 Then 'QUITAMOS EL +INQE QUE DEVUELVE EL AT+STOP
                        If InStr(TramaStr, "AT+STOP") = 0 Then
                            If InStr(RespuestaStr, "+INQE" & vbCrLf) > 0 Then
                                RespuestaStr = RespuestaStr.Replace("+INQE" & vbCrLf, "")
                            End If
                        End If
                    End If

                    ' While waiting for a PIN answer, PIN:ERROR also ends all retries, so the
                    ' caller gets the error instead of the PIN being resent.
                    If RespuestasEsperada = "PIN:OK" Then
                        If InStr(RespuestaStr, "PIN:" & "ERROR") > 0 Then
                            Exit For 'opcional....
                        End If
                    End If


                    'AT+ CON A confirmacion conexión
                    'Solo me interesa la respuesta +DISCONNECT  o TIME OUT
                    If InStr(TramaStr, "AT+CONA") > 0 Then
                        ' Disconnect, timeout or sleep text ends this attempt after 1.5 s but not
                        ' the retry loop. The connect is sent again while attempts remain.
                        If InStr(RespuestaStr, "+DISCONNECT") > 0 Or
                            InStr(RespuestaStr, "TIME OUT") > 0 Or
                            InStr(RespuestaStr, "SLEEP") > 0 Then
                            Mi_Sleep(1500)
                            Exit While
                        End If
                    End If

                    ' The module's start banner ends the exchange for any command, whatever reply
                    ' was expected.
                    If InStr(RespuestaStr, "+JDY-25M-START") > 0 Then
                        Exit For
                    End If

                    ' This is a plain substring test, so expecting OK also matches PIN:OK, and
                    ' expecting PIN also accepts PASSWORD.
                    If RespuestaStr.Contains(RespuestasEsperada) Then
                        Exit For
                    ElseIf RespuestasEsperada = "PIN" Then
                        If RespuestaStr.Contains("PIN") Or RespuestaStr.Contains("PASSWORD") Then
                            Exit For
                        End If
                    End If
                End If
            End While

            ' After an attempt ends by timeout or Exit While, a connect whose reply has +CONNECTED
            ' and no +DISCONNECT skips the remaining retries.
            If InStr(TramaStr, "AT+CONA") > 0 Then
                If RespuestasEsperada = "PIN" Then
                    If InStr(RespuestaStr, "+CONNECTED") > 0 AndAlso InStr(RespuestaStr, "+DISCONNECT") = 0 Then
                        Exit For
                    End If
                End If
            End If
        Next

SalirSinEnviar:
        ' Both the normal exit and the empty-command exit strip NUL characters here.
        RespuestaStr = RespuestaStr.Replace(vbNullChar, "")
        Return RespuestaStr

error01:
        Console.WriteLine("Error: " & Err.Number & " ==> " & Err.Description)
        ' Error 5, invalid procedure call or argument, resumes after the failing statement. Any
        ' other error returns the reply gathered so far.
        If Err.Number = 5 Then
            Resume Next
        End If
        Return RespuestaStr

    End Function


    ''' <summary>
    ''' The name must contain the filter text, compared case-insensitively, unless the filter is
    ''' blank. When the proximity box is checked, only numeric signal values of -88 or more are
    ''' kept, so -70 passes while -90 or a non-number is dropped. Each added MAC goes into
    ''' mvarStrMacs. Errors are swallowed, keeping any rows already added.
    ''' </summary>
    Private Sub IncluirDispositivosGridBluetooth(RespuestaIn As String)

        Try
            Dim locTexto As String()
            Dim locTextoDispositivo As String()
            Dim locNumRows As Integer

            ' The text after the first "=" is split on commas: field 0 MAC, 1 signal value, 2
            ' name. "X=AB12,-70,Dev" gives the row Dev | AB12 | -70. A line with fewer than three
            ' fields is skipped.
            locTexto = Split(RespuestaIn, vbCrLf)
            For locNumRows = 0 To locTexto.Length - 1
                If InStr(locTexto(locNumRows), "=") > 0 Then

                    'Limpiamos las comas sobrantes, y lo metemos todo junto en una cadena fija
                    locTextoDispositivo = Split(Split(locTexto(locNumRows), "=")(1), ",")

                    If locTextoDispositivo.Length >= 3 AndAlso InStr(mvarStrMacs, ";" & locTextoDispositivo(0) & ";") = 0 Then
                        If UCase(locTextoDispositivo(2)).IndexOf(UCase(frmMain.txtMainBTFiltro.Text)) >= 0 Or (frmMain.txtMainBTFiltro.Text.Replace(" ", "") = "") Then

                            If (frmMain.chkMainBTsoloDispProximos.Checked = True AndAlso IsNumeric(locTextoDispositivo(1)) AndAlso CDbl(locTextoDispositivo(1)) >= -88) Or frmMain.chkMainBTsoloDispProximos.Checked = False Then
                                mvarStrMacs = mvarStrMacs & ";" & locTextoDispositivo(0) & ";"
                                '"Cambiamos el formato del codigo (pb: coma) por uno que se pueda gestionar mejor
                                frmMain.dgvDispBT.Rows.Add(Split(locTextoDispositivo(2) & vbTab & locTextoDispositivo(0) & vbTab & locTextoDispositivo(1), vbTab))

                            End If

                        End If

                    End If
                End If
            Next

            ' Re-sorted ascending by the cInfo column after each batch, including the partial
            ' batches added during an inquiry.
            frmMain.dgvDispBT.Sort(frmMain.dgvDispBT.Columns("cInfo"), System.ComponentModel.ListSortDirection.Ascending)

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' These wrappers swallow any exception from the form, so a logging failure never interrupts a
    ''' Bluetooth exchange.
    ''' </summary>
    Private Sub f_EscribirLog(TextoIn As String)
        Try
            frmMain.EscribirLogBT(TextoIn)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub f_EscribirLogPanel(TextoIn As String)
        Try
            frmMain.EscribirLogBT_Panel(TextoIn)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ActualizarReintentos(TextoIn As String)
        Try
            frmMain.EscribirReintentos(TextoIn)
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Module
