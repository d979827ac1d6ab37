<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIridiumSb
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.gboxIridiumPro = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlIridiumPRO_Telemando = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudIridiumON_sBank = New System.Windows.Forms.NumericUpDown()
        Me.nudIridiumOFF_sBank = New System.Windows.Forms.NumericUpDown()
        Me.dtpIridium_FechaFinServicio_sBank = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gboxIridiumConfig = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudIridiumNumEstacion_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtIridiumPassTelemando_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudIridiumCantidadSbdDia_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbIridiumFrecuenciaSbdDia_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbIridiumMonitoreoTelecontrol_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.gboxIridiumExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudIridiumExt2_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbIridiumExt2_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbIridiumExt2_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbIridiumHardwardPeriferico_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.gboxIridiumExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudIridiumExt3_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbIridiumExt3_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbIridiumExt3_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gboxIridiumExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudIridiumExt1_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbIridiumExt1_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbIridiumExt1_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gboxIridiumInfo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.txtIridiumFirmware_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtIridiumSN_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtIridiumIMEI_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SfComboBox3 = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.SfComboBox2 = New Syncfusion.WinForms.ListView.SfComboBox()
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumPro.SuspendLayout()
        Me.pnlIridiumPRO_Telemando.SuspendLayout()
        CType(Me.nudIridiumON_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIridiumOFF_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumConfig.SuspendLayout()
        CType(Me.nudIridiumNumEstacion_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIridiumPassTelemando_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIridiumCantidadSbdDia_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumFrecuenciaSbdDia_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumMonitoreoTelecontrol_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumExt2.SuspendLayout()
        CType(Me.nudIridiumExt2_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt2_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt2_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumHardwardPeriferico_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumExt3.SuspendLayout()
        CType(Me.nudIridiumExt3_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt3_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt3_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumExt1.SuspendLayout()
        CType(Me.nudIridiumExt1_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt1_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt1_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumInfo.SuspendLayout()
        CType(Me.txtIridiumFirmware_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIridiumSN_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIridiumIMEI_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SfComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gboxIridiumPro
        '
        Me.gboxIridiumPro.BackColor = System.Drawing.Color.Transparent
        Me.gboxIridiumPro.Border = New System.Windows.Forms.Padding(5)
        Me.gboxIridiumPro.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.BorderGap = 5
        Me.gboxIridiumPro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIridiumPro.Controls.Add(Me.pnlIridiumPRO_Telemando)
        Me.gboxIridiumPro.Controls.Add(Me.dtpIridium_FechaFinServicio_sBank)
        Me.gboxIridiumPro.Controls.Add(Me.Label4)
        Me.gboxIridiumPro.CornerRadius = 15
        Me.gboxIridiumPro.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumPro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumPro.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.Location = New System.Drawing.Point(441, 320)
        Me.gboxIridiumPro.Name = "gboxIridiumPro"
        Me.gboxIridiumPro.Size = New System.Drawing.Size(447, 171)
        Me.gboxIridiumPro.TabIndex = 97
        Me.gboxIridiumPro.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumPro.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.Visible = False
        '
        'pnlIridiumPRO_Telemando
        '
        Me.pnlIridiumPRO_Telemando.Controls.Add(Me.Label7)
        Me.pnlIridiumPRO_Telemando.Controls.Add(Me.Label3)
        Me.pnlIridiumPRO_Telemando.Controls.Add(Me.nudIridiumON_sBank)
        Me.pnlIridiumPRO_Telemando.Controls.Add(Me.nudIridiumOFF_sBank)
        Me.pnlIridiumPRO_Telemando.Location = New System.Drawing.Point(49, 74)
        Me.pnlIridiumPRO_Telemando.Name = "pnlIridiumPRO_Telemando"
        Me.pnlIridiumPRO_Telemando.Size = New System.Drawing.Size(362, 83)
        Me.pnlIridiumPRO_Telemando.TabIndex = 131
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "IRIDIUM ON (min)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "IRIDIUM OFF (min)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudIridiumON_sBank
        '
        Me.nudIridiumON_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumON_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumON_sBank.Location = New System.Drawing.Point(129, 6)
        Me.nudIridiumON_sBank.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudIridiumON_sBank.Name = "nudIridiumON_sBank"
        Me.nudIridiumON_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumON_sBank.TabIndex = 16
        Me.nudIridiumON_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudIridiumOFF_sBank
        '
        Me.nudIridiumOFF_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumOFF_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumOFF_sBank.Location = New System.Drawing.Point(129, 37)
        Me.nudIridiumOFF_sBank.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudIridiumOFF_sBank.Name = "nudIridiumOFF_sBank"
        Me.nudIridiumOFF_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumOFF_sBank.TabIndex = 17
        Me.nudIridiumOFF_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpIridium_FechaFinServicio_sBank
        '
        Me.dtpIridium_FechaFinServicio_sBank.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.ShortDate
        Me.dtpIridium_FechaFinServicio_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpIridium_FechaFinServicio_sBank.Format = "dd/MM"
        Me.dtpIridium_FechaFinServicio_sBank.Location = New System.Drawing.Point(179, 37)
        Me.dtpIridium_FechaFinServicio_sBank.Name = "dtpIridium_FechaFinServicio_sBank"
        Me.dtpIridium_FechaFinServicio_sBank.Size = New System.Drawing.Size(232, 31)
        Me.dtpIridium_FechaFinServicio_sBank.Style.ForeColor = System.Drawing.Color.Black
        Me.dtpIridium_FechaFinServicio_sBank.TabIndex = 15
        Me.dtpIridium_FechaFinServicio_sBank.Value = New Date(2021, 1, 1, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(44, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 129
        Me.Label4.Text = "Fecha fin de servicio"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxIridiumConfig
        '
        Me.gboxIridiumConfig.BackColor = System.Drawing.Color.Transparent
        Me.gboxIridiumConfig.Border = New System.Windows.Forms.Padding(5)
        Me.gboxIridiumConfig.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumConfig.BorderGap = 5
        Me.gboxIridiumConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIridiumConfig.Controls.Add(Me.nudIridiumNumEstacion_sBank)
        Me.gboxIridiumConfig.Controls.Add(Me.Label5)
        Me.gboxIridiumConfig.Controls.Add(Me.Label24)
        Me.gboxIridiumConfig.Controls.Add(Me.Label23)
        Me.gboxIridiumConfig.Controls.Add(Me.txtIridiumPassTelemando_sBank)
        Me.gboxIridiumConfig.Controls.Add(Me.nudIridiumCantidadSbdDia_sBank)
        Me.gboxIridiumConfig.Controls.Add(Me.Label22)
        Me.gboxIridiumConfig.Controls.Add(Me.cmbIridiumFrecuenciaSbdDia_sBank)
        Me.gboxIridiumConfig.Controls.Add(Me.Label21)
        Me.gboxIridiumConfig.Controls.Add(Me.cmbIridiumMonitoreoTelecontrol_sBank)
        Me.gboxIridiumConfig.Controls.Add(Me.gboxIridiumExt2)
        Me.gboxIridiumConfig.Controls.Add(Me.Label1)
        Me.gboxIridiumConfig.Controls.Add(Me.cmbIridiumHardwardPeriferico_sBank)
        Me.gboxIridiumConfig.Controls.Add(Me.Label20)
        Me.gboxIridiumConfig.Controls.Add(Me.gboxIridiumExt3)
        Me.gboxIridiumConfig.Controls.Add(Me.gboxIridiumExt1)
        Me.gboxIridiumConfig.CornerRadius = 15
        Me.gboxIridiumConfig.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumConfig.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumConfig.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumConfig.Location = New System.Drawing.Point(12, 0)
        Me.gboxIridiumConfig.Name = "gboxIridiumConfig"
        Me.gboxIridiumConfig.Size = New System.Drawing.Size(876, 314)
        Me.gboxIridiumConfig.TabIndex = 98
        Me.gboxIridiumConfig.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumConfig.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumConfig.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumConfig.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudIridiumNumEstacion_sBank
        '
        Me.nudIridiumNumEstacion_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumNumEstacion_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumNumEstacion_sBank.Location = New System.Drawing.Point(556, 93)
        Me.nudIridiumNumEstacion_sBank.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudIridiumNumEstacion_sBank.Name = "nudIridiumNumEstacion_sBank"
        Me.nudIridiumNumEstacion_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudIridiumNumEstacion_sBank.TabIndex = 146
        Me.nudIridiumNumEstacion_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(375, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 15)
        Me.Label5.TabIndex = 145
        Me.Label5.Text = "Num. Estación"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(313, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(218, 34)
        Me.Label24.TabIndex = 143
        Me.Label24.Text = "SMARTBANK"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(24, 95)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 19)
        Me.Label23.TabIndex = 140
        Me.Label23.Text = "Contraseña telemando"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIridiumPassTelemando_sBank
        '
        Me.txtIridiumPassTelemando_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtIridiumPassTelemando_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtIridiumPassTelemando_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumPassTelemando_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIridiumPassTelemando_sBank.CanApplyTheme = False
        Me.txtIridiumPassTelemando_sBank.CanOverrideStyle = True
        Me.txtIridiumPassTelemando_sBank.CornerRadius = 3
        Me.txtIridiumPassTelemando_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtIridiumPassTelemando_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIridiumPassTelemando_sBank.Location = New System.Drawing.Point(176, 93)
        Me.txtIridiumPassTelemando_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtIridiumPassTelemando_sBank.MaxLength = 16
        Me.txtIridiumPassTelemando_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumPassTelemando_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtIridiumPassTelemando_sBank.Name = "txtIridiumPassTelemando_sBank"
        Me.txtIridiumPassTelemando_sBank.Size = New System.Drawing.Size(138, 22)
        Me.txtIridiumPassTelemando_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtIridiumPassTelemando_sBank.TabIndex = 3
        Me.txtIridiumPassTelemando_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIridiumPassTelemando_sBank.ThemeName = "Metro"
        Me.txtIridiumPassTelemando_sBank.ThemesEnabled = False
        Me.txtIridiumPassTelemando_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtIridiumPassTelemando_sBank.ThemeStyle.CornerRadius = 3
        Me.txtIridiumPassTelemando_sBank.UseBorderColorOnFocus = True
        '
        'nudIridiumCantidadSbdDia_sBank
        '
        Me.nudIridiumCantidadSbdDia_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumCantidadSbdDia_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumCantidadSbdDia_sBank.Location = New System.Drawing.Point(556, 65)
        Me.nudIridiumCantidadSbdDia_sBank.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIridiumCantidadSbdDia_sBank.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudIridiumCantidadSbdDia_sBank.Name = "nudIridiumCantidadSbdDia_sBank"
        Me.nudIridiumCantidadSbdDia_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudIridiumCantidadSbdDia_sBank.TabIndex = 5
        Me.nudIridiumCantidadSbdDia_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIridiumCantidadSbdDia_sBank.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(375, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(175, 15)
        Me.Label22.TabIndex = 138
        Me.Label22.Text = "Cantidad SBD/día"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIridiumFrecuenciaSbdDia_sBank
        '
        Me.cmbIridiumFrecuenciaSbdDia_sBank.AllowDropDownResize = False
        Me.cmbIridiumFrecuenciaSbdDia_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Location = New System.Drawing.Point(556, 37)
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Name = "cmbIridiumFrecuenciaSbdDia_sBank"
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Size = New System.Drawing.Size(138, 22)
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumFrecuenciaSbdDia_sBank.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(375, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 15)
        Me.Label21.TabIndex = 136
        Me.Label21.Text = "Frecuencia envío SBD (h)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIridiumMonitoreoTelecontrol_sBank
        '
        Me.cmbIridiumMonitoreoTelecontrol_sBank.AllowDropDownResize = False
        Me.cmbIridiumMonitoreoTelecontrol_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Location = New System.Drawing.Point(176, 65)
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Name = "cmbIridiumMonitoreoTelecontrol_sBank"
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Size = New System.Drawing.Size(138, 22)
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumMonitoreoTelecontrol_sBank.TabIndex = 2
        '
        'gboxIridiumExt2
        '
        Me.gboxIridiumExt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxIridiumExt2.BackColor = System.Drawing.Color.Transparent
        Me.gboxIridiumExt2.Border = New System.Windows.Forms.Padding(5)
        Me.gboxIridiumExt2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.BorderGap = 5
        Me.gboxIridiumExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIridiumExt2.Controls.Add(Me.nudIridiumExt2_Temp_sBank)
        Me.gboxIridiumExt2.Controls.Add(Me.cmbIridiumExt2_Modo_sBank)
        Me.gboxIridiumExt2.Controls.Add(Me.cmbIridiumExt2_Funcionalidad_sBank)
        Me.gboxIridiumExt2.Controls.Add(Me.Label6)
        Me.gboxIridiumExt2.Controls.Add(Me.Label8)
        Me.gboxIridiumExt2.Controls.Add(Me.Label9)
        Me.gboxIridiumExt2.CornerRadius = 15
        Me.gboxIridiumExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.Location = New System.Drawing.Point(300, 139)
        Me.gboxIridiumExt2.Name = "gboxIridiumExt2"
        Me.gboxIridiumExt2.Size = New System.Drawing.Size(273, 157)
        Me.gboxIridiumExt2.TabIndex = 103
        Me.gboxIridiumExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudIridiumExt2_Temp_sBank
        '
        Me.nudIridiumExt2_Temp_sBank.DecimalPlaces = 1
        Me.nudIridiumExt2_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumExt2_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumExt2_Temp_sBank.Location = New System.Drawing.Point(129, 107)
        Me.nudIridiumExt2_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIridiumExt2_Temp_sBank.Name = "nudIridiumExt2_Temp_sBank"
        Me.nudIridiumExt2_Temp_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumExt2_Temp_sBank.TabIndex = 11
        Me.nudIridiumExt2_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbIridiumExt2_Modo_sBank
        '
        Me.cmbIridiumExt2_Modo_sBank.AllowDropDownResize = False
        Me.cmbIridiumExt2_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt2_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Modo_sBank.Location = New System.Drawing.Point(129, 74)
        Me.cmbIridiumExt2_Modo_sBank.Name = "cmbIridiumExt2_Modo_sBank"
        Me.cmbIridiumExt2_Modo_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt2_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt2_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt2_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Modo_sBank.TabIndex = 10
        '
        'cmbIridiumExt2_Funcionalidad_sBank
        '
        Me.cmbIridiumExt2_Funcionalidad_sBank.AllowDropDownResize = False
        Me.cmbIridiumExt2_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt2_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Location = New System.Drawing.Point(129, 43)
        Me.cmbIridiumExt2_Funcionalidad_sBank.Name = "cmbIridiumExt2_Funcionalidad_sBank"
        Me.cmbIridiumExt2_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Funcionalidad_sBank.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 15)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Temporización (s)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(29, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 15)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "Estado"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(29, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 15)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "Funcionalidad"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(80, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "Modo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIridiumHardwardPeriferico_sBank
        '
        Me.cmbIridiumHardwardPeriferico_sBank.AllowDropDownResize = False
        Me.cmbIridiumHardwardPeriferico_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumHardwardPeriferico_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumHardwardPeriferico_sBank.Location = New System.Drawing.Point(176, 37)
        Me.cmbIridiumHardwardPeriferico_sBank.Name = "cmbIridiumHardwardPeriferico_sBank"
        Me.cmbIridiumHardwardPeriferico_sBank.Size = New System.Drawing.Size(138, 22)
        Me.cmbIridiumHardwardPeriferico_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumHardwardPeriferico_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumHardwardPeriferico_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumHardwardPeriferico_sBank.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(80, 41)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 15)
        Me.Label20.TabIndex = 132
        Me.Label20.Text = "Hw periférico"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxIridiumExt3
        '
        Me.gboxIridiumExt3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxIridiumExt3.BackColor = System.Drawing.Color.Transparent
        Me.gboxIridiumExt3.Border = New System.Windows.Forms.Padding(5)
        Me.gboxIridiumExt3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.BorderGap = 5
        Me.gboxIridiumExt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIridiumExt3.Controls.Add(Me.nudIridiumExt3_Temp_sBank)
        Me.gboxIridiumExt3.Controls.Add(Me.cmbIridiumExt3_Modo_sBank)
        Me.gboxIridiumExt3.Controls.Add(Me.cmbIridiumExt3_Funcionalidad_sBank)
        Me.gboxIridiumExt3.Controls.Add(Me.Label11)
        Me.gboxIridiumExt3.Controls.Add(Me.Label16)
        Me.gboxIridiumExt3.Controls.Add(Me.Label17)
        Me.gboxIridiumExt3.CornerRadius = 15
        Me.gboxIridiumExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.Location = New System.Drawing.Point(581, 139)
        Me.gboxIridiumExt3.Name = "gboxIridiumExt3"
        Me.gboxIridiumExt3.Size = New System.Drawing.Size(273, 157)
        Me.gboxIridiumExt3.TabIndex = 104
        Me.gboxIridiumExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudIridiumExt3_Temp_sBank
        '
        Me.nudIridiumExt3_Temp_sBank.DecimalPlaces = 1
        Me.nudIridiumExt3_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumExt3_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumExt3_Temp_sBank.Location = New System.Drawing.Point(129, 106)
        Me.nudIridiumExt3_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIridiumExt3_Temp_sBank.Name = "nudIridiumExt3_Temp_sBank"
        Me.nudIridiumExt3_Temp_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumExt3_Temp_sBank.TabIndex = 14
        Me.nudIridiumExt3_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbIridiumExt3_Modo_sBank
        '
        Me.cmbIridiumExt3_Modo_sBank.AllowDropDownResize = False
        Me.cmbIridiumExt3_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt3_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Modo_sBank.Location = New System.Drawing.Point(129, 73)
        Me.cmbIridiumExt3_Modo_sBank.Name = "cmbIridiumExt3_Modo_sBank"
        Me.cmbIridiumExt3_Modo_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt3_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt3_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt3_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Modo_sBank.TabIndex = 13
        '
        'cmbIridiumExt3_Funcionalidad_sBank
        '
        Me.cmbIridiumExt3_Funcionalidad_sBank.AllowDropDownResize = False
        Me.cmbIridiumExt3_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt3_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Location = New System.Drawing.Point(129, 42)
        Me.cmbIridiumExt3_Funcionalidad_sBank.Name = "cmbIridiumExt3_Funcionalidad_sBank"
        Me.cmbIridiumExt3_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Funcionalidad_sBank.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 110)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 15)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Temporización (s)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(29, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 15)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Estado"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(29, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 15)
        Me.Label17.TabIndex = 137
        Me.Label17.Text = "Funcionalidad"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxIridiumExt1
        '
        Me.gboxIridiumExt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxIridiumExt1.BackColor = System.Drawing.Color.Transparent
        Me.gboxIridiumExt1.Border = New System.Windows.Forms.Padding(5)
        Me.gboxIridiumExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.BorderGap = 5
        Me.gboxIridiumExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIridiumExt1.Controls.Add(Me.nudIridiumExt1_Temp_sBank)
        Me.gboxIridiumExt1.Controls.Add(Me.cmbIridiumExt1_Modo_sBank)
        Me.gboxIridiumExt1.Controls.Add(Me.cmbIridiumExt1_Funcionalidad_sBank)
        Me.gboxIridiumExt1.Controls.Add(Me.Label13)
        Me.gboxIridiumExt1.Controls.Add(Me.Label12)
        Me.gboxIridiumExt1.Controls.Add(Me.Label2)
        Me.gboxIridiumExt1.CornerRadius = 15
        Me.gboxIridiumExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.Location = New System.Drawing.Point(21, 139)
        Me.gboxIridiumExt1.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxIridiumExt1.Name = "gboxIridiumExt1"
        Me.gboxIridiumExt1.Size = New System.Drawing.Size(273, 157)
        Me.gboxIridiumExt1.TabIndex = 99
        Me.gboxIridiumExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudIridiumExt1_Temp_sBank
        '
        Me.nudIridiumExt1_Temp_sBank.DecimalPlaces = 1
        Me.nudIridiumExt1_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumExt1_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumExt1_Temp_sBank.Location = New System.Drawing.Point(129, 107)
        Me.nudIridiumExt1_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIridiumExt1_Temp_sBank.Name = "nudIridiumExt1_Temp_sBank"
        Me.nudIridiumExt1_Temp_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumExt1_Temp_sBank.TabIndex = 8
        Me.nudIridiumExt1_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbIridiumExt1_Modo_sBank
        '
        Me.cmbIridiumExt1_Modo_sBank.AllowDropDownResize = False
        Me.cmbIridiumExt1_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt1_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Modo_sBank.Location = New System.Drawing.Point(129, 74)
        Me.cmbIridiumExt1_Modo_sBank.Name = "cmbIridiumExt1_Modo_sBank"
        Me.cmbIridiumExt1_Modo_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt1_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt1_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt1_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Modo_sBank.TabIndex = 7
        '
        'cmbIridiumExt1_Funcionalidad_sBank
        '
        Me.cmbIridiumExt1_Funcionalidad_sBank.AllowDropDownResize = False
        Me.cmbIridiumExt1_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt1_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Location = New System.Drawing.Point(129, 43)
        Me.cmbIridiumExt1_Funcionalidad_sBank.Name = "cmbIridiumExt1_Funcionalidad_sBank"
        Me.cmbIridiumExt1_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Funcionalidad_sBank.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(17, 111)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 15)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Temporización (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(29, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 15)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "Estado"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 15)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Funcionalidad"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxIridiumInfo
        '
        Me.gboxIridiumInfo.BackColor = System.Drawing.Color.Transparent
        Me.gboxIridiumInfo.Border = New System.Windows.Forms.Padding(5)
        Me.gboxIridiumInfo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumInfo.BorderGap = 5
        Me.gboxIridiumInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIridiumInfo.Controls.Add(Me.txtIridiumFirmware_sBank)
        Me.gboxIridiumInfo.Controls.Add(Me.txtIridiumSN_sBank)
        Me.gboxIridiumInfo.Controls.Add(Me.Label15)
        Me.gboxIridiumInfo.Controls.Add(Me.txtIridiumIMEI_sBank)
        Me.gboxIridiumInfo.Controls.Add(Me.Label18)
        Me.gboxIridiumInfo.Controls.Add(Me.Label19)
        Me.gboxIridiumInfo.CornerRadius = 15
        Me.gboxIridiumInfo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumInfo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumInfo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumInfo.Location = New System.Drawing.Point(12, 320)
        Me.gboxIridiumInfo.Name = "gboxIridiumInfo"
        Me.gboxIridiumInfo.Size = New System.Drawing.Size(410, 171)
        Me.gboxIridiumInfo.TabIndex = 100
        Me.gboxIridiumInfo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumInfo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumInfo.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumInfo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'txtIridiumFirmware_sBank
        '
        Me.txtIridiumFirmware_sBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtIridiumFirmware_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtIridiumFirmware_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtIridiumFirmware_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumFirmware_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIridiumFirmware_sBank.CanApplyTheme = False
        Me.txtIridiumFirmware_sBank.CanOverrideStyle = True
        Me.txtIridiumFirmware_sBank.CornerRadius = 3
        Me.txtIridiumFirmware_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtIridiumFirmware_sBank.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumFirmware_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIridiumFirmware_sBank.Location = New System.Drawing.Point(112, 83)
        Me.txtIridiumFirmware_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtIridiumFirmware_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumFirmware_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtIridiumFirmware_sBank.Name = "txtIridiumFirmware_sBank"
        Me.txtIridiumFirmware_sBank.ReadOnly = True
        Me.txtIridiumFirmware_sBank.Size = New System.Drawing.Size(224, 22)
        Me.txtIridiumFirmware_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtIridiumFirmware_sBank.TabIndex = 123
        Me.txtIridiumFirmware_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIridiumFirmware_sBank.ThemeName = "Metro"
        Me.txtIridiumFirmware_sBank.ThemesEnabled = False
        Me.txtIridiumFirmware_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtIridiumFirmware_sBank.ThemeStyle.CornerRadius = 3
        Me.txtIridiumFirmware_sBank.UseBorderColorOnFocus = True
        '
        'txtIridiumSN_sBank
        '
        Me.txtIridiumSN_sBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtIridiumSN_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtIridiumSN_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtIridiumSN_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumSN_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIridiumSN_sBank.CanApplyTheme = False
        Me.txtIridiumSN_sBank.CanOverrideStyle = True
        Me.txtIridiumSN_sBank.CornerRadius = 3
        Me.txtIridiumSN_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtIridiumSN_sBank.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumSN_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIridiumSN_sBank.Location = New System.Drawing.Point(112, 115)
        Me.txtIridiumSN_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtIridiumSN_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumSN_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtIridiumSN_sBank.Name = "txtIridiumSN_sBank"
        Me.txtIridiumSN_sBank.ReadOnly = True
        Me.txtIridiumSN_sBank.Size = New System.Drawing.Size(224, 22)
        Me.txtIridiumSN_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtIridiumSN_sBank.TabIndex = 122
        Me.txtIridiumSN_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIridiumSN_sBank.ThemeName = "Metro"
        Me.txtIridiumSN_sBank.ThemesEnabled = False
        Me.txtIridiumSN_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtIridiumSN_sBank.ThemeStyle.CornerRadius = 3
        Me.txtIridiumSN_sBank.UseBorderColorOnFocus = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(26, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 15)
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "Sn"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIridiumIMEI_sBank
        '
        Me.txtIridiumIMEI_sBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtIridiumIMEI_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtIridiumIMEI_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtIridiumIMEI_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumIMEI_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIridiumIMEI_sBank.CanApplyTheme = False
        Me.txtIridiumIMEI_sBank.CanOverrideStyle = True
        Me.txtIridiumIMEI_sBank.CornerRadius = 3
        Me.txtIridiumIMEI_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtIridiumIMEI_sBank.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumIMEI_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIridiumIMEI_sBank.Location = New System.Drawing.Point(112, 51)
        Me.txtIridiumIMEI_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtIridiumIMEI_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumIMEI_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtIridiumIMEI_sBank.Name = "txtIridiumIMEI_sBank"
        Me.txtIridiumIMEI_sBank.ReadOnly = True
        Me.txtIridiumIMEI_sBank.Size = New System.Drawing.Size(224, 22)
        Me.txtIridiumIMEI_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtIridiumIMEI_sBank.TabIndex = 120
        Me.txtIridiumIMEI_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIridiumIMEI_sBank.ThemeName = "Metro"
        Me.txtIridiumIMEI_sBank.ThemesEnabled = False
        Me.txtIridiumIMEI_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtIridiumIMEI_sBank.ThemeStyle.CornerRadius = 3
        Me.txtIridiumIMEI_sBank.UseBorderColorOnFocus = True
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(26, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 15)
        Me.Label18.TabIndex = 119
        Me.Label18.Text = "IMEI"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(26, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(78, 15)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "Firmware"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SfComboBox3
        '
        Me.SfComboBox3.AllowDropDownResize = False
        Me.SfComboBox3.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.SfComboBox3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfComboBox3.Location = New System.Drawing.Point(63, 42)
        Me.SfComboBox3.Name = "SfComboBox3"
        Me.SfComboBox3.Size = New System.Drawing.Size(138, 22)
        Me.SfComboBox3.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.SfComboBox3.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.SfComboBox3.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.SfComboBox3.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SfComboBox3.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfComboBox3.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.SfComboBox3.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SfComboBox3.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SfComboBox3.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.SfComboBox3.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfComboBox3.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SfComboBox3.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SfComboBox3.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfComboBox3.TabIndex = 131
        '
        'SfComboBox2
        '
        Me.SfComboBox2.AllowDropDownResize = False
        Me.SfComboBox2.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.SfComboBox2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfComboBox2.Location = New System.Drawing.Point(63, 42)
        Me.SfComboBox2.Name = "SfComboBox2"
        Me.SfComboBox2.Size = New System.Drawing.Size(138, 22)
        Me.SfComboBox2.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.SfComboBox2.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.SfComboBox2.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.SfComboBox2.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SfComboBox2.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfComboBox2.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.SfComboBox2.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SfComboBox2.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SfComboBox2.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.SfComboBox2.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfComboBox2.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SfComboBox2.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SfComboBox2.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SfComboBox2.TabIndex = 132
        '
        'frmIridiumSb
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxIridiumInfo)
        Me.Controls.Add(Me.gboxIridiumConfig)
        Me.Controls.Add(Me.gboxIridiumPro)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(900, 500)
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "frmIridiumSb"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumPro.ResumeLayout(False)
        Me.pnlIridiumPRO_Telemando.ResumeLayout(False)
        CType(Me.nudIridiumON_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIridiumOFF_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumConfig.ResumeLayout(False)
        Me.gboxIridiumConfig.PerformLayout()
        CType(Me.nudIridiumNumEstacion_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIridiumPassTelemando_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIridiumCantidadSbdDia_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumFrecuenciaSbdDia_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumMonitoreoTelecontrol_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumExt2.ResumeLayout(False)
        CType(Me.nudIridiumExt2_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt2_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt2_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumHardwardPeriferico_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumExt3.ResumeLayout(False)
        CType(Me.nudIridiumExt3_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt3_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt3_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumExt1.ResumeLayout(False)
        CType(Me.nudIridiumExt1_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt1_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt1_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumInfo.ResumeLayout(False)
        Me.gboxIridiumInfo.PerformLayout()
        CType(Me.txtIridiumFirmware_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIridiumSN_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIridiumIMEI_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents gboxIridiumPro As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxIridiumConfig As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxIridiumExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbIridiumExt1_Funcionalidad_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudIridiumExt1_Temp_sBank As NumericUpDown
    Friend WithEvents gboxIridiumInfo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents nudIridiumOFF_sBank As NumericUpDown
    Friend WithEvents nudIridiumON_sBank As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpIridium_FechaFinServicio_sBank As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents gboxIridiumExt3 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudIridiumCantidadSbdDia_sBank As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents cmbIridiumFrecuenciaSbdDia_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents cmbIridiumMonitoreoTelecontrol_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbIridiumHardwardPeriferico_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txtIridiumFirmware_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtIridiumSN_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label15 As Label
    Friend WithEvents txtIridiumIMEI_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtIridiumPassTelemando_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents gboxIridiumExt2 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudIridiumExt2_Temp_sBank As NumericUpDown
    Friend WithEvents cmbIridiumExt2_Modo_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbIridiumExt2_Funcionalidad_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents nudIridiumExt3_Temp_sBank As NumericUpDown
    Friend WithEvents cmbIridiumExt3_Modo_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbIridiumExt3_Funcionalidad_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents SfComboBox3 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents SfComboBox2 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents pnlIridiumPRO_Telemando As Panel
    Friend WithEvents Label24 As Label
    Public WithEvents cmbIridiumExt1_Modo_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudIridiumNumEstacion_sBank As NumericUpDown
    Friend WithEvents Label5 As Label
End Class
