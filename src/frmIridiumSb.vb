' Sets up and drives a Windows Forms dialog for Iridium settings: it fills the combo boxes and
' group box titles with translated text, shows or hides a panel from one combo's choice, and
' filters keys typed into numeric fields. Inicializar_Formulario must run before the combos have
' any items or selection, since the Load handler does nothing. Key handlers depend on
' ModConstantes.fRitmos and the two shared decimal-separator values. Password edits set the public
' modified flag.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

Public Class frmIridiumSb
    ''' <summary>
    ''' Starts False and is set True only by edits to the remote-control password box in this class.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False

    <DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)
    End Sub

    ''' <summary>
    ''' The label's mouse capture is released first, and then the fixed values are sent to the
    ''' form's own window handle rather than to the label.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs)
        ReleaseCapture()
        SendMessage(Handle, 274, 61458, 0)
    End Sub

    ''' <summary>
    ''' Each combo gets its DataSource first and SelectedIndex 0 afterwards, so the selection always
    ''' points at an existing item. Any exception stops the rest of the setup and is shown in a
    ''' message box.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            'Asigno las traducciones para los combos.
            'Titulos Groupboxes
            AddTitleGbox(Me.gboxIridiumConfig, mvarCadenaTraduccion(30), 200)
            AddTitleGbox(Me.gboxIridiumExt1, mvarCadenaTraduccion(604) + " 1", 200)
            AddTitleGbox(Me.gboxIridiumExt2, mvarCadenaTraduccion(604) + " 2", 200)
            AddTitleGbox(Me.gboxIridiumExt3, mvarCadenaTraduccion(604) + " 3", 200)
            AddTitleGbox(Me.gboxIridiumInfo, mvarCadenaTraduccion(102), 200)
            AddTitleGbox(Me.gboxIridiumPro, mvarCadenaTraduccion(762), 200)

            'Número hardwares periféricos
            Dim lista1 As New List(Of String)
            ' The empty first entry means index 0 shows a blank choice.
            lista1.Add("")
            lista1.Add("hw 1")
            Me.cmbIridiumHardwardPeriferico_sBank.DropDownListView.ItemHeight = 23
            Me.cmbIridiumHardwardPeriferico_sBank.DataSource = lista1
            Me.cmbIridiumHardwardPeriferico_sBank.SelectedIndex = 0

            'Monitoreo y telecontrol
            Dim lista2 As New List(Of String)
            lista2.Add(mvarCadenaTraduccion(605))
            lista2.Add(mvarCadenaTraduccion(606))
            Me.cmbIridiumMonitoreoTelecontrol_sBank.DropDownListView.ItemHeight = 23
            Me.cmbIridiumMonitoreoTelecontrol_sBank.DataSource = lista2
            ' Moving the index to 0 can raise SelectedIndexChanged, whose handler then hides the
            ' telecontrol panel.
            Me.cmbIridiumMonitoreoTelecontrol_sBank.SelectedIndex = 0

            'Frecuencia envío SBD/día
            Dim lista3 As New List(Of String)
            lista3.Add(mvarCadenaTraduccion(607))
            ' The list index maps to the shown text. Index 0 is text 607 alone, and indices 1 to 7
            ' prefix the counts 1, 2, 3, 4, 6, 12 and 24. For example, index 5 shows "6 " followed
            ' by text 609.
            lista3.Add("1 " + mvarCadenaTraduccion(608))
            lista3.Add("2 " + mvarCadenaTraduccion(609))
            lista3.Add("3 " + mvarCadenaTraduccion(609))
            lista3.Add("4 " + mvarCadenaTraduccion(609))
            lista3.Add("6 " + mvarCadenaTraduccion(609))
            lista3.Add("12 " + mvarCadenaTraduccion(609))
            lista3.Add("24 " + mvarCadenaTraduccion(609))

            Me.cmbIridiumFrecuenciaSbdDia_sBank.DropDownListView.ItemHeight = 23
            Me.cmbIridiumFrecuenciaSbdDia_sBank.DataSource = lista3
            Me.cmbIridiumFrecuenciaSbdDia_sBank.SelectedIndex = 0

            'Funcionalidad
            Dim lista4 As New List(Of String)
            lista4.Add(mvarCadenaTraduccion(610))
            lista4.Add(mvarCadenaTraduccion(611))
            lista4.Add(mvarCadenaTraduccion(612))
            Me.cmbIridiumExt1_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            ' The same list instance backs all three function combos, so any change to lista4
            ' reaches every one of them.
            Me.cmbIridiumExt1_Funcionalidad_sBank.DataSource = lista4
            Me.cmbIridiumExt1_Funcionalidad_sBank.SelectedIndex = 0

            Me.cmbIridiumExt2_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            Me.cmbIridiumExt2_Funcionalidad_sBank.DataSource = lista4
            Me.cmbIridiumExt2_Funcionalidad_sBank.SelectedIndex = 0

            Me.cmbIridiumExt3_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            Me.cmbIridiumExt3_Funcionalidad_sBank.DataSource = lista4
            Me.cmbIridiumExt3_Funcionalidad_sBank.SelectedIndex = 0

            'Modo
            Dim lista5 As New List(Of String)
            lista5.Add(mvarCadenaTraduccion(613))
            lista5.Add(mvarCadenaTraduccion(614))
            Me.cmbIridiumExt1_Modo_sBank.DropDownListView.ItemHeight = 23
            ' As with lista4, one list instance is shared by the three mode combos.
            Me.cmbIridiumExt1_Modo_sBank.DataSource = lista5
            Me.cmbIridiumExt1_Modo_sBank.SelectedIndex = 0

            Me.cmbIridiumExt2_Modo_sBank.DropDownListView.ItemHeight = 23
            Me.cmbIridiumExt2_Modo_sBank.DataSource = lista5
            Me.cmbIridiumExt2_Modo_sBank.SelectedIndex = 0

            Me.cmbIridiumExt3_Modo_sBank.DropDownListView.ItemHeight = 23
            Me.cmbIridiumExt3_Modo_sBank.DataSource = lista5
            Me.cmbIridiumExt3_Modo_sBank.SelectedIndex = 0

            'Dejo las fechas en su formato predefinido.
            ModComun.DarFormato_DateTimeEdit_General(dtpIridium_FechaFinServicio_sBank)
            ' Runs last, after every combo has its items and starting selection.
            DetectarCambioDeContenido(Me)
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub


    Private Sub frmIridiumSb_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub CmbIridiumMonitoreoTelecontrol_sBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIridiumMonitoreoTelecontrol_sBank.SelectedIndexChanged
        Try
            ' Only indices 0 and 1 change the panel. Any other index, such as -1 with nothing
            ' selected, leaves its visibility as it was, and errors are ignored.
            If cmbIridiumMonitoreoTelecontrol_sBank.SelectedIndex = 0 Then
                Me.pnlIridiumPRO_Telemando.Visible = False
            ElseIf cmbIridiumMonitoreoTelecontrol_sBank.SelectedIndex = 1 Then
                Me.pnlIridiumPRO_Telemando.Visible = True
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudIridiumON_sBank.KeyPress, nudIridiumOFF_sBank.KeyPress, nudIridiumNumEstacion_sBank.KeyPress, nudIridiumCantidadSbdDia_sBank.KeyPress
        Try
            ' When fRitmos is Nothing, every key passes through unfiltered.
            If IsNothing(ModConstantes.fRitmos) Then
                Exit Sub
            End If
            'Si pulso el separador de decimales no dejo.
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudIridiumExt1_Temp_sBank.KeyPress, nudIridiumExt2_Temp_sBank.KeyPress, nudIridiumExt3_Temp_sBank.KeyPress

        Try
            If IsNothing(ModConstantes.fRitmos) Then
                Exit Sub
            End If
            'Si pulso el separador de decimales malo lo cambio por el bueno.
            If e.KeyChar = mvarSimboloDecimalMalo Then
                e.KeyChar = mvarSimboloDecimalBueno
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtIridiumPassTelemando_sBank_TextChanged(sender As Object, e As EventArgs) Handles txtIridiumPassTelemando_sBank.TextChanged
        Try
            ' The text is run through ImpedirCaracteresRaros before the form is marked as changed.
            ' An exception skips setting the flag and shows its message instead.
            ImpedirCaracteresRaros(txtIridiumPassTelemando_sBank)
            mvarFormularioModificado = True
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
End Class
