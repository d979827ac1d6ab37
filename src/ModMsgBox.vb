' MsgBoxOni shows the custom dialog frmMsgbox in place of the standard message box. It picks an
' owner and title from the main form when it can, and sizes the dialog from the measured text. The
' answer is read back from the shared field mvarRespuestaMsgBoxOni after the modal dialog closes.
Imports elnevo.frmMsgbox
Imports System.Windows.Forms

Module ModMsgBox
 

    ''' <summary>
    ''' Holds the answer for the dialog in progress. MsgBoxOni resets it to No before each display,
    ''' so it stays No unless the dialog sets it.
    ''' </summary>
    Public mvarRespuestaMsgBoxOni As MsgBoxResult = MsgBoxResult.No

    ''' <summary>
    ''' Fills in the owner and title from frmMain only when the caller leaves them empty. Any
    ''' exception returns Nothing rather than an answer.
    ''' </summary>
    Function MsgBoxOni(Cuerpo As String, Icono As MsgBoxStyle, Optional Btn As MsgBoxStyle = vbOKCancel, _
                       Optional Titulo As String = "", Optional frmPropietario As Form = Nothing) As MsgBoxResult

        Try

            Try
                ' Uses the main form as owner only while it is visible.
                If frmMain.Visible Then
                    If IsNothing(frmPropietario) Then
                        frmPropietario = frmMain
                    End If
                End If

                If Titulo = "" Then
                    Titulo = frmMain.lblTitulo.Text
                End If
            Catch ex As Exception
                ' Touching frmMain can throw, for example before it exists; a fixed title is used
                ' instead.
                Titulo = "Quasato 360"
            End Try

            Using frmMSGB As New frmMsgbox

                frmMSGB.mvarCuerpo = Cuerpo
                frmMSGB.mvarIcono = Icono
                frmMSGB.mvarBtn = Btn
                frmMSGB.mvarTitulo = Titulo

                frmMSGB.TopLevel = True

                ' Very long bodies are cut to the first 100 characters plus the tail. Mid starts
                ' at position Length-100, so the tail is 101 characters long.
                If Cuerpo.Length >= 43679 Then ' Error ajustando de alto el texto. MaxEscala = 43679
                    Dim strIni As String = Mid(Cuerpo, 1, 100)
                    Dim strFin As String = Mid(Cuerpo, Cuerpo.Length - 100, Cuerpo.Length)
                    Cuerpo = strIni & " [...] " & strFin
                    frmMSGB.mvarCuerpo = Cuerpo

                End If

                Dim sizeTexto As Size = TextRenderer.MeasureText(Cuerpo, frmMSGB.lblCuerpo.Font)
                Dim anchoTexto As Integer = sizeTexto.Width
                Dim altoTexto As Integer = sizeTexto.Height
                Dim cont As Integer = 0
                If anchoTexto > 900 Then
                    ' This halves the width and doubles the height until the shape is near 1.3:1.
                    ' For example, 3600x15 becomes 1800x30, then 900x60, then 450x120, and stops
                    ' because 225/240 is below 1.3. The form is then 535 by 220.
                    Do While (anchoTexto / 2) / (altoTexto * 2) > 1.3
                        anchoTexto = CInt(anchoTexto / 2)
                        altoTexto = altoTexto * 2
                        cont += 1

                    Loop
                    frmMSGB.Width = anchoTexto + 85
                    frmMSGB.Height = altoTexto + 100
                Else
                    ' Narrow text gets a third of its measured width plus margin, and the form
                    ' height is left as designed.
                    frmMSGB.Width = CInt(sizeTexto.Width / 3) + 85
                End If

                mvarRespuestaMsgBoxOni = MsgBoxResult.No
                ' The owner is passed only if it is visible; otherwise the dialog is shown
                ' unowned.
                If Not IsNothing(frmPropietario) Then
                    If frmPropietario.Visible Then
                        frmMSGB.ShowDialog(frmPropietario)
                    Else
                        frmMSGB.ShowDialog()
                    End If
                Else
                    frmMSGB.ShowDialog()
                End If

                Return mvarRespuestaMsgBoxOni
            End Using

        Catch ex As Exception
            ' Nothing converts to 0 here, which matches none of the MsgBoxResult answers.
            Return Nothing

        End Try

    End Function

End Module
