' Checks whether a solar-powered beacon setup can sustain its light rhythm, and drives the popup
' that reports the outcome. Calculos_FASE_2 and Calculos_FASE_3 give pass/fail flags, and the
' comparison afterwards uses whatever the generated and consumed energy locals hold once those
' calls return. In daytime photocell mode, the daytime LED draw is added to the consumed total. On
' failure, the shared popup is filled in on this form and, for colour indices 4 and 5, on
' frmRitmosPanel too. Other members move that popup between tabs, load solar-system defaults and
' read or write per-sector candela and Mn values.
Option Explicit On

Imports System
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.DateAndTime

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when both phase calculations pass and generated energy is not below
    ''' consumed energy. Every failure, including an exception, returns False. When
    ''' EsLaVerificacionAntesDeGrabar is True the popup text and panels are left alone, so the
    ''' caller gets only the flag; the photocell-mode error message and the exception box can still
    ''' appear.
    ''' </summary>
    Private Function Verificacion_BalanceEnergetico_Mf20(TipoAjuste As Integer, DutyIn As Double, PWMIn As Double, EsLaVerificacionAntesDeGrabar As Boolean) As Boolean

        Try

            Dim EnergiaGenerada_mAh As Double = 0
            Dim EnergiaConsumida_mAh As Double = 0

            ' The solar tab's peak hours and latitude are copied into the rhythm tab controls
            ' before any calculation, so the configuration summary built further down shows the
            ' same values the user entered on the solar tab.
            nudRitmoHorasPico.Value = nudMF20Solar_HorasPico.Value
            nudRitmosLatitud.Value = nudMF20Solar_Latitud.Value

            ' CInt rounds half to even, so a PWMIn of 48.5 becomes 48 and 49.5 becomes 50.
            Dim PwmCalculado As Integer = CInt(PWMIn)
            Dim ResultadoFase2 As Boolean
            Dim ResultadoFase3 As Boolean
            ' For a daytime adjustment (TipoAjuste 1), the PWM passed to phase 3 is taken from the
            ' night LED power text box. If that text does not parse, the exception is swallowed
            ' and the rounded PWMIn stays in place.
            Try
                If TipoAjuste = 1 Then 'Solo los leds diurno actúan
                    PwmCalculado = CInt(txtLedPowerNocturno.Text)
                End If
            Catch ex As Exception
            End Try

            '3 -Comprobar si el power solar es suficiente
            ResultadoFase2 = Calculos_FASE_2(EnergiaGenerada_mAh)
            ' For TipoAjuste 1 this phase receives the night PWM, while the daytime PWMIn is only
            ' used in the extra daytime consumption below.
            ResultadoFase3 = Calculos_FASE_3(DutyIn, PwmCalculado, EnergiaConsumida_mAh)

            ' The extra daytime draw is counted only when the photocell mode index is 1 and this
            ' is a daytime adjustment. And is not short-circuiting, so both sides are always
            ' evaluated.
            If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And TipoAjuste = 1 Then
                Dim TipoPanel As Integer = fConfiguracion.cmbConfProPanelesSolares.SelectedIndex
                Dim ColorBaliza As Integer = fConfiguracion.cmbConfProColor.SelectedIndex
                Dim Divergencia As String = fConfiguracion.cmbConfProDivergencia.Text
                Dim PotenciaLED As String = CStr(GetPotenciaLED(TipoPanel, ColorBaliza, Divergencia, -1))
                Dim HorasNoche As Single = CSng(GetHorasNoche(CInt(fRitmos.nudRitmosLatitud.Value)))
                Dim TensionBaliza As Single = CSng(GetTensionBaliza(TipoPanel))

                ' The helpers signal failure with -1, and zero night hours is also rejected. This
                ' exits with False before any popup fields are touched; the message box appears
                ' only when mvarMostrarMsgBox is set.
                If HorasNoche = 0 Or CDbl(PotenciaLED) = -1 Or TensionBaliza = -1 Then
                    If mvarMostrarMsgBox Then
                        MsgBoxOni(mvarCadenaTraduccion(503), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    End If
                    Return False
                End If

                ' Daytime consumption is LED power times the PWM fraction times the duty fraction
                ' times daylight hours, divided by beacon voltage. Example: 10 × 0.5 (PWM 50) ×
                ' 0.2 (duty 20) × (24 − 12) / 12 = 1.
                Dim ConsumoLedsDia As Single = CSng(CDbl(PotenciaLED) * PWMIn * 0.01 * DutyIn * 0.01 * (24 - HorasNoche) / TensionBaliza)
                ' For colour indices 4 and 5 the value just computed is replaced by the sector
                ' daytime average power over the same daylight hours. Example: pMedia_Total_Diurno
                ' 6 with 12 night hours at 12 V gives 6 × 12 / 12 = 6.
                If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                    ConsumoLedsDia = CSng(stSectores.pMedia_Total_Diurno * (24 - HorasNoche) / TensionBaliza)
                    AddLogRitmos("Calculo_ConsumoLeds_Diario_DIA = pMedia_Total_Diurno * (24-HorasNoche) / TensionBaliza = " + CStr(ConsumoLedsDia) + vbCrLf + vbCrLf, Color.Black, True)
                Else
                    AddLogRitmos("PWM DIA: " + CStr(PWMIn) + vbCrLf, Color.Blue, True)
                    AddLogRitmos("Calculo_ConsumoLeds_Diario_DIA = ((potenciaLED * PWMInDia * 0.01) * DutyIn * 0.01) * (24-HorasNoche) / TensionBaliza = " + CStr(ConsumoLedsDia) + vbCrLf + vbCrLf, Color.Black, True)
                End If
                ' This adds to whatever phase 3 left in the consumed total; the log label reflects
                ' the day, night and constant parts that the total now holds.
                EnergiaConsumida_mAh += ConsumoLedsDia
                AddLogRitmos("Econsumida(Ah) [DIA + NOCHE + CTE] = " + CStr(EnergiaConsumida_mAh) + vbCrLf, True)
            End If

            ' The options panel and result label are reset first, so a passing check leaves no
            ' stale failure text from an earlier run.
            pnlPopUpOpciones.Visible = False
            lblPopUpResultado.Text = ""

            ' A phase 2 failure stops here, before the energy comparison. The next-step button
            ' gets Tag 2. For colour indices 4 and 5 the same texts are also written to
            ' frmRitmosPanel, and this form's own pnlPopUp is not shown.
            If ResultadoFase2 = False Then
                If EsLaVerificacionAntesDeGrabar = False Then
                    lblPopUpResultado.Text = mvarCadenaTraduccion(351)
                    lblPopUpResultado.ForeColor = Drawing.Color.Red
                    lblMensajeExtra.Text = mvarCadenaTraduccion(352)
                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                    btnPopUp_PasoSiguiente.Tag = 2
                    btnPopUp_PasoSiguiente.Enabled = True

                    If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                        With frmRitmosPanel
                            .lblPopUpResultado.Text = mvarCadenaTraduccion(351)
                            .lblPopUpResultado.ForeColor = Drawing.Color.Red
                            .lblMensajeExtra.Text = mvarCadenaTraduccion(352)
                            .btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                            .btnPopUp_PasoSiguiente.Tag = 2
                            .btnPopUp_PasoSiguiente.Enabled = True
                        End With
                    Else
                        Me.pnlPopUp.Visible = True
                        Me.pnlPopUp.BringToFront()
                    End If

                End If

                ' Assigning the function name and then exiting returns False, the same as Return
                ' False.
                Verificacion_BalanceEnergetico_Mf20 = False
                Exit Function
            End If

            ' A phase 3 failure follows the same UI pattern as phase 2 but uses message 353 as the
            ' result text.
            If ResultadoFase3 = False Then
                If EsLaVerificacionAntesDeGrabar = False Then
                    lblPopUpResultado.Text = mvarCadenaTraduccion(353)
                    lblPopUpResultado.ForeColor = Drawing.Color.Red
                    lblMensajeExtra.Text = mvarCadenaTraduccion(352)
                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                    btnPopUp_PasoSiguiente.Tag = 2
                    btnPopUp_PasoSiguiente.Enabled = True

                    If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                        With frmRitmosPanel
                            .lblPopUpResultado.Text = mvarCadenaTraduccion(353)
                            .lblPopUpResultado.ForeColor = Drawing.Color.Red
                            .lblMensajeExtra.Text = mvarCadenaTraduccion(352)
                            .btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                            .btnPopUp_PasoSiguiente.Tag = 2
                            .btnPopUp_PasoSiguiente.Enabled = True
                        End With
                    Else
                        Me.pnlPopUp.Visible = True
                        Me.pnlPopUp.BringToFront()
                    End If

                End If
                Verificacion_BalanceEnergetico_Mf20 = False
                Exit Function
            End If
            '3.3 - Ver si la energia generada es menor que la consumida
            If EnergiaGenerada_mAh < EnergiaConsumida_mAh Then
                ' The comparison is strict, so generated energy equal to consumed energy passes:
                ' 5.00 generated against 5.00 consumed returns True.
                If EsLaVerificacionAntesDeGrabar = False Then

                    ' The summary line uses the night range control for TipoAjuste 0 and the
                    ' daytime range control for TipoAjuste 1. Any other value leaves the summary
                    ' label as it was.
                    If TipoAjuste = 0 Then
                        lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) + ": " + mvarCadenaTraduccion(35) + " " + CStr(nudRitmoAlcanceMillas.Value) + mvarCadenaTraduccion(345) + CStr(nudRitmoSeleccionado.Value) + "."
                        lblPopUpCadenaConfiguracion.Text += vbCrLf & vbCrLf & Label8.Text + ": " + CStr(nudRitmoHorasPico.Value) + ", " + Label3.Text + ": " + CStr(nudRitmosLatitud.Value) + " " + cmbLatitud.Text

                    ElseIf TipoAjuste = 1 Then

                        lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) + ": " + mvarCadenaTraduccion(35) + " " + CStr(nudRitmoAlcanceMillas_diurno.Value) + mvarCadenaTraduccion(345) + CStr(nudRitmoSeleccionado.Value) + "."

                        lblPopUpCadenaConfiguracion.Text += vbCrLf & vbCrLf & Label8.Text + ": " + CStr(nudRitmoHorasPico.Value) + ", " + Label3.Text + ": " + CStr(nudRitmosLatitud.Value) + " " + cmbLatitud.Text

                    End If

                    lblPopUpResultado.Text = mvarCadenaTraduccion(357) + vbCrLf + vbCrLf + "(" + mvarCadenaTraduccion(355) + " = " + CStr(Math.Round(EnergiaGenerada_mAh, 2)) + " < " + CStr(Math.Round(EnergiaConsumida_mAh, 2)) + " = " + mvarCadenaTraduccion(356) + vbCrLf + vbCrLf + vbCrLf

                    lblPopUpResultado.ForeColor = Drawing.Color.Red
                    ' The log line rounds both energies to two decimals, so 3.456 and 3.454 appear
                    ' as 3.46 and 3.45.
                    AddLogRitmos("Con esta configuración no es posible continuar. No se grabará la baliza." + vbCrLf + vbCrLf + "(Energía generada = " + CStr(Math.Round(EnergiaGenerada_mAh, 2)) + " < " + CStr(Math.Round(EnergiaConsumida_mAh, 2)) + " = " + mvarCadenaTraduccion(356), Color.DarkViolet, True)

                    ' These lines put the popup into options mode. The result label moves to top
                    ' 118 and shows message 358, the extra message is hidden, and the options
                    ' panel appears with rbtCalcularAlcance preselected instead of rbtCerrar.
                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
                    lblPopUpResultado.Top = 118
                    lblPopUpResultado.Text = mvarCadenaTraduccion(358)
                    lblPopUpResultado.ForeColor = Drawing.Color.Red
                    lblPopUpResultado.Visible = True
                    lblMensajeExtra.Visible = False
                    pnlPopUpOpciones.Visible = True
                    rbtCerrar.Checked = False
                    rbtCalcularAlcance.Checked = True
                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
                    btnPopUp_PasoSiguiente.Tag = 2

                    ' For colour indices 4 and 5 the external panel gets summary text 1027 and
                    ' result 358. Its button is labelled with 350 rather than 348 and is
                    ' explicitly enabled, and this form's pnlPopUp stays hidden.
                    If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                        With frmRitmosPanel
                            .lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(1027)
                            .lblPopUpResultado.Text = mvarCadenaTraduccion(358)
                            .lblPopUpResultado.ForeColor = Drawing.Color.Red
                            AddLogRitmos("Con esta configuración no es posible continuar. No se grabará la baliza." + vbCrLf + vbCrLf + "(Energía generada = " + CStr(Math.Round(EnergiaGenerada_mAh, 2)) + " < " + CStr(Math.Round(EnergiaConsumida_mAh, 2)) + " = " + mvarCadenaTraduccion(356), Color.DarkViolet, True)

                            .btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                            .btnPopUp_PasoSiguiente.Tag = 2
                            .btnPopUp_PasoSiguiente.Enabled = True
                        End With
                    Else
                        Me.pnlPopUp.Visible = True
                        Me.pnlPopUp.BringToFront()
                    End If

                End If
                ' False is returned whether or not the popup was updated, so a check run before
                ' saving blocks on energy shortfall as well.
                Return False

            End If
            Return True
        Catch ex As Exception
            ' Any exception raised anywhere in the check is shown in a critical message box and
            ' treated as a failed verification.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try

    End Function
    '20230320: Añado el control de los ritmos según el tab seleccionado
    Private Sub tabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabControl.SelectedIndexChanged
        ' sender is used late-bound, so reading selectedtab.name depends on Option Strict being
        ' off. Any exception, such as a sender without that member, is silently ignored.
        Try

            ' The single pnlPopUp is reparented onto the principal or solar tab so it is visible
            ' on whichever of the two is active. Selecting any other tab leaves it on its previous
            ' parent.
            If sender.selectedtab.name = tabRitmosPrincipal.Name Then
                pnlPopUp.Parent = tabRitmosPrincipal
                pnlPopUp.BringToFront()
            ElseIf sender.selectedtab.name = tabSolar.Name Then
                pnlPopUp.Parent = tabSolar
                pnlPopUp.BringToFront()
            End If
            ' Selecting the power tab refreshes the MF20 power information through fRitmos.
            If sender.selectedtab.name = tabRitmosPower.Name Then
                fRitmos.ActualizarInfoPower_MF20(True)
            ElseIf sender.selectedtab.name = tabSolar.Name Then
            End If
        Catch ex As Exception


        End Try


    End Sub

    ''' <summary>
    ''' Whenever the verify button receives focus, focus is moved straight to the peak hours input.
    ''' </summary>
    Private Sub btnRitmosVerificarSolar_GotFocus(sender As Object, e As EventArgs) Handles btnRitmosVerificarSolar.GotFocus
        nudMF20Solar_HorasPico.Focus()
    End Sub
    ''' <summary>
    ''' Double-clicking Label31 is the only place in this file that enables the battery voltage
    ''' combo. Both default loaders set its index to 1 without enabling it.
    ''' </summary>
    Private Sub Label31_DobleClick(sender As Object, e As EventArgs) Handles Label31.DoubleClick
        Try

            cmbMF20Solar_TensionBateria.Enabled = True

        Catch ex As Exception


        End Try


    End Sub

    ''' <summary>
    ''' Loads fixed MCL400P solar values and locks the panel power, Vmpp and pnlGbox2 controls so
    ''' they cannot be edited. Nothing changes when fRitmos is Nothing or mvarModoLecturaBaliza is
    ''' True. A NumericUpDown throws when given a value outside its range, and the catch then skips
    ''' every later line, so the assignment order matters.
    ''' </summary>
    Public Sub DefaultValues_SolarSistem_MCL400P()
        Try

            If IsNothing(fRitmos) Then Exit Sub
            If mvarModoLecturaBaliza = True Then Exit Sub

            nudMF20Solar_HorasPico.Value = 2.5
            nudMF20Solar_Latitud.Value = 39
            cmbMF20_Latitud.SelectedIndex = 0
            nudMF20Solar_PotenciaSolar.Value = 72
            nudMF20Solar_Vmpp.Value = 19
            cmbMF20Solar_TensionBateria.SelectedIndex = 1
            nudMF20Solar_BateriaAh.Value = 66

            Label28.Enabled = False
            nudMF20Solar_PotenciaSolar.Enabled = False
            Label5.Enabled = False
            nudMF20Solar_Vmpp.Enabled = False
            pnlGbox2.Enabled = False


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The counterpart of the MCL400P defaults. It clears peak hours and latitude on both the solar
    ''' tab and the rhythm tab, sets small nonzero power, Vmpp and capacity values, and unlocks the
    ''' controls the MCL400P defaults lock. The same early exits apply, and so does the rule that an
    ''' out-of-range value skips the rest.
    ''' </summary>
    Public Sub DefaultValues_SolarSistem_Else()
        Try

            If IsNothing(fRitmos) Then Exit Sub
            If mvarModoLecturaBaliza = True Then Exit Sub


            nudMF20Solar_HorasPico.Value = 0
            nudMF20Solar_Latitud.Value = 0
            cmbMF20_Latitud.SelectedIndex = 0

            nudRitmoHorasPico.Value = 0
            nudRitmosLatitud.Value = 0
            cmbLatitud.SelectedIndex = 0


            nudMF20Solar_PotenciaSolar.Value = 1
            nudMF20Solar_Vmpp.Value = 0.1
            cmbMF20Solar_TensionBateria.SelectedIndex = 1
            nudMF20Solar_BateriaAh.Value = 0.1

            Label28.Enabled = True
            nudMF20Solar_PotenciaSolar.Enabled = True
            Label5.Enabled = True
            nudMF20Solar_Vmpp.Enabled = True
            pnlGbox2.Enabled = True

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' True shows the warning panel and stretches lblWarningPowerInfo3 to the panel width minus 2
    ''' at left 1, leaving a one-pixel margin on each side. False just hides the panel.
    ''' </summary>
    Private Sub lblWarningPowerInfo_ActualizarEstado(ByVal CtrlIn As Label, ByVal valueIn As Boolean)
        Try

            If valueIn = True Then
                pnlWarningSolarAvisoOut.Visible = True
                lblWarningPowerInfo3.Width = pnlWarningSolarAvisoOut.Width - 2
                lblWarningPowerInfo3.Left = 1
            Else
                pnlWarningSolarAvisoOut.Visible = False
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub picImagenBalizaSolar_Click(sender As Object, e As EventArgs) Handles picImagenBalizaSolar.Click


    End Sub


    Private Sub Sectores_CalculoRitmos_Fase_1()

    End Sub

    ''' <summary>
    ''' Maps a colour index (0 white, 1 green, 2 red) to a sector slot through mvarSectorBlanco,
    ''' mvarSectorVerde or mvarSectorRojo. It then reads the slot's candela control, or its Mn
    ''' control when devolverMN is set, from the night set (TipoAjuste 0) or day set (1). Example:
    ''' if mvarSectorRojo is 2, the call (2, 1) reads nudSecCd2_Diurno.
    ''' </summary>
    Public Function GetCandelasxSector(ByVal subSectorIn As Integer, ByVal TipoAjuste As Integer, Optional devolverMN As Boolean = False) As Integer
        Try

            Dim sectorReal As Integer
            sectorReal = 0

            If subSectorIn = 0 Then 'BLANCO
                sectorReal = mvarSectorBlanco
            ElseIf subSectorIn = 2 Then 'ROJO
                sectorReal = mvarSectorRojo
            ElseIf subSectorIn = 1 Then 'VERDE
                sectorReal = mvarSectorVerde
            End If

            ' If the slot is not 1 to 3, or TipoAjuste is not 0 or 1, nothing is assigned and the
            ' function returns 0. CInt rounds the decimal control value half to even.
            If devolverMN = False Then
                If TipoAjuste = 0 Then
                    Select Case sectorReal
                        Case 1
                            GetCandelasxSector = CInt(nudSecCd1_Nocturno.Value)
                        Case 2
                            GetCandelasxSector = CInt(nudSecCd2_Nocturno.Value)
                        Case 3
                            GetCandelasxSector = CInt(nudSecCd3_Nocturno.Value)
                    End Select
                ElseIf TipoAjuste = 1 Then
                    Select Case sectorReal
                        Case 1
                            GetCandelasxSector = CInt(nudSecCd1_Diurno.Value)
                        Case 2
                            GetCandelasxSector = CInt(nudSecCd2_Diurno.Value)
                        Case 3
                            GetCandelasxSector = CInt(nudSecCd3_Diurno.Value)
                    End Select
                End If
            Else
                If TipoAjuste = 0 Then
                    Select Case sectorReal
                        Case 1
                            GetCandelasxSector = CInt(nudSecMn1_Nocturno.Value)
                        Case 2
                            GetCandelasxSector = CInt(nudSecMn2_Nocturno.Value)
                        Case 3
                            GetCandelasxSector = CInt(nudSecMn3_Nocturno.Value)
                    End Select
                ElseIf TipoAjuste = 1 Then
                    Select Case sectorReal
                        Case 1
                            GetCandelasxSector = CInt(nudSecMn1_Diurno.Value)
                        Case 2
                            GetCandelasxSector = CInt(nudSecMn2_Diurno.Value)
                        Case 3
                            GetCandelasxSector = CInt(nudSecMn3_Diurno.Value)
                    End Select
                End If
            End If

        Catch ex As Exception
            ' On an exception a "No encontrado" box is shown and 0 is returned.
            MsgBox("No encontrado")
        End Try

    End Function

    ''' <summary>
    ''' Uses the same colour-to-slot mapping as GetCandelasxSector, then writes ValueIn to the
    ''' slot's candela control, or to its Mn control when escribirMN is set. With no declared return
    ''' type the function returns Nothing as Object.
    ''' </summary>
    Public Function SetCandelasxSector(ByVal SectorIn As Integer, ByVal Tipo As Integer, ByVal ValueIn As Integer, Optional escribirMN As Boolean = False)
        Try

            Dim sectorReal As Integer
            sectorReal = 0

            If SectorIn = 0 Then 'BLANCO
                sectorReal = mvarSectorBlanco
            ElseIf SectorIn = 2 Then 'ROJO
                sectorReal = mvarSectorRojo
            ElseIf SectorIn = 1 Then 'VERDE
                sectorReal = mvarSectorVerde
            End If
            ' Whichever value is written, both the candela and Mn controls of that slot turn red,
            ' marking the pair as changed.
            If escribirMN = False Then
                If Tipo = 0 Then
                    Select Case sectorReal
                        Case 1
                            ' If ValueIn is outside the control's range, the assignment throws,
                            ' the red marking on the following lines is skipped, and the exception
                            ' is swallowed.
                            nudSecCd1_Nocturno.Value = ValueIn
                            nudSecCd1_Nocturno.ForeColor = Color.Red
                            nudSecMn1_Nocturno.ForeColor = Color.Red
                        Case 2
                            nudSecCd2_Nocturno.Value = ValueIn
                            nudSecCd2_Nocturno.ForeColor = Color.Red
                            nudSecMn2_Nocturno.ForeColor = Color.Red
                        Case 3
                            nudSecCd3_Nocturno.Value = ValueIn
                            nudSecCd3_Nocturno.ForeColor = Color.Red
                            nudSecMn3_Nocturno.ForeColor = Color.Red
                    End Select
                ElseIf Tipo = 1 Then
                    Select Case sectorReal
                        Case 1
                            nudSecCd1_Diurno.Value = ValueIn
                            nudSecCd1_Diurno.ForeColor = Color.Red
                            nudSecMn1_Diurno.ForeColor = Color.Red
                        Case 2
                            nudSecCd2_Diurno.Value = ValueIn
                            nudSecCd2_Diurno.ForeColor = Color.Red
                            nudSecMn2_Diurno.ForeColor = Color.Red
                        Case 3
                            nudSecCd3_Diurno.Value = ValueIn
                            nudSecCd3_Diurno.ForeColor = Color.Red
                            nudSecMn3_Diurno.ForeColor = Color.Red
                    End Select
                End If
            Else
                If Tipo = 0 Then
                    Select Case sectorReal
                        Case 1
                            nudSecMn1_Nocturno.Value = ValueIn
                            nudSecCd1_Nocturno.ForeColor = Color.Red
                            nudSecMn1_Nocturno.ForeColor = Color.Red
                        Case 2
                            nudSecMn2_Nocturno.Value = ValueIn
                            nudSecCd2_Nocturno.ForeColor = Color.Red
                            nudSecMn2_Nocturno.ForeColor = Color.Red
                        Case 3
                            nudSecMn3_Nocturno.Value = ValueIn
                            nudSecCd3_Nocturno.ForeColor = Color.Red
                            nudSecMn3_Nocturno.ForeColor = Color.Red
                    End Select
                ElseIf Tipo = 1 Then
                    Select Case sectorReal
                        Case 1
                            nudSecMn1_Diurno.Value = ValueIn
                            nudSecCd1_Diurno.ForeColor = Color.Red
                            nudSecMn1_Diurno.ForeColor = Color.Red
                        Case 2
                            nudSecMn2_Diurno.Value = ValueIn
                            nudSecCd2_Diurno.ForeColor = Color.Red
                            nudSecMn2_Diurno.ForeColor = Color.Red
                        Case 3
                            nudSecMn3_Diurno.Value = ValueIn
                            nudSecCd3_Diurno.ForeColor = Color.Red
                            nudSecMn3_Diurno.ForeColor = Color.Red
                    End Select
                End If
            End If


        Catch ex As Exception

        End Try
    End Function

End Class
