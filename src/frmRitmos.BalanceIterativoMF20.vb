' Checks and searches beacon intensity settings against rhythm, thermal and energy limits, and
' fills the solar-power simulator labels on the rhythms form. The iterative search calls the
' single verification routine on candidate candela values, stepping downward on a coarse grid and
' then finer ones, and each call rewrites PWMout and appends to the rhythms log. Verification
' divides the table maximum, minimum and power by the simultaneous-lamp divisor in certain
' photocell modes, tests the required peak intensity, then checks mean power against the thermal
' limit and optionally the energy balance. The day/night buttons and the power-type selector
' change UI state. The two simulator routines turn average power, battery voltage, capacity and
' panel figures into average current, days of autonomy and the ALR ratio; the sector variant takes
' its averages from stSectores.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.GridHelperClasses
Imports Syncfusion.GridExcelConverter
Imports Syncfusion.Drawing
Imports Syncfusion.Windows.Forms.Spell
Imports System.Drawing.Drawing2D
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports Syncfusion.Windows.Forms.Input
Imports Syncfusion.Windows.Forms.ColorPicker


Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    ' ***************************************************************
    ' SOLO PARA DAR UN POCO DE MARGEN ENTRE PWM Y VALOR MAXIMO PERMITIDO DE CANDELAS SEGUN RITMO SELECCIONADO
    Private Function Calculo_Solo_Verificar_Ritmos_SinAjuste_Mf20(ByVal TipoAjuste As Integer, ByVal AlcanceCandelasIn As Integer, ByVal TdestMin As Single, ByVal Duty As Double, ByRef PWMout As Integer, Optional ByVal ConRevisionEnergetica As Boolean = True) As Boolean

        ' Checks one candidate effective intensity without searching. It returns True only when
        ' the required peak intensity fits the table range, the mean power after PWM and duty
        ' stays within the thermal limit, and, when ConRevisionEnergetica is set, the energy
        ' balance also passes. PWMout is written as soon as the range test passes, so it can hold
        ' a new value even when a later check returns False. Any exception yields False.
        Try
            AddLogRitmos("***********************************************************************", True)
            AddLogRitmos(vbCrLf & "    *******    AJUSTE DE CANDELAS ITERATIVO   *********" & vbCrLf, Color.Brown, True)
            AddLogRitmos("***********************************************************************", True)

            Dim FactorCorreccion As Double = 0

            ' Simultaneous-lamp divisor from the MF20 table; it is applied to the limits only in
            ' the mode cases tested below.
            Dim FactorDivision_PwmAjustada As Integer = GetTabla_MF20(Interfaz_Tabla_MF20._DIVISOR_LAMPARAS_SIMULTANEAS, -1)

            Dim IefectivaInicial As Integer = AlcanceCandelasIn

            AddLogRitmos(vbCrLf & vbCrLf & "I efectiva de pruebas (Cd): " & AlcanceCandelasIn & vbCrLf & vbCrLf, True)

            ' CALCULAR QUE IoNECESARIA TEORICAMENTE DEBERIA DE SER SEGUN RITMO
            Dim IoNecesaria As Single = IefectivaInicial * (0.1 + TdestMin) / TdestMin
            ' *************************************************************************************************************
            ' PARCHE PARA REDONDEOS DEL PROGRAMA 
            ' Ej. IoNecesaria = 25 * (0.1 + 2) / 2 obtendría: 26.25 Cd y realmente ese valor no está en la tabla
            ' Según el redondeo la intensidad en candelas tal vez obtiene valor 27 y con Iefectiva = 25 me valdría
            ' Creo un parche redondeando a 2 decimales
            ' *************************************************************************************************************
            IoNecesaria = Math.Round(IoNecesaria * 100) / 100
            ' The rounded IoNecesaria is the value used by every later comparison and by the PWM
            ' formula.
            AddLogRitmos("TdestMin: " & TdestMin & " ==> ", Color.Violet, True)
            AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & IoNecesaria & vbCrLf & vbCrLf, True)

            ' Upper and lower intensity bounds come from the table. IoMinima is floored, so a
            ' table minimum of 20.7 becomes 20 and an IoNecesaria of 20.5 still passes.
            Dim IoMaxima As Integer = GetTabla_MF20(Interfaz_Tabla_MF20._MAX_VALOR_INTENSIDAD, -1)
            ' La minimo solo lo uso para saber como apagar o no lo baliza en funcion de Iefectiva
            Dim IoMinima As Integer = Math.Floor(CDbl(GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, -1)))
            AddLogRitmos("IoMaxima: " & IoMaxima & "  Según tabla de Intensidades de Balizas." & vbCrLf & vbCrLf, True)

            AddLogRitmos("IoMinima: " & IoMinima & "  Según tabla de Intensidades de Balizas." & vbCrLf & vbCrLf, True)


            ' Kept as a String and converted implicitly in the arithmetic below; it is divided
            ' together with the intensities when the limits are reduced.
            Dim Pmax As String = GetTabla_MF20(Interfaz_Tabla_MF20._POTENCIA_MAXIMA, -1)

            ' 07/04/2020 - CORRECCION RITMO DE NOCHE EN MODO FOTOCELULA
            ' 20/04/2020 - CORRECCION IoMinima - PARA VALORES PEQUEÑOS NO TIENE QUE PASAR POR AHI 
            '        Y NO DEBE DE REDUCIRSE IoMaxima ( Ej Ritmo INT 2" - fot )
            If (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Mvar_ModoFuncionamiento.Intensidad_Efectiva And TipoAjuste = Mvar_ModoConfiguracion.Ritmos) Or (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = Mvar_ModoFuncionamiento.Intensidad_Circuito_Cerrado And IoNecesaria < IoMinima) Then

                ' Limits are reduced in effective-intensity mode only for rhythm adjustment, and
                ' in closed-circuit mode only when IoNecesaria is already below the table minimum.
                ' Example: IoMaxima 1000 with a divisor of 2 becomes 500 and the power is halved
                ' too, so the same candidate can pass in one mode and fail in another.
                IoMaxima = Math.Round(IoMaxima / FactorDivision_PwmAjustada)
                ' 20/02/2019 - NO SE DEBE DE VER SI SE PUEDE APAGAR LA BALIZA POR DEBAJO DEL DIVISOR DE LAMPARAS, SINO COMO MINIMO SERÁ
                ' EL Iefectiva / DIVISOR LAMPARAS SIMULTANEAS
                IoMinima = Math.Round(IoMinima / FactorDivision_PwmAjustada)

                Pmax = CDbl(Pmax) / FactorDivision_PwmAjustada
            End If

            ' Both bounds are inclusive; a failure is logged in the Else branch, which then falls
            ' through to Return False.
            If IoNecesaria <= IoMaxima And IoMinima <= IoNecesaria Then

                AddLogRitmos("IoMaxima = " & IoMaxima & " >= " & IoNecesaria & " = IoNecesaria => OK!!" & vbCrLf & vbCrLf, True)
                AddLogRitmos("IoMinima = " & IoMinima & " <= " & IoNecesaria & " = IoNecesaria => OK!!" & vbCrLf & vbCrLf, True)
                ' AJUSTO EN ESTE CASO AL MAXIMO PERMITIDO
                Dim Fpwm As Single = fConfiguracion.nudConfProFpwm.Value 'Frecuencia en Hz


                ' Percentage of PWM needed to reach IoNecesaria from IoMaxima at the configured
                ' frequency, rounded to a whole percent; the inner rounding to 6 decimals removes
                ' floating noise before the outer rounding.
                FactorCorreccion = Math.Round(Math.Round(IoNecesaria * 100 / (IoMaxima * Fpwm), 6))

                ' 30/11/2018 - RECALCULO EL PORCENTAJE DE PWM QUE DEBO DE APLICAR EN SIMULACION Y EN CONFIGURACION AL VALOR MAS CERCANO AL MAS 
                ' 30/11/2018 - SEGURO
                ' 13/03/2019 - SOLUCION PUNTUAL PARA MOSTRAR VALORES, NO ENTRAN EN EL RITMO CON LOS CALCULOS DEL USUARIO Y LO HAN TENIDO QUE CONFIGURAR
                ' 13/03/2019 - MANUALMENTE, HE DESCUBIERTO QUE PASABA POR EL LOG EL RESUTAÑDO PARA PWM = 21%, SIN EMBARGO SE CALCULABA 20 Y DABA ERROR EN
                ' 13/03/2019 - RITMOS, HE CAMBIADO SIN ROUND PARA QUE COJA EL NUMERO COMO FUNCION A LA UNIDAD SUPERIOR SI E > 0.5
                Dim ValorPwm As Double = IoNecesaria * 100 / (IoMaxima * Fpwm)
                ' Math.Round rounds an exact half to the even neighbour, so this catches a .5
                ' fraction and rounds it up instead. Example: IoNecesaria 41, IoMaxima 200 and
                ' Fpwm 1 give 20.5, which Math.Round turns into 20; here it becomes 21.
                If Math.Abs(ValorPwm - Math.Floor(ValorPwm) - 0.5) < 0.000000001 Then
                    FactorCorreccion = Math.Floor(ValorPwm) + 1
                End If

                ' 25/10/2019 - solamente reviso si pueden cogerse al menos los ritmos mas lentos, solo verificar los ritimos, no reajustar digitos pwm
                If FactorCorreccion = 0 Then FactorCorreccion = 1
                ' A result under 0.5% rounds to 0 and is raised to 1% by the previous line, so
                ' PWMout is at least 1 whenever the range test passes.
                PWMout = FactorCorreccion
                AddLogRitmos("%PWM = " & FactorCorreccion & vbCrLf & vbCrLf, True)

                ' REVISION DE POTENCIA MEDIA DE LA BALIZA
                Dim PledActual As Double = Pmax * FactorCorreccion / 100
                AddLogRitmos("Pled = PWM(%) x Pmax = " & FactorCorreccion & "(%) x " & Pmax & " = " & PledActual & vbCrLf & vbCrLf, True)

                ' EL VALOR MAXIMO ES MENOR A 36 W ES DECIR, VALOR TERMICO MAS RESTRICTIVO EN EL CON SOLO 9 CELDAS
                Dim LimiteTermico As Integer = GetTabla_MF20(Interfaz_Tabla_MF20._MAX_DC, -1)

                ' VEMOS QUE FACTOR DUTY SE APLICA EXACTAMENTE EN LA BALIZA


                ' %%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
                ' AORA SOBRE EL PLED EXTRAIDO POR PWM APLICO EL FACTOR DUTY
                Dim Pmedia As Double
                ' Duty is a percentage, like the PWM factor. Example: Pmax 40 at 21% gives a Pled
                ' of 8.4, and with a Duty of 50 Pmedia is 4.2, which is then compared with the
                ' table thermal limit.
                Pmedia = PledActual * Duty * 0.01
                Pmedia = cortar2dec(Pmedia)
                ' OJO - Pmedia TIENE QUE SER SIEMPRE (PRIMER RESULTADO DE LOS PLEDES) - ELNEVO
                AddLogRitmos("Pmedia = Pled x Duty(%) = " & PledActual & " x " & Duty & "(%) = " & Pmedia & vbCrLf & vbCrLf, True)

                AddLogRitmos("Limite térmico = " & LimiteTermico & vbCrLf & vbCrLf, True)

                ' A Pmedia equal to the limit still passes.
                If Pmedia <= LimiteTermico Then

                    If ConRevisionEnergetica Then

                        ' The energy-balance check receives the same Duty and the whole-percent
                        ' PWM, and its result becomes the return value; without
                        ' ConRevisionEnergetica the range and thermal checks alone give True.
                        If Verificacion_BalanceEnergetico_Mf20(TipoAjuste, Duty, FactorCorreccion, True) Then
                            Return True
                        Else
                            AddLogRitmos("ERROR EN BALANCE ENERGETICO!" & vbCrLf & vbCrLf, True)
                            Return False
                        End If

                    Else
                        Return True
                    End If


                Else
                    AddLogRitmos("Pmedia = " & Pmedia & " >= " & LimiteTermico & " = LimTermico => ERROR!" & vbCrLf & vbCrLf, True)
                    Return False
                End If

            Else

                ' Only one of these messages is written, naming the bound that IoNecesaria
                ' crossed.
                If IoMaxima < IoNecesaria Then
                    AddLogRitmos("IoMaxima = " & IoMaxima & " >= " & IoNecesaria & " = IoNecesaria => ERROR!" & vbCrLf & vbCrLf, True)

                ElseIf IoMinima > IoNecesaria Then
                    AddLogRitmos("IoMinima = " & IoMinima & " <= " & IoNecesaria & " = IoNecesaria => ERROR!" & vbCrLf & vbCrLf, True)
                End If
            End If

            Return False

        Catch ex As Exception

            ' Exceptions are reported only as a failed check, so callers see the same False as for
            ' a candidate that does not fit.
            Return False
        End Try

    End Function


    Private Function CalculoIterativo_BalanceEnergetico_Mf20(ByVal TipoAjuste As Integer, ByVal AlcanceCandelasIn As Integer, ByVal IoMinima As Double, ByVal TdestMin As Single, ByVal Duty As Double, ByRef PWMout As Integer, ByRef IeMaximaOut As Integer) As Boolean

        ' Searches downward from AlcanceCandelasIn for the highest effective intensity that passes
        ' the verification routine with the energy check. It scans a coarse step first, then
        ' refines by factors of ten over at most five passes. IeMaximaOut and PWMout receive the
        ' final candidate and its PWM, and the return value is the result of verifying that
        ' candidate once more. It returns False at once if the user cancels.
        Try
            Dim Match As Boolean = False

            ' IeMaximaOut starts at the requested value so it is defined even if no candidate is
            ' tried.
            IeMaximaOut = AlcanceCandelasIn
            ' The search floor computed below inverts the IoNecesaria formula, giving the
            ' effective intensity whose required peak equals IoMinima; for IoMinima 21 and
            ' TdestMin 2 it is 21 x 2 / 2.1 = 20.
            Dim SaltoCandelas As Integer = 100
            ' DETERMINO EL VALOR MAXIMO Y MINIMO PARA COMENZAR A ITERAR
            Dim CD_maximo As Integer = AlcanceCandelasIn

            ' SI ME BAJO IoNecesaria no puedo empezar a testear desde un valor de candelas menor a IoNeceasaria
            Dim CD_minimo As Integer = Math.Round(IoMinima * TdestMin / (TdestMin + 0.1))

            ' EN FUNCION DE LA DELTA, VOY SALTANDO VALORES
            If CInt(CD_maximo - CD_minimo) / 10000 > 5 Then
                ' The step depends on the span from start to floor: over 50000 it is 10000, over
                ' 5000 it is 1000, over 500 it is 100, otherwise 1. The division is
                ' floating-point, so a span of exactly 5000 falls to the 100 step.
                SaltoCandelas = 10000
            ElseIf CInt(CD_maximo - CD_minimo) / 1000 > 5 Then
                SaltoCandelas = 1000
            ElseIf CInt(CD_maximo - CD_minimo) / 100 > 5 Then
                SaltoCandelas = 100
            Else
                SaltoCandelas = 1
            End If

            ' The wait cursor is shown during the search, which can run many verification calls.
            Me.Cursor = Cursors.WaitCursor

            ' Rounds the span up to one whole step past it, so the loop bound lands below
            ' CD_minimo. Example: start 5000, floor 20 and step 100 give a span of 4980, a value
            ' of 5000 and a loop bound of 0.
            Dim ValorMasCercanoAlMinimo As Integer = (((CD_maximo - CD_minimo) \ SaltoCandelas) + 1) * SaltoCandelas
            Dim CD_minimo_iterativo As Integer = CD_maximo - ValorMasCercanoAlMinimo


            ' These hold the gap left between the lowest coarse candidate and the floor, used to
            ' narrow the next pass when a pass finds nothing.
            Dim Candelas_siguiente_maximo As Integer = 0
            Dim Candelas_siguiente_minimo As Integer = 0

            ' Si BajoIoNecesaria = 1, el valor minimo es mas pequeño que el personalizado
            ' y me quedo sin opciones para encontrar una instensidad menor que la minima de configuracion

            If CD_maximo > CD_minimo AndAlso CD_maximo - CD_minimo < 100 Then
                ' With a span under 100 every value is tried and the scan stops exactly at the
                ' floor.
                SaltoCandelas = 1
                CD_minimo_iterativo = CD_minimo

            ElseIf CD_maximo > CD_minimo AndAlso CD_minimo_iterativo < CD_minimo Then
                ' Lifts the loop bound back above the floor and keeps the uncovered gap. In the
                ' 5000/20 example the coarse pass scans 5000 down to 100, and the gap from 100 to
                ' 20 is kept for a finer pass.
                Candelas_siguiente_maximo = CD_minimo_iterativo + SaltoCandelas
                Candelas_siguiente_minimo = CD_minimo
                CD_minimo_iterativo += SaltoCandelas

            End If

            Dim NuevasCandelas As Integer = 0
            ' Five passes are enough to refine a 10000 step down to 1 (10000, 1000, 100, 10, 1).
            For ContadorLoops_CalcularPwm_Acotando_PorArriba As Integer = 1 To 5

                Match = False

                ' Because scanning starts at the top, the first passing value is the highest on
                ' the current grid.
                For NuevasCandelas = CD_maximo To CD_minimo_iterativo Step -SaltoCandelas

                    ' DoEvents keeps the form responsive and lets the cancel flag be set during
                    ' the scan.
                    Application.DoEvents()
                    Me.Refresh()

                    If mvarCancelarCalculos Then
                        Return False
                    End If

                    ' UNA VEZ CALCULADO PARA UN MAXIMO DE PWM = PWMMaxFirmware APLICO EL CALCULO EN SIMULACION PARA VER CUALES COINCIDEN
                    Actualizar_Datos_Candelas_Y_PWM_Formulario(TipoAjuste, NuevasCandelas, PWMout)
                    ' Set before the check, so after a pass with no match it holds the lowest
                    ' candidate tried.
                    IeMaximaOut = NuevasCandelas

                    ' Each call rewrites PWMout and appends this candidate's results to the
                    ' rhythms log.
                    If Calculo_Solo_Verificar_Ritmos_SinAjuste_Mf20(TipoAjuste, NuevasCandelas, TdestMin, Duty, PWMout, True) Then
                        Match = True
                        Exit For
                    End If

                Next


                ' ACOTO LOS LIMITES PARA UNA SEGUNDA PASADA CON MAYOR PRECISIÓN
                If Match And SaltoCandelas > 1 Then

                    ' Any higher candidate already failed, so the finer pass only covers the
                    ' values between this match and that candidate, never above AlcanceCandelasIn.
                    ' Example: a match at 534 with step 100 rescans from 633 in steps of 10.
                    CD_maximo = Math.Min(NuevasCandelas + (SaltoCandelas - 1), AlcanceCandelasIn)

                    ' Assigning the division to the Integer step takes 1000 to 100, 100 to 10 and
                    ' 10 to 1.
                    SaltoCandelas = SaltoCandelas / 10

                    ValorMasCercanoAlMinimo = (((CD_maximo - CD_minimo) \ SaltoCandelas) + 1) * SaltoCandelas
                    CD_minimo_iterativo = CD_maximo - ValorMasCercanoAlMinimo

                    If CD_maximo > CD_minimo AndAlso CD_minimo_iterativo < CD_minimo Then
                        Candelas_siguiente_maximo = CD_minimo_iterativo + SaltoCandelas
                        Candelas_siguiente_minimo = CD_minimo
                        CD_minimo_iterativo += SaltoCandelas

                    End If


                Else
                    ' TENGO Iefectivo mínimo que me ajusta 
                    If Match And SaltoCandelas = 1 Then
                        ' A match at unit step is exact, so the search ends.
                        Candelas_siguiente_maximo = 0
                        Exit For
                    End If

                    If Not Match Then

                        ' Stops when no finer step remains, or when the gap has shrunk to one
                        ' value already scanned. Continuing the example, the gap from 100 to 20 is
                        ' scanned at step 10 from 100 down to 20, with the stored gap now 20 to
                        ' 20, so a further failure ends the search.
                        If SaltoCandelas = 1 Or (Candelas_siguiente_maximo = Candelas_siguiente_minimo AndAlso CD_minimo_iterativo = Candelas_siguiente_minimo) Then
                            Exit For
                        End If

                        ' Narrows the next pass to the gap between the last candidate and the
                        ' floor, one step finer.
                        CD_maximo = Candelas_siguiente_maximo
                        CD_minimo = Candelas_siguiente_minimo
                        SaltoCandelas = SaltoCandelas / 10

                        ValorMasCercanoAlMinimo = (((CD_maximo - CD_minimo) \ SaltoCandelas) + 1) * SaltoCandelas
                        CD_minimo_iterativo = CD_maximo - ValorMasCercanoAlMinimo

                        If CD_maximo > CD_minimo AndAlso CD_minimo_iterativo < CD_minimo Then
                            Candelas_siguiente_maximo = CD_minimo_iterativo + SaltoCandelas
                            Candelas_siguiente_minimo = CD_minimo
                            CD_minimo_iterativo += SaltoCandelas

                        End If

                    End If
                End If

                ' si llego a este punto es que no se ha encontrado el valor, hay que calcular para un PWM inferior ya que no ha estado
            Next


            ' Verifies the final candidate again so PWMout and the log match it; after a match
            ' this repeats the passing check, otherwise it reports the lowest candidate tried.
            If Calculo_Solo_Verificar_Ritmos_SinAjuste_Mf20(TipoAjuste, IeMaximaOut, TdestMin, Duty, PWMout, True) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Unlike the verification routine, this method shows the error to the user before
            ' returning False.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try

    End Function

    Private Sub BtnRitmosNoche_Click(sender As Object, e As EventArgs) Handles btnRitmosNoche.Click

        Try
            ' Tag is 1 on the selected day/night button and 0 on the other, so clicking the button
            ' that is already selected does nothing.
            If btnRitmosNoche.Tag = 0 Then

                btnRitmosNoche.Tag = 1
                btnRitmosDia.Tag = 0

                btnRitmosNoche.IconColor = Color.White
                btnRitmosNoche.BackColor = COLOR_AZUL_TELSAREX
                btnRitmosDia.IconColor = COLOR_TELSAREX_NARANJA
                btnRitmosDia.BackColor = Color.White

                InicializarInfoPower()
                ActualizarInfoPower_MF20(False)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnRitmosDia_Click(sender As Object, e As EventArgs) Handles btnRitmosDia.Click

        Try
            ' Mirrors the night handler with the two buttons' roles swapped.
            If btnRitmosDia.Tag = 0 Then

                btnRitmosNoche.Tag = 0
                btnRitmosDia.Tag = 1
                btnRitmosNoche.IconColor = COLOR_AZUL_TELSAREX
                btnRitmosNoche.BackColor = Color.White
                btnRitmosDia.IconColor = COLOR_TELSAREX_NARANJA
                btnRitmosDia.BackColor = COLOR_AZUL_TELSAREX

                InicializarInfoPower()
                ActualizarInfoPower_MF20(False)


            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub CmbMF20_TipoAlimentacion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMF20_TipoAlimentacion.SelectedIndexChanged
        Try
            ' The solar tab appears only when the firmware permits solar calculation and the first
            ' power type is chosen; the tab's Tag mirrors its visibility.
            If mvarCalculoSolar_PermitidoSegunFirmware AndAlso cmbMF20_TipoAlimentacion.SelectedIndex = 0 Then

                fRitmos.tabSolar.TabVisible = True
                tabSolar.Tag = True

                ' Default solar values load only during user edits, not while values are read from
                ' a beacon, so loaded settings are not overwritten; the selected panel model
                ' decides which defaults apply.
                If Not mvarModoLecturaBaliza And mvarModificandoUsuario Then
                    If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) AndAlso fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then
                        DefaultValues_SolarSistem_MCL400P()
                    Else
                        DefaultValues_SolarSistem_Else()
                    End If

                End If

            Else
                fRitmos.tabSolar.TabVisible = False
                tabSolar.Tag = False

            End If

            ' The info picture is shown only for the second power type.
            If cmbMF20_TipoAlimentacion.SelectedIndex = 1 Then
                picBoxInfoPowerType.Visible = True
            Else
                picBoxInfoPowerType.Visible = False
            End If


        Catch ex As Exception

        End Try

    End Sub

    Public Sub Actualizar_Simulador_Solar_MF20_Sectores(Optional ByVal Actualizar As Boolean = False)

        ' Sector variant of the simulator: mean powers come from stSectores, and the maximum power
        ' is the sum of the white, green and red LED powers. It stops with no changes when the
        ' selected rhythm cannot be read, and stops after the first labels when no battery voltage
        ' is chosen.
        Try
            Dim DutyRitmo As Double = 0
            Dim PeriodoRitmo As Single = 0
            Dim RitmoSeleccionado As Integer = CInt(nudRitmoSeleccionado.Value)

            If Not GetRitmo(RitmoSeleccionado, PeriodoRitmo, DutyRitmo, False) Then
                If mvarMostrarMsgBox Then
                    MsgBoxOni(mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Exit Sub
            End If

            lblMf20Solar_Modelo.Text = fConfiguracion.cmbConfProPanelesSolares.SelectedItem

            Dim PotenciaMaxima As Double = fConfiguracion.nudSecPotenciaLedBlanco.Value + fConfiguracion.nudSecPotenciaLedVerde.Value + fConfiguracion.nudSecPotenciaLedRojo.Value

            ' Panel current is panel power over Vmpp, rounded to one decimal; 100 W at 20 V gives
            ' 5 A.
            If nudMF20Solar_PotenciaSolar.Value > 0 And nudMF20Solar_Vmpp.Value > 0 Then
                If nudMF20Solar_Vmpp.Value = 0 Then
                    lblImaxSolar.Text = "Imax = 0 A"
                Else
                    lblImaxSolar.Text = "Imax = " & Math.Round(nudMF20Solar_PotenciaSolar.Value / nudMF20Solar_Vmpp.Value, 1) & " A"
                End If
            End If

            ' Selector index 1 means 12 V and index 2 means 24 V; with nothing chosen the routine
            ' stops, since every later current divides by this voltage.
            Dim TensionBateria As Double = 1
            If cmbMF20Solar_TensionBateria.SelectedIndex > 0 Then
                If cmbMF20Solar_TensionBateria.SelectedIndex = 1 Then
                    lblImaxBaliza.Text = "Imax = " & Math.Round(PotenciaMaxima / 12, 1) & " A"
                    TensionBateria = 12
                ElseIf cmbMF20Solar_TensionBateria.SelectedIndex = 2 Then
                    lblImaxBaliza.Text = "Imax = " & Math.Round(PotenciaMaxima / 24, 1) & " A"
                    TensionBateria = 24
                End If
            Else
                lblImaxBaliza.Text = "Imax = "
                Exit Sub
            End If

            ' Constant daily consumption is spread over 24 hours and scaled by battery voltage; a
            ' daily value of 12 at 12 V adds 6 W.
            Dim PotenciaConsumosConstantes As Double = mvarConsumosConstantesDiarios / 24 * TensionBateria

            Dim HorasNoche As Double = GetHorasNoche(CInt(fRitmos.nudMF20Solar_Latitud.Value))
            Dim PmediaNoche As Double = stSectores.pMedia_Total_Nocturno
            ' The night mean is weighted by the fraction of the day that is night, using hours
            ' derived from the latitude.
            Dim PmediaNoche24 As Double = PmediaNoche * HorasNoche / 24

            lblWmax.Text = "Wmax = " & PotenciaMaxima & " W"

            Dim Wavg24 As Double = 0
            Dim Iavg24 As Double = 0

            ' Photocell mode index 1 adds a day-time term weighted by the remaining hours; other
            ' modes count night consumption only.
            If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
                lblWavgNoche.Text = "Wavg " & LCase(mvarCadenaTraduccion(368)) & " (W) = " & Math.Round(PmediaNoche, 2)

                Dim PmediaDia As Double = stSectores.pMedia_Total_Diurno
                Dim PmediaDia24 As Double = PmediaDia * (24 - HorasNoche) / 24
                lblWavgDia.Text = "Wavg " & LCase(mvarCadenaTraduccion(367)) & " (W) = " & Math.Round(PmediaDia, 1)

                Wavg24 = PmediaNoche24 + PmediaDia24 + PotenciaConsumosConstantes
                Iavg24 = Wavg24 / TensionBateria
            Else
                lblWavgNoche.Text = "Wavg (W) = " & Math.Round(PmediaNoche, 2)
                Wavg24 = PmediaNoche24 + PotenciaConsumosConstantes
                Iavg24 = Wavg24 / TensionBateria
            End If

            lblWavg24.Text = "Wavg = " & Math.Round(Wavg24, 3) & " W"
            lblIavg24Baliza.Text = "Iavg = " & Math.Round(Iavg24, 3) & " A"

            ' Daily consumption in ampere-hours. Autonomy uses 80% of battery capacity and stays 0
            ' when consumption is 0; 100 Ah at 10 Ah per day gives 8 days.
            Dim Consumo24 As Double = Iavg24 * 24
            Dim Autonomia As Double = 0
            If Consumo24 > 0 Then
                Autonomia = nudMF20Solar_BateriaAh.Value * 0.8 / Consumo24
            End If

            AddLogRitmos(vbCrLf & "Autonomia = Capacidad de batería x 0.8 / Ec24 = Resultado (en días)" & vbCrLf, Color.Green, True)
            AddLogRitmos("Autonomia = " & nudMF20Solar_BateriaAh.Value & " x 0.8 / " & Consumo24 & " = " & Math.Round(Autonomia, 2) & " (en días)" & vbCrLf, Color.Green, True)

            lblAutonomia.Text = mvarCadenaTraduccion(1012) & " (" & mvarCadenaTraduccion(1013) & ") = " & Math.Round(Autonomia, 2)

            ' ALR compares the panel's daily charge (current times peak hours) with daily
            ' consumption; 5 A x 4 h = 20 over 10 gives 2.0. Values under 1.2 show the warning
            ' panel.
            Dim Sobredimension As Double = (nudMF20Solar_PotenciaSolar.Value / nudMF20Solar_Vmpp.Value * nudMF20Solar_HorasPico.Value) / Consumo24
            lblSobredimension.Text = "ALR = " & Math.Round(Sobredimension, 2)

            If Sobredimension < 1.2 Then
                pnlWarningSolarAvisoOut.Visible = True
                lblWarningPowerInfo3.Width = pnlWarningSolarAvisoOut.Width - 2
            Else
                pnlWarningSolarAvisoOut.Visible = False
            End If

            MostrarControles_dePotenciaSolarMf20(True)

        Catch ex As Exception

        End Try

    End Sub

    Public Sub Actualizar_Simulador_Solar_MF20(Optional ByVal Actualizar As Boolean = False)

        ' Single-colour simulator. It runs only when Actualizar is True and the beacon is a solar
        ' MF20, and after refreshing power info it hands colour selections 4 and 5 to the sector
        ' variant.
        Try
            If Not Actualizar Then
                Exit Sub
            End If

            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                If Not EsBalizaTipoSolar() Then
                    Exit Sub
                End If

                ActualizarInfoPower_MF20(True)

                If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                    Actualizar_Simulador_Solar_MF20_Sectores(Actualizar)
                    Exit Sub
                End If

                lblMf20Solar_Modelo.Text = fConfiguracion.cmbConfProPanelesSolares.SelectedItem

                If nudMF20Solar_PotenciaSolar.Value > 0 And nudMF20Solar_Vmpp.Value > 0 Then
                    If nudMF20Solar_Vmpp.Value = 0 Then
                        lblImaxSolar.Text = "Imax = 0 A"
                    Else
                        lblImaxSolar.Text = "Imax = " & Math.Round(nudMF20Solar_PotenciaSolar.Value / nudMF20Solar_Vmpp.Value, 1) & " A"
                    End If
                End If

                Dim TensionBateria As Double = 1
                If cmbMF20Solar_TensionBateria.SelectedIndex > 0 Then
                    If cmbMF20Solar_TensionBateria.SelectedIndex = 1 Then
                        lblImaxBaliza.Text = "Imax = " & Math.Round(mvarValorPotenciaMaximaMf20 / 12, 1) & " A"
                        TensionBateria = 12
                    ElseIf cmbMF20Solar_TensionBateria.SelectedIndex = 2 Then
                        lblImaxBaliza.Text = "Imax = " & Math.Round(mvarValorPotenciaMaximaMf20 / 24, 1) & " A"
                        TensionBateria = 24
                    End If
                Else
                    lblImaxBaliza.Text = "Imax = "
                    Exit Sub
                End If

                ' And binds tighter than Or, so results are cleared when the night PWM is empty,
                ' or when day mode is active and the day PWM is empty.
                If txtLedPowerNocturno.Text = "" Or fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And txtLedPowerDiurno.Text = "" Then
                    InicializarResultados_CalculoSolar_MF20()
                    Exit Sub
                End If

                Dim PotenciaConsumosConstantes As Double = mvarConsumosConstantesDiarios / 24 * TensionBateria

                Dim Pmax As String = mvarValorPotenciaMaximaMf20
                Dim PwmNoche As Single = txtLedPowerNocturno.Text
                Dim HorasNoche As Double = GetHorasNoche(CInt(fRitmos.nudMF20Solar_Latitud.Value))
                Dim DutyRitmo As Double = mvarValorDutyMf20

                ' Mean night power is maximum power times PWM percent times duty percent; 40 W at
                ' 50% and 30% gives 6 W.
                Dim PmediaNoche As Double = Pmax * PwmNoche * 0.01 * (DutyRitmo * 0.01)
                Dim PmediaNoche24 As Double = PmediaNoche * HorasNoche / 24

                lblWmax.Text = "Wmax = " & mvarValorPotenciaMaximaMf20 & " W"

                Dim Wavg24 As Double = 0
                Dim Iavg24 As Double = 0
                Dim Consumo24 As Double
                Dim Autonomia As Double
                Dim Sobredimension As Double

                If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
                    Dim PwmDia As Single = txtLedPowerDiurno.Text
                    lblWavgNoche.Text = "Wavg " & LCase(mvarCadenaTraduccion(368)) & " (W) = " & Math.Round(PmediaNoche, 2)

                    Dim DivisorLamparas As String = GetTabla_MF20(Interfaz_Tabla_MF20._DIVISOR_LAMPARAS_SIMULTANEAS, -1)
                    ' Pmax is divided by the simultaneous-lamp divisor only after the night power
                    ' has been computed, so only the day term uses the reduced value.
                    Pmax = Pmax / DivisorLamparas

                    Dim PmediaDia As Double = Pmax * PwmDia * 0.01 * (DutyRitmo * 0.01)
                    Dim PmediaDia24 As Double = PmediaDia * (24 - HorasNoche) / 24
                    lblWavgDia.Text = "Wavg " & LCase(mvarCadenaTraduccion(367)) & " (W) = " & Math.Round(PmediaDia, 1)

                    Wavg24 = PmediaNoche24 + PmediaDia24 + PotenciaConsumosConstantes
                    Iavg24 = Wavg24 / TensionBateria
                Else
                    lblWavgNoche.Text = "Wavg (W) = " & Math.Round(PmediaNoche, 2)
                    Wavg24 = PmediaNoche24 + PotenciaConsumosConstantes
                    Iavg24 = Wavg24 / TensionBateria
                End If

                lblWavg24.Text = "Wavg = " & Math.Round(Wavg24, 3) & " W"
                lblIavg24Baliza.Text = "Iavg = " & Math.Round(Iavg24, 3) & " A"

                Consumo24 = Iavg24 * 24
                Autonomia = 0
                If Consumo24 > 0 Then
                    Autonomia = nudMF20Solar_BateriaAh.Value * 0.8 / Consumo24
                End If

                AddLogRitmos(vbCrLf & "Autonomia = Capacidad de batería x 0.8 / Ec24 = Resultado (en días)" & vbCrLf, Color.Green, True)
                AddLogRitmos("Autonomia = " & nudMF20Solar_BateriaAh.Value & " x 0.8 / " & Consumo24 & " = " & Math.Round(Autonomia, 2) & " (en días)" & vbCrLf, Color.Green, True)

                lblAutonomia.Text = mvarCadenaTraduccion(1012) & " (" & mvarCadenaTraduccion(1013) & ") = " & Math.Round(Autonomia, 2)

                Sobredimension = (nudMF20Solar_PotenciaSolar.Value / nudMF20Solar_Vmpp.Value * nudMF20Solar_HorasPico.Value) / Consumo24
                lblSobredimension.Text = "ALR = " & Math.Round(Sobredimension, 2)

                If Sobredimension < 1.2 Then
                    pnlWarningSolarAvisoOut.Visible = True
                    lblWarningPowerInfo3.Width = pnlWarningSolarAvisoOut.Width - 2
                Else
                    pnlWarningSolarAvisoOut.Visible = False
                End If

                MostrarControles_dePotenciaSolarMf20(True)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Blanks every result label and shows the ALR warning panel; the single-colour simulator calls
    ''' it when a PWM input it needs is empty.
    ''' </summary>
    Private Sub InicializarResultados_CalculoSolar_MF20()

        Try
            lblWmax.Text = "Wmax = "
            lblWavgNoche.Text = "Wavg " & LCase(mvarCadenaTraduccion(368)) & " (W) = "
            lblWavgDia.Text = "Wavg " & LCase(mvarCadenaTraduccion(367)) & " (W) = "
            lblWavg24.Text = "Wavg = "
            lblIavg24Baliza.Text = "Iavg = "
            lblAutonomia.Text = mvarCadenaTraduccion(1012) & " (" & mvarCadenaTraduccion(1013) & ") = "
            lblSobredimension.Text = "ALR = "
            pnlWarningSolarAvisoOut.Visible = True
            lblWarningPowerInfo3.Width = pnlWarningSolarAvisoOut.Width - 2

        Catch ex As Exception

        End Try

    End Sub

End Class
