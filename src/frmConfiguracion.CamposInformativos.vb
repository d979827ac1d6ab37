' Copies the product choices made in three combo boxes (solar panel, divergence, colour) onto
' read-only display fields of the fRitmos, frmMain and fInformacion forms. For B360 beacons it
' also fills in battery capacity, and for MF20 beacons it fills in values from the MF20 table.
' Actualizar_CamposExternos_Informativos is the entry point; it calls Actualizar_ImagenColor once
' per target form with the same colour index, so all three forms show the same icon and label.
' Both methods branch on mvarTipoBaliza, so it must be set before the update runs.
Option Explicit On

Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form


    Private Sub Actualizar_CamposExternos_Informativos()
        Try
            ' Nothing is updated unless all three combos have a selection, because a SelectedIndex
            ' of -1 means no item is chosen.
            If cmbConfProPanelesSolares.SelectedIndex = -1 Or cmbConfProDivergencia.SelectedIndex = -1 Or cmbConfProColor.SelectedIndex = -1 Then
                Exit Sub
            End If

            fRitmos.txtRitmoInfoDivergencia.Text = cmbConfProDivergencia.Text + "º"
            frmMain.txtMainDivergencia.Text = cmbConfProDivergencia.Text + "º"
            fInformacion.txtInfoDivergencia.Text = cmbConfProDivergencia.SelectedItem & "º"


            Actualizar_ImagenColor(fRitmos.picRitmoColor, fRitmos.txtRitmoInfoColor, cmbConfProColor.SelectedIndex)
            Actualizar_ImagenColor(frmMain.picMainColor, frmMain.txtMainColor, cmbConfProColor.SelectedIndex)
            Actualizar_ImagenColor(fInformacion.picInfoColor, fInformacion.txtInfoColor, cmbConfProColor.SelectedIndex)

            fRitmos.GetName_Modelo(cmbConfProPanelesSolares.SelectedIndex)
            frmMain.txtMainPaneles.Text = cmbConfProPanelesSolares.SelectedItem
            fInformacion.txtInfoRefModSolar.Text = cmbConfProPanelesSolares.SelectedItem

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                If cmbConfProPanelesSolares.SelectedIndex < 4 Then
                    ' For indexes 0 to 3 the text is the plain capacity, for example
                    ' GetBateriaAh(2) followed by " Ah".
                    fRitmos.txtPowerBateriaAh.Text = fRitmos.GetBateriaAh(cmbConfProPanelesSolares.SelectedIndex).ToString() + " Ah"
                    ' fInformacion copies the text from fRitmos, so the two fields always match.
                    fInformacion.txtInfoBateriaAh.Text = fRitmos.txtPowerBateriaAh.Text

                ElseIf cmbConfProPanelesSolares.SelectedIndex > 4 Then
                    ' Indexes above 4 add text entry 875 from mvarCadenaTraduccion after the
                    ' capacity.
                    fRitmos.txtPowerBateriaAh.Text = fRitmos.GetBateriaAh(cmbConfProPanelesSolares.SelectedIndex).ToString() + " Ah " + mvarCadenaTraduccion(875)
                    fInformacion.txtInfoBateriaAh.Text = fRitmos.txtPowerBateriaAh.Text

                ElseIf cmbConfProPanelesSolares.SelectedIndex = 4 Then
                    ' Index 4 shows no battery capacity.
                    fRitmos.txtPowerBateriaAh.Text = "-"
                    fInformacion.txtInfoBateriaAh.Text = "-"
                    ' These assignments overwrite the panel text written just above, so they must
                    ' stay after it.
                    fInformacion.txtInfoRefModSolar.Text = "MBL"
                    frmMain.txtMainPaneles.Text = "MBL"
                End If
            End If
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                fRitmos.txtPowerMF20_LimTermico.Text = fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MAX_DC, -1)
                fRitmos.txtPowerInfo_TensionTabla.Text = fRitmos.GetTabla_MF20(11, -1)

                ' InStr returns a position, and any nonzero position counts as True. "12" is
                ' tested before "24" and "M" is tested last. If no branch matches, the combo keeps
                ' its previous selection.
                If InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "12") Then
                    fRitmos.cmbMF20_TipoBateria.SelectedIndex = 1
                ElseIf InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "24") Then
                    fRitmos.cmbMF20_TipoBateria.SelectedIndex = 2
                ElseIf InStr(fRitmos.txtPowerInfo_TensionTabla.Text, "M") Then
                    fRitmos.cmbMF20_TipoBateria.SelectedIndex = 0
                End If

                ' The change handler is called directly with Nothing arguments so that the fields
                ' that depend on the battery type are recomputed. The handler must therefore cope
                ' with a null sender and null event data.
                fRitmos.cmbMF20_NominalDCinput_SelectedIndexChanged(Nothing, Nothing)
                fConfiguracion.txtProMF20ControlLED.Text = fRitmos.GetTabla_MF20(13, -1)
                fConfiguracion.txtProMF20_num_pwms.Text = fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._DIVISOR_LAMPARAS_SIMULTANEAS, -1)
                fConfiguracion.txtProMF20_lim_termico.Text = fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MAX_DC, -1)
            End If

        Catch ex As Exception
            ' Any fields already written before the exception keep their new values.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The function declares no return type and returns Nothing on every path, so callers rely only
    ''' on its side effects. If the index is outside 0 to 5, or the beacon is neither type, the
    ''' picture and label stay unchanged. Each image is a 40 by 40 thumbnail of an embedded
    ''' resource.
    ''' </summary>
    Public Function Actualizar_ImagenColor(ByRef PicBoxIn As PictureBox, ByRef LabelIn As Control, Index As Integer)
        Try
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                Select Case Index
                    Case Is = 0
                        PicBoxIn.Image = My.Resources.icoLuzBlanca.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(283)
                    Case Is = 1
                        PicBoxIn.Image = My.Resources.icoLuzVerde.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(284)
                    Case Is = 2
                        PicBoxIn.Image = My.Resources.icoLuzRoja.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(285)
                    Case Is = 3
                        PicBoxIn.Image = My.Resources.icoLuzAmbar.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(286)
                    Case Is = 4
                        PicBoxIn.Image = My.Resources.icoLuzAzul.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(287)
                    Case Is = 5
                        ' Index 5 reuses the white icon from index 0 but sets a different label,
                        ' text entry 1005.
                        PicBoxIn.Image = My.Resources.icoLuzBlanca.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(1005)
                End Select
            End If

            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                Select Case Index
                    Case Is = 0
                        PicBoxIn.Image = My.Resources.icoLuzBlanca.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(283)
                    Case Is = 1
                        PicBoxIn.Image = My.Resources.icoLuzVerde.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(284)
                    Case Is = 2
                        PicBoxIn.Image = My.Resources.icoLuzRoja.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(285)
                    Case Is = 3
                        PicBoxIn.Image = My.Resources.icoLuzAmbar.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(286)
                    Case Is = 4
                        ' For MF20, indexes 4 and 5 show sector images instead of colour icons,
                        ' and index 5 uses the literal label "Pel".
                        PicBoxIn.Image = My.Resources.sectoresCircular.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = mvarCadenaTraduccion(1035)
                    Case Is = 5
                        PicBoxIn.Image = My.Resources.sectoresAng.GetThumbnailImage(40, 40, Nothing, IntPtr.Zero)
                        LabelIn.Text = "Pel"
                End Select
            End If


        Catch ex As Exception
            ' The exception is swallowed without any message, unlike the calling method, which
            ' shows one.
            Return Nothing
        End Try
    End Function


End Class
