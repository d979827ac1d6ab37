' Reacts to user changes on the communication form's AIS and MF20 input controls: combo box
' selections show or hide dependent numeric fields with their labels, one checkbox mirrors onto
' another, and clicking the IR group box reports its size. The handlers share no state and need no
' call order.
Partial Public Class frmComunicacion
    Inherits System.Windows.Forms.Form

    '*****************************************************************************
    '*                  AIS                                                      *
    '*****************************************************************************
    '****** EXT-3 **********
    Private Sub CmbAisExt3_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAisExt3_Funcionalidad.SelectedIndexChanged
        Try
            ' sender is typed Object, so SelectedIndex is looked up at run time; only index 1
            ' shows the minutes field and its label.
            If sender.selectedindex = 1 Then
                Label30.Visible = True
                nudAisExt3_TempMinutos.Visible = True
            Else
                Label30.Visible = False
                nudAisExt3_TempMinutos.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub



    Private Sub ChkAISactivado_CheckedChanged(sender As Object, e As EventArgs) Handles chkAISactivado.CheckedChanged
        ' One-way copy: changing chkComMsg21 directly leaves chkAISactivado as it is.
        chkComMsg21.Checked = chkAISactivado.Checked

    End Sub

    Private Sub gboxIR_Click(sender As Object, e As EventArgs) Handles gboxIR.Click
        MsgBox(gboxIR.Height & " " & gboxIR.Width)
    End Sub

    Private Sub cmbMF20In1_Tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMF20In1_Tipo.SelectedIndexChanged
        ' Index 1 hides the remanence field and label; any other index, including -1, shows them.
        If cmbMF20In1_Tipo.SelectedIndex = 1 Then
            lblmf20remanence1.Visible = False
            nudMF20In1_Remanencia.Visible = False
        Else
            lblmf20remanence1.Visible = True
            nudMF20In1_Remanencia.Visible = True
        End If
    End Sub


    Private Sub cmbMF20In2_Tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMF20In2_Tipo.SelectedIndexChanged
        If cmbMF20In2_Tipo.SelectedIndex = 1 Then
            lblmf20Remanence2.Visible = False
            nudMF20In2_Remanencia.Visible = False
        Else
            lblmf20Remanence2.Visible = True
            nudMF20In2_Remanencia.Visible = True
        End If
    End Sub
End Class
