Partial Public Class frmGSMSb
	Inherits Form

	<DebuggerStepThrough>
	Private Sub InitializeComponentPart2()
		Me.Label6.Size = New System.Drawing.Size(120, 20)
		Me.Label6.TabIndex = 96
		Me.Label6.Text = "Usuario GPRS"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.nudGsmOFF_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nudGsmOFF_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.nudGsmOFF_sBank.Location = New System.Drawing.Point(347, 181)
		Me.nudGsmOFF_sBank.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
		Me.nudGsmOFF_sBank.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.nudGsmOFF_sBank.Name = "nudGsmOFF_sBank"
		Me.nudGsmOFF_sBank.Size = New System.Drawing.Size(60, 22)
		Me.nudGsmOFF_sBank.TabIndex = 23
		Me.nudGsmOFF_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.nudGsmOFF_sBank.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'txtGsmUsuarioGPRS_sBank
		'
		Me.txtGsmUsuarioGPRS_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
		Me.txtGsmUsuarioGPRS_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.txtGsmUsuarioGPRS_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.txtGsmUsuarioGPRS_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtGsmUsuarioGPRS_sBank.CanApplyTheme = False
		Me.txtGsmUsuarioGPRS_sBank.CanOverrideStyle = True
		Me.txtGsmUsuarioGPRS_sBank.CornerRadius = 3
		Me.txtGsmUsuarioGPRS_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.txtGsmUsuarioGPRS_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtGsmUsuarioGPRS_sBank.Location = New System.Drawing.Point(161, 119)
		Me.txtGsmUsuarioGPRS_sBank.Margin = New System.Windows.Forms.Padding(5)
		Me.txtGsmUsuarioGPRS_sBank.MaxLength = 16
		Me.txtGsmUsuarioGPRS_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.txtGsmUsuarioGPRS_sBank.MinimumSize = New System.Drawing.Size(10, 6)
		Me.txtGsmUsuarioGPRS_sBank.Name = "txtGsmUsuarioGPRS_sBank"
		Me.txtGsmUsuarioGPRS_sBank.Size = New System.Drawing.Size(172, 22)
		Me.txtGsmUsuarioGPRS_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
		Me.txtGsmUsuarioGPRS_sBank.TabIndex = 20
		Me.txtGsmUsuarioGPRS_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtGsmUsuarioGPRS_sBank.ThemeName = "Metro"
		Me.txtGsmUsuarioGPRS_sBank.ThemesEnabled = False
		Me.txtGsmUsuarioGPRS_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
		Me.txtGsmUsuarioGPRS_sBank.ThemeStyle.CornerRadius = 3
		Me.txtGsmUsuarioGPRS_sBank.UseBorderColorOnFocus = True
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(35, 94)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(120, 20)
		Me.Label5.TabIndex = 94
		Me.Label5.Text = "APN"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label9
		'
		Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(57, 181)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(98, 20)
		Me.Label9.TabIndex = 102
		Me.Label9.Text = "GSM ON (min)"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtGsmAPN_sBank
		'
		Me.txtGsmAPN_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
		Me.txtGsmAPN_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.txtGsmAPN_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.txtGsmAPN_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtGsmAPN_sBank.CanApplyTheme = False
		Me.txtGsmAPN_sBank.CanOverrideStyle = True
		Me.txtGsmAPN_sBank.CornerRadius = 3
		Me.txtGsmAPN_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.txtGsmAPN_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtGsmAPN_sBank.Location = New System.Drawing.Point(161, 91)
		Me.txtGsmAPN_sBank.Margin = New System.Windows.Forms.Padding(5)
		Me.txtGsmAPN_sBank.MaxLength = 16
		Me.txtGsmAPN_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.txtGsmAPN_sBank.MinimumSize = New System.Drawing.Size(10, 6)
		Me.txtGsmAPN_sBank.Name = "txtGsmAPN_sBank"
		Me.txtGsmAPN_sBank.Size = New System.Drawing.Size(135, 22)
		Me.txtGsmAPN_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
		Me.txtGsmAPN_sBank.TabIndex = 19
		Me.txtGsmAPN_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtGsmAPN_sBank.ThemeName = "Metro"
		Me.txtGsmAPN_sBank.ThemesEnabled = False
		Me.txtGsmAPN_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
		Me.txtGsmAPN_sBank.ThemeStyle.CornerRadius = 3
		Me.txtGsmAPN_sBank.UseBorderColorOnFocus = True
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(92, 64)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(63, 20)
		Me.Label4.TabIndex = 92
		Me.Label4.Text = "PUK"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(95, 36)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(60, 20)
		Me.Label3.TabIndex = 92
		Me.Label3.Text = "PIN"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtGsmPUK_sBank
		'
		Me.txtGsmPUK_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
		Me.txtGsmPUK_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.txtGsmPUK_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.txtGsmPUK_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtGsmPUK_sBank.CanApplyTheme = False
		Me.txtGsmPUK_sBank.CanOverrideStyle = True
		Me.txtGsmPUK_sBank.CornerRadius = 3
		Me.txtGsmPUK_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.txtGsmPUK_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtGsmPUK_sBank.Location = New System.Drawing.Point(161, 63)
		Me.txtGsmPUK_sBank.Margin = New System.Windows.Forms.Padding(5)
		Me.txtGsmPUK_sBank.MaxLength = 8
		Me.txtGsmPUK_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.txtGsmPUK_sBank.MinimumSize = New System.Drawing.Size(10, 6)
		Me.txtGsmPUK_sBank.Name = "txtGsmPUK_sBank"
		Me.txtGsmPUK_sBank.Size = New System.Drawing.Size(135, 22)
		Me.txtGsmPUK_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
		Me.txtGsmPUK_sBank.TabIndex = 18
		Me.txtGsmPUK_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtGsmPUK_sBank.ThemeName = "Metro"
		Me.txtGsmPUK_sBank.ThemesEnabled = False
		Me.txtGsmPUK_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
		Me.txtGsmPUK_sBank.ThemeStyle.CornerRadius = 3
		Me.txtGsmPUK_sBank.UseBorderColorOnFocus = True
		'
		'txtGsmPIN_sBank
		'
		Me.txtGsmPIN_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
		Me.txtGsmPIN_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.txtGsmPIN_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.txtGsmPIN_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtGsmPIN_sBank.CanApplyTheme = False
		Me.txtGsmPIN_sBank.CanOverrideStyle = True
		Me.txtGsmPIN_sBank.CornerRadius = 3
		Me.txtGsmPIN_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.txtGsmPIN_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtGsmPIN_sBank.Location = New System.Drawing.Point(161, 35)
		Me.txtGsmPIN_sBank.Margin = New System.Windows.Forms.Padding(5)
		Me.txtGsmPIN_sBank.MaxLength = 4
		Me.txtGsmPIN_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.txtGsmPIN_sBank.MinimumSize = New System.Drawing.Size(10, 6)
		Me.txtGsmPIN_sBank.Name = "txtGsmPIN_sBank"
		Me.txtGsmPIN_sBank.Size = New System.Drawing.Size(135, 22)
		Me.txtGsmPIN_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
		Me.txtGsmPIN_sBank.TabIndex = 17
		Me.txtGsmPIN_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtGsmPIN_sBank.ThemeName = "Metro"
		Me.txtGsmPIN_sBank.ThemesEnabled = False
		Me.txtGsmPIN_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
		Me.txtGsmPIN_sBank.ThemeStyle.CornerRadius = 3
		Me.txtGsmPIN_sBank.UseBorderColorOnFocus = True
		'
		'gboxGsmConf
		'
		Me.gboxGsmConf.BackColor = System.Drawing.Color.Transparent
		Me.gboxGsmConf.Border = New System.Windows.Forms.Padding(12)
		Me.gboxGsmConf.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmConf.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.gboxGsmConf.Controls.Add(Me.Label26)
		Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt3)
		Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt2)
		Me.gboxGsmConf.Controls.Add(Me.gboxGsmExt1)
		Me.gboxGsmConf.Controls.Add(Me.Label21)
		Me.gboxGsmConf.Controls.Add(Me.nudGsmNumEstacion_sBank)
		Me.gboxGsmConf.Controls.Add(Me.Label12)
		Me.gboxGsmConf.Controls.Add(Me.Label23)
		Me.gboxGsmConf.Controls.Add(Me.txtGsmPass_sBank)
		Me.gboxGsmConf.Controls.Add(Me.nudGsmCantidadSmsDia_sBank)
		Me.gboxGsmConf.Controls.Add(Me.Label22)
		Me.gboxGsmConf.Controls.Add(Me.cmbGsmFrecuenciaSmsDia_sBank)
		Me.gboxGsmConf.Controls.Add(Me.cmbGsmHardwardPeriferico_sBank)
		Me.gboxGsmConf.Controls.Add(Me.Label20)
		Me.gboxGsmConf.CornerRadius = 15
		Me.gboxGsmConf.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gboxGsmConf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmConf.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
		Me.gboxGsmConf.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmConf.Location = New System.Drawing.Point(3, 3)
		Me.gboxGsmConf.Name = "gboxGsmConf"
		Me.gboxGsmConf.Size = New System.Drawing.Size(889, 330)
		Me.gboxGsmConf.TabIndex = 96
		Me.gboxGsmConf.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmConf.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmConf.ThemeStyle.BorderThickness = 3
		Me.gboxGsmConf.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		'
		'Label26
		'
		Me.Label26.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Bold)
		Me.Label26.ForeColor = System.Drawing.Color.Red
		Me.Label26.Location = New System.Drawing.Point(371, 18)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(96, 34)
		Me.Label26.TabIndex = 201
		Me.Label26.Text = "B360"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label26.Visible = False
		'
		'gboxGsmExt3
		'
		Me.gboxGsmExt3.BackColor = System.Drawing.Color.Transparent
		Me.gboxGsmExt3.Border = New System.Windows.Forms.Padding(12)
		Me.gboxGsmExt3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Nombre_sBank)
		Me.gboxGsmExt3.Controls.Add(Me.Label44)
		Me.gboxGsmExt3.Controls.Add(Me.nudGsmExt3_Temp_sBank)
		Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Modo_sBank)
		Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Funcionalidad_sBank)
		Me.gboxGsmExt3.Controls.Add(Me.Label19)
		Me.gboxGsmExt3.Controls.Add(Me.Label24)
		Me.gboxGsmExt3.Controls.Add(Me.Label25)
		Me.gboxGsmExt3.CornerRadius = 15
		Me.gboxGsmExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gboxGsmExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
		Me.gboxGsmExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt3.Location = New System.Drawing.Point(590, 134)
		Me.gboxGsmExt3.Name = "gboxGsmExt3"
		Me.gboxGsmExt3.Size = New System.Drawing.Size(273, 179)
		Me.gboxGsmExt3.TabIndex = 200
		Me.gboxGsmExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt3.ThemeStyle.BorderThickness = 3
		Me.gboxGsmExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		'
		'cmbGsmExt3_Nombre_sBank
		'
		Me.cmbGsmExt3_Nombre_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
		Me.cmbGsmExt3_Nombre_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.cmbGsmExt3_Nombre_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Nombre_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.cmbGsmExt3_Nombre_sBank.CanApplyTheme = False
		Me.cmbGsmExt3_Nombre_sBank.CanOverrideStyle = True
		Me.cmbGsmExt3_Nombre_sBank.CornerRadius = 3
		Me.cmbGsmExt3_Nombre_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.cmbGsmExt3_Nombre_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Nombre_sBank.Location = New System.Drawing.Point(75, 131)
		Me.cmbGsmExt3_Nombre_sBank.Margin = New System.Windows.Forms.Padding(5)
		Me.cmbGsmExt3_Nombre_sBank.MaxLength = 16
		Me.cmbGsmExt3_Nombre_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Nombre_sBank.MinimumSize = New System.Drawing.Size(10, 6)
		Me.cmbGsmExt3_Nombre_sBank.Name = "cmbGsmExt3_Nombre_sBank"
		Me.cmbGsmExt3_Nombre_sBank.Size = New System.Drawing.Size(172, 22)
		Me.cmbGsmExt3_Nombre_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
		Me.cmbGsmExt3_Nombre_sBank.TabIndex = 16
		Me.cmbGsmExt3_Nombre_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.cmbGsmExt3_Nombre_sBank.ThemeName = "Metro"
		Me.cmbGsmExt3_Nombre_sBank.ThemesEnabled = False
		Me.cmbGsmExt3_Nombre_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
		Me.cmbGsmExt3_Nombre_sBank.ThemeStyle.CornerRadius = 3
		Me.cmbGsmExt3_Nombre_sBank.UseBorderColorOnFocus = True
		'
		'Label44
		'
		Me.Label44.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label44.Location = New System.Drawing.Point(17, 135)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(57, 15)
		Me.Label44.TabIndex = 156
		Me.Label44.Text = "Nombre"
		Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'nudGsmExt3_Temp_sBank
		'
		Me.nudGsmExt3_Temp_sBank.DecimalPlaces = 1
		Me.nudGsmExt3_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nudGsmExt3_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.nudGsmExt3_Temp_sBank.Location = New System.Drawing.Point(138, 99)
		Me.nudGsmExt3_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
		Me.nudGsmExt3_Temp_sBank.Name = "nudGsmExt3_Temp_sBank"
		Me.nudGsmExt3_Temp_sBank.Size = New System.Drawing.Size(109, 22)
		Me.nudGsmExt3_Temp_sBank.TabIndex = 15
		Me.nudGsmExt3_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'cmbGsmExt3_Modo_sBank
		'
		Me.cmbGsmExt3_Modo_sBank.AllowDropDownResize = False
		Me.cmbGsmExt3_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
		Me.cmbGsmExt3_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Modo_sBank.Location = New System.Drawing.Point(138, 66)
		Me.cmbGsmExt3_Modo_sBank.Name = "cmbGsmExt3_Modo_sBank"
		Me.cmbGsmExt3_Modo_sBank.Size = New System.Drawing.Size(109, 22)
		Me.cmbGsmExt3_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
		Me.cmbGsmExt3_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.cmbGsmExt3_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
		Me.cmbGsmExt3_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
		Me.cmbGsmExt3_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
		Me.cmbGsmExt3_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmbGsmExt3_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Modo_sBank.TabIndex = 14
		'
		'cmbGsmExt3_Funcionalidad_sBank
		'
		Me.cmbGsmExt3_Funcionalidad_sBank.AllowDropDownResize = False
		Me.cmbGsmExt3_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
		Me.cmbGsmExt3_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Funcionalidad_sBank.Location = New System.Drawing.Point(138, 35)
		Me.cmbGsmExt3_Funcionalidad_sBank.Name = "cmbGsmExt3_Funcionalidad_sBank"
		Me.cmbGsmExt3_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmbGsmExt3_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt3_Funcionalidad_sBank.TabIndex = 13
		'
		'Label19
		'
		Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.Location = New System.Drawing.Point(26, 103)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(106, 15)
		Me.Label19.TabIndex = 134
		Me.Label19.Text = "Temporización (s)"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label24
		'
		Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.Location = New System.Drawing.Point(38, 71)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(94, 15)
		Me.Label24.TabIndex = 135
		Me.Label24.Text = "Estado"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label25
		'
		Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.Location = New System.Drawing.Point(38, 39)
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
		Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Nombre_sBank)
		Me.gboxGsmExt2.Controls.Add(Me.Label43)
		Me.gboxGsmExt2.Controls.Add(Me.nudGsmExt2_Temp_sBank)
		Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Modo_sBank)
		Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Funcionalidad_sBank)
		Me.gboxGsmExt2.Controls.Add(Me.Label16)
		Me.gboxGsmExt2.Controls.Add(Me.Label17)
		Me.gboxGsmExt2.Controls.Add(Me.Label18)
		Me.gboxGsmExt2.CornerRadius = 15
		Me.gboxGsmExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gboxGsmExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
		Me.gboxGsmExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt2.Location = New System.Drawing.Point(307, 134)
		Me.gboxGsmExt2.Name = "gboxGsmExt2"
		Me.gboxGsmExt2.Size = New System.Drawing.Size(273, 179)
		Me.gboxGsmExt2.TabIndex = 199
		Me.gboxGsmExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt2.ThemeStyle.BorderThickness = 3
		Me.gboxGsmExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		'
		'cmbGsmExt2_Nombre_sBank
		'
		Me.cmbGsmExt2_Nombre_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
		Me.cmbGsmExt2_Nombre_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.cmbGsmExt2_Nombre_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Nombre_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.cmbGsmExt2_Nombre_sBank.CanApplyTheme = False
		Me.cmbGsmExt2_Nombre_sBank.CanOverrideStyle = True
		Me.cmbGsmExt2_Nombre_sBank.CornerRadius = 3
		Me.cmbGsmExt2_Nombre_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.cmbGsmExt2_Nombre_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Nombre_sBank.Location = New System.Drawing.Point(76, 131)
		Me.cmbGsmExt2_Nombre_sBank.Margin = New System.Windows.Forms.Padding(5)
		Me.cmbGsmExt2_Nombre_sBank.MaxLength = 16
		Me.cmbGsmExt2_Nombre_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Nombre_sBank.MinimumSize = New System.Drawing.Size(10, 6)
		Me.cmbGsmExt2_Nombre_sBank.Name = "cmbGsmExt2_Nombre_sBank"
		Me.cmbGsmExt2_Nombre_sBank.Size = New System.Drawing.Size(172, 22)
		Me.cmbGsmExt2_Nombre_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
		Me.cmbGsmExt2_Nombre_sBank.TabIndex = 12
		Me.cmbGsmExt2_Nombre_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.cmbGsmExt2_Nombre_sBank.ThemeName = "Metro"
		Me.cmbGsmExt2_Nombre_sBank.ThemesEnabled = False
		Me.cmbGsmExt2_Nombre_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
		Me.cmbGsmExt2_Nombre_sBank.ThemeStyle.CornerRadius = 3
		Me.cmbGsmExt2_Nombre_sBank.UseBorderColorOnFocus = True
		'
		'Label43
		'
		Me.Label43.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label43.Location = New System.Drawing.Point(18, 135)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(57, 15)
		Me.Label43.TabIndex = 156
		Me.Label43.Text = "Nombre"
		Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'nudGsmExt2_Temp_sBank
		'
		Me.nudGsmExt2_Temp_sBank.DecimalPlaces = 1
		Me.nudGsmExt2_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nudGsmExt2_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.nudGsmExt2_Temp_sBank.Location = New System.Drawing.Point(138, 99)
		Me.nudGsmExt2_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
		Me.nudGsmExt2_Temp_sBank.Name = "nudGsmExt2_Temp_sBank"
		Me.nudGsmExt2_Temp_sBank.Size = New System.Drawing.Size(109, 22)
		Me.nudGsmExt2_Temp_sBank.TabIndex = 11
		Me.nudGsmExt2_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'cmbGsmExt2_Modo_sBank
		'
		Me.cmbGsmExt2_Modo_sBank.AllowDropDownResize = False
		Me.cmbGsmExt2_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
		Me.cmbGsmExt2_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Modo_sBank.Location = New System.Drawing.Point(138, 66)
		Me.cmbGsmExt2_Modo_sBank.Name = "cmbGsmExt2_Modo_sBank"
		Me.cmbGsmExt2_Modo_sBank.Size = New System.Drawing.Size(109, 22)
		Me.cmbGsmExt2_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
		Me.cmbGsmExt2_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.cmbGsmExt2_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
		Me.cmbGsmExt2_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
		Me.cmbGsmExt2_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
		Me.cmbGsmExt2_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmbGsmExt2_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Modo_sBank.TabIndex = 10
		'
		'cmbGsmExt2_Funcionalidad_sBank
		'
		Me.cmbGsmExt2_Funcionalidad_sBank.AllowDropDownResize = False
		Me.cmbGsmExt2_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
		Me.cmbGsmExt2_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Funcionalidad_sBank.Location = New System.Drawing.Point(138, 35)
		Me.cmbGsmExt2_Funcionalidad_sBank.Name = "cmbGsmExt2_Funcionalidad_sBank"
		Me.cmbGsmExt2_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmbGsmExt2_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt2_Funcionalidad_sBank.TabIndex = 9
		'
		'Label16
		'
		Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(26, 103)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(106, 15)
		Me.Label16.TabIndex = 134
		Me.Label16.Text = "Temporización (s)"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label17
		'
		Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.Location = New System.Drawing.Point(38, 71)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(94, 15)
		Me.Label17.TabIndex = 135
		Me.Label17.Text = "Estado"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label18
		'
		Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.Location = New System.Drawing.Point(38, 39)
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
		Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Nombre_sBank)
		Me.gboxGsmExt1.Controls.Add(Me.Label28)
		Me.gboxGsmExt1.Controls.Add(Me.nudGsmExt1_Temp_sBank)
		Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Modo_sBank)
		Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Funcionalidad_sBank)
		Me.gboxGsmExt1.Controls.Add(Me.Label13)
		Me.gboxGsmExt1.Controls.Add(Me.Label14)
		Me.gboxGsmExt1.Controls.Add(Me.Label15)
		Me.gboxGsmExt1.CornerRadius = 15
		Me.gboxGsmExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gboxGsmExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
		Me.gboxGsmExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt1.Location = New System.Drawing.Point(23, 134)
		Me.gboxGsmExt1.Name = "gboxGsmExt1"
		Me.gboxGsmExt1.Size = New System.Drawing.Size(273, 179)
		Me.gboxGsmExt1.TabIndex = 198
		Me.gboxGsmExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.gboxGsmExt1.ThemeStyle.BorderThickness = 3
		Me.gboxGsmExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		'
		'cmbGsmExt1_Nombre_sBank
		'
		Me.cmbGsmExt1_Nombre_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
		Me.cmbGsmExt1_Nombre_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
		Me.cmbGsmExt1_Nombre_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Nombre_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.cmbGsmExt1_Nombre_sBank.CanApplyTheme = False
		Me.cmbGsmExt1_Nombre_sBank.CanOverrideStyle = True
		Me.cmbGsmExt1_Nombre_sBank.CornerRadius = 3
		Me.cmbGsmExt1_Nombre_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
		Me.cmbGsmExt1_Nombre_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Nombre_sBank.Location = New System.Drawing.Point(75, 131)
		Me.cmbGsmExt1_Nombre_sBank.Margin = New System.Windows.Forms.Padding(5)
		Me.cmbGsmExt1_Nombre_sBank.MaxLength = 16
		Me.cmbGsmExt1_Nombre_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Nombre_sBank.MinimumSize = New System.Drawing.Size(10, 6)
		Me.cmbGsmExt1_Nombre_sBank.Name = "cmbGsmExt1_Nombre_sBank"
		Me.cmbGsmExt1_Nombre_sBank.Size = New System.Drawing.Size(172, 22)
		Me.cmbGsmExt1_Nombre_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
		Me.cmbGsmExt1_Nombre_sBank.TabIndex = 8
		Me.cmbGsmExt1_Nombre_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.cmbGsmExt1_Nombre_sBank.ThemeName = "Metro"
		Me.cmbGsmExt1_Nombre_sBank.ThemesEnabled = False
		Me.cmbGsmExt1_Nombre_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
		Me.cmbGsmExt1_Nombre_sBank.ThemeStyle.CornerRadius = 3
		Me.cmbGsmExt1_Nombre_sBank.UseBorderColorOnFocus = True
		'
		'Label28
		'
		Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.Location = New System.Drawing.Point(17, 135)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(57, 15)
		Me.Label28.TabIndex = 140
		Me.Label28.Text = "Nombre"
		Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'nudGsmExt1_Temp_sBank
		'
		Me.nudGsmExt1_Temp_sBank.DecimalPlaces = 1
		Me.nudGsmExt1_Temp_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nudGsmExt1_Temp_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.nudGsmExt1_Temp_sBank.Location = New System.Drawing.Point(138, 99)
		Me.nudGsmExt1_Temp_sBank.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
		Me.nudGsmExt1_Temp_sBank.Name = "nudGsmExt1_Temp_sBank"
		Me.nudGsmExt1_Temp_sBank.Size = New System.Drawing.Size(109, 22)
		Me.nudGsmExt1_Temp_sBank.TabIndex = 7
		Me.nudGsmExt1_Temp_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'cmbGsmExt1_Modo_sBank
		'
		Me.cmbGsmExt1_Modo_sBank.AllowDropDownResize = False
		Me.cmbGsmExt1_Modo_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
		Me.cmbGsmExt1_Modo_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Modo_sBank.Location = New System.Drawing.Point(138, 66)
		Me.cmbGsmExt1_Modo_sBank.Name = "cmbGsmExt1_Modo_sBank"
		Me.cmbGsmExt1_Modo_sBank.Size = New System.Drawing.Size(109, 22)
		Me.cmbGsmExt1_Modo_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
		Me.cmbGsmExt1_Modo_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.cmbGsmExt1_Modo_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
		Me.cmbGsmExt1_Modo_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Modo_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Modo_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
		Me.cmbGsmExt1_Modo_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Modo_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
		Me.cmbGsmExt1_Modo_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Modo_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Modo_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmbGsmExt1_Modo_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Modo_sBank.TabIndex = 6
		'
		'cmbGsmExt1_Funcionalidad_sBank
		'
		Me.cmbGsmExt1_Funcionalidad_sBank.AllowDropDownResize = False
		Me.cmbGsmExt1_Funcionalidad_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
		Me.cmbGsmExt1_Funcionalidad_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Funcionalidad_sBank.Location = New System.Drawing.Point(138, 35)
		Me.cmbGsmExt1_Funcionalidad_sBank.Name = "cmbGsmExt1_Funcionalidad_sBank"
		Me.cmbGsmExt1_Funcionalidad_sBank.Size = New System.Drawing.Size(109, 22)
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.cmbGsmExt1_Funcionalidad_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbGsmExt1_Funcionalidad_sBank.TabIndex = 5
		'
		'Label13
		'
		Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(26, 103)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(106, 15)
		Me.Label13.TabIndex = 134
		Me.Label13.Text = "Temporización (s)"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label14
		'
		Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(38, 71)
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
		'nudGsmNumEstacion_sBank
		'
		Me.nudGsmNumEstacion_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nudGsmNumEstacion_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
		Me.nudGsmNumEstacion_sBank.Location = New System.Drawing.Point(619, 105)
		Me.nudGsmNumEstacion_sBank.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
	End Sub

End Class
