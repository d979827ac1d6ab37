' Drives the GPS and synchronism settings of the form. The auto-detect button clears the computed
' position fields and asks the main form to request the beacon configuration. Several key handlers
' control which decimal separator reaches the numeric and masked inputs. The sync input and output
' combos enable or disable their dependent controls. Handlers that check fGPS or fRitmos do
' nothing while that object is Nothing.
Imports Syncfusion.Windows.Forms

Partial Public Class frmGPS
    Inherits System.Windows.Forms.Form

    Private Sub BtnGPSautoDeteccion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGPSautoDeteccion.Click
        Try

            If IsNothing(fGPS) Then Exit Sub

            ' Previous real position, radius and alarm texts are emptied before the new request is
            ' sent.
            txtGpsLatReal.Text = ""
            txtGpsLonReal.Text = ""
            txtGpsRadioBorneoCalculado.Text = ""
            lblGpsActualmenteHayAlarmaRadioBorneo.Text = ""

            'MOSTRAMOS EN PANTALLA LA AUTODETECCION
            If frmMain.SolicitarConfiguracion_Baliza(5, 2000, 2, 0) Then
                MsgBoxOni(mvarCadenaTraduccion(411), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub TxtGpsSatelitesDetectados_TextChanged(sender As Object, e As EventArgs) Handles txtGpsSatelitesEnUso.TextChanged, txtGpsFechaHoraLocal.TextChanged, txtGpsFechaHoraUTC.TextChanged, txtGpsSatelitesDetectados.TextChanged, txtGpsOrtoLocal.TextChanged, txtGpsOcasoLocal.TextChanged, txtGpsLatReal.TextChanged, txtGpsLonReal.TextChanged, txtGpsRadioBorneoCalculado.TextChanged
        ' Sender is late-bound, so whichever listed text box changed gets the colour.
        sender.forecolor = COLOR_AZUL_MSM
        ' When this assignment changes the detected-satellites box, it re-enters this handler
        ' once; the second pass assigns the same value, so it stops there.
        txtGpsSatelitesDetectados.Text = txtGpsSatelitesEnUso.Text
    End Sub

    Private Sub BtnGPSAutoposicion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGPSAutoposicion.Click
        fTelemandos.Iniciar_Proceso_AutoPosicion()
    End Sub

    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudGpsHorarioVeranoMesIni.KeyPress, nudGpsHorarioVeranoMesFin.KeyPress, nudGpsRadioBorneoMaximo.KeyPress
        Try

            If IsNothing(fGPS) Then Exit Sub

            ' Both separator characters are swallowed, so these up-downs accept whole numbers
            ' only.
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Controles_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles nudGpsOffsetSincronismo.KeyPress
        Try

            If IsNothing(fGPS) Then Exit Sub

            If sender.name = nudGpsOffsetSincronismo.Name Then
                ' The wrong separator is swapped for the accepted one, so either key types a valid
                ' decimal.
                If e.KeyChar = mvarSimboloDecimalMalo Then
                    e.KeyChar = mvarSimboloDecimalBueno
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        Try

            If IsNothing(fRitmos) Then Exit Sub

            ' Only the latitude and longitude minutes masks get the separator translation.
            If mskGpsLatTeoricaMinutos.Focused Or mskGpsLonTeoricaMinutos.Focused Then
                If (e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod) And mvarNumberDecimalSeparator = "," Then 'permitimos que pulse "." en vez de ","
                    e.Handled = True
                    ' Suppressing the original key keeps it from being typed alongside the sent
                    ' character.
                    e.SuppressKeyPress = True
                    SendKeys.Send(",")
                ElseIf e.KeyData = Keys.Oemcomma And mvarNumberDecimalSeparator = "." Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    SendKeys.Send(".")
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbMF20_SincroIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMF20_SincroIn.SelectedIndexChanged, cmbMF20_SincroOut.SelectedIndexChanged
        Try
            ' Edge and idle-state choices apply only for input index 2 or output index 1.
            If cmbMF20_SincroIn.SelectedIndex = 2 Or cmbMF20_SincroOut.SelectedIndex = 1 Then
                cmbMF20_Sincro_flanco.Enabled = True
                cmbMF20_Sincro_estado_reposo.Enabled = True
            Else
                cmbMF20_Sincro_flanco.Enabled = False
                cmbMF20_Sincro_estado_reposo.Enabled = False
            End If

            ' Input index 1 needs GPS enabled in the configuration form; otherwise it warns and
            ' falls back to 0, which re-runs this handler.
            If cmbMF20_SincroIn.SelectedIndex = 1 AndAlso fConfiguracion.chkMF20_ActivadoGPS.Checked = False Then
                MsgBoxOni(mvarCadenaTraduccion(933), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                cmbMF20_SincroIn.SelectedIndex = 0
            End If

            ' The sync output value is editable only for output index 1.
            If cmbMF20_SincroOut.SelectedIndex = 1 Then
                nudMF20SalidaSincronismo.Enabled = True
            Else
                nudMF20SalidaSincronismo.Enabled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
