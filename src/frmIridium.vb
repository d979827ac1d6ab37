' A dialog form that fills its combo boxes with translated option lists, shows or hides dependent
' controls as selections change, filters keys typed into numeric fields and lets the window be
' dragged from its title label. Inicializar_Formulario must run before use, since the combo boxes
' have no items until then. Setting each SelectedIndex to 0 there can raise the
' SelectedIndexChanged handlers, which sets the first visibility of the dependent controls. Edits
' to the password text box set the public mvarFormularioModificado flag for whoever owns the form.
Imports Syncfusion.Windows.Forms
Public Class frmIridium
    ''' <summary>
    ''' Win32 entry points used only by the title-label drag below.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    ''' <summary>
    ''' Public so the owner can check for unsaved edits. Only the password TextChanged handler sets
    ''' it here, and nothing in this class clears it.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False

    Private Sub lblTitulo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' With capture released, sending WM_SYSCOMMAND (&H112) with SC_MOVE combined with the
        ' caption hit-test (&HF012) makes Windows run a normal window move, as if the user were
        ' dragging the caption bar.
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub


    Public Sub Inicializar_Formulario()
        Try
            AddTitleGbox(gboxIridiumConfig, mvarCadenaTraduccion(030), 200)
            ' All three group boxes share one translated title and differ only by the appended
            ' number, so the title text can be changed in one place.
            AddTitleGbox(gboxIridiumExt1, mvarCadenaTraduccion(604) + " " + "1", 200)
            AddTitleGbox(gboxIridiumExt2, mvarCadenaTraduccion(604) + " " + "2", 200)
            AddTitleGbox(gboxIridiumExt3, mvarCadenaTraduccion(604) + " " + "3", 200)
            AddTitleGbox(gboxIridiumPro, mvarCadenaTraduccion(762), 200)


            Dim lstDesplegableHWPeriferico As New List(Of String)
            ' The empty first entry makes index 0 mean that no peripheral is chosen.
            lstDesplegableHWPeriferico.Add("") : lstDesplegableHWPeriferico.Add("hw 1")
            cmbIridiumHardwardPeriferico.DropDownListView.ItemHeight = 23
            cmbIridiumHardwardPeriferico.DataSource = lstDesplegableHWPeriferico
            cmbIridiumHardwardPeriferico.SelectedIndex = 0

            Dim lstDesplegableTELEC As New List(Of String)
            ' The order sets what each index means: the handler below hides the remote-control
            ' panel for index 0 and shows it for index 1.
            lstDesplegableTELEC.Add(mvarCadenaTraduccion(605)) : lstDesplegableTELEC.Add(mvarCadenaTraduccion(606))
            cmbIridiumMonitoreoTelecontrol.DropDownListView.ItemHeight = 23
            cmbIridiumMonitoreoTelecontrol.DataSource = lstDesplegableTELEC
            cmbIridiumMonitoreoTelecontrol.SelectedIndex = 0

            Dim lstDesplegableFrecuencia As New List(Of String)
            lstDesplegableFrecuencia.Add(mvarCadenaTraduccion(607))
            ' Only the count of 1 uses string 608, and every larger count uses 609. Each index
            ' maps to a fixed count, so index 1 gives 1, index 5 gives 6 and index 7 gives 24.
            ' Index 0 holds a text with no count.
            lstDesplegableFrecuencia.Add("1 " + mvarCadenaTraduccion(608))
            lstDesplegableFrecuencia.Add("2 " + mvarCadenaTraduccion(609))
            lstDesplegableFrecuencia.Add("3 " + mvarCadenaTraduccion(609))
            lstDesplegableFrecuencia.Add("4 " + mvarCadenaTraduccion(609))
            lstDesplegableFrecuencia.Add("6 " + mvarCadenaTraduccion(609))
            lstDesplegableFrecuencia.Add("12 " + mvarCadenaTraduccion(609))
            lstDesplegableFrecuencia.Add("24 " + mvarCadenaTraduccion(609))

            cmbIridiumFrecuenciaSbdDia.DropDownListView.ItemHeight = 23
            cmbIridiumFrecuenciaSbdDia.DataSource = lstDesplegableFrecuencia
            cmbIridiumFrecuenciaSbdDia.SelectedIndex = 0


            ' One list instance backs all three Funcionalidad combos, so the options are the same
            ' for each. Index 1 is the option that shows the minutes field.
            Dim lstDesplegableExtFunc As New List(Of String)
            lstDesplegableExtFunc.Add(mvarCadenaTraduccion(610))
            lstDesplegableExtFunc.Add(mvarCadenaTraduccion(611))
            lstDesplegableExtFunc.Add(mvarCadenaTraduccion(612))
            cmbIridiumExt1_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbIridiumExt1_Funcionalidad.DataSource = lstDesplegableExtFunc
            cmbIridiumExt1_Funcionalidad.SelectedIndex = 0

            cmbIridiumExt2_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbIridiumExt2_Funcionalidad.DataSource = lstDesplegableExtFunc
            cmbIridiumExt2_Funcionalidad.SelectedIndex = 0

            cmbIridiumExt3_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbIridiumExt3_Funcionalidad.DataSource = lstDesplegableExtFunc
            cmbIridiumExt3_Funcionalidad.SelectedIndex = 0


            Dim lstDesplegableExtModo As New List(Of String)
            lstDesplegableExtModo.Add(mvarCadenaTraduccion(613))
            lstDesplegableExtModo.Add(mvarCadenaTraduccion(614))

            cmbIridiumExt1_Modo.DropDownListView.ItemHeight = 23
            cmbIridiumExt1_Modo.DataSource = lstDesplegableExtModo
            cmbIridiumExt1_Modo.SelectedIndex = 0

            cmbIridiumExt2_Modo.DropDownListView.ItemHeight = 23
            cmbIridiumExt2_Modo.DataSource = lstDesplegableExtModo
            cmbIridiumExt2_Modo.SelectedIndex = 0

            cmbIridiumExt3_Modo.DropDownListView.ItemHeight = 23
            cmbIridiumExt3_Modo.DataSource = lstDesplegableExtModo
            cmbIridiumExt3_Modo.SelectedIndex = 0

            DarFormato_DateTimeEdit_General(dtpIridium_FechaFinServicio)

            ' Called last, after every combo box has its data source and initial selection.
            DetectarCambioDeContenido(Me)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub frmIridium_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs)
        Me.Dispose() : Me.Close()
    End Sub


    Private Sub CmbIridiumMonitoreoTelecontrol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIridiumMonitoreoTelecontrol.SelectedIndexChanged
        Try
            ' Any other index, such as -1 while the data source is being replaced, leaves
            ' visibility as it is. Exceptions are swallowed, so a failure here leaves the panel in
            ' its previous state.
            If cmbIridiumMonitoreoTelecontrol.SelectedIndex = 0 Then
                pnlIridiumPRO_Telemando.Visible = False
                Label23.Visible = False
                txtIridiumPassTelemando.Visible = False
            ElseIf cmbIridiumMonitoreoTelecontrol.SelectedIndex = 1 Then
                pnlIridiumPRO_Telemando.Visible = True
                Label23.Visible = True
                txtIridiumPassTelemando.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Controles_SinDecimales_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles nudIridiumCantidadSbdDia.KeyPress, nudIridiumNumEstacion.KeyPress, nudIridiumON.KeyPress, nudIridiumOFF.KeyPress
        Try
            ' While fRitmos is Nothing no filtering is done, and every key passes through
            ' unchanged.
            If IsNothing(fRitmos) Then Exit Sub

            ' Both separator characters are rejected, so these fields can only take whole numbers.
            If e.KeyChar = mvarSimboloDecimalMalo Or
                e.KeyChar = mvarSimboloDecimalBueno Then
                e.Handled = True
            End If


        Catch ex As Exception

        End Try
    End Sub


    Private Sub Controles_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles nudIridiumExt2_Temp.KeyPress, nudIridiumExt1_Temp.KeyPress, nudIridiumExt3_Temp.KeyPress
        Try
            If IsNothing(fRitmos) Then Exit Sub
            ' Rewriting the key instead of rejecting it means either separator the user types
            ' arrives as the one the control accepts.
            If e.KeyChar = mvarSimboloDecimalMalo Then
                e.KeyChar = (mvarSimboloDecimalBueno)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtIridiumPassTelemando_TextChanged(sender As Object, e As EventArgs) Handles txtIridiumPassTelemando.TextChanged
        Try
            ImpedirCaracteresRaros(Me.txtIridiumPassTelemando)
            ' This line is skipped if the character filter throws. The flag then stays as it was,
            ' and the message box is shown instead.
            mvarFormularioModificado = True
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub CmbIridiumExt1_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIridiumExt1_Funcionalidad.SelectedIndexChanged
        Try
            ' sender is late-bound through Object, so the same code would work for any control
            ' that has a selectedindex member. If it has none, the error goes to the message box.
            ' Any index other than 1 hides the minutes field.
            If sender.selectedindex = 1 Then
                Label10.Visible = True
                nudAisExt1_TempMinutos.Visible = True
            Else
                Label10.Visible = False
                nudAisExt1_TempMinutos.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub CmbIridiumExt2_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIridiumExt2_Funcionalidad.SelectedIndexChanged
        Try
            ' Same rule as Ext1, applied to the second group's label and minutes field.
            If sender.selectedindex = 1 Then
                Label14.Visible = True
                nudAisExt2_TempMinutos.Visible = True
            Else
                Label14.Visible = False
                nudAisExt2_TempMinutos.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CmbIridiumExt3_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIridiumExt3_Funcionalidad.SelectedIndexChanged
        Try
            ' Same rule as Ext1, applied to the third group's label and minutes field.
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
