' Radio settings form that fills its combo boxes with power levels and translated labels, checks
' the PIN entry and filters keys in its numeric fields. It also shows or hides a minutes field for
' each of the three external ports, depending on the function picked for that port.
' Inicializar_Formulario must run before the form is used, because nothing else fills the lists.
' Several handlers only act when shared form instances in ModConstantes are set, and all text
' comes from mvarCadenaTraduccion by index.
Imports System.Text.RegularExpressions
Imports elnevo.ModMsgBox
Imports elnevo.ModConstantes
Public Class frmRadio
    ''' <summary>
    ''' Public flag that the rest of the program can read or set to track unsaved edits; no code
    ''' here changes it.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    ''' <summary>
    ''' Sends the well-known Win32 WM_SYSCOMMAND message with the move-by-caption code after
    ''' releasing mouse capture, so dragging the title label moves the borderless form.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs)
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub
    ''' <summary>
    ''' Sets the group box titles, binds each combo box to its list and selects the first entry in
    ''' each, then formats the Iridium end-of-service date picker.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            Dim mvarLista As List(Of String)
            Call ModComun.AddTitleGbox(Me.gboxRadioConfig, mvarCadenaTraduccion(30), 200)
            Call ModComun.AddTitleGbox(Me.gboxRadioExt1, mvarCadenaTraduccion(604) & " 1", 200)
            Call ModComun.AddTitleGbox(Me.gboxRadioExt2, mvarCadenaTraduccion(604) & " 2", 200)
            Call ModComun.AddTitleGbox(Me.gboxRadioExt3, mvarCadenaTraduccion(604) & " 3", 200)
            Call ModComun.AddTitleGbox(Me.gboxRadioInfo, mvarCadenaTraduccion(102), 200)
            mvarLista = New List(Of String) From {
                {""},
                {"hw 1"}
            }
            cmbRadioHardwardPeriferico.DropDownListView.ItemHeight = 23
            cmbRadioHardwardPeriferico.DataSource = mvarLista
            cmbRadioHardwardPeriferico.SelectedIndex = 0

            mvarLista = New List(Of String) From {
                {"0 mW"},
                {"10 mW"},
                {"25 mW"},
                {"315 mW"},
                {"500 mW"}
            }
            cmbRadioPotencia.DropDownListView.ItemHeight = 23
            cmbRadioPotencia.DataSource = mvarLista
            cmbRadioPotencia.SelectedIndex = 0

            ' The three port function combos all share this one list instance, and the three mode
            ' combos below share the next one.
            mvarLista = New List(Of String) From {
                {mvarCadenaTraduccion(610)},
                {mvarCadenaTraduccion(611)},
                {mvarCadenaTraduccion(612)}
            }

            cmbRadioExt1_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbRadioExt1_Funcionalidad.DataSource = mvarLista
            cmbRadioExt1_Funcionalidad.SelectedIndex = 0

            cmbRadioExt2_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbRadioExt2_Funcionalidad.DataSource = mvarLista
            cmbRadioExt2_Funcionalidad.SelectedIndex = 0

            cmbRadioExt3_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbRadioExt3_Funcionalidad.DataSource = mvarLista
            cmbRadioExt3_Funcionalidad.SelectedIndex = 0

            mvarLista = New List(Of String) From {
                {mvarCadenaTraduccion(613)},
                {mvarCadenaTraduccion(614)}
            }
            cmbRadioExt1_Modo.DropDownListView.ItemHeight = 23
            cmbRadioExt1_Modo.DataSource = mvarLista
            cmbRadioExt1_Modo.SelectedIndex = 0

            cmbRadioExt2_Modo.DropDownListView.ItemHeight = 23
            cmbRadioExt2_Modo.DataSource = mvarLista
            cmbRadioExt2_Modo.SelectedIndex = 0

            cmbRadioExt3_Modo.DropDownListView.ItemHeight = 23
            cmbRadioExt3_Modo.DataSource = mvarLista
            cmbRadioExt3_Modo.SelectedIndex = 0

            Call ModComun.DarFormato_DateTimeEdit_General(dtpIridium_FechaFinServicio)

            ' Runs after every default is set, presumably so that the initial selections are not
            ' counted as user edits.
            Call ModComun.DetectarCambioDeContenido(Me)
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs)
        Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing when ModConstantes.fComunicacion is Nothing. Otherwise it lets through only
    ''' characters IsNumeric accepts, plus Backspace. Any other key is swallowed (Handled = True)
    ''' and message 396 is shown.
    ''' </summary>
    Private Sub txtRadioPIN_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRadioPIN.KeyPress
        Try
            If IsNothing(ModConstantes.fComunicacion) Then
                Exit Sub
            End If
            If Not (IsNumeric(e.KeyChar)) And e.KeyChar <> vbBack Then
                e.Handled = True
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(396), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If
        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Warns unless the PIN is a whole number from 1 to 65535 with no leading zero. The text is
    ''' read through ModConstantes.fRadio, and the check only runs while that box is visible. Any
    ''' exception is silently ignored.
    ''' </summary>
    Private Sub TxtRadioPIN_TextChanged(sender As Object, e As EventArgs) Handles txtRadioPIN.TextChanged
        Try
            Dim strPatternIP As String
            strPatternIP = ""

            ' Each alternative covers one range. For example, "65535" matches the last branch,
            ' while "65536" fails every branch. "0", "0123" and an empty box also fail, so
            ' clearing the field shows the warning.
            strPatternIP = "^([1-9]|[1-9][0-9]|[1-9][0-9]{2}|[1-9][0-9]{3}|[1-5][0-9]{4}|[6][0-4][0-9]{3}|[6][5][0-4][0-9]{2}|[6][5][5][0-2][0-9]|[6][5][5][3][0-5]|65535)$"
            Dim Reg As New Regex(strPatternIP, RegexOptions.Singleline)
            If Not Reg.Match(ModConstantes.fRadio.txtRadioPIN.Text).Success And ModConstantes.fRadio.txtRadioPIN.Visible Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(717) & " (RADIO)" & vbCrLf & vbCrLf & mvarCadenaTraduccion(710) & " 65535.", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when ModConstantes.fRitmos is Nothing. Otherwise it drops both decimal symbol
    ''' keys, so these fields can only take whole numbers.
    ''' </summary>
    Private Sub Controles_SinDecimales_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudRadioIdRed.KeyPress, nudRadioNumEstacion.KeyPress, nudRadioMinutosSinConexionCoord.KeyPress, nudRadioIdRadio.KeyPress, nudRadioTiempoReset.KeyPress
        Try
            If IsNothing(ModConstantes.fRitmos) Then
                Exit Sub
            End If
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' For the temperature fields, the mvarSimboloDecimalMalo key is rewritten to
    ''' mvarSimboloDecimalBueno rather than rejected. This way either key enters the decimal
    ''' separator the control accepts.
    ''' </summary>
    Private Sub Controles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudRadioExt2_Temp.KeyPress, nudRadioExt3_Temp.KeyPress, nudRadioExt1_Temp.KeyPress
        Try
            If IsNothing(ModConstantes.fRitmos) Then
                Exit Sub
            End If
            If e.KeyChar = mvarSimboloDecimalMalo Then

                e.KeyChar = mvarSimboloDecimalBueno

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the port 1 minutes label and field only when the second function entry (index 1) is
    ''' selected, and hides them for index 0 or 2. The sender's SelectedIndex is read late-bound.
    ''' </summary>
    Private Sub CmbRadioExt1_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRadioExt1_Funcionalidad.SelectedIndexChanged
        Try
            If sender.selectedindex = 1 Then
                Label25.Visible = True
                nudAisExt1_TempMinutos.Visible = True
            Else
                Label25.Visible = False
                nudAisExt1_TempMinutos.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as port 1, applied to Label26 and the port 2 minutes field.
    ''' </summary>
    Private Sub CmbRadioExt2_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRadioExt2_Funcionalidad.SelectedIndexChanged
        Try
            If sender.selectedindex = 1 Then
                Label26.Visible = True
                nudAisExt2_TempMinutos.Visible = True
            Else
                Label26.Visible = False
                nudAisExt2_TempMinutos.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Same rule as port 1, applied to Label30 and the port 3 minutes field.
    ''' </summary>
    Private Sub CmbRadioExt3_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRadioExt3_Funcionalidad.SelectedIndexChanged
        Try
            If sender.selectedindex = 1 Then
                Label30.Visible = True
                nudAisExt3_TempMinutos.Visible = True
            Else
                Label30.Visible = False
                nudAisExt3_TempMinutos.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
