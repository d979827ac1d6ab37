Partial Public Class frmGSM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lo marca ActualizarFormCambioContenido (ModComun) y el cambio de contraseña.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False

    ''' <summary>
    ''' Evita que los cambios hechos desde los propios manejadores de checks vuelvan a entrar en ellos.
    ''' </summary>
    Private modificandoChecks As Boolean = False

    Private chkEstados() As CheckBox
    Private chkDestinos() As CheckBox

    Public Sub New()
        InitializeComponent()
        chkEstados = {chkGsmEstado1, chkGsmEstado2, chkGsmEstado3, chkGsmEstado4, chkGsmEstado5, chkGsmEstado6,
                      chkGsmEstado7, chkGsmEstado8, chkGsmEstado9, chkGsmEstado10, chkGsmEstado11, chkGsmEstado12}
        chkDestinos = {chkGsmDest1, chkGsmDest2, chkGsmDest3, chkGsmDest4, chkGsmDest5,
                       chkGsmDest6, chkGsmDest7, chkGsmDest8, chkGsmDest9, chkGsmDest10}
    End Sub

#Region "INICIALIZACION DEL FORMULARIO"

    ''' <summary>
    ''' Inicializa Formulario: títulos, pestañas y listas desplegables (cada combo con su propia lista).
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            ModComun.AddTitleGbox(gboxGsmConf, mvarCadenaTraduccion(30), 200) 'Configuracion
            ModComun.AddTitleGbox(gboxGsmExt1, mvarCadenaTraduccion(604) & " 1", 200)
            ModComun.AddTitleGbox(gboxGsmExt2, mvarCadenaTraduccion(604) & " 2", 200)
            ModComun.AddTitleGbox(gboxGsmExt3, mvarCadenaTraduccion(604) & " 3", 200)
            ModComun.AddTitleGbox(gboxGSM, mvarCadenaTraduccion(267), 100)
            ModComun.AddTitleGbox(gboxGsmPRO, mvarCadenaTraduccion(762).Replace("IGURACIÓN", ".").Replace("IGURATION", "."), 100)
            tabGsmIdentificacion.Text = UCase(mvarCadenaTraduccion(316))
            tabGsmDestinatarios.Text = UCase(mvarCadenaTraduccion(317))

            'GSM TIPO HARDWARD PERIFERICO (índice 0 vacío)
            RellenarCombo(cmbGsmHardwardPeriferico, {"", "hw 1"})

            'FRECUENCIA DE ENVIO SMS: ninguna, cada hora y cada 2, 3, 4, 6, 12 y 24 horas
            Dim frecuencias As New List(Of String) From {mvarCadenaTraduccion(607), "1 " & mvarCadenaTraduccion(608)}
            For Each horas In {2, 3, 4, 6, 12, 24}
                frecuencias.Add(horas & " " & mvarCadenaTraduccion(609))
            Next
            RellenarCombo(cmbGsmFrecuenciaSmsDia, frecuencias)

            'GSM EXT FUNCIONALIDAD Y MODO
            For Each cmb In {cmbGsmExt1_Funcionalidad, cmbGsmExt2_Funcionalidad, cmbGsmExt3_Funcionalidad}
                RellenarCombo(cmb, {mvarCadenaTraduccion(610), mvarCadenaTraduccion(611), mvarCadenaTraduccion(612)})
            Next
            For Each cmb In {cmbGsmExt1_Modo, cmbGsmExt2_Modo, cmbGsmExt3_Modo}
                RellenarCombo(cmb, {mvarCadenaTraduccion(613), mvarCadenaTraduccion(614)})
            Next

            Me.KeyPreview = True
            ModComun.DetectarCambioDeContenido(Me)
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub RellenarCombo(cmb As Syncfusion.WinForms.ListView.SfComboBox, elementos As IEnumerable(Of String))
        cmb.DropDownListView.ItemHeight = 23
        cmb.DataSource = New List(Of String)(elementos)
        cmb.SelectedIndex = 0
    End Sub

#End Region

#Region "FUNCIONES LOCALES"

    ''' <summary>
    ''' Nos situa los label, textbox y combobox conforme al tipo de usuario y al puerto de telecontrol.
    ''' </summary>
    Public Sub Actualizar_Formulario_GSM()
        Try
            If mvarModoUsuario = MODO_USUARIO.MSM Then
                gboxGsmPRO.Visible = True
                gboxGSM.Size = New Size(467, 250)
                Label9.Location = New Point(56, 187)
                nudGsmON.Location = New Point(160, 183)
                Label11.Location = New Point(245, 187)
                nudGsmOFF.Location = New Point(347, 183)
            Else
                ' Sin el bloque PRO el grupo ocupa todo el ancho y ON/OFF suben a la derecha
                gboxGsmPRO.Visible = False
                gboxGSM.Size = New Size(gboxGsmConf.Width, 250)
                Label9.Location = New Point(380, 38)
                nudGsmON.Location = New Point(480, 35)
                Label11.Location = New Point(380, 66)
                nudGsmOFF.Location = New Point(480, 63)
            End If

            ' La banda solo se envía en 4G (puerto 5) con la zona de pruebas activa (ModControles.EscrituraBasica.vb)
            Dim verBanda As Boolean = CTE_PRUEBAS_ZONA_BANDA_ACTIVA AndAlso Not IsNothing(fComunicacion) AndAlso
                fComunicacion.cmbComPuertoTelemando.SelectedIndex = 5
            Label50.Visible = verBanda
            nudBanda.Visible = verBanda
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Antes de escribir la configuración deja los checks de los centros de control (coordinadores)
    ''' como los lleva la trama: un centro sin número no queda seleccionado ni con estado, y de los
    ''' estados 11 y 12 solo se envía uno, el 11 si están los dos.
    ''' </summary>
    Public Sub ActualizarChecksGSMCoordinador()
        Try
            modificandoChecks = True
            Dim numeros() As Syncfusion.Windows.Forms.Tools.TextBoxExt = {txtGsmControlNum1, txtGsmControlNum2}
            Dim controles() As CheckBox = {chkGsmControl1, chkGsmControl2}
            For i = 0 To 1
                If numeros(i).Text.Trim = "" Then
                    controles(i).Checked = False
                    chkEstados(10 + i).Checked = False
                End If
            Next
            If chkGsmEstado11.Checked Then chkGsmEstado12.Checked = False
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        Finally
            modificandoChecks = False
        End Try
    End Sub

    ''' <summary>
    ''' Sin GSM (SX_SIN_GSM) la baliza atiende un solo estado de 1 a 12, así que marcar uno quita los
    ''' demás. Con máscara los estados 1 a 10 se combinan y solo 11 y 12 se excluyen entre sí.
    ''' </summary>
    Private Sub chkGsmEstado_CheckedChanged(sender As Object, e As EventArgs) Handles chkGsmEstado1.CheckedChanged, chkGsmEstado2.CheckedChanged, chkGsmEstado3.CheckedChanged, chkGsmEstado4.CheckedChanged, chkGsmEstado5.CheckedChanged, chkGsmEstado6.CheckedChanged, chkGsmEstado7.CheckedChanged, chkGsmEstado8.CheckedChanged, chkGsmEstado9.CheckedChanged, chkGsmEstado10.CheckedChanged, chkGsmEstado11.CheckedChanged, chkGsmEstado12.CheckedChanged
        Try
            If modificandoChecks OrElse Not sender.Checked Then Exit Sub
            modificandoChecks = True
            Dim unico As Boolean = (mvarTipoGsmSegunFirmware = TIPO_GSM.SX_SIN_GSM)
            Dim indice As Integer = Array.IndexOf(chkEstados, sender)
            For i = 0 To chkEstados.Length - 1
                If i <> indice AndAlso (unico OrElse (indice >= 10 AndAlso i >= 10)) Then chkEstados(i).Checked = False
            Next
            modificandoChecks = False
        Catch ex As Exception
            modificandoChecks = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Como máximo 5 destinatarios seleccionados: el sexto se desmarca y se avisa (641).
    ''' </summary>
    Private Sub chkGsmDest_CheckedChanged(sender As Object, e As EventArgs) Handles chkGsmDest1.CheckedChanged, chkGsmDest2.CheckedChanged, chkGsmDest3.CheckedChanged, chkGsmDest4.CheckedChanged, chkGsmDest5.CheckedChanged, chkGsmDest6.CheckedChanged, chkGsmDest7.CheckedChanged, chkGsmDest8.CheckedChanged, chkGsmDest9.CheckedChanged, chkGsmDest10.CheckedChanged
        Try
            If modificandoChecks Then Exit Sub
            modificandoChecks = True
            If chkDestinos.Count(Function(c) c.Checked) > 5 Then
                sender.Checked = False
                MsgBoxOni(mvarCadenaTraduccion(641), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            modificandoChecks = False
        Catch ex As Exception
            modificandoChecks = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' La temporización en minutos solo se muestra con la funcionalidad 1 de cada entrada externa.
    ''' </summary>
    Private Sub CmbGsmExt_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGsmExt1_Funcionalidad.SelectedIndexChanged, cmbGsmExt2_Funcionalidad.SelectedIndexChanged, cmbGsmExt3_Funcionalidad.SelectedIndexChanged
        Try
            Dim ver As Boolean = (sender.SelectedIndex = 1)
            If sender Is cmbGsmExt1_Funcionalidad Then
                Label45.Visible = ver
                nudAisExt1_TempMinutos.Visible = ver
            ElseIf sender Is cmbGsmExt2_Funcionalidad Then
                Label46.Visible = ver
                nudAisExt2_TempMinutos.Visible = ver
            Else
                Label47.Visible = ver
                nudAisExt3_TempMinutos.Visible = ver
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub txtGsmPinPuk_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGsmPIN.KeyPress, txtGsmPUK.KeyPress
        Try
            If IsNothing(fComunicacion) Then Exit Sub
            ' Solo dígitos o backspace en PIN y PUK
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then
                e.Handled = True
                MsgBoxOni(mvarCadenaTraduccion(396), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub Controles_KeyPress_GSM_IP(sender As Object, e As KeyPressEventArgs) Handles txtGsmIPservidorGPRS.KeyPress
        If e.KeyChar = "," Then e.KeyChar = "."c
    End Sub

    ''' <summary>
    ''' Campos enteros: se descartan los dos símbolos decimales.
    ''' </summary>
    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudGsmOFF.KeyPress, nudGsmON.KeyPress, nudGsmCantidadSmsDia.KeyPress, nudGsmPuertoGprs.KeyPress, nudGsmNumEstacion.KeyPress, nudBanda.KeyPress
        If IsNothing(fRitmos) Then Exit Sub
        If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Temporizaciones con decimales: el símbolo decimal erróneo se cambia por el correcto.
    ''' </summary>
    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudGsmExt1_Temp.KeyPress, nudGsmExt2_Temp.KeyPress, nudGsmExt3_Temp.KeyPress
        If IsNothing(fRitmos) Then Exit Sub
        If e.KeyChar = mvarSimboloDecimalMalo Then e.KeyChar = CChar(mvarSimboloDecimalBueno)
    End Sub

    Private Sub TxtGsmPass_TextChanged(sender As Object, e As EventArgs) Handles txtGsmPass.TextChanged
        Try
            ImpedirCaracteresRaros(txtGsmPass)
            mvarFormularioModificado = True
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

#End Region

End Class
