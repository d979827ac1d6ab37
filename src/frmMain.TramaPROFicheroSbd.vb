' Builds the PRO configuration write frame from the values on the configuration and communication
' forms, reads SBD files and passes each frame found in them to a matching parser, and splits long
' memory-read frames into one frame per configuration block. Exportar_Trama_PRO fills a fixed
' 80-byte payload in a strict order, branching on mvarTipoBaliza where fields differ between ION
' and other types. Procesar_Fichero_SBD joins the bytes of every selected file, lets
' EncontrarTramas cut them into frames, and turns each parser's status into a line of a summary
' message. Each method reports an exception through MsgBoxOni with its own numbered SBD error text
' and ends without a result.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the complete frame from MontarTrama_EscrituraDispositivo_General, or Nothing if any
    ''' conversion fails or throws, so callers must check for Nothing before sending. The payload
    ''' layout is positional: every field goes to the next index, so inserting, removing or
    ''' reordering a line shifts every later field. Two-byte integers are stored high byte first,
    ''' using \ 256 and Mod 256. Floats and 32-bit values take four bytes from FloatToBytes or
    ''' Uint32ToBytes, in the order those helpers return them.
    ''' </summary>
    Private Function Exportar_Trama_PRO() As Byte()
        Try
            Dim lstRetorno As New List(Of Byte())
            Dim arrTemporal(3) As Byte
            Dim arrTramaOriginal As Byte()
            Dim iPos As Integer = -1
            ' Allocates 80 zeroed bytes (indices 0 to 79). Positions that are skipped with iPos +=
            ' n keep this zero.
            ReDim arrTramaOriginal(79)

            ' Each assignment narrows to Byte. With the implicit conversions this code relies on,
            ' a value above 255 or below 0 raises an overflow exception, and the Catch turns that
            ' into a Nothing result.
            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.cmbConfProPanelesSolares.SelectedIndex

            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.cmbConfProColor.SelectedIndex

            If mvarTipoBaliza = eTIPO_BALIZA_AIS.ION Then
                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.cmbConfProDivergencia.SelectedIndex

                ' Bytes 3 and 4 hold the label's number split high/low. For example, "1000" gives
                ' 1000 \ 256 = 3 and 1000 Mod 256 = 232.
                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.lblIoMaxima.Text \ 256
                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.lblIoMaxima.Text Mod 256

                ' Byte 5 for ION is 1 when the power bank connector box is checked and 0
                ' otherwise.
                iPos += 1 : arrTramaOriginal(iPos) = IIf(fConfiguracion.chkConfConectorPowerBank.Checked = True, 1, 0)
            Else

                Dim fDivergencia As Integer
                ' For non-ION types, byte 2 is the divergence scaled by ten and rounded to an
                ' integer. If CorreccionDecimal yields 2.5, the byte is 25.
                fDivergencia = CorreccionDecimal(fConfiguracion.cmbConfProDivergencia.Text) * 10
                iPos += 1 : arrTramaOriginal(iPos) = fDivergencia

                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.txtProMF20_lim_termico.Text \ 256
                iPos += 1 : arrTramaOriginal(iPos) = CDbl(fConfiguracion.txtProMF20_lim_termico.Text) Mod 256

                ' The value times 100 must stay within 0 to 255, so 2.55 is the largest value that
                ' fits. 2.56 gives 256 and fails the conversion.
                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudConfProFreg.Value * 100
            End If

            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProTimeoutEfemerides.Value

            ' Byte 7 depends on the type: the level for MF20, and the IrDA wake-up value for every
            ' other type.
            If mvarTipoBaliza = eTIPO_BALIZA_AIS.MF20 Then
                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudConfNivel.Value
            Else
                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProIrdaWakeUpMando.Value
            End If

            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProMinutosSleepGps.Value

            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProMinutosWakeUpGps.Value

            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProMinSatelitesSincroGps.Value

            ' The quality is scaled by ten into one byte, so 1.5 is sent as 15.
            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProCalidadMinGps.Value * 10

            ' Bytes 12 and 13 hold the maximum displacement in metres, high byte first. Bytes 14
            ' and 15 hold the auto-sleep time in the same way.
            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProMaxDesplazamientoMetros.Value \ 256
            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProMaxDesplazamientoMetros.Value Mod 256

            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProTiempoAutoSleep.Value \ 256
            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProTiempoAutoSleep.Value Mod 256


            ' Bytes 16 to 19 and 20 to 23 hold the battery OFF and ON alarm thresholds as
            ' four-byte floats. A Nothing from FloatToBytes aborts the whole frame.
            arrTemporal = FloatToBytes(fConfiguracion.nudProAlarmaBateriaOFF.Value)
            If (Not IsNothing(arrTemporal)) Then
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
            Else
                Return Nothing
            End If

            arrTemporal = FloatToBytes(fConfiguracion.nudProAlarmaBateriaON.Value)
            If (Not IsNothing(arrTemporal)) Then
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
            Else
                Return Nothing
            End If

            ' The serial text becomes ASCII bytes. ReDim Preserve then forces exactly eight bytes
            ' (24 to 31): "AB12" gives four characters plus four zero bytes, and a ten-character
            ' text loses its last two.
            Dim strTemporal = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtProNsBaliza.Text)
            ReDim Preserve strTemporal(7)
            If (Not IsNothing(strTemporal)) Then
                For i As Integer = 0 To 7
                    iPos += 1 : arrTramaOriginal(iPos) = strTemporal(i)
                Next
            Else
                Return Nothing
            End If


            ' Bytes 32 and 33 hold the solar panel alarm value, high byte first, for ION. For
            ' other types they hold the BT and GPS enable flags as 0 or 1.
            If mvarTipoBaliza = eTIPO_BALIZA_AIS.ION Then
                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProAlPanelSolar.Value \ 256
                iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.nudProAlPanelSolar.Value Mod 256
            Else
                iPos += 1 : arrTramaOriginal(iPos) = IIf(fConfiguracion.chkMF20_ActivadoBT.Checked = True, 1, 0)
                iPos += 1 : arrTramaOriginal(iPos) = IIf(fConfiguracion.chkMF20_ActivadoGPS.Checked = True, 1, 0)
            End If

            ' Bytes 34 to 37 hold the solar panel activation float for ION. Other types put the
            ' maximum current label here as a 32-bit value, so that label is also sent as two
            ' bytes at positions 3 and 4.
            If mvarTipoBaliza = eTIPO_BALIZA_AIS.ION Then
                arrTemporal = FloatToBytes(fConfiguracion.nudProPanelSolarActivado.Value)
                If (Not IsNothing(arrTemporal)) Then
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
                Else
                    Return Nothing
                End If
            Else
                arrTemporal = Uint32ToBytes(fConfiguracion.lblIoMaxima.Text)
                If (Not IsNothing(arrTemporal)) Then
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
                Else
                    Return Nothing
                End If
            End If

            ' Bytes 38 to 41 hold the solar panel deactivation float for all types.
            arrTemporal = FloatToBytes(fConfiguracion.nudProPanelSolarDesactivado.Value)
            If (Not IsNothing(arrTemporal)) Then
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
            Else
                Return Nothing
            End If

            ' The battery value on the communication form is scaled by ten into byte 42 (12.5
            ' becomes 125). Byte 43 holds the impact sensor flag.
            Dim iBateriaAIS As Integer = fComunicacion.nudProBateriaAIS.Value * 10
            Dim iSensorImpacto As Integer = IIf(fComunicacion.chkComSensores_Impacto.Checked = True, 1, 0)
            iPos += 1 : arrTramaOriginal(iPos) = iBateriaAIS
            iPos += 1 : arrTramaOriginal(iPos) = iSensorImpacto

            ' Both branches end at index 47. ION writes one byte and skips three zero bytes, and
            ' MF20 writes three bytes and skips one, so the fields that follow line up at the same
            ' offsets for both types.
            If mvarTipoBaliza = eTIPO_BALIZA_AIS.ION Then
                Dim val_rotar_pantalla As Integer = IIf(fConfiguracion.chkRotarDisplay.Checked = True, 1, 0)
                iPos += 1 : arrTramaOriginal(iPos) = val_rotar_pantalla
                'relleno pwm
                iPos += 3
            ElseIf mvarTipoBaliza = eTIPO_BALIZA_AIS.MF20 Then
                ' The LED control byte is 0 only when the text is exactly "In". Any other text
                ' gives 1.
                Dim val_control_led As Integer = IIf(fConfiguracion.txtProMF20ControlLED.Text = "In", 0, 1)
                ' The text is converted to a number, so non-numeric text throws and the method
                ' returns Nothing.
                Dim val_num_pwms As Integer = fConfiguracion.txtProMF20_num_pwms.Text
                Dim val_versionFotodiodo As Integer = fConfiguracion.cmbVersionFotodiodo.SelectedIndex
                iPos += 1 : arrTramaOriginal(iPos) = val_control_led
                iPos += 1 : arrTramaOriginal(iPos) = val_num_pwms
                iPos += 1 : arrTramaOriginal(iPos) = val_versionFotodiodo

                iPos += 1
            End If

            ' For MF20 these writes change the visible form controls as a side effect. The
            ' orientation, Vmpp and aging fields read further down then carry fixed values (1, 0
            ' and the corrected 0.8) instead of what the user entered.
            If mvarTipoBaliza = eTIPO_BALIZA_AIS.MF20 Then
                fConfiguracion.lblProPotenciaSolar.Text = 0
                fConfiguracion.lblProOrientacion.Text = 1
                fConfiguracion.lblProVmpp.Text = 0
                fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(0.8)
            End If

            ' Bytes 48 to 51 hold the solar power float for ION, or the minimum current label as a
            ' 32-bit value for MF20.
            If (mvarTipoBaliza = eTIPO_BALIZA_AIS.ION) Then
                arrTemporal = FloatToBytes(fConfiguracion.lblProPotenciaSolar.Text)
                If (Not IsNothing(arrTemporal)) Then
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
                Else
                    Return Nothing
                End If

            ElseIf mvarTipoBaliza = eTIPO_BALIZA_AIS.MF20 Then
                arrTemporal = Uint32ToBytes(fConfiguracion.lblIoMinima.Text)
                If (Not IsNothing(arrTemporal)) Then
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
                Else
                    Return Nothing
                End If
            End If

            ' Bytes 52 to 55 hold the orientation float, and bytes 56 to 59 hold the Vmpp float.
            arrTemporal = FloatToBytes(fConfiguracion.lblProOrientacion.Text)
            If (Not IsNothing(arrTemporal)) Then
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
            Else
                Return Nothing
            End If


            arrTemporal = FloatToBytes(fConfiguracion.lblProVmpp.Text)
            If (Not IsNothing(arrTemporal)) Then
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
            Else
                Return Nothing
            End If

            ' Bytes 60 to 63 hold the beacon voltage only when its label text is numeric.
            ' Otherwise the four bytes are skipped and stay zero, so the frame is still built.
            If (IsNumeric(fConfiguracion.lblProTensionBaliza.Text)) Then
                arrTemporal = FloatToBytes(fConfiguracion.lblProTensionBaliza.Text)
                If (Not IsNothing(arrTemporal)) Then
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
                Else
                    Return Nothing
                End If
            Else
                iPos += 4
            End If

            ' Bytes 64 to 67 hold the LED power float, and bytes 68 to 71 hold the aging factor
            ' float.
            arrTemporal = FloatToBytes(fConfiguracion.lblProPotenciaLed.Text)
            If (Not IsNothing(arrTemporal)) Then
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
            Else
                Return Nothing
            End If

            arrTemporal = FloatToBytes(fConfiguracion.nudProFenvejecimiento.Text)
            If (Not IsNothing(arrTemporal)) Then
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
            Else
                Return Nothing
            End If

            ' Byte 72 is the selected index of the hardware LED combo box.
            iPos += 1 : arrTramaOriginal(iPos) = fConfiguracion.cmbConfProHwLed.SelectedIndex


            ' Bytes 73 and 74 hold the PWM frequency times 100, high byte first. A value of 20
            ' gives 2000, which is stored as 7 and 208.
            iPos += 1 : arrTramaOriginal(iPos) = (fConfiguracion.nudConfProFpwm.Value * 100) \ 256
            iPos += 1 : arrTramaOriginal(iPos) = (fConfiguracion.nudConfProFpwm.Value * 100) Mod 256

            ' Byte 75 is always written as zero.
            iPos += 1 : arrTramaOriginal(iPos) = 0

            ' Bytes 76 to 79 stay zero for ION and hold the nominal power float for MF20. This
            ' makes 79 the last index written.
            If (mvarTipoBaliza = eTIPO_BALIZA_AIS.ION) Then
                iPos += 4
            ElseIf mvarTipoBaliza = eTIPO_BALIZA_AIS.MF20 Then
                arrTemporal = FloatToBytes(fConfiguracion.nudProPotenciaNominal.Text)
                If (Not IsNothing(arrTemporal)) Then
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(0)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(1)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(2)
                    iPos += 1 : arrTramaOriginal(iPos) = arrTemporal(3)
                Else
                    Return Nothing
                End If
            End If
            ' Receives the payload together with the last written index and 20. For ION and MF20
            ' that index is 79.
            Revision_Size_Trama(arrTramaOriginal, iPos, 20)


            ' Wraps the 80-byte payload for the configuracion_pro protocol. The wrapped frame is
            ' the method's result.
            Return MontarTrama_EscrituraDispositivo_General(OrigenTrama.AInterfaz, 0, arrTramaOriginal, Protocolo.configuracion_pro)

        Catch ex As Exception
            MsgBoxOni("SBD Error 11: " & ex.Message, vbExclamation, vbOKCancel, "", Nothing)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' RutaFichero can hold several paths separated by ";". Their contents are processed as one
    ''' byte stream, in the order given.
    ''' </summary>
    Private Sub Procesar_Fichero_SBD(RutaFichero As String)
        Try



            ' Holds report labels indexed by the numeric status a parser returns, so a status must
            ' be between 0 and 17. A larger number makes the indexing throw, and the Catch ends
            ' the whole run with error 12.
            Dim Reporte_SBD(17) As String
            Reporte_SBD(0) = mvarCadenaTraduccion(0)
            Reporte_SBD(1) = mvarCadenaTraduccion(144)
            Reporte_SBD(2) = mvarCadenaTraduccion(148)
            Reporte_SBD(3) = mvarCadenaTraduccion(149)
            Reporte_SBD(4) = UCase(mvarCadenaTraduccion(339))
            Reporte_SBD(5) = mvarCadenaTraduccion(198)
            Reporte_SBD(6) = "PRO"
            Reporte_SBD(7) = "IRIDIUM"
            Reporte_SBD(8) = "Nº Instalación"
            Reporte_SBD(9) = "ns Dest"
            Reporte_SBD(10) = "Part Number"
            Reporte_SBD(11) = "HW MF20"
            Reporte_SBD(12) = "PROTOCOLO CFG V6"
            Reporte_SBD(13) = "CÁLCULO SOLAR"
            Reporte_SBD(14) = "SECTORES BÁSICA"
            Reporte_SBD(15) = "SECTORES PRO"
            Reporte_SBD(16) = "COMUNICACIÓN 2"
            Reporte_SBD(17) = "Compatiblidad"

            Dim FileName As String = ""
            Dim SplitFiles() As String = Split(RutaFichero, ";")

            ' The first file is read on its own and every further file is appended to it. This way
            ' a frame split across two consecutive files can still be found by EncontrarTramas.
            Dim arrFileLeidos() As Byte = My.Computer.FileSystem.ReadAllBytes(SplitFiles(0))

            'Lectura de todos los ficheros seleccionados en el explorador de archivos:
            For i As Integer = 1 To SplitFiles.Length - 1
                arrFileLeidos = arrFileLeidos.Concat(My.Computer.FileSystem.ReadAllBytes(SplitFiles(i))).ToArray
            Next

            Dim lstFichero As New List(Of Byte())
            Dim arrOrigen As Byte()

            lstFichero = EncontrarTramas(arrFileLeidos)

            ' The status is kept as text because parsers may return either a numeric index or an
            ' error message. It is cleared for each frame.
            Dim Estado_Procesar_Trama As String = 0

            For i As Integer = 0 To lstFichero.Count - 1
                arrOrigen = lstFichero(i)
                ' A frame whose header matches none of the branches below leaves the status empty
                ' and adds no line to the summary.
                Estado_Procesar_Trama = ""
                ' The first two branches compare only bytes 1 to 3, while the third also checks
                ' byte 0. A frame shorter than four bytes raises an exception, which ends the loop
                ' through the Catch.
                If arrOrigen(1) = &H33 And arrOrigen(2) = &H36 And arrOrigen(3) = &H30 Then
                    Estado_Procesar_Trama = Procesar_Trama_RecibidaSBD(arrOrigen)
                ElseIf arrOrigen(1) = &H4D And arrOrigen(2) = &H46 And arrOrigen(3) = &H32 Then
                    Estado_Procesar_Trama = Procesar_Trama_RecibidaSBD_MF20(arrOrigen)
                    ' -------PROCESADO DEL ¿QUE HW? -----'
                ElseIf (arrOrigen(0) = &H23 And arrOrigen(1) = &H57 And arrOrigen(2) = &H48 And arrOrigen(3) = &H4F) Then
                    EnviarTrama_WHO(arrOrigen)

                    ' The frame is decoded as ASCII, its null characters are removed, and it is
                    ' split on commas. The third field becomes the hardware version: "a,b,c" shows
                    ' "c". With fewer than three fields the hardware label is left unchanged.
                    Dim Resp_Trama As String() = Split(System.Text.Encoding.ASCII.GetString(arrOrigen).Replace(vbNullChar, ""), ",")
                    Dim Version_Hardware As String = ""
                    If Resp_Trama.Length > 2 Then
                        Version_Hardware = Resp_Trama(2)
                        fInformacion.lblInfoVersionHardware.Text = Version_Hardware
                    End If
                    fInformacion.lblInfoVersionFirmware.Text = mvarFirmwareBaliza

                    ' Status 17 selects the last report label for this frame type. It is stored as
                    ' the text "17".
                    Estado_Procesar_Trama = 17
                    ' ------------------------------'
                End If

                ' A numeric status selects a report label. Any other non-empty text is shown as
                ' returned, as error text.
                If (IsNumeric(Estado_Procesar_Trama) AndAlso Estado_Procesar_Trama >= 0) Then
                    ' Status 13 prints two labels on one line, its own and label 12, separated by
                    ' " / ".
                    If (Estado_Procesar_Trama = 13) Then
                        FileName &= "   - " & Reporte_SBD(Estado_Procesar_Trama) & " / " & Reporte_SBD(Estado_Procesar_Trama - 1) & ": OK" & vbCrLf
                    Else
                        FileName &= "   - " & Reporte_SBD(Estado_Procesar_Trama) & ": OK" & vbCrLf
                    End If
                ElseIf Estado_Procesar_Trama <> "" Then
                    FileName &= "   - " & Estado_Procesar_Trama & vbCrLf
                End If

            Next
            ' If nothing was appended, either because no frames were found or none were
            ' recognized, the translated message 677 is shown instead of an empty summary.
            If (FileName.Replace(vbCrLf, "") = "") Then
                MsgBoxOni((mvarCadenaTraduccion(677)), vbExclamation, vbOKCancel, "", Nothing)
            Else
                MsgBoxOni("Resultado del procesado del fichero SBD: " & vbCrLf & FileName, vbInformation, vbOKCancel, "", Nothing)
            End If
        Catch ex As Exception
            MsgBoxOni("SBD Error 12: " & ex.Message, vbExclamation, vbOKCancel, "", Nothing)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new list and leaves lstIn unchanged. A frame with more than 90 payload bytes is
    ''' replaced by smaller frames, one for each configuration block its data fully covers. Shorter
    ''' frames are copied through as they are. Returns Nothing after an exception.
    ''' </summary>
    Private Function SepararEnTramas_SiLlegaTodaLaMemoria_MF20(ByRef lstIn As List(Of Byte())) As List(Of Byte())
        Try
            Dim lstOutput As New List(Of Byte())
            Dim arrOrigen As Byte() = Nothing
            Dim arrObjetivo As Byte() = Nothing
            Dim arrTemporal As Byte() = Nothing
            Dim iDireccionComando As Integer = 0

            Dim arrAddressCfg() As Integer = {}
            Dim arrLengthCfg() As Integer = {}

            For i As Integer = 0 To lstIn.Count - 1

                ' For example, a 104-byte frame has 91 payload bytes and is split. A 103-byte
                ' frame has exactly 90 and passes through.
                If ((lstIn(i).Length - 13) > 90) Then 'Condicion para obtener trama de lectura de config.   -13 para quitar los datos de envio (null, test, no_test, estado, CRC)"  
                    arrOrigen = lstIn(i)
                    ' Bytes 7 to 9 form a 24-bit start address, high byte first. For example, 0,
                    ' 0, 151 gives 151.
                    iDireccionComando = arrOrigen(7) * 65536 + arrOrigen(8) * 256 + arrOrigen(9)
                    Dim iCantidadDatos As Integer = arrOrigen.Length - 13
                    ' Each output frame starts with an 11-byte template: header bytes 0 to 3,
                    ' zeros, and byte 10 copied from the source. Byte 4 (length) and byte 9 (block
                    ' address) are filled in for each block.
                    arrObjetivo = {arrOrigen(0), arrOrigen(1), arrOrigen(2), arrOrigen(3), 0, 0, 0, 0, 0, 0, arrOrigen(10)}
                    ' The payload is the source from byte 11 up to, but not including, its last
                    ' two bytes.
                    ReDim arrTemporal(arrOrigen.Length - 13 - 1)
                    Array.Copy(arrOrigen, 11, arrTemporal, 0, arrOrigen.Length - 13)

                    ' Recuperamos los punteros que contienen las direcciones de configuración de la información de las consultas

                    If ((arrOrigen(0) = &H23) And (arrOrigen(1) = &H33) And (arrOrigen(2) = &H36) And (arrOrigen(3) = &H30)) Then

                        ' The two tables pair up by index: entry k is the block's absolute address
                        ' and its byte count. Entries 0 to 2 are cut from a read starting at
                        ' address 0, and entries 3 to 6 from a read starting at 151.
                        arrAddressCfg = {0, 81, 101, 151, 179, 198, 230}
                        arrLengthCfg = {76, 12, 29, 19, 11, 23, 15}

                    ElseIf ((arrOrigen(0) = &H23) And (arrOrigen(1) = &H4D) And (arrOrigen(2) = &H46) And (arrOrigen(3) = &H32)) Then
                        arrAddressCfg = {0, 81, 101, 151, 174, 198, 230}
                        arrLengthCfg = {80, 20, 14, 20, 24, 30, 15}
                    End If


                    ' Only start addresses 0 and 151 are split. A long frame with any other start
                    ' address adds nothing to the output.
                    Select Case iDireccionComando
                        Case 0

                            ' Comprobamos que el "pedaco" de cambig que hay que cambiar está en los datos recibidos.
                            If (arrTemporal.Length >= arrAddressCfg(0) + arrLengthCfg(0)) Then '0 + 76 -> Direccion 0 
                                Dim arrTempcfg0(arrLengthCfg(0) - 1) As Byte
                                '              origen      ,desplz, destino   , 0, # a copiar
                                Array.Copy(arrTemporal, arrAddressCfg(0), arrTempcfg0, 0, arrLengthCfg(0))
                                ' Builds the output frame as template, then block data, then two
                                ' zero bytes. For block 0 of the first table this is 11 + 76 + 2 =
                                ' 89 bytes, so byte 4 becomes 89.
                                arrTempcfg0 = arrObjetivo.Concat(arrTempcfg0).Concat(New Byte() {0, 0}).ToArray
                                arrTempcfg0(4) = arrTempcfg0.Length
                                arrTempcfg0(9) = arrAddressCfg(0)

                                ' Runs last, after bytes 4 and 9 are final. Changing the frame
                                ' afterwards would leave it out of step with what CalcularCRC16
                                ' computed.
                                CalcularCRC16(arrTempcfg0, arrTempcfg0.Length - 3, True)
                                lstOutput.Add(arrTempcfg0)
                            End If


                            'Configuracion 2
                            If (arrTemporal.Length >= arrAddressCfg(1) + arrLengthCfg(1)) Then
                                Dim arrTempcfg1(arrLengthCfg(1) - 1) As Byte
                                Array.Copy(arrTemporal, arrAddressCfg(1), arrTempcfg1, 0, arrLengthCfg(1))
                                arrTempcfg1 = arrObjetivo.Concat(arrTempcfg1).Concat(New Byte() {0, 0}).ToArray
                                arrTempcfg1(4) = arrTempcfg1.Length
                                arrTempcfg1(9) = arrAddressCfg(1)

                                CalcularCRC16(arrTempcfg1, arrTempcfg1.Length - 3, True)
                                lstOutput.Add(arrTempcfg1)
                            End If


                            'Configuracion 3

                            If (arrTemporal.Length >= arrAddressCfg(2) + arrLengthCfg(2)) Then
                                Dim arrTempcfg2(arrLengthCfg(2) - 1) As Byte
                                Array.Copy(arrTemporal, arrAddressCfg(2), arrTempcfg2, 0, arrLengthCfg(2))
                                arrTempcfg2 = arrObjetivo.Concat(arrTempcfg2).Concat(New Byte() {0, 0}).ToArray
                                arrTempcfg2(4) = arrTempcfg2.Length
                                arrTempcfg2(9) = arrAddressCfg(2)
                                CalcularCRC16(arrTempcfg2, arrTempcfg2.Length - 3, True)
                                lstOutput.Add(arrTempcfg2)
                            End If


                        Case 151

                            'configuracion5
                            If (arrTemporal.Length >= arrAddressCfg(3) - 151 + arrLengthCfg(3)) Then
                                Dim arrTempcfg0(arrLengthCfg(3) - 1) As Byte
                                '              origen      ,desplz, destino   , 0, # a copiar
                                Array.Copy(arrTemporal, arrAddressCfg(3) - 151, arrTempcfg0, 0, arrLengthCfg(3))
                                arrTempcfg0 = arrObjetivo.Concat(arrTempcfg0).Concat(New Byte() {0, 0}).ToArray
                                arrTempcfg0(4) = arrTempcfg0.Length
                                ' Only byte 9 carries the block address, and bytes 7 and 8 stay
                                ' zero. This works because every address in the tables is at most
                                ' 230.
                                arrTempcfg0(9) = arrAddressCfg(3)

                                CalcularCRC16(arrTempcfg0, arrTempcfg0.Length - 3, True)
                                lstOutput.Add(arrTempcfg0)
                            End If


                            'configuracion6
                            If (arrTemporal.Length >= arrAddressCfg(4) - 151 + arrLengthCfg(4)) Then 'Accedo al indice 4 del arrAddressCFG y 4 del arrLengthCFG para la configuracion 6
                                Dim arrTempcfg1(arrLengthCfg(4) - 1) As Byte
                                Array.Copy(arrTemporal, arrAddressCfg(4) - 151, arrTempcfg1, 0, arrLengthCfg(4))
                                arrTempcfg1 = arrObjetivo.Concat(arrTempcfg1).Concat(New Byte() {0, 0}).ToArray
                                arrTempcfg1(4) = arrTempcfg1.Length
                                arrTempcfg1(9) = arrAddressCfg(4)

                                CalcularCRC16(arrTempcfg1, arrTempcfg1.Length - 3, True)
                                lstOutput.Add(arrTempcfg1)
                            End If

                            'configuracion 7
                            If (arrTemporal.Length >= arrAddressCfg(5) - 151 + arrLengthCfg(5)) Then 'si , según el estado hay bytes suficientes para montar la nueva trama de lectura.
                                Dim arrTempcfg2(arrLengthCfg(5) - 1) As Byte
                                Array.Copy(arrTemporal, arrAddressCfg(5) - 151, arrTempcfg2, 0, arrLengthCfg(5))
                                arrTempcfg2 = arrObjetivo.Concat(arrTempcfg2).Concat(New Byte() {0, 0}).ToArray
                                arrTempcfg2(4) = arrTempcfg2.Length
                                arrTempcfg2(9) = arrAddressCfg(5)

                                CalcularCRC16(arrTempcfg2, arrTempcfg2.Length - 3, True)
                                lstOutput.Add(arrTempcfg2)
                            End If

                            'configuracion 8
                            If (arrTemporal.Length >= arrAddressCfg(6) - 151 + arrLengthCfg(6)) Then 'si , según el estado hay bytes suficientes para montar la nueva trama de lectura.
                                Dim arrTempcfg2(arrLengthCfg(6) - 1) As Byte
                                Array.Copy(arrTemporal, arrAddressCfg(6) - 151, arrTempcfg2, 0, arrLengthCfg(6))
                                arrTempcfg2 = arrObjetivo.Concat(arrTempcfg2).Concat(New Byte() {0, 0}).ToArray
                                arrTempcfg2(4) = arrTempcfg2.Length
                                arrTempcfg2(9) = arrAddressCfg(6)

                                CalcularCRC16(arrTempcfg2, arrTempcfg2.Length - 3, True)
                                lstOutput.Add(arrTempcfg2)
                            End If

                    End Select

                Else
                    ' Frames too short to be a full memory read are kept unchanged and in their
                    ' original order.
                    lstOutput.Add(lstIn(i))
                End If

            Next
            SepararEnTramas_SiLlegaTodaLaMemoria_MF20 = lstOutput
            Exit Function
        Catch ex As Exception
            MsgBoxOni("SBD Error 15: " & ex.Message, vbExclamation, vbOKCancel, "", Nothing)
            Return Nothing
        End Try

    End Function

End Class
