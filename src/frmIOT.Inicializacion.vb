' Fills the IOT form's drop-down lists with translated and fixed options, filters keystrokes in
' several inputs, and lets the form be dragged by its title. Inicializar_Formulario binds each
' combo to a string list and selects index 0, then turns on KeyPreview and calls
' ModComun.DetectarCambioDeContenido. The key handlers act only when fComunicacion or fRitmos is
' set, and they share mvarSimboloDecimalMalo and mvarSimboloDecimalBueno. Exceptions are caught
' and shown through MsgBoxOni rather than passed up.
Imports System.Runtime.InteropServices

Partial Public Class frmIOT
    Inherits System.Windows.Forms.Form

#Region "MANEJADORES DE EVENTOS DE OBJETOS DEL USUARIO"

    ''' <summary>
    ''' Runs the standard Win32 window-drag idiom when the mouse goes down on the title.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs)
        ReleaseCapture()
        ' &H112 is WM_SYSCOMMAND, and &HF012 is SC_MOVE plus the caption hit-test code, so Windows
        ' drags the form as if its caption were grabbed.
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

#End Region

#Region "INICIALIZACION DEL FORMULARIO"

    Public Sub Inicializar_Formulario()
        Try
            ModComun.AddTitleGbox(Me.gboxGsmConf, mvarCadenaTraduccion(30), 200) 'Configuracion
            ' The three extension boxes share translation 604 and differ only by the appended
            ' number.
            ModComun.AddTitleGbox(Me.gboxGsmExt1, mvarCadenaTraduccion(604) + " 1", 200)
            ModComun.AddTitleGbox(Me.gboxGsmExt2, mvarCadenaTraduccion(604) + " 2", 200)
            ModComun.AddTitleGbox(Me.gboxGsmExt3, mvarCadenaTraduccion(604) + " 3", 200)
            ModComun.AddTitleGbox(Me.gboxGSM, "LTE", 100)
            Dim elementos As List(Of String)
            'GSM TIPO HARDWARD PERIFERICO
            elementos = New List(Of String)
            ' The empty first entry is the one selected at index 0, so no hardware type appears
            ' chosen by default.
            elementos.Add("")
            elementos.Add("hw 1")
            elementos.Add("hw 2")
            With cmbGsmHardwardPeriferico
                .DropDownListView.ItemHeight = 23
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            'GSM EXT 1 FUNCIONALIDAD
            elementos = New List(Of String)
            elementos.Add(mvarCadenaTraduccion(610))
            elementos.Add(mvarCadenaTraduccion(611))
            elementos.Add(mvarCadenaTraduccion(612))
            With cmbGsmExt1_Funcionalidad
                .DropDownListView.ItemHeight = 23
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            ' The same list object from the Ext1 block is bound here and to Ext3, so the three
            ' functionality combos offer identical options.
            With cmbGsmExt2_Funcionalidad
                .DropDownListView.ItemHeight = 23
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            With cmbGsmExt3_Funcionalidad
                .DropDownListView.ItemHeight = 23
                .DataSource = elementos
                .SelectedIndex = 0
            End With


            'GSM EXT 1 MODO
            elementos = New List(Of String)
            elementos.Add(mvarCadenaTraduccion(613))
            elementos.Add(mvarCadenaTraduccion(614))
            With cmbGsmExt1_Modo
                .DropDownListView.ItemHeight = 23
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            ' The two-entry mode list is likewise shared by all three extension mode combos.
            With cmbGsmExt2_Modo
                .DropDownListView.ItemHeight = 23
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            With cmbGsmExt3_Modo
                .DropDownListView.ItemHeight = 23
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            'GSM AUTENTICAR APN
            elementos = New List(Of String)
            ' Index 0 is the translated text 273, and indexes 1 and 2 are PAP and CHAP.
            elementos.Add(mvarCadenaTraduccion(273))
            elementos.Add("PAP")
            elementos.Add("CHAP")
            With cmbGsmAutenticarAPN
                .DropDownListView.ItemHeight = 23
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            elementos = New List(Of String)
            ' Index 0 is the translated text 845. Each later entry is 5.12 times a factor: the
            ' factor rises by 4 up to 32 (index 10 = 163.84), then doubles up to 2048 (index 16 =
            ' 10485.76).
            elementos.Add(mvarCadenaTraduccion(845))
            elementos.Add("5.12")
            elementos.Add("10.24")
            elementos.Add("20.48")
            elementos.Add("40.96")
            elementos.Add("61.44")
            elementos.Add("81.92")
            elementos.Add("102.40")
            elementos.Add("122.88")
            elementos.Add("143.36")
            elementos.Add("163.84")
            elementos.Add("327.68")
            elementos.Add("655.36")
            elementos.Add("1310.72")
            elementos.Add("2621.44")
            elementos.Add("5242.88")
            elementos.Add("10485.76")
            With cmbIOTtiempoDRX
                .DropDownListView.ItemHeight = 18
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            elementos = New List(Of String)
            ' After the translated entry, index n holds n × 2.56, so index 1 = 2.56 and index 16 =
            ' 40.96.
            elementos.Add(mvarCadenaTraduccion(845))
            elementos.Add("2.56")
            elementos.Add("5.12")
            elementos.Add("7.68")
            elementos.Add("10.24")
            elementos.Add("12.80")
            elementos.Add("15.36")
            elementos.Add("17.92")
            elementos.Add("20.48")
            elementos.Add("23.04")
            elementos.Add("25.60")
            elementos.Add("28.16")
            elementos.Add("30.72")
            elementos.Add("33.28")
            elementos.Add("35.84")
            elementos.Add("38.40")
            elementos.Add("40.96")
            With cmbIOTtiempoPag_IOT
                .DropDownListView.ItemHeight = 18
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            elementos = New List(Of String)
            ' After the translated entry, index n holds n × 1.28, so index 16 = 20.48.
            elementos.Add(mvarCadenaTraduccion(845))
            elementos.Add("1.28")
            elementos.Add("2.56")
            elementos.Add("3.84")
            elementos.Add("5.12")
            elementos.Add("6.40")
            elementos.Add("7.68")
            elementos.Add("8.96")
            elementos.Add("10.24")
            elementos.Add("11.52")
            elementos.Add("12.80")
            elementos.Add("14.08")
            elementos.Add("15.36")
            elementos.Add("16.64")
            elementos.Add("17.92")
            elementos.Add("19.20")
            elementos.Add("20.48")
            With cmbIOTtiempoPag_eMTC
                .DropDownListView.ItemHeight = 18
                .DataSource = elementos
                .SelectedIndex = 0
            End With

            ' The form receives key events before the focused control does.
            Me.KeyPreview = True

            ' It is called only after every combo has its data source and default selection.
            ModComun.DetectarCambioDeContenido(Me)

            ' The band label and its numeric box are visible only when this constant is True.
            If CTE_PRUEBAS_ZONA_BANDA_ACTIVA = True Then
                Label50.Visible = True
                nudBanda.Visible = True
            Else
                Label50.Visible = False
                nudBanda.Visible = False
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub
#End Region

