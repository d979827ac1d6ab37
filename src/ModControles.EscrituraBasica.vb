' Reads the current state of many option forms (fFotocelula, fComunicacion, fGPS, fRitmos,
' fInformacion, and the form matching the selected telecontrol port) and turns it into
' fixed-layout byte payloads. Each payload is filled through a running index that starts at -1 and
' is incremented before every write. Bytes that are skipped stay zero, and the final index is the
' payload length minus one. That index goes to Revision_Size_Trama, and the payload is then
' wrapped by MontarTrama_EscrituraDispositivo_General with a write subcommand and a target address
' constant and appended to one list. mvarModoUsuario, mvarTipoBaliza, mvarFirmwareBaliza and the
' port index decide which payloads exist and where fields sit inside them. Multi-byte integers are
' written high byte first, and text is ASCII, zero-padded or cut to a fixed width.
Partial Module ModControles

    ''' <summary>
    ''' Returns the frames in the exact order they are appended below; each frame passes through
    ''' ArrayCopy before it is added. The number of frames depends on mvarModoUsuario,
    ''' mvarTipoBaliza, mvarFirmwareBaliza and the telecontrol port index. The result is Nothing,
    ''' never a partial list, whenever a conversion helper yields Nothing or any statement throws.
    ''' Callers therefore have to test for Nothing before using any entry.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_BASICA() As List(Of Byte())


        ' All work runs inside this one Try. Any of these throws and ends in the Catch at the
        ' bottom, discarding every frame already built: a non-numeric text given to CLng, CDbl,
        ' CInt or CType; a control value outside 0..255 stored in a Byte; a name missing in
        ' Controls.Find(...)(0); or a combo text too short for Substring.
        Try
            ' Collects the framed messages. Where a helper returns Nothing, the code sets this to
            ' Nothing and then uses Exit Try. That jump skips the Return inside the Try, so the
            ' function runs off its end and yields its default value, Nothing, rather than this
            ' variable.
            Dim bytLista As New List(Of Byte())
            ' Reused both for raw payloads and for the framed result of
            ' MontarTrama_EscrituraDispositivo_General. For that reason every section allocates it
            ' again before writing fields, and never relies on what the previous section left in
            ' it.
            Dim bytSubConjunto() As Byte
            ' Holds the raw payloads of the telecontrol-port sections, so that each payload stays
            ' apart from bytSubConjunto, which receives the framed result of the same step.
            Dim bytSubConjunto2() As Byte
            ' bytAuxiliar receives the four-byte outputs of Uint32ToBytes and FloatToBytes.
            ' bytAuxiliarString receives ASCII text that is resized with ReDim Preserve before
            ' copying. That resize zero-pads short text and drops anything past each field's
            ' width, so every text field has a constant size.
            Dim bytAuxiliar() As Byte, bytAuxiliarString() As Byte
            ' Index of the last byte written. Each section resets it to -1 and increments it
            ' before every write. Fields are skipped by adding to it without writing, which leaves
            ' zeros in the payload. After a complete section it equals the payload length minus
            ' one.
            Dim indiceTrama As Integer

            ' In TELSAREX user mode only, a first frame to address EPD_IR carries two values from
            ' fComunicacion: the nudProBateriaAIS value scaled by ten, and the impact checkbox as
            ' 1 or 0.
            If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                ' The Decimal value times ten is stored in an Integer by rounding. So 12.5 gives
                ' 125, and 3.65 gives 36, because 36.5 rounds to the even neighbour.
                Dim bat As Integer = fComunicacion.nudProBateriaAIS.Value * 10
                Dim impacto As Integer = IIf(fComunicacion.chkComSensores_Impacto.Checked, 1, 0)
                ' The payload here is an Integer array literal, not a Byte array. It goes to the
                ' same framing helper with subcommand CONF_GSM_GENERAL.
                Dim bytTramaBateriaImpacto() As Byte = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, {bat, impacto}, EPD_IR)
                bytLista.Add(ArrayCopy(bytTramaBateriaImpacto))
            End If

            bytAuxiliar = New Byte(4 - 1) {}
            bytSubConjunto = New Byte(79 - 1) {}

            indiceTrama = -1

            ' This is the same test that forces the position combo further down: an NS device with
            ' cmbConfProColor at index 4 or 5. Only in that case are frames from
            ' MontarTramaEscrituraDispositivo_SECTORES_BASICA added, and nothing is added if that
            ' call returns Nothing.
            If (mvarTipoBaliza = TIPO_BALIZA.TIPO_NS AndAlso (fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5)) Then
                bytSubConjunto = MontarTramaEscrituraDispositivo_SECTORES_BASICA()
                If Not IsNothing(bytSubConjunto) Then
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                End If
            End If
            ' The seven-byte frame is built only for NS with firmware 8 or above, or for LH with
            ' firmware 1000 or above. IsNumeric combined with AndAlso keeps CDbl from running on a
            ' non-numeric firmware string. For example, "7.9" on NS, or any text firmware, skips
            ' the whole block.
            If (mvarTipoBaliza = TIPO_BALIZA.TIPO_NS AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) >= 8) Or (mvarTipoBaliza = TIPO_BALIZA.TIPO_LH AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) >= 1000) Then
                'SECUENCIA=20943 LONGITUD=7
                bytSubConjunto = New Byte(7 - 1) {}
                indiceTrama = 0
                ' Byte 0 is the cmbComPotenciaBluetooth index. Bytes 1..6 are the first six ASCII
                ' characters of txtComBluetoothPass.
                bytSubConjunto(indiceTrama) = fComunicacion.cmbComPotenciaBluetooth.SelectedIndex
                ' ASCII encoding turns every non-ASCII character into '?'. Resizing to nine
                ' elements zero-pads a short text, so "1234" yields 0x31 0x32 0x33 0x34 0 0 in
                ' bytes 1..6. Text longer than six characters is cut at six.
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtComBluetoothPass.Text)
                ReDim Preserve bytAuxiliarString(8)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 5
                        indiceTrama += 1
                        bytSubConjunto(indiceTrama) = bytAuxiliarString(i)
                    Next
                Else
                    bytLista = Nothing
                    Exit Try
                End If
                ' The index here is 6, one below the seven-byte length, and 156 is the tag given
                ' to Revision_Size_Trama for this block.
                Revision_Size_Trama(bytSubConjunto, indiceTrama, 156)
                ' The enclosing condition admits only NS or LH, so exactly one address is chosen:
                ' EPD_ANT_MESSAGE for NS, EPD_ANT_MODO for LH.
                If mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto, EPD_ANT_MESSAGE)
                ElseIf mvarTipoBaliza = TIPO_BALIZA.TIPO_LH Then
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto, EPD_ANT_MODO)
                End If
                bytLista.Add(ArrayCopy(bytSubConjunto))
            End If

            ' Start of the 79-byte block sent to EPD_ANT_CONFPANTALLA. Fields sit at fixed
            ' positions: 0 is cmbFotoModoFuncionamiento, 1..2 depend on the type, 3..11 are the
            ' fFotocelula timing and hibernation fields, and 12..19 are the optional day-minute
            ' and lux values. 20..33 hold communication settings, 34..69 stay zero, and 70..78
            ' hold the fGPS settings.
            bytSubConjunto = New Byte(79 - 1) {}
            indiceTrama = -1

            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex

            ' LH writes nudFotoUmbralNoche and nudFotoUmbralDia directly into bytes 1 and 2. NS
            ' writes chkMF20_Standby into byte 1 and leaves byte 2 zero; NS sends those two
            ' thresholds at bytes 16..19 through vLuxToDato instead. Both branches advance the
            ' index by two, while any other mvarTipoBaliza advances it by none, so every later
            ' field lands two bytes earlier.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_LH Then
                indiceTrama += 1
                ' A NumericUpDown value outside 0..255 cannot be held in a Byte and raises an
                ' exception that lands in the Catch. The same applies to every direct
                ' Value-to-byte assignment in this function.
                bytSubConjunto(indiceTrama) = fFotocelula.nudFotoUmbralNoche.Value
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fFotocelula.nudFotoUmbralDia.Value
            ElseIf mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = IIf(fFotocelula.chkMF20_Standby.Checked, 1, 0)
                indiceTrama += 1
            End If

            indiceTrama += 1
            ' Byte 3 is nudFotoRetardoFotocelula and byte 4 is the hibernation checkbox as 1 or 0.
            bytSubConjunto(indiceTrama) = fFotocelula.nudFotoRetardoFotocelula.Value
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = IIf(fFotocelula.chkFotoHibernacion.Checked, 1, 0)
            indiceTrama += 1
            ' Bytes 5..8 are the month and day of dtpFotoHibernacion_FechaIni, followed by the
            ' month and day of dtpFotoHibernacion_FechaFin. The year of either date is not sent.
            bytSubConjunto(indiceTrama) = fFotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Month
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fFotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Day
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fFotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Month
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fFotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Day
            indiceTrama += 1
            ' Byte 9 depends on the type. LH sends chkFotoRelojAstronomico as 1 or 0. NS sends the
            ' cmbFotoMf20RelojAstronomico index, and index 2 also enables the Orto and Ocaso
            ' fields just below.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_LH Then
                bytSubConjunto(indiceTrama) = IIf(fFotocelula.chkFotoRelojAstronomico.Checked, 1, 0)
            ElseIf mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then
                bytSubConjunto(indiceTrama) = fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex
            End If
            indiceTrama += 1
            ' Bytes 10 and 11 are nudFotoOffsetSeguridad and nudFotoAtenuacion.
            bytSubConjunto(indiceTrama) = fFotocelula.nudFotoOffsetSeguridad.Value
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fFotocelula.nudFotoAtenuacion.Value
            ' Bytes 12..15 carry dtpFotoMf20_Orto and dtpFotoMf20_Ocaso as hour*60+minute, high
            ' byte first. For example, 07:30 gives 450, written as 1 and 194 (1*256+194). For LH,
            ' or for NS with any other clock index, the four bytes stay zero.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_NS And fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 2 Then
                'Orto y Ocaso. Minutos del dia
                Dim aux As Integer
                aux = 0
                aux = fFotocelula.dtpFotoMf20_Orto.Value.Value.Hour * 60 + fFotocelula.dtpFotoMf20_Orto.Value.Value.Minute
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = aux \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = aux Mod 256

                aux = fFotocelula.dtpFotoMf20_Ocaso.Value.Value.Hour * 60 + fFotocelula.dtpFotoMf20_Ocaso.Value.Value.Minute
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = aux \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = aux Mod 256
            Else
                indiceTrama += 4
            End If

            ' NS only. Bytes 16..17 and 18..19 hold vLuxToDato of the night and day thresholds,
            ' each split high byte first with \ 256 and Mod 256. Other types skip the four bytes,
            ' which stay zero.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then
                Dim aux As Integer
                'ULTIMO DATO ES TEND, debe ser menor que 65535
                aux = vLuxToDato(fFotocelula.nudFotoUmbralNoche.Value)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = aux \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = aux Mod 256
                aux = vLuxToDato(fFotocelula.nudFotoUmbralDia.Value)
                'ULTIMO DATO ES TEND, debe ser menor que 65535
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = aux \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = aux Mod 256
            Else
                indiceTrama += 4
            End If

            indiceTrama += 1
            ' Byte 20 is chkComBluetoothActivo as 1 or 0.
            bytSubConjunto(indiceTrama) = IIf(fComunicacion.chkComBluetoothActivo.Checked, 1, 0)
            ' Bytes 21..22 reuse txtComBluetoothPass as a number this time, while the earlier
            ' frame sent it as ASCII. A numeric text below 65535 is split high byte first, so
            ' "1234" gives 4 and 210. An empty or non-numeric text writes 255 and 255. AndAlso
            ' keeps the numeric comparison from running on text that is not numeric.
            If IsNumeric(fComunicacion.txtComBluetoothPass.Text) AndAlso fComunicacion.txtComBluetoothPass.Text < 65535 Then
                'SECUENCIA=27
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = CLng(fComunicacion.txtComBluetoothPass.Text) \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = CDbl(fComunicacion.txtComBluetoothPass.Text) Mod 256
            Else
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = 255
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = 255
            End If
            indiceTrama += 1
            ' Bytes 23 and 24 are nudComBluetoothTiempoWakeUp and nudComBluetoothTiempoSleep, one
            ' byte each.
            bytSubConjunto(indiceTrama) = fComunicacion.nudComBluetoothTiempoWakeUp.Value
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fComunicacion.nudComBluetoothTiempoSleep.Value

            indiceTrama += 1
            ' Bytes 25..26 carry txtComIrdaPass high byte first. Unlike the value above, this one
            ' has no IsNumeric test, so an empty or non-numeric text throws in CLng, and the call
            ' ends in the Catch with Nothing.
            bytSubConjunto(indiceTrama) = CLng(fComunicacion.txtComIrdaPass.Text) \ 256
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = CDbl(fComunicacion.txtComIrdaPass.Text) Mod 256

            indiceTrama += 1
            ' Bytes 27..29 are chkComDisplayActivo, the cmbComDisplayIdioma index and the
            ' cmbComPuertoTelemando index. That same port index later selects which telecontrol
            ' section runs.
            bytSubConjunto(indiceTrama) = IIf(fComunicacion.chkComDisplayActivo.Checked, 1, 0)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fComunicacion.cmbComDisplayIdioma.SelectedIndex
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fComunicacion.cmbComPuertoTelemando.SelectedIndex
            ' Bytes 30..33 are Modbus settings, written for NS only. With port index 7 they come
            ' from fLAN, and byte 30 is forced to 0. Otherwise they come from fComunicacion, with
            ' nudComIdModbus in byte 30. For other types the four bytes stay zero.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then
                If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 7 Then
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = 0
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = fLAN.cmbLanModBus_Baudios.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = fLAN.cmbLanModBus_Paridad.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = fLAN.cmbLanModBus_StopBits.SelectedIndex
                Else
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = fComunicacion.nudComIdModbus.Value
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = fComunicacion.cmbComModBus_Baudios.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = fComunicacion.cmbComModBus_Paridad.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = fComunicacion.cmbComModBus_StopBits.SelectedIndex

                End If

            Else
                indiceTrama += 4
            End If
            'AS BWGw FFFF GG HH II JJ KKKK KK L MM NN OO PPPP PP
            indiceTrama += 15

            '           A 8 digitos bcd
            '           BC 12 digitos bcd
            '           D 10 digitos bcd
            indiceTrama += 1
            ' Together with the two additions above, this skips bytes 34..69: 15+1+8+3+9 makes 36
            ' bytes, all left zero in the payload.
            indiceTrama += 8
            indiceTrama += 3
            indiceTrama += 9

            indiceTrama += 1
            ' Bytes 70..72 are chkGpsActivarSincro, chkGpsActivarMonitoreo and
            ' nudGpsOffsetSincronismo in tenths, so an offset of 1.5 is stored as 15.
            bytSubConjunto(indiceTrama) = IIf(fGPS.chkGpsActivarSincro.Checked, 1, 0)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = IIf(fGPS.chkGpsActivarMonitoreo.Checked, 1, 0)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fGPS.nudGpsOffsetSincronismo.Value * 10

            indiceTrama += 1
            ' Byte 73 is the signed number at characters 5..7 of the time-zone text plus 12, so
            ' "-03" gives 9 and "+05" gives 17. Byte 74 is the number at characters 9..10. A combo
            ' text shorter than 11 characters throws in Substring.
            bytSubConjunto(indiceTrama) = CInt(fGPS.cmbGpsZonasHorarias.Text.Substring(5, 3)) + 12
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = CInt(fGPS.cmbGpsZonasHorarias.Text.Substring(9, 2))
            indiceTrama += 1
            ' Bytes 75 and 76 are nudGpsHorarioVeranoMesIni and nudGpsHorarioVeranoMesFin.
            bytSubConjunto(indiceTrama) = fGPS.nudGpsHorarioVeranoMesIni.Value
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fGPS.nudGpsHorarioVeranoMesFin.Value

            indiceTrama += 1
            ' Bytes 77..78 carry nudGpsRadioBorneoMaximo high byte first, so 300 gives 1 and 44.
            ' Byte 78 is the last index of the 79-byte buffer, so every position is accounted for.
            bytSubConjunto(indiceTrama) = CLng(fGPS.nudGpsRadioBorneoMaximo.Value) \ 256
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fGPS.nudGpsRadioBorneoMaximo.Value Mod 256
            'SECUENCIA=171
            Revision_Size_Trama(bytSubConjunto, indiceTrama, 15)
            ' Framed with CONF_GSM_GENERAL for EPD_ANT_CONFPANTALLA after the size check tagged
            ' 15.
            bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto, EPD_ANT_CONFPANTALLA)
            bytLista.Add(ArrayCopy(bytSubConjunto))

            ' Start of the 68-byte block sent with CONFIGURACION_BASICA to EPD2_EVENT_MSGINIRIT1.
            ' The LH branches and the other branches below always rejoin at the same indices (18,
            ' 37 and 67). This keeps shared fields such as nudRitmoAlcanceMillas at fixed
            ' positions whatever the type.
            bytSubConjunto = New Byte(68 - 1) {}
            indiceTrama = -1
            Dim bytLat1, bytLon1 As Byte()
            ' Only the first five bytes of each CoordenadasGeograficasToBytes result are used, in
            ' the order the helper returns them. Bytes 0..4 hold the latitude and bytes 5..9 the
            ' longitude; a shorter result would throw on indexing.
            bytLat1 = CoordenadasGeograficasToBytes(fGPS.mskGpsLatTeoricaGrados.Text, fGPS.mskGpsLatTeoricaMinutos.Text, fGPS.cmbGpsLatTeorica.Text)
            bytLon1 = CoordenadasGeograficasToBytes(fGPS.mskGpsLonTeoricaGrados.Text, fGPS.mskGpsLonTeoricaMinutos.Text, fGPS.cmbGpsLonTeorica.Text)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLat1(0)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLat1(1)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLat1(2)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLat1(3)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLat1(4)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLon1(0)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLon1(1)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLon1(2)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLon1(3)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = bytLon1(4)
            ' This changes the UI. For an NS configuration with cmbConfProColor at index 4 or 5,
            ' cmbGpsPosicion is set to index 0 before byte 10 reads it, so byte 10 is always 0 in
            ' that case and the form keeps the changed selection.
            If (mvarTipoBaliza = TIPO_BALIZA.TIPO_NS AndAlso (fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5)) Then
                fGPS.cmbGpsPosicion.SelectedIndex = 0
            End If
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fGPS.cmbGpsPosicion.SelectedIndex

            ' LH leaves bytes 11..18 zero. Other types skip bytes 11..13, put
            ' nudRitmoAlcanceMillas_diurno in byte 14, and put the four bytes of
            ' nudRitmoAlcanceCandelas_diurno in bytes 15..18.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_LH Then
                indiceTrama += 8
            Else
                indiceTrama += 3
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.nudRitmoAlcanceMillas_diurno.Value
                ' The text goes through CUInt, so a negative or non-numeric text throws. If
                ' Uint32ToBytes returns Nothing, the whole call returns Nothing.
                bytAuxiliar = Uint32ToBytes(CUInt(fRitmos.nudRitmoAlcanceCandelas_diurno.Text))
                If Not IsNothing(bytAuxiliar) Then
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(3)
                Else
                    bytLista = Nothing
                    Exit Try
                End If
            End If
            indiceTrama += 1
            ' Byte 19 and bytes 20..23 are nudRitmoAlcanceMillas and nudRitmoAlcanceCandelas for
            ' every type, encoded like the daytime pair above.
            bytSubConjunto(indiceTrama) = fRitmos.nudRitmoAlcanceMillas.Value
            bytAuxiliar = Uint32ToBytes(CUInt(fRitmos.nudRitmoAlcanceCandelas.Text))
            If Not IsNothing(bytAuxiliar) Then
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(3)
            Else
                bytLista = Nothing
                Exit Try
            End If
            indiceTrama += 1
            ' Bytes 24..25 carry nudRitmoSeleccionado high byte first, so 1000 gives 3 and 232.
            bytSubConjunto(indiceTrama) = CLng(fRitmos.nudRitmoSeleccionado.Value) \ 256
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fRitmos.nudRitmoSeleccionado.Value Mod 256


            ' This branch fills bytes 26..37. LH writes nudRitmoHorasPico in tenths,
            ' nudRitmosLatitud, a fixed 0 and the cmbLatitud index, then leaves 30..37 zero. Other
            ' types take the same four values from the MF20 controls and clamp an unselected
            ' cmbMF20_Latitud (-1) to 0. They then fill 30..37 with the fGPS MF20 settings.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_LH Then
                indiceTrama += 1
                ' The value times ten must stay inside 0..255, so anything above 25.5 throws when
                ' stored.
                bytSubConjunto(indiceTrama) = fRitmos.nudRitmoHorasPico.Value * 10
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.nudRitmosLatitud.Value
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = 0 'Tensión apagado nocturno, solo MF20
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.cmbLatitud.SelectedIndex
                indiceTrama += 8
            Else
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.nudMF20Solar_HorasPico.Value * 10
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.nudMF20Solar_Latitud.Value
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = 0 'Tensión apagado nocturno, solo MF20
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = IIf(fRitmos.cmbMF20_Latitud.SelectedIndex < 0, 0, fRitmos.cmbMF20_Latitud.SelectedIndex)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fGPS.cmbMF20_SincroIn.SelectedIndex
                Dim dividendoSincro As Integer = fGPS.nudMF20OffsetSincronismo.Value * 10
                ' Stores the signed offset in tenths as sign and magnitude over 16 bits: a
                ' negative value keeps its magnitude and gets bit 15 set. For example, -2.5
                ' becomes -25, then 32793, written as 128 and 25. A value of +2.5 is written as 0
                ' and 25.
                dividendoSincro = IIf(dividendoSincro < 0, Math.Abs(dividendoSincro) + 32768, dividendoSincro)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = dividendoSincro \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = dividendoSincro Mod 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fGPS.cmbMF20_SincroOut.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fGPS.cmbMF20_Sincro_estado_reposo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fGPS.cmbMF20_Sincro_flanco.SelectedIndex
                indiceTrama += 1
                ' Bytes 36..37 carry nudMF20SalidaSincronismo high byte first. Byte 37 is also
                ' where the LH branch stops.
                bytSubConjunto(indiceTrama) = CLng(fGPS.nudMF20SalidaSincronismo.Value) \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fGPS.nudMF20SalidaSincronismo.Value Mod 256
            End If
            indiceTrama += 1
            ' Byte 38 is the cmbPowerTipoPowerBank index. Bytes 39..54 are four four-byte results
            ' of FloatToBytes, in this order: lblPowerPotenciaPowerBank text,
            ' nudPowerMaxConsumoLeds, nudPowerMinConsumoLeds and nudPowerAlarmaTemperatura.
            bytSubConjunto(indiceTrama) = fRitmos.cmbPowerTipoPowerBank.SelectedIndex
            ' This first value comes from a label's Text, not from a numeric control. If
            ' FloatToBytes returns Nothing for it, or for any of the next three values, the whole
            ' call returns Nothing.
            bytAuxiliar = FloatToBytes(fRitmos.lblPowerPotenciaPowerBank.Text)
            If Not IsNothing(bytAuxiliar) Then
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(3)
            Else
                bytLista = Nothing
                Exit Try
            End If
            bytAuxiliar = FloatToBytes(fRitmos.nudPowerMaxConsumoLeds.Value)
            If Not IsNothing(bytAuxiliar) Then
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(3)
            Else
                bytLista = Nothing
                Exit Try
            End If
            bytAuxiliar = FloatToBytes(fRitmos.nudPowerMinConsumoLeds.Value)
            If Not IsNothing(bytAuxiliar) Then
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(3)
            Else
                bytLista = Nothing
                Exit Try
            End If
            bytAuxiliar = FloatToBytes(fRitmos.nudPowerAlarmaTemperatura.Value)
            If Not IsNothing(bytAuxiliar) Then
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = bytAuxiliar(3)
            Else
                bytLista = Nothing
                Exit Try
            End If
            indiceTrama += 1
            ' Bytes 55..60 are nudPowerAlTemp_Atenuacion, nudPowerAlBat_Atenuacion and the four
            ' chkPowerAlBat flags as 1 or 0.
            bytSubConjunto(indiceTrama) = fRitmos.nudPowerAlTemp_Atenuacion.Value
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = fRitmos.nudPowerAlBat_Atenuacion.Value
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = IIf(fRitmos.chkPowerAlBat_BT.Checked, 1, 0)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = IIf(fRitmos.chkPowerAlBat_GPS.Checked, 1, 0)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = IIf(fRitmos.chkPowerAlBat_Display.Checked, 1, 0)
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = IIf(fRitmos.chkPowerAlBat_Comunicaciones.Checked, 1, 0)
            ' LH leaves bytes 61..67 zero. Other types send three MF20 combo indices in 61..63 and
            ' chkPowerRitmoSecundario in 64. They send nudPowerRitmoSecundario high byte first in
            ' 65..66 and nudPowerUmbralAlarma in 67, the last index of the 68-byte buffer.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_LH Then
                indiceTrama += 7
            Else
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.cmbMF20_NominalDCinput.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.cmbMF20_TipoBateria.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = IIf(fRitmos.chkPowerRitmoSecundario.Checked, 1, 0)
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = CLng(fRitmos.nudPowerRitmoSecundario.Value) \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.nudPowerRitmoSecundario.Value Mod 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fRitmos.nudPowerUmbralAlarma.Value
            End If
            'AVISAR SIZE ERRONEO
            '52 AM 
            'SIZE= AC AD AE AF   AG  AH AIJ AK  AL  AM AN AO AP AQ AR AS  AT
            '                       ev evr evb pwr  pwr    pwb pwr pwr pwr pwr
            Revision_Size_Trama(bytSubConjunto, indiceTrama, 16)
            ' This block is sent with CONFIGURACION_BASICA, while the previous one used
            ' CONF_GSM_GENERAL; the subcommand is chosen separately at every call in this
            ' function.
            bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, bytSubConjunto, EPD2_EVENT_MSGINIRIT1)
            bytLista.Add(ArrayCopy(bytSubConjunto))

            'SECUENCIA=230  LONGITUD=103
            bytSubConjunto = New Byte(25 - 1) {}
            indiceTrama = -1
            ' A 25-byte block. txtInfoNombre goes into bytes 0..14 as ASCII, zero-padded or cut to
            ' 15 characters. Bytes 15..23 are skipped and byte 24 is written as 0, so everything
            ' after the name is zero.
            bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fInformacion.txtInfoNombre.Text)
            ReDim Preserve bytAuxiliarString(14)
            If Not IsNothing(bytAuxiliarString) Then
                For i = 0 To 14
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliarString(i)
                Next
            Else
                bytLista = Nothing
                Exit Try
            End If
            indiceTrama += 9
            indiceTrama += 1
            bytSubConjunto(indiceTrama) = 0
            ' Tag 103 for the size check, then the block is framed with CONFIGURACION_BASICA for
            ' EPD2_VMF_SetUI.
            Revision_Size_Trama(bytSubConjunto, indiceTrama, 103)
            bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, bytSubConjunto, EPD2_VMF_SetUI)
            bytLista.Add(ArrayCopy(bytSubConjunto))

            ' The four frames inside this If exist only for NS: the 84-byte input and output
            ' block, the 20-byte port name, the date-and-name block and the 18-byte MF20 solar
            ' block.
            If mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then

                indiceTrama = -1
                ' Two 22-byte input records sit at offsets 0 and 22. Each holds type, mode,
                ' temperature in tenths as two bytes, remanence, a 16-byte name and functionality.
                ' Two 20-byte output records follow at 44 and 64, each with mode, two zero bytes,
                ' functionality and a 16-byte name. Index 83 is the last one.
                bytSubConjunto = New Byte(84 - 1) {}
                'MF20IN1............................................., AA, BB, CCCC, DDD-FFF-HH-II, /
                '11111111111111111111111111111111222333333333333333333,44,55,6666,777+888+99+00,000
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20In1_Tipo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20In1_Modo.SelectedIndex
                indiceTrama += 1
                ' Temperature goes in tenths, high byte first: 25.5 gives 255, written as 0 and
                ' 255. In VB, * binds tighter than Mod, so the low byte is (value*10) Mod 256. A
                ' negative temperature leaves a negative remainder that a Byte cannot hold, so it
                ' throws.
                bytSubConjunto(indiceTrama) = CLng(fComunicacion.nudMF20In1_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.nudMF20In1_Temp.Value * 10 Mod 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.nudMF20In1_Remanencia.Value
                ' Each name is resized to 17 elements and its first 16 copied, so every name field
                ' is exactly 16 bytes whatever the text length.
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtMF20In1_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20In1_Funcionalidad.SelectedIndex

                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20In2_Tipo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20In2_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = CLng(fComunicacion.nudMF20In2_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.nudMF20In2_Temp.Value * 10 Mod 256
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.nudMF20In2_Remanencia.Value
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtMF20In2_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20In2_Funcionalidad.SelectedIndex

                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20Out1_Modo.SelectedIndex
                indiceTrama += 1
                ' Output records carry two fixed zero bytes between the mode and the
                ' functionality.
                bytSubConjunto(indiceTrama) = 0
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = 0
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20Out1_Funcionalidad.SelectedIndex
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtMF20Out1_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20Out2_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = 0
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = 0
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = fComunicacion.cmbMF20Out2_Funcionalidad.SelectedIndex
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtMF20Out2_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                Revision_Size_Trama(bytSubConjunto, indiceTrama, 72)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto, EPD_INIT_MSG_OUTF2)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                'EPD/InitMsgTr//, on, AAA,       BBBB,  DDD-EE-F-GG-HH-II-JJ-KK,   L,   MM/?*, Linea 2...etc
                'EPD/InitMsgTr//off,...
                'EPD/InitMsgSt// ,AA,BBBB,CCC-DD-E-FF-GG-HH-II-JJ, KK,  L/?*, Linea2....etc
                indiceTrama = -1
                bytSubConjunto = New Byte(20 - 1) {}
                ' The combo's SelectedItem, not its index, is encoded here. It is sent as 20 ASCII
                ' bytes, padded or cut, to EPD_INIT_MSG_COM under the check tagged 104.
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.cmbComPuertoTelemando.SelectedItem)
                ReDim Preserve bytAuxiliarString(19)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 20 - 1
                        indiceTrama += 1
                        bytSubConjunto(indiceTrama) = bytAuxiliarString(i)
                    Next
                Else
                    bytLista = Nothing
                    Exit Try
                End If
                Revision_Size_Trama(bytSubConjunto, indiceTrama, 104)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto, EPD_INIT_MSG_COM)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                'EPD2/SetUid: 16/01/17
                indiceTrama = -1
                bytSubConjunto = New Byte(18 - 1) {}
                ' The first three bytes are today's day, month and two-digit year from the PC
                ' clock. The 18-element array created just above is replaced by this three-byte
                ' one, and ReDim Preserve grows it back to 18.
                Dim bytAA(2) As Byte
                bytAA(0) = Now.Day
                bytAA(1) = Now.Month
                ' PadLeft(2) does not shorten a four-digit year, and Mid from position 3 keeps its
                ' last two characters. Those characters are stored as a number, so a year ending
                ' in 07 gives 7.
                bytAA(2) = Mid(Now.Year.ToString.PadLeft(2, "0"), 3)
                bytSubConjunto = bytAA
                ReDim Preserve bytSubConjunto(17)
                ' Setting the index to 2 makes txtInfoAton, padded or cut to 15 characters, land
                ' in bytes 3..17. This frame is not passed to Revision_Size_Trama before it is
                ' framed.
                indiceTrama = 2
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fInformacion.txtInfoAton.Text)

                ReDim Preserve bytAuxiliarString(14)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 14
                        indiceTrama += 1
                        bytSubConjunto(indiceTrama) = bytAuxiliarString(i)
                    Next
                Else
                    bytLista = Nothing
                    Exit Try
                End If

                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto, EPD2_VMF_SetUI1)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                'Balance Solar MF20:    SECUENCIA=805  LONGITUD=17
                indiceTrama = -1
                ' MF20 solar block of 18 bytes. Bytes 0 and 17 are
                ' mvarBalanceSolarHabilitado_PorUsuario and
                ' mvarBalanceSolarHabilitado_DecisionUsuario as 1 or 0. Bytes 1..16 are four
                ' FloatToBytes results: nudMF20Solar_PotenciaSolar, nudMF20Solar_Vmpp,
                ' nudMF20Solar_BateriaAh and the cmbMF20Solar_TensionBateria item.
                bytSubConjunto = New Byte(18 - 1) {}
                indiceTrama += 1
                bytSubConjunto(indiceTrama) = IIf(mvarBalanceSolarHabilitado_PorUsuario, 1, 0)
                bytAuxiliar = FloatToBytes(fRitmos.nudMF20Solar_PotenciaSolar.Value)
                If Not IsNothing(bytAuxiliar) Then
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(3)
                Else
                    bytLista = Nothing
                    Exit Try
                End If
                bytAuxiliar = FloatToBytes(fRitmos.nudMF20Solar_Vmpp.Value)
                If Not IsNothing(bytAuxiliar) Then
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(3)
                Else
                    bytLista = Nothing
                    Exit Try
                End If
                bytAuxiliar = FloatToBytes(fRitmos.nudMF20Solar_BateriaAh.Value)
                If Not IsNothing(bytAuxiliar) Then
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(3)
                Else
                    bytLista = Nothing
                    Exit Try
                End If

                ' SelectedItem is passed as is, so FloatToBytes receives the combo's selected item
                ' rather than its index.
                bytAuxiliar = FloatToBytes(fRitmos.cmbMF20Solar_TensionBateria.SelectedItem)
                If Not IsNothing(bytAuxiliar) Then
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(0)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(1)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(2)
                    indiceTrama += 1
                    bytSubConjunto(indiceTrama) = bytAuxiliar(3)
                Else
                    bytLista = Nothing
                    Exit Try
                End If
                indiceTrama += 1
                ' Byte 17 is the last index, and this frame also skips Revision_Size_Trama.
                bytSubConjunto(indiceTrama) = IIf(mvarBalanceSolarHabilitado_DecisionUsuario, 1, 0)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto, EPD2_VMF20Solar_SetUI)
                bytLista.Add(ArrayCopy(bytSubConjunto))

            End If
            ' From here, the telecontrol port index picks one section: 1 AIS, 3 Iridium, 6 fIOT, 2
            ' or 5 fGSM, 4 UHF radio, 7 fModbus or fLAN depending on type, and 8 IrDA. Any other
            ' index adds no further frames.
            indiceTrama = -1
            If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 1 Then
                'Tipo de comunicación AIS
                'SECUENCIA=53216  LONGITUD=72
                bytSubConjunto2 = New Byte(2 - 1) {}
                indiceTrama += 1
                ' The AIS payload holds chkAISactivado in byte 0. Byte 1 is the cmbComAisTipoMsg6s
                ' index plus 1 when chkComMsg6 is checked, so index 2 gives 3, and 0 otherwise.
                ' For any mvarModoUsuario above 0 the payload grows to three bytes, with
                ' cmbComAisTipoAIS_ReadOnly in byte 2.
                bytSubConjunto2(indiceTrama) = IIf(fComunicacion.chkAISactivado.Checked, 1, 0)
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = IIf(fComunicacion.chkComMsg6.Checked, fComunicacion.cmbComAisTipoMsg6s.SelectedIndex() + 1, 0)
                If mvarModoUsuario > 0 Then
                    ReDim Preserve bytSubConjunto2(2)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex
                End If
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 17)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD2_CODE_TRACE_IR)
                bytLista.Add(ArrayCopy(bytSubConjunto))
                Dim bytAux As Integer
                ' Single-value frames: chkComZonaBalizaje goes to EPD2_CODE_TRACE_GPRS. For NS,
                ' nudAisNumEstacion is split high byte first and sent to EPD2_CODE_TRACE_UMTS, so
                ' 1000 gives 3 and 232. Both payloads are Integer array literals, checked with
                ' last index 0 and 1.
                bytAux = IIf(fComunicacion.chkComZonaBalizaje.Checked, 1, 0)
                Revision_Size_Trama({bytAux}, 0, 95)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, {bytAux}, EPD2_CODE_TRACE_GPRS)
                bytLista.Add(ArrayCopy(bytSubConjunto))
                If mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then
                    Dim bytauxNum1 As Integer
                    Dim bytauxNum2 As Integer
                    bytauxNum1 = fComunicacion.nudAisNumEstacion.Value \ 256
                    bytauxNum2 = fComunicacion.nudAisNumEstacion.Value Mod 256
                    Revision_Size_Trama({bytauxNum1, bytauxNum2}, 1, 951)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, {bytauxNum1, bytauxNum2}, EPD2_CODE_TRACE_UMTS)
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                End If

                ' Twelve bytes: for each of the three AIS external inputs, the functionality, mode
                ' and temperature in tenths as two bytes. They are sent to EPD2_CODE_TRACE_SAT.
                bytSubConjunto2 = New Byte(12 - 1) {}
                indiceTrama = -1

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.cmbAisExt1_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.cmbAisExt1_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fComunicacion.nudAisExt1_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.nudAisExt1_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.cmbAisExt2_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.cmbAisExt2_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fComunicacion.nudAisExt2_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.nudAisExt2_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.cmbAisExt3_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.cmbAisExt3_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fComunicacion.nudAisExt3_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.nudAisExt3_Temp.Value * 10 Mod 256

                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 60)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD2_CODE_TRACE_SAT)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                ' 48 bytes: the three input names, 16 bytes each at offsets 0, 16 and 32, sent to
                ' EPD2_CODE_TRACE_VHF.
                bytSubConjunto2 = New Byte(3 * 16 - 1) {}
                indiceTrama = -1
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtAisExt1_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtAisExt2_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtAisExt3_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 61)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD2_CODE_TRACE_VHF)
                bytLista.Add(ArrayCopy(bytSubConjunto))


                'Falta en SECUENCIA=83444 ,disparador AisExtx.tempminutos=62 
                bytSubConjunto2 = New Byte(3 - 1) {}
                ' Three bytes, one TempMinutos value per input, sent to EPD_LOST_MARK. In this AIS
                ' section the frame uses CONFIGURACION_BASICA. The Iridium, fIOT, fGSM, radio and
                ' fModbus sections send their EPD_LOST_MARK frame with CONF_GSM_GENERAL.
                indiceTrama = -1
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.nudAisExt1_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.nudAisExt2_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fComunicacion.nudAisExt3_TempMinutos.Value
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 62)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, bytSubConjunto2, EPD_LOST_MARK)
                bytLista.Add(ArrayCopy(bytSubConjunto))

            ElseIf fComunicacion.cmbComPuertoTelemando.SelectedIndex = 3 Then
                'Comunicación Satélite Iridium----------------------------------------------------------------------------
                bytSubConjunto2 = New Byte(3 * 16 - 1) {}
                ' Iridium uses the AIS layouts and addresses for names (EPD2_CODE_TRACE_VHF) and
                ' minutes (EPD_LOST_MARK), but reads the values from fIridium and uses its own
                ' check tags 611 and 621.
                indiceTrama = -1
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIridium.txtAisExt1_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIridium.txtAisExt2_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIridium.txtAisExt3_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 611)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD2_CODE_TRACE_VHF)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                bytSubConjunto2 = New Byte(3 - 1) {}
                indiceTrama = -1
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.nudAisExt1_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.nudAisExt2_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.nudAisExt3_TempMinutos.Value
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 621)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_LOST_MARK)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                bytSubConjunto2 = New Byte(0) {}
                ' One-byte frames follow, each to its own address: cmbIridiumHardwardPeriferico,
                ' then cmbIridiumMonitoreoTelecontrol in TELSAREX mode only, then
                ' nudIridiumCantidadSbdDia.
                bytSubConjunto2(0) = fIridium.cmbIridiumHardwardPeriferico.SelectedIndex
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_IRF0_STANDBY_MEDITERRANEO_HIGHLANDER)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                    bytSubConjunto2 = New Byte(0) {}
                    bytSubConjunto2(0) = fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_IRF0_CODECHECK_MEDITERRANEO_HIGHLANDER)
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                End If

                bytSubConjunto2 = New Byte(0) {}
                bytSubConjunto2(0) = fIridium.nudIridiumCantidadSbdDia.Value
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_IRF0_IRIDIUM_INIT_MSG_MEDITERRANEO_HIGHLANDER)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                ' Sent only in TELSAREX mode with cmbIridiumMonitoreoTelecontrol at index 1:
                ' txtIridiumPassTelemando as 16 ASCII bytes, padded or cut.
                If mvarModoUsuario = MODO_USUARIO.TELSAREX AndAlso fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex = 1 Then
                    'SECUENCIA=820    LONGITUD =16  clave de telemando
                    indiceTrama = -1
                    bytSubConjunto2 = New Byte(16 - 1) {}
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIridium.txtIridiumPassTelemando.Text)
                    ReDim Preserve bytAuxiliarString(16)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 15
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_IRF0_MAX_HORAS_POWEROFF_MEDITERRANEO_HIGHLANDER)
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                End If

                indiceTrama = -1
                ' Fourteen bytes: three four-byte input records in 0..11 and nudIridiumNumEstacion
                ' high byte first in 12..13. This is checked with tag 73 before any extension.
                bytSubConjunto2 = New Byte(14 - 1) {}

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.cmbIridiumExt1_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.cmbIridiumExt1_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fIridium.nudIridiumExt1_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.nudIridiumExt1_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.cmbIridiumExt2_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.cmbIridiumExt2_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fIridium.nudIridiumExt2_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.nudIridiumExt2_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.cmbIridiumExt3_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.cmbIridiumExt3_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fIridium.nudIridiumExt3_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.nudIridiumExt3_Temp.Value * 10 Mod 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fIridium.nudIridiumNumEstacion.Value) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIridium.nudIridiumNumEstacion.Value Mod 256
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 73)
                ' TELSAREX grows the payload to 18 bytes. Byte 14 is the
                ' cmbIridiumFrecuenciaSbdDia index, 15 is the dtpIridium_FechaFinServicio year
                ' minus 2000, 16 its month and 17 its day. A year before 2000 gives a negative
                ' value that a Byte cannot hold, so it throws.
                If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                    ReDim Preserve bytSubConjunto2(17)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fIridium.cmbIridiumFrecuenciaSbdDia.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fIridium.dtpIridium_FechaFinServicio.Value.Value.Year - 2000
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fIridium.dtpIridium_FechaFinServicio.Value.Value.Month
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fIridium.dtpIridium_FechaFinServicio.Value.Value.Day
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 74)
                    ' With cmbIridiumMonitoreoTelecontrol at index 1 as well, the payload grows to
                    ' 20 bytes with nudIridiumON and nudIridiumOFF in 18 and 19. The frame is
                    ' therefore 14, 18 or 20 bytes long, and it goes out with CONFIGURACION_BASICA
                    ' to EPD2_CODE_TRACE_SAT.
                    If fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex = 1 Then
                        'ampliamos la trama con los minutos de activación-desactivacion en el modo telecontrol
                        ReDim Preserve bytSubConjunto2(19)
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = fIridium.nudIridiumON.Value
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = fIridium.nudIridiumOFF.Value
                        Revision_Size_Trama(bytSubConjunto2, indiceTrama, 21)
                    End If
                End If
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, bytSubConjunto2, EPD2_CODE_TRACE_SAT)
                bytLista.Add(ArrayCopy(bytSubConjunto))
            ElseIf fComunicacion.cmbComPuertoTelemando.SelectedIndex = 6 Then
                ' The fIOT section sends the minutes, the 39-byte network block, names with PIN
                ' and PUK, APN, GPRS user and password, and the APN authentication choice. In
                ' TELSAREX mode it also sends the server and MQTT settings. All of these use
                ' CONF_IOT_RED except the minutes (CONF_GSM_GENERAL) and the authentication frame
                ' (CONFIGURACION_BASICA).
                bytSubConjunto2 = New Byte(3 - 1) {}
                indiceTrama = -1
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudAisExt1_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudAisExt2_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudAisExt3_TempMinutos.Value
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 622)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_LOST_MARK)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                ' 39 bytes: 0 cmbGsmHardwardPeriferico, 1..2 zero, 3..18 txtGsmPass and 19..30
                ' three input records. Then 31..32 nudGsmNumEstacion, 33 nudGsmFrecuenciaTXstatus,
                ' 34 chkIotSSL, 35..36 fixed 255, and 37..38 nudGsmON and nudGsmOFF.
                bytSubConjunto2 = New Byte(39 - 1) {}
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.cmbGsmHardwardPeriferico.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = 0
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = 0

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmPass.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.cmbGsmExt1_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.cmbGsmExt1_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fIOT.nudGsmExt1_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudGsmExt1_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.cmbGsmExt2_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.cmbGsmExt2_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fIOT.nudGsmExt2_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudGsmExt2_Temp.Value * 10 Mod 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.cmbGsmExt3_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.cmbGsmExt3_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fIOT.nudGsmExt3_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudGsmExt3_Temp.Value * 10 Mod 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fIOT.nudGsmNumEstacion.Value) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudGsmNumEstacion.Value Mod 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudGsmFrecuenciaTXstatus.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = IIf(fIOT.chkIotSSL.Checked, 1, 0)
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = 255
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = 255
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudGsmON.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.nudGsmOFF.Value
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 81)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD_IRF0_STANDBY_MEDITERRANEO_HIGHLANDER)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                ' New Byte(53) creates 54 elements: the three names in 0..47, the PIN in 48..49
                ' and the PUK in 50..53.
                bytSubConjunto2 = New Byte(53) {}
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.cmbGsmExt1_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.cmbGsmExt2_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.cmbGsmExt3_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                indiceTrama += 1
                ' The PIN text is split high byte first, so "1234" gives 4 and 210. The low byte
                ' applies Mod directly to the text, which VB converts to a number first. A PIN
                ' above 65535, or an empty or non-numeric text, throws.
                bytSubConjunto2(indiceTrama) = CLng(fIOT.txtGsmPIN.Text) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fIOT.txtGsmPIN.Text Mod 256

                ' CType to UInt32 throws on negative or non-numeric text, and a Nothing from
                ' Uint32ToBytes makes the whole call return Nothing.
                bytAuxiliar = Uint32ToBytes(CType(fIOT.txtGsmPUK.Text, UInt32))
                If Not IsNothing(bytAuxiliar) Then
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = bytAuxiliar(0)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = bytAuxiliar(1)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = bytAuxiliar(2)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = bytAuxiliar(3)
                Else
                    bytLista = Nothing
                    Exit Try
                End If

                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 82)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_VHF)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                bytSubConjunto2 = New Byte(48 - 1) {}
                ' The APN field is 48 bytes: the text is resized to 49 elements and the first 48
                ' are copied, then sent to EPD2_CODE_TRACE_FOLLA.
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmAPN.Text)
                ReDim Preserve bytAuxiliarString(48)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 48 - 1
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 83)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_FOLLA)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                bytSubConjunto2 = New Byte(2 * 16 - 1) {}
                ' GPRS user and password are 32-byte fields each, for
                ' EPD2_CODE_TRACE_CABEZAS_LARGA and EPD2_CODE_TRACE_VULCANO.
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmUsuarioGPRS.Text)
                ReDim Preserve bytAuxiliarString(32)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 31
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 84)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_CABEZAS_LARGA)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                bytSubConjunto2 = New Byte(2 * 16 - 1) {}
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmPassGPRS.Text)
                ReDim Preserve bytAuxiliarString(32)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 31
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 85)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_VULCANO)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                ' The payload is a one-element Integer array holding the cmbGsmAutenticarAPN
                ' index, with no size check.
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, {fIOT.cmbGsmAutenticarAPN.SelectedIndex}, EPD2_CODE_TRACE_AWS)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                    indiceTrama = -1
                    bytSubConjunto2 = New Byte(64 - 1) {}
                    ' The server address goes as 64 ASCII bytes to EPD2_CODE_TRACE_TIERRA.
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmServ_Direccion.Text)
                    ReDim Preserve bytAuxiliarString(64)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 63
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 86)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_TIERRA)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                    indiceTrama = -1
                    bytSubConjunto2 = New Byte(34 - 1) {}
                    indiceTrama += 1
                    ' 34 bytes: nudGsmServ_Puerto high byte first in 0..1, so 8883 gives 34 and
                    ' 179, followed by the 32-byte txtGsmServ_Usuario.
                    bytSubConjunto2(indiceTrama) = fIOT.nudGsmServ_Puerto.Value \ 256
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fIOT.nudGsmServ_Puerto.Value Mod 256
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmServ_Usuario.Text)
                    ReDim Preserve bytAuxiliarString(32)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 31
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 87)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_I)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                    indiceTrama = -1
                    bytSubConjunto2 = New Byte(2 * 16 - 1) {}
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmServ_Password.Text)
                    ReDim Preserve bytAuxiliarString(32)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 31
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 88)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_NORTE)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                    'SECUENCIA=83845
                    'shortTopic es la cola de la cadena. 128 es el ancho de la cadena
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmServ_RutaMQTT.Text)
                    ' The MQTT path is a 128-byte field sent as two frames. With shortTopic at
                    ' 100, bytes 0..27 go to EPD2_CODE_TRACE_SUR and bytes 28..127 go to
                    ' EPD2_CODE_TRACE_SUR + 28. Changing shortTopic moves the split point, both
                    ' payload sizes and the second address together.
                    ReDim Preserve bytAuxiliarString(127)
                    Dim shortTopic As Integer = 100
                    indiceTrama = -1
                    bytSubConjunto2 = New Byte((128 - shortTopic) - 1) {}
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To (128 - shortTopic) - 1
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 89)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_SUR)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                    'SECUENCIA=83845+(128-100)=83873
                    indiceTrama = -1
                    ' New Byte(shortTopic - 1) holds 100 elements, matching the 100 iterations
                    ' from 28 to 127.
                    bytSubConjunto2 = New Byte((shortTopic - 1)) {}
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = (128 - shortTopic) To 127
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 70)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD2_CODE_TRACE_SUR + (128 - shortTopic))
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                    ' 19 bytes for literal address 20904. Byte 0 is 0 for rbtnIoT_Off and 1 for
                    ' rbtnIoT_Auto, and stays 0 when neither is checked. Bytes 1..3 come from
                    ' three timing combos. Bytes 4..18 are txtIdMQTT, padded or cut to 15
                    ' characters.
                    Dim bytIotRed(18) As Byte
                    indiceTrama = -1

                    indiceTrama += 1

                    If (fIOT.rbtnIoT_Off.Checked) Then bytIotRed(indiceTrama) = 0
                    If (fIOT.rbtnIoT_Auto.Checked) Then bytIotRed(indiceTrama) = 1
                    indiceTrama += 1
                    ' Combo index 0 is sent as 255, and every other index is sent minus one, so
                    ' index 3 becomes 2; the next two bytes use the same rule.
                    bytIotRed(indiceTrama) = IIf(fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex = 0, 255, fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex - 1)
                    indiceTrama += 1
                    bytIotRed(indiceTrama) = IIf(fIOT.cmbIOTtiempoPag_IOT.SelectedIndex = 0, 255, fIOT.cmbIOTtiempoPag_IOT.SelectedIndex - 1)
                    indiceTrama += 1
                    bytIotRed(indiceTrama) = IIf(fIOT.cmbIOTtiempoDRX.SelectedIndex = 0, 255, fIOT.cmbIOTtiempoDRX.SelectedIndex - 1)

                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fIOT.txtIdMQTT.Text)
                    ReDim Preserve bytAuxiliarString(14)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 14
                            indiceTrama += 1
                            bytIotRed(indiceTrama) = bytAuxiliarString(i)
                        Next
                    Else
                        bytLista = Nothing
                        Exit Try
                    End If

                    Revision_Size_Trama(bytIotRed, indiceTrama, 90)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytIotRed, 20904)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                End If

            ElseIf (fComunicacion.cmbComPuertoTelemando.SelectedIndex = 2 Or fComunicacion.cmbComPuertoTelemando.SelectedIndex = 5) Then
                ' Runs before any fGSM or chkGsm control is read below, so whatever it changes on
                ' those controls is what gets encoded. It is skipped when mvarTipoGsmSegunFirmware
                ' is SX_SIN_GSM.
                If mvarTipoGsmSegunFirmware <> TIPO_GSM.SX_SIN_GSM Then fGSM.ActualizarChecksGSMCoordinador()
                ' Only when CTE_PRUEBAS_ZONA_BANDA_ACTIVA is set and the port index is 5: a
                ' one-byte frame with nudBanda to literal address 75 under CONF_IOT_RED.
                If CTE_PRUEBAS_ZONA_BANDA_ACTIVA AndAlso fComunicacion.cmbComPuertoTelemando.SelectedIndex = 5 Then
                    'SECUENCIA=75  El GSM es el control 4. La banda se asigna al cambiar puerto, puede no coincidir con el GSM seleccionado
                    bytSubConjunto2 = New Byte(1 - 1) {}
                    bytSubConjunto2(0) = fGSM.nudBanda.Value
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, 75)
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                End If

                bytSubConjunto2 = New Byte(3 - 1) {}
                indiceTrama = -1
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudAisExt1_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudAisExt2_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudAisExt3_TempMinutos.Value
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 623)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_LOST_MARK)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                ' 39 bytes, laid out like the fIOT block. 0 is the hardware index, 1 zero, 2
                ' nudGsmCantidadSmsDia, 3..18 password, 19..30 input records and 31..32 station
                ' number. Then 33 is the cmbGsmFrecuenciaSmsDia index, 34..35 the state mask, 36
                ' fixed 255, and 37..38 nudGsmON and nudGsmOFF.
                bytSubConjunto2 = New Byte(39 - 1) {}

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.cmbGsmHardwardPeriferico.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = 0
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudGsmCantidadSmsDia.Value

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fGSM.txtGsmPass.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    ' 17 - 2 is 15, so 16 password bytes are copied, the same width as in the
                    ' other sections.
                    For i = 0 To 17 - 2
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.cmbGsmExt1_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.cmbGsmExt1_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fGSM.nudGsmExt1_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudGsmExt1_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.cmbGsmExt2_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.cmbGsmExt2_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fGSM.nudGsmExt2_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudGsmExt2_Temp.Value * 10 Mod 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.cmbGsmExt3_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.cmbGsmExt3_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fGSM.nudGsmExt3_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudGsmExt3_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fGSM.nudGsmNumEstacion.Value) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudGsmNumEstacion.Value Mod 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.cmbGsmFrecuenciaSmsDia.SelectedIndex

                ' When mvarTipoGsmSegunFirmware is SX_SIN_GSM, the state mask is 255 and 255.
                ' Otherwise chkGsmEstado1..10 become a ten-bit mask.
                If mvarTipoGsmSegunFirmware = TIPO_GSM.SX_SIN_GSM Then
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = 255
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = 255
                Else
                    Dim stringAux As String = ""
                    ' Each digit is prepended, so chkGsmEstado10 ends leftmost and chkGsmEstado1
                    ' rightmost. After padding to 16 digits, the first eight become byte 34 and
                    ' the last eight byte 35. With boxes 1 and 9 checked the string is
                    ' 0000000100000001, giving 1 and 1.
                    For i = 1 To 10
                        If CType(frmMain.Controls.Find("chkGsmEstado" & i, True)(0), CheckBox).Checked Then
                            stringAux = "1" & stringAux
                        Else
                            stringAux = "0" & stringAux
                        End If
                    Next
                    stringAux = stringAux.PadLeft(16, "0")

                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = Convert.ToByte(stringAux.Substring(0, 8), 2)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = Convert.ToByte(stringAux.Substring(8, 8), 2)
                End If

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = 255
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudGsmON.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.nudGsmOFF.Value
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 22)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_IOT_RED, bytSubConjunto2, EPD_IRF0_STANDBY_MEDITERRANEO_HIGHLANDER)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                ' The large fGSM block is built in one 875-element buffer and cut into 100-byte
                ' frames at the end. In order it holds three 16-byte names, PIN, PUK, ten
                ' destination names, descriptions and numbers, and a three-byte destination mask.
                ' Then come two control entries, a control byte, a state byte, and 16-byte APN,
                ' user and password fields; the LEN_GSM_* constants set the entry widths.
                bytSubConjunto2 = New Byte(875 - 1) {}
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fGSM.cmbGsmExt1_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fGSM.cmbGsmExt2_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fGSM.cmbGsmExt3_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fGSM.txtGsmPIN.Text) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fGSM.txtGsmPIN.Text Mod 256
                bytAuxiliar = Uint32ToBytes(CType(fGSM.txtGsmPUK.Text, UInt32))
                If Not IsNothing(bytAuxiliar) Then
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = bytAuxiliar(0)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = bytAuxiliar(1)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = bytAuxiliar(2)
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = bytAuxiliar(3)
                Else
                    bytLista = Nothing
                    Exit Try
                End If
                Dim tel As Control
                Dim valor As String, textocontrol As String
                For i = 1 To 10
                    ' Controls are found by name anywhere under frmMain, because the search covers
                    ' all children. A name with no match returns an empty array, and the (0) index
                    ' then throws.
                    tel = frmMain.Controls.Find("txtGsmDestNombre" & i, True)(0)
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(tel.Text)
                    ReDim Preserve bytAuxiliarString(LEN_GSM_NOMBRES)
                    If Not IsNothing(bytAuxiliarString) Then
                        For j = 0 To LEN_GSM_NOMBRES - 1
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(j)
                        Next
                    End If
                Next
                For i = 1 To 10
                    tel = frmMain.Controls.Find("txtGsmDestDesc" & i, True)(0)
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(tel.Text)
                    ReDim Preserve bytAuxiliarString(LEN_GSM_DESCRIPCION)
                    If Not IsNothing(bytAuxiliarString) Then
                        For j = 0 To LEN_GSM_DESCRIPCION - 1
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(j)
                        Next
                    End If
                Next
                For i = 1 To 10
                    tel = frmMain.Controls.Find("txtGsmDestNum" & i, True)(0)
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(tel.Text)
                    ReDim Preserve bytAuxiliarString(LEN_GSM_NUMEROS)
                    ' Each number entry is one length byte followed by LEN_GSM_NUMEROS ASCII
                    ' bytes. The length byte is the text's character count, and CByte throws above
                    ' 255.
                    indiceTrama += 1
                    'Bytes reales de cada número de telefono-
                    bytSubConjunto2(indiceTrama) = CByte(tel.Text.Length)
                    If Not IsNothing(bytAuxiliarString) Then
                        For j = 0 To LEN_GSM_NUMEROS - 1
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(j)
                        Next
                    End If
                Next
                valor = ""
                textocontrol = ""
                ' Destination mask: each checked box i adds i as a four-bit group, and two groups
                ' form one byte with the later box in the high half. With boxes 1 and 3 checked,
                ' 0011 0001 gives 49, then 0 and 0. A single leftover group is zero-padded on the
                ' left, so boxes 1, 3 and 5 give 49, 5 and 0.
                For i = 1 To 10
                    If CType(frmMain.Controls.Find("chkGsmDest" & i, True)(0), CheckBox).Checked Then
                        textocontrol = Convert.ToString((i), 2).PadLeft(4, "0") & textocontrol
                    End If
                    If textocontrol.Length = 8 Then
                        valor &= textocontrol
                        textocontrol = ""
                    End If
                Next
                If textocontrol <> "" Then
                    textocontrol = textocontrol.PadLeft(8, "0")
                    valor &= textocontrol
                End If
                ' Padded to 24 digits for three bytes. Only the first 24 digits are read, so at
                ' most the first six checked destinations are encoded.
                valor = valor.PadRight(24, "0")
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = Convert.ToByte(valor.Substring(0, 8), 2)
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = Convert.ToByte(valor.Substring(8, 8), 2)
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = Convert.ToByte(valor.Substring(16, 8), 2)

                For i = 1 To 2
                    tel = frmMain.Controls.Find("txtGsmControlNombre" & i, True)(0)
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(tel.Text)
                    ReDim Preserve bytAuxiliarString(LEN_GSM_NOMBRES)
                    If Not IsNothing(bytAuxiliarString) Then
                        For j = 0 To LEN_GSM_NOMBRES - 1
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(j)
                        Next
                    End If
                Next
                For i = 1 To 2
                    tel = frmMain.Controls.Find("txtGsmControlDest" & i, True)(0)
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(tel.Text)
                    ReDim Preserve bytAuxiliarString(LEN_GSM_DESCRIPCION)
                    If Not IsNothing(bytAuxiliarString) Then
                        For j = 0 To LEN_GSM_DESCRIPCION - 1
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(j)
                        Next
                    End If
                Next
                For i = 1 To 2
                    tel = frmMain.Controls.Find("txtGsmControlNum" & i, True)(0)
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(tel.Text)
                    ReDim Preserve bytAuxiliarString(LEN_GSM_NUMEROS)
                    indiceTrama += 1
                    'Bytes reales de cada número de telefono-
                    bytSubConjunto2(indiceTrama) = CByte(tel.Text.Length)
                    If Not IsNothing(bytAuxiliarString) Then
                        For j = 0 To LEN_GSM_NUMEROS - 1
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(j)
                        Next
                    End If
                Next
                ' The control byte packs chkGsmControl1 and chkGsmControl2 as four-bit groups in
                ' the same way, so both checked gives 0010 0001, which is 33.
                If mvarTipoGsmSegunFirmware = TIPO_GSM.SX_SIN_GSM Then
                    '(Bloques de control 1 a 4)
                    valor = ""
                    For i = 1 To 2
                        If CType(frmMain.Controls.Find("chkGsmControl" & i, True)(0), CheckBox).Checked Then
                            valor = Convert.ToString((i), 2).PadLeft(4, "0") & valor
                        End If
                    Next
                    valor = valor.PadLeft(8, "0")
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = Convert.ToByte(valor, 2)
                    'Funcionalidades de estado (1 a 12) para telecontrol de modo sin transmisión cuando no abre el módem.
                    'No más de un valor, en el momento de hacerlo solo responderá a uno de ellos
                    'En el modo ONI se pueden hacer varios estados adicionales
                    Dim val As Byte = 0
                    ' Here the state byte is the highest checked box among chkGsmEstado1..12,
                    ' because each later match overwrites val; 0 means none is checked.
                    For i = 1 To 12
                        If CType(frmMain.Controls.Find("chkGsmEstado" & i, True)(0), CheckBox).Checked Then
                            val = i
                        End If
                    Next
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = val
                Else
                    '(Bloques de control 1 a 4)
                    valor = ""
                    For i = 1 To 2
                        If CType(frmMain.Controls.Find("chkGsmControl" & i, True)(0), CheckBox).Checked Then
                            valor = Convert.ToString((i), 2).PadLeft(4, "0") & valor
                        End If
                    Next
                    valor = valor.PadLeft(8, "0")
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = Convert.ToByte(valor, 2)
                    'Funcionalidades de estado (12) para telecontrol de modo SMS
                    'No más de un valor, en el momento de hacerlo solo responderá a uno de ellos
                    'En el modo ONI se pueden hacer varios estados adicionales
                    Dim val As Byte = 0
                    ' Only boxes 11 and 12 are looked at here, and the first checked one wins, so
                    ' 11 beats 12. Boxes 1..10 were already sent in the mask at bytes 34..35.
                    For i = 11 To 12
                        If CType(frmMain.Controls.Find("chkGsmEstado" & i, True)(0), CheckBox).Checked Then
                            val = i
                            Exit For
                        End If
                    Next
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = val
                End If


                ' APN, GPRS user and password close the base block, 16 bytes each, before the
                ' check tagged 23.
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fGSM.txtGsmAPN.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fGSM.txtGsmUsuarioGPRS.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fGSM.txtGsmPassGPRS.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 23)
                If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                    ' TELSAREX adds 30 bytes, 28 for the server IP text and 2 for the port, which
                    ' is exactly the growth from 875 to 905 elements.
                    ReDim Preserve bytSubConjunto2(904)
                    ' Commas in the IP text box are replaced with dots in the control itself, so
                    ' the form shows the changed text after this call.
                    fGSM.txtGsmIPservidorGPRS.Text = fGSM.txtGsmIPservidorGPRS.Text.Replace(",", ".")
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fGSM.txtGsmIPservidorGPRS.Text)
                    ReDim Preserve bytAuxiliarString(28)

                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 27
                            indiceTrama += 1

                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = CLng(fGSM.nudGsmPuertoGprs.Value) \ 256
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fGSM.nudGsmPuertoGprs.Value Mod 256
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 24)
                End If

                '-------------------------------------------------------
                'Puede que el tamaño acumulado de la trama haga que el telecontrol periódico agotado te generara tramas con más longitud de 255, así que cada 100 bytes genera un disparador para cortar la trama
                'En lugar de 883B-86CA genera 883B-8880-8885-8895-88CA y otro con un bloque pequeño 
                'sin minutos se trata de mfTelecontrolSDCARD
                Dim offset As Integer = 100
                ' Splits the buffer into frames of 100 bytes, each addressed EPD2_CODE_TRACE_VHF
                ' plus its byte offset. len1 counts the bytes in whole chunks and len2 the
                ' remainder: 875 gives 800 and 75, and 905 gives 900 and 5.
                Dim tramaAux(offset - 1) As Byte
                Dim len1 As Integer = (bytSubConjunto2.Length \ offset) * offset
                Dim len2 As Integer = bytSubConjunto2.Length Mod offset
                Dim iii = 0
                Dim mode As SUBCOMANDO_ESCRITURA = SUBCOMANDO_ESCRITURA.CONF_GSM
                For iii = 0 To len1 - 1 Step offset
                    ' Only the frame that ends the sequence uses CONFIGURACION_BASICA, and the
                    ' others use CONF_GSM. When len2 is 0, the last full chunk is that frame: it
                    ' is found when iii + 100 passes len1 - 1, which for len1 800 happens at iii
                    ' 700.
                    If len2 = 0 And iii + offset > len1 - 1 Then mode = SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA
                    Array.Copy(bytSubConjunto2, iii, tramaAux, 0, offset)
                    Revision_Size_Trama(tramaAux, offset - 1, "25-" & iii)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, mode, tramaAux, EPD2_CODE_TRACE_VHF + iii)
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                Next
                ' After the loop, iii holds the first offset past the last whole chunk, 800 for an
                ' 875-byte buffer. The remaining 75 bytes are copied from there, tramaAux is
                ' shrunk to 75, and the result is sent to EPD2_CODE_TRACE_VHF + 800.
                If len2 > 0 Then
                    Array.Copy(bytSubConjunto2, iii, tramaAux, 0, len2)
                    ReDim Preserve tramaAux(len2 - 1)
                    Revision_Size_Trama(tramaAux, len2 - 1, 26)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, tramaAux, EPD2_CODE_TRACE_VHF + iii)
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                End If
            ElseIf fComunicacion.cmbComPuertoTelemando.SelectedIndex = 4 Then
                'Radio UHF----------------
                bytSubConjunto2 = New Byte(3 - 1) {}
                ' The UHF radio section reads fRadio. It sends minutes to EPD_LOST_MARK, then the
                ' hardware index, the input records with station number, the names with PIN, and
                ' the radio parameters. The hardware, records and names frames use PERIFERICOSRF.
                indiceTrama = -1
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudAisExt1_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudAisExt2_TempMinutos.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudAisExt3_TempMinutos.Value
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 624)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_LOST_MARK)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                bytSubConjunto2 = New Byte(1 - 1) {}
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.cmbRadioHardwardPeriferico.SelectedIndex
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 27)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.PERIFERICOSRF, bytSubConjunto2, EPD_IRF0_STANDBY_MEDITERRANEO_HIGHLANDER)
                bytLista.Add(ArrayCopy(bytSubConjunto))
                indiceTrama = -1
                bytSubConjunto2 = New Byte(14 - 1) {}
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.cmbRadioExt1_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.cmbRadioExt1_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fRadio.nudRadioExt1_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudRadioExt1_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.cmbRadioExt2_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.cmbRadioExt2_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fRadio.nudRadioExt2_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudRadioExt2_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.cmbRadioExt3_Funcionalidad.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.cmbRadioExt3_Modo.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fRadio.nudRadioExt3_Temp.Value * 10) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudRadioExt3_Temp.Value * 10 Mod 256

                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fRadio.nudRadioNumEstacion.Value) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudRadioNumEstacion.Value Mod 256
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 28)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.PERIFERICOSRF, bytSubConjunto2, EPD2_CODE_TRACE_SAT)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                ' 3*16 - 1 + 2 is 49, so the buffer has 50 elements: the names in 0..47 and
                ' txtRadioPIN high byte first in 48..49.
                bytSubConjunto2 = New Byte(3 * 16 - 1 + 2) {}
                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fRadio.cmbRadioExt1_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fRadio.cmbRadioExt2_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If

                bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fRadio.cmbRadioExt3_Nombre.Text)
                ReDim Preserve bytAuxiliarString(16)
                If Not IsNothing(bytAuxiliarString) Then
                    For i = 0 To 15
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                    Next
                End If
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = CLng(fRadio.txtRadioPIN.Text) \ 256
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.txtRadioPIN.Text Mod 256
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 29)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.PERIFERICOSRF, bytSubConjunto2, EPD2_CODE_TRACE_VHF)
                bytLista.Add(ArrayCopy(bytSubConjunto))

                indiceTrama = -1
                ' Five bytes: the cmbRadioPotencia index, nudRadioIdRadio, nudRadioIdRed,
                ' nudRadioMinutosSinConexionCoord and nudRadioTiempoReset. They are sent with
                ' CONFIGURACION_BASICA to EPD2_BALIZA_RADIO_EXTENSOR.
                bytSubConjunto2 = New Byte(5 - 1) {}
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.cmbRadioPotencia.SelectedIndex
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudRadioIdRadio.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudRadioIdRed.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudRadioMinutosSinConexionCoord.Value
                indiceTrama += 1
                bytSubConjunto2(indiceTrama) = fRadio.nudRadioTiempoReset.Value
                Revision_Size_Trama(bytSubConjunto2, indiceTrama, 30)
                bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, bytSubConjunto2, EPD2_BALIZA_RADIO_EXTENSOR)
                bytLista.Add(ArrayCopy(bytSubConjunto))

            ElseIf fComunicacion.cmbComPuertoTelemando.SelectedIndex = 7 Then

                ' Port index 7 splits by type: LH sends fModbus data and NS sends fLAN data. Any
                ' other type adds nothing here.
                If mvarTipoBaliza = TIPO_BALIZA.TIPO_LH Then
                    bytSubConjunto2 = New Byte(3 - 1) {}
                    indiceTrama = -1
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.nudAisExt1_TempMinutos.Value
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.nudAisExt2_TempMinutos.Value
                    indiceTrama += 1
                    ' Only two minute values are read from fModbus, and the third slot is always
                    ' 0.
                    bytSubConjunto2(indiceTrama) = 0
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 625)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD_LOST_MARK)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                    indiceTrama = -1
                    bytSubConjunto2 = New Byte(12 - 1) {}

                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModbusExt1_Funcionalidad.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModbusExt1_Modo.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = CLng(fModbus.nudModbusExt1_Temp.Value * 10) \ 256
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.nudModbusExt1_Temp.Value * 10 Mod 256

                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModbusExt2_Funcionalidad.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModbusExt2_Modo.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = CLng(fModbus.nudModbusExt2_Temp.Value * 10) \ 256
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.nudModbusExt2_Temp.Value * 10 Mod 256

                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModbusExt3_Funcionalidad.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModbusExt3_Modo.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = CLng(fModbus.nudModbusExt3_Temp.Value * 10) \ 256
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.nudModbusExt3_Temp.Value * 10 Mod 256

                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 65)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD2_CODE_TRACE_SAT)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                    indiceTrama = -1
                    bytSubConjunto2 = New Byte(3 * 16 - 1) {}
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fModbus.txtModbusExt1_Nombre.Text)
                    ReDim Preserve bytAuxiliarString(16)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 15
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If

                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fModbus.txtModbusExt2_Nombre.Text)
                    ReDim Preserve bytAuxiliarString(16)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 15
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fModbus.txtModbusExt3_Nombre.Text)
                    ReDim Preserve bytAuxiliarString(16)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 15
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 66)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD2_CODE_TRACE_VHF)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                    indiceTrama = -1
                    bytSubConjunto2 = New Byte(4 - 1) {}
                    indiceTrama += 1
                    ' Four bytes: nudIdModbus and the baud, parity and stop-bit indices, sent with
                    ' CONFIGURACION_BASICA to EPD2_CODE_TRACE2F_ANGLO.
                    bytSubConjunto2(indiceTrama) = fModbus.nudIdModbus.Value
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModBus_Baudios.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModBus_Paridad.SelectedIndex
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fModbus.cmbModbus_StopBits.SelectedIndex
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 67)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, bytSubConjunto2, EPD2_CODE_TRACE2F_ANGLO)
                    bytLista.Add(ArrayCopy(bytSubConjunto))

                ElseIf mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then
                    indiceTrama = -1
                    ' Ten bytes. Byte 0 is 1 when rbtnLanClienteTCP is checked. Bytes 1..4 are the
                    ' four IP numbers and 5..6 the port, taken from either the client or the
                    ' server settings. Bytes 7..8 are nudLanNumEstacion and byte 9 is
                    ' rbtnLanIpEstatica.
                    bytSubConjunto2 = New Byte(2 * 5 - 1) {}
                    Dim items() As String = Nothing
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = IIf(fLAN.rbtnLanClienteTCP.Checked, 1, 0) 'ip servidor
                    If fLAN.rbtnLanClienteTCP.Checked Then
                        ' The IP text is read through AccessibilityObject.Value and split on dots.
                        ' Fewer than four parts throw at items(3), and a part above 255 or not
                        ' numeric throws when stored.
                        items = Split(fLAN.txtLanClienteIP.AccessibilityObject.Value, ".")
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(0))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(1))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(2))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(3))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CLng(fLAN.nudLanClientePuerto.Value) \ 256
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = fLAN.nudLanClientePuerto.Value Mod 256
                    Else
                        items = Split(fLAN.txtLanServidorIP.AccessibilityObject.Value, ".")
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(0))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(1))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(2))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(3))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CLng(fLAN.nudLanServidorPuerto.Value) \ 256
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = fLAN.nudLanServidorPuerto.Value Mod 256
                    End If
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = CLng(fLAN.nudLanNumEstacion.Value) \ 256
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fLAN.nudLanNumEstacion.Value Mod 256
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = IIf(fLAN.rbtnLanIpEstatica.Checked, 1, 0)
                    Revision_Size_Trama(bytSubConjunto2, indiceTrama, 93)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD2_IPPUERTO)
                    bytLista.Add(ArrayCopy(bytSubConjunto))


                    'Configuración del modulo
                    If fLAN.rbtnLanIpEstatica.Checked Then
                        ' Static IP only: 16 bytes of txtLanModulo_IP, mask, gateway and DNS, four
                        ' numbers each in that order, sent to EPD2_IPMach.
                        indiceTrama = -1
                        bytSubConjunto2 = New Byte(4 * 4 - 1) {}
                        items = Nothing
                        items = Split(fLAN.txtLanModulo_IP.AccessibilityObject.Value, ".")
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(0))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(1))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(2))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(3))

                        items = Split(fLAN.txtLanModulo_Mascara.AccessibilityObject.Value, ".")
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(0))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(1))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(2))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(3))

                        items = Split(fLAN.txtLanModulo_Gateway.AccessibilityObject.Value, ".")
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(0))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(1))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(2))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(3))

                        items = Split(fLAN.txtLanModulo_Dns.AccessibilityObject.Value, ".")
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(0))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(1))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(2))
                        indiceTrama += 1
                        bytSubConjunto2(indiceTrama) = CInt(items(3))
                        Revision_Size_Trama(bytSubConjunto2, indiceTrama, 931)
                        bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONF_GSM_GENERAL, bytSubConjunto2, EPD2_IPMach)
                        bytLista.Add(ArrayCopy(bytSubConjunto))
                    End If
                    indiceTrama = -1
                    ' Eighteen bytes: nudLanFrecuenciaTXstatus in byte 0, txtLanPass in 1..16 and
                    ' nudLanKeepAlive in 17. They are sent with CONFIGURACION_BASICA without a
                    ' Revision_Size_Trama call.
                    bytSubConjunto2 = New Byte(18 - 1) {}
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fLAN.nudLanFrecuenciaTXstatus.Value

                    bytAuxiliarString = System.Text.Encoding.ASCII.GetBytes(fLAN.txtLanPass.Text)
                    ReDim Preserve bytAuxiliarString(16)
                    If Not IsNothing(bytAuxiliarString) Then
                        For i = 0 To 15
                            indiceTrama += 1
                            bytSubConjunto2(indiceTrama) = bytAuxiliarString(i)
                        Next
                    End If
                    indiceTrama += 1
                    bytSubConjunto2(indiceTrama) = fLAN.nudLanKeepAlive.Value

                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, bytSubConjunto2, EPD_IRF0_IRIDIUM_INIT_MSG_MEDITERRANEO_HIGHLANDER)
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                End If
            ElseIf (fComunicacion.cmbComPuertoTelemando.SelectedIndex = 8) Then
                'IRDA MF20
                If mvarTipoBaliza = TIPO_BALIZA.TIPO_NS Then
                    ' NS only. W is nudComIrWakeUpMF20, and X and Y are txtComIrPassMF20 high byte
                    ' first, sent with CONFIGURACION_BASICA to literal address 19361. A password
                    ' above 65535 or a non-numeric text throws when X or Y is assigned.
                    Dim W As Byte = CInt(fComunicacion.nudComIrWakeUpMF20.Value)
                    Dim X As Byte = CLng(fComunicacion.txtComIrPassMF20.Text) \ 256
                    Dim Y As Byte = CDbl(fComunicacion.txtComIrPassMF20.Text) Mod 256
                    Revision_Size_Trama({W, X, Y}, 2, 96)
                    bytSubConjunto = MontarTrama_EscrituraDispositivo_General(1, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, {W, X, Y}, 19361)
                    bytLista.Add(ArrayCopy(bytSubConjunto))
                End If

            End If
            ' Reached only when every section completed without a Nothing from a helper, because
            ' each Exit Try path skips this line.
            Return bytLista
        Catch ex As Exception
            ' Any exception shows translated text 555 through MsgBoxOni and returns Nothing, so
            ' frames built before the failure are never handed back.
            MsgBoxOni(mvarCadenaTraduccion(555), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

End Module
