Partial Module ModControles
    Public mvarTensionBateriaMf20 As String

    ''' <summary>
    ''' For type 4 with colour 4 or 5, the range comes from the first night-sequence controls.
    ''' Otherwise it comes from the main range controls. In both cases the value is mirrored into
    ''' the second range pair. Any exception is swallowed and the controls keep what was already
    ''' set.
    ''' </summary>
    Public Sub Actualizar_Alcance_Informacion()
        Try

            If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso (fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then
                fInformacion.txtInfoAlcanceCd.Text = fRitmos.nudSecCd1_Nocturno.Value & " Cd"
                fInformacion.txtInfoAlcanceMN.Text = fRitmos.nudSecMn1_Nocturno.Value & " MN"
                fRitmos.nudRitmoAlcanceCandelas2.Value = fRitmos.nudSecCd1_Nocturno.Value
                fRitmos.nudRitmoAlcanceMillas2.Value = fRitmos.nudSecMn1_Nocturno.Value
            Else
                fInformacion.txtInfoAlcanceCd.Text = fRitmos.nudRitmoAlcanceCandelas.Value & " Cd"
                fInformacion.txtInfoAlcanceMN.Text = fRitmos.nudRitmoAlcanceMillas.Value & " MN"
                fRitmos.nudRitmoAlcanceCandelas2.Value = fRitmos.nudRitmoAlcanceCandelas.Value
                fRitmos.nudRitmoAlcanceMillas2.Value = fRitmos.nudRitmoAlcanceMillas.Value
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Decodes one status frame by reading fields in a fixed order and advancing indice past each
    ''' one. Any change in field size or order shifts every later field, so it must match the
    ''' lantern's frame layout exactly.
    ''' </summary>
    Public Function Rellenar_Controles_ESTADO_PARTE_1(datos() As Byte) As Boolean
        ' Decoding starts at byte 11, and earlier bytes are not read here.
        Dim indice As Integer = 11
        Dim arrCoorGPS(2) As String
        Dim mvarAlarmas As String = ""

On Error GoTo Errores

        fGPS.txtGpsFechaHoraUTC.Text = BytesToFechaStr(datos, indice, 6)
        indice += 6
        fGPS.txtGpsFechaHoraLocal.Text = BytesToFechaStr(datos, indice, 6)
        indice += 6
        fGPS.txtGpsOrtoLocal.Text = BytesToString(datos, indice, 5)
        indice += 5
        fGPS.txtGpsOcasoLocal.Text = BytesToString(datos, indice, 5)
        indice += 5
        ' Only the value 1 means daylight saving time. Any other value shows the opposite text.
        fGPS.lblGpsActualmenteEsHorarioVerano.Text = IIf(datos(indice) = 1, mvarCadenaTraduccion(304), mvarCadenaTraduccion(273))
        indice += 1
        fGPS.txtGpsSatelitesEnUso.Text = datos(indice)
        indice += 1
        ' Quality arrives multiplied by ten: byte 15 is shown as 1.5.
        fGPS.txtGpsCalidadGPS.Text = datos(indice) / 10
        ReDim arrCoorGPS(2)
        arrCoorGPS = { 0, 0, 0 }

        indice += 1

        arrCoorGPS = BytesToCoordenadasGeograficas("Lat", datos, indice, 5)
        fGPS.txtGpsLatReal.Text = arrCoorGPS(0) & "º " & arrCoorGPS(1) & " " & arrCoorGPS(2)
        indice += 5
        arrCoorGPS = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), datos, indice, 5)
        fGPS.txtGpsLonReal.Text = arrCoorGPS(0) & "º " & arrCoorGPS(1) & " " & arrCoorGPS(2)
        indice += 5
        ' Big-endian 16-bit value: bytes 0x01, 0x2C give 256+44 = 300.
        fGPS.txtGpsRadioBorneoCalculado.Text = datos(indice) * 256 + datos(indice + 1)
        indice += 2

        fGPS.lblGpsActualmenteHayAlarmaRadioBorneo.Text = IIf(datos(indice) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
        indice += 1

        fConfiguracion.lblProRitmo23Activo.Text = datos(indice)
        indice += 1
        fConfiguracion.lblProRitmo23Alcance.Text = datos(indice)
        indice += 1
        fConfiguracion.lblProRitmo23Iefectiva.Text = datos(indice) * 256 + datos(indice + 1)
        indice += 2

        ' *** VERSIONES DE SOFTWARE ***
        fInformacion.lblInfoVersionFirmware.Text = BytesToString(datos, indice, 6)
        indice += 6
        fInformacion.lblInfoVersionHardware.Text = BytesToString(datos, indice, 6)
        indice += 6
        ' *************

        'si es 1 alarma de emergencia
        ' ****************************
        frmMain.lblEmergencia.Text = IIf(datos(indice) = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
        indice += 1

        ' modo fotocelula
        ' ********************************
        frmMain.txtMainModoFotocelula.Text = Estado_Actual_Fotocelula(datos(indice))
        indice += 1
        ' 0 Desactivado
        ' 1 Activo, pero sin alarmas (al encender o poner en marcha).
        ' 2 Activo, pero con alarmas (al encender o poner en marcha).
        ' 3 Activo, pero sin alarmas (en ambos sistemas).
        ' 4 Activo, pero con alarmas(en ambos sistemas).
        ' 5 Activo, pero sin alarmas (si falla GPS).
        ' 6 Activo, pero con alarmas (si falla GPS).
        ' 7 Desactivo por el envio del comando m2m
        'EL ESTADO DEL GPS ACTIVO/DESACTIVADO (SI _ NO)
        ' ********************************************
        Select Case datos(indice)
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


        ' ************************************************* PARTE DE LAS ALARMAS
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then ' aqui señal en el mf20
            indice += 1
            '    0x01
            If datos(indice) = 1 Then ' modulo gps
                mvarAlarmas &= "- " & mvarCadenaTraduccion(227) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' modulo lampara generico
                mvarAlarmas &= "- " & mvarCadenaTraduccion(228) & vbCrLf
            End If
            indice += 1
            '    0x03
            If datos(indice) = 1 Then ' lampara 1
                mvarAlarmas &= "- " & mvarCadenaTraduccion(232) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' lampara 2
                mvarAlarmas &= "- " & mvarCadenaTraduccion(231) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' testigo amarillo
                mvarAlarmas &= "- " & mvarCadenaTraduccion(229) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' lampara 3
                mvarAlarmas &= "- " & mvarCadenaTraduccion(233) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' lampara infrarrojos
                mvarAlarmas &= "- " & mvarCadenaTraduccion(230) & vbCrLf
            End If
            indice += 1
            '    0x08
            If datos(indice) = 1 Then '  lampara 1 externa
                mvarAlarmas &= "- " & mvarCadenaTraduccion(572) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then '  lampara 2 externa
                mvarAlarmas &= "- " & mvarCadenaTraduccion(573) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' lampara 3 externa
                mvarAlarmas &= "- " & mvarCadenaTraduccion(574) & vbCrLf
            End If
        ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then ' aqui señal en la cdc20
            ' en las cdc20 la segunda alarma es cerramiento

            indice += 1
            '    0x01
            If datos(indice) = 1 Then ' modulo gps
                mvarAlarmas &= "- " & mvarCadenaTraduccion(227) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' modulo lampara generico
                mvarAlarmas &= "- " & mvarCadenaTraduccion(228) & vbCrLf
            End If
            indice += 1
            '    0x03
            If datos(indice) = 1 Then ' lampara 1
                mvarAlarmas &= "- " & mvarCadenaTraduccion(232) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' lampara 2
                mvarAlarmas &= "- " & mvarCadenaTraduccion(231) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' lampara 3
                mvarAlarmas &= "- " & mvarCadenaTraduccion(233) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then
                mvarAlarmas &= "- " & mvarCadenaTraduccion(573) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then '  infrarojo 1
                mvarAlarmas &= "- " & mvarCadenaTraduccion(963) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then '  infrarojo 2
                mvarAlarmas &= "- " & mvarCadenaTraduccion(964) & vbCrLf
            End If
            indice += 1
            If datos(indice) = 1 Then ' panel solar
                mvarAlarmas &= "- " & mvarCadenaTraduccion(965) & vbCrLf
            End If
            indice += 1
        End If

        ' *********************************************************

        indice += 1 ' byte reservado

        ' PANEL ALARMAS(ESTADO EN TIEMPO REAL)
        ' *************************************
        '  byte 47 prueba tension de baterias : presentada en formato FLOAT (4 bytes)
        frmMain.txtMainVbat.Text = BytesToFloat(datos, indice, 4)
        ' Two decimals, with a leading zero, no parentheses and no digit grouping: 0.5 becomes
        ' "0.50" and 12.3456 becomes "12.35".
        frmMain.txtMainVbat.Text = FormatNumber(frmMain.txtMainVbat.Text, 2, TriState.True, TriState.False, TriState.False)
        'volcado desde la telemandos
        fTelemandos.txtTestTensionBateria.Text = frmMain.txtMainVbat.Text
        ' Holds the formatted text, not a numeric value.
        mvarTensionBateriaMf20 = frmMain.txtMainVbat.Text
        '**********************

        indice += 4

        ' Shown as an unsigned 32-bit integer without formatting.
        fTelemandos.txtTestCorrienteActualLeds.Text = BytesToUint32(datos, indice, 4)
        indice += 4

        ' corriente del panel solar prueba
        fTelemandos.txtTestCorrientePanelSolar.Text = BytesToFloat(datos, indice, 4)
        fTelemandos.txtTestCorrientePanelSolar.Text = FormatNumber(fTelemandos.txtTestCorrientePanelSolar.Text, 2, TriState.True, TriState.False, TriState.False)

        ' On type 4 this float slot holds the watchdog firmware version, not a panel current. It
        ' must be copied to the label before the next lines overwrite the text box.
        If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
            If IsNumeric(fTelemandos.txtTestCorrientePanelSolar.Text) = True Then
                fInformacion.lblInfoVersionFirmwareVigilante.Text = fTelemandos.txtTestCorrientePanelSolar.Text
            Else
                fInformacion.lblInfoVersionFirmwareVigilante.Text = ""
            End If
            ' On type 4 the panel current box repeats the LED current read just above.
            fTelemandos.txtTestCorrientePanelSolar.Text = fTelemandos.txtTestCorrienteActualLeds.Text
            If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 7 Then ' m2m
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    If IsNumeric(mvarFirmwareBaliza) = True Then
                        If mvarFirmwareBaliza >= 2 Then ' si el fimware de cdc20 es = o superior a la 2
                            fTelemandos.txtTeleInfo.Text = mvarCadenaTraduccion(972) & ": " & fTelemandos.txtTestCorrienteActualLeds.Text & vbCrLf & vbCrLf
                        End If
                    End If
                End If
            End If
        End If

        ' This step sits outside the type check so later offsets do not depend on lantern type.
        indice += 4

        fTelemandos.txtTestTemperatura.Text = BytesToFloat(datos, indice, 4)
        indice += 4

        ' lm200
        fTelemandos.txtTestCorrienteLeds.Text = FormatNumber(BytesToFloat(datos, indice, 4), 0, TriState.True, TriState.False, TriState.False)
        indice += 4

        Dim Valor As Double = BytesToFloat(datos, indice, 4)
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
            ' Type 1 readings of 7999 or more are shown as "8000+". Type 4 values are first
            ' converted by DatoToLux and capped at "800+". Other types leave the lux box
            ' unchanged.
            If Valor >= 7999 Then
                fTelemandos.txtTestFotocelulaLux.Text = "8000+"
            Else
                fTelemandos.txtTestFotocelulaLux.Text = FormatNumber(Valor, 0, TriState.True, TriState.False, TriState.False)
            End If
        Else
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                Valor = DatoToLux(Valor)
                If Valor >= 800 Then
                    fTelemandos.txtTestFotocelulaLux.Text = "800+"
                Else
                    fTelemandos.txtTestFotocelulaLux.Text = FormatNumber(Valor, 0, TriState.True, TriState.False, TriState.False)
                End If
            End If
        End If

        ' ciclo 100%
        indice += 4
        fTelemandos.txtPWMAplicadoLeds.Text = datos(indice)
        ' version de la tabla
        indice += 1
        ' A table version of 255 is treated as absent and only triggers a message, so the previous
        ' text stays.
        If datos(indice) < 255 Then
            fRitmos.txtRitmosVersionTabla.Text = ""
            fRitmos.txtRitmosVersionTabla.Text = datos(indice)
        Else
            ' esto ya no sucede verificado en la trama del can, siempre llega bien
            MsgBoxOni(mvarCadenaTraduccion(544), vbInformation) ' no tienen las baliza montada la version de tabla con esta programa
        End If

        ' estado gps fis,fix,is
        ' eliminado de la trama
        ' azimut del gps
        If datos.Length >= 108 Then
            indice += 1
            ' Azimuth is a big-endian 16-bit value: bytes 1 and 44 give 1*256+44 = 300º.
            fGPS.txtGpsAzimut.Text = (datos(indice) * 256 + datos(indice + 1)) & "º"
        End If
        ' aviso plataforma
        If datos.Length >= 109 Then
            ' The platform warning flag is read at indice+3 from the table version byte, one byte
            ' past the azimuth's low byte.
            indice += 2 ' 1 byte reservado falta el util
            ' esto es el util
            If datos(indice) = 1 Then ' aviso plataforma
                mvarAlarmas &= "- " & mvarCadenaTraduccion(991) & vbCrLf
            End If
        End If

        If mvarTipoBaliza = TIPO_BALIZA.MF20 Then ' capa
            If datos.Length >= 112 Then
                ' With colour 4 or 5 on type 4, the PWM box is replaced by the red, green and blue
                ' test bytes. Each is shown as the first letter of its colour name plus the value,
                ' and any value above 100 is shown as a dash, for example 80, 101, 50 gives "<R>80
                ' <G>- <B>50".
                If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then 'mf20 ' si la combinacion es capa mf20 el ciclo_100 lleva colores en la tele
                    indice += 1 ' byte de reserva
                    Dim byteR As Integer = datos(indice) ' byte prueba led rojo
                    indice += 1
                    Dim byteG As Integer = datos(indice) ' byte prueba led verde
                    indice += 1
                    Dim byteA As Integer = datos(indice) ' byte prueba led azul
                    ' pasa a cadena para facilitar la comprobación
                    Dim strR As String = mvarCadenaTraduccion(283).Substring(0, 1) & CStr(byteR)
                    Dim strG As String = mvarCadenaTraduccion(284).Substring(0, 1) & CStr(byteG)
                    Dim strA As String = mvarCadenaTraduccion(285).Substring(0, 1) & CStr(byteA)
                    ' si es 101 = sied, 102 = sin respuesta, 103 = error
                    If byteR > 100 Then strR = mvarCadenaTraduccion(283).Substring(0, 1) & "-"
                    If byteG > 100 Then strG = mvarCadenaTraduccion(284).Substring(0, 1) & "-"
                    If byteA > 100 Then strA = mvarCadenaTraduccion(285).Substring(0, 1) & "-"

                    fTelemandos.txtPWMAplicadoLeds.Text = strR & " " & strG & " " & strA
                End If
            End If
        End If
        'sigue final alarma
        ' ***************************************
        Dim arrAlarmas() As String
        Dim mvarCadenasAlarmas As String = ""

        arrAlarmas = Split(mvarAlarmas, vbCrLf)
        ' Each alarm line ends in vbCrLf, so Split always yields one extra empty element and Count
        ' - 1 is the alarm count. With no alarms the string is empty, Split returns one empty
        ' element, and the count is 0.
        If arrAlarmas.Count - 1 = 0 Then
            mvarCadenasAlarmas = mvarCadenaTraduccion(318) & ": " & mvarCadenaTraduccion(273) ' hay un espacio mas que leer, asi que -1
            fTelemandos.txtTelemandosAlarmas.ForeColor = COLOR_TELSAREX_VERDE
            fInformacion.lblInformacionAlarmas.ForeColor = COLOR_TELSAREX_VERDE
        Else
            mvarCadenasAlarmas = mvarCadenaTraduccion(318) & ": " & arrAlarmas.Count - 1 & vbCrLf & mvarAlarmas
            fTelemandos.txtTelemandosAlarmas.ForeColor = Color.Red
            fInformacion.lblInformacionAlarmas.ForeColor = Color.Red
        End If
        fTelemandos.txtTelemandosAlarmas.Text = mvarCadenasAlarmas
        fInformacion.lblInformacionAlarmas.Text = mvarCadenasAlarmas


        ' Called last, after every control above has been filled.
        AvisoTelecontrol_SegunFirmware(True)

        Return True

' Resume Next continues with the statement after the one that failed, so one bad field leaves its
' control unchanged and the rest of the frame is still decoded. The function then still returns
' True.
Errores:
        ' The message includes indice so the frame position being read when the error occurred can
        ' be located.
        MsgBoxOni(mvarCadenaTraduccion(545) & indice, vbInformation) 'Incongruencia en los datos del telecontrol.
        Resume Next

    End Function

End Module
