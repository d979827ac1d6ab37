Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

#Region "Verificar Sección"

    ''' <summary>
    ''' Sets the look of the two verify buttons from ColorIn. Green, blue and red are handled, and
    ''' any other value changes nothing. BtnRitmoSi and BtnSolarSi limit which button is styled.
    ''' EsLaVerificacionAntesDeGrabar matters only in the red branch.
    ''' </summary>
    Public Sub Color_Boton_btnVerificar(ByVal ColorIn As Integer, Optional ByVal BtnRitmoSi As Boolean = True, Optional ByVal BtnSolarSi As Boolean = True, Optional ByVal EsLaVerificacionAntesDeGrabar As Boolean = False)
        Try

            ' Many controls below are reached through fRitmos, so nothing is styled until that
            ' instance exists.
            If IsNothing(fRitmos) Then
                Exit Sub
            End If

            'Si no es una baliza por Ritmos en que cambie el color del boton verificar para ésta.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' When mvarTipoBaliza is 1, blue is treated as green, so the green branch handles
                ' it.
                If ColorIn = CTE_COLOR_AZUL Then ColorIn = CTE_COLOR_VERDE
            End If

            If ColorIn = CTE_COLOR_VERDE Then

                If BtnRitmoSi Then

                    btnRitmosVerificar.Style.BackColor = Color.Green
                    btnRitmosVerificar.BackColor = Color.Green 'Necesaria esta línea o no se cambia el color en la primera seleccion y deja de Dibujarse
                    btnRitmosVerificar.Text = mvarCadenaTraduccion(176) 'Aceptar 
                    If Not IsNothing(btnRitmosVerificar.Style.Border) Then
                        btnRitmosVerificar.Style.Border.Color = Color.Gray
                    End If
                    ' The Tag holds the last state of this button. The red branch reads it to
                    ' choose the solar tooltip.
                    btnRitmosVerificar.Tag = ColorIn

                End If

                If BtnSolarSi Then

                    btnRitmosVerificarSolar.Style.BackColor = Color.Green
                    btnRitmosVerificarSolar.BackColor = Color.Green 'Necesaria esta línea o no se cambia el color en la primera seleccion y deja de Dibujarse
                    btnRitmosVerificarSolar.Text = mvarCadenaTraduccion(1026) 'Aceptar 
                    If Not IsNothing(btnRitmosVerificarSolar.Style.Border) Then
                        btnRitmosVerificarSolar.Style.Border.Color = Color.Gray
                    End If
                    btnRitmosVerificarSolar.Tag = ColorIn
                End If

                ' For mvarTipoBaliza 1, both buttons stay enabled with neutral focus and disabled
                ' colours, whatever the flags say. Both captions end as text 176, which replaces
                ' text 1026 set above.
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                    fRitmos.btnRitmosVerificar.Style.FocusedBackColor = Color.White
                    fRitmos.btnRitmosVerificar.Style.FocusedForeColor = Color.FromArgb(0, 74, 108)
                    fRitmos.btnRitmosVerificar.Style.DisabledBackColor = Color.FromArgb(242, 242, 242)
                    fRitmos.btnRitmosVerificar.Style.DisabledForeColor = Color.FromArgb(204, 204, 204)
                    fRitmos.btnRitmosVerificar.Enabled = True
                    fRitmos.btnRitmosVerificarSolar.Style.FocusedBackColor = Color.White
                    fRitmos.btnRitmosVerificarSolar.Style.FocusedForeColor = Color.FromArgb(0, 74, 108)
                    fRitmos.btnRitmosVerificarSolar.Style.DisabledBackColor = Color.FromArgb(242, 242, 242)
                    fRitmos.btnRitmosVerificarSolar.Style.DisabledForeColor = Color.FromArgb(204, 204, 204)
                    fRitmos.btnRitmosVerificarSolar.Enabled = True
                    btnRitmosVerificar.Text = mvarCadenaTraduccion(176) 'Aceptar
                    btnRitmosVerificarSolar.Text = mvarCadenaTraduccion(176) 'Aceptar
                Else
                    If BtnRitmoSi Then
                        ' Setting the disabled colours to green and white keeps the accepted look
                        ' once the button is disabled below.
                        fRitmos.btnRitmosVerificar.Style.FocusedBackColor = Color.Green
                        fRitmos.btnRitmosVerificar.Style.FocusedForeColor = Color.White
                        fRitmos.btnRitmosVerificar.Style.DisabledBackColor = Color.Green
                        fRitmos.btnRitmosVerificar.Style.DisabledForeColor = Color.White
                        btnRitmosVerificar.Enabled = False
                    End If

                    'Que no desactive el botón verificar solar si esste es el que lanza la primera llamada a esta subrutina.
                    '(Solo deja desactivarlo una vez ha sido "verificado" el Boton de verificar "normal")
                    '(Afecta solo a balizas solar)
                    If BtnSolarSi Then
                        fRitmos.btnRitmosVerificarSolar.Style.FocusedBackColor = Color.Green
                        fRitmos.btnRitmosVerificarSolar.Style.FocusedForeColor = Color.White
                        fRitmos.btnRitmosVerificarSolar.Style.DisabledBackColor = Color.Green
                        fRitmos.btnRitmosVerificarSolar.Style.DisabledForeColor = Color.White
                        btnRitmosVerificarSolar.Enabled = False
                        ModToolTip.AddNewToolTip(fRitmos.picBoxInfoSolarBoton, mvarCadenaTraduccion(1029)) 'Todos los parámetros correctamente verificados
                        ' Once the solar button is accepted, the warning panel is hidden.
                        pnlWarningSolarAvisoOut.Visible = False
                    End If


                End If

                ' Each button is repainted twice with a short pause in between, as the existing
                ' comments note, so the new colour is really drawn. Both buttons are refreshed
                ' even when only one was flagged.
                btnRitmosVerificar.Refresh()
                Call Mi_Sleep(5)
                btnRitmosVerificar.Refresh()

                btnRitmosVerificarSolar.Refresh()
                Call Mi_Sleep(5)
                btnRitmosVerificarSolar.Refresh()


            ElseIf ColorIn = CTE_COLOR_AZUL Then

                If BtnRitmoSi Then

                    ' In the blue state the rhythm button still turns green. Only the solar button
                    ' takes the blue colour.
                    btnRitmosVerificar.Style.BackColor = Color.Green
                    btnRitmosVerificar.BackColor = Color.Green 'Necesaria esta línea o no se cambia el color en la primera seleccion y deja de Dibujarse
                    btnRitmosVerificar.Text = mvarCadenaTraduccion(176) 'Aceptar 
                    If Not IsNothing(btnRitmosVerificar.Style.Border) Then
                        btnRitmosVerificar.Style.Border.Color = Color.Gray
                    End If
                    btnRitmosVerificar.Tag = ColorIn

                End If

                If BtnSolarSi Then

                    btnRitmosVerificarSolar.Style.BackColor = COLOR_AZUL_TELSAREX
                    btnRitmosVerificarSolar.BackColor = COLOR_AZUL_TELSAREX 'Necesaria esta línea o no se cambia el color en la primera seleccion y deja de Dibujarse
                    btnRitmosVerificarSolar.Text = mvarCadenaTraduccion(1027) 'Verificar cuando ya se ha verificado
                    If Not IsNothing(btnRitmosVerificarSolar.Style.Border) Then
                        btnRitmosVerificarSolar.Style.Border.Color = Color.Gray
                    End If
                    btnRitmosVerificarSolar.Tag = ColorIn
                End If

                If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                    fRitmos.btnRitmosVerificar.Style.FocusedBackColor = Color.White
                    fRitmos.btnRitmosVerificar.Style.FocusedForeColor = Color.FromArgb(0, 74, 108)
                    fRitmos.btnRitmosVerificar.Style.DisabledBackColor = Color.FromArgb(242, 242, 242)
                    fRitmos.btnRitmosVerificar.Style.DisabledForeColor = Color.FromArgb(204, 204, 204)
                    fRitmos.btnRitmosVerificar.Enabled = True
                    fRitmos.btnRitmosVerificarSolar.Style.FocusedBackColor = Color.White
                    fRitmos.btnRitmosVerificarSolar.Style.FocusedForeColor = Color.FromArgb(0, 74, 108)
                    fRitmos.btnRitmosVerificarSolar.Style.DisabledBackColor = Color.FromArgb(242, 242, 242)
                    fRitmos.btnRitmosVerificarSolar.Style.DisabledForeColor = Color.FromArgb(204, 204, 204)
                    fRitmos.btnRitmosVerificarSolar.Enabled = True
                    btnRitmosVerificar.Text = mvarCadenaTraduccion(176) 'Aceptar
                    btnRitmosVerificarSolar.Text = mvarCadenaTraduccion(176) 'Aceptar
                Else

                    If BtnRitmoSi Then
                        fRitmos.btnRitmosVerificar.Style.FocusedBackColor = Color.Green
                        fRitmos.btnRitmosVerificar.Style.FocusedForeColor = Color.White
                        fRitmos.btnRitmosVerificar.Style.DisabledBackColor = Color.Green
                        fRitmos.btnRitmosVerificar.Style.DisabledForeColor = Color.White
                        btnRitmosVerificar.Enabled = False
                    End If

                    'Que no desactive el botón verificar solar si esste es el que lanza la primera llamada a esta subrutina.
                    '(Solo deja desactivarlo una vez ha sido "verificado" el Boton de verificar "normal")
                    '(Afecta solo a balizas solar)
                    If BtnSolarSi Then
                        ' The disabled colours match the blue background, so the button keeps that
                        ' look while it cannot be pressed.
                        fRitmos.btnRitmosVerificarSolar.Style.FocusedBackColor = COLOR_AZUL_TELSAREX
                        fRitmos.btnRitmosVerificarSolar.Style.FocusedForeColor = Color.White
                        fRitmos.btnRitmosVerificarSolar.Style.DisabledBackColor = COLOR_AZUL_TELSAREX
                        fRitmos.btnRitmosVerificarSolar.Style.DisabledForeColor = Color.White
                        btnRitmosVerificarSolar.Enabled = False
                        ModToolTip.AddNewToolTip(fRitmos.picBoxInfoSolarBoton, mvarCadenaTraduccion(1030)) '¡Atención! Cambie o corrija los parámetros marcados en color Naranja.
                        pnlWarningSolarAvisoOut.Visible = False
                        ' Forces a repaint now, so the hidden panel and the new button state
                        ' appear before the short pauses that follow.
                        pnlWarningSolarAvisoOut.Refresh()
                        Me.Refresh()
                    End If
                End If

                btnRitmosVerificar.Refresh()
                Call Mi_Sleep(5)
                btnRitmosVerificar.Refresh()

                btnRitmosVerificarSolar.Refresh()
                Call Mi_Sleep(5)
                btnRitmosVerificarSolar.Refresh()
            ElseIf ColorIn = CTE_COLOR_ROJO Then

                If BtnRitmoSi Then

                    btnRitmosVerificar.Style.BackColor = Color.Red
                    btnRitmosVerificar.BackColor = Color.Red 'Necesaria esta línea o no se cambia el color en la primera seleccion y deja de Dibujarse
                    btnRitmosVerificar.ForeColor = Color.White
                    btnRitmosVerificar.Text = mvarCadenaTraduccion(176) 'Aceptar
                    If Not IsNothing(btnRitmosVerificar.Style.Border) Then
                        btnRitmosVerificar.Style.Border.Color = Color.Red
                    End If

                    ' In the red state the buttons stay enabled with neutral focus colours, so the
                    ' user can verify again.
                    fRitmos.btnRitmosVerificar.Style.FocusedBackColor = Color.White
                    fRitmos.btnRitmosVerificar.Style.FocusedForeColor = Color.FromArgb(0, 74, 108)
                    fRitmos.btnRitmosVerificar.Style.DisabledBackColor = Color.FromArgb(242, 242, 242)
                    fRitmos.btnRitmosVerificar.Style.DisabledForeColor = Color.FromArgb(204, 204, 204)
                    fRitmos.btnRitmosVerificar.Enabled = True
                    btnRitmosVerificar.Tag = ColorIn

                End If

                If BtnSolarSi Then

                    btnRitmosVerificarSolar.Style.BackColor = Color.Red
                    btnRitmosVerificarSolar.BackColor = Color.Red 'Necesaria esta línea o no se cambia el color en la primera seleccion y deja de Dibujarse
                    btnRitmosVerificarSolar.ForeColor = Color.White
                    btnRitmosVerificarSolar.Text = mvarCadenaTraduccion(1025)
                    If Not IsNothing(btnRitmosVerificarSolar.Style.Border) Then
                        btnRitmosVerificarSolar.Style.Border.Color = Color.Red
                    End If
                    fRitmos.btnRitmosVerificarSolar.Style.FocusedBackColor = Color.White
                    fRitmos.btnRitmosVerificarSolar.Style.FocusedForeColor = Color.FromArgb(0, 74, 108)
                    fRitmos.btnRitmosVerificarSolar.Style.DisabledBackColor = Color.FromArgb(242, 242, 242)
                    fRitmos.btnRitmosVerificarSolar.Style.DisabledForeColor = Color.FromArgb(204, 204, 204)
                    fRitmos.btnRitmosVerificarSolar.Enabled = True
                    btnRitmosVerificarSolar.Tag = ColorIn

                    'Le  ponemos que se mueva el panel-aviso si se ha pulsado verificar 
                    'o se trata de la verificación del panel antes de grabar la baliza
                    If btnRitmosVerificar.Tag = CTE_COLOR_ROJO Then
                        ModToolTip.AddNewToolTip(fRitmos.picBoxInfoSolarBoton, mvarCadenaTraduccion(1033)) 'Sin realizar configuración baliza leida
                    Else
                        ModToolTip.AddNewToolTip(fRitmos.picBoxInfoSolarBoton, mvarCadenaTraduccion(1028)) 'Informaciones necesarias para la configuración del panel
                    End If

                    pnlWarningSolarAvisoOut.Visible = True
                    ' Keeps the label 2 pixels narrower than the panel. For example, a panel 300
                    ' wide gives a label 298 wide.
                    lblWarningPowerInfo3.Width = pnlWarningSolarAvisoOut.Width - 2

                    ' The solar balance flags are only recomputed outside read mode, the pre-save
                    ' check and rhythm calculation. Both flags become True only when a panel is
                    ' selected and its text starts with the prefix tested. With no selection, both
                    ' become False.
                    If Not mvarModoLecturaBaliza And Not EsLaVerificacionAntesDeGrabar And Not mvarEstamosEnProcesoCalculoDeRitmos Then
                        'Llamado a esta funcion desde el evento SelectedIndexChange del combo Conf.bal.solar Tipo.Paneles Solares (cmbConfProPanelesSolares).
                        If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) AndAlso fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL400P") Then
                            mvarBalanceSolarHabilitado_PorUsuario = True
                            mvarBalanceSolarHabilitado_DecisionUsuario = True
                        Else
                            mvarBalanceSolarHabilitado_PorUsuario = False
                            mvarBalanceSolarHabilitado_DecisionUsuario = False
                        End If


                    End If


                End If

                btnRitmosVerificar.Refresh()
                Call Mi_Sleep(5)
                btnRitmosVerificar.Refresh()
                btnRitmosVerificarSolar.Refresh()
                Call Mi_Sleep(5)
                btnRitmosVerificarSolar.Refresh()

            End If


        Catch ex As Exception
            ' Errors are swallowed, so a button can be left partly restyled.
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Both decimal separators are thrown away in these fields, so only whole numbers can be typed.
    ''' Only keystrokes are filtered.
    ''' </summary>
    Private Sub Controles_SinDecimales_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudPowerAlBat_Atenuacion.KeyPress, nudPowerAlTemp_Atenuacion.KeyPress, nudRitmoAlcanceCandelas.KeyPress, nudRitmoAlcanceMillas.KeyPress, nudRitmoSeleccionado.KeyPress, nudRitmosLatitud.KeyPress

        Try

            If IsNothing(fRitmos) Then
                Exit Sub
            End If

            'para todos los numericupdown que no quiero decimales
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
                ' Handled = True stops the character from reaching the control.
                e.Handled = True
            End If


        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The separator the controls don't accept is swapped for the one they do. Either key then
    ''' enters a valid decimal.
    ''' </summary>
    Private Sub Controles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudPowerAlarmaTemperatura.KeyPress, nudPowerMinConsumoLeds.KeyPress, nudPowerMaxConsumoLeds.KeyPress, nudRitmoHorasPico.KeyPress

        Try

            If IsNothing(fRitmos) Then
                Exit Sub
            End If

            'para todos los numericupdown
            If e.KeyChar = mvarSimboloDecimalMalo Then e.KeyChar = mvarSimboloDecimalBueno

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every show and hide. The work is done only when the form is visible and the grid has
    ''' fewer than 10 rows.
    ''' </summary>
    Private Sub frmRitmos_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        Try
            'Cuando hemos hecho click para acceder a la solapa ritmos

            If fRitmos.Visible AndAlso Me.dgvRitmos.Rows.Count < 10 Then

                'Pimero comprobamos las tablas
                Call ComprobarExistenciaTablasCalculosRitmos(True)

                'Hemos de poner el SelectedItem, Si no no preguntaria por el ToolTip porque pasaría por el EndEdit del Row
                Me.cmbRitmoVersionTabla.SelectedIndex = Me.cmbRitmoVersionTabla.DataSource.count - 1

                'Por otro lado si mvarRecargarTabla (que se pone a true al empezar la aplicacion) está a TRUE hay dar orden
                'de recarga de todos los controles incluido el cmbVersion
                If mvarRecargarTabla Then

                    ' Reloads the rhythm table and its controls, as the comment above says.
                    fRitmos.RecargarTablaRitmos()

                End If

                ' Set after the check, so any later showing with fewer than 10 rows reloads the
                ' table even if this pass did not.
                mvarRecargarTabla = True

            End If


        Catch ex As Exception
            ' Also catches the case where fRitmos is Nothing when this event fires.
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Ties the nominal DC input to the supply text. InStr returns 0 when the text is not found.
    ''' "12" is tested first, then "24", then "M", so text holding both "12" and "24" picks index 1.
    ''' Each branch runs only when the index differs. Setting SelectedIndex here raises this handler
    ''' again, and that check stops the loop.
    ''' </summary>
    Public Sub cmbMF20_NominalDCinput_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbMF20_NominalDCinput.SelectedIndexChanged

        'En los equipos no autocalibrables se da al DC propio de la alimentación de la baliza
        'y sin permitir al usuario cambiarlo. 

        Try

            If InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "12") > 0 AndAlso fRitmos.cmbMF20_NominalDCinput.SelectedIndex <> 1 Then
                fRitmos.cmbMF20_NominalDCinput.SelectedIndex = 1
                fRitmos.cmbMF20_NominalDCinput.Enabled = False

                ' In read mode, the solar battery voltage combo and the message are left alone.
                If Not mvarModoLecturaBaliza Then
                    fRitmos.cmbMF20Solar_TensionBateria.SelectedIndex = 1
                    fRitmos.cmbMF20Solar_TensionBateria.Enabled = False

                    If fRitmos.cmbMF20_NominalDCinput.Visible = True Then
                        ' Shows, for example, "<Label7 text>: <panel text> => 12V".
                        Call MsgBoxOni(fConfiguracion.Label7.Text + ": " + fConfiguracion.cmbConfProPanelesSolares.Text + " => 12V", vbInformation, vbOKCancel, "", Nothing)
                    End If
                End If

            ElseIf InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "24") > 0 AndAlso fRitmos.cmbMF20_NominalDCinput.SelectedIndex <> 2 Then
                fRitmos.cmbMF20_NominalDCinput.SelectedIndex = 2
                fRitmos.cmbMF20_NominalDCinput.Enabled = False

                If Not mvarModoLecturaBaliza Then
                    fRitmos.cmbMF20Solar_TensionBateria.SelectedIndex = 2
                    fRitmos.cmbMF20Solar_TensionBateria.Enabled = False
                    If fRitmos.cmbMF20_TipoBateria.Visible = True Then
                        Call MsgBoxOni(fConfiguracion.Label7.Text + ": " + fConfiguracion.cmbConfProPanelesSolares.Text + " => 24V", vbInformation, vbOKCancel, "", Nothing)
                    End If
                End If

            ElseIf InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "M") > 0 AndAlso fRitmos.cmbMF20_NominalDCinput.SelectedIndex <> 0 Then 'Autocalibrables
                ' In this branch the DC combo is not disabled, and the battery voltage combo is
                ' re-enabled.
                fRitmos.cmbMF20_NominalDCinput.SelectedIndex = 0
                fRitmos.cmbMF20Solar_TensionBateria.Enabled = True
            End If


        Catch ex As Exception
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Applies the same mapping as the combo handler when the supply text changes, but shows no
    ''' message. If the combo's change handler runs for these assignments, its index check finds the
    ''' value already set and skips its message.
    ''' </summary>
    Private Sub txtPowerInfo_TensionTabla_TextChanged(sender As Object, e As EventArgs) _
        Handles txtPowerInfo_TensionTabla.TextChanged

        'En los equipos no autocalibrables se da al DC propio de la alimentación de la baliza
        'y sin permitir al usuario cambiarlo. 

        Try

            If InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "12") <> 0 AndAlso fRitmos.cmbMF20_NominalDCinput.SelectedIndex <> 1 Then
                fRitmos.cmbMF20_NominalDCinput.SelectedIndex = 1
                fRitmos.cmbMF20_NominalDCinput.Enabled = False
                If Not mvarModoLecturaBaliza Then
                    fRitmos.cmbMF20Solar_TensionBateria.SelectedIndex = 1
                    fRitmos.cmbMF20Solar_TensionBateria.Enabled = False
                End If
            ElseIf InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "24") <> 0 AndAlso fRitmos.cmbMF20_NominalDCinput.SelectedIndex <> 2 Then
                fRitmos.cmbMF20_NominalDCinput.SelectedIndex = 2
                fRitmos.cmbMF20_NominalDCinput.Enabled = False
                If Not mvarModoLecturaBaliza Then
                    fRitmos.cmbMF20Solar_TensionBateria.SelectedIndex = 2
                    fRitmos.cmbMF20Solar_TensionBateria.Enabled = False
                End If
            ElseIf InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "M") <> 0 AndAlso fRitmos.cmbMF20_NominalDCinput.SelectedIndex <> 0 Then 'Autocalibrables
                fRitmos.cmbMF20_NominalDCinput.SelectedIndex = 0
                ' In this branch the DC combo is disabled while the battery voltage combo stays
                ' free.
                fRitmos.cmbMF20_NominalDCinput.Enabled = False
                'Para el caso de los autocalibrables y solares
                fRitmos.cmbMF20Solar_TensionBateria.Enabled = True
            End If

        Catch ex As Exception
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Clears the five power fields and the thermal limit.
    ''' </summary>
    Private Sub InicializarInfoPower()
        Try
            txtPowerMF20_1.Text = ""
            txtPowerMF20_2.Text = ""
            txtPowerMF20_3.Text = ""
            txtPowerMF20_4.Text = ""
            txtPowerMF20_5.Text = ""
            txtPowerMF20_LimTermico.Text = ""
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


#End Region

End Class
