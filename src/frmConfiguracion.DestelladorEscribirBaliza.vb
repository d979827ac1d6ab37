' Picks the preview image and model label for the selected beacon hardware, runs the
' write-to-beacon action, and keeps related fields on the other forms in step. The preview depends
' on the beacon type in mvarTipoBaliza, the panel combo index, the colour combo index and, for
' some MF20 models, the level control; the result is copied to fRitmos, fInformacion and frmMain.
' The write handler uses mvarEjecutandoseAccion as a re-entry guard. It validates fields and
' rhythms, asks for confirmation, and sends the configuration through frmMain. It then restores
' buttons, cursor and the serial link on both the normal and the error path. The LED hardware
' handler rebuilds the data path and reloads the calculation tables before it reads intensity
' limits from them.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Syncfusion.WinForms.Controls

Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets fInformacion.picImagenBaliza and lblInfoModelo from the current combo selections, then
    ''' mirrors the result into the rhythm and main forms.
    ''' </summary>
    Private Sub Actualizar_ImagenDestellador()
        ' Para que no dé error por no haberse cargado todavía el control.
        Try
            ' Returns early while a required combo has no selection (-1), for example before its
            ' items are loaded. B360 needs both panel and colour, because every B360 image is
            ' chosen by colour. MF20 needs only the panel, since several of its images depend on
            ' the level instead. Other beacon types skip this check.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                If cmbConfProPanelesSolares.SelectedIndex = -1 Or cmbConfProColor.SelectedIndex = -1 Then
                    Exit Sub
                End If
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If cmbConfProPanelesSolares.SelectedIndex = -1 Then
                    Exit Sub
                End If
            End If

            ' The image is cleared and the colour reset first, so any combination not matched
            ' below shows an empty picture in the default colour. The label text is not cleared,
            ' so an unmatched case keeps the previous text.
            fInformacion.picImagenBaliza.Image = Nothing
            fInformacion.lblInfoModelo.ForeColor = COLOR_AZUL_TELSAREX
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then  'MCL360
                ' For B360 the panel index selects the size family: 0 gives S, 1 and 5 give S+, 2,
                ' 6 and 7 give M, 3 and 8 give L, and 4 gives a single fixed image. Within a
                ' family the colour index picks the variant, and 0 and 4 share the grey image.
                If cmbConfProPanelesSolares.SelectedIndex = 0 Then  ' MCL360-S
                    Select Case cmbConfProColor.SelectedIndex
                        Case 0, 4  'Blanco y blanco M2M ,H
                            fInformacion.picImagenBaliza.Image = My.Resources._360_S_GRIS
                        Case 1  'Verde
                            fInformacion.picImagenBaliza.Image = My.Resources._360_S_VERDE
                        Case 2  'Rojo
                            fInformacion.picImagenBaliza.Image = My.Resources._360_S_ROJO
                        Case 3   'Ámbar
                            fInformacion.picImagenBaliza.Image = My.Resources._360_S_AMARILLO
                    End Select
                    fInformacion.lblInfoModelo.Text = "MCL360-S"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 1 Or cmbConfProPanelesSolares.SelectedIndex = 5 Then  ' MCL360-S
                    Select Case cmbConfProColor.SelectedIndex
                        Case 0, 4  'Blanco y blanco M2M,  H
                            fInformacion.picImagenBaliza.Image = My.Resources._360_S_GRIS
                        Case 1  'Verde
                            fInformacion.picImagenBaliza.Image = My.Resources._360_S_VERDE
                        Case 2  'Rojo
                            fInformacion.picImagenBaliza.Image = My.Resources._360_S_ROJO
                        Case 3   'Ámbar
                            fInformacion.picImagenBaliza.Image = My.Resources._360_S_AMARILLO
                    End Select
                    fInformacion.lblInfoModelo.Text = "MCL360-S+"
                    If cmbConfProPanelesSolares.SelectedIndex = 5 Then
                        fInformacion.lblInfoModelo.Text = "MCL360-S+ -LI" & vbNewLine & UCase(mvarCadenaTraduccion(875))
                        fInformacion.lblInfoModelo.ForeColor = Color.FromArgb(4, 164, 240)
                    End If
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 2 Or cmbConfProPanelesSolares.SelectedIndex = 6 Or cmbConfProPanelesSolares.SelectedIndex = 7 Then  ' MCL360-M
                    Select Case cmbConfProColor.SelectedIndex
                        ' In the M and L families colour index 5 also maps to the grey image. In
                        ' the S families index 5 matches no case and leaves the picture empty.
                        Case 0, 4, 5  'Blanco y blanco M2M y M2M-H
                            fInformacion.picImagenBaliza.Image = My.Resources._360_M_GRIS
                        Case 1  'Verde
                            fInformacion.picImagenBaliza.Image = My.Resources._360_M_VERDE
                        Case 2  'Rojo
                            fInformacion.picImagenBaliza.Image = My.Resources._360_M_ROJO
                        Case 3   'Ámbar
                            fInformacion.picImagenBaliza.Image = My.Resources._360_M_AMARILLO
                    End Select
                    fInformacion.lblInfoModelo.Text = "MCL360-M"
                    ' Indexes 6 and 7 produce an identical label and colour; they differ only in
                    ' the index the rest of the form sees.
                    If cmbConfProPanelesSolares.SelectedIndex = 6 Or cmbConfProPanelesSolares.SelectedIndex = 7 Then ' M-LI
                        fInformacion.lblInfoModelo.Text = "MCL360-M-LI" & vbNewLine & UCase(mvarCadenaTraduccion(875))
                        fInformacion.lblInfoModelo.ForeColor = Color.FromArgb(4, 164, 240)
                    End If
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 3 Or cmbConfProPanelesSolares.SelectedIndex = 8 Then  ' MCL360-L
                    Select Case cmbConfProColor.SelectedIndex
                        Case 0, 4, 5  'Blanco y blanco M2M y M2M-H
                            fInformacion.picImagenBaliza.Image = My.Resources._360_L_GRIS
                        Case 1  'Verde
                            fInformacion.picImagenBaliza.Image = My.Resources._360_L_VERDE
                        Case 2  'Rojo
                            fInformacion.picImagenBaliza.Image = My.Resources._360_L_ROJO
                        Case 3   'Ámbar
                            fInformacion.picImagenBaliza.Image = My.Resources._360_L_AMARILLO
                    End Select
                    fInformacion.lblInfoModelo.Text = "MCL360-L"
                    If cmbConfProPanelesSolares.SelectedIndex = 8 Then ' L-LI
                        fInformacion.lblInfoModelo.Text = "MCL360-L-LI" & vbNewLine & UCase(mvarCadenaTraduccion(875))
                        fInformacion.lblInfoModelo.ForeColor = Color.FromArgb(4, 164, 240)
                    End If
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 4 Then  ' MBL360
                    fInformacion.picImagenBaliza.Image = My.Resources.MBL360
                    fInformacion.lblInfoModelo.Text = "MBL360"
                End If
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then  'MF20
                ' For MF20 the panel index selects the model directly. Here the image follows
                ' nudConfNivel.Value, and only levels 1 to 4 have an image; any other level leaves
                ' the picture empty while the label is still set.
                If cmbConfProPanelesSolares.SelectedIndex = 0 Then ' MBL160
                    Select Case nudConfNivel.Value
                        Case 1
                            fInformacion.picImagenBaliza.Image = My.Resources.MBL160_1
                        Case 2
                            fInformacion.picImagenBaliza.Image = My.Resources.MBL160_2
                        Case 3
                            fInformacion.picImagenBaliza.Image = My.Resources.MBL160_3
                        Case 4
                            fInformacion.picImagenBaliza.Image = My.Resources.MBL160_4
                    End Select
                    fInformacion.lblInfoModelo.Text = "MBL160"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 8 Then ' MBL360
                    ' This model is picked by colour, not by level; colour indexes above 3 leave
                    ' the picture empty.
                    Select Case cmbConfProColor.SelectedIndex
                        Case 0  'Blanco
                            fInformacion.picImagenBaliza.Image = My.Resources.MF20_MBL360_Blanco
                        Case 1  'Verde
                            fInformacion.picImagenBaliza.Image = My.Resources.MF20_MBL360_Verde
                        Case 2  'Rojo
                            fInformacion.picImagenBaliza.Image = My.Resources.MF20_MBL360_Rojo
                        Case 3   'Ámbar
                            fInformacion.picImagenBaliza.Image = My.Resources.MF20_MBL360_Amarillo
                    End Select
                    fInformacion.lblInfoModelo.Text = "MBL360"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 1 Then ' MBL400C
                    ' Only levels 1 and 2 have an image for this model.
                    Select Case nudConfNivel.Value
                        Case 1
                            fInformacion.picImagenBaliza.Image = My.Resources.MBL400C_1
                        Case 2
                            fInformacion.picImagenBaliza.Image = My.Resources.MBL400C_2
                    End Select
                    fInformacion.lblInfoModelo.Text = "MBL400C"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 2 Then ' MBL400T
                    ' Only level 2 has an image; the label is written whatever the level.
                    If nudConfNivel.Value = 2 Then
                        fInformacion.picImagenBaliza.Image = My.Resources.MBL400D_2
                    End If
                    fInformacion.lblInfoModelo.Text = "MBL400T"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 3 Then ' MBL500
                    ' Only levels 2 and 3 have an image for this model.
                    Select Case nudConfNivel.Value
                        Case 2
                            fInformacion.picImagenBaliza.Image = My.Resources.MBL500_2
                        Case 3
                            fInformacion.picImagenBaliza.Image = My.Resources.MBL500_3
                    End Select
                    fInformacion.lblInfoModelo.Text = "MBL500"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 4 Then ' MRL-D
                    fInformacion.picImagenBaliza.Image = My.Resources.MRL_D
                    fInformacion.lblInfoModelo.Text = "MRL-D"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 5 Then ' MRL-M
                    fInformacion.picImagenBaliza.Image = My.Resources.MRL_M
                    fInformacion.lblInfoModelo.Text = "MRL-M"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 6 Then ' MRL-30
                    fInformacion.picImagenBaliza.Image = My.Resources.MRL30
                    fInformacion.lblInfoModelo.Text = "MRL-30"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 7 Then ' MRL-30-HI
                    fInformacion.picImagenBaliza.Image = My.Resources.MRL30HI
                    fInformacion.lblInfoModelo.Text = "MRL-30-HI"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 9 Then  ' MCL400P-R
                    ' Only colour indexes 0 to 2 have an image, so amber (3) leaves the picture
                    ' empty.
                    Select Case cmbConfProColor.SelectedIndex
                        Case 0  'Blanco
                            fInformacion.picImagenBaliza.Image = My.Resources.MCL400P_W
                        Case 1  'Verde
                            fInformacion.picImagenBaliza.Image = My.Resources.MCL400P_V
                        Case 2  'Rojo
                            fInformacion.picImagenBaliza.Image = My.Resources.MCL400P_R
                    End Select
                    fInformacion.lblInfoModelo.Text = "MCL400P"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 10 Then ' MBL400S
                    fInformacion.picImagenBaliza.Image = My.Resources.MBL400S
                    fInformacion.lblInfoModelo.Text = "MBL400S"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 11 Then ' MEL250L
                    fInformacion.picImagenBaliza.Image = My.Resources.MEL250L
                    fInformacion.lblInfoModelo.Text = "MEL250L"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 12 Then ' MEL250L-HI
                    fInformacion.picImagenBaliza.Image = My.Resources.MEL250L
                    fInformacion.lblInfoModelo.Text = "MEL250L-HI"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 13 Then ' MEL500L-3
                    fInformacion.picImagenBaliza.Image = My.Resources.MEL500L
                    fInformacion.lblInfoModelo.Text = "MEL500L-3"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 14 Then ' MEL500L-7
                    fInformacion.picImagenBaliza.Image = My.Resources.MEL500L
                    fInformacion.lblInfoModelo.Text = "MEL500L-7"
                ElseIf cmbConfProPanelesSolares.SelectedIndex = 15 Then ' MEL500L-10
                    fInformacion.picImagenBaliza.Image = My.Resources.MEL500L
                    fInformacion.lblInfoModelo.Text = "MEL500L-10"
                ElseIf cmbConfProPanelesSolares.SelectedIndex <= 16 Then ' MEL500L-15
                    fInformacion.picImagenBaliza.Image = My.Resources.MEL500L
                    fInformacion.lblInfoModelo.Text = "MEL500L-15"
                End If
            End If

            ' Rellenar todas las imágenes de la pestaña de ritmos con el mismo destellador.
            fRitmos.picImagenBalizaSolar.Image = fInformacion.picImagenBaliza.Image

            ' Rellenar el destellador y el lumínico en la pestaña principal.
            frmMain.txtMainPaneles.Text = fInformacion.lblInfoModelo.Text
            ' The full label text, including any translated second line, becomes both the main
            ' form's panel text and the information reference field.
            fInformacion.txtInfoRefModSolar.Text = fInformacion.lblInfoModelo.Text
        Catch ex As Exception
            ' Errors are shown as a critical message instead of being raised to the caller.
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the configuration to the beacon after validating fields and rhythms and getting user
    ''' confirmation.
    ''' </summary>
    Private Sub BtnConfigProEscribirBaliza_Click(sender As Object, e As EventArgs) Handles btnConfigProEscribirBaliza.Click
        'Para confifurar todos los procesos:  1 y 4  = BALIZAS
        Try
            ' Re-entry guard: a click while a write is running returns at once. Every exit below
            ' resets the flag to False, otherwise the button would stay inert.
            If mvarEjecutandoseAccion Then Exit Sub
            mvarEjecutandoseAccion = True

            ' The button is drawn highlighted while the action runs and restored to white on each
            ' exit path.
            btnConfigProEscribirBaliza.BackColor = COLOR_AZUL_TELSAREX
            btnConfigProEscribirBaliza.ForeColor = Color.White
            ' Records that the user already accepted invalid rhythms, so the second confirmation
            ' is skipped.
            Dim bAceptarSin2ritmos As Boolean = False

            ' When the field check fails nothing is sent, but the cleanup after this block still
            ' runs.
            If ComprobarCampos() Then 'si el HW define qué baliza es...
                Dim bRitmosValidos As Boolean = False

                ' For any beacon type other than B360 or MF20, bRitmosValidos stays False and the
                ' invalid-rhythm prompt is always shown.
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    bRitmosValidos = fRitmos.ProcesoIterativo_AjusteAlcance_FASES(False, True)
                ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    ' Clears the night verification flag before recalculating, so a value left
                    ' from an earlier verification is not carried into this run.
                    fRitmos.mvarRitmoVerificado_Nocturno = False
                    bRitmosValidos = fRitmos.CALCULO_RITMOS_MF20(False, False, True)
                End If

                ' Invalid rhythms turn the verify button red. Answering No re-enables buttons,
                ' restores the cursor and clears the guard before leaving.
                If Not bRitmosValidos Then
                    fRitmos.btnRitmosVerificar.BackColor = Color.Red
                    fRitmos.btnRitmosVerificar.Style.Border.Color = Color.Red
                    If MsgBoxOni("La configuración actual en ritmos no es válida." & vbNewLine & vbNewLine & "¿Deséa continuar con la grabación PRO?",
                            vbExclamation, vbYesNo, "", Nothing) = MsgBoxResult.No Then

                        HabilitarBotones(True)
                        Me.Cursor = Cursors.Default
                        mvarEjecutandoseAccion = False

                        Exit Sub
                    Else
                        bAceptarSin2ritmos = True
                    End If
                End If

                ' Calculated values are refreshed before the confirmation, so what is written
                ' reflects the current fields.
                Actualiar_Valores_Calculos_AntesDeGrabarBaliza()

                If Not bAceptarSin2ritmos Then
                    ' Asks for confirmation with translated string 405. Answering No restores the
                    ' button colours and clears the guard. Buttons were not disabled yet, so they
                    ' need no re-enabling.
                    If MsgBoxOni(mvarCadenaTraduccion(405), vbQuestion, vbYesNo, "", Nothing) = MsgBoxResult.No Then
                        btnConfigProEscribirBaliza.BackColor = Color.White
                        btnConfigProEscribirBaliza.ForeColor = COLOR_AZUL_TELSAREX
                        mvarEjecutandoseAccion = False
                        Exit Sub
                    End If
                End If
                ' Disables the form's buttons while writing, but keeps the write button itself
                ' enabled.
                HabilitarBotones(False)
                btnConfigProEscribirBaliza.Enabled = True

                Me.Cursor = Cursors.WaitCursor
                lblSubiendoArchivos.Text = ""
                lblSubiendoArchivos.Visible = True

                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    ' For MF20 a notice is placed 10 px right of the calculation panel's left edge
                    ' and 10 px below its bottom, sized 250 by 150, and brought to the front.
                    lblAvisoRevisionPuente.Size = New Point(250, 150)
                    lblAvisoRevisionPuente.Location = New Point(pnlCalculos.Left + 10, pnlCalculos.Top + pnlCalculos.Height + 10)
                    lblAvisoRevisionPuente.BringToFront()
                    lblAvisoRevisionPuente.Visible = True
                End If

                ' ...se escribe la configuración del mástil en la baliza
                If frmMain.EnviarConfiguracion_Baliza(1, "") Then
                    ' Success is confirmed with translated string 406; on failure no message is
                    ' shown here.
                    lblSubiendoArchivos.Visible = False
                    Controles_ForeColor_Black(True)
                    MsgBoxOni(mvarCadenaTraduccion(406), vbInformation, vbOKCancel, "", Nothing) '"Todo correcto."
                End If

                lblSubiendoArchivos.Visible = False
                ' The form is marked unmodified after any send attempt, whether or not it
                ' succeeded.
                fConfiguracion.mvarFormularioModificado = False
                fConfiguracion.icoEditedForm.Visible = False
            End If
            ' Runs on every non-exception path, including when the field check failed, so the MF20
            ' notice never stays on screen.
            lblAvisoRevisionPuente.Visible = False

            mvarEjecutandoseAccion = False
            btnConfigProEscribirBaliza.BackColor = Color.White
            btnConfigProEscribirBaliza.ForeColor = COLOR_AZUL_TELSAREX

            HabilitarBotones(True)
            Me.Cursor = Cursors.Default
            ' The serial link is closed after each write attempt, then external informative fields
            ' are refreshed.
            DesconectarCom()

            Actualizar_CamposExternos_Informativos()
        Catch ex As Exception
            ' Mirrors the normal cleanup so the form stays usable after an exception: guard
            ' cleared, buttons enabled, port closed.
            lblAvisoRevisionPuente.Visible = False
            lblSubiendoArchivos.Visible = False
            mvarEjecutandoseAccion = False

            btnConfigProEscribirBaliza.BackColor = Color.White
            btnConfigProEscribirBaliza.ForeColor = COLOR_AZUL_TELSAREX

            HabilitarBotones(True)
            Me.Cursor = Cursors.Default
            DesconectarCom()

            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the beacon serial number into the information form as the user types.
    ''' </summary>
    Private Sub TxtProNsBaliza_TextChanged(sender As Object, e As EventArgs) Handles txtProNsBaliza.TextChanged
        Try
            ' TextChanged can fire before the related forms exist, so each instance is checked
            ' before use.
            If IsNothing(fConfiguracion) Then Exit Sub
            If IsNothing(fInformacion) Then Exit Sub
            If IsNothing(fRitmos) Then Exit Sub

            fInformacion.txtInfoNsBaliza.Text = fConfiguracion.txtProNsBaliza.Text
        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to a change of LED hardware by switching data folders and recomputing limits.
    ''' </summary>
    Private Sub CmbConfProHwLed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProHwLed.SelectedIndexChanged
        Try
            If IsNothing(fConfiguracion) Then Exit Sub

            ' The data path is the container path plus the selected hardware text plus a
            ' backslash. For example, "Base\" with "A" gives "Base\A\".
            mvarRutaDatos = mvarRutaDatosContenedor & cmbConfProHwLed.Text & "\"

            ' Tables are reloaded before GetIoMaxBaliza and GetTabla_* are called below, since
            ' those read from them.
            fRitmos.Actualizar_Tablas_Calculos_Segun_HwLed()

            ' Limits are computed only when panel, colour and divergence are all set. Otherwise
            ' the labels keep their previous values.
            If Not cmbConfProPanelesSolares.SelectedIndex = -1 And Not cmbConfProColor.SelectedIndex = -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then
                lblIoMaxima.Text = fRitmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1)

                ' The flash filter button is only shown here, never hidden, for non-sectorial
                ' beacons.
                If Not EsBalizaSectorial() Then
                    fRitmos.btnRitmosFiltrarDestellos.Visible = True
                End If

                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then  'MF20
                    ' The minimum intensity is floored, so a table value of 12.7 shows as 12.
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, -1)))
                ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    ' For B360, table entry 9 gives the minimum intensity and entry 8 fills the
                    ' thermal limit field.
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_B360(9)))
                    fConfiguracion.txtProMF20_lim_termico.Text = fRitmos.GetTabla_B360(8)
                End If
            End If

            ' These refreshes run even when the selection is incomplete.
            Actualizar_Info_Ritmo23()
            Actualizar_CamposExternos_Informativos()
            Actulizar_ValoresInformativos_Calculos()
        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the solar-power controls on the rhythm form for every panel index except 9. For MF20
    ''' that index is the model without solar mode. Exceptions are ignored.
    ''' </summary>
    Public Sub HabilitarControlesSolar_SegunModelo()
        Try
            Dim b As Boolean = True
            If cmbConfProPanelesSolares.SelectedIndex = 9 Then  'modo solar menos cuando es MCL400P
                b = False
            End If
            fRitmos.Label28.Enabled = b
            fRitmos.nudMF20Solar_PotenciaSolar.Enabled = b
            fRitmos.Label5.Enabled = b
            fRitmos.nudMF20Solar_Vmpp.Enabled = b
            fRitmos.pnlGbox2.Enabled = b
        Catch ex As Exception

        End Try
    End Sub
End Class
