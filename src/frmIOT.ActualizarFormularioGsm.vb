' Adjusts the GSM/IoT configuration layout for the user mode, and reacts to edits on the same
' screen. Actualizar_Formulario_GSM reads mvarModoUsuario and either shows the tabIOT_PRO panel
' beside a narrowed gboxGSM or hides it and widens gboxGSM. In the narrow layout the power-on/off
' timer controls go under the APN authentication combo; otherwise they go to the right of the PIN
' and PUK boxes. The event handlers lock or unlock the IoT timing combos, show per-extension
' minute fields, and record that the form was modified.
Partial Public Class frmIOT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nos situa los label, textbox y combobox
    ''' conforme al tipo de usuario
    ''' </summary>
    Public Sub Actualizar_Formulario_GSM()
        Try
            ' In MSM mode tabIOT_PRO sits 10 px below gboxGsmConf and gboxGSM shares its row on
            ' the left.
            If mvarModoUsuario = MODO_USUARIO.MSM Then
                tabIOT_PRO.Visible = True
                tabIOT_PRO.Top = gboxGsmConf.Top + gboxGsmConf.Height + 10
                gboxGSM.Top = gboxGsmConf.Top + gboxGsmConf.Height
                ' gboxGSM fills what the panel leaves, e.g. a 600 px wide gboxGsmConf and a 250 px
                ' tab give 600 - 250 - 10 = 340 px, and it is 20 px taller than the tab.
                gboxGSM.Size = New Point(gboxGsmConf.Width - tabIOT_PRO.Width - 10, tabIOT_PRO.Height + 20)
                ' The ON and OFF timer labels and spinners share one row 5 px below the APN combo,
                ' each placed from the right edge of the control before it.
                fIOT.Label9.Location = New Point(cmbGsmAutenticarAPN.Left - fIOT.Label9.Width - 5, cmbGsmAutenticarAPN.Top + cmbGsmAutenticarAPN.Height + 5)
                fIOT.nudGsmON.Location = New Point(cmbGsmAutenticarAPN.Left, cmbGsmAutenticarAPN.Top + cmbGsmAutenticarAPN.Height + 5)
                fIOT.Label11.Location = New Point(nudGsmON.Left + nudGsmON.Width + 20, cmbGsmAutenticarAPN.Top + cmbGsmAutenticarAPN.Height + 5)
                fIOT.nudGsmOFF.Location = New Point(fIOT.Label11.Left + fIOT.Label11.Width + 10, cmbGsmAutenticarAPN.Top + cmbGsmAutenticarAPN.Height + 5)
            Else
                ' Outside MSM mode gboxGSM takes the full width and the timers move 200 px right
                ' of the PIN and PUK boxes.
                tabIOT_PRO.Visible = False
                gboxGSM.Size = New Point(gboxGsmConf.Width, tabIOT_PRO.Height)
                fIOT.Label9.Location = New Point(txtGsmPIN.Left + txtGsmPIN.Width + 200, txtGsmPIN.Top)
                fIOT.nudGsmON.Location = New Point(fIOT.Label9.Left + fIOT.Label9.Width + 10, txtGsmPIN.Top)
                fIOT.Label11.Location = New Point(txtGsmPUK.Left + txtGsmPUK.Width + 200, txtGsmPUK.Top)
                fIOT.nudGsmOFF.Location = New Point(fIOT.Label11.Left + fIOT.Label11.Width + 10, txtGsmPUK.Top)
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires when rbtnIoT_Off becomes checked or unchecked, so every change of its
    ''' state resets all three timing combos to index 0 and disables them.
    ''' </summary>
    Private Sub RbtnIoT_Off_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnIoT_Off.CheckedChanged
        cmbIOTtiempoPag_IOT.SelectedIndex = 0
        cmbIOTtiempoPag_eMTC.SelectedIndex = 0
        cmbIOTtiempoDRX.SelectedIndex = 0

        cmbIOTtiempoPag_eMTC.Enabled = False
        cmbIOTtiempoPag_IOT.Enabled = False
        cmbIOTtiempoDRX.Enabled = False

    End Sub

    ''' <summary>
    ''' Turning the three timing combos back on keeps whatever index they already hold, which is 0
    ''' after a pass through Off.
    ''' </summary>
    Private Sub RbtnIoT_Auto_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnIoT_Auto.CheckedChanged
        cmbIOTtiempoPag_eMTC.Enabled = True
        cmbIOTtiempoPag_IOT.Enabled = True
        cmbIOTtiempoDRX.Enabled = True
    End Sub

    Private Sub TxtIdMQTT_TextChanged(sender As Object, e As EventArgs) Handles txtIdMQTT.TextChanged
        Try

            ' The ID text is filtered by ImpedirCaracteresRaros before the change is recorded in
            ' mvarFormularioModificado.
            Call ImpedirCaracteresRaros(txtIdMQTT)
            mvarFormularioModificado = True

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub CmbGsmExt1_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGsmExt1_Funcionalidad.SelectedIndexChanged
        Try

            ' Index 1 is the one function that shows the minutes field for extension 1; any other
            ' index hides it.
            If sender.selectedindex = 1 Then
                Label36.Visible = True
                nudAisExt1_TempMinutos.Visible = True

            Else
                Label36.Visible = False
                nudAisExt1_TempMinutos.Visible = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub CmbGsmExt2_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGsmExt2_Funcionalidad.SelectedIndexChanged
        Try

            ' Same rule as extension 1, applied to Label37 and nudAisExt2_TempMinutos.
            If sender.selectedindex = 1 Then
                Label37.Visible = True
                nudAisExt2_TempMinutos.Visible = True
            Else
                Label37.Visible = False
                nudAisExt2_TempMinutos.Visible = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub CmbGsmExt3_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGsmExt3_Funcionalidad.SelectedIndexChanged
        Try

            ' Same rule again, for Label38 and nudAisExt3_TempMinutos.
            If sender.selectedindex = 1 Then
                Label38.Visible = True
                nudAisExt3_TempMinutos.Visible = True
            Else
                Label38.Visible = False
                nudAisExt3_TempMinutos.Visible = False

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub cmbGsmHardwardPeriferico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGsmHardwardPeriferico.SelectedIndexChanged
        Try
            ' Peripheral index 2 forces IoT Off, which resets the timing combos through its
            ' handler, and locks both radio buttons.
            If cmbGsmHardwardPeriferico.SelectedIndex = 2 Then
                rbtnIoT_Off.Checked = True
                rbtnIoT_Off.Enabled = False
                rbtnIoT_Auto.Enabled = False
            Else
                ' For other peripherals the radios are only unlocked; the Off selection forced
                ' earlier stays until the user changes it.
                rbtnIoT_Off.Enabled = True
                rbtnIoT_Auto.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
