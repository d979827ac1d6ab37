' Event handlers for the GSM section of the form. They keep at most five of the ten destination
' checkboxes ticked, filter keystrokes in the PIN/PUK, server IP and numeric fields, and flag the
' form as modified when the password text changes. Actualizar_Formulario_GSM resizes, moves and
' shows or hides the GSM group boxes and the ON/OFF controls. Its layout depends on the user mode
' and on the selected index of fComunicacion's port combo. The destination handler shares the
' modificandoChecks flag to block its own re-entry.
Option Explicit On

Imports System.Windows.Forms
Imports valrovo


Partial Public Class frmGSMSb
    Inherits System.Windows.Forms.Form


#Region "GSM"

    Private Sub chkGsmDest_CheckedChanged(sender As Object, e As EventArgs) Handles _
        chkGsmDest1_sBank.CheckedChanged, chkGsmDest2_sBank.CheckedChanged, chkGsmDest3_sBank.CheckedChanged, chkGsmDest4_sBank.CheckedChanged, chkGsmDest5_sBank.CheckedChanged,
        chkGsmDest6_sBank.CheckedChanged, chkGsmDest7_sBank.CheckedChanged, chkGsmDest8_sBank.CheckedChanged, chkGsmDest9_sBank.CheckedChanged, chkGsmDest10_sBank.CheckedChanged

        Try

            ' Unticking the sender below raises CheckedChanged again, and this guard makes that
            ' nested call return at once.
            If modificandoChecks Then Exit Sub

            modificandoChecks = True

            Dim numDestinos As Integer = 0

            ' The result counts all ten boxes, not just the sender, so it reflects the state after
            ' the current click.
            numDestinos = 0 + IIf(chkGsmDest1_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest2_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest3_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest4_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest5_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest6_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest7_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest8_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest9_sBank.Checked = False, 0, 1) +
                  IIf(chkGsmDest10_sBank.Checked = False, 0, 1)

            ' With five boxes ticked, ticking a sixth gives 6 > 5, so that box is unticked again.
            ' Unticking can never push the count above five.
            If numDestinos > 5 Then
                ' This is a late-bound call on sender, since every handled control is one of the
                ' ten checkboxes.
                sender.checked = False
                MsgBoxOni(mvarCadenaTraduccion(641), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)

            End If

            modificandoChecks = False

        Catch ex As Exception
            ' The flag is reset here too, because a flag left set would make every later click
            ' skip the check.
            modificandoChecks = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Private Sub txtGsmPinPuk_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _
       txtGsmPIN_sBank.KeyPress, txtGsmPUK_sBank.KeyPress

        Try
            ' When fComunicacion is Nothing, every key passes unfiltered.
            If IsNothing(fComunicacion) Then Exit Sub

            ' Only characters IsNumeric accepts (digits) and backspace get through. Any other key
            ' is swallowed and message 641's sibling, 396, is shown.
            If Not (IsNumeric(e.KeyChar)) And e.KeyChar <> vbBack Then
                e.Handled = True
                MsgBoxOni(mvarCadenaTraduccion(396), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Private Sub Controles_KeyPress_GSM_IP(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGsmIPservidorGPRS_sBank.KeyPress

        Try

            If e.KeyChar = "," Then
                e.KeyChar = "."
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Controles_SinDecimales_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudGsmOFF_sBank.KeyPress, nudGsmON_sBank.KeyPress, nudGsmCantidadSmsDia_sBank.KeyPress, nudGsmPuertoGprs_sBank.KeyPress, nudGsmNumEstacion_sBank.KeyPress

        Try
            ' When fRitmos is Nothing, no filtering happens.
            If IsNothing(fRitmos) Then Exit Sub

            ' Both the wrong and the right decimal symbol are swallowed, so these up-downs only
            ' take whole numbers.
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Controles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudGsmExt1_Temp_sBank.KeyPress, nudGsmExt2_Temp_sBank.KeyPress, nudGsmExt3_Temp_sBank.KeyPress

        Try
            If IsNothing(fRitmos) Then Exit Sub

            ' The wrong decimal symbol is swapped for the right one rather than rejected, so these
            ' temperature fields accept decimals whichever key is pressed.
            If e.KeyChar = mvarSimboloDecimalMalo Then
                e.KeyChar = mvarSimboloDecimalBueno
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TxtGsmPass_sBank_TextChanged(sender As Object, e As EventArgs) Handles txtGsmPass_sBank.TextChanged
        Try

            ImpedirCaracteresRaros(txtGsmPass_sBank)
            ' Every text change marks the form as modified, even when the text ends up unchanged.
            mvarFormularioModificado = True

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Picks one of four layouts: MSM mode or not, crossed with port index 5 or not. Only MSM mode
    ''' shows gboxGsmPRO. Only index 5 shows gboxGSMInfo. A Nothing fComunicacion throws and is
    ''' reported by the catch.
    ''' </summary>
    Public Sub Actualizar_Formulario_GSM()

        Try

            If mvarModoUsuario = MODO_USUARIO.MSM Then
                gboxGsmPRO.Visible = True


                ' Here both info and PRO boxes share the right column, so each gets a reduced
                ' height and PRO sits below info.
                If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 5 Then
                    gboxGSM.Size = New Point(476, 255)
                    gboxGSMInfo.Visible = True
                    gboxGSMInfo.Size = New Point(409, 135)
                    gboxGSMInfo.Location = New Point(476, 330)
                    gboxGsmPRO.Size = New Point(409, 114)
                    gboxGsmPRO.Location = New Point(476, 471)
                    fGSMSb.Label9.Location = New Point(56, 184)
                    fGSMSb.nudGsmON_sBank.Location = New Point(160, 183)
                    fGSMSb.Label11.Location = New Point(245, 184)
                    fGSMSb.nudGsmOFF_sBank.Location = New Point(347, 184)

                Else

                    ' Without the info box, gboxGsmPRO takes the full 255 height at the info box's
                    ' usual position.
                    gboxGSM.Size = New Point(467, 255)
                    gboxGSMInfo.Visible = False
                    gboxGsmPRO.Location = New Point(476, 330)
                    gboxGsmPRO.Size = New Point(409, 255)
                    fGSMSb.Label9.Location = New Point(56, 184)
                    fGSMSb.nudGsmON_sBank.Location = New Point(160, 183)
                    fGSMSb.Label11.Location = New Point(245, 184)
                    fGSMSb.nudGsmOFF_sBank.Location = New Point(347, 184)
                End If

            Else
                gboxGsmPRO.Visible = False

                If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 5 Then
                    gboxGSM.Size = New Point(467, 255)
                    gboxGSMInfo.Visible = True
                    gboxGSMInfo.Location = New Point(476, 330)
                    gboxGSMInfo.Size = New Point(409, 255)
                    fGSMSb.Label9.Location = New Point(56, 184)
                    fGSMSb.nudGsmON_sBank.Location = New Point(160, 183)
                    fGSMSb.Label11.Location = New Point(245, 184)
                    fGSMSb.nudGsmOFF_sBank.Location = New Point(347, 184)

                Else
                    ' Neither side box is shown, so gboxGSM spans gboxGsmConf's width.
                    gboxGSM.Size = New Point(gboxGsmConf.Width, 255)
                    gboxGSMInfo.Visible = False


                    ' The wider box leaves room to move the ON/OFF label and up-down pairs into
                    ' two rows on the right, at y 35 and 63.
                    fGSMSb.Label9.Location = New Point(380, 35)
                    fGSMSb.nudGsmON_sBank.Location = New Point(480, 35)
                    fGSMSb.Label11.Location = New Point(380, 63)
                    fGSMSb.nudGsmOFF_sBank.Location = New Point(480, 63)
                End If

            End If


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

#End Region

End Class
