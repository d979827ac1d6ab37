' Lays out the solar-panel tab of frmRitmos and keeps its inputs in step with matching controls
' elsewhere on the form. The resize handler scales each control from reference coordinates, 908 or
' 852 wide by 510 high, against the panel's current size. The change handlers copy values to their
' counterparts and call Actualizar_Simulador_Solar_MF20 for inputs that affect it. They also call
' Color_Boton_btnVerificar with CTE_COLOR_ROJO. A flag field stops the range handler from running
' again while it is already running.
Imports Syncfusion
Imports Syncfusion.Windows.Forms
Imports System.CodeDom.Compiler

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    Private Sub pnlMF20Solar_Resize(sender As Object, e As EventArgs) Handles pnlMF20Solar.Resize
        ' An exception at any step silently abandons the rest of the layout, so controls after
        ' that step keep their previous positions.
        Try
            'Foto Solar
            pnlAuxFondo.Location = New Point(0, 0)
            pnlAuxFondo.Height = pnlMF20Solar.Height
            ' The width follows the height at an 852:510 ratio, so a height of 255 gives a width
            ' of 426. The Double result is rounded when it is assigned to the Integer property.
            pnlAuxFondo.Width = pnlMF20Solar.Height / 510 * 852
            Dim iY As Integer = My.Resources.Imagen_Paneles.Height
            Dim iX As Integer = My.Resources.Imagen_Paneles.Width
            Dim iCurrentY As Integer = pnlAuxFondo.Height
            Dim iCurrentX As Integer = pnlAuxFondo.Width

            ' Vertical ratios use 510 and horizontal ratios use 908. With iCurrentX = 852, the
            ' picture's Left is 723/908*852 ≈ 678.
            With picImagenBalizaSolar
                .Height = 148 / 510 * iCurrentY
                .Width = 148 / 908 * iCurrentX
                .Top = 169 / 510 * iCurrentY
                .Left = 723 / 908 * iCurrentX
            End With
            With gboxSolar1
                .Top = 6 / 510 * iCurrentY
                .Left = 3 / 908 * iCurrentX
            End With
            With gboxSolar2
                .Top = 6 / 510 * iCurrentY
                .Left = 324 / 908 * iCurrentX
            End With
            With gboxSolar3
                .Top = 6 / 510 * iCurrentY
                .Left = 576 / 908 * iCurrentX
            End With
            ' This keeps the picture's right edge from going past gboxSolar3's right edge.
            ' gboxSolar3 keeps whatever width it already has.
            If picImagenBalizaSolar.Left + picImagenBalizaSolar.Width > gboxSolar3.Left + gboxSolar3.Width Then
                picImagenBalizaSolar.Left = gboxSolar3.Left + gboxSolar3.Width - picImagenBalizaSolar.Width
            End If

            With gboxSolar4
                .Top = 397 / 510 * iCurrentY
                .Left = 15 / 908 * iCurrentX
                .Width = 555 / 908 * iCurrentX
            End With

            gboxSolar1.Width = 315 / 908 * iCurrentX
            gboxSolar2.Width = 246 / 908 * iCurrentX
            ' These lines must come after the two widths are set above, because each inner panel
            ' is centred inside its group box's new width.
            pnlGbox1.Left = (gboxSolar1.Width - pnlGbox1.Width) / 2
            pnlGbox2.Left = (gboxSolar2.Width - pnlGbox2.Width) / 2

            With btnRitmosVerificarSolar
                ' This centres the button horizontally under gboxSolar3. The Top is then taken
                ' from the 421/510 ratio.
                .Left = gboxSolar3.Left + gboxSolar3.Width / 2 - btnRitmosVerificarSolar.Width / 2
                .Top = 421 / 510 * iCurrentY
            End With
            picBoxInfoSolarBoton.Top = btnRitmosVerificarSolar.Top
            picBoxInfoSolarBoton.Left = btnRitmosVerificarSolar.Left + btnRitmosVerificarSolar.Width + 5

            ' This replaces the Top set earlier for gboxSolar4. It centres the box vertically on
            ' the button's row, so the earlier ratio only matters if this line is not reached.
            gboxSolar4.Top = btnRitmosVerificarSolar.Top + (btnRitmosVerificarSolar.Height - gboxSolar4.Height) / 2

            pnlWarningSolarAvisoOut.Left = 100
            ' The warning panel starts at x = 100 and ends 100 pixels short of gboxSolar3's right
            ' edge.
            pnlWarningSolarAvisoOut.Width = gboxSolar3.Left + gboxSolar3.Width - pnlWarningSolarAvisoOut.Left - 100
            ' After reparenting, the Top and Left values given to these three panels below are
            ' measured inside pboxMF20Solar, not inside the form panel.
            pnlSolar4.Parent = pboxMF20Solar
            pnlSolar5.Parent = pboxMF20Solar
            pnlSolar12.Parent = pboxMF20Solar

            With pboxMF20Solar
                .Top = 171 / 510 * iCurrentY
                .Left = 46 / 908 * iCurrentX
                .Height = 220 / 510 * iCurrentY
                .Width = 656 / 908 * iCurrentX
            End With

            With lblMf20Solar_Modelo
                .Top = picImagenBalizaSolar.Top + picImagenBalizaSolar.Height + 2
                .Width = 148 / 908 * iCurrentX
                .Left = picImagenBalizaSolar.Left
            End With

            With pnlSolar8
                .Top = lblMf20Solar_Modelo.Top + lblMf20Solar_Modelo.Height + 2
                .Left = picImagenBalizaSolar.Left
                ' The width is also multiplied by ModToolTip.mvarEscalaDPI. Because of that, the
                ' next line recentres the panel under the picture using the final width, and the
                ' Left set just above is overwritten.
                .Width = (148 / 908 * iCurrentX) * ModToolTip.mvarEscalaDPI
                .Left = picImagenBalizaSolar.Left + (picImagenBalizaSolar.Width - .Width) / 2
            End With
            lblWmax.Left = 0
            lblWmax.Width = pnlSolar8.Width
            lblWavg24.Left = 0
            lblWavg24.Width = pnlSolar8.Width

            With pnlSolar4
                .Top = 36 / 510 * iCurrentY
                .Left = 158 / 908 * iCurrentX
                .Width = 160 / 908 * iCurrentX
            End With
            With pnlSolar5
                .Top = 36 / 510 * iCurrentY
                .Left = 473 / 908 * iCurrentX
                .Width = 160 / 908 * iCurrentX
            End With
            With pnlSolar12
                .Top = 84 / 510 * iCurrentY
                .Left = pnlSolar5.Left
                .Width = pnlSolar5.Width
            End With
            lblImaxSolar.Width = pnlSolar4.Width
            lblImaxBaliza.Width = pnlSolar5.Width
            lblIavg24Baliza.Width = pnlSolar12.Width
            lblImaxSolar.Left = 0
            lblImaxBaliza.Left = 0
            lblIavg24Baliza.Left = 0

            lblWarningPowerInfo3.Width = pnlWarningSolarAvisoOut.Width - 2
            ' The label is centred on the midpoint of gboxSolar2, measured as gboxSolar1.Width
            ' plus half of gboxSolar2.Width. The result is then shifted left by gboxSolar4.Left.
            lblAutonomia.Left = gboxSolar1.Width + gboxSolar2.Width / 2 - lblAutonomia.Width / 2 - gboxSolar4.Left
            lblSobredimension.Left = (gboxSolar1.Width / 2) - lblSobredimension.Width / 2 - gboxSolar4.Left
            picBoxInfoSolar.Left = lblSobredimension.Left - picBoxInfoSolar.Width - 5
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CmbMF20Solar_TensionBateria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMF20Solar_TensionBateria.SelectedIndexChanged
        Try
            ' The handler does nothing while fRitmos is Nothing.
            If IsNothing(fRitmos) Then Exit Sub

            Actualizar_Simulador_Solar_MF20(False)

            ' The hours, latitude value and latitude selection are pushed to their counterparts
            ' only after the simulator call.
            nudRitmoHorasPico.Value = nudMF20Solar_HorasPico.Value
            nudRitmosLatitud.Value = nudMF20Solar_Latitud.Value
            cmbLatitud.SelectedIndex = cmbMF20_Latitud.SelectedIndex
            ' A SelectedIndex of 0, or -1 when nothing is selected, leaves the combo enabled.
            If cmbMF20Solar_TensionBateria.SelectedIndex <= 0 Then
                cmbMF20Solar_TensionBateria.Enabled = True
            End If
            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves many controls. The sender's name, read through late binding, decides
    ''' which value to copy. Because TextChanged is also handled, typing triggers the copy before
    ''' the value is committed.
    ''' </summary>
    Private Sub NudMF20Solar_RadiacionSolar_ValueChanged(sender As Object, e As EventArgs) Handles nudMF20Solar_BateriaAh.ValueChanged, nudMF20Solar_BateriaAh.TextChanged, nudMF20Solar_HorasPico.ValueChanged, nudMF20Solar_HorasPico.TextChanged, nudMF20Solar_PotenciaSolar.ValueChanged, nudMF20Solar_PotenciaSolar.TextChanged, nudMF20Solar_Latitud.TextChanged, nudMF20Solar_Latitud.ValueChanged, nudMF20Solar_Vmpp.ValueChanged, nudMF20Solar_Vmpp.TextChanged, cmbMF20_Latitud.SelectedIndexChanged
        Try
            If IsNothing(fRitmos) Then Exit Sub

            ' When tabSolar is hidden, nothing is copied and the simulator is not called. Only
            ' Color_Boton_btnVerificar runs.
            If fRitmos.tabSolar.TabVisible Then
                ' Comparing the values first skips assignments that would not change the
                ' counterpart's value.
                If nudRitmoHorasPico.Value <> nudMF20Solar_HorasPico.Value And sender.name = nudMF20Solar_HorasPico.Name Then
                    nudRitmoHorasPico.Value = nudMF20Solar_HorasPico.Value
                End If
                If nudRitmosLatitud.Value <> nudMF20Solar_Latitud.Value And sender.name = nudMF20Solar_Latitud.Name Then
                    nudRitmosLatitud.Value = nudMF20Solar_Latitud.Value
                End If
                If cmbLatitud.SelectedIndex <> cmbMF20_Latitud.SelectedIndex And sender.name = cmbMF20_Latitud.Name Then
                    cmbLatitud.SelectedIndex = cmbMF20_Latitud.SelectedIndex
                End If

                ' Only power, Vmpp and battery Ah call the simulator. Hours and latitude are
                ' copied only.
                If sender.name = nudMF20Solar_PotenciaSolar.Name Or sender.name = nudMF20Solar_Vmpp.Name Or sender.name = nudMF20Solar_BateriaAh.Name Then
                    Actualizar_Simulador_Solar_MF20(False)
                End If
            End If

            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub NudRitmoAlcanceMillas2_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoAlcanceMillas2.TextChanged, nudRitmoAlcanceMillas2.ValueChanged, nudRitmoAlcanceCandelas2.TextChanged, nudRitmoAlcanceCandelas2.ValueChanged, nudRitmoAlcanceCandelas_diurno2.ValueChanged, nudRitmoAlcanceCandelas_diurno2.TextChanged, nudRitmoAlcanceMillas_diurno2.ValueChanged, nudRitmoAlcanceMillas_diurno2.TextChanged
        Try
            If IsNothing(fRitmos) Then Exit Sub
            ' The flag stops this handler from running again while it is already running, for
            ' example if writing to the counterparts leads back to one of these controls.
            If mvarHandlingNudAlcance2 Then Exit Sub
            mvarHandlingNudAlcance2 = True

            ' Values are copied to the main range and candela controls only while the solar tab is
            ' selected. The colouring below runs on any tab.
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                If sender.name = nudRitmoAlcanceMillas2.Name Then nudRitmoAlcanceMillas.Value = nudRitmoAlcanceMillas2.Value
                If sender.name = nudRitmoAlcanceCandelas2.Name Then nudRitmoAlcanceCandelas.Value = nudRitmoAlcanceCandelas2.Value
                If sender.name = nudRitmoAlcanceMillas_diurno2.Name Then nudRitmoAlcanceMillas_diurno.Value = nudRitmoAlcanceMillas_diurno2.Value
                If sender.name = nudRitmoAlcanceCandelas_diurno2.Name Then nudRitmoAlcanceCandelas_diurno.Value = nudRitmoAlcanceCandelas_diurno2.Value
            End If
            ' A change to either value of a night or day pair turns both controls of that pair
            ' red.
            If sender.name = nudRitmoAlcanceMillas2.Name Then
                nudRitmoAlcanceMillas2.ForeColor = Color.Red
                nudRitmoAlcanceCandelas2.ForeColor = Color.Red
            End If
            If sender.name = nudRitmoAlcanceCandelas2.Name Then
                nudRitmoAlcanceMillas2.ForeColor = Color.Red
                nudRitmoAlcanceCandelas2.ForeColor = Color.Red
            End If
            If sender.name = nudRitmoAlcanceMillas_diurno2.Name Then
                nudRitmoAlcanceMillas_diurno2.ForeColor = Color.Red
                nudRitmoAlcanceCandelas_diurno2.ForeColor = Color.Red
            End If
            If sender.name = nudRitmoAlcanceCandelas_diurno2.Name Then
                nudRitmoAlcanceMillas_diurno2.ForeColor = Color.Red
                nudRitmoAlcanceCandelas_diurno2.ForeColor = Color.Red
            End If
            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            mvarHandlingNudAlcance2 = False

        Catch ex As Exception
            ' Clearing the flag after an error keeps later events from being ignored for good.
            mvarHandlingNudAlcance2 = False
        End Try
    End Sub

End Class
