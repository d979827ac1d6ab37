''' <summary>
''' Ventana de mensajes de MsgBoxOni. La respuesta se deja en mvarRespuestaMsgBoxOni (ModMsgBox);
''' cerrar la ventana sin pulsar un botón deja la respuesta No que MsgBoxOni puso antes.
''' </summary>
Public Class frmMsgbox

    Public mvarCuerpo As String = ""
    Public mvarIcono As MsgBoxStyle = MsgBoxStyle.Information
    Public mvarBtn As MsgBoxStyle = MsgBoxStyle.OkCancel
    Public mvarTitulo As String = ""

    Private Sub frmMsgbox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mvarTitulo
        If Me.Width < Me.MinimumSize.Width Then Me.Width = Me.MinimumSize.Width
        lblCuerpo.Text = mvarCuerpo
        ' MsgBoxOni sólo fija el ancho de los textos cortos: el alto crece hasta que caben todas sus líneas.
        Dim alto As Integer = TextRenderer.MeasureText(mvarCuerpo, lblCuerpo.Font, New Size(lblCuerpo.Width, 0), TextFormatFlags.WordBreak).Height
        If alto > lblCuerpo.Height Then Me.Height += alto - lblCuerpo.Height

        ' Critical, Question, Exclamation e Information ocupan los bits &H70 del estilo.
        Select Case mvarIcono And &H70
            Case MsgBoxStyle.Critical : picIcono.Image = SystemIcons.Error.ToBitmap()
            Case MsgBoxStyle.Question : picIcono.Image = SystemIcons.Question.ToBitmap()
            Case MsgBoxStyle.Exclamation : picIcono.Image = SystemIcons.Exclamation.ToBitmap()
            Case Else : picIcono.Image = SystemIcons.Information.ToBitmap()
        End Select

        ' YesNo muestra SI / NO; cualquier otro estilo, un único botón OK.
        If (mvarBtn And &HF) = MsgBoxStyle.YesNo Then
            btnUno.Text = mvarMsgBoxButton_SI
            btnDos.Text = mvarMsgBoxButton_NO
            btnDos.Visible = True
        Else
            btnUno.Text = mvarMsgBoxButton_OK
            btnDos.Visible = False
        End If
    End Sub

    Private Sub btnUno_Click(sender As Object, e As EventArgs) Handles btnUno.Click
        mvarRespuestaMsgBoxOni = If(btnDos.Visible, MsgBoxResult.Yes, MsgBoxResult.Ok)
        Me.Close()
    End Sub

    Private Sub btnDos_Click(sender As Object, e As EventArgs) Handles btnDos.Click
        mvarRespuestaMsgBoxOni = MsgBoxResult.No
        Me.Close()
    End Sub

End Class
