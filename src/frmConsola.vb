''' <summary>
''' Shows text arriving on the shared serial port in a console window with a custom title bar.
''' Loading the form starts a 200 ms timer that, while logging is on, connects at 38400 baud and
''' appends any waiting bytes. The pause button toggles that timer and disconnects when stopping,
''' and the timer pauses itself once the error counter equals 3. A checkbox can send output to a
''' user-chosen file through Filedebug.
''' </summary>
Public Class frmConsola
    Public mvarActivarLog As Boolean = False
    ''' <summary>
    ''' The timer compares this with exactly 3, and btnpause resets it to 0 when resuming.
    ''' </summary>
    Public ContadorErroresConexion As Integer = 0
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTitulo.MouseDown
        Call ReleaseCapture()
        ' Releasing mouse capture and sending the system-command message with this move code lets
        ' Windows drag the borderless form as if by its caption.
        Call SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub frmConsola_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Me.Refresh()
    End Sub
    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        ' The timer is stopped before closing so no tick reads the port while the form goes away.
        mvarMostrarInfoConsolaBT = False
        tmrCheckSerial.Enabled = False
        Application.DoEvents()
        Me.Close()
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar2.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar2.Click
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
    Private Sub tmrCheckSerial_Tick(sender As Object, e As EventArgs) Handles tmrCheckSerial.Tick
        Try
            'Pausamos todo
            If ContadorErroresConexion = 3 Then
                ' The timer is running, so the toggle turns it off and disconnects. The early exit
                ' skips the read on this tick.
                btnpause_Click(Nothing, Nothing)
                MostrarTextoConsola("PROCESO PAUSADO", 0, False)
                Exit Sub
            End If
            If mvarActivarLog = False Then Exit Sub
            ' Connection is requested on every tick, and bytes are read only when it succeeds and
            ' some are buffered.
            If ConectarCom(38400, False) = True Then
                If frmMain.comActivo.BytesToRead > 0 Then
                    MostrarTextoConsola(frmMain.comActivo.ReadExisting(), 0, False)
                End If
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    Private Sub frmConsola_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ContadorErroresConexion = 0
        mvarMostrarInfoConsolaBT = True
        chkMostrarInfoCompletaBT.Checked = True
        tmrCheckSerial.Interval = 200
        tmrCheckSerial.Enabled = True
        mvarActivarLog = True
    End Sub
    Private Sub btnBorrarTexto_Click(sender As Object, e As EventArgs) Handles btnBorrarTexto.Click
        rtbConsola.Text = ""
    End Sub
    Private Sub btnpause_Click(sender As Object, e As EventArgs) Handles btnpause.Click
        Try
            tmrCheckSerial.Interval = 200
            ' Because the state is toggled rather than set, this one handler serves both pause and
            ' resume.
            tmrCheckSerial.Enabled = Not tmrCheckSerial.Enabled
            If tmrCheckSerial.Enabled = False Then
                lblTitulo.Text = "Pause"
                DesconectarCom()
                Application.DoEvents()
            Else
                ' Resetting the counter lets the timer run again without re-pausing on its next
                ' tick.
                ContadorErroresConexion = 0
                lblTitulo.Text = "Console"
                Application.DoEvents()
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    Private Sub ChkMostrarInfoCompletaBT_CheckedChanged(sender As Object, e As EventArgs) Handles chkMostrarInfoCompletaBT.CheckedChanged
        Try
            mvarMostrarInfoConsolaBT = chkMostrarInfoCompletaBT.Checked
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ChkGuardarLog_CheckedChanged(sender As Object, e As EventArgs) Handles chkGuardarLog.CheckedChanged
        Try
            SAVE_FILE_LOG = chkGuardarLog.Checked
            If SAVE_FILE_LOG = True Then
                Dim ObjSaveFile As New SaveFileDialog
                ObjSaveFile.Filter = "all Files (*.*)|*.*"
                If ObjSaveFile.ShowDialog = DialogResult.OK Then
                    mvarRutaFileLog = ObjSaveFile.FileName
                End If
                ' Cancelling the dialog keeps any earlier path. Unchecking here raises this
                ' handler again, which clears SAVE_FILE_LOG and skips the dialog.
                If mvarRutaFileLog = "" Then
                    MsgBoxOni("Debe seleccionar una ruta válida", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    chkGuardarLog.Checked = False
                    Exit Sub
                End If
                MsgBoxOni("El Log se guardará en: " & mvarRutaFileLog, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(415) & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    Public Sub Filedebug(ByVal texto As String)
        Try
            If SAVE_FILE_LOG = False Then Exit Sub
            If fDebug Is Nothing Then
                ' The file is opened in append mode and closed after each write, so each call adds
                ' to the end of the file and no writer stays open between calls.
                fDebug = My.Computer.FileSystem.OpenTextFileWriter(mvarRutaFileLog, True)
                fDebug.AutoFlush = True
            End If
            fDebug.Write(texto)
            fDebug.Close()
            fDebug = Nothing
        Catch ex As Exception
        End Try
    End Sub
End Class
