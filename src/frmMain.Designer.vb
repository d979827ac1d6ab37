Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlTitulo = New System.Windows.Forms.Panel()
        Me.pnlB360 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlLogoApp = New System.Windows.Forms.PictureBox()
        Me.cmbIdiomas = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.btnEscribirFichero = New FontAwesome.Sharp.IconButton()
        Me.btnLeerFichero = New FontAwesome.Sharp.IconButton()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.btnMinimizar2 = New FontAwesome.Sharp.IconButton()
        Me.btnMaximizar2 = New FontAwesome.Sharp.IconButton()
        Me.btnAyuda = New FontAwesome.Sharp.IconButton()
        Me.lblMovimiento = New System.Windows.Forms.Label()
        Me.btnMinimizar = New FontAwesome.Sharp.IconButton()
        Me.btnCerrar = New FontAwesome.Sharp.IconButton()
        Me.btnMaximizar = New FontAwesome.Sharp.IconButton()
        Me.picLogoTELSAREXInv = New System.Windows.Forms.PictureBox()
        Me.lnkPuertos = New System.Windows.Forms.LinkLabel()
        Me.cmbListaPuertos2 = New System.Windows.Forms.ComboBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.lblMainStop = New System.Windows.Forms.Label()
        Me.lblOtrosDispositivos = New System.Windows.Forms.Label()
        Me.pnlGPRS = New System.Windows.Forms.Panel()
        Me.lblEstadoConexion = New System.Windows.Forms.Label()
        Me.nudTimeoutConexionGPRS = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnConectarPasarelaGPRS = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxEstadoConexionGPRS = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDireccionPasarelaGRPS = New System.Windows.Forms.MaskedTextBox()
        Me.lblIPpublica = New System.Windows.Forms.Label()
        Me.lblTimeoutComunicaciones = New System.Windows.Forms.Label()
        Me.nudServerPort = New System.Windows.Forms.NumericUpDown()
        Me.lnkVersionSw = New System.Windows.Forms.LinkLabel()
        Me.pnlPuerto = New System.Windows.Forms.Panel()
        Me.cmbPuertos = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.chkMainRadio = New System.Windows.Forms.CheckBox()
        Me.chkMainBluetooth = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.progBarMain = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.btnLeerBaliza = New FontAwesome.Sharp.IconButton()
        Me.btnEscribirBaliza = New FontAwesome.Sharp.IconButton()
        Me.btnFotocelula = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandos = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnConfiguracion = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnRitmos = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnComunicacion = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnGPS = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTest = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnInformacion = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.picLogoTelsarex = New System.Windows.Forms.PictureBox()
        Me.pnlFondoBotonesMain = New System.Windows.Forms.Panel()
        Me.lblInfoModoTest = New System.Windows.Forms.Label()
        Me.pnlAcciones = New System.Windows.Forms.Panel()
        Me.pnlConfiguracion = New System.Windows.Forms.Panel()
        Me.pnlInferior = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gboxInfrarojo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.lblMainCargaPanel = New System.Windows.Forms.Label()
        Me.txtMainCargaPanel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMainIrdaActivado = New System.Windows.Forms.Label()
        Me.btnRefrescarEstado = New FontAwesome.Sharp.IconButton()
        Me.txtMainVbat = New System.Windows.Forms.Label()
        Me.LabelEmergencia = New System.Windows.Forms.Label()
        Me.lblEmergencia = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMainBluetoothActivado = New System.Windows.Forms.Label()
        Me.txtMainPaneles = New System.Windows.Forms.Label()
        Me.txtMainDivergencia = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.picMainColor = New System.Windows.Forms.PictureBox()
        Me.lblMainDivergencia = New System.Windows.Forms.Label()
        Me.txtMainModoFotocelula = New System.Windows.Forms.Label()
        Me.txtMainColor = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMainGpsActivo = New System.Windows.Forms.Label()
        Me.lblMainColor = New System.Windows.Forms.Label()
        Me.pnlContenedorFormularios = New System.Windows.Forms.Panel()
        Me.pnlIPv2 = New System.Windows.Forms.Panel()
        Me.pnlConIpParaCliente = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.nudConIpNumRemota = New System.Windows.Forms.NumericUpDown()
        Me.nudConIpNumInstalacion = New System.Windows.Forms.NumericUpDown()
        Me.pnlConIpParaServidor = New System.Windows.Forms.Panel()
        Me.txtLanPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.rbtnConIpBalizaServidor = New System.Windows.Forms.RadioButton()
        Me.rbtnConIpBalizaCliente = New System.Windows.Forms.RadioButton()
        Me.lblIpEstadoConexion_v2 = New System.Windows.Forms.Label()
        Me.btnConIpConectar_v2 = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxConIpEstadoConexion_v2 = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtConIpIP_v2 = New System.Windows.Forms.MaskedTextBox()
        Me.nudConIpPuerto_v2 = New System.Windows.Forms.NumericUpDown()
        Me.pnlMQTTconf = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblTituloMqtt = New System.Windows.Forms.Label()
        Me.btnMQTTConfigCerrar = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudConMQTT_TimeOut = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbConMQTT_Ssl = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.txtConMQTT_Password = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtConMQTT_Usuario = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtConMQTT_Direccion = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtMqttTopic = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnMQTTGuardar = New Syncfusion.WinForms.Controls.SfButton()
        Me.nudConMQTT_Puerto = New System.Windows.Forms.NumericUpDown()
        Me.pnlMQTT = New System.Windows.Forms.Panel()
        Me.pnlMQTT_TimeOut = New System.Windows.Forms.Panel()
        Me.picMainMQTTInfo = New System.Windows.Forms.PictureBox()
        Me.btnMQTT_Cancelar2 = New FontAwesome.Sharp.IconButton()
        Me.lblMQTT_TimeOut = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnMQTTConfig = New FontAwesome.Sharp.IconButton()
        Me.lblMQTTEstadoConexion = New System.Windows.Forms.Label()
        Me.btnConMQTTConectar = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxConMQTTEstadoConexion = New System.Windows.Forms.PictureBox()
        Me.IconButton7 = New FontAwesome.Sharp.IconButton()
        Me.IconButton8 = New FontAwesome.Sharp.IconButton()
        Me.IconButton4 = New FontAwesome.Sharp.IconButton()
        Me.IconButton6 = New FontAwesome.Sharp.IconButton()
        Me.IconButton3 = New FontAwesome.Sharp.IconButton()
        Me.IconButton5 = New FontAwesome.Sharp.IconButton()
        Me.IconButton2 = New FontAwesome.Sharp.IconButton()
        Me.IconButton1 = New FontAwesome.Sharp.IconButton()
        Me.pnlGridBluetooth = New System.Windows.Forms.Panel()
        Me.pnlTituloGrid = New System.Windows.Forms.Panel()
        Me.btnPanelBTmaxi = New FontAwesome.Sharp.IconButton()
        Me.lblTituloGrid = New System.Windows.Forms.Label()
        Me.btnPanelBTcerrar = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.pnlProgressbarFondo = New System.Windows.Forms.Panel()
        Me.pnlProgressbar = New System.Windows.Forms.Panel()
        Me.pbarBluetooth = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.lblReintentosBT = New System.Windows.Forms.Label()
        Me.btnBTCancelar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnBTConectar = New Syncfusion.WinForms.Controls.SfButton()
        Me.txtMainBTFiltro = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkMainBTsoloDispProximos = New System.Windows.Forms.CheckBox()
        Me.txtLogBTPanel = New System.Windows.Forms.TextBox()
        Me.dgvDispBT = New System.Windows.Forms.DataGridView()
        Me.cProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMAC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nudPINBT = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblFiltro = New System.Windows.Forms.Label()
        Me.btnBTRefrescar = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlBT = New System.Windows.Forms.Panel()
        Me.txtLogBT = New System.Windows.Forms.Label()
        Me.lblBTEstadoConexion = New System.Windows.Forms.Label()
        Me.btnBTConectarMain = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxConBTEstadoConexion = New System.Windows.Forms.PictureBox()
        Me.pnlIP = New System.Windows.Forms.Panel()
        Me.lblIpEstadoConexion = New System.Windows.Forms.Label()
        Me.btnConIpConectar = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxConIpEstadoConexion = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtConIpIP = New System.Windows.Forms.MaskedTextBox()
        Me.nudConIpPuerto = New System.Windows.Forms.NumericUpDown()
        Me.pnlRADIO = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblMainRadioReintentos = New System.Windows.Forms.Label()
        Me.nudMainRadioTimeOut = New System.Windows.Forms.NumericUpDown()
        Me.nudMainRadioNumEstacion = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblMainbRadioEsperando = New System.Windows.Forms.Label()
        Me.mnuContextual = New Syncfusion.Windows.Forms.Tools.ContextMenuStripEx()
        Me.mnuOpcion1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        Me.SfScrollFrame1 = New Syncfusion.WinForms.Controls.SfScrollFrame()
        Me.comActivo = New System.IO.Ports.SerialPort(Me.components)
        Me.ImageListFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrGetCursor = New System.Windows.Forms.Timer(Me.components)
        Me.ImageListButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrConexionGPRS = New System.Windows.Forms.Timer(Me.components)
        Me.tmrpbarBT = New System.Windows.Forms.Timer(Me.components)
        Me.tmrConexionMQTT = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTitulo.SuspendLayout()
        CType(Me.pnlLogoApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIdiomas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoTELSAREXInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        Me.pnlGPRS.SuspendLayout()
        CType(Me.nudTimeoutConexionGPRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxEstadoConexionGPRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudServerPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPuerto.SuspendLayout()
        CType(Me.cmbPuertos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.progBarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogo.SuspendLayout()
        CType(Me.picLogoTelsarex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConfiguracion.SuspendLayout()
        Me.pnlInferior.SuspendLayout()
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxInfrarojo.SuspendLayout()
        CType(Me.picMainColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContenedorFormularios.SuspendLayout()
        Me.pnlIPv2.SuspendLayout()
        Me.pnlConIpParaCliente.SuspendLayout()
        CType(Me.nudConIpNumRemota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConIpNumInstalacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConIpParaServidor.SuspendLayout()
        CType(Me.txtLanPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxConIpEstadoConexion_v2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConIpPuerto_v2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMQTTconf.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.nudConMQTT_TimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbConMQTT_Ssl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConMQTT_Password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConMQTT_Usuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConMQTT_Direccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMqttTopic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConMQTT_Puerto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMQTT.SuspendLayout()
        Me.pnlMQTT_TimeOut.SuspendLayout()
        CType(Me.picMainMQTTInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxConMQTTEstadoConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridBluetooth.SuspendLayout()
        Me.pnlTituloGrid.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlProgressbarFondo.SuspendLayout()
        Me.pnlProgressbar.SuspendLayout()
        CType(Me.pbarBluetooth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMainBTFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDispBT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPINBT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBT.SuspendLayout()
        CType(Me.pboxConBTEstadoConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIP.SuspendLayout()
        CType(Me.pboxConIpEstadoConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConIpPuerto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRADIO.SuspendLayout()
        CType(Me.nudMainRadioTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMainRadioNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuContextual.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitulo
        '
        Me.pnlTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlTitulo.Controls.Add(Me.pnlB360)
        Me.pnlTitulo.Controls.Add(Me.Panel1)
        Me.pnlTitulo.Controls.Add(Me.pnlLogoApp)
        Me.pnlTitulo.Controls.Add(Me.cmbIdiomas)
        Me.pnlTitulo.Controls.Add(Me.btnEscribirFichero)
        Me.pnlTitulo.Controls.Add(Me.btnLeerFichero)
        Me.pnlTitulo.Controls.Add(Me.btnCerrar2)
        Me.pnlTitulo.Controls.Add(Me.btnMinimizar2)
        Me.pnlTitulo.Controls.Add(Me.btnMaximizar2)
        Me.pnlTitulo.Controls.Add(Me.btnAyuda)
        Me.pnlTitulo.Controls.Add(Me.lblMovimiento)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitulo.Name = "pnlTitulo"
        Me.pnlTitulo.Size = New System.Drawing.Size(1166, 60)
        Me.pnlTitulo.TabIndex = 0
        '
        'pnlB360
        '
        Me.pnlB360.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlB360.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlB360.Location = New System.Drawing.Point(0, 57)
        Me.pnlB360.Name = "pnlB360"
        Me.pnlB360.Size = New System.Drawing.Size(1166, 3)
        Me.pnlB360.TabIndex = 215
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(0, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1166, 3)
        Me.Panel1.TabIndex = 214
        '
        'pnlLogoApp
        '
        Me.pnlLogoApp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlLogoApp.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogoApp.Image = My.Resources.Resources.smartcom360_marca__FONDO_AZUL_
        Me.pnlLogoApp.Location = New System.Drawing.Point(397, 4)
        Me.pnlLogoApp.Name = "pnlLogoApp"
        Me.pnlLogoApp.Size = New System.Drawing.Size(412, 44)
        Me.pnlLogoApp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pnlLogoApp.TabIndex = 109
        Me.pnlLogoApp.TabStop = False
        '
        'cmbIdiomas
        '
        Me.cmbIdiomas.AllowDropDownResize = False
        Me.cmbIdiomas.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIdiomas.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.cmbIdiomas.Location = New System.Drawing.Point(33, 20)
        Me.cmbIdiomas.MaxDropDownItems = 3
        Me.cmbIdiomas.Name = "cmbIdiomas"
        Me.cmbIdiomas.Size = New System.Drawing.Size(70, 18)
        Me.cmbIdiomas.Style.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cmbIdiomas.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIdiomas.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.ForeColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIdiomas.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.cmbIdiomas.TabIndex = 212
        '
        'btnEscribirFichero
        '
        Me.btnEscribirFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirFichero.AutoEllipsis = True
        Me.btnEscribirFichero.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFichero.BackgroundImage = My.Resources.Resources.pngEscribirFichero25
        Me.btnEscribirFichero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnEscribirFichero.FlatAppearance.BorderSize = 0
        Me.btnEscribirFichero.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnEscribirFichero.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnEscribirFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscribirFichero.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnEscribirFichero.ForeColor = System.Drawing.Color.White
        Me.btnEscribirFichero.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnEscribirFichero.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFichero.IconSize = 30
        Me.btnEscribirFichero.Location = New System.Drawing.Point(935, 12)
        Me.btnEscribirFichero.Name = "btnEscribirFichero"
        Me.btnEscribirFichero.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnEscribirFichero.Rotation = 0R
        Me.btnEscribirFichero.Size = New System.Drawing.Size(30, 30)
        Me.btnEscribirFichero.TabIndex = 43
        Me.btnEscribirFichero.UseVisualStyleBackColor = False
        '
        'btnLeerFichero
        '
        Me.btnLeerFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeerFichero.AutoEllipsis = True
        Me.btnLeerFichero.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFichero.BackgroundImage = My.Resources.Resources.pngLeerFichero25
        Me.btnLeerFichero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnLeerFichero.FlatAppearance.BorderSize = 0
        Me.btnLeerFichero.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnLeerFichero.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnLeerFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeerFichero.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnLeerFichero.Font = New System.Drawing.Font("Century Gothic", 0.0001!)
        Me.btnLeerFichero.ForeColor = System.Drawing.Color.Transparent
        Me.btnLeerFichero.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnLeerFichero.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFichero.IconSize = 30
        Me.btnLeerFichero.Location = New System.Drawing.Point(887, 12)
        Me.btnLeerFichero.Name = "btnLeerFichero"
        Me.btnLeerFichero.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnLeerFichero.Rotation = 0R
        Me.btnLeerFichero.Size = New System.Drawing.Size(30, 30)
        Me.btnLeerFichero.TabIndex = 44
        Me.btnLeerFichero.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnLeerFichero.UseVisualStyleBackColor = False
        '
        'btnCerrar2
        '
        Me.btnCerrar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar2.AutoEllipsis = True
        Me.btnCerrar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCerrar2.BackgroundImage = My.Resources.Resources.pngCerrar25
        Me.btnCerrar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCerrar2.FlatAppearance.BorderSize = 0
        Me.btnCerrar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnCerrar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnCerrar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar2.ForeColor = System.Drawing.Color.White
        Me.btnCerrar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar2.IconColor = System.Drawing.Color.White
        Me.btnCerrar2.IconSize = 35
        Me.btnCerrar2.Location = New System.Drawing.Point(1117, 12)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0R
        Me.btnCerrar2.Size = New System.Drawing.Size(30, 30)
        Me.btnCerrar2.TabIndex = 113
        Me.btnCerrar2.UseVisualStyleBackColor = False
        '
        'btnMinimizar2
        '
        Me.btnMinimizar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar2.AutoEllipsis = True
        Me.btnMinimizar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMinimizar2.BackgroundImage = My.Resources.Resources.pngMini25
        Me.btnMinimizar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMinimizar2.FlatAppearance.BorderSize = 0
        Me.btnMinimizar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMinimizar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnMinimizar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMinimizar2.ForeColor = System.Drawing.Color.White
        Me.btnMinimizar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMinimizar2.IconColor = System.Drawing.Color.White
        Me.btnMinimizar2.IconSize = 35
        Me.btnMinimizar2.Location = New System.Drawing.Point(1035, 12)
        Me.btnMinimizar2.Name = "btnMinimizar2"
        Me.btnMinimizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMinimizar2.Rotation = 0R
        Me.btnMinimizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMinimizar2.TabIndex = 108
        Me.btnMinimizar2.UseVisualStyleBackColor = False
        '
        'btnMaximizar2
        '
        Me.btnMaximizar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar2.AutoEllipsis = True
        Me.btnMaximizar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMaximizar2.BackgroundImage = My.Resources.Resources.pngMaxi25
        Me.btnMaximizar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMaximizar2.FlatAppearance.BorderSize = 0
        Me.btnMaximizar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMaximizar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnMaximizar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMaximizar2.ForeColor = System.Drawing.Color.White
        Me.btnMaximizar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMaximizar2.IconColor = System.Drawing.Color.White
        Me.btnMaximizar2.IconSize = 35
        Me.btnMaximizar2.Location = New System.Drawing.Point(1076, 12)
        Me.btnMaximizar2.Name = "btnMaximizar2"
        Me.btnMaximizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMaximizar2.Rotation = 0R
        Me.btnMaximizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMaximizar2.TabIndex = 107
        Me.btnMaximizar2.UseVisualStyleBackColor = False
        '
        'btnAyuda
        '
        Me.btnAyuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAyuda.AutoEllipsis = True
        Me.btnAyuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAyuda.BackgroundImage = My.Resources.Resources.pngHelp25
        Me.btnAyuda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAyuda.FlatAppearance.BorderSize = 0
        Me.btnAyuda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnAyuda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAyuda.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAyuda.ForeColor = System.Drawing.Color.White
        Me.btnAyuda.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnAyuda.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAyuda.IconSize = 30
        Me.btnAyuda.Location = New System.Drawing.Point(980, 12)
        Me.btnAyuda.Name = "btnAyuda"
        Me.btnAyuda.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnAyuda.Rotation = 0R
        Me.btnAyuda.Size = New System.Drawing.Size(30, 30)
        Me.btnAyuda.TabIndex = 16
        Me.btnAyuda.UseVisualStyleBackColor = False
        '
        'lblMovimiento
        '
        Me.lblMovimiento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMovimiento.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblMovimiento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMovimiento.Location = New System.Drawing.Point(5, 2)
        Me.lblMovimiento.Name = "lblMovimiento"
        Me.lblMovimiento.Size = New System.Drawing.Size(1158, 55)
        Me.lblMovimiento.TabIndex = 1
        Me.lblMovimiento.Text = "."
        Me.lblMovimiento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.AutoEllipsis = True
        Me.btnMinimizar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMinimizar.BackgroundImage = My.Resources.Resources.pngMini
        Me.btnMinimizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMinimizar.FlatAppearance.BorderSize = 0
        Me.btnMinimizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMinimizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnMinimizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMinimizar.ForeColor = System.Drawing.Color.White
        Me.btnMinimizar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMinimizar.IconColor = System.Drawing.Color.White
        Me.btnMinimizar.IconSize = 35
        Me.btnMinimizar.Location = New System.Drawing.Point(858, 29)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMinimizar.Rotation = 0R
        Me.btnMinimizar.Size = New System.Drawing.Size(23, 23)
        Me.btnMinimizar.TabIndex = 112
        Me.btnMinimizar.UseVisualStyleBackColor = False
        Me.btnMinimizar.Visible = False
        '
        'btnCerrar
        '
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.AutoEllipsis = True
        Me.btnCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCerrar.BackgroundImage = My.Resources.Resources.pngCerrar
        Me.btnCerrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCerrar.FlatAppearance.BorderSize = 0
        Me.btnCerrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnCerrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar.ForeColor = System.Drawing.Color.White
        Me.btnCerrar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar.IconColor = System.Drawing.Color.White
        Me.btnCerrar.IconSize = 35
        Me.btnCerrar.Location = New System.Drawing.Point(916, 29)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar.Rotation = 0R
        Me.btnCerrar.Size = New System.Drawing.Size(23, 23)
        Me.btnCerrar.TabIndex = 7
        Me.btnCerrar.UseVisualStyleBackColor = False
        Me.btnCerrar.Visible = False
        '
        'btnMaximizar
        '
        Me.btnMaximizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar.AutoEllipsis = True
        Me.btnMaximizar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMaximizar.BackgroundImage = My.Resources.Resources.pngMaxi
        Me.btnMaximizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMaximizar.FlatAppearance.BorderSize = 0
        Me.btnMaximizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMaximizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnMaximizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMaximizar.ForeColor = System.Drawing.Color.White
        Me.btnMaximizar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMaximizar.IconColor = System.Drawing.Color.White
        Me.btnMaximizar.IconSize = 35
        Me.btnMaximizar.Location = New System.Drawing.Point(887, 29)
        Me.btnMaximizar.Name = "btnMaximizar"
        Me.btnMaximizar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMaximizar.Rotation = 0R
        Me.btnMaximizar.Size = New System.Drawing.Size(23, 23)
        Me.btnMaximizar.TabIndex = 5
        Me.btnMaximizar.UseVisualStyleBackColor = False
        Me.btnMaximizar.Visible = False
        '
        'picLogoTELSAREXInv
        '
        Me.picLogoTELSAREXInv.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picLogoTELSAREXInv.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.picLogoTELSAREXInv.BackgroundImage = My.Resources.Resources.logo_TELSAREX_invertido_300_dpi
        Me.picLogoTELSAREXInv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picLogoTELSAREXInv.Location = New System.Drawing.Point(823, 58)
        Me.picLogoTELSAREXInv.Name = "picLogoTELSAREXInv"
        Me.picLogoTELSAREXInv.Size = New System.Drawing.Size(116, 43)
        Me.picLogoTELSAREXInv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogoTELSAREXInv.TabIndex = 107
        Me.picLogoTELSAREXInv.TabStop = False
        Me.picLogoTELSAREXInv.Visible = False
        '
        'lnkPuertos
        '
        Me.lnkPuertos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkPuertos.AutoSize = True
        Me.lnkPuertos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPuertos.ForeColor = System.Drawing.Color.White
        Me.lnkPuertos.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkPuertos.Location = New System.Drawing.Point(803, 4)
        Me.lnkPuertos.Name = "lnkPuertos"
        Me.lnkPuertos.Size = New System.Drawing.Size(43, 14)
        Me.lnkPuertos.TabIndex = 108
        Me.lnkPuertos.TabStop = True
        Me.lnkPuertos.Text = "Puerto"
        Me.lnkPuertos.Visible = False
        '
        'cmbListaPuertos2
        '
        Me.cmbListaPuertos2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbListaPuertos2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListaPuertos2.ForeColor = System.Drawing.Color.White
        Me.cmbListaPuertos2.FormattingEnabled = True
        Me.cmbListaPuertos2.Location = New System.Drawing.Point(852, 1)
        Me.cmbListaPuertos2.Name = "cmbListaPuertos2"
        Me.cmbListaPuertos2.Size = New System.Drawing.Size(87, 22)
        Me.cmbListaPuertos2.TabIndex = 107
        Me.cmbListaPuertos2.Visible = False
        '
        'lblTitulo
        '
        Me.lblTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitulo.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(23, 24)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(140, 20)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "smartcom360"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'pnlMenu
        '
        Me.pnlMenu.AutoScroll = True
        Me.pnlMenu.AutoScrollMinSize = New System.Drawing.Size(208, 530)
        Me.pnlMenu.BackColor = System.Drawing.Color.White
        Me.pnlMenu.Controls.Add(Me.lblMainStop)
        Me.pnlMenu.Controls.Add(Me.lblOtrosDispositivos)
        Me.pnlMenu.Controls.Add(Me.pnlGPRS)
        Me.pnlMenu.Controls.Add(Me.lnkVersionSw)
        Me.pnlMenu.Controls.Add(Me.pnlPuerto)
        Me.pnlMenu.Controls.Add(Me.Panel3)
        Me.pnlMenu.Controls.Add(Me.btnFotocelula)
        Me.pnlMenu.Controls.Add(Me.btnTelemandos)
        Me.pnlMenu.Controls.Add(Me.btnConfiguracion)
        Me.pnlMenu.Controls.Add(Me.btnRitmos)
        Me.pnlMenu.Controls.Add(Me.btnComunicacion)
        Me.pnlMenu.Controls.Add(Me.btnGPS)
        Me.pnlMenu.Controls.Add(Me.btnTest)
        Me.pnlMenu.Controls.Add(Me.btnInformacion)
        Me.pnlMenu.Controls.Add(Me.pnlLogo)
        Me.pnlMenu.Controls.Add(Me.pnlFondoBotonesMain)
        Me.pnlMenu.Controls.Add(Me.lblInfoModoTest)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.Location = New System.Drawing.Point(0, 60)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(208, 728)
        Me.pnlMenu.TabIndex = 1
        '
        'lblMainStop
        '
        Me.lblMainStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMainStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainStop.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainStop.ForeColor = System.Drawing.Color.White
        Me.lblMainStop.Location = New System.Drawing.Point(175, 659)
        Me.lblMainStop.Name = "lblMainStop"
        Me.lblMainStop.Size = New System.Drawing.Size(25, 21)
        Me.lblMainStop.TabIndex = 206
        Me.lblMainStop.Text = "X"
        Me.lblMainStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMainStop.Visible = False
        '
        'lblOtrosDispositivos
        '
        Me.lblOtrosDispositivos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOtrosDispositivos.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblOtrosDispositivos.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblOtrosDispositivos.ForeColor = System.Drawing.Color.White
        Me.lblOtrosDispositivos.Location = New System.Drawing.Point(1, 659)
        Me.lblOtrosDispositivos.Name = "lblOtrosDispositivos"
        Me.lblOtrosDispositivos.Size = New System.Drawing.Size(202, 21)
        Me.lblOtrosDispositivos.TabIndex = 205
        Me.lblOtrosDispositivos.Text = "Verificando dispositivo ..."
        Me.lblOtrosDispositivos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOtrosDispositivos.Visible = False
        '
        'pnlGPRS
        '
        Me.pnlGPRS.BackColor = System.Drawing.Color.White
        Me.pnlGPRS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGPRS.Controls.Add(Me.lblEstadoConexion)
        Me.pnlGPRS.Controls.Add(Me.nudTimeoutConexionGPRS)
        Me.pnlGPRS.Controls.Add(Me.Label11)
        Me.pnlGPRS.Controls.Add(Me.btnConectarPasarelaGPRS)
        Me.pnlGPRS.Controls.Add(Me.pboxEstadoConexionGPRS)
        Me.pnlGPRS.Controls.Add(Me.Label10)
        Me.pnlGPRS.Controls.Add(Me.txtDireccionPasarelaGRPS)
        Me.pnlGPRS.Controls.Add(Me.lblIPpublica)
        Me.pnlGPRS.Controls.Add(Me.lblTimeoutComunicaciones)
        Me.pnlGPRS.Controls.Add(Me.nudServerPort)
        Me.pnlGPRS.Location = New System.Drawing.Point(2, 464)
        Me.pnlGPRS.Name = "pnlGPRS"
        Me.pnlGPRS.Size = New System.Drawing.Size(203, 161)
        Me.pnlGPRS.TabIndex = 204
        Me.pnlGPRS.Visible = False
        '
        'lblEstadoConexion
        '
        Me.lblEstadoConexion.AutoSize = True
        Me.lblEstadoConexion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblEstadoConexion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstadoConexion.Location = New System.Drawing.Point(1, 35)
        Me.lblEstadoConexion.Name = "lblEstadoConexion"
        Me.lblEstadoConexion.Size = New System.Drawing.Size(110, 14)
        Me.lblEstadoConexion.TabIndex = 199
        Me.lblEstadoConexion.Text = "Conexión : Cerrado"
        Me.lblEstadoConexion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudTimeoutConexionGPRS
        '
        Me.nudTimeoutConexionGPRS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudTimeoutConexionGPRS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudTimeoutConexionGPRS.Location = New System.Drawing.Point(112, 93)
        Me.nudTimeoutConexionGPRS.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudTimeoutConexionGPRS.Name = "nudTimeoutConexionGPRS"
        Me.nudTimeoutConexionGPRS.Size = New System.Drawing.Size(46, 22)
        Me.nudTimeoutConexionGPRS.TabIndex = 201
        Me.nudTimeoutConexionGPRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTimeoutConexionGPRS.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 14)
        Me.Label11.TabIndex = 199
        Me.Label11.Text = "Timeout GPRS (m)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnConectarPasarelaGPRS
        '
        Me.btnConectarPasarelaGPRS.AccessibleName = "Button"
        Me.btnConectarPasarelaGPRS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConectarPasarelaGPRS.BackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConectarPasarelaGPRS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConectarPasarelaGPRS.Location = New System.Drawing.Point(8, 121)
        Me.btnConectarPasarelaGPRS.Name = "btnConectarPasarelaGPRS"
        Me.btnConectarPasarelaGPRS.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnConectarPasarelaGPRS.Size = New System.Drawing.Size(184, 32)
        Me.btnConectarPasarelaGPRS.Style.BackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.TabIndex = 202
        Me.btnConectarPasarelaGPRS.Tag = "START"
        Me.btnConectarPasarelaGPRS.Text = "Conexión GPRS"
        Me.btnConectarPasarelaGPRS.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnConectarPasarelaGPRS.UseVisualStyleBackColor = False
        '
        'pboxEstadoConexionGPRS
        '
        Me.pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Resources.Rojo
        Me.pboxEstadoConexionGPRS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pboxEstadoConexionGPRS.Location = New System.Drawing.Point(175, 4)
        Me.pboxEstadoConexionGPRS.Name = "pboxEstadoConexionGPRS"
        Me.pboxEstadoConexionGPRS.Size = New System.Drawing.Size(25, 25)
        Me.pboxEstadoConexionGPRS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxEstadoConexionGPRS.TabIndex = 203
        Me.pboxEstadoConexionGPRS.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 14)
        Me.Label10.TabIndex = 199
        Me.Label10.Text = "IP"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDireccionPasarelaGRPS
        '
        Me.txtDireccionPasarelaGRPS.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtDireccionPasarelaGRPS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtDireccionPasarelaGRPS.Location = New System.Drawing.Point(20, 62)
        Me.txtDireccionPasarelaGRPS.Name = "txtDireccionPasarelaGRPS"
        Me.txtDireccionPasarelaGRPS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtDireccionPasarelaGRPS.Size = New System.Drawing.Size(116, 22)
        Me.txtDireccionPasarelaGRPS.TabIndex = 200
        Me.txtDireccionPasarelaGRPS.Text = "203.0.113.25"
        Me.txtDireccionPasarelaGRPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDireccionPasarelaGRPS.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblIPpublica
        '
        Me.lblIPpublica.AutoSize = True
        Me.lblIPpublica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
