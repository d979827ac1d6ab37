' Drives a photocell settings form where a night threshold and a day threshold, kept at least
' mvarSaltoUmbralesNocheDia apart, are set either in two numeric boxes or by picking one of ten
' preset levels on a slider. The two box handlers and the slider handler feed each other through
' RecalcularNivel and two guard flags: a slider move writes both boxes, while a box edit moves the
' slider only when the pair matches a preset exactly. Inicializar_Formulario must run before the
' slider is used, because it fills the preset tables. The two combo handlers also show, hide, move
' and enable controls on this form and on fTelemandos, fRitmos, frmMain and fConfiguracion,
' depending on beacon type and user mode.
Imports Syncfusion.Windows.Forms.Tools

Public Class frmFotocelula

    Public mvarFormularioModificado As Boolean = False
    ''' <summary>
    ''' Preset night thresholds indexed by slider level; filled by CargarVectores_UmbralesDiaNoche
    ''' and read by the slider handler and RecalcularNivel.
    ''' </summary>
    Private vUmbralNoche() As Integer
    ''' <summary>
    ''' Preset day thresholds at the same indexes as vUmbralNoche; at every filled index the day
    ''' value is the night value plus 20.
    ''' </summary>
    Private vUmbralDia() As Integer
    ''' <summary>
    ''' True while the slider handler is writing the boxes, so the box handlers exit at once and
    ''' neither check nor clamp the table values.
    ''' </summary>
    Public mvarActualizandoSlider As Boolean = False
    ''' <summary>
    ''' True while a box handler runs RecalcularNivel, so the slider handler only refreshes and does
    ''' not overwrite the boxes with table values.
    ''' </summary>
    Private mvarActualizandoSliderDesdeNuds As Boolean = False

    Protected Overrides ReadOnly Property CreateParams() As CreateParams ' Para evitar flickering
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which makes Windows paint the form and all its child
            ' controls together through a double buffer.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Sets up texts, formats and the preset tables, then calls DetectarCambioDeContenido last. Any
    ''' exception is only written to the console, so a failure in one step leaves the rest of the
    ''' sequence unrun.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            Inicializar_Textos_Formulario()

            ModControles.DarFormato_BordeBotones(btnTestOn)

            DarFormato_DateTimeEdit(dtpFotoHibernacion_FechaIni)
            DarFormato_DateTimeEdit(dtpFotoHibernacion_FechaFin)

            ' The tables must be filled before any slider event arrives, since
            ' sldNiveles_ValueChanged indexes them directly.
            CargarVectores_UmbralesDiaNoche()

            DetectarCambioDeContenido(Me)
        Catch ex As Exception
            Console.WriteLine("IniForm_Telemandos: " & ex.Message)
        End Try
    End Sub

    Sub Inicializar_Textos_Formulario()
        ' Any failing statement is skipped and the following ones still run, so one missing
        ' translation does not stop the other titles or the combo setup.
        On Error Resume Next

        ModComun.AddTitleGbox(gboxFotocelula, mvarCadenaTraduccion(293), 250)
        ModComun.AddTitleGbox(gboxFotoHibernacionCalendario, mvarCadenaTraduccion(294), 200)

        ModComun.AddTitleGbox(gboxBotonTest, "  " & mvarCadenaTraduccion(296) & "  ", 200)

        ModComun.AddTitleGbox(gboxOperationMode, mvarCadenaTraduccion(942), 200)


        ' The three entries become combo indexes 0, 1 and 2, which
        ' CmbFotoMf20RelojAstronomico_SelectedIndexChanged handles as three separate modes.
        Dim ListaRelojAstronomico As New List(Of String)
        ListaRelojAstronomico.Add(mvarCadenaTraduccion(610))
        ListaRelojAstronomico.Add(mvarCadenaTraduccion(914))
        ListaRelojAstronomico.Add(mvarCadenaTraduccion(890))

        cmbFotoMf20RelojAstronomico.DropDownListView.ItemHeight = 23
        cmbFotoMf20RelojAstronomico.DataSource = ListaRelojAstronomico
        ' Setting the index raises SelectedIndexChanged, which applies mode 0 (panels hidden,
        ' offset zeroed) straight away.
        cmbFotoMf20RelojAstronomico.SelectedIndex = 0
    End Sub

    Private Sub frmTelemandos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub DarFormato_NumText(ctrlIn As Syncfusion.WinForms.Input.SfNumericTextBox, NumDecimales As Integer)
        Try
            ' The invariant culture's NumberFormatInfo is read-only, so a clone is edited instead;
            ' the empty group separator removes thousands separators and NumDecimales sets how
            ' many decimals are shown.
            Dim nfi As System.Globalization.NumberFormatInfo = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.Clone
            nfi.NumberGroupSeparator = ""
            nfi.NumberDecimalDigits = NumDecimales

            ctrlIn.NumberFormatInfo = nfi

            ctrlIn.BorderStyle = BorderStyle.FixedSingle
            ctrlIn.Style.BorderColor = COLOR_AZUL_TELSAREX
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picks day/month order from the global pattern SG and leaves out the year: "dd/MM/yyyy" gives
    ''' "dd/MM", and any other value gives "MM/dd".
    ''' </summary>
    Private Sub DarFormato_DateTimeEdit(dtpIn As Syncfusion.WinForms.Input.SfDateTimeEdit)
        Try
            If SG = "dd/MM/yyyy" Then
                dtpIn.Format = "dd/MM"
            Else
                dtpIn.Format = "MM/dd"
            End If

            ModComun.DarFormato_DateTimeEdit_General(dtpIn)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps night + gap &lt;= day. For example, with a gap of 20 and day at 70, night 50 is
    ''' accepted and passed to RecalcularNivel, but night 55 is refused.
    ''' </summary>
    Private Sub NudFoto_UmbralNoche_ValueChanged(sender As Object, e As EventArgs) Handles nudFotoUmbralNoche.ValueChanged
        Try
            If IsNothing(fFotocelula) = True Then Exit Sub
            If mvarActualizandoSlider = True Then Exit Sub

            ' When the pair is valid, the flag is raised around RecalcularNivel so that moving the
            ' slider there does not write preset values back into the boxes.
            If nudFotoUmbralNoche.Value + mvarSaltoUmbralesNocheDia <= nudFotoUmbralDia.Value Then
                mvarActualizandoSliderDesdeNuds = True
                RecalcularNivel()
                mvarActualizandoSliderDesdeNuds = False
            Else
                If mvarModificandoUsuario = True Then
                    ' Clamping re-raises ValueChanged with a valid value, so RecalcularNivel runs
                    ' in that nested call before the warning below is shown.
                    nudFotoUmbralNoche.Value = nudFotoUmbralDia.Value - mvarSaltoUmbralesNocheDia
                End If
                ' Replace swaps every "5" character in translation 410 for the current gap, not
                ' just a single placeholder.
                MsgBoxOni(mvarCadenaTraduccion(410).Replace("5", mvarSaltoUmbralesNocheDia), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If

        Catch ex As Exception
            ' The flag is reset here too, so an exception inside RecalcularNivel does not leave
            ' the slider handler stuck in box mode.
            mvarActualizandoSliderDesdeNuds = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the night handler. The same rule, night &lt;= day - gap, is checked from the day
    ''' side, and when the user is editing, an invalid day value is raised to night + gap.
    ''' </summary>
    Private Sub NudFoto_UmbralDia_ValueChanged(sender As Object, e As EventArgs) Handles nudFotoUmbralDia.ValueChanged
        Try
            If IsNothing(fFotocelula) = True Then Exit Sub
            If mvarActualizandoSlider = True Then Exit Sub

            If nudFotoUmbralNoche.Value <= nudFotoUmbralDia.Value - mvarSaltoUmbralesNocheDia Then
                mvarActualizandoSliderDesdeNuds = True
                RecalcularNivel()
                mvarActualizandoSliderDesdeNuds = False
            Else
                If mvarModificandoUsuario = True Then
                    nudFotoUmbralDia.Value = nudFotoUmbralNoche.Value + mvarSaltoUmbralesNocheDia
                End If
                MsgBoxOni(mvarCadenaTraduccion(410).Replace("5", mvarSaltoUmbralesNocheDia), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If

        Catch ex As Exception
            mvarActualizandoSliderDesdeNuds = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' A user move loads both boxes from the preset tables at the slider's index. A move caused by
    ''' RecalcularNivel leaves the boxes alone. The outer flag also blocks re-entry while the boxes
    ''' are being written.
    ''' </summary>
    Private Sub sldNiveles_ValueChanged(sender As Object, e As EventArgs) Handles sldNiveles.ValueChanged
        Try
            If IsNothing(fFotocelula) = True Then Exit Sub
            If mvarActualizandoSlider = True Then Exit Sub

            mvarActualizandoSlider = True

            If mvarActualizandoSliderDesdeNuds = False Then
                ' The box handlers run during these two assignments but exit at once because
                ' mvarActualizandoSlider is True, so the pair is not checked against the gap here.
                nudFotoUmbralNoche.Value = vUmbralNoche(sldNiveles.Value)
                nudFotoUmbralDia.Value = vUmbralDia(sldNiveles.Value)
                AparienciaActivar_Slider(True)
            End If

            sldNiveles.Refresh()
            mvarActualizandoSlider = False
        Catch ex As Exception
            ' The flag is cleared on failure as well; otherwise every later slider and box change
            ' would be ignored.
            mvarActualizandoSlider = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the slider as active first, then steps it down one level; any exception from setting
    ''' the value is silently ignored.
    ''' </summary>
    Private Sub BtnFotoSldNivelMenos_Click(sender As Object, e As EventArgs) Handles btnFotoSldNivelMenos.Click
        Try
            AparienciaActivar_Slider(True)
            sldNiveles.Value = sldNiveles.Value - 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the slider as active first, then steps it up one level; any exception from setting the
    ''' value is silently ignored.
    ''' </summary>
    Private Sub BtnFotoSldNivelMas_Click(sender As Object, e As EventArgs) Handles btnFotoSldNivelMas.Click
        Try
            AparienciaActivar_Slider(True)
            sldNiveles.Value = sldNiveles.Value + 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up the exact day value and the exact night value in the preset tables. The slider
    ''' moves only when both are found at the same index; otherwise it is greyed out to show that
    ''' the pair is custom. For example, day 70 and night 50 both sit at index 3, so the slider goes
    ''' to 3, while day 70 with night 40 gives indexes 3 and 4, so it is greyed.
    ''' </summary>
    Private Sub RecalcularNivel()
        Try
            Dim nivelNoche As Integer = -1
            Dim nivelDia As Integer = -1
            Dim auxUmbral As Integer = 0

            auxUmbral = nudFotoUmbralDia.Value
            ' The loop stops at Count - 2, which is index 9, so the unfilled slot 10 (value 0) can
            ' never match.
            For i = 0 To vUmbralDia.Count - 2
                If vUmbralDia(i) = auxUmbral Then
                    nivelDia = i
                    Exit For
                End If
            Next

            auxUmbral = nudFotoUmbralNoche.Value
            For i = 0 To vUmbralNoche.Count - 2
                If vUmbralNoche(i) = auxUmbral Then
                    nivelNoche = i
                    Exit For
                End If
            Next

            If nivelDia = nivelNoche And nivelDia > -1 Then
                ' This assignment raises sldNiveles_ValueChanged, which only refreshes because the
                ' caller has set mvarActualizandoSliderDesdeNuds.
                sldNiveles.Value = nivelDia
                AparienciaActivar_Slider(True)
            Else
                AparienciaActivar_Slider(False)
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Changes colours only; the slider and its buttons stay usable in both states.
    ''' </summary>
    Private Sub AparienciaActivar_Slider(Activar As Boolean)
        Try
            If Activar = True Then
                sldNiveles.BackColor = Color.White
                sldNiveles.ForeColor = Color.FromArgb(22, 165, 220)
                btnFotoSldNivelMas.IconColor = COLOR_AZUL_TELSAREX
                btnFotoSldNivelMenos.IconColor = COLOR_AZUL_TELSAREX
            Else
                sldNiveles.BackColor = Color.LightGray
                sldNiveles.ForeColor = Color.Gray
                btnFotoSldNivelMas.IconColor = Color.LightGray
                btnFotoSldNivelMenos.IconColor = Color.LightGray
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the night threshold as a preset level times ten, interpolated linearly within the
    ''' table segment that brackets the value. For example, night 72 falls between 80 and 70 at i =
    ''' 0: 10 / (72 - 80) = -1.25, and 0 - 1 / -1.25 = 0.8, so it returns 8. A value equal to v(i)
    ''' divides by zero, giving Infinity, so 1 / Infinity = 0 and the result is exactly 10 * i.
    ''' </summary>
    Private Function RecalcularNivelNoche() As Integer
        Try
            Dim resultado As Double = 0

            Dim aux As Integer = nudFotoUmbralNoche.Value
            ' Segment 9 pairs index 9 with the unfilled slot 10 (value 0), so night 5 gives 9.5,
            ' returned as 95. Values above 80 or below 0 match no segment, and the function
            ' returns the default 0.
            For i As Integer = 0 To vUmbralNoche.Count - 2
                If vUmbralNoche(i) >= aux And aux >= vUmbralNoche(i + 1) Then
                    resultado = (vUmbralNoche(i) - vUmbralNoche(i + 1)) / (aux - vUmbralNoche(i))
                    resultado = Math.Round(i - 1 / resultado, 1) * 10
                    Return Math.Round(resultado, 0)
                End If
            Next
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Same interpolation as RecalcularNivelNoche, applied to the day table. For example, day 85
    ''' lies between 100 and 80 at i = 1 and gives 15.
    ''' </summary>
    Private Function RecalcularNivelDia() As Integer
        Try
            Dim resultado As Double = 0

            Dim aux As Integer = nudFotoUmbralDia.Value
            For i As Integer = 0 To vUmbralDia.Count - 2
                If vUmbralDia(i) >= aux And aux >= vUmbralDia(i + 1) Then
                    resultado = (vUmbralDia(i) - vUmbralDia(i + 1)) / (aux - vUmbralDia(i))
                    resultado = Math.Round(i - 1 / resultado, 1) * 10
                    Return Math.Round(resultado, 0)
                End If
            Next
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function

    Private Sub ChkFoto_Hibernacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkFotoHibernacion.CheckedChanged
        Try
            ' Enables the hibernation date panel only while the box is ticked; this is ignored
            ' until the global fFotocelula reference exists.
            If IsNothing(fFotocelula) = True Then Exit Sub
            pnlFoto_Hibernacion.Enabled = chkFotoHibernacion.Checked
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub ChkFoto_RelojAstronomico_CheckedChanged(sender As Object, e As EventArgs) Handles chkFotoRelojAstronomico.CheckedChanged
        Try
            ' Enables the astronomical clock panel only while the box is ticked; this is ignored
            ' until the global fFotocelula reference exists.
            If IsNothing(fFotocelula) = True Then Exit Sub

            pnlFotoRelojAstronomico.Enabled = chkFotoRelojAstronomico.Checked
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub CargarVectores_UmbralesDiaNoche()
        Try

            ' ReDim with 10 creates 11 slots (0 to 10); only 0 to 9 are filled, so slot 10 stays 0
            ' in both tables.
            ReDim vUmbralNoche(10)
            ReDim vUmbralDia(10)

            ' Both tables descend as the level rises: steps of 10 up to level 5, then steps of 5.
            vUmbralNoche(0) = 80
            vUmbralNoche(1) = 70
            vUmbralNoche(2) = 60
            vUmbralNoche(3) = 50
            vUmbralNoche(4) = 40
            vUmbralNoche(5) = 30
            vUmbralNoche(6) = 25
            vUmbralNoche(7) = 20
            vUmbralNoche(8) = 15
            vUmbralNoche(9) = 10

            vUmbralDia(0) = 100
            vUmbralDia(1) = 90
            vUmbralDia(2) = 80
            vUmbralDia(3) = 70
            vUmbralDia(4) = 60
            vUmbralDia(5) = 50
            vUmbralDia(6) = 45
            vUmbralDia(7) = 40
            vUmbralDia(8) = 35
            vUmbralDia(9) = 30

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbFotoModoFuncionamiento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFotoModoFuncionamiento.SelectedIndexChanged
        Try
            If IsNothing(fFotocelula) = True Then Exit Sub

            ' For B360 beacons, index 1 enables the emergency remote-control buttons and shows the
            ' emergency labels on the main form; any other index disables and hides them. The
            ' optical test panel is always hidden for this type.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                If cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
                    fTelemandos.btnTelemandoActivarEmergencia.Enabled = True
                    fTelemandos.btnTelemandoDesactivarEmergencia.Enabled = True
                    frmMain.lblEmergencia.Visible = True
                    frmMain.LabelEmergencia.Visible = True
                Else
                    fTelemandos.btnTelemandoActivarEmergencia.Enabled = False
                    fTelemandos.btnTelemandoDesactivarEmergencia.Enabled = False
                    frmMain.lblEmergencia.Visible = False
                    frmMain.LabelEmergencia.Visible = False
                End If

                fTelemandos.pnlBotonesTestOptico.Visible = False

            End If

            ' Every beacon type ties the optical test panel's enabled state to nudTelePWMtest's
            ' enabled state.
            fTelemandos.pnlBotonesTestOptico.Enabled = fTelemandos.nudTelePWMtest.Enabled

            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If cmbFotoModoFuncionamiento.SelectedIndex = 1 Then 'Modo nocturno
                    ' Night attenuation is hidden in both MF20 branches.
                    fFotocelula.Label14.Visible = False 'Atenuación nocturna
                    fFotocelula.nudFotoAtenuacion.Visible = False 'Atenuación nocturna

                    fRitmos.btnRitmosDia.Visible = True
                    fRitmos.btnRitmosNoche.Visible = True

                    fRitmos.lblNocturno.Visible = True
                    fRitmos.lblNocturno2.Visible = True

                    ' The diurnal panel is placed at the Verify button's left edge, and the filter
                    ' and show-all buttons are then chained to its right with 5-pixel gaps.
                    fRitmos.pnlRitmosMF20_Diurno.Location = New Point(fRitmos.btnRitmosVerificar.Left, 0)
                    fRitmos.pnlRitmosMF20_Diurno.Visible = True

                    fRitmos.pnlSolarDiurnoCd.Visible = True
                    fRitmos.btnRitmosFiltrarDestellos.Left = fRitmos.btnRitmosVerificar.Left + fRitmos.pnlRitmosMF20_Diurno.Width + 5

                    fRitmos.btnRitmosMostrarTodosRitmos.Left = fRitmos.btnRitmosFiltrarDestellos.Left + fRitmos.btnRitmosFiltrarDestellos.Width + 5

                    ' Only TELSAREX user mode gets the optical test panel, moved onto the config
                    ' button's spot and brought to the front; all other modes hide both.
                    If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                        fTelemandos.pnlBotonesTestOptico.Location = fTelemandos.btnTeleTestOpticoConfig.Location
                        fTelemandos.pnlBotonesTestOptico.BringToFront()
                        fTelemandos.btnTeleTestOpticoConfig.Visible = False
                        fTelemandos.pnlBotonesTestOptico.Visible = True
                    Else
                        fTelemandos.btnTeleTestOpticoConfig.Visible = False
                        fTelemandos.pnlBotonesTestOptico.Visible = False
                    End If
                    fTelemandos.pnlBotonesTestOptico.Enabled = fTelemandos.nudTelePWMtest.Enabled

                Else 'Modo diurno
                    fFotocelula.Label14.Visible = False 'Atenuación nocturna
                    fFotocelula.nudFotoAtenuacion.Visible = False 'Atenuación nocturna

                    fRitmos.btnRitmosDia.Visible = False
                    fRitmos.btnRitmosNoche.Visible = False

                    fRitmos.lblNocturno.Visible = False
                    fRitmos.lblNocturno2.Visible = False

                    fRitmos.pnlRitmosMF20_Diurno.Visible = False
                    fRitmos.pnlSolarDiurnoCd.Visible = False
                    ' Without the diurnal panel, the two buttons are chained after the candela
                    ' range box instead, and both diurnal range values are reset to 0.
                    fRitmos.btnRitmosFiltrarDestellos.Left = fRitmos.nudRitmoAlcanceCandelas.Left + fRitmos.nudRitmoAlcanceCandelas.Width + 5
                    fRitmos.btnRitmosMostrarTodosRitmos.Left = fRitmos.btnRitmosFiltrarDestellos.Left + fRitmos.btnRitmosFiltrarDestellos.Width + 5

                    fRitmos.nudRitmoAlcanceMillas_diurno.Value = 0
                    fRitmos.nudRitmoAlcanceCandelas_diurno.Value = 0

                    If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                        fTelemandos.btnTeleTestOpticoConfig.Visible = True
                        fTelemandos.pnlBotonesTestOptico.Visible = False
                    Else
                        fTelemandos.btnTeleTestOpticoConfig.Visible = False
                        fTelemandos.pnlBotonesTestOptico.Visible = False
                    End If
                    fTelemandos.pnlBotonesTestOptico.Enabled = fTelemandos.nudTelePWMtest.Enabled
                End If

                fConfiguracion.Actualizar_Paneles_Sectores()

                'MF20 - Inicializar pestaña controles para funcionamiento diurno - RITMOS:
                fRitmos.btnRitmosNoche.Tag = 1
                fRitmos.btnRitmosDia.Tag = 0
                fRitmos.btnRitmosNoche.IconColor = Color.White
                fRitmos.btnRitmosNoche.BackColor = COLOR_AZUL_TELSAREX
                fRitmos.btnRitmosDia.IconColor = COLOR_TELSAREX_NARANJA
                fRitmos.btnRitmosDia.BackColor = Color.White

                fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

                ' The solar simulator is refreshed only when the solar tab's Tag is True.
                If fRitmos.tabSolar.Tag = True Then
                    fRitmos.Actualizar_Simulador_Solar_MF20(False)
                End If
            End If


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudFotoUmbralNoche.KeyPress, nudFotoRetardoFotocelula.KeyPress, nudFotoUmbralDia.KeyPress, nudFotoOffsetSeguridad.KeyPress
        Try
            If IsNothing(fFotocelula) = True Then Exit Sub

            ' Swallowing both decimal-separator characters keeps these four boxes to whole
            ' numbers.
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Index 0 zeroes the safety offset, resets both Orto and Ocaso pickers to midnight and hides
    ''' both panels. Index 1 shows the standard astronomical panel and resets the MF20 times. Index
    ''' 2 zeroes the offset and puts the MF20 panel in the standard panel's place, keeping its
    ''' current times. Label11 is set both directly and through fFotocelula; when fFotocelula refers
    ''' to this form, the second text wins. All errors are ignored, including those raised during
    ''' initialisation before fFotocelula is set.
    ''' </summary>
    Private Sub CmbFotoMf20RelojAstronomico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFotoMf20RelojAstronomico.SelectedIndexChanged
        Try
            If cmbFotoMf20RelojAstronomico.SelectedIndex = 0 Then
                Label11.Text = mvarCadenaTraduccion(73)
                nudFotoOffsetSeguridad.Value = 0
                dtpFotoMf20_Orto.Value = CDate("00:00")
                dtpFotoMf20_Ocaso.Value = CDate("00:00")
                pnlFotoRelojAstroMF20.Visible = False
                pnlFotoRelojAstronomico.Visible = False
                pnlFotoRelojAstronomico.Enabled = False
                fFotocelula.Label11.Text = mvarCadenaTraduccion(937)
            ElseIf cmbFotoMf20RelojAstronomico.SelectedIndex = 1 Then
                Label11.Text = mvarCadenaTraduccion(73)
                pnlFotoRelojAstronomico.Enabled = True
                pnlFotoRelojAstronomico.Visible = True
                dtpFotoMf20_Orto.Value = CDate("00:00")
                dtpFotoMf20_Ocaso.Value = CDate("00:00")
                pnlFotoRelojAstroMF20.Visible = False
                fFotocelula.Label11.Text = mvarCadenaTraduccion(938)

            ElseIf cmbFotoMf20RelojAstronomico.SelectedIndex = 2 Then
                nudFotoOffsetSeguridad.Value = 0
                pnlFotoRelojAstronomico.Enabled = False
                pnlFotoRelojAstronomico.Visible = False
                pnlFotoRelojAstroMF20.Top = pnlFotoRelojAstronomico.Top
                pnlFotoRelojAstroMF20.Visible = True
                fFotocelula.Label11.Text = mvarCadenaTraduccion(939)
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
