<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIridium
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.gboxIridiumPro = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlIridiumPRO_Telemando = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudIridiumON = New System.Windows.Forms.NumericUpDown()
        Me.nudIridiumOFF = New System.Windows.Forms.NumericUpDown()
        Me.dtpIridium_FechaFinServicio = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gboxIridiumConfig = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudIridiumNumEstacion = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtIridiumPassTelemando = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudIridiumCantidadSbdDia = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbIridiumFrecuenciaSbdDia = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbIridiumMonitoreoTelecontrol = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.gboxIridiumExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nudAisExt2_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.nudIridiumExt2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbIridiumExt2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtAisExt2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbIridiumExt2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbIridiumHardwardPeriferico = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.gboxIridiumExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.nudAisExt3_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.nudIridiumExt3_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbIridiumExt3_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtAisExt3_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbIridiumExt3_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gboxIridiumExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudAisExt1_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.nudIridiumExt1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbIridiumExt1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtAisExt1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbIridiumExt1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SfComboBox3 = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.SfComboBox2 = New Syncfusion.WinForms.ListView.SfComboBox()
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumPro.SuspendLayout()
        Me.pnlIridiumPRO_Telemando.SuspendLayout()
        CType(Me.nudIridiumON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIridiumOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumConfig.SuspendLayout()
        CType(Me.nudIridiumNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIridiumPassTelemando, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIridiumCantidadSbdDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumFrecuenciaSbdDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumMonitoreoTelecontrol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumExt2.SuspendLayout()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIridiumExt2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAisExt2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumHardwardPeriferico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumExt3.SuspendLayout()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIridiumExt3_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt3_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAisExt3_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxIridiumExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumExt1.SuspendLayout()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIridiumExt1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAisExt1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIridiumExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.gboxIridiumPro.Controls.Add(Me.dtpIridium_FechaFinServicio)
        Me.gboxIridiumPro.Controls.Add(Me.Label4)
        Me.gboxIridiumPro.CornerRadius = 15
        Me.gboxIridiumPro.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumPro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumPro.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.Location = New System.Drawing.Point(12, 320)
        Me.gboxIridiumPro.Name = "gboxIridiumPro"
        Me.gboxIridiumPro.Size = New System.Drawing.Size(876, 171)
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
        Me.pnlIridiumPRO_Telemando.Controls.Add(Me.nudIridiumON)
        Me.pnlIridiumPRO_Telemando.Controls.Add(Me.nudIridiumOFF)
        Me.pnlIridiumPRO_Telemando.Location = New System.Drawing.Point(482, 32)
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
        'nudIridiumON
        '
        Me.nudIridiumON.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumON.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumON.Location = New System.Drawing.Point(129, 6)
        Me.nudIridiumON.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudIridiumON.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIridiumON.Name = "nudIridiumON"
        Me.nudIridiumON.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumON.TabIndex = 127
        Me.nudIridiumON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIridiumON.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudIridiumOFF
        '
        Me.nudIridiumOFF.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumOFF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumOFF.Location = New System.Drawing.Point(129, 37)
        Me.nudIridiumOFF.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudIridiumOFF.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIridiumOFF.Name = "nudIridiumOFF"
        Me.nudIridiumOFF.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumOFF.TabIndex = 128
        Me.nudIridiumOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIridiumOFF.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dtpIridium_FechaFinServicio
        '
        Me.dtpIridium_FechaFinServicio.DateTimePattern = CType(1, Syncfusion.WinForms.Input.Enums.DateTimePattern)
        Me.dtpIridium_FechaFinServicio.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpIridium_FechaFinServicio.Format = "dd/MM"
        Me.dtpIridium_FechaFinServicio.Location = New System.Drawing.Point(179, 37)
        Me.dtpIridium_FechaFinServicio.Name = "dtpIridium_FechaFinServicio"
        Me.dtpIridium_FechaFinServicio.Size = New System.Drawing.Size(232, 31)
        Me.dtpIridium_FechaFinServicio.Style.ForeColor = System.Drawing.Color.Black
        Me.dtpIridium_FechaFinServicio.TabIndex = 130
        Me.dtpIridium_FechaFinServicio.Value = New Date(2021, 1, 1, 0, 0, 0, 0)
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
        Me.gboxIridiumConfig.Controls.Add(Me.Label24)
        Me.gboxIridiumConfig.Controls.Add(Me.Label21)
        Me.gboxIridiumConfig.Controls.Add(Me.nudIridiumNumEstacion)
        Me.gboxIridiumConfig.Controls.Add(Me.Label5)
        Me.gboxIridiumConfig.Controls.Add(Me.Label23)
        Me.gboxIridiumConfig.Controls.Add(Me.txtIridiumPassTelemando)
        Me.gboxIridiumConfig.Controls.Add(Me.nudIridiumCantidadSbdDia)
        Me.gboxIridiumConfig.Controls.Add(Me.Label22)
        Me.gboxIridiumConfig.Controls.Add(Me.cmbIridiumFrecuenciaSbdDia)
        Me.gboxIridiumConfig.Controls.Add(Me.cmbIridiumMonitoreoTelecontrol)
        Me.gboxIridiumConfig.Controls.Add(Me.gboxIridiumExt2)
        Me.gboxIridiumConfig.Controls.Add(Me.Label1)
        Me.gboxIridiumConfig.Controls.Add(Me.cmbIridiumHardwardPeriferico)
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
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(314, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 34)
        Me.Label24.TabIndex = 142
        Me.Label24.Text = "B360"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(420, 43)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 15)
        Me.Label21.TabIndex = 136
        Me.Label21.Text = "Frecuencia envío SBD (h)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudIridiumNumEstacion
        '
        Me.nudIridiumNumEstacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumNumEstacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumNumEstacion.Location = New System.Drawing.Point(229, 97)
        Me.nudIridiumNumEstacion.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudIridiumNumEstacion.Name = "nudIridiumNumEstacion"
        Me.nudIridiumNumEstacion.Size = New System.Drawing.Size(85, 22)
        Me.nudIridiumNumEstacion.TabIndex = 144
        Me.nudIridiumNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(48, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 15)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Num. Estación"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(449, 99)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 19)
        Me.Label23.TabIndex = 140
        Me.Label23.Text = "Contraseña telemando"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIridiumPassTelemando
        '
        Me.txtIridiumPassTelemando.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtIridiumPassTelemando.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtIridiumPassTelemando.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumPassTelemando.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIridiumPassTelemando.CanApplyTheme = False
        Me.txtIridiumPassTelemando.CanOverrideStyle = True
        Me.txtIridiumPassTelemando.CornerRadius = 3
        Me.txtIridiumPassTelemando.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtIridiumPassTelemando.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIridiumPassTelemando.Location = New System.Drawing.Point(601, 97)
        Me.txtIridiumPassTelemando.Margin = New System.Windows.Forms.Padding(5)
        Me.txtIridiumPassTelemando.MaxLength = 16
        Me.txtIridiumPassTelemando.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIridiumPassTelemando.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtIridiumPassTelemando.Name = "txtIridiumPassTelemando"
        Me.txtIridiumPassTelemando.Size = New System.Drawing.Size(138, 22)
        Me.txtIridiumPassTelemando.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtIridiumPassTelemando.TabIndex = 141
        Me.txtIridiumPassTelemando.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIridiumPassTelemando.ThemeName = "Metro"
        Me.txtIridiumPassTelemando.ThemesEnabled = False
        Me.txtIridiumPassTelemando.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtIridiumPassTelemando.ThemeStyle.CornerRadius = 3
        Me.txtIridiumPassTelemando.UseBorderColorOnFocus = True
        '
        'nudIridiumCantidadSbdDia
        '
        Me.nudIridiumCantidadSbdDia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumCantidadSbdDia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumCantidadSbdDia.Location = New System.Drawing.Point(229, 69)
        Me.nudIridiumCantidadSbdDia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIridiumCantidadSbdDia.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudIridiumCantidadSbdDia.Name = "nudIridiumCantidadSbdDia"
        Me.nudIridiumCantidadSbdDia.Size = New System.Drawing.Size(85, 22)
        Me.nudIridiumCantidadSbdDia.TabIndex = 139
        Me.nudIridiumCantidadSbdDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudIridiumCantidadSbdDia.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(48, 73)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(175, 15)
        Me.Label22.TabIndex = 138
        Me.Label22.Text = "Cantidad SBD/día"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIridiumFrecuenciaSbdDia
        '
        Me.cmbIridiumFrecuenciaSbdDia.AllowDropDownResize = False
        Me.cmbIridiumFrecuenciaSbdDia.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumFrecuenciaSbdDia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumFrecuenciaSbdDia.Location = New System.Drawing.Point(601, 40)
        Me.cmbIridiumFrecuenciaSbdDia.Name = "cmbIridiumFrecuenciaSbdDia"
        Me.cmbIridiumFrecuenciaSbdDia.Size = New System.Drawing.Size(138, 22)
        Me.cmbIridiumFrecuenciaSbdDia.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumFrecuenciaSbdDia.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumFrecuenciaSbdDia.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumFrecuenciaSbdDia.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumFrecuenciaSbdDia.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumFrecuenciaSbdDia.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumFrecuenciaSbdDia.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumFrecuenciaSbdDia.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumFrecuenciaSbdDia.TabIndex = 137
        '
        'cmbIridiumMonitoreoTelecontrol
        '
        Me.cmbIridiumMonitoreoTelecontrol.AllowDropDownResize = False
        Me.cmbIridiumMonitoreoTelecontrol.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumMonitoreoTelecontrol.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumMonitoreoTelecontrol.Location = New System.Drawing.Point(601, 69)
        Me.cmbIridiumMonitoreoTelecontrol.Name = "cmbIridiumMonitoreoTelecontrol"
        Me.cmbIridiumMonitoreoTelecontrol.Size = New System.Drawing.Size(138, 22)
        Me.cmbIridiumMonitoreoTelecontrol.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumMonitoreoTelecontrol.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumMonitoreoTelecontrol.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumMonitoreoTelecontrol.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumMonitoreoTelecontrol.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumMonitoreoTelecontrol.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumMonitoreoTelecontrol.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumMonitoreoTelecontrol.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumMonitoreoTelecontrol.TabIndex = 135
        '
        'gboxIridiumExt2
        '
        Me.gboxIridiumExt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxIridiumExt2.BackColor = System.Drawing.Color.Transparent
        Me.gboxIridiumExt2.Border = New System.Windows.Forms.Padding(5)
        Me.gboxIridiumExt2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.BorderGap = 5
        Me.gboxIridiumExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIridiumExt2.Controls.Add(Me.Label14)
        Me.gboxIridiumExt2.Controls.Add(Me.nudAisExt2_TempMinutos)
        Me.gboxIridiumExt2.Controls.Add(Me.nudIridiumExt2_Temp)
        Me.gboxIridiumExt2.Controls.Add(Me.cmbIridiumExt2_Modo)
        Me.gboxIridiumExt2.Controls.Add(Me.Label25)
        Me.gboxIridiumExt2.Controls.Add(Me.txtAisExt2_Nombre)
        Me.gboxIridiumExt2.Controls.Add(Me.cmbIridiumExt2_Funcionalidad)
        Me.gboxIridiumExt2.Controls.Add(Me.Label6)
        Me.gboxIridiumExt2.Controls.Add(Me.Label8)
        Me.gboxIridiumExt2.Controls.Add(Me.Label9)
        Me.gboxIridiumExt2.CornerRadius = 15
        Me.gboxIridiumExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.Location = New System.Drawing.Point(300, 125)
        Me.gboxIridiumExt2.Name = "gboxIridiumExt2"
        Me.gboxIridiumExt2.Size = New System.Drawing.Size(273, 170)
        Me.gboxIridiumExt2.TabIndex = 103
        Me.gboxIridiumExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt2.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(18, 133)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 15)
        Me.Label14.TabIndex = 165
        Me.Label14.Text = "Temporización (min)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Visible = False
        '
        'nudAisExt2_TempMinutos
        '
        Me.nudAisExt2_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt2_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt2_TempMinutos.Location = New System.Drawing.Point(123, 130)
        Me.nudAisExt2_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt2_TempMinutos.Name = "nudAisExt2_TempMinutos"
        Me.nudAisExt2_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt2_TempMinutos.TabIndex = 166
        Me.nudAisExt2_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt2_TempMinutos.Visible = False
        '
        'nudIridiumExt2_Temp
        '
        Me.nudIridiumExt2_Temp.DecimalPlaces = 1
        Me.nudIridiumExt2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumExt2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumExt2_Temp.Location = New System.Drawing.Point(123, 80)
        Me.nudIridiumExt2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIridiumExt2_Temp.Name = "nudIridiumExt2_Temp"
        Me.nudIridiumExt2_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumExt2_Temp.TabIndex = 140
        Me.nudIridiumExt2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbIridiumExt2_Modo
        '
        Me.cmbIridiumExt2_Modo.AllowDropDownResize = False
        Me.cmbIridiumExt2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Modo.Location = New System.Drawing.Point(123, 54)
        Me.cmbIridiumExt2_Modo.Name = "cmbIridiumExt2_Modo"
        Me.cmbIridiumExt2_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Modo.TabIndex = 139
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(23, 108)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 15)
        Me.Label25.TabIndex = 164
        Me.Label25.Text = "Nombre"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAisExt2_Nombre
        '
        Me.txtAisExt2_Nombre.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtAisExt2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtAisExt2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAisExt2_Nombre.CanApplyTheme = False
        Me.txtAisExt2_Nombre.CanOverrideStyle = True
        Me.txtAisExt2_Nombre.CornerRadius = 3
        Me.txtAisExt2_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAisExt2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAisExt2_Nombre.Location = New System.Drawing.Point(82, 104)
        Me.txtAisExt2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtAisExt2_Nombre.MaxLength = 16
        Me.txtAisExt2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtAisExt2_Nombre.Name = "txtAisExt2_Nombre"
        Me.txtAisExt2_Nombre.Size = New System.Drawing.Size(150, 22)
        Me.txtAisExt2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtAisExt2_Nombre.TabIndex = 163
        Me.txtAisExt2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAisExt2_Nombre.ThemeName = "Metro"
        Me.txtAisExt2_Nombre.ThemesEnabled = False
        Me.txtAisExt2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtAisExt2_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtAisExt2_Nombre.UseBorderColorOnFocus = True
        '
        'cmbIridiumExt2_Funcionalidad
        '
        Me.cmbIridiumExt2_Funcionalidad.AllowDropDownResize = False
        Me.cmbIridiumExt2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Funcionalidad.Location = New System.Drawing.Point(123, 29)
        Me.cmbIridiumExt2_Funcionalidad.Name = "cmbIridiumExt2_Funcionalidad"
        Me.cmbIridiumExt2_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt2_Funcionalidad.TabIndex = 138
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 15)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Temporización (s)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(23, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 15)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "Estado"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(23, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 15)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "Funcionalidad"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(505, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "Modo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIridiumHardwardPeriferico
        '
        Me.cmbIridiumHardwardPeriferico.AllowDropDownResize = False
        Me.cmbIridiumHardwardPeriferico.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumHardwardPeriferico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumHardwardPeriferico.Location = New System.Drawing.Point(176, 37)
        Me.cmbIridiumHardwardPeriferico.Name = "cmbIridiumHardwardPeriferico"
        Me.cmbIridiumHardwardPeriferico.Size = New System.Drawing.Size(138, 22)
        Me.cmbIridiumHardwardPeriferico.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumHardwardPeriferico.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumHardwardPeriferico.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumHardwardPeriferico.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumHardwardPeriferico.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumHardwardPeriferico.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumHardwardPeriferico.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumHardwardPeriferico.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumHardwardPeriferico.TabIndex = 133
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
        Me.gboxIridiumExt3.Controls.Add(Me.Label30)
        Me.gboxIridiumExt3.Controls.Add(Me.nudAisExt3_TempMinutos)
        Me.gboxIridiumExt3.Controls.Add(Me.nudIridiumExt3_Temp)
        Me.gboxIridiumExt3.Controls.Add(Me.cmbIridiumExt3_Modo)
        Me.gboxIridiumExt3.Controls.Add(Me.Label31)
        Me.gboxIridiumExt3.Controls.Add(Me.txtAisExt3_Nombre)
        Me.gboxIridiumExt3.Controls.Add(Me.cmbIridiumExt3_Funcionalidad)
        Me.gboxIridiumExt3.Controls.Add(Me.Label11)
        Me.gboxIridiumExt3.Controls.Add(Me.Label16)
        Me.gboxIridiumExt3.Controls.Add(Me.Label17)
        Me.gboxIridiumExt3.CornerRadius = 15
        Me.gboxIridiumExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.Location = New System.Drawing.Point(581, 125)
        Me.gboxIridiumExt3.Name = "gboxIridiumExt3"
        Me.gboxIridiumExt3.Size = New System.Drawing.Size(273, 170)
        Me.gboxIridiumExt3.TabIndex = 104
        Me.gboxIridiumExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt3.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(17, 133)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(106, 15)
        Me.Label30.TabIndex = 175
        Me.Label30.Text = "Temporización (min)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Visible = False
        '
        'nudAisExt3_TempMinutos
        '
        Me.nudAisExt3_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt3_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt3_TempMinutos.Location = New System.Drawing.Point(129, 130)
        Me.nudAisExt3_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt3_TempMinutos.Name = "nudAisExt3_TempMinutos"
        Me.nudAisExt3_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt3_TempMinutos.TabIndex = 176
        Me.nudAisExt3_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt3_TempMinutos.Visible = False
        '
        'nudIridiumExt3_Temp
        '
        Me.nudIridiumExt3_Temp.DecimalPlaces = 1
        Me.nudIridiumExt3_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumExt3_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumExt3_Temp.Location = New System.Drawing.Point(129, 80)
        Me.nudIridiumExt3_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIridiumExt3_Temp.Name = "nudIridiumExt3_Temp"
        Me.nudIridiumExt3_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumExt3_Temp.TabIndex = 140
        Me.nudIridiumExt3_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbIridiumExt3_Modo
        '
        Me.cmbIridiumExt3_Modo.AllowDropDownResize = False
        Me.cmbIridiumExt3_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt3_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Modo.Location = New System.Drawing.Point(129, 54)
        Me.cmbIridiumExt3_Modo.Name = "cmbIridiumExt3_Modo"
        Me.cmbIridiumExt3_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt3_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt3_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt3_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Modo.TabIndex = 139
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(27, 108)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 15)
        Me.Label31.TabIndex = 174
        Me.Label31.Text = "Nombre"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAisExt3_Nombre
        '
        Me.txtAisExt3_Nombre.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtAisExt3_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtAisExt3_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt3_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAisExt3_Nombre.CanApplyTheme = False
        Me.txtAisExt3_Nombre.CanOverrideStyle = True
        Me.txtAisExt3_Nombre.CornerRadius = 3
        Me.txtAisExt3_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAisExt3_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAisExt3_Nombre.Location = New System.Drawing.Point(88, 104)
        Me.txtAisExt3_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtAisExt3_Nombre.MaxLength = 16
        Me.txtAisExt3_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt3_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtAisExt3_Nombre.Name = "txtAisExt3_Nombre"
        Me.txtAisExt3_Nombre.Size = New System.Drawing.Size(150, 22)
        Me.txtAisExt3_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtAisExt3_Nombre.TabIndex = 173
        Me.txtAisExt3_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAisExt3_Nombre.ThemeName = "Metro"
        Me.txtAisExt3_Nombre.ThemesEnabled = False
        Me.txtAisExt3_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtAisExt3_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtAisExt3_Nombre.UseBorderColorOnFocus = True
        '
        'cmbIridiumExt3_Funcionalidad
        '
        Me.cmbIridiumExt3_Funcionalidad.AllowDropDownResize = False
        Me.cmbIridiumExt3_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt3_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Funcionalidad.Location = New System.Drawing.Point(129, 29)
        Me.cmbIridiumExt3_Funcionalidad.Name = "cmbIridiumExt3_Funcionalidad"
        Me.cmbIridiumExt3_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt3_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt3_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt3_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt3_Funcionalidad.TabIndex = 138
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 15)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Temporización (s)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(29, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 15)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Estado"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(29, 33)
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
        Me.gboxIridiumExt1.Controls.Add(Me.Label10)
        Me.gboxIridiumExt1.Controls.Add(Me.nudAisExt1_TempMinutos)
        Me.gboxIridiumExt1.Controls.Add(Me.nudIridiumExt1_Temp)
        Me.gboxIridiumExt1.Controls.Add(Me.cmbIridiumExt1_Modo)
        Me.gboxIridiumExt1.Controls.Add(Me.Label28)
        Me.gboxIridiumExt1.Controls.Add(Me.txtAisExt1_Nombre)
        Me.gboxIridiumExt1.Controls.Add(Me.cmbIridiumExt1_Funcionalidad)
        Me.gboxIridiumExt1.Controls.Add(Me.Label13)
        Me.gboxIridiumExt1.Controls.Add(Me.Label12)
        Me.gboxIridiumExt1.Controls.Add(Me.Label2)
        Me.gboxIridiumExt1.CornerRadius = 15
        Me.gboxIridiumExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.Location = New System.Drawing.Point(21, 125)
        Me.gboxIridiumExt1.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxIridiumExt1.Name = "gboxIridiumExt1"
        Me.gboxIridiumExt1.Size = New System.Drawing.Size(273, 170)
        Me.gboxIridiumExt1.TabIndex = 99
        Me.gboxIridiumExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumExt1.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(19, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 15)
        Me.Label10.TabIndex = 155
        Me.Label10.Text = "Temporización (min)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'nudAisExt1_TempMinutos
        '
        Me.nudAisExt1_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt1_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt1_TempMinutos.Location = New System.Drawing.Point(129, 131)
        Me.nudAisExt1_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt1_TempMinutos.Name = "nudAisExt1_TempMinutos"
        Me.nudAisExt1_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt1_TempMinutos.TabIndex = 156
        Me.nudAisExt1_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt1_TempMinutos.Visible = False
        '
        'nudIridiumExt1_Temp
        '
        Me.nudIridiumExt1_Temp.DecimalPlaces = 1
        Me.nudIridiumExt1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIridiumExt1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIridiumExt1_Temp.Location = New System.Drawing.Point(129, 81)
        Me.nudIridiumExt1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudIridiumExt1_Temp.Name = "nudIridiumExt1_Temp"
        Me.nudIridiumExt1_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudIridiumExt1_Temp.TabIndex = 133
        Me.nudIridiumExt1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbIridiumExt1_Modo
        '
        Me.cmbIridiumExt1_Modo.AllowDropDownResize = False
        Me.cmbIridiumExt1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Modo.Location = New System.Drawing.Point(129, 55)
        Me.cmbIridiumExt1_Modo.Name = "cmbIridiumExt1_Modo"
        Me.cmbIridiumExt1_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Modo.TabIndex = 132
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(29, 109)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 15)
        Me.Label28.TabIndex = 154
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAisExt1_Nombre
        '
        Me.txtAisExt1_Nombre.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtAisExt1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtAisExt1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAisExt1_Nombre.CanApplyTheme = False
        Me.txtAisExt1_Nombre.CanOverrideStyle = True
        Me.txtAisExt1_Nombre.CornerRadius = 3
        Me.txtAisExt1_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAisExt1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAisExt1_Nombre.Location = New System.Drawing.Point(88, 105)
        Me.txtAisExt1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtAisExt1_Nombre.MaxLength = 16
        Me.txtAisExt1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtAisExt1_Nombre.Name = "txtAisExt1_Nombre"
        Me.txtAisExt1_Nombre.Size = New System.Drawing.Size(150, 22)
        Me.txtAisExt1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtAisExt1_Nombre.TabIndex = 153
        Me.txtAisExt1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAisExt1_Nombre.ThemeName = "Metro"
        Me.txtAisExt1_Nombre.ThemesEnabled = False
        Me.txtAisExt1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtAisExt1_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtAisExt1_Nombre.UseBorderColorOnFocus = True
        '
        'cmbIridiumExt1_Funcionalidad
        '
        Me.cmbIridiumExt1_Funcionalidad.AllowDropDownResize = False
        Me.cmbIridiumExt1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIridiumExt1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Funcionalidad.Location = New System.Drawing.Point(129, 30)
        Me.cmbIridiumExt1_Funcionalidad.Name = "cmbIridiumExt1_Funcionalidad"
        Me.cmbIridiumExt1_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbIridiumExt1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIridiumExt1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIridiumExt1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIridiumExt1_Funcionalidad.TabIndex = 131
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(17, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 15)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Temporización (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(29, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 15)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "Estado"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 15)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Funcionalidad"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.SfComboBox2.Size = New System.Drawing.Size(120, 22)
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
        'frmIridium
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxIridiumConfig)
        Me.Controls.Add(Me.gboxIridiumPro)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(900, 500)
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "frmIridium"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumPro.ResumeLayout(False)
        Me.pnlIridiumPRO_Telemando.ResumeLayout(False)
        CType(Me.nudIridiumON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIridiumOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumConfig.ResumeLayout(False)
        Me.gboxIridiumConfig.PerformLayout()
        CType(Me.nudIridiumNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIridiumPassTelemando, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIridiumCantidadSbdDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumFrecuenciaSbdDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumMonitoreoTelecontrol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumExt2.ResumeLayout(False)
        Me.gboxIridiumExt2.PerformLayout()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIridiumExt2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAisExt2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumHardwardPeriferico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumExt3.ResumeLayout(False)
        Me.gboxIridiumExt3.PerformLayout()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIridiumExt3_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt3_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAisExt3_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxIridiumExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumExt1.ResumeLayout(False)
        Me.gboxIridiumExt1.PerformLayout()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIridiumExt1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAisExt1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIridiumExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents gboxIridiumPro As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxIridiumConfig As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxIridiumExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbIridiumExt1_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbIridiumExt1_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudIridiumExt1_Temp As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents nudIridiumOFF As NumericUpDown
    Friend WithEvents nudIridiumON As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpIridium_FechaFinServicio As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents gboxIridiumExt3 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudIridiumCantidadSbdDia As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents cmbIridiumFrecuenciaSbdDia As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents cmbIridiumMonitoreoTelecontrol As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbIridiumHardwardPeriferico As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtIridiumPassTelemando As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents gboxIridiumExt2 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudIridiumExt2_Temp As NumericUpDown
    Friend WithEvents cmbIridiumExt2_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbIridiumExt2_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents nudIridiumExt3_Temp As NumericUpDown
    Friend WithEvents cmbIridiumExt3_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbIridiumExt3_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents SfComboBox3 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents SfComboBox2 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents pnlIridiumPRO_Telemando As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents nudIridiumNumEstacion As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents nudAisExt1_TempMinutos As NumericUpDown
    Friend WithEvents Label28 As Label
    Friend WithEvents txtAisExt1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label14 As Label
    Friend WithEvents nudAisExt2_TempMinutos As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents txtAisExt2_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label30 As Label
    Friend WithEvents nudAisExt3_TempMinutos As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents txtAisExt3_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
End Class
