Partial Class frmIOT
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.gboxGSM = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbGsmAutenticarAPN = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtGsmPassGPRS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudGsmON = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudGsmOFF = New System.Windows.Forms.NumericUpDown()
        Me.txtGsmUsuarioGPRS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtGsmAPN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGsmPUK = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmPIN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtGsmServ_Password = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbIOTtiempoPag_eMTC = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.txtGsmServ_Usuario = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbIOTtiempoDRX = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGsmServ_Direccion = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudGsmServ_Puerto = New System.Windows.Forms.NumericUpDown()
        Me.txtGsmServ_RutaMQTT = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxGsmConf = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudGsmFrecuenciaTXstatus = New System.Windows.Forms.NumericUpDown()
        Me.nudBanda = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.gboxGsmExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmbGsmExt3_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudAisExt3_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.nudGsmExt3_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbGsmExt3_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbGsmExt3_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.gboxGsmExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmbGsmExt2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudAisExt2_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.nudGsmExt2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbGsmExt2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbGsmExt2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gboxGsmExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbGsmExt1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudAisExt1_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudGsmExt1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbGsmExt1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbGsmExt1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudGsmNumEstacion = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtGsmPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudGsmCantidadSmsDia = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbGsmHardwardPeriferico = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tabIOT_PRO = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tabIOT_PRO_1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxParametros = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.chkIotSSL = New System.Windows.Forms.CheckBox()
        Me.txtIdMQTT = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.tabIOT_PRO_2 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxAlarmaBateria = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.rbtnIoT_Auto = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.picIOT = New System.Windows.Forms.PictureBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbIOTtiempoPag_IOT = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.rbtnIoT_Off = New System.Windows.Forms.RadioButton()
        Me.GradientPanelExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        CType(Me.gboxGSM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGSM.SuspendLayout()
        CType(Me.cmbGsmAutenticarAPN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPassGPRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmUsuarioGPRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmAPN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPUK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmServ_Password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIOTtiempoPag_eMTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmServ_Usuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIOTtiempoDRX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmServ_Direccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmServ_Puerto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmServ_RutaMQTT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmConf.SuspendLayout()
        CType(Me.nudGsmFrecuenciaTXstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBanda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt3.SuspendLayout()
        CType(Me.cmbGsmExt3_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt3_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt3_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt2.SuspendLayout()
        CType(Me.cmbGsmExt2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt1.SuspendLayout()
        CType(Me.cmbGsmExt1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmCantidadSmsDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmHardwardPeriferico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabIOT_PRO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabIOT_PRO.SuspendLayout()
        Me.tabIOT_PRO_1.SuspendLayout()
        CType(Me.gboxParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxParametros.SuspendLayout()
        CType(Me.txtIdMQTT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabIOT_PRO_2.SuspendLayout()
        CType(Me.gboxAlarmaBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAlarmaBateria.SuspendLayout()
        CType(Me.picIOT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIOTtiempoPag_IOT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gboxGSM
        '
        Me.gboxGSM.BackColor = System.Drawing.Color.Transparent
        Me.gboxGSM.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGSM.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGSM.Controls.Add(Me.Label1)
        Me.gboxGSM.Controls.Add(Me.cmbGsmAutenticarAPN)
        Me.gboxGSM.Controls.Add(Me.Label11)
        Me.gboxGSM.Controls.Add(Me.Label8)
        Me.gboxGSM.Controls.Add(Me.txtGsmPassGPRS)
        Me.gboxGSM.Controls.Add(Me.nudGsmON)
        Me.gboxGSM.Controls.Add(Me.Label6)
        Me.gboxGSM.Controls.Add(Me.nudGsmOFF)
        Me.gboxGSM.Controls.Add(Me.txtGsmUsuarioGPRS)
        Me.gboxGSM.Controls.Add(Me.Label5)
        Me.gboxGSM.Controls.Add(Me.Label9)
        Me.gboxGSM.Controls.Add(Me.txtGsmAPN)
        Me.gboxGSM.Controls.Add(Me.Label3)
        Me.gboxGSM.Controls.Add(Me.txtGsmPUK)
        Me.gboxGSM.Controls.Add(Me.txtGsmPIN)
        Me.gboxGSM.Controls.Add(Me.Label4)
        Me.gboxGSM.CornerRadius = 15
        Me.gboxGSM.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGSM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGSM.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.Location = New System.Drawing.Point(5, 312)
        Me.gboxGSM.Name = "gboxGSM"
        Me.gboxGSM.Size = New System.Drawing.Size(467, 255)
        Me.gboxGSM.TabIndex = 97
        Me.gboxGSM.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.ThemeStyle.BorderThickness = 3
        Me.gboxGSM.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Autenticar APN"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmAutenticarAPN
        '
        Me.cmbGsmAutenticarAPN.AllowDropDownResize = False
        Me.cmbGsmAutenticarAPN.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmAutenticarAPN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmAutenticarAPN.Location = New System.Drawing.Point(161, 177)
        Me.cmbGsmAutenticarAPN.Name = "cmbGsmAutenticarAPN"
        Me.cmbGsmAutenticarAPN.Size = New System.Drawing.Size(82, 22)
        Me.cmbGsmAutenticarAPN.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmAutenticarAPN.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmAutenticarAPN.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmAutenticarAPN.TabIndex = 109
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(243, 205)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 20)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "GSM OFF (min)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(36, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 20)
        Me.Label8.TabIndex = 98
        Me.Label8.Text = "Password GPRS"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPassGPRS
        '
        Me.txtGsmPassGPRS.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmPassGPRS.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPassGPRS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPassGPRS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPassGPRS.CanApplyTheme = False
        Me.txtGsmPassGPRS.CanOverrideStyle = True
        Me.txtGsmPassGPRS.CornerRadius = 3
        Me.txtGsmPassGPRS.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmPassGPRS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPassGPRS.Location = New System.Drawing.Point(161, 149)
        Me.txtGsmPassGPRS.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPassGPRS.MaxLength = 32
        Me.txtGsmPassGPRS.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPassGPRS.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPassGPRS.Name = "txtGsmPassGPRS"
        Me.txtGsmPassGPRS.Size = New System.Drawing.Size(272, 22)
        Me.txtGsmPassGPRS.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPassGPRS.TabIndex = 21
        Me.txtGsmPassGPRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPassGPRS.ThemeName = "Metro"
        Me.txtGsmPassGPRS.ThemesEnabled = False
        Me.txtGsmPassGPRS.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPassGPRS.ThemeStyle.CornerRadius = 3
        Me.txtGsmPassGPRS.UseBorderColorOnFocus = True
        '
        'nudGsmON
        '
        Me.nudGsmON.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmON.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmON.Location = New System.Drawing.Point(161, 205)
        Me.nudGsmON.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudGsmON.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGsmON.Name = "nudGsmON"
        Me.nudGsmON.Size = New System.Drawing.Size(60, 22)
        Me.nudGsmON.TabIndex = 22
        Me.nudGsmON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGsmON.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(36, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.TabIndex = 96
        Me.Label6.Text = "Usuario GPRS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmOFF
        '
        Me.nudGsmOFF.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmOFF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmOFF.Location = New System.Drawing.Point(347, 205)
        Me.nudGsmOFF.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudGsmOFF.Name = "nudGsmOFF"
        Me.nudGsmOFF.Size = New System.Drawing.Size(60, 22)
        Me.nudGsmOFF.TabIndex = 23
        Me.nudGsmOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGsmUsuarioGPRS
        '
        Me.txtGsmUsuarioGPRS.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmUsuarioGPRS.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmUsuarioGPRS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmUsuarioGPRS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmUsuarioGPRS.CanApplyTheme = False
        Me.txtGsmUsuarioGPRS.CanOverrideStyle = True
        Me.txtGsmUsuarioGPRS.CornerRadius = 3
        Me.txtGsmUsuarioGPRS.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmUsuarioGPRS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmUsuarioGPRS.Location = New System.Drawing.Point(161, 121)
        Me.txtGsmUsuarioGPRS.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmUsuarioGPRS.MaxLength = 32
        Me.txtGsmUsuarioGPRS.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmUsuarioGPRS.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmUsuarioGPRS.Name = "txtGsmUsuarioGPRS"
        Me.txtGsmUsuarioGPRS.Size = New System.Drawing.Size(272, 22)
        Me.txtGsmUsuarioGPRS.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmUsuarioGPRS.TabIndex = 20
        Me.txtGsmUsuarioGPRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmUsuarioGPRS.ThemeName = "Metro"
        Me.txtGsmUsuarioGPRS.ThemesEnabled = False
        Me.txtGsmUsuarioGPRS.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmUsuarioGPRS.ThemeStyle.CornerRadius = 3
        Me.txtGsmUsuarioGPRS.UseBorderColorOnFocus = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(36, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "APN"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(58, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 20)
        Me.Label9.TabIndex = 102
        Me.Label9.Text = "GSM ON (min)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmAPN
        '
        Me.txtGsmAPN.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmAPN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmAPN.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmAPN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmAPN.CanApplyTheme = False
        Me.txtGsmAPN.CanOverrideStyle = True
        Me.txtGsmAPN.CornerRadius = 3
        Me.txtGsmAPN.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmAPN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmAPN.Location = New System.Drawing.Point(161, 93)
        Me.txtGsmAPN.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmAPN.MaxLength = 48
        Me.txtGsmAPN.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmAPN.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmAPN.Name = "txtGsmAPN"
        Me.txtGsmAPN.Size = New System.Drawing.Size(273, 22)
        Me.txtGsmAPN.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmAPN.TabIndex = 19
        Me.txtGsmAPN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmAPN.ThemeName = "Metro"
        Me.txtGsmAPN.ThemesEnabled = False
        Me.txtGsmAPN.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmAPN.ThemeStyle.CornerRadius = 3
        Me.txtGsmAPN.UseBorderColorOnFocus = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(96, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 20)
        Me.Label3.TabIndex = 92
        Me.Label3.Text = "PIN"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPUK
        '
        Me.txtGsmPUK.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmPUK.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPUK.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPUK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPUK.CanApplyTheme = False
        Me.txtGsmPUK.CanOverrideStyle = True
        Me.txtGsmPUK.CornerRadius = 3
        Me.txtGsmPUK.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmPUK.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPUK.Location = New System.Drawing.Point(161, 65)
        Me.txtGsmPUK.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPUK.MaxLength = 8
        Me.txtGsmPUK.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPUK.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPUK.Name = "txtGsmPUK"
        Me.txtGsmPUK.Size = New System.Drawing.Size(132, 22)
        Me.txtGsmPUK.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPUK.TabIndex = 18
        Me.txtGsmPUK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPUK.ThemeName = "Metro"
        Me.txtGsmPUK.ThemesEnabled = False
        Me.txtGsmPUK.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPUK.ThemeStyle.CornerRadius = 3
        Me.txtGsmPUK.UseBorderColorOnFocus = True
        '
        'txtGsmPIN
        '
        Me.txtGsmPIN.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmPIN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPIN.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPIN.CanApplyTheme = False
        Me.txtGsmPIN.CanOverrideStyle = True
        Me.txtGsmPIN.CornerRadius = 3
        Me.txtGsmPIN.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmPIN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPIN.Location = New System.Drawing.Point(161, 37)
        Me.txtGsmPIN.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPIN.MaxLength = 4
        Me.txtGsmPIN.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPIN.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPIN.Name = "txtGsmPIN"
        Me.txtGsmPIN.Size = New System.Drawing.Size(132, 22)
        Me.txtGsmPIN.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPIN.TabIndex = 17
        Me.txtGsmPIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPIN.ThemeName = "Metro"
        Me.txtGsmPIN.ThemesEnabled = False
        Me.txtGsmPIN.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPIN.ThemeStyle.CornerRadius = 3
        Me.txtGsmPIN.UseBorderColorOnFocus = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(93, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 20)
        Me.Label4.TabIndex = 92
        Me.Label4.Text = "PUK"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(13, 58)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(114, 20)
        Me.Label31.TabIndex = 114
        Me.Label31.Text = "Tiempo paginación"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 91)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(114, 20)
        Me.Label30.TabIndex = 113
        Me.Label30.Text = "Tiempo ciclo eDRX"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmServ_Password
        '
        Me.txtGsmServ_Password.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmServ_Password.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmServ_Password.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmServ_Password.CanApplyTheme = False
        Me.txtGsmServ_Password.CanOverrideStyle = True
        Me.txtGsmServ_Password.CornerRadius = 3
        Me.txtGsmServ_Password.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmServ_Password.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmServ_Password.Location = New System.Drawing.Point(15, 195)
        Me.txtGsmServ_Password.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmServ_Password.MaxLength = 32
        Me.txtGsmServ_Password.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Password.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmServ_Password.Name = "txtGsmServ_Password"
        Me.txtGsmServ_Password.Size = New System.Drawing.Size(325, 22)
        Me.txtGsmServ_Password.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmServ_Password.TabIndex = 108
        Me.txtGsmServ_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmServ_Password.ThemeName = "Metro"
        Me.txtGsmServ_Password.ThemesEnabled = False
        Me.txtGsmServ_Password.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmServ_Password.ThemeStyle.CornerRadius = 3
        Me.txtGsmServ_Password.UseBorderColorOnFocus = True
        '
        'cmbIOTtiempoPag_eMTC
        '
        Me.cmbIOTtiempoPag_eMTC.AllowDropDownResize = False
        Me.cmbIOTtiempoPag_eMTC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbIOTtiempoPag_eMTC.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIOTtiempoPag_eMTC.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoPag_eMTC.Location = New System.Drawing.Point(130, 59)
        Me.cmbIOTtiempoPag_eMTC.Name = "cmbIOTtiempoPag_eMTC"
        Me.cmbIOTtiempoPag_eMTC.Size = New System.Drawing.Size(88, 22)
        Me.cmbIOTtiempoPag_eMTC.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_eMTC.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_eMTC.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoPag_eMTC.TabIndex = 112
        '
        'txtGsmServ_Usuario
        '
        Me.txtGsmServ_Usuario.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmServ_Usuario.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmServ_Usuario.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmServ_Usuario.CanApplyTheme = False
        Me.txtGsmServ_Usuario.CanOverrideStyle = True
        Me.txtGsmServ_Usuario.CornerRadius = 3
        Me.txtGsmServ_Usuario.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmServ_Usuario.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmServ_Usuario.Location = New System.Drawing.Point(15, 146)
        Me.txtGsmServ_Usuario.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmServ_Usuario.MaxLength = 32
        Me.txtGsmServ_Usuario.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Usuario.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmServ_Usuario.Name = "txtGsmServ_Usuario"
        Me.txtGsmServ_Usuario.Size = New System.Drawing.Size(325, 22)
        Me.txtGsmServ_Usuario.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmServ_Usuario.TabIndex = 107
        Me.txtGsmServ_Usuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmServ_Usuario.ThemeName = "Metro"
        Me.txtGsmServ_Usuario.ThemesEnabled = False
        Me.txtGsmServ_Usuario.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmServ_Usuario.ThemeStyle.CornerRadius = 3
        Me.txtGsmServ_Usuario.UseBorderColorOnFocus = True
        '
        'cmbIOTtiempoDRX
        '
        Me.cmbIOTtiempoDRX.AllowDropDownResize = False
        Me.cmbIOTtiempoDRX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbIOTtiempoDRX.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIOTtiempoDRX.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoDRX.Location = New System.Drawing.Point(130, 89)
        Me.cmbIOTtiempoDRX.Name = "cmbIOTtiempoDRX"
        Me.cmbIOTtiempoDRX.Size = New System.Drawing.Size(183, 22)
        Me.cmbIOTtiempoDRX.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoDRX.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIOTtiempoDRX.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoDRX.TabIndex = 111
        '
        'Label29
        '
        Me.Label29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(22, 136)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(188, 20)
        Me.Label29.TabIndex = 106
        Me.Label29.Text = "Ruta variables MQTT"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(15, 173)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(143, 20)
        Me.Label27.TabIndex = 105
        Me.Label27.Text = "Password servidor"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Usuario servidor"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGsmServ_Direccion
        '
        Me.txtGsmServ_Direccion.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmServ_Direccion.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmServ_Direccion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Direccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmServ_Direccion.CanApplyTheme = False
        Me.txtGsmServ_Direccion.CanOverrideStyle = True
        Me.txtGsmServ_Direccion.CornerRadius = 3
        Me.txtGsmServ_Direccion.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmServ_Direccion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmServ_Direccion.Location = New System.Drawing.Point(15, 71)
        Me.txtGsmServ_Direccion.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmServ_Direccion.MaxLength = 64
        Me.txtGsmServ_Direccion.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Direccion.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmServ_Direccion.Name = "txtGsmServ_Direccion"
        Me.txtGsmServ_Direccion.Size = New System.Drawing.Size(325, 22)
        Me.txtGsmServ_Direccion.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmServ_Direccion.TabIndex = 24
        Me.txtGsmServ_Direccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmServ_Direccion.ThemeName = "Metro"
        Me.txtGsmServ_Direccion.ThemesEnabled = False
        Me.txtGsmServ_Direccion.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmServ_Direccion.ThemeStyle.CornerRadius = 3
        Me.txtGsmServ_Direccion.UseBorderColorOnFocus = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 20)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "Dirección servidor"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 20)
        Me.Label10.TabIndex = 103
        Me.Label10.Text = "Puerto servidor"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudGsmServ_Puerto
        '
        Me.nudGsmServ_Puerto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmServ_Puerto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmServ_Puerto.Location = New System.Drawing.Point(113, 99)
        Me.nudGsmServ_Puerto.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudGsmServ_Puerto.Name = "nudGsmServ_Puerto"
        Me.nudGsmServ_Puerto.Size = New System.Drawing.Size(66, 22)
        Me.nudGsmServ_Puerto.TabIndex = 25
        Me.nudGsmServ_Puerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGsmServ_RutaMQTT
        '
        Me.txtGsmServ_RutaMQTT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtGsmServ_RutaMQTT.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmServ_RutaMQTT.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmServ_RutaMQTT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_RutaMQTT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmServ_RutaMQTT.CanApplyTheme = False
        Me.txtGsmServ_RutaMQTT.CanOverrideStyle = True
        Me.txtGsmServ_RutaMQTT.CornerRadius = 3
        Me.txtGsmServ_RutaMQTT.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmServ_RutaMQTT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmServ_RutaMQTT.Location = New System.Drawing.Point(18, 160)
        Me.txtGsmServ_RutaMQTT.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmServ_RutaMQTT.MaxLength = 128
        Me.txtGsmServ_RutaMQTT.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_RutaMQTT.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmServ_RutaMQTT.Multiline = True
        Me.txtGsmServ_RutaMQTT.Name = "txtGsmServ_RutaMQTT"
        Me.txtGsmServ_RutaMQTT.Size = New System.Drawing.Size(325, 63)
        Me.txtGsmServ_RutaMQTT.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmServ_RutaMQTT.TabIndex = 109
        Me.txtGsmServ_RutaMQTT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmServ_RutaMQTT.ThemeName = "Metro"
        Me.txtGsmServ_RutaMQTT.ThemesEnabled = False
        Me.txtGsmServ_RutaMQTT.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmServ_RutaMQTT.ThemeStyle.CornerRadius = 3
        Me.txtGsmServ_RutaMQTT.UseBorderColorOnFocus = True
        '
        'gboxGsmConf
        '
        Me.gboxGsmConf.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmConf.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmConf.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmConf.Controls.Add(Me.nudGsmFrecuenciaTXstatus)
        Me.gboxGsmConf.Controls.Add(Me.nudBanda)
        Me.gboxGsmConf.Controls.Add(Me.Label50)
        Me.gboxGsmConf.Controls.Add(Me.Label26)
        Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt3)
        Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt2)
        Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt1)
        Me.gboxGsmConf.Controls.Add(Me.Label21)
        Me.gboxGsmConf.Controls.Add(Me.nudGsmNumEstacion)
        Me.gboxGsmConf.Controls.Add(Me.Label12)
        Me.gboxGsmConf.Controls.Add(Me.Label23)
        Me.gboxGsmConf.Controls.Add(Me.txtGsmPass)
        Me.gboxGsmConf.Controls.Add(Me.nudGsmCantidadSmsDia)
        Me.gboxGsmConf.Controls.Add(Me.Label22)
        Me.gboxGsmConf.Controls.Add(Me.cmbGsmHardwardPeriferico)
        Me.gboxGsmConf.Controls.Add(Me.Label20)
        Me.gboxGsmConf.CornerRadius = 15
        Me.gboxGsmConf.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmConf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmConf.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.Location = New System.Drawing.Point(5, 6)
        Me.gboxGsmConf.Name = "gboxGsmConf"
        Me.gboxGsmConf.Size = New System.Drawing.Size(880, 310)
        Me.gboxGsmConf.TabIndex = 96
        Me.gboxGsmConf.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.ThemeStyle.BorderThickness = 3
        Me.gboxGsmConf.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudGsmFrecuenciaTXstatus
        '
        Me.nudGsmFrecuenciaTXstatus.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmFrecuenciaTXstatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmFrecuenciaTXstatus.Location = New System.Drawing.Point(619, 49)
        Me.nudGsmFrecuenciaTXstatus.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudGsmFrecuenciaTXstatus.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGsmFrecuenciaTXstatus.Name = "nudGsmFrecuenciaTXstatus"
        Me.nudGsmFrecuenciaTXstatus.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmFrecuenciaTXstatus.TabIndex = 276
        Me.nudGsmFrecuenciaTXstatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGsmFrecuenciaTXstatus.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudBanda
        '
        Me.nudBanda.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudBanda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudBanda.Location = New System.Drawing.Point(43, 42)
        Me.nudBanda.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudBanda.Name = "nudBanda"
        Me.nudBanda.Size = New System.Drawing.Size(76, 22)
        Me.nudBanda.TabIndex = 275
        Me.nudBanda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudBanda.Visible = False
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(20, 45)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 19)
        Me.Label50.TabIndex = 274
        Me.Label50.Text = "Band"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label50.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(732, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(122, 34)
        Me.Label26.TabIndex = 201
        Me.Label26.Text = "4G IOT"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Visible = False
        '
        'gboxGsmExt3
        '
        Me.gboxGsmExt3.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmExt3.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmExt3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmExt3.Controls.Add(Me.Label38)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Nombre)
        Me.gboxGsmExt3.Controls.Add(Me.nudAisExt3_TempMinutos)
        Me.gboxGsmExt3.Controls.Add(Me.Label44)
        Me.gboxGsmExt3.Controls.Add(Me.nudGsmExt3_Temp)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Modo)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Funcionalidad)
        Me.gboxGsmExt3.Controls.Add(Me.Label19)
        Me.gboxGsmExt3.Controls.Add(Me.Label24)
        Me.gboxGsmExt3.Controls.Add(Me.Label25)
        Me.gboxGsmExt3.CornerRadius = 15
        Me.gboxGsmExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.Location = New System.Drawing.Point(581, 109)
        Me.gboxGsmExt3.Name = "gboxGsmExt3"
        Me.gboxGsmExt3.Size = New System.Drawing.Size(273, 179)
        Me.gboxGsmExt3.TabIndex = 200
        Me.gboxGsmExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.ThemeStyle.BorderThickness = 3
        Me.gboxGsmExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(26, 142)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(106, 15)
        Me.Label38.TabIndex = 281
        Me.Label38.Text = "Temporización (min)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.Visible = False
        '
        'cmbGsmExt3_Nombre
        '
        Me.cmbGsmExt3_Nombre.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.cmbGsmExt3_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbGsmExt3_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbGsmExt3_Nombre.CanApplyTheme = False
        Me.cmbGsmExt3_Nombre.CanOverrideStyle = True
        Me.cmbGsmExt3_Nombre.CornerRadius = 3
        Me.cmbGsmExt3_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbGsmExt3_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Nombre.Location = New System.Drawing.Point(75, 112)
        Me.cmbGsmExt3_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbGsmExt3_Nombre.MaxLength = 16
        Me.cmbGsmExt3_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbGsmExt3_Nombre.Name = "cmbGsmExt3_Nombre"
        Me.cmbGsmExt3_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbGsmExt3_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbGsmExt3_Nombre.TabIndex = 16
        Me.cmbGsmExt3_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbGsmExt3_Nombre.ThemeName = "Metro"
        Me.cmbGsmExt3_Nombre.ThemesEnabled = False
        Me.cmbGsmExt3_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbGsmExt3_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbGsmExt3_Nombre.UseBorderColorOnFocus = True
        '
        'nudAisExt3_TempMinutos
        '
        Me.nudAisExt3_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt3_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt3_TempMinutos.Location = New System.Drawing.Point(138, 139)
        Me.nudAisExt3_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt3_TempMinutos.Name = "nudAisExt3_TempMinutos"
        Me.nudAisExt3_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt3_TempMinutos.TabIndex = 282
        Me.nudAisExt3_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt3_TempMinutos.Visible = False
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(17, 116)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 15)
        Me.Label44.TabIndex = 156
        Me.Label44.Text = "Nombre"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmExt3_Temp
        '
        Me.nudGsmExt3_Temp.DecimalPlaces = 1
        Me.nudGsmExt3_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmExt3_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmExt3_Temp.Location = New System.Drawing.Point(138, 87)
        Me.nudGsmExt3_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudGsmExt3_Temp.Name = "nudGsmExt3_Temp"
        Me.nudGsmExt3_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudGsmExt3_Temp.TabIndex = 15
        Me.nudGsmExt3_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbGsmExt3_Modo
        '
        Me.cmbGsmExt3_Modo.AllowDropDownResize = False
        Me.cmbGsmExt3_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt3_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Modo.Location = New System.Drawing.Point(138, 60)
        Me.cmbGsmExt3_Modo.Name = "cmbGsmExt3_Modo"
        Me.cmbGsmExt3_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt3_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Modo.TabIndex = 14
        '
        'cmbGsmExt3_Funcionalidad
        '
        Me.cmbGsmExt3_Funcionalidad.AllowDropDownResize = False
        Me.cmbGsmExt3_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt3_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Funcionalidad.Location = New System.Drawing.Point(138, 33)
        Me.cmbGsmExt3_Funcionalidad.Name = "cmbGsmExt3_Funcionalidad"
        Me.cmbGsmExt3_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt3_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Funcionalidad.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(26, 91)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(106, 15)
        Me.Label19.TabIndex = 134
        Me.Label19.Text = "Temporización (s)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(38, 65)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 15)
        Me.Label24.TabIndex = 135
        Me.Label24.Text = "Estado"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(38, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(94, 15)
        Me.Label25.TabIndex = 136
        Me.Label25.Text = "Funcionalidad"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxGsmExt2
        '
        Me.gboxGsmExt2.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmExt2.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmExt2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmExt2.Controls.Add(Me.Label37)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Nombre)
        Me.gboxGsmExt2.Controls.Add(Me.nudAisExt2_TempMinutos)
        Me.gboxGsmExt2.Controls.Add(Me.Label43)
        Me.gboxGsmExt2.Controls.Add(Me.nudGsmExt2_Temp)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Modo)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Funcionalidad)
        Me.gboxGsmExt2.Controls.Add(Me.Label16)
        Me.gboxGsmExt2.Controls.Add(Me.Label17)
        Me.gboxGsmExt2.Controls.Add(Me.Label18)
        Me.gboxGsmExt2.CornerRadius = 15
        Me.gboxGsmExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.Location = New System.Drawing.Point(301, 109)
        Me.gboxGsmExt2.Name = "gboxGsmExt2"
        Me.gboxGsmExt2.Size = New System.Drawing.Size(273, 179)
        Me.gboxGsmExt2.TabIndex = 199
        Me.gboxGsmExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.ThemeStyle.BorderThickness = 3
        Me.gboxGsmExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(21, 142)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(112, 15)
        Me.Label37.TabIndex = 279
        Me.Label37.Text = "Temporización (min)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.Visible = False
        '
        'cmbGsmExt2_Nombre
        '
        Me.cmbGsmExt2_Nombre.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.cmbGsmExt2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbGsmExt2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbGsmExt2_Nombre.CanApplyTheme = False
        Me.cmbGsmExt2_Nombre.CanOverrideStyle = True
        Me.cmbGsmExt2_Nombre.CornerRadius = 3
        Me.cmbGsmExt2_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbGsmExt2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Nombre.Location = New System.Drawing.Point(76, 112)
        Me.cmbGsmExt2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbGsmExt2_Nombre.MaxLength = 16
        Me.cmbGsmExt2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbGsmExt2_Nombre.Name = "cmbGsmExt2_Nombre"
        Me.cmbGsmExt2_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbGsmExt2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbGsmExt2_Nombre.TabIndex = 12
        Me.cmbGsmExt2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbGsmExt2_Nombre.ThemeName = "Metro"
        Me.cmbGsmExt2_Nombre.ThemesEnabled = False
        Me.cmbGsmExt2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbGsmExt2_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbGsmExt2_Nombre.UseBorderColorOnFocus = True
        '
        'nudAisExt2_TempMinutos
        '
        Me.nudAisExt2_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt2_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt2_TempMinutos.Location = New System.Drawing.Point(139, 139)
        Me.nudAisExt2_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt2_TempMinutos.Name = "nudAisExt2_TempMinutos"
        Me.nudAisExt2_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt2_TempMinutos.TabIndex = 280
        Me.nudAisExt2_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt2_TempMinutos.Visible = False
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(18, 116)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(57, 15)
        Me.Label43.TabIndex = 156
        Me.Label43.Text = "Nombre"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmExt2_Temp
        '
        Me.nudGsmExt2_Temp.DecimalPlaces = 1
        Me.nudGsmExt2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmExt2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmExt2_Temp.Location = New System.Drawing.Point(138, 87)
        Me.nudGsmExt2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudGsmExt2_Temp.Name = "nudGsmExt2_Temp"
        Me.nudGsmExt2_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudGsmExt2_Temp.TabIndex = 11
        Me.nudGsmExt2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbGsmExt2_Modo
        '
        Me.cmbGsmExt2_Modo.AllowDropDownResize = False
        Me.cmbGsmExt2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Modo.Location = New System.Drawing.Point(138, 59)
        Me.cmbGsmExt2_Modo.Name = "cmbGsmExt2_Modo"
        Me.cmbGsmExt2_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Modo.TabIndex = 10
        '
        'cmbGsmExt2_Funcionalidad
        '
        Me.cmbGsmExt2_Funcionalidad.AllowDropDownResize = False
        Me.cmbGsmExt2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Funcionalidad.Location = New System.Drawing.Point(138, 32)
        Me.cmbGsmExt2_Funcionalidad.Name = "cmbGsmExt2_Funcionalidad"
        Me.cmbGsmExt2_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Funcionalidad.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(26, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 15)
        Me.Label16.TabIndex = 134
        Me.Label16.Text = "Temporización (s)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(38, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 15)
        Me.Label17.TabIndex = 135
        Me.Label17.Text = "Estado"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(38, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 15)
        Me.Label18.TabIndex = 136
        Me.Label18.Text = "Funcionalidad"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxGsmExt1
        '
        Me.gboxGsmExt1.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmExt1.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmExt1.Controls.Add(Me.Label36)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Nombre)
        Me.gboxGsmExt1.Controls.Add(Me.nudAisExt1_TempMinutos)
        Me.gboxGsmExt1.Controls.Add(Me.Label28)
        Me.gboxGsmExt1.Controls.Add(Me.nudGsmExt1_Temp)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Modo)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Funcionalidad)
        Me.gboxGsmExt1.Controls.Add(Me.Label13)
        Me.gboxGsmExt1.Controls.Add(Me.Label14)
        Me.gboxGsmExt1.Controls.Add(Me.Label15)
        Me.gboxGsmExt1.CornerRadius = 15
        Me.gboxGsmExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.Location = New System.Drawing.Point(21, 109)
        Me.gboxGsmExt1.Name = "gboxGsmExt1"
        Me.gboxGsmExt1.Size = New System.Drawing.Size(273, 179)
        Me.gboxGsmExt1.TabIndex = 198
        Me.gboxGsmExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.ThemeStyle.BorderThickness = 3
        Me.gboxGsmExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(19, 142)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 15)
        Me.Label36.TabIndex = 277
        Me.Label36.Text = "Temporización (min)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.Visible = False
        '
        'cmbGsmExt1_Nombre
        '
        Me.cmbGsmExt1_Nombre.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.cmbGsmExt1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbGsmExt1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbGsmExt1_Nombre.CanApplyTheme = False
        Me.cmbGsmExt1_Nombre.CanOverrideStyle = True
        Me.cmbGsmExt1_Nombre.CornerRadius = 3
        Me.cmbGsmExt1_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbGsmExt1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Nombre.Location = New System.Drawing.Point(75, 112)
        Me.cmbGsmExt1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbGsmExt1_Nombre.MaxLength = 16
        Me.cmbGsmExt1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbGsmExt1_Nombre.Name = "cmbGsmExt1_Nombre"
        Me.cmbGsmExt1_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbGsmExt1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbGsmExt1_Nombre.TabIndex = 8
        Me.cmbGsmExt1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbGsmExt1_Nombre.ThemeName = "Metro"
        Me.cmbGsmExt1_Nombre.ThemesEnabled = False
        Me.cmbGsmExt1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbGsmExt1_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbGsmExt1_Nombre.UseBorderColorOnFocus = True
        '
        'nudAisExt1_TempMinutos
        '
        Me.nudAisExt1_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt1_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt1_TempMinutos.Location = New System.Drawing.Point(138, 139)
        Me.nudAisExt1_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt1_TempMinutos.Name = "nudAisExt1_TempMinutos"
        Me.nudAisExt1_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt1_TempMinutos.TabIndex = 278
        Me.nudAisExt1_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt1_TempMinutos.Visible = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(16, 117)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 15)
        Me.Label28.TabIndex = 140
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmExt1_Temp
        '
        Me.nudGsmExt1_Temp.DecimalPlaces = 1
        Me.nudGsmExt1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmExt1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmExt1_Temp.Location = New System.Drawing.Point(138, 87)
        Me.nudGsmExt1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudGsmExt1_Temp.Name = "nudGsmExt1_Temp"
        Me.nudGsmExt1_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudGsmExt1_Temp.TabIndex = 7
        Me.nudGsmExt1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbGsmExt1_Modo
        '
        Me.cmbGsmExt1_Modo.AllowDropDownResize = False
        Me.cmbGsmExt1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Modo.Location = New System.Drawing.Point(138, 60)
        Me.cmbGsmExt1_Modo.Name = "cmbGsmExt1_Modo"
        Me.cmbGsmExt1_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Modo.TabIndex = 6
        '
        'cmbGsmExt1_Funcionalidad
        '
        Me.cmbGsmExt1_Funcionalidad.AllowDropDownResize = False
        Me.cmbGsmExt1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Funcionalidad.Location = New System.Drawing.Point(138, 33)
        Me.cmbGsmExt1_Funcionalidad.Name = "cmbGsmExt1_Funcionalidad"
        Me.cmbGsmExt1_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbGsmExt1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Funcionalidad.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(26, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 15)
        Me.Label13.TabIndex = 134
        Me.Label13.Text = "Temporización (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(37, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 15)
        Me.Label14.TabIndex = 135
        Me.Label14.Text = "Estado"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(38, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 15)
        Me.Label15.TabIndex = 136
        Me.Label15.Text = "Funcionalidad"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(438, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 15)
        Me.Label21.TabIndex = 149
        Me.Label21.Text = "Frecuencia envío sms (h)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmNumEstacion
        '
        Me.nudGsmNumEstacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmNumEstacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmNumEstacion.Location = New System.Drawing.Point(619, 77)
        Me.nudGsmNumEstacion.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudGsmNumEstacion.Name = "nudGsmNumEstacion"
        Me.nudGsmNumEstacion.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmNumEstacion.TabIndex = 4
        Me.nudGsmNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(438, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 15)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "Num. Estación"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(169, 82)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 19)
        Me.Label23.TabIndex = 153
        Me.Label23.Text = "Contraseña"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPass
        '
        Me.txtGsmPass.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtGsmPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPass.CanApplyTheme = False
        Me.txtGsmPass.CanOverrideStyle = True
        Me.txtGsmPass.CornerRadius = 3
        Me.txtGsmPass.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPass.Location = New System.Drawing.Point(259, 79)
        Me.txtGsmPass.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPass.MaxLength = 16
        Me.txtGsmPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPass.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPass.Name = "txtGsmPass"
        Me.txtGsmPass.Size = New System.Drawing.Size(138, 22)
        Me.txtGsmPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPass.TabIndex = 1
        Me.txtGsmPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPass.ThemeName = "Metro"
        Me.txtGsmPass.ThemesEnabled = False
        Me.txtGsmPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPass.ThemeStyle.CornerRadius = 3
        Me.txtGsmPass.UseBorderColorOnFocus = True
        '
        'nudGsmCantidadSmsDia
        '
        Me.nudGsmCantidadSmsDia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmCantidadSmsDia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmCantidadSmsDia.Location = New System.Drawing.Point(28, 70)
        Me.nudGsmCantidadSmsDia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGsmCantidadSmsDia.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudGsmCantidadSmsDia.Name = "nudGsmCantidadSmsDia"
        Me.nudGsmCantidadSmsDia.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmCantidadSmsDia.TabIndex = 3
        Me.nudGsmCantidadSmsDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGsmCantidadSmsDia.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudGsmCantidadSmsDia.Visible = False
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(57, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 15)
        Me.Label22.TabIndex = 151
        Me.Label22.Text = "Máx. sms/día"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Visible = False
        '
        'cmbGsmHardwardPeriferico
        '
        Me.cmbGsmHardwardPeriferico.AllowDropDownResize = False
        Me.cmbGsmHardwardPeriferico.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmHardwardPeriferico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmHardwardPeriferico.Location = New System.Drawing.Point(259, 49)
        Me.cmbGsmHardwardPeriferico.Name = "cmbGsmHardwardPeriferico"
        Me.cmbGsmHardwardPeriferico.Size = New System.Drawing.Size(138, 22)
        Me.cmbGsmHardwardPeriferico.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmHardwardPeriferico.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(163, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 15)
        Me.Label20.TabIndex = 145
        Me.Label20.Text = "Hw periférico"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabIOT_PRO
        '
        Me.tabIOT_PRO.ActiveTabColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.tabIOT_PRO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabIOT_PRO.BackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.BeforeTouchSize = New System.Drawing.Size(396, 236)
        Me.tabIOT_PRO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabIOT_PRO.BorderWidth = 0
        Me.tabIOT_PRO.Controls.Add(Me.tabIOT_PRO_1)
        Me.tabIOT_PRO.Controls.Add(Me.tabIOT_PRO_2)
        Me.tabIOT_PRO.FixedSingleBorderColor = System.Drawing.Color.White
        Me.tabIOT_PRO.FocusOnTabClick = False
        Me.tabIOT_PRO.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabIOT_PRO.HotTrack = True
        Me.tabIOT_PRO.ItemSize = New System.Drawing.Size(115, 30)
        Me.tabIOT_PRO.LevelTextAndImage = True
        Me.tabIOT_PRO.Location = New System.Drawing.Point(478, 322)
        Me.tabIOT_PRO.Multiline = True
        Me.tabIOT_PRO.Name = "tabIOT_PRO"
        Me.tabIOT_PRO.Size = New System.Drawing.Size(396, 236)
        Me.tabIOT_PRO.TabIndex = 244
        Me.tabIOT_PRO.TextAlignment = System.Drawing.StringAlignment.Near
        Me.tabIOT_PRO.ThemeName = ""
        Me.tabIOT_PRO.ThemesEnabled = True
        Me.tabIOT_PRO.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.BorderColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.BorderFillColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.DisabledTabPanelBackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.EditableTabStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.PrimitiveButtonStyle.DisabledNextPageImage = Nothing
        Me.tabIOT_PRO.ThemeStyle.TabPanelBackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.ActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.ActiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.ActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.ActiveFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.ActiveForeColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.DisabledActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.HoverActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.HoverActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.HoverActiveForeColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.HoverInactiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.HoverInactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.InactiveBackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.InactiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.InactiveCloseButtonForeColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.InactiveFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.InactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.PressedCloseButtonBackColor = System.Drawing.Color.White
        Me.tabIOT_PRO.ThemeStyle.TabStyle.PressedCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO.ThemeStyle.TabStyle.SeparatorColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'tabIOT_PRO_1
        '
        Me.tabIOT_PRO_1.Controls.Add(Me.gboxParametros)
        Me.tabIOT_PRO_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO_1.Image = Nothing
        Me.tabIOT_PRO_1.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabIOT_PRO_1.Location = New System.Drawing.Point(3, 2)
        Me.tabIOT_PRO_1.Name = "tabIOT_PRO_1"
        Me.tabIOT_PRO_1.ShowCloseButton = True
        Me.tabIOT_PRO_1.Size = New System.Drawing.Size(360, 232)
        Me.tabIOT_PRO_1.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabIOT_PRO_1.TabForeColor = System.Drawing.Color.White
        Me.tabIOT_PRO_1.TabIndex = 1
        Me.tabIOT_PRO_1.Text = "PRO 1/2"
        Me.tabIOT_PRO_1.ThemesEnabled = False
        '
        'gboxParametros
        '
        Me.gboxParametros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxParametros.BackColor = System.Drawing.Color.Transparent
        Me.gboxParametros.Border = New System.Windows.Forms.Padding(3)
        Me.gboxParametros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.BorderGap = 3
        Me.gboxParametros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxParametros.Controls.Add(Me.chkIotSSL)
        Me.gboxParametros.Controls.Add(Me.txtIdMQTT)
        Me.gboxParametros.Controls.Add(Me.Label35)
        Me.gboxParametros.Controls.Add(Me.nudGsmServ_Puerto)
        Me.gboxParametros.Controls.Add(Me.txtGsmServ_Password)
        Me.gboxParametros.Controls.Add(Me.txtGsmServ_Usuario)
        Me.gboxParametros.Controls.Add(Me.Label27)
        Me.gboxParametros.Controls.Add(Me.Label2)
        Me.gboxParametros.Controls.Add(Me.Label10)
        Me.gboxParametros.Controls.Add(Me.txtGsmServ_Direccion)
        Me.gboxParametros.Controls.Add(Me.Label7)
        Me.gboxParametros.CornerRadius = 15
        Me.gboxParametros.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxParametros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxParametros.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.Location = New System.Drawing.Point(0, -2)
        Me.gboxParametros.Name = "gboxParametros"
        Me.gboxParametros.Size = New System.Drawing.Size(357, 236)
        Me.gboxParametros.TabIndex = 234
        Me.gboxParametros.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.ThemeStyle.BorderThickness = 3
        Me.gboxParametros.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'chkIotSSL
        '
        Me.chkIotSSL.AutoSize = True
        Me.chkIotSSL.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIotSSL.Location = New System.Drawing.Point(230, 102)
        Me.chkIotSSL.Name = "chkIotSSL"
        Me.chkIotSSL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkIotSSL.Size = New System.Drawing.Size(46, 18)
        Me.chkIotSSL.TabIndex = 111
        Me.chkIotSSL.Text = "TLS"
        Me.chkIotSSL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkIotSSL.UseVisualStyleBackColor = True
        Me.chkIotSSL.Visible = False
        '
        'txtIdMQTT
        '
        Me.txtIdMQTT.BackColor = System.Drawing.Color.White
        Me.txtIdMQTT.BeforeTouchSize = New System.Drawing.Size(325, 63)
        Me.txtIdMQTT.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtIdMQTT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIdMQTT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdMQTT.CanApplyTheme = False
        Me.txtIdMQTT.CanOverrideStyle = True
        Me.txtIdMQTT.CornerRadius = 3
        Me.txtIdMQTT.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtIdMQTT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdMQTT.Location = New System.Drawing.Point(77, 17)
        Me.txtIdMQTT.Margin = New System.Windows.Forms.Padding(5)
        Me.txtIdMQTT.MaxLength = 15
        Me.txtIdMQTT.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIdMQTT.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtIdMQTT.Name = "txtIdMQTT"
        Me.txtIdMQTT.Size = New System.Drawing.Size(181, 22)
        Me.txtIdMQTT.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtIdMQTT.TabIndex = 110
        Me.txtIdMQTT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIdMQTT.ThemeName = "Metro"
        Me.txtIdMQTT.ThemesEnabled = False
        Me.txtIdMQTT.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtIdMQTT.ThemeStyle.CornerRadius = 3
        Me.txtIdMQTT.UseBorderColorOnFocus = True
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(15, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(58, 20)
        Me.Label35.TabIndex = 109
        Me.Label35.Text = "ID MQTT"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabIOT_PRO_2
        '
        Me.tabIOT_PRO_2.Controls.Add(Me.gboxAlarmaBateria)
        Me.tabIOT_PRO_2.Controls.Add(Me.GradientPanelExt1)
        Me.tabIOT_PRO_2.Font = New System.Drawing.Font("Century Gothic", 11.25!)
        Me.tabIOT_PRO_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO_2.Image = Nothing
        Me.tabIOT_PRO_2.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabIOT_PRO_2.Location = New System.Drawing.Point(3, 2)
        Me.tabIOT_PRO_2.MinimumSize = New System.Drawing.Size(352, 210)
        Me.tabIOT_PRO_2.Name = "tabIOT_PRO_2"
        Me.tabIOT_PRO_2.ShowCloseButton = True
        Me.tabIOT_PRO_2.Size = New System.Drawing.Size(360, 232)
        Me.tabIOT_PRO_2.TabIndex = 2
        Me.tabIOT_PRO_2.Text = "PRO 2/2"
        Me.tabIOT_PRO_2.ThemesEnabled = False
        '
        'gboxAlarmaBateria
        '
        Me.gboxAlarmaBateria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxAlarmaBateria.BackColor = System.Drawing.Color.Transparent
        Me.gboxAlarmaBateria.Border = New System.Windows.Forms.Padding(3)
        Me.gboxAlarmaBateria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.BorderGap = 3
        Me.gboxAlarmaBateria.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAlarmaBateria.Controls.Add(Me.rbtnIoT_Auto)
        Me.gboxAlarmaBateria.Controls.Add(Me.Label34)
        Me.gboxAlarmaBateria.Controls.Add(Me.Label33)
        Me.gboxAlarmaBateria.Controls.Add(Me.picIOT)
        Me.gboxAlarmaBateria.Controls.Add(Me.Label32)
        Me.gboxAlarmaBateria.Controls.Add(Me.cmbIOTtiempoPag_IOT)
        Me.gboxAlarmaBateria.Controls.Add(Me.rbtnIoT_Off)
        Me.gboxAlarmaBateria.Controls.Add(Me.Label29)
        Me.gboxAlarmaBateria.Controls.Add(Me.cmbIOTtiempoPag_eMTC)
        Me.gboxAlarmaBateria.Controls.Add(Me.cmbIOTtiempoDRX)
        Me.gboxAlarmaBateria.Controls.Add(Me.txtGsmServ_RutaMQTT)
        Me.gboxAlarmaBateria.Controls.Add(Me.Label31)
        Me.gboxAlarmaBateria.Controls.Add(Me.Label30)
        Me.gboxAlarmaBateria.CornerRadius = 15
        Me.gboxAlarmaBateria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAlarmaBateria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAlarmaBateria.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.Location = New System.Drawing.Point(-3, -2)
        Me.gboxAlarmaBateria.Name = "gboxAlarmaBateria"
        Me.gboxAlarmaBateria.Size = New System.Drawing.Size(360, 236)
        Me.gboxAlarmaBateria.TabIndex = 216
        Me.gboxAlarmaBateria.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.ThemeStyle.BorderThickness = 3
        Me.gboxAlarmaBateria.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'rbtnIoT_Auto
        '
        Me.rbtnIoT_Auto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbtnIoT_Auto.AutoSize = True
        Me.rbtnIoT_Auto.Checked = True
        Me.rbtnIoT_Auto.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbtnIoT_Auto.Location = New System.Drawing.Point(151, 14)
        Me.rbtnIoT_Auto.Name = "rbtnIoT_Auto"
        Me.rbtnIoT_Auto.Size = New System.Drawing.Size(89, 18)
        Me.rbtnIoT_Auto.TabIndex = 117
        Me.rbtnIoT_Auto.TabStop = True
        Me.rbtnIoT_Auto.Text = "Automático"
        Me.rbtnIoT_Auto.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(225, 39)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(88, 17)
        Me.Label34.TabIndex = 228
        Me.Label34.Text = "IOT"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label33
        '
        Me.Label33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(130, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(88, 17)
        Me.Label33.TabIndex = 227
        Me.Label33.Text = "eMTC"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'picIOT
        '
        Me.picIOT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picIOT.Image = My.Resources.Resources.icoAweInfo
        Me.picIOT.Location = New System.Drawing.Point(319, 73)
        Me.picIOT.Name = "picIOT"
        Me.picIOT.Size = New System.Drawing.Size(30, 29)
        Me.picIOT.TabIndex = 226
        Me.picIOT.TabStop = False
        '
        'Label32
        '
        Me.Label32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(14, 13)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(126, 20)
        Me.Label32.TabIndex = 120
        Me.Label32.Text = "Tecnología de acceso:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbIOTtiempoPag_IOT
        '
        Me.cmbIOTtiempoPag_IOT.AllowDropDownResize = False
        Me.cmbIOTtiempoPag_IOT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbIOTtiempoPag_IOT.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIOTtiempoPag_IOT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoPag_IOT.Location = New System.Drawing.Point(225, 59)
        Me.cmbIOTtiempoPag_IOT.Name = "cmbIOTtiempoPag_IOT"
        Me.cmbIOTtiempoPag_IOT.Size = New System.Drawing.Size(88, 22)
        Me.cmbIOTtiempoPag_IOT.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_IOT.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_IOT.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIOTtiempoPag_IOT.TabIndex = 119
        '
        'rbtnIoT_Off
        '
        Me.rbtnIoT_Off.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbtnIoT_Off.AutoSize = True
        Me.rbtnIoT_Off.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.rbtnIoT_Off.Location = New System.Drawing.Point(266, 15)
        Me.rbtnIoT_Off.Name = "rbtnIoT_Off"
        Me.rbtnIoT_Off.Size = New System.Drawing.Size(75, 18)
        Me.rbtnIoT_Off.TabIndex = 115
        Me.rbtnIoT_Off.Text = "Apagado"
        Me.rbtnIoT_Off.UseVisualStyleBackColor = True
        '
        'GradientPanelExt1
        '
        Me.GradientPanelExt1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanelExt1.Border = New System.Windows.Forms.Padding(12)
        Me.GradientPanelExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanelExt1.CornerRadius = 15
        Me.GradientPanelExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradientPanelExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.GradientPanelExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.Location = New System.Drawing.Point(825, 551)
        Me.GradientPanelExt1.Name = "GradientPanelExt1"
        Me.GradientPanelExt1.Size = New System.Drawing.Size(262, 82)
        Me.GradientPanelExt1.TabIndex = 215
        Me.GradientPanelExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.ThemeStyle.BorderThickness = 3
        Me.GradientPanelExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.Visible = False
        '
        'frmIOT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabIOT_PRO)
        Me.Controls.Add(Me.gboxGSM)
        Me.Controls.Add(Me.gboxGsmConf)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(900, 630)
        Me.MinimumSize = New System.Drawing.Size(900, 570)
        Me.Name = "frmIOT"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.gboxGSM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGSM.ResumeLayout(False)
        Me.gboxGSM.PerformLayout()
        CType(Me.cmbGsmAutenticarAPN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPassGPRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmUsuarioGPRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmAPN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPUK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmServ_Password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIOTtiempoPag_eMTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmServ_Usuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIOTtiempoDRX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmServ_Direccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmServ_Puerto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmServ_RutaMQTT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmConf.ResumeLayout(False)
        Me.gboxGsmConf.PerformLayout()
        CType(Me.nudGsmFrecuenciaTXstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBanda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt3.ResumeLayout(False)
        Me.gboxGsmExt3.PerformLayout()
        CType(Me.cmbGsmExt3_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt3_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt3_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt2.ResumeLayout(False)
        Me.gboxGsmExt2.PerformLayout()
        CType(Me.cmbGsmExt2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt1.ResumeLayout(False)
        Me.gboxGsmExt1.PerformLayout()
        CType(Me.cmbGsmExt1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmCantidadSmsDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmHardwardPeriferico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabIOT_PRO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabIOT_PRO.ResumeLayout(False)
        Me.tabIOT_PRO_1.ResumeLayout(False)
        CType(Me.gboxParametros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxParametros.ResumeLayout(False)
        Me.gboxParametros.PerformLayout()
        CType(Me.txtIdMQTT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabIOT_PRO_2.ResumeLayout(False)
        CType(Me.gboxAlarmaBateria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAlarmaBateria.ResumeLayout(False)
        Me.gboxAlarmaBateria.PerformLayout()
        CType(Me.picIOT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIOTtiempoPag_IOT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
