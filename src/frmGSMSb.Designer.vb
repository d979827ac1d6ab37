Partial Class frmGSMSb
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.tabControl = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tabGsmIdentificacion = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxGSMInfo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.txtGSMOperador = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGSMModo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGSMCobertura = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGSMFirmware = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGSM_IMEI = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.gboxGsmPRO = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.txtGsmIPservidorGPRS_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudGsmPuertoGprs_sBank = New System.Windows.Forms.NumericUpDown()
        Me.gboxGSM = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtGsmPassGPRS_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudGsmON_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudGsmOFF_sBank = New System.Windows.Forms.NumericUpDown()
        Me.txtGsmUsuarioGPRS_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtGsmAPN_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGsmPUK_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmPIN_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxGsmConf = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.gboxGsmExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbGsmExt3_Nombre_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.nudGsmExt3_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbGsmExt3_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbGsmExt3_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.gboxGsmExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbGsmExt2_Nombre_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.nudGsmExt2_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbGsmExt2_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbGsmExt2_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gboxGsmExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbGsmExt1_Nombre_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudGsmExt1_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbGsmExt1_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbGsmExt1_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudGsmNumEstacion_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtGsmPass_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudGsmCantidadSmsDia_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbGsmFrecuenciaSmsDia_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbGsmHardwardPeriferico_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tabGsmDestinatarios = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxAlarmas = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.txtGsmControlDest2_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmControlDest1_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkGsmEstado12_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado11_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado10_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado9_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado8_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado7_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado6_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado5_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado4_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado3_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado2_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmEstado1_sBank = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkGsmControl2_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmControl1_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest10_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest9_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest8_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest7_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest6_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest5_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest4_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest3_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest2_sBank = New System.Windows.Forms.CheckBox()
        Me.chkGsmDest1_sBank = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGsmDestDesc4_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc10_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc7_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc3_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc9_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc6_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc2_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc8_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc5_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestDesc1_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre10_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtGsmControlNum2_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtGsmDestNum10_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtGsmDestNum8_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum4_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtGsmControlNombre2_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum6_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum2_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre8_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmControlNum1_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtGsmDestNum9_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre4_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum7_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtGsmControlNombre1_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre6_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre9_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum3_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre7_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre2_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum5_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre3_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre5_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNum1_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGsmDestNombre1_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.tabGsmIdentificacion.SuspendLayout()
        CType(Me.gboxGSMInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGSMInfo.SuspendLayout()
        CType(Me.txtGSMOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGSMModo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGSMCobertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGSMFirmware, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGSM_IMEI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmPRO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmPRO.SuspendLayout()
        CType(Me.txtGsmIPservidorGPRS_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmPuertoGprs_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGSM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGSM.SuspendLayout()
        CType(Me.txtGsmPassGPRS_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmON_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmOFF_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmUsuarioGPRS_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmAPN_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPUK_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPIN_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmConf.SuspendLayout()
        CType(Me.gboxGsmExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt3.SuspendLayout()
        CType(Me.cmbGsmExt3_Nombre_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt3_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt3_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt3_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt2.SuspendLayout()
        CType(Me.cmbGsmExt2_Nombre_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt2_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt2_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt2_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt1.SuspendLayout()
        CType(Me.cmbGsmExt1_Nombre_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt1_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt1_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt1_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmNumEstacion_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPass_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmCantidadSmsDia_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmFrecuenciaSmsDia_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmHardwardPeriferico_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGsmDestinatarios.SuspendLayout()
        CType(Me.gboxAlarmas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAlarmas.SuspendLayout()
        CType(Me.txtGsmControlDest2_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmControlDest1_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc4_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc10_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc7_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc3_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc9_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc6_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc2_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc8_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc5_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestDesc1_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre10_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmControlNum2_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum10_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum8_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum4_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmControlNombre2_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum6_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum2_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre8_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmControlNum1_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum9_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre4_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum7_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmControlNombre1_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre6_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre9_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum3_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre7_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre2_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum5_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre3_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre5_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNum1_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmDestNombre1_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabControl
        '
        Me.tabControl.ActiveTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ActiveTabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabControl.BackColor = System.Drawing.Color.White
        Me.tabControl.BeforeTouchSize = New System.Drawing.Size(899, 630)
        Me.tabControl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabControl.BorderWidth = 0
        Me.tabControl.Controls.Add(Me.tabGsmIdentificacion)
        Me.tabControl.Controls.Add(Me.tabGsmDestinatarios)
        Me.tabControl.FixedSingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.HotTrack = True
        Me.tabControl.ItemSize = New System.Drawing.Size(275, 30)
        Me.tabControl.LevelTextAndImage = True
        Me.tabControl.Location = New System.Drawing.Point(1, 1)
        Me.tabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.tabControl.Multiline = True
        Me.tabControl.Name = "tabControl"
        Me.tabControl.Size = New System.Drawing.Size(899, 630)
        Me.tabControl.TabIndex = 116
        Me.tabControl.TextAlignment = System.Drawing.StringAlignment.Near
        Me.tabControl.ThemeName = ""
        Me.tabControl.ThemesEnabled = True
        Me.tabControl.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.BorderColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.BorderFillColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.DisabledTabPanelBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.EditableTabStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.PrimitiveButtonStyle.DisabledNextPageImage = Nothing
        Me.tabControl.ThemeStyle.TabPanelBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.ActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.ThemeStyle.TabStyle.ActiveForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.DisabledActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.HoverInactiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverInactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.InactiveBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveCloseButtonForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveFont = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.ThemeStyle.TabStyle.InactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.PressedCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.PressedCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.SeparatorColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'tabGsmIdentificacion
        '
        Me.tabGsmIdentificacion.Controls.Add(Me.gboxGSMInfo)
        Me.tabGsmIdentificacion.Controls.Add(Me.gboxGsmPRO)
        Me.tabGsmIdentificacion.Controls.Add(Me.gboxGSM)
        Me.tabGsmIdentificacion.Controls.Add(Me.gboxGsmConf)
        Me.tabGsmIdentificacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabGsmIdentificacion.Image = Nothing
        Me.tabGsmIdentificacion.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabGsmIdentificacion.Location = New System.Drawing.Point(2, 34)
        Me.tabGsmIdentificacion.Name = "tabGsmIdentificacion"
        Me.tabGsmIdentificacion.ShowCloseButton = True
        Me.tabGsmIdentificacion.Size = New System.Drawing.Size(895, 594)
        Me.tabGsmIdentificacion.TabFont = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabGsmIdentificacion.TabIndex = 1
        Me.tabGsmIdentificacion.Text = "IDENTIFICACIÓN"
        Me.tabGsmIdentificacion.ThemesEnabled = False
        '
        'gboxGSMInfo
        '
        Me.gboxGSMInfo.BackColor = System.Drawing.Color.Transparent
        Me.gboxGSMInfo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGSMInfo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSMInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGSMInfo.Controls.Add(Me.txtGSMOperador)
        Me.gboxGSMInfo.Controls.Add(Me.txtGSMModo)
        Me.gboxGSMInfo.Controls.Add(Me.txtGSMCobertura)
        Me.gboxGSMInfo.Controls.Add(Me.txtGSMFirmware)
        Me.gboxGSMInfo.Controls.Add(Me.txtGSM_IMEI)
        Me.gboxGSMInfo.Controls.Add(Me.Label45)
        Me.gboxGSMInfo.Controls.Add(Me.Label46)
        Me.gboxGSMInfo.Controls.Add(Me.Label48)
        Me.gboxGSMInfo.Controls.Add(Me.Label49)
        Me.gboxGSMInfo.Controls.Add(Me.Label47)
        Me.gboxGSMInfo.CornerRadius = 15
        Me.gboxGSMInfo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGSMInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSMInfo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGSMInfo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSMInfo.Location = New System.Drawing.Point(476, 330)
        Me.gboxGSMInfo.Name = "gboxGSMInfo"
        Me.gboxGSMInfo.Size = New System.Drawing.Size(409, 135)
        Me.gboxGSMInfo.TabIndex = 203
        Me.gboxGSMInfo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSMInfo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSMInfo.ThemeStyle.BorderThickness = 3
        Me.gboxGSMInfo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'txtGSMOperador
        '
        Me.txtGSMOperador.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGSMOperador.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGSMOperador.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGSMOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMOperador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGSMOperador.CanApplyTheme = False
        Me.txtGSMOperador.CanOverrideStyle = True
        Me.txtGSMOperador.CornerRadius = 3
        Me.txtGSMOperador.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGSMOperador.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMOperador.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSMOperador.Location = New System.Drawing.Point(272, 60)
        Me.txtGSMOperador.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGSMOperador.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMOperador.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGSMOperador.Name = "txtGSMOperador"
        Me.txtGSMOperador.ReadOnly = True
        Me.txtGSMOperador.Size = New System.Drawing.Size(108, 22)
        Me.txtGSMOperador.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGSMOperador.TabIndex = 141
        Me.txtGSMOperador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGSMOperador.ThemeName = "Metro"
        Me.txtGSMOperador.ThemesEnabled = False
        Me.txtGSMOperador.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGSMOperador.ThemeStyle.CornerRadius = 3
        Me.txtGSMOperador.UseBorderColorOnFocus = True
        '
        'txtGSMModo
        '
        Me.txtGSMModo.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGSMModo.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGSMModo.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGSMModo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMModo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGSMModo.CanApplyTheme = False
        Me.txtGSMModo.CanOverrideStyle = True
        Me.txtGSMModo.CornerRadius = 3
        Me.txtGSMModo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGSMModo.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMModo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSMModo.Location = New System.Drawing.Point(53, 89)
        Me.txtGSMModo.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGSMModo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMModo.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGSMModo.Name = "txtGSMModo"
        Me.txtGSMModo.ReadOnly = True
        Me.txtGSMModo.Size = New System.Drawing.Size(327, 22)
        Me.txtGSMModo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGSMModo.TabIndex = 139
        Me.txtGSMModo.Tag = ""
        Me.txtGSMModo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGSMModo.ThemeName = "Metro"
        Me.txtGSMModo.ThemesEnabled = False
        Me.txtGSMModo.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGSMModo.ThemeStyle.CornerRadius = 3
        Me.txtGSMModo.UseBorderColorOnFocus = True
        '
        'txtGSMCobertura
        '
        Me.txtGSMCobertura.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGSMCobertura.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGSMCobertura.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGSMCobertura.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMCobertura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGSMCobertura.CanApplyTheme = False
        Me.txtGSMCobertura.CanOverrideStyle = True
        Me.txtGSMCobertura.CornerRadius = 3
        Me.txtGSMCobertura.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGSMCobertura.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMCobertura.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSMCobertura.Location = New System.Drawing.Point(272, 31)
        Me.txtGSMCobertura.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGSMCobertura.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMCobertura.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGSMCobertura.Name = "txtGSMCobertura"
        Me.txtGSMCobertura.ReadOnly = True
        Me.txtGSMCobertura.Size = New System.Drawing.Size(108, 22)
        Me.txtGSMCobertura.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGSMCobertura.TabIndex = 138
        Me.txtGSMCobertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGSMCobertura.ThemeName = "Metro"
        Me.txtGSMCobertura.ThemesEnabled = False
        Me.txtGSMCobertura.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGSMCobertura.ThemeStyle.CornerRadius = 3
        Me.txtGSMCobertura.UseBorderColorOnFocus = True
        '
        'txtGSMFirmware
        '
        Me.txtGSMFirmware.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGSMFirmware.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGSMFirmware.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGSMFirmware.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMFirmware.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGSMFirmware.CanApplyTheme = False
        Me.txtGSMFirmware.CanOverrideStyle = True
        Me.txtGSMFirmware.CornerRadius = 3
        Me.txtGSMFirmware.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGSMFirmware.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMFirmware.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSMFirmware.Location = New System.Drawing.Point(53, 60)
        Me.txtGSMFirmware.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGSMFirmware.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSMFirmware.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGSMFirmware.Name = "txtGSMFirmware"
        Me.txtGSMFirmware.ReadOnly = True
        Me.txtGSMFirmware.Size = New System.Drawing.Size(152, 22)
        Me.txtGSMFirmware.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGSMFirmware.TabIndex = 135
        Me.txtGSMFirmware.Tag = ""
        Me.txtGSMFirmware.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGSMFirmware.ThemeName = "Metro"
        Me.txtGSMFirmware.ThemesEnabled = False
        Me.txtGSMFirmware.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGSMFirmware.ThemeStyle.CornerRadius = 3
        Me.txtGSMFirmware.UseBorderColorOnFocus = True
        '
        'txtGSM_IMEI
        '
        Me.txtGSM_IMEI.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGSM_IMEI.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGSM_IMEI.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGSM_IMEI.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSM_IMEI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGSM_IMEI.CanApplyTheme = False
        Me.txtGSM_IMEI.CanOverrideStyle = True
        Me.txtGSM_IMEI.CornerRadius = 3
        Me.txtGSM_IMEI.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGSM_IMEI.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSM_IMEI.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSM_IMEI.Location = New System.Drawing.Point(53, 31)
        Me.txtGSM_IMEI.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGSM_IMEI.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGSM_IMEI.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGSM_IMEI.Name = "txtGSM_IMEI"
        Me.txtGSM_IMEI.ReadOnly = True
        Me.txtGSM_IMEI.Size = New System.Drawing.Size(152, 22)
        Me.txtGSM_IMEI.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGSM_IMEI.TabIndex = 134
        Me.txtGSM_IMEI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGSM_IMEI.ThemeName = "Metro"
        Me.txtGSM_IMEI.ThemesEnabled = False
        Me.txtGSM_IMEI.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGSM_IMEI.ThemeStyle.CornerRadius = 3
        Me.txtGSM_IMEI.UseBorderColorOnFocus = True
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(18, 36)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 15)
        Me.Label45.TabIndex = 133
        Me.Label45.Text = "IMEI"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(21, 65)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(31, 15)
        Me.Label46.TabIndex = 132
        Me.Label46.Text = "Fw"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(16, 93)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(39, 15)
        Me.Label48.TabIndex = 136
        Me.Label48.Text = "Modo"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(208, 65)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(62, 15)
        Me.Label49.TabIndex = 140
        Me.Label49.Text = "Operador"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(208, 35)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 15)
        Me.Label47.TabIndex = 137
        Me.Label47.Text = "Cobertura"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxGsmPRO
        '
        Me.gboxGsmPRO.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmPRO.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmPRO.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmPRO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmPRO.Controls.Add(Me.txtGsmIPservidorGPRS_sBank)
        Me.gboxGsmPRO.Controls.Add(Me.Label7)
        Me.gboxGsmPRO.Controls.Add(Me.Label10)
        Me.gboxGsmPRO.Controls.Add(Me.nudGsmPuertoGprs_sBank)
        Me.gboxGsmPRO.CornerRadius = 15
        Me.gboxGsmPRO.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmPRO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmPRO.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmPRO.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmPRO.Location = New System.Drawing.Point(476, 471)
        Me.gboxGsmPRO.Name = "gboxGsmPRO"
        Me.gboxGsmPRO.Size = New System.Drawing.Size(409, 114)
        Me.gboxGsmPRO.TabIndex = 197
        Me.gboxGsmPRO.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmPRO.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmPRO.ThemeStyle.BorderThickness = 3
        Me.gboxGsmPRO.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmPRO.Visible = False
        '
        'txtGsmIPservidorGPRS_sBank
        '
        Me.txtGsmIPservidorGPRS_sBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGsmIPservidorGPRS_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmIPservidorGPRS_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmIPservidorGPRS_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmIPservidorGPRS_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmIPservidorGPRS_sBank.CanApplyTheme = False
        Me.txtGsmIPservidorGPRS_sBank.CanOverrideStyle = True
        Me.txtGsmIPservidorGPRS_sBank.CornerRadius = 3
        Me.txtGsmIPservidorGPRS_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmIPservidorGPRS_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmIPservidorGPRS_sBank.Location = New System.Drawing.Point(151, 33)
        Me.txtGsmIPservidorGPRS_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmIPservidorGPRS_sBank.MaxLength = 28
        Me.txtGsmIPservidorGPRS_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmIPservidorGPRS_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmIPservidorGPRS_sBank.Name = "txtGsmIPservidorGPRS_sBank"
        Me.txtGsmIPservidorGPRS_sBank.Size = New System.Drawing.Size(217, 22)
        Me.txtGsmIPservidorGPRS_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmIPservidorGPRS_sBank.TabIndex = 24
        Me.txtGsmIPservidorGPRS_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmIPservidorGPRS_sBank.ThemeName = "Metro"
        Me.txtGsmIPservidorGPRS_sBank.ThemesEnabled = False
        Me.txtGsmIPservidorGPRS_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmIPservidorGPRS_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmIPservidorGPRS_sBank.UseBorderColorOnFocus = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "IP servidor GPRS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(127, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 20)
        Me.Label10.TabIndex = 103
        Me.Label10.Text = "Puerto GPRS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmPuertoGprs_sBank
        '
        Me.nudGsmPuertoGprs_sBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudGsmPuertoGprs_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmPuertoGprs_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmPuertoGprs_sBank.Location = New System.Drawing.Point(253, 66)
        Me.nudGsmPuertoGprs_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudGsmPuertoGprs_sBank.Name = "nudGsmPuertoGprs_sBank"
        Me.nudGsmPuertoGprs_sBank.Size = New System.Drawing.Size(115, 22)
        Me.nudGsmPuertoGprs_sBank.TabIndex = 25
        Me.nudGsmPuertoGprs_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gboxGSM
        '
        Me.gboxGSM.BackColor = System.Drawing.Color.Transparent
        Me.gboxGSM.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGSM.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGSM.Controls.Add(Me.Label11)
        Me.gboxGSM.Controls.Add(Me.Label8)
        Me.gboxGSM.Controls.Add(Me.txtGsmPassGPRS_sBank)
        Me.gboxGSM.Controls.Add(Me.nudGsmON_sBank)
        Me.gboxGSM.Controls.Add(Me.Label6)
        Me.gboxGSM.Controls.Add(Me.nudGsmOFF_sBank)
        Me.gboxGSM.Controls.Add(Me.txtGsmUsuarioGPRS_sBank)
        Me.gboxGSM.Controls.Add(Me.Label5)
        Me.gboxGSM.Controls.Add(Me.Label9)
        Me.gboxGSM.Controls.Add(Me.txtGsmAPN_sBank)
        Me.gboxGSM.Controls.Add(Me.Label4)
        Me.gboxGSM.Controls.Add(Me.Label3)
        Me.gboxGSM.Controls.Add(Me.txtGsmPUK_sBank)
        Me.gboxGSM.Controls.Add(Me.txtGsmPIN_sBank)
        Me.gboxGSM.CornerRadius = 15
        Me.gboxGSM.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGSM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGSM.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.Location = New System.Drawing.Point(3, 330)
        Me.gboxGSM.Name = "gboxGSM"
        Me.gboxGSM.Size = New System.Drawing.Size(467, 255)
        Me.gboxGSM.TabIndex = 97
        Me.gboxGSM.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.ThemeStyle.BorderThickness = 3
        Me.gboxGSM.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(245, 181)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 20)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "GSM OFF (min)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(35, 149)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 20)
        Me.Label8.TabIndex = 98
        Me.Label8.Text = "Password GPRS"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPassGPRS_sBank
        '
        Me.txtGsmPassGPRS_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmPassGPRS_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPassGPRS_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPassGPRS_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPassGPRS_sBank.CanApplyTheme = False
        Me.txtGsmPassGPRS_sBank.CanOverrideStyle = True
        Me.txtGsmPassGPRS_sBank.CornerRadius = 3
        Me.txtGsmPassGPRS_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmPassGPRS_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPassGPRS_sBank.Location = New System.Drawing.Point(161, 147)
        Me.txtGsmPassGPRS_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPassGPRS_sBank.MaxLength = 16
        Me.txtGsmPassGPRS_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPassGPRS_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPassGPRS_sBank.Name = "txtGsmPassGPRS_sBank"
        Me.txtGsmPassGPRS_sBank.Size = New System.Drawing.Size(172, 22)
        Me.txtGsmPassGPRS_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPassGPRS_sBank.TabIndex = 21
        Me.txtGsmPassGPRS_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPassGPRS_sBank.ThemeName = "Metro"
        Me.txtGsmPassGPRS_sBank.ThemesEnabled = False
        Me.txtGsmPassGPRS_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPassGPRS_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmPassGPRS_sBank.UseBorderColorOnFocus = True
        '
        'nudGsmON_sBank
        '
        Me.nudGsmON_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmON_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmON_sBank.Location = New System.Drawing.Point(160, 180)
        Me.nudGsmON_sBank.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudGsmON_sBank.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudGsmON_sBank.Name = "nudGsmON_sBank"
        Me.nudGsmON_sBank.Size = New System.Drawing.Size(60, 22)
        Me.nudGsmON_sBank.TabIndex = 22
        Me.nudGsmON_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGsmON_sBank.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(35, 120)
        Me.Label6.Name = "Label6"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
