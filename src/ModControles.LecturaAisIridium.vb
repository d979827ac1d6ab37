' Decodes fixed-layout byte frames from a device and shows their fields in controls on the
' fComunicacion, fTelemandos, fInformacion and fRadio forms. Each function walks the array with an
' offset c, reading fixed-width strings through BytesToString, big-endian two-byte numbers
' (high*256+low) and single flag bytes. The field layout depends on an element code, on
' mvarTipoBaliza or on the selected telecontrol port index. The AIS and Iridium readers also
' compose a summary in fTelemandos.txtTeleInfo, and the AIS summary is built from controls written
' earlier in the same call. Display text comes from mvarCadenaTraduccion by index.
Partial Module ModControles


    ''' <summary>
    ''' Payload starts at offset 11: a two-byte value in tenths, a 20-byte string at 13, a 16-byte
    ''' string at 33 and a type byte at 49. After the handler resumes, execution can still reach
    ''' Return True.
    ''' </summary>
    Public Function Rellenar_Controles_ESTADO_AIS(ByVal datos() As Byte)


        ' c always holds the offset of the field being read, so the error message below reports
        ' where decoding failed.
        Dim c As Integer = 11

        ' The handler shows a message and resumes at the next statement, so a short array can
        ' raise one message per unreadable field and the remaining controls are still written.
        On Error GoTo Error_Rellenando_Controles

        '-------------------------Estado AIS-------------------
        fComunicacion.txtComAisROE.Text = FormatNumber(((datos(c) * 256) + datos(c + 1)) / 10, 1, TriState.True, TriState.False, TriState.False)

        c = c + 2
        fComunicacion.txtComAisFw.Text = BytesToString(datos, c, 20)

        c = c + 20
        fComunicacion.txtComAisSn.Text = BytesToString(datos, c, 16)

        Dim Tipo As Integer = 0
        c += 16
        Tipo = datos(c)
        ' Values 0 to 3 select the combo item directly. Any larger value also selects item 3 and
        ' reveals the label with text 618, so item 3 alone does not tell a known type from an
        ' unknown one.
        If Tipo <= 3 Then
            fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = Tipo
            fComunicacion.lblAISTipoAisSinDeterminar.Visible = False
        Else
            fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = 3
            fComunicacion.lblAISTipoAisSinDeterminar.Text = mvarCadenaTraduccion(618)
            fComunicacion.lblAISTipoAisSinDeterminar.Visible = True
        End If

        '--------------------Telemandos: Inforamcion dispositivos / version---------------------
        fTelemandos.txtTeleInfo.Text = fComunicacion.Label11.Text & ": " & fComunicacion.cmbComPuertoTelemando.SelectedItem & vbCrLf & mvarCadenaTraduccion(603) & ": " & fComunicacion.txtComAisFw.Text & vbCrLf & "SN: " & fComunicacion.txtComAisSn.Text & vbCrLf & "ROE: " & fComunicacion.txtComAisROE.Text & vbCrLf & mvarCadenaTraduccion(28) & ": " & fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedItem

        Return True


Error_Rellenando_Controles:
        ' Reached only through an error, because Return True exits before this label on the normal
        ' path.
        Call MsgBoxOni(mvarCadenaTraduccion(550) & c, vbExclamation, vbOKCancel, "", Nothing)
        Resume Next


    End Function


    ''' <summary>
    ''' Parses fixed fields, then optional trailing bytes that are read only when the array is long
    ''' enough, and writes a layout chosen by the selected port index. Returns True, or False after
    ''' showing a message.
    ''' </summary>
    Public Function Rellenar_Controles_INFO_IRIDIUM(ByVal datos() As Byte)

        Dim c As Integer = 11

        Try

            Dim fwVersion As String = ""
            Dim SN As String = ""
            Dim ModeoID As Integer = 0
            Dim ModuloTecnologia As String = ""
            Dim SimID As String = ""
            Dim FrecManual As String = ""
            Dim Estado As String = ""
            Dim ModuloSattus1 As String = ""
            Dim ModuloSattus2 As String = ""
            Dim ModuloSattus3 As String = ""
            Dim SimIDNuevo As String = ""

            fTelemandos.txtTeleInfo.Text = ""

            ' Fixed offsets: firmware 11–26, serial 27–46, two-byte ModeoID 47–48, SimID 49–83.
            ' The next field starts at 84.
            fwVersion = BytesToString(datos, c, 16)
            c = c + 16

            SN = BytesToString(datos, c, 20)
            c = c + 20

            ModeoID = datos(c) * 256 + datos(c + 1)
            c = c + 2

            SimID = BytesToString(datos, c, 35)

            ' The field after SimID is 35 bytes for MF20 and 41 otherwise. Later optional fields
            ' therefore start at 119 or 125.
            Dim Tamaño_SimID As Integer = 41
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then Tamaño_SimID = 35

            c = c + 35

            FrecManual = BytesToString(datos, c, Tamaño_SimID)


            '-----------------------------------------------------------------------------
            'NUEVOS PARAEMTROS------------------------------------------------------------
            '-----------------------------------------------------------------------------
            Try
                ' The length thresholds are fixed, while c depends on Tamaño_SimID. The inner Try
                ' turns an index error into an empty value, and an empty value drops that line
                ' from the summary.
                If datos.Count > 127 Then
                    c += Tamaño_SimID

                    '----------Tipo tecnologia de Telemando----------------------
                    Select Case datos(c)
                        Case 0
                            ModuloTecnologia = "GSM"

                        Case 8
                            ModuloTecnologia = "LTE - M1"

                        Case 9
                            ModuloTecnologia = "NB - IoT"


                    End Select

                End If
            Catch ex As Exception
                ModuloTecnologia = ""
            End Try


            Try
                ' The thresholds rise by one per field, so each later byte is read only if all
                ' earlier ones were, and c stays sequential.
                If datos.Count > 128 Then
                    c += 1
                    '----------Estado del telemando----------------------
                    Estado = IIf(datos(c) = 1, "ON", "OFF")
                End If
            Catch ex As Exception
                Estado = ""
            End Try

            Try
                If datos.Count > 129 Then
                    c += 1
                    ModuloSattus1 = IIf(datos(c) = 1, mvarCadenaTraduccion(304), mvarCadenaTraduccion(273))
                End If
            Catch ex As Exception
                ModuloSattus1 = ""
            End Try


            Try
                If datos.Count > 130 Then
                    c += 1
                    '----------Intentos de reseteo----------------------
                    ModuloSattus2 = datos(c)
                End If
            Catch ex As Exception
                ModuloSattus2 = ""
            End Try


            Try
                If datos.Count > 131 Then
                    c += 1
                    '----------minutos emision----------------------
                    ModuloSattus3 = datos(c)
                End If
            Catch ex As Exception
                ModuloSattus3 = ""
            End Try

            '----------Si es Falcon----------------------
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then


                '----------Ser serial: La leo de nuevo y la guardo en la ultima posicion de la SimID----------------------
                Try
                    ' For MF20 the last status byte is at 123, so this 22-byte string spans
                    ' offsets 124–145.
                    If datos.Count > 148 Then
                        c = c + 1
                        SimIDNuevo = BytesToString(datos, c, 22)
                    End If
                Catch ex As Exception
                    SimIDNuevo = ""
                End Try


            End If

            ' Indexes 2, 5 and 6 share the long layout, and only index 6 adds the SIM ID line.
            ' Index 3 uses a shorter layout with the status fields. Any other index clears the
            ' text box.
            Select Case fComunicacion.cmbComPuertoTelemando.SelectedIndex
                Case 5, 6, 2

                    If fComunicacion.cmbComPuertoTelemando.SelectedIndex <> 6 Then
                        SimIDNuevo = ""
                    Else
                        SimIDNuevo = "ID SIM: " & SimIDNuevo & vbCrLf
                    End If

                    ' A ModeoID of 99 is shown as text 273 instead of the number.
                    fTelemandos.txtTeleInfo.Text = fComunicacion.Label11.Text & ": " & fComunicacion.cmbComPuertoTelemando.SelectedItem & vbCrLf & mvarCadenaTraduccion(602) & ": " & fwVersion & vbCrLf & mvarCadenaTraduccion(603) & ": " & SN & vbCrLf & SimIDNuevo & mvarCadenaTraduccion(797) & ": " & IIf(ModeoID = 99, mvarCadenaTraduccion(273), ModeoID) & vbCrLf & mvarCadenaTraduccion(874) & ": " & SimID & vbCrLf & mvarCadenaTraduccion(799) & ": " & FrecManual
                    If ModuloTecnologia <> "" Then fTelemandos.txtTeleInfo.Text &= vbCrLf & mvarCadenaTraduccion(796) & ": " & ModuloTecnologia
                    If Estado <> "" Then fTelemandos.txtTeleInfo.Text &= vbCrLf & mvarCadenaTraduccion(877) & ": " & Estado

                Case 3  '-----------------STARLINK

                    fTelemandos.txtTeleInfo.Text = fComunicacion.Label11.Text & ": " & fComunicacion.cmbComPuertoTelemando.SelectedItem & vbCrLf & mvarCadenaTraduccion(602) & ": " & fwVersion & vbCrLf & mvarCadenaTraduccion(603) & ": " & SN & vbCrLf & mvarCadenaTraduccion(797) & ": " & ModeoID

                    If ModuloSattus1 <> "" Then fTelemandos.txtTeleInfo.Text &= vbCrLf & mvarCadenaTraduccion(878) & ": " & ModuloSattus1
                    If Estado <> "" Then fTelemandos.txtTeleInfo.Text &= vbCrLf & mvarCadenaTraduccion(877) & ": " & Estado
                    If ModuloSattus2 <> "" Then fTelemandos.txtTeleInfo.Text &= vbCrLf & mvarCadenaTraduccion(880) & ": " & ModuloSattus2
                    If ModuloSattus3 <> "" Then fTelemandos.txtTeleInfo.Text &= vbCrLf & mvarCadenaTraduccion(881) & ": " & ModuloSattus3

                Case Else
                    fTelemandos.txtTeleInfo.Text = ""

            End Select


            Return True


        Catch ex As Exception
            ' The nested Try blocks handle their own errors, so this catches failures in the
            ' fixed-layout reads or in the control updates.
            Call MsgBoxOni(mvarCadenaTraduccion(592) & " (IRIDIUM): " & c, vbExclamation, vbOKCancel, "", Nothing)
            Return False


        End Try


    End Function

    ''' <summary>
    ''' One flag byte per alarm from offset 11, and a value of 1 appends a "- " line. B360 checks
    ''' bytes 11–20. MF20 checks 11–19, plus byte 24 when the array holds at least 53 bytes. Other
    ''' beacon types report no alarms.
    ''' </summary>
    Public Function Rellenar_Controles_ALARMAS(ByVal datos() As Byte)

        Dim c As Integer = 11

        On Error GoTo Error_Rellenando_Controles

        Dim Info As String = ""

        If mvarTipoBaliza = TIPO_BALIZA.B360 Then

            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(227) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(228) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(232) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(231) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(229) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(233) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(230) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(572) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(573) & vbCrLf
            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(574) & vbCrLf

        ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then

            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(227) & vbCrLf

            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(228) & vbCrLf

            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(232) & vbCrLf

            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(231) & vbCrLf

            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(233) & vbCrLf

            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(573) & vbCrLf

            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(963) & vbCrLf

            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(964) & vbCrLf

            c = c + 1
            If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(965) & vbCrLf

            c = c + 1
            ' c is 20 here, so adding 4 reads byte 24 and skips bytes 20–23.
            If datos.Length >= 53 Then
                c = c + 4
                If datos(c) = 1 Then Info = Info & "- " & mvarCadenaTraduccion(991) & vbCrLf
            End If

        End If


        ' Every alarm line ends with vbCrLf, so Split returns one more element than there are
        ' alarms. For example, two alarms give three elements, and Count - 1 = 2.
        Dim SplitAlarmas() As String = Split(Info, vbCrLf)

        Dim aux As String = ""


        ' No alarms shows text 318 with text 273 in green. Otherwise the count and list are shown
        ' in red, and the same text goes to both forms.
        If SplitAlarmas.Count - 1 = 0 Then
            aux = mvarCadenaTraduccion(318) & ": " & mvarCadenaTraduccion(273)
            fTelemandos.txtTelemandosAlarmas.ForeColor = COLOR_MSM_VERDE
            fInformacion.lblInformacionAlarmas.ForeColor = COLOR_MSM_VERDE

        Else
            aux = mvarCadenaTraduccion(318) & ": " & SplitAlarmas.Count - 1 & vbCrLf & Info
            fTelemandos.txtTelemandosAlarmas.ForeColor = Color.Red
            fInformacion.lblInformacionAlarmas.ForeColor = Color.Red
        End If

        fTelemandos.txtTelemandosAlarmas.Text = aux
        fInformacion.lblInformacionAlarmas.Text = aux


        Return True


Error_Rellenando_Controles:
        ' Same resume-next handling as the AIS reader, using message 551 and the failing offset.
        Call MsgBoxOni(mvarCadenaTraduccion(551) & c, vbExclamation, vbOKCancel, "", Nothing)
        Resume Next


    End Function

    ''' <summary>
    ''' Bytes 7–9 select which group of radio settings follows. Fields start at offset 11, because c
    ''' is incremented before each read. Each value passes through Verificar_Limites_Control with
    ''' its target control. An unknown element code changes nothing and still returns True.
    ''' </summary>
    Public Function Rellenar_Controles_CONF_RADIO(ByVal datos() As Byte)

        Try

            '------------Compruebo que el parametro es correcto--------
            If IsNothing(datos) Then Return False

            ' 24-bit big-endian value. For example, bytes 0, 75, 141 give 75*256 + 141 = 19341.
            Dim Elemento As Integer = (datos(7) * (256 * 256)) + (datos(8) * 256) + datos(9)

            Dim c As Integer = 10

            If Elemento = 19341 Then '--------------Hardeare externo---------------

                c += 1
                fRadio.cmbRadioHardwardPeriferico.SelectedIndex = Verificar_Limites_Control(datos(c), fRadio.cmbRadioHardwardPeriferico, True)

            ElseIf Elemento = 19360 Then '-------------Funcionalidad puertoS auxiliares----------------------

                ' Each port takes four bytes (function, mode, two-byte temperature), so the ports
                ' sit at offsets 11, 15 and 19, and the station number at 23–24.
                c += 1
                fRadio.cmbRadioExt1_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(c), fRadio.cmbRadioExt1_Funcionalidad, True)

                c += 1
                fRadio.cmbRadioExt1_Modo.SelectedIndex = Verificar_Limites_Control(datos(c), fRadio.cmbRadioExt1_Modo, True)

                c += 1
                ' Temperature in tenths, for example bytes 0 and 250 give 25.0.
                fRadio.nudRadioExt1_Temp.Value = Verificar_Limites_Control(((datos(c) * 256) + datos(c + 1)) / 10, fRadio.nudRadioExt1_Temp, True)

                c += 2
                fRadio.cmbRadioExt2_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(c), fRadio.cmbRadioExt2_Funcionalidad, True)

                c += 1
                fRadio.cmbRadioExt2_Modo.SelectedIndex = Verificar_Limites_Control(datos(c), fRadio.cmbRadioExt2_Modo, True)

                c += 1
                fRadio.nudRadioExt2_Temp.Value = Verificar_Limites_Control(((datos(c) * 256) + datos(c + 1)) / 10, fRadio.nudRadioExt2_Temp, True)

                c += 2
                fRadio.cmbRadioExt3_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(c), fRadio.cmbRadioExt3_Funcionalidad, True)

                c += 1
                fRadio.cmbRadioExt3_Modo.SelectedIndex = Verificar_Limites_Control(datos(c), fRadio.cmbRadioExt3_Modo, True)

                c += 1
                fRadio.nudRadioExt3_Temp.Value = Verificar_Limites_Control(((datos(c) * 256) + datos(c + 1)) / 10, fRadio.nudRadioExt3_Temp, True)

                c += 2
                fRadio.nudRadioNumEstacion.Value = Verificar_Limites_Control(((datos(c) * 256) + datos(c + 1)), fRadio.nudRadioNumEstacion, True)

            ElseIf Elemento = 19380 Then '------------Nombre puertos auxiliares-----

                ' Three 16-byte names start at offsets 11, 27 and 43.
                c += 1
                fRadio.cmbRadioExt1_Nombre.Text = BytesToString(datos, c, 16)

                c += 16
                fRadio.cmbRadioExt2_Nombre.Text = BytesToString(datos, c, 16)

                c += 16
                fRadio.cmbRadioExt3_Nombre.Text = BytesToString(datos, c, 16)

                c += 16
                ' PIN at offsets 59–60, written as decimal text without a limit check.
                fRadio.txtRadioPIN.Text = "" & ((datos(c) * 256) + datos(c + 1))

            ElseIf Elemento = 20288 Then '-------------Coordinador----------------------

                ' Five single-byte settings at offsets 11 to 15.
                c += 1
                fRadio.cmbRadioPotencia.SelectedIndex = Verificar_Limites_Control(datos(c), fRadio.cmbRadioPotencia, True)

                c += 1
                fRadio.nudRadioIdRadio.Value = Verificar_Limites_Control(datos(c), fRadio.nudRadioIdRadio, True)

                c += 1
                fRadio.nudRadioIdRed.Value = Verificar_Limites_Control(datos(c), fRadio.nudRadioIdRed, True)


                c += 1
                fRadio.nudRadioMinutosSinConexionCoord.Value = Verificar_Limites_Control(datos(c), fRadio.nudRadioMinutosSinConexionCoord, True)

                c += 1
                fRadio.nudRadioTiempoReset.Value = Verificar_Limites_Control(datos(c), fRadio.nudRadioTiempoReset, True)

            End If

            Return True

        Catch ex As Exception
            ' After this message the function ends without a Return, so its Object result is
            ' Nothing rather than True or False.
            Call MsgBoxOni(mvarCadenaTraduccion(711), vbExclamation, vbOKCancel, "", Nothing)
        End Try

    End Function


End Module
