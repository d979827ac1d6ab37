<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRadio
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
        Me.gboxRadioConfig = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nudRadioTiempoReset = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtRadioPIN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbRadioHardwardPeriferico = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.nudRadioNumEstacion = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudRadioIdRed = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudRadioIdRadio = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudRadioMinutosSinConexionCoord = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbRadioPotencia = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.gboxRadioExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.nudAisExt2_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.nudRadioExt2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbRadioExt2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gboxRadioExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.nudAisExt3_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt3_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.nudRadioExt3_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt3_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbRadioExt3_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gboxRadioExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbRadioExt1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudRadioExt1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nudAisExt1_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gboxRadioInfo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.txtRadioFirmware = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtRadioSN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SfComboBox3 = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.SfComboBox2 = New Syncfusion.WinForms.ListView.SfComboBox()
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumPro.SuspendLayout()
        Me.pnlIridiumPRO_Telemando.SuspendLayout()
        CType(Me.nudIridiumON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIridiumOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioConfig.SuspendLayout()
        CType(Me.nudRadioTiempoReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRadioPIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioHardwardPeriferico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioIdRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioIdRadio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioMinutosSinConexionCoord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioPotencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioExt2.SuspendLayout()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioExt3.SuspendLayout()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt3_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt3_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt3_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioExt1.SuspendLayout()
        CType(Me.cmbRadioExt1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioInfo.SuspendLayout()
        CType(Me.txtRadioFirmware, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRadioSN, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.gboxIridiumPro.Location = New System.Drawing.Point(441, 374)
        Me.gboxIridiumPro.Name = "gboxIridiumPro"
        Me.gboxIridiumPro.Size = New System.Drawing.Size(447, 119)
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
        Me.pnlIridiumPRO_Telemando.Location = New System.Drawing.Point(49, 47)
        Me.pnlIridiumPRO_Telemando.Name = "pnlIridiumPRO_Telemando"
        Me.pnlIridiumPRO_Telemando.Size = New System.Drawing.Size(362, 55)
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
        Me.dtpIridium_FechaFinServicio.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.Custom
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
        'gboxRadioConfig
        '
        Me.gboxRadioConfig.BackColor = System.Drawing.Color.Transparent
        Me.gboxRadioConfig.Border = New System.Windows.Forms.Padding(5)
        Me.gboxRadioConfig.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.BorderGap = 5
        Me.gboxRadioConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRadioConfig.Controls.Add(Me.Label18)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioTiempoReset)
        Me.gboxRadioConfig.Controls.Add(Me.Label14)
        Me.gboxRadioConfig.Controls.Add(Me.Label23)
        Me.gboxRadioConfig.Controls.Add(Me.txtRadioPIN)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioHardwardPeriferico)
        Me.gboxRadioConfig.Controls.Add(Me.Label20)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioNumEstacion)
        Me.gboxRadioConfig.Controls.Add(Me.Label5)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioIdRed)
        Me.gboxRadioConfig.Controls.Add(Me.Label1)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioIdRadio)
        Me.gboxRadioConfig.Controls.Add(Me.Label10)
        Me.gboxRadioConfig.Controls.Add(Me.Label24)
        Me.gboxRadioConfig.Controls.Add(Me.Label21)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioMinutosSinConexionCoord)
        Me.gboxRadioConfig.Controls.Add(Me.Label22)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioPotencia)
        Me.gboxRadioConfig.Controls.Add(Me.gboxRadioExt2)
        Me.gboxRadioConfig.Controls.Add(Me.gboxRadioExt3)
        Me.gboxRadioConfig.Controls.Add(Me.gboxRadioExt1)
        Me.gboxRadioConfig.CornerRadius = 15
        Me.gboxRadioConfig.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioConfig.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.Location = New System.Drawing.Point(12, 0)
        Me.gboxRadioConfig.Name = "gboxRadioConfig"
        Me.gboxRadioConfig.Size = New System.Drawing.Size(876, 493)
        Me.gboxRadioConfig.TabIndex = 98
        Me.gboxRadioConfig.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.ThemeStyle.BorderThickness = 3
        Me.gboxRadioConfig.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(657, 154)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 15)
        Me.Label18.TabIndex = 157
        Me.Label18.Text = "Tiempo reset"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudRadioTiempoReset
        '
        Me.nudRadioTiempoReset.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioTiempoReset.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioTiempoReset.Location = New System.Drawing.Point(566, 150)
        Me.nudRadioTiempoReset.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudRadioTiempoReset.Name = "nudRadioTiempoReset"
        Me.nudRadioTiempoReset.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioTiempoReset.TabIndex = 156
        Me.nudRadioTiempoReset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(340, 153)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(220, 15)
        Me.Label14.TabIndex = 155
        Me.Label14.Text = "Tiempo reset"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(79, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(122, 19)
        Me.Label23.TabIndex = 153
        Me.Label23.Text = "PIN"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRadioPIN
        '
        Me.txtRadioPIN.BeforeTouchSize = New System.Drawing.Size(224, 22)
        Me.txtRadioPIN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRadioPIN.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioPIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRadioPIN.CanApplyTheme = False
        Me.txtRadioPIN.CanOverrideStyle = True
        Me.txtRadioPIN.CornerRadius = 3
        Me.txtRadioPIN.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtRadioPIN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioPIN.Location = New System.Drawing.Point(209, 93)
        Me.txtRadioPIN.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRadioPIN.MaxLength = 5
        Me.txtRadioPIN.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioPIN.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRadioPIN.Name = "txtRadioPIN"
        Me.txtRadioPIN.Size = New System.Drawing.Size(85, 22)
        Me.txtRadioPIN.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtRadioPIN.TabIndex = 154
        Me.txtRadioPIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRadioPIN.ThemeName = "Metro"
        Me.txtRadioPIN.ThemesEnabled = False
        Me.txtRadioPIN.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRadioPIN.ThemeStyle.CornerRadius = 3
        Me.txtRadioPIN.UseBorderColorOnFocus = True
        '
        'cmbRadioHardwardPeriferico
        '
        Me.cmbRadioHardwardPeriferico.AllowDropDownResize = False
        Me.cmbRadioHardwardPeriferico.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioHardwardPeriferico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioHardwardPeriferico.Location = New System.Drawing.Point(156, 65)
        Me.cmbRadioHardwardPeriferico.Name = "cmbRadioHardwardPeriferico"
        Me.cmbRadioHardwardPeriferico.Size = New System.Drawing.Size(138, 22)
        Me.cmbRadioHardwardPeriferico.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioHardwardPeriferico.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioHardwardPeriferico.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioHardwardPeriferico.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioHardwardPeriferico.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioHardwardPeriferico.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioHardwardPeriferico.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioHardwardPeriferico.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioHardwardPeriferico.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioHardwardPeriferico.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioHardwardPeriferico.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioHardwardPeriferico.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioHardwardPeriferico.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioHardwardPeriferico.TabIndex = 152
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(60, 69)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 15)
        Me.Label20.TabIndex = 151
        Me.Label20.Text = "Hw periférico"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioNumEstacion
        '
        Me.nudRadioNumEstacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioNumEstacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioNumEstacion.Location = New System.Drawing.Point(566, 122)
        Me.nudRadioNumEstacion.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudRadioNumEstacion.Name = "nudRadioNumEstacion"
        Me.nudRadioNumEstacion.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioNumEstacion.TabIndex = 150
        Me.nudRadioNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(385, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 15)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Num. Estación"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioIdRed
        '
        Me.nudRadioIdRed.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioIdRed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioIdRed.Location = New System.Drawing.Point(209, 150)
        Me.nudRadioIdRed.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRadioIdRed.Name = "nudRadioIdRed"
        Me.nudRadioIdRed.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioIdRed.TabIndex = 148
        Me.nudRadioIdRed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(66, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 15)
        Me.Label1.TabIndex = 147
        Me.Label1.Text = "ID red"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioIdRadio
        '
        Me.nudRadioIdRadio.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioIdRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioIdRadio.Location = New System.Drawing.Point(209, 122)
        Me.nudRadioIdRadio.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nudRadioIdRadio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRadioIdRadio.Name = "nudRadioIdRadio"
        Me.nudRadioIdRadio.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioIdRadio.TabIndex = 146
        Me.nudRadioIdRadio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRadioIdRadio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(63, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 15)
        Me.Label10.TabIndex = 145
        Me.Label10.Text = "ID radio"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(734, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 91)
        Me.Label24.TabIndex = 142
        Me.Label24.Text = "B360 - RADIO"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(385, 68)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 15)
        Me.Label21.TabIndex = 136
        Me.Label21.Text = "Potencia radio (dBm)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioMinutosSinConexionCoord
        '
        Me.nudRadioMinutosSinConexionCoord.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioMinutosSinConexionCoord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioMinutosSinConexionCoord.Location = New System.Drawing.Point(566, 93)
        Me.nudRadioMinutosSinConexionCoord.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRadioMinutosSinConexionCoord.Name = "nudRadioMinutosSinConexionCoord"
        Me.nudRadioMinutosSinConexionCoord.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioMinutosSinConexionCoord.TabIndex = 139
        Me.nudRadioMinutosSinConexionCoord.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(337, 97)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(223, 15)
        Me.Label22.TabIndex = 138
        Me.Label22.Text = " Tiempo sin conexión coordinador (min)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioPotencia
        '
        Me.cmbRadioPotencia.AllowDropDownResize = False
        Me.cmbRadioPotencia.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioPotencia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioPotencia.Location = New System.Drawing.Point(566, 65)
        Me.cmbRadioPotencia.Name = "cmbRadioPotencia"
        Me.cmbRadioPotencia.Size = New System.Drawing.Size(138, 22)
        Me.cmbRadioPotencia.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioPotencia.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioPotencia.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioPotencia.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioPotencia.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioPotencia.TabIndex = 137
        '
        'gboxRadioExt2
        '
        Me.gboxRadioExt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxRadioExt2.BackColor = System.Drawing.Color.Transparent
        Me.gboxRadioExt2.Border = New System.Windows.Forms.Padding(5)
        Me.gboxRadioExt2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.BorderGap = 5
        Me.gboxRadioExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRadioExt2.Controls.Add(Me.Label26)
        Me.gboxRadioExt2.Controls.Add(Me.nudAisExt2_TempMinutos)
        Me.gboxRadioExt2.Controls.Add(Me.cmbRadioExt2_Nombre)
        Me.gboxRadioExt2.Controls.Add(Me.Label43)
        Me.gboxRadioExt2.Controls.Add(Me.nudRadioExt2_Temp)
        Me.gboxRadioExt2.Controls.Add(Me.cmbRadioExt2_Modo)
        Me.gboxRadioExt2.Controls.Add(Me.cmbRadioExt2_Funcionalidad)
        Me.gboxRadioExt2.Controls.Add(Me.Label6)
        Me.gboxRadioExt2.Controls.Add(Me.Label8)
        Me.gboxRadioExt2.Controls.Add(Me.Label9)
        Me.gboxRadioExt2.CornerRadius = 15
        Me.gboxRadioExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.Location = New System.Drawing.Point(300, 276)
        Me.gboxRadioExt2.Name = "gboxRadioExt2"
        Me.gboxRadioExt2.Size = New System.Drawing.Size(273, 179)
        Me.gboxRadioExt2.TabIndex = 103
        Me.gboxRadioExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.ThemeStyle.BorderThickness = 3
        Me.gboxRadioExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(10, 143)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(122, 15)
        Me.Label26.TabIndex = 173
        Me.Label26.Text = "Temporización (min)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Visible = False
        '
        'nudAisExt2_TempMinutos
        '
        Me.nudAisExt2_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt2_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt2_TempMinutos.Location = New System.Drawing.Point(136, 139)
        Me.nudAisExt2_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt2_TempMinutos.Name = "nudAisExt2_TempMinutos"
        Me.nudAisExt2_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt2_TempMinutos.TabIndex = 174
        Me.nudAisExt2_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt2_TempMinutos.Visible = False
        '
        'cmbRadioExt2_Nombre
        '
        Me.cmbRadioExt2_Nombre.BeforeTouchSize = New System.Drawing.Size(224, 22)
        Me.cmbRadioExt2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt2_Nombre.CanApplyTheme = False
        Me.cmbRadioExt2_Nombre.CanOverrideStyle = True
        Me.cmbRadioExt2_Nombre.CornerRadius = 3
        Me.cmbRadioExt2_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbRadioExt2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Nombre.Location = New System.Drawing.Point(73, 112)
        Me.cmbRadioExt2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt2_Nombre.MaxLength = 16
        Me.cmbRadioExt2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt2_Nombre.Name = "cmbRadioExt2_Nombre"
        Me.cmbRadioExt2_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt2_Nombre.TabIndex = 157
        Me.cmbRadioExt2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbRadioExt2_Nombre.ThemeName = "Metro"
        Me.cmbRadioExt2_Nombre.ThemesEnabled = False
        Me.cmbRadioExt2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt2_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt2_Nombre.UseBorderColorOnFocus = True
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(14, 117)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(57, 15)
        Me.Label43.TabIndex = 158
        Me.Label43.Text = "Nombre"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt2_Temp
        '
        Me.nudRadioExt2_Temp.DecimalPlaces = 1
        Me.nudRadioExt2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt2_Temp.Location = New System.Drawing.Point(136, 87)
        Me.nudRadioExt2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudRadioExt2_Temp.Name = "nudRadioExt2_Temp"
        Me.nudRadioExt2_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudRadioExt2_Temp.TabIndex = 140
        Me.nudRadioExt2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbRadioExt2_Modo
        '
        Me.cmbRadioExt2_Modo.AllowDropDownResize = False
        Me.cmbRadioExt2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Modo.Location = New System.Drawing.Point(136, 60)
        Me.cmbRadioExt2_Modo.Name = "cmbRadioExt2_Modo"
        Me.cmbRadioExt2_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Modo.TabIndex = 139
        '
        'cmbRadioExt2_Funcionalidad
        '
        Me.cmbRadioExt2_Funcionalidad.AllowDropDownResize = False
        Me.cmbRadioExt2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Funcionalidad.Location = New System.Drawing.Point(136, 33)
        Me.cmbRadioExt2_Funcionalidad.Name = "cmbRadioExt2_Funcionalidad"
        Me.cmbRadioExt2_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Funcionalidad.TabIndex = 138
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 15)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Temporización (s)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(36, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 15)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "Estado"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(36, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 15)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "Funcionalidad"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxRadioExt3
        '
        Me.gboxRadioExt3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxRadioExt3.BackColor = System.Drawing.Color.Transparent
        Me.gboxRadioExt3.Border = New System.Windows.Forms.Padding(5)
        Me.gboxRadioExt3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.BorderGap = 5
        Me.gboxRadioExt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRadioExt3.Controls.Add(Me.Label30)
        Me.gboxRadioExt3.Controls.Add(Me.nudAisExt3_TempMinutos)
        Me.gboxRadioExt3.Controls.Add(Me.cmbRadioExt3_Nombre)
        Me.gboxRadioExt3.Controls.Add(Me.Label44)
        Me.gboxRadioExt3.Controls.Add(Me.nudRadioExt3_Temp)
        Me.gboxRadioExt3.Controls.Add(Me.cmbRadioExt3_Modo)
        Me.gboxRadioExt3.Controls.Add(Me.cmbRadioExt3_Funcionalidad)
        Me.gboxRadioExt3.Controls.Add(Me.Label11)
        Me.gboxRadioExt3.Controls.Add(Me.Label16)
        Me.gboxRadioExt3.Controls.Add(Me.Label17)
        Me.gboxRadioExt3.CornerRadius = 15
        Me.gboxRadioExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.Location = New System.Drawing.Point(581, 276)
        Me.gboxRadioExt3.Name = "gboxRadioExt3"
        Me.gboxRadioExt3.Size = New System.Drawing.Size(273, 179)
        Me.gboxRadioExt3.TabIndex = 104
        Me.gboxRadioExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.ThemeStyle.BorderThickness = 3
        Me.gboxRadioExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.Visible = False
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 141)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(122, 15)
        Me.Label30.TabIndex = 175
        Me.Label30.Text = "Temporización (min)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Visible = False
        '
        'nudAisExt3_TempMinutos
        '
        Me.nudAisExt3_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt3_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt3_TempMinutos.Location = New System.Drawing.Point(138, 138)
        Me.nudAisExt3_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt3_TempMinutos.Name = "nudAisExt3_TempMinutos"
        Me.nudAisExt3_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt3_TempMinutos.TabIndex = 176
        Me.nudAisExt3_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt3_TempMinutos.Visible = False
        '
        'cmbRadioExt3_Nombre
        '
        Me.cmbRadioExt3_Nombre.BeforeTouchSize = New System.Drawing.Size(224, 22)
        Me.cmbRadioExt3_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt3_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt3_Nombre.CanApplyTheme = False
        Me.cmbRadioExt3_Nombre.CanOverrideStyle = True
        Me.cmbRadioExt3_Nombre.CornerRadius = 3
        Me.cmbRadioExt3_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbRadioExt3_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Nombre.Location = New System.Drawing.Point(75, 112)
        Me.cmbRadioExt3_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt3_Nombre.MaxLength = 16
        Me.cmbRadioExt3_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt3_Nombre.Name = "cmbRadioExt3_Nombre"
        Me.cmbRadioExt3_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt3_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt3_Nombre.TabIndex = 157
        Me.cmbRadioExt3_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbRadioExt3_Nombre.ThemeName = "Metro"
        Me.cmbRadioExt3_Nombre.ThemesEnabled = False
        Me.cmbRadioExt3_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt3_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt3_Nombre.UseBorderColorOnFocus = True
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(17, 116)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 15)
        Me.Label44.TabIndex = 158
        Me.Label44.Text = "Nombre"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt3_Temp
        '
        Me.nudRadioExt3_Temp.DecimalPlaces = 1
        Me.nudRadioExt3_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt3_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt3_Temp.Location = New System.Drawing.Point(138, 87)
        Me.nudRadioExt3_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudRadioExt3_Temp.Name = "nudRadioExt3_Temp"
        Me.nudRadioExt3_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudRadioExt3_Temp.TabIndex = 140
        Me.nudRadioExt3_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbRadioExt3_Modo
        '
        Me.cmbRadioExt3_Modo.AllowDropDownResize = False
        Me.cmbRadioExt3_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt3_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Modo.Location = New System.Drawing.Point(138, 60)
        Me.cmbRadioExt3_Modo.Name = "cmbRadioExt3_Modo"
        Me.cmbRadioExt3_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt3_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Modo.TabIndex = 139
        '
        'cmbRadioExt3_Funcionalidad
        '
        Me.cmbRadioExt3_Funcionalidad.AllowDropDownResize = False
        Me.cmbRadioExt3_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt3_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Funcionalidad.Location = New System.Drawing.Point(138, 33)
        Me.cmbRadioExt3_Funcionalidad.Name = "cmbRadioExt3_Funcionalidad"
        Me.cmbRadioExt3_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt3_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Funcionalidad.TabIndex = 138
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(26, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 15)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Temporización (s)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(38, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 15)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Estado"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(38, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 15)
        Me.Label17.TabIndex = 137
        Me.Label17.Text = "Funcionalidad"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxRadioExt1
        '
        Me.gboxRadioExt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxRadioExt1.BackColor = System.Drawing.Color.Transparent
        Me.gboxRadioExt1.Border = New System.Windows.Forms.Padding(5)
        Me.gboxRadioExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.BorderGap = 5
        Me.gboxRadioExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRadioExt1.Controls.Add(Me.cmbRadioExt1_Nombre)
        Me.gboxRadioExt1.Controls.Add(Me.Label28)
        Me.gboxRadioExt1.Controls.Add(Me.nudRadioExt1_Temp)
        Me.gboxRadioExt1.Controls.Add(Me.cmbRadioExt1_Modo)
        Me.gboxRadioExt1.Controls.Add(Me.Label25)
        Me.gboxRadioExt1.Controls.Add(Me.nudAisExt1_TempMinutos)
        Me.gboxRadioExt1.Controls.Add(Me.cmbRadioExt1_Funcionalidad)
        Me.gboxRadioExt1.Controls.Add(Me.Label13)
        Me.gboxRadioExt1.Controls.Add(Me.Label12)
        Me.gboxRadioExt1.Controls.Add(Me.Label2)
        Me.gboxRadioExt1.CornerRadius = 15
        Me.gboxRadioExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.Location = New System.Drawing.Point(21, 276)
        Me.gboxRadioExt1.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxRadioExt1.Name = "gboxRadioExt1"
        Me.gboxRadioExt1.Size = New System.Drawing.Size(273, 179)
        Me.gboxRadioExt1.TabIndex = 99
        Me.gboxRadioExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.ThemeStyle.BorderThickness = 3
        Me.gboxRadioExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'cmbRadioExt1_Nombre
        '
        Me.cmbRadioExt1_Nombre.BeforeTouchSize = New System.Drawing.Size(224, 22)
        Me.cmbRadioExt1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt1_Nombre.CanApplyTheme = False
        Me.cmbRadioExt1_Nombre.CanOverrideStyle = True
        Me.cmbRadioExt1_Nombre.CornerRadius = 3
        Me.cmbRadioExt1_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbRadioExt1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Nombre.Location = New System.Drawing.Point(75, 112)
        Me.cmbRadioExt1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt1_Nombre.MaxLength = 16
        Me.cmbRadioExt1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt1_Nombre.Name = "cmbRadioExt1_Nombre"
        Me.cmbRadioExt1_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt1_Nombre.TabIndex = 141
        Me.cmbRadioExt1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbRadioExt1_Nombre.ThemeName = "Metro"
        Me.cmbRadioExt1_Nombre.ThemesEnabled = False
        Me.cmbRadioExt1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt1_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt1_Nombre.UseBorderColorOnFocus = True
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(14, 116)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 15)
        Me.Label28.TabIndex = 142
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt1_Temp
        '
        Me.nudRadioExt1_Temp.DecimalPlaces = 1
        Me.nudRadioExt1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt1_Temp.Location = New System.Drawing.Point(138, 87)
        Me.nudRadioExt1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudRadioExt1_Temp.Name = "nudRadioExt1_Temp"
        Me.nudRadioExt1_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudRadioExt1_Temp.TabIndex = 133
        Me.nudRadioExt1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbRadioExt1_Modo
        '
        Me.cmbRadioExt1_Modo.AllowDropDownResize = False
        Me.cmbRadioExt1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Modo.Location = New System.Drawing.Point(138, 60)
        Me.cmbRadioExt1_Modo.Name = "cmbRadioExt1_Modo"
        Me.cmbRadioExt1_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Modo.TabIndex = 132
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(14, 143)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(122, 15)
        Me.Label25.TabIndex = 158
        Me.Label25.Text = "Temporización (min)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Visible = False
        '
        'nudAisExt1_TempMinutos
        '
        Me.nudAisExt1_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt1_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt1_TempMinutos.Location = New System.Drawing.Point(138, 139)
        Me.nudAisExt1_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt1_TempMinutos.Name = "nudAisExt1_TempMinutos"
        Me.nudAisExt1_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt1_TempMinutos.TabIndex = 159
        Me.nudAisExt1_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt1_TempMinutos.Visible = False
        '
        'cmbRadioExt1_Funcionalidad
        '
        Me.cmbRadioExt1_Funcionalidad.AllowDropDownResize = False
        Me.cmbRadioExt1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Funcionalidad.Location = New System.Drawing.Point(138, 33)
        Me.cmbRadioExt1_Funcionalidad.Name = "cmbRadioExt1_Funcionalidad"
        Me.cmbRadioExt1_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Funcionalidad.TabIndex = 131
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(28, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 15)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Temporización (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(40, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 15)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "Estado"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 15)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Funcionalidad"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxRadioInfo
        '
        Me.gboxRadioInfo.BackColor = System.Drawing.Color.Transparent
        Me.gboxRadioInfo.Border = New System.Windows.Forms.Padding(5)
        Me.gboxRadioInfo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.BorderGap = 5
        Me.gboxRadioInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRadioInfo.Controls.Add(Me.txtRadioFirmware)
        Me.gboxRadioInfo.Controls.Add(Me.txtRadioSN)
        Me.gboxRadioInfo.Controls.Add(Me.Label15)
        Me.gboxRadioInfo.Controls.Add(Me.Label19)
        Me.gboxRadioInfo.CornerRadius = 15
        Me.gboxRadioInfo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioInfo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.Location = New System.Drawing.Point(12, 374)
        Me.gboxRadioInfo.Name = "gboxRadioInfo"
        Me.gboxRadioInfo.Size = New System.Drawing.Size(410, 119)
        Me.gboxRadioInfo.TabIndex = 100
        Me.gboxRadioInfo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.ThemeStyle.BorderThickness = 3
        Me.gboxRadioInfo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'txtRadioFirmware
        '
        Me.txtRadioFirmware.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtRadioFirmware.BeforeTouchSize = New System.Drawing.Size(224, 22)
        Me.txtRadioFirmware.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRadioFirmware.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioFirmware.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRadioFirmware.CanApplyTheme = False
        Me.txtRadioFirmware.CanOverrideStyle = True
        Me.txtRadioFirmware.CornerRadius = 3
        Me.txtRadioFirmware.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtRadioFirmware.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioFirmware.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioFirmware.Location = New System.Drawing.Point(141, 40)
        Me.txtRadioFirmware.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRadioFirmware.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioFirmware.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRadioFirmware.Name = "txtRadioFirmware"
        Me.txtRadioFirmware.ReadOnly = True
        Me.txtRadioFirmware.Size = New System.Drawing.Size(224, 22)
        Me.txtRadioFirmware.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtRadioFirmware.TabIndex = 123
        Me.txtRadioFirmware.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRadioFirmware.ThemeName = "Metro"
        Me.txtRadioFirmware.ThemesEnabled = False
        Me.txtRadioFirmware.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRadioFirmware.ThemeStyle.CornerRadius = 3
        Me.txtRadioFirmware.UseBorderColorOnFocus = True
        '
        'txtRadioSN
        '
        Me.txtRadioSN.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtRadioSN.BeforeTouchSize = New System.Drawing.Size(224, 22)
        Me.txtRadioSN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRadioSN.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRadioSN.CanApplyTheme = False
        Me.txtRadioSN.CanOverrideStyle = True
        Me.txtRadioSN.CornerRadius = 3
        Me.txtRadioSN.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtRadioSN.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioSN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioSN.Location = New System.Drawing.Point(141, 72)
        Me.txtRadioSN.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRadioSN.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioSN.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRadioSN.Name = "txtRadioSN"
        Me.txtRadioSN.ReadOnly = True
        Me.txtRadioSN.Size = New System.Drawing.Size(224, 22)
        Me.txtRadioSN.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtRadioSN.TabIndex = 122
        Me.txtRadioSN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRadioSN.ThemeName = "Metro"
        Me.txtRadioSN.ThemesEnabled = False
        Me.txtRadioSN.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRadioSN.ThemeStyle.CornerRadius = 3
        Me.txtRadioSN.UseBorderColorOnFocus = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(55, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 15)
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "Sn"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(55, 45)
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
        'frmRadio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxRadioConfig)
        Me.Controls.Add(Me.gboxRadioInfo)
        Me.Controls.Add(Me.gboxIridiumPro)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(900, 500)
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "frmRadio"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumPro.ResumeLayout(False)
        Me.pnlIridiumPRO_Telemando.ResumeLayout(False)
        CType(Me.nudIridiumON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIridiumOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioConfig.ResumeLayout(False)
        Me.gboxRadioConfig.PerformLayout()
        CType(Me.nudRadioTiempoReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRadioPIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioHardwardPeriferico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioIdRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioIdRadio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioMinutosSinConexionCoord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioPotencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioExt2.ResumeLayout(False)
        Me.gboxRadioExt2.PerformLayout()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioExt3.ResumeLayout(False)
        Me.gboxRadioExt3.PerformLayout()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt3_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt3_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt3_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioExt1.ResumeLayout(False)
        Me.gboxRadioExt1.PerformLayout()
        CType(Me.cmbRadioExt1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioInfo.ResumeLayout(False)
        Me.gboxRadioInfo.PerformLayout()
        CType(Me.txtRadioFirmware, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRadioSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents gboxIridiumPro As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxRadioConfig As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxRadioExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbRadioExt1_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbRadioExt1_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudRadioExt1_Temp As NumericUpDown
    Friend WithEvents gboxRadioInfo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents nudIridiumOFF As NumericUpDown
    Friend WithEvents nudIridiumON As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpIridium_FechaFinServicio As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents gboxRadioExt3 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudRadioMinutosSinConexionCoord As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents cmbRadioPotencia As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtRadioFirmware As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtRadioSN As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label15 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents gboxRadioExt2 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudRadioExt2_Temp As NumericUpDown
    Friend WithEvents cmbRadioExt2_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbRadioExt2_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents nudRadioExt3_Temp As NumericUpDown
    Friend WithEvents cmbRadioExt3_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbRadioExt3_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents SfComboBox3 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents SfComboBox2 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents pnlIridiumPRO_Telemando As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents cmbRadioExt1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label28 As Label
    Friend WithEvents cmbRadioExt2_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label43 As Label
    Friend WithEvents cmbRadioExt3_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label44 As Label
    Friend WithEvents nudRadioIdRed As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents nudRadioIdRadio As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents nudRadioNumEstacion As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtRadioPIN As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents cmbRadioHardwardPeriferico As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents nudRadioTiempoReset As NumericUpDown
    Friend WithEvents Label14 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents nudAisExt1_TempMinutos As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents nudAisExt2_TempMinutos As NumericUpDown
    Friend WithEvents Label30 As Label
    Friend WithEvents nudAisExt3_TempMinutos As NumericUpDown
End Class
