' Manages the link to a device over a serial port or over GPRS, IP or MQTT clients, and runs
' request and reply exchanges on it. ConectarCom and DesconectarCom open and close the port on
' frmMain, or on frmSeleccion while that form is visible, and EnviarTramaXserial picks the
' transport from the mvarConectadox flags. EnviarTrama_EsperarRespuesta sends a frame and then
' polls the shared buffer mvarDatosRecibidosCOM with DoEvents. It builds a frame from the bytes it
' collects and checks it through FiltrarInicioTrama_VerificarTrama and Verificar_Trama. On a
' timeout it may call Comprobacion_Otros_Dispositivos, which sends fixed probe frames through
' EnviarTrama_OtrosDispositivos. The module also builds the WHO frame, handles checksums for
' JSON-like text frames and appends to a log file.
Imports Syncfusion.DataSource.Extensions
Imports Syncfusion.WinForms.ListView
Module ModComunicaciones

    ''' <summary>
    ''' Module default retry count. EnviarTrama_EsperarRespuesta declares a parameter with the same
    ''' name, so inside that function the parameter value is used instead.
    ''' </summary>
    Public Const MAX_REINTENTOS As Byte = 2
    ''' <summary>
    ''' Receive buffer shared with the port and client side. The send routines empty it before
    ''' sending, then repeatedly move whatever it holds into a local reply array and reset it to an
    ''' empty array, so bytes left over from an earlier exchange are dropped.
    ''' </summary>
    Public mvarDatosRecibidosCOM() As Byte = {}
    Public mvarActivoDataReceived As Boolean = False
    Public mvarPermitirCambioDeColorControles As Boolean = True
    ''' <summary>
    ''' EnviarTrama_EsperarRespuesta sets this True on each receive timeout and on an out-of-range
    ''' error, and resets it to False at the start of each exchange.
    ''' </summary>
    Public mvarProcesoConexionError As Boolean = False
    ''' <summary>
    ''' If this becomes True while EnviarTrama_EsperarRespuesta is waiting, the loop stops and
    ''' reports "StopComunicacion". The function resets it at the start of each exchange.
    ''' </summary>
    Public mvarProcesoConexionCanceladoPorUsuario As Boolean = False
    ''' <summary>
    ''' Writer used by Filedebug. It is Nothing between calls because Filedebug closes and clears it
    ''' every time.
    ''' </summary>
    Public fDebug As System.IO.StreamWriter
    ''' <summary>
    ''' Transport flags. EnviarTramaXserial checks GPRS, then IP, then MQTT, uses the first one that
    ''' is set and otherwise falls back to the serial port. EnviarTrama_EsperarRespuesta uses the
    ''' GPRS, radio and MQTT flags to stretch its timeout.
    ''' </summary>
    Public mvarConectadoxGPRS As Boolean = False
    Public mvarConectadoxRADIO As Boolean = False
    Public mvarConectadoxIP As Boolean = False
    Public mvarConectadoxBT As Boolean = False
    Public mvarConectadoxMQTT As Boolean = False
    ''' <summary>
    ''' Topic passed to the MQTT client's Publish for every outgoing frame while the MQTT flag is
    ''' set.
    ''' </summary>
    Public mvarMQTT_Topic_Publish As String = ""
    Public mvarMQTT_Topic_Subscribe As String = ""
    ''' <summary>
    ''' Stop request for the device probe. EnviarTrama_OtrosDispositivos returns False as soon as it
    ''' sees this True, and Comprobacion_Otros_Dispositivos then returns "StopComunicacion" at its
    ''' next check. Both functions reset it to False when they start.
    ''' </summary>
    Public mvarDetenerManualmente_BusquedaOtrosDispositivos As Boolean = False
    ''' <summary>
    ''' When this is not empty, Comprobacion_Otros_Dispositivos first probes only the matching type
    ''' ("B360", "MF20", "MF07" or "MF08"). Any other value just closes the port.
    ''' </summary>
    Public mvarTipoDispositivoSegunTramaWho As String = ""
    Public mvarMostrarInfoConsolaBT As Boolean = False
    ''' <summary>
    ''' RellenarComboComs_V2 clears this while it replaces the port list and selection, and sets it
    ''' back to True on both its normal and error exits.
    ''' </summary>
    Public mvarActualizarPuertoEnSettings As Boolean = True

    ''' <summary>
    ''' Filedebug returns without writing while this is False.
    ''' </summary>
    Public SAVE_FILE_LOG = True
    Public mvarRutaFileLog As String = ""

    ''' <summary>
    ''' Fills a plain ComboBox with the serial port names the system reports, in the order they are
    ''' returned, and selects the first one. With no ports the box is left empty and nothing is
    ''' selected. Any error is shown in a message box.
    ''' </summary>
    Sub RellenarComboComs(ByRef combcoms As ComboBox)
        Try
            combcoms.Items.Clear()
            For Each Comp As String In My.Computer.Ports.SerialPortNames
                combcoms.Items.Add(Comp)
            Next Comp
            If combcoms.Items.Count > 0 Then
                combcoms.SelectedIndex = 0
            End If
        Catch ex As Exception
            Call MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether the name is among the system's serial port names, after a fixed 200 ms
    ''' pause. The pause is paid on every call, including each DesconectarCom on frmMain's port. Any
    ''' exception gives False.
    ''' </summary>
    Function ExisteCOM(ByVal ComIn As String) As Boolean
        Try
            Mi_Sleep(200)
            If My.Computer.Ports.SerialPortNames.Contains(ComIn) Then
                ExisteCOM = True
                Exit Function
            End If
            ExisteCOM = False
        Catch ex As Exception
            ExisteCOM = False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the port list of the SfComboBox. Serial names are sorted, then "GPRS", "IP" and
    ''' "MQTT" are appended after the sort so they always sit at the end. The current text is read
    ''' before the data source is replaced so it can be looked up in the new list.
    ''' </summary>
    Sub RellenarComboComs_V2(ByRef combcoms As Syncfusion.WinForms.ListView.SfComboBox)
        Try
            mvarActualizarPuertoEnSettings = False
            Dim list As New List(Of String)
            Dim PuertoSeleccionado As String = combcoms.Text
            For Each Comp As String In My.Computer.Ports.SerialPortNames
                list.Add(Comp)
            Next Comp
            ' Sort compares the names as text, so "COM10" comes before "COM2".
            list.Sort()
            list.Add("GPRS")
            list.Add("IP")
            list.Add("MQTT")
            combcoms.DropDownListView.ItemHeight = 23
            combcoms.DataSource = list
            combcoms.Refresh()
            ' When the previous text is found in the list it is selected again; otherwise
            ' the box shows text 142 with nothing selected.
            If list.IndexOf(PuertoSeleccionado) >= 0 Then
                combcoms.SelectedIndex = list.IndexOf(PuertoSeleccionado)
            Else
                combcoms.Text = mvarCadenaTraduccion(142)
                combcoms.SelectedIndex = -1
                combcoms.Refresh()
            End If
            ' Set back only after the selection is final, so the flag stays False through every
            ' selection change made above.
            mvarActualizarPuertoEnSettings = True
        Catch ex As Exception
            mvarActualizarPuertoEnSettings = True
            Call MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Gets the active link ready and returns True when frames can be sent. While frmSeleccion is
    ''' visible the call is handed to that form. Otherwise frmMain's port selection decides: GPRS,
    ''' IP and MQTT only report their client's connected flag, while a serial port is opened with
    ''' the given baud rate, 8 data bits and either XOnXOff or no handshake. An open port is reused
    ''' without being reconfigured, so a caller that needs another baud rate must close the port
    ''' first.
    ''' </summary>
    Function ConectarCom(Optional BaudrateIn As Integer = 38400, Optional ModoRTS As Boolean = False) As Boolean
        Try
            If frmSeleccion.Visible = False Then
                With frmMain
                    '------------------- SI ESTAMOS CON GPRS ---------------------------
                    If InStr(.cmbPuertos.Text, "GPRS") Then
                        If mvarConectadoxGPRS = False Then
                            ' When the client is not connected, the console's serial-check timer
                            ' slows to 10000 ms. The message goes to the console if it is open,
                            ' otherwise to a message box. Setting TopMost to True and then False
                            ' brings the console to the front without leaving it on top.
                            If frmConsola.Visible = True Then
                                frmConsola.tmrCheckSerial.Interval = 10000
                                MostrarTextoConsola(UCase(mvarCadenaTraduccion(685)) & ": " & UCase(mvarCadenaTraduccion(684)), 1, True)
                                If frmConsola.WindowState = FormWindowState.Minimized Then frmConsola.WindowState = FormWindowState.Normal
                                frmConsola.TopMost = True
                                frmConsola.TopMost = False
                            Else
                                MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                            End If
                            ConectarCom = False
                        Else
                            ' When the client is connected, the check timer goes back to 200 ms
                            ' and no serial port is touched.
                            frmConsola.tmrCheckSerial.Interval = 200
                            ConectarCom = True
                        End If
                        Exit Function
                    End If

                    '------------------- SI ESTAMOS CON IP --------------------------
                    If InStr(.cmbPuertos.Text, "IP") Then
                        If mvarConectadoxIP = False Then
                            If frmConsola.Visible = True Then
                                frmConsola.tmrCheckSerial.Interval = 10000
                                MostrarTextoConsola(UCase(mvarCadenaTraduccion(685)) & ": " & UCase(mvarCadenaTraduccion(684)), 1, True)
                                If frmConsola.WindowState = FormWindowState.Minimized Then frmConsola.WindowState = FormWindowState.Normal
                                frmConsola.TopMost = True
                                frmConsola.TopMost = False
                            Else
                                MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                            End If
                            ConectarCom = False
                        Else
                            frmConsola.tmrCheckSerial.Interval = 200
                            ConectarCom = True
                        End If
                        Exit Function
                    End If

                    '------------------- SI ESTAMOS CON MQTT --------------------------
                    If InStr(.cmbPuertos.Text, "MQTT") Then
                        If mvarConectadoxMQTT = False Then
                            If frmConsola.Visible = True Then
                                frmConsola.tmrCheckSerial.Interval = 10000
                                MostrarTextoConsola(UCase(mvarCadenaTraduccion(685)) & ": " & UCase(mvarCadenaTraduccion(684)), 1, True)
                                If frmConsola.WindowState = FormWindowState.Minimized Then frmConsola.WindowState = FormWindowState.Normal
                                frmConsola.TopMost = True
                                frmConsola.TopMost = False
                            Else
                                MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                            End If
                            ConectarCom = False
                        Else
                            frmConsola.tmrCheckSerial.Interval = 200
                            ConectarCom = True
                        End If
                        Exit Function
                    End If


                    ' A port left open in XOnXOff mode by an earlier ModoRTS call is closed when a
                    ' normal call arrives. The 500 ms wait comes before the port is reopened below
                    ' with no handshake.
                    If ModoRTS = False Then
                        If .comActivo.Handshake = IO.Ports.Handshake.XOnXOff Then
                            If .comActivo.IsOpen = True Then
                                DesconectarCom()
                                Mi_Sleep(500)
                            End If
                        End If
                    End If

                    ' An open port returns True as it is; BaudrateIn is not applied to it.
                    If .comActivo.IsOpen Then
                        ConectarCom = True
                        Exit Function
                    Else
                        ' Any list entry that reaches here without "COM" in its text stops the
                        ' connection: the console is closed and message 417 is shown.
                        If InStr(.cmbPuertos.Text, "COM") = 0 Then
                            If frmConsola.Visible = True Then
                                frmConsola.tmrCheckSerial.Enabled = False
                                frmConsola.Close()
                            End If
                            Call MsgBoxOni(mvarCadenaTraduccion(417), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                            ConectarCom = False
                            Exit Function
                        End If
                        .comActivo.WriteTimeout = 7000
                        ' PortName is taken from the selected item, not from the text shown in the
                        ' box.
                        .comActivo.PortName = .cmbPuertos.SelectedItem
                        .comActivo.BaudRate = BaudrateIn
                        .comActivo.DataBits = 8
                        .comActivo.Handshake = IO.Ports.Handshake.None
                        If ModoRTS Then
                            .comActivo.Handshake = IO.Ports.Handshake.XOnXOff
                        Else
                            .comActivo.Handshake = IO.Ports.Handshake.None
                        End If
                        ' One retry: after a failed Open the console error counter goes up, the
                        ' code waits 1 s and opens again. A second failure goes to the outer Catch
                        ' and the function returns False.
                        Try
                            .comActivo.Open()
                        Catch ex As Exception
                            If frmConsola.Visible Then frmConsola.ContadorErroresConexion += 1
                            Mi_Sleep(1000)
                            .comActivo.Open()
                        End Try
                        ConectarCom = True
                    End If
                End With
            Else
                ConectarCom = frmSeleccion.ConectarCom_Seleccion(BaudrateIn, ModoRTS)
            End If
        Catch ex As Exception
            ' Errors are reported only on the main-form path; while frmSeleccion is visible the
            ' function just returns False.
            If frmSeleccion.Visible = False Then
                If mvarConectadoxBT = True AndAlso frmMain.btnBTConectarMain.Tag = "STOP" AndAlso ex.HResult = -2146232800 Then
                    frmMain.Inicializar_BotonBlueTooth() 'Si se conectó con BT y estamos en mitad de la conexión, al pulsar el botón STOP se para la conexión
                    frmMain.dgvDispBT.Rows.Clear()
                    DesconectarCom()
                End If
                ' With the console open, the error is counted and printed there instead of in a
                ' message box.
                If Not frmConsola.Visible Then
                    Call MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
                Else
                    frmConsola.ContadorErroresConexion += 1
                    MostrarTextoConsola("ERROR: " & Err.Description & vbCrLf, 2, False)
                End If
            End If
            ConectarCom = False
        End Try

    End Function

    ''' <summary>
    ''' Closes whichever port is in use: frmMain's, or frmSeleccion's while that form is visible. A
    ''' closed port returns True at once. Both buffers are discarded before closing, so unread and
    ''' unsent bytes are dropped. On frmMain, Close is skipped when ExisteCOM no longer lists the
    ''' port name, and the function still returns True. Errors are shown and give False.
    ''' </summary>
    Function DesconectarCom() As Boolean
        Try
            If frmSeleccion.Visible = False Then
                If frmMain.comActivo.IsOpen = False Then
                    DesconectarCom = True
                    Exit Function
                End If
                frmMain.comActivo.DiscardInBuffer()
                frmMain.comActivo.DiscardOutBuffer()
                If ExisteCOM(frmMain.comActivo.PortName) Then
                    frmMain.comActivo.Close()
                End If
                DesconectarCom = True
            Else
                If frmSeleccion.comActivo.IsOpen = False Then
                    DesconectarCom = True
                    Exit Function
                End If
                frmSeleccion.comActivo.DiscardInBuffer()
                frmSeleccion.comActivo.DiscardOutBuffer()
                frmSeleccion.comActivo.Close()
                DesconectarCom = True
            End If
        Catch ex As Exception
            Call MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            DesconectarCom = False
        End Try
    End Function

    ''' <summary>
    ''' XOR checksum of a text frame. It starts at 255 and XORs the code of each character from the
    ''' first "{" through the last ":", both inclusive and 1-based. Example: for "{a:" the positions
    ''' run from 1 to 3, and 255 Xor 123 Xor 97 Xor 58 = 223. With no "{" the start is 0, which Mid
    ''' rejects, so -1 is returned. With a "{" but no ":" the loop is empty and 255 is returned.
    ''' </summary>
    Function CheckSum(Trama As String) As Integer
        Try
            Dim Chk As Integer = 255
            Dim PosIni As Integer = 0
            PosIni = InStr(Trama, "{")
            Dim PosFin As Integer
            PosFin = InStrRev(Trama, ":")
            For i As Integer = PosIni To PosFin
                Chk = Chk Xor Asc(Mid(Trama, i, 1))
            Next
            CheckSum = Chk
        Catch ex As Exception
            CheckSum = -1
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Replaces the checksum of a text frame: keeps everything up to and including the last ":",
    ''' then appends the new value and "}". Example: "{"id":5,"chk":7}" with 42 becomes
    ''' "{"id":5,"chk":42}". CheckSum covers text only up to that same ":", so writing the new value
    ''' does not change the checksum it was computed from.
    ''' </summary>
    Function ActualizarChecksumTramaJson(trama As String, newchk As Integer) As String
        Try
            Dim pos As Integer = InStrRev(trama, ":")
            ActualizarChecksumTramaJson = Mid(trama, 1, pos) & newchk & "}"
        Catch ex As Exception
            ActualizarChecksumTramaJson = trama
        End Try
    End Function
    ''' <summary>
    ''' Recomputes CheckSum and compares it with the number after the last ":". The number is read
    ''' up to, but not including, the final character. Example: "{x:12}" has length 6 with its last
    ''' ":" at 3, so Mid from 4 for 2 characters gives "12". Non-numeric text, a mismatch or any
    ''' exception gives False, and a mismatch is also written to the console.
    ''' </summary>
    Function VerificarChecksumTramaJson(trama As String) As Boolean
        Try
            Dim chk As Integer = CheckSum(trama)
            Dim textoChecksum As String = ""

            Dim PosInicioChecksum As Integer = InStrRev(trama, ":") + 1
            textoChecksum = Mid(trama, PosInicioChecksum, trama.Length - PosInicioChecksum)
            textoChecksum = textoChecksum.Trim

            If Not IsNumeric(textoChecksum) Then
                Return False
            Else
                If chk = CInt(textoChecksum) Then
                    Return True
                Else
                    Console.WriteLine("===============>>> Error de checksum: " & chk & "<>" & textoChecksum)
                    Return False
                End If

            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends TramaIn and waits for a verified reply, returning the collected bytes.
    ''' RespuestaValorada is set to "Ok", "TimeOut", "StopComunicacion", "COM_Ocupado" when sending
    ''' fails, or a device-probe result after a timeout. GOTO_RECEPCION is the polling loop. On the
    ''' main-form path, the exit labels at the end each hide the MQTT panel and turn the console log
    ''' back on. When the result is not "Ok", the returned array may be Nothing or a partial buffer.
    ''' </summary>
    Function EnviarTrama_EsperarRespuesta(TramaIn() As Byte, ByRef RespuestaValorada As String, Optional MAX_RETARDO_COMUNICACIONES As Integer = 2000, Optional MAX_REINTENTOS As Integer = 2) As Byte()
        Dim NumReintentos As Integer = 0
        On Error GoTo ERR1
        Dim NumBytesFinTrama_Recibido As Integer = 0
        ' Cleared before the empty-frame check, so even an empty call discards any buffered bytes.
        mvarDatosRecibidosCOM = {}
        Dim RespuestaCOM() As Byte = Nothing
        Dim VerificacionOk As Boolean = False
        Dim Time_Out As DateTime
        ' An empty frame returns Nothing at once and leaves RespuestaValorada and the status flags
        ' untouched.
        If TramaIn.Length = 0 Then
            Return Nothing
        End If
        mvarProcesoConexionCanceladoPorUsuario = False
        mvarProcesoConexionError = False

        ' Timeout scaling by transport. GPRS multiplies the given value by 5, so 2000 ms becomes
        ' 10000 ms. Radio replaces it with the main form's timeout in seconds times 1000.
        If mvarConectadoxGPRS Then MAX_RETARDO_COMUNICACIONES = MAX_RETARDO_COMUNICACIONES * 5

        If mvarConectadoxRADIO Then MAX_RETARDO_COMUNICACIONES = frmMain.nudMainRadioTimeOut.Value * 1000


        ' With an MQTT timeout above zero, the value is read as minutes (3 becomes 180000 ms) and
        ' only one attempt is made, or two when the beacon type is MF20. A zero setting keeps the
        ' caller's milliseconds and retry count.
        If mvarConectadoxMQTT Then
            If frmMain.nudConMQTT_TimeOut.Value > 0 Then
                frmMain.lblMQTT_TimeOut.Text = frmMain.nudConMQTT_TimeOut.Value
                MAX_RETARDO_COMUNICACIONES = frmMain.nudConMQTT_TimeOut.Value * 60 * 1000
                frmMain.pnlMQTT_TimeOut.Visible = True
                MAX_REINTENTOS = 1
            End If
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If frmMain.nudConMQTT_TimeOut.Value > 0 Then
                    MAX_REINTENTOS = 2
                End If
            End If
            MostrarTextoConsola("INFO PANEL MQTT: MiliSegundos = " & MAX_RETARDO_COMUNICACIONES & " // NumReintentos = " & MAX_REINTENTOS, 3, True)
        End If
        ' For a frame containing "@WHO", the reply is searched by the "#WHO" header instead of
        ' mvarCabeceraTramaRespuesta. WHO frames are also left out of the first-attempt and
        ' device-probe handling.
        Dim EsMenvajeWho As Boolean = False
        Dim cadenaTrama As String = System.Text.Encoding.ASCII.GetString(TramaIn)
        Dim pos As Integer = InStr(cadenaTrama, "@WHO")
        If pos > 0 Then
            EsMenvajeWho = True
        End If
        ' j counts sends and NumReintentos counts timeouts. Each timeout below either resends
        ' through Continue For or, once NumReintentos reaches the limit, leaves for TIME_OUT_COM.
        ' With the default of 2 and no errors, two timeouts send the frame twice and then end in
        ' "TimeOut".
        For j As Integer = 1 To MAX_REINTENTOS
            Console.WriteLine("========>>>> Enviar trama, reintento " & j & " (" & Now.ToLongTimeString & ")")
            'Si estamos dentro de la calibración o programación o recálculo ritmos cambiamos el texto para informar del número de reintentos....
            If fRitmos.progressBar.Visible = True And MAX_REINTENTOS >= 5 Then
                fRitmos.lblAvisoRecalcular.Visible = True
                fRitmos.lblAvisoRecalcular.Text = mvarCadenaTraduccion(361) & ": " & j & "/" & MAX_REINTENTOS
            ElseIf fConfiguracion.Visible = True And MAX_REINTENTOS >= 5 And j > 1 Then
                fConfiguracion.lblSubiendoArchivos.Text = mvarCadenaTraduccion(361) & ": " & j & "/" & MAX_REINTENTOS
            ElseIf mvarConectadoxRADIO = True Then
                frmMain.lblMainRadioReintentos.Text = mvarCadenaTraduccion(361) & ": " & j & "/" & MAX_REINTENTOS
                frmMain.lblMainRadioReintentos.Visible = True
                frmMain.lblMainbRadioEsperando.Visible = True
            End If
            ' Each attempt starts with an empty reply, so bytes from a timed-out attempt are not
            ' mixed into the next one.
            RespuestaCOM = Nothing
            If EnviarTramaXserial(TramaIn) Then
                Time_Out = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
