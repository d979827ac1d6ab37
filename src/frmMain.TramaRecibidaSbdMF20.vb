' Decodes one SBD frame received from an MF20 beacon and loads its fields into the controls of the
' program's settings forms, returning a short code that tells the caller which block was decoded.
' The frame is checked with CRC16 first, and the user may choose to go on after a failure. A
' 24-bit block identifier is then read from bytes 7 to 9. The payload between byte 11 and the last
' two bytes is walked with a running index, reading each field at a fixed offset.
' Write-acknowledgement frames go to ProcesarTrama_RecibidaSBD_DeRepuestaEscritura or
' Rellenar_Controles_CONFIGURACION instead, and any exception is shown in a message box and
' returned as an "Error: ..." string.
Imports elnevo.ModComun
Imports elnevo.ModConstantes.ModBluetooth
Imports elnevo.ModConstantes.ModSBD
Imports elnevo.ModConstantes.ModUDP
Imports elnevo.ModConstantes
Imports elnevo.ModControles
Imports elnevo.ModMsgBox
Imports System.Resources
Imports System.Text
Imports elnevo.ModConstantes.TBrujula
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.ListView
Imports Syncfusion.WinForms.Input
Imports VB = Microsoft.VisualBasic
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Messages
Imports System.Net.WebSockets
Imports elnevo.ModTramas
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "0" to "16" for a decoded block, or plain text for a refused checksum, a write
    ''' frame, an unknown identifier or an exception, so callers can tell the outcomes apart. The
    ''' form controls (fFotocelula, fComunicacion, fGps, fRitmos, fConfiguracion, fInformacion,
    ''' fLAN, fGSM) are filled as a side effect.
    ''' </summary>
    Private Function Procesar_Trama_RecibidaSBD_MF20(TramaIn As Byte()) As String
        ' cont is the payload cursor. It starts at -1 so that the "cont = cont + 1" before the
        ' first read lands on index 0. Every later advance must equal the width of the field just
        ' read, or all following fields shift.
        Dim cont As Integer
        Dim valor_int As Integer
        Dim arrayDatosIn() As Byte
        Dim byteLow As Byte
        Dim byteHigh As Byte

        Try
            'Comprobamos el checksum:
            If Not VerificarCRC16(TramaIn) Then
                ' Answering Yes carries on parsing the frame even though its CRC did not match;
                ' only No stops here.
                If MsgBoxOni("Checksum error! " & mvarCadenaTraduccion(968), vbQuestion, vbYesNo, "SBD", Nothing) = vbNo Then
                    Return "Checksum error!"
                End If
            End If

            cont = -1

            ' The four fixed header bytes mark an MF20 frame, and a match simply falls through to
            ' the decoding below.
            If (TramaIn(0) = &H23) And (TramaIn(1) = &H4D) And (TramaIn(2) = &H46) And (TramaIn(3) = &H32) Then
                'El primer byte indica que es una MF20.
            Else
                ' Only a non-matching header with byte 5 equal to 1 is rejected; any other
                ' non-matching frame is still decoded as if it were MF20.
                If TramaIn(5) = &H1 Then
                    'La baliza responde con una trama ASCII válida a la escritura.
                    Return "Trama de escritura, no de lectura."
                End If

            End If


            ' Frames of exactly 13 or 16 bytes are treated as write answers before the identifier
            ' is read, so these lengths never reach the block decoding.
            If (TramaIn.Length = 13) Or (TramaIn.Length = 16) Then
                'La baliza responde con una trama ASCII válida a la escritura.
                Return ProcesarTrama_RecibidaSBD_DeRepuestaEscritura(TramaIn)
            End If


            ' The identifier is a 24-bit big-endian number, for example bytes 00 4B 8D give &H4B8D
            ' and bytes 00 00 51 give &H51.
            valor_int = TramaIn(7) * 65536 + TramaIn(8) * 256 + TramaIn(9)

            ' The payload drops the first 11 and the last 2 bytes; a 40-byte frame gives 27 bytes,
            ' TramaIn(11) to TramaIn(37). Frames shorter than 13 bytes throw here or at the index
            ' reads above and end in the Catch.
            ReDim arrayDatosIn(TramaIn.Length - 13 - 1)
            Array.Copy(TramaIn, 11, arrayDatosIn, 0, TramaIn.Length - 13)

            ' Runs for every identifier, including write answers and unknown types, before any
            ' block is matched.
            Inicializar_Checks_cmbSbd()

            ' Each block ends with a Return. This matters because valor_int is reused as scratch
            ' inside the blocks and must not be compared again afterwards. Here the first 15
            ' payload bytes are shown as the version text.
            If valor_int = &HE6 Then 'VER
                'Version del Firmware 
                fInformacion.txtInfoNombre.Text = BytesToString(arrayDatosIn, 0, 15)
                Return "0"
            End If

            ' Photocell block: mode at 0, standby at 1, byte 2 skipped, delay at 3, hibernation at
            ' 4, hibernation start at 5-6 and end at 7-8, astronomical clock at 9, safety offset
            ' at 10 and attenuation at 11.
            If valor_int = &H51 Then
                'MF20 - Fotocélula 
                cont = cont + 1
                fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fFotocelula.cmbFotoModoFuncionamiento, True)
                cont = cont + 1
                ' Only a byte equal to 1 checks the box; any other value, including 2, leaves it
                ' unchecked.
                fFotocelula.chkMF20_Standby.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                cont = cont + 1
                fFotocelula.nudFotoRetardoFotocelula.Value = Verificar_Limites_Control(arrayDatosIn(cont), fFotocelula.nudFotoRetardoFotocelula, True)
                cont = cont + 1
                fFotocelula.chkFotoHibernacion.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                ' Only two bytes of the date come from the frame; the year is always the current
                ' year.
                fFotocelula.dtpFotoHibernacion_FechaIni.Value = Verificar_Limites_Control_Fecha(Now.Year, arrayDatosIn(cont), arrayDatosIn(cont + 1), fFotocelula.dtpFotoHibernacion_FechaIni)
                cont = cont + 2
                fFotocelula.dtpFotoHibernacion_FechaFin.Value = Verificar_Limites_Control_Fecha(Now.Year, arrayDatosIn(cont), arrayDatosIn(cont + 1), fFotocelula.dtpFotoHibernacion_FechaFin)
                cont = cont + 2
                ' Unlike the other flags, any nonzero byte checks this box, and the same byte also
                ' selects the combo index.
                fFotocelula.chkFotoRelojAstronomico.Checked = IIf((arrayDatosIn(cont) = 0), False, True)
                fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fFotocelula.cmbFotoMf20RelojAstronomico, True)
                cont = cont + 1
                fFotocelula.nudFotoOffsetSeguridad.Value = Verificar_Limites_Control(arrayDatosIn(cont), fFotocelula.nudFotoOffsetSeguridad, True)
                cont = cont + 1
                fFotocelula.nudFotoAtenuacion.Value = Verificar_Limites_Control(arrayDatosIn(cont), fFotocelula.nudFotoAtenuacion, True)

                ' Both branches leave cont at 14, so the thresholds below are read from 16-17 and
                ' 18-19 in every mode. The Else adds 3 because the sunset read ends on 14, not 15.
                If fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 2 Then
                    cont = cont + 1
                    byteHigh = arrayDatosIn(cont) 'Los bytes estan en litter indian windows 8086 por lo que los datos recibidos estaran primero los alto que los bajos      
                    byteLow = arrayDatosIn(cont + 1)
                    ' The value is minutes since midnight, for example 01 68 gives 360, which is
                    ' 06:00. A value of 1440 or more gives an hour of 24 or more, and New Date
                    ' throws into the Catch.
                    valor_int = byteHigh * 256 + byteLow
                    Dim hh As Integer = valor_int \ 60
                    Dim mm As Integer = valor_int Mod 60
                    fFotocelula.dtpFotoMf20_Orto.Value = New Date(Now.Year, Now.Month, Now.Day, hh, mm, 0)

                    cont = cont + 2
                    byteHigh = arrayDatosIn(cont) 'Los bytes estan en litter indian windows 8086 por lo que los datos recibidos estaran primero los alto que los bajos      
                    byteLow = arrayDatosIn(cont + 1)
                    valor_int = byteHigh * 256 + byteLow
                    Dim hh2 As Integer = valor_int \ 60
                    Dim mm2 As Integer = valor_int Mod 60
                    fFotocelula.dtpFotoMf20_Ocaso.Value = New Date(Now.Year, Now.Month, Now.Day, hh2, mm2, 0)
                Else
                    cont = cont + 3
                End If

                'UMBRALES:
                valor_int = 0
                ' The flag is raised only around the night threshold; the day threshold below is
                ' assigned after it has been cleared again.
                fFotocelula.mvarActualizandoSlider = True 'Para que no se dispare 3 veces

                cont = cont + 2
                byteHigh = arrayDatosIn(cont) 'Los bytes estan en litter indian windows 8086 por lo que los datos recibidos estaran primero los alto que los bajos      
                byteLow = arrayDatosIn(cont + 1)
                valor_int = byteHigh * 256 + byteLow
                ' The raw 16-bit reading goes through DatoToLux before it is range-checked against
                ' the control.
                valor_int = DatoToLux(valor_int)
                fFotocelula.nudFotoUmbralNoche.Value = Verificar_Limites_Control(valor_int, fFotocelula.nudFotoUmbralNoche, True)

                fFotocelula.mvarActualizandoSlider = False

                cont = cont + 2
                byteHigh = arrayDatosIn(cont) 'Los bytes estan en litter indian windows 8086 por lo que los datos recibidos estaran primero los alto que los bajos      
                byteLow = arrayDatosIn(cont + 1)
                valor_int = byteHigh * 256 + byteLow
                valor_int = DatoToLux(valor_int)
                fFotocelula.nudFotoUmbralDia.Value = Verificar_Limites_Control(valor_int, fFotocelula.nudFotoUmbralDia, True)

                'Actualizo los datos de la FOTOCELULA
                fInformacion.txtInfoModoFotocelula.Text = fFotocelula.cmbFotoModoFuncionamiento.Text
                Return "1"
            End If


            ' Communications block: Bluetooth flag at 0, Bluetooth password at 1-2, wake-up at 3,
            ' sleep at 4, IrDA password at 5-6, display at 7, language at 8, remote-control port
            ' at 9, Modbus id at 10, and baud, parity and stop bits at 11 to 13.
            If valor_int = &H65 Then
                'MF20 - Comunicaciones 
                cont = cont + 1
                fComunicacion.chkComBluetoothActivo.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                ' The 16-bit value is written as decimal text with no padding, so 00 7B shows
                ' "123" and not "0123".
                fComunicacion.txtComBluetoothPass.Text = (arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1))
                cont = cont + 2

                ' Only the upper bound is enforced here, with Math.Min instead of
                ' Verificar_Limites_Control.
                fComunicacion.nudComBluetoothTiempoWakeUp.Value = Math.Min(arrayDatosIn(cont), fComunicacion.nudComBluetoothTiempoWakeUp.Maximum)
                cont = cont + 1
                fComunicacion.nudComBluetoothTiempoSleep.Value = Math.Min(arrayDatosIn(cont), fComunicacion.nudComBluetoothTiempoSleep.Maximum)
                cont = cont + 1
                fComunicacion.txtComIrdaPass.Text = (arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1))
                cont = cont + 2

                fComunicacion.chkComDisplayActivo.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                fComunicacion.cmbComDisplayIdioma.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fComunicacion.cmbComDisplayIdioma, True)
                cont = cont + 1
                fComunicacion.cmbComPuertoTelemando.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fComunicacion.cmbComPuertoTelemando, True)
                cont = cont + 1
                fComunicacion.nudComIdModbus.Value = Verificar_Limites_Control(arrayDatosIn(cont), fComunicacion.nudComIdModbus, True)
                cont = cont + 1
                fComunicacion.cmbComModBus_Baudios.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fComunicacion.cmbComModBus_Baudios, True)
                cont = cont + 1
                fComunicacion.cmbComModBus_Paridad.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fComunicacion.cmbComModBus_Paridad, True)
                cont = cont + 1
                fComunicacion.cmbComModBus_StopBits.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fComunicacion.cmbComModBus_StopBits, True)

                ' The LAN form mirrors the serial Modbus settings just loaded, so both forms show
                ' the same indices.
                fLAN.cmbLanModBus_Baudios.SelectedIndex = fComunicacion.cmbComModBus_Baudios.SelectedIndex
                fLAN.cmbLanModBus_Paridad.SelectedIndex = fComunicacion.cmbComModBus_Paridad.SelectedIndex
                fLAN.cmbLanModBus_StopBits.SelectedIndex = fComunicacion.cmbComModBus_StopBits.SelectedIndex


                ModificarFormato_ControlesCasosEspeciales()

                Return "2"
            End If

            ' GPS block: sync flag at 0, monitoring flag at 1, offset at 2, time zone at 3-4,
            ' summer-time months at 5 and 6, swing radius at 7-8, latitude at 9-13, longitude at
            ' 14-18 and position at 19.
            If valor_int = &H97 Then
                'Inicio GPS
                cont = cont + 1
                fGps.chkGpsActivarSincro.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                fInformacion.lblInfoSincronizacion.Text = IIf(fGps.chkGpsActivarSincro.Checked, mvarCadenaTraduccion(302), mvarCadenaTraduccion(303))
                cont = cont + 1
                fGps.chkGpsActivarMonitoreo.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                fInformacion.lblInfoMonitorizacion.Text = IIf(fGps.chkGpsActivarMonitoreo.Checked, mvarCadenaTraduccion(302), mvarCadenaTraduccion(303))
                cont = cont + 1
                ' The byte holds tenths, so 25 becomes 2.5.
                fGps.nudGpsOffsetSincronismo.Value = Verificar_Limites_Control((arrayDatosIn(cont) / 10), fGps.nudGpsOffsetSincronismo, True)
                ' The configuration form's GPS-enable handler is run directly, with no sender or
                ' event arguments, once the sync settings are loaded.
                fConfiguracion.ChkMF20_ActivadoGPS_CheckedChanged(Nothing, Nothing)
                cont = cont + 1
                ' The hour is stored with a bias of 12. A byte of 7 gives -5, and with minutes 30
                ' the text is "(UTC -05:30)". A byte of 14 gives "(UTC +02:..)".
                Dim hh As Integer = CInt(CStr(arrayDatosIn(cont) - 12))
                Dim mm As Integer = arrayDatosIn(cont + 1)
                If hh < 0 Then
                    fGps.cmbGpsZonasHorarias.Text = "(UTC -" & hh.ToString.Replace("-", "").PadLeft(2, "0"c) & ":" & mm.ToString.PadLeft(2, "0"c) & ")"
                Else
                    fGps.cmbGpsZonasHorarias.Text = "(UTC +" & hh.ToString.PadLeft(2, "0"c) & ":" & mm.ToString.PadLeft(2, "0"c) & ")"
                End If
                cont = cont + 2
                fGps.nudGpsHorarioVeranoMesIni.Value = Verificar_Limites_Control(arrayDatosIn(cont), fGps.nudGpsHorarioVeranoMesIni, True)
                cont = cont + 1
                fGps.nudGpsHorarioVeranoMesFin.Value = Verificar_Limites_Control(arrayDatosIn(cont), fGps.nudGpsHorarioVeranoMesFin, True)
                cont = cont + 1
                fGps.nudGpsRadioBorneoMaximo.Value = Verificar_Limites_Control(arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1), fGps.nudGpsRadioBorneoMaximo, True)
                cont = cont + 2

                ' Each coordinate takes 5 bytes, and the helper returns degrees, minutes and
                ' hemisphere in that order. The longitude call passes a translated label instead
                ' of the literal "Lat".
                Dim coordLatGeo() As String = BytesToCoordenadasGeograficas("Lat", arrayDatosIn, cont, 5)
                fGps.mskGpsLatTeoricaGrados.Text = coordLatGeo(0)
                fGps.mskGpsLatTeoricaMinutos.Text = coordLatGeo(1)
                fGps.cmbGpsLatTeorica.Text = coordLatGeo(2)
                cont = cont + 5

                Dim coordLonGeo() As String = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), arrayDatosIn, cont, 5)
                fGps.mskGpsLonTeoricaGrados.Text = coordLonGeo(0)
                fGps.mskGpsLonTeoricaMinutos.Text = coordLonGeo(1)
                fGps.cmbGpsLonTeorica.Text = coordLonGeo(2)
                cont = cont + 5

                fGps.cmbGpsPosicion.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fGps.cmbGpsPosicion, True)
                Return "3"
            End If

            ' Rhythm block: day range at 0, day candelas at 1-4, night range at 5, night candelas
            ' at 6-9, rhythm at 10-11, peak hours at 12, latitude at 13, byte 14, latitude combo
            ' at 15 and sync input at 16, followed by the sync offset and the output settings.
            If valor_int = &HAE Then
                'MF20 - Ritmos 
                cont = cont + 1
                fRitmos.nudRitmoAlcanceMillas_diurno.Value = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.nudRitmoAlcanceMillas_diurno, True)
                cont = cont + 1

                ' The byte order of the 4-byte unsigned value is decided by BytesToUint32, not by
                ' this code.
                fRitmos.nudRitmoAlcanceCandelas_diurno.Value = Verificar_Limites_Control(BytesToUint32(arrayDatosIn, cont, 4), fRitmos.nudRitmoAlcanceCandelas_diurno, True)
                cont = cont + 4

                fRitmos.nudRitmoAlcanceMillas.Value = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.nudRitmoAlcanceMillas, True)
                cont = cont + 1

                fRitmos.nudRitmoAlcanceCandelas.Value = Verificar_Limites_Control(BytesToUint32(arrayDatosIn, cont, 4), fRitmos.nudRitmoAlcanceCandelas, True)
                cont = cont + 4

                fRitmos.nudRitmoSeleccionado.Value = Verificar_Limites_Control(arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1), fRitmos.nudRitmoSeleccionado, True)
                cont = cont + 2

                ' Peak hours arrive in tenths, so 45 gives 4.5.
                fRitmos.nudRitmoHorasPico.Value = Verificar_Limites_Control(arrayDatosIn(cont) / 10, fRitmos.nudRitmoHorasPico, True)
                cont = cont + 1

                fRitmos.nudRitmosLatitud.Value = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.nudRitmosLatitud, True)
                cont = cont + 1

                fRitmos.nudRitmoCeroActivado.Value = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.nudRitmoCeroActivado, True)
                cont = cont + 1

                fRitmos.cmbLatitud.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.cmbLatitud, True)
                cont = cont + 1

                fGps.cmbMF20_SincroIn.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fGps.cmbMF20_SincroIn, True)
                cont = cont + 1

                ' Readings above DBT_DEVICEARRIVAL are turned negative and reduced modulo it. VB's
                ' Mod keeps the sign of the dividend, so the result stays negative before it is
                ' divided by 10.
                Dim offset As Integer = arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1)
                If offset > DBT_DEVICEARRIVAL Then
                    offset = -1 * offset
                    offset = offset Mod DBT_DEVICEARRIVAL
                End If
                fGps.nudMF20OffsetSincronismo.Value = Verificar_Limites_Control(offset / 10, fGps.nudMF20OffsetSincronismo, True)
                cont = cont + 2

                fGps.cmbMF20_SincroOut.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fGps.cmbMF20_SincroOut, True)
                cont = cont + 1
                fGps.cmbMF20_Sincro_estado_reposo.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fGps.cmbMF20_Sincro_estado_reposo, True)
                cont = cont + 1
                fGps.cmbMF20_Sincro_flanco.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fGps.cmbMF20_Sincro_flanco, True)
                cont = cont + 1
                fGps.nudMF20SalidaSincronismo.Value = Verificar_Limites_Control((arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1)), fGps.nudMF20SalidaSincronismo, True)

                'Dependiendo del tipo de baliza hay ciertos valores que se limpian porque no estan operativos:
                If mvarTipoBaliza = TABLA_BALIZAS.TIPOS.Fija_450 Then
                    If Not EsBalizaTipoSolar() Then
                        fRitmos.nudRitmoHorasPico.Value = 0
                        fRitmos.nudRitmosLatitud.Value = 0
                    End If
                End If

                Return "4"
            End If

            ' Power block: bytes 0 to 4, 13 to 17 and 21 are skipped. LED maximum and minimum
            ' power are floats at 5 and 9, battery attenuation is at 18, BT and GPS flags at 19
            ' and 20, comms at 22, DC input, battery and supply types at 23 to 25, the secondary
            ' rhythm at 26 and 27-28, and the alarm threshold at 29.
            If valor_int = &HC6 Then
                'MF20 - Ritmos 
                cont = cont + 1
                cont = cont + 1
                cont = cont + 4

                fRitmos.nudPowerMaxConsumoLeds.Value = Verificar_Limites_Control(BytesToFloat(arrayDatosIn, cont, 4), fRitmos.nudPowerMaxConsumoLeds, True)
                cont = cont + 4
                fRitmos.nudPowerMinConsumoLeds.Value = Verificar_Limites_Control(BytesToFloat(arrayDatosIn, cont, 4), fRitmos.nudPowerMinConsumoLeds, True)
                cont = cont + 4
                cont = cont + 4
                cont = cont + 1
                fRitmos.nudPowerAlBat_Atenuacion.Value = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.nudPowerAlBat_Atenuacion, True)
                cont = cont + 1
                fRitmos.chkPowerAlBat_BT.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                fRitmos.chkPowerAlBat_GPS.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                cont = cont + 1
                fRitmos.chkPowerAlBat_Comunicaciones.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                fRitmos.cmbMF20_NominalDCinput.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.cmbMF20_NominalDCinput, True)
                cont = cont + 1
                fRitmos.cmbMF20_TipoBateria.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.cmbMF20_TipoBateria, True)
                cont = cont + 1
                fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.cmbMF20_TipoAlimentacion, True)
                cont = cont + 1
                fRitmos.chkPowerRitmoSecundario.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                fRitmos.nudPowerRitmoSecundario.Value = Verificar_Limites_Control(arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1), fRitmos.nudPowerRitmoSecundario, True)
                cont = cont + 2
                fRitmos.nudPowerUmbralAlarma.Value = Verificar_Limites_Control(arrayDatosIn(cont), fRitmos.nudPowerUmbralAlarma, True)

                Return "5"
            End If

            ' Configuration block, reached when bytes 7 to 9 are all zero. Its fields run through
            ' the power output float at 76-79.
            If valor_int = &H0 Then
                'CONFIGURACION
                cont = cont + 1
                fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fConfiguracion.cmbConfProPanelesSolares, True)
                cont = cont + 1
                fConfiguracion.cmbConfProColor.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fConfiguracion.cmbConfProColor, True)

                cont = cont + 1
                valor_int = arrayDatosIn(cont)
                ' The meaning of the divergence byte depends on the beacon firmware. Below 4,
                ' codes 0 to 3 are table entries and the larger codes are tenths of a degree; from
                ' 4 on, only the tenths codes are accepted.
                If mvarFirmwareBaliza < 4 Then
                    Select Case valor_int
                        Case 0
                            fConfiguracion.cmbConfProDivergencia.Text = "1.5"
                        Case 1
                            fConfiguracion.cmbConfProDivergencia.Text = "2"
                        Case 2
                            fConfiguracion.cmbConfProDivergencia.Text = "5"
                        Case 3
                            fConfiguracion.cmbConfProDivergencia.Text = "12"
                        Case 15, 20, 43, 50, 120
                            ' Code 43 gives 4.3. The Replace keeps a dot in the text on systems
                            ' whose decimal separator is a comma.
                            fConfiguracion.cmbConfProDivergencia.Text = (valor_int / 10).ToString.Replace(",", ".")
                        Case Else
                            ' For codes outside the list, 255 is passed so that the range helper
                            ' picks the index.
                            fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(255, fConfiguracion.cmbConfProDivergencia, True)
                    End Select
                Else
                    Select Case valor_int
                        Case 10, 15, 20, 23, 33, 43, 50, 80, 100, 120
                            fConfiguracion.cmbConfProDivergencia.Text = (valor_int / 10).ToString.Replace(",", ".")
                        Case Else
                            fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(255, fConfiguracion.cmbConfProDivergencia, True)
                    End Select
                End If

                cont = cont + 1
                fConfiguracion.txtProMF20_lim_termico.Text = arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1)
                cont = cont + 2
                ' The byte holds hundredths, so 150 gives 1.5. A result outside the control's
                ' range is replaced by 1 rather than clamped.
                fConfiguracion.nudConfProFreg.Value = If(((arrayDatosIn(cont) / 100) < fConfiguracion.nudConfProFreg.Minimum) OrElse ((arrayDatosIn(cont) / 100) > fConfiguracion.nudConfProFreg.Maximum), 1, (arrayDatosIn(cont) / 100))
                cont = cont + 1
                fConfiguracion.nudProTimeoutEfemerides.Value = Verificar_Limites_Control(arrayDatosIn(cont), fConfiguracion.nudProTimeoutEfemerides, True)
                cont = cont + 1
                fConfiguracion.nudConfNivel.Value = Verificar_Limites_Control(arrayDatosIn(cont), fConfiguracion.nudConfNivel, True)

                cont = cont + 1
                fConfiguracion.nudProMinutosSleepGps.Value = Verificar_Limites_Control(arrayDatosIn(cont), fConfiguracion.nudProMinutosSleepGps, True)
                cont = cont + 1
                fConfiguracion.nudProMinutosWakeUpGps.Value = Verificar_Limites_Control(arrayDatosIn(cont), fConfiguracion.nudProMinutosWakeUpGps, True)
                cont = cont + 1
                fConfiguracion.nudProMinSatelitesSincroGps.Value = Verificar_Limites_Control(arrayDatosIn(cont), fConfiguracion.nudProMinSatelitesSincroGps, True)
                cont = cont + 1
                fConfiguracion.nudProCalidadMinGps.Value = Verificar_Limites_Control((arrayDatosIn(cont) / 10), fConfiguracion.nudProCalidadMinGps, True)
                cont = cont + 1
                fConfiguracion.nudProMaxDesplazamientoMetros.Value = Verificar_Limites_Control(arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1), fConfiguracion.nudProMaxDesplazamientoMetros, True)
                cont = cont + 2
                fConfiguracion.nudProTiempoAutoSleep.Value = Verificar_Limites_Control(arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1), fConfiguracion.nudProTiempoAutoSleep, True)
                cont = cont + 2
                fConfiguracion.nudProAlarmaBateriaOFF.Value = Verificar_Limites_Control(BytesToFloat(arrayDatosIn, cont, 4), fConfiguracion.nudProAlarmaBateriaOFF, True)
                cont = cont + 4
                fConfiguracion.nudProAlarmaBateriaON.Value = Verificar_Limites_Control(BytesToFloat(arrayDatosIn, cont, 4), fConfiguracion.nudProAlarmaBateriaON, True)
                cont = cont + 4
                ' The serial number is 8 text bytes at 24 to 31, copied to the information form as
                ' well.
                fConfiguracion.txtProNsBaliza.Text = BytesToString(arrayDatosIn, cont, 8)
                fInformacion.txtInfoNsBaliza.Text = fConfiguracion.txtProNsBaliza.Text
                cont = cont + 8

                fConfiguracion.chkMF20_ActivadoBT.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                fConfiguracion.chkMF20_ActivadoGPS.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                cont = cont + 1
                fConfiguracion.lblIoMaxima.Text = BytesToUint32(arrayDatosIn, cont, 4)
                cont = cont + 4
                fConfiguracion.nudProPanelSolarDesactivado.Value = Verificar_Limites_Control(BytesToFloat(arrayDatosIn, cont, 4), fConfiguracion.nudProPanelSolarDesactivado, True)
                cont = cont + 4

                ' Byte 42 is read only when this constant is set, but the advance below is
                ' unconditional, so later offsets do not depend on it.
                If (CTE_LIMITE_BATERIA_AIS_ACTIVO) Then
                    fComunicacion.nudProBateriaAIS.Value = Verificar_Limites_Control(arrayDatosIn(cont) / 10, fComunicacion.nudProBateriaAIS, True)
                End If

                cont = cont + 1
                fComunicacion.chkComSensores_Impacto.Checked = IIf((arrayDatosIn(cont) = 1), True, False)
                fInformacion.lblInfoSensorImpacto.Text = IIf(arrayDatosIn(cont) = 1, mvarCadenaTraduccion(111), mvarCadenaTraduccion(273))
                cont = cont + 1
                ' 0 shows "In" and any other value shows "Ext".
                fConfiguracion.txtProMF20ControlLED.Text = IIf(arrayDatosIn(cont) = 0, "In", "Ext")
                cont = cont + 1
                fConfiguracion.txtProMF20_num_pwms.Text = (arrayDatosIn(cont))
                cont = cont + 1
                fConfiguracion.cmbVersionFotodiodo.SelectedIndex = Verificar_Limites_Control(arrayDatosIn(cont), fConfiguracion.cmbVersionFotodiodo, True)
                cont = cont + 1
                ' Byte 47 is skipped; the minimum current starts at 48.
                cont = cont + 1
                fConfiguracion.lblIoMinima.Text = BytesToUint32(arrayDatosIn, cont, 4)
                cont = cont + 4
                fConfiguracion.lblProOrientacion.Text = CorreccionDecimal(BytesToFloat(arrayDatosIn, cont, 4))
                cont = cont + 4
                fConfiguracion.lblProVmpp.Text = CorreccionDecimal(BytesToFloat(arrayDatosIn, cont, 4))
                cont = cont + 4
                fConfiguracion.lblProTensionBaliza.Text = CorreccionDecimal(BytesToFloat(arrayDatosIn, cont, 4))
                cont = cont + 4
                fConfiguracion.lblProPotenciaLed.Text = CorreccionDecimal(BytesToFloat(arrayDatosIn, cont, 4))
                cont = cont + 4
                fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(BytesToFloat(arrayDatosIn, cont, 4))
                cont = cont + 4
                valor_int = arrayDatosIn(cont)
                ' A code inside the list selects that LED hardware entry directly. The automatic
                ' code selects the last entry and warns the user. Any other code leaves the combo
                ' unchanged and only shows a message.
                If valor_int < fConfiguracion.lstHwLed.Count Then
                    fConfiguracion.cmbConfProHwLed.SelectedIndex = valor_int
                    fInformacion.lblInfoVersionHwLeds.Text = fConfiguracion.cmbConfProHwLed.Text
                ElseIf valor_int = TABLA_BALIZAS.TIPOS_EFECTOS_LED.Tipo_255_Automatic Then 'Si lo detecto automaticamente todavia no esta metido tengo que indicar cual es para meterlo y poder dar de alta la caja
                    fConfiguracion.cmbConfProHwLed.SelectedIndex = fConfiguracion.lstHwLed.Count - 1
                    If mvarModoUsuario = mvarModoUsuario.INSTALACION Then
                        Call MsgBoxOni(mvarCadenaTraduccion(616), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Else
                        Call MsgBoxOni(mvarCadenaTraduccion(617) & fConfiguracion.cmbConfProHwLed.Text, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    End If

                Else 'Caso en el que aparece un nuevo tipo de LEDS
                    Dim mens As String = mvarCadenaTraduccion(619)
                    If mvarModoUsuario <> mvarModoUsuario.INSTALACION Then
                        ' Outside installation mode the message also carries the raw code, with a
                        ' legend mapping it to letters.
                        mens = mens & vbCrLf & vbCrLf & mvarCadenaTraduccion(765) & " " & valor_int & " (0=A,1=B,2=C,...)"
                    End If
                    Call MsgBoxOni(mens, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                cont = cont + 1

                ' The value is hundredths, so 01 F4 gives 5.00. FF FF gives 655.35, which is
                ' treated as unset and becomes 1; the tolerance allows for rounding in the
                ' division.
                Dim valorPwm As Double = ((arrayDatosIn(cont) * 256) + arrayDatosIn(cont + 1)) / 100.0F 'High FFFF a low FFFF
                If Math.Abs(valorPwm - 655.35) < 0.001 Then
                    valorPwm = 1
                End If
                fConfiguracion.nudConfProFpwm.Value = Verificar_Limites_Control(valorPwm, fConfiguracion.nudConfProFpwm, True)

                cont = cont + 2
                ' Byte 75 is read only when this constant is set; cont still moves past it either
                ' way.
                If CTE_PRUEBAS_ZONA_BANDA_ACTIVA Then
                    fGSM.nudBanda.Value = Verificar_Limites_Control(arrayDatosIn(cont), fGSM.nudBanda, True)
                End If
                cont = cont + 1

                '6- PowerOutput -> # rqt 
                Dim ValorPowerOutput As Double = CorreccionDecimal(BytesToFloat(arrayDatosIn, cont, 4)) '#rqt
                ' A NaN float is replaced by 6553.5 before the range check.
                If Double.IsNaN(ValorPowerOutput) Then
                    ValorPowerOutput = 6553.5
                End If
                fConfiguracion.nudProPotenciaNominal.Value = Verificar_Limites_Control(ValorPowerOutput, fConfiguracion.nudProPotenciaNominal, True)
                Return "6"
            End If

            ' The write-answer identifiers pass the whole frame, not the payload, to
            ' Rellenar_Controles_CONFIGURACION.
            If valor_int = &H4B8D Then
                'RESPUESTA A TRAMA ESCRITURA
                Rellenar_Controles_CONFIGURACION(TramaIn)
                Return "7"
            End If

            If valor_int = &H4F55 Then
                'GRABACION PARAMETROS ESCRITURA 1
                Rellenar_Controles_CONFIGURACION(TramaIn)
                Return "11"
            End If

            If valor_int = &H5215 Then
                'GRABACION PARAMETROS ESCRITURA 1
                Rellenar_Controles_CONFIGURACION(TramaIn)
                ' The same identifier returns "13" for frames longer than 31 bytes and "12"
                ' otherwise.
                If TramaIn.Length > 31 Then
                    Return "13"
                Else
                    Return "12"
                End If
            End If

            If valor_int = &HE4 Then
                'Numero de inventario de la baliza
                cont = cont + 1
                ' The installation number is the 16-bit value in bytes 0-1, high byte first.
                fConfiguracion.nudProNumInstalacion.Value = Verificar_Limites_Control(arrayDatosIn(cont) * 256 + arrayDatosIn(cont + 1), fConfiguracion.nudProNumInstalacion, True)
                Return "8"
            End If

            If valor_int = &HFFE6 Then
                'NS Destellador BT
                cont = cont + 1
                ' The payload 00 30 39 0A 15 gives "12345 - 10/21": a 24-bit number, then bytes 3
                ' and 4.
                fInformacion.lblInfoNsDestellador.Text = (arrayDatosIn(cont) * 65536 + arrayDatosIn(cont + 1) * 256 + arrayDatosIn(cont + 2)) & " - "
                cont = cont + 3
                fInformacion.lblInfoNsDestellador.Text = fInformacion.lblInfoNsDestellador.Text & (arrayDatosIn(cont)) & "/"
                cont = cont + 1
                fInformacion.lblInfoNsDestellador.Text = fInformacion.lblInfoNsDestellador.Text & (arrayDatosIn(cont))
                Return "9"
            End If

            If valor_int = &H104 Then
                'Part Number
                cont = cont + 1
                ' The part number is 20 text bytes starting at payload index 0, copied to the
                ' information form as well.
                fConfiguracion.txtProPartNumber.Text = BytesToString(arrayDatosIn, cont, 20)
                fInformacion.txtInfoPartNumber.Text = fConfiguracion.txtProPartNumber.Text
                Return "10"
            End If

            If valor_int = &H527F Then
                'GRABACION PARAMETROS ESCRITURA FFF 1
                Rellenar_Controles_CONFIGURACION(TramaIn)
                Return "15"
            End If

            If valor_int = &H5243 Then
                'GRABACION PARAMETROS ESCRITURA FFF 1
                Rellenar_Controles_CONFIGURACION(TramaIn)
                Return "14"
            End If

            ' This identifier only counts for the matching beacon type, &H52AD for Fija_450 and
            ' &H51CF for Movil_401.
            If (mvarTipoBaliza = TABLA_BALIZAS.TIPOS.Fija_450 And valor_int = &H52AD) Or (mvarTipoBaliza = TABLA_BALIZAS.TIPOS.Movil_401 And valor_int = &H51CF) Then
                'GRABACION PARAMETROS ESCRITURA FFF 1
                Rellenar_Controles_CONFIGURACION(TramaIn)
                Return "16"
            End If


            ' Reached when no identifier matched; the checks from Inicializar_Checks_cmbSbd have
            ' already run.
            Return "Tipo de trama no encontrada."
        Catch ex As Exception
            ' Any exception, such as an index past the end of a short payload, is shown to the
            ' user and returned to the caller as text.
            Call MsgBoxOni("SBD Error 16: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return "Error: " & ex.Message
        End Try

    End Function

End Class
