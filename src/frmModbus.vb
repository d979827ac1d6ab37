''' <summary>
''' Sets up and handles a Modbus serial settings form. Inicializar_Formulario titles the three
''' external group boxes, fills the baud rate, parity, stop bit, functionality and mode combos,
''' selects the first entry in each, then runs DetectarCambioDeContenido on the form. Key handlers
''' filter what can be typed into the Modbus id and the three temperature boxes, and each id change
''' is copied into fInformacion. Choosing the second functionality entry for external 1 or 2 shows a
''' minutes box and its label. Errors go to MsgBoxOni or MsgBox, except in the two decimal key
''' handlers, which swallow them.
''' </summary>
Public Class frmModbus

    Public mvarFormularioModificado As Boolean = False

    ''' <summary>
    ''' These Win32 imports work together so that the form can be dragged by its title label.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    ''' <summary>
    ''' Releasing mouse capture and then sending WM_SYSCOMMAND (&amp;H112) with the move-by-caption
    ''' command (&amp;HF012) makes Windows start a window move, as if the user had grabbed a normal
    ''' title bar.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Public Sub Inicializar_Formulario()
        Try
            'tenemos que añadir los titulos a los grupos, para el metro
            AddTitleGbox(
            gboxModbusExt1,
            mvarCadenaTraduccion(604) & " 1",
            200)
            AddTitleGbox(
            gboxModbusExt2,
            mvarCadenaTraduccion(604) & " 2",
            200)
            AddTitleGbox(
            gboxModbusExt3,
            mvarCadenaTraduccion(604) & " 3",
            200)

            'incializamos los combos a los valores de las estructuras
            Dim lista As New List(Of String)
            ' The choices are plain strings bound as DataSource, and SelectedIndex 0 below makes
            ' 2400 the starting baud rate.
            lista.Add("2400")
            lista.Add("4800")
            lista.Add("9600")
            lista.Add("19200")
            lista.Add("38400")
            lista.Add("57600")
            lista.Add("115200")
            ' Item height is set before binding, and every combo in this method uses the same
            ' value of 23.
            cmbModBus_Baudios.DropDownListView.ItemHeight = 23
            cmbModBus_Baudios.DataSource = lista
            cmbModBus_Baudios.SelectedIndex = 0


            Dim lista2 As New List(Of String)
            lista2.Add(mvarCadenaTraduccion(790))
            lista2.Add(mvarCadenaTraduccion(791))
            lista2.Add(mvarCadenaTraduccion(792))
            cmbModBus_Paridad.DropDownListView.ItemHeight = 23
            cmbModBus_Paridad.DataSource = lista2
            cmbModBus_Paridad.SelectedIndex = 0


            Dim lista4 As New List(Of String)
            ' SelectedIndex 0 below makes "1" the default number of stop bits.
            lista4.Add("1")
            lista4.Add("2")
            cmbModbus_StopBits.DropDownListView.ItemHeight = 23
            cmbModbus_StopBits.DataSource = lista4
            cmbModbus_StopBits.SelectedIndex = 0

            'Cargamos los combos
            Dim listaFuncionalidad As New List(Of String)
            ' The same list instance is bound to the functionality combo of all three externals,
            ' and listaModo is shared the same way below.
            listaFuncionalidad.Add(mvarCadenaTraduccion(610))
            listaFuncionalidad.Add(mvarCadenaTraduccion(611))
            listaFuncionalidad.Add(mvarCadenaTraduccion(612))
            cmbModbusExt1_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbModbusExt1_Funcionalidad.DataSource = listaFuncionalidad
            cmbModbusExt1_Funcionalidad.SelectedIndex = 0

            cmbModbusExt2_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbModbusExt2_Funcionalidad.DataSource = listaFuncionalidad
            cmbModbusExt2_Funcionalidad.SelectedIndex = 0

            cmbModbusExt3_Funcionalidad.DropDownListView.ItemHeight = 23
            cmbModbusExt3_Funcionalidad.DataSource = listaFuncionalidad
            cmbModbusExt3_Funcionalidad.SelectedIndex = 0


            Dim listaModo As New List(Of String)
            listaModo.Add(mvarCadenaTraduccion(613))
            listaModo.Add(mvarCadenaTraduccion(614))
            cmbModbusExt1_Modo.DropDownListView.ItemHeight = 23
            cmbModbusExt1_Modo.DataSource = listaModo
            cmbModbusExt1_Modo.SelectedIndex = 0

            cmbModbusExt2_Modo.DropDownListView.ItemHeight = 23
            cmbModbusExt2_Modo.DataSource = listaModo
            cmbModbusExt2_Modo.SelectedIndex = 0

            cmbModbusExt3_Modo.DropDownListView.ItemHeight = 23
            cmbModbusExt3_Modo.DataSource = listaModo
            cmbModbusExt3_Modo.SelectedIndex = 0


            ' This runs only after every combo has been filled and preselected, so the initial
            ' setup is complete before the form is passed to it.
            DetectarCambioDeContenido(Me)
        Catch excepcion As Exception
            ' A failure at any step skips all later steps and is reported through MsgBoxOni.
            MsgBoxOni(excepcion.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub frmModbus_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub


    Private Sub nudComIdModbus_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudIdModbus.KeyPress
        Try
            ' Nothing is filtered while fComunicacion is Nothing. Otherwise any key that is not a
            ' digit or backspace is discarded by marking it handled.
            If IsNothing(fComunicacion) Then Exit Sub
            If Not IsNumeric(e.KeyChar) And Not e.KeyChar = vbBack Then
                e.Handled = True
            End If
        Catch excepcion As Exception
            MsgBoxOni(excepcion.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub nudComIdModbus_ValueChanged(sender As Object, e As EventArgs) Handles nudIdModbus.ValueChanged
        Try
            ' The id is copied into the information form's text box. It is read through the
            ' fModbus reference rather than Me, and the method exits if either form reference is
            ' Nothing.
            If IsNothing(fInformacion) Then Exit Sub
            If IsNothing(fModbus) Then Exit Sub
            fInformacion.txtInfoIDmodbus.Text = fModbus.nudIdModbus.Value
        Catch excepcion As Exception
            MsgBoxOni(excepcion.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub


    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try
            ' Once fRitmos exists, both decimal symbols are discarded so that only whole numbers
            ' can be typed. Any exception is ignored.
            If IsNothing(fRitmos) Then Exit Sub
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
                e.Handled = True
            End If
        Catch excepcion As Exception

        End Try
    End Sub

    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudModbusExt1_Temp.KeyPress,
        nudModbusExt2_Temp.KeyPress,
        nudModbusExt3_Temp.KeyPress
        Try
            ' For the three temperature boxes, a key matching mvarSimboloDecimalMalo is replaced
            ' in place by mvarSimboloDecimalBueno, so the accepted separator is what gets entered.
            ' No replacement is made while fRitmos is Nothing.
            If IsNothing(fRitmos) Then Exit Sub
            'Si pulsa en el teclado del PC el punto, la tranforma en lo que tenga en estructura sim.decimal
            If e.KeyChar = mvarSimboloDecimalMalo Then
                e.KeyChar = mvarSimboloDecimalBueno
            End If

        Catch excepcion As Exception

        End Try
    End Sub

    Private Sub CmbModbusExt1_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModbusExt1_Funcionalidad.SelectedIndexChanged
        Try
            ' sender is read late-bound. Only index 1, the second functionality entry, shows
            ' Label36 and the minutes box, and any other index hides them.
            If sender.selectedindex = 1 Then
                Label36.Visible = True
                nudAisExt1_TempMinutos.Visible = True
            Else
                Label36.Visible = False
                nudAisExt1_TempMinutos.Visible = False
            End If
        Catch excepcion As Exception
            MsgBox(excepcion.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CmbModbusExt2_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModbusExt2_Funcionalidad.SelectedIndexChanged
        Try
            ' This applies the same rule as for external 1 to Label37 and the external 2 minutes
            ' box.
            If sender.selectedindex = 1 Then
                Label37.Visible = True
                nudAisExt2_TempMinutos.Visible = True
            Else
                Label37.Visible = False
                nudAisExt2_TempMinutos.Visible = False
            End If
        Catch excepcion As Exception
            MsgBox(excepcion.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