GOTO_RECEPCION:
                ' DoEvents handles pending window messages on each pass. This keeps the forms
                ' responsive and lets buttons that set the stop flags run while this loop spins
                ' without sleeping.
                DoEvents()
                If Now > Time_Out Then
                    NumReintentos += 1
                    Time_Out = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                    mvarProcesoConexionError = True
                    ' On MQTT the panel label is reset to the configured minutes on each timeout.
                    If mvarConectadoxMQTT Then frmMain.lblMQTT_TimeOut.Text = frmMain.nudConMQTT_TimeOut.Value
                    If NumReintentos >= MAX_REINTENTOS Then GoTo TIME_OUT_COM Else Continue For
                End If
                ' Also leaves when an earlier out-of-range error marked the exchange as failed and
                ' the timeout count has already reached the limit.
                If mvarProcesoConexionError And NumReintentos >= MAX_REINTENTOS Then GoTo TIME_OUT_COM
                If mvarProcesoConexionCanceladoPorUsuario = True Then GoTo STOP_COMUNICACIONES
                ' The shared buffer is taken and cleared in one step, then appended to the bytes
                ' already collected. If the collected bytes hold no start byte 35, they are all
                ' discarded. Otherwise the index of the first 35 is kept as the frame start.
                If IsNothing(mvarDatosRecibidosCOM) = False Then
                    If mvarDatosRecibidosCOM.Length > 0 Then
                        Dim temporalComm() As Byte = mvarDatosRecibidosCOM
                        mvarDatosRecibidosCOM = {}
                        RespuestaCOM = If(RespuestaCOM Is Nothing, temporalComm, RespuestaCOM.Concat(temporalComm).ToArray)
                        If Not RespuestaCOM.Contains(35) Then 'Si no hubiese inicio de trama
                            RespuestaCOM = Nothing
                        Else
                            NumBytesFinTrama_Recibido = Array.IndexOf(RespuestaCOM, CType(35, Byte)) 'Buscamos posición del inicio trama
                        End If
                    End If
                End If
                If IsNothing(RespuestaCOM) Then GoTo GOTO_RECEPCION
                ' Frame size rules, measured from the start index s. At least s+6 bytes must be
                ' present so the length byte at s+4 can be read, and then at least s plus that
                ' length. Example: s = 2 and a length byte of 20 wait for 22 bytes.
                If RespuestaCOM.Length <= NumBytesFinTrama_Recibido + 5 Then GoTo GOTO_RECEPCION 'Si el número de bytes recibidos es inferior a 6, seguimos leyendo
                If RespuestaCOM.Length < NumBytesFinTrama_Recibido + RespuestaCOM(NumBytesFinTrama_Recibido + 4) Then GoTo GOTO_RECEPCION 'Si el numero de bytes recibidos es menor al de los que componen la trama seguimos recibiendo
                ' The first call matches with the WHO flag. If it fails, the second call checks
                ' what the first one returned against mvarCabeceraTramaRespuesta. A failed check
                ' returns the bytes after the rejected frame, or the bytes from the header on, and
                ' polling continues on that remainder.
                RespuestaCOM = FiltrarInicioTrama_VerificarTrama(RespuestaCOM, TramaIn, VerificacionOk, EsMenvajeWho)
                If VerificacionOk = False Then
                    RespuestaCOM = FiltrarInicioTrama_VerificarTrama(RespuestaCOM, TramaIn, VerificacionOk, False)
                End If
                ' Every candidate is logged to the console as comma-separated byte values, whether
                ' it verified or not.
                Call MostrarTextoConsola(String.Join(", ", RespuestaCOM.Select(Function(b) b.ToString())), 0, False)
                ' The start index is recomputed on the filtered bytes; it is -1 when no 35
                ' remains.
                NumBytesFinTrama_Recibido = Array.IndexOf(RespuestaCOM, CType(35, Byte))
                If VerificacionOk = True Then
                    RespuestaValorada = "Ok"
                    Console.WriteLine("!!!!===== Verificación OK de trama ====!!!!")
                    Exit For
                Else
                    GoTo GOTO_RECEPCION
                End If
            Else
                GoTo ERROR_COM_OCUPADO
            End If
        Next
        ' Only a completed non-WHO exchange clears the first-attempt flag, and
        ' Comprobacion_Otros_Dispositivos needs that flag True before it probes.
        If EsMenvajeWho = False Then PRIMER_INTENTO_DE_CONEXION = False 'Solo en el caso de que la trama no sea la WHO
        If frmSeleccion.Visible = False Then
            frmMain.pnlMQTT_TimeOut.Visible = False
            frmConsola.mvarActivarLog = True
        End If
        Return RespuestaCOM
