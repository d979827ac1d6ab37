' Finds which serial port has a beacon attached and which model it is, then lets the user confirm
' it. One route probes only the remembered port for the remembered model. The other route goes
' through every port, or just the one picked in the combo, and sends each of four model probe
' frames in turn, adding a grid row for each status that comes back. Every probe uses the
' comActivo port, the PUERTO_COM_SELECCION_ACTUAL port name and the mvarCabeceraTramaRespuesta
' header, so all three are set before sending, and DesconectarCom_Seleccion runs after each probe
' so the next one reopens the port from scratch. Bytes that arrive are gathered by the
' DataReceived handler, and a confirmed choice is saved to MySettings before the form closes.
Imports System.Text
Partial Public Class frmSeleccion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Quick check of the remembered model on the remembered port. It returns -1 when it has closed
    ''' the form or reported a busy port, and 0 when the caller should go on, for example with a
    ''' full scan.
    ''' </summary>
    Private Function Detectar_Baliza_Conectada_UltimoModelo_UltimoPuerto() As Integer

        Try
            ' Without a model number of at least 1 and a concrete port label there is nothing to
            ' probe; Exit Function then returns the Integer default of 0.
            If mvarTipoBaliza < 1 Or lblPuerto.Text = "" Or lblPuerto.Text = "AUTO" Then Exit Function

            Dim recibido_Array() As Byte = {}

            Me.Cursor = Cursors.WaitCursor

            ' ConectarCom_Seleccion opens whatever port this shared name holds, so it must be set
            ' before any frame is sent.
            PUERTO_COM_SELECCION_ACTUAL = lblPuerto.Text
            Dim mvarTimeout As Integer = 1000

            Dim RespuestaWho As String = ""
            ' First tries the generic identification frame with a 3100 ms wait; only the status
            ' left in RespuestaWho decides which branch follows.
            Dim tramaRecibida_Array() As Byte = EnviarTrama_EsperarRespuesta(MontarTramaWho(), RespuestaWho, 3100, 1)

            ' The generic frame got no "Ok", so the frame for the remembered model is sent
            ' instead, with the header its reply should start with. Model numbers 1, 2, 3 and 5
            ' follow the TipoBalizaToStr names B360, MF07, XS and MF09.
            If RespuestaWho <> "Ok" Then
                Select Case mvarTipoBaliza
                    Case 1
                        mvarCabeceraTramaRespuesta = "#360"
                        recibido_Array = {64, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1, 96, 194}
                        Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & "   DISPOSITIVO: B360  " & vbNewLine)
                    Case 2
                        mvarCabeceraTramaRespuesta = "#MF7"
                        recibido_Array = {64, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1, 154, 133}
                        Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & "   DISPOSITIVO: MF07  " & vbNewLine)
                    Case 3
                        mvarCabeceraTramaRespuesta = "#MF8"
                        recibido_Array = {64, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1, 218, 197}
                        Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & "   DISPOSITIVO: XS  " & vbNewLine)
                    Case 5
                        mvarCabeceraTramaRespuesta = "#MF9"
                        recibido_Array = {64, 77, 70, 57, 13, 0, 0, 0, 0, 0, 1, 22, 4}
                        Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & "   DISPOSITIVO: MF09  " & vbNewLine)
                End Select

                ' The model-specific probe waits a shorter 1000 ms.
                tramaRecibida_Array = EnviarTrama_EsperarRespuesta(recibido_Array, RespuestaWho, mvarTimeout, 1)

                Mi_Sleep(500)

                ' The port is released before the status is acted on, so the close or message box
                ' below leaves no port open.
                DesconectarCom_Seleccion()

                ' OTRO_DISPOSITIVO and TimeOut keep the model and fall through to return 0.
                ' COM_Ocupado warns and returns -1. Ok closes the form with -1. Any other status
                ' clears the model to -1.
                If RespuestaWho = "OTRO_DISPOSITIVO" Or RespuestaWho = "TimeOut" Then
                ElseIf RespuestaWho = "COM_Ocupado" Then
                    Me.Cursor = Cursors.Default
                    MsgBoxOni(mvarCadenaTraduccion(639) & ": " & PUERTO_COM_SELECCION_ACTUAL & " " & "(38400)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return -1
                ElseIf RespuestaWho = "Ok" Then
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    Return -1

                Else
                    mvarTipoBaliza = -1
                End If
            Else
                ' The generic frame answered, so the reply bytes are read as ASCII text.
                Dim cadena As String = System.Text.ASCIIEncoding.ASCII.GetString(tramaRecibida_Array)
                ' NUL padding is removed so it cannot split the text searched below.
                cadena = cadena.Replace(Chr(0), "")

                If InStr(cadena, "#WHO") > 0 Then
                    'Respuesta a Trama Identificación: Ej. respuesta #WHO,38400,ND,360,A11.(7);
                    cadena = Split(cadena, ",")(1)
                    cadena = cadena.Replace(Chr(13) & Chr(10), "")

                    ' The form closes only when the reported name matches the remembered model
                    ' number; a mismatch falls through to return 0.
                    If (InStr(cadena, "B360") > 0 And mvarTipoBaliza = TIPO_BALIZA.B360) Or (InStr(cadena, "MF07") > 0 And mvarTipoBaliza = 2) Or (InStr(cadena, "MF08") > 0 And mvarTipoBaliza = 3) Or (InStr(cadena, "MF09") > 0 And mvarTipoBaliza = 5) Or (InStr(cadena, "MF20") > 0 And mvarTipoBaliza = TIPO_BALIZA.MF20) Then
                        Me.Cursor = Cursors.Default
                        Me.Close()

                        DesconectarCom_Seleccion()
                        Return -1
                    End If
                End If
            End If

            ' The port is released on this path too, so a following scan can open it.
            DesconectarCom_Seleccion()

            Mi_Sleep(100)

            Me.Cursor = Cursors.Default

            Return 0

        Catch ex As Exception
            ' On any error the search panel is hidden and Refresh is enabled again, so the form is
            ' not left stuck in the busy state.
            Me.Cursor = Cursors.Default
            pnlBusquedaFondo.Visible = False
            btnRefresh.Enabled = True
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Full scan. Each port in the list is tried with up to four model frames, and each useful
    ''' status becomes a grid row holding name, port and speed.
    ''' </summary>
    Private Sub Detectar_Baliza_Conectada()

        Try

            Me.Cursor = Cursors.WaitCursor

            lblCombo.BringToFront()
            mvarDetenerLaBusqueda = False


            ' Old results are cleared so rows from an earlier scan do not mix with this one.
            If Me.dgvDispositivos.Rows.Count > 0 Then dgvDispositivos.Rows.Clear()

            ' Both buttons stay off while scanning, because DoEvents inside the loop would
            ' otherwise let them start a second scan or connect in the middle.
            btnRefresh.Enabled = False
            btnConectar.Enabled = False

            pnlGridCOM.Visible = True
            pnlBusquedaFondo.Visible = True

            Dim q As Integer = 0


            ' Frame index i follows the model order 1, 2, 3, 5 used by the branches in the loop.
            Dim listaTramas_Array As New List(Of Byte())

            listaTramas_Array.Add({64, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1, 96, 194}) 'Trama WHO 360
            listaTramas_Array.Add({64, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1, 154, 133}) 'Trama WHO 007
            listaTramas_Array.Add({64, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1, 218, 197}) 'Trama WHO 08
            listaTramas_Array.Add({64, 77, 70, 57, 13, 0, 0, 0, 0, 0, 1, 22, 4}) 'Trama WHO 09
            Dim mvarTimeout As Integer = 3100

            ' Four progress steps are counted per port.
            pbarScan.Maximum = My.Computer.Ports.SerialPortNames.Count * 4
            pbarScan.Value = 0
            Me.btnCancelar.Focus()

            ' Keyed by port number so ports are probed in numeric order: "COM10" becomes key 10
            ' and "COM3" key 3, so COM3 comes first.
            Dim ListaSorted As New SortedList(Of Integer, String)

            ' A COM entry picked in the combo limits the scan to that single port.
            If InStr(cmbPuertos.SelectedItem, "COM") > 0 Then
                ListaSorted.Add(cmbPuertos.SelectedItem.Replace("COM", ""), cmbPuertos.SelectedItem)
            Else
                For Each o As String In My.Computer.Ports.SerialPortNames
                    ListaSorted.Add(o.Replace("COM", ""), o)
                Next
            End If


            'Escanear puertos, por cada Puerto probamos los modelos de balizas si responden aun cuando no tengamos ninguna baliza registrada.
            For Each mvarPuerto As String In ListaSorted.Values

                ' Lets Cancel clicks run during the blocking probes so mvarDetenerLaBusqueda can
                ' be set.
                System.Windows.Forms.Application.DoEvents()
                PUERTO_COM_SELECCION_ACTUAL = mvarPuerto

                ' Each pass picks the expected reply header, the status colour and the label text
                ' for one model before its frame is sent.
                For i As Integer = 0 To 3
                    If i = 0 Then
                        Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & "   DISPOSITIVO: B360  " & vbNewLine)
                        mvarCabeceraTramaRespuesta = "#360"
                        mvarTimeout = 3100
                        lblScan.ForeColor = COLOR_AZUL_TELSAREX
                        lblScan.Text = mvarCadenaTraduccion(635) & " " & PUERTO_COM_SELECCION_ACTUAL & "..." + "  (" + TipoBalizaToStr(1) + ")"
                    ElseIf i = 1 Then
                        Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & "   DISPOSITIVO: MF07  " & vbNewLine)
                        mvarCabeceraTramaRespuesta = "#MF7"
                        mvarTimeout = 3100
                        lblScan.ForeColor = COLOR_TELSAREX_NARANJA
                        lblScan.Text = mvarCadenaTraduccion(635) & " " & PUERTO_COM_SELECCION_ACTUAL & "..." + "  (" + TipoBalizaToStr(2) + ")"
                    ElseIf i = 2 Then
                        Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & "   DISPOSITIVO: XS  " & vbNewLine)
                        mvarCabeceraTramaRespuesta = "#MF8"
                        mvarTimeout = 3100
                        lblScan.ForeColor = Color.Brown
                        lblScan.Text = mvarCadenaTraduccion(635) & " " & PUERTO_COM_SELECCION_ACTUAL & "..." + "  (" + TipoBalizaToStr(3) + ")"
                    ElseIf i = 3 And 1 = 1 Then
                        Console.WriteLine("  ==>  PUERTO: " & PUERTO_COM_SELECCION_ACTUAL & "   DISPOSITIVO: MF09  " & vbNewLine)
                        mvarCabeceraTramaRespuesta = "#MF9"
                        mvarTimeout = 3100
                        lblScan.ForeColor = Color.Brown
                        lblScan.Text = mvarCadenaTraduccion(635) & " " & PUERTO_COM_SELECCION_ACTUAL & "..." + "  (" + TipoBalizaToStr(5) + ")"
                    End If

                    lblScan.Refresh()

                    Dim RespuestaWho As String = ""

                    ' The reply bytes are thrown away here; only the status string is used.
                    EnviarTrama_EsperarRespuesta(listaTramas_Array(i), RespuestaWho, mvarTimeout, 1)

                    ' The port is closed after every probe, then a 500 ms pause, so each model's
                    ' probe starts on a freshly opened port.
                    DesconectarCom_Seleccion()

                    Mi_Sleep(500)

                    If RespuestaWho = "OTRO_DISPOSITIVO" Then
                        ' A reply from some other device is listed with the translated text, the
                        ' port and 9600.
                        dgvDispositivos.Rows.Add(Split(mvarCadenaTraduccion(636) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "9600", vbTab))
                        dgvDispositivos.ClearSelection()

                    ElseIf RespuestaWho = "TimeOut" Then
                    ElseIf RespuestaWho = "COM_Ocupado" Then
                        ' A busy port is listed once, and the remaining models for this port are
                        ' skipped.
                        dgvDispositivos.Rows.Add(Split(mvarCadenaTraduccion(639) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                        dgvDispositivos.ClearSelection()
                        Exit For
                    ElseIf RespuestaWho = "Ok" Then

                        ' Ok lists the model for index i, and Exit For stops trying further models
                        ' on this port.
                        If i = 0 Then
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(1) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                        ElseIf i = 1 Then
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(2) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                        ElseIf i = 2 Then
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(3) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                        ElseIf i = 3 Then
                            dgvDispositivos.Rows.Add(Split(TipoBalizaToStr(5) & vbTab & PUERTO_COM_SELECCION_ACTUAL & vbTab & "38400", vbTab))
                            dgvDispositivos.ClearSelection()
                        End If
                        Exit For

                    Else
                        ' Any unrecognised status clears the remembered model.
                        mvarTipoBaliza = -1
                    End If

                    'Mostramos el Progreso
                    pbarScan.Value = 4 * q + (i + 1)
                    pbarScan.Refresh()

                    'Para detener el proceso de busqueda
                    If mvarDetenerLaBusqueda Then Exit For

                Next

                ' q counts finished ports so 4*q+(i+1) keeps rising. For example, the third port
                ' (q=2) at its second model (i=1) shows 10.
                q += 1

                'Para detener el proceso de busqueda
                If mvarDetenerLaBusqueda Then Exit For

            Next

            Me.Cursor = Cursors.Default
            Me.Refresh()

            ' Set to Maximum because a single-port scan or an early Exit For leaves the bar below
            ' it, since Maximum counts every system port.
            pbarScan.Value = pbarScan.Maximum
            pbarScan.Refresh()

            Mi_Sleep(100)

            Me.Cursor = Cursors.Default
            pnlBusquedaFondo.Visible = False
            btnRefresh.Enabled = True

            ' Connect becomes available only when there is a row to choose.
            If Me.dgvDispositivos.Rows.Count > 0 Then
                btnConectar.Enabled = True

            Else
                ' Shows only the text before the first period of translation 637.
                MsgBoxOni(Split(mvarCadenaTraduccion(637), ".")(0), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(638), Me)
                pnlGridCOM.Visible = False
            End If

            ' When one port was picked and a model is still set, that pair is saved and the form
            ' closes with no choice from the grid.
            If InStr(cmbPuertos.SelectedItem, "COM") > 0 And mvarTipoBaliza >= 1 Then
                MySettings.PuertoCOM = cmbPuertos.SelectedItem
                MySettings.frmSeleccion_Modelo = mvarTipoBaliza
                MySettings.Save()
                Me.Close()
            Else
                mvarTipoBaliza = -1
            End If

            Dim numFilas As Integer = dgvDispositivos.Rows.Count

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            pnlBusquedaFondo.Visible = False
            btnRefresh.Enabled = True
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Opens comActivo on PUERTO_COM_SELECCION_ACTUAL. It returns True when the port is open, and
    ''' False for an empty name or when the open fails twice.
    ''' </summary>
    Public Function ConectarCom_Seleccion(Optional ByVal BaudrateIn As Integer = 38400, Optional ByVal ModoRTS As Boolean = False) As Boolean
        Try

            If PUERTO_COM_SELECCION_ACTUAL = "" Then Return False

            If Not ModoRTS Then
                ' A port left open with XOnXOff handshake is closed through DesconectarCom so it
                ' can be reopened below without handshake.
                If comActivo.Handshake = IO.Ports.Handshake.XOnXOff Then
                    If comActivo.IsOpen Then
                        DesconectarCom()
                        Mi_Sleep(500)
                    End If
                End If
            End If

            ' An already open port is returned as is, keeping its current speed and handshake
            ' rather than BaudrateIn.
            If comActivo.IsOpen Then Return True

            comActivo.PortName = PUERTO_COM_SELECCION_ACTUAL
            comActivo.ReadTimeout = 2000
            comActivo.WriteTimeout = 2000
            comActivo.BaudRate = BaudrateIn
            comActivo.DataBits = 8

            If ModoRTS Then
                'Seguimos la misma lógica que para la detección del protocolo XS usando los mismo parámetros.
                comActivo.Handshake = IO.Ports.Handshake.XOnXOff
            Else
                comActivo.Handshake = IO.Ports.Handshake.None
            End If

            ' One retry after 1 s. A second failure reaches the outer Catch and gives False.
            Try
                comActivo.Open()
            Catch ex As Exception
                Mi_Sleep(1000)
                comActivo.Open()
            End Try

            Return True


        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the port is closed or already was, and False after showing the error.
    ''' </summary>
    Public Function DesconectarCom_Seleccion() As Boolean

        Try

            If comActivo.IsOpen = False Then Return True

            ' Pending bytes in both directions are dropped, so data from one probe cannot show up
            ' in the next.
            comActivo.DiscardInBuffer()
            comActivo.DiscardOutBuffer()
            comActivo.Close()
            ' The speed is reset to 38400 so the next open starts from the usual rate unless
            ' ConectarCom_Seleccion is given another one.
            comActivo.BaudRate = 38400

            Return True

        Catch ex As Exception
            MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' SerialPort raises this event on a worker thread, so the message boxes below are sent to the
    ''' form thread with BeginInvoke. mvarActivoDataReceived stays True while the handler runs.
    ''' </summary>
    Private Sub comActivo_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles comActivo.DataReceived

        Dim recibido_String As String = ""

        Try
            mvarActivoDataReceived = True

            ' During Bluetooth connection setup, text is gathered in mvarLastTramaRecibida, and
            ' the first "#" seen ends that setup phase.
            If mvarEstableciendoConexionBT Then
                'Si estamos estableciendo conexión salimos
                comActivo.ReadTimeout = 200

                recibido_String = comActivo.ReadExisting

                Console.WriteLine("**")
                Console.Write(recibido_String)

                If Not IsNothing(recibido_String) Then
                    If recibido_String.Length > 0 Then
                        mvarLastTramaRecibida += recibido_String
                        ' The 200 ms pause gives the rest of the reply time to arrive before the
                        ' collected text is checked.
                        Mi_Sleep(200)
                        If Not IsNothing(mvarLastTramaRecibida) Then
                            If mvarLastTramaRecibida.Length > 0 Then
                                If mvarLastTramaRecibida.Contains("#") Then
                                    mvarEstableciendoConexionBT = False
                                End If
                            End If
                        End If
                    End If
                End If

                Exit Sub

            Else

                Dim recibido_Array() As Byte
                Dim numBytesALeer As Integer = comActivo.BytesToRead
                ' Sized to exactly BytesToRead. ReDim with an upper bound of -1 gives an empty
                ' array when nothing is waiting.
                ReDim recibido_Array(numBytesALeer - 1)
                'Leemos los datos recibido por el puerto COM
                comActivo.Read(recibido_Array, 0, numBytesALeer)

                Console.WriteLine("DataReceived: [" & recibido_Array.Length & "]  " & String.Join(", ", recibido_Array.Select(Function(b) b.ToString())) & vbNewLine)

                'Las añadimos al array de datos a comprobar
                mvarDatosRecibidosCOM = mvarDatosRecibidosCOM.Concat(recibido_Array).ToArray

                ' Over Bluetooth each chunk is also searched for module notices: a disconnect
                ' notice and a start notice.
                If mvarConectadoxBT Then
                    Dim cadenaRecibida As String = Encoding.ASCII.GetString(recibido_Array)
                    If InStr(cadenaRecibida, "+DISCONNECT") <> 0 Then
                        Me.BeginInvoke(New MethodInvoker(Sub() MsgBoxOni(mvarCadenaTraduccion(849), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)))
                    ElseIf InStr(cadenaRecibida, "+JDY-25M-START") > 0 Then
                        ' The start notice is reported only when the program did not cause the
                        ' reset itself, and the flag is cleared so it applies to one start only.
                        If Not mvarResetRealizadoPorCodigo Then Me.BeginInvoke(New MethodInvoker(Sub() MsgBoxOni(mvarCadenaTraduccion(850), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)))
                        mvarResetRealizadoPorCodigo = False
                    End If
                End If

            End If
            mvarActivoDataReceived = False

            Exit Sub


        Catch ex As Exception
            Console.WriteLine("Data received error: " & ex.Message & vbNewLine)
            mvarActivoDataReceived = False
        End Try

    End Sub
    ''' <summary>
    ''' Stops a running scan, marks the connection as cancelled and hides the result grid.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.Default
        mvarProcesoConexionCanceladoPorUsuario = True
        mvarDetenerLaBusqueda = True
        pnlGridCOM.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the flags the scan loop checks after each probe and after each port.
    ''' </summary>
    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        mvarProcesoConexionCanceladoPorUsuario = True
        mvarDetenerLaBusqueda = True
    End Sub

    ''' <summary>
    ''' Refresh repeats the automatic selection path.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BtnSelecAuto_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Turns the chosen grid row back into a model number and port, saves them and closes the form.
    ''' </summary>
    Private Sub BtnConectar_Click(sender As Object, e As EventArgs) Handles btnConectar.Click
        Try
            Dim filaSelec As Integer
            Dim ProductoSelec As String
            Dim PuertoSelec As String
            Dim VelocidadSelec As String

            If dgvDispositivos.Rows.Count = 0 Then Exit Sub

            filaSelec = dgvDispositivos.CurrentRow.Index
            If filaSelec = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(640), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If

            ProductoSelec = dgvDispositivos.Item("cProducto", filaSelec).Value

            ' Matches the displayed name against TipoBalizaToStr. Rows for busy ports or other
            ' devices match no model and show message 615 instead.
            If ProductoSelec = TipoBalizaToStr(1) Then
                mvarTipoBaliza = TIPO_BALIZA.B360
            ElseIf ProductoSelec = TipoBalizaToStr(2) Then
                mvarTipoBaliza = 2
            ElseIf ProductoSelec = TipoBalizaToStr(3) Then
                mvarTipoBaliza = 3
            ElseIf ProductoSelec = TipoBalizaToStr(5) Then
                mvarTipoBaliza = 5
            Else
                MsgBoxOni(mvarCadenaTraduccion(615), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            PuertoSelec = dgvDispositivos.Item("cPuerto", filaSelec).Value
            VelocidadSelec = dgvDispositivos.Item("cVelocidad", filaSelec).Value


            PUERTO_COM_SELECCION_ACTUAL = PuertoSelec
            ' Saving before Close lets the next opening of the form start from this port and
            ' model.
            MySettings.PuertoCOM = PUERTO_COM_SELECCION_ACTUAL
            MySettings.frmSeleccion_Modelo = mvarTipoBaliza
            MySettings.Save()
            Me.Close()

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Sub
    ''' <summary>
    ''' Model number to display name. Values below 1 give translation 265, and numbers above 5 match
    ''' no case, so the function returns the String default Nothing.
    ''' </summary>
    Public Function TipoBalizaToStr(ByVal TipoBalizaIn As Integer) As String

        Try

            Select Case TipoBalizaIn
                Case 2
                    Return "MF07"
                Case 3
                    Return "XS"
                Case 1
                    Return "B360"
                Case 4
                    Return "MF20"
                Case 5
                    Return "MF09"
                Case Is < 1
                    Return mvarCadenaTraduccion(265)
            End Select

        Catch ex As Exception
            Return ""
        End Try

    End Function
    Private Sub cmbModelos360_DropDownClosed(sender As Object, e As Syncfusion.WinForms.ListView.Events.DropDownClosedEventArgs)
        Me.btnAbrirFichero.Focus()
    End Sub
    ''' <summary>
    ''' lblPuerto is the port that Detectar_Baliza_Conectada_UltimoModelo_UltimoPuerto probes.
    ''' </summary>
    Private Sub cmbPuertos_DropDownClosed(sender As Object, e As Syncfusion.WinForms.ListView.Events.DropDownClosedEventArgs) Handles cmbPuertos.DropDownClosed
        lblPuerto.Text = cmbPuertos.SelectedItem
        Me.btnSelecAuto.Focus()
    End Sub
End Class
