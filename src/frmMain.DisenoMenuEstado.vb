Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'lblIPpublica
        '
        Me.lblIPpublica.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPpublica.Location = New System.Drawing.Point(1, 4)
        Me.lblIPpublica.Name = "lblIPpublica"
        Me.lblIPpublica.Size = New System.Drawing.Size(64, 14)
        Me.lblIPpublica.TabIndex = 199
        Me.lblIPpublica.Text = "IP pública:"
        Me.lblIPpublica.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTimeoutComunicaciones
        '
        Me.lblTimeoutComunicaciones.AutoSize = True
        Me.lblTimeoutComunicaciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTimeoutComunicaciones.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeoutComunicaciones.Location = New System.Drawing.Point(164, 97)
        Me.lblTimeoutComunicaciones.Name = "lblTimeoutComunicaciones"
        Me.lblTimeoutComunicaciones.Size = New System.Drawing.Size(38, 14)
        Me.lblTimeoutComunicaciones.TabIndex = 199
        Me.lblTimeoutComunicaciones.Text = "30:00"
        Me.lblTimeoutComunicaciones.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudServerPort
        '
        Me.nudServerPort.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudServerPort.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudServerPort.Location = New System.Drawing.Point(142, 62)
        Me.nudServerPort.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudServerPort.Name = "nudServerPort"
        Me.nudServerPort.Size = New System.Drawing.Size(53, 22)
        Me.nudServerPort.TabIndex = 201
        Me.nudServerPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudServerPort.Value = New Decimal(New Integer() {4040, 0, 0, 0})
        '
        'lnkVersionSw
        '
        Me.lnkVersionSw.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lnkVersionSw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkVersionSw.AutoSize = True
        Me.lnkVersionSw.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVersionSw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkVersionSw.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkVersionSw.Location = New System.Drawing.Point(12, 705)
        Me.lnkVersionSw.Name = "lnkVersionSw"
        Me.lnkVersionSw.Size = New System.Drawing.Size(81, 14)
        Me.lnkVersionSw.TabIndex = 109
        Me.lnkVersionSw.TabStop = True
        Me.lnkVersionSw.Text = "Versión X.X.X"
        '
        'pnlPuerto
        '
        Me.pnlPuerto.Controls.Add(Me.cmbPuertos)
        Me.pnlPuerto.Controls.Add(Me.chkMainRadio)
        Me.pnlPuerto.Controls.Add(Me.chkMainBluetooth)
        Me.pnlPuerto.Location = New System.Drawing.Point(12, 425)
        Me.pnlPuerto.Name = "pnlPuerto"
        Me.pnlPuerto.Size = New System.Drawing.Size(183, 32)
        Me.pnlPuerto.TabIndex = 9
        '
        'cmbPuertos
        '
        Me.cmbPuertos.AllowDropDownResize = False
        Me.cmbPuertos.AllowNull = True
        Me.cmbPuertos.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbPuertos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.Location = New System.Drawing.Point(9, 7)
        Me.cmbPuertos.Name = "cmbPuertos"
        Me.cmbPuertos.Size = New System.Drawing.Size(85, 18)
        Me.cmbPuertos.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbPuertos.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPuertos.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.DisabledBackColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.DisabledBorderColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.WatermarkForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPuertos.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbPuertos.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.TabIndex = 211
        Me.cmbPuertos.Text = "PUERTO"
        Me.cmbPuertos.Watermark = "PUERTO"
        '
        'chkMainRadio
        '
        Me.chkMainRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMainRadio.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkMainRadio.BackColor = System.Drawing.Color.White
        Me.chkMainRadio.BackgroundImage = My.Resources.Resources.IcoRadioOff
        Me.chkMainRadio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chkMainRadio.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMainRadio.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainRadio.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainRadio.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainRadio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.chkMainRadio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkMainRadio.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMainRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkMainRadio.Location = New System.Drawing.Point(152, 2)
        Me.chkMainRadio.Name = "chkMainRadio"
        Me.chkMainRadio.Size = New System.Drawing.Size(28, 28)
        Me.chkMainRadio.TabIndex = 221
        Me.chkMainRadio.Tag = "0"
        Me.chkMainRadio.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.chkMainRadio.UseVisualStyleBackColor = False
        '
        'chkMainBluetooth
        '
        Me.chkMainBluetooth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMainBluetooth.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkMainBluetooth.BackColor = System.Drawing.Color.White
        Me.chkMainBluetooth.BackgroundImage = My.Resources.Resources.IcoBTOff
        Me.chkMainBluetooth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chkMainBluetooth.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMainBluetooth.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.chkMainBluetooth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkMainBluetooth.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMainBluetooth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkMainBluetooth.Location = New System.Drawing.Point(121, 2)
        Me.chkMainBluetooth.Name = "chkMainBluetooth"
        Me.chkMainBluetooth.Size = New System.Drawing.Size(28, 28)
        Me.chkMainBluetooth.TabIndex = 221
        Me.chkMainBluetooth.Tag = "0"
        Me.chkMainBluetooth.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.chkMainBluetooth.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.progBarMain)
        Me.Panel3.Controls.Add(Me.btnLeerBaliza)
        Me.Panel3.Controls.Add(Me.btnEscribirBaliza)
        Me.Panel3.Location = New System.Drawing.Point(0, 103)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(208, 90)
        Me.Panel3.TabIndex = 107
        '
        'progBarMain
        '
        Me.progBarMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progBarMain.BackgroundStyle = Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles.Image
        Me.progBarMain.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progBarMain.BackSegments = False
        Me.progBarMain.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.progBarMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.progBarMain.CustomText = Nothing
        Me.progBarMain.CustomWaitingRender = False
        Me.progBarMain.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progBarMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progBarMain.ForegroundImage = Nothing
        Me.progBarMain.Location = New System.Drawing.Point(13, 79)
        Me.progBarMain.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progBarMain.Name = "progBarMain"
        Me.progBarMain.ProgressFallbackStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.WaitingGradient
        Me.progBarMain.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.WaitingEmboss
        Me.progBarMain.SegmentWidth = 12
        Me.progBarMain.Size = New System.Drawing.Size(182, 5)
        Me.progBarMain.TabIndex = 216
        Me.progBarMain.Text = "ProgressBarAdv1"
        Me.progBarMain.TextAlignment = Syncfusion.Windows.Forms.Tools.TextAlignment.Center
        Me.progBarMain.TextShadow = False
        Me.progBarMain.TextVisible = False
        Me.progBarMain.ThemeName = "Office2016Colorful"
        Me.progBarMain.Visible = False
        Me.progBarMain.WaitingGradientWidth = 400
        '
        'btnLeerBaliza
        '
        Me.btnLeerBaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeerBaliza.AutoEllipsis = True
        Me.btnLeerBaliza.BackColor = System.Drawing.Color.White
        Me.btnLeerBaliza.BackgroundImage = My.Resources.Resources.Leer_Baliza_Blanco_300
        Me.btnLeerBaliza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLeerBaliza.FlatAppearance.BorderSize = 0
        Me.btnLeerBaliza.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnLeerBaliza.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnLeerBaliza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeerBaliza.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnLeerBaliza.ForeColor = System.Drawing.Color.White
        Me.btnLeerBaliza.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnLeerBaliza.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerBaliza.IconSize = 30
        Me.btnLeerBaliza.Location = New System.Drawing.Point(33, 16)
        Me.btnLeerBaliza.Name = "btnLeerBaliza"
        Me.btnLeerBaliza.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnLeerBaliza.Rotation = 0.0R
        Me.btnLeerBaliza.Size = New System.Drawing.Size(55, 55)
        Me.btnLeerBaliza.TabIndex = 21
        Me.btnLeerBaliza.UseVisualStyleBackColor = False
        '
        'btnEscribirBaliza
        '
        Me.btnEscribirBaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirBaliza.AutoEllipsis = True
        Me.btnEscribirBaliza.BackColor = System.Drawing.Color.White
        Me.btnEscribirBaliza.BackgroundImage = My.Resources.Resources.Escribir_Baliza_Blanco_300
        Me.btnEscribirBaliza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEscribirBaliza.FlatAppearance.BorderSize = 0
        Me.btnEscribirBaliza.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnEscribirBaliza.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnEscribirBaliza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscribirBaliza.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnEscribirBaliza.ForeColor = System.Drawing.Color.White
        Me.btnEscribirBaliza.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnEscribirBaliza.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirBaliza.IconSize = 30
        Me.btnEscribirBaliza.Location = New System.Drawing.Point(120, 16)
        Me.btnEscribirBaliza.Name = "btnEscribirBaliza"
        Me.btnEscribirBaliza.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnEscribirBaliza.Rotation = 0.0R
        Me.btnEscribirBaliza.Size = New System.Drawing.Size(55, 55)
        Me.btnEscribirBaliza.TabIndex = 21
        Me.btnEscribirBaliza.UseVisualStyleBackColor = False
        '
        'btnFotocelula
        '
        Me.btnFotocelula.AccessibleName = "Button"
        Me.btnFotocelula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFotocelula.BackColor = System.Drawing.Color.White
        Me.btnFotocelula.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFotocelula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFotocelula.Location = New System.Drawing.Point(12, 227)
        Me.btnFotocelula.Name = "btnFotocelula"
        Me.btnFotocelula.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnFotocelula.Size = New System.Drawing.Size(183, 32)
        Me.btnFotocelula.Style.BackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.TabIndex = 6
        Me.btnFotocelula.Text = "FOTOCÉLULA"
        Me.btnFotocelula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFotocelula.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnFotocelula.UseVisualStyleBackColor = False
        '
        'btnTelemandos
        '
        Me.btnTelemandos.AccessibleName = "Button"
        Me.btnTelemandos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTelemandos.BackColor = System.Drawing.Color.White
        Me.btnTelemandos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTelemandos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTelemandos.Location = New System.Drawing.Point(12, 359)
        Me.btnTelemandos.Name = "btnTelemandos"
        Me.btnTelemandos.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnTelemandos.Size = New System.Drawing.Size(183, 32)
        Me.btnTelemandos.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.TabIndex = 6
        Me.btnTelemandos.Text = "TELEMANDOS"
        Me.btnTelemandos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTelemandos.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnTelemandos.UseVisualStyleBackColor = False
        '
        'btnConfiguracion
        '
        Me.btnConfiguracion.AccessibleName = "Button"
        Me.btnConfiguracion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfiguracion.BackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfiguracion.Location = New System.Drawing.Point(12, 392)
        Me.btnConfiguracion.Name = "btnConfiguracion"
        Me.btnConfiguracion.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnConfiguracion.Size = New System.Drawing.Size(183, 32)
        Me.btnConfiguracion.Style.BackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.TabIndex = 5
        Me.btnConfiguracion.Text = "CONFIGURACIÓN"
        Me.btnConfiguracion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfiguracion.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnConfiguracion.UseVisualStyleBackColor = False
        '
        'btnRitmos
        '
        Me.btnRitmos.AccessibleName = "Button"
        Me.btnRitmos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmos.BackColor = System.Drawing.Color.White
        Me.btnRitmos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRitmos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRitmos.Location = New System.Drawing.Point(12, 326)
        Me.btnRitmos.Name = "btnRitmos"
        Me.btnRitmos.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnRitmos.Size = New System.Drawing.Size(183, 32)
        Me.btnRitmos.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnRitmos.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.TabIndex = 4
        Me.btnRitmos.Text = "RITMOS / POWER"
        Me.btnRitmos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRitmos.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnRitmos.UseVisualStyleBackColor = False
        '
        'btnComunicacion
        '
        Me.btnComunicacion.AccessibleName = "Button"
        Me.btnComunicacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnComunicacion.BackColor = System.Drawing.Color.White
        Me.btnComunicacion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComunicacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnComunicacion.Location = New System.Drawing.Point(12, 260)
        Me.btnComunicacion.Name = "btnComunicacion"
        Me.btnComunicacion.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnComunicacion.Size = New System.Drawing.Size(183, 32)
        Me.btnComunicacion.Style.BackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.TabIndex = 3
        Me.btnComunicacion.Text = "COMUNICACIÓN"
        Me.btnComunicacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnComunicacion.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnComunicacion.UseVisualStyleBackColor = False
        '
        'btnGPS
        '
        Me.btnGPS.AccessibleName = "Button"
        Me.btnGPS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGPS.BackColor = System.Drawing.Color.White
        Me.btnGPS.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGPS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGPS.Location = New System.Drawing.Point(12, 293)
        Me.btnGPS.Name = "btnGPS"
        Me.btnGPS.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnGPS.Size = New System.Drawing.Size(183, 32)
        Me.btnGPS.Style.BackColor = System.Drawing.Color.White
        Me.btnGPS.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnGPS.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnGPS.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnGPS.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnGPS.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnGPS.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.TabIndex = 7
        Me.btnGPS.Text = "GPS"
        Me.btnGPS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGPS.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnGPS.UseVisualStyleBackColor = False
        '
        'btnTest
        '
        Me.btnTest.AccessibleName = "Button"
        Me.btnTest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTest.BackColor = System.Drawing.Color.White
        Me.btnTest.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTest.Location = New System.Drawing.Point(145, 679)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnTest.Size = New System.Drawing.Size(35, 16)
        Me.btnTest.Style.BackColor = System.Drawing.Color.White
        Me.btnTest.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnTest.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnTest.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTest.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnTest.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnTest.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.TabIndex = 2
        Me.btnTest.Text = "TEST"
        Me.btnTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTest.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnTest.UseVisualStyleBackColor = False
        Me.btnTest.Visible = False
        '
        'btnInformacion
        '
        Me.btnInformacion.AccessibleName = "Button"
        Me.btnInformacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInformacion.BackColor = System.Drawing.Color.White
        Me.btnInformacion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInformacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInformacion.Location = New System.Drawing.Point(12, 194)
        Me.btnInformacion.Name = "btnInformacion"
        Me.btnInformacion.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnInformacion.Size = New System.Drawing.Size(183, 32)
        Me.btnInformacion.Style.BackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnInformacion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.TabIndex = 1
        Me.btnInformacion.Text = "INFORMACIÓN"
        Me.btnInformacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInformacion.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnInformacion.UseVisualStyleBackColor = False
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.White
        Me.pnlLogo.Controls.Add(Me.picLogoTelsarex)
        Me.pnlLogo.Controls.Add(Me.lblTitulo)
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLogo.Location = New System.Drawing.Point(0, 0)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(208, 102)
        Me.pnlLogo.TabIndex = 0
        '
        'picLogoTelsarex
        '
        Me.picLogoTelsarex.BackColor = System.Drawing.Color.White
        Me.picLogoTelsarex.Image = My.Resources.Resources.TELSAREX_logo
        Me.picLogoTelsarex.Location = New System.Drawing.Point(12, 6)
        Me.picLogoTelsarex.Name = "picLogoTelsarex"
        Me.picLogoTelsarex.Size = New System.Drawing.Size(184, 90)
        Me.picLogoTelsarex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogoTelsarex.TabIndex = 0
        Me.picLogoTelsarex.TabStop = False
        '
        'pnlFondoBotonesMain
        '
        Me.pnlFondoBotonesMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoBotonesMain.Location = New System.Drawing.Point(12, 0)
        Me.pnlFondoBotonesMain.Name = "pnlFondoBotonesMain"
        Me.pnlFondoBotonesMain.Size = New System.Drawing.Size(183, 474)
        Me.pnlFondoBotonesMain.TabIndex = 9
        '
        'lblInfoModoTest
        '
        Me.lblInfoModoTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoModoTest.AutoSize = True
        Me.lblInfoModoTest.BackColor = System.Drawing.Color.White
        Me.lblInfoModoTest.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoModoTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.lblInfoModoTest.Location = New System.Drawing.Point(100, 706)
        Me.lblInfoModoTest.Name = "lblInfoModoTest"
        Me.lblInfoModoTest.Size = New System.Drawing.Size(15, 15)
        Me.lblInfoModoTest.TabIndex = 198
        Me.lblInfoModoTest.Text = " -"
        Me.lblInfoModoTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoModoTest.Visible = False
        '
        'pnlAcciones
        '
        Me.pnlAcciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAcciones.Location = New System.Drawing.Point(208, 60)
        Me.pnlAcciones.Name = "pnlAcciones"
        Me.pnlAcciones.Size = New System.Drawing.Size(958, 0)
        Me.pnlAcciones.TabIndex = 2
        '
        'pnlConfiguracion
        '
        Me.pnlConfiguracion.AutoScroll = True
        Me.pnlConfiguracion.BackColor = System.Drawing.Color.White
        Me.pnlConfiguracion.Controls.Add(Me.pnlInferior)
        Me.pnlConfiguracion.Controls.Add(Me.pnlContenedorFormularios)
        Me.pnlConfiguracion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguracion.Location = New System.Drawing.Point(208, 60)
        Me.pnlConfiguracion.Name = "pnlConfiguracion"
        Me.pnlConfiguracion.Size = New System.Drawing.Size(958, 728)
        Me.pnlConfiguracion.TabIndex = 3
        '
        'pnlInferior
        '
        Me.pnlInferior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlInferior.AutoScroll = True
        Me.pnlInferior.AutoScrollMinSize = New System.Drawing.Size(890, 0)
        Me.pnlInferior.Controls.Add(Me.Label1)
        Me.pnlInferior.Controls.Add(Me.gboxInfrarojo)
        Me.pnlInferior.Location = New System.Drawing.Point(1, 594)
        Me.pnlInferior.Name = "pnlInferior"
        Me.pnlInferior.Size = New System.Drawing.Size(956, 130)
        Me.pnlInferior.TabIndex = 109
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(27, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 17)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "RESUMEN DE ESTADO ACTUAL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gboxInfrarojo
        '
        Me.gboxInfrarojo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxInfrarojo.BackColor = System.Drawing.Color.Transparent
        Me.gboxInfrarojo.Border = New System.Windows.Forms.Padding(6)
        Me.gboxInfrarojo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gboxInfrarojo.BorderGap = 6
        Me.gboxInfrarojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxInfrarojo.Controls.Add(Me.lblMainCargaPanel)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainCargaPanel)
        Me.gboxInfrarojo.Controls.Add(Me.Label7)
        Me.gboxInfrarojo.Controls.Add(Me.Label9)
        Me.gboxInfrarojo.Controls.Add(Me.Label8)
        Me.gboxInfrarojo.Controls.Add(Me.Label6)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainIrdaActivado)
        Me.gboxInfrarojo.Controls.Add(Me.btnRefrescarEstado)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainVbat)
        Me.gboxInfrarojo.Controls.Add(Me.LabelEmergencia)
        Me.gboxInfrarojo.Controls.Add(Me.lblEmergencia)
        Me.gboxInfrarojo.Controls.Add(Me.Label5)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainBluetoothActivado)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainPaneles)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainDivergencia)
        Me.gboxInfrarojo.Controls.Add(Me.Label4)
        Me.gboxInfrarojo.Controls.Add(Me.Label3)
        Me.gboxInfrarojo.Controls.Add(Me.picMainColor)
        Me.gboxInfrarojo.Controls.Add(Me.lblMainDivergencia)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainModoFotocelula)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainColor)
        Me.gboxInfrarojo.Controls.Add(Me.Label2)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainGpsActivo)
        Me.gboxInfrarojo.Controls.Add(Me.lblMainColor)
        Me.gboxInfrarojo.CornerRadius = 15
        Me.gboxInfrarojo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxInfrarojo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gboxInfrarojo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxInfrarojo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gboxInfrarojo.Location = New System.Drawing.Point(12, 18)
        Me.gboxInfrarojo.Name = "gboxInfrarojo"
        Me.gboxInfrarojo.Size = New System.Drawing.Size(927, 113)
        Me.gboxInfrarojo.TabIndex = 213
        Me.gboxInfrarojo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderThickness = 3
        Me.gboxInfrarojo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'lblMainCargaPanel
        '
        Me.lblMainCargaPanel.AutoSize = True
        Me.lblMainCargaPanel.BackColor = System.Drawing.Color.White
        Me.lblMainCargaPanel.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainCargaPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainCargaPanel.Location = New System.Drawing.Point(633, 77)
        Me.lblMainCargaPanel.Name = "lblMainCargaPanel"
        Me.lblMainCargaPanel.Size = New System.Drawing.Size(78, 15)
        Me.lblMainCargaPanel.TabIndex = 212
        Me.lblMainCargaPanel.Text = "Carga solar:"
        Me.lblMainCargaPanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainCargaPanel
        '
        Me.txtMainCargaPanel.AutoSize = True
        Me.txtMainCargaPanel.BackColor = System.Drawing.Color.White
        Me.txtMainCargaPanel.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainCargaPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainCargaPanel.Location = New System.Drawing.Point(720, 77)
        Me.txtMainCargaPanel.Name = "txtMainCargaPanel"
        Me.txtMainCargaPanel.Size = New System.Drawing.Size(15, 15)
        Me.txtMainCargaPanel.TabIndex = 213
        Me.txtMainCargaPanel.Text = "- "
        Me.txtMainCargaPanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Roboto", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(471, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 205
        Me.Label7.Text = "bat"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(485, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 15)
        Me.Label9.TabIndex = 211
        Me.Label9.Text = ":"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(460, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 15)
        Me.Label8.TabIndex = 210
        Me.Label8.Text = "V"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(265, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 15)
        Me.Label6.TabIndex = 208
        Me.Label6.Text = "Receptor IR:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainIrdaActivado
        '
        Me.txtMainIrdaActivado.AutoSize = True
        Me.txtMainIrdaActivado.BackColor = System.Drawing.Color.White
        Me.txtMainIrdaActivado.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainIrdaActivado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainIrdaActivado.Location = New System.Drawing.Point(352, 76)
        Me.txtMainIrdaActivado.Name = "txtMainIrdaActivado"
        Me.txtMainIrdaActivado.Size = New System.Drawing.Size(18, 15)
        Me.txtMainIrdaActivado.TabIndex = 209
        Me.txtMainIrdaActivado.Text = " - "
        Me.txtMainIrdaActivado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRefrescarEstado
        '
        Me.btnRefrescarEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefrescarEstado.AutoEllipsis = True
        Me.btnRefrescarEstado.BackColor = System.Drawing.Color.White
        Me.btnRefrescarEstado.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRefrescarEstado.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRefrescarEstado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRefrescarEstado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefrescarEstado.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRefrescarEstado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRefrescarEstado.IconChar = FontAwesome.Sharp.IconChar.Redo
        Me.btnRefrescarEstado.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRefrescarEstado.IconSize = 35
        Me.btnRefrescarEstado.Location = New System.Drawing.Point(869, 14)
        Me.btnRefrescarEstado.Name = "btnRefrescarEstado"
        Me.btnRefrescarEstado.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnRefrescarEstado.Rotation = 0.0R
        Me.btnRefrescarEstado.Size = New System.Drawing.Size(33, 33)
        Me.btnRefrescarEstado.TabIndex = 207
        Me.btnRefrescarEstado.UseVisualStyleBackColor = False
        '
        'txtMainVbat
        '
        Me.txtMainVbat.AutoSize = True
        Me.txtMainVbat.BackColor = System.Drawing.Color.White
        Me.txtMainVbat.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainVbat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainVbat.Location = New System.Drawing.Point(508, 76)
        Me.txtMainVbat.Name = "txtMainVbat"
        Me.txtMainVbat.Size = New System.Drawing.Size(18, 15)
        Me.txtMainVbat.TabIndex = 206
        Me.txtMainVbat.Text = " - "
        Me.txtMainVbat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmergencia
        '
        Me.LabelEmergencia.AutoSize = True
        Me.LabelEmergencia.BackColor = System.Drawing.Color.White
        Me.LabelEmergencia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmergencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.LabelEmergencia.Location = New System.Drawing.Point(632, 51)
        Me.LabelEmergencia.Name = "LabelEmergencia"
        Me.LabelEmergencia.Size = New System.Drawing.Size(79, 15)
        Me.LabelEmergencia.TabIndex = 203
        Me.LabelEmergencia.Text = "Emergencia:"
        Me.LabelEmergencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEmergencia.Visible = False
        '
        'lblEmergencia
        '
        Me.lblEmergencia.AutoSize = True
        Me.lblEmergencia.BackColor = System.Drawing.Color.White
        Me.lblEmergencia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmergencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.lblEmergencia.Location = New System.Drawing.Point(719, 51)
        Me.lblEmergencia.Name = "lblEmergencia"
        Me.lblEmergencia.Size = New System.Drawing.Size(15, 15)
        Me.lblEmergencia.TabIndex = 204
        Me.lblEmergencia.Text = "- "
        Me.lblEmergencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEmergencia.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(30, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 15)
        Me.Label5.TabIndex = 201
        Me.Label5.Text = "Bluetooth:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainBluetoothActivado
        '
        Me.txtMainBluetoothActivado.AutoSize = True
        Me.txtMainBluetoothActivado.BackColor = System.Drawing.Color.White
        Me.txtMainBluetoothActivado.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainBluetoothActivado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainBluetoothActivado.Location = New System.Drawing.Point(101, 76)
        Me.txtMainBluetoothActivado.Name = "txtMainBluetoothActivado"
        Me.txtMainBluetoothActivado.Size = New System.Drawing.Size(15, 15)
        Me.txtMainBluetoothActivado.TabIndex = 202
        Me.txtMainBluetoothActivado.Text = "- "
        Me.txtMainBluetoothActivado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainPaneles
        '
        Me.txtMainPaneles.AutoSize = True
        Me.txtMainPaneles.BackColor = System.Drawing.Color.White
        Me.txtMainPaneles.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainPaneles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainPaneles.Location = New System.Drawing.Point(324, 25)
        Me.txtMainPaneles.Name = "txtMainPaneles"
        Me.txtMainPaneles.Size = New System.Drawing.Size(18, 15)
        Me.txtMainPaneles.TabIndex = 200
        Me.txtMainPaneles.Text = " - "
        Me.txtMainPaneles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainDivergencia
        '
        Me.txtMainDivergencia.AutoSize = True
        Me.txtMainDivergencia.BackColor = System.Drawing.Color.White
        Me.txtMainDivergencia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainDivergencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainDivergencia.Location = New System.Drawing.Point(352, 51)
        Me.txtMainDivergencia.Name = "txtMainDivergencia"
        Me.txtMainDivergencia.Size = New System.Drawing.Size(18, 15)
        Me.txtMainDivergencia.TabIndex = 200
        Me.txtMainDivergencia.Text = " - "
        Me.txtMainDivergencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(30, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 15)
        Me.Label4.TabIndex = 129
        Me.Label4.Text = "Fotocélula:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(265, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 15)
        Me.Label3.TabIndex = 196
        Me.Label3.Text = "Cuerpo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picMainColor
        '
        Me.picMainColor.BackColor = System.Drawing.Color.White
        Me.picMainColor.Location = New System.Drawing.Point(575, 12)
        Me.picMainColor.Name = "picMainColor"
        Me.picMainColor.Size = New System.Drawing.Size(40, 40)
        Me.picMainColor.TabIndex = 195
        Me.picMainColor.TabStop = False
        '
        'lblMainDivergencia
        '
        Me.lblMainDivergencia.AutoSize = True
        Me.lblMainDivergencia.BackColor = System.Drawing.Color.White
    End Sub

End Class
