' Works out the LED PWM percentage for the night or day light setting of the selected rhythm,
' starting from the effective candelas and range on the form. The main function derives the needed
' intensity from the rhythm's TdestMin and checks it against the table maximum and minimum
' intensities. It then computes PWM, LED power and mean power, and tests the mean power against
' the table thermal limit. In adjustment mode it rewrites the candela controls and PWM whenever a
' limit is broken, and logs every step. The class-level error flags it leaves behind steer the
' caller's next call. When the photocell mode fits and the beacon is solar, control passes to the
' energy-balance check or its iterative routine.
Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

#Region "Variables definidas a nivel de clase"
#End Region

    ''' <summary>
    ''' Returns True when the PWM is accepted, and False on any failed limit, a missing rhythm or an
    ''' exception. The mvarErrorPor* flags record why it failed. With ConAjuste False it only
    ''' verifies and reports. With ConAjuste True it first lowers the setting's candela control by
    ''' one, unless the previous run ended with the minimum-candela flag set. It then clamps the
    ''' needed intensity into range, so repeated adjusting calls walk the candelas down one step at
    ''' a time. ConAjusteEnergetico picks the single solar balance check or the iterative one.
    ''' </summary>
    Private Function Calculo_Ritmos_Mf20_Partes(TipoAjuste As Integer, ConAjuste As Boolean, ConAjusteEnergetico As Boolean, EsLaVerificacionAntesDeGrabar As Boolean) As Boolean
        Try
            Dim fPowerPwm As Double
            Dim mnRittmo As Double
            Dim mAlcance As Integer
            Dim mAlcanceCandelas As Integer
            Dim TablaCandelasEfectivas() As Integer
            Dim pM As String
            Dim mTablaIeMaxima As Integer
            Dim mfpWm As Single
            Dim mIeNecesario As Double
            Dim mIeMaxima As Integer
            Dim mIeMinima As Integer
            Dim mPwm As Double
            Dim pLed_Limitado_PorLimiteTermico As Double
            Dim Pwm_Por_LimTermico As Double
            Dim ieMaxCalculado_TemperaturaAmbiente As Double
            Dim pLedMax As Double
            Dim pMediaLed As Double
            Dim IntensidadesEscaladas As Boolean = False
            ' Cleared at the start of each call, so a cancel request only affects the run in
            ' progress.
            mvarCancelarCalculos = False
            mAlcance = 0
            mAlcanceCandelas = 0
            ' Gives the table a defined empty value before one of the two effective-candela tables
            ' is chosen below.
            ReDim TablaCandelasEfectivas(-1)
            ' Flags are reset only on a plain check. An adjusting call keeps the previous outcome,
            ' because the decrement below depends on mvarErrorPorCandelasMinimas.
            If ConAjuste = False Then
                mvarErrorPorCandelasMinimas = False
                mvarErrorPorBalanceEnergetico = False
                mvarErrorPorLimiteTermico = False
            End If
            If TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno Then
                ' The one-candela step is skipped when the last run was below the table minimum,
                ' since lowering candelas further would only widen that gap.
                If ConAjuste = True And mvarErrorPorCandelasMinimas = False Then
                    nudRitmoAlcanceCandelas.Value = nudRitmoAlcanceCandelas.Value - 1
                End If
                AddLogRitmos(ControlChars.NewLine & ControlChars.NewLine & "    *******    CALCULOS MF20 : NOCTURNO   " & IIf(ConAjuste = True, "(AJUSTE) ", "") & "*********" & ControlChars.NewLine & ControlChars.NewLine, Color.Brown, True)
                mAlcance = CInt(nudRitmoAlcanceMillas.Value)
                mAlcanceCandelas = CInt(nudRitmoAlcanceCandelas.Value)
                ' The table is read at index range minus one, so range 1 maps to element 0.
                TablaCandelasEfectivas = vCandelasEfectivasMin
            Else   '' ===> nudRitmoAlcanceCandelas_diurno
                If ConAjuste = True And mvarErrorPorCandelasMinimas = False Then
                    nudRitmoAlcanceCandelas_diurno.Value = nudRitmoAlcanceCandelas_diurno.Value - 1
                End If
                AddLogRitmos(ControlChars.NewLine & ControlChars.NewLine & "    *******    CALCULOS MF20 : DIURNO   " & IIf(ConAjuste = True, "(AJUSTE) ", "") & "*********" & ControlChars.NewLine & ControlChars.NewLine, Color.Brown, True)
                mAlcance = CInt(nudRitmoAlcanceMillas_diurno.Value)
                mAlcanceCandelas = CInt(nudRitmoAlcanceCandelas_diurno.Value)
                TablaCandelasEfectivas = vCandelasEfectivasDiurnaMin
            End If

            mPwm = 0

            ' The KTablaMotores value is the divisor that later scales the maximum and minimum
            ' intensities and the maximum power together.
            mTablaIeMaxima = CInt(GetTabla_MF20(TablasListaTablas_MF20.KTablaMotores, -1))
            mfpWm = CSng(fConfiguracion.nudConfProFpwm.Value)
            ' Holds the effective candelas of whichever setting was chosen above, not only the day
            ' one.
            Dim IeMaxEfectDiurno As Integer = mAlcanceCandelas
            If ConAjuste = False Then
                AddLogRitmos("Alcance (MN): " & mAlcance & " ==> ", True)
                ' Guards against range 0, which would index element -1. A range beyond the table
                ' length raises, and the Catch turns that into False.
                If mAlcance > 0 Then
                    AddLogRitmos("I efectiva (Cd): " & mAlcanceCandelas & "  Según tabla de Conversión de Alcance: " & TablaCandelasEfectivas(mAlcance - 1) & ControlChars.NewLine & ControlChars.NewLine, True)
                    If mAlcanceCandelas <> TablaCandelasEfectivas(mAlcance - 1) Then
                        AddLogRitmos("EL USUARIO HA ESTABLECIDO SU PROPIO VALOR DE CANDELAS!! NO COINCIDE CON EL MÍNIMO!" & ControlChars.NewLine & ControlChars.NewLine, Color.DarkBlue, True)
                    End If
                End If
                AddLogRitmos("Ritmo elegido: " & nudRitmoSeleccionado.Value & " ==> " & ControlChars.NewLine, Color.DarkViolet, True)
            End If

            ' *************************************************************
            ' **** Calculo con el Ajuste
            ' *************************************************************
            fPowerPwm = 0
            mnRittmo = 0
            ' mnRittmo (TdestMin) and fPowerPwm (duty percentage) go in at zero and are used below
            ' as the rhythm's values. An unknown rhythm stops here with False and leaves the flags
            ' untouched.
            If GetRitmo(nudRitmoSeleccionado.Value, mnRittmo, fPowerPwm, True) = False Then
                If mvarMostrarMsgBox = True Then
                    MsgBoxOni(mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                AddLogRitmos(ControlChars.NewLine & "Ritmo no encontrado en la tabla o no válido. No es posible continuar" & ControlChars.NewLine, True)
                Return False
            End If

            txtPowerMF20_3.Text = fPowerPwm

            ' Calculo de la Intensidad necesaria por la baliza si TdestMin = dalcance
            mIeNecesario = IeMaxEfectDiurno * (0.1 + mnRittmo) / mnRittmo
            ' Rounded to two decimals. Example: 100 Cd with TdestMin 0.3 gives 100 × 0.4 / 0.3 =
            ' 133.333, stored as 133.33.
            mIeNecesario = (System.Math.Round(mIeNecesario * 100)) / 100
            If ConAjuste = False Then
                AddLogRitmos("TdestMin: " & mnRittmo & " ==> ", Color.Violet, True)
                AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & mIeNecesario & ControlChars.NewLine & ControlChars.NewLine, True)
            End If

            '' ****************************************
            '' **** Obtencion de las Intensidades de las tablas
            '' ****************************************
            mIeMaxima = CInt(GetTabla_MF20(TablasListaTablas_MF20.KTablaIeMaxima, -1))
            ' The minimum is floored, so a table value of 12.7 becomes 12 before comparison.
            mIeMinima = CInt(Math.Floor(CDbl(GetTabla_MF20(TablasListaTablas_MF20.KTablaIeMinima, -1))))
            If ConAjuste = False Then
                AddLogRitmos("IoMaxima: " & mIeMaxima & "  Según tabla de Intensidades de Balizas." & ControlChars.NewLine & ControlChars.NewLine, True)
            End If

            '' Tabla IeMaxima y IeMinima cuando seleccionamos modo solo diurnoauto
            If (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Tipo_ModoFoto.Mixto And TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno) Or (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Tipo_ModoFoto.FncDiurno And mIeNecesario < mIeMinima) Then
                ' Scaling happens in mixed mode for the night setting, or in day-only mode when
                ' the needed intensity falls below the minimum. Example: max 1000, min 50, divisor
                ' 4 gives 250 and Ceiling(12.5) = 13. The IntensidadesEscaladas flag lets the
                ' power table be divided the same way later.
                mIeMaxima = CInt(mIeMaxima / mTablaIeMaxima)
                mIeMinima = CInt(Math.Ceiling(mIeMinima / mTablaIeMaxima))
                IntensidadesEscaladas = True
            End If

            If ConAjuste = True Then
                ' Only in adjustment mode: an out-of-range needed intensity is replaced by one
                ' rebuilt from the broken limit, and the setting's candela control is rewritten to
                ' match.
                If mIeMaxima < mIeNecesario Or mIeNecesario < mIeMinima Then
                    If mIeMaxima < mIeNecesario Then

                        '' Error 2: Ajuste de la intensidad máxima y la Ie Máxima
                        AddLogRitmos("IoMaxima = " & mIeMaxima & " >= " & mIeNecesario & " = IoNecesaria => ERROR!" & ControlChars.NewLine & ControlChars.NewLine, True)

                        'Intensidad máxima
                        Dim IeMaxima_limitada As Double
                        ' The maximum is converted back to effective candelas and floored.
                        ' Example: max 250, TdestMin 0.5 gives Floor(208.33) = 208. Then 208 × 0.6
                        ' / 0.5 = 249.6, which stays within 250, so the clamp below is not hit.
                        IeMaxima_limitada = Math.Floor(mIeMaxima * mnRittmo / (mnRittmo + 0.1))
                        'Nota: una vez filtrada en sucesivas iteraciones, la Cd se obtendrá exacta, por eso redondeamos hacia
                        'abajo para no penalizar el encendido. Seguramente sufrira el consumo pero seguirá cumpliendo tdest

                        'Calculamos el limite real de intensidad necesario
                        mIeNecesario = IeMaxima_limitada * (0.1 + mnRittmo) / mnRittmo
                        mIeNecesario = System.Math.Floor(mIeNecesario * 100) / 100
                        ' Flooring to two decimals can still leave a value just above the maximum,
                        ' so it is capped here to pass the range check that follows.
                        If mIeNecesario > mIeMaxima Then
                            mIeNecesario = mIeMaxima
                        End If

                        AddLogRitmos(ControlChars.NewLine & " *** Ajuste de la IeMaxima e IoNecesaria  *** " & ControlChars.NewLine & ControlChars.NewLine, Color.Brown, True)
                        AddLogRitmos("IeMaxima = IoMaxima * TdestMin / (TdestMin + 0.1) = " & IeMaxima_limitada & "Cd ==> Alcance = " & nudRitmoAlcanceMillas.Value & " (" & lblAuxMN.Text & " MN) Según tabla de Conversión de Alcance." & ControlChars.NewLine & ControlChars.NewLine, True)
                        AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & mIeNecesario & ControlChars.NewLine & ControlChars.NewLine, True)

                        If TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno Then
                            ' Math.Max keeps the control from receiving a negative value.
                            ' mAlcanceCandelas is refreshed so the iterative solar routine starts
                            ' from the adjusted candelas.
                            nudRitmoAlcanceCandelas.Value = Math.Max(0, Math.Round(IeMaxima_limitada))
                            nudRitmoAlcanceCandelas.ForeColor = Color.Red
                            nudRitmoAlcanceMillas.ForeColor = Color.Red
                            mAlcanceCandelas = CInt(nudRitmoAlcanceCandelas.Value)
                        Else
                            nudRitmoAlcanceCandelas_diurno.Value = Math.Max(0, Math.Round(IeMaxima_limitada))
                            nudRitmoAlcanceCandelas_diurno.ForeColor = Color.Red
                            nudRitmoAlcanceMillas_diurno.ForeColor = Color.Red
                            mAlcanceCandelas = CInt(nudRitmoAlcanceCandelas_diurno.Value)
                        End If

                    Else
                        If mIeMinima > mIeNecesario Then

                            '' Error 1: Ajuste de la intensidad mínima y la Ie Necesario
                            AddLogRitmos("IoMinima = " & mIeMinima & " <= " & mIeNecesario & " = IoNecesaria => ERROR!" & ControlChars.NewLine & ControlChars.NewLine, True)

                            Dim IeMinima_limitada As Double
                            ' Rounded up so the result cannot fall back under the minimum.
                            ' Example: min 13, TdestMin 0.5 gives Ceiling(10.83) = 11. Then 11 ×
                            ' 0.6 / 0.5 = 13.2, rounded up to 14.
                            IeMinima_limitada = Math.Ceiling((mIeMinima * mnRittmo) / (mnRittmo + 0.1))

                            mIeNecesario = (((IeMinima_limitada) * (0.1 + mnRittmo)) / mnRittmo)
                            mIeNecesario = Math.Ceiling(mIeNecesario)
                            ' After rounding up the value should already reach the minimum; this
                            ' keeps that true whatever TdestMin is.
                            If mIeMinima > mIeNecesario Then
                                mIeNecesario = mIeMinima
                            End If

                            AddLogRitmos(ControlChars.NewLine & " *** Ajuste de la IeMinima e IoNecesaria  *** " & ControlChars.NewLine & ControlChars.NewLine, Color.Brown, True)
                            AddLogRitmos("IeMinima = IoMinima * TdestMin / (TdestMin + 0.1) = " & IeMinima_limitada & "Cd ==> Alcance = " & nudRitmoAlcanceMillas.Value & " (" & lblAuxMN.Text & " MN) Según tabla de Conversión de Alcance." & ControlChars.NewLine & ControlChars.NewLine, True)
                            AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & mIeNecesario & ControlChars.NewLine & ControlChars.NewLine, True)

                            If TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno Then
                                nudRitmoAlcanceCandelas.Value = Math.Round(IeMinima_limitada)
                                'Le cambiamos al alcance el color para que se dé cuenta el usuario de que ha cambiado
                                nudRitmoAlcanceCandelas.ForeColor = Color.Red
                                nudRitmoAlcanceMillas.ForeColor = Color.Red
                                mAlcanceCandelas = CInt(nudRitmoAlcanceCandelas.Value)
                            Else
                                nudRitmoAlcanceCandelas_diurno.Value = Math.Round(IeMinima_limitada)
                                'Le cambiamos al alcance el color para que se dé cuenta el usuario de que ha cambiado
                                nudRitmoAlcanceCandelas_diurno.ForeColor = Color.Red
                                nudRitmoAlcanceMillas_diurno.ForeColor = Color.Red
                                mAlcanceCandelas = CInt(nudRitmoAlcanceCandelas_diurno.Value)
                            End If
                        End If
                    End If
                End If
            End If

            ' Everything after this, including PWM, power and solar checks, runs only when the
            ' possibly adjusted needed intensity lies between the minimum and the maximum.
            If mIeNecesario <= mIeMaxima And mIeMinima <= mIeNecesario Then
                AddLogRitmos("IoMaxima = " & mIeMaxima & " >= " & mIeNecesario & " = IoNecesaria => OK!!" & ControlChars.NewLine & ControlChars.NewLine, True)
                AddLogRitmos("IoMinima = " & mIeMinima & " <= " & mIeNecesario & " = IoNecesaria => OK!!" & ControlChars.NewLine & ControlChars.NewLine, True)

                '' ****************************************
                '' Porcentaje del PWM
                '' ****************************************
                'Primer calculo
                mPwm = System.Math.Round(System.Math.Round(((mIeNecesario * 100.0) / (mIeMaxima * mfpWm)), 6))
                'Ahora se comprueba si el resultado es un .5 para redondearlo correctamente.
                Dim ValSinRedondeo As Double = ((mIeNecesario * 100.0) / (mIeMaxima * mfpWm))
                ' Math.Round rounds an exact half to the even neighbour, so a quotient of 2.5
                ' gives 2 above. This step takes the integer part plus one when the unrounded quotient
                ' sits within 1e-9 of a .5, which turns that 2 into 3.
                If (System.Math.Abs(ValSinRedondeo - Math.Floor(ValSinRedondeo) - 0.5) < 0.000000001) Then
                    mPwm = Math.Floor(ValSinRedondeo) + 1
                End If
                'si mPWM= 0, le cambiamos para ponerlo en 1
                If mPwm = 0 Then mPwm = 1

                ' PWM is the needed intensity times 100 over max × Fpwm. Example: 120 × 100 /
                ' (1000 × 0.8) = 15. A zero result has already been raised to 1 above.
                AddLogRitmos(mvarCadenaTraduccion(314) & ControlChars.NewLine & ControlChars.NewLine & "IoMaxima = " & mIeMaxima & " >= " & mIeNecesario & " = IoNecesaria" & ControlChars.NewLine & ControlChars.NewLine, True)
                AddLogRitmos("%PWM = " & mPwm & ControlChars.NewLine & ControlChars.NewLine, True)
                ' pM is a string from the table. The division below converts it to a number and
                ' stores the result back as text.
                pM = GetTabla_MF20(TablasListaTablas_MF20.KTablaPotenciaMaxPorFocos, -1)

                ''Calculo de la potencia del LED
                'Comprobamos si el modo Mixto tiene selecionado diurno, o que estemos en modo solo diurno.
                If IntensidadesEscaladas Then
                    ' The power is divided by the same factor as the intensities, so the pLed/pM
                    ' ratio used in the thermal rule of three stays consistent. Example: "40" with
                    ' divisor 4 becomes "10".
                    pM = pM / mTablaIeMaxima
                End If
                ' Example: pM 40 and PWM 15 give 40 × 15 / 100 = 6.
                pLedMax = (CDbl(pM) * mPwm / 100)
                AddLogRitmos("Pled = PWM(%) x Pmax = " & mPwm & "(%) x " & pM & " = " & pLedMax & ControlChars.NewLine & ControlChars.NewLine, True)

                ''Calcula la potencia media y cogemos el limite termico de la tabla
                Dim LimiteTermico As Integer
                LimiteTermico = CInt(GetTabla_MF20(TablasListaTablas_MF20.KTablaCalorMaximoSoportado, -1))
                ' Example: Pled 6 at a duty of 25 gives 1.5. The value goes through cortar2dec
                ' before it is compared with the integer thermal limit.
                pMediaLed = (pLedMax * fPowerPwm * 0.01)
                pMediaLed = cortar2dec(pMediaLed)
                AddLogRitmos("Pmedia = Pled x Duty(%) = " & pLedMax & " x " & fPowerPwm & "(%) = " & pMediaLed & ControlChars.NewLine & ControlChars.NewLine, True)

                AddLogRitmos("Limite térmico = " & LimiteTermico & ControlChars.NewLine & ControlChars.NewLine, True)

                If pMediaLed <= LimiteTermico Then

                    If TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno Then
                        txtLedPowerNocturno.Text = CStr(mPwm)
                    Else
                        txtLedPowerDiurno.Text = CStr(mPwm)
                    End If

                    ' Both intensity and thermal limits passed, so their flags are cleared; the
                    ' energy-balance flag is set only by the solar branch.
                    mvarErrorPorCandelasMinimas = False
                    mvarErrorPorLimiteTermico = False

                    ' The solar balance check applies only to day-only mode with the night
                    ' setting, or mixed mode with the day setting. Every other combination, a
                    ' disabled solar check or a non-solar beacon returns True.
                    If (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Tipo_ModoFoto.FncDiurno And TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno) Or (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Tipo_ModoFoto.Mixto And TipoAjuste = Tipo_Ajuste_Ritmo.Diurno) Then
                        If mvarBalanceSolarHabilitado_PorUsuario Or (mvarModoLecturaBaliza = True And tabSolar.Tag = True) Or mvarBotonPulsado_VerificarSolar Then
                            If EsBalizaTipoSolar() Then
                                MostrarControles_dePotenciaSolarMf20(False)
                                ' The plain check passes the caller's
                                ' EsLaVerificacionAntesDeGrabar. The iterative routine may change
                                ' both candelas and PWM, and those results are written back to the
                                ' form.
                                If ConAjusteEnergetico = False Then
                                    If Verificacion_BalanceEnergetico_Mf20(TipoAjuste, fPowerPwm, mPwm, EsLaVerificacionAntesDeGrabar) Then
                                        ' HEMOS FILTRADO EL CONSUMO LO NECESARIO
                                        mvarErrorPorBalanceEnergetico = False
                                        '' ===> HA IDO BIEN
                                        Return True
                                    Else
                                        mvarErrorPorBalanceEnergetico = True
                                        Return False
                                    End If

                                Else
                                    'IeMaxima_Aprox y mPwm los maneja la rutina que intenta ajustar el consumo,
                                    'cambiando una u otra variable para aproximarse al consumo deseado
                                    Dim IeMaxima_Aprox As Integer
                                    ' Starting candela value for the iterative routine, which
                                    ' returns its chosen candelas through this variable.
                                    IeMaxima_Aprox = mAlcanceCandelas

                                    If CalculoIterativo_BalanceEnergetico_Mf20(TipoAjuste, _
                                            mAlcanceCandelas, _
                                            mIeMinima, _
                                            mnRittmo, _
                                            fPowerPwm, mPwm, _
                                            IeMaxima_Aprox) Then

                                        ' The solar power controls hidden before the routine are
                                        ' shown again on both success and failure.
                                        MostrarControles_dePotenciaSolarMf20(True)
                                        ' HEMOS FILTRADO EL CONSUMO LO NECESARIO
                                        mvarErrorPorBalanceEnergetico = False
                                        '' Actualizamos el Pwm y las candelas
                                        Actualizar_Datos_Candelas_Y_PWM_Formulario(TipoAjuste, IeMaxima_Aprox, mPwm)
                                        '' ===> HA IDO BIEN
                                        Return True
                                    Else
                                        MostrarControles_dePotenciaSolarMf20(True)
                                        mvarErrorPorBalanceEnergetico = True
                                        Return False
                                    End If
                                End If
                            Else
                                Return True
                            End If
                        Else
                            Return True
                        End If

                    Else
                        Return True
                    End If

                Else
                    ' A plain check must not change the PWM. It only flags the thermal failure and
                    ' returns False so the caller can repeat with ConAjuste.
                    If ConAjuste = False Then
                        '' No hacemos nada mas si no esta levantado el ajuste, ya que no
                        '' debemos cambiar el pwm.
                        mvarErrorPorCandelasMinimas = False
                        mvarErrorPorLimiteTermico = True

                        Return False
                    Else
                        'Verificación limite térmico, si está mal
                        'Hay que reajustar el PWM.
                        AddLogRitmos("Limite térmico = " & LimiteTermico & " > " & pMediaLed & " = Pmedia  =>  ERROR!! => AJUSTE" & ControlChars.NewLine & ControlChars.NewLine, True)

                        AddLogRitmos("** AJUSTE DEL LIMITE TERMICO **   POR PWM  ** " & ControlChars.NewLine & ControlChars.NewLine, Color.Brown, True)

                        ' Potencia del LED que respeta el limite térmico con el Duty del ritmo
                        pLed_Limitado_PorLimiteTermico = System.Math.Floor(LimiteTermico / (fPowerPwm * 0.01) * 10) / 10

                        ' The LED power that fits the limit at this duty, floored to one decimal.
                        ' Example: limit 5 at duty 25 gives 5 / 0.25 = 20.0.
                        AddLogRitmos("pLed = LimTermico / Duty(%) = " & LimiteTermico & " / " & fPowerPwm & "(%) = " & pLed_Limitado_PorLimiteTermico & ControlChars.NewLine & ControlChars.NewLine, True)

                        ' *** REGLA DE 3 PARA HALLAR LAS CANDELAS ***
                        'Potencia_Led_Max / Iom = Potencia_LimTermico / Ie_limited
                        Dim Ie_limitada_PorLimiteTermico As Double
                        ' Rule of three. Example: 20 / 40 × 1000 = 500 Cd.
                        Ie_limitada_PorLimiteTermico = (pLed_Limitado_PorLimiteTermico / CDbl(pM)) * CDbl(mIeMaxima)
                        AddLogRitmos("Intensidad (Cd) = pLed / pMax * IoMaxima = " & pLed_Limitado_PorLimiteTermico & " / " & pM & " * " & mIeMaxima & " = " & Ie_limitada_PorLimiteTermico & ControlChars.NewLine & ControlChars.NewLine, True)

                        ' Rounded up, so it can overshoot. Example: 500 × 100 / (1000 × 0.8) =
                        ' 62.5 becomes 63, and the loop below steps it down until
                        ' Verificacion_LimiteTermico_MF20 passes.
                        mPwm = System.Math.Ceiling(Ie_limitada_PorLimiteTermico * 100 / (mIeMaxima * mfpWm))
                        AddLogRitmos("PWM = IoAajustada * 100 / (IoMaxima * Fpwm) = " & mPwm & ControlChars.NewLine & ControlChars.NewLine, True)

                        'Bajamos el Pwm hasta que se cumpla el limite térmico
                        While Not Verificacion_LimiteTermico_MF20(fPowerPwm, mPwm, pM, LimiteTermico) And mPwm >= 1
                            AddLogRitmos("Error en verificación de limite termico. Iterando por PWM: " & (mPwm - 1) & ControlChars.NewLine, Color.CornflowerBlue, True)
                            mPwm = mPwm - 1
                        End While
                        ' If the loop runs down to 0, PWM is set to 1 without checking again.
                        If mPwm = 0 Then mPwm = 1

                        ' This control shows the thermal PWM; it is not the night or day LED power
                        ' box.
                        txtPowerPWM.Text = mPwm

                        Dim _ie_limit_int_pwm As Integer
                        Dim _PwmOpt As Integer

                        ' The intensity the reduced PWM really delivers. Example: 63 / 100 × 1000
                        ' × 0.8 = 504 Cd.
                        Pwm_Por_LimTermico = (mPwm / 100) * ((mIeMaxima) * mfpWm)
                        AddLogRitmos("IoAjustada = PWM / 100 * (IoMaxima * Fpwm) = " & Pwm_Por_LimTermico & ControlChars.NewLine & ControlChars.NewLine, True)

                        ' Converted back to effective candelas and floored. Example: Floor(504 ×
                        ' 0.5 / 0.6) = 420, which with PWM 63 is written to the form next.
                        ieMaxCalculado_TemperaturaAmbiente = System.Math.Floor(Pwm_Por_LimTermico * mnRittmo / (mnRittmo + 0.1))
                        AddLogRitmos("IeAjustada = IoAjustada (Cd) * TdestMin / (TdestMin + 0.1)) = " & ieMaxCalculado_TemperaturaAmbiente & ControlChars.NewLine & ControlChars.NewLine, True)

                        ' esto es cuando no hay calculo iterativo
                        _ie_limit_int_pwm = CInt(ieMaxCalculado_TemperaturaAmbiente)

                        _PwmOpt = CInt(mPwm)
                        Actualizar_Datos_Candelas_Y_PWM_Formulario(TipoAjuste, _ie_limit_int_pwm, _PwmOpt)
                        mvarErrorPorCandelasMinimas = False

                        '' Ahora el Pwm está al tope con el Limite Termico
                        If (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Tipo_ModoFoto.FncDiurno And TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno) Or (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Tipo_ModoFoto.Mixto And TipoAjuste = Tipo_Ajuste_Ritmo.Diurno) Then
                            If mvarBalanceSolarHabilitado_PorUsuario Or (mvarModoLecturaBaliza = True And tabSolar.Tag = True) Or mvarBotonPulsado_VerificarSolar Then
                                If EsBalizaTipoSolar() Then
                                    MostrarControles_dePotenciaSolarMf20(False)
                                    If ConAjusteEnergetico = False Then
                                        ' Here the verification always receives True for the
                                        ' before-saving argument instead of the caller's value,
                                        ' and it is given the integer PWM.
                                        If Verificacion_BalanceEnergetico_Mf20(TipoAjuste, fPowerPwm, _PwmOpt, True) Then
                                            ' HEMOS FILTRADO EL CONSUMO LO NECESARIO
                                            mvarErrorPorBalanceEnergetico = False
                                            '' ===> HA IDO BIEN
                                            Return True
                                        Else
                                            mvarErrorPorBalanceEnergetico = True
                                            Return False
                                        End If
                                    Else
                                        'IeMaxima_Aprox y mPwm los maneja la rutina que intenta ajustar el consumo,
                                        'cambiando una u otra variable para aproximarse al consumo deseado
                                        Dim IeMaxima_Aprox As Integer
                                        ' The iterative routine starts from mAlcanceCandelas as it
                                        ' stood before the thermal step and works on mPwm, the
                                        ' thermal PWM.
                                        IeMaxima_Aprox = mAlcanceCandelas

                                        If CalculoIterativo_BalanceEnergetico_Mf20(TipoAjuste, _
                                                                                mAlcanceCandelas, _
                                                                                mIeMinima, _
                                                                                mnRittmo, _
                                                                                fPowerPwm, _
                                                                                mPwm, _
                                                                                IeMaxima_Aprox) = True Then

                                            MostrarControles_dePotenciaSolarMf20(True)
                                            ' HEMOS FILTRADO EL CONSUMO LO NECESARIO
                                            mvarErrorPorBalanceEnergetico = False
                                            '' Actualizamos el Pwm y las candelas
                                            Actualizar_Datos_Candelas_Y_PWM_Formulario(TipoAjuste, IeMaxima_Aprox, mPwm)
                                            '' ===> HA IDO BIEN
                                            Return True
                                        Else
                                            MostrarControles_dePotenciaSolarMf20(True)
                                            mvarErrorPorBalanceEnergetico = True
                                            Return False
                                        End If
                                    End If
                                Else
                                    Return True
                                End If
                            Else
                                Return True
                            End If
                        Else
                            Return True
                        End If

                    End If

                End If

            Else
                ' Without adjustment, or if adjustment still left the value outside the range,
                ' only the side that failed is recorded. Only a shortfall below the minimum sets
                ' the flag that stops the next adjusting call from lowering candelas.
                If mIeMaxima < mIeNecesario Then

                    '' Error 1: Ajuste de la intensidad máxima y la Ie Máxima
                    AddLogRitmos("IoMaxima = " & mIeMaxima & " >= " & mIeNecesario & " = IoNecesaria => ERROR!" & ControlChars.NewLine & ControlChars.NewLine, True)
                    mvarErrorPorCandelasMinimas = False

                ElseIf mIeMinima > mIeNecesario Then
                    '' Error 1: Ajuste de la intensidad mínima y la Ie Necesario
                    AddLogRitmos("IoMinima = " & mIeMinima & " <= " & mIeNecesario & " = IoNecesaria => ERROR!" & ControlChars.NewLine & ControlChars.NewLine, True)
                    mvarErrorPorCandelasMinimas = True
                End If
                Return False
            End If

        Catch ex As Exception
            ' On any exception the message is shown optionally and False is returned. Only the
            ' minimum-candela flag is reset here.
            If mvarMostrarMsgBox = True Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            mvarErrorPorCandelasMinimas = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the given candelas and PWM into the controls of the chosen setting and colours range
    ''' and candelas red. A candela value outside the control's Minimum–Maximum throws on
    ''' assignment. The empty Catch swallows that, and the PWM text is then left unchanged.
    ''' </summary>
    Private Function Actualizar_Datos_Candelas_Y_PWM_Formulario(TipoAjuste As Integer, IeMaxima As Integer, PwmIn As Integer)
        Try
            AddLogRitmos("New PWM = " & PwmIn & ControlChars.NewLine & ControlChars.NewLine, True)
            AddLogRitmos("IeMaxima = " & IeMaxima & ControlChars.NewLine & ControlChars.NewLine, True)

            If TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno Then
                nudRitmoAlcanceCandelas.Value = IeMaxima
                'Le cambiamos al alcance el color para que se dé cuenta el usuario de que ha cambiado
                nudRitmoAlcanceCandelas.ForeColor = Color.Red
                nudRitmoAlcanceMillas.ForeColor = Color.Red
            Else
                nudRitmoAlcanceCandelas_diurno.Value = IeMaxima
                'Le cambiamos al alcance el color para que se dé cuenta el usuario de que ha cambiado
                nudRitmoAlcanceCandelas_diurno.ForeColor = Color.Red
                nudRitmoAlcanceMillas_diurno.ForeColor = Color.Red
            End If

            If TipoAjuste = Tipo_Ajuste_Ritmo.Nocturno Then
                txtLedPowerNocturno.Text = CStr(PwmIn)
            Else
                txtLedPowerDiurno.Text = CStr(PwmIn)
            End If

        Catch ex As Exception

        End Try
    End Function
End Class
