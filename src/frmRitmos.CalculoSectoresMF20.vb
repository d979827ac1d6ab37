' Checks and adjusts the per-sector light intensities, thermal load and optional solar energy
' balance of the selected rhythm for an MF20 beacon with white, green and red sectors. The main
' routine repeatedly runs a per-sector review for the night pass and, when the photocell mode
' combo has index 1, the day pass. Each review turns a sector's candelas into a required
' intensity, a PWM duty and an average power, and stores them in stSectores. Out-of-range values
' open the frmRitmosPanel dialog and then the adjustment helpers, after which the review runs
' again. The summed average powers are then compared with a thermal limit from the MF20 table, and
' solar beacons finally go through the energy balance check.
Imports Syncfusion.Windows.Forms
Imports System.Windows.Forms

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

#Region "Propiedades miembro RITMOS"

#End Region

#Region "Método: Calculo_Ritmos_Mf20 (Optimizado) PARA SECTORES"

    ''' <summary>
    ''' Returns True only when every enabled sector fits its intensity range, both power sums fit
    ''' the thermal limit, and the solar balance passes where it applies. With
    ''' EsLaVerificacionAntesDeGrabar set, any failure sets the error flags and returns False
    ''' without opening dialogs. Otherwise the user is offered adjustments, and cancelling any
    ''' dialog returns False.
    ''' </summary>
    Private Function Calculo_Ritmos_Mf20_Partes_xSectores(ByVal EsLaVerificacionAntesDeGrabar As Boolean) As Boolean
        Try
            ' Cleared at the start so that a cancellation left over from an earlier run does not
            ' stop this one. It is checked after each review pass and before each sector.
            mvarCancelarCalculos = False

            'Set Errores:
            frmRitmosPanel.mvarErrorPorCandelasMaximas2 = False
            ' The panel's error flags start cleared. Later steps set exactly the flag that
            ' explains a failure, and the dialog reads these flags when it opens.
            frmRitmosPanel.mvarErrorPorCandelasMinimas2 = False
            frmRitmosPanel.mvarErrorPorLimiteTermico2 = False
            frmRitmosPanel.mvarErrorPorBalanceEnergetico2 = False

            'Inicializar Sectores:
            stSectores.Inicializar()

            'Traza de Ritmo:
            AddLogRitmos("Ritmo elegido: " & Me.nudRitmoSeleccionado.Value & " ==> " & vbCrLf, Color.DarkViolet, True)

            'Procesar Frecuencia PWM:
            Dim FO As Single = CSng(fConfiguracion.nudConfProFpwm.Value)

            'Procesar Candelas Sectores:
            Dim AjusteCandelasRealizado As Boolean
            Dim TipoAjusteSector As Integer

            Dim pMedia_Total_Sectores_Nocturno_minima As Double
            Dim pMedia_Total_Sectores_Diurno_minima As Double

            Dim ILD_MIN As Integer
            Dim TOr As Double
            Dim TdestMin As Double

            Dim Ioi As Double
            Dim PWMi As Double
            Dim Ii As Double
            Dim PLEDi As Double

            Dim BalLimitMax As Single
            Dim BalLimitMin As Single
            Dim BalLimitMin_mas_ajuste As Single

            Dim FREQ As Double
            Dim DUTY As Double
            Dim DUTY_ANTES_AJUSTE As Double

            ' Setting candelas for a sector changes the values stored for it, so the whole
            ' night/day review runs again until a full pass makes no adjustment. A pass that fails
            ' or is cancelled leaves the loop through Return False.
            Do
                ' Reset before each pass because the review only ever sets this ByRef flag to True
                ' and never clears it.
                AjusteCandelasRealizado = False
                For TipoAjusteSector = CTE_AJUSTE_RITMO.NOCTURNO To CTE_AJUSTE_RITMO.DIURNO

                    ' The night review always runs. The day review runs only when the photocell
                    ' mode combo has index 1, the same condition that later enables the day
                    ' thermal check.
                    If TipoAjusteSector = CTE_AJUSTE_RITMO.NOCTURNO Or (TipoAjusteSector = CTE_AJUSTE_RITMO.DIURNO And fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1) Then
                        If (Not Calculo_Ritmos_Mf20_Sectores_Revision_Candelas(TipoAjusteSector, EsLaVerificacionAntesDeGrabar, AjusteCandelasRealizado)) Then
                            Return False
                        End If
                    End If

                Next
                If (mvarCancelarCalculos) Then
                    Return False
                End If
            Loop While (AjusteCandelasRealizado)

            AddLogRitmos("pMedia Nocturno Blanco= " & stSectores.pMedia_Blanco_Nocturno & vbCrLf & vbCrLf, True)
            AddLogRitmos("pMedia Nocturno Verde= " & stSectores.pMedia_Verde_Nocturno & vbCrLf & vbCrLf, True)
            AddLogRitmos("pMedia Nocturno Rojo= " & stSectores.pMedia_Rojo_Nocturno & vbCrLf & vbCrLf, True)

            AddLogRitmos("pMedia Diurno Blanco= " & stSectores.pMedia_Blanco_Diurno & vbCrLf & vbCrLf, True)
            AddLogRitmos("pMedia Diurno Verde= " & stSectores.pMedia_Verde_Diurno & vbCrLf & vbCrLf, True)
            AddLogRitmos("pMedia Diurno Rojo= " & stSectores.pMedia_Rojo_Diurno & vbCrLf & vbCrLf, True)

            'Ahora buscamos el limite térmico en la tabla:
            pMedia_Total_Sectores_Nocturno_minima = (stSectores.pMedia_Blanco_Nocturno + stSectores.pMedia_Verde_Nocturno + stSectores.pMedia_Rojo_Nocturno)
            ' Each total is the sum of the three sector pMedia values. A sector that is disabled
            ' or skipped keeps whatever stSectores.Inicializar left in it.
            pMedia_Total_Sectores_Diurno_minima = (stSectores.pMedia_Blanco_Diurno + stSectores.pMedia_Verde_Diurno + stSectores.pMedia_Rojo_Diurno)

            ' Index -1 asks the table for a value that belongs to no single sector. It is used as
            ' a whole-beacon ceiling on the summed average power.
            ILD_MIN = CInt(GetTabla_MF20(Interfaz_Tabla_MF20._MAX_DC, -1))

            AddLogRitmos("Suma pMedia Nocturno = " & pMedia_Total_Sectores_Nocturno_minima & vbCrLf & vbCrLf, True)
            AddLogRitmos("Suma pMedia Diurno = " & pMedia_Total_Sectores_Diurno_minima & vbCrLf & vbCrLf, True)
            AddLogRitmos("Limite térmico = " & ILD_MIN & vbCrLf & vbCrLf, True)

            ' Stored before the comparisons, so the totals are available to the dialogs and the
            ' adjustment helpers even when the limit is exceeded.
            stSectores.pMedia_Total_Nocturno = pMedia_Total_Sectores_Nocturno_minima
            stSectores.pMedia_Total_Diurno = pMedia_Total_Sectores_Diurno_minima

            'Comparaciones:
            If (pMedia_Total_Sectores_Nocturno_minima > ILD_MIN) Then
                ' In pre-save verification no dialog is shown. The form flag and the panel flag
                ' are both set so the caller can report the thermal limit as the cause.
                If (EsLaVerificacionAntesDeGrabar) Then
                    mvarErrorPorLimiteTermico = True
                    frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                    Return False
                End If
                AddLogRitmos(vbCrLf & vbCrLf & "    *******    CALCULOS MF20 + AJUSTE LIMITE TERMICO NOCTURNO    *********" & vbCrLf & vbCrLf, Color.Brown, True)

                'Preparamos formulario para el ajuste de candelas en un popup: (Configurar Ric o Canal IR)
                frmRitmosPanel.mvarErrorPorCandelasMaximas2 = False
                frmRitmosPanel.mvarErrorPorCandelasMinimas2 = False
                frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                frmRitmosPanel.mvarErrorPorBalanceEnergetico2 = False

                ' The dialog is told which pass it belongs to. Sub-sector -1 marks a thermal
                ' adjustment that covers all sectors, unlike the 0–2 sector index used by the
                ' per-sector review.
                frmRitmosPanel.TipoAjuste = CTE_AJUSTE_RITMO.NOCTURNO
                frmRitmosPanel.mvarSubSectorPanel = -1
                ' Cleared before ShowDialog, so the only thing that counts as acceptance is the
                ' dialog setting it to True. Closing the dialog any other way leaves it False.
                mvarRespuestaPanelRitmosAux = False
                frmRitmosPanel.ShowDialog()

                If (mvarRespuestaPanelRitmosAux) Then

                    'Llamar a realizar el cálculo de candelas para los nuevos Sectores y en el modo correcto: (Nocturno o Diurno) (frmRitmosPanel)
                    Posicionar_pnlPopUp_ParaSectores()
                    pnlPopUp.BringToFront()
                    pnlPopUp.Visible = True

                    ' The popup panel stays visible while the thermal adjustment runs and is
                    ' hidden on both outcomes. A failure keeps the thermal flag set for the
                    ' caller.
                    If (Not Calculo_Ritmos_Mf20_Sectores_Ajuste_LimiteTermico(CTE_AJUSTE_RITMO.NOCTURNO, ILD_MIN)) Then
                        pnlPopUp.Visible = False
                        frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                        Return False
                    End If
                    pnlPopUp.Visible = False
                    frmRitmosPanel.mvarErrorPorLimiteTermico2 = False

                Else
                    'SI CANCELA O CIERRA EL UserControl POPUP, ADIOS:
                    frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                    Return False
                End If

            End If

            ' Hidden here as well, so the panel is not left showing when the night check was
            ' skipped or passed.
            pnlPopUp.Visible = False
            'DIURNOS:
            If (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1) Then
                ' This compares the day sum computed before any night adjustment. It uses the same
                ' limit and the same accept, adjust or abort sequence as the night block.
                If (pMedia_Total_Sectores_Diurno_minima > ILD_MIN) Then
                    If (EsLaVerificacionAntesDeGrabar) Then
                        mvarErrorPorLimiteTermico = True
                        frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                        Return False
                    End If
                    AddLogRitmos(vbCrLf & vbCrLf & "    *******    CALCULOS MF20 + AJUSTE LIMITE TERMICO DIURNO    *********" & vbCrLf & vbCrLf, Color.Brown, True)

                    'Preparamos formulario para el ajuste de candelas en un popup: (Configurar Ric o Canal IR)
                    frmRitmosPanel.mvarErrorPorBalanceEnergetico2 = False
                    frmRitmosPanel.mvarErrorPorCandelasMaximas2 = False
                    frmRitmosPanel.mvarErrorPorCandelasMinimas2 = False
                    frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                    frmRitmosPanel.TipoAjuste = CTE_AJUSTE_RITMO.DIURNO
                    frmRitmosPanel.mvarSubSectorPanel = -1
                    mvarRespuestaPanelRitmosAux = False
                    frmRitmosPanel.ShowDialog()

                    If (mvarRespuestaPanelRitmosAux) Then

                        'Llamar a realizar el cálculo de candelas para los nuevos Sectores y en el modo correcto: (Nocturno o Diurno) (frmRitmosPanel)
                        Posicionar_pnlPopUp_ParaSectores()
                        pnlPopUp.BringToFront()
                        pnlPopUp.Visible = True


                        'Continuar con la Verificación del Limite térmico:
                        If (Not Calculo_Ritmos_Mf20_Sectores_Ajuste_LimiteTermico(CTE_AJUSTE_RITMO.DIURNO, ILD_MIN)) Then
                            pnlPopUp.Visible = False
                            frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                            Return False
                        End If
                        pnlPopUp.Visible = False
                        frmRitmosPanel.mvarErrorPorLimiteTermico2 = False
                    Else
                        'SI CANCELA O CIERRA EL UserControl POPUP, ADIOS:
                        frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                        Return False
                    End If
                End If
            End If

            'VERIFICACIÓN BALANCE ENERGÉTICO:
            mvarRitmoVerficado = True
            ' From this point both thermal checks have passed, so the candela and thermal flags
            ' are cleared before the balance step.
            pnlPopUp.Visible = False
            frmRitmosPanel.mvarErrorPorCandelasMaximas2 = False
            frmRitmosPanel.mvarErrorPorCandelasMinimas2 = False
            frmRitmosPanel.mvarErrorPorLimiteTermico2 = False

            'Localizar Ritmo:
            FREQ = 0
            DUTY = 0
            ' The rhythm is looked up again to refresh Ii for the balance check. If the number
            ' chosen in nudRitmoSeleccionado is not in the table, nothing else can be computed.
            If (GetRitmo(CInt(Me.nudRitmoSeleccionado.Value), PWMi, Ii, True) = False) Then
                'Ritmo no encontrado en la tabla:
                If (mvarMostrarMsgBox) Then
                    MsgBoxOni(mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If

                AddLogRitmos(vbCrLf & "Ritmo no encontrado en la tabla o no válido. No es posible continuar" & vbCrLf, True)
                Return False
            End If

            ' The combo index is passed to the balance check as the mode. The same index 1 enables
            ' the day passes above.
            Dim Modo As Integer = fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex
            ' The balance runs only for a solar beacon, and only when the user enabled it, the
            ' beacon is in read mode with tabSolar tagged True, or the verify-solar button was
            ' pressed. Otherwise the rhythm is accepted without it.
            If ((mvarBalanceSolarHabilitado_PorUsuario Or (mvarModoLecturaBaliza = True And tabSolar.Tag = True) Or mvarBotonPulsado_VerificarSolar) AndAlso EsBalizaTipoSolar()) Then

                Call MostrarControles_dePotenciaSolarMf20(False)

                'Verificación del Balance Energético:
                frmRitmosPanel.mvarErrorPorBalanceEnergetico2 = False
                ' The balance result decides the method's return value directly, and the panel
                ' flag mirrors it.
                If (Me.Verificacion_BalanceEnergetico_Mf20(Modo, Ii, 0, EsLaVerificacionAntesDeGrabar)) Then
                    frmRitmosPanel.mvarErrorPorBalanceEnergetico2 = False
                    Return True
                Else
                    frmRitmosPanel.mvarErrorPorBalanceEnergetico2 = True
                    Return False
                End If

            Else
                MostrarControles_dePotenciaSolarMf20(True)
                Return True
            End If


        Catch ex As Exception
            ' Any unexpected error makes the whole check fail. The message box appears only when
            ' messages are enabled.
            If (mvarMostrarMsgBox) Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            mvarErrorPorCandelasMinimas = False
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Places pnlPopUp at the stored screen point (xRelativo, yRelativo), clamped so that it stays
    ''' inside tabRitmosPrincipal's client area. The "next step" button starts disabled. Any
    ''' exception leaves the panel wherever it was last placed.
    ''' </summary>
    Private Sub Posicionar_pnlPopUp_ParaSectores()
        Try

            ' The stored coordinates are in screen space, so they are converted into the tab
            ' control's client space before use.
            Dim screenPos As New Point(xRelativo, yRelativo)
            Dim containerPos As Point = Me.tabRitmosPrincipal.PointToClient(screenPos)
            Me.pnlPopUp.Location = New Point(containerPos.X, containerPos.Y)

            'Posicionando el panel en una posición válida. Contoles entre 0 y width/height del contenedor - width/height del control:

            Dim leftMostValid As Integer = Math.Max(0, containerPos.X)
            Dim topMostValid As Integer = Math.Max(0, containerPos.Y)

            ' Clamps the right and bottom edges. For example, with a client width of 800, a panel
            ' width of 300 and X = 650, X becomes min(650, 500) = 500.
            leftMostValid = Math.Min(leftMostValid, Me.tabRitmosPrincipal.ClientSize.Width - Me.pnlPopUp.Width)
            topMostValid = Math.Min(topMostValid, Me.tabRitmosPrincipal.ClientSize.Height - Me.pnlPopUp.Height)

            Me.pnlPopUp.Location = New Point(leftMostValid, topMostValid)

            pnlPopUp.BringToFront()
            btnPopUp_PasoSiguiente.Enabled = False

        Catch ex As Exception
            'Cancelar la acción.
        End Try
    End Sub

    ''' <summary>
    ''' For each enabled sector, this turns its candelas into the required intensity Ioi, checks Ioi
    ''' against the table limits, and stores PWM, LED power and average power in stSectores for the
    ''' given pass. An out-of-range sector returns False in pre-save verification. Otherwise a
    ''' dialog and Calculo_Ritmos_Mf20_Sectores_Ajuste_Candelas pick new candelas, and
    ''' SeHaRealizadoAjusteCandelas is set so the caller repeats the review.
    ''' </summary>
    Private Function Calculo_Ritmos_Mf20_Sectores_Revision_Candelas(ByVal TipoAjusteIn As CTE_AJUSTE_RITMO,
                                                                    ByVal EsLaVerificacionAntesDeGrabar As Boolean,
                                                                    ByRef SeHaRealizadoAjusteCandelas As Boolean) As Boolean
        Try

            Dim i As Integer
            Dim Presultado As Double = 0

            'Procesar Frecuencia PWM:
            Dim FO As Single = CSng(fConfiguracion.nudConfProFpwm.Value)

            'Procesar Candelas Sectores:
            Dim ILD As Integer = 0.0
            Dim TOr As Double = 0.0
            Dim TdestMin As Double = 0.0
            Dim Ioi As Double = 0.0
            Dim PWMi As Double = 0.0
            Dim Ii As Double = 0.0
            Dim PLEDi As Double = 0.0

            Dim FREQ As Double
            Dim DUTY As Double
            ' GetRitmo fills TdestMin and Ii here. TdestMin is the divisor in the intensity
            ' formula below, and Ii scales each sector's average power.
            If (GetRitmo(CInt(Me.nudRitmoSeleccionado.Value), TdestMin, Ii, True) = False) Then
                'Ritmo no encontrado en la tabla:
                If (mvarMostrarMsgBox) Then
                    MsgBoxOni(mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If

                AddLogRitmos(vbCrLf & "Ritmo no encontrado en la tabla o no válido. No es posible continuar" & vbCrLf, True)
                Return False
            End If

            ' Shows the Ii value from the rhythm table in the power text box.
            Me.txtPowerMF20_3.Text = Ii

            ' Indices 0, 1 and 2 are the sectors enabled by mvarSectorBlanco, mvarSectorVerde and
            ' mvarSectorRojo. They are also the sector index passed to every table lookup.
            For i = 0 To 2
                If (mvarCancelarCalculos) Then
                    Return False
                End If

                ' A sector whose flag is 0 or less is skipped entirely, so its stSectores values
                ' stay as initialised.
                If ((mvarSectorBlanco > 0 And i = 0) Or (mvarSectorVerde > 0 And i = 1) Or (mvarSectorRojo > 0 And i = 2)) Then

                    'SECTORES NOCTURNOS:
                    AddLogRitmos(vbCrLf & vbCrLf & _
                                 "    *******    CALCULOS MF20 : " & _
                                 IIf(i = 0, "BLANCO", (IIf(i = 1, "VERDE", "ROJO"))) & " + " & _
                                 IIf(TipoAjusteIn = CTE_AJUSTE_RITMO.NOCTURNO, "NOCTURNO", "DIURNO") & _
                                 "*********" & vbCrLf & vbCrLf, Color.Brown, True)

                    'Buscamos las candelas del sector y las guardamos en Ioi:
                    ILD = GetCandelasxSector(i, TipoAjusteIn, False)

                    'Solo incluimos el sector diurno, si esta habilitado para poner Ij candelas >
                    If (mvarDiaOnPermitido = True AndAlso TipoAjusteIn = CTE_AJUSTE_RITMO.NOCTURNO And fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And ILD = 0) Then
                    Else

                        ' Worked example: with ILD = 10 and TdestMin = 0.2, Ioi = 10 × 0.3 / 0.2 =
                        ' 15. It is then rounded to two decimals, giving 15.00.
                        Ioi = ILD * (0.1 + TdestMin) / TdestMin
                        Ioi = (Math.Round(Ioi * 100.0#)) / 100.0#

                        AddLogRitmos("TdestMin: " & TdestMin & " ==> ", Color.Violet, True)
                        AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & Ioi & vbCrLf & vbCrLf, True)

                        'Comprobar si con las candelas actuales es suficiente:
                        Dim IoMax As Integer = CInt(GetTabla_MF20(Interfaz_Tabla_MF20._MAX_VALOR_INTENSIDAD, i))
                        ' The minimum is floored to a whole number before comparing, and both
                        ' range bounds are inclusive.
                        Dim IoMin As Integer = Math.Floor(CDbl(GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, i)))
                        If (Ioi <= IoMax And IoMin <= Ioi) Then

                            AddLogRitmos("IoMaxima = " & IoMax & " >= " & Ioi & " = IoNecesaria => OK!!" & vbCrLf & vbCrLf, True)
                            AddLogRitmos("IoMinima = " & IoMin & " <= " & Ioi & " = IoNecesaria => OK!!" & vbCrLf & vbCrLf, True)

                            'Nos sobran candelas en el sector:

                            'Calculamos PWM%:
                            DUTY = Math.Round(Math.Round(Ioi * 100.0# / (IoMax * FO), 6))
                            ' DUTY is Ioi as a percentage of IoMax × FO. For example, Ioi = 22.5,
                            ' IoMax = 90 and FO = 1 give 25. Math.Round rounds exact halves to
                            ' even, so the check below forces halves upward.
                            Dim DUTY_FULL As Double = Ioi * 100.0# / (IoMax * FO)
                            ' A fraction of exactly .5 is rounded up to the next whole value.
                            ' Example: 2.5 becomes 3.
                            If (Math.Abs(DUTY_FULL - Math.Floor(DUTY_FULL) - 0.5) < 0.000000001) Then
                                DUTY = Math.Floor(DUTY_FULL) + 1.0#
                            End If
                            ' A duty that rounds to 0 is raised to 1 %, so an enabled sector never
                            ' gets a zero PWM.
                            If (DUTY = 0) Then
                                DUTY = 1.0#
                            End If

                            AddLogRitmos(mvarCadenaTraduccion(314) & vbCrLf & vbCrLf & "IoMaxima = " & IoMax & " >= " & Ioi & " = IoNecesaria" & vbCrLf & vbCrLf, True)
                            AddLogRitmos("%PWM = " & DUTY & vbCrLf & vbCrLf, True)

                            Dim Pled_ As String = GetTabla_MF20(Interfaz_Tabla_MF20._POTENCIA_MAXIMA, i)

                            ' The LED power is the table maximum scaled by the duty. For example,
                            ' a maximum of 10 at 25 % gives 2.5.
                            Dim Pled As Double = CDbl(Pled_) * DUTY / 100.0#

                            AddLogRitmos("Pled = PWM(%) x Pmax = " & DUTY & "(%) x " & Pled_ & " = " & Pled & vbCrLf & vbCrLf, True)

                            'Fijamos los valores de los sectores modificados en las candelas y el seguir del ciclo:
                            If (TipoAjusteIn = CTE_AJUSTE_RITMO.NOCTURNO) Then
                                If (i = 0) Then
                                    stSectores.PWM_Blanco_Nocturno = CInt(DUTY)
                                    stSectores.pLed_Blanco_Nocturno = Pled

                                    ' ESTO NO ES INCORRECTO:
                                    Dim pSector As Integer = CInt(CDbl(CDec(Pled) * CDec(Ii)) * 0.01 * 100.0# + 0.0000001)
                                    ' pSector is Pled × Ii (× 0.01 × 100) rounded to an integer,
                                    ' then divided by 100. For example, Pled = 2.5 and Ii = 30
                                    ' give 75, stored as 0.75. The 0.0000001 makes exact halves,
                                    ' and values just below them from binary error, round up
                                    ' instead of to even.
                                    stSectores.pMedia_Blanco_Nocturno = pSector / 100.0#

                                ElseIf (i = 1) Then
                                    stSectores.PWM_Verde_Nocturno = CInt(DUTY)
                                    stSectores.pLed_Verde_Nocturno = Pled

                                    ' ESTO NO ES INCORRECTO:
                                    Dim pSector As Integer = CInt(CDbl(CDec(Pled) * CDec(Ii)) * 0.01 * 100.0# + 0.0000001)
                                    stSectores.pMedia_Verde_Nocturno = pSector / 100.0#

                                ElseIf (i = 2) Then
                                    stSectores.PWM_Rojo_Nocturno = CInt(DUTY)
                                    stSectores.pLed_Rojo_Nocturno = Pled

                                    ' ESTO NO ES INCORRECTO:
                                    Dim pSector As Integer = CInt(CDbl(CDec(Pled) * CDec(Ii)) * 0.01 * 100.0# + 0.0000001)
                                    stSectores.pMedia_Rojo_Nocturno = pSector / 100.0#
                                End If

                            Else
                                'Diurnos:
                                If (i = 0) Then
                                    stSectores.PWM_Blanco_Diurno = CInt(DUTY)
                                    stSectores.pLed_Blanco_Diurno = Pled

                                    ' ESTO NO ES INCORRECTO:
                                    Dim pSector As Integer = CInt(CDbl(CDec(Pled) * CDec(Ii)) * 0.01 * 100.0# + 0.0000001)
                                    stSectores.pMedia_Blanco_Diurno = pSector / 100.0#

                                ElseIf (i = 1) Then
                                    stSectores.PWM_Verde_Diurno = CInt(DUTY)
                                    stSectores.pLed_Verde_Diurno = Pled

                                    ' ESTO NO ES INCORRECTO:
                                    Dim pSector As Integer = CInt(CDbl(CDec(Pled) * CDec(Ii)) * 0.01 * 100.0# + 0.0000001)
                                    stSectores.pMedia_Verde_Diurno = pSector / 100.0#

                                ElseIf (i = 2) Then
                                    stSectores.PWM_Rojo_Diurno = CInt(DUTY)
                                    stSectores.pLed_Rojo_Diurno = Pled

                                    ' ESTO NO ES INCORRECTO:
                                    Dim pSector As Integer = CInt(CDbl(CDec(Pled) * CDec(Ii)) * 0.01 * 100.0# + 0.0000001)
                                    stSectores.pMedia_Rojo_Diurno = pSector / 100.0#
                                End If

                            End If

                        Else

                            'Añadimos la traza de la verificación del ajuste candelas actuales:
                            AddLogRitmos(vbCrLf & vbCrLf & _
                                         "    *******    CALCULOS MF20 + AJUSTE CANDELAS: " & _
                                         IIf(i = 0, "BLANCO", (IIf(i = 1, "VERDE", "ROJO"))) & " + " & _
                                         IIf(TipoAjusteIn = CTE_AJUSTE_RITMO.NOCTURNO, "NOCTURNO", "DIURNO") & _
                                         "*********" & vbCrLf & vbCrLf, Color.Brown, True)

                            ' The flags are cleared first so that only the bound that was actually
                            ' crossed is flagged for the dialog.
                            frmRitmosPanel.mvarErrorPorBalanceEnergetico2 = False
                            frmRitmosPanel.mvarErrorPorCandelasMaximas2 = False
                            frmRitmosPanel.mvarErrorPorCandelasMinimas2 = False
                            frmRitmosPanel.mvarErrorPorLimiteTermico2 = False

                            'Si la comprobación de Ioi no es correcta, entonces borramos.
                            If (Ioi > IoMax) Then
                                frmRitmosPanel.mvarErrorPorCandelasMaximas2 = True
                            ElseIf (IoMin > Ioi) Then
                                frmRitmosPanel.mvarErrorPorCandelasMinimas2 = True
                            End If

                            ' In pre-save verification, the flag set above is the only result.
                            ' Nothing is adjusted and no dialog is shown.
                            If (EsLaVerificacionAntesDeGrabar) Then
                                Return False
                            End If

                            frmRitmosPanel.TipoAjuste = TipoAjusteIn
                            ' The sector index tells the dialog which sector's candelas are out of
                            ' range.
                            frmRitmosPanel.mvarSubSectorPanel = i
                            mvarRespuestaPanelRitmosAux = False
                            frmRitmosPanel.ShowDialog()

                            If (mvarRespuestaPanelRitmosAux) Then
                                'Buscamos candelas para el sector, en el sector fotómetro actual i (sector RITMOS):
                                Posicionar_pnlPopUp_ParaSectores()
                                pnlPopUp.Visible = True

                                ' Gets a candela value whose required intensity fits the limits,
                                ' or -1. The arguments are the limits and Ioi just computed for
                                ' this sector.
                                Dim ILD_Sectores As Integer = Calculo_Ritmos_Mf20_Sectores_Ajuste_Candelas(IoMax, IoMin, Ioi, TdestMin)

                                pnlPopUp.Visible = False
                                ' Any result of 0 or more is written back as the sector's candelas
                                ' for this pass. Only -1 means no value was found.
                                If (ILD_Sectores > -1) Then
                                    SetCandelasxSector(i, TipoAjusteIn, ILD_Sectores, False)
                                Else
                                    'Cancelamos se deja el mismo Ritmo, porque no hay candelas suficientes:
                                    frmRitmosPanel.mvarErrorPorCandelasMinimas2 = True
                                    Return False
                                End If
                                ' Setting this flag makes the caller's Do loop repeat the review
                                ' with the new candelas. Processing still continues with the next
                                ' sector in this pass.
                                SeHaRealizadoAjusteCandelas = True
                            Else
                                'SI CANCELA O CIERRA EL UserControl POPUP, ADIOS:
                                mvarErrorPorBalanceEnergetico = frmRitmosPanel.mvarErrorPorBalanceEnergetico2
                                ' On cancel, the panel's flags are copied into the form's own
                                ' flags so the cause of the failure is kept after the dialog
                                ' closes.
                                mvarErrorPorCandelasMaximas = frmRitmosPanel.mvarErrorPorCandelasMaximas2
                                mvarErrorPorCandelasMinimas = frmRitmosPanel.mvarErrorPorCandelasMinimas2
                                mvarErrorPorLimiteTermico = frmRitmosPanel.mvarErrorPorLimiteTermico2
                                Return False
                            End If

                        End If

                    End If

                End If

            Next
            Return True

        Catch ex As Exception
            ' The popup panel is hidden on error because an exception can happen while it is
            ' visible during an adjustment.
            pnlPopUp.Visible = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Scales by 100, adds 0.5, converts with CInt and divides by 100. For example, 1.234 becomes
    ''' 123.9, then 124, then 1.24. CInt overflow or any other error returns the input unchanged.
    ''' </summary>
    Private Function cortar2dec(ByVal valueIn As Double) As Double
        Try
            Return (CInt(valueIn * 100.0# + 0.5) / 100.0#)
        Catch ex As Exception
            Return valueIn
        End Try
    End Function

    ''' <summary>
    ''' Returns a new candela value (effective intensity) whose required intensity Io = ILD × (0.1 +
    ''' TdestMin) / TdestMin falls back inside [IoMinima, IoMaxima]. It returns -1 when IoNecesaria
    ''' is already inside the range or when an error occurs.
    ''' </summary>
    Private Function Calculo_Ritmos_Mf20_Sectores_Ajuste_Candelas(ByVal IoMaxima As Integer,
                                                                  ByVal IoMinima As Integer,
                                                                  ByVal IoNecesaria As Double,
                                                                  ByVal TdestMin As Double) As Integer
        Try

            ' Both bounds are tested strictly, so an IoNecesaria equal to a bound counts as in
            ' range and the method falls through to -1.
            If (IoMaxima < IoNecesaria Or IoNecesaria < IoMinima) Then
                If (IoMaxima < IoNecesaria) Then
                    'ERROR:
                    AddLogRitmos("IoMaxima = " & IoMaxima & " >= " & IoNecesaria & " = IoNecesaria => ERROR!" & vbCrLf & vbCrLf, True)

                    ' Inverts the intensity formula and floors the result, giving the largest
                    ' whole candela value that fits. Example: IoMaxima = 100 and TdestMin = 0.2
                    ' give 66.67, then 66, and IoNecesaria = 66 × 1.5 = 99.00 ≤ 100, so 66 is
                    ' returned.
                    Dim ILD As Double = Math.Floor(IoMaxima * TdestMin / (TdestMin + 0.1))
                    IoNecesaria = ILD * (0.1 + TdestMin) / TdestMin
                    IoNecesaria = (Math.Floor(IoNecesaria * 100.0#)) / 100.0#

                    ' If rounding still leaves the required intensity above the maximum, one more
                    ' candela is taken off and IoNecesaria is recomputed for the log.
                    If (IoMaxima < IoNecesaria) Then
                        IoNecesaria = IoMaxima
                        ILD = ILD - 1.0#
                        IoNecesaria = ILD * (0.1 + TdestMin) / TdestMin
                        IoNecesaria = (Math.Floor(IoNecesaria * 100.0#)) / 100.0#
                    End If

                    AddLogRitmos(vbCrLf & " *** Ajuste de la IeMaxima e IoNecesaria  *** " & vbCrLf & vbCrLf, Color.Brown, True)

                    AddLogRitmos("IeMaxima = IoMaxima * TdestMin / (TdestMin + 0.1) = " & ILD & "Cd" & " ==> " & _
                                   "Alcance = " & Me.nudRitmoAlcanceMillas.Value & " (" & Me.lblAuxMN.Text & " MN) Según tabla de Conversión de Alcance." & vbCrLf & vbCrLf, True)
                    AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & IoNecesaria & vbCrLf & vbCrLf, True)

                    Return CInt(ILD)

                ElseIf (IoNecesaria < IoMinima) Then

                    AddLogRitmos("IoMinima = " & IoMinima & " <= " & IoNecesaria & " = IoNecesaria => ERROR!" & vbCrLf & vbCrLf, True)

                    ' Inverts the formula and takes the ceiling, giving the smallest whole candela
                    ' value that reaches the minimum. Example: IoMinima = 10 and TdestMin = 0.2
                    ' give 6.67, then 7, and 7 × 1.5 = 10.5, rounded up to 11.
                    Dim ILD As Double = Math.Ceiling(IoMinima * TdestMin / (TdestMin + 0.1))
                    IoNecesaria = ILD * (0.1 + TdestMin) / TdestMin
                    IoNecesaria = Math.Ceiling(IoNecesaria)

                    ' If the recomputed value is still under the minimum, one more candela is
                    ' added and IoNecesaria is recomputed.
                    If (IoMinima > IoNecesaria) Then
                        IoNecesaria = IoMinima
                        ILD = ILD + 1.0#
                        IoNecesaria = ILD * (0.1 + TdestMin) / TdestMin
                        IoNecesaria = (Math.Floor(IoNecesaria * 100.0#)) / 100.0#
                    End If

                    AddLogRitmos(vbCrLf & " *** Ajuste de la IeMinima e IoNecesaria  *** " & vbCrLf & vbCrLf, Color.Brown, True)

                    AddLogRitmos("IeMinima = IoMinima * TdestMin / (TdestMin + 0.1) = " & ILD & "Cd" & " ==> " & _
                                   "Alcance = " & Me.nudRitmoAlcanceMillas.Value & " (" & Me.lblAuxMN.Text & " MN) Según tabla de Conversión de Alcance." & vbCrLf & vbCrLf, True)
                    AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & IoNecesaria & vbCrLf & vbCrLf, True)

                    Return CInt(ILD)

                End If
            End If

            ' Reached only when IoNecesaria is already within the limits. The caller treats -1 as
            ' no adjustment found.
            Return -1

        Catch ex As Exception
            Return (-1)
        End Try
    End Function

#End Region

End Class
