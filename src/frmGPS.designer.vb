Partial Class frmGPS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim CustomImageCollection1 As Syncfusion.Windows.Forms.Tools.CustomImageCollection = New Syncfusion.Windows.Forms.Tools.CustomImageCollection()
        Dim ResetButton1 As Syncfusion.Windows.Forms.Tools.ResetButton = New Syncfusion.Windows.Forms.Tools.ResetButton()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.gboxGpsInfoSincro = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGpsFechaHoraLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGpsFechaHoraUTC = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.pnlGpsInfo_parte2 = New System.Windows.Forms.Panel()
        Me.lblGpsActualmenteEsHorarioVerano = New System.Windows.Forms.Label()
        Me.txtGpsAzimut = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lblGpsAzimut = New System.Windows.Forms.Label()
        Me.txtGpsSatelitesDetectados = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.RatingControlGPS = New Syncfusion.Windows.Forms.Tools.RatingControl()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtGpsCalidadGPS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGpsSatelitesEnUso = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtGpsOrtoLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsOcasoLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.lblGpsSincronismoOffset = New System.Windows.Forms.Label()
        Me.gboxGpsConfig = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbGpsZonasHorarias = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.pnlGPS_RelojAstroFechas = New System.Windows.Forms.Panel()
        Me.nudGpsHorarioVeranoMesFin = New System.Windows.Forms.NumericUpDown()
        Me.nudGpsHorarioVeranoMesIni = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkGpsConZonaVerano = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gboxGpsFunciones = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudGpsOffsetSincronismo = New System.Windows.Forms.NumericUpDown()
        Me.chkGpsActivarMonitoreo = New System.Windows.Forms.CheckBox()
        Me.chkGpsActivarSincro = New System.Windows.Forms.CheckBox()
        Me.nudMF20SalidaSincronismo = New System.Windows.Forms.NumericUpDown()
        Me.lblGpsSincronismoSalida = New System.Windows.Forms.Label()
        Me.gboxGpsMonitorizacion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.lblGpsActualmenteHayAlarmaRadioBorneo = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtGpsRadioBorneoCalculado = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnGPSautoDeteccion = New FontAwesome.Sharp.IconButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtGpsLatReal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtGpsLonReal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbGpsPosicion = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.mskGpsLatTeoricaGrados = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.mskGpsLonTeoricaGrados = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.mskGpsLonTeoricaMinutos = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.btnGPSAutoposicion = New Syncfusion.WinForms.Controls.SfButton()
        Me.cmbGpsLonTeorica = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.mskGpsLatTeoricaMinutos = New Syncfusion.WinForms.Input.SfNumericTextBox()
        Me.cmbGpsLatTeorica = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.nudGpsRadioBorneoMaximo = New System.Windows.Forms.NumericUpDown()
        Me.lblConfiguracionRadioBorneoMaximo = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.gboxMF20_Sincronismo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbMF20_Sincro_estado_reposo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.nudMF20OffsetSincronismo = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbMF20_Sincro_flanco = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbMF20_SincroIn = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbMF20_SincroOut = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        CType(Me.gboxGpsInfoSincro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsInfoSincro.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtGpsFechaHoraLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsFechaHoraUTC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGpsInfo_parte2.SuspendLayout()
        CType(Me.txtGpsAzimut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsSatelitesDetectados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsCalidadGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsSatelitesEnUso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsOrtoLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsOcasoLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGpsConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsConfig.SuspendLayout()
        CType(Me.cmbGpsZonasHorarias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGPS_RelojAstroFechas.SuspendLayout()
        CType(Me.nudGpsHorarioVeranoMesFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGpsHorarioVeranoMesIni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGpsFunciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsFunciones.SuspendLayout()
        CType(Me.nudGpsOffsetSincronismo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20SalidaSincronismo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGpsMonitorizacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsMonitorizacion.SuspendLayout()
        CType(Me.txtGpsRadioBorneoCalculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsLatReal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsLonReal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cmbGpsPosicion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGpsLonTeorica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGpsLatTeorica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGpsRadioBorneoMaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxMF20_Sincronismo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxMF20_Sincronismo.SuspendLayout()
        CType(Me.cmbMF20_Sincro_estado_reposo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20OffsetSincronismo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20_Sincro_flanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20_SincroIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20_SincroOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(900, 35)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "GPS"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxGpsInfoSincro
        '
        Me.gboxGpsInfoSincro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxGpsInfoSincro.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsInfoSincro.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsInfoSincro.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsInfoSincro.Controls.Add(Me.Panel2)
        Me.gboxGpsInfoSincro.CornerRadius = 15
        Me.gboxGpsInfoSincro.Enabled = False
        Me.gboxGpsInfoSincro.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsInfoSincro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsInfoSincro.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.Location = New System.Drawing.Point(6, 334)
        Me.gboxGpsInfoSincro.Name = "gboxGpsInfoSincro"
        Me.gboxGpsInfoSincro.Size = New System.Drawing.Size(465, 233)
        Me.gboxGpsInfoSincro.TabIndex = 112
        Me.gboxGpsInfoSincro.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.ThemeStyle.BorderThickness = 3
        Me.gboxGpsInfoSincro.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtGpsFechaHoraLocal)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.txtGpsFechaHoraUTC)
        Me.Panel2.Controls.Add(Me.pnlGpsInfo_parte2)
        Me.Panel2.Location = New System.Drawing.Point(33, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(377, 190)
        Me.Panel2.TabIndex = 91
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 22)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Fecha / Hora UTC"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsFechaHoraLocal
        '
        Me.txtGpsFechaHoraLocal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsFechaHoraLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsFechaHoraLocal.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsFechaHoraLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsFechaHoraLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsFechaHoraLocal.CanApplyTheme = False
        Me.txtGpsFechaHoraLocal.CanOverrideStyle = True
        Me.txtGpsFechaHoraLocal.CornerRadius = 3
        Me.txtGpsFechaHoraLocal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsFechaHoraLocal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsFechaHoraLocal.Location = New System.Drawing.Point(172, 30)
        Me.txtGpsFechaHoraLocal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsFechaHoraLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraLocal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsFechaHoraLocal.Name = "txtGpsFechaHoraLocal"
        Me.txtGpsFechaHoraLocal.ReadOnly = True
        Me.txtGpsFechaHoraLocal.Size = New System.Drawing.Size(203, 22)
        Me.txtGpsFechaHoraLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsFechaHoraLocal.TabIndex = 77
        Me.txtGpsFechaHoraLocal.TabStop = False
        Me.txtGpsFechaHoraLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsFechaHoraLocal.ThemeName = "Metro"
        Me.txtGpsFechaHoraLocal.ThemesEnabled = False
        Me.txtGpsFechaHoraLocal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsFechaHoraLocal.ThemeStyle.CornerRadius = 3
        Me.txtGpsFechaHoraLocal.UseBorderColorOnFocus = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 22)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Fecha / Hora Local"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsFechaHoraUTC
        '
        Me.txtGpsFechaHoraUTC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsFechaHoraUTC.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsFechaHoraUTC.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsFechaHoraUTC.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsFechaHoraUTC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraUTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsFechaHoraUTC.CanApplyTheme = False
        Me.txtGpsFechaHoraUTC.CanOverrideStyle = True
        Me.txtGpsFechaHoraUTC.CornerRadius = 3
        Me.txtGpsFechaHoraUTC.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsFechaHoraUTC.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraUTC.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsFechaHoraUTC.Location = New System.Drawing.Point(172, 4)
        Me.txtGpsFechaHoraUTC.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsFechaHoraUTC.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraUTC.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsFechaHoraUTC.Name = "txtGpsFechaHoraUTC"
        Me.txtGpsFechaHoraUTC.ReadOnly = True
        Me.txtGpsFechaHoraUTC.Size = New System.Drawing.Size(203, 22)
        Me.txtGpsFechaHoraUTC.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsFechaHoraUTC.TabIndex = 87
        Me.txtGpsFechaHoraUTC.TabStop = False
        Me.txtGpsFechaHoraUTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsFechaHoraUTC.ThemeName = "Metro"
        Me.txtGpsFechaHoraUTC.ThemesEnabled = False
        Me.txtGpsFechaHoraUTC.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsFechaHoraUTC.ThemeStyle.CornerRadius = 3
        Me.txtGpsFechaHoraUTC.UseBorderColorOnFocus = True
        '
        'pnlGpsInfo_parte2
        '
        Me.pnlGpsInfo_parte2.Controls.Add(Me.lblGpsActualmenteEsHorarioVerano)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.txtGpsAzimut)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.lblGpsAzimut)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.txtGpsSatelitesDetectados)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.RatingControlGPS)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.Label8)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.txtGpsCalidadGPS)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.Label9)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.Label4)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.txtGpsSatelitesEnUso)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.Label11)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.Label3)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.Label7)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.txtGpsOrtoLocal)
        Me.pnlGpsInfo_parte2.Controls.Add(Me.txtGpsOcasoLocal)
        Me.pnlGpsInfo_parte2.Location = New System.Drawing.Point(0, 56)
        Me.pnlGpsInfo_parte2.Name = "pnlGpsInfo_parte2"
        Me.pnlGpsInfo_parte2.Size = New System.Drawing.Size(377, 132)
        Me.pnlGpsInfo_parte2.TabIndex = 113
        '
        'lblGpsActualmenteEsHorarioVerano
        '
        Me.lblGpsActualmenteEsHorarioVerano.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGpsActualmenteEsHorarioVerano.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpsActualmenteEsHorarioVerano.Location = New System.Drawing.Point(331, 84)
        Me.lblGpsActualmenteEsHorarioVerano.Name = "lblGpsActualmenteEsHorarioVerano"
        Me.lblGpsActualmenteEsHorarioVerano.Size = New System.Drawing.Size(39, 25)
        Me.lblGpsActualmenteEsHorarioVerano.TabIndex = 112
        Me.lblGpsActualmenteEsHorarioVerano.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGpsAzimut
        '
        Me.txtGpsAzimut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsAzimut.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsAzimut.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsAzimut.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsAzimut.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsAzimut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsAzimut.CanApplyTheme = False
        Me.txtGpsAzimut.CanOverrideStyle = True
        Me.txtGpsAzimut.CornerRadius = 3
        Me.txtGpsAzimut.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsAzimut.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsAzimut.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsAzimut.Location = New System.Drawing.Point(310, 109)
        Me.txtGpsAzimut.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsAzimut.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsAzimut.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsAzimut.Name = "txtGpsAzimut"
        Me.txtGpsAzimut.ReadOnly = True
        Me.txtGpsAzimut.Size = New System.Drawing.Size(65, 22)
        Me.txtGpsAzimut.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsAzimut.TabIndex = 113
        Me.txtGpsAzimut.TabStop = False
        Me.txtGpsAzimut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsAzimut.ThemeName = "Metro"
        Me.txtGpsAzimut.ThemesEnabled = False
        Me.txtGpsAzimut.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsAzimut.ThemeStyle.CornerRadius = 3
        Me.txtGpsAzimut.UseBorderColorOnFocus = True
        '
        'lblGpsAzimut
        '
        Me.lblGpsAzimut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGpsAzimut.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpsAzimut.Location = New System.Drawing.Point(99, 111)
        Me.lblGpsAzimut.Name = "lblGpsAzimut"
        Me.lblGpsAzimut.Size = New System.Drawing.Size(203, 20)
        Me.lblGpsAzimut.TabIndex = 112
        Me.lblGpsAzimut.Text = "Azimut"
        Me.lblGpsAzimut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsSatelitesDetectados
        '
        Me.txtGpsSatelitesDetectados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsSatelitesDetectados.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsSatelitesDetectados.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsSatelitesDetectados.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsSatelitesDetectados.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesDetectados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsSatelitesDetectados.CanApplyTheme = False
        Me.txtGpsSatelitesDetectados.CanOverrideStyle = True
        Me.txtGpsSatelitesDetectados.CornerRadius = 3
        Me.txtGpsSatelitesDetectados.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsSatelitesDetectados.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesDetectados.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsSatelitesDetectados.Location = New System.Drawing.Point(331, 3)
        Me.txtGpsSatelitesDetectados.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsSatelitesDetectados.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesDetectados.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsSatelitesDetectados.Name = "txtGpsSatelitesDetectados"
        Me.txtGpsSatelitesDetectados.ReadOnly = True
        Me.txtGpsSatelitesDetectados.Size = New System.Drawing.Size(44, 22)
        Me.txtGpsSatelitesDetectados.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsSatelitesDetectados.TabIndex = 85
        Me.txtGpsSatelitesDetectados.TabStop = False
        Me.txtGpsSatelitesDetectados.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsSatelitesDetectados.ThemeName = "Metro"
        Me.txtGpsSatelitesDetectados.ThemesEnabled = False
        Me.txtGpsSatelitesDetectados.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsSatelitesDetectados.ThemeStyle.CornerRadius = 3
        Me.txtGpsSatelitesDetectados.UseBorderColorOnFocus = True
        '
        'RatingControlGPS
        '
        Me.RatingControlGPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RatingControlGPS.ApplyGradientColors = False
        Me.RatingControlGPS.Images = CustomImageCollection1
        Me.RatingControlGPS.Location = New System.Drawing.Point(227, 30)
        Me.RatingControlGPS.Name = "RatingControlGPS"
        Me.RatingControlGPS.Precision = Syncfusion.Windows.Forms.Tools.PrecisionMode.Half
        Me.RatingControlGPS.ReadOnly = True
        Me.RatingControlGPS.ResetButton = ResetButton1
        Me.RatingControlGPS.Size = New System.Drawing.Size(148, 27)
        Me.RatingControlGPS.TabIndex = 84
        Me.RatingControlGPS.Text = "RatingControl1"
        Me.RatingControlGPS.ThemeName = "Default"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(320, 22)
        Me.Label8.TabIndex = 111
        Me.Label8.Text = "Actualmente es horario de verano"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsCalidadGPS
        '
        Me.txtGpsCalidadGPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsCalidadGPS.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsCalidadGPS.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsCalidadGPS.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsCalidadGPS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsCalidadGPS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsCalidadGPS.CanApplyTheme = False
        Me.txtGpsCalidadGPS.CanOverrideStyle = True
        Me.txtGpsCalidadGPS.CornerRadius = 3
        Me.txtGpsCalidadGPS.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsCalidadGPS.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsCalidadGPS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsCalidadGPS.Location = New System.Drawing.Point(163, 32)
        Me.txtGpsCalidadGPS.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsCalidadGPS.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsCalidadGPS.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsCalidadGPS.Name = "txtGpsCalidadGPS"
        Me.txtGpsCalidadGPS.ReadOnly = True
        Me.txtGpsCalidadGPS.Size = New System.Drawing.Size(56, 22)
        Me.txtGpsCalidadGPS.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsCalidadGPS.TabIndex = 83
        Me.txtGpsCalidadGPS.TabStop = False
        Me.txtGpsCalidadGPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsCalidadGPS.ThemeName = "Metro"
        Me.txtGpsCalidadGPS.ThemesEnabled = False
        Me.txtGpsCalidadGPS.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsCalidadGPS.ThemeStyle.CornerRadius = 3
        Me.txtGpsCalidadGPS.UseBorderColorOnFocus = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(203, 20)
        Me.Label9.TabIndex = 88
        Me.Label9.Text = "Orto / Ocaso"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(153, 22)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "Precisión GPS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsSatelitesEnUso
        '
        Me.txtGpsSatelitesEnUso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsSatelitesEnUso.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsSatelitesEnUso.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsSatelitesEnUso.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsSatelitesEnUso.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesEnUso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsSatelitesEnUso.CanApplyTheme = False
        Me.txtGpsSatelitesEnUso.CanOverrideStyle = True
        Me.txtGpsSatelitesEnUso.CornerRadius = 3
        Me.txtGpsSatelitesEnUso.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsSatelitesEnUso.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesEnUso.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsSatelitesEnUso.Location = New System.Drawing.Point(268, 3)
        Me.txtGpsSatelitesEnUso.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsSatelitesEnUso.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesEnUso.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsSatelitesEnUso.Name = "txtGpsSatelitesEnUso"
        Me.txtGpsSatelitesEnUso.ReadOnly = True
        Me.txtGpsSatelitesEnUso.Size = New System.Drawing.Size(44, 22)
        Me.txtGpsSatelitesEnUso.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsSatelitesEnUso.TabIndex = 81
        Me.txtGpsSatelitesEnUso.TabStop = False
        Me.txtGpsSatelitesEnUso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsSatelitesEnUso.ThemeName = "Metro"
        Me.txtGpsSatelitesEnUso.ThemesEnabled = False
        Me.txtGpsSatelitesEnUso.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsSatelitesEnUso.ThemeStyle.CornerRadius = 3
        Me.txtGpsSatelitesEnUso.UseBorderColorOnFocus = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(291, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 14)
        Me.Label11.TabIndex = 93
        Me.Label11.Text = "/"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-2, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(262, 26)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Satélites en uso / detectados"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(314, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 14)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "/"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsOrtoLocal
        '
        Me.txtGpsOrtoLocal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsOrtoLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsOrtoLocal.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsOrtoLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsOrtoLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOrtoLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsOrtoLocal.CanApplyTheme = False
        Me.txtGpsOrtoLocal.CanOverrideStyle = True
        Me.txtGpsOrtoLocal.CornerRadius = 3
        Me.txtGpsOrtoLocal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsOrtoLocal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOrtoLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsOrtoLocal.Location = New System.Drawing.Point(220, 61)
        Me.txtGpsOrtoLocal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsOrtoLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOrtoLocal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsOrtoLocal.Name = "txtGpsOrtoLocal"
        Me.txtGpsOrtoLocal.ReadOnly = True
        Me.txtGpsOrtoLocal.Size = New System.Drawing.Size(65, 22)
        Me.txtGpsOrtoLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsOrtoLocal.TabIndex = 91
        Me.txtGpsOrtoLocal.TabStop = False
        Me.txtGpsOrtoLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsOrtoLocal.ThemeName = "Metro"
        Me.txtGpsOrtoLocal.ThemesEnabled = False
        Me.txtGpsOrtoLocal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsOrtoLocal.ThemeStyle.CornerRadius = 3
        Me.txtGpsOrtoLocal.UseBorderColorOnFocus = True
        '
        'txtGpsOcasoLocal
        '
        Me.txtGpsOcasoLocal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsOcasoLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsOcasoLocal.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsOcasoLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsOcasoLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOcasoLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsOcasoLocal.CanApplyTheme = False
        Me.txtGpsOcasoLocal.CanOverrideStyle = True
        Me.txtGpsOcasoLocal.CornerRadius = 3
        Me.txtGpsOcasoLocal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsOcasoLocal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOcasoLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsOcasoLocal.Location = New System.Drawing.Point(310, 61)
        Me.txtGpsOcasoLocal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsOcasoLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOcasoLocal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsOcasoLocal.Name = "txtGpsOcasoLocal"
        Me.txtGpsOcasoLocal.ReadOnly = True
        Me.txtGpsOcasoLocal.Size = New System.Drawing.Size(65, 22)
        Me.txtGpsOcasoLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsOcasoLocal.TabIndex = 92
        Me.txtGpsOcasoLocal.TabStop = False
        Me.txtGpsOcasoLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsOcasoLocal.ThemeName = "Metro"
        Me.txtGpsOcasoLocal.ThemesEnabled = False
        Me.txtGpsOcasoLocal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsOcasoLocal.ThemeStyle.CornerRadius = 3
        Me.txtGpsOcasoLocal.UseBorderColorOnFocus = True
        '
        'lblGpsSincronismoOffset
        '
        Me.lblGpsSincronismoOffset.Enabled = False
        Me.lblGpsSincronismoOffset.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpsSincronismoOffset.Location = New System.Drawing.Point(62, 63)
        Me.lblGpsSincronismoOffset.Name = "lblGpsSincronismoOffset"
        Me.lblGpsSincronismoOffset.Size = New System.Drawing.Size(172, 21)
        Me.lblGpsSincronismoOffset.TabIndex = 99
        Me.lblGpsSincronismoOffset.Text = "Offset sincronismo"
        Me.lblGpsSincronismoOffset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxGpsConfig
        '
        Me.gboxGpsConfig.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsConfig.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsConfig.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsConfig.Controls.Add(Me.cmbGpsZonasHorarias)
        Me.gboxGpsConfig.Controls.Add(Me.pnlGPS_RelojAstroFechas)
        Me.gboxGpsConfig.Controls.Add(Me.chkGpsConZonaVerano)
        Me.gboxGpsConfig.Controls.Add(Me.Label10)
        Me.gboxGpsConfig.CornerRadius = 15
        Me.gboxGpsConfig.Enabled = False
        Me.gboxGpsConfig.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsConfig.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.Location = New System.Drawing.Point(6, 135)
        Me.gboxGpsConfig.Name = "gboxGpsConfig"
        Me.gboxGpsConfig.Size = New System.Drawing.Size(465, 189)
        Me.gboxGpsConfig.TabIndex = 111
        Me.gboxGpsConfig.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.ThemeStyle.BorderThickness = 3
        Me.gboxGpsConfig.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'cmbGpsZonasHorarias
        '
        Me.cmbGpsZonasHorarias.AllowDropDownResize = False
        Me.cmbGpsZonasHorarias.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGpsZonasHorarias.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsZonasHorarias.Location = New System.Drawing.Point(208, 31)
        Me.cmbGpsZonasHorarias.Name = "cmbGpsZonasHorarias"
        Me.cmbGpsZonasHorarias.Size = New System.Drawing.Size(161, 22)
        Me.cmbGpsZonasHorarias.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGpsZonasHorarias.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGpsZonasHorarias.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsZonasHorarias.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsZonasHorarias.TabIndex = 99
        '
        'pnlGPS_RelojAstroFechas
        '
        Me.pnlGPS_RelojAstroFechas.Controls.Add(Me.nudGpsHorarioVeranoMesFin)
        Me.pnlGPS_RelojAstroFechas.Controls.Add(Me.nudGpsHorarioVeranoMesIni)
        Me.pnlGPS_RelojAstroFechas.Controls.Add(Me.Label5)
        Me.pnlGPS_RelojAstroFechas.Controls.Add(Me.Label6)
        Me.pnlGPS_RelojAstroFechas.Enabled = False
        Me.pnlGPS_RelojAstroFechas.Location = New System.Drawing.Point(48, 96)
        Me.pnlGPS_RelojAstroFechas.Name = "pnlGPS_RelojAstroFechas"
        Me.pnlGPS_RelojAstroFechas.Size = New System.Drawing.Size(321, 67)
        Me.pnlGPS_RelojAstroFechas.TabIndex = 110
        '
        'nudGpsHorarioVeranoMesFin
        '
        Me.nudGpsHorarioVeranoMesFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudGpsHorarioVeranoMesFin.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsHorarioVeranoMesFin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGpsHorarioVeranoMesFin.Location = New System.Drawing.Point(251, 33)
        Me.nudGpsHorarioVeranoMesFin.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudGpsHorarioVeranoMesFin.Name = "nudGpsHorarioVeranoMesFin"
        Me.nudGpsHorarioVeranoMesFin.Size = New System.Drawing.Size(67, 22)
        Me.nudGpsHorarioVeranoMesFin.TabIndex = 102
        Me.nudGpsHorarioVeranoMesFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudGpsHorarioVeranoMesIni
        '
        Me.nudGpsHorarioVeranoMesIni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudGpsHorarioVeranoMesIni.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsHorarioVeranoMesIni.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGpsHorarioVeranoMesIni.Location = New System.Drawing.Point(251, 3)
        Me.nudGpsHorarioVeranoMesIni.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudGpsHorarioVeranoMesIni.Name = "nudGpsHorarioVeranoMesIni"
        Me.nudGpsHorarioVeranoMesIni.Size = New System.Drawing.Size(67, 22)
        Me.nudGpsHorarioVeranoMesIni.TabIndex = 101
        Me.nudGpsHorarioVeranoMesIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(23, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(222, 14)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "Mes inicio de verano"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 14)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "Mes fin de verano"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkGpsConZonaVerano
        '
        Me.chkGpsConZonaVerano.AutoSize = True
        Me.chkGpsConZonaVerano.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGpsConZonaVerano.Location = New System.Drawing.Point(102, 72)
        Me.chkGpsConZonaVerano.Name = "chkGpsConZonaVerano"
        Me.chkGpsConZonaVerano.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkGpsConZonaVerano.Size = New System.Drawing.Size(175, 18)
        Me.chkGpsConZonaVerano.TabIndex = 100
        Me.chkGpsConZonaVerano.Text = "Zona con horario de verano"
        Me.chkGpsConZonaVerano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGpsConZonaVerano.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(181, 14)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "Zona horaria UTC"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxGpsFunciones
        '
        Me.gboxGpsFunciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxGpsFunciones.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsFunciones.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsFunciones.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsFunciones.Controls.Add(Me.nudGpsOffsetSincronismo)
        Me.gboxGpsFunciones.Controls.Add(Me.chkGpsActivarMonitoreo)
        Me.gboxGpsFunciones.Controls.Add(Me.lblGpsSincronismoOffset)
        Me.gboxGpsFunciones.Controls.Add(Me.chkGpsActivarSincro)
        Me.gboxGpsFunciones.CornerRadius = 15
        Me.gboxGpsFunciones.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsFunciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsFunciones.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.Location = New System.Drawing.Point(6, 20)
        Me.gboxGpsFunciones.Name = "gboxGpsFunciones"
        Me.gboxGpsFunciones.Size = New System.Drawing.Size(882, 110)
        Me.gboxGpsFunciones.TabIndex = 96
        Me.gboxGpsFunciones.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.ThemeStyle.BorderThickness = 3
        Me.gboxGpsFunciones.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudGpsOffsetSincronismo
        '
        Me.nudGpsOffsetSincronismo.DecimalPlaces = 1
        Me.nudGpsOffsetSincronismo.Enabled = False
        Me.nudGpsOffsetSincronismo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsOffsetSincronismo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGpsOffsetSincronismo.Location = New System.Drawing.Point(240, 62)
        Me.nudGpsOffsetSincronismo.Maximum = New Decimal(New Integer() {255, 0, 0, 65536})
        Me.nudGpsOffsetSincronismo.Name = "nudGpsOffsetSincronismo"
        Me.nudGpsOffsetSincronismo.Size = New System.Drawing.Size(67, 22)
        Me.nudGpsOffsetSincronismo.TabIndex = 98
        Me.nudGpsOffsetSincronismo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkGpsActivarMonitoreo
        '
        Me.chkGpsActivarMonitoreo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkGpsActivarMonitoreo.AutoSize = True
        Me.chkGpsActivarMonitoreo.Enabled = False
        Me.chkGpsActivarMonitoreo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGpsActivarMonitoreo.Location = New System.Drawing.Point(602, 29)
        Me.chkGpsActivarMonitoreo.Name = "chkGpsActivarMonitoreo"
        Me.chkGpsActivarMonitoreo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkGpsActivarMonitoreo.Size = New System.Drawing.Size(146, 18)
        Me.chkGpsActivarMonitoreo.TabIndex = 97
        Me.chkGpsActivarMonitoreo.Text = "Activar monitorización"
        Me.chkGpsActivarMonitoreo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGpsActivarMonitoreo.UseVisualStyleBackColor = True
        '
        'chkGpsActivarSincro
        '
        Me.chkGpsActivarSincro.AutoSize = True
        Me.chkGpsActivarSincro.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGpsActivarSincro.Location = New System.Drawing.Point(166, 29)
        Me.chkGpsActivarSincro.Name = "chkGpsActivarSincro"
        Me.chkGpsActivarSincro.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkGpsActivarSincro.Size = New System.Drawing.Size(144, 18)
        Me.chkGpsActivarSincro.TabIndex = 96
        Me.chkGpsActivarSincro.Text = "Activar sincronización"
        Me.chkGpsActivarSincro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGpsActivarSincro.UseVisualStyleBackColor = True
        '
        'nudMF20SalidaSincronismo
        '
        Me.nudMF20SalidaSincronismo.Enabled = False
        Me.nudMF20SalidaSincronismo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20SalidaSincronismo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20SalidaSincronismo.Location = New System.Drawing.Point(226, 147)
        Me.nudMF20SalidaSincronismo.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.nudMF20SalidaSincronismo.Name = "nudMF20SalidaSincronismo"
        Me.nudMF20SalidaSincronismo.Size = New System.Drawing.Size(67, 22)
        Me.nudMF20SalidaSincronismo.TabIndex = 100
        Me.nudMF20SalidaSincronismo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGpsSincronismoSalida
        '
        Me.lblGpsSincronismoSalida.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpsSincronismoSalida.Location = New System.Drawing.Point(67, 148)
        Me.lblGpsSincronismoSalida.Name = "lblGpsSincronismoSalida"
        Me.lblGpsSincronismoSalida.Size = New System.Drawing.Size(153, 21)
        Me.lblGpsSincronismoSalida.TabIndex = 101
        Me.lblGpsSincronismoSalida.Text = "Salida sincronismo"
        Me.lblGpsSincronismoSalida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxGpsMonitorizacion
        '
        Me.gboxGpsMonitorizacion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxGpsMonitorizacion.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsMonitorizacion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsMonitorizacion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsMonitorizacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsMonitorizacion.Controls.Add(Me.lblGpsActualmenteHayAlarmaRadioBorneo)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.Label12)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.txtGpsRadioBorneoCalculado)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.Label25)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.btnGPSautoDeteccion)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.Label19)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.txtGpsLatReal)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.Label20)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.txtGpsLonReal)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.Label21)
        Me.gboxGpsMonitorizacion.Controls.Add(Me.Panel1)
        Me.gboxGpsMonitorizacion.CornerRadius = 15
        Me.gboxGpsMonitorizacion.Enabled = False
        Me.gboxGpsMonitorizacion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsMonitorizacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsMonitorizacion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsMonitorizacion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsMonitorizacion.Location = New System.Drawing.Point(487, 136)
        Me.gboxGpsMonitorizacion.Name = "gboxGpsMonitorizacion"
        Me.gboxGpsMonitorizacion.Size = New System.Drawing.Size(401, 431)
        Me.gboxGpsMonitorizacion.TabIndex = 97
        Me.gboxGpsMonitorizacion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsMonitorizacion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsMonitorizacion.ThemeStyle.BorderThickness = 3
        Me.gboxGpsMonitorizacion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'lblGpsActualmenteHayAlarmaRadioBorneo
        '
        Me.lblGpsActualmenteHayAlarmaRadioBorneo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpsActualmenteHayAlarmaRadioBorneo.Location = New System.Drawing.Point(268, 122)
        Me.lblGpsActualmenteHayAlarmaRadioBorneo.Name = "lblGpsActualmenteHayAlarmaRadioBorneo"
        Me.lblGpsActualmenteHayAlarmaRadioBorneo.Size = New System.Drawing.Size(39, 26)
        Me.lblGpsActualmenteHayAlarmaRadioBorneo.TabIndex = 190
        Me.lblGpsActualmenteHayAlarmaRadioBorneo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(204, 124)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 22)
        Me.Label12.TabIndex = 189
        Me.Label12.Text = "Alarma"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsRadioBorneoCalculado
        '
        Me.txtGpsRadioBorneoCalculado.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsRadioBorneoCalculado.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsRadioBorneoCalculado.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsRadioBorneoCalculado.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsRadioBorneoCalculado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsRadioBorneoCalculado.CanApplyTheme = False
        Me.txtGpsRadioBorneoCalculado.CanOverrideStyle = True
        Me.txtGpsRadioBorneoCalculado.CornerRadius = 3
        Me.txtGpsRadioBorneoCalculado.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsRadioBorneoCalculado.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsRadioBorneoCalculado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsRadioBorneoCalculado.Location = New System.Drawing.Point(113, 124)
        Me.txtGpsRadioBorneoCalculado.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsRadioBorneoCalculado.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsRadioBorneoCalculado.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsRadioBorneoCalculado.Name = "txtGpsRadioBorneoCalculado"
        Me.txtGpsRadioBorneoCalculado.ReadOnly = True
        Me.txtGpsRadioBorneoCalculado.Size = New System.Drawing.Size(83, 22)
        Me.txtGpsRadioBorneoCalculado.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsRadioBorneoCalculado.TabIndex = 106
        Me.txtGpsRadioBorneoCalculado.TabStop = False
        Me.txtGpsRadioBorneoCalculado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsRadioBorneoCalculado.ThemeName = "Metro"
        Me.txtGpsRadioBorneoCalculado.ThemesEnabled = False
        Me.txtGpsRadioBorneoCalculado.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsRadioBorneoCalculado.ThemeStyle.CornerRadius = 3
        Me.txtGpsRadioBorneoCalculado.UseBorderColorOnFocus = True
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(33, 124)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 22)
        Me.Label25.TabIndex = 102
        Me.Label25.Text = "Borneo"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnGPSautoDeteccion
        '
        Me.btnGPSautoDeteccion.AutoEllipsis = True
        Me.btnGPSautoDeteccion.BackColor = System.Drawing.Color.White
        Me.btnGPSautoDeteccion.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnGPSautoDeteccion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGPSautoDeteccion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGPSautoDeteccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGPSautoDeteccion.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnGPSautoDeteccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPSautoDeteccion.IconChar = FontAwesome.Sharp.IconChar.Crosshairs
        Me.btnGPSautoDeteccion.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPSautoDeteccion.IconSize = 30
        Me.btnGPSautoDeteccion.Location = New System.Drawing.Point(285, 72)
        Me.btnGPSautoDeteccion.Name = "btnGPSautoDeteccion"
        Me.btnGPSautoDeteccion.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnGPSautoDeteccion.Rotation = 0R
        Me.btnGPSautoDeteccion.Size = New System.Drawing.Size(33, 33)
        Me.btnGPSautoDeteccion.TabIndex = 110
        Me.btnGPSautoDeteccion.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(110, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(185, 18)
        Me.Label19.TabIndex = 89
        Me.Label19.Text = "Posición GPS actual"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGpsLatReal
        '
        Me.txtGpsLatReal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsLatReal.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsLatReal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsLatReal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLatReal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsLatReal.CanApplyTheme = False
        Me.txtGpsLatReal.CanOverrideStyle = True
        Me.txtGpsLatReal.CornerRadius = 3
        Me.txtGpsLatReal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsLatReal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLatReal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsLatReal.Location = New System.Drawing.Point(113, 62)
        Me.txtGpsLatReal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsLatReal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLatReal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsLatReal.Name = "txtGpsLatReal"
        Me.txtGpsLatReal.ReadOnly = True
        Me.txtGpsLatReal.Size = New System.Drawing.Size(164, 22)
        Me.txtGpsLatReal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsLatReal.TabIndex = 89
        Me.txtGpsLatReal.TabStop = False
        Me.txtGpsLatReal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsLatReal.ThemeName = "Metro"
        Me.txtGpsLatReal.ThemesEnabled = False
        Me.txtGpsLatReal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsLatReal.ThemeStyle.CornerRadius = 3
        Me.txtGpsLatReal.UseBorderColorOnFocus = True
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(26, 66)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 19)
        Me.Label20.TabIndex = 93
        Me.Label20.Text = "Lat"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsLonReal
        '
        Me.txtGpsLonReal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsLonReal.BeforeTouchSize = New System.Drawing.Size(164, 22)
        Me.txtGpsLonReal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsLonReal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLonReal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsLonReal.CanApplyTheme = False
        Me.txtGpsLonReal.CanOverrideStyle = True
        Me.txtGpsLonReal.CornerRadius = 3
        Me.txtGpsLonReal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsLonReal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLonReal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsLonReal.Location = New System.Drawing.Point(113, 91)
        Me.txtGpsLonReal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsLonReal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLonReal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsLonReal.Name = "txtGpsLonReal"
        Me.txtGpsLonReal.ReadOnly = True
        Me.txtGpsLonReal.Size = New System.Drawing.Size(164, 22)
        Me.txtGpsLonReal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsLonReal.TabIndex = 94
        Me.txtGpsLonReal.TabStop = False
        Me.txtGpsLonReal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsLonReal.ThemeName = "Metro"
        Me.txtGpsLonReal.ThemesEnabled = False
        Me.txtGpsLonReal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsLonReal.ThemeStyle.CornerRadius = 3
        Me.txtGpsLonReal.UseBorderColorOnFocus = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(32, 95)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 19)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "Lon"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.cmbGpsPosicion)
        Me.Panel1.Controls.Add(Me.mskGpsLatTeoricaGrados)
        Me.Panel1.Controls.Add(Me.mskGpsLonTeoricaGrados)
        Me.Panel1.Controls.Add(Me.mskGpsLonTeoricaMinutos)
        Me.Panel1.Controls.Add(Me.btnGPSAutoposicion)
        Me.Panel1.Controls.Add(Me.cmbGpsLonTeorica)
        Me.Panel1.Controls.Add(Me.mskGpsLatTeoricaMinutos)
        Me.Panel1.Controls.Add(Me.cmbGpsLatTeorica)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.nudGpsRadioBorneoMaximo)
        Me.Panel1.Controls.Add(Me.lblConfiguracionRadioBorneoMaximo)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(29, 223)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(333, 185)
        Me.Panel1.TabIndex = 90
        '
        'cmbGpsPosicion
        '
        Me.cmbGpsPosicion.AllowDropDownResize = False
        Me.cmbGpsPosicion.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGpsPosicion.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsPosicion.Location = New System.Drawing.Point(223, 15)
        Me.cmbGpsPosicion.Name = "cmbGpsPosicion"
        Me.cmbGpsPosicion.Size = New System.Drawing.Size(107, 22)
        Me.cmbGpsPosicion.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGpsPosicion.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGpsPosicion.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGpsPosicion.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsPosicion.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsPosicion.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGpsPosicion.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsPosicion.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsPosicion.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGpsPosicion.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsPosicion.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsPosicion.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGpsPosicion.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsPosicion.TabIndex = 237
        '
        'mskGpsLatTeoricaGrados
        '
        Me.mskGpsLatTeoricaGrados.AllowNull = True
        Me.mskGpsLatTeoricaGrados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mskGpsLatTeoricaGrados.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.mskGpsLatTeoricaGrados.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mskGpsLatTeoricaGrados.Location = New System.Drawing.Point(82, 45)
        Me.mskGpsLatTeoricaGrados.MaxValue = 90.0R
        Me.mskGpsLatTeoricaGrados.MinValue = 0.0R
        Me.mskGpsLatTeoricaGrados.Name = "mskGpsLatTeoricaGrados"
        Me.mskGpsLatTeoricaGrados.Size = New System.Drawing.Size(49, 22)
        Me.mskGpsLatTeoricaGrados.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.mskGpsLatTeoricaGrados.Style.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mskGpsLatTeoricaGrados.TabIndex = 193
        Me.mskGpsLatTeoricaGrados.Text = ""
        Me.mskGpsLatTeoricaGrados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskGpsLatTeoricaGrados.Value = Nothing
        '
        'mskGpsLonTeoricaGrados
        '
        Me.mskGpsLonTeoricaGrados.AllowNull = True
        Me.mskGpsLonTeoricaGrados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mskGpsLonTeoricaGrados.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.mskGpsLonTeoricaGrados.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mskGpsLonTeoricaGrados.Location = New System.Drawing.Point(82, 75)
        Me.mskGpsLonTeoricaGrados.MaxValue = 180.0R
        Me.mskGpsLonTeoricaGrados.MinValue = 0.0R
        Me.mskGpsLonTeoricaGrados.Name = "mskGpsLonTeoricaGrados"
        Me.mskGpsLonTeoricaGrados.Size = New System.Drawing.Size(49, 22)
        Me.mskGpsLonTeoricaGrados.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.mskGpsLonTeoricaGrados.Style.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mskGpsLonTeoricaGrados.TabIndex = 196
        Me.mskGpsLonTeoricaGrados.Text = ""
        Me.mskGpsLonTeoricaGrados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskGpsLonTeoricaGrados.Value = Nothing
        '
        'mskGpsLonTeoricaMinutos
        '
        Me.mskGpsLonTeoricaMinutos.AllowNull = True
        Me.mskGpsLonTeoricaMinutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mskGpsLonTeoricaMinutos.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.mskGpsLonTeoricaMinutos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mskGpsLonTeoricaMinutos.Location = New System.Drawing.Point(143, 75)
        Me.mskGpsLonTeoricaMinutos.MaxValue = 59.9999R
        Me.mskGpsLonTeoricaMinutos.MinValue = 0.0R
        Me.mskGpsLonTeoricaMinutos.Name = "mskGpsLonTeoricaMinutos"
        Me.mskGpsLonTeoricaMinutos.Size = New System.Drawing.Size(74, 22)
        Me.mskGpsLonTeoricaMinutos.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.mskGpsLonTeoricaMinutos.Style.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mskGpsLonTeoricaMinutos.TabIndex = 197
        Me.mskGpsLonTeoricaMinutos.Text = ""
        Me.mskGpsLonTeoricaMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mskGpsLonTeoricaMinutos.Value = Nothing
        '
        'btnGPSAutoposicion
        '
        Me.btnGPSAutoposicion.AccessibleName = "Button"
        Me.btnGPSAutoposicion.BackColor = System.Drawing.Color.White
        Me.btnGPSAutoposicion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGPSAutoposicion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnGPSAutoposicion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPSAutoposicion.Location = New System.Drawing.Point(167, 148)
        Me.btnGPSAutoposicion.Name = "btnGPSAutoposicion"
        Me.btnGPSAutoposicion.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnGPSAutoposicion.Size = New System.Drawing.Size(125, 30)
        Me.btnGPSAutoposicion.Style.BackColor = System.Drawing.Color.White
        Me.btnGPSAutoposicion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnGPSAutoposicion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPSAutoposicion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPSAutoposicion.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGPSAutoposicion.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnGPSAutoposicion.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnGPSAutoposicion.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnGPSAutoposicion.TabIndex = 234
        Me.btnGPSAutoposicion.Text = "Autoposición"
        Me.btnGPSAutoposicion.UseVisualStyleBackColor = False
        '
        'cmbGpsLonTeorica
        '
        Me.cmbGpsLonTeorica.AllowDropDownResize = False
        Me.cmbGpsLonTeorica.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGpsLonTeorica.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsLonTeorica.Location = New System.Drawing.Point(223, 75)
        Me.cmbGpsLonTeorica.Name = "cmbGpsLonTeorica"
        Me.cmbGpsLonTeorica.Size = New System.Drawing.Size(69, 22)
        Me.cmbGpsLonTeorica.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGpsLonTeorica.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGpsLonTeorica.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGpsLonTeorica.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsLonTeorica.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsLonTeorica.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGpsLonTeorica.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsLonTeorica.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsLonTeorica.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGpsLonTeorica.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsLonTeorica.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsLonTeorica.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGpsLonTeorica.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsLonTeorica.TabIndex = 108
        '
        'mskGpsLatTeoricaMinutos
        '
        Me.mskGpsLatTeoricaMinutos.AllowNull = True
        Me.mskGpsLatTeoricaMinutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mskGpsLatTeoricaMinutos.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.mskGpsLatTeoricaMinutos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.mskGpsLatTeoricaMinutos.Location = New System.Drawing.Point(143, 45)
        Me.mskGpsLatTeoricaMinutos.MaxValue = 59.9999R
        Me.mskGpsLatTeoricaMinutos.MinValue = 0.0R
        Me.mskGpsLatTeoricaMinutos.Name = "mskGpsLatTeoricaMinutos"
        Me.mskGpsLatTeoricaMinutos.Size = New System.Drawing.Size(74, 22)
        Me.mskGpsLatTeoricaMinutos.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.mskGpsLatTeoricaMinutos.Style.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mskGpsLatTeoricaMinutos.TabIndex = 195
        Me.mskGpsLatTeoricaMinutos.Text = ""
        Me.mskGpsLatTeoricaMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mskGpsLatTeoricaMinutos.Value = Nothing
        '
        'cmbGpsLatTeorica
        '
        Me.cmbGpsLatTeorica.AllowDropDownResize = False
        Me.cmbGpsLatTeorica.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGpsLatTeorica.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsLatTeorica.Location = New System.Drawing.Point(223, 45)
        Me.cmbGpsLatTeorica.Name = "cmbGpsLatTeorica"
        Me.cmbGpsLatTeorica.Size = New System.Drawing.Size(69, 22)
        Me.cmbGpsLatTeorica.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGpsLatTeorica.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGpsLatTeorica.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGpsLatTeorica.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsLatTeorica.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsLatTeorica.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGpsLatTeorica.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsLatTeorica.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsLatTeorica.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGpsLatTeorica.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsLatTeorica.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsLatTeorica.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGpsLatTeorica.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsLatTeorica.TabIndex = 105
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(27, 76)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 19)
        Me.Label22.TabIndex = 100
        Me.Label22.Text = "Lon"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(30, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 19)
        Me.Label23.TabIndex = 98
        Me.Label23.Text = "Lat"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(24, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(194, 18)
        Me.Label24.TabIndex = 97
        Me.Label24.Text = "Posición origen Borneo"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGpsRadioBorneoMaximo
        '
        Me.nudGpsRadioBorneoMaximo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsRadioBorneoMaximo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGpsRadioBorneoMaximo.Location = New System.Drawing.Point(207, 109)
        Me.nudGpsRadioBorneoMaximo.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.nudGpsRadioBorneoMaximo.Name = "nudGpsRadioBorneoMaximo"
        Me.nudGpsRadioBorneoMaximo.Size = New System.Drawing.Size(85, 22)
        Me.nudGpsRadioBorneoMaximo.TabIndex = 109
        Me.nudGpsRadioBorneoMaximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblConfiguracionRadioBorneoMaximo
        '
        Me.lblConfiguracionRadioBorneoMaximo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblConfiguracionRadioBorneoMaximo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfiguracionRadioBorneoMaximo.Location = New System.Drawing.Point(-8, 111)
        Me.lblConfiguracionRadioBorneoMaximo.Name = "lblConfiguracionRadioBorneoMaximo"
        Me.lblConfiguracionRadioBorneoMaximo.Size = New System.Drawing.Size(209, 36)
        Me.lblConfiguracionRadioBorneoMaximo.TabIndex = 104
        Me.lblConfiguracionRadioBorneoMaximo.Text = "Radio de borneo máximo"
        Me.lblConfiguracionRadioBorneoMaximo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(132, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(10, 19)
        Me.Label13.TabIndex = 235
        Me.Label13.Text = "º"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(132, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(10, 19)
        Me.Label14.TabIndex = 236
        Me.Label14.Text = "º"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'icoEditedForm
        '
        Me.icoEditedForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icoEditedForm.AutoEllipsis = True
        Me.icoEditedForm.BackColor = System.Drawing.Color.White
        Me.icoEditedForm.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.icoEditedForm.FlatAppearance.BorderSize = 0
        Me.icoEditedForm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.icoEditedForm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.icoEditedForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icoEditedForm.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.icoEditedForm.ForeColor = System.Drawing.Color.White
        Me.icoEditedForm.IconChar = FontAwesome.Sharp.IconChar.Edit
        Me.icoEditedForm.IconColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.icoEditedForm.IconSize = 35
        Me.icoEditedForm.Location = New System.Drawing.Point(868, 0)
        Me.icoEditedForm.Name = "icoEditedForm"
        Me.icoEditedForm.Rotation = 0R
        Me.icoEditedForm.Size = New System.Drawing.Size(31, 34)
        Me.icoEditedForm.TabIndex = 116
        Me.icoEditedForm.UseVisualStyleBackColor = False
        Me.icoEditedForm.Visible = False
        '
        'gboxMF20_Sincronismo
        '
        Me.gboxMF20_Sincronismo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxMF20_Sincronismo.BackColor = System.Drawing.Color.Transparent
        Me.gboxMF20_Sincronismo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxMF20_Sincronismo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMF20_Sincronismo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxMF20_Sincronismo.Controls.Add(Me.Label26)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.Label18)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.cmbMF20_Sincro_estado_reposo)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.nudMF20OffsetSincronismo)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.Label17)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.nudMF20SalidaSincronismo)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.cmbMF20_Sincro_flanco)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.lblGpsSincronismoSalida)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.Label16)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.Label15)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.cmbMF20_SincroIn)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.cmbMF20_SincroOut)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.Label27)
        Me.gboxMF20_Sincronismo.Controls.Add(Me.Label28)
        Me.gboxMF20_Sincronismo.CornerRadius = 15
        Me.gboxMF20_Sincronismo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxMF20_Sincronismo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMF20_Sincronismo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxMF20_Sincronismo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMF20_Sincronismo.Location = New System.Drawing.Point(490, 5)
        Me.gboxMF20_Sincronismo.Name = "gboxMF20_Sincronismo"
        Me.gboxMF20_Sincronismo.Size = New System.Drawing.Size(401, 185)
        Me.gboxMF20_Sincronismo.TabIndex = 117
        Me.gboxMF20_Sincronismo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMF20_Sincronismo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMF20_Sincronismo.ThemeStyle.BorderThickness = 3
        Me.gboxMF20_Sincronismo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMF20_Sincronismo.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(48, 77)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(172, 21)
        Me.Label26.TabIndex = 110
        Me.Label26.Text = "Flanco"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(48, 101)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(172, 21)
        Me.Label18.TabIndex = 109
        Me.Label18.Text = "Estado"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMF20_Sincro_estado_reposo
        '
        Me.cmbMF20_Sincro_estado_reposo.AllowDropDownResize = False
        Me.cmbMF20_Sincro_estado_reposo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20_Sincro_estado_reposo.Enabled = False
        Me.cmbMF20_Sincro_estado_reposo.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_Sincro_estado_reposo.Location = New System.Drawing.Point(226, 100)
        Me.cmbMF20_Sincro_estado_reposo.Name = "cmbMF20_Sincro_estado_reposo"
        Me.cmbMF20_Sincro_estado_reposo.Size = New System.Drawing.Size(133, 22)
        Me.cmbMF20_Sincro_estado_reposo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20_Sincro_estado_reposo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20_Sincro_estado_reposo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20_Sincro_estado_reposo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Sincro_estado_reposo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_Sincro_estado_reposo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20_Sincro_estado_reposo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Sincro_estado_reposo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Sincro_estado_reposo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20_Sincro_estado_reposo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_Sincro_estado_reposo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20_Sincro_estado_reposo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_Sincro_estado_reposo.TabIndex = 108
        '
        'nudMF20OffsetSincronismo
        '
        Me.nudMF20OffsetSincronismo.DecimalPlaces = 1
        Me.nudMF20OffsetSincronismo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20OffsetSincronismo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20OffsetSincronismo.Location = New System.Drawing.Point(226, 124)
        Me.nudMF20OffsetSincronismo.Maximum = New Decimal(New Integer() {300, 0, 0, 65536})
        Me.nudMF20OffsetSincronismo.Minimum = New Decimal(New Integer() {300, 0, 0, -2147418112})
        Me.nudMF20OffsetSincronismo.Name = "nudMF20OffsetSincronismo"
        Me.nudMF20OffsetSincronismo.Size = New System.Drawing.Size(67, 22)
        Me.nudMF20OffsetSincronismo.TabIndex = 106
        Me.nudMF20OffsetSincronismo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(48, 125)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(172, 21)
        Me.Label17.TabIndex = 107
        Me.Label17.Text = "Offset sincronismo"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMF20_Sincro_flanco
        '
        Me.cmbMF20_Sincro_flanco.AllowDropDownResize = False
        Me.cmbMF20_Sincro_flanco.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20_Sincro_flanco.Enabled = False
        Me.cmbMF20_Sincro_flanco.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_Sincro_flanco.Location = New System.Drawing.Point(226, 76)
        Me.cmbMF20_Sincro_flanco.Name = "cmbMF20_Sincro_flanco"
        Me.cmbMF20_Sincro_flanco.Size = New System.Drawing.Size(133, 22)
        Me.cmbMF20_Sincro_flanco.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20_Sincro_flanco.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20_Sincro_flanco.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20_Sincro_flanco.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Sincro_flanco.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_Sincro_flanco.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20_Sincro_flanco.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Sincro_flanco.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Sincro_flanco.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20_Sincro_flanco.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_Sincro_flanco.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20_Sincro_flanco.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_Sincro_flanco.TabIndex = 105
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(105, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 21)
        Me.Label16.TabIndex = 103
        Me.Label16.Text = "Sincronismo OUT"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(105, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 21)
        Me.Label15.TabIndex = 102
        Me.Label15.Text = "Sincronismo IN"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMF20_SincroIn
        '
        Me.cmbMF20_SincroIn.AllowDropDownResize = False
        Me.cmbMF20_SincroIn.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20_SincroIn.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_SincroIn.Location = New System.Drawing.Point(226, 28)
        Me.cmbMF20_SincroIn.Name = "cmbMF20_SincroIn"
        Me.cmbMF20_SincroIn.Size = New System.Drawing.Size(133, 22)
        Me.cmbMF20_SincroIn.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20_SincroIn.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20_SincroIn.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20_SincroIn.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_SincroIn.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_SincroIn.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20_SincroIn.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_SincroIn.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_SincroIn.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20_SincroIn.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_SincroIn.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20_SincroIn.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_SincroIn.TabIndex = 101
        '
        'cmbMF20_SincroOut
        '
        Me.cmbMF20_SincroOut.AllowDropDownResize = False
        Me.cmbMF20_SincroOut.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20_SincroOut.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_SincroOut.Location = New System.Drawing.Point(226, 52)
        Me.cmbMF20_SincroOut.Name = "cmbMF20_SincroOut"
        Me.cmbMF20_SincroOut.Size = New System.Drawing.Size(133, 22)
        Me.cmbMF20_SincroOut.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20_SincroOut.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20_SincroOut.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20_SincroOut.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_SincroOut.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_SincroOut.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20_SincroOut.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_SincroOut.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_SincroOut.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20_SincroOut.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_SincroOut.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20_SincroOut.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbMF20_SincroOut.TabIndex = 100
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(295, 125)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(43, 21)
        Me.Label27.TabIndex = 111
        Me.Label27.Text = "(s)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(295, 147)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 21)
        Me.Label28.TabIndex = 112
        Me.Label28.Text = "(ms)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmGPS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 579)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxMF20_Sincronismo)
        Me.Controls.Add(Me.gboxGpsInfoSincro)
        Me.Controls.Add(Me.gboxGpsConfig)
        Me.Controls.Add(Me.gboxGpsMonitorizacion)
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.gboxGpsFunciones)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(900, 579)
        Me.Name = "frmGPS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxGpsInfoSincro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsInfoSincro.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtGpsFechaHoraLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsFechaHoraUTC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGpsInfo_parte2.ResumeLayout(False)
        Me.pnlGpsInfo_parte2.PerformLayout()
        CType(Me.txtGpsAzimut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsSatelitesDetectados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsCalidadGPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsSatelitesEnUso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsOrtoLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsOcasoLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGpsConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsConfig.ResumeLayout(False)
        Me.gboxGpsConfig.PerformLayout()
        CType(Me.cmbGpsZonasHorarias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGPS_RelojAstroFechas.ResumeLayout(False)
        CType(Me.nudGpsHorarioVeranoMesFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGpsHorarioVeranoMesIni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGpsFunciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsFunciones.ResumeLayout(False)
        Me.gboxGpsFunciones.PerformLayout()
        CType(Me.nudGpsOffsetSincronismo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20SalidaSincronismo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGpsMonitorizacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsMonitorizacion.ResumeLayout(False)
        Me.gboxGpsMonitorizacion.PerformLayout()
        CType(Me.txtGpsRadioBorneoCalculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsLatReal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsLonReal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cmbGpsPosicion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGpsLonTeorica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGpsLatTeorica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGpsRadioBorneoMaximo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxMF20_Sincronismo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxMF20_Sincronismo.ResumeLayout(False)
        CType(Me.cmbMF20_Sincro_estado_reposo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20OffsetSincronismo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20_Sincro_flanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20_SincroIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20_SincroOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
