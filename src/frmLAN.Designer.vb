<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLAN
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
        Me.gboxLanConexion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudLanKeepAlive = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudLanFrecuenciaTXstatus = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudLanNumEstacion = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlLanServidorTCP = New System.Windows.Forms.Panel()
        Me.txtLanServidorIP = New System.Windows.Forms.MaskedTextBox()
        Me.nudLanServidorPuerto = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLanPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.pnlLanClienteTCP = New System.Windows.Forms.Panel()
        Me.txtLanClienteIP = New System.Windows.Forms.MaskedTextBox()
        Me.nudLanClientePuerto = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.rbtnLanServidorTCP = New System.Windows.Forms.RadioButton()
        Me.rbtnLanClienteTCP = New System.Windows.Forms.RadioButton()
        Me.gboxLanModulo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlLanModulo = New System.Windows.Forms.Panel()
        Me.txtLanModulo_Dns = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLanModulo_Gateway = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtLanModulo_Mascara = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLanModulo_IP = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbtnLanDHCP = New System.Windows.Forms.RadioButton()
        Me.rbtnLanIpEstatica = New System.Windows.Forms.RadioButton()
        Me.gboxLanSegundaConexion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlCOM_MF20 = New System.Windows.Forms.Panel()
        Me.cmbLanModBus_StopBits = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbLanModBus_Paridad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmbLanModBus_Baudios = New Syncfusion.WinForms.ListView.SfComboBox()
        CType(Me.gboxLanConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxLanConexion.SuspendLayout()
        CType(Me.nudLanKeepAlive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLanFrecuenciaTXstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLanNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLanServidorTCP.SuspendLayout()
        CType(Me.nudLanServidorPuerto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLanPass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLanClienteTCP.SuspendLayout()
        CType(Me.nudLanClientePuerto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxLanModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxLanModulo.SuspendLayout()
        Me.pnlLanModulo.SuspendLayout()
        CType(Me.gboxLanSegundaConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxLanSegundaConexion.SuspendLayout()
        Me.pnlCOM_MF20.SuspendLayout()
        CType(Me.cmbLanModBus_StopBits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLanModBus_Paridad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLanModBus_Baudios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gboxLanConexion
        '
        Me.gboxLanConexion.BackColor = System.Drawing.Color.Transparent
        Me.gboxLanConexion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxLanConexion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanConexion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxLanConexion.Controls.Add(Me.nudLanKeepAlive)
        Me.gboxLanConexion.Controls.Add(Me.Label9)
        Me.gboxLanConexion.Controls.Add(Me.nudLanFrecuenciaTXstatus)
        Me.gboxLanConexion.Controls.Add(Me.Label21)
        Me.gboxLanConexion.Controls.Add(Me.nudLanNumEstacion)
        Me.gboxLanConexion.Controls.Add(Me.Label12)
        Me.gboxLanConexion.Controls.Add(Me.Label10)
        Me.gboxLanConexion.Controls.Add(Me.pnlLanServidorTCP)
        Me.gboxLanConexion.Controls.Add(Me.txtLanPass)
        Me.gboxLanConexion.Controls.Add(Me.pnlLanClienteTCP)
        Me.gboxLanConexion.Controls.Add(Me.rbtnLanServidorTCP)
        Me.gboxLanConexion.Controls.Add(Me.rbtnLanClienteTCP)
        Me.gboxLanConexion.CornerRadius = 15
        Me.gboxLanConexion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxLanConexion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanConexion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxLanConexion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanConexion.Location = New System.Drawing.Point(12, 0)
        Me.gboxLanConexion.Name = "gboxLanConexion"
        Me.gboxLanConexion.Size = New System.Drawing.Size(876, 228)
        Me.gboxLanConexion.TabIndex = 1
        Me.gboxLanConexion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanConexion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanConexion.ThemeStyle.BorderThickness = 3
        Me.gboxLanConexion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudLanKeepAlive
        '
        Me.nudLanKeepAlive.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudLanKeepAlive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudLanKeepAlive.Location = New System.Drawing.Point(227, 66)
        Me.nudLanKeepAlive.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudLanKeepAlive.Name = "nudLanKeepAlive"
        Me.nudLanKeepAlive.Size = New System.Drawing.Size(85, 22)
        Me.nudLanKeepAlive.TabIndex = 279
        Me.nudLanKeepAlive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(48, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(175, 15)
        Me.Label9.TabIndex = 280
        Me.Label9.Text = "Keep alive (min)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudLanFrecuenciaTXstatus
        '
        Me.nudLanFrecuenciaTXstatus.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudLanFrecuenciaTXstatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudLanFrecuenciaTXstatus.Location = New System.Drawing.Point(644, 33)
        Me.nudLanFrecuenciaTXstatus.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudLanFrecuenciaTXstatus.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLanFrecuenciaTXstatus.Name = "nudLanFrecuenciaTXstatus"
        Me.nudLanFrecuenciaTXstatus.Size = New System.Drawing.Size(85, 22)
        Me.nudLanFrecuenciaTXstatus.TabIndex = 278
        Me.nudLanFrecuenciaTXstatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudLanFrecuenciaTXstatus.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(463, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 15)
        Me.Label21.TabIndex = 277
        Me.Label21.Text = "Frecuencia envío sms (h)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudLanNumEstacion
        '
        Me.nudLanNumEstacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudLanNumEstacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudLanNumEstacion.Location = New System.Drawing.Point(644, 61)
        Me.nudLanNumEstacion.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudLanNumEstacion.Name = "nudLanNumEstacion"
        Me.nudLanNumEstacion.Size = New System.Drawing.Size(85, 22)
        Me.nudLanNumEstacion.TabIndex = 156
        Me.nudLanNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(463, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 15)
        Me.Label12.TabIndex = 157
        Me.Label12.Text = "Num. Estación"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(75, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 19)
        Me.Label10.TabIndex = 155
        Me.Label10.Text = "Contraseña"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlLanServidorTCP
        '
        Me.pnlLanServidorTCP.Controls.Add(Me.txtLanServidorIP)
        Me.pnlLanServidorTCP.Controls.Add(Me.nudLanServidorPuerto)
        Me.pnlLanServidorTCP.Controls.Add(Me.Label3)
        Me.pnlLanServidorTCP.Controls.Add(Me.Label4)
        Me.pnlLanServidorTCP.Enabled = False
        Me.pnlLanServidorTCP.Location = New System.Drawing.Point(487, 127)
        Me.pnlLanServidorTCP.Name = "pnlLanServidorTCP"
        Me.pnlLanServidorTCP.Size = New System.Drawing.Size(304, 79)
        Me.pnlLanServidorTCP.TabIndex = 5
        '
        'txtLanServidorIP
        '
        Me.txtLanServidorIP.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtLanServidorIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLanServidorIP.Location = New System.Drawing.Point(157, 14)
        Me.txtLanServidorIP.Mask = "###\.###\.###\.###"
        Me.txtLanServidorIP.Name = "txtLanServidorIP"
        Me.txtLanServidorIP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLanServidorIP.Size = New System.Drawing.Size(116, 22)
        Me.txtLanServidorIP.TabIndex = 206
        Me.txtLanServidorIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLanServidorIP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'nudLanServidorPuerto
        '
        Me.nudLanServidorPuerto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudLanServidorPuerto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudLanServidorPuerto.Location = New System.Drawing.Point(157, 45)
        Me.nudLanServidorPuerto.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudLanServidorPuerto.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLanServidorPuerto.Name = "nudLanServidorPuerto"
        Me.nudLanServidorPuerto.Size = New System.Drawing.Size(85, 22)
        Me.nudLanServidorPuerto.TabIndex = 205
        Me.nudLanServidorPuerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudLanServidorPuerto.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 19)
        Me.Label3.TabIndex = 204
        Me.Label3.Text = "Puerto"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 19)
        Me.Label4.TabIndex = 203
        Me.Label4.Text = "IP local"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLanPass
        '
        Me.txtLanPass.BeforeTouchSize = New System.Drawing.Size(138, 22)
        Me.txtLanPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtLanPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLanPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLanPass.CanApplyTheme = False
        Me.txtLanPass.CanOverrideStyle = True
        Me.txtLanPass.CornerRadius = 3
        Me.txtLanPass.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtLanPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLanPass.Location = New System.Drawing.Point(227, 36)
        Me.txtLanPass.Margin = New System.Windows.Forms.Padding(5)
        Me.txtLanPass.MaxLength = 16
        Me.txtLanPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLanPass.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtLanPass.Name = "txtLanPass"
        Me.txtLanPass.Size = New System.Drawing.Size(138, 22)
        Me.txtLanPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Custom
        Me.txtLanPass.TabIndex = 154
        Me.txtLanPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLanPass.ThemeName = "Metro"
        Me.txtLanPass.ThemesEnabled = False
        Me.txtLanPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtLanPass.ThemeStyle.CornerRadius = 3
        Me.txtLanPass.UseBorderColorOnFocus = True
        '
        'pnlLanClienteTCP
        '
        Me.pnlLanClienteTCP.Controls.Add(Me.txtLanClienteIP)
        Me.pnlLanClienteTCP.Controls.Add(Me.nudLanClientePuerto)
        Me.pnlLanClienteTCP.Controls.Add(Me.Label1)
        Me.pnlLanClienteTCP.Controls.Add(Me.Label23)
        Me.pnlLanClienteTCP.Location = New System.Drawing.Point(74, 127)
        Me.pnlLanClienteTCP.Name = "pnlLanClienteTCP"
        Me.pnlLanClienteTCP.Size = New System.Drawing.Size(304, 79)
        Me.pnlLanClienteTCP.TabIndex = 4
        '
        'txtLanClienteIP
        '
        Me.txtLanClienteIP.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtLanClienteIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLanClienteIP.Location = New System.Drawing.Point(153, 13)
        Me.txtLanClienteIP.Mask = "###\.###\.###\.###"
        Me.txtLanClienteIP.Name = "txtLanClienteIP"
        Me.txtLanClienteIP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLanClienteIP.Size = New System.Drawing.Size(116, 22)
        Me.txtLanClienteIP.TabIndex = 0
        Me.txtLanClienteIP.TabStop = False
        Me.txtLanClienteIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLanClienteIP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'nudLanClientePuerto
        '
        Me.nudLanClientePuerto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudLanClientePuerto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudLanClientePuerto.Location = New System.Drawing.Point(153, 42)
        Me.nudLanClientePuerto.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudLanClientePuerto.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLanClientePuerto.Name = "nudLanClientePuerto"
        Me.nudLanClientePuerto.Size = New System.Drawing.Size(85, 22)
        Me.nudLanClientePuerto.TabIndex = 156
        Me.nudLanClientePuerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudLanClientePuerto.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 19)
        Me.Label1.TabIndex = 155
        Me.Label1.Text = "Puerto"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(14, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(122, 19)
        Me.Label23.TabIndex = 154
        Me.Label23.Text = "IP remota"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbtnLanServidorTCP
        '
        Me.rbtnLanServidorTCP.AutoSize = True
        Me.rbtnLanServidorTCP.BackColor = System.Drawing.Color.White
        Me.rbtnLanServidorTCP.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnLanServidorTCP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.rbtnLanServidorTCP.Location = New System.Drawing.Point(513, 99)
        Me.rbtnLanServidorTCP.Name = "rbtnLanServidorTCP"
        Me.rbtnLanServidorTCP.Size = New System.Drawing.Size(114, 22)
        Me.rbtnLanServidorTCP.TabIndex = 3
        Me.rbtnLanServidorTCP.Text = "Servidor TCP"
        Me.rbtnLanServidorTCP.UseVisualStyleBackColor = False
        '
        'rbtnLanClienteTCP
        '
        Me.rbtnLanClienteTCP.AutoSize = True
        Me.rbtnLanClienteTCP.BackColor = System.Drawing.Color.White
        Me.rbtnLanClienteTCP.Checked = True
        Me.rbtnLanClienteTCP.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnLanClienteTCP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.rbtnLanClienteTCP.Location = New System.Drawing.Point(104, 99)
        Me.rbtnLanClienteTCP.Name = "rbtnLanClienteTCP"
        Me.rbtnLanClienteTCP.Size = New System.Drawing.Size(106, 22)
        Me.rbtnLanClienteTCP.TabIndex = 2
        Me.rbtnLanClienteTCP.TabStop = True
        Me.rbtnLanClienteTCP.Text = "Cliente TCP"
        Me.rbtnLanClienteTCP.UseVisualStyleBackColor = False
        '
        'gboxLanModulo
        '
        Me.gboxLanModulo.BackColor = System.Drawing.Color.Transparent
        Me.gboxLanModulo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxLanModulo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanModulo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxLanModulo.Controls.Add(Me.pnlLanModulo)
        Me.gboxLanModulo.Controls.Add(Me.rbtnLanDHCP)
        Me.gboxLanModulo.Controls.Add(Me.rbtnLanIpEstatica)
        Me.gboxLanModulo.CornerRadius = 15
        Me.gboxLanModulo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxLanModulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanModulo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxLanModulo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanModulo.Location = New System.Drawing.Point(12, 234)
        Me.gboxLanModulo.Name = "gboxLanModulo"
        Me.gboxLanModulo.Size = New System.Drawing.Size(429, 235)
        Me.gboxLanModulo.TabIndex = 1
        Me.gboxLanModulo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanModulo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanModulo.ThemeStyle.BorderThickness = 3
        Me.gboxLanModulo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlLanModulo
        '
        Me.pnlLanModulo.Controls.Add(Me.txtLanModulo_Dns)
        Me.pnlLanModulo.Controls.Add(Me.Label7)
        Me.pnlLanModulo.Controls.Add(Me.txtLanModulo_Gateway)
        Me.pnlLanModulo.Controls.Add(Me.Label8)
        Me.pnlLanModulo.Controls.Add(Me.txtLanModulo_Mascara)
        Me.pnlLanModulo.Controls.Add(Me.Label6)
        Me.pnlLanModulo.Controls.Add(Me.txtLanModulo_IP)
        Me.pnlLanModulo.Controls.Add(Me.Label5)
        Me.pnlLanModulo.Location = New System.Drawing.Point(23, 68)
        Me.pnlLanModulo.Name = "pnlLanModulo"
        Me.pnlLanModulo.Size = New System.Drawing.Size(252, 136)
        Me.pnlLanModulo.TabIndex = 2
        '
        'txtLanModulo_Dns
        '
        Me.txtLanModulo_Dns.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtLanModulo_Dns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLanModulo_Dns.Location = New System.Drawing.Point(114, 96)
        Me.txtLanModulo_Dns.Mask = "###\.###\.###\.###"
        Me.txtLanModulo_Dns.Name = "txtLanModulo_Dns"
        Me.txtLanModulo_Dns.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLanModulo_Dns.Size = New System.Drawing.Size(116, 22)
        Me.txtLanModulo_Dns.TabIndex = 210
        Me.txtLanModulo_Dns.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLanModulo_Dns.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 19)
        Me.Label7.TabIndex = 209
        Me.Label7.Text = "DNS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLanModulo_Gateway
        '
        Me.txtLanModulo_Gateway.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtLanModulo_Gateway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLanModulo_Gateway.Location = New System.Drawing.Point(114, 68)
        Me.txtLanModulo_Gateway.Mask = "###\.###\.###\.###"
        Me.txtLanModulo_Gateway.Name = "txtLanModulo_Gateway"
        Me.txtLanModulo_Gateway.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLanModulo_Gateway.Size = New System.Drawing.Size(116, 22)
        Me.txtLanModulo_Gateway.TabIndex = 208
        Me.txtLanModulo_Gateway.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLanModulo_Gateway.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 19)
        Me.Label8.TabIndex = 207
        Me.Label8.Text = "Gateway"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLanModulo_Mascara
        '
        Me.txtLanModulo_Mascara.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtLanModulo_Mascara.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLanModulo_Mascara.Location = New System.Drawing.Point(114, 40)
        Me.txtLanModulo_Mascara.Mask = "###\.###\.###\.###"
        Me.txtLanModulo_Mascara.Name = "txtLanModulo_Mascara"
        Me.txtLanModulo_Mascara.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLanModulo_Mascara.Size = New System.Drawing.Size(116, 22)
        Me.txtLanModulo_Mascara.TabIndex = 206
        Me.txtLanModulo_Mascara.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLanModulo_Mascara.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 19)
        Me.Label6.TabIndex = 205
        Me.Label6.Text = "Subred"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLanModulo_IP
        '
        Me.txtLanModulo_IP.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtLanModulo_IP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLanModulo_IP.Location = New System.Drawing.Point(114, 12)
        Me.txtLanModulo_IP.Mask = "###\.###\.###\.###"
        Me.txtLanModulo_IP.Name = "txtLanModulo_IP"
        Me.txtLanModulo_IP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLanModulo_IP.Size = New System.Drawing.Size(116, 22)
        Me.txtLanModulo_IP.TabIndex = 204
        Me.txtLanModulo_IP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLanModulo_IP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 19)
        Me.Label5.TabIndex = 203
        Me.Label5.Text = "IP"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbtnLanDHCP
        '
        Me.rbtnLanDHCP.AutoSize = True
        Me.rbtnLanDHCP.BackColor = System.Drawing.Color.White
        Me.rbtnLanDHCP.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnLanDHCP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.rbtnLanDHCP.Location = New System.Drawing.Point(311, 40)
        Me.rbtnLanDHCP.Name = "rbtnLanDHCP"
        Me.rbtnLanDHCP.Size = New System.Drawing.Size(67, 22)
        Me.rbtnLanDHCP.TabIndex = 1
        Me.rbtnLanDHCP.Text = "DHCP"
        Me.rbtnLanDHCP.UseVisualStyleBackColor = False
        '
        'rbtnLanIpEstatica
        '
        Me.rbtnLanIpEstatica.AutoSize = True
        Me.rbtnLanIpEstatica.BackColor = System.Drawing.Color.White
        Me.rbtnLanIpEstatica.Checked = True
        Me.rbtnLanIpEstatica.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnLanIpEstatica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.rbtnLanIpEstatica.Location = New System.Drawing.Point(119, 40)
        Me.rbtnLanIpEstatica.Name = "rbtnLanIpEstatica"
        Me.rbtnLanIpEstatica.Size = New System.Drawing.Size(111, 22)
        Me.rbtnLanIpEstatica.TabIndex = 0
        Me.rbtnLanIpEstatica.TabStop = True
        Me.rbtnLanIpEstatica.Text = "IP ESTÁTICA"
        Me.rbtnLanIpEstatica.UseVisualStyleBackColor = False
        '
        'gboxLanSegundaConexion
        '
        Me.gboxLanSegundaConexion.BackColor = System.Drawing.Color.Transparent
        Me.gboxLanSegundaConexion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxLanSegundaConexion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanSegundaConexion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxLanSegundaConexion.Controls.Add(Me.pnlCOM_MF20)
        Me.gboxLanSegundaConexion.CornerRadius = 15
        Me.gboxLanSegundaConexion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxLanSegundaConexion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanSegundaConexion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxLanSegundaConexion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanSegundaConexion.Location = New System.Drawing.Point(447, 234)
        Me.gboxLanSegundaConexion.Name = "gboxLanSegundaConexion"
        Me.gboxLanSegundaConexion.Size = New System.Drawing.Size(441, 235)
        Me.gboxLanSegundaConexion.TabIndex = 2
        Me.gboxLanSegundaConexion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanSegundaConexion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxLanSegundaConexion.ThemeStyle.BorderThickness = 3
        Me.gboxLanSegundaConexion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlCOM_MF20
        '
        Me.pnlCOM_MF20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCOM_MF20.Controls.Add(Me.cmbLanModBus_StopBits)
        Me.pnlCOM_MF20.Controls.Add(Me.Label2)
        Me.pnlCOM_MF20.Controls.Add(Me.Label14)
        Me.pnlCOM_MF20.Controls.Add(Me.cmbLanModBus_Paridad)
        Me.pnlCOM_MF20.Controls.Add(Me.Label52)
        Me.pnlCOM_MF20.Controls.Add(Me.cmbLanModBus_Baudios)
        Me.pnlCOM_MF20.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCOM_MF20.Location = New System.Drawing.Point(52, 65)
        Me.pnlCOM_MF20.Name = "pnlCOM_MF20"
        Me.pnlCOM_MF20.Size = New System.Drawing.Size(304, 119)
        Me.pnlCOM_MF20.TabIndex = 107
        '
        'cmbLanModBus_StopBits
        '
        Me.cmbLanModBus_StopBits.AllowDropDownResize = False
        Me.cmbLanModBus_StopBits.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbLanModBus_StopBits.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_StopBits.Location = New System.Drawing.Point(164, 67)
        Me.cmbLanModBus_StopBits.Name = "cmbLanModBus_StopBits"
        Me.cmbLanModBus_StopBits.Size = New System.Drawing.Size(109, 22)
        Me.cmbLanModBus_StopBits.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbLanModBus_StopBits.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbLanModBus_StopBits.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbLanModBus_StopBits.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_StopBits.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_StopBits.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbLanModBus_StopBits.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_StopBits.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_StopBits.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbLanModBus_StopBits.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_StopBits.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_StopBits.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbLanModBus_StopBits.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_StopBits.TabIndex = 151
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(65, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 15)
        Me.Label2.TabIndex = 154
        Me.Label2.Text = "Paridad"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(52, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(107, 15)
        Me.Label14.TabIndex = 153
        Me.Label14.Text = "Stopbits"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLanModBus_Paridad
        '
        Me.cmbLanModBus_Paridad.AllowDropDownResize = False
        Me.cmbLanModBus_Paridad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbLanModBus_Paridad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_Paridad.Location = New System.Drawing.Point(164, 41)
        Me.cmbLanModBus_Paridad.Name = "cmbLanModBus_Paridad"
        Me.cmbLanModBus_Paridad.Size = New System.Drawing.Size(109, 22)
        Me.cmbLanModBus_Paridad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbLanModBus_Paridad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbLanModBus_Paridad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbLanModBus_Paridad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_Paridad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_Paridad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbLanModBus_Paridad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_Paridad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_Paridad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbLanModBus_Paridad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_Paridad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_Paridad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbLanModBus_Paridad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_Paridad.TabIndex = 150
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(65, 20)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(94, 15)
        Me.Label52.TabIndex = 152
        Me.Label52.Text = "Baudios"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLanModBus_Baudios
        '
        Me.cmbLanModBus_Baudios.AllowDropDownResize = False
        Me.cmbLanModBus_Baudios.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbLanModBus_Baudios.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_Baudios.Location = New System.Drawing.Point(164, 16)
        Me.cmbLanModBus_Baudios.Name = "cmbLanModBus_Baudios"
        Me.cmbLanModBus_Baudios.Size = New System.Drawing.Size(109, 22)
        Me.cmbLanModBus_Baudios.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbLanModBus_Baudios.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbLanModBus_Baudios.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbLanModBus_Baudios.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_Baudios.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_Baudios.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbLanModBus_Baudios.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_Baudios.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_Baudios.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbLanModBus_Baudios.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_Baudios.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLanModBus_Baudios.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbLanModBus_Baudios.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLanModBus_Baudios.TabIndex = 149
        '
        'frmLAN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxLanSegundaConexion)
        Me.Controls.Add(Me.gboxLanModulo)
        Me.Controls.Add(Me.gboxLanConexion)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(900, 520)
        Me.Name = "frmLAN"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxLanConexion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxLanConexion.ResumeLayout(False)
        Me.gboxLanConexion.PerformLayout()
        CType(Me.nudLanKeepAlive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLanFrecuenciaTXstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLanNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLanServidorTCP.ResumeLayout(False)
        Me.pnlLanServidorTCP.PerformLayout()
        CType(Me.nudLanServidorPuerto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLanPass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLanClienteTCP.ResumeLayout(False)
        Me.pnlLanClienteTCP.PerformLayout()
        CType(Me.nudLanClientePuerto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxLanModulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxLanModulo.ResumeLayout(False)
        Me.gboxLanModulo.PerformLayout()
        Me.pnlLanModulo.ResumeLayout(False)
        Me.pnlLanModulo.PerformLayout()
        CType(Me.gboxLanSegundaConexion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxLanSegundaConexion.ResumeLayout(False)
        Me.pnlCOM_MF20.ResumeLayout(False)
        CType(Me.cmbLanModBus_StopBits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLanModBus_Paridad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLanModBus_Baudios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gboxLanConexion As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxLanModulo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents rbtnLanIpEstatica As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnLanDHCP As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnLanServidorTCP As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnLanClienteTCP As System.Windows.Forms.RadioButton
    Friend WithEvents pnlLanServidorTCP As System.Windows.Forms.Panel
    Friend WithEvents pnlLanClienteTCP As System.Windows.Forms.Panel
    Friend WithEvents pnlLanModulo As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents nudLanClientePuerto As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtLanClienteIP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtLanServidorIP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents nudLanServidorPuerto As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLanModulo_Dns As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLanModulo_Gateway As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtLanModulo_Mascara As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLanModulo_IP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gboxLanSegundaConexion As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents pnlCOM_MF20 As System.Windows.Forms.Panel
    Friend WithEvents cmbLanModBus_StopBits As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbLanModBus_Paridad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cmbLanModBus_Baudios As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLanPass As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents nudLanNumEstacion As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents nudLanFrecuenciaTXstatus As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents nudLanKeepAlive As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
