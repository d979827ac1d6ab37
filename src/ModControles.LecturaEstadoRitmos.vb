' Decodes byte frames received from the device and writes their values into text boxes, labels,
' buttons and tooltips on several forms, reading each frame from the shared start offset
' InicioComando. The two status parsers walk the frame with a running index i.
' Rellenar_Controles_ESTADO_PARTE_2 leaves a battery voltage text in mvarTensionBateriaMf20, and
' Rellenar_Controles_ESTADO_PARTE_3 later shows that text unless the frame reports USB power;
' PARTE_3 also builds the report kept in mvarLecturaInformacionRitmoCasoSobreconsumo. The three
' table functions add lines of tab-separated text to fRitmos.mvarTablaRitmos_LeidaDeDispositivo
' and fill its row count and checksum. The version value they store changes how a later row 256 is
' decoded.
Imports Syncfusion.Windows.Forms

Partial Module ModControles

    ''' <summary>
    ''' Report text, emptied at the start of every Rellenar_Controles_ESTADO_PARTE_3 call and
    ''' rebuilt only for BalizaMf20Exterior frames longer than 29 bytes.
    ''' </summary>
    Public mvarLecturaInformacionRitmoCasoSobreconsumo As String

    'Indica si hay algún error en la trama leída y rellena los controles del estado
    Function Rellenar_Controles_ESTADO_PARTE_2(ByVal datos() As Byte) As Boolean

        Dim i As Integer
        Dim mvarAuxiliar As Integer
        Dim mvarSuma As Integer

        ' i starts one before InicioComando so that the increments below land on fixed offsets.
        ' After +8 and +1, the first five-byte group begins at InicioComando+8; for example, an
        ' InicioComando of 10 gives index 18.
        i = InicioComando
        i -= 1
        ' Any error jumps to ERR_Controles, which shows the current i and uses Resume Next to
        ' continue after the failing statement, so the remaining controls are still filled and
        ' Return True is still reached.
        On Error GoTo ERR_Controles

        i += 8
        Dim errorocurrido As String = ""

        i += 1
        ' CInt on the first byte makes the sum an Integer, because Byte plus Byte stays Byte in VB
        ' and would overflow past 255. The total equals 1275 only when all five bytes are 255 (5 ×
        ' 255).
        mvarSuma = CInt(datos(i)) + datos(i + 1) + datos(i + 2) + datos(i + 3) + datos(i + 4)
        If mvarSuma = 1275 Then
            errorocurrido = errorocurrido & " - " & mvarCadenaTraduccion(363) & vbNewLine
        End If

        i += 5
        mvarSuma = CInt(datos(i)) + datos(i + 1) + datos(i + 2) + datos(i + 3) + datos(i + 4)

        ' The first group adds its message for every device type, but the second and third groups
        ' add theirs only for BalizaMf20SinBat.
        If mvarSuma = 1275 Then
            If mvarTipoBaliza = tiposBaliza.BalizaMf20SinBat Then
                errorocurrido = errorocurrido & " - " & mvarCadenaTraduccion(364) & vbNewLine
            End If
        End If

        i += 5
        mvarSuma = CInt(datos(i)) + datos(i + 1) + datos(i + 2) + datos(i + 3) + datos(i + 4)
        If mvarSuma = 1275 Then
            If mvarTipoBaliza = tiposBaliza.BalizaMf20SinBat Then
                errorocurrido = errorocurrido & " - " & mvarCadenaTraduccion(365) & vbNewLine
            End If
        End If

        ' The header line is put in front only when at least one group matched, and the message
        ' box is shown once for all matches.
        If Not errorocurrido = "" Then
            errorocurrido = mvarCadenaTraduccion(366) & ": " & vbNewLine & errorocurrido
            MsgBoxOni(errorocurrido, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        End If

        i += 5
        ' The byte at InicioComando+23 is shown here; for BalizaMf20SinBat frames of 49 bytes or
        ' more, it is overwritten below by fase_auxliar.
        fRitmos.txtPowerPWM.Text = datos(i)

        'Corriente acumulada (4 bytes, float)
        i += 1
        ' Four bytes at InicioComando+24 to +27 are converted to a float and formatted with two
        ' decimals, a leading zero, no parentheses and no digit grouping. This is why the next
        ' field is found after i += 4.
        fTelemandos.txtTestCorrienteAcumuladaAh.Text = FormatNumber(BytesToFloat(datos, i, 4), 2, TriState.True, TriState.False, TriState.False)

        i += 4

        mvarAuxiliar = datos(i)
        ' A value of 1 selects translation 281 and any other value selects 282; the Bluetooth byte
        ' at InicioComando+30 follows the same rule.
        frmMain.txtMainIrdaActivado.Text = IIf(mvarAuxiliar = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))

        ' The panel charge byte at InicioComando+29 maps values 0 to 3 onto translations 578 to
        ' 581, and any other value shows " - ".
        i += 1

        'Estado de la carga del panel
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

        i += 1
        mvarAuxiliar = datos(i)
        frmMain.txtMainBluetoothActivado.Text = IIf(mvarAuxiliar = 1, mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))

        If mvarTipoBaliza = tiposBaliza.BalizaMf20SinBat Then
            'Puedo pedir el estado mientras se realiza un test óptico
            If datos.Length >= 49 Then 'Aqui se me producia un error de subíndice fuera de rango
                ' These five bytes come from InicioComando+31 to +35 and are read only when the
                ' frame holds at least 49 bytes.
                Dim fase_auxliar As Byte
                Dim reservado As Byte
                Dim PWM_Ritmo As Byte
                Dim PWM_Aplicado As Byte
                Dim modo_funcionamiento As Integer
                Dim PWM_Actual As Integer

                i += 1
                fase_auxliar = datos(i)
                i += 1
                reservado = datos(i)
                i += 1
                PWM_Ritmo = datos(i)
                i += 1
                PWM_Aplicado = datos(i)
                i += 1
                modo_funcionamiento = datos(i)

                ' The current text is read before it is overwritten two steps later, so the
                ' tooltip's second value is the previous PWM text. Non-numeric text raises an
                ' error, and the handler resumes with PWM_Actual still 0.
                PWM_Actual = CInt(fTelemandos.txtPWMAplicadoLeds.Text)
                fRitmos.txtPowerPWM.Text = CStr(fase_auxliar)

                ' In mode 6 the applied-PWM text is left unchanged, and the tooltip only shows the
                ' light-test note.
                If modo_funcionamiento <> 6 Then
                    fTelemandos.txtPWMAplicadoLeds.Text = CStr(PWM_Aplicado)
                    AddNewToolTip(fConfiguracion.lblIoMinima, "Internamente: " & vbNewLine &
                                                              mvarCadenaTraduccion(212) & ": " & CStr(PWM_Ritmo) & vbNewLine &
                                                              mvarCadenaTraduccion(219) & ": " & CStr(PWM_Actual))
                Else
                    AddNewToolTip(fConfiguracion.lblIoMinima, "En test luminoso.")
                End If

            End If

        End If

        ' Each text is converted to Double for the check, so a reading that parses as NaN is
        ' replaced by "-". The checks also cover fields filled by other functions.
        If Double.IsNaN(frmMain.txtMainVbat.Text) Then
            frmMain.txtMainVbat.Text = "-"
        End If
        If Double.IsNaN(fTelemandos.txtTestTensionBateria.Text) Then
            fTelemandos.txtTestTensionBateria.Text = "-"
        End If
        If Double.IsNaN(fTelemandos.txtTestCorrienteActualLeds.Text) Then
            fTelemandos.txtTestCorrienteActualLeds.Text = "-"
        End If
        If Double.IsNaN(fTelemandos.txtTestCorrientePanelSolar.Text) Then
            fTelemandos.txtTestCorrientePanelSolar.Text = "-"
        End If
        If Double.IsNaN(fTelemandos.txtTestTemperatura.Text) Then
            fTelemandos.txtTestTemperatura.Text = "-"
        End If
        If Double.IsNaN(fTelemandos.txtTestCorrienteLeds.Text) Then
            fTelemandos.txtTestCorrienteLeds.Text = "-"
        End If
        If Double.IsNaN(fTelemandos.txtTestFotocelulaLux.Text) Then
            fTelemandos.txtTestFotocelulaLux.Text = "-"
        End If
        If Double.IsNaN(fTelemandos.txtTestCorrienteAcumuladaAh.Text) Then
            fTelemandos.txtTestCorrienteAcumuladaAh.Text = "-"
        End If
        ' The PWM text check is skipped when the colour combo is at index 4 or 5, which is the
        ' same test PARTE_3 uses to choose its report layout.
        If Not (fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or
                fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then

            If Double.IsNaN(fTelemandos.txtPWMAplicadoLeds.Text) Then
                fTelemandos.txtPWMAplicadoLeds.Text = "-"
            End If
        End If

        ' " V" is appended only when the text has neither "V" nor "-", so repeated calls never add
        ' a second unit and the "-" placeholder stays bare. The stored text is then shown by
        ' PARTE_3.
        If InStr(frmMain.txtMainVbat.Text, "V") = 0 And InStr(frmMain.txtMainVbat.Text, "-") = 0 Then
            frmMain.txtMainVbat.Text = frmMain.txtMainVbat.Text & " V"
            mvarTensionBateriaMf20 = frmMain.txtMainVbat.Text
        End If
        Return True

ERR_Controles:

        ' The index i is added to the message to show which offset was being read when the error
        ' happened.
        MsgBoxOni(mvarCadenaTraduccion(545) & i, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next

    End Function


    Function Rellenar_Controles_ESTADO_PARTE_3(ByVal datos() As Byte) As Boolean
        Dim i As Integer
        ' Layout: the USB flag is at InicioComando, the secondary-rhythm flag at +1, two four-byte
        ' values at +2 and +6, and the report block from +10.
        i = InicioComando
        i -= 1
        On Error GoTo ERR_Controles

        ' Adds the unit if it is missing, e.g. "12.5" becomes "12.5 V", and leaves text that
        ' already contains " V" unchanged.
        If InStr(mvarTensionBateriaMf20, " V") = 0 Then mvarTensionBateriaMf20 = mvarTensionBateriaMf20 + " V"

        i += 1

        ' A value of 1 shows "USB" and any other value shows the voltage text; the USB block at
        ' the end of this function tests this same text.
        fInformacion.txtInfoBateriaAh.Text = CStr(IIf(datos(i) = 1, "USB", mvarTensionBateriaMf20))

        'Ritmo 23
        i += 1
        ' The byte is stored as label text and later compared with 1 and 0 through implicit
        ' numeric conversion.
        fConfiguracion.lblProRitmo23Activo.Text = datos(i)

        'Alcance Ritmo23  (4 bytes)
        i += 1
        fConfiguracion.lblProRitmo23Alcance.Text = BytesToUint32(datos, i, 4)

        'IE Ritmo23  (4 bytes)
        i += 4
        fConfiguracion.lblProRitmo23Iefectiva.Text = BytesToUint32(datos, i, 4)

        i += 4
        'El aumento de corriente en condiciones de alto consumo
        'ha sido detectado y por lo tanto el ritmo
        'ha aumentado su potencia... SI/NO(1byte)
        mvarLecturaInformacionRitmoCasoSobreconsumo = ""
        ' The report and warning picture are reset on every call, so frames from other models or
        ' short frames leave them empty and hidden.
        fRitmos.picRitmoAviso.Visible = False

        If mvarTipoBaliza = tiposBaliza.BalizaMf20Exterior Then
            ' The seven report bytes at InicioComando+10 to +16 are read only when the frame is
            ' longer than 29 bytes.
            If datos.Length > 29 Then
                Dim masAlcance_ausente As Integer
                Dim alcanceMN_noche As Integer
                Dim alcanceMN_dia As Integer
                Dim ritmo_aplicado As Integer
                Dim SiExisteSobreconsumo As Integer
                Dim PWM_noche As Integer
                Dim PWM_dia As Integer

                masAlcance_ausente = datos(i)
                alcanceMN_noche = datos(i + 1)
                alcanceMN_dia = datos(i + 2)
                ritmo_aplicado = datos(i + 3)
                SiExisteSobreconsumo = datos(i + 4)
                PWM_noche = datos(i + 5)
                PWM_dia = datos(i + 6)


                Dim noche_blanco_PWM As Integer
                Dim noche_verde_PWM As Integer
                Dim noche_rojo_PWM As Integer
                Dim noche_blancoCD As Integer
                Dim noche_verde_Cd As Integer
                Dim noche_rojo_Cd As Integer
                Dim dia_blanco_PWM As Integer
                Dim dia_verde_PWM As Integer
                Dim dia_rojo_PWM As Integer
                Dim dia_blancoCD As Integer
                Dim dia_verde_Cd As Integer
                Dim dia_rojo_Cd As Integer

                ' The per-colour PWMs at +17 to +22 and six four-byte values at +23 to +46 are
                ' read only for frames longer than 59 bytes; otherwise they stay 0 and the report
                ' prints 0.
                If datos.Length > 59 Then
                    noche_blanco_PWM = datos(i + 7)
                    noche_verde_PWM = datos(i + 8)
                    noche_rojo_PWM = datos(i + 9)
                    dia_blanco_PWM = datos(i + 10)
                    dia_verde_PWM = datos(i + 11)
                    dia_rojo_PWM = datos(i + 12)
                    i += 13
                    ' The four-byte values alternate night then day for each colour, in the order
                    ' white, green, red, which differs from the order the PWM bytes above use.
                    noche_blancoCD = BytesToUint32(datos, i, 4)
                    i += 4
                    dia_blancoCD = BytesToUint32(datos, i, 4)
                    i += 4
                    noche_verde_Cd = BytesToUint32(datos, i, 4)
                    i += 4
                    dia_verde_Cd = BytesToUint32(datos, i, 4)
                    i += 4
                    noche_rojo_Cd = BytesToUint32(datos, i, 4)
                    i += 4
                    dia_rojo_Cd = BytesToUint32(datos, i, 4)
                End If
                mvarLecturaInformacionRitmoCasoSobreconsumo = "INFO SOBRECONSUMO: " & vbNewLine & vbNewLine
                mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Habilitado ritmo secundario: " & IIf(fConfiguracion.lblProRitmo23Activo.Text = 1, "SI", "NO") & vbNewLine
                ' When the secondary-rhythm flag is 0, a note is added saying that no range
                ' reduction happened.
                If fConfiguracion.lblProRitmo23Activo.Text = 0 Then
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "   NO => No ha habido reducción de alcance." & vbNewLine & vbNewLine
                End If
                mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Habilitado por sobreconsumo: " & IIf(masAlcance_ausente = 1, "SI", "NO") & vbNewLine
                ' For example, a ritmo_aplicado of 0 gives "Ritmo aplicado: 0 (Sin cambio de
                ' ritmo)" plus a second explanatory line, while any other value gives only the
                ' number followed by a blank line.
                mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Ritmo aplicado: " & CStr(ritmo_aplicado) & IIf(ritmo_aplicado = 0, " (Sin cambio de ritmo)" & vbNewLine & "(Sólo reducción de Cd y PWM)" & vbNewLine & vbNewLine, vbNewLine & vbNewLine)

                ' For other combo indexes, night and day show a single range taken from the
                ' Alcance and Iefectiva labels. Indexes 4 and 5 get per-colour values instead.
                If Not (fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or
                        fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then

                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "NOCHE: " & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Alcance: " & CStr(alcanceMN_noche) & " MN, " & fConfiguracion.lblProRitmo23Alcance.Text & " Cd" & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "PWM(%): " & CStr(PWM_noche) & vbNewLine & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "DIA: " & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Alcance: " & CStr(alcanceMN_dia) & " MN, " & fConfiguracion.lblProRitmo23Iefectiva.Text & " Cd" & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "PWM(%): " & CStr(PWM_dia) & vbNewLine & vbNewLine
                Else
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "NOCHE: " & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Alcances actuales: (Si 0 => Coincide con el grabado)" & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Alcance blanco: " & CStr(noche_blancoCD) & " Cd" & vbNewLine &
                        "Alcance verde: " & CStr(noche_verde_Cd) & " Cd" & vbNewLine &
                        "Alcance rojo: " & CStr(noche_rojo_Cd) & " Cd" & vbNewLine

                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "PWM Actuales:" & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "PWM(%) blanco: " & CStr(noche_blanco_PWM) & vbNewLine &
                                                                                                   "PWM(%) verde: " & CStr(noche_verde_PWM) & vbNewLine &
                                                                                                   "PWM(%) rojo: " & CStr(noche_rojo_PWM) & vbNewLine & vbNewLine

                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "DIA: " & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Alcances actuales: (Si 0 => Coincide con el grabado)" & vbNewLine

                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Alcance blanco: " & CStr(dia_blancoCD) & " Cd" & vbNewLine &
                                                                                              "Alcance verde: " & CStr(dia_verde_Cd) & " Cd" & vbNewLine &
                                                                                              "Alcance rojo: " & CStr(dia_rojo_Cd) & " Cd" & vbNewLine

                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "PWM Actuales:" & vbNewLine
                    mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "PWM(%) blanco: " & CStr(dia_blanco_PWM) & vbNewLine &
                                                                                                   "PWM(%) verde: " & CStr(dia_verde_PWM) & vbNewLine &
                                                                                                   "PWM(%) rojo: " & CStr(dia_rojo_PWM) & vbNewLine & vbNewLine
                End If

                mvarLecturaInformacionRitmoCasoSobreconsumo = mvarLecturaInformacionRitmoCasoSobreconsumo & "Existe sobreconsumo tras realizar el ajuste: " & IIf(SiExisteSobreconsumo = 0, "NO", "SI") & vbNewLine

                ' The button icon turns red and the warning picture appears when either the
                ' secondary-rhythm flag or masAlcance_ausente equals 1.
                If fConfiguracion.lblProRitmo23Activo.Text = 1 Or
                     masAlcance_ausente = 1 Then
                    fConfiguracion.btnInfoRitmoAuxMf20.IconColor = Color.Red
                    fRitmos.picRitmoAviso.Visible = True
                Else
                    fConfiguracion.btnInfoRitmoAuxMf20.IconColor = COLOR_AZUL_TELSAREX
                    fRitmos.picRitmoAviso.Visible = False
                End If


            End If


        End If

        'Alimentado por USB: se deshabilitan los telemandos y el test luminoso
        If fInformacion.txtInfoBateriaAh.Text = "USB" Then
            ' USB power disables the remote commands and the light test and shows "USB" in place
            ' of both battery voltage texts.
            fTelemandos.btnTelemandoForzarApagado.Enabled = False
            fTelemandos.btnTelemandoForzarEncendido.Enabled = False
            fTelemandos.btnTeleTestOpticoPorcentaje.Enabled = False
            fTelemandos.btnTelemandoFotocelula.Enabled = False
            frmMain.Habilitar_TestLuminoso(False)
            fTelemandos.txtTestTensionBateria.Text = "USB"
            frmMain.txtMainVbat.Text = "USB"
        Else
            fTelemandos.btnTelemandoForzarApagado.Enabled = True
            fTelemandos.btnTelemandoForzarEncendido.Enabled = True
            fTelemandos.btnTeleTestOpticoPorcentaje.Enabled = True
            fTelemandos.btnTelemandoFotocelula.Enabled = True
            frmMain.Habilitar_TestLuminoso(True)
        End If

        ' These checks run after the USB branch, so an active GPRS or TCP/IP client, or any remote
        ' connection flag, disables the light test even when the USB branch enabled it. IsNothing
        ' is checked first to avoid touching a missing client.
        If Not IsNothing(frmMain.ClienteGPRS) AndAlso (frmMain.ClienteGPRS.EstoyConectadoServidoTCPIP Or frmMain.ClienteGPRS.EstoyConectadoGPRS) Then
            frmMain.Habilitar_TestLuminoso(False)
        End If

        If mvarConectadoxMQTT Or mvarConectadoxGPRS Or mvarConectadoxIP Or mvarConectadoxRADIO Then
            frmMain.Habilitar_TestLuminoso(False)
        End If

        Return True

ERR_Controles:

        MsgBoxOni(mvarCadenaTraduccion(545) & i, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next

    End Function

    Function Completar_FicheroVirtual_Ritmos(ByVal datos() As Byte) As Boolean

        Dim num_fila As Integer = 0
        Dim i As Integer
        ' Unlike the status parsers, i starts exactly at InicioComando, and the Try block reports
        ' any out-of-range read.
        i = InicioComando
        Try
            Dim linea As String = ""
            Dim num_PWMs As Integer = 0
            ' The row number is big-endian, so bytes 1 and 0 give 256.
            num_fila = datos(i) * 256 + datos(i + 1)
            linea = CStr(num_fila) & vbTab

            i += 2
            linea = linea & BytesToString(datos, i, 16) & vbTab

            i += 16
            ' A two-byte raw value is divided by 20; for example, 0x00 0x64 (100) gives "5.00".
            linea = linea & FormatNumber((datos(i) * 256 + datos(i + 1)) / 20, 2, TriState.True, TriState.False, TriState.False) & vbTab  'Precisión

            i += 2

            linea = linea & CStr(datos(i)) & "%" & vbTab

            ' Row 256 is written without the division when the stored table version is 1, so a raw
            ' value of 100 gives "100.00". That version comes from
            ' Completar_FicheroVirtual_Ritmos_versionTabla, which must therefore run first.
            If num_fila = 256 And fRitmos.mvarVersionTablaRitmos = 1 Then
                'Estoy leyendo el ritmo MQTT
                i += 1
                linea = linea & FormatNumber(CDbl(datos(i) * 256 + datos(i + 1)), 2, TriState.True, TriState.False, TriState.False) & vbTab
                'PERIODO precisión 2 decimales
            Else
                i += 1
                linea = linea & FormatNumber((datos(i) * 256 + datos(i + 1)) / 20, 2, TriState.True, TriState.False, TriState.False) & vbTab
            End If
            ' Both branches leave i on the period's first byte, so adding 2 reaches the PWM count
            ' byte.
            i += 2

            num_PWMs = datos(i)

            i += 1
            'MAXIMO ITEMS PWM
            For p = 1 To 24
                If p <= num_PWMs Then
                    linea = linea & FormatNumber((datos(i) * 256 + datos(i + 1)) / 20, 2, TriState.True, TriState.False, TriState.False) & vbTab
                Else
                    linea = linea & vbTab
                End If
                i += 2
            Next

            ' Removes the trailing tab left by the last column.
            linea = Mid(linea, 1, linea.Length - 1)
            fRitmos.mvarTablaRitmos_LeidaDeDispositivo = fRitmos.mvarTablaRitmos_LeidaDeDispositivo & linea & vbNewLine

            Return True

        Catch ex As Exception
            ' num_fila stays 0 if the first read failed, and i shows the offset that was reached.
            MsgBoxOni(mvarCadenaTraduccion(546) & CStr(num_fila) & " - " & CStr(i), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

        ' Nothing converts to False for this Boolean function, so a failed row returns False.
        Return Nothing

    End Function

    ''' <summary>
    ''' Without an As clause the function returns Object, so callers receive a boxed True or False.
    ''' </summary>
    Function Completar_FicheroVirtual_Ritmos_versionTabla(ByVal datos() As Byte)

        Dim i As Integer
        i = InicioComando
        Try
            ' The version is stored before the line is appended, so row 256 can be decoded
            ' correctly from then on.
            fRitmos.mvarVersionTablaRitmos = datos(i)
            fRitmos.mvarTablaRitmos_LeidaDeDispositivo = fRitmos.mvarTablaRitmos_LeidaDeDispositivo & CStr(datos(i)) & vbNewLine
            'Sin vbTab, daba error al hacer el split

            Return True

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(547), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
        Return False

    End Function

    Function Completar_Ritmos_DatosExtras(ByVal datos() As Byte)

        Dim i As Integer
        i = InicioComando
        Try
            ' Both values are big-endian 16-bit numbers; for example, bytes 0x00 and 0x1E give 30
            ' rows.
            fRitmos.mvarNumFilasTablaRitmos = datos(i) * 256 + datos(i + 1)
            fRitmos.mvarChecksumTablaRitmos_Descargado = datos(i + 2) * 256 + datos(i + 3)

            Return True

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(547), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
        Return False

    End Function
End Module
