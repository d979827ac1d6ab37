' Decodes reply frames from the beacon into the forms. Each routine takes a received byte array
' and walks a fixed field layout that starts at offset 11, advancing i past each field. It turns
' bytes into coordinates, integers, floats, flags and translated texts, then writes them into
' controls on several forms. The layout branches on mvarTipoBaliza, on frame length and on the
' firmware value. Battery voltage is written by both the test routine and the extras routine into
' the same controls and mvarTensionBateriaMf20, so the one that runs last sets the value. On a
' failed read, each routine shows a translated message with the offset reached and resumes at the
' next statement.
Imports System.IO.Ports
Imports elnevo.ModConstantes
Imports Syncfusion.SfInput
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.Controls
Partial Module ModControles

#Region "--  Lectura de parámetros MF --"

    ''' <summary>
    ''' Layout: latitude in bytes 11–15, longitude in bytes 16–20, the swing radius in 21–22 and the
    ''' alarm flag in 23. The result is an untyped Object and is set to True once the end is
    ''' reached.
    ''' </summary>
    Public Function Rellenar_Controles_GPS(datos() As Byte)
        Dim i As Integer = 11 ' Posicion en el string que se recibe
        ' Resume Next in the handler continues with the statement after the one that failed. A
        ' short frame can therefore raise one message per missing field, and the function still
        ' ends by returning True.
        On Error GoTo MalRecibido
        Dim coordenadas() As String = {0, 0, 0}
        'Calculamos los minutos y grados
        coordenadas = BytesToCoordenadasGeograficas("Lat", datos, i, 5)
        fGPS.txtGpsLatReal.Text = coordenadas(0) & "º " & coordenadas(1) & " " & coordenadas(2)
        i = i + 5
        ' Unlike the latitude call, this one passes translation entry 362 as the first argument.
        coordenadas = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), datos, i, 5)
        fGPS.txtGpsLonReal.Text = coordenadas(0) & "º " & coordenadas(1) & " " & coordenadas(2)
        i = i + 5

        ' Big-endian 16-bit value, for example bytes 1 and 44 give 1*256+44 = 300.
        fGPS.txtGpsRadioBorneoCalculado.Text = CInt(datos(i) * 256 + datos(i + 1)) 'Distancia a borneo
        i = i + 2
        fGPS.lblGpsActualmenteHayAlarmaRadioBorneo.Text = IIf(datos(i) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
        ' The colour is chosen by comparing the label text with entry 281, so it depends on the
        ' assignment just above.
        If fGPS.lblGpsActualmenteHayAlarmaRadioBorneo.Text = mvarCadenaTraduccion(281) Then
            fGPS.lblGpsActualmenteHayAlarmaRadioBorneo.ForeColor = Color.Red
        Else
            fGPS.lblGpsActualmenteHayAlarmaRadioBorneo.ForeColor = Color.Green
        End If
        Rellenar_Controles_GPS = True
        Exit Function
MalRecibido:
        MsgBoxOni(mvarCadenaTraduccion(548) & i, vbExclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function

    ''' <summary>
    ''' Reads the alarm flags, then floats and bytes at fixed offsets. Both beacon types leave i at
    ''' 21 before the battery float: B360 reads ten flags, the last without an increment, and MF20
    ''' reads nine with one, and the reserved step adds one more. For other types, i is 12 at that
    ''' point.
    ''' </summary>
    Public Function Rellenar_Controles_TEST(datos() As Byte)
        Dim i As Integer = 11 ' Posicion en el string que se recibe
        On Error GoTo MalRecibido
        Dim alarmas As String = ""
        'Alarmas
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(227) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(228) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(232) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(231) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(229) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(233) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(230) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(572) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(573) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(574) & vbNewLine
        ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(227) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(228) & vbNewLine
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(232) & vbNewLine 'FALLO PANEL
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(231) & vbNewLine ' FALLO FUSIBLE
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(233) & vbNewLine ' BATERIA DESCARGADA
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(573) & vbNewLine ' Rotura central Neos
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(963) & vbNewLine ' Rotura derecha Neos
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(964) & vbNewLine ' Rotura izquierda Neos
            i = i + 1
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(965) & vbNewLine ' Falta comunicación enter Neos Padre - Hijo
            i = i + 1
        End If

        i = i + 1 'Reservado

        'Estado actual del panel
        frmMain.txtMainVbat.Text = BytesToFloat(datos, i, 4)
        frmMain.txtMainVbat.Text = FormatNumber(frmMain.txtMainVbat.Text, 2, TriState.True, TriState.False, TriState.False)
        fTelemandos.txtTestTensionBateria.Text = frmMain.txtMainVbat.Text
        ' Shared with the extras routine. The unit suffix is added only there.
        mvarTensionBateriaMf20 = frmMain.txtMainVbat.Text
        i = i + 4
        'Tomamos el valor del firmware corriente leds (v4) o tension solar (v8)
        fTelemandos.txtTestCorrienteActualLeds.Text = BytesToUint32(datos, i, 4)
        i = i + 4
        fTelemandos.txtTestCorrientePanelSolar.Text = BytesToFloat(datos, i, 4)
        fTelemandos.txtTestCorrientePanelSolar.Text = FormatNumber(fTelemandos.txtTestCorrientePanelSolar.Text, 2, TriState.True, TriState.False, TriState.False)

        ' For MF20, the solar float is shown as the watchdog firmware version. The solar textbox
        ' is then overwritten with the LED current value.
        If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
            If IsNumeric(fTelemandos.txtTestCorrientePanelSolar.Text) Then fInformacion.lblInfoVersionFirmwareVigilante.Text = fTelemandos.txtTestCorrientePanelSolar.Text Else fInformacion.lblInfoVersionFirmwareVigilante.Text = ""
            fTelemandos.txtTestCorrientePanelSolar.Text = fTelemandos.txtTestCorrienteActualLeds.Text ' El campo solar no está funcionando en las 4D
            If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 7 Then 'Si es Wifi
                ' The firmware value is converted with CDbl only after IsNumeric accepts it, so
                ' non-numeric firmware text skips the info line.
                If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso IsNumeric(mvarFirmwareBaliza) Then
                    If CDbl(mvarFirmwareBaliza) >= 2 Then fTelemandos.txtTeleInfo.Text = mvarCadenaTraduccion(972) & ": " & fTelemandos.txtTestCorrienteActualLeds.Text & vbNewLine & vbNewLine
                End If
            End If
        End If


        ' Offsets in a B360 or MF20 frame: temperature 33–36, consumption 37–40, photocell 41–44,
        ' PWM byte 45 and accumulated Ah 46–49.
        i = i + 4
        fTelemandos.txtTestTemperatura.Text = BytesToFloat(datos, i, 4)

        i = i + 4
        'Consumo actual
        fTelemandos.txtTestCorrienteLeds.Text = FormatNumber(BytesToFloat(datos, i, 4), 0, TriState.True, TriState.False, TriState.False)
        i = i + 4
        'Fotocelula
        Dim dtestlux As Double = BytesToFloat(datos, i, 4)

        ' B360 shows the raw float and caps the display at 8000+ from 7999 up. MF20 first converts
        ' with DatoToLux and caps at 800+.
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
            If dtestlux >= 7999 Then ' Fotocelula v5 Fe
                fTelemandos.txtTestFotocelulaLux.Text = "8000+"
            Else
                fTelemandos.txtTestFotocelulaLux.Text = FormatNumber(dtestlux, 0, TriState.True, TriState.False, TriState.False)
            End If
        ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
            dtestlux = DatoToLux(dtestlux)
            If dtestlux >= 800 Then ' Véase el array MEDIDAS_FOTOCELULA_VIGILANTE_MILILUX
                fTelemandos.txtTestFotocelulaLux.Text = "800+"
            Else
                fTelemandos.txtTestFotocelulaLux.Text = FormatNumber(dtestlux, 0, TriState.True, TriState.False, TriState.False)
            End If

        End If
        'PWM
        i = i + 4
        fTelemandos.txtPWMAplicadoLeds.Text = datos(i)

        i = i + 1
        fTelemandos.txtTestCorrienteAcumuladaAh.Text = FormatNumber(BytesToFloat(datos, i, 4), 2, TriState.True, TriState.False, TriState.False)

        ' Optional extra alarm at byte 50, present only in frames of at least 53 bytes.
        If datos.Length >= 53 Then
            i = i + 4
            If datos(i) = 1 Then alarmas = alarmas & "- " & mvarCadenaTraduccion(991) & vbNewLine
        End If

        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
            ' The B360 extension reads bytes 51–55. It assumes the step to 50 above has run, which
            ' holds because 58 or more bytes also satisfies the 53 check.
            If datos.Length >= 58 Then
                i = i + 1
                Dim mv_power_PWM As Byte = datos(i)
                i = i + 1
                Dim mv_reservado As Byte = datos(i)
                i = i + 1
                Dim mv_ruta_seleccionada As Byte = datos(i)
                i = i + 1
                Dim io_minima As Byte = datos(i)
                i = i + 1
                Dim io_fotocelula As Integer = datos(i)
                ' Captured before the PWM textbox may be replaced by the minimum below, so the
                ' tooltip still shows the value from byte 45.
                Dim io_PWM_precalculado As Integer = CInt(fTelemandos.txtPWMAplicadoLeds.Text)
                fRitmos.txtPowerPWM.Text = mv_power_PWM
                ' When the photocell byte equals 6, only a fixed tooltip is set and the PWM
                ' display keeps byte 45. Otherwise it shows the minimum byte.
                If io_fotocelula <> 6 Then
                    fTelemandos.txtPWMAplicadoLeds.Text = io_minima
                    AddNewToolTip(fConfiguracion.lblIoMinima, "Internamente: " & vbNewLine & _
                              mvarCadenaTraduccion(212) & ": " & mv_ruta_seleccionada & vbNewLine & _
                              mvarCadenaTraduccion(219) & ": " & io_PWM_precalculado)
                Else
                    AddNewToolTip(fConfiguracion.lblIoMinima, "En test luminoso.")
                End If
            End If
        ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
            If datos.Length >= 56 Then
                ' Reads three PWM bytes at 51–53 only for colour index 4 or 5. They replace the
                ' single PWM value with a composed text.
                If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then ' color Dual blanco
                    i = i + 1
                    Dim io_pwm_R As Integer = datos(i)
                    i = i + 1
                    Dim io_pwm_G As Integer = datos(i)
                    i = i + 1
                    Dim io_pwm_B As Integer = datos(i)
                    ' Añadimos colores
                    Dim pwm_R As String = mvarCadenaTraduccion(283).Substring(0, 1) & io_pwm_R
                    Dim pwm_G As String = mvarCadenaTraduccion(284).Substring(0, 1) & io_pwm_G
                    Dim pwm_B As String = mvarCadenaTraduccion(285).Substring(0, 1) & io_pwm_B
                    ' Values above 100 show a dash. For example, R=40, G=120 and B=0 give the
                    ' first letter of entry 283 plus 40, entry 284's letter plus a dash, and entry
                    ' 285's letter plus 0.
                    If io_pwm_R > 100 Then pwm_R = mvarCadenaTraduccion(283).Substring(0, 1) & "-"
                    If io_pwm_G > 100 Then pwm_G = mvarCadenaTraduccion(284).Substring(0, 1) & "-"
                    If io_pwm_B > 100 Then pwm_B = mvarCadenaTraduccion(285).Substring(0, 1) & "-"
                    fTelemandos.txtPWMAplicadoLeds.Text = pwm_R & " " & pwm_G & " " & pwm_B
                End If
            End If
        End If
        ' A string with n alarms splits into n+1 parts because of the trailing newline. No alarms
        ' gives one empty part, so Count-1 is 0. Two alarms give three parts and show 2.
        Dim parseo() As String = Split(alarmas, vbNewLine)
        Dim txtLabel As String = ""
        'Añadimos menos uno por vbnewLine final
        If parseo.Count - 1 = 0 Then
            txtLabel = mvarCadenaTraduccion(318) & ": " & mvarCadenaTraduccion(273)
            fTelemandos.txtTelemandosAlarmas.ForeColor = COLOR_TELSAREX_VERDE
            fInformacion.lblInformacionAlarmas.ForeColor = COLOR_TELSAREX_VERDE
        Else
            txtLabel = mvarCadenaTraduccion(318) & ": " & (parseo.Count - 1) & vbNewLine & alarmas
            fTelemandos.txtTelemandosAlarmas.ForeColor = Color.Red
            fInformacion.lblInformacionAlarmas.ForeColor = Color.Red
        End If
        ' The same text and colour go to the telecommand box and the information label.
        fTelemandos.txtTelemandosAlarmas.Text = txtLabel
        fInformacion.lblInformacionAlarmas.Text = txtLabel

        ' Any field whose text converts back to NaN is replaced with a dash.
        If Double.IsNaN(frmMain.txtMainVbat.Text) Then frmMain.txtMainVbat.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestTensionBateria.Text) Then fTelemandos.txtTestTensionBateria.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteActualLeds.Text) Then fTelemandos.txtTestCorrienteActualLeds.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrientePanelSolar.Text) Then fTelemandos.txtTestCorrientePanelSolar.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestTemperatura.Text) Then fTelemandos.txtTestTemperatura.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteLeds.Text) Then fTelemandos.txtTestCorrienteLeds.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestFotocelulaLux.Text) Then fTelemandos.txtTestFotocelulaLux.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteAcumuladaAh.Text) Then fTelemandos.txtTestCorrienteAcumuladaAh.Text = "-"


        ' Skipped for colour index 4 or 5, where the PWM box holds the composed RGB text rather
        ' than a number.
        If Not (fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then
            If Double.IsNaN(fTelemandos.txtPWMAplicadoLeds.Text) Then fTelemandos.txtPWMAplicadoLeds.Text = "-"
        End If

        ' Leaves focus on the read-parameters button after the refresh.
        fTelemandos.btnTestLecturaParametros.Focus()
        Rellenar_Controles_TEST = True
        Exit Function
MalRecibido:
        MsgBoxOni(mvarCadenaTraduccion(549) & i, vbExclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function

    ''' <summary>
    ''' Reads configuration and status fields. Solar panel is at 11, colour at 12 and divergence at
    ''' 13 for both beacon types. After that come emergency 14, photocell mode 15, GPS control 16,
    ''' battery float 17–20, Bluetooth 21, IRDA 22 and panel charge 23. For other types, every field
    ''' after colour shifts down by one.
    ''' </summary>
    Public Function Rellenar_Controles_ESTADO_EXTRAS(datos() As Byte)
        Dim i As Integer = 11 ' Posicion en el string que se recibe
        On Error GoTo MalRecibido

        'Nivel máximo de baliza V4 [27 datos]
        If mvarTipoBaliza = TIPO_BALIZA.MF20 And datos.Length = 27 Then fConfiguracion.nudConfNivel.Value = Verificar_Limites_Control(datos(24), fConfiguracion.nudConfNivel, True)
        'Panel Solar
        fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = Verificar_Limites_Control(datos(i), fConfiguracion.cmbConfProPanelesSolares, True)

        i = i + 1
        'Color [EN V1 SIEMPRE 0]
        fConfiguracion.cmbConfProColor.SelectedIndex = Verificar_Limites_Control(datos(i), fConfiguracion.cmbConfProColor, True)

        'Disparo del destello en funcion de la divergencia [EL FIRMWARE V4 -CON ESTAS- YA DEJA DE SER COMPATIBLE]
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
            i = i + 1
            fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(datos(i), fConfiguracion.cmbConfProDivergencia, True)
        ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
            i = i + 1
            Dim DatoConvertido As Integer = datos(i)
            ' Below firmware 4, codes 0–3 map to fixed texts. Tenths codes 15, 20, 43, 50 and 120
            ' become 1.5, 2, 4.3, 5 and 12. Any other code goes to Verificar_Limites_Control with
            ' 255.
            If mvarFirmwareBaliza < 4 Then 'Acarreamos compatibilidad con los que inventaban letras para Tseq
                Select Case DatoConvertido
                    Case 0 'Letra A
                        fConfiguracion.cmbConfProDivergencia.Text = "1.5"
                    Case 1 'Letra B
                        fConfiguracion.cmbConfProDivergencia.Text = "2"
                    Case 2 'Letra C
                        fConfiguracion.cmbConfProDivergencia.Text = "5"
                    Case 3 'Letra E
                        fConfiguracion.cmbConfProDivergencia.Text = "12"
                    Case Else
                        If DatoConvertido = &HF Or DatoConvertido = &H14 Or DatoConvertido = &H2B Or DatoConvertido = &H32 Or DatoConvertido = &H78 Then
                            ' Dividing by 10 gives the displayed value. Replace turns a decimal
                            ' comma from the current culture into a point, so &H2B = 43 shows as
                            ' 4.3.
                            fConfiguracion.cmbConfProDivergencia.Text = (DatoConvertido / 10).ToString().Replace(",", ".")
                        Else ' Por elicminación si no es ninguna de las anteriores velocidades, será la A (7s16)
                            fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(255, fConfiguracion.cmbConfProDivergencia, True)
                        End If
                End Select
            Else 'Vuelve la sensatez
                ' From firmware 4, the accepted tenths codes are 10, 15, 20, 23, 33, 43, 50, 80,
                ' 100 and 120, giving 1 to 12. Raw codes 0–3 are no longer special and fall to the
                ' 255 path.
                If DatoConvertido = &HA Or DatoConvertido = &HF Or DatoConvertido = &H14 Or DatoConvertido = &H17 Or DatoConvertido = &H21 Or DatoConvertido = &H2B Or DatoConvertido = &H32 Or DatoConvertido = &H50 Or DatoConvertido = &H64 Or DatoConvertido = &H78 Then
                    fConfiguracion.cmbConfProDivergencia.Text = (DatoConvertido / 10).ToString().Replace(",", ".")
                Else
                    fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(255, fConfiguracion.cmbConfProDivergencia, True)
                End If
            End If

        End If

        'Emergencia
        i = i + 1
        frmMain.lblEmergencia.Text = IIf(datos(i) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))

        'Modo Fotocélula
        i = i + 1
        frmMain.txtMainModoFotocelula.Text = Estado_Actual_Fotocelula(datos(i))

        'CONTROL GPS
        i = i + 1
        Dim casocontrolgpstext As Integer = datos(i)

        ' Codes 0–4 select translated texts. Any other value shows a spaced dash.
        Select Case casocontrolgpstext
            Case 0
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(282)
            Case 1
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(672)
            Case 2
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(673)
            Case 3
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(674)
            Case 4
                frmMain.txtMainGpsActivo.Text = mvarCadenaTraduccion(675)
            Case Else
                frmMain.txtMainGpsActivo.Text = " - "
        End Select

        'Tensión Batería control central
        i = i + 1
        ' Same battery handling as in the test routine: the float is formatted with two decimals
        ' and copied to the telecommand box and the shared variable.
        frmMain.txtMainVbat.Text = BytesToFloat(datos, i, 4)
        frmMain.txtMainVbat.Text = FormatNumber(frmMain.txtMainVbat.Text, 2, TriState.True, TriState.False, TriState.False)
        fTelemandos.txtTestTensionBateria.Text = frmMain.txtMainVbat.Text
        mvarTensionBateriaMf20 = frmMain.txtMainVbat.Text
        'Bluetooth Activado
        i = i + 4
        frmMain.txtMainBluetoothActivado.Text = IIf(datos(i) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))


        'IRDA
        i = i + 1
        frmMain.txtMainIrdaActivado.Text = IIf(datos(i) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))

        'Carga Panel
        i = i + 1
        ' Codes 0–3 select translated charge states. Any other value shows a spaced dash.
        Select Case datos(i)
            Case 0
                frmMain.txtMainCargaPanel.Text = mvarCadenaTraduccion(578)
            Case 1
                frmMain.txtMainCargaPanel.Text = mvarCadenaTraduccion(579)
            Case 2
                frmMain.txtMainCargaPanel.Text = mvarCadenaTraduccion(580)
            Case 3
                frmMain.txtMainCargaPanel.Text = mvarCadenaTraduccion(581)
            Case Else
                frmMain.txtMainCargaPanel.Text = " - "
        End Select


        If Double.IsNaN(frmMain.txtMainVbat.Text) Then frmMain.txtMainVbat.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestTensionBateria.Text) Then fTelemandos.txtTestTensionBateria.Text = "-"
        ' Appends the unit only when the text has neither V nor a dash, which keeps repeated
        ' refreshes from adding it twice. The shared variable is updated in the same single-line
        ' If, so it gets the unit too.
        If InStr(frmMain.txtMainVbat.Text, "V") = 0 And InStr(frmMain.txtMainVbat.Text, "-") = 0 Then frmMain.txtMainVbat.Text = frmMain.txtMainVbat.Text & " V" : mvarTensionBateriaMf20 = frmMain.txtMainVbat.Text
        Rellenar_Controles_ESTADO_EXTRAS = True
        Exit Function
MalRecibido:
        MsgBoxOni(mvarCadenaTraduccion(550) & i, vbExclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function

#End Region

End Module