' Error handler. Error number 5 marks the exchange as failed and resumes at the statement after
' the one that failed. Any other error falls through into the timeout handling below.
ERR1:
        If frmSeleccion.Visible = False Then frmMain.pnlMQTT_TimeOut.Visible = False
        Console.WriteLine("Error: " & Err.Number & " ==> " & Err.Description)
        If Err.Number = 5 Then 'Indice fuera del rango
            mvarProcesoConexionError = True
            Resume Next
        End If
' WHO frames, and non-WHO frames on GPRS, radio or IP, keep "TimeOut". Other non-WHO frames run
' the device probe. A "StopComunicacion" result jumps to STOP_COMUNICACIONES. Any other non-empty
' result is passed to ProcesadoComun_RespuestaValorada and stays in RespuestaValorada.
TIME_OUT_COM:
        If frmSeleccion.Visible = False Then
            frmMain.pnlMQTT_TimeOut.Visible = False
            frmConsola.mvarActivarLog = True
        End If
        RespuestaValorada = "TimeOut"
        If EsMenvajeWho = False Then 'El TimeOut sobre la trama WHO se gestiona directamente sobre el botón del Conectar
            'Comprobamos que esté conectado solo en el caso de usar el GPRS, ya que en este caso la conexión no la gestionamos con un TimeOut en la trama WHO
            If mvarConectadoxGPRS = True Then GoTo VERIFICACION_CONEXION
            If mvarConectadoxRADIO = True Then GoTo VERIFICACION_CONEXION
            If mvarConectadoxIP = True Then GoTo VERIFICACION_CONEXION
            'Comprobamos si acaso la emisora está conectada a otro dispositivo
            RespuestaValorada = Comprobacion_Otros_Dispositivos()
            frmMain.lblOtrosDispositivos.Visible = False
            frmMain.lblMainStop.Visible = False
            If RespuestaValorada = "StopComunicacion" Then
                GoTo STOP_COMUNICACIONES
            End If
            If RespuestaValorada <> "" Then 'Es equipo es nuestro
                Call ProcesadoComun_RespuestaValorada(RespuestaValorada)
            End If
