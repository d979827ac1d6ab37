' Checks whether the configured light rhythm can be met before it is accepted, and then decides
' how the verify button and the solar controller options are presented. CALCULO_RITMOS_MF20 first
' checks the prerequisite data. It then takes one of two paths, picked by the colour combo. The
' first is a per-sector calculation. The second is a night pass, followed by a day pass when the
' photocell mode asks for one. When a pass fails, the function either hands the failure to
' MostrarPanel_OpcionesCalculoRitmos, which builds the popup offering adjustment options, or it
' handles an energy-balance failure directly. Both functions read and write form-level state: the
' error flags, mvarRitmoVerficado, mvarRitmoVerificado_Nocturno, the two solar-decision flags and
' the button-pressed flags.
Imports System.Drawing
Imports System.Runtime
Imports System.Windows
Imports FontAwesome.Sharp
Imports Microsoft.Win32
Imports Syncfusion.ComponentModel
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools


Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the end of the Try block is reached; every failure path returns
    ''' False. ConAjuste and ConAjusteEnergetico are forwarded to the part calculations and the
    ''' popup. EsLaVerificacionAntesDeGrabar hides the adjustment popup on night failures, and at
    ''' the end it makes the button colour come from the stored solar decision instead of asking the
    ''' user.
    ''' </summary>
    Public Function CALCULO_RITMOS_MF20(Optional ConAjuste As Boolean = False, Optional ConAjusteEnergetico As Boolean = False, Optional EsLaVerificacionAntesDeGrabar As Boolean = False) As Boolean
        Try

            'CONTROL DE ERROR
            'Verificamos que el RITMO y las HORAS de pico están definidos
            If VerificarDatosPreviosParaCalculoFases(True) = False Then
                ' The cursor timer is stopped here because this exit leaves before any other UI
                ' state is touched.
                frmMain.tmrGetCursor.Enabled = False
                Return False
            End If

            Dim MensajedeTipoAjuste As String = ""
            'Vemos para ese ritmo y los datos de configuración cuáles son las candelas, millas y HORAS_pico recomendadas. Con pérdidas térmicas. Y SI COINCIDE CON LO QUE SELECCIONÓ EL CLIENTE EL CLIENTE.
            If (fConfiguracion.cmbConfProColor.SelectedIndex = 4) Or (fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then
                ' A False result returns here only when one of the three sector error flags is set
                ' (maximum candela, minimum candela or thermal limit). A failure caused only by
                ' energy balance falls through to the next check.
                If CBool(Calculo_Ritmos_Mf20_Partes_xSectores(EsLaVerificacionAntesDeGrabar)) = False And (frmRitmosPanel.mvarErrorPorCandelasMaximas2 = True Or frmRitmosPanel.mvarErrorPorCandelasMinimas2 = True Or frmRitmosPanel.mvarErrorPorLimiteTermico2 = True) Then
                    pnlPopUp.Visible = False
                    mvarRitmoVerficado = False
                    If mvarModoLecturaBaliza = False Then
                        Dim MsgRitmoNoCalcula As String = mvarCadenaTraduccion(1037)
                        ' A thermal-limit failure adds translated text 952 in parentheses after
                        ' the base message.
                        If frmRitmosPanel.mvarErrorPorLimiteTermico2 = True Then
                            MsgRitmoNoCalcula &= " (" & mvarCadenaTraduccion(952) & ")"
                        End If
                        MsgBoxOni(MsgRitmoNoCalcula, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                    End If
                    Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, True)
                    Return False
                End If
                ' When the energy balance fails and no energy adjustment was requested, the rhythm
                ' is still marked as verified, but the function returns False. The solar flags
                ' follow the selected panel: a name starting with "MCL400P" turns both flags on,
                ' and any other item, or no selection, turns both off.
                If ConAjusteEnergetico = False And frmRitmosPanel.mvarErrorPorBalanceEnergetico2 = True Then
                    pnlPopUp.Visible = False
                    If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(1017), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                    mvarRitmoVerficado = True
                    If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) Then
                        If fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then
                            mvarBalanceSolarHabilitado_PorUsuario = True
                            mvarBalanceSolarHabilitado_DecisionUsuario = True
                        Else
                            mvarBalanceSolarHabilitado_PorUsuario = False
                            mvarBalanceSolarHabilitado_DecisionUsuario = False
                        End If
                    Else
                        mvarBalanceSolarHabilitado_PorUsuario = False
                        mvarBalanceSolarHabilitado_DecisionUsuario = False
                    End If
                    ' The same green-then-red button sequence and flag reset recur in the night
                    ' and day energy-failure branches, so a change here usually needs matching
                    ' changes there.
                    Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, False, False)
                    Color_Boton_btnVerificar(CTE_COLOR_ROJO, False, True, False)
                    MostrarControles_dePotenciaSolarMf20(True)
                    Me.Cursor = Cursors.Default
                    ' Clearing both button-pressed flags stops a later verification from taking
                    ' the branch that skips the solar question.
                    mvarBotonPulsado_VerificarRitmo = False
                    mvarBotonPulsado_VerificarSolar = False
                    Return False
                End If
            Else


                'dia-noche
                If mvarDiaOnPermitido = True AndAlso (fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And nudRitmoAlcanceCandelas.Value = 0) Then
                    mvarRitmoVerificado_Nocturno = True
                End If
                ' In photocell mode 1, the title and icon are first set to the night look
                ' (translation 916) and are switched to the day look before the second pass.
                fRitmos.lblTituloPanel.ForeColor = Color.White
                If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
                    fRitmos.lblTituloPanel.Text = mvarCadenaTraduccion(188) & " - " & UCase(mvarCadenaTraduccion(916))
                    fRitmos.IcoVerificacionRitmos.IconChar = fRitmos.btnRitmosNoche.IconChar
                    fRitmos.IcoVerificacionRitmos.Visible = True
                    fRitmos.IcoVerificacionRitmos.IconColor = Color.White
                Else
                    fRitmos.lblTituloPanel.Text = mvarCadenaTraduccion(188)
                    fRitmos.IcoVerificacionRitmos.Visible = False
                End If

                ' mvarRitmoVerificado_Nocturno is not cleared in this function, so once a night
                ' pass succeeds, later calls go straight to the day pass.
                If mvarRitmoVerificado_Nocturno = False Then
                    'Primera verificación, vemos de noche
                    If CBool(Calculo_Ritmos_Mf20_Partes(0, ConAjuste, ConAjusteEnergetico, EsLaVerificacionAntesDeGrabar)) = False Then
                        ' In interactive use, a minimum-candela error takes priority over a
                        ' thermal-limit error in the extra message. The popup then lets the user
                        ' choose an adjustment.
                        If EsLaVerificacionAntesDeGrabar = False Then
                            If mvarErrorPorCandelasMinimas = True Then
                                MensajedeTipoAjuste = vbCrLf & mvarCadenaTraduccion(967)
                            ElseIf mvarErrorPorLimiteTermico = True Then
                                MensajedeTipoAjuste = vbCrLf & " (" & mvarCadenaTraduccion(952) & ")"
                            End If
                            Call MostrarPanel_OpcionesCalculoRitmos(0, MensajedeTipoAjuste, ConAjuste, ConAjusteEnergetico)
                            Return False
                        Else
                            ' In a pre-save check, only an unadjusted energy-balance failure is
                            ' reported, with " (MCL400P)" added for that panel. Any other night
                            ' failure returns False silently.
                            If ConAjusteEnergetico = False And mvarErrorPorBalanceEnergetico = True Then
                                pnlPopUp.Visible = False
                                If mvarModoLecturaBaliza = False Then
                                    Dim MsgBalanceEnerNoValido As String = mvarCadenaTraduccion(1017)
                                    If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) Then
                                        If fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then MsgBalanceEnerNoValido &= " (MCL400P)"
                                    End If
                                    MsgBoxOni(MsgBalanceEnerNoValido, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                                End If
                                mvarRitmoVerficado = True
                                If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) Then
                                    If fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then
                                        mvarBalanceSolarHabilitado_PorUsuario = True
                                        mvarBalanceSolarHabilitado_DecisionUsuario = True
                                    Else
                                        mvarBalanceSolarHabilitado_PorUsuario = False
                                        mvarBalanceSolarHabilitado_DecisionUsuario = False
                                    End If
                                Else
                                    mvarBalanceSolarHabilitado_PorUsuario = False
                                    mvarBalanceSolarHabilitado_DecisionUsuario = False
                                End If
                                Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, False, False)
                                Color_Boton_btnVerificar(CTE_COLOR_ROJO, False, True, False)
                                MostrarControles_dePotenciaSolarMf20(True)
                                Me.Cursor = Cursors.Default
                                mvarBotonPulsado_VerificarRitmo = False
                                mvarBotonPulsado_VerificarSolar = False
                                Return False
                            Else
                                Return False
                            End If
                        End If
                    Else
                        ' After a successful night pass, both adjustment flags are cleared, so the
                        ' day pass starts without the adjustments that were applied to the night.
                        If Not mvarRitmoVerificado_Nocturno Then
                            mvarRitmoVerificado_Nocturno = True
                            ConAjuste = False
                            ConAjusteEnergetico = False
                        End If
                    End If
                End If

                'Segunda verificación de Cálculo de pantallas de día
                If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
                    fRitmos.lblTituloPanel.Text = mvarCadenaTraduccion(188) & " - " & UCase(mvarCadenaTraduccion(915))
                    fRitmos.lblTituloPanel.ForeColor = COLOR_TELSAREX_NARANJA
                    fRitmos.IcoVerificacionRitmos.IconChar = fRitmos.btnRitmosDia.IconChar

                    fRitmos.IcoVerificacionRitmos.Visible = True
                    fRitmos.IcoVerificacionRitmos.IconColor = COLOR_TELSAREX_NARANJA

                    ' Index 1 selects the day calculation, and the popup uses the diurnal range
                    ' control for it.
                    If Calculo_Ritmos_Mf20_Partes(1, ConAjuste, ConAjusteEnergetico, EsLaVerificacionAntesDeGrabar) = False Then
                        ' Failure reporting runs in interactive use, and also in a pre-save check
                        ' when the beacon-reading mode found an energy-balance error. Inside that
                        ' branch, reading mode still suppresses the message box itself.
                        If EsLaVerificacionAntesDeGrabar = False Or (mvarModoLecturaBaliza = True And mvarErrorPorBalanceEnergetico = True) Then
                            If mvarErrorPorCandelasMinimas = True Then
                                MensajedeTipoAjuste = vbCrLf & mvarCadenaTraduccion(967)
                            ElseIf mvarErrorPorLimiteTermico = True Then
                                MensajedeTipoAjuste = vbCrLf & " (" & mvarCadenaTraduccion(952) & ")"
                            End If
                            ' An unadjusted energy-balance error gets the direct handling. Any
                            ' other day failure opens the popup with TipoAjuste 1.
                            If ConAjusteEnergetico = False And mvarErrorPorBalanceEnergetico = True Then
                                pnlPopUp.Visible = False
                                If mvarModoLecturaBaliza = False Then
                                    Dim MsgBalanceEnerNoValido As String = mvarCadenaTraduccion(1017)
                                    If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) Then
                                        If fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then MsgBalanceEnerNoValido &= " (MCL400P)"
                                    End If
                                    MsgBoxOni(MsgBalanceEnerNoValido, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                                End If
                                mvarRitmoVerficado = True
                                If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) Then
                                    If fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then
                                        mvarBalanceSolarHabilitado_PorUsuario = True
                                        mvarBalanceSolarHabilitado_DecisionUsuario = True
                                    Else
                                        mvarBalanceSolarHabilitado_PorUsuario = False
                                        mvarBalanceSolarHabilitado_DecisionUsuario = False
                                    End If
                                Else
                                    mvarBalanceSolarHabilitado_PorUsuario = False
                                    mvarBalanceSolarHabilitado_DecisionUsuario = False
                                End If
                                Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, False, False)
                                Color_Boton_btnVerificar(CTE_COLOR_ROJO, False, True, False)
                                MostrarControles_dePotenciaSolarMf20(True)
                                Me.Cursor = Cursors.Default
                                mvarBotonPulsado_VerificarRitmo = False
                                mvarBotonPulsado_VerificarSolar = False
                                Return False
                            Else
                                Call MostrarPanel_OpcionesCalculoRitmos(1, MensajedeTipoAjuste, ConAjuste, ConAjusteEnergetico)
                            End If
                        End If
                        ' Any day failure ends here with False, whether or not the popup was
                        ' shown.
                        Return False
                    End If
                End If
            End If

            ' Reaching this point means the sector path passed, or the night pass and any required
            ' day pass passed. The popup is hidden and the warning panels are cleared.
            Me.Cursor = Cursors.Default
            mvarRitmoVerficado = True
            pnlPopUp.Visible = False

            MostrarControles_dePotenciaSolarMf20(True)
            pnlWarningPowerInfo.Visible = False
            pnlWarningSolarAvisoOut.Visible = False

            ' In interactive use, tabSolar.Tag True means solar panels are configured. The solar
            ' simulator is then refreshed before the controller decision.
            If EsLaVerificacionAntesDeGrabar = False Then
                'Activamos el siguiente paso que será el Balance energético si tenía activados los paneles solares
                If tabSolar.Tag = True Then 'Si hay paneles siempre actualizamos (rit/sincro)
                    fRitmos.Actualizar_Simulador_Solar_MF20(True)
                End If
                If tabSolar.Tag = True Then '' Si hay paneles solares miramos si hay que activar elcontrolador o no
                    'Vemos si hay que habilitar el controlador solar o no
                    If fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then
                        mvarBalanceSolarHabilitado_PorUsuario = True
                        Color_Boton_btnVerificar(CTE_COLOR_AZUL, True, True, False)
                    Else
                        If mvarBotonPulsado_VerificarRitmo = False Then
                            If MsgBoxOni(mvarCadenaTraduccion(1031), MsgBoxStyle.Question, MsgBoxStyle.YesNo, mvarCadenaTraduccion(1018)) = MsgBoxResult.Yes Then 'Habilitar el controlador solar
                                mvarBalanceSolarHabilitado_PorUsuario = True
                                mvarBalanceSolarHabilitado_DecisionUsuario = True
                                Color_Boton_btnVerificar(CTE_COLOR_AZUL, True, True, False)
                            Else
                                mvarBalanceSolarHabilitado_PorUsuario = False
                                ' Answering No still records that a decision was made, while the
                                ' controller stays off, so the button is painted green instead of
                                ' blue.
                                mvarBalanceSolarHabilitado_DecisionUsuario = True
                                Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, True, False)
                            End If
                        Else
                            mvarBalanceSolarHabilitado_PorUsuario = False
                            Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, False, False)
                            MsgBoxOni(mvarCadenaTraduccion(346), MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
                        End If
                    End If
                Else
                    Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, False, False)
                    MsgBoxOni(mvarCadenaTraduccion(346), MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
                End If
            Else
                ' In a pre-save check no question is asked. Both flags True gives blue. Otherwise
                ' the button is green first. A recorded "no" then repaints green with the third
                ' option on, and no decision with the controller off paints red.
                If mvarBalanceSolarHabilitado_PorUsuario = True And mvarBalanceSolarHabilitado_DecisionUsuario = True Then
                    Color_Boton_btnVerificar(CTE_COLOR_AZUL, True, True, False)
                Else
                    Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, False, False)
                    If (mvarBalanceSolarHabilitado_DecisionUsuario = True) Then
                        If mvarBalanceSolarHabilitado_PorUsuario = False Then
                            Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, True, False)
                        End If
                    Else
                        If mvarBalanceSolarHabilitado_PorUsuario = False Then
                            Color_Boton_btnVerificar(CTE_COLOR_ROJO, False, True, False)
                        End If
                    End If
                    If EsLaVerificacionAntesDeGrabar = False Then
                        MsgBoxOni(mvarCadenaTraduccion(346), MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
                    End If
                End If
            End If
            ' The solar power controls are shown again after the button colour has been settled.
            MostrarControles_dePotenciaSolarMf20(True)


            ' Clearing the button-pressed flags here keeps them from affecting the next
            ' verification.
            mvarBotonPulsado_VerificarRitmo = False
            mvarBotonPulsado_VerificarSolar = False
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            mvarBotonPulsado_VerificarRitmo = False
            mvarBotonPulsado_VerificarSolar = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills the result popup after a failed night (TipoAjuste 0) or day (TipoAjuste 1) pass.
    ''' TipoAjuste only picks which range control appears in the configuration text.
    ''' </summary>
    Private Sub MostrarPanel_OpcionesCalculoRitmos(TipoAjuste As Integer, MensajedeTipoAjuste As String, ConAjuste As Boolean, ConAjusteEnergetico As Boolean)
        Try
            ' Without an energy-balance error, the popup is rebuilt as a red error with the
            ' options panel, "calculate range" preselected and Tag 1 on the next-step button. With
            ' that error, the extra message is only appended to the label's current text.
            If Not mvarErrorPorBalanceEnergetico Then  '--> Error (no llega a definir el ritmo)
                lblPopUpResultado.Top = 118
                lblPopUpResultado.Text = mvarCadenaTraduccion(349) & MensajedeTipoAjuste
                lblPopUpResultado.ForeColor = Color.Red
                lblMensajeExtra.Visible = False
                pnlPopUpOpciones.Visible = True
                rbtCalcularAlcance.Checked = True
                btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
                btnPopUp_PasoSiguiente.Tag = 1   '1 Mostrar dos opciones / 2 Etapas 
                pnlPopUp.Visible = True
                pnlPopUp.BringToFront()
            Else
                ' Appending means the text builds up across calls until the energy-adjustment
                ' branch below overwrites it.
                lblPopUpResultado.Text &= MensajedeTipoAjuste
            End If

            ' Example: with a night range of 12 and rhythm 3, the text is translation 344, ": ",
            ' translation 35, " 12", translation 345, "3.".
            If TipoAjuste = 0 Then lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) & ": " & mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas.Value & mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."
            If TipoAjuste = 1 Then lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) & ": " & mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas_diurno.Value & mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."
            ' This branch runs only when energy adjustment was requested and the balance still
            ' fails. It replaces the configuration text so that it also includes peak hours and
            ' latitude, and it switches the popup to the staged flow.
            If ConAjusteEnergetico = True And mvarErrorPorBalanceEnergetico = True Then

                If TipoAjuste = 0 Then
                    lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) & ": " & mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas.Value & mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."
                    lblPopUpCadenaConfiguracion.Text &= vbCrLf & vbCrLf & Label8.Text & ": " & nudRitmoHorasPico.Value & ", " & Label3.Text & ": " & nudRitmosLatitud.Value & " " & cmbLatitud.Text
                ElseIf TipoAjuste = 1 Then
                    lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) & ": " & mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas_diurno.Value & mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."
                    lblPopUpCadenaConfiguracion.Text &= vbCrLf & vbCrLf & Label8.Text & ": " & nudRitmoHorasPico.Value & ", " & Label3.Text & ": " & nudRitmosLatitud.Value & " " & cmbLatitud.Text
                End If
                lblPopUpResultado.Top = 118
                ' The result text is reset to the base error here, which discards anything
                ' appended earlier.
                lblPopUpResultado.Text = mvarCadenaTraduccion(349)
                lblPopUpResultado.ForeColor = Color.Red
                lblMensajeExtra.Text = mvarCadenaTraduccion(352)
                btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                ' Tag 2 overwrites any Tag 1 set above, so the button reflects the energy-balance
                ' case.
                btnPopUp_PasoSiguiente.Tag = 2   '1 Mostrar dos opciones / 2 Etapas 
                pnlPopUp.Visible = True
                pnlPopUp.BringToFront()
                btnPopUp_PasoSiguiente.Enabled = True
                ' The cursor timer is stopped while the popup waits for the user's choice.
                frmMain.tmrGetCursor.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
