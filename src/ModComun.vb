' Shared helpers for the forms of a Windows Forms program that talks to a device over a serial
' port. They log sent and received text to a console form, compute the CRC-16 that is appended to
' frames and checked on them, and convert between raw frame bytes and the numbers, text,
' coordinates and dates shown on screen. Change tracking works as a chain:
' DetectarCambioDeContenido subscribes CambioContenido to listed controls, and each edit then
' paints the control red, marks its form modified through ActualizarFormCambioContenido and ticks
' an entry of the fConfiguracion check combo through ActualizarChecks_cmbSbd, entries that
' Inicializar_Checks_cmbSbd clears. ProcesadoComun_RespuestaValorada screens each reply for error
' and device-type markers before it is parsed, and can switch mvarTipoBaliza or hand over to
' another executable. The public fields are state shared with the forms, and most routines catch
' their own exceptions and return a neutral value.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports Syncfusion.Windows.Forms


Module ModComun


    ''' <summary>
    ''' Starts as an empty array rather than Nothing, so its Length can be read before anything is
    ''' added.
    ''' </summary>
    Public lstErrores() As String = {}


    ''' <summary>
    ''' Read once, when the module is first used; a later change of the current culture does not
    ''' update it.
    ''' </summary>
    Public SG As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

    ''' <summary>
    ''' MostrarTextoConsola compares its IO argument against TX and RX; callers may also pass 2 for
    ''' a timestamped line in red with no direction prefix.
    ''' </summary>
    Public Const TX As Byte = 1       ' Transmision
    Public Const RX As Byte = 0        ' Recepcion


    'Marca para saber que se está cambiando un control por programación, no de manera manual, metodo opuesto de mvarHabilitarCambioDeColor controles de ModComunicaciones
    ' Las mayorías de los eventos salen de esta variable así no se actuan sobre los controles
    ' El mecanismo suele ser poner esta variable a true, cambiar el valor por código, poner esta variable a false y restablecer de nuevo los eventos sobre
    ' los controles
    Public mvarEjecutandoseAccion As Boolean = False
    Public mvarModoLecturaBaliza As Boolean = False
    Public mvarEnviadoTelemandoAutoposicion As Boolean = False

    Public mvarEstadoAutoposicion As Integer = -1

    Public mvarRutaFicheroImportadoDesdeFrmSeleccion As String = ""

    '' 0-> Pilas alcalinas 10 ah 8.8 V
    '' 1-> Pilas AA Le Clancher Lithium   15 ah  9.3 V
    '' 2-> De Litio AA
    '' La batería original del MCB-900 es de 7.5 AH con 7,2 voltios de nominal (1.2 / 8 baterias)
    '' La organizacion de las pilas de una balizaAIS son “campanas” que contiene cada una 8 pilas Ni-CD de 1,2V 4... 6 AH
    Public mvarTipoBateriaHw As Integer = 0
    Public mvarActualizacionEnCurso As Boolean = False

    ''' <summary>
    ''' Evaluated at module start from the current culture; mvarSimboloDecimalMalo stays empty until
    ''' Detectar_Simbolo_Decimal fills it with the opposite separator.
    ''' </summary>
    Public mvarSimboloDecimalBueno As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public mvarSimboloDecimalMalo As String = ""


    ''' <summary>
    ''' Returns True only when three things hold: the solar-panel combo on fConfiguracion has a
    ''' selection, the device type is MF20, and the tabSolar page of fRitmos carries True in its
    ''' Tag. Any exception, such as a Tag that cannot be compared, yields False.
    ''' </summary>
    Public Function EsBalizaTipoSolar() As Boolean
        Try
            If IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) Then
                Return False
            End If
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If fRitmos.tabSolar.Tag = True Then
                    Return True
                End If
            End If

            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Appends one line to the rich text box of the console form and colours only that line. The
    ''' text length before appending marks where the new line starts, the appended range is selected
    ''' and recoloured, and the box then scrolls to the caret. Nothing is written when the console
    ''' form is not open.
    ''' </summary>
    Public Sub MostrarTextoConsola(texto As String, IO As Byte, Optional ColorNaranja As Boolean = False)
        Try
            Dim AbiertoForm As Boolean = False
            ' The console is found by name among the open forms rather than through its default
            ' instance, so touching frmConsola below never creates a console just to log a line.
            For Each f As Form In My.Application.OpenForms
                If f.Name = "frmConsola" Then AbiertoForm = True
            Next

            If Not AbiertoForm Then Exit Sub
            Dim TopInicio As Integer = frmConsola.rtbConsola.TextLength
            '0:RX 1:TX
            If Not ColorNaranja Then
                ' IO 1 (TX) is green with a 'TX #' prefix, 0 (RX) white with 'RX #', and 2 red
                ' with only the timestamp. Any other value appends nothing but still scrolls.
                If IO = TX Then
                    frmConsola.rtbConsola.AppendText(ControlChars.NewLine & "TX #" & Now() & ":  " & texto)
                    frmConsola.rtbConsola.Select(TopInicio, frmConsola.rtbConsola.TextLength - TopInicio)
                    frmConsola.rtbConsola.SelectionColor = Color.Green
                ElseIf IO = RX Then
                    frmConsola.rtbConsola.AppendText(ControlChars.NewLine & "RX #" & Now() & ":  " & texto)
                    frmConsola.rtbConsola.Select(TopInicio, frmConsola.rtbConsola.TextLength - TopInicio)
                    frmConsola.rtbConsola.SelectionColor = Color.White
                ElseIf IO = 2 Then
                    frmConsola.rtbConsola.AppendText(ControlChars.NewLine & Now() & ":  " & texto)
                    frmConsola.rtbConsola.Select(TopInicio, frmConsola.rtbConsola.TextLength - TopInicio)
                    frmConsola.rtbConsola.SelectionColor = Color.Red
                End If
            Else
                ' With ColorNaranja the IO value is ignored, and the text goes in orange with
                ' neither timestamp nor prefix.
                frmConsola.rtbConsola.AppendText(ControlChars.NewLine & texto)
                frmConsola.rtbConsola.Select(TopInicio, frmConsola.rtbConsola.TextLength - TopInicio)
                frmConsola.rtbConsola.SelectionColor = Color.Orange
            End If

            frmConsola.rtbConsola.ScrollToCaret()

        Catch ex As Exception
            Console.WriteLine("MostrarTextoConsola: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises a single decimal number to the current culture's separator. The input's separator
    ''' is guessed: '.' if present, otherwise ','. When that differs from the culture's separator,
    ''' every occurrence is replaced. Example with ',' as the culture separator: '12.5' becomes
    ''' '12,5', while '12,5' and '12' come back unchanged. On an exception the input is returned as
    ''' is.
    ''' </summary>
    Public Function CorreccionDecimal(ByVal Entrada As String) As String
        Try
            Dim SimboloDecimalActual As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

            Dim SimboloEntrada As String = "."
            If InStr(Entrada, ".") <= 0 Then SimboloEntrada = ","
            If SimboloEntrada <> SimboloDecimalActual Then
                CorreccionDecimal = Replace(Entrada, SimboloEntrada, SimboloDecimalActual)
                Exit Function
            End If

            CorreccionDecimal = Entrada

        Catch ex As Exception
            Console.WriteLine("CorreccionDecimal: " & ex.Message)
            CorreccionDecimal = Entrada
        End Try
    End Function

    ''' <summary>
    ''' Unlike CorreccionDecimal, this replaces both '.' and ',' with the culture separator
    ''' unconditionally, which suits strings holding several numbers. With ',' as the separator,
    ''' '1.5;2,5' becomes '1,5;2,5'.
    ''' </summary>
    Public Function CorreccionDecimal_EnCadena(ByVal Entrada As String) As String
        Try
            Dim SimboloDecimalActual As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Entrada = Entrada.Replace(".", SimboloDecimalActual).Replace(",", SimboloDecimalActual)

            Return Entrada
        Catch ex As Exception
            Console.WriteLine("CorreccionDecimal: " & ex.Message)
            Return Entrada
        End Try
    End Function


    ''' <summary>
    ''' Waits without blocking the UI. The loop keeps pumping messages through Application.DoEvents
    ''' until the deadline passes, so clicks, timers and port events can run, and re-enter other
    ''' code, during the wait. A zero or negative delay returns at once, and the loop keeps the CPU
    ''' busy for the whole wait.
    ''' </summary>
    Public Sub Mi_Sleep(ByVal MiliSegundosIn As Integer)
        Try
            ' The whole UTC date and time go into the comparison, so neither a new month nor a
            ' change of summer time can put the clock back below Fin.
            Dim Ini = Date.UtcNow
            Dim Fin = Ini.AddMilliseconds(MiliSegundosIn)

            While Date.UtcNow < Fin
                Try
                    Application.DoEvents()
                Catch ex As Exception
                End Try
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Computes the reflected CRC-16 with polynomial 0xA001 and initial value 0xFFFF, the one used
    ''' by Modbus RTU, over bytes 0 to limite inclusive. This makes limite the index of the last
    ''' byte covered, not a count. With AddCRC_Trama set and more than three bytes in the frame, the
    ''' result is also written into the last two bytes. Any exception is written to the console and
    ''' yields 0.
    ''' </summary>
    Public Function CalcularCRC16(ByRef trama As Byte(), ByVal limite As Integer, AddCRC_Trama As Boolean) As UShort
        Try
            If trama.Length < limite Then limite = trama.Length - 1
            ' Held in a Long so the XORs and shifts never overflow; after the XOR with a byte,
            ' only the low 16 bits can be set.
            Dim CRC As Long = 65535

            For i = 0 To limite
                CRC = CRC Xor trama(i)

                ' Eight right shifts per byte, where the bit shifted out decides whether the
                ' polynomial is XORed in. Example from 0xFFFF with data byte 0x01: the XOR gives
                ' 0xFFFE. The first shift drops a 0, giving 0x7FFF. The second drops a 1, giving
                ' 0x3FFF xor 0xA001 = 0x9FFE.
                For j = 0 To 7
                    Dim p = CRC And &B1
                    ' Clearing bit 0 first makes the division by two exact, so CInt converts
                    ' without rounding and the step equals a logical shift right by one.
                    CRC = CInt((CRC And &HFFFE) / 2) And &H7FFF
                    If (p > 0) Then CRC = CInt(CRC Xor &HA001)
                Next
            Next

            ' Frames of three bytes or fewer only get the value returned; their contents are left
            ' untouched.
            If AddCRC_Trama Then
                If trama.Length > 3 Then
                    ' High byte first: a CRC of 0x9FFE is stored as 0x9F then 0xFE, the order
                    ' VerificarCRC16 reads back.
                    Dim crcHI = CByte(CRC \ 256)
                    Dim crcLO = CByte(CRC Mod 256)
                    trama(trama.Length - 2) = crcHI
                    trama(trama.Length - 1) = crcLO
                End If
            End If

            Return CUShort(CRC)
        Catch ex As Exception
            Console.WriteLine("Fallo CRC: " & ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Checks a frame whose last two bytes carry the CRC high byte first. The CRC is recomputed
    ''' over every byte before them, by passing Length - 3 as the inclusive last index, and compared
    ''' with the stored pair. A frame too short to index its two trailing bytes ends in the Catch
    ''' and returns False.
    ''' </summary>
    Public Function VerificarCRC16(trama As Byte()) As Boolean
        Try
            Dim crcCalculado = ModComun.CalcularCRC16(trama, trama.Length - 3, False)
            ' Example: trailing bytes 0x9F and 0xFE give 159 * 256 + 254 = 40958, which is 0x9FFE.
            Dim CrcEnTrama As UShort = CUShort(trama(trama.Length - 2) * 256 + trama(trama.Length - 1)) 'llevo 256 veces los múltiplos de 2 160->2^5=32 256->2^8
            If crcCalculado = CrcEnTrama Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Console.WriteLine("VerificarCRC16: " & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Continues a CRC-16 already in progress. CRC is read and written by reference, so the caller
    ''' seeds it (0xFFFF for a fresh run, or the value left by an earlier pass) and gets the updated
    ''' value back. It covers bytes from index 11 up to Length - 3 inclusive, leaving out the bytes
    ''' before index 11 and the last two. The bit loop is the same as in CalcularCRC16. On an
    ''' exception CRC is forced to 0.
    ''' </summary>
    Public Sub CalcularCRC16_ParaTablaRitmos(ByRef trama As Byte(), ByRef CRC As UShort)
        Try

            '' Se codifica la secuencia de Tabla de Ritmos  ( 64 slots de 2 bytes) 
            For i = 11 To trama.Length - 3
                CRC = CRC Xor trama(i)
                For j = 0 To 7
                    Dim p = CRC And &B1
                    CRC = (CInt((CRC And &HFFFE) / 2) And &H7FFF)

                    If (p > 0) Then CRC = (CInt(CRC Xor &HA001))
                Next j
            Next

        Catch ex As Exception
            Console.WriteLine("Fallo CRC: " & ex.Message)
            CRC = 0
        End Try
    End Sub

    ''' <summary>
    ''' Draws a title on a Syncfusion gradient panel by adding one text primitive. A panel that
    ''' already has any primitive is left alone, so repeated calls never stack a second title.
    ''' Errors are shown in a message box.
    ''' </summary>
    Public Sub AddTitleGbox(gboxIn As Syncfusion.Windows.Forms.Tools.GradientPanelExt, Titulo As String, Optional Ancho As Integer = 200)
        Try
            If gboxIn.Primitives.Count > 0 Then
                Exit Sub
            End If

            Dim txTitulo As New Syncfusion.Windows.Forms.Tools.TextPrimitive()
            txTitulo.Alignment = 2
            txTitulo.BorderColor = Color.Transparent
            txTitulo.Size = New Size(Ancho, 20)
            txTitulo.Text = Titulo
            txTitulo.TextFont = New Font("Roboto", 10, FontStyle.Bold)

            txTitulo.TextColor = COLOR_AZUL_TELSAREX
            ' On scaled displays the 10-point size is divided by the DPI scale and rounded by
            ' CInt. A scale of 1.25 gives 8 points, and 1.5 gives 7 (6.67 rounded).
            If mvarEscalaDPI > 1 Then
                txTitulo.TextFont = New Font("Roboto", CInt(10 / mvarEscalaDPI), FontStyle.Bold)
            End If

            gboxIn.Primitives.AddRange(New Syncfusion.Windows.Forms.Tools.Primitive() {txTitulo})


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Subscribes CambioContenido to the change event of every control listed for a form. The lists
    ''' come from GetListaControles, one call per container name. Most forms use their own name
    ''' without its first three characters (frmFotocelula gives Fotocelula), while the forms
    ''' compared below supply several names. AddHandler does not check for an earlier subscription,
    ''' so calling this twice for the same form makes each edit run CambioContenido twice.
    ''' </summary>
    Public Sub DetectarCambioDeContenido(ByRef frmIn As Form)
        Try
            Dim lstContenedor As New SortedList(Of String, String())
            Dim cntrTabPage As String() = {frmIn.Name.Substring(3)} ' Por defecto tomará el nombre sin FRM

            cntrTabPage = {frmIn.Name.Substring(3)}

            If frmIn.Name = fRitmos.Name Then
                cntrTabPage = {"Ritmos", "Power1", "Power2", "Power3"}
            ElseIf frmIn.Name = fComunicacion.Name Then
                cntrTabPage = {"Comunicacion", "Ais", "AisSb", "IR"}
            ElseIf frmIn.Name = fConfiguracion.Name Then
                cntrTabPage = {"ConfigPro", "Calculos"}
            ElseIf frmIn.Name = fGPS.Name Then
                cntrTabPage = {"GPS", "EstGPSp3"}
            ElseIf frmIn.Name = fModbus.Name Then
                cntrTabPage = {"ModBus"}
            ElseIf frmIn.Name = fLAN.Name Then
                cntrTabPage = {"LAN"}
            End If

            ' Each container name yields a list keyed by control name; only the keys are used
            ' here.
            For c As Integer = 0 To cntrTabPage.Count - 1
                lstContenedor.Clear()
                lstContenedor = GetListaControles(cntrTabPage(c))
                Dim ctrlx As Control

                For i As Integer = 0 To lstContenedor.Count - 1
                    Try
                        ' Controls are looked up by name through the whole control tree of the
                        ' form. When no control matches, indexing the empty result throws and the
                        ' inner Catch skips that key, so one unmatched name does not stop the
                        ' rest.
                        ctrlx = frmIn.Controls.Find(lstContenedor.Keys(i), True)(0)
                        ' The event depends on the control type, because each of these types
                        ' signals a change of value through its own event. Every other control
                        ' falls back to TextChanged.
                        If TypeOf ctrlx Is CheckBox Then
                            AddHandler CType(ctrlx, CheckBox).CheckedChanged, AddressOf CambioContenido

                        ElseIf TypeOf ctrlx Is NumericUpDown Then
                            AddHandler CType(ctrlx, NumericUpDown).ValueChanged, AddressOf CambioContenido
                        ElseIf TypeOf ctrlx Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
                            AddHandler CType(ctrlx, Syncfusion.WinForms.Input.SfDateTimeEdit).ValueChanged, AddressOf CambioContenido
                        ElseIf TypeOf ctrlx Is Syncfusion.WinForms.ListView.SfComboBox Then
                            AddHandler CType(ctrlx, Syncfusion.WinForms.ListView.SfComboBox).SelectedIndexChanged, AddressOf CambioContenido
                        ElseIf TypeOf ctrlx Is RadioButton Then
                            AddHandler CType(ctrlx, RadioButton).CheckedChanged, AddressOf CambioContenido
                        Else
                            AddHandler ctrlx.TextChanged, AddressOf CambioContenido
                        End If

                    Catch ex As Exception
                    End Try
                Next
            Next

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Runs for every tracked edit. While mvarPermitirCambioDeColorControles is True, it paints the
    ''' control red and flags its form as modified. The check combo is updated even when painting is
    ''' off.
    ''' </summary>
    Private Sub CambioContenido(sender As Object, e As EventArgs)
        Try
            If mvarPermitirCambioDeColorControles Then
                ' sender is typed Object, so Style and ForeColor are resolved late at run time.
                ' The two Syncfusion editors keep their text colour in style objects, and a sender
                ' lacking these members throws into the silent Catch.
                If TypeOf sender Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
                    sender.Style.ForeColor = Color.Red

                ElseIf TypeOf sender Is Syncfusion.WinForms.ListView.SfComboBox Then
                    sender.Style.ReadOnlyEditorStyle.ForeColor = Color.Red
                Else
                    sender.ForeColor = Color.Red
                End If

                ActualizarFormCambioContenido(sender)
            End If

            ActualizarChecks_cmbSbd(sender)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears entries 0 to 9, 11 and 12 of the check combo on fConfiguracion;
    ''' ActualizarChecks_cmbSbd sets them again as controls change. Entries 10 and 13 are not
    ''' touched here.
    ''' </summary>
    Public Sub Inicializar_Checks_cmbSbd()
        Try
            fConfiguracion.cmbSbd_Check(0, False) ' Caracter info nombre
            fConfiguracion.cmbSbd_Check(1, False) ' caracter fotocelula
            fConfiguracion.cmbSbd_Check(2, False) '  caracter com principal varios 
            fConfiguracion.cmbSbd_Check(3, False) '  caracter GPS
            fConfiguracion.cmbSbd_Check(4, False)  ' caracter Principal PC
            fConfiguracion.cmbSbd_Check(5, False)  '  caracter Power
            fConfiguracion.cmbSbd_Check(6, False)  ' caracter Previo PC
            fConfiguracion.cmbSbd_Check(7, False)  ' caracter Extra
            fConfiguracion.cmbSbd_Check(8, False)  ' caracter Extra 2
            fConfiguracion.cmbSbd_Check(9, False)  ' caracter Test
            fConfiguracion.cmbSbd_Check(11, False)  ' caracter Entradas y salidas MF20
            fConfiguracion.cmbSbd_Check(12, False)  ' caracter Ambiente Operativo (intercambio de ficheros

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Maps the edited control to an entry of the check combo. The form is recognised by searching
    ''' for its name in the string form of the active control of the sender's top-level container,
    ''' so the result follows the form that holds focus. When there is no active control, nothing
    ''' happens. On tabbed forms the sender's parents are climbed, at most 20 levels, until a known
    ''' tab page is reached, and that page picks the entry. Any exception ends the method.
    ''' </summary>
    Private Sub ActualizarChecks_cmbSbd(senderIn As Object)
        Try
            If IsNothing(CType(CType(senderIn, Control).TopLevelControl, ContainerControl).ActiveControl) Then Exit Sub
            Dim NombreFormulario As String = CType(CType(senderIn, Control).TopLevelControl, ContainerControl).ActiveControl.ToString()
            Dim i As Integer = 0
            Dim nParent As Control = senderIn.parent
            ' On frmInformacion, the name box sets entry 0 and txtInfoAton sets entry 12; other
            ' controls there set nothing.
            If InStr(NombreFormulario, "frmInformacion") <> 0 Then
                If senderIn.name = fInformacion.txtInfoNombre.Name Then
                    fConfiguracion.cmbSbd_Check(0, True)
                ElseIf senderIn.name = fInformacion.txtInfoAton.Name Then
                    fConfiguracion.cmbSbd_Check(12, True)
                End If
            ElseIf InStr(NombreFormulario, "frmFotocelula") <> 0 Then
                fConfiguracion.cmbSbd_Check(1, True)
            ElseIf InStr(NombreFormulario, "frmComunicacion") <> 0 Then
                ' Communications form: the principal tab sets entry 2, plus 12 when the sender is
                ' cmbComPuertoTelemando. The extra tab sets 7. tabMf20entradasysalidas sets 11
                ' only while the device type is MF20.
                Do While nParent.Name <> frmComunicacion.tabComPrincipal.Name And nParent.Name <> frmComunicacion.tabComExtra.Name And nParent.Name <> frmComunicacion.tabMf20entradasysalidas.Name And i < 20
                    nParent = nParent.Parent
                    i += 1
                Loop
                If nParent.Name = frmComunicacion.tabComPrincipal.Name Then ' Compruebo si el control sale del tab principal
                    fConfiguracion.cmbSbd_Check(2, True)
                    If senderIn.name = frmComunicacion.cmbComPuertoTelemando.Name Then fConfiguracion.cmbSbd_Check(12, True)
                ElseIf nParent.Name = frmComunicacion.tabComExtra.Name Then
                    fConfiguracion.cmbSbd_Check(7, True)
                ElseIf nParent.Name = frmComunicacion.tabMf20entradasysalidas.Name AndAlso mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    fConfiguracion.cmbSbd_Check(11, True)
                End If

            ElseIf InStr(NombreFormulario, "frmGPS") <> 0 Then
                fConfiguracion.cmbSbd_Check(3, True)
            ElseIf InStr(NombreFormulario, "frmRitmos") <> 0 Then
                If Not IsNothing(nParent) Then
                    ' This climb also stops on a Nothing parent. The principal tab sets entry 4,
                    ' the power tab 5 and the solar tab 13.
                    Do While Not IsNothing(nParent) AndAlso (nParent.Name <> frmRitmos.tabRitmosPrincipal.Name And nParent.Name <> frmRitmos.tabRitmosPower.Name And nParent.Name <> frmRitmos.tabSolar.Name) And i < 20
                        nParent = nParent.Parent
                        i += 1
                    Loop
                    If Not IsNothing(nParent) Then
                        If nParent.Name = frmRitmos.tabRitmosPrincipal.Name Then ' Compruebo si el control sale del tab principal
                            fConfiguracion.cmbSbd_Check(4, True)
                        ElseIf nParent.Name = frmRitmos.tabRitmosPower.Name Then
                            fConfiguracion.cmbSbd_Check(5, True)
                        ElseIf nParent.Name = frmRitmos.tabSolar.Name Then
                            fConfiguracion.cmbSbd_Check(13, True)
                        End If
                    End If

                End If

            ElseIf InStr(NombreFormulario, "frmConfiguracion") <> 0 Then
                ' Every tracked edit on the configuration form sets entry 6; the solar-panel combo
                ' also sets 12.
                fConfiguracion.cmbSbd_Check(6, True)
                If senderIn.name = fConfiguracion.cmbConfProPanelesSolares.Name Then
                    fConfiguracion.cmbSbd_Check(12, True)
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Climbs from the control's parent to its form, keeping the name of each TabPageAdv passed.
    ''' The value left is the outermost tab page, the last one met before the form. The form's name
    ''' then selects which form gets its mvarFormularioModificado flag set. A control that is not
    ''' inside a form ends in the silent Catch.
    ''' </summary>
    Private Sub ActualizarFormCambioContenido(ctrlIn As Windows.Forms.Control)
        Try
            Dim CtrlGroupBox As Control = ctrlIn.Parent
            Dim NombreGroupbox As String = ""
            Do While Not TypeOf CtrlGroupBox Is Form
                If TypeOf CtrlGroupBox Is Syncfusion.Windows.Forms.Tools.TabPageAdv Then NombreGroupbox = CtrlGroupBox.Name
                CtrlGroupBox = CtrlGroupBox.Parent
            Loop
            Dim NombreFormulario As String = CtrlGroupBox.Name
            If NombreFormulario = fComunicacion.Name Then
                fComunicacion.mvarFormularioModificado = True
            ElseIf NombreFormulario = fFotocelula.Name Then
                fFotocelula.mvarFormularioModificado = True
            ElseIf NombreFormulario = fGPS.Name Then
                fGPS.mvarFormularioModificado = True
            ElseIf NombreFormulario = fInformacion.Name Then
                fInformacion.mvarFormularioModificado = True
            ElseIf NombreFormulario = frmGSM.Name Then
                frmGSM.mvarFormularioModificado = True
            ElseIf NombreFormulario = fRitmos.Name Then ' Si modificamos datos en ritmos el ritmo pierde el "visto bueno" y tendremos que verificar 
                fRitmos.mvarFormularioModificado = True
                fRitmos.mvarTeclaSalvacion = False

                ' The And evaluates both sides, so ComprobarExistenciaTablasCalculosRitmos(False)
                ' runs on every edit of fRitmos, whichever tab it comes from. The verified flag is
                ' cleared only for the principal tab.
                If fRitmos.ComprobarExistenciaTablasCalculosRitmos(False) And NombreGroupbox = fRitmos.tabRitmosPrincipal.Name Then
                    fRitmos.mvarRitmoVerficado = False
                End If

            ElseIf NombreFormulario = fTelemandos.Name Then
                fTelemandos.mvarFormularioModificado = True
            ElseIf NombreFormulario = fTest.Name Then
                fTest.mvarFormularioModificado = True
            End If


        Catch ex As Exception
        End Try
    End Sub


    '' Compruebo que Unidad Maxima 0<=U<=31  y que Minutos Inactividad sea 0<=M<=59
    ''Preservamos este resto solo para todas las balizas  byte 12 parametro estado
    Public Function ProcesadoComun_RespuestaValorada(RespuestaIn As String) As Boolean
        ' Screens a raw reply before it is parsed. It returns True only when none of the markers
        ' below is found; otherwise it shows the matching message and returns False. The checks
        ' run in the order written and the first match wins. On Error Resume Next means a failing
        ' statement is skipped and the next one runs, rather than aborting the check.
        On Error Resume Next
        ' Reset on every call, so the flag reports only the reply just screened. The first six
        ' checks set it; the last three failures leave it False.
        mvarTimeOutDuranteLecturaBaliza = False
        If InStr(RespuestaIn, mvarCadenaTraduccion(529)) > 0 Then '' Time Out
            mvarTimeOutDuranteLecturaBaliza = True
            MsgBoxOni(mvarCadenaTraduccion(529), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End If

        ' Another device answered. The first-connection flag is cleared here too, so later replies
        ' naming a device type are no longer offered a switch.
        If InStr(RespuestaIn, "OTRO_DISPOSITIVO") > 0 Then '' Error 3 del Bluetooth
            MsgBoxOni(mvarCadenaTraduccion(615), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            mvarTimeOutDuranteLecturaBaliza = True
            PRIMER_INTENTO_DE_CONEXION = False
            Return False
        End If

        ' A device-type marker acts only on the first connection attempt.
        ' PRIMER_INTENTO_DE_CONEXION is cleared before anything else, so the offer is made once.
        ' Later replies with the same marker fall through to the remaining checks.
        If (InStr(RespuestaIn, "DISPOSITIVO_MF07", CompareMethod.Binary) > 0 Or InStr(RespuestaIn, "DISPOSITIVO_MF08") > 0) And PRIMER_INTENTO_DE_CONEXION Then '' Tipo Baliza incorrecta
            PRIMER_INTENTO_DE_CONEXION = False
            CambioDeSoftware_aPeticionCliente(RespuestaIn)
            mvarTimeOutDuranteLecturaBaliza = True
            Return False
        End If

        ' Switching to B360 happens in this process. After the user agrees, DesconectarCom is
        ' called, the type and the expected reply header change, and the selected port is kept
        ' when the combo holds 'COM' followed by digits (COM3 leaves 3). The main form is then
        ' hidden while parameters reload for the new type. The executable check only gates this
        ' reload; without the file, message 627 is shown and the type change stays.
        If InStr(RespuestaIn, "DISPOSITIVO_B360") > 0 And PRIMER_INTENTO_DE_CONEXION Then '' Cargar Aplicación MF20 
            PRIMER_INTENTO_DE_CONEXION = False
            If MsgBoxOni(mvarCadenaTraduccion(741) & " " & mvarCadenaTraduccion(742), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes Then
                DesconectarCom()
                mvarTipoBaliza = TIPO_BALIZA.B360
                mvarCabeceraTramaRespuesta = "#360"
                If File.Exists(Application.StartupPath & "\smartcom360.exe") Then
                    If IsNumeric(frmMain.cmbPuertos.SelectedItem.ToString().Replace("COM", "")) = True Then PUERTO_COM_SELECCION_ACTUAL = CStr(frmMain.cmbPuertos.SelectedItem)
                    frmMain.Hide()
                    ' The pauses use Mi_Sleep, which pumps messages, so events queued by the
                    ' disconnection can run before and after the reload.
                    Mi_Sleep(2000)
                    frmMain.Cargar_Parametros_Segun_TipoBaliza(True)
                    frmMain.Show()
                    Mi_Sleep(500)

                Else
                    MsgBoxOni(mvarCadenaTraduccion(627), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If
            ' Set whether or not the user accepted, so the reply is reported like a timeout either
            ' way.
            mvarTimeOutDuranteLecturaBaliza = True


            Return False
        End If

        '' DISPOSITIVO_MF20
        If InStr(RespuestaIn, "DISPOSITIVO_MF20") > 0 And PRIMER_INTENTO_DE_CONEXION Then '' Cargar Aplicación MF20 
            ' The MF20 branch takes the same steps as the B360 branch, with MF20 as the type.
            PRIMER_INTENTO_DE_CONEXION = False
            If MsgBoxOni(mvarCadenaTraduccion(741) & " " & mvarCadenaTraduccion(742), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes Then
                DesconectarCom()
                mvarTipoBaliza = TIPO_BALIZA.MF20
                ' The MF20 answers frames with its own header (the "@MF2" probe in ModComunicaciones).
                mvarCabeceraTramaRespuesta = "#MF2"
                If File.Exists(Application.StartupPath & "\smartcom360.exe") Then
                    If IsNumeric(frmMain.cmbPuertos.SelectedItem.ToString().Replace("COM", "")) = True Then PUERTO_COM_SELECCION_ACTUAL = CStr(frmMain.cmbPuertos.SelectedItem)
                    frmMain.Hide()
                    Mi_Sleep(2000)
                    frmMain.Cargar_Parametros_Segun_TipoBaliza(True)
                    frmMain.Show()
                    Mi_Sleep(500)

                Else
                    MsgBoxOni(mvarCadenaTraduccion(627), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If
            mvarTimeOutDuranteLecturaBaliza = True


            Return False
        End If


        ' The fixed 'TimeOut' marker is checked after the translated timeout text, so the two
        ' cases give different messages (530 here, 529 above).
        If InStr(RespuestaIn, "TimeOut") > 0 Then '' Time Out
            MsgBoxOni(mvarCadenaTraduccion(530), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            mvarTimeOutDuranteLecturaBaliza = True
            Return False
        End If

        If InStr(RespuestaIn, "StopComunicacion") > 0 Then '' Error 1, 2, 3, 4 y 5 de protocolo de recepción respuesta, el TEST de AIS no entra en este  tipo respuestas
            MsgBoxOni(mvarCadenaTraduccion(531), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End If

        If InStr(RespuestaIn, "RecepcionEnMicroCortado") > 0 Then '' Error 6 , VER NUEVA CADENA QUE CONTIENE LAS RESPUESTAS PARA ERROR 2009 ( SECUENCIA IDEAL SE PERDIDO
            MsgBoxOni(mvarCadenaTraduccion(532), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End If

        If InStr(RespuestaIn, "COM_Ocupado") > 0 Then ''Puerto, normalmente en uso por otro programa
            MsgBoxOni(mvarCadenaTraduccion(533), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End If

        ' Reached only when no marker matched; the reply is left to the caller to parse.
        Return True
    End Function

    ''' <summary>
    ''' Offers to hand the session over to another executable for MF07 or MF08 devices. After the
    ''' user agrees, ConexionBluetooth(3, False) is called when a Bluetooth module is configured,
    ''' DesconectarCom is called and mvarTipoBaliza is set to 2. The executable in the startup
    ''' folder is then started with the port and a TIPO argument, and this program exits. When the
    ''' executable is missing, message 627 is shown and the program keeps running after the
    ''' disconnection.
    ''' </summary>
    Public Sub CambioDeSoftware_aPeticionCliente(RespuestaIn As String)
        Try
            If MsgBoxOni(mvarCadenaTraduccion(741) & " " & mvarCadenaTraduccion(742), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes Then
                If mvarModuloBluetoothConfigurado Then
                    ConexionBluetooth(3, False)
                End If
                DesconectarCom()
                mvarTipoBaliza = 2
                If File.Exists(Application.StartupPath & "\smartcomMF07.exe") Then
                    If IsNumeric(frmMain.cmbPuertos.SelectedItem.ToString().Replace("COM", "")) = True Then PUERTO_COM_SELECCION_ACTUAL = CStr(frmMain.cmbPuertos.SelectedItem)

                    Dim rutaExe As String = Application.StartupPath & "\smartcomMF07.exe"

                    Dim start As New ProcessStartInfo()
                    start.FileName = Path.GetFileName(rutaExe)
                    start.WorkingDirectory = Path.GetDirectoryName(rutaExe)

                    ' Example: with COM5 selected and a reply naming DISPOSITIVO_MF07, the
                    ' arguments are 'COM5 TIPO=7'; any other reply reaching here gets TIPO=8.
                    If InStr(RespuestaIn, "DISPOSITIVO_MF07") > 0 Then
                        start.Arguments = PUERTO_COM_SELECCION_ACTUAL & " TIPO=7" ' Añadir aquí los tipos softwares -> #  TIPO=7 para MF07 
                    Else
                        start.Arguments = PUERTO_COM_SELECCION_ACTUAL & " TIPO=8" ' Añadir aquí los tipos softwares -> #  TIPO=8 para MF08
                    End If

                    start.UseShellExecute = False

                    Process.Start(start)

                    Mi_Sleep(500)
                    ' Application.Exit closes the forms, and End then terminates the process at
                    ' once, so no code after this call runs.
                    Application.Exit()
                    End
                Else
                    MsgBoxOni(mvarCadenaTraduccion(627), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes one equipment icon on fInformacion: green when the function is active, red when it
    ''' is not, and grey when it is absent. The icon being examined is made 4 pixels taller and
    ''' moved up 2, so it stays centred on picGuia.
    ''' </summary>
    Public Sub Actualizar_Informacion_Equipamiento(ValorIn As CTE_EQUIPAMIENTO)
        Try
            If ValorIn = CTE_EQUIPAMIENTO.GPS Then
                fInformacion.picInfoGps.Image = My.Resources.iGPS_Rojo
                fInformacion.picInfoGps.Height = fInformacion.picGuia.Height + 4
                fInformacion.picInfoGps.Top = fInformacion.picGuia.Top - 2
                ' GPS starts red. B360 reads chkGpsActivarSincro on fGPS, MF20 reads
                ' chkMF20_ActivadoGPS on fConfiguracion, and any other type keeps red.
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    'GPS
                    If fGPS.chkGpsActivarSincro.Checked Then
                        fInformacion.picInfoGps.Image = My.Resources.iGPS_Verde
                    Else
                        fInformacion.picInfoGps.Image = My.Resources.iGPS_Rojo
                    End If
                ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    If fConfiguracion.chkMF20_ActivadoGPS.Checked Then
                        fInformacion.picInfoGps.Image = My.Resources.iGPS_Verde
                    Else
                        fInformacion.picInfoGps.Image = My.Resources.iGPS_Gris
                    End If
                End If
            ElseIf ValorIn = CTE_EQUIPAMIENTO.BLUETOOTH Then
                ' The Bluetooth panel is enabled for every type, but the icon is chosen only for
                ' B360 and MF20; other types keep the previous image.
                fComunicacion.pnlComBluetooth.Enabled = True
                fInformacion.picInfoBluetooth.Height = fInformacion.picGuia.Height + 4
                fInformacion.picInfoBluetooth.Top = fInformacion.picGuia.Top - 2

                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    If fComunicacion.chkComBluetoothActivo.Checked Then
                        fInformacion.picInfoBluetooth.Image = My.Resources.iBT_Verde
                    Else
                        fInformacion.picInfoBluetooth.Image = My.Resources.iBT_Rojo
                    End If
                ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    If fConfiguracion.chkMF20_ActivadoBT.Checked Then
                        fInformacion.picInfoBluetooth.Image = My.Resources.iBT_Verde
                    Else
                        fInformacion.picInfoBluetooth.Image = My.Resources.iBT_Gris
                    End If
                End If

            ElseIf ValorIn = CTE_EQUIPAMIENTO.IRDA And mvarTipoBaliza <> TIPO_BALIZA.MF20 Then
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    fComunicacion.pnlComIrda.Enabled = True
                    fInformacion.picInfoIrda.Height = fInformacion.picGuia.Height + 4
                    fInformacion.picInfoIrda.Top = fInformacion.picGuia.Top - 2
                    fInformacion.picInfoIrda.Image = My.Resources.iIR_Verde
                End If

            ElseIf ValorIn = CTE_EQUIPAMIENTO.CONSOLA Then
                ' The power icon follows chkConfConectorPowerBank and the power-bank type combo:
                ' unchecked gives grey, checked with index 0 gives red, and any other index gives
                ' green.
                fInformacion.picInfoPower.Height = fInformacion.picGuia.Height + 4
                fInformacion.picInfoPower.Top = fInformacion.picGuia.Top - 2
                If fConfiguracion.chkConfConectorPowerBank.Checked Then
                    If fRitmos.cmbPowerTipoPowerBank.SelectedIndex = 0 Then
                        fInformacion.picInfoPower.Image = My.Resources.iPWR_Rojo
                    Else
                        fInformacion.picInfoPower.Image = My.Resources.iPWR_Verde
                    End If
                Else
                    fInformacion.picInfoPower.Image = My.Resources.iPWR_Gris
                End If
            Else
                ' Resto de inicializaciones
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    fInformacion.picInfoIrda.Image = My.Resources.iIR_Gris
                    fInformacion.picInfoIrda.Height = fInformacion.picGuia.Height
                    fInformacion.picInfoIrda.Top = fInformacion.picGuia.Top
                End If
                ' Every other equipment value first resets the AIS, GSM, radio, picInfoIridium and
                ' bus icons to grey at guide size, then the Select Case highlights only the one
                ' requested. As a result, among these five only the icon of the latest call stays
                ' enlarged.
                fInformacion.picInfoAis.Image = My.Resources.iAIS_Gris
                fInformacion.picInfoGSM.Image = My.Resources.iGSM_Gris
                fInformacion.picInfoRadio.Image = My.Resources.iUHF_Gris
                fInformacion.picInfoIridium.Image = My.Resources.iSAT_Gris
                ' The bus slot shows the bus icon on B360 and the LAN icon on MF20; other types
                ' keep the previous image.
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    fInformacion.picInfoModbus.Image = My.Resources.iBUS_Gris
                ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    fInformacion.picInfoModbus.Image = My.Resources.iLAN_Gris
                End If

                fInformacion.picInfoAis.Height = fInformacion.picGuia.Height
                fInformacion.picInfoGSM.Height = fInformacion.picGuia.Height
                fInformacion.picInfoRadio.Height = fInformacion.picGuia.Height
                fInformacion.picInfoIridium.Height = fInformacion.picGuia.Height
                fInformacion.picInfoModbus.Height = fInformacion.picGuia.Height

                fInformacion.picInfoAis.Top = fInformacion.picGuia.Top
                fInformacion.picInfoGSM.Top = fInformacion.picGuia.Top
                fInformacion.picInfoRadio.Top = fInformacion.picGuia.Top
                fInformacion.picInfoIridium.Top = fInformacion.picGuia.Top
                fInformacion.picInfoModbus.Top = fInformacion.picGuia.Top


                '' Aquí vamos a actualizar el estado de cada uno de los equipos 2019/08/08

                Select Case ValorIn
                    ' Each case reads the selected index of cmbComPuertoTelemando on
                    ' fComunicacion. Index 1 lights AIS; 2, 5 or 6 light GSM; 4 lights radio; 3
                    ' lights picInfoIridium; 7 lights the bus or LAN icon; and 8 lights IR on
                    ' MF20. Otherwise the examined icon turns red.
                    Case CTE_EQUIPAMIENTO.AIS
                        fInformacion.picInfoAis.Height = fInformacion.picGuia.Height + 4
                        fInformacion.picInfoAis.Top = fInformacion.picGuia.Top - 2
                        If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 1 Then
                            fInformacion.picInfoAis.Image = My.Resources.iAIS_Verde
                        Else
                            fInformacion.picInfoAis.Image = My.Resources.iAIS_Rojo
                        End If

                    Case CTE_EQUIPAMIENTO.GSM
                        fInformacion.picInfoGSM.Image = My.Resources.iGSM_Rojo
                        fInformacion.picInfoGSM.Height = fInformacion.picGuia.Height + 4
                        fInformacion.picInfoGSM.Top = fInformacion.picGuia.Top - 2
                        If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 2 Or fComunicacion.cmbComPuertoTelemando.SelectedIndex = 6 Or fComunicacion.cmbComPuertoTelemando.SelectedIndex = 5 Then
                            fInformacion.picInfoGSM.Image = My.Resources.iGSM_Verde
                        Else
                            fInformacion.picInfoGSM.Image = My.Resources.iGSM_Rojo
                        End If
                    Case CTE_EQUIPAMIENTO.RADIO
                        fInformacion.picInfoRadio.Height = fInformacion.picGuia.Height + 4
                        fInformacion.picInfoRadio.Top = fInformacion.picGuia.Top - 2
                        If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 4 Then
                            fInformacion.picInfoRadio.Image = My.Resources.iUHF_Verde
                        Else
                            fInformacion.picInfoRadio.Image = My.Resources.iUHF_Rojo
                        End If
                    Case CTE_EQUIPAMIENTO.IRIDIUM
                        fInformacion.picInfoIridium.Height = fInformacion.picGuia.Height + 4
                        fInformacion.picInfoIridium.Top = fInformacion.picGuia.Top - 2
                        If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 3 Then
                            fInformacion.picInfoIridium.Image = My.Resources.iSAT_Verde
                        Else
                            fInformacion.picInfoIridium.Image = My.Resources.iSAT_Rojo
                        End If
                    Case CTE_EQUIPAMIENTO.MODBUS
                        fInformacion.picInfoModbus.Height = fInformacion.picGuia.Height + 4
                        fInformacion.picInfoModbus.Top = fInformacion.picGuia.Top - 2
                        If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 7 Then
                            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                                fInformacion.picInfoModbus.Image = My.Resources.iBUS_Verde
                            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                                fInformacion.picInfoModbus.Image = My.Resources.iLAN_Verde
                            End If
                        Else
                            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                                fInformacion.picInfoModbus.Image = My.Resources.iBUS_Rojo
                            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                                fInformacion.picInfoModbus.Image = My.Resources.iLAN_Rojo
                            End If
                        End If
                    Case CTE_EQUIPAMIENTO.IRDA
                        If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                            fComunicacion.pnlComIrda.Enabled = True
                            fInformacion.picInfoIrda.Height = fInformacion.picGuia.Height + 4
                            fInformacion.picInfoIrda.Top = fInformacion.picGuia.Top - 2

                            If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 8 Then
                                fInformacion.picInfoIrda.Image = My.Resources.iIR_Verde
                            Else
                                fInformacion.picInfoIrda.Image = My.Resources.iIR_Rojo
                            End If
                        End If
                End Select


            End If
            ' Refresh repaints the form immediately, instead of waiting for the next paint
            ' message.
            fInformacion.Refresh()
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Sets the Enabled state of the action buttons on frmMain, fTelemandos, fConfiguracion,
    ''' fFotocelula, fGPS and fRitmos together from Activar. The emergency and verify buttons follow
    ''' their own rules below.
    ''' </summary>
    Public Sub HabilitarBotones(Activar As Boolean)
        ' Arriba izq
        Try
            frmMain.btnLeerBaliza.Enabled = Activar
            frmMain.btnEscribirBaliza.Enabled = Activar
            frmMain.btnRefrescarEstado.Enabled = Activar
            'Arriba derecha telemando
            fTelemandos.btnTestLecturaParametros.Enabled = Activar
            fTelemandos.pnlBotonesTelemandos.Enabled = Activar
            ' The emergency buttons are touched only for B360 with cmbFotoModoFuncionamiento at
            ' index 1; otherwise they keep whatever state they had.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
                    fTelemandos.btnTelemandoActivarEmergencia.Enabled = Activar
                    fTelemandos.btnTelemandoDesactivarEmergencia.Enabled = Activar
                End If
            End If
            'Pestaña Configuración
            fConfiguracion.pnlProBotones.Enabled = Activar
            ' Boton Iniciar Test de Autoposición
            fFotocelula.btnTestOn.Enabled = Activar
            fGPS.btnGPSautoDeteccion.Enabled = Activar
            'Pestaña Ritmos
            fRitmos.btnPopUp_PasoSiguiente.Enabled = Activar
            fRitmos.btnPopUpCancelar.Enabled = Activar
            fRitmos.btnRitmoAjusteAlcance.Enabled = Activar
            fRitmos.btnRitmosBorrarLog.Enabled = Activar
            fRitmos.btnRitmosPersonalesEdicion.Enabled = Activar
            fRitmos.btnRitmosEscribirRitimosEnDispositivo.Enabled = Activar
            fRitmos.btnRitmosPersonalesEscribirEnDispositivo.Enabled = Activar
            fRitmos.btnRitmosFiltrarDestellos.Enabled = Activar
            fRitmos.btnRitmosPersonalesGuardarEnFichero.Enabled = Activar
            fRitmos.btnRitmosLeerRitmosDeDispositivo.Enabled = Activar
            fRitmos.btnRitmosPersonalesLeerDeDispositivo.Enabled = Activar
            fRitmos.btnRitmosPersonalesAbrirDeFichero.Enabled = Activar
            fRitmos.btnRitmosMostrarTodosRitmos.Enabled = Activar
            ' The two verify buttons do not follow Activar directly. Disabling always disables
            ' them. Enabling turns them on for B360, and for MF20 only when the button's Tag
            ' equals CTE_COLOR_ROJO; other types leave them as they were.
            If Not Activar Then
                fRitmos.btnRitmosVerificar.Enabled = False
                fRitmos.btnRitmosVerificarSolar.Enabled = False
            ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                fRitmos.btnRitmosVerificar.Enabled = True
                fRitmos.btnRitmosVerificarSolar.Enabled = True
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If fRitmos.btnRitmosVerificar.Tag = CTE_COLOR_ROJO Then
                    fRitmos.btnRitmosVerificar.Enabled = True
                Else
                    fRitmos.btnRitmosVerificar.Enabled = False
                End If
                If fRitmos.btnRitmosVerificarSolar.Tag = CTE_COLOR_ROJO Then
                    fRitmos.btnRitmosVerificarSolar.Enabled = True
                Else
                    fRitmos.btnRitmosVerificarSolar.Enabled = False
                End If
            End If

            ' The radio waiting and retry labels are hidden on every call, whether enabling or
            ' disabling.
            frmMain.lblMainbRadioEsperando.Visible = False
            frmMain.lblMainRadioReintentos.Visible = False

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Four bytes in the platform's byte order, as reported by BitConverter.IsLittleEndian;
    ''' BytesToFloat reads them back in the same order.
    ''' </summary>
    Public Function FloatToBytes(ByVal ValorIn As Single) As Byte()
        Try
            Return BitConverter.GetBytes(ValorIn) 'convertir float pais a4 byuts array
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies numBytes bytes from posIni and reads a Single from the first four. Fewer than four
    ''' bytes, or a range past the end of vectorIn, throws, and the result is then 0.0; extra bytes
    ''' are ignored.
    ''' </summary>
    Public Function BytesToFloat(vectorIn As Byte(), posIni As Integer, numBytes As Integer) As Single
        Try
            Dim tmpArray2() As Byte = New Byte(numBytes - 1) {}
            Array.Copy(vectorIn, posIni, tmpArray2, 0, numBytes)
            Return BitConverter.ToSingle(tmpArray2, 0)
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' Decodes the range as ASCII and removes every NUL character, not only trailing padding, so an
    ''' 8-byte zero-padded field holding ABC returns 'ABC'. Bytes above 127 decode as '?'. Errors
    ''' return Nothing.
    ''' </summary>
    Public Function BytesToString(vectorIn As Byte(), posIni As Integer, numBytes As Integer) As String
        Try
            Dim tmpArray2() As Byte = New Byte(numBytes - 1) {}
            Array.Copy(vectorIn, posIni, tmpArray2, 0, numBytes)
            Return System.Text.Encoding.ASCII.GetString(tmpArray2).Replace(Chr(0), "")
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Decodes a 5-byte coordinate: byte 0 holds degrees, byte 1 whole minutes, bytes 2 and 3 a
    ''' big-endian count of ten-thousandths of a minute, and byte 4 the hemisphere letter. It
    ''' returns {degrees, minutes with four decimals, hemisphere}. Example: 36, 49, 0x20, 0x13, 'N'
    ''' read as latitude gives {'36', '49.8211', 'N'}, since 0x2013 = 8211. PosIni is a Byte, so
    ''' offsets above 255 cannot be passed.
    ''' </summary>
    Public Function BytesToCoordenadasGeograficas(TipoIn As String, vectorIn As Byte(), PosIni As Byte, numBytes As Integer) As String()
        Try
            Dim tmpArray2() As Byte = New Byte(numBytes - 1) {}
            Array.Copy(vectorIn, PosIni, tmpArray2, 0, numBytes)

            Dim tmpSigno As String = ""
            ' The hemisphere follows the kind. 'Lat' in TipoIn gives N or S, and any byte other
            ' than 'N' becomes S. Translation 362 gives E or W. Any other kind leaves it empty.
            If InStr(TipoIn, "Lat") > 0 Then
                tmpSigno = IIf((tmpArray2(4) = Asc("N")), "N", "S")
            ElseIf InStr(TipoIn, mvarCadenaTraduccion(362)) > 0 Then
                tmpSigno = IIf((tmpArray2(4) = Asc("E")), "E", "W")
            End If
            Dim b0 As String = CStr(tmpArray2(0))
            Dim End1 As String = FormatNumber(CDbl(tmpArray2(1)) + ((CInt(tmpArray2(2) * 256) + CInt(tmpArray2(3))) / 10000), 4, TriState.True, TriState.False, TriState.False)

            ' Inicializamos sin información si se detecta las direcciones
            If b0 = "91" Then '' "\x"5B":    '0xb0: $N3649.82111.56, "\xb5":       # 0xb0: $E001755.9296,
                b0 = ""
                End1 = ""
            End If

            If b0 = "181" Then '' "\x"5B":    '0xb0: $N3649.82111.56, "\xb5":       # 0xb0: $E001755.9296,
                b0 = ""
                End1 = ""
            End If

            Dim arrayRet(2) As String
            arrayRet(0) = b0
            arrayRet(1) = End1
            arrayRet(2) = tmpSigno
            Return arrayRet
        Catch ex As Exception
            ' On any error each element becomes the string '0', since the Integer 0 is converted
            ' on assignment.
            Dim arrayRet(2) As String
            arrayRet(0) = 0
            arrayRet(1) = 0
            arrayRet(2) = 0
            Return arrayRet
        End Try
    End Function

    '' Tamaño de 5 bytes
    Public Function CoordenadasGeograficasToBytes(CoordGrados As String, CoordMinutos As String, CoordDireccion As String) As Byte()
        Try
            ' Encodes a coordinate in the 5-byte layout that BytesToCoordenadasGeograficas reads.
            ' Example: '36', '49.8211', 'N' gives 36, 49, 32, 19, 78, because 8211 \ 256 = 32,
            ' 8211 mod 256 = 19 and Asc('N') = 78. Minutes may use ',' or '.'. Minutes without a
            ' fractional part, values over 255 or any other conversion failure make the whole
            ' result five zero bytes.
            Dim arrayRet(4) As Byte

            CoordGrados = CoordGrados.Replace(" ", "")
            If IsNumeric(CoordGrados) And IsNumeric(CoordMinutos) Then

                Dim tmparraystr() As String = Split(CoordMinutos.Replace(",", "."), ".")

                ' Primer byte
                arrayRet(0) = CoordGrados
                ' Segundo byte
                arrayRet(1) = CByte((tmparraystr(0)))
                ' Tercer byte y cuarto byte
                arrayRet(2) = CByte((CLng(tmparraystr(1)) \ 256))
                arrayRet(3) = (CDbl(tmparraystr(1))) Mod 256
                ' Quinto byte
                arrayRet(4) = CByte(Asc(CoordDireccion))
            Else
                ' Non-numeric input stores a marker instead: 91 for N or S and 181 for anything
                ' else, each one past the largest degree of its kind, followed by zeros and the
                ' letter.
                If CoordDireccion = "N" Or CoordDireccion = "S" Then
                    arrayRet(0) = "91"
                Else
                    arrayRet(0) = "181"
                End If
                arrayRet(1) = 0
                arrayRet(2) = 0
                arrayRet(3) = 0
                arrayRet(4) = CByte(Asc(CoordDireccion))
            End If

            Return arrayRet

        Catch ex As Exception
            Return New Byte(4) {}
        End Try
    End Function

    ''' <summary>
    ''' Checks the degree field against the range of its kind: Tipo 0 is latitude up to 90, anything
    ''' else longitude up to 180. All four fGPS boxes are first reset to black. Degrees below the
    ''' limit pass. Degrees above it colour the degree box orange and fail, and degrees exactly at
    ''' the limit colour both boxes and fail. Empty or non-numeric degrees fall through both tests
    ''' and return True. Example: '90' with '00' fails; '89' with '59.9' passes.
    ''' </summary>
    Public Function VerificarFormato_CoordenadasGeograficas(Grados As String, Minutos As String, Tipo As Integer) As Boolean
        Try
            fGPS.mskGpsLatTeoricaGrados.ForeColor = Color.Black
            fGPS.mskGpsLonTeoricaGrados.ForeColor = Color.Black
            fGPS.mskGpsLatTeoricaMinutos.ForeColor = Color.Black
            fGPS.mskGpsLonTeoricaMinutos.ForeColor = Color.Black

            'True-> Si la verificación es ok
            If Tipo = 0 Then 'Latitud
                If Grados <> "" AndAlso IsNumeric(Grados) AndAlso CDbl(Grados) < 90 Then
                Else
                    If IsNumeric(Grados) AndAlso CDbl(Grados) > 90 Then
                        fGPS.mskGpsLatTeoricaGrados.ForeColor = COLOR_TELSAREX_NARANJA
                        Return False
                    ElseIf IsNumeric(Grados) AndAlso CDbl(Grados) = 90 AndAlso CDbl(Minutos) >= 0 Then
                        fGPS.mskGpsLatTeoricaGrados.ForeColor = COLOR_TELSAREX_NARANJA
                        fGPS.mskGpsLatTeoricaMinutos.ForeColor = COLOR_TELSAREX_NARANJA
                        Return False
                    End If
                End If
            Else 'Longitud
                If Grados <> "" AndAlso IsNumeric(Grados) AndAlso CDbl(Grados) < 180 Then
                Else
                    If IsNumeric(Grados) AndAlso CDbl(Grados) > 180 Then
                        fGPS.mskGpsLonTeoricaGrados.ForeColor = COLOR_TELSAREX_NARANJA
                        Return False
                    ElseIf IsNumeric(Grados) AndAlso CDbl(Grados) = 180 AndAlso CDbl(Minutos) >= 0 Then
                        fGPS.mskGpsLonTeoricaGrados.ForeColor = COLOR_TELSAREX_NARANJA
                        fGPS.mskGpsLonTeoricaMinutos.ForeColor = COLOR_TELSAREX_NARANJA
                        Return False
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Formats a 6-byte timestamp: year offset from 2000, month, day, hour, minute, second. A valid
    ''' date gives the culture's short date, four spaces and HH:mm:ss. When the bytes do not form a
    ''' valid date, the inner Catch builds day/month/year from the raw bytes, padding the year byte
    ''' itself to four digits. Example: 24, 13, 5, 10, 3, 7 gives '05/13/0024    10:03:07'. A range
    ''' outside vectorIn returns an empty string.
    ''' </summary>
    Public Function BytesToFechaStr(vectorIn As Byte(), PosIni As Byte, numBytes As Integer) As String
        Try
            Dim tmpArray2() As Byte = New Byte(numBytes - 1) {}
            Array.Copy(vectorIn, PosIni, tmpArray2, 0, numBytes)
            Dim tmpFechaSTR As String = ""
            Try
                Dim tmpfecha = New Date((tmpArray2(0) + 2000), tmpArray2(1), tmpArray2(2), tmpArray2(3), tmpArray2(4), tmpArray2(5))
                tmpFechaSTR = FormatDateTime(tmpfecha, DateFormat.ShortDate)
                tmpFechaSTR &= "    " & Format(tmpfecha, "HH:mm:ss")
            Catch
                tmpFechaSTR = (tmpArray2(0) & "-" &
                               tmpArray2(1) & "-" &
                               tmpArray2(2) & "-" &
                               tmpArray2(3) & "-" &
                               tmpArray2(4) & "-" &
                               tmpArray2(5))

                tmpFechaSTR = tmpArray2(2).ToString.PadLeft(2, "0"c) & "/" &
                                tmpArray2(1).ToString.PadLeft(2, "0"c) & "/" &
                                tmpArray2(0).ToString.PadLeft(4, "0"c) & "    " &
                                 tmpArray2(3).ToString.PadLeft(2, "0"c) & ":" &
                                    tmpArray2(4).ToString.PadLeft(2, "0"c) & ":" &
                                    tmpArray2(5).ToString.PadLeft(2, "0"c)
            End Try
            Return tmpFechaSTR
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Assembles an unsigned little-endian integer from 4 or 3 bytes and returns it as decimal
    ''' text; 0x10, 0x27, 0x00, 0x00 gives '10000'. Any other numBytes reaches the end without a
    ''' Return and yields Nothing, as does an index past the end of vectorIn.
    ''' </summary>
    Public Function BytesToUint32(vectorIn As Byte(), posIni As Integer, numBytes As Integer) As String
        Try
            If numBytes = 4 Then
                ' 256 * 65536 is 16777216, the weight of the top byte. The products are formed in
                ' ULong, so the sum of four bytes cannot overflow.
                Return CStr((CULng(vectorIn((posIni + 3))) * (256 * 65536)) +
                    (CULng(vectorIn((posIni + 2))) * 65536) +
                    (CULng(vectorIn((posIni + 1))) * 256) +
                    (CULng(vectorIn((posIni)))))
            ElseIf numBytes = 3 Then
                Return CStr((CULng(vectorIn((posIni + 2))) * (65536)) +
                    (CULng(vectorIn((posIni + 1))) * 256) +
                    (CULng(vectorIn((posIni)))))
            End If

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Four bytes in platform order via BitConverter. On a little-endian machine this is the
    ''' inverse of BytesToUint32 with numBytes 4.
    ''' </summary>
    Public Function Uint32ToBytes(ByVal ValorIn As UInt32) As Byte()
        Try
            Dim bytearray As Byte()
            ReDim Preserve bytearray(0 To (4 - 1))
            bytearray = BitConverter.GetBytes(ValorIn) 'convertir UINT32 em 4 bytes
            Return bytearray
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets mvarSimboloDecimalMalo to the separator the culture does not use: '.' in the culture
    ''' gives ',', and any other separator gives '.'.
    ''' </summary>
    Public Sub Detectar_Simbolo_Decimal()
        Try

            If mvarSimboloDecimalBueno = "." Then
                mvarSimboloDecimalMalo = ","
            Else
                mvarSimboloDecimalMalo = "."
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Removes seven characters (':', '×', '÷', '€', '£', '¿' and '¡') from the text box. For each
    ''' kind found, the caret moves one place left of where it was, never below 0, which fits a
    ''' single character just typed. Example: 'ab:c' with the caret at 3, right after the typed ':',
    ''' becomes 'abc' with the caret at 2. Errors are shown in a message box.
    ''' </summary>
    Public Sub ImpedirCaracteresRaros(ControlIn As Syncfusion.Windows.Forms.Tools.TextBoxExt)
        Try
            '' Caracter :
            If InStr(ControlIn.Text, ":") > 0 Then
                Dim tmpPos = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace(":", "")
                ControlIn.SelectionStart = Math.Max(tmpPos, 0)
                ControlIn.SelectionLength = 0
            End If

            '' Caracter x
            If InStr(ControlIn.Text, "×") > 0 Then
                Dim tmpPos = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("×", "")
                ControlIn.SelectionStart = Math.Max(tmpPos, 0)
                ControlIn.SelectionLength = 0
            End If

            '' Caracter ÷
            If InStr(ControlIn.Text, "÷") > 0 Then
                Dim tmpPos = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("÷", "")
                ControlIn.SelectionStart = Math.Max(tmpPos, 0)
                ControlIn.SelectionLength = 0
            End If

            '' Caracter €
            If InStr(ControlIn.Text, "€") > 0 Then
                Dim tmpPos = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("€", "")
                ControlIn.SelectionStart = Math.Max(tmpPos, 0)
                ControlIn.SelectionLength = 0
            End If

            '' Caracter £
            If InStr(ControlIn.Text, "£") > 0 Then
                Dim tmpPos = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("£", "")
                ControlIn.SelectionStart = Math.Max(tmpPos, 0)
                ControlIn.SelectionLength = 0
            End If

            '' Caracter /¿/

            If InStr(ControlIn.Text, "¿") > 0 Then
                Dim tmpPos = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("¿", "")
                ControlIn.SelectionStart = Math.Max(tmpPos, 0)
                ControlIn.SelectionLength = 0
            End If

            '' Caracter "¡"
            If InStr(ControlIn.Text, "¡") > 0 Then
                Dim tmpPos = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("¡", "")
                ControlIn.SelectionStart = Math.Max(tmpPos, 0)
                ControlIn.SelectionLength = 0
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared look to a Syncfusion date editor. The value is reset to 1 January of the
    ''' current year, so calling this after a value has been loaded overwrites it. It also sets the
    ''' drop-down size, centred navigation, header and footer heights, and selection colours.
    ''' </summary>
    Public Sub DarFormato_DateTimeEdit_General(dtpIn As Syncfusion.WinForms.Input.SfDateTimeEdit)
        Try
            dtpIn.Value = New Date(Year(Now), 1, 1)
            dtpIn.DropDownSize = New System.Drawing.Size(230, 210) '' Sobreescribimos el default 267,261
            dtpIn.MonthCalendar.EnableAnimation = False
            dtpIn.MonthCalendar.NavigationButtonAlignment = Syncfusion.WinForms.Input.Enums.NavigationButtonAlignment.Center
            dtpIn.MonthCalendar.HeaderHeight = 65 '' Height del HEADER
            dtpIn.MonthCalendar.FooterHeight = 25
            dtpIn.MonthCalendar.ShowToday = True

            'Azul
            dtpIn.MonthCalendar.Style.Cell.SelectedCellForeColor = COLOR_AZUL_TELSAREX
            dtpIn.MonthCalendar.Style.Cell.SelectedCellBorderColor = COLOR_AZUL_TELSAREX

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the first run of digits and dots in a firmware text and drops the rest, so 'FW v1.2.3
    ''' beta' gives '1.2.3'. Characters before the run are skipped, and the first other character
    ''' after it ends the run. Text without digits or dots returns an empty string; only an
    ''' exception returns the input unchanged. FwIn itself is not modified despite ByRef.
    ''' </summary>
    Public Function RevisarFw_Numeric(ByRef FwIn As String) As String
        Try
            Dim Retvalue As String = ""
            For i As Integer = 0 To FwIn.Length - 1
                If IsNumeric(FwIn.Substring(i, 1)) Or FwIn.Substring(i, 1) = "." Then
                    Retvalue = Retvalue & FwIn.Substring(i, 1)

                Else
                    If Retvalue <> "" Then
                        Exit For
                    End If
                End If
            Next

            Return Retvalue
        Catch ex As Exception
        End Try

        Return FwIn
    End Function

    ''' <summary>
    ''' Rebuilds both MQTT topics from frmMain's topic box, so mvarMQTT_Topic_Publish and
    ''' mvarMQTT_Topic_Subscribe only reflect that text as of the last call.
    ''' </summary>
    Public Sub MontarCadenasMQTT()
        MontarCadenaMQTT_Publish()
        MontarCadenaMQTT_Subscribe()
    End Sub

    ''' <summary>
    ''' Appends CTE_MQTT_PUBLISH to the entered topic and turns each '//' into '/', so a topic typed
    ''' with a trailing slash does not double a slash at the join if the suffix starts with one. An
    ''' empty box gives an empty topic.
    ''' </summary>
    Public Sub MontarCadenaMQTT_Publish()
        Try
            If frmMain.txtMqttTopic.Text <> "" Then
                mvarMQTT_Topic_Publish = frmMain.txtMqttTopic.Text & CTE_MQTT_PUBLISH
                mvarMQTT_Topic_Publish = mvarMQTT_Topic_Publish.Replace("//", "/")
            Else
                mvarMQTT_Topic_Publish = ""
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as MontarCadenaMQTT_Publish, using CTE_MQTT_SUBSCRIBE.
    ''' </summary>
    Public Sub MontarCadenaMQTT_Subscribe()
        Try
            If frmMain.txtMqttTopic.Text <> "" Then
                mvarMQTT_Topic_Subscribe = frmMain.txtMqttTopic.Text & CTE_MQTT_SUBSCRIBE
                mvarMQTT_Topic_Subscribe = mvarMQTT_Topic_Subscribe.Replace("//", "/")
            Else
                mvarMQTT_Topic_Subscribe = ""
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True only when a form of that name is open and visible; a hidden form still listed in
    ''' OpenForms counts as closed.
    ''' </summary>
    Public Function EsFormularioAbierto(NombreIn As String) As Boolean
        Try
            For Each FormularioX As Form In My.Application.OpenForms
                If FormularioX.Name = NombreIn Then
                    If FormularioX.Visible Then Return True
                End If
            Next

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the path to save to, with ExtensionValida in place of whatever extension RutaIn has.
    ''' Up to ten further dotted parts are stripped from the name, so 'cfg.0.94.zbr' with '.xml'
    ''' gives 'cfg.xml' in the same folder. ExtensionValida is appended as given, so it must carry
    ''' its own dot. Returns an empty string when the user declines to overwrite, and RutaIn itself
    ''' after an error.
    ''' </summary>
    Public Function RevisarExtensiones_AlGuardar_Ficheros(RutaIn As String, ExtensionValida As String) As String
        Try

            Dim ExisteFicheroAntesDeSalvar As Boolean = False
            If File.Exists(RutaIn) Then ExisteFicheroAntesDeSalvar = True

            Dim FicheroSinExt = Path.GetDirectoryName(RutaIn) & "\" & Path.GetFileNameWithoutExtension(RutaIn)
            Dim BodyFileName As String = Path.GetFileName(FicheroSinExt)

            ' j counts the dotted parts stripped after the first extension; in the example above
            ' it ends at 2.
            Dim j As Integer = 0

            '' Si existe un punto intermedio en el nombre completo solo detecta la ultima extension "0.94.zbr"
            While j < 10 And InStr(BodyFileName, ".") > 0
                FicheroSinExt = Path.GetDirectoryName(FicheroSinExt) & "\" & Path.GetFileNameWithoutExtension(FicheroSinExt)
                BodyFileName = Path.GetFileName(FicheroSinExt)
                j += 1
            End While


            Dim FicheroRecomponedoRutaExtensionValida = FicheroSinExt & ExtensionValida

            ' The overwrite question is asked only when extra dotted parts were stripped, the
            ' chosen path did not exist beforehand and the rebuilt one does. A plain name that
            ' only has its extension replaced is never asked about.
            If j > 0 And Not ExisteFicheroAntesDeSalvar Then
                If File.Exists(FicheroRecomponedoRutaExtensionValida) Then
                    If MsgBox(BodyFileName & " " & mvarCadenaTraduccion(1034), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Smartcom") = MsgBoxResult.No Then
                        Return ""
                    End If
                End If
            End If

            Return FicheroRecomponedoRutaExtensionValida
        Catch ex As Exception
            MsgBoxOni("SFE: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return RutaIn
        End Try
    End Function

End Module