' An empty probe result turns back into "TimeOut" and clears the first-attempt flag, so later
' timeouts skip the probe, which returns "" while that flag is False.
VERIFICACION_CONEXION:

            If IsNothing(RespuestaValorada) = False Then
                If RespuestaValorada = "" Then
                    'Comprobamos que la conexión siga a TimeOut, ya que podemos estar mirando direcciones de conexión erroneas = 2
                    RespuestaValorada = "TimeOut"
                    PRIMER_INTENTO_DE_CONEXION = False
                End If
            End If

        End If


        Return RespuestaCOM
' Reached when the user cancels during the wait or the probe is stopped; any partial reply is
' still returned.
STOP_COMUNICACIONES:
        If frmSeleccion.Visible = False Then
            frmMain.pnlMQTT_TimeOut.Visible = False
            frmConsola.mvarActivarLog = True
        End If
        RespuestaValorada = "StopComunicacion"
        Return RespuestaCOM
' Reached when EnviarTramaXserial returns False, before any reply is awaited.
ERROR_COM_OCUPADO:
        If frmSeleccion.Visible = False Then
            frmMain.pnlMQTT_TimeOut.Visible = False
            frmConsola.mvarActivarLog = True
        End If
        RespuestaValorada = "COM_Ocupado"
        Return RespuestaCOM
    End Function

    ''' <summary>
    ''' Accepts a candidate reply whose first byte is 35. A WHO reply needs the next three bytes to
    ''' match characters 1 to 3 of "#WHO", a length byte at index 4 of at least Length-1, and a
    ''' passing VerificarCRC16. Any other reply needs characters 1 to 3 of
    ''' mvarCabeceraTramaRespuesta, the same length rule and CRC check, and its bytes 5 to 9 must
    ''' equal request bytes 5 to 9, or request bytes 10 to 14 over radio. Errors show a message box
    ''' and give False.
    ''' </summary>
    Private Function Verificar_Trama(trama As Byte(), respuesta As Byte()) As Boolean
        Try
            If respuesta.Length > 3 Then
                If respuesta(0) = 35 And respuesta(1) = Asc("#WHO"(1)) And respuesta(2) = Asc("#WHO"(2)) And respuesta(3) = Asc("#WHO"(3)) Then
                    If respuesta(4) >= (respuesta.Length - 1) Then
                        If VerificarCRC16(respuesta) Then
                            Return True
                        End If
                    End If
                End If
                If respuesta(0) = 35 And respuesta(1) = Asc(mvarCabeceraTramaRespuesta(1)) And respuesta(2) = Asc(mvarCabeceraTramaRespuesta(2)) And respuesta(3) = Asc(mvarCabeceraTramaRespuesta(3)) Then
                    If mvarConectadoxRADIO = False Then
                        If respuesta.Length > 9 Then
                            If respuesta(4) >= (respuesta.Length - 1) And trama(5) = respuesta(5) And trama(6) = respuesta(6) And trama(7) = respuesta(7) And trama(8) = respuesta(8) And trama(9) = respuesta(9) Then
                                If VerificarCRC16(respuesta) Then
                                    Return True
                                End If
                            End If
                        End If
                    Else 'Respuesta Radio
                        If respuesta.Length > 9 And trama.Length > 12 Then
                            If respuesta(4) >= (respuesta.Length - 1) And trama(10) = respuesta(5) And trama(11) = respuesta(6) And trama(12) = respuesta(7) And trama(13) = respuesta(8) And trama(14) = respuesta(9) Then
                                If VerificarCRC16(respuesta) Then
                                    Return True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            Return False
        Catch ex As Exception
            Call MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Cuts a reply down to a frame starting with mvarCabeceraTramaRespuesta, reading the bytes as
    ''' ASCII with one character per byte, so text position p is byte index p-1. With the header at
    ''' the start, the length byte at index 4 sets the frame size. A frame that fits is checked: if
    ''' it passes, it is returned with VerficacionOk set; if it fails, the bytes after it are
    ''' returned. A frame that does not fit yet returns the input. A header found later drops the
    ''' bytes before it. No header, or an error, returns the input unchanged.
    ''' </summary>
    Function FiltrarInicioTrama_VerificarTrama_V00(tramaRespuesta As Byte(), TramaOriginal As Byte(), ByRef VerficacionOk As Boolean) As Byte()
        Try
            VerficacionOk = False
            Dim posicion As Integer = InStr(System.Text.Encoding.ASCII.GetString(tramaRespuesta), mvarCabeceraTramaRespuesta)
            If posicion > 0 Then
                Dim tramaRespuesta_Filtrada As Byte()
                If posicion = 1 Then

                    'trama soluciona problemas de recepcion en los que recibe basura seguida de la trama # tramaCompleta #
                    Dim long_trama As Integer = tramaRespuesta(4)
                    If long_trama <= tramaRespuesta.Length Then
                        tramaRespuesta_Filtrada = New Byte(long_trama - 1) {}
                        Array.Copy(tramaRespuesta, 0, tramaRespuesta_Filtrada, 0, long_trama)
                        If Verificar_Trama(TramaOriginal, tramaRespuesta_Filtrada) Then
                            VerficacionOk = True
                            Return tramaRespuesta_Filtrada
                        Else
                            tramaRespuesta_Filtrada = New Byte(tramaRespuesta.Length - long_trama - 1) {}
                            Array.Copy(tramaRespuesta, long_trama, tramaRespuesta_Filtrada, 0, tramaRespuesta.Length - long_trama)
                        End If
                    Else
                        Return tramaRespuesta
                    End If
                Else
                    ' Example: a header at position 3 in 10 bytes gives a new 8-byte array copied
                    ' from index 2.
                    tramaRespuesta_Filtrada = New Byte(tramaRespuesta.Length - posicion) {}
                    Array.Copy(tramaRespuesta, posicion - 1, tramaRespuesta_Filtrada, 0, tramaRespuesta.Length - posicion + 1) ' Eliminamos los primeros BYTES = a la posición de la cabecera
                End If
                Return tramaRespuesta_Filtrada
            Else
                Return tramaRespuesta
            End If
        Catch ex As Exception
            Return tramaRespuesta
        End Try
    End Function

    ''' <summary>
    ''' Looks for the reply header (mvarCabeceraTramaRespuesta, or "#WHO" when EsTramaWho is set) in
    ''' the bytes read as ASCII, one character per byte. A 1-based position p means the frame starts
    ''' at index p-1, and its length byte L is at index p+3. When the whole frame fits, its L bytes
    ''' are cut out and passed to Verificar_Trama. A match sets VerficacionOk and returns the frame;
    ''' a mismatch returns only the bytes after it. No header, or an error such as a length byte
    ''' past the end, returns the input unchanged.
    ''' </summary>
    Function FiltrarInicioTrama_VerificarTrama(tramaRespuesta As Byte(), TramaOriginal As Byte(), ByRef VerficacionOk As Boolean, Optional EsTramaWho As Boolean = False) As Byte()
        Try
            VerficacionOk = False
            Dim cadenaRespuesta As String = ""
            cadenaRespuesta = System.Text.Encoding.ASCII.GetString(tramaRespuesta)
            Dim posicion As Integer
            If EsTramaWho = False Then
                posicion = InStr(cadenaRespuesta, mvarCabeceraTramaRespuesta)
            Else
                posicion = InStr(cadenaRespuesta, "#WHO")
            End If

            If posicion > 0 Then
                ' Fit test: the frame covers indexes p-1 to p+L-2, so Length must be at least
                ' p+L-1. Example: 30 bytes with p = 3 and L = 20 fits, because 30 >= 22, and
                ' long_trama is then 21, the last index of the frame.
                If posicion >= 1 AndAlso tramaRespuesta.Length >= posicion + tramaRespuesta(posicion + 4 - 1) - 1 Then
                    Dim tramaRespuesta_Filtrada As Byte()
                    Dim long_trama As Integer = posicion + tramaRespuesta(posicion + 4 - 1) - 2
                    'trama soluciona problemas de recepcion en los que recibe basura seguida de la trama # tramaCompleta #
                    If long_trama <= tramaRespuesta.Length Then
                        tramaRespuesta_Filtrada = New Byte(tramaRespuesta(posicion + 4 - 1) - 1) {}
                        Array.Copy(tramaRespuesta, posicion - 1, tramaRespuesta_Filtrada, 0, tramaRespuesta(posicion + 4 - 1))
                        If Verificar_Trama(TramaOriginal, tramaRespuesta_Filtrada) Then
                            VerficacionOk = True
                            Return tramaRespuesta_Filtrada
                        Else
                            ' After a rejected frame, the remainder runs from index long_trama+1
                            ' to the end. In the example above that is indexes 22 to 29, which is
                            ' 8 bytes.
                            tramaRespuesta_Filtrada = New Byte(tramaRespuesta.Length - long_trama - 2) {}
                            Array.Copy(tramaRespuesta, long_trama + 1, tramaRespuesta_Filtrada, 0, tramaRespuesta.Length - long_trama - 1)
                        End If
                    Else
                        Return tramaRespuesta
                    End If
                    Return tramaRespuesta_Filtrada
                Else
                    ' The frame is not complete yet, so the bytes from the header on are kept and
                    ' the header sits at position 1 on the next call.
                    Dim tramaRespuesta_Filtrada As Byte() = New Byte(tramaRespuesta.Length - posicion) {}
                    Array.Copy(tramaRespuesta, posicion - 1, tramaRespuesta_Filtrada, 0, tramaRespuesta.Length - posicion + 1) ' Eliminamos los primeros BYTES = a la posición de la cabecera
                    Return tramaRespuesta_Filtrada
                End If
            End If
            Return tramaRespuesta
        Catch ex As Exception
            Return tramaRespuesta
        End Try
    End Function

    ''' <summary>
    ''' Sends a frame on the active transport and returns True once it has been handed over. GPRS,
    ''' IP and MQTT are tried in that order and return True right after passing the bytes to their
    ''' client, with no check for an empty frame. Otherwise ConectarCom opens a serial port, which
    ''' is then written to. That port is frmMain's, or frmSeleccion's at a fixed 38400 baud with no
    ''' RTS. An empty frame returns True without writing.
    ''' </summary>
    Function EnviarTramaXserial(Trama As Byte()) As Boolean
        Try
            If mvarConectadoxGPRS Then
                Console.WriteLine("EnviarTramaxSerial [" & Trama.Length & "] (" & Now.ToLongTimeString & "): " & String.Join(", ", Trama.Select(Function(b) b.ToString())) & vbCrLf)
                frmMain.ClienteGPRS.EnviarDatos(Trama)
                Return True
            End If

            If mvarConectadoxIP Then
                Console.WriteLine("EnviarTramaxSerial [" & Trama.Length & "] (" & Now.ToLongTimeString & "): " & String.Join(", ", Trama.Select(Function(b) b.ToString())) & vbCrLf)
                Call MostrarTextoConsola(String.Join(", ", Trama.Select(Function(b) b.ToString())), 1, False)
                frmMain.ClienteIP.EnviarDatos(Trama)
                Return True
            End If

            If mvarConectadoxMQTT Then
                Console.WriteLine("EnviarTramaxSerial [" & Trama.Length & "] (" & Now.ToLongTimeString & "): " & String.Join(", ", Trama.Select(Function(b) b.ToString())) & vbCrLf)
                Call MostrarTextoConsola(String.Join(", ", Trama.Select(Function(b) b.ToString())), 1, False)
                frmMain.ClienteMQTT.Publish(mvarMQTT_Topic_Publish, Trama)
                Return True
            End If


            If frmSeleccion.Visible = False Then
                If ConectarCom() Then
                    Call MostrarTextoConsola(String.Join(", ", Trama.Select(Function(b) b.ToString())), 1, False)
                    If frmMain.comActivo.IsOpen Then
                        If Trama.Length = 0 Then
                            Return True
                        End If
                        ' The port's buffers are emptied just before writing, so waiting bytes are
                        ' not read as part of this reply. The callers clear the shared buffer
                        ' mvarDatosRecibidosCOM separately.
                        frmMain.comActivo.DiscardInBuffer()
                        frmMain.comActivo.DiscardOutBuffer()
                        frmMain.comActivo.Write(Trama, 0, Trama.Length)
                        Return True
                    Else
                        ' Shown when ConectarCom returned True but the port is still not open.
                        Call MsgBoxOni(mvarCadenaTraduccion(536), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(537), Nothing)
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                If frmSeleccion.ConectarCom_Seleccion(38400, False) Then
                    If frmSeleccion.comActivo.IsOpen Then
                        If Trama.Length = 0 Then
                            Return True
                        End If
                        frmSeleccion.comActivo.DiscardInBuffer()
                        frmSeleccion.comActivo.DiscardOutBuffer()
                        Console.WriteLine("ENVIAR TRAMA: [" & Trama.Length & "]  " & String.Join(", ", Trama.Select(Function(b) b.ToString())) & vbCrLf)
                        frmSeleccion.comActivo.Write(Trama, 0, Trama.Length)
                        Return True
                    Else
                        Call MsgBoxOni(mvarCadenaTraduccion(536), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(537), Nothing)
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            ' Errors show a message box only while the main form is visible; the result is False
            ' either way.
            If frmMain.Visible Then Call MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    Function MontarTramaWho() As Byte()
        Try
            Dim cabecerawho As String = "SC" & mvarCabeceraTramaRespuesta.Replace("#", "")
            Dim password As String = ""
            Try
                If frmSeleccion.Visible = False Then
                    If frmMain.cmbPuertos.Text = "IP" Then
                        If frmMain.rbtnConIpBalizaServidor.Checked Then
                            password = frmMain.txtLanPass.Text.Trim
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try


            Dim TramaWho As String = "@WHOX," & cabecerawho & "," & CTE_VERSION & "," & password & "," & "00"
            Dim TramaWho_bytes As Byte()
            TramaWho_bytes = System.Text.Encoding.ASCII.GetBytes(TramaWho)
            ' The "X" at index 4 is replaced by the total byte count, which includes the trailing
            ' "00"; CalcularCRC16 is then given that count minus 3. A total above 255 does not fit
            ' in a Byte and throws, so an empty array comes back, which
            ' EnviarTrama_EsperarRespuesta turns into Nothing without sending.
            TramaWho_bytes(4) = TramaWho_bytes.Length
            Call CalcularCRC16(TramaWho_bytes, TramaWho_bytes.Length - 3, True)
            If mvarConectadoxRADIO Then
                TramaWho_bytes = Generar_Trama_Radio(TramaWho_bytes)
            End If
            Return TramaWho_bytes
        Catch ex As Exception
            Return {}
        End Try
    End Function

    ''' <summary>
    ''' Opens the log in append mode, writes and closes on every call, so the file is not held open
    ''' between calls. An error is written to the console and the text is lost.
    ''' </summary>
    Sub Filedebug(texto As String)
        Try
            If SAVE_FILE_LOG = False Then Exit Sub
            If fDebug Is Nothing Then
                fDebug = My.Computer.FileSystem.OpenTextFileWriter(mvarRutaFileLog, True)
                ' AutoFlush pushes each Write to the file right away, with no explicit Flush.
                fDebug.AutoFlush = True
            End If
            fDebug.Write(texto)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            ' Close runs even after a failed write. fDebug is cleared in every case, so the next
            ' call opens a new writer instead of reusing a closed one.
            If fDebug IsNot Nothing Then
                Try
                    fDebug.Close()
                Catch exCerrar As Exception
                    Console.WriteLine(exCerrar.Message)
                End Try
                fDebug = Nothing
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Probes the port for other device types after a timeout. It returns a tag such as
    ''' "DISPOSITIVO_MF20" or "OTRO_DISPOSITIVO", "StopComunicacion" when stopped, or "" when
    ''' nothing answers or this is not the first connection attempt. Before probing it blinks the
    ''' status label for about 1.6 s (four 400 ms pauses), shows the stop label and closes the port.
    ''' Each probe sends a fixed frame through EnviarTrama_OtrosDispositivos, and the stop flag is
    ''' checked before each group, so a stop during one probe ends the search at the next check.
    ''' </summary>
    Function Comprobacion_Otros_Dispositivos() As String
        Try
            mvarDetenerManualmente_BusquedaOtrosDispositivos = False
            If PRIMER_INTENTO_DE_CONEXION = False Then Return ""
            frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(747)
            frmMain.lblOtrosDispositivos.Visible = True
            Call Mi_Sleep(400)
            frmMain.lblOtrosDispositivos.Visible = False
            Call Mi_Sleep(400)
            frmMain.lblOtrosDispositivos.Visible = True
            Call Mi_Sleep(400)
            frmMain.lblOtrosDispositivos.Visible = False
            Call Mi_Sleep(400)
            frmMain.lblOtrosDispositivos.Visible = True
            frmMain.lblMainStop.Visible = True
            frmMain.lblMainStop.BringToFront()
            DesconectarCom()
            Dim MatrizTramas_OtrosDispositivos As New List(Of Byte())

            '===============>Adaptado equipos VRKP<<================
            If mvarDetenerManualmente_BusquedaOtrosDispositivos = True Then
                Return "StopComunicacion"
            End If
            ' A device type from the WHO reply gets a targeted probe first, at the default 38400
            ' baud. The port is closed after it whatever the answer.
            If mvarTipoDispositivoSegunTramaWho <> "" Then
                Call ConectarCom()
                Dim TramaOtrosDispositivos(7) As Byte
                Select Case mvarTipoDispositivoSegunTramaWho

                    Case "B360"
                        Console.WriteLine("B360" & vbCrLf)
                        '@360
                        Dim TramaOtrosDispositivos_B360() As Byte = {64, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1, 96, 194}
                        Dim RespuestaOtros_B360() As Byte = {35, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1}
                        Dim Respuesta_Otros_B360 As Boolean = EnviarTrama_OtrosDispositivos(TramaOtrosDispositivos_B360, RespuestaOtros_B360, 4000, 3)
                        DesconectarCom()
                        If Respuesta_Otros_B360 = True Then Return "DISPOSITIVO_B360"

                    Case "MF20"
                        Console.WriteLine("MF20" & vbCrLf)
                        '@MF20
                        Dim TramaOtrosDispositivos_MF20() As Byte = {64, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1, 165, 69}
                        Dim RespuestaOtros_MF20() As Byte = {35, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1}
                        Dim Respuesta_Otros_MF20 As Boolean = EnviarTrama_OtrosDispositivos(TramaOtrosDispositivos_MF20, RespuestaOtros_MF20, 4000, 3)
                        DesconectarCom()
                        If Respuesta_Otros_MF20 = True Then Return "DISPOSITIVO_MF20"

                    Case "MF07"
                        Console.WriteLine("MF07" & vbCrLf)
                        '@MF07
                        Dim TramaOtrosDispositivos_MF07_TipoWho() As Byte = {64, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1, 154, 133}
                        Dim RespuestaOtros_MF07_TipoWho() As Byte = {35, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1}
                        Dim Respuesta_Otros_MF07_TipoWho As Boolean = EnviarTrama_OtrosDispositivos(TramaOtrosDispositivos_MF07_TipoWho, RespuestaOtros_MF07_TipoWho, 4000, 3)
                        DesconectarCom()
                        If Respuesta_Otros_MF07_TipoWho = True Then Return "DISPOSITIVO_MF07"

                    Case "MF08"
                        Console.WriteLine("MF08" & vbCrLf)
                        '@MF08
                        Dim TramaOtrosDispositivos_MF08_TipoWho() As Byte = {64, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1, 218, 197}
                        Dim RespuestaOtros_MF08_TipoWho() As Byte = {35, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1}
                        Dim Respuesta_Otros_MF08_TipoWho As Boolean = EnviarTrama_OtrosDispositivos(TramaOtrosDispositivos_MF08_TipoWho, RespuestaOtros_MF08_TipoWho, 4000, 3)
                        DesconectarCom()
                        If Respuesta_Otros_MF08_TipoWho = True Then Return "DISPOSITIVO_MF08"

                    Case Else
                        DesconectarCom()

                End Select
            End If
            '===============>Adaptado equipos VRKP<<================

            '@MF12
            If mvarDetenerManualmente_BusquedaOtrosDispositivos = True Then
                Return "StopComunicacion"
            End If

            ' This probe needs 9600 baud. The port was closed just before, so ConectarCom opens it
            ' at that rate. It waits 500 ms for a single attempt and compares only the first four
            ' bytes of the expected reply.
            Call ConectarCom(9600)
            Dim TramaOtrosDispositivos_MF12(7) As Byte
            TramaOtrosDispositivos_MF12 = {77, 70, 0, 0, 1, 0, 0, 254}
            MatrizTramas_OtrosDispositivos.Add(ModControles.ArrayCopy(TramaOtrosDispositivos_MF12))
            Console.WriteLine("MF12" & vbCrLf)
            Dim Respuesta_Otros_MF12 As Boolean = EnviarTrama_OtrosDispositivos(MatrizTramas_OtrosDispositivos.Item(0), {77, 70, 0, 0}, 500)
            ' Closing here lets the next probe reopen the port at the default baud rate.
            DesconectarCom()
            If Respuesta_Otros_MF12 = True Then Return "OTRO_DISPOSITIVO"

            '===============>Adaptado equipos VRKP<<================
            If mvarDetenerManualmente_BusquedaOtrosDispositivos = True Then
                Return "StopComunicacion"
            End If

            '@360
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then 'VRKP
                Call ConectarCom()
                Console.WriteLine("B360" & vbCrLf)
                Dim TramaOtrosDispositivos_B360() As Byte = {64, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1, 96, 194}
                Dim RespuestaOtros_B360() As Byte = {35, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1}
                Dim Respuesta_Otros_B360 As Boolean = EnviarTrama_OtrosDispositivos(TramaOtrosDispositivos_B360, RespuestaOtros_B360, 4000, 3)
                If Respuesta_Otros_B360 = True Then Return "DISPOSITIVO_B360"
            End If
            '===============>Adaptado equipos VRKP<<================

            '@MF20
            If mvarDetenerManualmente_BusquedaOtrosDispositivos = True Then
                Return "StopComunicacion"
            End If
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then 'VRAD
                If frmMain.comActivo.IsOpen = False Then
                    Call ConectarCom()
                End If
                Console.WriteLine("MF20" & vbCrLf)
                Dim TramaOtrosDispositivos_MF20() As Byte = {64, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1, 165, 69}
                Dim RespuestaOtros_MF20() As Byte = {35, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1}
                Dim Respuesta_Otros_MF20 As Boolean = EnviarTrama_OtrosDispositivos(TramaOtrosDispositivos_MF20, RespuestaOtros_MF20, 4000, 3)
                If Respuesta_Otros_MF20 = True Then Return "DISPOSITIVO_MF20"
            End If
            '===============>Fin Adaptado equipos VRKP<<================

            '@MF07
            If mvarDetenerManualmente_BusquedaOtrosDispositivos = True Then
                Return "StopComunicacion"
            End If
            Call ConectarCom()
            Console.WriteLine("MF07" & vbCrLf)
            Dim TramaOtrosDispositivos_MF07() As Byte = {64, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1, 154, 133}
            ' Only four expected bytes are listed here, but EnviarTrama_OtrosDispositivos compares
            ' only the first four, so it behaves the same as the longer lists.
            Dim RespuestaOtros_MF07() As Byte = {35, 77, 70, 55}
            Dim Respuesta_Otros_MF07 As Boolean = EnviarTrama_OtrosDispositivos(TramaOtrosDispositivos_MF07, RespuestaOtros_MF07, 4000, 3)
            If Respuesta_Otros_MF07 = True Then Return "DISPOSITIVO_MF07"

            '@MF08
            If mvarDetenerManualmente_BusquedaOtrosDispositivos = True Then
                Return "StopComunicacion"
            End If
            Call ConectarCom()
            Console.WriteLine("MF08" & vbCrLf)
            Dim TramaOtrosDispositivos_MF08() As Byte = {64, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1, 218, 197}
            Dim RespuestaOtros_MF08() As Byte = {35, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1}
            Dim Respuesta_Otros_MF08 As Boolean = EnviarTrama_OtrosDispositivos(TramaOtrosDispositivos_MF08, RespuestaOtros_MF08, 4000, 3)
            If Respuesta_Otros_MF08 = True Then Return "DISPOSITIVO_MF08"

            ' No device answered; the port opened by the last probes is left open.
            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Sends a probe frame and reports whether a reply arrives that contains the first four
    ''' characters of RespuestaEsperada. Those characters can be found anywhere in the collected
    ''' bytes read as ASCII, and the rest of RespuestaEsperada is ignored. Each attempt resends and
    ''' waits MAX_RETARDO_COMUNICACIONES ms. The result is False when the last attempt times out, a
    ''' send fails, a stop is requested or any runtime error occurs.
    ''' </summary>
    Function EnviarTrama_OtrosDispositivos(TramaIn() As Byte, ByRef RespuestaEsperada() As Byte, Optional MAX_RETARDO_COMUNICACIONES As Integer = 2000, Optional NUM_MAX_REINTENTOS As Integer = 1) As Boolean
        On Error GoTo ERR1
        mvarDatosRecibidosCOM = {}
        Dim RespuestaCOM() As Byte = Nothing
        Dim Time_Out As DateTime
        Dim TramaRespuesta_Filtrada_Inicio_String As String
        ' Clearing the stop flag here means that only a stop requested during this call can end
        ' it.
        mvarDetenerManualmente_BusquedaOtrosDispositivos = False
        TramaRespuesta_Filtrada_Inicio_String = Mid(System.Text.Encoding.ASCII.GetString(RespuestaEsperada), 1, 4)
        If TramaIn.Length = 0 Then
            Return False
        End If

        RespuestaCOM = Nothing
        For j As Integer = 0 To NUM_MAX_REINTENTOS - 1
            If EnviarTramaXserial(TramaIn) Then
                Time_Out = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                ' The label shows the attempt count only when more than one attempt is allowed.
                If NUM_MAX_REINTENTOS > 1 Then
                    frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(747) & "  (" & j + 1 & "/" & NUM_MAX_REINTENTOS & ")"
                    frmMain.lblOtrosDispositivos.Refresh()
                Else
                    frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(747)
                    frmMain.lblOtrosDispositivos.Refresh()
                End If

