' Decodes one received telemetry frame and writes its values into controls on many shared forms
' (fConfiguracion, fComunicacion, fGPS, fRitmos, fFotocelula, fIridium and others).
' Rellenar_Controles_CONFIGURACION reads a block identifier from bytes 7 to 9 and copies the
' payload, which starts at byte 11 and leaves out the last two bytes. It then picks one branch per
' identifier, and each branch walks a cursor through the payload at fixed offsets. Branches depend
' on module state set elsewhere or by earlier frames, such as beacon type, firmware, user mode and
' battery type. Block 0 must be processed before blocks 21119 and 21059, because those check the
' colour combo that block 0 fills. Block 255 must come before 65510, because 65510 reads the flag
' that 255 sets.
Imports elnevo.ModConstantes
Imports elnevo.ModMsgBox
Imports elnevo.ModComun
Imports Syncfusion.Windows.Forms.Tools
Imports elnevo.ModMensajesTelemando
Imports ModFunciones

Partial Module ModControles

    ''' <summary>
    ''' Returns False only when the beacon reports a section as unavailable: the first or second
    ''' part of block 0 is all 0xFF, or the first three bytes of block 19328 are all 0xFF. Every
    ''' other path returns True, including identifiers that no branch handles, which leave all
    ''' controls unchanged. Values outside a control's range are passed through
    ''' Verificar_Limites_Control, Verificar_Limites_Control_Fecha or Math.Min/Max before
    ''' assignment.
    ''' </summary>
    Function Rellenar_Controles_CONFIGURACION(ByVal TramaIn() As Byte) As Boolean

        Dim posicion As Integer = 0
        ' Big-endian 24-bit block identifier. For example, bytes 0x00, 0x00, 0x65 give 101 and
        ' select the communications branch. Byte times Integer is Integer arithmetic, so 0xFF,
        ' 0xFF, 0xFF gives 16777215 without overflow.
        Dim datoInt As Integer = TramaIn(7) * 65536 + TramaIn(8) * 256 + TramaIn(9)
        ' The array has Length-13 elements (its upper bound is Length-14), so the 11 header bytes
        ' and the final two bytes are excluded. For a 100-byte frame, the payload is the 87 bytes
        ' at frame indexes 11 to 97.
        Dim tramaDatos(TramaIn.Length - 13 - 1) As Byte
        Array.Copy(TramaIn, 11, tramaDatos, 0, TramaIn.Length - 13)

        Dim promedio_inst As Double = 0
        Dim promedio_acum As Double = 0
        Dim cont_inst As Integer = 0
        Dim cont_acum As Integer = 0
        ' Splits the payload at index 81 (15+32+16+13+4+1). Indexes 0-80 are averaged as the first
        ' part of block 0 and index 81 onward as the second part. An average equals 255 exactly
        ' only when every byte in that part is 0xFF, because no byte exceeds 255.
        For index = 0 To tramaDatos.Length - 1
            If index >= 15 + 32 + 16 + 13 + 4 + 1 Then
                promedio_acum += tramaDatos(index)
                cont_acum += 1
            Else
                promedio_inst += tramaDatos(index)
                cont_inst += 1
            End If
        Next
        ' These are Double divisions, so a part with no bytes gives 0/0 = NaN. NaN never equals
        ' &HFF, so a short payload of 81 bytes or fewer never triggers the second-part message.
        promedio_inst /= cont_inst
        promedio_acum /= cont_acum

        ' Block 0 is the main configuration. Its byte layout differs between B360 and MF20, but
        ' the cursor steps are arranged so that both types meet again at the shared offsets noted
        ' below.
        If datoInt = 0 Then

            ' A first part that is entirely 0xFF means nothing is stored. The message appears and
            ' the function returns before any control is changed.
            If promedio_inst = &HFF Then
                MsgBoxOni(mvarCadenaTraduccion(540), MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
                Return False
            End If

            ' Starts at -1 and is incremented before each read, so the first field is payload
            ' index 0.
            posicion = -1
            ' These three flags are cleared here and tested after the first combo reads. Whatever
            ' they hold at that point decides whether the raw-value warning is shown.
            mvarMaximoComboSuperado_Panel = False
            mvarMaximoComboSuperado_Color = False
            mvarMaximoComboSuperado_Divergencia = False
            posicion += 1
            '.Item(0)
            fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.cmbConfProPanelesSolares)
            posicion += 1
            '.Item(1)
            fConfiguracion.cmbConfProColor.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.cmbConfProColor)
            ' B360 layout: byte 2 is divergence, and bytes 3-4 are a big-endian 16-bit maximum Io.
            ' For example, 0x01, 0x2C gives 300.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                posicion += 1
                '.Item(2)
                fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.cmbConfProDivergencia)
                posicion += 1
                '.Item(3,    4)
                fConfiguracion.lblIoMaxima.Text = (tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)).ToString
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' MF20 layout: byte 2 is a sector/divergence code rather than a combo index, so it
                ' is turned into combo text instead of a SelectedIndex.
                posicion += 1
                '.Item(2)
                Dim valorSectorConfig As Integer = tramaDatos(posicion)
                ' Before firmware 4, codes 0-3 are fixed divergences. Values in tenths of a degree
                ' (15, 20, 43, 50, 120) are also accepted and divided by ten.
                If mvarFirmwareBaliza < 4 Then
                    Select Case valorSectorConfig
                        Case 0
                            fConfiguracion.cmbConfProDivergencia.Text = "1.5"
                        Case 1
                            fConfiguracion.cmbConfProDivergencia.Text = "2"
                        Case 2
                            fConfiguracion.cmbConfProDivergencia.Text = "5"
                        Case 3
                            fConfiguracion.cmbConfProDivergencia.Text = "12"
                        Case Else
                            ' For example, 43 gives 4.3. Under a culture whose decimal separator
                            ' is a comma, ToString yields "4,3", so the comma is replaced to match
                            ' the combo's point-formatted items.
                            If valorSectorConfig = 15 Or valorSectorConfig = 20 Or valorSectorConfig = 43 Or valorSectorConfig = 50 Or valorSectorConfig = 120 Then
                                fConfiguracion.cmbConfProDivergencia.Text = (valorSectorConfig / 10).ToString.Replace(",", ".")
                            Else
                                ' An unrecognised code is replaced by 255 before the limit check,
                                ' so the raw byte never reaches the combo.
                                fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(255, fConfiguracion.cmbConfProDivergencia)
                            End If
                    End Select
                Else
                    ' From firmware 4 on, only the tenths list is valid. For example, 23 shows
                    ' "2.3" and 100 shows "10".
                    If valorSectorConfig = 10 Or valorSectorConfig = 15 Or valorSectorConfig = 20 Or valorSectorConfig = 23 Or valorSectorConfig = 33 Or valorSectorConfig = 43 Or valorSectorConfig = 50 Or valorSectorConfig = 80 Or valorSectorConfig = 100 Or valorSectorConfig = 120 Then
                        fConfiguracion.cmbConfProDivergencia.Text = (valorSectorConfig / 10).ToString.Replace(",", ".")
                    Else
                        fConfiguracion.cmbConfProDivergencia.SelectedIndex = Verificar_Limites_Control(255, fConfiguracion.cmbConfProDivergencia)
                    End If
                End If
                ' MF20 bytes 3-4 hold a 16-bit thermal limit, written as plain text with no range
                ' check.
                posicion += 1
                '.Item(3,    4)
                fConfiguracion.txtProMF20_lim_termico.Text = (tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)).ToString
            End If


            ' The divergence is copied to the rhythm, main and information forms only when a
            ' numeric item is selected, so an unmatched Text assignment above does not spread.
            If Not IsNothing(fConfiguracion.cmbConfProDivergencia) AndAlso Not IsNothing(fConfiguracion.cmbConfProDivergencia.SelectedItem) Then
                If IsNumeric(fConfiguracion.cmbConfProDivergencia.SelectedItem) Then
                    fRitmos.txtRitmoInfoDivergencia.Text = fConfiguracion.cmbConfProDivergencia.SelectedItem.ToString & "º"
                    frmMain.txtMainDivergencia.Text = fConfiguracion.cmbConfProDivergencia.Text & "º"
                    fInformacion.txtInfoDivergencia.Text = fConfiguracion.cmbConfProDivergencia.SelectedItem & "º"
                End If
            End If


            ' When a flag is raised, the warning lists the raw payload bytes 0, 1 and 2 next to
            ' their field labels, so the user sees the out-of-range values.
            If mvarMaximoComboSuperado_Divergencia Or mvarMaximoComboSuperado_Color Or mvarMaximoComboSuperado_Divergencia Then
                MsgBoxOni(mvarCadenaTraduccion(619) & vbCrLf & vbCrLf & mvarCadenaTraduccion(779) & ": " & vbCrLf & "- " & fConfiguracion.Label7.Text & " = " & tramaDatos(0) & " " & vbCrLf & "- " & fConfiguracion.Label1.Text & " = " & tramaDatos(1) & " " & vbCrLf & "- " & fConfiguracion.Label17.Text & " = " & tramaDatos(2), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
            End If

            '.Item(4)
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' After the 16-bit field at 3-4, both beacon types continue at index 5. A beacon
                ' of neither type reaches index 3 here, because the type-specific reads were
                ' skipped.
                posicion += 2
                fConfiguracion.chkConfConectorPowerBank.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            Else
                posicion += 2
                ' The byte is stored in hundredths. For example, 150 gives 1.5. If the result
                ' falls outside the control's Minimum/Maximum, 1 is used instead of clamping.
                fConfiguracion.nudConfProFreg.Value = If(tramaDatos(posicion) / 100 < fConfiguracion.nudConfProFreg.Minimum OrElse tramaDatos(posicion) / 100 > fConfiguracion.nudConfProFreg.Maximum, 1, tramaDatos(posicion) / 100)
            End If
            posicion += 1
            '.Item(6)
            fConfiguracion.nudProTimeoutEfemerides.Value = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.nudProTimeoutEfemerides)
            ' Index 7 is the MF20 level or, on other types, the IrDA wake-up time of the remote.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                posicion += 1
                '.Item(8)                    
                fConfiguracion.nudConfNivel.Value = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.nudConfNivel)
            Else
                posicion += 1
                '.Item(8)                    
                fConfiguracion.nudProIrdaWakeUpMando.Value = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.nudProIrdaWakeUpMando)
            End If
            ' Runs the battery-type check only for B360 in a non-zero user mode, and only when
            ' mvarTipoBateriaHw is 1 or 2. That value comes from block 65532, so it has effect
            ' only if that block was read first.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                If mvarModoUsuario > 0 Then
                    If mvarTipoBateriaHw = 1 Or mvarTipoBateriaHw = 2 Then
                        fConfiguracion.ComprobarCamposPro_TipoBateria()
                    End If
                End If
            End If
            ' Shared layout from here: index 8 is GPS sleep minutes, 9 wake-up minutes, 10 minimum
            ' satellites and 11 minimum quality in tenths. For example, 25 gives 2.5.
            posicion += 1
            '.Item(11)
            fConfiguracion.nudProMinutosSleepGps.Value = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.nudProMinutosSleepGps)
            posicion += 1
            '.Item(12)
            fConfiguracion.nudProMinutosWakeUpGps.Value = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.nudProMinutosWakeUpGps)
            posicion += 1
            '.Item(13)
            fConfiguracion.nudProMinSatelitesSincroGps.Value = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.nudProMinSatelitesSincroGps)
            posicion += 1
            '.Item(14)
            fConfiguracion.nudProCalidadMinGps.Value = Verificar_Limites_Control(tramaDatos(posicion) / 10, fConfiguracion.nudProCalidadMinGps)
            ' Indexes 12-13 hold the maximum displacement in metres and 14-15 the auto-sleep time,
            ' both big-endian 16-bit.
            posicion += 1
            '.Item(15,16)
            fConfiguracion.nudProMaxDesplazamientoMetros.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fConfiguracion.nudProMaxDesplazamientoMetros)
            posicion += 2
            '.Item(17,18)
            fConfiguracion.nudProTiempoAutoSleep.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fConfiguracion.nudProTiempoAutoSleep)
            ' Two 4-byte floats at 16-19 and 20-23 hold the battery-off and battery-on alarm
            ' thresholds, decoded by BytesToFloat.
            posicion += 2
            '.Item(19,20,21,22)
            fConfiguracion.nudProAlarmaBateriaOFF.Value = Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fConfiguracion.nudProAlarmaBateriaOFF)
            posicion += 4
            '.Item(23,24,25,26)
            fConfiguracion.nudProAlarmaBateriaON.Value = Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fConfiguracion.nudProAlarmaBateriaON)
            ' Indexes 24-31 hold the 8-character serial number. It is shown on both the
            ' configuration and the information forms.
            posicion += 4
            '.Item(27,28,29,30,31,32,33,34)
            fConfiguracion.txtProNsBaliza.Text = BytesToString(tramaDatos, posicion, 8)
            fInformacion.txtInfoNsBaliza.Text = fConfiguracion.txtProNsBaliza.Text
            posicion += 8


            ' B360 puts a 16-bit solar panel alarm at 32-33 and a float at 34-37. MF20 puts the
            ' Bluetooth flag at 32, the GPS flag at 33 and a UInt32 maximum Io at 34-37. Both
            ' continue at 38.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                fConfiguracion.nudProAlPanelSolar.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fConfiguracion.nudProAlPanelSolar)
                posicion += 2
                '.Item(37,38,39,40)
                fConfiguracion.nudProPanelSolarActivado.Value = Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fConfiguracion.nudProPanelSolarActivado)
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                fConfiguracion.chkMF20_ActivadoBT.Checked = IIf(tramaDatos(posicion) = 1, True, False)
                posicion += 1
                fConfiguracion.chkMF20_ActivadoGPS.Checked = IIf(tramaDatos(posicion) = 1, True, False)
                posicion += 1
                fConfiguracion.lblIoMaxima.Text = BytesToUint32(tramaDatos, posicion, 4)
            End If
            ' Index 38-41 holds the panel-deactivated float. Index 42 holds the AIS battery limit
            ' in tenths, which is read only when CTE_LIMITE_BATERIA_AIS_ACTIVO is set. The cursor
            ' still steps over that byte either way.
            posicion += 4
            '.Item(41,42,43,44)
            fConfiguracion.nudProPanelSolarDesactivado.Value = Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fConfiguracion.nudProPanelSolarDesactivado)
            posicion += 4
            '.Item(45)
            If CTE_LIMITE_BATERIA_AIS_ACTIVO Then
                fComunicacion.nudProBateriaAIS.Value = Verificar_Limites_Control(tramaDatos(posicion) / 10, fComunicacion.nudProBateriaAIS)
            End If
            ' Index 43 is the impact sensor flag. It also picks one of two translated texts for
            ' the information form.
            posicion += 1
            '.Item(46)
            fComunicacion.chkComSensores_Impacto.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            fInformacion.lblInfoSensorImpacto.Text = IIf(tramaDatos(posicion) = 1, mvarCadenaTraduccion(111), mvarCadenaTraduccion(273))
            ' B360 uses 44 for display rotation and 45-46 for minimum Io. MF20 uses 44 for LED
            ' control (0 gives "In", anything else "Ext"), 45 for the PWM count and 46 for the
            ' photodiode version. Both reach 47.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                posicion += 1
                '.Item(47)
                fConfiguracion.chkRotarDisplay.Checked = IIf(tramaDatos(posicion) = 1, True, False)
                posicion += 1
                '.Item(48,49)
                fConfiguracion.lblIoMinima.Text = (tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)).ToString
                posicion += 2
            Else
                posicion += 1
                '.Item(47)
                fConfiguracion.txtProMF20ControlLED.Text = IIf(tramaDatos(posicion) = 0, "In", "Ext")
                posicion += 1
                '.Item(48)
                fConfiguracion.txtProMF20_num_pwms.Text = tramaDatos(posicion)
                posicion += 1
                fConfiguracion.cmbVersionFotodiodo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fConfiguracion.cmbVersionFotodiodo)
                posicion += 1
            End If
            ' Index 47 is stepped over by both types. Indexes 48-51 are the solar power float on
            ' B360 and the UInt32 minimum Io on MF20.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                posicion += 1
                fConfiguracion.lblProPotenciaSolar.Text = CorreccionDecimal(BytesToFloat(tramaDatos, posicion, 4))
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                posicion += 1
                fConfiguracion.lblIoMinima.Text = BytesToUint32(tramaDatos, posicion, 4)
            End If
            ' Shared floats follow: orientation 52-55, Vmpp 56-59, beacon voltage 60-63, LED power
            ' 64-67 and ageing factor 68-71. Each passes through CorreccionDecimal before display.
            posicion += 4
            '.Item(53,54,55,56)
            fConfiguracion.lblProOrientacion.Text = CorreccionDecimal(BytesToFloat(tramaDatos, posicion, 4))
            posicion += 4
            '.Item(57,58,59,60)
            fConfiguracion.lblProVmpp.Text = CorreccionDecimal(BytesToFloat(tramaDatos, posicion, 4))
            posicion += 4
            '.Item(61,62,63,64)
            fConfiguracion.lblProTensionBaliza.Text = CorreccionDecimal(BytesToFloat(tramaDatos, posicion, 4))
            posicion += 4
            '.Item(65,66,67,68)
            fConfiguracion.lblProPotenciaLed.Text = CorreccionDecimal(BytesToFloat(tramaDatos, posicion, 4))
            posicion += 4
            '.Item(69,70,71,72)
            fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(BytesToFloat(tramaDatos, posicion, 4))
            posicion += 4
            '.Item(73)
            Dim valorAux As Integer = tramaDatos(posicion)
            ' A value inside the list selects that entry and copies its text to the information
            ' form. 255 selects the last entry and warns. Any other value, such as 3 with a
            ' three-entry list, leaves the combo unchanged and shows a generic warning.
            If valorAux < fConfiguracion.lstHwLed.Count Then
                fConfiguracion.cmbConfProHwLed.SelectedIndex = valorAux
                fInformacion.lblInfoVersionHwLeds.Text = fConfiguracion.cmbConfProHwLed.Text
            ElseIf valorAux = 255 Then
                fConfiguracion.cmbConfProHwLed.SelectedIndex = fConfiguracion.lstHwLed.Count - 1
                If mvarModoUsuario = ModoUsuario.Oni Then
                    MsgBoxOni(mvarCadenaTraduccion(616), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                Else
                    MsgBoxOni(mvarCadenaTraduccion(617) & fConfiguracion.cmbConfProHwLed.Text, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                End If
            Else
                Dim texto As String = mvarCadenaTraduccion(619)
                ' Outside Oni mode, the warning adds the raw index, with letters given as a key
                ' for reading it.
                If mvarModoUsuario <> ModoUsuario.Oni Then
                    texto &= vbCrLf & vbCrLf & mvarCadenaTraduccion(765) & " " & valorAux & " (0=A,1=B,2=C,...)"
                End If
                MsgBoxOni(texto, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
            End If

            posicion += 1
            '.Item(74,75)
            Dim valorAux2 As Double = ((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 100.0F)
            ' 0xFFFF / 100 = 655.35 is replaced by 1. The division is done in Single, so the
            ' result is not exactly 655.35, and a tolerance of 0.001 is used instead of equality.
            If Math.Abs(valorAux2 - 655.35) < 0.001 Then valorAux2 = 1 ' Correccion por Hw MF20 0.5
            fConfiguracion.nudConfProFpwm.Value = Verificar_Limites_Control(valorAux2, fConfiguracion.nudConfProFpwm)
            posicion += 2
            '.Item(76)
            If CTE_PRUEBAS_ZONA_BANDA_ACTIVA Then fGSM.nudBanda.Value = Verificar_Limites_Control(tramaDatos(posicion), fGSM.nudBanda)
            posicion += 1
            ' Index 76 starts a type-specific field. MF20 holds a nominal power float at 76-79.
            ' B360 holds a 16-bit thermal limit at 76-77.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                '.Item(77,  78,  79,  80)
                Dim potenciaNominal As Double = CorreccionDecimal(BytesToFloat(tramaDatos, posicion, 4))
                ' A decoded NaN is replaced by 6553.5 before the limit check. The third argument
                ' is True only when the firmware is numeric and 3 or higher.
                If Double.IsNaN(potenciaNominal) Then potenciaNominal = 6553.5                                   ' Correccion por Hw MF20 0.5
                fConfiguracion.nudProPotenciaNominal.Value = Verificar_Limites_Control(potenciaNominal, fConfiguracion.nudProPotenciaNominal, IIf(IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 3, True, False))
            ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                fConfiguracion.txtProMF20_lim_termico.Text = (tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)).ToString
            End If


            ' This second-part check runs after indexes 0-80 have already been written to the
            ' controls. So returning False here leaves the first part applied and stops only
            ' before the photocell section.
            If promedio_acum = &HFF Then
                MsgBoxOni(mvarCadenaTraduccion(541), MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
                Return False
            End If

            ' Moves to index 81, the first byte of the second part, which holds the photocell
            ' operating mode.
            posicion += 4
            posicion += 1
            '.Item(81)
            fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fFotocelula.cmbFotoModoFuncionamiento)
            ' B360 holds the night threshold at 82 and the day threshold at 83.
            ' mvarActualizandoSlider is True only while the night value is assigned. MF20 holds a
            ' standby flag at 82 and leaves 83 unread.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                fFotocelula.mvarActualizandoSlider = True
                posicion += 1
                '.Item(82)                    
                fFotocelula.nudFotoUmbralNoche.Value = Verificar_Limites_Control(tramaDatos(posicion), fFotocelula.nudFotoUmbralNoche)
                fFotocelula.mvarActualizandoSlider = False
                posicion += 1
                '.Item(83)                    
                fFotocelula.nudFotoUmbralDia.Value = Verificar_Limites_Control(tramaDatos(posicion), fFotocelula.nudFotoUmbralDia)
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                posicion += 1
                '.Item(82)                    
                fFotocelula.chkMF20_Standby.Checked = IIf(tramaDatos(posicion) = 1, True, False)
                posicion += 1
                '.Item(83)   
            End If
            ' Shared photocell fields: 84 delay, 85 hibernation flag, 86-87 and 88-89 hibernation
            ' start and end dates (both built with the current year), 90 astronomical clock and 91
            ' safety offset.
            posicion += 1
            '.Item(84)                    
            fFotocelula.nudFotoRetardoFotocelula.Value = Verificar_Limites_Control(tramaDatos(posicion), fFotocelula.nudFotoRetardoFotocelula)
            posicion += 1
            '.Item(85)
            fFotocelula.chkFotoHibernacion.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            posicion += 1
            '.Item(86, 87)
            fFotocelula.dtpFotoHibernacion_FechaIni.Value = Verificar_Limites_Control_Fecha(Now.Year, tramaDatos(posicion), tramaDatos(posicion + 1), fFotocelula.dtpFotoHibernacion_FechaIni)
            posicion += 2
            '.Item(88, 89)
            fFotocelula.dtpFotoHibernacion_FechaFin.Value = Verificar_Limites_Control_Fecha(Now.Year, tramaDatos(posicion), tramaDatos(posicion + 1), fFotocelula.dtpFotoHibernacion_FechaFin)
            posicion += 2
            '.Item(90)
            fFotocelula.chkFotoRelojAstronomico.Checked = IIf(tramaDatos(posicion) = 0, False, True)
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fFotocelula.cmbFotoMf20RelojAstronomico)
            End If
            posicion += 1
            '.Item(91)                    
            fFotocelula.nudFotoOffsetSeguridad.Value = Verificar_Limites_Control(tramaDatos(posicion), fFotocelula.nudFotoOffsetSeguridad)
            ' MF20 only: index 92 is attenuation. Then come optional sunrise/sunset times and
            ' 16-bit lux thresholds at 97-98 and 99-100.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                posicion += 1
                fFotocelula.nudFotoAtenuacion.Value = Verificar_Limites_Control(tramaDatos(posicion), fFotocelula.nudFotoAtenuacion)


                ' Mode 2 reads sunrise at 93-94 and sunset at 95-96 as minutes since midnight. For
                ' example, 0x01, 0x68 = 360 gives 06:00. A value of 1440 or more gives an hour the
                ' Date constructor rejects.
                If fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 2 Then
                    posicion += 1
                    Dim oraux As Integer = tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)
                    Dim oraux_hora As Integer = oraux \ 60
                    Dim oraux_minuto As Integer = oraux Mod 60
                    fFotocelula.dtpFotoMf20_Orto.Value = New Date(Now.Year, Now.Month, Now.Day, oraux_hora, oraux_minuto, 0)
                    posicion += 2
                    oraux = tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)
                    oraux_hora = oraux \ 60
                    oraux_minuto = oraux Mod 60
                    fFotocelula.dtpFotoMf20_Ocaso.Value = New Date(Now.Year, Now.Month, Now.Day, oraux_hora, oraux_minuto, 0)
                Else
                    ' When the mode is not 2, the cursor ends at 95 exactly as it would after
                    ' reading both times, so the lux offsets match in both cases.
                    posicion += 3
                End If

                Dim valorLux As Integer = 0
                fFotocelula.mvarActualizandoSlider = True
                ' Raw 16-bit readings pass through DatoToLux before the limit check. The flag is
                ' True only around the night assignment, the same pattern as the B360 branch.
                posicion += 2
                valorLux = tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)
                valorLux = DatoToLux(valorLux)
                fFotocelula.nudFotoUmbralNoche.Value = Verificar_Limites_Control(valorLux, fFotocelula.nudFotoUmbralNoche)
                fFotocelula.mvarActualizandoSlider = False
                posicion += 2
                valorLux = tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)
                valorLux = DatoToLux(valorLux)
                fFotocelula.nudFotoUmbralDia.Value = Verificar_Limites_Control(valorLux, fFotocelula.nudFotoUmbralDia)
            End If
            fInformacion.txtInfoModoFotocelula.Text = fFotocelula.cmbFotoModoFuncionamiento.Text

        ElseIf datoInt = 101 Then
            posicion = -1
            posicion += 1
            fComunicacion.chkComBluetoothActivo.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            posicion += 1
            ' Newer firmware (Beacon 8 or higher, Mareografo 1000 or higher) sends the Bluetooth
            ' password in block 21165/20943, so it is cleared here. Older firmware stores a 16-bit
            ' PIN at bytes 1-2.
            If (mvarTipoBaliza = TiposBaliza.Beacon AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 8) Or (mvarTipoBaliza = TiposBaliza.Mareografo AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 1000) Then
                fComunicacion.txtComBluetoothPass.Text = ""
            Else
                fComunicacion.txtComBluetoothPass.Text = (tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)).ToString
            End If

            ' Bytes 3 and 4 are the wake and sleep times. They are capped at the control's Maximum
            ' only. A byte is never negative, so no lower bound is applied.
            posicion += 2
            '.Item(3)
            fComunicacion.nudComBluetoothTiempoWakeUp.Value = Math.Min(tramaDatos(posicion), fComunicacion.nudComBluetoothTiempoWakeUp.Maximum)
            posicion += 1
            '.Item(4)
            fComunicacion.nudComBluetoothTiempoSleep.Value = Math.Min(tramaDatos(posicion), fComunicacion.nudComBluetoothTiempoSleep.Maximum)
            ' Bytes 5-6 hold the IrDA password as a 16-bit number. Byte 7 is display active, 8
            ' language, 9 remote-control port, 10 Modbus id, and 11-13 baud rate, parity and stop
            ' bits.
            posicion += 1
            '.Item(5,6)
            fComunicacion.txtComIrdaPass.Text = (tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)).ToString
            posicion += 2
            '.Item(7)
            fComunicacion.chkComDisplayActivo.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            posicion += 1
            '.Item(8)
            fComunicacion.cmbComDisplayIdioma.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbComDisplayIdioma)
            posicion += 1
            '.Item(9)
            fComunicacion.cmbComPuertoTelemando.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbComPuertoTelemando)

            posicion += 1
            fComunicacion.nudComIdModbus.Value = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.nudComIdModbus)
            posicion += 1
            fComunicacion.cmbComModBus_Baudios.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbComModBus_Baudios)
            posicion += 1
            fComunicacion.cmbComModBus_Paridad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbComModBus_Paridad)
            posicion += 1
            fComunicacion.cmbComModBus_StopBits.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbComModBus_StopBits)
            ' The Modbus serial settings are copied to the LAN form by index, so both combos must
            ' list their items in the same order.
            fLAN.cmbLanModBus_Baudios.SelectedIndex = fComunicacion.cmbComModBus_Baudios.SelectedIndex
            fLAN.cmbLanModBus_Paridad.SelectedIndex = fComunicacion.cmbComModBus_Paridad.SelectedIndex
            fLAN.cmbLanModBus_StopBits.SelectedIndex = fComunicacion.cmbComModBus_StopBits.SelectedIndex
            '.Item(10,11,12,13,14,15,16,17,18,19,20,21,22,23,24)
            posicion += 16
            '.Item(25,26,27,28,29,30,31,32,33,34,35)
            posicion += 11
            '.Item(36,37,38,39,40,41,42,43,44)
            posicion += 9

            posicion += 1
            '.Item(45)
            fGPS.chkGpsActivarSincro.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            ' Index 50 is GPS sync and 51 monitoring. Each also picks an on/off text (translations
            ' 302/303) for the information form. Index 52 is the sync offset in tenths.
            fInformacion.lblInfoSincronizacion.Text = IIf(fGPS.chkGpsActivarSincro.Checked, mvarCadenaTraduccion(302), mvarCadenaTraduccion(303))
            posicion += 1
            '.Item(46)
            fGPS.chkGpsActivarMonitoreo.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            fInformacion.lblInfoMonitorizacion.Text = IIf(fGPS.chkGpsActivarMonitoreo.Checked, mvarCadenaTraduccion(302), mvarCadenaTraduccion(303))
            posicion += 1
            '.Item(47)
            fGPS.nudGpsOffsetSincronismo.Value = Verificar_Limites_Control(tramaDatos(posicion) / 10, fGPS.nudGpsOffsetSincronismo)
            ' On MF20, the GPS checkbox handler is called directly with no sender, so controls
            ' depending on it refresh after the new values.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then fConfiguracion.ChkMF20_ActivadoGPS_CheckedChanged(Nothing, Nothing)
            posicion += 1
            '.Item(48)
            Dim sHoras As Integer = tramaDatos(posicion) - 12
            Dim sminutos As Integer = tramaDatos(posicion + 1)
            If sHoras < 0 Then
                fGPS.cmbGpsZonasHorarias.Text = "(UTC -" & sHoras.ToString.Replace("-", "").PadLeft(2, "0") & ":" & sminutos.ToString.PadLeft(2, "0") & ")"
            Else
                fGPS.cmbGpsZonasHorarias.Text = "(UTC +" & sHoras.ToString.PadLeft(2, "0") & ":" & sminutos.ToString.PadLeft(2, "0") & ")"
            End If
            posicion += 2
            '.Item(49)
            fGPS.nudGpsHorarioVeranoMesIni.Value = Verificar_Limites_Control(tramaDatos(posicion), fGPS.nudGpsHorarioVeranoMesIni)
            posicion += 1
            '.Item(50)
            fGPS.nudGpsHorarioVeranoMesFin.Value = Verificar_Limites_Control(tramaDatos(posicion), fGPS.nudGpsHorarioVeranoMesFin)
            posicion += 1
            '.Item(51,52)
            fGPS.nudGpsRadioBorneoMaximo.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fGPS.nudGpsRadioBorneoMaximo)
            posicion += 2

            '.Item(53,54,55,56,57)
            Dim infoCoor As String() = BytesToCoordenadasGeograficas("Lat", tramaDatos, posicion, 5)
            fGPS.mskGpsLatTeoricaGrados.Text = infoCoor(0)
            fGPS.mskGpsLatTeoricaMinutos.Text = infoCoor(1)
            fGPS.cmbGpsLatTeorica.Text = infoCoor(2)
            posicion += 5
            '.Item(58,59,60,61,62)
            infoCoor = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), tramaDatos, posicion, 5)
            fGPS.mskGpsLonTeoricaGrados.Text = infoCoor(0)
            fGPS.mskGpsLonTeoricaMinutos.Text = infoCoor(1)
            fGPS.cmbGpsLonTeorica.Text = infoCoor(2)
            posicion += 5
            '.Item(63)
            fGPS.cmbGpsPosicion.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fGPS.cmbGpsPosicion)

            ' B360 steps over 70-77. MF20 skips 70-72, then reads the daytime range: miles at 73
            ' and candelas as UInt32 at 74-77. Both continue at 78.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                posicion += 8
                '.Item(64,65,66,67,68,69,70,71)
            Else
                posicion += 3
                '.Item(64,65,66), 67,68,69,70
                posicion += 1
                '.Item(67)
                fRitmos.nudRitmoAlcanceMillas_diurno.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudRitmoAlcanceMillas_diurno)
                posicion += 1
                fRitmos.nudRitmoAlcanceCandelas_diurno.Value = Verificar_Limites_Control(BytesToUint32(tramaDatos, posicion, 4), fRitmos.nudRitmoAlcanceCandelas_diurno)
                posicion += 3
            End If
            ' Night range: miles at 78, candelas as UInt32 at 79-82, and the selected rhythm as
            ' 16-bit at 83-84.
            posicion += 1
            '.Item(72)
            fRitmos.nudRitmoAlcanceMillas.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudRitmoAlcanceMillas)
            posicion += 1
            fRitmos.nudRitmoAlcanceCandelas.Value = Verificar_Limites_Control(BytesToUint32(tramaDatos, posicion, 4), fRitmos.nudRitmoAlcanceCandelas)
            posicion += 4
            '.Item(73,74)
            fRitmos.nudRitmoSeleccionado.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fRitmos.nudRitmoSeleccionado)
            ' Bytes 85 (peak sun hours in tenths), 86 (latitude), 87 (zero activated) and 88
            ' (latitude combo) are read by both types. MF20 also writes its solar-tab copies from
            ' the same bytes.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                posicion += 2
                '.Item(75)
                fRitmos.nudRitmoHorasPico.Value = Verificar_Limites_Control(tramaDatos(posicion) / 10, fRitmos.nudRitmoHorasPico)
                posicion += 1
                '.Item(76)
                fRitmos.nudRitmosLatitud.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudRitmosLatitud)
                posicion += 1
                '.Item(77)
                fRitmos.nudRitmoCeroActivado.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudRitmoCeroActivado)
                posicion += 1
                '.Item(78)
                fRitmos.cmbLatitud.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.cmbLatitud)
            Else
                posicion += 2
                fRitmos.nudMF20Solar_HorasPico.Value = Verificar_Limites_Control(tramaDatos(posicion) / 10, fRitmos.nudRitmoHorasPico)
                fRitmos.nudRitmoHorasPico.Value = Verificar_Limites_Control(tramaDatos(posicion) / 10, fRitmos.nudRitmosLatitud)
                posicion += 1
                fRitmos.nudMF20Solar_Latitud.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudRitmosLatitud)
                fRitmos.nudRitmosLatitud.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudMF20Solar_Latitud)
                posicion += 1
                fRitmos.nudRitmoCeroActivado.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudRitmoCeroActivado)
                posicion += 1
                fRitmos.cmbMF20_Latitud.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.cmbLatitud)
                fRitmos.cmbLatitud.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.cmbMF20_Latitud)
            End If
            ' MF20 sync settings: 89 input, 90-91 offset, 92 output, 93 rest state, 94 edge, and
            ' 95-96 output value.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                posicion += 1
                fGPS.cmbMF20_SincroIn.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fGPS.cmbMF20_SincroIn)
                posicion += 1

                Dim mf20OffsetSinOut As Integer = tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)
                ' The offset uses the top bit as a sign. For example, 32778 (0x800A) becomes
                ' -32778 Mod 32768 = -10, shown as -1.0. Exactly 32768 stays positive.
                If mf20OffsetSinOut > 32768 Then
                    mf20OffsetSinOut = (-1 * mf20OffsetSinOut) Mod 32768
                End If
                fGPS.nudMF20OffsetSincronismo.Value = Verificar_Limites_Control(mf20OffsetSinOut / 10, fGPS.nudMF20OffsetSincronismo)
                posicion += 2
                fGPS.cmbMF20_SincroOut.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fGPS.cmbMF20_SincroOut)
                posicion += 1
                fGPS.cmbMF20_Sincro_estado_reposo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fGPS.cmbMF20_Sincro_estado_reposo)
                posicion += 1
                fGPS.cmbMF20_Sincro_flanco.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fGPS.cmbMF20_Sincro_flanco)
                posicion += 1
                fGPS.nudMF20SalidaSincronismo.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fGPS.nudMF20SalidaSincronismo)

            End If

            ' On a non-solar MF20, peak hours and latitude are forced to 0 after being read, so
            ' the values from the frame are discarded.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso Not EsBalizaTipoSolar() Then
                fRitmos.nudRitmoHorasPico.Value = 0
                fRitmos.nudRitmosLatitud.Value = 0
            End If

            ' Runs after all communication fields are set, because both routines work from the
            ' control values just loaded.
            ModificarFormato_ControlesCasosEspeciales()
            Actualizar_Alcance_Informacion()
        ElseIf datoInt = 110 Then
            ' Block 110 holds only the remote-control port index at byte 0.
            fComunicacion.cmbComPuertoTelemando.SelectedIndex = Verificar_Limites_Control(tramaDatos(0), fComunicacion.cmbComPuertoTelemando)

        ElseIf datoInt = 160 Then
            ' In block 160, byte 0 equal to 91 marks auto-positioning as still running. Any other
            ' value means it has finished, and the same bytes are then the coordinates.
            If tramaDatos(0) = 91 Then
                mvarEstadoAutoposicion = 1
            Else
                mvarEstadoAutoposicion = 0
            End If
            ' The coordinates (latitude 0-4, longitude 5-9) are written only when this program
            ' sent the auto-position command and the beacon reports it finished.
            If mvarEnviadoTelemandoAutoposicion And mvarEstadoAutoposicion = 0 Then
                posicion = 0
                Dim infoCoor As String() = BytesToCoordenadasGeograficas("Lat", tramaDatos, posicion, 5)
                fGPS.mskGpsLatTeoricaGrados.Text = infoCoor(0)
                fGPS.mskGpsLatTeoricaMinutos.Text = infoCoor(1)
                fGPS.cmbGpsLatTeorica.Text = infoCoor(2)
                posicion += 5
                '.Item(58,59,60,61,62)
                infoCoor = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), tramaDatos, posicion, 5)
                fGPS.mskGpsLonTeoricaGrados.Text = infoCoor(0)
                fGPS.mskGpsLonTeoricaMinutos.Text = infoCoor(1)
                fGPS.cmbGpsLonTeorica.Text = infoCoor(2)
            End If
        ElseIf datoInt = 198 Then
            ' Block 198 is power: 0 power-bank type, 1-4 power float, 5-8 and 9-12 maximum and
            ' minimum LED consumption, 13-16 temperature alarm, 17-18 attenuations and 19-22
            ' battery-alarm shutdown flags.
            posicion = -1
            posicion += 1
            '.Item(0)
            fRitmos.cmbPowerTipoPowerBank.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.cmbPowerTipoPowerBank)
            posicion += 1
            '.Item(1,2,3,4)
            fRitmos.lblPowerPotenciaPowerBank.Text = CorreccionDecimal(BytesToFloat(tramaDatos, posicion, 4))
            posicion += 4
            '.Item(5,6,7,8)
            fRitmos.nudPowerMaxConsumoLeds.Value = Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fRitmos.nudPowerMaxConsumoLeds)
            posicion += 4
            '.Item(9,10,11,12)
            fRitmos.nudPowerMinConsumoLeds.Value = Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fRitmos.nudPowerMinConsumoLeds)
            posicion += 4
            '.Item(13,14,15,16)
            fRitmos.nudPowerAlarmaTemperatura.Value = Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fRitmos.nudPowerAlarmaTemperatura)
            posicion += 4
            '.Item(17)
            fRitmos.nudPowerAlTemp_Atenuacion.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudPowerAlTemp_Atenuacion)
            posicion += 1
            '.Item(18)
            fRitmos.nudPowerAlBat_Atenuacion.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudPowerAlBat_Atenuacion)
            posicion += 1
            '.Item(19)
            fRitmos.chkPowerAlBat_BT.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            posicion += 1
            '.Item(20)
            fRitmos.chkPowerAlBat_GPS.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            posicion += 1
            '.Item(21)
            fRitmos.chkPowerAlBat_Display.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            posicion += 1
            '.Item(22)
            fRitmos.chkPowerAlBat_Comunicaciones.Checked = IIf(tramaDatos(posicion) = 1, True, False)


            ' MF20 continues with 23 DC input, 24 battery type, 25 supply type, 26 secondary
            ' rhythm flag, 27-28 its 16-bit value, 29 alarm threshold (firmware-dependent third
            ' argument) and 30-31 installation number.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                posicion += 1
                fRitmos.cmbMF20_NominalDCinput.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.cmbMF20_NominalDCinput)
                posicion += 1
                fRitmos.cmbMF20_TipoBateria.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.cmbMF20_TipoBateria)
                posicion += 1
                fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.cmbMF20_TipoAlimentacion)
                posicion += 1
                fRitmos.chkPowerRitmoSecundario.Checked = IIf(tramaDatos(posicion) = 1, True, False)
                posicion += 1
                fRitmos.nudPowerRitmoSecundario.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fRitmos.nudPowerRitmoSecundario)
                posicion += 2
                fRitmos.nudPowerUmbralAlarma.Value = Verificar_Limites_Control(tramaDatos(posicion), fRitmos.nudPowerUmbralAlarma, IIf(IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 3, True, False))

                posicion += 1
                fConfiguracion.nudProNumInstalacion.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fConfiguracion.nudProNumInstalacion)
            End If
        ElseIf datoInt = 221 Then

            ' Block 221 skips bytes 0-8 and reads a 15-character name from byte 9.
            posicion = -1

            posicion += 9
            '.Item(0,1,2,3,4,5,6,7)
            posicion += 1
            '.Item(8)
            fInformacion.txtInfoNombre.Text = BytesToString(tramaDatos, posicion, 15)


        ElseIf datoInt = 380 Then

            posicion = 0

            ' Block 380: byte 0 is the year offset from 2000, followed by two date bytes. The
            ' limit check keeps the picker valid before its text is copied to the information
            ' form.
            fTelemandos.dtpTelemandoFechaMantenimiento.Value = Verificar_Limites_Control_Fecha(tramaDatos(posicion) + 2000, tramaDatos(posicion + 1), tramaDatos(posicion + 2), fTelemandos.dtpTelemandoFechaMantenimiento)

            fInformacion.lblInfoFechaMantenimiento.Text = fTelemandos.dtpTelemandoFechaMantenimiento.DateTimeText
        ElseIf datoInt = 255 Then

            posicion = -1
            '.Item(0)

            If tramaDatos(0) = 255 And tramaDatos(1) = 255 And tramaDatos(2) = 255 And tramaDatos(3) = 255 And tramaDatos(4) = 255 Then
                mvarLecturaCamposTellelioCorrectos = False
            Else
                mvarLecturaCamposTellelioCorrectos = True
            End If
            '.Item(1,2,3)
            posicion += 1
            ' The serial is a 24-bit number from bytes 1-3, then " - ", byte 4, "/", byte 5. For
            ' example, 0x00, 0x01, 0x00, 7, 24 gives "256 - 7/24".
            fInformacion.lblInfoNsDestellador.Text = (tramaDatos(posicion) * 65536 + tramaDatos(posicion + 1) * 256 + tramaDatos(posicion + 2)).ToString & " - "
            '.Item(4)
            posicion += 3
            fInformacion.lblInfoNsDestellador.Text += tramaDatos(posicion).ToString & "/"
            '.Item(5)
            posicion += 1
            fInformacion.lblInfoNsDestellador.Text += tramaDatos(posicion).ToString
            '.Item(6,7,8,9,10,11,12,13,14,15,16,17,18,19,20,21,22,23,24,25)
            posicion += 1
            ' Bytes 6-25 hold a 20-character part number, shared with the information form.
            fConfiguracion.txtProPartNumber.Text = BytesToString(tramaDatos, posicion, 20)
            fInformacion.txtInfoPartNumber.Text = fConfiguracion.txtProPartNumber.Text
            posicion += 20
            '.Item(26,27,28,29,30,31,32,33,34,35,36,37,38,39,40,41,42,43,44,45,46,47,48,49,50,51,52,53,54,55,56,57,58,59,60,61,62,63,64,65,66,67,68,69,70,71,72,73,74,75,76,77,78,79,80,81,82,83,84,85,86,87,88,89,90,91,92,93,94,95,96,97,98,99
            If tramaDatos(posicion + 0) = 255 And tramaDatos(posicion + 1) = 255 And tramaDatos(posicion + 2) = 255 And tramaDatos(posicion + 3) = 255 And tramaDatos(posicion + 4) = 255 Then
                fConfiguracion.mvarExisteNota = False
            Else
                fConfiguracion.mvarExisteNota = True
            End If
            fConfiguracion.mvarConfiguracionNotaLeida = True
        ElseIf datoInt = 65510 Then

            posicion = -1
            ' Block 65510 writes the flasher serial in the same format as block 255, but only when
            ' block 255 found its fields unset. Otherwise it leaves the label alone.
            If Not mvarLecturaCamposTellelioCorrectos Then
                posicion += 1
                fInformacion.lblInfoNsDestellador.Text = (tramaDatos(posicion) * 65536 + tramaDatos(posicion + 1) * 256 + tramaDatos(posicion + 2)).ToString & " - "
                '.Item(4)
                posicion += 3
                fInformacion.lblInfoNsDestellador.Text += tramaDatos(posicion).ToString & "/"
                '.Item(5)
                posicion += 1
                fInformacion.lblInfoNsDestellador.Text += tramaDatos(posicion).ToString
            End If
        ElseIf datoInt = 280 Then

            ' An unset note is detected from 0xFF in the leading bytes (0 to 2). Otherwise up to
            ' 100 characters are read as the note. Either way the note is marked as read.
            If tramaDatos(0) = 255 And tramaDatos(1) = 255 And tramaDatos(2) = 255 And tramaDatos(1) = 255 And tramaDatos(2) = 255 Then
                fConfiguracion.mvarExisteNota = False
                fConfiguracion.txtConfNota.Text = ""
            Else
                fConfiguracion.mvarExisteNota = True
                posicion = 0
                fConfiguracion.txtConfNota.Text = BytesToString(tramaDatos, posicion, 100)
            End If
            fConfiguracion.mvarConfiguracionNotaLeida = True

        ElseIf datoInt = 65532 Then

            ' Block 65532 stores the hardware battery type in shared state. Block 0 later uses it
            ' for the B360 battery check. Only 1 and 2 have translated names.
            mvarTipoBateriaHw = tramaDatos(0)
            If mvarTipoBateriaHw = 1 Then
                fConfiguracion.lblTipoBateria.Text = "BATERIA: " & UCase(mvarCadenaTraduccion(883))
            ElseIf mvarTipoBateriaHw = 2 Then
                fConfiguracion.lblTipoBateria.Text = "BATERIA: " & UCase(mvarCadenaTraduccion(884))
            Else
                fConfiguracion.lblTipoBateria.Text = "BATERIA: Indeterminada"
            End If

        ElseIf datoInt = 19330 Then
            Dim valorSector As Integer = 0
            '.Item(0)
            valorSector = tramaDatos(0)
            ' Block 19330: AIS types 0-2 select directly. Any higher value selects entry 3 and
            ' shows the undetermined-type label.
            If valorSector < 3 Then
                fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = valorSector
                fComunicacion.lblAISTipoAisSinDeterminar.Visible = False
            Else
                fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = 3
                fComunicacion.lblAISTipoAisSinDeterminar.Text = mvarCadenaTraduccion(618)
                fComunicacion.lblAISTipoAisSinDeterminar.Visible = True

            End If
        ElseIf datoInt = 19328 Then

            posicion = -1
            '.Item(0)
            If tramaDatos(posicion + 1) = 255 And tramaDatos(posicion + 2) = 255 And tramaDatos(posicion + 3) = 255 Then
                MsgBoxOni(mvarCadenaTraduccion(542), MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
                Return False
            End If
            ' Message 21 is always checked when AIS data exists. Byte 0 is the AIS enable flag.
            fComunicacion.chkComMsg21.Checked = True
            posicion += 1
            '.Item(1)
            fComunicacion.chkAISactivado.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            posicion += 1
            '.Item(2)
            Dim valorSector As Integer = tramaDatos(posicion)
            ' Byte 1 chooses message 6. 0 or values above 3 turn it off, and 1-3 turn it on and
            ' select entry value-1. For example, 2 selects the second type.
            If valorSector = 0 Or valorSector > 3 Then
                fComunicacion.chkComMsg6.Checked = False
            ElseIf valorSector >= 1 And valorSector <= 3 Then
                fComunicacion.chkComMsg6.Checked = True
                fComunicacion.cmbComAisTipoMsg6s.SelectedIndex = tramaDatos(posicion) - 1
            End If
            valorSector = 0
            posicion += 1
            '.Item(3)
            valorSector = tramaDatos(posicion)
            ' Byte 2 is the AIS type, handled the same way as in block 19330. Byte 3 is the
            ' beaconing-zone flag. MF20 adds a 16-bit station number at 4-5.
            If valorSector < 3 Then
                fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = valorSector
                fComunicacion.lblAISTipoAisSinDeterminar.Visible = False
            Else
                fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = 3
                fComunicacion.lblAISTipoAisSinDeterminar.Text = mvarCadenaTraduccion(618)
                fComunicacion.lblAISTipoAisSinDeterminar.Visible = True

            End If
            posicion += 1
            '.Item(4)
            fComunicacion.chkComZonaBalizaje.Checked = IIf(tramaDatos(posicion) = 1, True, False)
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                posicion += 1
                fComunicacion.nudAisNumEstacion.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fComunicacion.nudAisNumEstacion)
            End If
        ElseIf datoInt = 19360 Then
            ' Block 19360: each of three external inputs takes 4 bytes (function, mode, then a
            ' temperature-like value in tenths). For example, 0x00, 0xFA = 250 gives 25.0.
            posicion = -1

            posicion += 1
            'AIS.Item(0)
            fComunicacion.cmbAisExt1_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbAisExt1_Funcionalidad)
            posicion += 1
            'AIS.Item(1)
            fComunicacion.cmbAisExt1_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbAisExt1_Modo)
            posicion += 1
            'AIS.Item(2,3)
            fComunicacion.nudAisExt1_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fComunicacion.nudAisExt1_Temp)
            posicion += 2

            'AIS.Item(4)
            fComunicacion.cmbAisExt2_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbAisExt2_Funcionalidad)
            posicion += 1
            'AIS.Item(5)
            fComunicacion.cmbAisExt2_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbAisExt2_Modo)
            posicion += 1
            'AIS.Item(6,7)
            fComunicacion.nudAisExt2_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fComunicacion.nudAisExt2_Temp)
            posicion += 2

            'AIS.Item(8)
            fComunicacion.cmbAisExt3_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbAisExt3_Funcionalidad)
            posicion += 1
            'AIS.Item(9)
            fComunicacion.cmbAisExt3_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbAisExt3_Modo)
            posicion += 1
            'AIS.Item(10,11)
            fComunicacion.nudAisExt3_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fComunicacion.nudAisExt3_Temp)

        ElseIf datoInt = 19380 Then
            ' Block 19380: three 16-character input names at offsets 0, 16 and 32, copied to the
            ' Iridium form as well.
            posicion = -1

            posicion += 1
            'AIS.Item(0)
            fComunicacion.txtAisExt1_Nombre.Text = BytesToString(tramaDatos, posicion, 16)
            posicion += 16

            'AIS.Item(17)
            fComunicacion.txtAisExt2_Nombre.Text = BytesToString(tramaDatos, posicion, 16)
            posicion += 16

            'AIS.Item(32)
            fComunicacion.txtAisExt3_Nombre.Text = BytesToString(tramaDatos, posicion, 16)

            fIridium.txtAisExt1_Nombre.Text = fComunicacion.txtAisExt1_Nombre.Text
            fIridium.txtAisExt2_Nombre.Text = fComunicacion.txtAisExt2_Nombre.Text
            fIridium.txtAisExt3_Nombre.Text = fComunicacion.txtAisExt3_Nombre.Text
        ElseIf datoInt = 139 Then
            ' Block 139: per-input minutes at bytes 0-2. They are copied from fComunicacion to the
            ' GSM, Iridium, Radio and IOT forms, and to Modbus for the first two inputs.
            posicion = -1

            posicion += 1
            'AIS.Item(0)
            fComunicacion.nudAisExt1_TempMinutos.Value = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.nudAisExt1_TempMinutos)
            posicion += 1
            'AIS.Item(1)
            fComunicacion.nudAisExt2_TempMinutos.Value = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.nudAisExt2_TempMinutos)
            posicion += 1
            'AIS.Item(2)
            fComunicacion.nudAisExt3_TempMinutos.Value = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.nudAisExt3_TempMinutos)

            fGSM.nudAisExt1_TempMinutos.Value = fComunicacion.nudAisExt1_TempMinutos.Value
            fGSM.nudAisExt2_TempMinutos.Value = fComunicacion.nudAisExt2_TempMinutos.Value
            fGSM.nudAisExt3_TempMinutos.Value = fComunicacion.nudAisExt3_TempMinutos.Value

            fIridium.nudAisExt1_TempMinutos.Value = fComunicacion.nudAisExt1_TempMinutos.Value
            fIridium.nudAisExt2_TempMinutos.Value = fComunicacion.nudAisExt2_TempMinutos.Value
            fIridium.nudAisExt3_TempMinutos.Value = fComunicacion.nudAisExt3_TempMinutos.Value

            fRadio.nudAisExt1_TempMinutos.Value = fComunicacion.nudAisExt1_TempMinutos.Value
            fRadio.nudAisExt2_TempMinutos.Value = fComunicacion.nudAisExt2_TempMinutos.Value
            fRadio.nudAisExt3_TempMinutos.Value = fComunicacion.nudAisExt3_TempMinutos.Value

            fIOT.nudAisExt1_TempMinutos.Value = fComunicacion.nudAisExt1_TempMinutos.Value
            fIOT.nudAisExt2_TempMinutos.Value = fComunicacion.nudAisExt2_TempMinutos.Value
            fIOT.nudAisExt3_TempMinutos.Value = fComunicacion.nudAisExt3_TempMinutos.Value

            fModbus.nudAisExt1_TempMinutos.Value = fComunicacion.nudAisExt1_TempMinutos.Value
            fModbus.nudAisExt2_TempMinutos.Value = fComunicacion.nudAisExt2_TempMinutos.Value
        ElseIf datoInt = 19341 Then 'Alarmas Iridium
            ' Block 19341 (Iridium): 0 peripheral, 1 monitoring, 2 SBDs per day, then a
            ' 16-character password at 3-18.
            posicion = -1

            posicion += 1
            'AlarIridium.Item(0)
            fIridium.cmbIridiumHardwardPeriferico.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumHardwardPeriferico)
            posicion += 1
            'AlarIridium.Item(1)
            fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumMonitoreoTelecontrol)
            posicion += 1
            'AlarIridium.Item(2)
            fIridium.nudIridiumCantidadSbdDia.Value = Verificar_Limites_Control(tramaDatos(posicion), fIridium.nudIridiumCantidadSbdDia)

            posicion += 1
            'AlarIridium.Item(3 al 15)
            fIridium.txtIridiumPassTelemando.Text = BytesToString(tramaDatos, posicion, 16)


            ' Three 4-byte external-input groups follow at 19, 23 and 27 (function, mode, 16-bit
            ' tenths value). Then come the station number at 31-32 and the SBD frequency at 33.
            posicion += 16
            'AlarIridium.Item(16)
            fIridium.cmbIridiumExt1_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumExt1_Funcionalidad)
            posicion += 1
            'AlarIridium.Item(17)
            fIridium.cmbIridiumExt1_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumExt1_Modo)
            posicion += 1
            'AlarIridium.Item(18,19)
            fIridium.nudIridiumExt1_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fIridium.nudIridiumExt1_Temp)
            posicion += 2

            'AlarIridium.Item(20)
            fIridium.cmbIridiumExt2_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumExt2_Funcionalidad)
            posicion += 1
            'AlarIridium.Item(21)
            fIridium.cmbIridiumExt2_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumExt2_Modo)
            posicion += 1
            'AlarIridium.Item(22,23)
            fIridium.nudIridiumExt2_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fIridium.nudIridiumExt2_Temp)
            posicion += 2

            'AlarIridium.Item(24)
            fIridium.cmbIridiumExt3_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumExt3_Funcionalidad)
            posicion += 1
            'AlarIridium.Item(25)
            fIridium.cmbIridiumExt3_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumExt3_Modo)
            posicion += 1
            'AlarIridium.Item(26,27)
            fIridium.nudIridiumExt3_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fIridium.nudIridiumExt3_Temp)
            posicion += 2


            'AlarIridium.Item(28,29)
            fIridium.nudIridiumNumEstacion.Value = Verificar_Limites_Control(tramaDatos(posicion) * 256 + tramaDatos(posicion + 1), fIridium.nudIridiumNumEstacion)
            posicion += 2

            'AlarIridium.Item(30)
            fIridium.cmbIridiumFrecuenciaSbdDia.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fIridium.cmbIridiumFrecuenciaSbdDia)
            posicion += 1

            'AlarIridium.Item(31,32)
            fIridium.dtpIridium_FechaFinServicio.Value = Verificar_Limites_Control_Fecha(tramaDatos(posicion) + 2000, tramaDatos(posicion + 1), tramaDatos(posicion + 2), fIridium.dtpIridium_FechaFinServicio)
            posicion += 3

            'AlarIridium.Item(33)
            fIridium.nudIridiumON.Value = Math.Min(Math.Max(1, tramaDatos(posicion)), 59)
            posicion += 1

            'AlarIridium.Item(34)
            fIridium.nudIridiumOFF.Value = Math.Min(Math.Max(1, tramaDatos(posicion)), 59)

        ElseIf datoInt = 20309 Then
            ' Block 20309: two inputs of 22 bytes each (type, mode, 16-bit tenths value,
            ' remanence, 16-character name, function), then two outputs of 20 bytes each (mode,
            ' 16-bit tenths value, function, 16-character name).
            posicion = -1

            posicion += 1
            'MF20In1.Item(0)
            fComunicacion.cmbMF20In1_Tipo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20In1_Tipo)
            posicion += 1
            'MF20In1.Item(1)
            fComunicacion.cmbMF20In1_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20In1_Modo)
            posicion += 1
            'MF20In1.Item(2,3)
            fComunicacion.nudMF20In1_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fComunicacion.nudMF20In1_Temp)
            posicion += 2


            'MF20In1.Item(4)
            fComunicacion.nudMF20In1_Remanencia.Value = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.nudMF20In1_Remanencia)
            posicion += 1

            'MF20In1.Item(5)
            'Nombre(16 Bytes máximo)
            fComunicacion.txtMF20In1_Nombre.Text = BytesToString(tramaDatos, posicion, 16)
            posicion += 16

            'MF20In1.Item(21)
            fComunicacion.cmbMF20In1_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20In1_Funcionalidad)
            posicion += 1

            'MF20In2.Item(22)
            fComunicacion.cmbMF20In2_Tipo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20In2_Tipo)
            posicion += 1
            'MF20In2.Item(23)
            fComunicacion.cmbMF20In2_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20In2_Modo)
            posicion += 1
            'MF20In2.Item(24,25)
            fComunicacion.nudMF20In2_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fComunicacion.nudMF20In2_Temp)
            posicion += 2

            'MF20In2.Item(26)
            fComunicacion.nudMF20In2_Remanencia.Value = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.nudMF20In2_Remanencia)
            posicion += 1

            'MF20In2.Item(27)
            fComunicacion.txtMF20In2_Nombre.Text = BytesToString(tramaDatos, posicion, 16)
            posicion += 16

            'MF20In2.Item(43)
            fComunicacion.cmbMF20In2_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20In2_Funcionalidad)
            posicion += 1

            'MF20Out1.Item(44)
            fComunicacion.cmbMF20Out1_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20Out1_Modo)
            posicion += 1
            'MF20Out1.Item(45,46)
            fComunicacion.nudMF20Out1_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fComunicacion.nudMF20Out1_Temp)
            posicion += 2
            'MF20Out1.Item(47)
            fComunicacion.cmbMF20Out1_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20Out1_Funcionalidad)
            posicion += 1
            'MF20Out1.Item(48)
            fComunicacion.txtMF20Out1_Nombre.Text = BytesToString(tramaDatos, posicion, 16)
            posicion += 16

            'MF20Out2.Item(64)
            fComunicacion.cmbMF20Out2_Modo.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20Out2_Modo)
            posicion += 1
            'MF20Out2.Item(65,66)
            fComunicacion.nudMF20Out2_Temp.Value = Verificar_Limites_Control((tramaDatos(posicion) * 256 + tramaDatos(posicion + 1)) / 10, fComunicacion.nudMF20Out2_Temp)
            posicion += 2
            'MF20Out2.Item(67)
            fComunicacion.cmbMF20Out2_Funcionalidad.SelectedIndex = Verificar_Limites_Control(tramaDatos(posicion), fComunicacion.cmbMF20Out2_Funcionalidad)
            posicion += 1
            'MF20Out2.Item(68)
            fComunicacion.txtMF20Out2_Nombre.Text = BytesToString(tramaDatos, posicion, 16)

        ElseIf datoInt = 21013 Then
            ' MF20 only, and it needs at least 18 bytes. Shorter payloads change nothing.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If tramaDatos.Length >= 18 Then
                    ' Bytes 0-2 are day, month and year of the last configuration. They are padded
                    ' strings, and the comparisons convert them back to numbers. The date is shown
                    ' only for a plausible day and month and a year of 25 or more. For example, 5,
                    ' 3, 25 gives "05/03/2025".
                    Dim pAlimDC As String = tramaDatos(0).ToString.PadLeft(2, "0")
                    Dim pAlimAh As String = tramaDatos(1).ToString.PadLeft(2, "0")
                    Dim pAlimAny As String = tramaDatos(2).ToString.PadLeft(2, "0")
                    fTelemandos.lblFechaUltimaConfig.Text = ""
                    If pAlimDC > 0 And pAlimDC <= 31 And pAlimAh > 0 And pAlimAh <= 12 And pAlimAny >= 25 Then
                        Dim fechaAlim As String = pAlimDC & "/" & pAlimAh & "/" & (pAlimAny + 2000)
                        fTelemandos.lblFechaUltimaConfig.Text = mvarCadenaTraduccion(973) & " " & fechaAlim
                    End If
                    ' Bytes 3-17 hold the 15-character AtoN name.
                    fInformacion.txtInfoAton.Text = BytesToString(tramaDatos, 3, 15)
                    ' A read of 18 bytes (the SBD export's option 12) ends here; the solar part
                    ' below needs all 36.
                    If tramaDatos.Length < 36 Then Return True
                    posicion = 18
                    ' Byte 18 is the user's solar-balance flag. It is overridden to False when the
                    ' supply type is not 0 or the firmware does not allow the solar calculation.
                    mvarBalanceSolarHabilitado_PorUsuario = (tramaDatos(posicion) = 1)
                    If fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0 AndAlso mvarCalculoSolar_PermitidoSegunFirmware Then
                        fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0
                        fRitmos.tabSolar.TabVisible = True
                        fRitmos.tabSolar.Tag = True
                    Else
                        fRitmos.tabSolar.TabVisible = False
                        fRitmos.tabSolar.Tag = False
                        mvarBalanceSolarHabilitado_PorUsuario = False
                    End If
                    Dim leer_solar As Boolean = True
                    ' The sum equals 3060 (12 × 255) only when all of bytes 19-30 are 0xFF, which
                    ' means the solar fields are empty and are skipped.
                    Dim datosSolar As Integer = CInt(tramaDatos(posicion + 1)) + tramaDatos(posicion + 2) + tramaDatos(posicion + 3) + tramaDatos(posicion + 4) + tramaDatos(posicion + 5) + tramaDatos(posicion + 6) + tramaDatos(posicion + 7) + tramaDatos(posicion + 8) + tramaDatos(posicion + 9) + tramaDatos(posicion + 10) + tramaDatos(posicion + 11) + tramaDatos(posicion + 12)
                    If datosSolar = 255 * 12 Then
                        leer_solar = False
                    End If
                    If leer_solar Then
                        ' Solar fields: panel power 19-22, Vmpp 23-26, battery Ah 27-30, battery
                        ' voltage float 31-34 and the user decision flag at 35.
                        posicion += 1
                        fRitmos.nudMF20Solar_PotenciaSolar.Value = CorreccionDecimal(Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fRitmos.nudMF20Solar_PotenciaSolar))
                        posicion += 4
                        fRitmos.nudMF20Solar_Vmpp.Value = CorreccionDecimal(Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fRitmos.nudMF20Solar_Vmpp))
                        posicion += 4
                        fRitmos.nudMF20Solar_BateriaAh.Value = CorreccionDecimal(Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fRitmos.nudMF20Solar_BateriaAh))
                        posicion += 4
                        Dim tensionValor As Single = BytesToFloat(tramaDatos, posicion, 4)
                        posicion += 4
                        mvarBalanceSolarHabilitado_DecisionUsuario = IIf(tramaDatos(posicion) = 1, True, False)

                        ' Exactly 12 or 24 volts select those entries. Any other voltage selects
                        ' entry 0 and leaves the combo editable.
                        If tensionValor = 12.0! Then
                            fRitmos.cmbMF20Solar_TensionBateria.SelectedIndex = 1
                        ElseIf tensionValor = 24.0! Then
                            fRitmos.cmbMF20Solar_TensionBateria.SelectedIndex = 2
                        Else
                            fRitmos.cmbMF20Solar_TensionBateria.SelectedIndex = 0
                            fRitmos.cmbMF20Solar_TensionBateria.Enabled = True
                        End If


                        fConfiguracion.HabilitarControlesSolar_SegunModelo()
                    End If
                    ' A panel model whose name starts with "MCL" forces the solar tab on, when the
                    ' firmware allows it and the tab was hidden, and then warns the user. This
                    ' depends on block 0 having filled the panel combo.
                    If fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL") AndAlso mvarCalculoSolar_PermitidoSegunFirmware AndAlso fRitmos.tabSolar.Tag = False Then
                        fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0
                        fRitmos.tabSolar.TabVisible = True
                        fRitmos.tabSolar.Tag = True
                        mvarBalanceSolarHabilitado_DecisionUsuario = True
                        mvarBalanceSolarHabilitado_PorUsuario = True
                        MsgBoxOni(mvarCadenaTraduccion(1014), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                    End If
                    ' Solar supply with a visible tab marks the verify button red and reruns the
                    ' solar simulator. Otherwise only the power info is refreshed.
                    If fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0 And mvarCalculoSolar_PermitidoSegunFirmware And fRitmos.tabSolar.Tag = True Then
                        fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO)
                        fRitmos.Actualizar_Simulador_Solar_MF20()
                    Else
                        fRitmos.ActualizarInfoPower_MF20()
                    End If
                End If
            End If
        ElseIf datoInt = 21119 Then
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' Colour indexes 4 and 5 are the only ones whose per-colour sector data is read.
                If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                    posicion = -1
                    Dim suma As Integer = 0
                    ' If all 36 bytes are 0xFF, the block is empty and True is returned, leaving
                    ' the sector labels as they were.
                    For i As Integer = 0 To 35
                        suma += tramaDatos(i)
                    Next
                    If suma = 36 * 255 Then
                        Return True
                    End If
                    ' Layout: minimum and maximum Io as UInt32 for white 0-7, green 8-15 and red
                    ' 16-23, then LED power floats for white 24-27, green 28-31 and red 32-35.
                    posicion += 1
                    '.Color.White.Item(0,1,2,3)
                    fConfiguracion.lblSecIoMaxBlanco.Text = BytesToUint32(tramaDatos, posicion, 4)
                    posicion += 4
                    '.Color.White.Item(4,5,6,7)
                    fConfiguracion.lblSecIoMinBlanco.Text = BytesToUint32(tramaDatos, posicion, 4)
                    posicion += 4
                    '.Color.Green.Item(0,1,2,3)
                    fConfiguracion.lblSecIoMaxVerde.Text = BytesToUint32(tramaDatos, posicion, 4)
                    posicion += 4
                    '.Color.Green.Item(4,5,6,7)
                    fConfiguracion.lblSecIoMinVerde.Text = BytesToUint32(tramaDatos, posicion, 4)
                    posicion += 4
                    '.Color.Red.Item(0,1,2,3)
                    fConfiguracion.lblSecIoMaxRojo.Text = BytesToUint32(tramaDatos, posicion, 4)
                    posicion += 4
                    '.Color.Red.Item(4,5,6,7)
                    fConfiguracion.lblSecIoMinRojo.Text = BytesToUint32(tramaDatos, posicion, 4)
                    posicion += 4
                    fConfiguracion.nudSecPotenciaLedBlanco.Value = CorreccionDecimal(Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fConfiguracion.nudSecPotenciaLedBlanco))
                    posicion += 4
                    '.Color.Green.Item(8,9,10,11)
                    fConfiguracion.nudSecPotenciaLedVerde.Value = CorreccionDecimal(Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fConfiguracion.nudSecPotenciaLedVerde))
                    posicion += 4
                    '.Color.Red.Item(8,9,10,11)
                    fConfiguracion.nudSecPotenciaLedRojo.Value = CorreccionDecimal(Verificar_Limites_Control(BytesToFloat(tramaDatos, posicion, 4), fConfiguracion.nudSecPotenciaLedRojo))

                End If
            End If
        ElseIf datoInt = 21059 Then
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                    Dim valor As Integer = 0
                    posicion = -1
                    Dim suma As Integer = 0
                    ' 30 bytes all 0xFF mean the candela table is empty, and True is returned
                    ' without changes.
                    For i As Integer = 0 To 29
                        suma += tramaDatos(i)
                    Next
                    If suma = 30 * 255 Then
                        Return True
                    End If
                    ' Six 5-byte groups: white, green and red for the normal sector, then the same
                    ' for the special sector. In each group a single byte goes to
                    ' SetCandelasxSector with the extra True, followed by a UInt32 without it.
                    posicion += 1
                    valor = tramaDatos(posicion)
                    fRitmos.SetCandelasxSector(COLOR_BLANCO, SECTOR_NORMAL, valor, True)
                    posicion += 1
                    valor = CType(BytesToUint32(tramaDatos, posicion, 4), Integer)
                    fRitmos.SetCandelasxSector(COLOR_BLANCO, SECTOR_NORMAL, valor)
                    posicion += 4
                    valor = tramaDatos(posicion)
                    fRitmos.SetCandelasxSector(COLOR_VERDE, SECTOR_NORMAL, valor, True)
                    posicion += 1
                    valor = CType(BytesToUint32(tramaDatos, posicion, 4), Integer)
                    fRitmos.SetCandelasxSector(COLOR_VERDE, SECTOR_NORMAL, valor)
                    posicion += 4
                    valor = tramaDatos(posicion)
                    fRitmos.SetCandelasxSector(COLOR_ROJO, SECTOR_NORMAL, valor, True)
                    posicion += 1
                    valor = CType(BytesToUint32(tramaDatos, posicion, 4), Integer)
                    fRitmos.SetCandelasxSector(COLOR_ROJO, SECTOR_NORMAL, valor)

                    posicion += 4
                    valor = tramaDatos(posicion)
                    fRitmos.SetCandelasxSector(COLOR_BLANCO, SECTOR_ESPECIAL, valor, True)
                    posicion += 1
                    valor = CType(BytesToUint32(tramaDatos, posicion, 4), Integer)
                    fRitmos.SetCandelasxSector(COLOR_BLANCO, SECTOR_ESPECIAL, valor)
                    posicion += 4
                    valor = tramaDatos(posicion)
                    fRitmos.SetCandelasxSector(COLOR_VERDE, SECTOR_ESPECIAL, valor, True)
                    posicion += 1
                    valor = CType(BytesToUint32(tramaDatos, posicion, 4), Integer)
                    fRitmos.SetCandelasxSector(COLOR_VERDE, SECTOR_ESPECIAL, valor)
                    posicion += 4
                    valor = tramaDatos(posicion)
                    fRitmos.SetCandelasxSector(COLOR_ROJO, SECTOR_ESPECIAL, valor, True)
                    posicion += 1
                    valor = CType(BytesToUint32(tramaDatos, posicion, 4), Integer)
                    fRitmos.SetCandelasxSector(COLOR_ROJO, SECTOR_ESPECIAL, valor)
                    ' Recomputes the range display once all six sector values are set.
                    Actualizar_Alcance_Informacion()
                End If
            End If
        ElseIf (mvarTipoBaliza = TiposBaliza.Beacon And datoInt = 21165) _
            Or (mvarTipoBaliza = TiposBaliza.Mareografo And datoInt = 20943) Then
            ' Newer firmware (Beacon 8 or higher, Mareografo 1000 or higher) sends the Bluetooth
            ' power at byte 0 and a 6-character password at 1-6, and shows the power controls.
            ' Older firmware hides them and keeps the PIN from block 101.
            If (mvarTipoBaliza = TiposBaliza.Beacon AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 8) Or (mvarTipoBaliza = TiposBaliza.Mareografo AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 1000) Then
                fComunicacion.cmbComPotenciaBluetooth.SelectedIndex = Verificar_Limites_Control(tramaDatos(0), fComunicacion.cmbComPotenciaBluetooth)
                fComunicacion.txtComBluetoothPass.Text = BytesToString(tramaDatos, 1, 6)
                fComunicacion.cmbComPotenciaBluetooth.Visible = True
                fComunicacion.Label41.Visible = True
            Else
                fComunicacion.cmbComPotenciaBluetooth.Visible = False
                fComunicacion.Label41.Visible = False
            End If
        End If
        Return True
        fFotocelula.mvarActualizandoSlider = False
        MsgBoxOni(mvarCadenaTraduccion(543) & posicion, MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
        'Mensaje Dato incorrecto
        Resume Next
    End Function


End Module