#Region "FUNCIONES LOCALES"
    Private Sub frmIOT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs)
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub txtGsmPinPuk_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGsmPUK.KeyPress, txtGsmPIN.KeyPress
        Try
            ' With no fComunicacion, no filtering is done and any key is accepted.
            If IsNothing(fComunicacion) Then Exit Sub
            'o backspace
            If Not IsNumeric(e.KeyChar) And Not e.KeyChar = vbBack Then
                'ocultamos el caracter
                e.Handled = True
                ' A rejected key is swallowed through e.Handled, and message 396 tells the user
                ' why. Digits and backspace pass through, so existing entries can still be edited.
                MsgBoxOni(mvarCadenaTraduccion(396), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub Controles_KeyPress_GSM_IP(sender As Object, e As KeyPressEventArgs) Handles txtGsmServ_Direccion.KeyPress
        ' A comma typed into the server address becomes a dot, so typing "1,2" leaves "1.2" in the
        ' box.
        If e.KeyChar = "," Then
            e.KeyChar = "."c
        End If
    End Sub

    ''' <summary>
    ''' When fRitmos is Nothing, every key passes. Otherwise both decimal symbols are swallowed, so
    ''' port, on/off, station and SMS counts stay whole numbers.
    ''' </summary>
    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudGsmServ_Puerto.KeyPress, nudGsmOFF.KeyPress, nudGsmON.KeyPress, nudGsmNumEstacion.KeyPress, nudGsmCantidadSmsDia.KeyPress
        ' Desde Configuracion, no dejo poner decimales
        If IsNothing(fRitmos) Then
        ElseIf e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
            '   ocultamos el caracter
            e.Handled = True
        End If
    End Sub

    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudGsmExt3_Temp.KeyPress, nudGsmExt2_Temp.KeyPress, nudGsmExt1_Temp.KeyPress
        If Not IsNothing(fRitmos) Then
            ' The wrong decimal symbol is replaced in place by the first character of
            ' mvarSimboloDecimalBueno, so the temperature fields get one consistent separator.
            If e.KeyChar = mvarSimboloDecimalMalo Then
                e.KeyChar = CChar(mvarSimboloDecimalBueno)
            End If
        End If
    End Sub

    Private Sub TxtGsmPass_TextChanged(sender As Object, e As EventArgs) Handles txtGsmPass.TextChanged
        Try
            ' Each text change runs the password through ImpedirCaracteresRaros and then flags the
            ' form as modified.
            Call ImpedirCaracteresRaros(txtGsmPass)
            mvarFormularioModificado = True
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

#End Region
End Class