GOTO_RECEPCION:
                DoEvents()
                If mvarDetenerManualmente_BusquedaOtrosDispositivos Then Return False
                ' A timeout before the last attempt resends through Continue For. Collected bytes
                ' are kept across attempts, because RespuestaCOM is not reset inside the loop.
                If Now > Time_Out Then
                    If j <> NUM_MAX_REINTENTOS - 1 Then
                        Continue For
                    Else
                        Return False
                    End If
                End If
                If IsNothing(mvarDatosRecibidosCOM) Then GoTo GOTO_RECEPCION
                If mvarDatosRecibidosCOM.Length = 0 Then GoTo GOTO_RECEPCION
                Call MostrarTextoConsola(String.Join(", ", mvarDatosRecibidosCOM.Select(Function(b) b.ToString())), 0, False) 'Log del contenido del buffer serial separado por comas y espacios
                RespuestaCOM = If(RespuestaCOM Is Nothing, mvarDatosRecibidosCOM, RespuestaCOM.Concat(mvarDatosRecibidosCOM).ToArray)
                mvarDatosRecibidosCOM = {}
                'Comprobamos el inicio de trama
                If InStr(System.Text.Encoding.ASCII.GetString(RespuestaCOM), TramaRespuesta_Filtrada_Inicio_String) <= 0 Then GoTo GOTO_RECEPCION
                Return True
            Else
                Return False
            End If
        Next
        ' Reached only if the loop ends without returning, which gives the default False.
        Exit Function
ERR1:
    End Function


End Module
