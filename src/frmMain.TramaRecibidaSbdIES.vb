' Decodes an SBD reply frame from a beacon and loads its fields into the controls of the
' configuration forms. The single function checks the CRC and rejects write frames. It passes 13-
' and 16-byte frames to the write-response routine, then reads a 3-byte IES code and copies the
' payload that starts at offset 11. It then branches on that code. Each branch walks a running
' index through the payload in a fixed byte layout and usually clamps values through
' Verificar_Limites_Control before assigning them. Some layouts also depend on the shared
' mvarTipoBaliza and mvarFirmwareBaliza.
Imports System.Math
Imports elnevo.ModComun
Imports elnevo.ModConstantes
Imports Syncfusion.Windows.Forms.Tools
Imports elnevo.ModControles
Partial Public Class frmMain
    Inherits Form

#Region "Modbus"


    ''' <summary>
    ''' Returns a short numeric string ("0" to "10") for a recognised IES code, "Checksum error!", a
    ''' rejection text or "Trama no encontrada" for an unknown code, or "Error: " plus the exception
    ''' text. Numeric returns become strings through implicit conversion.
    ''' </summary>
    Private Function Procesar_Trama_RecibidaSBD(ByVal TramaIn() As Byte) As String

        Try


            ' A CRC mismatch does not stop processing by itself. Only a No answer to the prompt
            ' returns early, and a Yes answer decodes the unverified frame as usual.
            If VerificarCRC16(TramaIn) = False Then
                If MsgBoxOni("Checksum error! " + mvarCadenaTraduccion(968), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "SBD", Nothing) = MsgBoxResult.No Then
                    Return "Checksum error!"
                End If
            End If

            ' Starts at -1 because every single-byte read first increments the index, so the first
            ' field read lands on payload offset 0.
            Dim indice As Integer = -1

            ' Frames that begin with these four byte values are control-command frames and skip
            ' the write-frame test below.
            If (TramaIn(0) = 35 And TramaIn(1) = 51 And TramaIn(2) = 54 And TramaIn(3) = 48) Then
                'Trama Comando de Control
            Else
                ' For any other frame, byte 5 equal to 1 marks a write frame, which this reader
                ' does not decode.
                If TramaIn(5) = 1 Then
                    Return "Trama de escritura, no de lectura."
                End If
            End If


            ' Write acknowledgements are recognised only by total length, before any IES code is
            ' read, and that routine's result is returned unchanged.
            If TramaIn.Length = 13 Or TramaIn.Length = 16 Then
                Return ProcesarTrama_RecibidaSBD_DeRepuestaEscritura(TramaIn)
            End If



            ' The code is a big-endian 24-bit value from bytes 7 to 9. For example, bytes 0,75,128
            ' give 75*256+128 = 19328, and bytes 0,255,230 give 65510.
            Dim ies_Codigo As Int32
            Dim ies_Tamaño As Integer
            Dim ies_DatosIES() As Byte

            'Byte=256
            'UInt16=256 * 256 = 65536
            'Uint32 = 256 * 256 * 256 = 16777216

            ies_Codigo = TramaIn(7) * 256 * 256 + TramaIn(8) * 256 + TramaIn(9)

            'Longitud trama validación
            '- 11 (Longitud de las cabeceras)
            '- 1  (ya que se empieza en el vector 0 )
            '- 2  (CRC)
            '= 13
            ies_Tamaño = TramaIn.Length - 13
            ' The array upper bound is size-1, so the array holds exactly ies_Tamaño bytes. For
            ' example, a 30-byte frame gives 17 payload bytes taken from frame offsets 11 to 27.
            ReDim ies_DatosIES(ies_Tamaño - 1)

            ' Every branch below reads offsets relative to this copy, so payload offset 0 is frame
            ' byte 11. Any read past its end throws IndexOutOfRangeException, which the Catch at
            ' the end of the function handles.
            Array.Copy(TramaIn, 11, ies_DatosIES, 0, ies_Tamaño)

            ' Runs for every frame that gets this far, before the code is checked, so it also runs
            ' when the code turns out to be unknown.
            Inicializar_Checks_cmbSbd()

            If ies_Codigo = 230 Then 'IES 230 = Info alarmas , 1, 1
                ' Reads the first 15 payload bytes as text directly from offset 0 without using
                ' the running index. The "0" result comes from converting the integer return
                ' value.
                fInformacion.txtInfoNombre.Text = BytesToString(ies_DatosIES, 0, 15)
                Return 0
            End If

            ' Photocell layout by payload offset: 0 mode, 1 night threshold, 2 day threshold, 3
            ' delay, 4 hibernation flag, 5-6 start date, 7-8 end date, 9 astronomical-clock flag,
            ' 10 safety offset, 11 attenuation.
            If ies_Codigo = 81 Then 'IES 81 = Modo de Funcionamiento antes de las efemerides , 1, 130
                indice = indice + 1
                fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fFotocelula.cmbFotoModoFuncionamiento, True)
                ' mvarActualizandoSlider is True only around the night-threshold assignment, so
                ' code on that form that reads the flag sees True only during this one update.
                fFotocelula.mvarActualizandoSlider = True
                indice = indice + 1
                fFotocelula.nudFotoUmbralNoche.Value = Verificar_Limites_Control(ies_DatosIES(indice), fFotocelula.nudFotoUmbralNoche, True)
                fFotocelula.mvarActualizandoSlider = False
                indice = indice + 1
                fFotocelula.nudFotoUmbralDia.Value = Verificar_Limites_Control(ies_DatosIES(indice), fFotocelula.nudFotoUmbralDia, True)
                indice = indice + 1
                fFotocelula.nudFotoRetardoFotocelula.Value = Verificar_Limites_Control(ies_DatosIES(indice), fFotocelula.nudFotoRetardoFotocelula, True)
                indice = indice + 1
                ' Only an exact 1 checks the box. Any other byte value, including 255, leaves it
                ' unchecked.
                fFotocelula.chkFotoHibernacion.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                indice = indice + 1

                ' The two bytes are passed as strings together with the current year, so the
                ' stored date carries no year of its own.
                fFotocelula.dtpFotoHibernacion_FechaIni.Value = Verificar_Limites_Control_Fecha(Now.Year,
                                                                        CStr(ies_DatosIES(indice)),
                                                                        CStr(ies_DatosIES(indice + 1)),
                                                                        fFotocelula.dtpFotoHibernacion_FechaIni)

                ' Advances by two because the date pair was read at indice and indice+1 without
                ' moving the index.
                indice = indice + 2
                fFotocelula.dtpFotoHibernacion_FechaFin.Value = Verificar_Limites_Control_Fecha(Now.Year,
                                                                        CStr(ies_DatosIES(indice)),
                                                                        CStr(ies_DatosIES(indice + 1)),
                                                                        fFotocelula.dtpFotoHibernacion_FechaFin)


                indice = indice + 2
                fFotocelula.chkFotoRelojAstronomico.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                indice = indice + 1
                fFotocelula.nudFotoOffsetSeguridad.Value = Verificar_Limites_Control(ies_DatosIES(indice), fFotocelula.nudFotoOffsetSeguridad, True)
                indice = indice + 1
                fFotocelula.nudFotoAtenuacion.Value = Verificar_Limites_Control(ies_DatosIES(indice), fFotocelula.nudFotoAtenuacion, True)

                ' Copied after SelectedIndex is set, so the information form shows the display
                ' text of the chosen mode rather than the raw byte.
                fInformacion.txtInfoModoFotocelula.Text = fFotocelula.cmbFotoModoFuncionamiento.Text

                Return 1
            End If

            ' Communications layout: 0 Bluetooth flag, 1-2 Bluetooth password, 3 wake-up time, 4
            ' sleep time, 5-6 IrDA password, 7 display flag, 8 language, 9 remote-control port, 10
            ' Modbus id, 11 baud index, 12 parity index, 13 stop-bits index.
            If ies_Codigo = 101 Then 'IES 101=Puerto comunicaciones, 1, 11
                indice = indice + 1
                fComunicacion.chkComBluetoothActivo.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                indice = indice + 1
                ' Big-endian 16-bit value shown as decimal text. For example, bytes 4,210 give
                ' 4*256+210 = "1234", and no leading zeros are kept.
                fComunicacion.txtComBluetoothPass.Text = (ies_DatosIES(indice) * 256) + ies_DatosIES(indice + 1)
                indice = indice + 2
                ' Only the upper bound is enforced here through Min, unlike the fields that go
                ' through Verificar_Limites_Control.
                fComunicacion.nudComBluetoothTiempoWakeUp.Value = Min(ies_DatosIES(indice), fComunicacion.nudComBluetoothTiempoWakeUp.Maximum)
                indice = indice + 1
                fComunicacion.nudComBluetoothTiempoSleep.Value = Min(ies_DatosIES(indice), fComunicacion.nudComBluetoothTiempoSleep.Maximum)

                indice = indice + 1
                fComunicacion.txtComIrdaPass.Text = (ies_DatosIES(indice) * 256) + ies_DatosIES(indice + 1)
                indice = indice + 2
                fComunicacion.chkComDisplayActivo.Checked = IIf(ies_DatosIES(indice) = 1, True, False)

                indice = indice + 1
                fComunicacion.cmbComDisplayIdioma.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fComunicacion.cmbComDisplayIdioma, True)
                indice = indice + 1
                fComunicacion.cmbComPuertoTelemando.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fComunicacion.cmbComPuertoTelemando, True)
                indice = indice + 1
                fComunicacion.nudComIdModbus.Value = Verificar_Limites_Control(ies_DatosIES(indice), fComunicacion.nudComIdModbus, True)
                indice = indice + 1
                fComunicacion.cmbComModBus_Baudios.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fComunicacion.cmbComModBus_Baudios, True)
                indice = indice + 1
                fComunicacion.cmbComModBus_Paridad.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fComunicacion.cmbComModBus_Paridad, True)

                indice = indice + 1
                fComunicacion.cmbComModBus_StopBits.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fComunicacion.cmbComModBus_StopBits, True)

                ' Called only after all communication fields have been assigned, so it works on
                ' the newly loaded values.
                ModificarFormato_ControlesCasosEspeciales()


                Return 2
            End If

            ' GPS layout: 0 sync flag, 1 monitoring flag, 2 sync offset in tenths, 3-4 time zone
            ' hours and minutes, 5-6 summer-time months, 7-8 maximum swing radius, 9-13 latitude,
            ' 14-18 longitude.
            If ies_Codigo = 151 Then 'IES 151=GPS, 1, 28
                indice = indice + 1
                fGPS.chkGpsActivarSincro.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                ' The label reads the checkbox that was just set rather than the byte, and picks
                ' translation entry 302 when the box is checked and 303 when it is not.
                fInformacion.lblInfoSincronizacion.Text = IIf(fGPS.chkGpsActivarSincro.Checked, mvarCadenaTraduccion(302), mvarCadenaTraduccion(303))   'ACTIVADA , DESACTIVADA
                indice = indice + 1
                fGPS.chkGpsActivarMonitoreo.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                fInformacion.lblInfoMonitorizacion.Text = IIf(fGPS.chkGpsActivarMonitoreo.Checked, mvarCadenaTraduccion(302), mvarCadenaTraduccion(303))   'ACTIVADA , DESACTIVADA
                indice = indice + 1
                ' Byte holds tenths. For example, 25 becomes 2.5 before clamping.
                fGPS.nudGpsOffsetSincronismo.Value = Verificar_Limites_Control(ies_DatosIES(indice) / 10, fGPS.nudGpsOffsetSincronismo, True)
                indice = indice + 1
                ' Hours are stored with a +12 offset. Byte 7 gives -5, which formats as "(UTC
                ' -05:mm)", and byte 14 gives +2, which formats as "(UTC +02:mm)". The combo is
                ' set by text, so it only matches an entry written in exactly that form.
                Dim horas As Integer = CStr(ies_DatosIES(indice) - 12)
                Dim minutos As Integer = ies_DatosIES(indice + 1)
                If horas < 0 Then
                    ' The minus sign is stripped so that padding to two digits works on the
                    ' magnitude, and the sign is written out literally.
                    fGPS.cmbGpsZonasHorarias.Text = "(UTC -" + horas.ToString.Replace("-", "").PadLeft(2, "0") + ":" + minutos.ToString.PadLeft(2, "0") + ")"
                Else
                    fGPS.cmbGpsZonasHorarias.Text = "(UTC +" + horas.ToString.PadLeft(2, "0") + ":" + minutos.ToString.PadLeft(2, "0") + ")"
                End If

                ' Skips both the hour byte and the minute byte that were read without moving the
                ' index.
                indice = indice + 2
                fGPS.nudGpsHorarioVeranoMesIni.Value = Verificar_Limites_Control(ies_DatosIES(indice), fGPS.nudGpsHorarioVeranoMesIni, True)
                indice = indice + 1
                fGPS.nudGpsHorarioVeranoMesFin.Value = Verificar_Limites_Control(ies_DatosIES(indice), fGPS.nudGpsHorarioVeranoMesFin, True)
                indice = indice + 1
                fGPS.nudGpsRadioBorneoMaximo.Value = Verificar_Limites_Control((ies_DatosIES(indice) * 256) + ies_DatosIES(indice + 1), fGPS.nudGpsRadioBorneoMaximo, True)
                indice = indice + 2

                ' Five bytes become three strings: degrees, minutes and hemisphere, in positions 0
                ' to 2.
                Dim lat() As String = BytesToCoordenadasGeograficas("Lat", ies_DatosIES, indice, 5)
                fGPS.mskGpsLatTeoricaGrados.Text = lat(0)
                fGPS.mskGpsLatTeoricaMinutos.Text = lat(1)
                fGPS.cmbGpsLatTeorica.Text = lat(2)

                indice = indice + 5
                ' Longitude is requested with translated label 362 rather than a literal, and the
                ' lat array is reused for the result.
                lat = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), ies_DatosIES, indice, 5)
                fGPS.mskGpsLonTeoricaGrados.Text = lat(0)
                fGPS.mskGpsLonTeoricaMinutos.Text = lat(1)
                fGPS.cmbGpsLonTeorica.Text = lat(2)
                Return 3
            End If

            ' Rhythm layout: 0 range in miles, 1-4 candelas as an unsigned 32-bit value, 5-6
            ' selected rhythm, 7 peak hours in tenths, 8 latitude value, 9 zero-activated value,
            ' 10 latitude combo index.
            If ies_Codigo = 179 Then 'IES 179=Ritmo Seleccionado, 1, 37
                indice = indice + 1
                fRitmos.nudRitmoAlcanceMillas.Value = Verificar_Limites_Control(ies_DatosIES(indice), fRitmos.nudRitmoAlcanceMillas, True)
                indice = indice + 1
                fRitmos.nudRitmoAlcanceCandelas.Value = Verificar_Limites_Control(BytesToUint32(ies_DatosIES, indice, 4), fRitmos.nudRitmoAlcanceCandelas, True)
                indice = indice + 4
                fRitmos.nudRitmoSeleccionado.Value = Verificar_Limites_Control((ies_DatosIES(indice) * 256) + ies_DatosIES(indice + 1), fRitmos.nudRitmoSeleccionado, True)
                indice = indice + 2
                fRitmos.nudRitmoHorasPico.Value = Verificar_Limites_Control(ies_DatosIES(indice) / 10, fRitmos.nudRitmoHorasPico, True)
                indice = indice + 1
                fRitmos.nudRitmosLatitud.Value = Verificar_Limites_Control(ies_DatosIES(indice), fRitmos.nudRitmosLatitud, True)
                indice = indice + 1
                fRitmos.nudRitmoCeroActivado.Value = Verificar_Limites_Control(ies_DatosIES(indice), fRitmos.nudRitmoCeroActivado, True)
                indice = indice + 1
                fRitmos.cmbLatitud.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fRitmos.cmbLatitud, True)

                ' For GES beacons that are not solar, peak hours and latitude are overwritten with
                ' 0 after decoding, so the payload values for them are discarded.
                If mvarTipoBaliza = eTipoBaliza.GES Then
                    If EsBalizaTipoSolar() = False Then
                        fRitmos.nudRitmoHorasPico.Value = 0
                        fRitmos.nudRitmosLatitud.Value = 0
                    End If
                End If

                Return 4
            End If

            ' Powerbank layout: 0 type, 1-4 power, 5-8 maximum LED consumption, 9-12 minimum LED
            ' consumption, 13-16 temperature alarm (four-byte floats), 17-18 attenuations, 19-22
            ' low-battery flags for BT, GPS, display and communications.
            If ies_Codigo = 198 Then 'IES 198=Powerbank, 1, 66
                indice = indice + 1
                fRitmos.cmbPowerTipoPowerBank.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fRitmos.cmbPowerTipoPowerBank, True)
                indice = indice + 1
                ' The power value is shown as corrected text in a label rather than clamped into a
                ' numeric control.
                fRitmos.lblPowerPotenciaPowerBank.Text = CorreccionDecimal(BytesToFloat(ies_DatosIES, indice, 4))
                indice = indice + 4
                fRitmos.nudPowerMaxConsumoLeds.Value = Verificar_Limites_Control(BytesToFloat(ies_DatosIES, indice, 4), fRitmos.nudPowerMaxConsumoLeds, True)
                indice = indice + 4
                fRitmos.nudPowerMinConsumoLeds.Value = Verificar_Limites_Control(BytesToFloat(ies_DatosIES, indice, 4), fRitmos.nudPowerMinConsumoLeds, True)
                indice = indice + 4
                fRitmos.nudPowerAlarmaTemperatura.Value = Verificar_Limites_Control(BytesToFloat(ies_DatosIES, indice, 4), fRitmos.nudPowerAlarmaTemperatura, True)
                indice = indice + 4
                fRitmos.nudPowerAlTemp_Atenuacion.Value = Verificar_Limites_Control(ies_DatosIES(indice), fRitmos.nudPowerAlTemp_Atenuacion, True)
                indice = indice + 1
                fRitmos.nudPowerAlBat_Atenuacion.Value = Verificar_Limites_Control(ies_DatosIES(indice), fRitmos.nudPowerAlBat_Atenuacion, True)
                indice = indice + 1
                fRitmos.chkPowerAlBat_BT.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                indice = indice + 1
                fRitmos.chkPowerAlBat_GPS.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                indice = indice + 1
                fRitmos.chkPowerAlBat_Display.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                indice = indice + 1
                fRitmos.chkPowerAlBat_Comunicaciones.Checked = IIf(ies_DatosIES(indice) = 1, True, False)


                Return 5
            End If


            ' Protection layout up to offset 4 depends on beacon type. Offsets 0 and 1 are panels
            ' and colour, and offset 2 is divergence. GEM then has maximum Io at 3-4, and GES has
            ' the thermal limit at 3-4. For either type the index then moves to 5. Other types
            ' skip these fields, so the index stays at 1 and lands on 3 instead.
            If ies_Codigo = 0 Then 'IES 0=Configuracion Protecciones, 1, 58
                indice = indice + 1
                fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.cmbConfProPanelesSolares, True)
                indice = indice + 1
                fConfiguracion.cmbConfProColor.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.cmbConfProColor, True)

                If mvarTipoBaliza = eTipoBaliza.GEM Then
                    indice = indice + 1
                    fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.cmbConfProDivergencia, True)
                    indice = indice + 1
                    ' Big-endian 16-bit value written as decimal text into a label.
                    fConfiguracion.lblIoMaxima.Text = (ies_DatosIES(indice) * 256) + ies_DatosIES(indice + 1)
                ElseIf mvarTipoBaliza = eTipoBaliza.GES Then
                    indice = indice + 1
                    Dim valDivergencia As Integer = ies_DatosIES(indice)
                    ' The firmware version string is converted to a number. Versions below 4
                    ' encode divergence either as a small code (0 to 3) or as a value in tenths.
                    If CDbl(mvarFirmwareBaliza) < 4 Then
                        Select Case valDivergencia
                            Case 0
                                fConfiguracion.cmbConfProDivergencia.Text = "1.5"
                            Case 1
                                fConfiguracion.cmbConfProDivergencia.Text = "2"
                            Case 2
                                fConfiguracion.cmbConfProDivergencia.Text = "5"
                            Case 3
                                fConfiguracion.cmbConfProDivergencia.Text = "12"
                            Case Else


                                ' Tenths values map to text. For example, 15 gives "1.5" and 120
                                ' gives "12". The comma is replaced so the text uses a dot
                                ' regardless of the decimal separator.
                                If valDivergencia = 15 Or
                            valDivergencia = 20 Or
                            valDivergencia = 43 Or
                            valDivergencia = 50 Or
                            valDivergencia = 120 Then
                                    fConfiguracion.cmbConfProDivergencia.Text = (valDivergencia / 10).ToString.Replace(",", ".")
                                Else
                                    ' Any unlisted value selects whatever
                                    ' Verificar_Limites_Control returns for the out-of-range input
                                    ' 255.
                                    fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(255, fConfiguracion.cmbConfProDivergencia, True)
                                End If

                        End Select
                    Else
                        ' From firmware 4 on, only these tenths values are accepted. For example,
                        ' 33 shows as "3.3" and 80 as "8".
                        If valDivergencia = 10 Or
                            valDivergencia = 15 Or
                            valDivergencia = 20 Or
                            valDivergencia = 23 Or
                            valDivergencia = 33 Or
                            valDivergencia = 43 Or
                            valDivergencia = 50 Or
                            valDivergencia = 80 Or
                            valDivergencia = 100 Or
                            valDivergencia = 120 Then
                            fConfiguracion.cmbConfProDivergencia.Text = (valDivergencia / 10).ToString.Replace(",", ".")
                        Else
                            fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(255, fConfiguracion.cmbConfProDivergencia, True)
                        End If
                    End If
                    indice = indice + 1
                    ' Thermal limit as a big-endian 16-bit value at GES offsets 3-4.
                    fConfiguracion.txtProMF20_lim_termico.Text = ies_DatosIES(indice) * 256 + ies_DatosIES(indice + 1)

                End If

                If mvarTipoBaliza = eTipoBaliza.GEM Then
                    ' Moving by two passes the second byte of the 16-bit field, landing on offset
                    ' 5.
                    indice = indice + 2
                    fConfiguracion.chkConfConectorPowerBank.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                Else
                    indice = indice + 2
                    ' Byte in hundredths. For example, 50 gives 0.5. A value outside the control's
                    ' range falls back to 1 instead of being clamped.
                    fConfiguracion.nudConfProFreg.Value = If(ies_DatosIES(indice) / 100 < fConfiguracion.nudConfProFreg.Minimum OrElse ies_DatosIES(indice) / 100 > fConfiguracion.nudConfProFreg.Maximum, 1D, CDec(ies_DatosIES(indice) / 100))
                End If


                indice = indice + 1
                ' The shared tail starts here: offset 6 timeout, then offset 7, whose meaning
                ' depends on beacon type.
                fConfiguracion.nudProTimeoutEfemerides.Value = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.nudProTimeoutEfemerides, True)

                If mvarTipoBaliza = eTipoBaliza.GES Then
                    indice = indice + 1
                    fConfiguracion.nudConfNivel.Value = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.nudConfNivel, True)
                Else
                    indice = indice + 1
                    fConfiguracion.nudProIrdaWakeUpMando.Value = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.nudProIrdaWakeUpMando, True)
                End If

                indice = indice + 1
                fConfiguracion.nudProMinutosSleepGps.Value = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.nudProMinutosSleepGps, True)
                indice = indice + 1
                fConfiguracion.nudProMinutosWakeUpGps.Value = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.nudProMinutosWakeUpGps, True)
                indice = indice + 1
                fConfiguracion.nudProMinSatelitesSincroGps.Value = Verificar_Limites_Control(ies_DatosIES(indice), fConfiguracion.nudProMinSatelitesSincroGps, True)
                indice = indice + 1
                ' Byte holds tenths, as with the other tenth-scaled fields.
                fConfiguracion.nudProCalidadMinGps.Value = Verificar_Limites_Control(ies_DatosIES(indice) / 10, fConfiguracion.nudProCalidadMinGps, True)
                indice = indice + 1
                ' Big-endian 16-bit displacement in metres, followed by a 16-bit auto-sleep time.
                fConfiguracion.nudProMaxDesplazamientoMetros.Value = Verificar_Limites_Control(ies_DatosIES(indice) * 256 + ies_DatosIES(indice + 1), fConfiguracion.nudProMaxDesplazamientoMetros, True)
                indice = indice + 2
                fConfiguracion.nudProTiempoAutoSleep.Value = Verificar_Limites_Control(ies_DatosIES(indice) * 256 + ies_DatosIES(indice + 1), fConfiguracion.nudProTiempoAutoSleep, True)
                indice = indice + 2
                ' Two four-byte floats for the battery OFF and ON alarm levels.
                fConfiguracion.nudProAlarmaBateriaOFF.Value = Verificar_Limites_Control(BytesToFloat(ies_DatosIES, indice, 4), fConfiguracion.nudProAlarmaBateriaOFF, True)
                indice = indice + 4
                fConfiguracion.nudProAlarmaBateriaON.Value = Verificar_Limites_Control(BytesToFloat(ies_DatosIES, indice, 4), fConfiguracion.nudProAlarmaBateriaON, True)
                indice = indice + 4
                ' Eight-byte serial text, mirrored onto the information form.
                fConfiguracion.txtProNsBaliza.Text = BytesToString(ies_DatosIES, indice, 8)
                fInformacion.txtInfoNsBaliza.Text = fConfiguracion.txtProNsBaliza.Text
                indice = indice + 8
                fConfiguracion.nudProAlPanelSolar.Value = Verificar_Limites_Control(ies_DatosIES(indice) * 256 + ies_DatosIES(indice + 1), fConfiguracion.nudProAlPanelSolar, True)
                indice = indice + 2
                fConfiguracion.nudProPanelSolarActivado.Value = Verificar_Limites_Control(BytesToFloat(ies_DatosIES, indice, 4), fConfiguracion.nudProPanelSolarActivado, True)
                indice = indice + 4
                fConfiguracion.nudProPanelSolarDesactivado.Value = Verificar_Limites_Control(BytesToFloat(ies_DatosIES, indice, 4), fConfiguracion.nudProPanelSolarDesactivado, True)
                ' Together with the next line, this moves past the four-byte float and then skips
                ' six more bytes that are never read.
                indice = indice + 6
                indice = indice + 4

                ' The same four bytes are read as a float for GEM and as an unsigned 32-bit value
                ' for GES. Other types leave both labels unchanged, but the index still advances.
                If mvarTipoBaliza = eTipoBaliza.GEM Then
                    fConfiguracion.lblProPotenciaSolar.Text = CorreccionDecimal(BytesToFloat(ies_DatosIES, indice, 4))
                ElseIf mvarTipoBaliza = eTipoBaliza.GES Then
                    fConfiguracion.lblIoMinima.Text = BytesToUint32(ies_DatosIES, indice, 4)
                End If
                indice = indice + 4
                fConfiguracion.lblProOrientacion.Text = CorreccionDecimal(BytesToFloat(ies_DatosIES, indice, 4))
                indice = indice + 4
                fConfiguracion.lblProVmpp.Text = CorreccionDecimal(BytesToFloat(ies_DatosIES, indice, 4))
                indice = indice + 4
                fConfiguracion.lblProTensionBaliza.Text = CorreccionDecimal(BytesToFloat(ies_DatosIES, indice, 4))
                indice = indice + 4
                fConfiguracion.lblProPotenciaLed.Text = CorreccionDecimal(BytesToFloat(ies_DatosIES, indice, 4))
                indice = indice + 4
                ' Assigns Text directly, so this value bypasses the range clamping used for the
                ' other numeric controls.
                fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(BytesToFloat(ies_DatosIES, indice, 4))
                indice = indice + 4
                Dim HwModelo As Int32 = ies_DatosIES(indice)
                ' An in-range model byte selects the matching list entry and mirrors it to the
                ' information form. For example, 0 selects the first entry.
                If HwModelo < fConfiguracion.lstHwLed.Count Then
                    fConfiguracion.cmbConfProHwLed.SelectedIndex = HwModelo
                    fInformacion.lblInfoVersionHwLeds.Text = fConfiguracion.cmbConfProHwLed.Text
                Else
                    ' 255 selects the last list entry and warns. Basic users get message 616, and
                    ' other users get 617 with the selected text.
                    If HwModelo = 255 Then
                        fConfiguracion.cmbConfProHwLed.SelectedIndex = fConfiguracion.lstHwLed.Count - 1
                        If mvarModoUsuario = eModoUsuario.Básico Then
                            MsgBoxOni(mvarCadenaTraduccion(616), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        Else
                            MsgBoxOni(mvarCadenaTraduccion(617) + fConfiguracion.cmbConfProHwLed.Text, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        End If
                    Else
                        ' Any other out-of-range byte leaves the selection unchanged and only
                        ' shows a warning.
                        Dim txtHwMsg As String
                        txtHwMsg = mvarCadenaTraduccion(619)
                        ' Parses as (mvarModoUsuario = Básico) = False, so the raw model number is
                        ' appended only outside basic mode.
                        If mvarModoUsuario = eModoUsuario.Básico = False Then
                            txtHwMsg = txtHwMsg + vbCrLf + vbCrLf + mvarCadenaTraduccion(765) + " " + HwModelo.ToString + " (0=A,1=B,2=C,...)"
                        End If
                        MsgBoxOni(txtHwMsg, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    End If
                End If

                indice = indice + 1
                ' Big-endian 16-bit value in hundredths. For example, bytes 1,244 give 500/100 =
                ' 5. Dividing by the Single 100.0F gives a Single result, so 0xFFFF produces about
                ' 655.35 but not exactly.
                Dim valFPWM As Double = (ies_DatosIES(indice) * 256 + ies_DatosIES(indice + 1)) / 100.0F 'Si el valor es 0XFFFF (0XFF= 255+255 = 655,35)entonces se fuerza a 1hz, borrar de momento

                ' The tolerance comparison catches the inexact 655.35 that 0xFFFF produces and
                ' forces it to 1 before clamping.
                If Math.Abs(valFPWM - 655.35) < 0.001 Then
                    valFPWM = 1
                End If

                fConfiguracion.nudConfProFpwm.Value = Verificar_Limites_Control(valFPWM, fConfiguracion.nudConfProFpwm, True)

                Return 6
            End If

            If ies_Codigo = 19328 Then 'IES 19328=Configuracion (Menu 9) , 1, 3
                ' Message 21 is marked active whenever this IES arrives, whatever the payload
                ' says.
                fComunicacion.chkComMsg21.Checked = True

                indice = indice + 1
                fComunicacion.chkAISactivado.Checked = IIf(ies_DatosIES(indice) = 1, True, False)
                indice = indice + 1

                ' Offset 1 is the message-6 mode. A value of 0 or above 2 turns message 6 off, and
                ' 1 or 2 turns it on and selects type index 0 or 1.
                Dim ModoTx As Integer = ies_DatosIES(indice)
                If ModoTx = 0 Or ModoTx > 2 Then
                    fComunicacion.chkComMsg6.Checked = False
                Else
                    If ModoTx >= 1 And ModoTx <= 2 Then
                        fComunicacion.chkComMsg6.Checked = True
                        fComunicacion.cmbComAisTipoMsg6s.SelectedIndex = ies_DatosIES(indice) - 1
                    End If
                End If
                'Indice=4:cmbComAisTipoAIS_ReadOnly
                Dim TipoAis As Integer = 0
                indice = indice + 1
                ' Offset 2 is the AIS type. Values 0 to 2 select directly, and any value of 3 or
                ' more selects entry 3 and shows the undetermined text from translation 618.
                TipoAis = ies_DatosIES(indice)
                If TipoAis < 3 Then
                    fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = TipoAis
                    fComunicacion.lblAISTipoAisSinDeterminar.Visible = False
                Else
                    fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = 3
                    fComunicacion.lblAISTipoAisSinDeterminar.Text = mvarCadenaTraduccion(618)
                    fComunicacion.lblAISTipoAisSinDeterminar.Visible = True
                End If

                Return 8
            End If

            If ies_Codigo = 19341 Then 'IES 19341=Personalizacion del Software en Modos del Menú,1,82

                ' The whole payload is handed over at once, so its layout is decoded inside that
                ' routine rather than through the running index.
                Rellenar_Controles_CONFIGURACION(ies_DatosIES)

                Return 7
            End If

            If ies_Codigo = 228 Then 'IES 228=Numero de Instalacion,1,2
                indice = indice + 1
                ' Big-endian 16-bit installation number at offsets 0-1. This branch also returns
                ' "8".
                fConfiguracion.nudProNumInstalacion.Value = Verificar_Limites_Control(ies_DatosIES(indice) * 256 + ies_DatosIES(indice + 1), fConfiguracion.nudProNumInstalacion, True)
                Return 8
            End If

            If ies_Codigo = 65510 Then  'IES 65510 NS Fijo,1,4
                indice = indice + 1
                ' Bytes 0 to 2 form a 24-bit number, followed by " - ", byte 3, "/" and byte 4.
                ' For example, bytes 0,1,2,5,12 give "258 - 5/12".
                fInformacion.lblInfoNsDestellador.Text = ((ies_DatosIES(indice) * 256 * 256) + (ies_DatosIES(indice + 1) * 256) + ies_DatosIES(indice + 2)).ToString + " - "
                indice = indice + 3
                fInformacion.lblInfoNsDestellador.Text = fInformacion.lblInfoNsDestellador.Text + ies_DatosIES(indice).ToString + "/"
                indice = indice + 1
                fInformacion.lblInfoNsDestellador.Text = fInformacion.lblInfoNsDestellador.Text + ies_DatosIES(indice).ToString
                Return 9
            End If

            If ies_Codigo = 260 Then 'IES 260=Número de serie Nº so 4pictos, 1, 21
                indice = indice + 1
                ' Payload offset 0 is skipped, and the 20 bytes from offset 1 become the part
                ' number, mirrored onto the information form.
                fConfiguracion.txtProPartNumber.Text = BytesToString(ies_DatosIES, indice, 20)
                fInformacion.txtInfoPartNumber.Text = fConfiguracion.txtProPartNumber.Text
                Return 10
            End If

            'Sin valor devuelto   
            Return "Trama no encontrada"

        Catch ex As Exception
            ' Any exception, such as a read past a short payload, is reported and returned as
            ' text. Controls assigned before the failure keep their new values.
            MsgBoxOni("SBD Error 1: " + ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return "Error: " + ex.Message
        End Try
    End Function

#End Region

End Class
