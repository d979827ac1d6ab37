<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmGSM
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tabControl = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tabGsmIdentificacion = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.tabGsmDestinatarios = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxGsmConf = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbGsmHardwardPeriferico = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtGsmPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.nudBanda = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbGsmFrecuenciaSmsDia = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudGsmCantidadSmsDia = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nudGsmNumEstacion = New System.Windows.Forms.NumericUpDown()
        Me.gboxGsmExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbGsmExt1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbGsmExt1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudGsmExt1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.nudAisExt1_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbGsmExt1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxGsmExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbGsmExt2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbGsmExt2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudGsmExt2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.nudAisExt2_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbGsmExt2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxGsmExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbGsmExt3_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbGsmExt3_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.nudGsmExt3_Temp = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.nudAisExt3_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbGsmExt3_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxGSM = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGsmPIN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGsmPUK = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtGsmAPN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtGsmUsuarioGPRS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtGsmPassGPRS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudGsmON = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.nudGsmOFF = New System.Windows.Forms.NumericUpDown()
        Me.gboxGsmPRO = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtGsmIPservidorGPRS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudGsmPuertoGprs = New System.Windows.Forms.NumericUpDown()
        Me.gboxAlarmas = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest1 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado1 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest2 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado2 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre3 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum3 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc3 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest3 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado3 = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre4 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum4 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc4 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest4 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado4 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre5 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum5 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc5 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest5 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado5 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre6 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum6 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc6 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest6 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado6 = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre7 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum7 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc7 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest7 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado7 = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre8 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum8 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc8 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest8 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado8 = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre9 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum9 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc9 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest9 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado9 = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtGsmDestNombre10 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum10 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc10 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmDest10 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado10 = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtGsmControlNombre1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmControlNum1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmControlDest1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmControl1 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado11 = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtGsmControlNombre2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmControlNum2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmControlDest2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmControl2 = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado12 = New System.Windows.Forms.CheckBox()
        CType(Me.nudBanda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmCantidadSmsDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt3_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmPuertoGprs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.tabGsmIdentificacion.SuspendLayout()
        Me.tabGsmDestinatarios.SuspendLayout()
        Me.gboxGsmConf.SuspendLayout()
        Me.gboxGsmExt1.SuspendLayout()
        Me.gboxGsmExt2.SuspendLayout()
        Me.gboxGsmExt3.SuspendLayout()
        Me.gboxGSM.SuspendLayout()
        Me.gboxGsmPRO.SuspendLayout()
        Me.gboxAlarmas.SuspendLayout()
        Me.SuspendLayout()
        'tabControl
        Me.tabControl.Controls.Add(Me.tabGsmIdentificacion)
        Me.tabControl.Controls.Add(Me.tabGsmDestinatarios)
        Me.tabControl.Location = New System.Drawing.Point(1, 1)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.Size = New System.Drawing.Size(899, 630)
        Me.tabControl.TabIndex = 0
        'tabGsmIdentificacion
        Me.tabGsmIdentificacion.Controls.Add(Me.gboxGsmConf)
        Me.tabGsmIdentificacion.Controls.Add(Me.gboxGSM)
        Me.tabGsmIdentificacion.Controls.Add(Me.gboxGsmPRO)
        Me.tabGsmIdentificacion.Location = New System.Drawing.Point(2, 34)
        Me.tabGsmIdentificacion.Name = "tabGsmIdentificacion"
        Me.tabGsmIdentificacion.Size = New System.Drawing.Size(895, 594)
        Me.tabGsmIdentificacion.TabIndex = 1
        Me.tabGsmIdentificacion.Text = "IDENTIFICACIÓN"
        'tabGsmDestinatarios
        Me.tabGsmDestinatarios.Controls.Add(Me.gboxAlarmas)
        Me.tabGsmDestinatarios.Location = New System.Drawing.Point(2, 34)
        Me.tabGsmDestinatarios.Name = "tabGsmDestinatarios"
        Me.tabGsmDestinatarios.Size = New System.Drawing.Size(895, 594)
        Me.tabGsmDestinatarios.TabIndex = 2
        Me.tabGsmDestinatarios.Text = "DESTINATARIOS"
        'gboxGsmConf
        Me.gboxGsmConf.Controls.Add(Me.Label20)
        Me.gboxGsmConf.Controls.Add(Me.cmbGsmHardwardPeriferico)
        Me.gboxGsmConf.Controls.Add(Me.Label23)
        Me.gboxGsmConf.Controls.Add(Me.txtGsmPass)
        Me.gboxGsmConf.Controls.Add(Me.Label50)
        Me.gboxGsmConf.Controls.Add(Me.nudBanda)
        Me.gboxGsmConf.Controls.Add(Me.Label21)
        Me.gboxGsmConf.Controls.Add(Me.cmbGsmFrecuenciaSmsDia)
        Me.gboxGsmConf.Controls.Add(Me.Label22)
        Me.gboxGsmConf.Controls.Add(Me.nudGsmCantidadSmsDia)
        Me.gboxGsmConf.Controls.Add(Me.Label12)
        Me.gboxGsmConf.Controls.Add(Me.nudGsmNumEstacion)
        Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt1)
        Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt2)
        Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt3)
        Me.gboxGsmConf.Location = New System.Drawing.Point(3, 3)
        Me.gboxGsmConf.Name = "gboxGsmConf"
        Me.gboxGsmConf.Size = New System.Drawing.Size(889, 333)
        Me.gboxGsmConf.TabIndex = 3
        'Label20
        Me.Label20.Location = New System.Drawing.Point(82, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Hw periférico"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmHardwardPeriferico
        Me.cmbGsmHardwardPeriferico.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmHardwardPeriferico.Location = New System.Drawing.Point(234, 49)
        Me.cmbGsmHardwardPeriferico.Name = "cmbGsmHardwardPeriferico"
        Me.cmbGsmHardwardPeriferico.Size = New System.Drawing.Size(138, 22)
        Me.cmbGsmHardwardPeriferico.TabIndex = 5
        'Label23
        Me.Label23.Location = New System.Drawing.Point(82, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Contraseña"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmPass
        Me.txtGsmPass.Location = New System.Drawing.Point(234, 77)
        Me.txtGsmPass.MaxLength = 16
        Me.txtGsmPass.Name = "txtGsmPass"
        Me.txtGsmPass.Size = New System.Drawing.Size(138, 22)
        Me.txtGsmPass.TabIndex = 7
        'Label50
        Me.Label50.Location = New System.Drawing.Point(82, 105)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(150, 20)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "Banda"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label50.Visible = False
        'nudBanda
        Me.nudBanda.Location = New System.Drawing.Point(234, 105)
        Me.nudBanda.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudBanda.Name = "nudBanda"
        Me.nudBanda.Size = New System.Drawing.Size(85, 22)
        Me.nudBanda.TabIndex = 9
        Me.nudBanda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudBanda.Visible = False
        'Label21
        Me.Label21.Location = New System.Drawing.Point(438, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 20)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Frecuencia envío sms (h)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmFrecuenciaSmsDia
        Me.cmbGsmFrecuenciaSmsDia.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmFrecuenciaSmsDia.Location = New System.Drawing.Point(619, 49)
        Me.cmbGsmFrecuenciaSmsDia.Name = "cmbGsmFrecuenciaSmsDia"
        Me.cmbGsmFrecuenciaSmsDia.Size = New System.Drawing.Size(138, 22)
        Me.cmbGsmFrecuenciaSmsDia.TabIndex = 11
        'Label22
        Me.Label22.Location = New System.Drawing.Point(438, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(175, 20)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "Máx. sms/día"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudGsmCantidadSmsDia
        Me.nudGsmCantidadSmsDia.Location = New System.Drawing.Point(619, 77)
        Me.nudGsmCantidadSmsDia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGsmCantidadSmsDia.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudGsmCantidadSmsDia.Name = "nudGsmCantidadSmsDia"
        Me.nudGsmCantidadSmsDia.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmCantidadSmsDia.TabIndex = 13
        Me.nudGsmCantidadSmsDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGsmCantidadSmsDia.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'Label12
        Me.Label12.Location = New System.Drawing.Point(438, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 20)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Num. Estación"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudGsmNumEstacion
        Me.nudGsmNumEstacion.Location = New System.Drawing.Point(619, 105)
        Me.nudGsmNumEstacion.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudGsmNumEstacion.Name = "nudGsmNumEstacion"
        Me.nudGsmNumEstacion.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmNumEstacion.TabIndex = 15
        Me.nudGsmNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'gboxGsmExt1
        Me.gboxGsmExt1.Controls.Add(Me.Label15)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Funcionalidad)
        Me.gboxGsmExt1.Controls.Add(Me.Label14)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Modo)
        Me.gboxGsmExt1.Controls.Add(Me.Label13)
        Me.gboxGsmExt1.Controls.Add(Me.nudGsmExt1_Temp)
        Me.gboxGsmExt1.Controls.Add(Me.Label45)
        Me.gboxGsmExt1.Controls.Add(Me.nudAisExt1_TempMinutos)
        Me.gboxGsmExt1.Controls.Add(Me.Label28)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Nombre)
        Me.gboxGsmExt1.Location = New System.Drawing.Point(23, 134)
        Me.gboxGsmExt1.Name = "gboxGsmExt1"
        Me.gboxGsmExt1.Size = New System.Drawing.Size(273, 195)
        Me.gboxGsmExt1.TabIndex = 16
        'Label15
        Me.Label15.Location = New System.Drawing.Point(2, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(134, 20)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Funcionalidad"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt1_Funcionalidad
        Me.cmbGsmExt1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt1_Funcionalidad.Location = New System.Drawing.Point(138, 35)
        Me.cmbGsmExt1_Funcionalidad.Name = "cmbGsmExt1_Funcionalidad"
        Me.cmbGsmExt1_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt1_Funcionalidad.TabIndex = 18
        'Label14
        Me.Label14.Location = New System.Drawing.Point(2, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 20)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Estado"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt1_Modo
        Me.cmbGsmExt1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt1_Modo.Location = New System.Drawing.Point(138, 67)
        Me.cmbGsmExt1_Modo.Name = "cmbGsmExt1_Modo"
        Me.cmbGsmExt1_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt1_Modo.TabIndex = 20
        'Label13
        Me.Label13.Location = New System.Drawing.Point(2, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 20)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Temporización (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudGsmExt1_Temp
        Me.nudGsmExt1_Temp.DecimalPlaces = 1
        Me.nudGsmExt1_Temp.Location = New System.Drawing.Point(138, 99)
        Me.nudGsmExt1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudGsmExt1_Temp.Name = "nudGsmExt1_Temp"
        Me.nudGsmExt1_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudGsmExt1_Temp.TabIndex = 22
        Me.nudGsmExt1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label45
        Me.Label45.Location = New System.Drawing.Point(2, 132)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(134, 20)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "Temporización (min)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label45.Visible = False
        'nudAisExt1_TempMinutos
        Me.nudAisExt1_TempMinutos.Location = New System.Drawing.Point(138, 131)
        Me.nudAisExt1_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt1_TempMinutos.Name = "nudAisExt1_TempMinutos"
        Me.nudAisExt1_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt1_TempMinutos.TabIndex = 24
        Me.nudAisExt1_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt1_TempMinutos.Visible = False
        'Label28
        Me.Label28.Location = New System.Drawing.Point(10, 164)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 20)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt1_Nombre
        Me.cmbGsmExt1_Nombre.Location = New System.Drawing.Point(75, 163)
        Me.cmbGsmExt1_Nombre.MaxLength = 16
        Me.cmbGsmExt1_Nombre.Name = "cmbGsmExt1_Nombre"
        Me.cmbGsmExt1_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbGsmExt1_Nombre.TabIndex = 26
        'gboxGsmExt2
        Me.gboxGsmExt2.Controls.Add(Me.Label18)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Funcionalidad)
        Me.gboxGsmExt2.Controls.Add(Me.Label17)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Modo)
        Me.gboxGsmExt2.Controls.Add(Me.Label16)
        Me.gboxGsmExt2.Controls.Add(Me.nudGsmExt2_Temp)
        Me.gboxGsmExt2.Controls.Add(Me.Label46)
        Me.gboxGsmExt2.Controls.Add(Me.nudAisExt2_TempMinutos)
        Me.gboxGsmExt2.Controls.Add(Me.Label43)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Nombre)
        Me.gboxGsmExt2.Location = New System.Drawing.Point(307, 134)
        Me.gboxGsmExt2.Name = "gboxGsmExt2"
        Me.gboxGsmExt2.Size = New System.Drawing.Size(273, 195)
        Me.gboxGsmExt2.TabIndex = 27
        'Label18
        Me.Label18.Location = New System.Drawing.Point(2, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(134, 20)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Funcionalidad"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt2_Funcionalidad
        Me.cmbGsmExt2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt2_Funcionalidad.Location = New System.Drawing.Point(138, 35)
        Me.cmbGsmExt2_Funcionalidad.Name = "cmbGsmExt2_Funcionalidad"
        Me.cmbGsmExt2_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt2_Funcionalidad.TabIndex = 29
        'Label17
        Me.Label17.Location = New System.Drawing.Point(2, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(134, 20)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Estado"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt2_Modo
        Me.cmbGsmExt2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt2_Modo.Location = New System.Drawing.Point(138, 67)
        Me.cmbGsmExt2_Modo.Name = "cmbGsmExt2_Modo"
        Me.cmbGsmExt2_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt2_Modo.TabIndex = 31
        'Label16
        Me.Label16.Location = New System.Drawing.Point(2, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(134, 20)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Temporización (s)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudGsmExt2_Temp
        Me.nudGsmExt2_Temp.DecimalPlaces = 1
        Me.nudGsmExt2_Temp.Location = New System.Drawing.Point(138, 99)
        Me.nudGsmExt2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudGsmExt2_Temp.Name = "nudGsmExt2_Temp"
        Me.nudGsmExt2_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudGsmExt2_Temp.TabIndex = 33
        Me.nudGsmExt2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label46
        Me.Label46.Location = New System.Drawing.Point(2, 132)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(134, 20)
        Me.Label46.TabIndex = 34
        Me.Label46.Text = "Temporización (min)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label46.Visible = False
        'nudAisExt2_TempMinutos
        Me.nudAisExt2_TempMinutos.Location = New System.Drawing.Point(138, 131)
        Me.nudAisExt2_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt2_TempMinutos.Name = "nudAisExt2_TempMinutos"
        Me.nudAisExt2_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt2_TempMinutos.TabIndex = 35
        Me.nudAisExt2_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt2_TempMinutos.Visible = False
        'Label43
        Me.Label43.Location = New System.Drawing.Point(10, 164)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 20)
        Me.Label43.TabIndex = 36
        Me.Label43.Text = "Nombre"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt2_Nombre
        Me.cmbGsmExt2_Nombre.Location = New System.Drawing.Point(75, 163)
        Me.cmbGsmExt2_Nombre.MaxLength = 16
        Me.cmbGsmExt2_Nombre.Name = "cmbGsmExt2_Nombre"
        Me.cmbGsmExt2_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbGsmExt2_Nombre.TabIndex = 37
        'gboxGsmExt3
        Me.gboxGsmExt3.Controls.Add(Me.Label25)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Funcionalidad)
        Me.gboxGsmExt3.Controls.Add(Me.Label24)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Modo)
        Me.gboxGsmExt3.Controls.Add(Me.Label19)
        Me.gboxGsmExt3.Controls.Add(Me.nudGsmExt3_Temp)
        Me.gboxGsmExt3.Controls.Add(Me.Label47)
        Me.gboxGsmExt3.Controls.Add(Me.nudAisExt3_TempMinutos)
        Me.gboxGsmExt3.Controls.Add(Me.Label44)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Nombre)
        Me.gboxGsmExt3.Location = New System.Drawing.Point(590, 134)
        Me.gboxGsmExt3.Name = "gboxGsmExt3"
        Me.gboxGsmExt3.Size = New System.Drawing.Size(273, 195)
        Me.gboxGsmExt3.TabIndex = 38
        'Label25
        Me.Label25.Location = New System.Drawing.Point(2, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(134, 20)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Funcionalidad"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt3_Funcionalidad
        Me.cmbGsmExt3_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt3_Funcionalidad.Location = New System.Drawing.Point(138, 35)
        Me.cmbGsmExt3_Funcionalidad.Name = "cmbGsmExt3_Funcionalidad"
        Me.cmbGsmExt3_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt3_Funcionalidad.TabIndex = 40
        'Label24
        Me.Label24.Location = New System.Drawing.Point(2, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(134, 20)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "Estado"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt3_Modo
        Me.cmbGsmExt3_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt3_Modo.Location = New System.Drawing.Point(138, 67)
        Me.cmbGsmExt3_Modo.Name = "cmbGsmExt3_Modo"
        Me.cmbGsmExt3_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt3_Modo.TabIndex = 42
        'Label19
        Me.Label19.Location = New System.Drawing.Point(2, 100)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(134, 20)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Temporización (s)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudGsmExt3_Temp
        Me.nudGsmExt3_Temp.DecimalPlaces = 1
        Me.nudGsmExt3_Temp.Location = New System.Drawing.Point(138, 99)
        Me.nudGsmExt3_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudGsmExt3_Temp.Name = "nudGsmExt3_Temp"
        Me.nudGsmExt3_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudGsmExt3_Temp.TabIndex = 44
        Me.nudGsmExt3_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label47
        Me.Label47.Location = New System.Drawing.Point(2, 132)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(134, 20)
        Me.Label47.TabIndex = 45
        Me.Label47.Text = "Temporización (min)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label47.Visible = False
        'nudAisExt3_TempMinutos
        Me.nudAisExt3_TempMinutos.Location = New System.Drawing.Point(138, 131)
        Me.nudAisExt3_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt3_TempMinutos.Name = "nudAisExt3_TempMinutos"
        Me.nudAisExt3_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt3_TempMinutos.TabIndex = 46
        Me.nudAisExt3_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt3_TempMinutos.Visible = False
        'Label44
        Me.Label44.Location = New System.Drawing.Point(10, 164)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 20)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "Nombre"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmbGsmExt3_Nombre
        Me.cmbGsmExt3_Nombre.Location = New System.Drawing.Point(75, 163)
        Me.cmbGsmExt3_Nombre.MaxLength = 16
        Me.cmbGsmExt3_Nombre.Name = "cmbGsmExt3_Nombre"
        Me.cmbGsmExt3_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbGsmExt3_Nombre.TabIndex = 48
        'gboxGSM
        Me.gboxGSM.Controls.Add(Me.Label3)
        Me.gboxGSM.Controls.Add(Me.txtGsmPIN)
        Me.gboxGSM.Controls.Add(Me.Label4)
        Me.gboxGSM.Controls.Add(Me.txtGsmPUK)
        Me.gboxGSM.Controls.Add(Me.Label5)
        Me.gboxGSM.Controls.Add(Me.txtGsmAPN)
        Me.gboxGSM.Controls.Add(Me.Label6)
        Me.gboxGSM.Controls.Add(Me.txtGsmUsuarioGPRS)
        Me.gboxGSM.Controls.Add(Me.Label8)
        Me.gboxGSM.Controls.Add(Me.txtGsmPassGPRS)
        Me.gboxGSM.Controls.Add(Me.Label9)
        Me.gboxGSM.Controls.Add(Me.nudGsmON)
        Me.gboxGSM.Controls.Add(Me.Label11)
        Me.gboxGSM.Controls.Add(Me.nudGsmOFF)
        Me.gboxGSM.Location = New System.Drawing.Point(3, 338)
        Me.gboxGSM.Name = "gboxGSM"
        Me.gboxGSM.Size = New System.Drawing.Size(467, 250)
        Me.gboxGSM.TabIndex = 49
        'Label3
        Me.Label3.Location = New System.Drawing.Point(35, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "PIN"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmPIN
        Me.txtGsmPIN.Location = New System.Drawing.Point(161, 35)
        Me.txtGsmPIN.MaxLength = 4
        Me.txtGsmPIN.Name = "txtGsmPIN"
        Me.txtGsmPIN.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmPIN.TabIndex = 51
        'Label4
        Me.Label4.Location = New System.Drawing.Point(35, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "PUK"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmPUK
        Me.txtGsmPUK.Location = New System.Drawing.Point(161, 63)
        Me.txtGsmPUK.MaxLength = 8
        Me.txtGsmPUK.Name = "txtGsmPUK"
        Me.txtGsmPUK.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmPUK.TabIndex = 53
        'Label5
        Me.Label5.Location = New System.Drawing.Point(35, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "APN"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmAPN
        Me.txtGsmAPN.Location = New System.Drawing.Point(161, 91)
        Me.txtGsmAPN.MaxLength = 16
        Me.txtGsmAPN.Name = "txtGsmAPN"
        Me.txtGsmAPN.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmAPN.TabIndex = 55
        'Label6
        Me.Label6.Location = New System.Drawing.Point(35, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Usuario GPRS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmUsuarioGPRS
        Me.txtGsmUsuarioGPRS.Location = New System.Drawing.Point(161, 119)
        Me.txtGsmUsuarioGPRS.MaxLength = 16
        Me.txtGsmUsuarioGPRS.Name = "txtGsmUsuarioGPRS"
        Me.txtGsmUsuarioGPRS.Size = New System.Drawing.Size(172, 22)
        Me.txtGsmUsuarioGPRS.TabIndex = 57
        'Label8
        Me.Label8.Location = New System.Drawing.Point(35, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 20)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "Password GPRS"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmPassGPRS
        Me.txtGsmPassGPRS.Location = New System.Drawing.Point(161, 147)
        Me.txtGsmPassGPRS.MaxLength = 16
        Me.txtGsmPassGPRS.Name = "txtGsmPassGPRS"
        Me.txtGsmPassGPRS.Size = New System.Drawing.Size(172, 22)
        Me.txtGsmPassGPRS.TabIndex = 59
        'Label9
        Me.Label9.Location = New System.Drawing.Point(56, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 20)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "GSM ON (min)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudGsmON
        Me.nudGsmON.Location = New System.Drawing.Point(160, 183)
        Me.nudGsmON.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudGsmON.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGsmON.Name = "nudGsmON"
        Me.nudGsmON.Size = New System.Drawing.Size(60, 22)
        Me.nudGsmON.TabIndex = 61
        Me.nudGsmON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGsmON.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label11
        Me.Label11.Location = New System.Drawing.Point(245, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 20)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "GSM OFF (min)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudGsmOFF
        Me.nudGsmOFF.Location = New System.Drawing.Point(347, 183)
        Me.nudGsmOFF.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudGsmOFF.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGsmOFF.Name = "nudGsmOFF"
        Me.nudGsmOFF.Size = New System.Drawing.Size(60, 22)
        Me.nudGsmOFF.TabIndex = 63
        Me.nudGsmOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGsmOFF.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'gboxGsmPRO
        Me.gboxGsmPRO.Controls.Add(Me.Label7)
        Me.gboxGsmPRO.Controls.Add(Me.txtGsmIPservidorGPRS)
        Me.gboxGsmPRO.Controls.Add(Me.Label10)
        Me.gboxGsmPRO.Controls.Add(Me.nudGsmPuertoGprs)
        Me.gboxGsmPRO.Location = New System.Drawing.Point(476, 338)
        Me.gboxGsmPRO.Name = "gboxGsmPRO"
        Me.gboxGsmPRO.Size = New System.Drawing.Size(409, 114)
        Me.gboxGsmPRO.TabIndex = 64
        Me.gboxGsmPRO.Visible = False
        'Label7
        Me.Label7.Location = New System.Drawing.Point(24, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "IP servidor GPRS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmIPservidorGPRS
        Me.txtGsmIPservidorGPRS.Location = New System.Drawing.Point(151, 33)
        Me.txtGsmIPservidorGPRS.MaxLength = 28
        Me.txtGsmIPservidorGPRS.Name = "txtGsmIPservidorGPRS"
        Me.txtGsmIPservidorGPRS.Size = New System.Drawing.Size(217, 22)
        Me.txtGsmIPservidorGPRS.TabIndex = 66
        'Label10
        Me.Label10.Location = New System.Drawing.Point(127, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 20)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "Puerto GPRS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'nudGsmPuertoGprs
        Me.nudGsmPuertoGprs.Location = New System.Drawing.Point(253, 66)
        Me.nudGsmPuertoGprs.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudGsmPuertoGprs.Name = "nudGsmPuertoGprs"
        Me.nudGsmPuertoGprs.Size = New System.Drawing.Size(115, 22)
        Me.nudGsmPuertoGprs.TabIndex = 68
        Me.nudGsmPuertoGprs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'gboxAlarmas
        Me.gboxAlarmas.Controls.Add(Me.Label30)
        Me.gboxAlarmas.Controls.Add(Me.Label27)
        Me.gboxAlarmas.Controls.Add(Me.Label29)
        Me.gboxAlarmas.Controls.Add(Me.Label2)
        Me.gboxAlarmas.Controls.Add(Me.Label1)
        Me.gboxAlarmas.Controls.Add(Me.Label31)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre1)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum1)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc1)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest1)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado1)
        Me.gboxAlarmas.Controls.Add(Me.Label32)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre2)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum2)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc2)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest2)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado2)
        Me.gboxAlarmas.Controls.Add(Me.Label33)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre3)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum3)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc3)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest3)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado3)
        Me.gboxAlarmas.Controls.Add(Me.Label34)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre4)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum4)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc4)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest4)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado4)
        Me.gboxAlarmas.Controls.Add(Me.Label35)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre5)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum5)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc5)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest5)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado5)
        Me.gboxAlarmas.Controls.Add(Me.Label36)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre6)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum6)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc6)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest6)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado6)
        Me.gboxAlarmas.Controls.Add(Me.Label37)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre7)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum7)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc7)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest7)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado7)
        Me.gboxAlarmas.Controls.Add(Me.Label38)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre8)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum8)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc8)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest8)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado8)
        Me.gboxAlarmas.Controls.Add(Me.Label39)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre9)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum9)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc9)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest9)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado9)
        Me.gboxAlarmas.Controls.Add(Me.Label40)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre10)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum10)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc10)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest10)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado10)
        Me.gboxAlarmas.Controls.Add(Me.Label41)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlNombre1)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlNum1)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlDest1)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmControl1)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado11)
        Me.gboxAlarmas.Controls.Add(Me.Label42)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlNombre2)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlNum2)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlDest2)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmControl2)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado12)
        Me.gboxAlarmas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxAlarmas.Location = New System.Drawing.Point(0, 0)
        Me.gboxAlarmas.Name = "gboxAlarmas"
        Me.gboxAlarmas.Size = New System.Drawing.Size(895, 594)
        Me.gboxAlarmas.TabIndex = 69
        'Label30
        Me.Label30.Location = New System.Drawing.Point(146, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(162, 19)
        Me.Label30.TabIndex = 70
        Me.Label30.Text = "Nombre"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label27
        Me.Label27.Location = New System.Drawing.Point(346, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(135, 19)
        Me.Label27.TabIndex = 71
        Me.Label27.Text = "Número"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label29
        Me.Label29.Location = New System.Drawing.Point(515, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(166, 19)
        Me.Label29.TabIndex = 72
        Me.Label29.Text = "Descripción"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.Location = New System.Drawing.Point(682, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 37)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Destinatarios seleccionados"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label1
        Me.Label1.Location = New System.Drawing.Point(776, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 37)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Estado automático"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label31
        Me.Label31.Location = New System.Drawing.Point(10, 73)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(132, 20)
        Me.Label31.TabIndex = 75
        Me.Label31.Text = "Destinatario 1"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre1
        Me.txtGsmDestNombre1.Location = New System.Drawing.Point(146, 72)
        Me.txtGsmDestNombre1.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre1.Name = "txtGsmDestNombre1"
        Me.txtGsmDestNombre1.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre1.TabIndex = 76
        'txtGsmDestNum1
        Me.txtGsmDestNum1.Location = New System.Drawing.Point(346, 72)
        Me.txtGsmDestNum1.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum1.Name = "txtGsmDestNum1"
        Me.txtGsmDestNum1.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum1.TabIndex = 77
        'txtGsmDestDesc1
        Me.txtGsmDestDesc1.Location = New System.Drawing.Point(515, 72)
        Me.txtGsmDestDesc1.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc1.Name = "txtGsmDestDesc1"
        Me.txtGsmDestDesc1.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc1.TabIndex = 78
        'chkGsmDest1
        Me.chkGsmDest1.AutoSize = True
        Me.chkGsmDest1.Location = New System.Drawing.Point(721, 76)
        Me.chkGsmDest1.Name = "chkGsmDest1"
        Me.chkGsmDest1.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest1.TabIndex = 79
        Me.chkGsmDest1.UseVisualStyleBackColor = True
        'chkGsmEstado1
        Me.chkGsmEstado1.AutoSize = True
        Me.chkGsmEstado1.Location = New System.Drawing.Point(811, 76)
        Me.chkGsmEstado1.Name = "chkGsmEstado1"
        Me.chkGsmEstado1.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado1.TabIndex = 80
        Me.chkGsmEstado1.UseVisualStyleBackColor = True
        'Label32
        Me.Label32.Location = New System.Drawing.Point(10, 105)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(132, 20)
        Me.Label32.TabIndex = 81
        Me.Label32.Text = "Destinatario 2"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre2
        Me.txtGsmDestNombre2.Location = New System.Drawing.Point(146, 104)
        Me.txtGsmDestNombre2.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre2.Name = "txtGsmDestNombre2"
        Me.txtGsmDestNombre2.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre2.TabIndex = 82
        'txtGsmDestNum2
        Me.txtGsmDestNum2.Location = New System.Drawing.Point(346, 104)
        Me.txtGsmDestNum2.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum2.Name = "txtGsmDestNum2"
        Me.txtGsmDestNum2.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum2.TabIndex = 83
        'txtGsmDestDesc2
        Me.txtGsmDestDesc2.Location = New System.Drawing.Point(515, 104)
        Me.txtGsmDestDesc2.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc2.Name = "txtGsmDestDesc2"
        Me.txtGsmDestDesc2.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc2.TabIndex = 84
        'chkGsmDest2
        Me.chkGsmDest2.AutoSize = True
        Me.chkGsmDest2.Location = New System.Drawing.Point(721, 108)
        Me.chkGsmDest2.Name = "chkGsmDest2"
        Me.chkGsmDest2.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest2.TabIndex = 85
        Me.chkGsmDest2.UseVisualStyleBackColor = True
        'chkGsmEstado2
        Me.chkGsmEstado2.AutoSize = True
        Me.chkGsmEstado2.Location = New System.Drawing.Point(811, 108)
        Me.chkGsmEstado2.Name = "chkGsmEstado2"
        Me.chkGsmEstado2.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado2.TabIndex = 86
        Me.chkGsmEstado2.UseVisualStyleBackColor = True
        'Label33
        Me.Label33.Location = New System.Drawing.Point(10, 137)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(132, 20)
        Me.Label33.TabIndex = 87
        Me.Label33.Text = "Destinatario 3"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre3
        Me.txtGsmDestNombre3.Location = New System.Drawing.Point(146, 136)
        Me.txtGsmDestNombre3.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre3.Name = "txtGsmDestNombre3"
        Me.txtGsmDestNombre3.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre3.TabIndex = 88
        'txtGsmDestNum3
        Me.txtGsmDestNum3.Location = New System.Drawing.Point(346, 136)
        Me.txtGsmDestNum3.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum3.Name = "txtGsmDestNum3"
        Me.txtGsmDestNum3.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum3.TabIndex = 89
        'txtGsmDestDesc3
        Me.txtGsmDestDesc3.Location = New System.Drawing.Point(515, 136)
        Me.txtGsmDestDesc3.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc3.Name = "txtGsmDestDesc3"
        Me.txtGsmDestDesc3.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc3.TabIndex = 90
        'chkGsmDest3
        Me.chkGsmDest3.AutoSize = True
        Me.chkGsmDest3.Location = New System.Drawing.Point(721, 140)
        Me.chkGsmDest3.Name = "chkGsmDest3"
        Me.chkGsmDest3.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest3.TabIndex = 91
        Me.chkGsmDest3.UseVisualStyleBackColor = True
        'chkGsmEstado3
        Me.chkGsmEstado3.AutoSize = True
        Me.chkGsmEstado3.Location = New System.Drawing.Point(811, 140)
        Me.chkGsmEstado3.Name = "chkGsmEstado3"
        Me.chkGsmEstado3.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado3.TabIndex = 92
        Me.chkGsmEstado3.UseVisualStyleBackColor = True
        'Label34
        Me.Label34.Location = New System.Drawing.Point(10, 169)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(132, 20)
        Me.Label34.TabIndex = 93
        Me.Label34.Text = "Destinatario 4"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre4
        Me.txtGsmDestNombre4.Location = New System.Drawing.Point(146, 168)
        Me.txtGsmDestNombre4.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre4.Name = "txtGsmDestNombre4"
        Me.txtGsmDestNombre4.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre4.TabIndex = 94
        'txtGsmDestNum4
        Me.txtGsmDestNum4.Location = New System.Drawing.Point(346, 168)
        Me.txtGsmDestNum4.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum4.Name = "txtGsmDestNum4"
        Me.txtGsmDestNum4.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum4.TabIndex = 95
        'txtGsmDestDesc4
        Me.txtGsmDestDesc4.Location = New System.Drawing.Point(515, 168)
        Me.txtGsmDestDesc4.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc4.Name = "txtGsmDestDesc4"
        Me.txtGsmDestDesc4.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc4.TabIndex = 96
        'chkGsmDest4
        Me.chkGsmDest4.AutoSize = True
        Me.chkGsmDest4.Location = New System.Drawing.Point(721, 172)
        Me.chkGsmDest4.Name = "chkGsmDest4"
        Me.chkGsmDest4.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest4.TabIndex = 97
        Me.chkGsmDest4.UseVisualStyleBackColor = True
        'chkGsmEstado4
        Me.chkGsmEstado4.AutoSize = True
        Me.chkGsmEstado4.Location = New System.Drawing.Point(811, 172)
        Me.chkGsmEstado4.Name = "chkGsmEstado4"
        Me.chkGsmEstado4.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado4.TabIndex = 98
        Me.chkGsmEstado4.UseVisualStyleBackColor = True
        'Label35
        Me.Label35.Location = New System.Drawing.Point(10, 201)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(132, 20)
        Me.Label35.TabIndex = 99
        Me.Label35.Text = "Destinatario 5"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre5
        Me.txtGsmDestNombre5.Location = New System.Drawing.Point(146, 200)
        Me.txtGsmDestNombre5.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre5.Name = "txtGsmDestNombre5"
        Me.txtGsmDestNombre5.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre5.TabIndex = 100
        'txtGsmDestNum5
        Me.txtGsmDestNum5.Location = New System.Drawing.Point(346, 200)
        Me.txtGsmDestNum5.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum5.Name = "txtGsmDestNum5"
        Me.txtGsmDestNum5.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum5.TabIndex = 101
        'txtGsmDestDesc5
        Me.txtGsmDestDesc5.Location = New System.Drawing.Point(515, 200)
        Me.txtGsmDestDesc5.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc5.Name = "txtGsmDestDesc5"
        Me.txtGsmDestDesc5.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc5.TabIndex = 102
        'chkGsmDest5
        Me.chkGsmDest5.AutoSize = True
        Me.chkGsmDest5.Location = New System.Drawing.Point(721, 204)
        Me.chkGsmDest5.Name = "chkGsmDest5"
        Me.chkGsmDest5.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest5.TabIndex = 103
        Me.chkGsmDest5.UseVisualStyleBackColor = True
        'chkGsmEstado5
        Me.chkGsmEstado5.AutoSize = True
        Me.chkGsmEstado5.Location = New System.Drawing.Point(811, 204)
        Me.chkGsmEstado5.Name = "chkGsmEstado5"
        Me.chkGsmEstado5.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado5.TabIndex = 104
        Me.chkGsmEstado5.UseVisualStyleBackColor = True
        'Label36
        Me.Label36.Location = New System.Drawing.Point(10, 233)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(132, 20)
        Me.Label36.TabIndex = 105
        Me.Label36.Text = "Destinatario 6"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre6
        Me.txtGsmDestNombre6.Location = New System.Drawing.Point(146, 232)
        Me.txtGsmDestNombre6.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre6.Name = "txtGsmDestNombre6"
        Me.txtGsmDestNombre6.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre6.TabIndex = 106
        'txtGsmDestNum6
        Me.txtGsmDestNum6.Location = New System.Drawing.Point(346, 232)
        Me.txtGsmDestNum6.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum6.Name = "txtGsmDestNum6"
        Me.txtGsmDestNum6.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum6.TabIndex = 107
        'txtGsmDestDesc6
        Me.txtGsmDestDesc6.Location = New System.Drawing.Point(515, 232)
        Me.txtGsmDestDesc6.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc6.Name = "txtGsmDestDesc6"
        Me.txtGsmDestDesc6.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc6.TabIndex = 108
        'chkGsmDest6
        Me.chkGsmDest6.AutoSize = True
        Me.chkGsmDest6.Location = New System.Drawing.Point(721, 236)
        Me.chkGsmDest6.Name = "chkGsmDest6"
        Me.chkGsmDest6.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest6.TabIndex = 109
        Me.chkGsmDest6.UseVisualStyleBackColor = True
        'chkGsmEstado6
        Me.chkGsmEstado6.AutoSize = True
        Me.chkGsmEstado6.Location = New System.Drawing.Point(811, 236)
        Me.chkGsmEstado6.Name = "chkGsmEstado6"
        Me.chkGsmEstado6.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado6.TabIndex = 110
        Me.chkGsmEstado6.UseVisualStyleBackColor = True
        'Label37
        Me.Label37.Location = New System.Drawing.Point(10, 265)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(132, 20)
        Me.Label37.TabIndex = 111
        Me.Label37.Text = "Destinatario 7"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre7
        Me.txtGsmDestNombre7.Location = New System.Drawing.Point(146, 264)
        Me.txtGsmDestNombre7.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre7.Name = "txtGsmDestNombre7"
        Me.txtGsmDestNombre7.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre7.TabIndex = 112
        'txtGsmDestNum7
        Me.txtGsmDestNum7.Location = New System.Drawing.Point(346, 264)
        Me.txtGsmDestNum7.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum7.Name = "txtGsmDestNum7"
        Me.txtGsmDestNum7.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum7.TabIndex = 113
        'txtGsmDestDesc7
        Me.txtGsmDestDesc7.Location = New System.Drawing.Point(515, 264)
        Me.txtGsmDestDesc7.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc7.Name = "txtGsmDestDesc7"
        Me.txtGsmDestDesc7.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc7.TabIndex = 114
        'chkGsmDest7
        Me.chkGsmDest7.AutoSize = True
        Me.chkGsmDest7.Location = New System.Drawing.Point(721, 268)
        Me.chkGsmDest7.Name = "chkGsmDest7"
        Me.chkGsmDest7.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest7.TabIndex = 115
        Me.chkGsmDest7.UseVisualStyleBackColor = True
        'chkGsmEstado7
        Me.chkGsmEstado7.AutoSize = True
        Me.chkGsmEstado7.Location = New System.Drawing.Point(811, 268)
        Me.chkGsmEstado7.Name = "chkGsmEstado7"
        Me.chkGsmEstado7.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado7.TabIndex = 116
        Me.chkGsmEstado7.UseVisualStyleBackColor = True
        'Label38
        Me.Label38.Location = New System.Drawing.Point(10, 297)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(132, 20)
        Me.Label38.TabIndex = 117
        Me.Label38.Text = "Destinatario 8"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre8
        Me.txtGsmDestNombre8.Location = New System.Drawing.Point(146, 296)
        Me.txtGsmDestNombre8.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre8.Name = "txtGsmDestNombre8"
        Me.txtGsmDestNombre8.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre8.TabIndex = 118
        'txtGsmDestNum8
        Me.txtGsmDestNum8.Location = New System.Drawing.Point(346, 296)
        Me.txtGsmDestNum8.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum8.Name = "txtGsmDestNum8"
        Me.txtGsmDestNum8.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum8.TabIndex = 119
        'txtGsmDestDesc8
        Me.txtGsmDestDesc8.Location = New System.Drawing.Point(515, 296)
        Me.txtGsmDestDesc8.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc8.Name = "txtGsmDestDesc8"
        Me.txtGsmDestDesc8.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc8.TabIndex = 120
        'chkGsmDest8
        Me.chkGsmDest8.AutoSize = True
        Me.chkGsmDest8.Location = New System.Drawing.Point(721, 300)
        Me.chkGsmDest8.Name = "chkGsmDest8"
        Me.chkGsmDest8.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest8.TabIndex = 121
        Me.chkGsmDest8.UseVisualStyleBackColor = True
        'chkGsmEstado8
        Me.chkGsmEstado8.AutoSize = True
        Me.chkGsmEstado8.Location = New System.Drawing.Point(811, 300)
        Me.chkGsmEstado8.Name = "chkGsmEstado8"
        Me.chkGsmEstado8.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado8.TabIndex = 122
        Me.chkGsmEstado8.UseVisualStyleBackColor = True
        'Label39
        Me.Label39.Location = New System.Drawing.Point(10, 329)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(132, 20)
        Me.Label39.TabIndex = 123
        Me.Label39.Text = "Destinatario 9"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre9
        Me.txtGsmDestNombre9.Location = New System.Drawing.Point(146, 328)
        Me.txtGsmDestNombre9.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre9.Name = "txtGsmDestNombre9"
        Me.txtGsmDestNombre9.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre9.TabIndex = 124
        'txtGsmDestNum9
        Me.txtGsmDestNum9.Location = New System.Drawing.Point(346, 328)
        Me.txtGsmDestNum9.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum9.Name = "txtGsmDestNum9"
        Me.txtGsmDestNum9.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum9.TabIndex = 125
        'txtGsmDestDesc9
        Me.txtGsmDestDesc9.Location = New System.Drawing.Point(515, 328)
        Me.txtGsmDestDesc9.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc9.Name = "txtGsmDestDesc9"
        Me.txtGsmDestDesc9.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc9.TabIndex = 126
        'chkGsmDest9
        Me.chkGsmDest9.AutoSize = True
        Me.chkGsmDest9.Location = New System.Drawing.Point(721, 332)
        Me.chkGsmDest9.Name = "chkGsmDest9"
        Me.chkGsmDest9.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest9.TabIndex = 127
        Me.chkGsmDest9.UseVisualStyleBackColor = True
        'chkGsmEstado9
        Me.chkGsmEstado9.AutoSize = True
        Me.chkGsmEstado9.Location = New System.Drawing.Point(811, 332)
        Me.chkGsmEstado9.Name = "chkGsmEstado9"
        Me.chkGsmEstado9.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado9.TabIndex = 128
        Me.chkGsmEstado9.UseVisualStyleBackColor = True
        'Label40
        Me.Label40.Location = New System.Drawing.Point(10, 361)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(132, 20)
        Me.Label40.TabIndex = 129
        Me.Label40.Text = "Destinatario 10"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmDestNombre10
        Me.txtGsmDestNombre10.Location = New System.Drawing.Point(146, 360)
        Me.txtGsmDestNombre10.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmDestNombre10.Name = "txtGsmDestNombre10"
        Me.txtGsmDestNombre10.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre10.TabIndex = 130
        'txtGsmDestNum10
        Me.txtGsmDestNum10.Location = New System.Drawing.Point(346, 360)
        Me.txtGsmDestNum10.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmDestNum10.Name = "txtGsmDestNum10"
        Me.txtGsmDestNum10.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum10.TabIndex = 131
        'txtGsmDestDesc10
        Me.txtGsmDestDesc10.Location = New System.Drawing.Point(515, 360)
        Me.txtGsmDestDesc10.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmDestDesc10.Name = "txtGsmDestDesc10"
        Me.txtGsmDestDesc10.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc10.TabIndex = 132
        'chkGsmDest10
        Me.chkGsmDest10.AutoSize = True
        Me.chkGsmDest10.Location = New System.Drawing.Point(721, 364)
        Me.chkGsmDest10.Name = "chkGsmDest10"
        Me.chkGsmDest10.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest10.TabIndex = 133
        Me.chkGsmDest10.UseVisualStyleBackColor = True
        'chkGsmEstado10
        Me.chkGsmEstado10.AutoSize = True
        Me.chkGsmEstado10.Location = New System.Drawing.Point(811, 364)
        Me.chkGsmEstado10.Name = "chkGsmEstado10"
        Me.chkGsmEstado10.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado10.TabIndex = 134
        Me.chkGsmEstado10.UseVisualStyleBackColor = True
        'Label41
        Me.Label41.Location = New System.Drawing.Point(10, 416)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(132, 20)
        Me.Label41.TabIndex = 135
        Me.Label41.Text = "Centro de control 1"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmControlNombre1
        Me.txtGsmControlNombre1.Location = New System.Drawing.Point(146, 415)
        Me.txtGsmControlNombre1.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmControlNombre1.Name = "txtGsmControlNombre1"
        Me.txtGsmControlNombre1.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmControlNombre1.TabIndex = 136
        'txtGsmControlNum1
        Me.txtGsmControlNum1.Location = New System.Drawing.Point(346, 415)
        Me.txtGsmControlNum1.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmControlNum1.Name = "txtGsmControlNum1"
        Me.txtGsmControlNum1.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmControlNum1.TabIndex = 137
        'txtGsmControlDest1
        Me.txtGsmControlDest1.Location = New System.Drawing.Point(515, 415)
        Me.txtGsmControlDest1.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmControlDest1.Name = "txtGsmControlDest1"
        Me.txtGsmControlDest1.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmControlDest1.TabIndex = 138
        'chkGsmControl1
        Me.chkGsmControl1.AutoSize = True
        Me.chkGsmControl1.Location = New System.Drawing.Point(721, 419)
        Me.chkGsmControl1.Name = "chkGsmControl1"
        Me.chkGsmControl1.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmControl1.TabIndex = 139
        Me.chkGsmControl1.UseVisualStyleBackColor = True
        'chkGsmEstado11
        Me.chkGsmEstado11.AutoSize = True
        Me.chkGsmEstado11.Location = New System.Drawing.Point(811, 419)
        Me.chkGsmEstado11.Name = "chkGsmEstado11"
        Me.chkGsmEstado11.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado11.TabIndex = 140
        Me.chkGsmEstado11.UseVisualStyleBackColor = True
        'Label42
        Me.Label42.Location = New System.Drawing.Point(10, 450)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(132, 20)
        Me.Label42.TabIndex = 141
        Me.Label42.Text = "Centro de control 2"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtGsmControlNombre2
        Me.txtGsmControlNombre2.Location = New System.Drawing.Point(146, 449)
        Me.txtGsmControlNombre2.MaxLength = LEN_GSM_NOMBRES
        Me.txtGsmControlNombre2.Name = "txtGsmControlNombre2"
        Me.txtGsmControlNombre2.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmControlNombre2.TabIndex = 142
        'txtGsmControlNum2
        Me.txtGsmControlNum2.Location = New System.Drawing.Point(346, 449)
        Me.txtGsmControlNum2.MaxLength = LEN_GSM_NUMEROS
        Me.txtGsmControlNum2.Name = "txtGsmControlNum2"
        Me.txtGsmControlNum2.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmControlNum2.TabIndex = 143
        'txtGsmControlDest2
        Me.txtGsmControlDest2.Location = New System.Drawing.Point(515, 449)
        Me.txtGsmControlDest2.MaxLength = LEN_GSM_DESCRIPCION
        Me.txtGsmControlDest2.Name = "txtGsmControlDest2"
        Me.txtGsmControlDest2.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmControlDest2.TabIndex = 144
        'chkGsmControl2
        Me.chkGsmControl2.AutoSize = True
        Me.chkGsmControl2.Location = New System.Drawing.Point(721, 453)
        Me.chkGsmControl2.Name = "chkGsmControl2"
        Me.chkGsmControl2.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmControl2.TabIndex = 145
        Me.chkGsmControl2.UseVisualStyleBackColor = True
        'chkGsmEstado12
        Me.chkGsmEstado12.AutoSize = True
        Me.chkGsmEstado12.Location = New System.Drawing.Point(811, 453)
        Me.chkGsmEstado12.Name = "chkGsmEstado12"
        Me.chkGsmEstado12.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado12.TabIndex = 146
        Me.chkGsmEstado12.UseVisualStyleBackColor = True
        'frmGSM
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 632)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabControl)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(900, 632)
        Me.Name = "frmGSM"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.nudBanda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmCantidadSmsDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt3_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmPuertoGprs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAlarmas.ResumeLayout(False)
        Me.gboxAlarmas.PerformLayout()
        Me.gboxGsmPRO.ResumeLayout(False)
        Me.gboxGsmPRO.PerformLayout()
        Me.gboxGSM.ResumeLayout(False)
        Me.gboxGSM.PerformLayout()
        Me.gboxGsmExt3.ResumeLayout(False)
        Me.gboxGsmExt3.PerformLayout()
        Me.gboxGsmExt2.ResumeLayout(False)
        Me.gboxGsmExt2.PerformLayout()
        Me.gboxGsmExt1.ResumeLayout(False)
        Me.gboxGsmExt1.PerformLayout()
        Me.gboxGsmConf.ResumeLayout(False)
        Me.gboxGsmConf.PerformLayout()
        Me.tabGsmDestinatarios.ResumeLayout(False)
        Me.tabGsmIdentificacion.ResumeLayout(False)
        Me.tabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabControl As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents tabGsmIdentificacion As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents tabGsmDestinatarios As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gboxGsmConf As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmHardwardPeriferico As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtGsmPass As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents nudBanda As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmFrecuenciaSmsDia As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents nudGsmCantidadSmsDia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents nudGsmNumEstacion As System.Windows.Forms.NumericUpDown
    Friend WithEvents gboxGsmExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt1_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt1_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nudGsmExt1_Temp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents nudAisExt1_TempMinutos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents gboxGsmExt2 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt2_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt2_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents nudGsmExt2_Temp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents nudAisExt2_TempMinutos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt2_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents gboxGsmExt3 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt3_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt3_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents nudGsmExt3_Temp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents nudAisExt3_TempMinutos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt3_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents gboxGSM As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtGsmPIN As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtGsmPUK As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtGsmAPN As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtGsmUsuarioGPRS As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtGsmPassGPRS As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents nudGsmON As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents nudGsmOFF As System.Windows.Forms.NumericUpDown
    Friend WithEvents gboxGsmPRO As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtGsmIPservidorGPRS As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudGsmPuertoGprs As System.Windows.Forms.NumericUpDown
    Friend WithEvents gboxAlarmas As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre3 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum3 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc3 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre4 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum4 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc4 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre5 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum5 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc5 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre6 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum6 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc6 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre7 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum7 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc7 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre8 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum8 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc8 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre9 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum9 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc9 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado9 As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtGsmDestNombre10 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestNum10 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmDestDesc10 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmDest10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtGsmControlNombre1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmControlNum1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmControlDest1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmControl1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtGsmControlNombre2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmControlNum2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmControlDest2 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkGsmControl2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado12 As System.Windows.Forms.CheckBox
End Class
