<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmModbus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.cmbModBus_Paridad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbModBus_Baudios = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.picComIdModbus = New System.Windows.Forms.PictureBox()
        Me.nudIdModbus = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.gboxModbusExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtModbusExt2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudAisExt2_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudModbusExt2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbModbusExt2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbModbusExt2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbModbus_StopBits = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.gboxModbusExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtModbusExt3_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudModbusExt3_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbModbusExt3_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbModbusExt3_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gboxModbusExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtModbusExt1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.nudAisExt1_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudModbusExt1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbModbusExt1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbModbusExt1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SfComboBox3 = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.SfComboBox2 = New Syncfusion.WinForms.ListView.SfComboBox()
        CType(Me.cmbModBus_Paridad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModBus_Baudios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picComIdModbus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIdModbus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxModbusExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxModbusExt2.SuspendLayout()
        CType(Me.txtModbusExt2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudModbusExt2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModbusExt2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModbusExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModbus_StopBits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxModbusExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxModbusExt3.SuspendLayout()
        CType(Me.txtModbusExt3_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudModbusExt3_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModbusExt3_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModbusExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxModbusExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxModbusExt1.SuspendLayout()
        CType(Me.txtModbusExt1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudModbusExt1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModbusExt1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModbusExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SfComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbModBus_Paridad
        '
        Me.cmbModBus_Paridad.AllowDropDownResize = False
        Me.cmbModBus_Paridad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModBus_Paridad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModBus_Paridad.Location = New System.Drawing.Point(118, 164)
        Me.cmbModBus_Paridad.Name = "cmbModBus_Paridad"
        Me.cmbModBus_Paridad.Size = New System.Drawing.Size(109, 22)
        Me.cmbModBus_Paridad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModBus_Paridad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModBus_Paridad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModBus_Paridad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModBus_Paridad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModBus_Paridad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModBus_Paridad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModBus_Paridad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModBus_Paridad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModBus_Paridad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModBus_Paridad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModBus_Paridad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModBus_Paridad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModBus_Paridad.TabIndex = 232
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 169)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 15)
        Me.Label5.TabIndex = 234
        Me.Label5.Text = "Paridad"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbModBus_Baudios
        '
        Me.cmbModBus_Baudios.AllowDropDownResize = False
        Me.cmbModBus_Baudios.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModBus_Baudios.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModBus_Baudios.Location = New System.Drawing.Point(118, 137)
        Me.cmbModBus_Baudios.Name = "cmbModBus_Baudios"
        Me.cmbModBus_Baudios.Size = New System.Drawing.Size(109, 22)
        Me.cmbModBus_Baudios.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModBus_Baudios.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModBus_Baudios.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModBus_Baudios.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModBus_Baudios.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModBus_Baudios.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModBus_Baudios.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModBus_Baudios.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModBus_Baudios.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModBus_Baudios.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModBus_Baudios.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModBus_Baudios.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModBus_Baudios.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModBus_Baudios.TabIndex = 231
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 15)
        Me.Label10.TabIndex = 233
        Me.Label10.Text = "Baudios"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picComIdModbus
        '
        Me.picComIdModbus.Image = My.Resources.Resources.icoAweInfo
        Me.picComIdModbus.Location = New System.Drawing.Point(197, 68)
        Me.picComIdModbus.Name = "picComIdModbus"
        Me.picComIdModbus.Size = New System.Drawing.Size(30, 29)
        Me.picComIdModbus.TabIndex = 230
        Me.picComIdModbus.TabStop = False
        Me.picComIdModbus.Visible = False
        '
        'nudIdModbus
        '
        Me.nudIdModbus.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudIdModbus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudIdModbus.Location = New System.Drawing.Point(116, 71)
        Me.nudIdModbus.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIdModbus.Name = "nudIdModbus"
        Me.nudIdModbus.Size = New System.Drawing.Size(78, 22)
        Me.nudIdModbus.TabIndex = 229
        Me.nudIdModbus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(23, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 22)
        Me.Label7.TabIndex = 228
        Me.Label7.Text = "ID modbus"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label24.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(101, 353)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(259, 34)
        Me.Label24.TabIndex = 142
        Me.Label24.Text = "B360 - MODBUS"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'gboxModbusExt2
        '
        Me.gboxModbusExt2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gboxModbusExt2.BackColor = System.Drawing.Color.Transparent
        Me.gboxModbusExt2.Border = New System.Windows.Forms.Padding(5)
        Me.gboxModbusExt2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt2.BorderGap = 5
        Me.gboxModbusExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxModbusExt2.Controls.Add(Me.Label37)
        Me.gboxModbusExt2.Controls.Add(Me.txtModbusExt2_Nombre)
        Me.gboxModbusExt2.Controls.Add(Me.nudAisExt2_TempMinutos)
        Me.gboxModbusExt2.Controls.Add(Me.Label3)
        Me.gboxModbusExt2.Controls.Add(Me.nudModbusExt2_Temp)
        Me.gboxModbusExt2.Controls.Add(Me.cmbModbusExt2_Modo)
        Me.gboxModbusExt2.Controls.Add(Me.cmbModbusExt2_Funcionalidad)
        Me.gboxModbusExt2.Controls.Add(Me.Label6)
        Me.gboxModbusExt2.Controls.Add(Me.Label8)
        Me.gboxModbusExt2.Controls.Add(Me.Label9)
        Me.gboxModbusExt2.CornerRadius = 15
        Me.gboxModbusExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxModbusExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxModbusExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt2.Location = New System.Drawing.Point(578, 55)
        Me.gboxModbusExt2.Name = "gboxModbusExt2"
        Me.gboxModbusExt2.Size = New System.Drawing.Size(300, 200)
        Me.gboxModbusExt2.TabIndex = 103
        Me.gboxModbusExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt2.ThemeStyle.BorderThickness = 3
        Me.gboxModbusExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(23, 157)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(112, 15)
        Me.Label37.TabIndex = 283
        Me.Label37.Text = "Temporización (min)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.Visible = False
        '
        'txtModbusExt2_Nombre
        '
        Me.txtModbusExt2_Nombre.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.txtModbusExt2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtModbusExt2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtModbusExt2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModbusExt2_Nombre.CanApplyTheme = False
        Me.txtModbusExt2_Nombre.CanOverrideStyle = True
        Me.txtModbusExt2_Nombre.CornerRadius = 3
        Me.txtModbusExt2_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtModbusExt2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModbusExt2_Nombre.Location = New System.Drawing.Point(78, 125)
        Me.txtModbusExt2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtModbusExt2_Nombre.MaxLength = 16
        Me.txtModbusExt2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtModbusExt2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtModbusExt2_Nombre.Name = "txtModbusExt2_Nombre"
        Me.txtModbusExt2_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.txtModbusExt2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtModbusExt2_Nombre.TabIndex = 143
        Me.txtModbusExt2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtModbusExt2_Nombre.ThemeName = "Metro"
        Me.txtModbusExt2_Nombre.ThemesEnabled = False
        Me.txtModbusExt2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtModbusExt2_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtModbusExt2_Nombre.UseBorderColorOnFocus = True
        '
        'nudAisExt2_TempMinutos
        '
        Me.nudAisExt2_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt2_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt2_TempMinutos.Location = New System.Drawing.Point(141, 154)
        Me.nudAisExt2_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt2_TempMinutos.Name = "nudAisExt2_TempMinutos"
        Me.nudAisExt2_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt2_TempMinutos.TabIndex = 284
        Me.nudAisExt2_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt2_TempMinutos.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 15)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "Nombre"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudModbusExt2_Temp
        '
        Me.nudModbusExt2_Temp.DecimalPlaces = 1
        Me.nudModbusExt2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudModbusExt2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudModbusExt2_Temp.Location = New System.Drawing.Point(141, 96)
        Me.nudModbusExt2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudModbusExt2_Temp.Name = "nudModbusExt2_Temp"
        Me.nudModbusExt2_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudModbusExt2_Temp.TabIndex = 140
        Me.nudModbusExt2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbModbusExt2_Modo
        '
        Me.cmbModbusExt2_Modo.AllowDropDownResize = False
        Me.cmbModbusExt2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModbusExt2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt2_Modo.Location = New System.Drawing.Point(141, 65)
        Me.cmbModbusExt2_Modo.Name = "cmbModbusExt2_Modo"
        Me.cmbModbusExt2_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbModbusExt2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModbusExt2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModbusExt2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModbusExt2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModbusExt2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModbusExt2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt2_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModbusExt2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt2_Modo.TabIndex = 139
        '
        'cmbModbusExt2_Funcionalidad
        '
        Me.cmbModbusExt2_Funcionalidad.AllowDropDownResize = False
        Me.cmbModbusExt2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModbusExt2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt2_Funcionalidad.Location = New System.Drawing.Point(141, 36)
        Me.cmbModbusExt2_Funcionalidad.Name = "cmbModbusExt2_Funcionalidad"
        Me.cmbModbusExt2_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbModbusExt2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModbusExt2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModbusExt2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModbusExt2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModbusExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModbusExt2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt2_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModbusExt2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt2_Funcionalidad.TabIndex = 138
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(29, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 15)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Temporización (s)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(41, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 15)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "Estado"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(41, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 15)
        Me.Label9.TabIndex = 137
        Me.Label9.Text = "Funcionalidad"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbModbus_StopBits
        '
        Me.cmbModbus_StopBits.AllowDropDownResize = False
        Me.cmbModbus_StopBits.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModbus_StopBits.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbus_StopBits.Location = New System.Drawing.Point(118, 192)
        Me.cmbModbus_StopBits.Name = "cmbModbus_StopBits"
        Me.cmbModbus_StopBits.Size = New System.Drawing.Size(109, 22)
        Me.cmbModbus_StopBits.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModbus_StopBits.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModbus_StopBits.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModbus_StopBits.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbus_StopBits.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbus_StopBits.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModbus_StopBits.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbus_StopBits.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbus_StopBits.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModbus_StopBits.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbus_StopBits.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbus_StopBits.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModbus_StopBits.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbus_StopBits.TabIndex = 133
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(22, 196)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 15)
        Me.Label20.TabIndex = 132
        Me.Label20.Text = "Stop Bits"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxModbusExt3
        '
        Me.gboxModbusExt3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gboxModbusExt3.BackColor = System.Drawing.Color.Transparent
        Me.gboxModbusExt3.Border = New System.Windows.Forms.Padding(5)
        Me.gboxModbusExt3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt3.BorderGap = 5
        Me.gboxModbusExt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxModbusExt3.Controls.Add(Me.Label1)
        Me.gboxModbusExt3.Controls.Add(Me.txtModbusExt3_Nombre)
        Me.gboxModbusExt3.Controls.Add(Me.Label4)
        Me.gboxModbusExt3.Controls.Add(Me.nudModbusExt3_Temp)
        Me.gboxModbusExt3.Controls.Add(Me.cmbModbusExt3_Modo)
        Me.gboxModbusExt3.Controls.Add(Me.cmbModbusExt3_Funcionalidad)
        Me.gboxModbusExt3.Controls.Add(Me.Label11)
        Me.gboxModbusExt3.Controls.Add(Me.Label16)
        Me.gboxModbusExt3.Controls.Add(Me.Label17)
        Me.gboxModbusExt3.CornerRadius = 15
        Me.gboxModbusExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxModbusExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxModbusExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt3.Location = New System.Drawing.Point(578, 310)
        Me.gboxModbusExt3.Name = "gboxModbusExt3"
        Me.gboxModbusExt3.Size = New System.Drawing.Size(273, 178)
        Me.gboxModbusExt3.TabIndex = 104
        Me.gboxModbusExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt3.ThemeStyle.BorderThickness = 3
        Me.gboxModbusExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt3.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(40, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 23)
        Me.Label1.TabIndex = 235
        Me.Label1.Text = "INVISIBLE, NO SE USA!!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'txtModbusExt3_Nombre
        '
        Me.txtModbusExt3_Nombre.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.txtModbusExt3_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtModbusExt3_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtModbusExt3_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModbusExt3_Nombre.CanApplyTheme = False
        Me.txtModbusExt3_Nombre.CanOverrideStyle = True
        Me.txtModbusExt3_Nombre.CornerRadius = 3
        Me.txtModbusExt3_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtModbusExt3_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModbusExt3_Nombre.Location = New System.Drawing.Point(78, 137)
        Me.txtModbusExt3_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtModbusExt3_Nombre.MaxLength = 16
        Me.txtModbusExt3_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtModbusExt3_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtModbusExt3_Nombre.Name = "txtModbusExt3_Nombre"
        Me.txtModbusExt3_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.txtModbusExt3_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtModbusExt3_Nombre.TabIndex = 143
        Me.txtModbusExt3_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtModbusExt3_Nombre.ThemeName = "Metro"
        Me.txtModbusExt3_Nombre.ThemesEnabled = False
        Me.txtModbusExt3_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtModbusExt3_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtModbusExt3_Nombre.UseBorderColorOnFocus = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 144
        Me.Label4.Text = "Nombre"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudModbusExt3_Temp
        '
        Me.nudModbusExt3_Temp.DecimalPlaces = 1
        Me.nudModbusExt3_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudModbusExt3_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudModbusExt3_Temp.Location = New System.Drawing.Point(141, 107)
        Me.nudModbusExt3_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudModbusExt3_Temp.Name = "nudModbusExt3_Temp"
        Me.nudModbusExt3_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudModbusExt3_Temp.TabIndex = 140
        Me.nudModbusExt3_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbModbusExt3_Modo
        '
        Me.cmbModbusExt3_Modo.AllowDropDownResize = False
        Me.cmbModbusExt3_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModbusExt3_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt3_Modo.Location = New System.Drawing.Point(141, 74)
        Me.cmbModbusExt3_Modo.Name = "cmbModbusExt3_Modo"
        Me.cmbModbusExt3_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbModbusExt3_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModbusExt3_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModbusExt3_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModbusExt3_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt3_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt3_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModbusExt3_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt3_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt3_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModbusExt3_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt3_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt3_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModbusExt3_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt3_Modo.TabIndex = 139
        '
        'cmbModbusExt3_Funcionalidad
        '
        Me.cmbModbusExt3_Funcionalidad.AllowDropDownResize = False
        Me.cmbModbusExt3_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModbusExt3_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt3_Funcionalidad.Location = New System.Drawing.Point(141, 43)
        Me.cmbModbusExt3_Funcionalidad.Name = "cmbModbusExt3_Funcionalidad"
        Me.cmbModbusExt3_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbModbusExt3_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModbusExt3_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModbusExt3_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModbusExt3_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt3_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModbusExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModbusExt3_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt3_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt3_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModbusExt3_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt3_Funcionalidad.TabIndex = 138
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(29, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 15)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Temporización (s)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(41, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 15)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Estado"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(41, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 15)
        Me.Label17.TabIndex = 137
        Me.Label17.Text = "Funcionalidad"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxModbusExt1
        '
        Me.gboxModbusExt1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gboxModbusExt1.BackColor = System.Drawing.Color.Transparent
        Me.gboxModbusExt1.Border = New System.Windows.Forms.Padding(5)
        Me.gboxModbusExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt1.BorderGap = 5
        Me.gboxModbusExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxModbusExt1.Controls.Add(Me.Label36)
        Me.gboxModbusExt1.Controls.Add(Me.txtModbusExt1_Nombre)
        Me.gboxModbusExt1.Controls.Add(Me.nudAisExt1_TempMinutos)
        Me.gboxModbusExt1.Controls.Add(Me.Label28)
        Me.gboxModbusExt1.Controls.Add(Me.nudModbusExt1_Temp)
        Me.gboxModbusExt1.Controls.Add(Me.cmbModbusExt1_Modo)
        Me.gboxModbusExt1.Controls.Add(Me.cmbModbusExt1_Funcionalidad)
        Me.gboxModbusExt1.Controls.Add(Me.Label13)
        Me.gboxModbusExt1.Controls.Add(Me.Label12)
        Me.gboxModbusExt1.Controls.Add(Me.Label2)
        Me.gboxModbusExt1.CornerRadius = 15
        Me.gboxModbusExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxModbusExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxModbusExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt1.Location = New System.Drawing.Point(264, 55)
        Me.gboxModbusExt1.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxModbusExt1.Name = "gboxModbusExt1"
        Me.gboxModbusExt1.Size = New System.Drawing.Size(300, 200)
        Me.gboxModbusExt1.TabIndex = 99
        Me.gboxModbusExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxModbusExt1.ThemeStyle.BorderThickness = 3
        Me.gboxModbusExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(20, 156)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 15)
        Me.Label36.TabIndex = 281
        Me.Label36.Text = "Temporización (min)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.Visible = False
        '
        'txtModbusExt1_Nombre
        '
        Me.txtModbusExt1_Nombre.BeforeTouchSize = New System.Drawing.Size(172, 22)
        Me.txtModbusExt1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtModbusExt1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtModbusExt1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModbusExt1_Nombre.CanApplyTheme = False
        Me.txtModbusExt1_Nombre.CanOverrideStyle = True
        Me.txtModbusExt1_Nombre.CornerRadius = 3
        Me.txtModbusExt1_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtModbusExt1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModbusExt1_Nombre.Location = New System.Drawing.Point(75, 125)
        Me.txtModbusExt1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtModbusExt1_Nombre.MaxLength = 16
        Me.txtModbusExt1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtModbusExt1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtModbusExt1_Nombre.Name = "txtModbusExt1_Nombre"
        Me.txtModbusExt1_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.txtModbusExt1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtModbusExt1_Nombre.TabIndex = 141
        Me.txtModbusExt1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtModbusExt1_Nombre.ThemeName = "Metro"
        Me.txtModbusExt1_Nombre.ThemesEnabled = False
        Me.txtModbusExt1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtModbusExt1_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtModbusExt1_Nombre.UseBorderColorOnFocus = True
        '
        'nudAisExt1_TempMinutos
        '
        Me.nudAisExt1_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt1_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt1_TempMinutos.Location = New System.Drawing.Point(138, 154)
        Me.nudAisExt1_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt1_TempMinutos.Name = "nudAisExt1_TempMinutos"
        Me.nudAisExt1_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt1_TempMinutos.TabIndex = 282
        Me.nudAisExt1_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt1_TempMinutos.Visible = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(17, 129)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 15)
        Me.Label28.TabIndex = 142
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudModbusExt1_Temp
        '
        Me.nudModbusExt1_Temp.DecimalPlaces = 1
        Me.nudModbusExt1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudModbusExt1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudModbusExt1_Temp.Location = New System.Drawing.Point(138, 96)
        Me.nudModbusExt1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudModbusExt1_Temp.Name = "nudModbusExt1_Temp"
        Me.nudModbusExt1_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudModbusExt1_Temp.TabIndex = 133
        Me.nudModbusExt1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbModbusExt1_Modo
        '
        Me.cmbModbusExt1_Modo.AllowDropDownResize = False
        Me.cmbModbusExt1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModbusExt1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt1_Modo.Location = New System.Drawing.Point(138, 65)
        Me.cmbModbusExt1_Modo.Name = "cmbModbusExt1_Modo"
        Me.cmbModbusExt1_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbModbusExt1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModbusExt1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModbusExt1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModbusExt1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModbusExt1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModbusExt1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt1_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModbusExt1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt1_Modo.TabIndex = 132
        '
        'cmbModbusExt1_Funcionalidad
        '
        Me.cmbModbusExt1_Funcionalidad.AllowDropDownResize = False
        Me.cmbModbusExt1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbModbusExt1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt1_Funcionalidad.Location = New System.Drawing.Point(138, 36)
        Me.cmbModbusExt1_Funcionalidad.Name = "cmbModbusExt1_Funcionalidad"
        Me.cmbModbusExt1_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbModbusExt1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbModbusExt1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbModbusExt1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbModbusExt1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbModbusExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbModbusExt1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt1_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbModbusExt1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbModbusExt1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModbusExt1_Funcionalidad.TabIndex = 131
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(26, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 15)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Temporización (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(38, 70)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 15)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "Estado"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 40)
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
        'frmModbus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbModBus_Paridad)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.gboxModbusExt1)
        Me.Controls.Add(Me.cmbModBus_Baudios)
        Me.Controls.Add(Me.gboxModbusExt2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.gboxModbusExt3)
        Me.Controls.Add(Me.picComIdModbus)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.nudIdModbus)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmbModbus_StopBits)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(900, 500)
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "frmModbus"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.cmbModBus_Paridad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModBus_Baudios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picComIdModbus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIdModbus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxModbusExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxModbusExt2.ResumeLayout(False)
        Me.gboxModbusExt2.PerformLayout()
        CType(Me.txtModbusExt2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudModbusExt2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModbusExt2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModbusExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModbus_StopBits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxModbusExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxModbusExt3.ResumeLayout(False)
        Me.gboxModbusExt3.PerformLayout()
        CType(Me.txtModbusExt3_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudModbusExt3_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModbusExt3_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModbusExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxModbusExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxModbusExt1.ResumeLayout(False)
        Me.gboxModbusExt1.PerformLayout()
        CType(Me.txtModbusExt1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudModbusExt1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModbusExt1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModbusExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SfComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents gboxModbusExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbModbusExt1_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbModbusExt1_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudModbusExt1_Temp As System.Windows.Forms.NumericUpDown
    Friend WithEvents gboxModbusExt3 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents cmbModbus_StopBits As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents gboxModbusExt2 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudModbusExt2_Temp As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbModbusExt2_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbModbusExt2_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents nudModbusExt3_Temp As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbModbusExt3_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbModbusExt3_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents SfComboBox3 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents SfComboBox2 As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtModbusExt2_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtModbusExt3_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtModbusExt1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents picComIdModbus As System.Windows.Forms.PictureBox
    Friend WithEvents nudIdModbus As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbModBus_Paridad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbModBus_Baudios As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents nudAisExt2_TempMinutos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents nudAisExt1_TempMinutos As System.Windows.Forms.NumericUpDown
End Class
