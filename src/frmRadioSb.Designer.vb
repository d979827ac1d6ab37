<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRadioSb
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
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.gboxIridiumPro = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlIridiumPRO_Telemando = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudRadioON_sBank = New System.Windows.Forms.NumericUpDown()
        Me.nudRadioOFF__sBank = New System.Windows.Forms.NumericUpDown()
        Me.dtpRadio_FechaFinServicio_sBank = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gboxRadioConfig = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nudRadioTiempoReset_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtRadioPIN_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbRadioHardwardPeriferico_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.nudRadioNumEstacion_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudRadioIdRed_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudRadioIdRadio_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudRadioMinutosSinConexionCoord_sBank = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbRadioPotencia_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.gboxRadioExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbRadioExt2_Nombre_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.nudRadioExt2_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt2_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbRadioExt2_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gboxRadioExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbRadioExt3_Nombre_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.nudRadioExt3_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt3_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbRadioExt3_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gboxRadioExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbRadioExt1_Nombre_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudRadioExt1_Temp_sBank = New System.Windows.Forms.NumericUpDown()
        Me.cmbRadioExt1_Modo_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbRadioExt1_Funcionalidad_sBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gboxRadioInfo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.txtRadioFirmware_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtRadioSN_sBank = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SfComboBox3 = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.SfComboBox2 = New Syncfusion.WinForms.ListView.SfComboBox()
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumPro.SuspendLayout()
        Me.pnlIridiumPRO_Telemando.SuspendLayout()
        CType(Me.nudRadioON_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioOFF__sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioConfig.SuspendLayout()
        CType(Me.nudRadioTiempoReset_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRadioPIN_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioHardwardPeriferico_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioNumEstacion_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioIdRed_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioIdRadio_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioMinutosSinConexionCoord_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioPotencia_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioExt2.SuspendLayout()
        CType(Me.cmbRadioExt2_Nombre_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt2_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt2_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt2_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioExt3.SuspendLayout()
        CType(Me.cmbRadioExt3_Nombre_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt3_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt3_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt3_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioExt1.SuspendLayout()
        CType(Me.cmbRadioExt1_Nombre_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt1_Temp_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt1_Modo_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt1_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioInfo.SuspendLayout()
        CType(Me.txtRadioFirmware_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRadioSN_sBank, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.gboxIridiumPro.Controls.Add(Me.dtpRadio_FechaFinServicio_sBank)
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
        Me.pnlIridiumPRO_Telemando.Controls.Add(Me.nudRadioON_sBank)
        Me.pnlIridiumPRO_Telemando.Controls.Add(Me.nudRadioOFF__sBank)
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
        'nudRadioON_sBank
        '
        Me.nudRadioON_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioON_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioON_sBank.Location = New System.Drawing.Point(129, 6)
        Me.nudRadioON_sBank.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudRadioON_sBank.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRadioON_sBank.Name = "nudRadioON_sBank"
        Me.nudRadioON_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudRadioON_sBank.TabIndex = 127
        Me.nudRadioON_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRadioON_sBank.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRadioOFF__sBank
        '
        Me.nudRadioOFF__sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioOFF__sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioOFF__sBank.Location = New System.Drawing.Point(129, 37)
        Me.nudRadioOFF__sBank.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudRadioOFF__sBank.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRadioOFF__sBank.Name = "nudRadioOFF__sBank"
        Me.nudRadioOFF__sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudRadioOFF__sBank.TabIndex = 128
        Me.nudRadioOFF__sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRadioOFF__sBank.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dtpRadio_FechaFinServicio_sBank
        '
        Me.dtpRadio_FechaFinServicio_sBank.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.Custom
        Me.dtpRadio_FechaFinServicio_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRadio_FechaFinServicio_sBank.Format = "dd/MM"
        Me.dtpRadio_FechaFinServicio_sBank.Location = New System.Drawing.Point(179, 37)
        Me.dtpRadio_FechaFinServicio_sBank.Name = "dtpRadio_FechaFinServicio_sBank"
        Me.dtpRadio_FechaFinServicio_sBank.Size = New System.Drawing.Size(232, 31)
        Me.dtpRadio_FechaFinServicio_sBank.Style.ForeColor = System.Drawing.Color.Black
        Me.dtpRadio_FechaFinServicio_sBank.TabIndex = 130
        Me.dtpRadio_FechaFinServicio_sBank.Value = New Date(2021, 1, 1, 0, 0, 0, 0)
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
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioTiempoReset_sBank)
        Me.gboxRadioConfig.Controls.Add(Me.Label14)
        Me.gboxRadioConfig.Controls.Add(Me.Label23)
        Me.gboxRadioConfig.Controls.Add(Me.txtRadioPIN_sBank)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioHardwardPeriferico_sBank)
        Me.gboxRadioConfig.Controls.Add(Me.Label20)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioNumEstacion_sBank)
        Me.gboxRadioConfig.Controls.Add(Me.Label5)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioIdRed_sBank)
        Me.gboxRadioConfig.Controls.Add(Me.Label1)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioIdRadio_sBank)
        Me.gboxRadioConfig.Controls.Add(Me.Label10)
        Me.gboxRadioConfig.Controls.Add(Me.Label24)
        Me.gboxRadioConfig.Controls.Add(Me.Label21)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioMinutosSinConexionCoord_sBank)
        Me.gboxRadioConfig.Controls.Add(Me.Label22)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioPotencia_sBank)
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
        Me.gboxRadioConfig.Size = New System.Drawing.Size(876, 365)
        Me.gboxRadioConfig.TabIndex = 98
        Me.gboxRadioConfig.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.ThemeStyle.BorderThickness = 3
        Me.gboxRadioConfig.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(657, 129)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 15)
        Me.Label18.TabIndex = 157
        Me.Label18.Text = "Tiempo reset"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudRadioTiempoReset_sBank
        '
        Me.nudRadioTiempoReset_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioTiempoReset_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioTiempoReset_sBank.Location = New System.Drawing.Point(566, 125)
        Me.nudRadioTiempoReset_sBank.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudRadioTiempoReset_sBank.Name = "nudRadioTiempoReset_sBank"
        Me.nudRadioTiempoReset_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioTiempoReset_sBank.TabIndex = 156
        Me.nudRadioTiempoReset_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(340, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(220, 15)
        Me.Label14.TabIndex = 155
        Me.Label14.Text = "Tiempo reset"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(79, 71)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(122, 19)
        Me.Label23.TabIndex = 153
        Me.Label23.Text = "PIN"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRadioPIN_sBank
        '
        Me.txtRadioPIN_sBank.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.txtRadioPIN_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRadioPIN_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioPIN_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRadioPIN_sBank.CanApplyTheme = False
        Me.txtRadioPIN_sBank.CanOverrideStyle = True
        Me.txtRadioPIN_sBank.CornerRadius = 3
        Me.txtRadioPIN_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtRadioPIN_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioPIN_sBank.Location = New System.Drawing.Point(209, 68)
        Me.txtRadioPIN_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRadioPIN_sBank.MaxLength = 5
        Me.txtRadioPIN_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioPIN_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRadioPIN_sBank.Name = "txtRadioPIN_sBank"
        Me.txtRadioPIN_sBank.Size = New System.Drawing.Size(85, 22)
        Me.txtRadioPIN_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtRadioPIN_sBank.TabIndex = 154
        Me.txtRadioPIN_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRadioPIN_sBank.ThemeName = "Metro"
        Me.txtRadioPIN_sBank.ThemesEnabled = False
        Me.txtRadioPIN_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRadioPIN_sBank.ThemeStyle.CornerRadius = 3
        Me.txtRadioPIN_sBank.UseBorderColorOnFocus = True
        '
        'cmbRadioHardwardPeriferico_sBank
        '
        Me.cmbRadioHardwardPeriferico_sBank.AllowDropDownResize = False
        Me.cmbRadioHardwardPeriferico_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioHardwardPeriferico_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioHardwardPeriferico_sBank.Location = New System.Drawing.Point(156, 40)
        Me.cmbRadioHardwardPeriferico_sBank.Name = "cmbRadioHardwardPeriferico_sBank"
        Me.cmbRadioHardwardPeriferico_sBank.Size = New System.Drawing.Size(138, 22)
        Me.cmbRadioHardwardPeriferico_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioHardwardPeriferico_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioHardwardPeriferico_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioHardwardPeriferico_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioHardwardPeriferico_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioHardwardPeriferico_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioHardwardPeriferico_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioHardwardPeriferico_sBank.TabIndex = 152
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(60, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 15)
        Me.Label20.TabIndex = 151
        Me.Label20.Text = "Hw periférico"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioNumEstacion_sBank
        '
        Me.nudRadioNumEstacion_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioNumEstacion_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioNumEstacion_sBank.Location = New System.Drawing.Point(566, 97)
        Me.nudRadioNumEstacion_sBank.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudRadioNumEstacion_sBank.Name = "nudRadioNumEstacion_sBank"
        Me.nudRadioNumEstacion_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioNumEstacion_sBank.TabIndex = 150
        Me.nudRadioNumEstacion_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(385, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 15)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Num. Estación"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioIdRed_sBank
        '
        Me.nudRadioIdRed_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioIdRed_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioIdRed_sBank.Location = New System.Drawing.Point(209, 125)
        Me.nudRadioIdRed_sBank.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRadioIdRed_sBank.Name = "nudRadioIdRed_sBank"
        Me.nudRadioIdRed_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioIdRed_sBank.TabIndex = 148
        Me.nudRadioIdRed_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(66, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 15)
        Me.Label1.TabIndex = 147
        Me.Label1.Text = "ID red"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioIdRadio_sBank
        '
        Me.nudRadioIdRadio_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioIdRadio_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioIdRadio_sBank.Location = New System.Drawing.Point(209, 97)
        Me.nudRadioIdRadio_sBank.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nudRadioIdRadio_sBank.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRadioIdRadio_sBank.Name = "nudRadioIdRadio_sBank"
        Me.nudRadioIdRadio_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioIdRadio_sBank.TabIndex = 146
        Me.nudRadioIdRadio_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRadioIdRadio_sBank.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(63, 101)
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
        Me.Label24.Location = New System.Drawing.Point(734, 13)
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
        Me.Label21.Location = New System.Drawing.Point(385, 43)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 15)
        Me.Label21.TabIndex = 136
        Me.Label21.Text = "Potencia radio (dBm)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioMinutosSinConexionCoord_sBank
        '
        Me.nudRadioMinutosSinConexionCoord_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioMinutosSinConexionCoord_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioMinutosSinConexionCoord_sBank.Location = New System.Drawing.Point(566, 68)
        Me.nudRadioMinutosSinConexionCoord_sBank.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRadioMinutosSinConexionCoord_sBank.Name = "nudRadioMinutosSinConexionCoord_sBank"
        Me.nudRadioMinutosSinConexionCoord_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioMinutosSinConexionCoord_sBank.TabIndex = 139
        Me.nudRadioMinutosSinConexionCoord_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(337, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(223, 15)
        Me.Label22.TabIndex = 138
        Me.Label22.Text = " Tiempo sin conexión coordinador (min)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioPotencia_sBank
        '
        Me.cmbRadioPotencia_sBank.AllowDropDownResize = False
        Me.cmbRadioPotencia_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioPotencia_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioPotencia_sBank.Location = New System.Drawing.Point(566, 40)
        Me.cmbRadioPotencia_sBank.Name = "cmbRadioPotencia_sBank"
        Me.cmbRadioPotencia_sBank.Size = New System.Drawing.Size(138, 22)
        Me.cmbRadioPotencia_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioPotencia_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioPotencia_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioPotencia_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioPotencia_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioPotencia_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioPotencia_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioPotencia_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioPotencia_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioPotencia_sBank.TabIndex = 137
        '
        'gboxRadioExt2
        '
        Me.gboxRadioExt2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxRadioExt2.BackColor = System.Drawing.Color.Transparent
        Me.gboxRadioExt2.Border = New System.Windows.Forms.Padding(5)
        Me.gboxRadioExt2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.BorderGap = 5
        Me.gboxRadioExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRadioExt2.Controls.Add(Me.cmbRadioExt2_Nombre_sBank)
        Me.gboxRadioExt2.Controls.Add(Me.Label43)
        Me.gboxRadioExt2.Controls.Add(Me.nudRadioExt2_Temp_sBank)
        Me.gboxRadioExt2.Controls.Add(Me.cmbRadioExt2_Modo_sBank)
        Me.gboxRadioExt2.Controls.Add(Me.cmbRadioExt2_Funcionalidad_sBank)
        Me.gboxRadioExt2.Controls.Add(Me.Label6)
        Me.gboxRadioExt2.Controls.Add(Me.Label8)
        Me.gboxRadioExt2.Controls.Add(Me.Label9)
        Me.gboxRadioExt2.CornerRadius = 15
        Me.gboxRadioExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.Location = New System.Drawing.Point(300, 164)
        Me.gboxRadioExt2.Name = "gboxRadioExt2"
        Me.gboxRadioExt2.Size = New System.Drawing.Size(273, 179)
        Me.gboxRadioExt2.TabIndex = 103
        Me.gboxRadioExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.ThemeStyle.BorderThickness = 3
        Me.gboxRadioExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt2.Visible = False
        '
        'cmbRadioExt2_Nombre_sBank
        '
        Me.cmbRadioExt2_Nombre_sBank.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt2_Nombre_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt2_Nombre_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Nombre_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt2_Nombre_sBank.CanApplyTheme = False
        Me.cmbRadioExt2_Nombre_sBank.CanOverrideStyle = True
        Me.cmbRadioExt2_Nombre_sBank.CornerRadius = 3
        Me.cmbRadioExt2_Nombre_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbRadioExt2_Nombre_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Nombre_sBank.Location = New System.Drawing.Point(66, 131)
        Me.cmbRadioExt2_Nombre_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt2_Nombre_sBank.MaxLength = 16
        Me.cmbRadioExt2_Nombre_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Nombre_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt2_Nombre_sBank.Name = "cmbRadioExt2_Nombre_sBank"
        Me.cmbRadioExt2_Nombre_sBank.Size = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt2_Nombre_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt2_Nombre_sBank.TabIndex = 157
        Me.cmbRadioExt2_Nombre_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbRadioExt2_Nombre_sBank.ThemeName = "Metro"
        Me.cmbRadioExt2_Nombre_sBank.ThemesEnabled = False
        Me.cmbRadioExt2_Nombre_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt2_Nombre_sBank.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt2_Nombre_sBank.UseBorderColorOnFocus = True
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(8, 135)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(57, 15)
        Me.Label43.TabIndex = 158
        Me.Label43.Text = "Nombre"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt2_Temp_sBank
        '
        Me.nudRadioExt2_Temp_sBank.DecimalPlaces = 1
        Me.nudRadioExt2_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt2_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt2_Temp_sBank.Location = New System.Drawing.Point(129, 99)
        Me.nudRadioExt2_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudRadioExt2_Temp_sBank.Name = "nudRadioExt2_Temp_sBank"
        Me.nudRadioExt2_Temp_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudRadioExt2_Temp_sBank.TabIndex = 140
        Me.nudRadioExt2_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbRadioExt2_Modo_sBank
        '
        Me.cmbRadioExt2_Modo_sBank.AllowDropDownResize = False
        Me.cmbRadioExt2_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt2_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Modo_sBank.Location = New System.Drawing.Point(129, 66)
        Me.cmbRadioExt2_Modo_sBank.Name = "cmbRadioExt2_Modo_sBank"
        Me.cmbRadioExt2_Modo_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt2_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt2_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt2_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Modo_sBank.TabIndex = 139
        '
        'cmbRadioExt2_Funcionalidad_sBank
        '
        Me.cmbRadioExt2_Funcionalidad_sBank.AllowDropDownResize = False
        Me.cmbRadioExt2_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt2_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Funcionalidad_sBank.Location = New System.Drawing.Point(129, 35)
        Me.cmbRadioExt2_Funcionalidad_sBank.Name = "cmbRadioExt2_Funcionalidad_sBank"
        Me.cmbRadioExt2_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Funcionalidad_sBank.TabIndex = 138
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 15)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Temporización (s)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(29, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 15)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "Estado"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(29, 39)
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
        Me.gboxRadioExt3.Controls.Add(Me.cmbRadioExt3_Nombre_sBank)
        Me.gboxRadioExt3.Controls.Add(Me.Label44)
        Me.gboxRadioExt3.Controls.Add(Me.nudRadioExt3_Temp_sBank)
        Me.gboxRadioExt3.Controls.Add(Me.cmbRadioExt3_Modo_sBank)
        Me.gboxRadioExt3.Controls.Add(Me.cmbRadioExt3_Funcionalidad_sBank)
        Me.gboxRadioExt3.Controls.Add(Me.Label11)
        Me.gboxRadioExt3.Controls.Add(Me.Label16)
        Me.gboxRadioExt3.Controls.Add(Me.Label17)
        Me.gboxRadioExt3.CornerRadius = 15
        Me.gboxRadioExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.Location = New System.Drawing.Point(581, 164)
        Me.gboxRadioExt3.Name = "gboxRadioExt3"
        Me.gboxRadioExt3.Size = New System.Drawing.Size(273, 179)
        Me.gboxRadioExt3.TabIndex = 104
        Me.gboxRadioExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.ThemeStyle.BorderThickness = 3
        Me.gboxRadioExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt3.Visible = False
        '
        'cmbRadioExt3_Nombre_sBank
        '
        Me.cmbRadioExt3_Nombre_sBank.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt3_Nombre_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt3_Nombre_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Nombre_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt3_Nombre_sBank.CanApplyTheme = False
        Me.cmbRadioExt3_Nombre_sBank.CanOverrideStyle = True
        Me.cmbRadioExt3_Nombre_sBank.CornerRadius = 3
        Me.cmbRadioExt3_Nombre_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbRadioExt3_Nombre_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Nombre_sBank.Location = New System.Drawing.Point(66, 131)
        Me.cmbRadioExt3_Nombre_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt3_Nombre_sBank.MaxLength = 16
        Me.cmbRadioExt3_Nombre_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Nombre_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt3_Nombre_sBank.Name = "cmbRadioExt3_Nombre_sBank"
        Me.cmbRadioExt3_Nombre_sBank.Size = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt3_Nombre_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt3_Nombre_sBank.TabIndex = 157
        Me.cmbRadioExt3_Nombre_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbRadioExt3_Nombre_sBank.ThemeName = "Metro"
        Me.cmbRadioExt3_Nombre_sBank.ThemesEnabled = False
        Me.cmbRadioExt3_Nombre_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt3_Nombre_sBank.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt3_Nombre_sBank.UseBorderColorOnFocus = True
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(8, 135)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 15)
        Me.Label44.TabIndex = 158
        Me.Label44.Text = "Nombre"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt3_Temp_sBank
        '
        Me.nudRadioExt3_Temp_sBank.DecimalPlaces = 1
        Me.nudRadioExt3_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt3_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt3_Temp_sBank.Location = New System.Drawing.Point(129, 98)
        Me.nudRadioExt3_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudRadioExt3_Temp_sBank.Name = "nudRadioExt3_Temp_sBank"
        Me.nudRadioExt3_Temp_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudRadioExt3_Temp_sBank.TabIndex = 140
        Me.nudRadioExt3_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbRadioExt3_Modo_sBank
        '
        Me.cmbRadioExt3_Modo_sBank.AllowDropDownResize = False
        Me.cmbRadioExt3_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt3_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Modo_sBank.Location = New System.Drawing.Point(129, 65)
        Me.cmbRadioExt3_Modo_sBank.Name = "cmbRadioExt3_Modo_sBank"
        Me.cmbRadioExt3_Modo_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt3_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt3_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt3_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Modo_sBank.TabIndex = 139
        '
        'cmbRadioExt3_Funcionalidad_sBank
        '
        Me.cmbRadioExt3_Funcionalidad_sBank.AllowDropDownResize = False
        Me.cmbRadioExt3_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt3_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Funcionalidad_sBank.Location = New System.Drawing.Point(129, 34)
        Me.cmbRadioExt3_Funcionalidad_sBank.Name = "cmbRadioExt3_Funcionalidad_sBank"
        Me.cmbRadioExt3_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Funcionalidad_sBank.TabIndex = 138
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 15)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Temporización (s)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(29, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 15)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Estado"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(29, 38)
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
        Me.gboxRadioExt1.Controls.Add(Me.cmbRadioExt1_Nombre_sBank)
        Me.gboxRadioExt1.Controls.Add(Me.Label28)
        Me.gboxRadioExt1.Controls.Add(Me.nudRadioExt1_Temp_sBank)
        Me.gboxRadioExt1.Controls.Add(Me.cmbRadioExt1_Modo_sBank)
        Me.gboxRadioExt1.Controls.Add(Me.cmbRadioExt1_Funcionalidad_sBank)
        Me.gboxRadioExt1.Controls.Add(Me.Label13)
        Me.gboxRadioExt1.Controls.Add(Me.Label12)
        Me.gboxRadioExt1.Controls.Add(Me.Label2)
        Me.gboxRadioExt1.CornerRadius = 15
        Me.gboxRadioExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.Location = New System.Drawing.Point(21, 164)
        Me.gboxRadioExt1.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxRadioExt1.Name = "gboxRadioExt1"
        Me.gboxRadioExt1.Size = New System.Drawing.Size(273, 179)
        Me.gboxRadioExt1.TabIndex = 99
        Me.gboxRadioExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioExt1.ThemeStyle.BorderThickness = 3
        Me.gboxRadioExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'cmbRadioExt1_Nombre_sBank
        '
        Me.cmbRadioExt1_Nombre_sBank.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt1_Nombre_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt1_Nombre_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Nombre_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt1_Nombre_sBank.CanApplyTheme = False
        Me.cmbRadioExt1_Nombre_sBank.CanOverrideStyle = True
        Me.cmbRadioExt1_Nombre_sBank.CornerRadius = 3
        Me.cmbRadioExt1_Nombre_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cmbRadioExt1_Nombre_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Nombre_sBank.Location = New System.Drawing.Point(66, 131)
        Me.cmbRadioExt1_Nombre_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt1_Nombre_sBank.MaxLength = 16
        Me.cmbRadioExt1_Nombre_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Nombre_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt1_Nombre_sBank.Name = "cmbRadioExt1_Nombre_sBank"
        Me.cmbRadioExt1_Nombre_sBank.Size = New System.Drawing.Size(172, 22)
        Me.cmbRadioExt1_Nombre_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt1_Nombre_sBank.TabIndex = 141
        Me.cmbRadioExt1_Nombre_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cmbRadioExt1_Nombre_sBank.ThemeName = "Metro"
        Me.cmbRadioExt1_Nombre_sBank.ThemesEnabled = False
        Me.cmbRadioExt1_Nombre_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt1_Nombre_sBank.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt1_Nombre_sBank.UseBorderColorOnFocus = True
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 135)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 15)
        Me.Label28.TabIndex = 142
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt1_Temp_sBank
        '
        Me.nudRadioExt1_Temp_sBank.DecimalPlaces = 1
        Me.nudRadioExt1_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt1_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt1_Temp_sBank.Location = New System.Drawing.Point(129, 99)
        Me.nudRadioExt1_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudRadioExt1_Temp_sBank.Name = "nudRadioExt1_Temp_sBank"
        Me.nudRadioExt1_Temp_sBank.Size = New System.Drawing.Size(109, 22)
        Me.nudRadioExt1_Temp_sBank.TabIndex = 133
        Me.nudRadioExt1_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbRadioExt1_Modo_sBank
        '
        Me.cmbRadioExt1_Modo_sBank.AllowDropDownResize = False
        Me.cmbRadioExt1_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt1_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Modo_sBank.Location = New System.Drawing.Point(129, 66)
        Me.cmbRadioExt1_Modo_sBank.Name = "cmbRadioExt1_Modo_sBank"
        Me.cmbRadioExt1_Modo_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt1_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt1_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt1_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Modo_sBank.TabIndex = 132
        '
        'cmbRadioExt1_Funcionalidad_sBank
        '
        Me.cmbRadioExt1_Funcionalidad_sBank.AllowDropDownResize = False
        Me.cmbRadioExt1_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt1_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Funcionalidad_sBank.Location = New System.Drawing.Point(129, 35)
        Me.cmbRadioExt1_Funcionalidad_sBank.Name = "cmbRadioExt1_Funcionalidad_sBank"
        Me.cmbRadioExt1_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Funcionalidad_sBank.TabIndex = 131
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(17, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 15)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Temporización (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(29, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 15)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "Estado"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 39)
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
        Me.gboxRadioInfo.Controls.Add(Me.txtRadioFirmware_sBank)
        Me.gboxRadioInfo.Controls.Add(Me.txtRadioSN_sBank)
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
        'txtRadioFirmware_sBank
        '
        Me.txtRadioFirmware_sBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtRadioFirmware_sBank.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.txtRadioFirmware_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRadioFirmware_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioFirmware_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRadioFirmware_sBank.CanApplyTheme = False
        Me.txtRadioFirmware_sBank.CanOverrideStyle = True
        Me.txtRadioFirmware_sBank.CornerRadius = 3
        Me.txtRadioFirmware_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtRadioFirmware_sBank.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioFirmware_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioFirmware_sBank.Location = New System.Drawing.Point(141, 40)
        Me.txtRadioFirmware_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRadioFirmware_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioFirmware_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRadioFirmware_sBank.Name = "txtRadioFirmware_sBank"
        Me.txtRadioFirmware_sBank.ReadOnly = True
        Me.txtRadioFirmware_sBank.Size = New System.Drawing.Size(224, 22)
        Me.txtRadioFirmware_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtRadioFirmware_sBank.TabIndex = 123
        Me.txtRadioFirmware_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRadioFirmware_sBank.ThemeName = "Metro"
        Me.txtRadioFirmware_sBank.ThemesEnabled = False
        Me.txtRadioFirmware_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRadioFirmware_sBank.ThemeStyle.CornerRadius = 3
        Me.txtRadioFirmware_sBank.UseBorderColorOnFocus = True
        '
        'txtRadioSN_sBank
        '
        Me.txtRadioSN_sBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtRadioSN_sBank.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.txtRadioSN_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRadioSN_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioSN_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRadioSN_sBank.CanApplyTheme = False
        Me.txtRadioSN_sBank.CanOverrideStyle = True
        Me.txtRadioSN_sBank.CornerRadius = 3
        Me.txtRadioSN_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtRadioSN_sBank.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioSN_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioSN_sBank.Location = New System.Drawing.Point(141, 72)
        Me.txtRadioSN_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRadioSN_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioSN_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRadioSN_sBank.Name = "txtRadioSN_sBank"
        Me.txtRadioSN_sBank.ReadOnly = True
        Me.txtRadioSN_sBank.Size = New System.Drawing.Size(224, 22)
        Me.txtRadioSN_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtRadioSN_sBank.TabIndex = 122
        Me.txtRadioSN_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRadioSN_sBank.ThemeName = "Metro"
        Me.txtRadioSN_sBank.ThemesEnabled = False
        Me.txtRadioSN_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRadioSN_sBank.ThemeStyle.CornerRadius = 3
        Me.txtRadioSN_sBank.UseBorderColorOnFocus = True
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
        'frmRadioSb
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxRadioInfo)
        Me.Controls.Add(Me.gboxRadioConfig)
        Me.Controls.Add(Me.gboxIridiumPro)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(900, 500)
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "frmRadioSb"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumPro.ResumeLayout(False)
        Me.pnlIridiumPRO_Telemando.ResumeLayout(False)
        CType(Me.nudRadioON_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioOFF__sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioConfig.ResumeLayout(False)
        Me.gboxRadioConfig.PerformLayout()
        CType(Me.nudRadioTiempoReset_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRadioPIN_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioHardwardPeriferico_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioNumEstacion_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioIdRed_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioIdRadio_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioMinutosSinConexionCoord_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioPotencia_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioExt2.ResumeLayout(False)
        Me.gboxRadioExt2.PerformLayout()
        CType(Me.cmbRadioExt2_Nombre_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt2_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt2_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt2_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioExt3.ResumeLayout(False)
        Me.gboxRadioExt3.PerformLayout()
        CType(Me.cmbRadioExt3_Nombre_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt3_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt3_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt3_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioExt1.ResumeLayout(False)
        Me.gboxRadioExt1.PerformLayout()
        CType(Me.cmbRadioExt1_Nombre_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt1_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt1_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt1_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioInfo.ResumeLayout(False)
        Me.gboxRadioInfo.PerformLayout()
        CType(Me.txtRadioFirmware_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRadioSN_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents gboxIridiumPro As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxRadioConfig As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxRadioExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbRadioExt1_Modo_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbRadioExt1_Funcionalidad_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudRadioExt1_Temp_sBank As NumericUpDown
    Friend WithEvents gboxRadioInfo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents nudRadioOFF__sBank As NumericUpDown
    Friend WithEvents nudRadioON_sBank As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpRadio_FechaFinServicio_sBank As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents gboxRadioExt3 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudRadioMinutosSinConexionCoord_sBank As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents cmbRadioPotencia_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtRadioFirmware_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtRadioSN_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label15 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents gboxRadioExt2 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudRadioExt2_Temp_sBank As NumericUpDown
    Friend WithEvents cmbRadioExt2_Modo_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbRadioExt2_Funcionalidad_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents nudRadioExt3_Temp_sBank As NumericUpDown
    Friend WithEvents cmbRadioExt3_Modo_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbRadioExt3_Funcionalidad_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents SfComboBox3 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents SfComboBox2 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents pnlIridiumPRO_Telemando As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents cmbRadioExt1_Nombre_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label28 As Label
    Friend WithEvents cmbRadioExt2_Nombre_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label43 As Label
    Friend WithEvents cmbRadioExt3_Nombre_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label44 As Label
    Friend WithEvents nudRadioIdRed_sBank As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents nudRadioIdRadio_sBank As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents nudRadioNumEstacion_sBank As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtRadioPIN_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents cmbRadioHardwardPeriferico_sBank As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents nudRadioTiempoReset_sBank As NumericUpDown
    Friend WithEvents Label14 As Label
    Friend WithEvents Label18 As Label
End Class
