' Colours drop-down entries by compatibility and checks the configuration fields before the beacon
' is written. Two draw handlers colour list items from the beacon type (mvarTipoBaliza), the
' current panel selection, the battery hardware type and the semicolon-delimited lists
' mvarTiposBatLitioFerroso and mvarTiposBatPlomo. The power-bank checkbox handler resets and shows
' or hides the power-bank controls on fRitmos. ComprobarCampos runs the checks in a fixed order:
' it sends a WHO frame, then combo selections, then solar text fields, then (for radar) a
' battery-type read plus ComprobarCamposPro_TipoBateria. Finally it compares mvarFirmwareBaliza
' and mvarHardwareBaliza against minimum versions, stopping at the first failure.
Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Picks each item's text colour at draw time, so the colours follow whatever
    ''' cmbConfProPanelesSolares holds when the list repaints. For RADAR only "6" and "12" are
    ''' recoloured (red) and every other item keeps its default style. For SOLAR the accepted
    ''' value(s) for the selected panel index are black and everything else is red; for example,
    ''' with index 8, "5", "8" and "10" are black while "2" is red. Exceptions are swallowed so
    ''' painting never raises.
    ''' </summary>
    Private Sub DropDownListView_DrawItem(sender As Object, e As Syncfusion.WinForms.ListView.Events.DrawItemEventArgs)
        Try
            If mvarTipoBaliza = TIPO_BALIZA.RADAR Then
                If e.ItemData = "6" Or e.ItemData = "12" Then
                    e.Style.ForeColor = Color.Red
                End If


            ElseIf mvarTipoBaliza = TIPO_BALIZA.SOLAR Then

                ' An index of -1 or above 16 matches no branch, so the item keeps its default
                ' colour.
                If Me.cmbConfProPanelesSolares.SelectedIndex = 0 Then
                    If e.ItemData = "5" Or e.ItemData = "12" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 1 Then
                    If e.ItemData = "2" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If


                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 2 Then
                    If e.ItemData = "1.5" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If


                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 3 Then
                    If e.ItemData = "2" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 4 Or
                    Me.cmbConfProPanelesSolares.SelectedIndex = 5 Or Me.cmbConfProPanelesSolares.SelectedIndex = 6 Then


                    If e.ItemData = "2" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 7 Then
                    If e.ItemData = "4.3" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 8 Then
                    If e.ItemData = "5" Or e.ItemData = "8" Or e.ItemData = "10" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 9 Then
                    If e.ItemData = "2" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 10 Then
                    If e.ItemData = "5" Or e.ItemData = "8" Or e.ItemData = "10" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 11 Then
                    If e.ItemData = "5" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If


                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 12 Then
                    If e.ItemData = "5" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 13 Then
                    If e.ItemData = "1" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 14 Then
                    If e.ItemData = "2.3" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 15 Then
                    If e.ItemData = "3.3" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                ElseIf Me.cmbConfProPanelesSolares.SelectedIndex = 16 Then
                    If e.ItemData = "5" Then
                        e.Style.ForeColor = Color.Black
                    Else
                        e.Style.ForeColor = Color.Red
                    End If

                End If


            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Colours battery/body entries. For RADAR the colour depends on the hardware battery type, and
    ''' for SOLAR it depends on the model code contained in the item text. Items that match no rule
    ''' keep their default colour.
    ''' </summary>
    Private Sub DropDownListView_DrawItem_Cuerpos(sender As Object, e As Syncfusion.WinForms.ListView.Events.DrawItemEventArgs)
        Try

            If mvarTipoBaliza = TIPO_BALIZA.RADAR Then
                If mvarTipoBateriaHw = TIPO_BATERIA_HW.LB58 Then
                    e.Style.ForeColor = COLOR_AZUL_TELSAREX

                ElseIf mvarTipoBateriaHw = TIPO_BATERIA_HW.LB_LITIO_FERROSO_SIN_SENSOR Then
                    ' Wrapping the item in semicolons forces a whole-token match: with a list
                    ' ";A;AB;" the item "B" searches for ";B;" and is not found, whereas a bare
                    ' "B" would match inside "AB". Listed items are drawn red.
                    If InStr(mvarTiposBatLitioFerroso, ";" & e.ItemData & ";") > 0 Then
                        e.Style.ForeColor = Color.Red
                    Else
                        e.Style.ForeColor = COLOR_AZUL_TELSAREX
                    End If

                ElseIf mvarTipoBateriaHw = TIPO_BATERIA_HW.LB_ACIDO_PLOMO_SIN_SENSOR Then
                    If InStr(mvarTiposBatPlomo, ";" & e.ItemData & ";") > 0 Then
                        e.Style.ForeColor = Color.Red
                    Else
                        e.Style.ForeColor = COLOR_AZUL_TELSAREX
                    End If

                Else
                    e.Style.ForeColor = COLOR_AZUL_TELSAREX

                End If

            End If


            If mvarTipoBaliza = TIPO_BALIZA.SOLAR Then
                ' "MBL360" also contains "MBL", so it is excluded here. Without that test, MBL360
                ' items would be drawn blue instead of reaching the light-grey branch below.
                If InStr(e.ItemData, "MBL") > 0 And InStr(e.ItemData, "MBL360") = 0 Then
                    e.Style.ForeColor = COLOR_AZUL_TELSAREX

                ElseIf InStr(e.ItemData, "MCL") > 0 Then
                    e.Style.ForeColor = Color.Brown

                ElseIf InStr(e.ItemData, "MEL") > 0 Then
                    e.Style.ForeColor = COLOR_TELSAREX_NARANJA

                ElseIf InStr(e.ItemData, "MRL") > 0 Then
                    e.Style.ForeColor = Color.FromArgb(91, 186, 82)

                ElseIf InStr(e.ItemData, "MBL360") > 0 Then
                    e.Style.ForeColor = Color.LightGray

                End If


            End If


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Does nothing until fRitmos exists. Otherwise it clears the power-bank power label, selects
    ''' the first power-bank type, shows the power-bank panel only while the box is checked, and
    ''' then refreshes the CONSOLA equipment information so it reflects the change.
    ''' </summary>
    Private Sub chkRConfConectorPowerBank_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfConectorPowerBank.CheckedChanged
        Try
            If IsNothing(fRitmos) Then
                Exit Sub
            End If

            ' The integer 0 is converted implicitly to the text "0".
            fRitmos.lblPowerPotenciaPowerBank.Text = 0
            fRitmos.cmbPowerTipoPowerBank.SelectedIndex = 0
            fRitmos.pnlRitmosPowerBank.Visible = Me.chkConfConectorPowerBank.Checked

            ModComun.Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.CONSOLA)

        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Returns False at the first failing check after showing its message, and returns True only
    ''' when every check passes. Any exception, including a CDbl on non-numeric text, is shown as a
    ''' critical message and also yields False.
    ''' </summary>
    Public Function ComprobarCampos() As Boolean
        Try
            'sincronizamos
            mvarFirmwareBaliza = ""
            ' The firmware value is cleared before the WHO frame is sent. Because IsNumeric("") is
            ' False, the version checks further down are skipped unless a value has been stored
            ' again after this point.
            frmMain.EnviarTrama_WHO(Nothing)


            ' For SOLAR these fields on fConfiguracion are forced to zero or unchecked before
            ' validation, so they never carry other values for this beacon type.
            If mvarTipoBaliza = TIPO_BALIZA.SOLAR Then
                fConfiguracion.nudProIrdaWakeUpMando.Value = 0
                fConfiguracion.nudProAlPanelSolar.Value = 0
                fConfiguracion.nudProPanelSolarActivado.Value = 0
                fConfiguracion.chkRotarDisplay.Checked = False
                fConfiguracion.chkConfConectorPowerBank.Checked = False
            End If


            ''comprobamos
            If cmbConfProPanelesSolares.SelectedIndex = -1 Then
                ' A SelectedIndex of -1 means nothing is selected. Each required combo has its own
                ' translated message from mvarCadenaTraduccion.
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(399), MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                Return False
            End If

            If cmbConfProColor.SelectedIndex = -1 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(400), MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                Return False
            End If

            If cmbConfProDivergencia.SelectedIndex = -1 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(401), MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                Return False
            End If

            ' Colour indices 4 and 5 skip the maximum-current check. For any other colour, a label
            ' reading "0" is rejected; for example, colour index 2 with "0" gives message 402 and
            ' returns False.
            If cmbConfProColor.SelectedIndex <> 4 And cmbConfProColor.SelectedIndex <> 5 Then
                If CDbl(Me.lblIoMaxima.Text) = 0 Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(402), MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                    Return False
                End If
            End If


            If mvarTipoBaliza = TIPO_BALIZA.SOLAR Then
                ' The comparison ignores case, so "in", "IN" and "ext" all pass. Any other text,
                ' including empty, stops validation.
                If UCase(Me.txtProMF20ControlLED.Text) = UCase("In") Or UCase(Me.txtProMF20ControlLED.Text) = UCase("Ext") Then
                    'ok
                Else
                    ModMsgBox.MsgBoxOni("Control LEDs debe ser 0 o 1. No es posible grabar la baliza.", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                    Return False
                End If


                ' IsNumeric is tested first so that the CDbl in the next test cannot throw on
                ' text; a value of exactly zero is then rejected.
                If IsNumeric(Me.txtProMF20_num_pwms.Text) = False Then
                    ModMsgBox.MsgBoxOni("El número de PWMs debe ser numérico y mayor que cero. No es posible grabar la baliza.", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                    Return False

                ElseIf CDbl(Me.txtProMF20_num_pwms.Text) = 0 Then
                    ModMsgBox.MsgBoxOni("El número de PWMs debe ser numérico y mayor que cero. No es posible grabar la baliza.", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                    Return False
                End If

            End If


            ''comprobamos
            If mvarTipoBaliza = TIPO_BALIZA.RADAR Then

                mvarFirmwareBaliza = ""
                ' Requests the battery-type configuration read, and only then validates the
                ' selected panel against the battery lists. The firmware value is cleared first
                ' for the same reason as above.
                frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.TIPO_BATERIA, 2000, 2, 0)

                If ComprobarCamposPro_TipoBateria() = False Then Return False

                If IsNumeric(mvarFirmwareBaliza) And IsNumeric(mvarHardwareBaliza) Then
                    ' Colour index 5 requires firmware of at least 19 and hardware exactly 5.7.
                    ' For example, firmware "18.5" with hardware 5.7 is rejected. The message
                    ' always shows any comma in a version as a dot.
                    If (CDbl(mvarFirmwareBaliza) < 19 Or mvarHardwareBaliza <> 5.7) And cmbConfProColor.SelectedIndex = 5 Then
                        ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(1008) & "  [vFw=" & mvarFirmwareBaliza.Replace(",", ".") & " (vFwMin=19.00) / vHw=" & mvarHardwareBaliza.Replace(",", ".") & " (vFwRequired=5.7)]", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                        Return False
                    End If
                    ' Together with the previous test, hardware 5.7 is accepted only with colour
                    ' index 5 and firmware of 19 or more.
                    If mvarHardwareBaliza = 5.7 AndAlso cmbConfProColor.SelectedIndex <> 5 Then
                        ModMsgBox.MsgBoxOni("El Hw=5.7 sólo admite modo Naufragio", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                        Return False
                    End If

                    ' Panel index 4 (reported as MBL360) needs firmware of at least 19.01 and
                    ' hardware of at least 5.8. For example, firmware 19.00 with hardware 5.8
                    ' fails on the firmware test.
                    If (CDbl(mvarFirmwareBaliza) < 19.01 Or mvarHardwareBaliza < 5.8) And cmbConfProPanelesSolares.SelectedIndex = 4 Then
                        ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(1009) & " MBL360" & "  [vFw=" & mvarFirmwareBaliza.Replace(",", ".") & " (vFwMin=19.01) / vHw=" & mvarHardwareBaliza.Replace(",", ".") & " (vHwMin=5.8)]", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                        Return False
                    End If

                End If
            End If


            If mvarTipoBaliza = TIPO_BALIZA.SOLAR Then
                If IsNumeric(mvarFirmwareBaliza) Then
                    ' The solar version checks run only when the firmware text is numeric and
                    ' greater than zero; an empty or zero value lets every check below pass.
                    If mvarFirmwareBaliza > 0 Then

                        If EsBalizaTipoSolar() Then
                            ' Applies only when EsBalizaTipoSolar returns True: firmware below
                            ' 3.03 is rejected.
                            If CDbl(mvarFirmwareBaliza) < 3.03 Then
                                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(1009) & " " & mvarCadenaTraduccion(1010) & " [vFw=" & mvarFirmwareBaliza.Replace(",", ".") & " (vFwMin=3.03)]", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                                Return False
                            End If
                        End If

                        ' Colour indices 4 and 5 need firmware of at least 6.03, so 6.02 is
                        ' rejected. The minimum is kept in vFwMin so the message prints the same
                        ' number that is tested.
                        If Me.cmbConfProColor.SelectedIndex = 4 Or Me.cmbConfProColor.SelectedIndex = 5 Then
                            Dim vFwMin As Double = 6.03
                            If CDbl(mvarFirmwareBaliza) < vFwMin Then
                                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(1009) & " " & UCase(mvarCadenaTraduccion(1035)) & "/PEL" & " [vFw=" & mvarFirmwareBaliza.Replace(",", ".") & " (vFwMin=" & vFwMin.ToString.Replace(",", ".") & ")]", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                                Return False
                            End If

                            ' The SECTORES flag is consulted only when mvarDefinePermite is True;
                            ' otherwise colours 4 and 5 pass once the firmware test is met.
                            If ModConstantes.mvarDefinePermite = True Then
                                If ModConstantes.mvarDefinePermiteSECTORES = False Then
                                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(1009) & " " & UCase(mvarCadenaTraduccion(1035)) & "/PEL" & " (#define=False)", MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                                    Return False
                                End If
                            End If
                        End If

                    End If
                End If
            End If


            Return True

        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Rejects the selected panel item when it appears in the list for a sensorless battery type,
    ''' using the same ";item;" whole-token match as the draw handler. LB58 and any type not listed
    ''' here pass. A Nothing selection becomes ";;", which matches only if the list contains an
    ''' empty token. Exceptions return False without any message.
    ''' </summary>
    Public Function ComprobarCamposPro_TipoBateria() As Boolean
        Try
            Select Case mvarTipoBateriaHw

                Case TIPO_BATERIA_HW.LB58
                    Return True

                Case TIPO_BATERIA_HW.LB_LITIO_FERROSO_SIN_SENSOR
                    If InStr(mvarTiposBatLitioFerroso, ";" & cmbConfProPanelesSolares.SelectedItem & ";") > 0 Then
                        ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(882) & ": " & mvarCadenaTraduccion(883), MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                        Return False
                    End If

                Case TIPO_BATERIA_HW.LB_ACIDO_PLOMO_SIN_SENSOR
                    If InStr(mvarTiposBatPlomo, ";" & cmbConfProPanelesSolares.SelectedItem & ";") > 0 Then
                        ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(882) & ": " & mvarCadenaTraduccion(884), MsgBoxStyle.Exclamation, vbOKCancel, "", Nothing)
                        Return False
                    End If

            End Select

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function


End Class
