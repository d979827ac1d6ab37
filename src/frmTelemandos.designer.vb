Partial Class frmTelemandos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container
        lblTitulo = New Label
        gboxTelemandos = New Syncfusion.Windows.Forms.Tools.GradientPanelExt
        gboxParametros = New Syncfusion.Windows.Forms.Tools.GradientPanelExt
        lblFechaUltimaConfig = New Label
        txtTeleInfo = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        picTeleInfo = New PictureBox
        txtTelemandosAlarmas = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        lblTelemandoActualizando = New Label
        btnTestLecturaParametros = New Syncfusion.WinForms.Controls.SfButton
        Label20 = New Label
        Label21 = New Label
        Label22 = New Label
        Label24 = New Label
        Label13 = New Label
        Label25 = New Label
        Label26 = New Label
        txtTestFotocelulaLux = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        txtPWMAplicadoLeds = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        txtTestCorrienteLeds = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        txtTestTemperatura = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        txtTestCorrientePanelSolar = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        txtTestCorrienteAcumuladaAh = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        txtTestCorrienteActualLeds = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        txtTestTensionBateria = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Label23 = New Label
        pnlBotonesTelemandos = New Panel
        pnlBotonesTestOptico = New Panel
        btnTeleTestOpticoConfig_Dia = New Syncfusion.WinForms.Controls.SfButton
        btnTeleTestOpticoConfig_Noche = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoMF20_ActivarModoDebugBT = New Syncfusion.WinForms.Controls.SfButton
        lblMf20DebugInfo = New Label
        nudMf20TempHoras = New NumericUpDown
        pnlMf20TelemandoFecha = New Panel
        btnMf20ActualizarFecha = New Syncfusion.WinForms.Controls.SfButton
        dtpMf20ActualizarFecha = New Syncfusion.WinForms.Input.SfDateTimeEdit
        btnTelemandoMF20_ActivarModoDebug485 = New Syncfusion.WinForms.Controls.SfButton
        btnInicializarMemoriaSmsMensual = New Syncfusion.WinForms.Controls.SfButton
        btnCargarParametros = New Syncfusion.WinForms.Controls.SfButton
        Label1 = New Label
        btnTelemandoForzarApagado = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoFechaMantenimiento = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoForzarEncendido = New Syncfusion.WinForms.Controls.SfButton
        dtpTelemandoFechaMantenimiento = New Syncfusion.WinForms.Input.SfDateTimeEdit
        btnTelemandoFotocelula = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoRecuperarRespaldo = New Syncfusion.WinForms.Controls.SfButton
        btnTeleTestOpticoConfig = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoCrearRespaldo = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoReset = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoBorrarMemoriaDispositivo = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoActivarEmergencia = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoDesactivarEmergencia = New Syncfusion.WinForms.Controls.SfButton
        btnPruebaRitmos = New Syncfusion.WinForms.Controls.SfButton
        btnTeleTestOpticoPorcentaje = New Syncfusion.WinForms.Controls.SfButton
        btnTelemandoAutoposicion = New Syncfusion.WinForms.Controls.SfButton
        nudTelePWMtest = New NumericUpDown
        lblTelePWMtest = New Label
        chkPruebasFw = New CheckBox
        lblTiempoHoras = New Label
        icoEditedForm = New FontAwesome.Sharp.IconButton
        tmrActualizarFecha = New Timer(components)
        CType(gboxTelemandos, System.ComponentModel.ISupportInitialize).BeginInit()
        gboxTelemandos.SuspendLayout()
        CType(gboxParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        gboxParametros.SuspendLayout()
        CType(txtTeleInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(picTeleInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTelemandosAlarmas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTestFotocelulaLux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPWMAplicadoLeds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTestCorrienteLeds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTestTemperatura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTestCorrientePanelSolar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTestCorrienteAcumuladaAh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTestCorrienteActualLeds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTestTensionBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        pnlBotonesTelemandos.SuspendLayout()
        pnlBotonesTestOptico.SuspendLayout()
        CType(nudMf20TempHoras, System.ComponentModel.ISupportInitialize).BeginInit()
        pnlMf20TelemandoFecha.SuspendLayout()
        CType(nudTelePWMtest, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' lblTitulo
        ' 
        lblTitulo.BackColor = Color.White
        lblTitulo.Dock = DockStyle.Top
        lblTitulo.Font = New Font("Microsoft Sans Serif", 18F)
        lblTitulo.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        lblTitulo.Location = New Point(0, 0)
        lblTitulo.Name = "lblTitulo"
        lblTitulo.Size = New Size(884, 35)
        lblTitulo.TabIndex = 52
        lblTitulo.Text = "TELEMANDOS"
        lblTitulo.TextAlign = ContentAlignment.MiddleCenter
        lblTitulo.Visible = False
        ' 
        ' gboxTelemandos
        ' 
        gboxTelemandos.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        gboxTelemandos.BackColor = Color.Transparent
        gboxTelemandos.Border = New Padding(12)
        gboxTelemandos.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxTelemandos.BorderStyle = BorderStyle.None
        gboxTelemandos.Controls.Add(gboxParametros)
        gboxTelemandos.Controls.Add(pnlBotonesTelemandos)
        gboxTelemandos.CornerRadius = 15
        gboxTelemandos.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        gboxTelemandos.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxTelemandos.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(SystemColors.Window)
        gboxTelemandos.InnerBorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxTelemandos.Location = New Point(6, 20)
        gboxTelemandos.Name = "gboxTelemandos"
        gboxTelemandos.Padding = New Padding(0, 2, 0, 0)
        gboxTelemandos.Size = New Size(865, 548)
        gboxTelemandos.TabIndex = 87
        gboxTelemandos.ThemeStyle.BackColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxTelemandos.ThemeStyle.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxTelemandos.ThemeStyle.BorderThickness = 3
        gboxTelemandos.ThemeStyle.InnerBorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        ' 
        ' gboxParametros
        ' 
        gboxParametros.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        gboxParametros.BackColor = Color.Transparent
        gboxParametros.Border = New Padding(3)
        gboxParametros.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxParametros.BorderGap = 3
        gboxParametros.BorderStyle = BorderStyle.None
        gboxParametros.Controls.Add(lblFechaUltimaConfig)
        gboxParametros.Controls.Add(txtTeleInfo)
        gboxParametros.Controls.Add(picTeleInfo)
        gboxParametros.Controls.Add(txtTelemandosAlarmas)
        gboxParametros.Controls.Add(lblTelemandoActualizando)
        gboxParametros.Controls.Add(btnTestLecturaParametros)
        gboxParametros.Controls.Add(Label20)
        gboxParametros.Controls.Add(Label21)
        gboxParametros.Controls.Add(Label22)
        gboxParametros.Controls.Add(Label24)
        gboxParametros.Controls.Add(Label13)
        gboxParametros.Controls.Add(Label25)
        gboxParametros.Controls.Add(Label26)
        gboxParametros.Controls.Add(txtTestFotocelulaLux)
        gboxParametros.Controls.Add(txtPWMAplicadoLeds)
        gboxParametros.Controls.Add(txtTestCorrienteLeds)
        gboxParametros.Controls.Add(txtTestTemperatura)
        gboxParametros.Controls.Add(txtTestCorrientePanelSolar)
        gboxParametros.Controls.Add(txtTestCorrienteAcumuladaAh)
        gboxParametros.Controls.Add(txtTestCorrienteActualLeds)
        gboxParametros.Controls.Add(txtTestTensionBateria)
        gboxParametros.Controls.Add(Label23)
        gboxParametros.CornerRadius = 15
        gboxParametros.Font = New Font("Century Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        gboxParametros.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxParametros.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(SystemColors.Window)
        gboxParametros.InnerBorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxParametros.Location = New Point(44, 267)
        gboxParametros.Name = "gboxParametros"
        gboxParametros.Size = New Size(777, 253)
        gboxParametros.TabIndex = 234
        gboxParametros.ThemeStyle.BackColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxParametros.ThemeStyle.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        gboxParametros.ThemeStyle.BorderThickness = 3
        gboxParametros.ThemeStyle.InnerBorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        ' 
        ' lblFechaUltimaConfig
        ' 
        lblFechaUltimaConfig.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        lblFechaUltimaConfig.AutoSize = True
        lblFechaUltimaConfig.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblFechaUltimaConfig.Location = New Point(39, 227)
        lblFechaUltimaConfig.Name = "lblFechaUltimaConfig"
        lblFechaUltimaConfig.Size = New Size(220, 14)
        lblFechaUltimaConfig.TabIndex = 287
        lblFechaUltimaConfig.Text = "Fecha grabación última configuración: "
        ' 
        ' txtTeleInfo
        ' 
        txtTeleInfo.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        txtTeleInfo.BackColor = Color.White
        txtTeleInfo.BeforeTouchSize = New Size(105, 22)
        txtTeleInfo.Border3DStyle = Border3DStyle.Adjust
        txtTeleInfo.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTeleInfo.BorderStyle = BorderStyle.FixedSingle
        txtTeleInfo.CanApplyTheme = False
        txtTeleInfo.CanOverrideStyle = True
        txtTeleInfo.CornerRadius = 3
        txtTeleInfo.Cursor = Cursors.Arrow
        txtTeleInfo.FocusBorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTeleInfo.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTeleInfo.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTeleInfo.Location = New Point(379, 104)
        txtTeleInfo.Margin = New Padding(5)
        txtTeleInfo.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTeleInfo.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTeleInfo.Multiline = True
        txtTeleInfo.Name = "txtTeleInfo"
        txtTeleInfo.ReadOnly = True
        txtTeleInfo.ScrollBars = ScrollBars.Vertical
        txtTeleInfo.Size = New Size(257, 127)
        txtTeleInfo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTeleInfo.TabIndex = 286
        txtTeleInfo.TabStop = False
        txtTeleInfo.ThemeName = "Metro"
        txtTeleInfo.ThemesEnabled = False
        txtTeleInfo.ThemeStyle.BorderColor = Color.Red
        txtTeleInfo.ThemeStyle.CornerRadius = 3
        txtTeleInfo.UseBorderColorOnFocus = True
        ' 
        ' picTeleInfo
        ' 
        picTeleInfo.Image = My.Resources.Resources.icoAweInfo
        picTeleInfo.Location = New Point(642, 18)
        picTeleInfo.Name = "picTeleInfo"
        picTeleInfo.Size = New Size(30, 29)
        picTeleInfo.TabIndex = 250
        picTeleInfo.TabStop = False
        ' 
        ' txtTelemandosAlarmas
        ' 
        txtTelemandosAlarmas.BackColor = Color.White
        txtTelemandosAlarmas.BeforeTouchSize = New Size(105, 22)
        txtTelemandosAlarmas.Border3DStyle = Border3DStyle.Adjust
        txtTelemandosAlarmas.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTelemandosAlarmas.BorderStyle = BorderStyle.FixedSingle
        txtTelemandosAlarmas.CanApplyTheme = False
        txtTelemandosAlarmas.CanOverrideStyle = True
        txtTelemandosAlarmas.CornerRadius = 3
        txtTelemandosAlarmas.Cursor = Cursors.Arrow
        txtTelemandosAlarmas.FocusBorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTelemandosAlarmas.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTelemandosAlarmas.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTelemandosAlarmas.Location = New Point(379, 14)
        txtTelemandosAlarmas.Margin = New Padding(5)
        txtTelemandosAlarmas.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTelemandosAlarmas.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTelemandosAlarmas.Multiline = True
        txtTelemandosAlarmas.Name = "txtTelemandosAlarmas"
        txtTelemandosAlarmas.ReadOnly = True
        txtTelemandosAlarmas.ScrollBars = ScrollBars.Vertical
        txtTelemandosAlarmas.Size = New Size(257, 81)
        txtTelemandosAlarmas.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTelemandosAlarmas.TabIndex = 249
        txtTelemandosAlarmas.TabStop = False
        txtTelemandosAlarmas.ThemeName = "Metro"
        txtTelemandosAlarmas.ThemesEnabled = False
        txtTelemandosAlarmas.ThemeStyle.BorderColor = Color.Red
        txtTelemandosAlarmas.ThemeStyle.CornerRadius = 3
        txtTelemandosAlarmas.UseBorderColorOnFocus = True
        ' 
        ' lblTelemandoActualizando
        ' 
        lblTelemandoActualizando.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        lblTelemandoActualizando.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblTelemandoActualizando.Location = New Point(644, 181)
        lblTelemandoActualizando.Name = "lblTelemandoActualizando"
        lblTelemandoActualizando.Size = New Size(122, 14)
        lblTelemandoActualizando.TabIndex = 263
        lblTelemandoActualizando.Text = "Actualizando"
        lblTelemandoActualizando.TextAlign = ContentAlignment.MiddleRight
        lblTelemandoActualizando.Visible = False
        ' 
        ' btnTestLecturaParametros
        ' 
        btnTestLecturaParametros.AccessibleName = "Button"
        btnTestLecturaParametros.AllowWrapText = True
        btnTestLecturaParametros.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnTestLecturaParametros.BackColor = Color.White
        btnTestLecturaParametros.FlatStyle = FlatStyle.Flat
        btnTestLecturaParametros.Font = New Font("Roboto", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        btnTestLecturaParametros.ForeColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTestLecturaParametros.Location = New Point(678, 200)
        btnTestLecturaParametros.Name = "btnTestLecturaParametros"
        btnTestLecturaParametros.Padding = New Padding(0, 2, 0, 0)
        btnTestLecturaParametros.Size = New Size(74, 32)
        btnTestLecturaParametros.Style.BackColor = Color.White
        btnTestLecturaParametros.Style.FocusedBackColor = Color.White
        btnTestLecturaParametros.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTestLecturaParametros.Style.ForeColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTestLecturaParametros.Style.HoverBackColor = Color.Orange
        btnTestLecturaParametros.Style.HoverForeColor = Color.White
        btnTestLecturaParametros.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTestLecturaParametros.Style.PressedForeColor = Color.White
        btnTestLecturaParametros.TabIndex = 262
        btnTestLecturaParametros.Text = "Leer"
        btnTestLecturaParametros.UseVisualStyleBackColor = False
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label20.Location = New Point(39, 114)
        Label20.Name = "Label20"
        Label20.Size = New Size(138, 14)
        Label20.TabIndex = 255
        Label20.Text = "PWM Aplicado LEDS (%)"
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label21.Location = New Point(39, 88)
        Label21.Name = "Label21"
        Label21.Size = New Size(84, 14)
        Label21.TabIndex = 256
        Label21.Text = "Fotocélula (lx)"
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label22.Location = New Point(39, 62)
        Label22.Name = "Label22"
        Label22.Size = New Size(111, 14)
        Label22.TabIndex = 257
        Label22.Text = "Corriente leds (mA)"
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label24.Location = New Point(39, 192)
        Label24.Name = "Label24"
        Label24.Size = New Size(100, 14)
        Label24.TabIndex = 259
        Label24.Text = "Temperatura (ºC)"
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label13.Location = New Point(39, 166)
        Label13.Name = "Label13"
        Label13.Size = New Size(96, 14)
        Label13.TabIndex = 260
        Label13.Text = "Carga solar (Ah)"
        ' 
        ' Label25
        ' 
        Label25.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label25.Location = New Point(698, 19)
        Label25.Name = "Label25"
        Label25.Size = New Size(54, 14)
        Label25.TabIndex = 260
        Label25.Text = "Corriente actual leds (A)"
        Label25.Visible = False
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label26.Location = New Point(39, 36)
        Label26.Name = "Label26"
        Label26.Size = New Size(125, 14)
        Label26.TabIndex = 261
        Label26.Text = "Tensión de batería (V)"
        ' 
        ' txtTestFotocelulaLux
        ' 
        txtTestFotocelulaLux.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))
        txtTestFotocelulaLux.BeforeTouchSize = New Size(105, 22)
        txtTestFotocelulaLux.Border3DStyle = Border3DStyle.Adjust
        txtTestFotocelulaLux.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestFotocelulaLux.BorderStyle = BorderStyle.FixedSingle
        txtTestFotocelulaLux.CanApplyTheme = False
        txtTestFotocelulaLux.CanOverrideStyle = True
        txtTestFotocelulaLux.CornerRadius = 3
        txtTestFotocelulaLux.Cursor = Cursors.Arrow
        txtTestFotocelulaLux.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTestFotocelulaLux.Location = New Point(204, 84)
        txtTestFotocelulaLux.Margin = New Padding(5)
        txtTestFotocelulaLux.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestFotocelulaLux.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTestFotocelulaLux.Name = "txtTestFotocelulaLux"
        txtTestFotocelulaLux.ReadOnly = True
        txtTestFotocelulaLux.Size = New Size(105, 22)
        txtTestFotocelulaLux.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTestFotocelulaLux.TabIndex = 254
        txtTestFotocelulaLux.TabStop = False
        txtTestFotocelulaLux.TextAlign = HorizontalAlignment.Center
        txtTestFotocelulaLux.ThemeName = "Metro"
        txtTestFotocelulaLux.ThemesEnabled = False
        txtTestFotocelulaLux.ThemeStyle.BorderColor = Color.Red
        txtTestFotocelulaLux.ThemeStyle.CornerRadius = 3
        txtTestFotocelulaLux.UseBorderColorOnFocus = True
        ' 
        ' txtPWMAplicadoLeds
        ' 
        txtPWMAplicadoLeds.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))
        txtPWMAplicadoLeds.BeforeTouchSize = New Size(105, 22)
        txtPWMAplicadoLeds.Border3DStyle = Border3DStyle.Adjust
        txtPWMAplicadoLeds.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtPWMAplicadoLeds.BorderStyle = BorderStyle.FixedSingle
        txtPWMAplicadoLeds.CanApplyTheme = False
        txtPWMAplicadoLeds.CanOverrideStyle = True
        txtPWMAplicadoLeds.CornerRadius = 3
        txtPWMAplicadoLeds.Cursor = Cursors.Arrow
        txtPWMAplicadoLeds.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtPWMAplicadoLeds.Location = New Point(204, 110)
        txtPWMAplicadoLeds.Margin = New Padding(5)
        txtPWMAplicadoLeds.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtPWMAplicadoLeds.MinimumSize = New Size(POS_RESULTADO, 6)
        txtPWMAplicadoLeds.Name = "txtPWMAplicadoLeds"
        txtPWMAplicadoLeds.ReadOnly = True
        txtPWMAplicadoLeds.Size = New Size(105, 22)
        txtPWMAplicadoLeds.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtPWMAplicadoLeds.TabIndex = 253
        txtPWMAplicadoLeds.TabStop = False
        txtPWMAplicadoLeds.TextAlign = HorizontalAlignment.Center
        txtPWMAplicadoLeds.ThemeName = "Metro"
        txtPWMAplicadoLeds.ThemesEnabled = False
        txtPWMAplicadoLeds.ThemeStyle.BorderColor = Color.Red
        txtPWMAplicadoLeds.ThemeStyle.CornerRadius = 3
        txtPWMAplicadoLeds.UseBorderColorOnFocus = True
        ' 
        ' txtTestCorrienteLeds
        ' 
        txtTestCorrienteLeds.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))
        txtTestCorrienteLeds.BeforeTouchSize = New Size(105, 22)
        txtTestCorrienteLeds.Border3DStyle = Border3DStyle.Adjust
        txtTestCorrienteLeds.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestCorrienteLeds.BorderStyle = BorderStyle.FixedSingle
        txtTestCorrienteLeds.CanApplyTheme = False
        txtTestCorrienteLeds.CanOverrideStyle = True
        txtTestCorrienteLeds.CornerRadius = 3
        txtTestCorrienteLeds.Cursor = Cursors.Arrow
        txtTestCorrienteLeds.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTestCorrienteLeds.Location = New Point(204, 58)
        txtTestCorrienteLeds.Margin = New Padding(5)
        txtTestCorrienteLeds.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestCorrienteLeds.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTestCorrienteLeds.Name = "txtTestCorrienteLeds"
        txtTestCorrienteLeds.ReadOnly = True
        txtTestCorrienteLeds.Size = New Size(105, 22)
        txtTestCorrienteLeds.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTestCorrienteLeds.TabIndex = 249
        txtTestCorrienteLeds.TabStop = False
        txtTestCorrienteLeds.TextAlign = HorizontalAlignment.Center
        txtTestCorrienteLeds.ThemeName = "Metro"
        txtTestCorrienteLeds.ThemesEnabled = False
        txtTestCorrienteLeds.ThemeStyle.BorderColor = Color.Red
        txtTestCorrienteLeds.ThemeStyle.CornerRadius = 3
        txtTestCorrienteLeds.UseBorderColorOnFocus = True
        ' 
        ' txtTestTemperatura
        ' 
        txtTestTemperatura.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))
        txtTestTemperatura.BeforeTouchSize = New Size(105, 22)
        txtTestTemperatura.Border3DStyle = Border3DStyle.Adjust
        txtTestTemperatura.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestTemperatura.BorderStyle = BorderStyle.FixedSingle
        txtTestTemperatura.CanApplyTheme = False
        txtTestTemperatura.CanOverrideStyle = True
        txtTestTemperatura.CornerRadius = 3
        txtTestTemperatura.Cursor = Cursors.Arrow
        txtTestTemperatura.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTestTemperatura.Location = New Point(204, 188)
        txtTestTemperatura.Margin = New Padding(5)
        txtTestTemperatura.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestTemperatura.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTestTemperatura.Name = "txtTestTemperatura"
        txtTestTemperatura.ReadOnly = True
        txtTestTemperatura.Size = New Size(105, 22)
        txtTestTemperatura.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTestTemperatura.TabIndex = 251
        txtTestTemperatura.TabStop = False
        txtTestTemperatura.TextAlign = HorizontalAlignment.Center
        txtTestTemperatura.ThemeName = "Metro"
        txtTestTemperatura.ThemesEnabled = False
        txtTestTemperatura.ThemeStyle.BorderColor = Color.Red
        txtTestTemperatura.ThemeStyle.CornerRadius = 3
        txtTestTemperatura.UseBorderColorOnFocus = True
        ' 
        ' txtTestCorrientePanelSolar
        ' 
        txtTestCorrientePanelSolar.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))
        txtTestCorrientePanelSolar.BeforeTouchSize = New Size(105, 22)
        txtTestCorrientePanelSolar.Border3DStyle = Border3DStyle.Adjust
        txtTestCorrientePanelSolar.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestCorrientePanelSolar.BorderStyle = BorderStyle.FixedSingle
        txtTestCorrientePanelSolar.CanApplyTheme = False
        txtTestCorrientePanelSolar.CanOverrideStyle = True
        txtTestCorrientePanelSolar.CornerRadius = 3
        txtTestCorrientePanelSolar.Cursor = Cursors.Arrow
        txtTestCorrientePanelSolar.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTestCorrientePanelSolar.Location = New Point(204, 136)
        txtTestCorrientePanelSolar.Margin = New Padding(5)
        txtTestCorrientePanelSolar.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestCorrientePanelSolar.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTestCorrientePanelSolar.Name = "txtTestCorrientePanelSolar"
        txtTestCorrientePanelSolar.ReadOnly = True
        txtTestCorrientePanelSolar.Size = New Size(105, 22)
        txtTestCorrientePanelSolar.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTestCorrientePanelSolar.TabIndex = 250
        txtTestCorrientePanelSolar.TabStop = False
        txtTestCorrientePanelSolar.TextAlign = HorizontalAlignment.Center
        txtTestCorrientePanelSolar.ThemeName = "Metro"
        txtTestCorrientePanelSolar.ThemesEnabled = False
        txtTestCorrientePanelSolar.ThemeStyle.BorderColor = Color.Red
        txtTestCorrientePanelSolar.ThemeStyle.CornerRadius = 3
        txtTestCorrientePanelSolar.UseBorderColorOnFocus = True
        ' 
        ' txtTestCorrienteAcumuladaAh
        ' 
        txtTestCorrienteAcumuladaAh.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))
        txtTestCorrienteAcumuladaAh.BeforeTouchSize = New Size(105, 22)
        txtTestCorrienteAcumuladaAh.Border3DStyle = Border3DStyle.Adjust
        txtTestCorrienteAcumuladaAh.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestCorrienteAcumuladaAh.BorderStyle = BorderStyle.FixedSingle
        txtTestCorrienteAcumuladaAh.CanApplyTheme = False
        txtTestCorrienteAcumuladaAh.CanOverrideStyle = True
        txtTestCorrienteAcumuladaAh.CornerRadius = 3
        txtTestCorrienteAcumuladaAh.Cursor = Cursors.Arrow
        txtTestCorrienteAcumuladaAh.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTestCorrienteAcumuladaAh.Location = New Point(204, 162)
        txtTestCorrienteAcumuladaAh.Margin = New Padding(5)
        txtTestCorrienteAcumuladaAh.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestCorrienteAcumuladaAh.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTestCorrienteAcumuladaAh.Name = "txtTestCorrienteAcumuladaAh"
        txtTestCorrienteAcumuladaAh.ReadOnly = True
        txtTestCorrienteAcumuladaAh.Size = New Size(105, 22)
        txtTestCorrienteAcumuladaAh.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTestCorrienteAcumuladaAh.TabIndex = 251
        txtTestCorrienteAcumuladaAh.TabStop = False
        txtTestCorrienteAcumuladaAh.TextAlign = HorizontalAlignment.Center
        txtTestCorrienteAcumuladaAh.ThemeName = "Metro"
        txtTestCorrienteAcumuladaAh.ThemesEnabled = False
        txtTestCorrienteAcumuladaAh.ThemeStyle.BorderColor = Color.Red
        txtTestCorrienteAcumuladaAh.ThemeStyle.CornerRadius = 3
        txtTestCorrienteAcumuladaAh.UseBorderColorOnFocus = True
        ' 
        ' txtTestCorrienteActualLeds
        ' 
        txtTestCorrienteActualLeds.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))
        txtTestCorrienteActualLeds.BeforeTouchSize = New Size(105, 22)
        txtTestCorrienteActualLeds.Border3DStyle = Border3DStyle.Adjust
        txtTestCorrienteActualLeds.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestCorrienteActualLeds.BorderStyle = BorderStyle.FixedSingle
        txtTestCorrienteActualLeds.CanApplyTheme = False
        txtTestCorrienteActualLeds.CanOverrideStyle = True
        txtTestCorrienteActualLeds.CornerRadius = 3
        txtTestCorrienteActualLeds.Cursor = Cursors.Arrow
        txtTestCorrienteActualLeds.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTestCorrienteActualLeds.Location = New Point(701, 36)
        txtTestCorrienteActualLeds.Margin = New Padding(5)
        txtTestCorrienteActualLeds.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestCorrienteActualLeds.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTestCorrienteActualLeds.Name = "txtTestCorrienteActualLeds"
        txtTestCorrienteActualLeds.Size = New Size(52, 22)
        txtTestCorrienteActualLeds.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTestCorrienteActualLeds.TabIndex = 249
        txtTestCorrienteActualLeds.TextAlign = HorizontalAlignment.Center
        txtTestCorrienteActualLeds.ThemeName = "Metro"
        txtTestCorrienteActualLeds.ThemesEnabled = False
        txtTestCorrienteActualLeds.ThemeStyle.BorderColor = Color.Red
        txtTestCorrienteActualLeds.ThemeStyle.CornerRadius = 3
        txtTestCorrienteActualLeds.UseBorderColorOnFocus = True
        txtTestCorrienteActualLeds.Visible = False
        ' 
        ' txtTestTensionBateria
        ' 
        txtTestTensionBateria.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))
        txtTestTensionBateria.BeforeTouchSize = New Size(105, 22)
        txtTestTensionBateria.Border3DStyle = Border3DStyle.Adjust
        txtTestTensionBateria.BorderColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestTensionBateria.BorderStyle = BorderStyle.FixedSingle
        txtTestTensionBateria.CanApplyTheme = False
        txtTestTensionBateria.CanOverrideStyle = True
        txtTestTensionBateria.CornerRadius = 3
        txtTestTensionBateria.Cursor = Cursors.Arrow
        txtTestTensionBateria.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTestTensionBateria.Location = New Point(204, 32)
        txtTestTensionBateria.Margin = New Padding(5)
        txtTestTensionBateria.Metrocolor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        txtTestTensionBateria.MinimumSize = New Size(POS_RESULTADO, 6)
        txtTestTensionBateria.Name = "txtTestTensionBateria"
        txtTestTensionBateria.ReadOnly = True
        txtTestTensionBateria.Size = New Size(105, 22)
        txtTestTensionBateria.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        txtTestTensionBateria.TabIndex = 248
        txtTestTensionBateria.TabStop = False
        txtTestTensionBateria.TextAlign = HorizontalAlignment.Center
        txtTestTensionBateria.ThemeName = "Metro"
        txtTestTensionBateria.ThemesEnabled = False
        txtTestTensionBateria.ThemeStyle.BorderColor = Color.Red
        txtTestTensionBateria.ThemeStyle.CornerRadius = 3
        txtTestTensionBateria.UseBorderColorOnFocus = True
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label23.Location = New Point(39, 140)
        Label23.Name = "Label23"
        Label23.Size = New Size(149, 14)
        Label23.TabIndex = 258
        Label23.Text = "Corriente panel solar (mA)"
        ' 
        ' pnlBotonesTelemandos
        ' 
        pnlBotonesTelemandos.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        pnlBotonesTelemandos.Controls.Add(pnlBotonesTestOptico)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoMF20_ActivarModoDebugBT)
        pnlBotonesTelemandos.Controls.Add(lblMf20DebugInfo)
        pnlBotonesTelemandos.Controls.Add(nudMf20TempHoras)
        pnlBotonesTelemandos.Controls.Add(pnlMf20TelemandoFecha)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoMF20_ActivarModoDebug485)
        pnlBotonesTelemandos.Controls.Add(btnInicializarMemoriaSmsMensual)
        pnlBotonesTelemandos.Controls.Add(btnCargarParametros)
        pnlBotonesTelemandos.Controls.Add(Label1)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoForzarApagado)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoFechaMantenimiento)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoForzarEncendido)
        pnlBotonesTelemandos.Controls.Add(dtpTelemandoFechaMantenimiento)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoFotocelula)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoRecuperarRespaldo)
        pnlBotonesTelemandos.Controls.Add(btnTeleTestOpticoConfig)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoCrearRespaldo)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoReset)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoBorrarMemoriaDispositivo)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoActivarEmergencia)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoDesactivarEmergencia)
        pnlBotonesTelemandos.Controls.Add(btnPruebaRitmos)
        pnlBotonesTelemandos.Controls.Add(btnTeleTestOpticoPorcentaje)
        pnlBotonesTelemandos.Controls.Add(btnTelemandoAutoposicion)
        pnlBotonesTelemandos.Controls.Add(nudTelePWMtest)
        pnlBotonesTelemandos.Controls.Add(lblTelePWMtest)
        pnlBotonesTelemandos.Controls.Add(chkPruebasFw)
        pnlBotonesTelemandos.Controls.Add(lblTiempoHoras)
        pnlBotonesTelemandos.Location = New Point(44, 33)
        pnlBotonesTelemandos.Name = "pnlBotonesTelemandos"
        pnlBotonesTelemandos.Size = New Size(777, 216)
        pnlBotonesTelemandos.TabIndex = 241
        ' 
        ' pnlBotonesTestOptico
        ' 
        pnlBotonesTestOptico.Controls.Add(btnTeleTestOpticoConfig_Dia)
        pnlBotonesTestOptico.Controls.Add(btnTeleTestOpticoConfig_Noche)
        pnlBotonesTestOptico.Location = New Point(464, 73)
        pnlBotonesTestOptico.Name = "pnlBotonesTestOptico"
        pnlBotonesTestOptico.Size = New Size(125, 50)
        pnlBotonesTestOptico.TabIndex = 294
        ' 
        ' btnTeleTestOpticoConfig_Dia
        ' 
        btnTeleTestOpticoConfig_Dia.AccessibleName = "Button"
        btnTeleTestOpticoConfig_Dia.AllowWrapText = True
        btnTeleTestOpticoConfig_Dia.BackColor = Color.White
        btnTeleTestOpticoConfig_Dia.FlatStyle = FlatStyle.Flat
        btnTeleTestOpticoConfig_Dia.Font = New Font("Roboto", 9F, FontStyle.Bold)
        btnTeleTestOpticoConfig_Dia.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig_Dia.Location = New Point(0, 0)
        btnTeleTestOpticoConfig_Dia.Name = "btnTeleTestOpticoConfig_Dia"
        btnTeleTestOpticoConfig_Dia.Padding = New Padding(0, 2, 0, 0)
        btnTeleTestOpticoConfig_Dia.Size = New Size(60, 50)
        btnTeleTestOpticoConfig_Dia.Style.BackColor = Color.White
        btnTeleTestOpticoConfig_Dia.Style.FocusedBackColor = Color.White
        btnTeleTestOpticoConfig_Dia.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig_Dia.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig_Dia.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTeleTestOpticoConfig_Dia.Style.HoverForeColor = Color.White
        btnTeleTestOpticoConfig_Dia.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTeleTestOpticoConfig_Dia.Style.PressedForeColor = Color.White
        btnTeleTestOpticoConfig_Dia.TabIndex = 292
        btnTeleTestOpticoConfig_Dia.Text = "Test alcance Día"
        btnTeleTestOpticoConfig_Dia.UseVisualStyleBackColor = False
        ' 
        ' btnTeleTestOpticoConfig_Noche
        ' 
        btnTeleTestOpticoConfig_Noche.AccessibleName = "Button"
        btnTeleTestOpticoConfig_Noche.AllowWrapText = True
        btnTeleTestOpticoConfig_Noche.BackColor = Color.White
        btnTeleTestOpticoConfig_Noche.FlatStyle = FlatStyle.Flat
        btnTeleTestOpticoConfig_Noche.Font = New Font("Roboto", 9F, FontStyle.Bold)
        btnTeleTestOpticoConfig_Noche.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig_Noche.Location = New Point(65, 0)
        btnTeleTestOpticoConfig_Noche.Name = "btnTeleTestOpticoConfig_Noche"
        btnTeleTestOpticoConfig_Noche.Padding = New Padding(0, 2, 0, 0)
        btnTeleTestOpticoConfig_Noche.Size = New Size(60, 50)
        btnTeleTestOpticoConfig_Noche.Style.BackColor = Color.White
        btnTeleTestOpticoConfig_Noche.Style.FocusedBackColor = Color.White
        btnTeleTestOpticoConfig_Noche.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig_Noche.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig_Noche.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTeleTestOpticoConfig_Noche.Style.HoverForeColor = Color.White
        btnTeleTestOpticoConfig_Noche.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTeleTestOpticoConfig_Noche.Style.PressedForeColor = Color.White
        btnTeleTestOpticoConfig_Noche.TabIndex = 293
        btnTeleTestOpticoConfig_Noche.Text = "Test alcance Noche"
        btnTeleTestOpticoConfig_Noche.UseVisualStyleBackColor = False
        ' 
        ' btnTelemandoMF20_ActivarModoDebugBT
        ' 
        btnTelemandoMF20_ActivarModoDebugBT.AccessibleName = "Button"
        btnTelemandoMF20_ActivarModoDebugBT.AllowWrapText = True
        btnTelemandoMF20_ActivarModoDebugBT.BackColor = Color.White
        btnTelemandoMF20_ActivarModoDebugBT.FlatStyle = FlatStyle.Flat
        btnTelemandoMF20_ActivarModoDebugBT.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoMF20_ActivarModoDebugBT.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoMF20_ActivarModoDebugBT.Location = New Point(570, 165)
        btnTelemandoMF20_ActivarModoDebugBT.Name = "btnTelemandoMF20_ActivarModoDebugBT"
        btnTelemandoMF20_ActivarModoDebugBT.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoMF20_ActivarModoDebugBT.Size = New Size(65, 42)
        btnTelemandoMF20_ActivarModoDebugBT.Style.BackColor = Color.White
        btnTelemandoMF20_ActivarModoDebugBT.Style.FocusedBackColor = Color.White
        btnTelemandoMF20_ActivarModoDebugBT.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoMF20_ActivarModoDebugBT.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoMF20_ActivarModoDebugBT.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoMF20_ActivarModoDebugBT.Style.HoverForeColor = Color.White
        btnTelemandoMF20_ActivarModoDebugBT.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoMF20_ActivarModoDebugBT.Style.PressedForeColor = Color.White
        btnTelemandoMF20_ActivarModoDebugBT.TabIndex = 291
        btnTelemandoMF20_ActivarModoDebugBT.Text = "DEBUG BT"
        btnTelemandoMF20_ActivarModoDebugBT.UseVisualStyleBackColor = False
        btnTelemandoMF20_ActivarModoDebugBT.Visible = False
        ' 
        ' lblMf20DebugInfo
        ' 
        lblMf20DebugInfo.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblMf20DebugInfo.Location = New Point(484, 111)
        lblMf20DebugInfo.Name = "lblMf20DebugInfo"
        lblMf20DebugInfo.Size = New Size(146, 21)
        lblMf20DebugInfo.TabIndex = 290
        lblMf20DebugInfo.Text = "(0 desactivado)"
        lblMf20DebugInfo.TextAlign = ContentAlignment.MiddleRight
        lblMf20DebugInfo.Visible = False
        ' 
        ' nudMf20TempHoras
        ' 
        nudMf20TempHoras.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        nudMf20TempHoras.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        nudMf20TempHoras.Location = New Point(570, 135)
        nudMf20TempHoras.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        nudMf20TempHoras.Name = "nudMf20TempHoras"
        nudMf20TempHoras.Size = New Size(58, 22)
        nudMf20TempHoras.TabIndex = 288
        nudMf20TempHoras.TextAlign = HorizontalAlignment.Center
        nudMf20TempHoras.Value = New Decimal(New Integer() {24, 0, 0, 0})
        nudMf20TempHoras.Visible = False
        ' 
        ' pnlMf20TelemandoFecha
        ' 
        pnlMf20TelemandoFecha.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        pnlMf20TelemandoFecha.Controls.Add(btnMf20ActualizarFecha)
        pnlMf20TelemandoFecha.Controls.Add(dtpMf20ActualizarFecha)
        pnlMf20TelemandoFecha.Location = New Point(513, 3)
        pnlMf20TelemandoFecha.Name = "pnlMf20TelemandoFecha"
        pnlMf20TelemandoFecha.Size = New Size(240, 85)
        pnlMf20TelemandoFecha.TabIndex = 287
        ' 
        ' btnMf20ActualizarFecha
        ' 
        btnMf20ActualizarFecha.AccessibleName = "Button"
        btnMf20ActualizarFecha.AllowWrapText = True
        btnMf20ActualizarFecha.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnMf20ActualizarFecha.BackColor = Color.White
        btnMf20ActualizarFecha.FlatStyle = FlatStyle.Flat
        btnMf20ActualizarFecha.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnMf20ActualizarFecha.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnMf20ActualizarFecha.Location = New Point(113, 37)
        btnMf20ActualizarFecha.Name = "btnMf20ActualizarFecha"
        btnMf20ActualizarFecha.Padding = New Padding(0, 2, 0, 0)
        btnMf20ActualizarFecha.Size = New Size(125, 42)
        btnMf20ActualizarFecha.Style.BackColor = Color.White
        btnMf20ActualizarFecha.Style.FocusedBackColor = Color.White
        btnMf20ActualizarFecha.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnMf20ActualizarFecha.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnMf20ActualizarFecha.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnMf20ActualizarFecha.Style.HoverForeColor = Color.White
        btnMf20ActualizarFecha.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnMf20ActualizarFecha.Style.PressedForeColor = Color.White
        btnMf20ActualizarFecha.TabIndex = 241
        btnMf20ActualizarFecha.Text = "Actualizar fecha"
        btnMf20ActualizarFecha.UseVisualStyleBackColor = False
        ' 
        ' dtpMf20ActualizarFecha
        ' 
        dtpMf20ActualizarFecha.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        dtpMf20ActualizarFecha.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.CustomPattern
        dtpMf20ActualizarFecha.Enabled = False
        dtpMf20ActualizarFecha.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtpMf20ActualizarFecha.Format = "dd/MM/yyyy HH:mm:ss"
        dtpMf20ActualizarFecha.Location = New Point(72, 0)
        dtpMf20ActualizarFecha.Name = "dtpMf20ActualizarFecha"
        dtpMf20ActualizarFecha.ShowDropDown = False
        dtpMf20ActualizarFecha.Size = New Size(168, 31)
        dtpMf20ActualizarFecha.Style.ForeColor = Color.Black
        dtpMf20ActualizarFecha.TabIndex = 240
        ' 
        ' btnTelemandoMF20_ActivarModoDebug485
        ' 
        btnTelemandoMF20_ActivarModoDebug485.AccessibleName = "Button"
        btnTelemandoMF20_ActivarModoDebug485.AllowWrapText = True
        btnTelemandoMF20_ActivarModoDebug485.BackColor = Color.White
        btnTelemandoMF20_ActivarModoDebug485.FlatStyle = FlatStyle.Flat
        btnTelemandoMF20_ActivarModoDebug485.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoMF20_ActivarModoDebug485.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoMF20_ActivarModoDebug485.Location = New Point(496, 165)
        btnTelemandoMF20_ActivarModoDebug485.Name = "btnTelemandoMF20_ActivarModoDebug485"
        btnTelemandoMF20_ActivarModoDebug485.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoMF20_ActivarModoDebug485.Size = New Size(65, 42)
        btnTelemandoMF20_ActivarModoDebug485.Style.BackColor = Color.White
        btnTelemandoMF20_ActivarModoDebug485.Style.FocusedBackColor = Color.White
        btnTelemandoMF20_ActivarModoDebug485.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoMF20_ActivarModoDebug485.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoMF20_ActivarModoDebug485.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoMF20_ActivarModoDebug485.Style.HoverForeColor = Color.White
        btnTelemandoMF20_ActivarModoDebug485.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoMF20_ActivarModoDebug485.Style.PressedForeColor = Color.White
        btnTelemandoMF20_ActivarModoDebug485.TabIndex = 245
        btnTelemandoMF20_ActivarModoDebug485.Text = "DEBUG 485"
        btnTelemandoMF20_ActivarModoDebug485.UseVisualStyleBackColor = False
        btnTelemandoMF20_ActivarModoDebug485.Visible = False
        ' 
        ' btnInicializarMemoriaSmsMensual
        ' 
        btnInicializarMemoriaSmsMensual.AccessibleName = "Button"
        btnInicializarMemoriaSmsMensual.AllowWrapText = True
        btnInicializarMemoriaSmsMensual.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnInicializarMemoriaSmsMensual.BackColor = Color.White
        btnInicializarMemoriaSmsMensual.FlatStyle = FlatStyle.Flat
        btnInicializarMemoriaSmsMensual.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnInicializarMemoriaSmsMensual.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnInicializarMemoriaSmsMensual.Location = New Point(642, 107)
        btnInicializarMemoriaSmsMensual.MinimumSize = New Size(125, 30)
        btnInicializarMemoriaSmsMensual.Name = "btnInicializarMemoriaSmsMensual"
        btnInicializarMemoriaSmsMensual.Padding = New Padding(0, 2, 0, 0)
        btnInicializarMemoriaSmsMensual.Size = New Size(125, 42)
        btnInicializarMemoriaSmsMensual.Style.BackColor = Color.White
        btnInicializarMemoriaSmsMensual.Style.FocusedBackColor = Color.White
        btnInicializarMemoriaSmsMensual.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnInicializarMemoriaSmsMensual.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnInicializarMemoriaSmsMensual.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnInicializarMemoriaSmsMensual.Style.HoverForeColor = Color.White
        btnInicializarMemoriaSmsMensual.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnInicializarMemoriaSmsMensual.Style.PressedForeColor = Color.White
        btnInicializarMemoriaSmsMensual.TabIndex = 243
        btnInicializarMemoriaSmsMensual.Text = "Reset contador mensajes mes"
        btnInicializarMemoriaSmsMensual.UseVisualStyleBackColor = False
        btnInicializarMemoriaSmsMensual.Visible = False
        ' 
        ' btnCargarParametros
        ' 
        btnCargarParametros.AccessibleName = "Button"
        btnCargarParametros.AllowWrapText = True
        btnCargarParametros.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnCargarParametros.BackColor = Color.White
        btnCargarParametros.FlatStyle = FlatStyle.Flat
        btnCargarParametros.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnCargarParametros.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnCargarParametros.Location = New Point(642, 165)
        btnCargarParametros.MinimumSize = New Size(125, 30)
        btnCargarParametros.Name = "btnCargarParametros"
        btnCargarParametros.Padding = New Padding(0, 2, 0, 0)
        btnCargarParametros.Size = New Size(125, 30)
        btnCargarParametros.Style.BackColor = Color.White
        btnCargarParametros.Style.FocusedBackColor = Color.White
        btnCargarParametros.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnCargarParametros.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnCargarParametros.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnCargarParametros.Style.HoverForeColor = Color.White
        btnCargarParametros.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnCargarParametros.Style.PressedForeColor = Color.White
        btnCargarParametros.TabIndex = 242
        btnCargarParametros.Text = "- PRUEBAS - "
        btnCargarParametros.UseVisualStyleBackColor = False
        btnCargarParametros.Visible = False
        ' 
        ' Label1
        ' 
        Label1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label1.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(527, 51)
        Label1.Name = "Label1"
        Label1.Size = New Size(109, 40)
        Label1.TabIndex = 241
        Label1.Text = "(solo lectura)"
        Label1.Visible = False
        ' 
        ' btnTelemandoForzarApagado
        ' 
        btnTelemandoForzarApagado.AccessibleName = "Button"
        btnTelemandoForzarApagado.BackColor = Color.White
        btnTelemandoForzarApagado.FlatStyle = FlatStyle.Flat
        btnTelemandoForzarApagado.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoForzarApagado.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoForzarApagado.Location = New Point(7, 7)
        btnTelemandoForzarApagado.MinimumSize = New Size(125, 30)
        btnTelemandoForzarApagado.Name = "btnTelemandoForzarApagado"
        btnTelemandoForzarApagado.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoForzarApagado.Size = New Size(125, 32)
        btnTelemandoForzarApagado.Style.BackColor = Color.White
        btnTelemandoForzarApagado.Style.FocusedBackColor = Color.White
        btnTelemandoForzarApagado.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoForzarApagado.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoForzarApagado.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoForzarApagado.Style.HoverForeColor = Color.White
        btnTelemandoForzarApagado.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoForzarApagado.Style.PressedForeColor = Color.White
        btnTelemandoForzarApagado.TabIndex = 91
        btnTelemandoForzarApagado.Text = "Forzar Apagado"
        btnTelemandoForzarApagado.UseVisualStyleBackColor = False
        ' 
        ' btnTelemandoFechaMantenimiento
        ' 
        btnTelemandoFechaMantenimiento.AccessibleName = "Button"
        btnTelemandoFechaMantenimiento.AllowWrapText = True
        btnTelemandoFechaMantenimiento.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnTelemandoFechaMantenimiento.BackColor = Color.White
        btnTelemandoFechaMantenimiento.FlatStyle = FlatStyle.Flat
        btnTelemandoFechaMantenimiento.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoFechaMantenimiento.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoFechaMantenimiento.Location = New Point(642, 51)
        btnTelemandoFechaMantenimiento.Name = "btnTelemandoFechaMantenimiento"
        btnTelemandoFechaMantenimiento.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoFechaMantenimiento.Size = New Size(125, 42)
        btnTelemandoFechaMantenimiento.Style.BackColor = Color.White
        btnTelemandoFechaMantenimiento.Style.FocusedBackColor = Color.White
        btnTelemandoFechaMantenimiento.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoFechaMantenimiento.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoFechaMantenimiento.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoFechaMantenimiento.Style.HoverForeColor = Color.White
        btnTelemandoFechaMantenimiento.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoFechaMantenimiento.Style.PressedForeColor = Color.White
        btnTelemandoFechaMantenimiento.TabIndex = 240
        btnTelemandoFechaMantenimiento.Text = "Grabar fecha de mantenimiento"
        btnTelemandoFechaMantenimiento.UseVisualStyleBackColor = False
        btnTelemandoFechaMantenimiento.Visible = False
        ' 
        ' btnTelemandoForzarEncendido
        ' 
        btnTelemandoForzarEncendido.AccessibleName = "Button"
        btnTelemandoForzarEncendido.BackColor = Color.White
        btnTelemandoForzarEncendido.FlatStyle = FlatStyle.Flat
        btnTelemandoForzarEncendido.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoForzarEncendido.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoForzarEncendido.Location = New Point(7, 49)
        btnTelemandoForzarEncendido.MinimumSize = New Size(125, 30)
        btnTelemandoForzarEncendido.Name = "btnTelemandoForzarEncendido"
        btnTelemandoForzarEncendido.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoForzarEncendido.Size = New Size(125, 32)
        btnTelemandoForzarEncendido.Style.BackColor = Color.White
        btnTelemandoForzarEncendido.Style.FocusedBackColor = Color.White
        btnTelemandoForzarEncendido.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoForzarEncendido.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoForzarEncendido.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoForzarEncendido.Style.HoverForeColor = Color.White
        btnTelemandoForzarEncendido.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoForzarEncendido.Style.PressedForeColor = Color.White
        btnTelemandoForzarEncendido.TabIndex = 92
        btnTelemandoForzarEncendido.Text = "Forzar Encendido"
        btnTelemandoForzarEncendido.UseVisualStyleBackColor = False
        ' 
        ' dtpTelemandoFechaMantenimiento
        ' 
        dtpTelemandoFechaMantenimiento.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        dtpTelemandoFechaMantenimiento.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.CustomPattern
        dtpTelemandoFechaMantenimiento.Enabled = False
        dtpTelemandoFechaMantenimiento.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtpTelemandoFechaMantenimiento.Format = "dd/MM"
        dtpTelemandoFechaMantenimiento.Location = New Point(527, 12)
        dtpTelemandoFechaMantenimiento.Name = "dtpTelemandoFechaMantenimiento"
        dtpTelemandoFechaMantenimiento.Size = New Size(240, 31)
        dtpTelemandoFechaMantenimiento.Style.ForeColor = Color.Black
        dtpTelemandoFechaMantenimiento.TabIndex = 239
        dtpTelemandoFechaMantenimiento.Visible = False
        ' 
        ' btnTelemandoFotocelula
        ' 
        btnTelemandoFotocelula.AccessibleName = "Button"
        btnTelemandoFotocelula.BackColor = Color.White
        btnTelemandoFotocelula.FlatStyle = FlatStyle.Flat
        btnTelemandoFotocelula.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoFotocelula.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoFotocelula.Location = New Point(7, 91)
        btnTelemandoFotocelula.MinimumSize = New Size(125, 30)
        btnTelemandoFotocelula.Name = "btnTelemandoFotocelula"
        btnTelemandoFotocelula.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoFotocelula.Size = New Size(125, 32)
        btnTelemandoFotocelula.Style.BackColor = Color.White
        btnTelemandoFotocelula.Style.FocusedBackColor = Color.White
        btnTelemandoFotocelula.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoFotocelula.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoFotocelula.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoFotocelula.Style.HoverForeColor = Color.White
        btnTelemandoFotocelula.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoFotocelula.Style.PressedForeColor = Color.White
        btnTelemandoFotocelula.TabIndex = 93
        btnTelemandoFotocelula.Text = "Fotocélula"
        btnTelemandoFotocelula.UseVisualStyleBackColor = False
        ' 
        ' btnTelemandoRecuperarRespaldo
        ' 
        btnTelemandoRecuperarRespaldo.AccessibleName = "Button"
        btnTelemandoRecuperarRespaldo.AllowWrapText = True
        btnTelemandoRecuperarRespaldo.BackColor = Color.White
        btnTelemandoRecuperarRespaldo.FlatStyle = FlatStyle.Flat
        btnTelemandoRecuperarRespaldo.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoRecuperarRespaldo.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoRecuperarRespaldo.Location = New Point(334, 165)
        btnTelemandoRecuperarRespaldo.Name = "btnTelemandoRecuperarRespaldo"
        btnTelemandoRecuperarRespaldo.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoRecuperarRespaldo.Size = New Size(125, 42)
        btnTelemandoRecuperarRespaldo.Style.BackColor = Color.White
        btnTelemandoRecuperarRespaldo.Style.FocusedBackColor = Color.White
        btnTelemandoRecuperarRespaldo.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoRecuperarRespaldo.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoRecuperarRespaldo.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoRecuperarRespaldo.Style.HoverForeColor = Color.White
        btnTelemandoRecuperarRespaldo.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoRecuperarRespaldo.Style.PressedForeColor = Color.White
        btnTelemandoRecuperarRespaldo.TabIndex = 237
        btnTelemandoRecuperarRespaldo.Text = "Recuperar config. de fábrica"
        btnTelemandoRecuperarRespaldo.UseVisualStyleBackColor = False
        ' 
        ' btnTeleTestOpticoConfig
        ' 
        btnTeleTestOpticoConfig.AccessibleName = "Button"
        btnTeleTestOpticoConfig.AllowWrapText = True
        btnTeleTestOpticoConfig.BackColor = Color.White
        btnTeleTestOpticoConfig.FlatStyle = FlatStyle.Flat
        btnTeleTestOpticoConfig.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTeleTestOpticoConfig.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig.Location = New Point(173, 49)
        btnTeleTestOpticoConfig.Name = "btnTeleTestOpticoConfig"
        btnTeleTestOpticoConfig.Padding = New Padding(0, 2, 0, 0)
        btnTeleTestOpticoConfig.Size = New Size(125, 42)
        btnTeleTestOpticoConfig.Style.BackColor = Color.White
        btnTeleTestOpticoConfig.Style.FocusedBackColor = Color.White
        btnTeleTestOpticoConfig.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoConfig.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTeleTestOpticoConfig.Style.HoverForeColor = Color.White
        btnTeleTestOpticoConfig.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTeleTestOpticoConfig.Style.PressedForeColor = Color.White
        btnTeleTestOpticoConfig.TabIndex = 95
        btnTeleTestOpticoConfig.Text = "Test óptico    config ON"
        btnTeleTestOpticoConfig.UseVisualStyleBackColor = False
        btnTeleTestOpticoConfig.Visible = False
        ' 
        ' btnTelemandoCrearRespaldo
        ' 
        btnTelemandoCrearRespaldo.AccessibleName = "Button"
        btnTelemandoCrearRespaldo.AllowWrapText = True
        btnTelemandoCrearRespaldo.BackColor = Color.White
        btnTelemandoCrearRespaldo.FlatStyle = FlatStyle.Flat
        btnTelemandoCrearRespaldo.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoCrearRespaldo.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoCrearRespaldo.Location = New Point(334, 107)
        btnTelemandoCrearRespaldo.Name = "btnTelemandoCrearRespaldo"
        btnTelemandoCrearRespaldo.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoCrearRespaldo.Size = New Size(125, 42)
        btnTelemandoCrearRespaldo.Style.BackColor = Color.White
        btnTelemandoCrearRespaldo.Style.FocusedBackColor = Color.White
        btnTelemandoCrearRespaldo.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoCrearRespaldo.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoCrearRespaldo.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoCrearRespaldo.Style.HoverForeColor = Color.White
        btnTelemandoCrearRespaldo.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoCrearRespaldo.Style.PressedForeColor = Color.White
        btnTelemandoCrearRespaldo.TabIndex = 236
        btnTelemandoCrearRespaldo.Text = "Establecer como config. de fábrica"
        btnTelemandoCrearRespaldo.UseVisualStyleBackColor = False
        btnTelemandoCrearRespaldo.Visible = False
        ' 
        ' btnTelemandoReset
        ' 
        btnTelemandoReset.AccessibleName = "Button"
        btnTelemandoReset.BackColor = Color.White
        btnTelemandoReset.FlatStyle = FlatStyle.Flat
        btnTelemandoReset.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoReset.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoReset.Location = New Point(7, 133)
        btnTelemandoReset.MinimumSize = New Size(125, 30)
        btnTelemandoReset.Name = "btnTelemandoReset"
        btnTelemandoReset.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoReset.Size = New Size(125, 32)
        btnTelemandoReset.Style.BackColor = Color.White
        btnTelemandoReset.Style.FocusedBackColor = Color.White
        btnTelemandoReset.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoReset.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoReset.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoReset.Style.HoverForeColor = Color.White
        btnTelemandoReset.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoReset.Style.PressedForeColor = Color.White
        btnTelemandoReset.TabIndex = 223
        btnTelemandoReset.Text = "Reset"
        btnTelemandoReset.UseVisualStyleBackColor = False
        ' 
        ' btnTelemandoBorrarMemoriaDispositivo
        ' 
        btnTelemandoBorrarMemoriaDispositivo.AccessibleName = "Button"
        btnTelemandoBorrarMemoriaDispositivo.AllowWrapText = True
        btnTelemandoBorrarMemoriaDispositivo.BackColor = Color.White
        btnTelemandoBorrarMemoriaDispositivo.FlatStyle = FlatStyle.Flat
        btnTelemandoBorrarMemoriaDispositivo.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoBorrarMemoriaDispositivo.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoBorrarMemoriaDispositivo.Location = New Point(334, 49)
        btnTelemandoBorrarMemoriaDispositivo.Name = "btnTelemandoBorrarMemoriaDispositivo"
        btnTelemandoBorrarMemoriaDispositivo.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoBorrarMemoriaDispositivo.Size = New Size(125, 42)
        btnTelemandoBorrarMemoriaDispositivo.Style.BackColor = Color.White
        btnTelemandoBorrarMemoriaDispositivo.Style.FocusedBackColor = Color.White
        btnTelemandoBorrarMemoriaDispositivo.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoBorrarMemoriaDispositivo.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoBorrarMemoriaDispositivo.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoBorrarMemoriaDispositivo.Style.HoverForeColor = Color.White
        btnTelemandoBorrarMemoriaDispositivo.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoBorrarMemoriaDispositivo.Style.PressedForeColor = Color.White
        btnTelemandoBorrarMemoriaDispositivo.TabIndex = 235
        btnTelemandoBorrarMemoriaDispositivo.Text = "Inicializar EEPROM baliza"
        btnTelemandoBorrarMemoriaDispositivo.UseVisualStyleBackColor = False
        btnTelemandoBorrarMemoriaDispositivo.Visible = False
        ' 
        ' btnTelemandoActivarEmergencia
        ' 
        btnTelemandoActivarEmergencia.AccessibleName = "Button"
        btnTelemandoActivarEmergencia.AllowWrapText = True
        btnTelemandoActivarEmergencia.BackColor = Color.White
        btnTelemandoActivarEmergencia.Enabled = False
        btnTelemandoActivarEmergencia.FlatStyle = FlatStyle.Flat
        btnTelemandoActivarEmergencia.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoActivarEmergencia.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoActivarEmergencia.Location = New Point(173, 107)
        btnTelemandoActivarEmergencia.Name = "btnTelemandoActivarEmergencia"
        btnTelemandoActivarEmergencia.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoActivarEmergencia.Size = New Size(125, 42)
        btnTelemandoActivarEmergencia.Style.BackColor = Color.White
        btnTelemandoActivarEmergencia.Style.FocusedBackColor = Color.White
        btnTelemandoActivarEmergencia.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoActivarEmergencia.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoActivarEmergencia.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoActivarEmergencia.Style.HoverForeColor = Color.White
        btnTelemandoActivarEmergencia.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoActivarEmergencia.Style.PressedForeColor = Color.White
        btnTelemandoActivarEmergencia.TabIndex = 227
        btnTelemandoActivarEmergencia.Text = "Activar Emergencia"
        btnTelemandoActivarEmergencia.UseVisualStyleBackColor = False
        ' 
        ' btnTelemandoDesactivarEmergencia
        ' 
        btnTelemandoDesactivarEmergencia.AccessibleName = "Button"
        btnTelemandoDesactivarEmergencia.AllowWrapText = True
        btnTelemandoDesactivarEmergencia.BackColor = Color.White
        btnTelemandoDesactivarEmergencia.Enabled = False
        btnTelemandoDesactivarEmergencia.FlatStyle = FlatStyle.Flat
        btnTelemandoDesactivarEmergencia.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoDesactivarEmergencia.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoDesactivarEmergencia.Location = New Point(173, 165)
        btnTelemandoDesactivarEmergencia.Name = "btnTelemandoDesactivarEmergencia"
        btnTelemandoDesactivarEmergencia.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoDesactivarEmergencia.Size = New Size(125, 42)
        btnTelemandoDesactivarEmergencia.Style.BackColor = Color.White
        btnTelemandoDesactivarEmergencia.Style.FocusedBackColor = Color.White
        btnTelemandoDesactivarEmergencia.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoDesactivarEmergencia.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoDesactivarEmergencia.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoDesactivarEmergencia.Style.HoverForeColor = Color.White
        btnTelemandoDesactivarEmergencia.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoDesactivarEmergencia.Style.PressedForeColor = Color.White
        btnTelemandoDesactivarEmergencia.TabIndex = 229
        btnTelemandoDesactivarEmergencia.Text = "Desactivar Emergencia"
        btnTelemandoDesactivarEmergencia.UseVisualStyleBackColor = False
        ' 
        ' btnPruebaRitmos
        ' 
        btnPruebaRitmos.AccessibleName = "Button"
        btnPruebaRitmos.AllowWrapText = True
        btnPruebaRitmos.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnPruebaRitmos.BackColor = Color.White
        btnPruebaRitmos.FlatStyle = FlatStyle.Flat
        btnPruebaRitmos.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnPruebaRitmos.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnPruebaRitmos.Location = New Point(446, 7)
        btnPruebaRitmos.Name = "btnPruebaRitmos"
        btnPruebaRitmos.Size = New Size(75, 39)
        btnPruebaRitmos.Style.BackColor = Color.White
        btnPruebaRitmos.Style.FocusedBackColor = Color.White
        btnPruebaRitmos.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnPruebaRitmos.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnPruebaRitmos.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnPruebaRitmos.Style.HoverForeColor = Color.White
        btnPruebaRitmos.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnPruebaRitmos.Style.PressedForeColor = Color.White
        btnPruebaRitmos.TabIndex = 114
        btnPruebaRitmos.Text = "Prueba sustitucion ritmos"
        btnPruebaRitmos.UseVisualStyleBackColor = False
        btnPruebaRitmos.Visible = False
        ' 
        ' btnTeleTestOpticoPorcentaje
        ' 
        btnTeleTestOpticoPorcentaje.AccessibleName = "Button"
        btnTeleTestOpticoPorcentaje.BackColor = Color.White
        btnTeleTestOpticoPorcentaje.FlatStyle = FlatStyle.Flat
        btnTeleTestOpticoPorcentaje.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTeleTestOpticoPorcentaje.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoPorcentaje.Location = New Point(173, POS_RESULTADO)
        btnTeleTestOpticoPorcentaje.Name = "btnTeleTestOpticoPorcentaje"
        btnTeleTestOpticoPorcentaje.Padding = New Padding(0, 2, 0, 0)
        btnTeleTestOpticoPorcentaje.Size = New Size(125, 30)
        btnTeleTestOpticoPorcentaje.Style.BackColor = Color.White
        btnTeleTestOpticoPorcentaje.Style.FocusedBackColor = Color.White
        btnTeleTestOpticoPorcentaje.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoPorcentaje.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTeleTestOpticoPorcentaje.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTeleTestOpticoPorcentaje.Style.HoverForeColor = Color.White
        btnTeleTestOpticoPorcentaje.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTeleTestOpticoPorcentaje.Style.PressedForeColor = Color.White
        btnTeleTestOpticoPorcentaje.TabIndex = 230
        btnTeleTestOpticoPorcentaje.Text = "Test óptico ON"
        btnTeleTestOpticoPorcentaje.UseVisualStyleBackColor = False
        btnTeleTestOpticoPorcentaje.Visible = False
        ' 
        ' btnTelemandoAutoposicion
        ' 
        btnTelemandoAutoposicion.AccessibleName = "Button"
        btnTelemandoAutoposicion.BackColor = Color.White
        btnTelemandoAutoposicion.FlatStyle = FlatStyle.Flat
        btnTelemandoAutoposicion.Font = New Font("Roboto", 9.75F, FontStyle.Bold)
        btnTelemandoAutoposicion.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoAutoposicion.Location = New Point(7, 175)
        btnTelemandoAutoposicion.MinimumSize = New Size(125, 30)
        btnTelemandoAutoposicion.Name = "btnTelemandoAutoposicion"
        btnTelemandoAutoposicion.Padding = New Padding(0, 2, 0, 0)
        btnTelemandoAutoposicion.Size = New Size(125, 32)
        btnTelemandoAutoposicion.Style.BackColor = Color.White
        btnTelemandoAutoposicion.Style.FocusedBackColor = Color.White
        btnTelemandoAutoposicion.Style.FocusedForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoAutoposicion.Style.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        btnTelemandoAutoposicion.Style.HoverBackColor = Color.FromArgb(CByte(236), CByte(172), CByte(0))
        btnTelemandoAutoposicion.Style.HoverForeColor = Color.White
        btnTelemandoAutoposicion.Style.PressedBackColor = Color.FromArgb(CByte(0), CByte(82), CByte(112))
        btnTelemandoAutoposicion.Style.PressedForeColor = Color.White
        btnTelemandoAutoposicion.TabIndex = 233
        btnTelemandoAutoposicion.Text = "Autoposición"
        btnTelemandoAutoposicion.UseVisualStyleBackColor = False
        ' 
        ' nudTelePWMtest
        ' 
        nudTelePWMtest.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        nudTelePWMtest.ForeColor = Color.FromArgb(CByte(0), CByte(74), CByte(108))
        nudTelePWMtest.Location = New Point(379, 15)
        nudTelePWMtest.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        nudTelePWMtest.Name = "nudTelePWMtest"
        nudTelePWMtest.Size = New Size(61, 22)
        nudTelePWMtest.TabIndex = 231
        nudTelePWMtest.TextAlign = HorizontalAlignment.Center
        nudTelePWMtest.Value = New Decimal(New Integer() {100, 0, 0, 0})
        nudTelePWMtest.Visible = False
        ' 
        ' lblTelePWMtest
        ' 
        lblTelePWMtest.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblTelePWMtest.Location = New Point(312, 15)
        lblTelePWMtest.Name = "lblTelePWMtest"
        lblTelePWMtest.Size = New Size(64, 21)
        lblTelePWMtest.TabIndex = 232
        lblTelePWMtest.Text = "PWM (%)"
        lblTelePWMtest.TextAlign = ContentAlignment.MiddleRight
        lblTelePWMtest.Visible = False
        ' 
        ' chkPruebasFw
        ' 
        chkPruebasFw.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        chkPruebasFw.AutoSize = True
        chkPruebasFw.Font = New Font("Roboto", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkPruebasFw.Location = New Point(677, 198)
        chkPruebasFw.Name = "chkPruebasFw"
        chkPruebasFw.RightToLeft = RightToLeft.Yes
        chkPruebasFw.Size = New Size(98, 18)
        chkPruebasFw.TabIndex = 244
        chkPruebasFw.Text = "Rec conf. + IR"
        chkPruebasFw.TextAlign = ContentAlignment.BottomLeft
        chkPruebasFw.UseVisualStyleBackColor = True
        chkPruebasFw.Visible = False
        ' 
        ' lblTiempoHoras
        ' 
        lblTiempoHoras.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblTiempoHoras.Location = New Point(461, 136)
        lblTiempoHoras.Name = "lblTiempoHoras"
        lblTiempoHoras.Size = New Size(106, 21)
        lblTiempoHoras.TabIndex = 289
        lblTiempoHoras.Text = "Temporizador"
        lblTiempoHoras.TextAlign = ContentAlignment.MiddleRight
        lblTiempoHoras.Visible = False
        ' 
        ' icoEditedForm
        ' 
        icoEditedForm.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        icoEditedForm.AutoEllipsis = True
        icoEditedForm.BackColor = Color.White
        icoEditedForm.FlatAppearance.BorderColor = Color.White
        icoEditedForm.FlatAppearance.BorderSize = 0
        icoEditedForm.FlatAppearance.MouseDownBackColor = Color.White
        icoEditedForm.FlatAppearance.MouseOverBackColor = Color.White
        icoEditedForm.FlatStyle = FlatStyle.Flat
        icoEditedForm.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        icoEditedForm.ForeColor = Color.White
        icoEditedForm.IconChar = FontAwesome.Sharp.IconChar.Edit
        icoEditedForm.IconColor = Color.FromArgb(CByte(255), CByte(0), CByte(0))
        icoEditedForm.IconSize = 35
        icoEditedForm.Location = New Point(1100, 0)
        icoEditedForm.Name = "icoEditedForm"
        icoEditedForm.Rotation = 0R
        icoEditedForm.Size = New Size(31, 34)
        icoEditedForm.TabIndex = 116
        icoEditedForm.UseVisualStyleBackColor = False
        icoEditedForm.Visible = False
        ' 
        ' tmrActualizarFecha
        ' 
        tmrActualizarFecha.Interval = 1000
        ' 
        ' frmTelemandos
        ' 
        AutoScaleDimensions = New SizeF(96F, 96F)
        AutoScaleMode = AutoScaleMode.Dpi
        AutoScroll = True
        BackColor = Color.White
        ClientSize = New Size(884, 580)
        ControlBox = False
        Controls.Add(icoEditedForm)
        Controls.Add(gboxTelemandos)
        Controls.Add(lblTitulo)
        DoubleBuffered = True
        Font = New Font("Century Gothic", 9.75F)
        FormBorderStyle = FormBorderStyle.None
        MinimumSize = New Size(884, 560)
        Name = "frmTelemandos"
        ShowIcon = False
        ShowInTaskbar = False
        CType(gboxTelemandos, System.ComponentModel.ISupportInitialize).EndInit()
        gboxTelemandos.ResumeLayout(False)
        CType(gboxParametros, System.ComponentModel.ISupportInitialize).EndInit()
        gboxParametros.ResumeLayout(False)
        gboxParametros.PerformLayout()
        CType(txtTeleInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picTeleInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTelemandosAlarmas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTestFotocelulaLux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPWMAplicadoLeds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTestCorrienteLeds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTestTemperatura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTestCorrientePanelSolar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTestCorrienteAcumuladaAh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTestCorrienteActualLeds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTestTensionBateria, System.ComponentModel.ISupportInitialize).EndInit()
        pnlBotonesTelemandos.ResumeLayout(False)
        pnlBotonesTelemandos.PerformLayout()
        pnlBotonesTestOptico.ResumeLayout(False)
        CType(nudMf20TempHoras, System.ComponentModel.ISupportInitialize).EndInit()
        pnlMf20TelemandoFecha.ResumeLayout(False)
        CType(nudTelePWMtest, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
