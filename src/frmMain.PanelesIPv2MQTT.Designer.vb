Partial Class frmMain
    Inherits System.Windows.Forms.Form


    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()


        '
        'lblMainDivergencia
        '
        lblMainDivergencia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblMainDivergencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        lblMainDivergencia.Location = New System.Drawing.Point(265, 51)
        lblMainDivergencia.Name = "lblMainDivergencia"
        lblMainDivergencia.Size = New System.Drawing.Size(79, 15)
        lblMainDivergencia.TabIndex = 196
        lblMainDivergencia.Text = "Divergencia:"
        lblMainDivergencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainModoFotocelula
        '
        txtMainModoFotocelula.AutoSize = True
        txtMainModoFotocelula.BackColor = System.Drawing.Color.White
        txtMainModoFotocelula.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMainModoFotocelula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        txtMainModoFotocelula.Location = New System.Drawing.Point(107, 25)
        txtMainModoFotocelula.Name = "txtMainModoFotocelula"
        txtMainModoFotocelula.Size = New System.Drawing.Size(18, 15)
        txtMainModoFotocelula.TabIndex = 197
        txtMainModoFotocelula.Text = " - "
        txtMainModoFotocelula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainColor
        '
        txtMainColor.AutoSize = True
        txtMainColor.BackColor = System.Drawing.Color.White
        txtMainColor.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMainColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        txtMainColor.Location = New System.Drawing.Point(508, 25)
        txtMainColor.Name = "txtMainColor"
        txtMainColor.Size = New System.Drawing.Size(18, 15)
        txtMainColor.TabIndex = 199
        txtMainColor.Text = " - "
        txtMainColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.White
        Label2.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Label2.Location = New System.Drawing.Point(30, 51)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(36, 15)
        Label2.TabIndex = 129
        Label2.Text = "GPS:"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainGpsActivo
        '
        txtMainGpsActivo.AutoSize = True
        txtMainGpsActivo.BackColor = System.Drawing.Color.White
        txtMainGpsActivo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMainGpsActivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        txtMainGpsActivo.Location = New System.Drawing.Point(79, 51)
        txtMainGpsActivo.Name = "txtMainGpsActivo"
        txtMainGpsActivo.Size = New System.Drawing.Size(18, 15)
        txtMainGpsActivo.TabIndex = 198
        txtMainGpsActivo.Text = " - "
        txtMainGpsActivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMainColor
        '
        lblMainColor.AutoSize = True
        lblMainColor.BackColor = System.Drawing.Color.White
        lblMainColor.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblMainColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        lblMainColor.Location = New System.Drawing.Point(460, 25)
        lblMainColor.Name = "lblMainColor"
        lblMainColor.Size = New System.Drawing.Size(42, 15)
        lblMainColor.TabIndex = 131
        lblMainColor.Text = "Color:"
        lblMainColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlContenedorFormularios
        '
        pnlContenedorFormularios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        pnlContenedorFormularios.AutoScroll = True
        pnlContenedorFormularios.AutoScrollMinSize = New System.Drawing.Size(890, 570)
        pnlContenedorFormularios.BackColor = System.Drawing.Color.White
        pnlContenedorFormularios.Controls.Add(pnlIPv2)
        pnlContenedorFormularios.Controls.Add(pnlMQTTconf)
        pnlContenedorFormularios.Controls.Add(pnlMQTT)
        pnlContenedorFormularios.Controls.Add(IconButton7)
        pnlContenedorFormularios.Controls.Add(IconButton8)
        pnlContenedorFormularios.Controls.Add(IconButton4)
        pnlContenedorFormularios.Controls.Add(IconButton6)
        pnlContenedorFormularios.Controls.Add(IconButton3)
        pnlContenedorFormularios.Controls.Add(IconButton5)
        pnlContenedorFormularios.Controls.Add(IconButton2)
        pnlContenedorFormularios.Controls.Add(IconButton1)
        pnlContenedorFormularios.Controls.Add(pnlGridBluetooth)
        pnlContenedorFormularios.Controls.Add(pnlBT)
        pnlContenedorFormularios.Controls.Add(pnlIP)
        pnlContenedorFormularios.Controls.Add(pnlRADIO)
        pnlContenedorFormularios.Controls.Add(lnkPuertos)
        pnlContenedorFormularios.Controls.Add(cmbListaPuertos2)
        pnlContenedorFormularios.Controls.Add(btnCerrar)
        pnlContenedorFormularios.Controls.Add(btnMaximizar)
        pnlContenedorFormularios.Controls.Add(btnMinimizar)
        pnlContenedorFormularios.Controls.Add(picLogoTELSAREXInv)
        pnlContenedorFormularios.ForeColor = System.Drawing.SystemColors.ActiveCaption
        pnlContenedorFormularios.Location = New System.Drawing.Point(1, 1)
        pnlContenedorFormularios.Name = "pnlContenedorFormularios"
        pnlContenedorFormularios.Size = New System.Drawing.Size(956, 594)
        pnlContenedorFormularios.TabIndex = 1
        '
        'pnlIPv2
        '
        pnlIPv2.BackColor = System.Drawing.Color.White
        pnlIPv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pnlIPv2.Controls.Add(pnlConIpParaCliente)
        pnlIPv2.Controls.Add(pnlConIpParaServidor)
        pnlIPv2.Controls.Add(rbtnConIpBalizaServidor)
        pnlIPv2.Controls.Add(rbtnConIpBalizaCliente)
        pnlIPv2.Controls.Add(lblIpEstadoConexion_v2)
        pnlIPv2.Controls.Add(btnConIpConectar_v2)
        pnlIPv2.Controls.Add(pboxConIpEstadoConexion_v2)
        pnlIPv2.Controls.Add(Label25)
        pnlIPv2.Controls.Add(txtConIpIP_v2)
        pnlIPv2.Controls.Add(nudConIpPuerto_v2)
        pnlIPv2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        pnlIPv2.Location = New System.Drawing.Point(3, 87)
        pnlIPv2.Name = "pnlIPv2"
        pnlIPv2.Size = New System.Drawing.Size(203, 180)
        pnlIPv2.TabIndex = 233
        pnlIPv2.Visible = False
        '
        'pnlConIpParaCliente
        '
        pnlConIpParaCliente.Controls.Add(Label20)
        pnlConIpParaCliente.Controls.Add(Label26)
        pnlConIpParaCliente.Controls.Add(nudConIpNumRemota)
        pnlConIpParaCliente.Controls.Add(nudConIpNumInstalacion)
        pnlConIpParaCliente.Location = New System.Drawing.Point(0, 56)
        pnlConIpParaCliente.Name = "pnlConIpParaCliente"
        pnlConIpParaCliente.Size = New System.Drawing.Size(198, 50)
        pnlConIpParaCliente.TabIndex = 210
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.Location = New System.Drawing.Point(4, 3)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(173, 14)
        Label20.TabIndex = 205
        Label20.Text = "Nº Instalación - Num. Estación"
        Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.Location = New System.Drawing.Point(78, 24)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(10, 14)
        Label26.TabIndex = 208
        Label26.Text = "-"
        Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudConIpNumRemota
        '
        nudConIpNumRemota.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        nudConIpNumRemota.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        nudConIpNumRemota.Location = New System.Drawing.Point(89, 23)
        nudConIpNumRemota.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        nudConIpNumRemota.Name = "nudConIpNumRemota"
        nudConIpNumRemota.Size = New System.Drawing.Size(53, 22)
        nudConIpNumRemota.TabIndex = 207
        nudConIpNumRemota.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudConIpNumInstalacion
        '
        nudConIpNumInstalacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        nudConIpNumInstalacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        nudConIpNumInstalacion.Location = New System.Drawing.Point(23, 23)
        nudConIpNumInstalacion.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        nudConIpNumInstalacion.Name = "nudConIpNumInstalacion"
        nudConIpNumInstalacion.Size = New System.Drawing.Size(53, 22)
        nudConIpNumInstalacion.TabIndex = 206
        nudConIpNumInstalacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlConIpParaServidor
        '
        pnlConIpParaServidor.Controls.Add(txtLanPass)
        pnlConIpParaServidor.Controls.Add(Label28)
        pnlConIpParaServidor.Location = New System.Drawing.Point(0, 159)
        pnlConIpParaServidor.Name = "pnlConIpParaServidor"
        pnlConIpParaServidor.Size = New System.Drawing.Size(198, 40)
        pnlConIpParaServidor.TabIndex = 209
        pnlConIpParaServidor.Visible = False
        '
        'txtLanPass
        '
        txtLanPass.BeforeTouchSize = New System.Drawing.Size(174, 22)
        txtLanPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        txtLanPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtLanPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtLanPass.CanApplyTheme = False
        txtLanPass.CanOverrideStyle = True
        txtLanPass.CornerRadius = 3
        txtLanPass.Cursor = System.Windows.Forms.Cursors.Arrow
        txtLanPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLanPass.Location = New System.Drawing.Point(22, 15)
        txtLanPass.Margin = New System.Windows.Forms.Padding(5)
        txtLanPass.MaxLength = 16
        txtLanPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtLanPass.MinimumSize = New System.Drawing.Size(10, 6)
        txtLanPass.Name = "txtLanPass"
        txtLanPass.Size = New System.Drawing.Size(138, 22)
        txtLanPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtLanPass.TabIndex = 207
        txtLanPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtLanPass.ThemeName = "Metro"
        txtLanPass.ThemesEnabled = False
        txtLanPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        txtLanPass.ThemeStyle.CornerRadius = 3
        txtLanPass.UseBorderColorOnFocus = True
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.Location = New System.Drawing.Point(4, 0)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(70, 14)
        Label28.TabIndex = 206
        Label28.Text = "Contraseña"
        Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'rbtnConIpBalizaServidor
        '
        rbtnConIpBalizaServidor.AutoSize = True
        rbtnConIpBalizaServidor.BackColor = System.Drawing.Color.White
        rbtnConIpBalizaServidor.Checked = True
        rbtnConIpBalizaServidor.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbtnConIpBalizaServidor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        rbtnConIpBalizaServidor.Location = New System.Drawing.Point(101, 35)
        rbtnConIpBalizaServidor.Name = "rbtnConIpBalizaServidor"
        rbtnConIpBalizaServidor.Size = New System.Drawing.Size(99, 17)
        rbtnConIpBalizaServidor.TabIndex = 204
        rbtnConIpBalizaServidor.TabStop = True
        rbtnConIpBalizaServidor.Text = "Baliza Servidor"
        rbtnConIpBalizaServidor.UseVisualStyleBackColor = False
        '
        'rbtnConIpBalizaCliente
        '
        rbtnConIpBalizaCliente.AutoSize = True
        rbtnConIpBalizaCliente.BackColor = System.Drawing.Color.White
        rbtnConIpBalizaCliente.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbtnConIpBalizaCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        rbtnConIpBalizaCliente.Location = New System.Drawing.Point(3, 35)
        rbtnConIpBalizaCliente.Name = "rbtnConIpBalizaCliente"
        rbtnConIpBalizaCliente.Size = New System.Drawing.Size(93, 17)
        rbtnConIpBalizaCliente.TabIndex = 204
        rbtnConIpBalizaCliente.Text = "Baliza Cliente"
        rbtnConIpBalizaCliente.UseVisualStyleBackColor = False
        '
        'lblIpEstadoConexion_v2
        '
        lblIpEstadoConexion_v2.AutoSize = True
        lblIpEstadoConexion_v2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        lblIpEstadoConexion_v2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblIpEstadoConexion_v2.Location = New System.Drawing.Point(3, 9)
        lblIpEstadoConexion_v2.Name = "lblIpEstadoConexion_v2"
        lblIpEstadoConexion_v2.Size = New System.Drawing.Size(110, 14)
        lblIpEstadoConexion_v2.TabIndex = 199
        lblIpEstadoConexion_v2.Text = "Conexión : Cerrado"
        lblIpEstadoConexion_v2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnConIpConectar_v2
        '
        btnConIpConectar_v2.AccessibleName = "Button"
        btnConIpConectar_v2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        btnConIpConectar_v2.BackColor = System.Drawing.Color.White
        btnConIpConectar_v2.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnConIpConectar_v2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConIpConectar_v2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnConIpConectar_v2.Location = New System.Drawing.Point(9, 140)
        btnConIpConectar_v2.Name = "btnConIpConectar_v2"
        btnConIpConectar_v2.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        btnConIpConectar_v2.Size = New System.Drawing.Size(184, 32)
        btnConIpConectar_v2.Style.BackColor = System.Drawing.Color.White
        btnConIpConectar_v2.Style.DisabledBackColor = System.Drawing.Color.White
        btnConIpConectar_v2.Style.DisabledForeColor = System.Drawing.Color.White
        btnConIpConectar_v2.Style.FocusedBackColor = System.Drawing.Color.White
        btnConIpConectar_v2.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConIpConectar_v2.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConIpConectar_v2.Style.HoverBackColor = System.Drawing.Color.White
        btnConIpConectar_v2.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConIpConectar_v2.Style.PressedBackColor = System.Drawing.Color.White
        btnConIpConectar_v2.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConIpConectar_v2.TabIndex = 202
        btnConIpConectar_v2.Tag = "START"
        btnConIpConectar_v2.Text = "Conexión GPRS"
        btnConIpConectar_v2.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        btnConIpConectar_v2.UseVisualStyleBackColor = False
        '
        'pboxConIpEstadoConexion_v2
        '
        pboxConIpEstadoConexion_v2.BackgroundImage = My.Resources.Resources.Rojo
        pboxConIpEstadoConexion_v2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        pboxConIpEstadoConexion_v2.Location = New System.Drawing.Point(175, 4)
        pboxConIpEstadoConexion_v2.Name = "pboxConIpEstadoConexion_v2"
        pboxConIpEstadoConexion_v2.Size = New System.Drawing.Size(25, 25)
        pboxConIpEstadoConexion_v2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        pboxConIpEstadoConexion_v2.TabIndex = 203
        pboxConIpEstadoConexion_v2.TabStop = False
        '
        'Label25
        '
        Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label25.AutoSize = True
        Label25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.Location = New System.Drawing.Point(4, 116)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(18, 14)
        Label25.TabIndex = 199
        Label25.Text = "IP"
        Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtConIpIP_v2
        '
        txtConIpIP_v2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        txtConIpIP_v2.Font = New System.Drawing.Font("Roboto", 9.0!)
        txtConIpIP_v2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtConIpIP_v2.Location = New System.Drawing.Point(23, 112)
        txtConIpIP_v2.Name = "txtConIpIP_v2"
        txtConIpIP_v2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        txtConIpIP_v2.Size = New System.Drawing.Size(116, 22)
        txtConIpIP_v2.TabIndex = 200
        txtConIpIP_v2.Text = "127.0.0.1"
        txtConIpIP_v2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtConIpIP_v2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'nudConIpPuerto_v2
        '
        nudConIpPuerto_v2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        nudConIpPuerto_v2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        nudConIpPuerto_v2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        nudConIpPuerto_v2.Location = New System.Drawing.Point(145, 112)
        nudConIpPuerto_v2.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        nudConIpPuerto_v2.Name = "nudConIpPuerto_v2"
        nudConIpPuerto_v2.Size = New System.Drawing.Size(53, 22)
        nudConIpPuerto_v2.TabIndex = 201
        nudConIpPuerto_v2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        nudConIpPuerto_v2.Value = New Decimal(New Integer() {4040, 0, 0, 0})
        '
        'pnlMQTTconf
        '
        pnlMQTTconf.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(111, Byte), Integer))
        pnlMQTTconf.Controls.Add(Panel4)
        pnlMQTTconf.Controls.Add(Panel6)
        pnlMQTTconf.Location = New System.Drawing.Point(457, 150)
        pnlMQTTconf.Name = "pnlMQTTconf"
        pnlMQTTconf.Size = New System.Drawing.Size(478, 394)
        pnlMQTTconf.TabIndex = 232
        pnlMQTTconf.Visible = False
        '
        'Panel4
        '
        Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Panel4.Controls.Add(lblTituloMqtt)
        Panel4.Controls.Add(btnMQTTConfigCerrar)
        Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Panel4.Location = New System.Drawing.Point(0, 0)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(478, 34)
        Panel4.TabIndex = 7
        '
        'lblTituloMqtt
        '
        lblTituloMqtt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblTituloMqtt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        lblTituloMqtt.Font = New System.Drawing.Font("Roboto", 10.0!)
        lblTituloMqtt.ForeColor = System.Drawing.Color.White
        lblTituloMqtt.Location = New System.Drawing.Point(6, 0)
        lblTituloMqtt.Name = "lblTituloMqtt"
        lblTituloMqtt.Size = New System.Drawing.Size(424, 34)
        lblTituloMqtt.TabIndex = 161
        lblTituloMqtt.Text = "MQTT"
        lblTituloMqtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMQTTConfigCerrar
        '
        btnMQTTConfigCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnMQTTConfigCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        btnMQTTConfigCerrar.BackgroundImage = My.Resources.Resources.pngCerrar25
        btnMQTTConfigCerrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        btnMQTTConfigCerrar.FlatAppearance.BorderSize = 0
        btnMQTTConfigCerrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        btnMQTTConfigCerrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        btnMQTTConfigCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnMQTTConfigCerrar.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Bold)
        btnMQTTConfigCerrar.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        btnMQTTConfigCerrar.Location = New System.Drawing.Point(441, 4)
        btnMQTTConfigCerrar.Name = "btnMQTTConfigCerrar"
        btnMQTTConfigCerrar.Size = New System.Drawing.Size(31, 27)
        btnMQTTConfigCerrar.TabIndex = 160
        btnMQTTConfigCerrar.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel6.BackColor = System.Drawing.Color.White
        Panel6.Controls.Add(Label16)
        Panel6.Controls.Add(nudConMQTT_TimeOut)
        Panel6.Controls.Add(Panel2)
        Panel6.Controls.Add(Label23)
        Panel6.Controls.Add(cmbConMQTT_Ssl)
        Panel6.Controls.Add(txtConMQTT_Password)
        Panel6.Controls.Add(txtConMQTT_Usuario)
        Panel6.Controls.Add(Label27)
        Panel6.Controls.Add(Label18)
        Panel6.Controls.Add(Label21)
        Panel6.Controls.Add(txtConMQTT_Direccion)
        Panel6.Controls.Add(Label22)
        Panel6.Controls.Add(txtMqttTopic)
        Panel6.Controls.Add(Label19)
        Panel6.Controls.Add(btnMQTTGuardar)
        Panel6.Controls.Add(nudConMQTT_Puerto)
        Panel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Panel6.Location = New System.Drawing.Point(1, 36)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(476, 357)
        Panel6.TabIndex = 116
        '
        'Label16
        '
        Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.Location = New System.Drawing.Point(10, 313)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(77, 20)
        Label16.TabIndex = 250
        Label16.Text = "Timeout (m)"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudConMQTT_TimeOut
        '
        nudConMQTT_TimeOut.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        nudConMQTT_TimeOut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        nudConMQTT_TimeOut.Location = New System.Drawing.Point(93, 313)
        nudConMQTT_TimeOut.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        nudConMQTT_TimeOut.Name = "nudConMQTT_TimeOut"
        nudConMQTT_TimeOut.Size = New System.Drawing.Size(53, 22)
        nudConMQTT_TimeOut.TabIndex = 249
        nudConMQTT_TimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        nudConMQTT_TimeOut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel2
        '
        Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Panel2.Location = New System.Drawing.Point(38, 79)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(400, 2)
        Panel2.TabIndex = 248
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.Location = New System.Drawing.Point(208, 175)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(27, 14)
        Label23.TabIndex = 247
        Label23.Text = "SSL"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbConMQTT_Ssl
        '
        cmbConMQTT_Ssl.AllowDropDownResize = False
        cmbConMQTT_Ssl.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        cmbConMQTT_Ssl.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbConMQTT_Ssl.Location = New System.Drawing.Point(237, 171)
        cmbConMQTT_Ssl.Name = "cmbConMQTT_Ssl"
        cmbConMQTT_Ssl.Padding = New System.Windows.Forms.Padding(7, 7, 0, 0)
        cmbConMQTT_Ssl.Size = New System.Drawing.Size(115, 22)
        cmbConMQTT_Ssl.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        cmbConMQTT_Ssl.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        cmbConMQTT_Ssl.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        cmbConMQTT_Ssl.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        cmbConMQTT_Ssl.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbConMQTT_Ssl.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        cmbConMQTT_Ssl.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbConMQTT_Ssl.TabIndex = 246
        '
        'txtConMQTT_Password
        '
        txtConMQTT_Password.BeforeTouchSize = New System.Drawing.Size(174, 22)
        txtConMQTT_Password.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        txtConMQTT_Password.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtConMQTT_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtConMQTT_Password.CanApplyTheme = False
        txtConMQTT_Password.CanOverrideStyle = True
        txtConMQTT_Password.CornerRadius = 3
        txtConMQTT_Password.Cursor = System.Windows.Forms.Cursors.Arrow
        txtConMQTT_Password.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtConMQTT_Password.Location = New System.Drawing.Point(10, 269)
        txtConMQTT_Password.Margin = New System.Windows.Forms.Padding(5)
        txtConMQTT_Password.MaxLength = 32
        txtConMQTT_Password.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtConMQTT_Password.MinimumSize = New System.Drawing.Size(10, 6)
        txtConMQTT_Password.Name = "txtConMQTT_Password"
        txtConMQTT_Password.Size = New System.Drawing.Size(458, 22)
        txtConMQTT_Password.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtConMQTT_Password.TabIndex = 238
        txtConMQTT_Password.ThemeName = "Metro"
        txtConMQTT_Password.ThemesEnabled = False
        txtConMQTT_Password.ThemeStyle.BorderColor = System.Drawing.Color.Red
        txtConMQTT_Password.ThemeStyle.CornerRadius = 3
        txtConMQTT_Password.UseBorderColorOnFocus = True
        '
        'txtConMQTT_Usuario
        '
        txtConMQTT_Usuario.BeforeTouchSize = New System.Drawing.Size(174, 22)
        txtConMQTT_Usuario.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        txtConMQTT_Usuario.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtConMQTT_Usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtConMQTT_Usuario.CanApplyTheme = False
        txtConMQTT_Usuario.CanOverrideStyle = True
        txtConMQTT_Usuario.CornerRadius = 3
        txtConMQTT_Usuario.Cursor = System.Windows.Forms.Cursors.Arrow
        txtConMQTT_Usuario.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtConMQTT_Usuario.Location = New System.Drawing.Point(10, 220)
        txtConMQTT_Usuario.Margin = New System.Windows.Forms.Padding(5)
        txtConMQTT_Usuario.MaxLength = 32
        txtConMQTT_Usuario.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtConMQTT_Usuario.MinimumSize = New System.Drawing.Size(10, 6)
        txtConMQTT_Usuario.Name = "txtConMQTT_Usuario"
        txtConMQTT_Usuario.Size = New System.Drawing.Size(458, 22)
        txtConMQTT_Usuario.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtConMQTT_Usuario.TabIndex = 237
        txtConMQTT_Usuario.ThemeName = "Metro"
        txtConMQTT_Usuario.ThemesEnabled = False
        txtConMQTT_Usuario.ThemeStyle.BorderColor = System.Drawing.Color.Red
        txtConMQTT_Usuario.ThemeStyle.CornerRadius = 3
        txtConMQTT_Usuario.UseBorderColorOnFocus = True
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.Location = New System.Drawing.Point(10, 247)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(143, 20)
        Label27.TabIndex = 236
        Label27.Text = "Password servidor"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.Location = New System.Drawing.Point(10, 198)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(122, 20)
        Label18.TabIndex = 235
        Label18.Text = "Usuario servidor"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.Location = New System.Drawing.Point(10, 172)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(92, 20)
        Label21.TabIndex = 234
        Label21.Text = "Puerto servidor"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConMQTT_Direccion
        '
        txtConMQTT_Direccion.BeforeTouchSize = New System.Drawing.Size(174, 22)
        txtConMQTT_Direccion.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        txtConMQTT_Direccion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtConMQTT_Direccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtConMQTT_Direccion.CanApplyTheme = False
        txtConMQTT_Direccion.CanOverrideStyle = True
        txtConMQTT_Direccion.CornerRadius = 3
        txtConMQTT_Direccion.Cursor = System.Windows.Forms.Cursors.Arrow
        txtConMQTT_Direccion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtConMQTT_Direccion.Location = New System.Drawing.Point(10, 116)
        txtConMQTT_Direccion.Margin = New System.Windows.Forms.Padding(5)
        txtConMQTT_Direccion.MaxLength = 200
        txtConMQTT_Direccion.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtConMQTT_Direccion.MinimumSize = New System.Drawing.Size(10, 6)
        txtConMQTT_Direccion.Multiline = True
        txtConMQTT_Direccion.Name = "txtConMQTT_Direccion"
        txtConMQTT_Direccion.Size = New System.Drawing.Size(458, 49)
        txtConMQTT_Direccion.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtConMQTT_Direccion.TabIndex = 232
        txtConMQTT_Direccion.ThemeName = "Metro"
        txtConMQTT_Direccion.ThemesEnabled = False
        txtConMQTT_Direccion.ThemeStyle.BorderColor = System.Drawing.Color.Red
        txtConMQTT_Direccion.ThemeStyle.CornerRadius = 3
        txtConMQTT_Direccion.UseBorderColorOnFocus = True
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.Location = New System.Drawing.Point(10, 97)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(122, 20)
        Label22.TabIndex = 233
        Label22.Text = "Dirección servidor"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMqttTopic
        '
        txtMqttTopic.BeforeTouchSize = New System.Drawing.Size(174, 22)
        txtMqttTopic.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        txtMqttTopic.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtMqttTopic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtMqttTopic.CanApplyTheme = False
        txtMqttTopic.CanOverrideStyle = True
        txtMqttTopic.CornerRadius = 3
        txtMqttTopic.Cursor = System.Windows.Forms.Cursors.Arrow
        txtMqttTopic.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMqttTopic.Location = New System.Drawing.Point(10, 26)
        txtMqttTopic.Margin = New System.Windows.Forms.Padding(5)
        txtMqttTopic.MaxLength = 900
        txtMqttTopic.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        txtMqttTopic.MinimumSize = New System.Drawing.Size(10, 6)
        txtMqttTopic.Multiline = True
        txtMqttTopic.Name = "txtMqttTopic"
        txtMqttTopic.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        txtMqttTopic.Size = New System.Drawing.Size(460, 35)
        txtMqttTopic.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtMqttTopic.TabIndex = 229
        txtMqttTopic.ThemeName = "Metro"
        txtMqttTopic.ThemesEnabled = False
        txtMqttTopic.ThemeStyle.BorderColor = System.Drawing.Color.Red
        txtMqttTopic.ThemeStyle.CornerRadius = 3
        txtMqttTopic.UseBorderColorOnFocus = True
        '
        'Label19
        '
        Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Label19.Location = New System.Drawing.Point(7, 10)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(125, 15)
        Label19.TabIndex = 227
        Label19.Text = "Topic escritura"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMQTTGuardar
        '
        btnMQTTGuardar.AccessibleName = "Button"
        btnMQTTGuardar.AutoSize = True
        btnMQTTGuardar.BackColor = System.Drawing.Color.White
        btnMQTTGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnMQTTGuardar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnMQTTGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnMQTTGuardar.Location = New System.Drawing.Point(360, 307)
        btnMQTTGuardar.Name = "btnMQTTGuardar"
        btnMQTTGuardar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        btnMQTTGuardar.Size = New System.Drawing.Size(104, 30)
        btnMQTTGuardar.Style.BackColor = System.Drawing.Color.White
        btnMQTTGuardar.Style.FocusedBackColor = System.Drawing.Color.White
        btnMQTTGuardar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnMQTTGuardar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnMQTTGuardar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        btnMQTTGuardar.Style.HoverForeColor = System.Drawing.Color.White
        btnMQTTGuardar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        btnMQTTGuardar.Style.PressedForeColor = System.Drawing.Color.White
        btnMQTTGuardar.TabIndex = 226
        btnMQTTGuardar.Text = "Guardar"
        btnMQTTGuardar.UseVisualStyleBackColor = False
        '
        'nudConMQTT_Puerto
        '
        nudConMQTT_Puerto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        nudConMQTT_Puerto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        nudConMQTT_Puerto.Location = New System.Drawing.Point(108, 171)
        nudConMQTT_Puerto.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        nudConMQTT_Puerto.Name = "nudConMQTT_Puerto"
        nudConMQTT_Puerto.Size = New System.Drawing.Size(53, 22)
        nudConMQTT_Puerto.TabIndex = 201
        nudConMQTT_Puerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        nudConMQTT_Puerto.Value = New Decimal(New Integer() {1883, 0, 0, 0})
        '
        'pnlMQTT
        '
        pnlMQTT.BackColor = System.Drawing.Color.White
        pnlMQTT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pnlMQTT.Controls.Add(pnlMQTT_TimeOut)
        pnlMQTT.Controls.Add(btnMQTTConfig)
        pnlMQTT.Controls.Add(lblMQTTEstadoConexion)
        pnlMQTT.Controls.Add(btnConMQTTConectar)
        pnlMQTT.Controls.Add(pboxConMQTTEstadoConexion)
        pnlMQTT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        pnlMQTT.Location = New System.Drawing.Point(240, 363)
        pnlMQTT.Name = "pnlMQTT"
        pnlMQTT.Size = New System.Drawing.Size(203, 108)
        pnlMQTT.TabIndex = 230
        pnlMQTT.Visible = False
        '
        'pnlMQTT_TimeOut
        '
        pnlMQTT_TimeOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pnlMQTT_TimeOut.Controls.Add(picMainMQTTInfo)
        pnlMQTT_TimeOut.Controls.Add(btnMQTT_Cancelar2)
        pnlMQTT_TimeOut.Controls.Add(lblMQTT_TimeOut)
        pnlMQTT_TimeOut.Controls.Add(Label24)
        pnlMQTT_TimeOut.Location = New System.Drawing.Point(2, 79)
        pnlMQTT_TimeOut.Name = "pnlMQTT_TimeOut"
        pnlMQTT_TimeOut.Size = New System.Drawing.Size(197, 25)
        pnlMQTT_TimeOut.TabIndex = 209
        pnlMQTT_TimeOut.Visible = False
        '
        'picMainMQTTInfo
        '
        picMainMQTTInfo.Image = My.Resources.Resources.icoAweInfo
        picMainMQTTInfo.Location = New System.Drawing.Point(1, 1)
        picMainMQTTInfo.Name = "picMainMQTTInfo"
        picMainMQTTInfo.Size = New System.Drawing.Size(21, 21)
        picMainMQTTInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        picMainMQTTInfo.TabIndex = 251
        picMainMQTTInfo.TabStop = False
        '
        'btnMQTT_Cancelar2
        '
        btnMQTT_Cancelar2.AutoEllipsis = True
        btnMQTT_Cancelar2.BackColor = System.Drawing.Color.White
        btnMQTT_Cancelar2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        btnMQTT_Cancelar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        btnMQTT_Cancelar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        btnMQTT_Cancelar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnMQTT_Cancelar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        btnMQTT_Cancelar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnMQTT_Cancelar2.IconChar = FontAwesome.Sharp.IconChar.Xmark
        btnMQTT_Cancelar2.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnMQTT_Cancelar2.IconSize = 25
        btnMQTT_Cancelar2.Location = New System.Drawing.Point(172, 1)
        btnMQTT_Cancelar2.Name = "btnMQTT_Cancelar2"
        btnMQTT_Cancelar2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        btnMQTT_Cancelar2.Rotation = 0.0R
        btnMQTT_Cancelar2.Size = New System.Drawing.Size(21, 21)
        btnMQTT_Cancelar2.TabIndex = 234
        btnMQTT_Cancelar2.UseVisualStyleBackColor = False
        '
        'lblMQTT_TimeOut
        '
        lblMQTT_TimeOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblMQTT_TimeOut.Font = New System.Drawing.Font("Roboto", 9.0!)
        lblMQTT_TimeOut.Location = New System.Drawing.Point(115, 2)
        lblMQTT_TimeOut.Name = "lblMQTT_TimeOut"
        lblMQTT_TimeOut.Size = New System.Drawing.Size(50, 20)
        lblMQTT_TimeOut.TabIndex = 252
        lblMQTT_TimeOut.Text = "0"
        lblMQTT_TimeOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label24.AutoSize = True
        Label24.Font = New System.Drawing.Font("Roboto", 9.0!)
        Label24.Location = New System.Drawing.Point(33, 5)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(77, 14)
        Label24.TabIndex = 251
        Label24.Text = "Timeout (m):"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMQTTConfig
        '
        btnMQTTConfig.AutoEllipsis = True
        btnMQTTConfig.BackColor = System.Drawing.Color.White
        btnMQTTConfig.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        btnMQTTConfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        btnMQTTConfig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        btnMQTTConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnMQTTConfig.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        btnMQTTConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnMQTTConfig.IconChar = FontAwesome.Sharp.IconChar.Gear
        btnMQTTConfig.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnMQTTConfig.IconSize = 25
        btnMQTTConfig.Location = New System.Drawing.Point(6, 40)
        btnMQTTConfig.Name = "btnMQTTConfig"
        btnMQTTConfig.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        btnMQTTConfig.Rotation = 0.0R
        btnMQTTConfig.Size = New System.Drawing.Size(26, 32)
        btnMQTTConfig.TabIndex = 208
        btnMQTTConfig.UseVisualStyleBackColor = False
        '
        'lblMQTTEstadoConexion
        '
        lblMQTTEstadoConexion.AutoSize = True
        lblMQTTEstadoConexion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        lblMQTTEstadoConexion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblMQTTEstadoConexion.Location = New System.Drawing.Point(3, 9)
        lblMQTTEstadoConexion.Name = "lblMQTTEstadoConexion"
        lblMQTTEstadoConexion.Size = New System.Drawing.Size(110, 14)
        lblMQTTEstadoConexion.TabIndex = 199
        lblMQTTEstadoConexion.Text = "Conexión : Cerrado"
        lblMQTTEstadoConexion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnConMQTTConectar
        '
        btnConMQTTConectar.AccessibleName = "Button"
        btnConMQTTConectar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnConMQTTConectar.BackColor = System.Drawing.Color.White
        btnConMQTTConectar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnConMQTTConectar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConMQTTConectar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnConMQTTConectar.Location = New System.Drawing.Point(39, 40)
        btnConMQTTConectar.Name = "btnConMQTTConectar"
        btnConMQTTConectar.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        btnConMQTTConectar.Size = New System.Drawing.Size(154, 32)
        btnConMQTTConectar.Style.BackColor = System.Drawing.Color.White
        btnConMQTTConectar.Style.DisabledBackColor = System.Drawing.Color.White
        btnConMQTTConectar.Style.DisabledForeColor = System.Drawing.Color.White
        btnConMQTTConectar.Style.FocusedBackColor = System.Drawing.Color.White
        btnConMQTTConectar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConMQTTConectar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConMQTTConectar.Style.HoverBackColor = System.Drawing.Color.White
        btnConMQTTConectar.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConMQTTConectar.Style.PressedBackColor = System.Drawing.Color.White
        btnConMQTTConectar.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        btnConMQTTConectar.TabIndex = 202
        btnConMQTTConectar.Tag = "START"
        btnConMQTTConectar.Text = "Conexión MQTT"
        btnConMQTTConectar.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        btnConMQTTConectar.UseVisualStyleBackColor = False
        '
        'pboxConMQTTEstadoConexion
        '
        pboxConMQTTEstadoConexion.BackgroundImage = My.Resources.Resources.Rojo
        pboxConMQTTEstadoConexion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        pboxConMQTTEstadoConexion.Location = New System.Drawing.Point(175, 4)
        pboxConMQTTEstadoConexion.Name = "pboxConMQTTEstadoConexion"
        pboxConMQTTEstadoConexion.Size = New System.Drawing.Size(25, 25)
        pboxConMQTTEstadoConexion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        pboxConMQTTEstadoConexion.TabIndex = 203
        pboxConMQTTEstadoConexion.TabStop = False
        '
        'IconButton7
        '
        IconButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        IconButton7.AutoEllipsis = True
        IconButton7.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        IconButton7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        IconButton7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        IconButton7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        IconButton7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        IconButton7.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        IconButton7.ForeColor = System.Drawing.Color.White
        IconButton7.IconChar = FontAwesome.Sharp.IconChar.BluetoothB
        IconButton7.IconColor = System.Drawing.Color.White
        IconButton7.IconSize = 30
        IconButton7.Location = New System.Drawing.Point(829, 153)
        IconButton7.Name = "IconButton7"
        IconButton7.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        IconButton7.Rotation = 0.0R
        IconButton7.Size = New System.Drawing.Size(30, 30)
        IconButton7.TabIndex = 229
        IconButton7.UseVisualStyleBackColor = False
        IconButton7.Visible = False
        '
        'IconButton8
        '
        IconButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        IconButton8.AutoEllipsis = True
        IconButton8.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        IconButton8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        IconButton8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        IconButton8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        IconButton8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        IconButton8.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        IconButton8.ForeColor = System.Drawing.Color.White
    End Sub

End Class
