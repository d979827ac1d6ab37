Imports elnevo.ModComun
Imports elnevo.ModConstantes
Imports elnevo.ModMsgBox
Imports Syncfusion.WinForms.ListView

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form


    ' ***************************************************************************************************
    ' --> MF20
    ' --> CÁLCULO DE RITMOS SOLARES
    Private Sub btnRitmosCalcularFases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnRitmosVerificar.Click
        ' Verifies the rhythm for the button in sender. MF20 beacons (mvarTipoBaliza 4) go through
        ' CALCULO_RITMOS_MF20 and return early. Other types run a single non-iterative range check
        ' and fall back to Calculo_FASES when it fails. Any exception resets the in-progress flags
        ' and shows the power labels again.
        Try

            ' --> Control añadido para controlar que, si no hay datos suficientes, no realizar 
            ' el cálculo de los ritmos.

            If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or
               fConfiguracion.cmbConfProColor.SelectedIndex = -1 Or
               fConfiguracion.cmbConfProDivergencia.Text = "" Then
                ' Leaves silently, with no message, when power, colour or divergence is missing.
                Exit Sub
            End If

            '###############################################################################################
            ' --> SOLUCION INVOCACION CRUZADA HILOS
            If Not IsNothing(sender) Then
                If sender.name = btnRitmosVerificar.Name Then
                    ' pnlPopUp is moved onto the tab of the pressed button so it shows over the
                    ' tab in use; with no sender the panel keeps its current parent.
                    pnlPopUp.Parent = tabRitmosPrincipal
                ElseIf sender.name = btnRitmosVerificarSolar.Name Then
                    pnlPopUp.Parent = tabSolar
                End If
            End If


            MostrarInformacionLog_DatosBasicos(fConfiguracion.cmbConfProPanelesSolares.SelectedIndex,
                                               fConfiguracion.cmbConfProColor.SelectedIndex,
                                               fConfiguracion.cmbConfProDivergencia.Text)


            ' --> MF20: cálculo parámetros solares
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                ' --> Siempre reseteamos esta variable para que el cálculo de sobrepasar E/S
                ' vuelva a hacerse en la llamada a la función.
                mvarBalanceSolarHabilitado_DecisionUsuario = False

                ' The solar balance can be enabled only while tabSolar.Tag is True. From the
                ' rhythm tab it also needs a panel whose text starts with MCL400P.
                If tabSolar.Tag = True Then
                    If sender.name = btnRitmosVerificarSolar.Name Then
                        ' --> Llamada desde tab solar
                        mvarBalanceSolarHabilitado_PorUsuario = True
                    Else
                        ' --> Llamada desde TAB RITMOS: depende de la selección del usuario en el TAB
                        ' de configuración
                        If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) AndAlso
                           fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then
                            mvarBalanceSolarHabilitado_PorUsuario = True
                        Else
                            mvarBalanceSolarHabilitado_PorUsuario = False
                        End If
                    End If
                Else
                    mvarBalanceSolarHabilitado_PorUsuario = False
                End If

                ' --> Cada vez que se lanza el cálculo se resetean las variables globales que indican el tipo
                ' de boton pulsado 
                If sender.name = btnRitmosVerificar.Name Then
                    mvarBotonPulsado_VerificarRitmo = True
                Else
                    mvarBotonPulsado_VerificarRitmo = False
                End If

                If sender.name = btnRitmosVerificarSolar.Name Then
                    mvarBotonPulsado_VerificarSolar = True
                Else
                    mvarBotonPulsado_VerificarSolar = False
                End If

                ' --> Leer el valor de la latitud y las Hps para asignarle el mismo al 
                ' simulador de resultados inferior.
                nudRitmosLatitud.Value = nudMF20Solar_Latitud.Value
                ' Copied so the lower result simulator runs with the same latitude and peak hours
                ' as the solar tab.
                nudRitmoHorasPico.Value = nudMF20Solar_HorasPico.Value

                ' --> Ocultar los controles de potencia y autonomía
                MostrarControles_dePotenciaSolarMf20(False)
                txtLedPowerDiurno.Text = ""
                txtLedPowerNocturno.Text = ""

                InicializarInfoPower()
                InicializarResultados_CalculoSolar_MF20()

                mvarRitmoVerificado_Nocturno = False
                ' Set before CALCULO_RITMOS_MF20 runs. It is cleared below only when no popup
                ' remains, and also in the Catch.
                mvarEstamosEnProcesoCalculoDeRitmos = True
                ' --> Llamada a la rutina
                CALCULO_RITMOS_MF20(False, False, False)

                If tabSolar.Tag = True Then
                    fRitmos.Actualizar_Simulador_Solar_MF20(True)
                End If

                ' While pnlPopUp stays visible, the button flags and the in-progress flag stay
                ' set, so they still say which button started this run.
                If Not pnlPopUp.Visible Then
                    mvarBotonPulsado_VerificarRitmo = False
                    mvarBotonPulsado_VerificarSolar = False
                    mvarEstamosEnProcesoCalculoDeRitmos = False
                End If

                ' --> Volver a mostrar los controles de potencia y autonomía
                MostrarControles_dePotenciaSolarMf20(True)
                ' The MF20 path never reaches the iterative range adjustment below.
                Exit Sub 
            End If

            ' --> Paso 1: comprobar si estamos en mensaje de información, para mostrarle la tabla de ritmos
            ' y proceder a la verificación una vez ésta desaparezca.
            If pnlPopUpOpciones.Visible Then
                ' When the options popup is open, verification goes straight to Calculo_FASES with
                ' the thermal-limit adjustment switched on for that call only.
                fRitmos.MostrarPanel_AvisoTablaRitmos_VIOLETA(False)
                mvarCalculoFase1360_ConAjusteLimiteTermico = True
                Calculo_FASES()
                mvarCalculoFase1360_ConAjusteLimiteTermico = False
                Exit Sub
            End If

            ' --> Mostrar aquí la tabla
            mvarMostrarMensajesLogRitmos = True

            btnPopUp_PasoSiguiente.Enabled = True

            Dim Fase2_OK As Boolean = False

            ' --> Realizar el cálculo del alcance más aproximado para verificar el ritmo
            Fase2_OK = ProcesoIterativo_AjusteAlcance_FASES(False, False)

            ' --> Ritmo verificado
            If Not Fase2_OK Then

                fRitmos.MostrarPanel_AvisoTablaRitmos_VIOLETA(False)
                ' Log messages are off during Calculo_FASES and back on afterwards.
                mvarMostrarMensajesLogRitmos = False

                ' --> Lanzar verificación
                Calculo_FASES()

                mvarMostrarMensajesLogRitmos = True

                ' --> Mostraremos mensaje de RITMO VÁLIDO
                If mvarRitmoVerficado Then
                    ' The colour follows mvarRitmoVerficado after the fallback check.
                    Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, True, False)
                Else
                    Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
                End If
            Else
                Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, True, False)

                ' --> 346- El ritmo es correcto. 
                Call MsgBoxOni(mvarCadenaTraduccion(346), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If

        Catch ex As Exception
            ' Reset so a failed run does not leave the form mid-calculation or with the power
            ' labels hidden.
            mvarBotonPulsado_VerificarRitmo = False
            mvarBotonPulsado_VerificarSolar = False
            MostrarControles_dePotenciaSolarMf20(True)
            mvarEstamosEnProcesoCalculoDeRitmos = False
            Call MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub


    Private Sub MostrarControles_dePotenciaSolarMf20(valueIn As Boolean)

        Try
            lblImaxBaliza.Visible = valueIn
            lblIavg24Baliza.Visible = valueIn
            lblSobredimension.Visible = valueIn
            lblAutonomia.Visible = valueIn
            lblWmax.Visible = valueIn
            lblWavg24.Visible = valueIn

        Catch ex As Exception
            ' If setting visibility fails, the current and power labels are forced visible so they
            ' are not left hidden. The oversizing and autonomy labels still follow valueIn.
            lblImaxBaliza.Visible = True
            lblSobredimension.Visible = valueIn
            lblAutonomia.Visible = valueIn
            lblWmax.Visible = True
            lblIavg24Baliza.Visible = True
            lblWavg24.Visible = True
        End Try

    End Sub


    ' --> Proceso para buscar el mayor alcance en candelas que verifica el ritmo
    Public Function ProcesoIterativo_AjusteAlcance_FASES(ByVal EsProcesoIterativo As Boolean, ByVal ShowMsgBox As Boolean) As Boolean

        ' Searches downward from the current candela value for one where FASE 1, 2 and 3 pass and
        ' the generated energy covers the need. Returns True on the first such value, which is
        ' left in nudRitmoAlcanceCandelas. With EsProcesoIterativo False only the current value is
        ' checked. Returns False on failed validation, cancellation, a failed phase or reaching 0.
        Try

            ' Cleared at the start so a cancellation from an earlier run does not stop this one.
            mvarCancelarCalculos = False

            Dim modoEstandard As Boolean = True
            Dim pasoAsegurado As Boolean = False

            ' Kept False while the search runs; every exit path sets it back to True.
            mvarMostrarMsgBox = False

            Dim parar As Boolean
            Dim DutyOptimoBaliza As Double
            Dim PWMOptimoBaliza As Double


            '' --> Realizar comprobaciones previas

            If (Not VerificarDatosPreviosParaCalculoFases(ShowMsgBox)) Then
                ' --> Mostraremos el MsgBox si han ocurrido errores de validación
                mvarMostrarMsgBox = True
                Return False
            End If

            ' Cleared so a failed FASE 1 leaves no duty or PWM from an earlier run.
            mvarFasesDuty = 0
            mvarFasesPWM = 0


            parar = False

            ' --> Abrimos el bloque de Log para informar al usuario (si procede)
            AddLogRitmos(vbCrLf & "    *******    PROCESO ITERATIVO PARA EL CÁLCULO DEL ALCANCE VÁLIDO   *********" & vbCrLf & vbCrLf, Color.Brown, True)

            ' --> Orden de cálculo de FASE 1 --> FASE 2 --> FASE 3

            Do While parar = False And nudRitmoAlcanceCandelas.Value > 0

                ' --> Salir si se ha solicitado cancelar el cálculo
                If (mvarCancelarCalculos) Then
                    ' --> Mostraremos el MsgBox si han ocurrido errores de validación
                    mvarMostrarMsgBox = True
                    Return False
                End If

                ' --> Ideal calcular la candela más cercana

                AddLogRitmos(vbCrLf & "    *******    ALCANCE (MN) = " & nudRitmoAlcanceMillas.Value & "   *********" & vbCrLf & vbCrLf, Color.Brown, True)

                ' --> En esta función se guardan los valores óptimos (DutyOptimoBaliza y PWMOptimoBaliza)
                If Calculos_FASE_1(DutyOptimoBaliza, PWMOptimoBaliza) Then

                    ' --> MF-20
                    If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = 4 Or mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                        ' MF20 (mvarTipoBaliza 4) and panel index 4 finish after FASE 1 with no
                        ' energy balance. The log text only tells apart the case where
                        ' EsBalizaTipoSolar is false.
                        If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso Not EsBalizaTipoSolar() Then
                            AddLogRitmos("FASE 1 OK + MF20  => HEMOS TERMINADO OK.", Color.DarkViolet, True)
                        Else
                            AddLogRitmos("FASE 1 OK + MBL360  => HEMOS TERMINADO OK.", Color.DarkViolet, True)
                        End If


                        ' --> Mostraremos el MsgBox si han ocurrido errores de validación
                        mvarMostrarMsgBox = True
                        mvarRitmoVerficado = True

                        Return True

                    Else

                        ' FASE2: Ejecutar cálculos optimizados para minimizar pérdidas en el regulador --------------------------------
                        ' PROBAMOS DE NUEVO ... OBJETIVO ENCONTRAR LOS PARÁMETROS DUTY()/PWM() QUE PRODUCEN MENOR PERDIDA EN EL REGULADTOR
                        ' Y DETERMINAR CORRIENTE BALIZA PICO (OPTIMIZAR HASTA MINIMIZAR LAS PERDIDAS RESPECTO A 2APASO)
                        Dim EnergiaGeneradaFase2 As Double = 0, EnergiaNecesariaBaliza As Double = 0


                        mvarFasesDuty = DutyOptimoBaliza
                        mvarFasesPWM = PWMOptimoBaliza

                        Dim Fase2_OK As Boolean
                        Dim Fase3_OK As Boolean

                        ' Both phases always run, FASE 3 even when FASE 2 failed, before either
                        ' result is checked.
                        Fase2_OK = Calculos_FASE_2(EnergiaGeneradaFase2)
                        Fase3_OK = Calculos_FASE_3(DutyOptimoBaliza, PWMOptimoBaliza, EnergiaNecesariaBaliza)

                        ' --> Verificaciones optimización ritmo
                        If Not Fase2_OK Or Not Fase3_OK Then
                            mvarMostrarMsgBox = True
                            Return False
                        End If

                        If Fase2_OK = True And Fase3_OK = True Then

                            ' Energy balance rule: the energy generated in FASE 2 must be at least
                            ' the beacon need from FASE 3. Example: 12.40 >= 11.85 passes; 11.80 <
                            ' 11.85 lowers the range or fails.
                            If EnergiaGeneradaFase2 >= EnergiaNecesariaBaliza Then

                                ' --> Si no se trata de un proceso iterativo, HEMOS TERMINADO!
                                If Not EsProcesoIterativo Then

                                    AddLogRitmos("Se puede proceder a grabar la baliza." & vbCrLf & vbCrLf & "(Energía generada = " & Math.Round(EnergiaGeneradaFase2, 2) & " >= " & Math.Round(EnergiaNecesariaBaliza, 2) & " = " & mvarCadenaTraduccion(356) & vbCrLf, Color.DarkViolet, True)
                                    ' --> Mostraremos el MsgBox si han ocurrido errores de validación
                                    mvarMostrarMsgBox = True
                                    mvarRitmoVerficado = True

                                    Return True
                                Else

                                    ' CASO 1
                                    If modoEstandard = True And pasoAsegurado = False Then
                                        ' First energy pass in the coarse 10-candela search: go
                                        ' back up 9 and continue in 1-candela steps, so the search
                                        ' settles on the highest passing value. Example: 50 fails,
                                        ' 40 passes, then 49, 48 and so on are tried and the first
                                        ' that passes is returned, at worst 40 again. This also
                                        ' happens when the very first value tried passes: 50
                                        ' passing goes to 59 and steps back down.
                                        modoEstandard = False
                                        nudRitmoAlcanceCandelas.Value += 9
                                        pasoAsegurado = True
                                    Else
                                        AddLogRitmos("Se puede proceder a grabar la baliza." & vbCrLf & vbCrLf & "(Energía generada = " & Math.Round(EnergiaGeneradaFase2, 2) & " >= " & Math.Round(EnergiaNecesariaBaliza, 2) & " = " & mvarCadenaTraduccion(356) & vbCrLf, Color.DarkViolet, True)
                                        ' --> Mostraremos el MsgBox si han ocurrido errores de validación
                                        mvarMostrarMsgBox = True
                                        mvarRitmoVerficado = True

                                        Return True
                                    End If
                                End If

                            Else

                                AddLogRitmos("Se realiza otro paso bajando el ALCANCE!!" & vbCrLf & vbCrLf & "(Energía generada = " & Math.Round(EnergiaGeneradaFase2, 2) & " < " & Math.Round(EnergiaNecesariaBaliza, 2) & " = " & mvarCadenaTraduccion(356), Color.DarkViolet, True)
                                ' Without iteration, one shortfall ends the check at the current
                                ' range; only the iterative mode lowers the candelas.
                                If Not EsProcesoIterativo Then
                                    ' --> Mostraremos el MsgBox si han ocurrido errores de validación
                                    mvarMostrarMsgBox = True
                                    Return False
                                Else

                                    ' At 10 candelas or fewer the step drops to 1, so the range
                                    ' cannot be stepped below zero. Once pasoAsegurado is set this
                                    ' way, the next pass is accepted directly without the +9
                                    ' climb.
                                    If nudRitmoAlcanceCandelas.Value <= 10 Then pasoAsegurado = True

                                    ' --> Si llegamos el alcance es 0 y no hay ritmos posibles ... marcar error con el mensaje apropiado
                                    If nudRitmoAlcanceCandelas.Value <= 0 Then Return False

                                    If pasoAsegurado Then
                                        nudRitmoAlcanceCandelas.Value -= 1
                                    Else
                                        nudRitmoAlcanceCandelas.Value -= 10
                                    End If
                                    ' ---> 342 -- ALCANCE
                                    lblMensajeExtra.Text = mvarCadenaTraduccion(342) & ": " & nudRitmoAlcanceMillas.Value & ",  " & mvarCadenaTraduccion(343) & "= " & nudRitmoAlcanceCandelas.Value

                                End If

                            End If

                        End If

                    End If

                Else

                    ' --> Mostraremos el MsgBox si han ocurrido errores de validación
                    mvarMostrarMsgBox = True
                    Return False

                End If

                ' DoEvents keeps the form painting between passes and lets mvarCancelarCalculos be
                ' set, which is checked at the top of the next pass.
                System.Windows.Forms.Application.DoEvents()

            Loop

            ' --> Mostraremos el MsgBox si han ocurrido errores de validación
            mvarMostrarMsgBox = True
            ' Reached only when the candelas fell to 0 without any passing value.
            Return False

        Catch ex As Exception
            Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

            ' --> Mostraremos el MsgBox si han ocurrido errores de validación
            mvarMostrarMsgBox = True
            Return False
        End Try

    End Function


    ' --> Debido a que no se pueden filtrar con binding controles con más de una llamada,
    ' se van a filtrar los valores que se lean de la tabla a través del evento change
    ' de la base de datos pbank de este control.
    Public Sub Revision_Valores_PowerBank()
        Try

            ' With the power bank connector off, power, type and panel are reset so no power-bank
            ' power remains from an earlier selection. With it on nothing changes. Any exception
            ' is ignored.
            If Not fConfiguracion.chkConfConectorPowerBank.Checked Then
                ' --> sin indicación: actualizar tipo power bank a no activado.
                fRitmos.lblPowerPotenciaPowerBank.Text = 0
                fRitmos.cmbPowerTipoPowerBank.SelectedIndex = 0
                fRitmos.pnlRitmosPowerBank.Visible = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub


    ' --> Realiza las verificaciones de los datos para generar el ritmo
    Private Function VerificarDatosPreviosParaCalculoFases(Optional ByVal ShowMsgBox As Boolean = True) As Boolean
        ' Checks run in a fixed order and the first failure returns False, so only one problem is
        ' reported per call. ShowMsgBox silences only some messages: the zero flash time, sync
        ' offset and solar field messages always appear.
        Try

            ' -------- 
            ' --> Ante la imposibilidad de hacer binding, revisaremos aquí 
            ' los valores de potencia CTE del power bank, para eliminarlos si corresponde
            Revision_Valores_PowerBank()


            '-------------------------------------------------------------
            ' 1) Validamos que se ha cargado previamente la tabla de ritmos
            If Not ComprobarExistenciaTablasCalculosRitmos(False) Then
                ' --> Controlamos que no se muestre el MsgBox (en caso, por ejemplo, de verificar en el AUTO)
                If ShowMsgBox Then
                    Call MsgBoxOni(mvarCadenaTraduccion(490), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If


            '------------------------------------------------------------------------
            '------------------------------------------------------------------------
            ' 2) Validar los parámetros del ritmo
            '------------------------------------------------------------------------
            '------------------------------------------------------------------------

            ' --> Si FUNCIONAMIENTO = Solo DIA (1), no será necesario indicar ALCANCE = 0 (NO HAY LEDS)
            ' --> Sólo se controla en MF20
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                ' Rejected only when both the miles and the candela range are 0; one non-zero
                ' value is enough.
                If nudRitmoAlcanceMillas.Value = 0 And nudRitmoAlcanceCandelas.Value = 0 Then
                    ' --> Controlamos que no se muestre el MsgBox (en caso, por ejemplo, de verificar en el AUTO)
                    If ShowMsgBox Then
                        Call MsgBoxOni(mvarCadenaTraduccion(491), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                    End If
                    Return False
                End If 

            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                ' -------------------------------------
                ' --> MF-20

                ' --> Si Día=1, nocturno=0, y es día (mvarDiaOnPermitido = 0) -> Sólo habrá que validar que la corriente de los LEDs no sea =0
                ' y por tanto, no habrá que verificar el alcance.

                ' --> Condición 1: ¿Es balizamiento diurno?
                If (mvarDiaOnPermitido = False Or (mvarDiaOnPermitido And fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 0)) Then
                    ' Indexes 4 and 5 (bicolour, tricolour) require a candela value for each LED
                    ' that has current set. And/Or do not short-circuit, so GetCandelasxSector
                    ' runs for all three LEDs even when their current is 0.
                    If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then

                        ' --> Color BiColor o TriColor 
                        If (fConfiguracion.nudSecPotenciaLedBlanco.Value > 0 And GetCandelasxSector(0, 0, False) = 0) Or
                             (fConfiguracion.nudSecPotenciaLedVerde.Value > 0 And GetCandelasxSector(1, 0, False) = 0) Or
                             (fConfiguracion.nudSecPotenciaLedRojo.Value > 0 And GetCandelasxSector(2, 0, False) = 0) Then
                            ' Si alguno de los leds tiene corriente pero no dispone de equivalencia en candelas
                            If ShowMsgBox Then
                                Call MsgBoxOni(mvarCadenaTraduccion(491), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                            End If
                            Return False
                        End If
                    Else
                        ' Other colours need a non-zero candela range.
                        If nudRitmoAlcanceCandelas.Value = 0 Then
                            If ShowMsgBox Then
                                Call MsgBoxOni(mvarCadenaTraduccion(491), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                            End If
                            Return False
                        End If
                    End If
                End If

            End If

            ' --> Condición 2
            If mvarTipoBaliza = TIPO_BALIZA.MF20 And fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then

                ' Same per-LED check with second argument 1 when the photocell mode index is 1;
                ' for single colours the diurnal candela field must be non-zero. When
                ' mvarDiaOnPermitido is False a beacon can go through both Condición 1 and
                ' Condición 2.
                If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then

                    ' --> Color BiColor o TriColor 
                    If (fConfiguracion.nudSecPotenciaLedBlanco.Value > 0 And GetCandelasxSector(0, 1, False) = 0) Or
                   (fConfiguracion.nudSecPotenciaLedVerde.Value > 0 And GetCandelasxSector(1, 1, False) = 0) Or
                   (fConfiguracion.nudSecPotenciaLedRojo.Value > 0 And GetCandelasxSector(2, 1, False) = 0) Then
                        ' Si alguno de los leds tiene corriente pero no dispone de equivalencia en candelas
                        If ShowMsgBox Then
                            Call MsgBoxOni(mvarCadenaTraduccion(491), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        End If
                        Return False
                    End If
                Else
                    If nudRitmoAlcanceCandelas_diurno.Value = 0 Then
                        If ShowMsgBox Then
                            Call MsgBoxOni(mvarCadenaTraduccion(491) & " (" & UCase(mvarCadenaTraduccion(915)) & ")", MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        End If
                        Return False
                    End If
                End If

            End If

            ' --> Obligatorio indicar una versión de la tabla de ritmos: solo para ritmos mayores que 6
            ' Cuando el usuario solo ha seleccionado la opción IR-VI y LUZ DIA, no hay que
            ' seleccionar VERSIÓN de tabla.

            If cmbRitmoVersionTabla.Text = "" And nudRitmoSeleccionado.Value > 6 Then
                If ShowMsgBox Then
                    ' --> 492 ---	Debe seleccionar la versión de la tabla de ritmos
                    Call MsgBoxOni(mvarCadenaTraduccion(492), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            If nudRitmoSeleccionado.Value = 0 Then
                If ShowMsgBox Then
                    ' --> 493 ---	Debe seleccionar un ritmo
                    Call MsgBoxOni(mvarCadenaTraduccion(493), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            ' --> 18.12.18 - Rol 'y' permite solo entrar con lo mínimo
            ' y por tanto no se controlan el rol potencia, color ni divergencia

            If mvarModoUsuario = MODO_USUARIO.BASICO And (fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or
               fConfiguracion.cmbConfProColor.SelectedIndex = -1 Or
               fConfiguracion.cmbConfProDivergencia.Text = "") Then
                If ShowMsgBox Then
                    ' --> (FALTAN DATOS BÁSICOS)
                    Call MsgBoxOni(mvarCadenaTraduccion(494), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If


            ' --> 26.9.19
            If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Then
                If ShowMsgBox Then
                    ' --> 495 ---	Seleccione un valor de POTENCIA para la baliza
                    Call MsgBoxOni(mvarCadenaTraduccion(495), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            If fConfiguracion.cmbConfProColor.SelectedIndex = -1 Then
                If ShowMsgBox Then
                    ' --> 496 ---	Seleccione un valor para el COLOR de luz
                    Call MsgBoxOni(mvarCadenaTraduccion(496), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            If fConfiguracion.cmbConfProDivergencia.Text = "" Then
                If ShowMsgBox Then
                    ' --> 497 ---	Seleccione un valor de ALCANCE
                    Call MsgBoxOni(mvarCadenaTraduccion(497), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            ' --> 8.5.20
            If fConfiguracion.chkConfConectorPowerBank.Checked And cmbPowerTipoPowerBank.SelectedIndex < 0 Then
                If ShowMsgBox Then
                    ' --> 498 ---	No se ha seleccionado ninguna autonomía para el POWER BANK 
                    Call MsgBoxOni(mvarCadenaTraduccion(498), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            ' --> 6.11.20 Mensaje de información (no de error): especificar modo de alimentación AIS
            If mvarModoUsuario > 0 Then
                If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 1 And fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = 0 Then
                    If ShowMsgBox Then
                        ' --> 4.12.20
                        Call MsgBoxOni(mvarCadenaTraduccion(499), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        ' CADENA =  El modo de alimentación del módulo AIS no ha sido especificado.
                    End If
                    Return False
                End If
            End If


            '  '------------------------------------------------------------------------
            '------------------------------------------------------------------------
            ' 3) Validar que el TIEMPO DE CENTELLEO no sea 0, lo cual podría pasar en ritmos DIURNOS
            Dim Lr As Single = 0
            Dim Dr As Single = 0

            If Not GetRitmo(nudRitmoSeleccionado.Value, Lr, Dr, False) Then
                If ShowMsgBox Then
                    ' --> 500 ---	Ritmo no válido
                    Call MsgBoxOni(mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return False
            End If

            ' A rhythm accepted by GetRitmo but with Lr = 0 is still rejected. This message
            ' ignores ShowMsgBox.
            If Lr = 0 Then
                ' --> Se ha seleccionado un ritmo válido pero cuya T = 0 sec.
                Call MsgBoxOni(mvarCadenaTraduccion(500) & "  [" & mvarCadenaTraduccion(332) & "=0]", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If


            ' -->
            ' -------------------------------------------------------------------------------------------------------
            ' --> MF-20 Validar tiempo OFS sincro = suma de los t OFF solo respecto del mayor ritmo OFF
            ' -------------------------------------------------------------------------------------------------------
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                Dim tROFF As Single = GetRitmo_MayorTiempoOscuridad()
                ' Absolute value, so a negative offset is compared by size. Example: an offset of
                ' -2.5 against a longest dark time of 2.0 is rejected.
                Dim OFFSincro As Single = Math.Abs(fGPS.nudMF20OffsetSincronismo.Value)

                If OFFSincro > tROFF Then
                    MsgBox("El tiempo sincronismo no puede ser mayor que el mayor tiempo de oscuridad del ritmo seleccionado. (Error: " & OFFSincro & " > " & tROFF & ")", MsgBoxStyle.Exclamation)
                    Return False
                End If

            End If


            '------------------------------------------------------------------------
            '------------------------------------------------------------------------
            ' 4) Validar que el MODO SOLAR tiene valores distintos de 0 y que ha especificado la
            ' TENSIÓN DE CONSUMO de la baliza
            '------------------------------------------------------------------------
            '------------------------------------------------------------------------

            ' --> 2.12.20 Añadimos esta condición de manera temporal para verificar el ritmo con una baliza MBL360
            ' --> 9.3.21 Añadimos la posibilidad de incluir módulo solar a través del caso ESBALIZASOLAR

            If EsBalizaTipoSolar() AndAlso (nudMF20Solar_PotenciaSolar.Value = 0 Or
               nudMF20Solar_Vmpp.Value = 0 Or
               cmbMF20Solar_TensionBateria.SelectedIndex = 0 Or
               nudMF20Solar_BateriaAh.Value = 0) Then
                ' Only the first missing field is reported, in the order power, Vmpp, battery
                ' voltage, Ah. The voltage is checked by its text being 12 or 24, not by its
                ' index.
                If (nudMF20Solar_PotenciaSolar.Value = 0) Then
                    ' -- > 662 ---	Falta especificar el valor para el campo '&1' del TAB de PANELES SOLARES
                    ' --> Por ahora: VALOR 'POTENCIA' inválido.
                    MsgBoxOni(mvarCadenaTraduccion(662) & ": " & Label28.Text & " [" & UCase(mvarCadenaTraduccion(1010)) & "]", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return False
                ElseIf (nudMF20Solar_Vmpp.Value = 0) Then

                    ' -- > 662 ---	Falta especificar el valor para el campo '&1' del TAB de PANELES SOLARES
                    ' --> Por ahora: VALOR 'VOLTAJE' inválido.
                    MsgBoxOni(mvarCadenaTraduccion(662) & ": " & Label5.Text & " [" & UCase(mvarCadenaTraduccion(1010)) & "]", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return False
                ElseIf cmbMF20Solar_TensionBateria.Text <> "12" And cmbMF20Solar_TensionBateria.Text <> "24" Then

                    ' -- > 662 ---	Falta especificar el valor para el campo '&1' del TAB de PANELES SOLARES
                    ' --> Por ahora: VALOR 'TENSIÓN BATERÍA' inválido
                    MsgBoxOni(mvarCadenaTraduccion(662) & ": " & Label31.Text & " [" & UCase(mvarCadenaTraduccion(1010)) & "]", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return False
                ElseIf (nudMF20Solar_BateriaAh.Value = 0) Then

                    ' --> Por ahora: VALOR 'BATERÍA Ah' inválido
                    MsgBoxOni(mvarCadenaTraduccion(662) & ": " & Label27.Text & " [" & UCase(mvarCadenaTraduccion(1010)) & "]", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return False
                End If
            End If


            ' --> Todos los controles verificados
            Return True

        Catch ex As Exception
            ' Any exception is reported and counts as failed validation.
            Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

End Class
