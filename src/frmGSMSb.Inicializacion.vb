' Sets up a borderless form of tabs, group boxes, combo boxes and twelve status check boxes, with
' titles and choices taken from the translation array mvarCadenaTraduccion by index.
' Inicializar_Formulario fills every combo and sets each to its first entry, then calls
' ListaModo4G and DetectarCambioDeContenido in that order. The check-box handler keeps at most one
' status box ticked, using the shared modificandoChecks flag to ignore the events its own changes
' raise. Dragging the title label moves the window, and the close button disposes the form.
Partial Public Class frmGSMSb
    Inherits System.Windows.Forms.Form

    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs)
        ' The label holds the mouse capture after the press, so it is released before the message
        ' is sent.
        ReleaseCapture()
        'permite el movimiento del formulario sin tener bordes
        SendMessage(Me.Handle, 274, &HF012, 0)
    End Sub


    ''' <summary>
    ''' Inicializa Formulario
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            ModComun.AddTitleGbox(gboxGsmConf, mvarCadenaTraduccion(30), 200)
            ModComun.AddTitleGbox(gboxGsmExt1, mvarCadenaTraduccion(604) & " 1", 200)
            ModComun.AddTitleGbox(gboxGsmExt2, mvarCadenaTraduccion(604) & " 2", 200)
            ModComun.AddTitleGbox(gboxGsmExt3, mvarCadenaTraduccion(604) & " 3", 200)
            ModComun.AddTitleGbox(gboxGSM, mvarCadenaTraduccion(267), 100)
            ' Trims the long word to an abbreviation, so a text ending in "CONFIGURATION" becomes
            ' "CONF.".
            ModComun.AddTitleGbox(gboxGsmPRO, mvarCadenaTraduccion(762).Replace("IGURACIÓN", ".").Replace("IGURATION", "."), 100)
            ModComun.AddTitleGbox(gboxGSMInfo, mvarCadenaTraduccion(102), 200)
            tabGsmIdentificacion.Text = UCase(mvarCadenaTraduccion(316))
            tabGsmDestinatarios.Text = UCase(mvarCadenaTraduccion(317))
            Dim lista As New List(Of String)
            ' The blank first entry makes index 0, selected below, mean no hardware chosen.
            lista.Add("")

            lista.Add("hw 1")
            cmbGsmHardwardPeriferico_sBank.DropDownListView.ItemHeight = 23
            cmbGsmHardwardPeriferico_sBank.DataSource = lista
            cmbGsmHardwardPeriferico_sBank.SelectedIndex = 0
            Dim listaGsmFrecuenciaSmsDia As New List(Of String)
            listaGsmFrecuenciaSmsDia.Add(mvarCadenaTraduccion(607))
            ' Only the count of 1 uses text 608, and every larger count shares text 609.
            listaGsmFrecuenciaSmsDia.Add("1 " & mvarCadenaTraduccion(608))
            listaGsmFrecuenciaSmsDia.Add("2 " & mvarCadenaTraduccion(609))
            listaGsmFrecuenciaSmsDia.Add("3 " & mvarCadenaTraduccion(609))
            listaGsmFrecuenciaSmsDia.Add("4 " & mvarCadenaTraduccion(609))
            listaGsmFrecuenciaSmsDia.Add("6 " & mvarCadenaTraduccion(609))
            listaGsmFrecuenciaSmsDia.Add("12 " & mvarCadenaTraduccion(609))
            listaGsmFrecuenciaSmsDia.Add("24 " & mvarCadenaTraduccion(609))
            cmbGsmFrecuenciaSmsDia_sBank.DropDownListView.ItemHeight = 23
            cmbGsmFrecuenciaSmsDia_sBank.DataSource = listaGsmFrecuenciaSmsDia
            cmbGsmFrecuenciaSmsDia_sBank.SelectedIndex = 0
            Dim listaExtFunc As New List(Of String)
            listaExtFunc.Add(mvarCadenaTraduccion(610))
            listaExtFunc.Add(mvarCadenaTraduccion(611))
            listaExtFunc.Add(mvarCadenaTraduccion(612))
            cmbGsmExt1_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            cmbGsmExt1_Funcionalidad_sBank.DataSource = listaExtFunc
            cmbGsmExt1_Funcionalidad_sBank.SelectedIndex = 0

            ' The same list instance is bound to all three extension combos.
            cmbGsmExt2_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            cmbGsmExt2_Funcionalidad_sBank.DataSource = listaExtFunc
            cmbGsmExt2_Funcionalidad_sBank.SelectedIndex = 0

            cmbGsmExt3_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            cmbGsmExt3_Funcionalidad_sBank.DataSource = listaExtFunc
            cmbGsmExt3_Funcionalidad_sBank.SelectedIndex = 0
            Dim listaModoExt As New List(Of String)
            listaModoExt.Add(mvarCadenaTraduccion(613))
            listaModoExt.Add(mvarCadenaTraduccion(614))
            cmbGsmExt1_Modo_sBank.DropDownListView.ItemHeight = 23
            cmbGsmExt1_Modo_sBank.DataSource = listaModoExt
            cmbGsmExt1_Modo_sBank.SelectedIndex = 0

            cmbGsmExt2_Modo_sBank.DropDownListView.ItemHeight = 23
            cmbGsmExt2_Modo_sBank.DataSource = listaModoExt
            cmbGsmExt2_Modo_sBank.SelectedIndex = 0

            cmbGsmExt3_Modo_sBank.DropDownListView.ItemHeight = 23
            cmbGsmExt3_Modo_sBank.DataSource = listaModoExt
            cmbGsmExt3_Modo_sBank.SelectedIndex = 0

            ' Runs only after all combos above are filled and set to index 0.
            ListaModo4G()
            ' Lets the form see key presses before the focused control does.
            Me.KeyPreview = True
            ' Called last, after every control has its starting value.
            ModComun.DetectarCambioDeContenido(Me)
        Catch ex As Exception
            ' Any failure stops the remaining setup steps and only shows the message.
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Private Sub frmGSMSb_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub chkGsmEstado_CheckedChanged(sender As Object, e As EventArgs) Handles chkGsmEstado12_sBank.CheckedChanged, chkGsmEstado11_sBank.CheckedChanged, chkGsmEstado10_sBank.CheckedChanged, chkGsmEstado9_sBank.CheckedChanged, chkGsmEstado8_sBank.CheckedChanged, chkGsmEstado7_sBank.CheckedChanged, chkGsmEstado6_sBank.CheckedChanged, chkGsmEstado5_sBank.CheckedChanged, chkGsmEstado4_sBank.CheckedChanged, chkGsmEstado3_sBank.CheckedChanged, chkGsmEstado2_sBank.CheckedChanged, chkGsmEstado1_sBank.CheckedChanged
        Try

            ' Setting Checked below raises this handler again for each box, and this flag makes
            ' those nested calls return at once.
            If modificandoChecks Then Exit Sub

            modificandoChecks = True
            ' Read late-bound from sender, since it arrives typed as Object.
            Dim estado As Boolean = sender.checked

            ' Ticking box 3 clears all twelve, box 3 included, and the line after the loop ticks
            ' it again, so only box 3 stays checked. Unticking changes nothing else, leaving all
            ' boxes clear.
            If estado Then
                chkGsmEstado1_sBank.Checked = False
                chkGsmEstado2_sBank.Checked = False
                chkGsmEstado3_sBank.Checked = False
                chkGsmEstado4_sBank.Checked = False
                chkGsmEstado5_sBank.Checked = False
                chkGsmEstado6_sBank.Checked = False
                chkGsmEstado7_sBank.Checked = False
                chkGsmEstado8_sBank.Checked = False
                chkGsmEstado9_sBank.Checked = False
                chkGsmEstado10_sBank.Checked = False
                chkGsmEstado11_sBank.Checked = False
                chkGsmEstado12_sBank.Checked = False
            End If
            sender.checked = estado
            modificandoChecks = False
        Catch ex As Exception
            ' Cleared here too, or every later click would be ignored.
            modificandoChecks = False
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

End Class
