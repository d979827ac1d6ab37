' Keeps the solar-panel model, flash colour and level controls of the configuration form
' consistent with each other, and refreshes the dependent displays whenever one of them changes.
' Choosing a model narrows the nudConfNivel range, may force a colour and proposes a default
' divergence. Choosing a colour can in turn force the model, so the two combo handlers can trigger
' each other. All three handlers then recompute the intensity labels through fRitmos and call the
' shared Actualizar_ routines. mvarActualizarValores silences the level handler while ranges are
' rewritten, and mvarModoLecturaBaliza keeps defaults from overwriting the current divergence and
' LED powers.
Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    'primeros campos a rellenar
    Private Sub CmbConfProPanelesSolares_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProPanelesSolares.SelectedIndexChanged
        Try

            ' Events raised while fConfiguracion is still Nothing are ignored, because every step
            ' below reaches controls through that reference.
            If IsNothing(fConfiguracion) Then Exit Sub

            ' sender is Object, so selectedindex is resolved by late binding. Model rules apply
            ' only to MF20 beacons with a model selected; the refresh steps after this block run
            ' for any beacon type.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 And sender.selectedindex > -1 Then
                ' Changing Minimum or Maximum of a NumericUpDown can clamp its Value and raise
                ' ValueChanged. Clearing this flag makes NudConfNivel_ValueChanged return early
                ' until the new range is settled.
                mvarActualizarValores = False

                ' Each branch sets the allowed level range for the model and proposes a default
                ' divergence. A divergence the model already accepts is kept.
                If sender.selectedindex = MF20_MODELOS.MBL160 Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 4
                    ' Example: model MBL160 with divergence "8". Since "8" is neither "5" nor
                    ' "12", the divergence becomes "5" unless mvarModoLecturaBaliza is set. With
                    ' "12" nothing changes.
                    If cmbConfProDivergencia.Text <> "5" And cmbConfProDivergencia.Text <> "12" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "5" 'defecto + nivel 1 que es como se fabrica, 2, 3 y 4 el usuario elige, es que son tres focos, cada uno con los tres niveles
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MBL400C Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 2
                    If cmbConfProDivergencia.Text <> "2" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "2"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MBL400T Then
                    fConfiguracion.nudConfNivel.Minimum = 2
                    fConfiguracion.nudConfNivel.Maximum = 2
                    If cmbConfProDivergencia.Text <> "1.5" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "1.5"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MBL500 Then
                    fConfiguracion.nudConfNivel.Minimum = 2
                    fConfiguracion.nudConfNivel.Maximum = 3
                    If cmbConfProDivergencia.Text <> "2" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "2"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MRL_D Then
                    fConfiguracion.nudConfNivel.Minimum = 2
                    fConfiguracion.nudConfNivel.Maximum = 2
                    If cmbConfProDivergencia.Text <> "2" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "2"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MRL_M Then
                    ' Minimum and Maximum are both 12 here, so the level is fixed at 12 for this
                    ' model.
                    fConfiguracion.nudConfNivel.Minimum = 12
                    fConfiguracion.nudConfNivel.Maximum = 12
                    If cmbConfProDivergencia.Text <> "2" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "2"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MRL_30 Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    If cmbConfProDivergencia.Text <> "2" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "2"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MRL_30_HI Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    If cmbConfProDivergencia.Text <> "4.3" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "4.3"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MBL360 Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    ' Three divergences are accepted for this model; any other value falls back to
                    ' "5".
                    If cmbConfProDivergencia.Text <> "5" And cmbConfProDivergencia.Text <> "8" And cmbConfProDivergencia.Text <> "10" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "5"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MCL400P Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    If cmbConfProDivergencia.Text <> "2" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "2"
                    End If
                    ' Besides the ranges, this model also loads its default solar-system values on
                    ' the rhythms form.
                    fRitmos.DefaultValues_SolarSistem_MCL400P()
                ElseIf sender.selectedindex = MF20_MODELOS.MBL400S Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 2
                    ' Setting the colour index raises CmbConfProColor_SelectedIndexChanged. That
                    ' handler runs here, nested inside this one.
                    fConfiguracion.cmbConfProColor.SelectedIndex = 4 'Verde solo
                    If cmbConfProDivergencia.Text <> "5" And cmbConfProDivergencia.Text <> "8" And cmbConfProDivergencia.Text <> "10" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "5"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MEL250L Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    ' This and the following models force colour index 5. That index makes the
                    ' colour handler keep the model within indices 11 to 16.
                    fConfiguracion.cmbConfProColor.SelectedIndex = 5 'Blanco solo
                    If cmbConfProDivergencia.Text <> "5" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "5"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MEL250L_HI Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    fConfiguracion.cmbConfProColor.SelectedIndex = 5 'Blanco solo
                    If cmbConfProDivergencia.Text <> "5" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "5"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MEL500L_3 Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    fConfiguracion.cmbConfProColor.SelectedIndex = 5 'Blanco solo
                    If cmbConfProDivergencia.Text <> "1" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "1"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MEL500L_7 Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    fConfiguracion.cmbConfProColor.SelectedIndex = 5 'Blanco solo
                    If cmbConfProDivergencia.Text <> "2.3" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "2.3"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MEL500L_10 Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    fConfiguracion.cmbConfProColor.SelectedIndex = 5 'Blanco solo
                    If cmbConfProDivergencia.Text <> "3.3" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "3.3"
                    End If
                ElseIf sender.selectedindex = MF20_MODELOS.MEL500L_15 Then
                    fConfiguracion.nudConfNivel.Minimum = 1
                    fConfiguracion.nudConfNivel.Maximum = 1
                    fConfiguracion.cmbConfProColor.SelectedIndex = 5 'Blanco solo
                    If cmbConfProDivergencia.Text <> "5" Then
                        If Not mvarModoLecturaBaliza Then cmbConfProDivergencia.SelectedItem = "5"
                    End If
                Else
                    ' Unlisted models only get Maximum raised to 4. Minimum keeps whatever the
                    ' previous model left.
                    fConfiguracion.nudConfNivel.Maximum = 4
                End If

                ' Runs while mvarActualizarValores is still False, after the range and divergence
                ' of the new model are in place.
                HabilitarControlesSolar_SegunModelo()

                ' Re-enables the level handler once the model has been applied. The Catch block
                ' also sets it back, so a failure cannot leave level changes ignored.
                mvarActualizarValores = True
            End If
            ' The model name is copied to the main form and the information form. For B360 index 4
            ' it is overwritten with "MBL" further down.
            Dim mln_NombreBaliza As String = fRitmos.GetName_Modelo(cmbConfProPanelesSolares.SelectedIndex)
            My.Forms.frmMain.txtMainPaneles.Text = mln_NombreBaliza
            fInformacion.txtInfoRefModSolar.Text = mln_NombreBaliza
            Actualizar_ImagenDestellador()
            ' Intensity values are computed only when model, colour and divergence are all set.
            ' Otherwise the labels keep their previous text.
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then
                ' A new model clears the three LED power values unless mvarModoLecturaBaliza is
                ' set.
                If Not (mvarModoLecturaBaliza) Then
                    fConfiguracion.nudSecPotenciaLedBlanco.Value = 0
                    fConfiguracion.nudSecPotenciaLedVerde.Value = 0
                    fConfiguracion.nudSecPotenciaLedRojo.Value = 0
                End If
                ' Runs before the maximum intensity is read, so a colour the MF20 table does not
                ' cover is switched first.
                CambiarColorActual_aBlanco_SiNoEstaEnLaTablaMf20()
                ' The maximum intensity comes from the model index, colour index and divergence
                ' text, which is why all three must be set.
                lblIoMaxima.Text = fRitmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1)
                If Not (EsBalizaSectorial()) Then
                    fRitmos.btnRitmosFiltrarDestellos.Visible = True
                End If
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    ' The table value is converted to Double and floored before display. For
                    ' example, 37.8 shows as "37".
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, -1)))
                ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_B360(9)))
                    fConfiguracion.txtProMF20_lim_termico.Text = fRitmos.GetTabla_B360(8)
                End If
            End If

            ' The steps from here on run whether or not the intensity block above did, as long as
            ' fConfiguracion exists.
            Actualizar_Paneles_Sectores()

            Actualizar_Info_Ritmo23()

            Actualizar_CamposExternos_Informativos()

            Actulizar_ValoresInformativos_Calculos()

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' For B360 beacons, index 4 hides the latitude and peak-hours inputs and labels
                ' the beacon "(MBL)". Any other index shows them again, labels it "(MCL)" and
                ' hides pnlControlLED.
                If cmbConfProPanelesSolares.SelectedIndex = 4 Then
                    fRitmos.nudRitmoHorasPico.Visible = False
                    fRitmos.nudRitmosLatitud.Visible = False
                    fRitmos.cmbLatitud.Visible = False
                    fRitmos.Label8.Visible = False
                    fRitmos.Label3.Visible = False
                    lblTipoBaliza.Text = "(MBL)"
                    lblTipoBaliza.Visible = True
                    fInformacion.txtInfoRefModSolar.Text = "MBL"
                    My.Forms.frmMain.txtMainPaneles.Text = "MBL"

                    fConfiguracion.pnlControlLED.SendToBack()
                    ' Places pnlControlLED at the left edge of pnlCalculos, lowered by Label11's
                    ' offset within it. SendToBack puts it behind the other controls there.
                    fConfiguracion.pnlControlLED.Location = New Point(fConfiguracion.pnlCalculos.Left, fConfiguracion.pnlCalculos.Top + fConfiguracion.Label11.Top)
                    fConfiguracion.pnlControlLED.Visible = True
                Else
                    fRitmos.nudRitmoHorasPico.Visible = True
                    fRitmos.nudRitmosLatitud.Visible = True
                    fRitmos.cmbLatitud.Visible = True
                    fRitmos.Label8.Visible = True
                    fRitmos.Label3.Visible = True
                    lblTipoBaliza.Text = "(MCL)"
                    lblTipoBaliza.Visible = True
                    fConfiguracion.pnlControlLED.Visible = False
                End If
            End If
            ' Every successful path through this handler ends by recolouring the verify button
            ' through fRitmos.
            Call fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
        Catch ex As Exception
            mvarActualizarValores = True
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Level changes redo only the intensity and informational updates. Unlike the two combo
    ''' handlers, it neither resets LED powers nor calls Actualizar_Paneles_Sectores.
    ''' </summary>
    Private Sub NudConfNivel_ValueChanged(sender As Object, e As EventArgs) Handles nudConfNivel.ValueChanged
        Try
            If IsNothing(fConfiguracion) Then Exit Sub
            ' False while CmbConfProPanelesSolares_SelectedIndexChanged is rewriting the level
            ' range, so clamping during that change does not trigger a recomputation here.
            If mvarActualizarValores = False Then Exit Sub
            Actualizar_ImagenDestellador()
            ' Same guard and the same intensity refresh as the model and colour handlers.
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then
                CambiarColorActual_aBlanco_SiNoEstaEnLaTablaMf20()
                lblIoMaxima.Text = fRitmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1)
                If Not (EsBalizaSectorial()) Then
                    fRitmos.btnRitmosFiltrarDestellos.Visible = True
                End If
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, -1)))
                ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_B360(9)))
                    fConfiguracion.txtProMF20_lim_termico.Text = fRitmos.GetTabla_B360(8)
                End If
            End If

            Actualizar_Info_Ritmo23()

            Actualizar_CamposExternos_Informativos()

            Actulizar_ValoresInformativos_Calculos()

            Call fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' For MF20, if the model index is 3 to 7 and the colour index is 3, the colour index is set to
    ''' 0. Otherwise nothing changes.
    ''' </summary>
    Private Sub CambiarColorActual_aBlanco_SiNoEstaEnLaTablaMf20()
        Try
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then
                    ' Example: model index 5 with colour 3 changes the colour to 0, while model
                    ' index 8 keeps colour 3. Setting the colour raises
                    ' CmbConfProColor_SelectedIndexChanged, which calls this method again. With
                    ' colour 0 the condition fails, so the calls stop there. Any exception here is
                    ' discarded.
                    If (cmbConfProPanelesSolares.SelectedIndex = 3 Or cmbConfProPanelesSolares.SelectedIndex = 4 Or cmbConfProPanelesSolares.SelectedIndex = 5 Or cmbConfProPanelesSolares.SelectedIndex = 6 Or cmbConfProPanelesSolares.SelectedIndex = 7) And cmbConfProColor.SelectedIndex = 3 Then
                        'blancos
                        cmbConfProColor.SelectedIndex = 0
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The colour is mirrored into the picture and text of three forms. For MF20, outside
    ''' mvarModoLecturaBaliza, some colours also force a model before intensities are recomputed.
    ''' </summary>
    Private Sub CmbConfProColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProColor.SelectedIndexChanged
        Try
            If IsNothing(fConfiguracion) Then Exit Sub

            ' Each form shows the same colour index, so these three calls must stay together.
            Actualizar_ImagenColor(fRitmos.picRitmoColor, fRitmos.txtRitmoInfoColor, cmbConfProColor.SelectedIndex)
            Actualizar_ImagenColor(My.Forms.frmMain.picMainColor, My.Forms.frmMain.txtMainColor, cmbConfProColor.SelectedIndex)
            Actualizar_ImagenColor(fInformacion.picInfoColor, fInformacion.txtInfoColor, cmbConfProColor.SelectedIndex)
            ' In mvarModoLecturaBaliza the model is never changed from here, so a model and colour
            ' read together are kept as they are.
            If Not mvarModoLecturaBaliza Then
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    ' Colour 4 pins the model to index 10. Colour 5 limits it to indices 11 to 16.
                    If cmbConfProColor.SelectedIndex = 4 Then
                        'VERDE
                        If cmbConfProPanelesSolares.SelectedIndex <> 10 Then
                            ' The inequality check avoids reassigning the index. Assigning a
                            ' different index runs the model handler before this one continues.
                            cmbConfProPanelesSolares.SelectedIndex = 10
                        End If
                    ElseIf cmbConfProColor.SelectedIndex = 5 Then
                        'Blanco
                        If (cmbConfProPanelesSolares.SelectedIndex < 11) Or (cmbConfProPanelesSolares.SelectedIndex > 16) Then
                            ' Example: with model index 3 and colour 5, 3 is below 11, so the
                            ' model becomes 11. With model 14 the model is left as it is.
                            cmbConfProPanelesSolares.SelectedIndex = 11
                        End If
                    End If
                End If
            End If
            ' Runs after any forced model change, so the image and intensities reflect the final
            ' model and colour.
            Actualizar_ImagenDestellador()
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then
                ' If the model handler already switched the colour, this finds nothing left to
                ' change.
                CambiarColorActual_aBlanco_SiNoEstaEnLaTablaMf20()
                lblIoMaxima.Text = fRitmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1)
                If Not (EsBalizaSectorial()) Then
                    fRitmos.btnRitmosFiltrarDestellos.Visible = True
                End If
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, -1)))
                ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_B360(9)))
                    fConfiguracion.txtProMF20_lim_termico.Text = fRitmos.GetTabla_B360(8)
                End If
            End If

            ' Sector panels are refreshed after a colour change, as after a model change.
            Actualizar_Paneles_Sectores()

            Actualizar_Info_Ritmo23()

            Actualizar_CamposExternos_Informativos()

            Actulizar_ValoresInformativos_Calculos()

            Call fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

End Class
