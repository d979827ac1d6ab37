' Verifies a selected rhythm in phases and steps the user through the results in a popup panel.
' Calculo_FASES runs phase 1, which compares the required intensity with the beacon's maximum and
' derives a PWM percentage. It then either finishes at once (solar panel index 4) or saves duty
' and PWM in mvarFasesDuty and mvarFasesPWM and fires the next-step click handler, which runs
' phases 2 and 3. The handler knows which step the popup is on from three things together: the
' button's Text, its Tag (1, 2 or 3) and whether pnlPopUpOpciones is visible. The flags
' mvarRitmoVerficado, mvarEstamosEnProcesoCalculoDeRitmos and mvarCancelarCalculos are shared with
' the rest of the form.
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.WinForms.ListView
Imports Syncfusion.WinForms.ListView.Enums
Imports Syncfusion.Windows.Forms

Partial Public Class frmRitmos
    Inherits Form

    ''' <summary>
    ''' Returns the largest value found in the even columns 6 to 26 of every grid row whose cInd
    ''' matches the selected rhythm, and logs it with that row's name and the GPS sync offset. Cell
    ''' values are compared through late-bound conversion, so a non-empty, non-numeric cell throws
    ''' and the function returns 0.
    ''' </summary>
    Private Function GetRitmo_MayorTiempoOscuridad() As Single
        Try

            Dim RowPosicionRitmo As Integer = 0
            Dim Duty As Single = 0
            ' Several rows may match. The maximum is taken across all of them, and
            ' RowPosicionRitmo keeps the row where it was found.
            For i As Integer = 0 To dgvRitmos.RowCount - 1
                If nudRitmoSeleccionado.Value = dgvRitmos.Item("cInd", i).Value Then
                    ' Step 2 visits columns 6, 8, …, 26 (eleven columns). Odd columns are never
                    ' read.
                    For j As Integer = 6 To 27 Step 2
                        ' Empty cells are skipped. Because the test is a strict "<", a tie keeps
                        ' the first cell found.
                        If dgvRitmos(j, i).Value <> "" Then
                            If Duty < dgvRitmos(j, i).Value Then
                                Duty = dgvRitmos(j, i).Value
                                RowPosicionRitmo = i
                            End If
                        End If

                    Next
                End If
            Next

            ' If nothing matched, Duty stays 0 and RowPosicionRitmo stays 0, so the log names the
            ' first grid row.
            AddLogRitmos(dgvRitmos.Item("cNombre", RowPosicionRitmo).Value & " Max Osc: " & Duty & "  <===  Offset sincronismo = " & fGPS.nudMF20OffsetSincronismo.Value, True)
            Return Duty

        Catch ex As Exception

            If mvarMostrarMsgBox Then Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , "")

            ' An error also returns 0, so a caller cannot tell a failure apart from a rhythm that
            ' has no values.
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Entry point of the phase check. Only phase 1 runs here; phases 2 and 3 run inside
    ''' BtnPopUp_PasoSiguiente_Click, which reads the duty and PWM saved by this routine.
    ''' </summary>
    Private Sub Calculo_FASES()
        Try
            Dim Duty As Double = 0
            Dim PWM As Double = 0

            Try

                ' If the preliminary data check fails, the busy-cursor timer is stopped and
                ' nothing is calculated.
                If VerificarDatosPreviosParaCalculoFases(True) = False Then
                    frmMain.tmrGetCursor.Enabled = False
                    Exit Sub
                End If

                ' Cleared first so that phase 3 never uses duty and PWM from an earlier run when
                ' phase 1 takes the index-4 path or fails.
                mvarFasesDuty = 0
                mvarFasesPWM = 0

                ' Presentando PopUp.
                lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) & ": " & mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas.Value & mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."

                ' Duty and PWM come back ByRef from phase 1. Duty is filled by GetRitmo; PWM is
                ' filled only when the maximum intensity is enough.
                If Calculos_FASE_1(Duty, PWM) Then
                    ' **************************************************************************************************************************
                    ' AQUÍ ESTAMOS GRABANDO LA BALIZA (presupuesto) e informando al usuario que hemos terminado
                    ' **************************************************************************************************************************

                    If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = 4 Then
                        ' Miramos si es un tipo "BL360 Bateria Ext.Fija", y guarda y sale.

                        AddLogRitmos(vbCrLf & vbCrLf & "FASE 1 OK + MBL360  => HEMOS TERMINADO OK." & vbCrLf & vbCrLf, Color.DarkViolet, True)

                        ' Index-4 configuration: phase 1 alone settles the result. The button gets
                        ' the close text, so the next click takes the close path at the top of the
                        ' click handler.
                        lblPopUpResultado.Top = pnlPopUp.Top
                        lblPopUpResultado.Text = mvarCadenaTraduccion(354)

                        AddLogRitmos(mvarCadenaTraduccion(354) & vbCrLf, Color.DarkViolet, True)

                        lblPopUpResultado.ForeColor = COLOR_AZUL_TELSAREX
                        btnPopUp_PasoSiguiente.Enabled = True
                        btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)

                        lblMensajeExtra.Text = ""
                        lblMensajeExtra.Visible = False

                        pnlPopUpOpciones.Visible = False
                        frmMain.tmrGetCursor.Enabled = False

                        ' Con esta marca, al pulsar Grabar Ritmo, no se hace FASE 2 y 3
                        mvarRitmoVerficado = True

                        Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, True)
                    Else
                        ' Kept in form fields because the click handler passes them to
                        ' Calculos_FASE_3.
                        mvarFasesDuty = Duty
                        mvarFasesPWM = PWM

                        lblMensajeExtra.Top = pnlPopUp.Top

                        lblPopUpResultado.Top = 118
                        lblPopUpResultado.Text = mvarCadenaTraduccion(346)
                        lblPopUpResultado.ForeColor = COLOR_AZUL_TELSAREX

                        pnlPopUpOpciones.Visible = False

                        ' Overrides the Top value set a few lines above, placing the extra message
                        ' 30 pixels below the result label.
                        lblMensajeExtra.Top = lblPopUpResultado.Top + 30
                        lblMensajeExtra.Visible = True
                        lblMensajeExtra.Text = mvarCadenaTraduccion(347)

                        btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
                        ' Tag 1 with the options panel hidden sends the forced click below into
                        ' the branch that runs phases 2 and 3.
                        btnPopUp_PasoSiguiente.Tag = 1

                        ' The panel is shown before the handler is called directly with Nothing
                        ' arguments, so the phase 2/3 results appear in the same popup without a
                        ' user click.
                        pnlPopUp.Visible = True
                        pnlPopUp.BringToFront()

                        ' Disparamos botón como si se hubiera pulsado para que pase a la siguiente fase automáticamente
                        BtnPopUp_PasoSiguiente_Click(Nothing, Nothing)
                    End If
                Else
                    ' **************************************************************************************************************************
                    ' AQUÍ MOSTRAMOS LA PANTALLA PARA QUE EL USUARIO ESCOJA SI QUIERE VER EL PRESUPUESTO, EXPLICACIONES O ADMITIR PÉRDIDA DE ALCANCE
                    ' **************************************************************************************************************************

                    ' No se ha conseguido Cumplir el ALCANCE. Hay que decidir alcanzar lo que se pueda (y ver la infor) o quitarse el ritmo de encima.
                    lblPopUpResultado.Top = 118
                    ' Phase 1 failed. The options panel is shown with Tag 1, so the next click
                    ' goes to the Tag 1 branch of the click handler (close, retry for B360, or
                    ' range calculation for other types).
                    lblPopUpResultado.Text = mvarCadenaTraduccion(349)

                    lblPopUpResultado.ForeColor = Color.Red

                    lblMensajeExtra.Visible = False

                    pnlPopUpOpciones.Visible = True
                    rbtCalcularAlcance.Checked = True         ' De entrada siempre sugerimos calcular alcance.

                    ' The flag is set True in phase 1 only when the maximum intensity is enough,
                    ' so a False value here comes from state outside this routine.
                    If mvarAjusteLimiteTermico_Valido = False Then
                        ' Si en el cálculo no se ha podido completar por Ajuste Límite Térmico, sugerimos también ahí esa operativa.
                        If InStr(rbtCalcularAlcance.Text, mvarCadenaTraduccion(952)) = 0 Then
                            ' The InStr test above keeps the suffix from being appended again on
                            ' repeated failures, because the radio button text persists between
                            ' runs.
                            rbtCalcularAlcance.Text = rbtCalcularAlcance.Text & " (" & mvarCadenaTraduccion(952) & ")"
                        End If
                    End If

                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
                    btnPopUp_PasoSiguiente.Tag = 1

                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()
                End If

            Catch ex As Exception
                ' The inner and outer handlers both show the exception text. The inner one catches
                ' everything raised inside, so the outer one only covers the two assignments
                ' before it.
                Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , "")
            End Try

        Catch ex As Exception
            Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , "")
        End Try
    End Sub

    ''' <summary>
    ''' Acts as a small state machine. Close text means close and reset. A hidden options panel
    ''' means run phases 2 and 3. A visible options panel means act on the chosen radio button,
    ''' according to Tag 1 (phase 1 failed) or Tag 2 (energy check failed).
    ''' </summary>
    Private Sub BtnPopUp_PasoSiguiente_Click(sender As Object, e As EventArgs) Handles btnPopUp_PasoSiguiente.Click
        Try

            ' Text is compared rather than Tag. Every final state (success, phase failure, Tag 3)
            ' sets this text, and RbtCerrar_CheckedChanged sets it too while rbtCerrar is checked.
            If btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350) Then
                ' Estaba mostrando el botón "Cerrar" y se ha pulsado.
                ' Esto es una muestra que ha habido un problema o limitación en la definición del ritmo.
                ' La definición del ritmo ha quedado abandonada, y no se ha puesto en el Registro de comunicación.
                mvarBotonPulsado_VerificarRitmo = False
                mvarBotonPulsado_VerificarSolar = False
                mvarEstamosEnProcesoCalculoDeRitmos = False
                pnlPopUp.Visible = False
                Exit Sub
            End If

            ' Reached from the automatic call in Calculo_FASES, which leaves the options hidden
            ' with Tag 1.
            If pnlPopUpOpciones.Visible = False Then
                ' el usuario ha dicho que quiere intentarlo otra vez.

                ' Presentando PopUp.

                lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) & ": " & mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas.Value & mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."

                lblPopUpCadenaConfiguracion.Text = lblPopUpCadenaConfiguracion.Text & vbCrLf & vbCrLf &
                                               Label8.Text & ": " & nudRitmoHorasPico.Value & ", " & Label3.Text & ": " & nudRitmosLatitud.Value & " " & cmbLatitud.Text

                Dim HE As Double = 0
                Dim ED As Double = 0

                ' Both phases run before either result is checked, so phase 3 runs even when phase
                ' 2 fails. ED and HE are filled ByRef.
                Dim TestCalculo_FASE_2_OK As Boolean = Calculos_FASE_2(ED)
                Dim TestCalculo_FASE_3_OK As Boolean = Calculos_FASE_3(mvarFasesDuty, mvarFasesPWM, HE)

                pnlPopUpOpciones.Visible = False

                lblPopUpResultado.Text = ""

                ' A phase failure sets the close text and Tag 2, so the next click ends at the
                ' close path at the top.
                If TestCalculo_FASE_2_OK = False Then
                    lblPopUpResultado.Text = mvarCadenaTraduccion(351)
                    lblPopUpResultado.ForeColor = Color.Red

                    lblMensajeExtra.Text = mvarCadenaTraduccion(352)

                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                    btnPopUp_PasoSiguiente.Tag = 2

                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()

                    btnPopUp_PasoSiguiente.Enabled = True
                    frmMain.tmrGetCursor.Enabled = False

                    Exit Sub
                End If

                If TestCalculo_FASE_3_OK = False Then
                    lblPopUpResultado.Text = mvarCadenaTraduccion(353)
                    lblPopUpResultado.ForeColor = Color.Red

                    lblMensajeExtra.Text = mvarCadenaTraduccion(352)

                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                    btnPopUp_PasoSiguiente.Tag = 2

                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()

                    btnPopUp_PasoSiguiente.Enabled = True
                    frmMain.tmrGetCursor.Enabled = False

                    Exit Sub
                End If

                ' Equal energies count as success. The comparison uses the unrounded values, so ED
                ' = 4.996 and HE = 5.0 fails even though both are shown as 5.
                If TestCalculo_FASE_2_OK And TestCalculo_FASE_3_OK And ED >= HE Then
                    ' ENERGIA DISPONIBLE es mayor o igual a Energía consumida.

                    lblPopUpResultado.Top = pnlPopUp.Top
                    lblPopUpResultado.Text = mvarCadenaTraduccion(354)

                    ' Math.Round(…, 2) affects only the logged figures, not the decision above.
                    AddLogRitmos(mvarCadenaTraduccion(354) & vbCrLf & vbCrLf & "(" & mvarCadenaTraduccion(355) & " = " & Math.Round(ED, 2) & " >= " & Math.Round(HE, 2) & " = " & mvarCadenaTraduccion(356) & vbCrLf, Color.DarkViolet, True)

                    btnPopUp_PasoSiguiente.Enabled = True
                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                    lblMensajeExtra.Visible = False
                    frmMain.tmrGetCursor.Enabled = False

                    ' Con esta marca, al pulsar Grabar Ritmo, no se hace FASE 2 y 3
                    mvarRitmoVerficado = True

                    Call Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, True)
                Else
                    ' Failure path. The label text set here is replaced at the later assignment in
                    ' this branch, so the ED/HE figures reach the user only through the log.
                    lblPopUpResultado.Text = mvarCadenaTraduccion(357) & vbCrLf & vbCrLf & "(" & mvarCadenaTraduccion(355) & " = " & Math.Round(ED, 2) & " < " & Math.Round(HE, 2) & " = " & mvarCadenaTraduccion(356) & vbCrLf & vbCrLf & vbCrLf

                    lblPopUpResultado.ForeColor = Color.Red

                    AddLogRitmos("Con esta configuración no es posible continuar. No se grabará la baliza." & vbCrLf & vbCrLf & "(Energía generada = " & Math.Round(ED, 2) & " < " & Math.Round(HE, 2) & " = " & mvarCadenaTraduccion(356), Color.DarkViolet, True)

                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)

                    lblPopUpResultado.Text = mvarCadenaTraduccion(358)
                    lblPopUpResultado.ForeColor = Color.Red

                    lblMensajeExtra.Visible = False

                    ' Options are shown with Tag 2, so the next click goes to the Tag 2 branch,
                    ' which starts the range adjustment.
                    pnlPopUpOpciones.Visible = True
                    rbtCerrar.Checked = False
                    rbtCalcularAlcance.Checked = True         ' De entrada siempre sugerimos calcular alcance.

                    btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
                    btnPopUp_PasoSiguiente.Tag = 2

                    pnlPopUp.Visible = True
                    pnlPopUp.BringToFront()
                End If

            Else ' El PopUp tiene las opciones de GRABAR o CALCULAR ALCANCE y las opciones siguientes de FASE 2 y 3.  Ver mas arriba.
                ' Tag 1 is set both by Calculo_FASES on failure and on its success path. With the
                ' options visible, only the failure case reaches this point.
                If btnPopUp_PasoSiguiente.Tag = 1 Then   ' Hemos ejecutado la verificación de FASE 3 del total en 1 parada (esta en la FASE 1).
                    If rbtCerrar.Checked Then
                        ' el usuario ha dicho que quiere GRABAR la baliza
                        pnlPopUp.Visible = False

                    ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                        ' No hay ajustes de alcance
                        ' Seguimos con los calculos de FASES 2 y 3
                        Call BtnRitmoAjusteCandelas_Click(Nothing, Nothing)
                        Call btnRitmosCalcularFases_Click(Nothing, Nothing)

                    Else  ' Tiene que ser el RBT "Calcular Alcance" marcado.

                        ' The disabled button and the busy flag bracket the long calculation. If
                        ' it throws, the catch at the end restores both.
                        btnPopUp_PasoSiguiente.Enabled = False
                        mvarEstamosEnProcesoCalculoDeRitmos = True

                        Call CALCULO_RITMOS_MF20(True, False, False)

                        mvarEstamosEnProcesoCalculoDeRitmos = False
                        btnPopUp_PasoSiguiente.Enabled = True
                        Cursor = Cursors.Default

                    End If
                ElseIf btnPopUp_PasoSiguiente.Tag = 2 Then   'FASE 2, FASE 3 y Cumple el Alcance !!

                    ' Disabled while the adjustment runs. Every path below and the catch re-enable
                    ' it.
                    btnPopUp_PasoSiguiente.Enabled = False

                    ' El usuario ha pulsado cerrar Y ha escogido "Grabar" o "cerrar de entrada"  .. o ha pulsado el botón VERIFICAR COM-RITMO
                    If rbtCerrar.Checked Then
                        ' el usuario ha dicho que quiere GRABAR la baliza
                        pnlPopUp.Visible = False
                    Else
                        lblMensajeExtra.Text = ""
                        lblMensajeExtra.Visible = True
                        pnlPopUpOpciones.Visible = False

                        lblPopUpResultado.Top = pnlPopUpOpciones.Top
                        lblPopUpResultado.Text = ""

                        Dim TestCalculos As Boolean

                        ' B360 adjusts through ProcesoIterativo_AjusteAlcance_FASES and continues
                        ' to the result display. Other types run CALCULO_RITMOS_MF20 and leave the
                        ' popup as it is.
                        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                            TestCalculos = ProcesoIterativo_AjusteAlcance_FASES(True, True)
                        Else
                            btnPopUp_PasoSiguiente.Enabled = False
                            mvarEstamosEnProcesoCalculoDeRitmos = True

                            TestCalculos = CALCULO_RITMOS_MF20(True, True, False)

                            mvarEstamosEnProcesoCalculoDeRitmos = False
                            btnPopUp_PasoSiguiente.Enabled = True

                            Cursor = Cursors.Default

                            ' Exits before the result block, so the panel keeps the state it had
                            ' before the MF20 calculation and Tag stays 2.
                            Exit Sub
                        End If

                        ' On success mvarRitmoVerficado is set, the same marker the phase 1 and
                        ' energy-check successes set.
                        If TestCalculos Then
                            lblPopUpResultado.Text = mvarCadenaTraduccion(354)
                            lblPopUpResultado.ForeColor = COLOR_AZUL_TELSAREX

                            frmMain.tmrGetCursor.Enabled = False

                            ' Con esta marca, al pulsar Grabar Ritmo, no se hace FASE 2 y 3
                            mvarRitmoVerficado = True

                            Call Color_Boton_btnVerificar(CTE_COLOR_VERDE, True, True)
                        Else
                            lblPopUpResultado.Text = mvarCadenaTraduccion(349)
                            lblPopUpResultado.ForeColor = Color.Red

                        End If

                        lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) & ": " & mvarCadenaTraduccion(35) & " " & nudRitmoAlcanceMillas.Value & mvarCadenaTraduccion(345) & nudRitmoSeleccionado.Value & "."

                        lblPopUpCadenaConfiguracion.Text = lblPopUpCadenaConfiguracion.Text & vbCrLf & vbCrLf &
                                                      Label8.Text & ": " & nudRitmoHorasPico.Value & ", " & Label3.Text & ": " & nudRitmosLatitud.Value & " " & cmbLatitud.Text

                        lblMensajeExtra.Visible = False
                        pnlPopUpOpciones.Visible = False
                        btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)
                        ' Tag 3 with the close text: the next click closes through the check at
                        ' the top of the handler.
                        btnPopUp_PasoSiguiente.Tag = 3

                        pnlPopUp.Visible = True
                        pnlPopUp.BringToFront()

                        btnPopUp_PasoSiguiente.Enabled = True
                    End If

                End If
            End If



        Catch ex As Exception
            ' Errors are swallowed silently. Only the button and the busy flag are restored, and
            ' the popup stays as it was.
            btnPopUp_PasoSiguiente.Enabled = True
            mvarEstamosEnProcesoCalculoDeRitmos = False
        End Try
    End Sub

    Private Sub BtnPopUpCancelar_Click(sender As Object, e As EventArgs) Handles btnPopUpCancelar.Click
        Try

            ' For MF20 the solar simulator is refreshed only when tabSolar's Tag is True, the tab
            ' is visible and it is the selected tab.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If tabSolar.Tag = True Then
                    If tabSolar.Visible Then
                        If tabControl.SelectedTab.Name = tabSolar.Name Then
                            Call fRitmos.Actualizar_Simulador_Solar_MF20(True)
                        End If
                    End If
                End If

            End If

            mvarBotonPulsado_VerificarRitmo = False
            mvarBotonPulsado_VerificarSolar = False
            ' This goes through fRitmos while the click handler clears the same flag on the
            ' current instance. Both point to one object only when fRitmos is this form.
            fRitmos.mvarEstamosEnProcesoCalculoDeRitmos = False   ' renovamos esta marca porque el usuario ha pulsado cancelar y la rutina se ha parado

            ' Set here and not cleared in this code, so whatever reads it sees the cancellation
            ' until something resets it.
            mvarCancelarCalculos = True
            pnlPopUp.Visible = False
            Cursor = Cursors.Default

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by both radio buttons. Whichever one changes, the button text follows rbtCerrar's
    ''' state, and the click handler's close test depends on that text.
    ''' </summary>
    Private Sub RbtCerrar_CheckedChanged(sender As Object, e As EventArgs) Handles rbtCerrar.CheckedChanged, rbtCalcularAlcance.CheckedChanged
        Try
            ' Skips events raised before the translation array exists, for example while controls
            ' are first initialized.
            If IsNothing(mvarCadenaTraduccion) Then Exit Sub

            If rbtCerrar.Checked Then
                btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(350)

            Else
                btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Phase 1 works out the intensity the rhythm needs and checks it against the beacon's maximum.
    ''' Example: 100 cd effective with TdestMin 0.2 gives 100 × 0.3 / 0.2 = 150 needed. With
    ''' IoMaxima 1000 and Fpwm 1, PWM = ceil(150 × 100 / 1000) = 15. Returns True when the
    ''' requirement can be met, possibly after a thermal adjustment that lowers the candela setting.
    ''' </summary>
    Private Function Calculos_FASE_1(ByRef Duty As Double, ByRef PWM As Double) As Boolean
        Try
            Dim PanelSolar As Integer = fConfiguracion.cmbConfProPanelesSolares.SelectedIndex
            Dim CandelasEfectivas As Integer = CInt(nudRitmoAlcanceCandelas.Value)

            AddLogRitmos(vbCrLf & "    *******    FASE 1   *********" & vbCrLf & vbCrLf, Color.Brown, mvarMostrarMensajesLogRitmos)
            AddLogRitmos("Alcance (MN): " & nudRitmoAlcanceMillas.Value & " ==> ", mvarMostrarMensajesLogRitmos)
            ' The minimum-candela table is indexed by range minus 1. A range of 0 gives index -1,
            ' which throws and lands in the catch, returning False.
            AddLogRitmos("I efectiva (Cd): " & nudRitmoAlcanceCandelas.Value & "  Según tabla de Conversión de Alcance: " & vCandelasEfectivasMin(CInt(nudRitmoAlcanceMillas.Value - 1)) & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)

            If nudRitmoAlcanceCandelas.Value <> vCandelasEfectivasMin(CInt(nudRitmoAlcanceMillas.Value - 1)) Then
                AddLogRitmos("EL USUARIO HA ESTABLECIDO SU PROPIO VALOR DE CANDELAS!! NO COINCIDE CON EL MÍNIMO!" & vbCrLf & vbCrLf, Color.DarkBlue, mvarMostrarMensajesLogRitmos)
            End If

            AddLogRitmos("Ritmo elegido: " & nudRitmoSeleccionado.Value & " ==> " & vbCrLf, Color.DarkViolet, mvarMostrarMensajesLogRitmos)

            Dim TdestMin As Single = 0
            Dim IoNecesaria As Single
            Dim IoMaxima As Integer
            Dim IoMinima As Integer

            ' GetRitmo fills TdestMin and Duty ByRef. On failure the caller receives False and
            ' Duty may be left unset.
            If GetRitmo(CInt(nudRitmoSeleccionado.Value), TdestMin, Duty, mvarMostrarMensajesLogRitmos) = False Then
                If mvarMostrarMsgBox Then Call MsgBoxOni(mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)

                AddLogRitmos(vbCrLf & "Ritmo no encontrado en la tabla o no válido. No es posible continuar" & vbCrLf, True)
                Return False
            End If

            IoNecesaria = CandelasEfectivas * (0.1 + TdestMin) / TdestMin
            IoNecesaria = Math.Round(IoNecesaria, 2)

            AddLogRitmos("TdestMin: " & TdestMin & " ==> ", Color.Violet, mvarMostrarMensajesLogRitmos)
            AddLogRitmos("IoNecesaria = Iefectiva * (0.1 + TdestMin) / TdestMin = " & IoNecesaria & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)

            ' The maximum comes from the panel, colour and divergence chosen on the configuration
            ' form. The minimum is entry 9 of the B360 table, converted with CInt.
            IoMaxima = GetIoMaxBaliza(PanelSolar, fConfiguracion.cmbConfProColor.SelectedIndex, CInt(fConfiguracion.cmbConfProDivergencia.Text), -1)
            IoMinima = CInt(GetTabla_B360(9))

            AddLogRitmos("IoMaxima: " & IoMaxima & "  Según tabla de Intensidades de Balizas." & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)
            AddLogRitmos("IoMinima: " & IoMinima & "  Según tabla de Intensidades de Balizas." & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)

            If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = 4 Then
                ' Index-4 configurations also need at least 1% of the maximum, rounded up; for
                ' example IoMaxima 1000 requires IoNecesaria ≥ 10. When this fails, the range
                ' option's wording is switched from maximum to minimum.
                Dim IoUnoPorCiento As Integer = CInt(Math.Ceiling(IoMaxima * 0.01))

                If IoNecesaria < IoUnoPorCiento Then
                    fRitmos.rbtCalcularAlcance.Text = mvarCadenaTraduccion(185).Replace("max", "min").Replace("máx", "min")
                    AddLogRitmos("ERROR: IoNecesaria < Io (1%) => " & IoNecesaria & " < " & IoUnoPorCiento & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)
                    Return False
                End If
            End If

            If IoMaxima >= IoNecesaria Then
                Dim Fpwm As Single = CSng(fConfiguracion.nudConfProFpwm.Value)

                ' Rounded up so the delivered intensity never falls below the requirement. A
                ' result of 0 is raised to 1.
                PWM = Math.Ceiling(IoNecesaria * 100 / (IoMaxima * Fpwm))
                If PWM = 0 Then PWM = 1

                txtPowerPWM.Text = PWM

                ' PWMmin is the minimum intensity as a percentage of the maximum; for example 50 /
                ' 1000 gives CInt(5) = 5. The default of 3 is used only when IoMaxima is 0. CInt
                ' rounds half to even.
                Dim PWMmin As Integer = 3
                If IoMaxima > 0 Then
                    PWMmin = CInt(IoMinima * 100 / IoMaxima)
                End If

                If IsNumeric(PWMmin) AndAlso PWMmin > 0 AndAlso PWM < PWMmin Then
                    PWM = PWMmin
                End If

                AddLogRitmos(mvarCadenaTraduccion(314) & vbCrLf & vbCrLf & "IoMaxima = " & IoMaxima & " >= " & IoNecesaria & " = IoNecesaria" & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)
                AddLogRitmos("IoMaxima * FPWM = " & IoMaxima & " x " & Fpwm & " = " & IoMaxima * Fpwm & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)
                AddLogRitmos("%PWM = " & PWM & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)
                AddLogRitmos("%PWMmin = " & PWM & vbCrLf & vbCrLf, True)

                ' Set True before the thermal check. The paths below do not set it False.
                mvarAjusteLimiteTermico_Valido = True

                ' Only index-4 configurations are checked against the thermal limit, using Duty
                ' and PWM.
                If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = 4 AndAlso Verificacion_LimiteTermico_B360(Duty, PWM) = False Then
                    If mvarCalculoFase1360_ConAjusteLimiteTermico Then
                        AddLogRitmos("** AJUSTE DEL LIMITE TERMICO **" & vbCrLf & vbCrLf, Color.Brown, True)

                        Dim LimTermico As Integer = CInt(GetTabla_B360(8))
                        ' Duty is treated as a percentage. Example: limit 5 and Duty 20 give 5 /
                        ' 0.2 = 25, floored to one decimal.
                        Dim pLed As Double = Math.Floor(LimTermico / (Duty * 0.01) * 10) / 10

                        AddLogRitmos("pLed = LimTermico / Duty(%) = " & LimTermico & " / " & Duty & "(%) = " & pLed & vbCrLf & vbCrLf, True)

                        Dim pMax As String = GetTabla_B360(6)
                        ' Scales the maximum by pLed over the table's maximum power. With pLed 25,
                        ' pMax 50 and IoMaxima 1000 this gives 500 cd.
                        Dim Intensidad As Double = pLed / CDbl(pMax) * IoMaxima

                        AddLogRitmos("Intensidad (Cd) = pLed / pMax * IoMaxima = " & pLed & " / " & pMax & " * " & IoMaxima & " = " & Intensidad & vbCrLf & vbCrLf, True)

                        ' Continuing the example: ceil(500 × 100 / (1000 × 1)) = 50%.
                        PWM = Math.Ceiling(Intensidad * 100 / (IoMaxima * Fpwm))

                        AddLogRitmos("PWM = IoAajustada * 100 / (IoMaxima * Fpwm) = " & PWM & vbCrLf & vbCrLf, True)

                        ' Steps PWM down by 1 until the thermal check passes. It can reach 0,
                        ' which the next statement raises back to 1 whether or not the check
                        ' passed at 1.
                        While Verificacion_LimiteTermico_B360(Duty, PWM) = False And PWM >= 1
                            AddLogRitmos("Error en verificación de limite termico. Iterando por PWM: " & (PWM - 1) & vbCrLf, Color.CornflowerBlue, True)
                            PWM = PWM - 1
                        End While

                        If PWM = 0 Then PWM = 1

                        txtPowerPWM.Text = PWM

                        ' Recomputes the intensity from the final PWM; for example 50 / 100 × 1000
                        ' = 500 cd.
                        Intensidad = PWM / 100 * (IoMaxima * Fpwm)

                        ' Inverse of the IoNecesaria formula: floor(500 × 0.2 / 0.3) = 333 cd
                        ' effective.
                        Dim IeAjustada As Double = Math.Floor(Intensidad * TdestMin / (TdestMin + 0.1))

                        AddLogRitmos("IeAjustada = Intensidad (Cd) * TdestMin / (TdestMin + 0.1)) = " & IeAjustada & vbCrLf & vbCrLf, True)

                        ' Writes the reduced candela value back into the input and marks the range
                        ' controls red. That changes the inputs the later phases read.
                        nudRitmoAlcanceCandelas.Value = CDec(IeAjustada)
                        nudRitmoAlcanceCandelas.ForeColor = Color.Red
                        nudRitmoAlcanceMillas.ForeColor = Color.Red

                        ' Returns True after an adjustment, so Calculo_FASES treats it as a phase
                        ' 1 success.
                        Return True
                    End If

                    ' Thermal check failed and adjustment is not enabled. The caller shows the
                    ' options panel.
                    Return False
                End If

                Return True
            End If

            ' Restores the range option's original wording, undoing the maximum-to-minimum
            ' replacement made by the 1% check.
            fRitmos.rbtCalcularAlcance.Text = mvarCadenaTraduccion(185)
            AddLogRitmos(mvarCadenaTraduccion(315) & vbCrLf & vbCrLf & "IoMaxima = " & IoMaxima & " < " & IoNecesaria & " = IoNecesaria" & vbCrLf & vbCrLf, mvarMostrarMensajesLogRitmos)
            Return False

        Catch ex As Exception

            ' Any error, including a bad table index or conversion, is reported only when message
            ' boxes are enabled, and the function returns False.
            If mvarMostrarMsgBox Then Call MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

            Return False
        End Try
    End Function

End Class
