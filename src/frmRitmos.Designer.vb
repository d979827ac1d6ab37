Partial Class frmRitmos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.tabControl = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tabRitmosPrincipal = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.lblAuxiPWMsectores = New System.Windows.Forms.Label()
        Me.picRitmoColor = New System.Windows.Forms.PictureBox()
        Me.pnlRitmosMF20_Diurno = New System.Windows.Forms.Panel()
        Me.lblDiurno = New System.Windows.Forms.Label()
        Me.nudRitmoAlcanceMillas_diurno = New System.Windows.Forms.NumericUpDown()
        Me.nudRitmoAlcanceCandelas_diurno = New System.Windows.Forms.NumericUpDown()
        Me.lblNocturno = New System.Windows.Forms.Label()
        Me.picRitmoAviso = New System.Windows.Forms.PictureBox()
        Me.pnlRitmosEdicion = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvRitmosPersonalesEdicion = New System.Windows.Forms.DataGridView()
        Me.btnRitmosPersonalesAbrirDeFichero = New Syncfusion.WinForms.Controls.SfButton()
        Me.lblTituloEdicionRitmos = New System.Windows.Forms.Label()
        Me.btnRitmosPersonalesGuardarEnFichero = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnRitmosPersonalesLeerDeDispositivo = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnRitmosPersonalesEscribirEnDispositivo = New Syncfusion.WinForms.Controls.SfButton()
        Me.picRitmoInfo = New System.Windows.Forms.PictureBox()
        Me.txtRitmoInfoColor = New System.Windows.Forms.Label()
        Me.txtRitmoInfoDivergencia = New System.Windows.Forms.Label()
        Me.btnRitmosVerificar = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlAuxiliarTabla = New System.Windows.Forms.Panel()
        Me.pnlRitmosPRO = New System.Windows.Forms.Panel()
        Me.cmbRitmoVersionTabla = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.btnRitmosLeerRitmosDeDispositivo = New FontAwesome.Sharp.IconButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnRitmosEscribirRitimosEnDispositivo = New FontAwesome.Sharp.IconButton()
        Me.picGif = New System.Windows.Forms.PictureBox()
        Me.pnlAvisoCargandoTabla = New System.Windows.Forms.Panel()
        Me.pnlIn = New System.Windows.Forms.Panel()
        Me.btnCancelarDescargaRitmos = New Syncfusion.WinForms.Controls.SfButton()
        Me.progressBar = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.lblAvisoRecalcular = New System.Windows.Forms.Label()
        Me.lblAvisoMensaje = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.pnlPopUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IcoVerificacionRitmos = New FontAwesome.Sharp.IconButton()
        Me.btnPopUpCancelar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnPopUp_PasoSiguiente = New Syncfusion.WinForms.Controls.SfButton()
        Me.lblMensajeExtra = New System.Windows.Forms.Label()
        Me.pnlPopUpOpciones = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.rbtCalcularAlcance = New System.Windows.Forms.RadioButton()
        Me.rbtCerrar = New System.Windows.Forms.RadioButton()
        Me.lblPopUpResultado = New System.Windows.Forms.Label()
        Me.lblPopUpCadenaConfiguracion = New System.Windows.Forms.Label()
        Me.lblTituloPanel = New System.Windows.Forms.Label()
        Me.cmbLatitud = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nudRitmosLatitud = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAuxMN = New System.Windows.Forms.Label()
        Me.btnRitmosFiltrarDestellos = New FontAwesome.Sharp.IconButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudRitmoAlcanceCandelas = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudRitmoHorasPico = New System.Windows.Forms.NumericUpDown()
        Me.nudRitmoSeleccionado = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.nudRitmoAlcanceMillas = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnRitmoAjusteAlcance = New FontAwesome.Sharp.IconButton()
        Me.btnRitmosMostrarTodosRitmos = New FontAwesome.Sharp.IconButton()
        Me.dgvRitmos = New System.Windows.Forms.DataGridView()
        Me.txtRitmosVersionTabla = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.btnRitmosPersonalesEdicion = New Syncfusion.WinForms.Controls.SfButton()
        Me.tabRitmosPower = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxAlarmaConsumos = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal = New System.Windows.Forms.Panel()
        Me.nudPowerUmbralAlarma = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.nudPowerMinConsumoLeds = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.nudPowerMaxConsumoLeds = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gboxAlarmaTemperatura = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudPowerAlTemp_Atenuacion = New System.Windows.Forms.NumericUpDown()
        Me.chkPowerAlTemp_Atenuacion = New System.Windows.Forms.CheckBox()
        Me.nudPowerAlarmaTemperatura = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gboxAlarmaBateria = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudPowerRitmoSecundario = New System.Windows.Forms.NumericUpDown()
        Me.chkPowerRitmoSecundario = New System.Windows.Forms.CheckBox()
        Me.chkPowerAlBat_Comunicaciones = New System.Windows.Forms.CheckBox()
        Me.chkPowerAlBat_Display = New System.Windows.Forms.CheckBox()
        Me.chkPowerAlBat_GPS = New System.Windows.Forms.CheckBox()
        Me.chkPowerAlBat_BT = New System.Windows.Forms.CheckBox()
        Me.nudPowerAlBat_Atenuacion = New System.Windows.Forms.NumericUpDown()
        Me.chkPowerAlBat_Atenuacion = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GradientPanelExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gboxPowerInformacion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.nudRitmoCeroActivado = New System.Windows.Forms.NumericUpDown()
        Me.txtPowerBateriaAh = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPowerPWM = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.pnlRitmosPowerBank = New System.Windows.Forms.Panel()
        Me.lblPowerPotenciaPowerBank = New System.Windows.Forms.Label()
        Me.cmbPowerTipoPowerBank = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPotenciaPowerBank = New System.Windows.Forms.Label()
        Me.tabSolar = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.pnlMF20Solar = New System.Windows.Forms.Panel()
        Me.pnlSolar8 = New System.Windows.Forms.Panel()
        Me.lblWmax = New System.Windows.Forms.Label()
        Me.lblWavg24 = New System.Windows.Forms.Label()
        Me.picImagenBalizaSolar = New System.Windows.Forms.PictureBox()
        Me.pnlWarningSolarAvisoOut = New System.Windows.Forms.Panel()
        Me.lblWarningPowerInfo3 = New System.Windows.Forms.Label()
        Me.gboxSolar4 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.lblAutonomia = New System.Windows.Forms.Label()
        Me.lblSobredimension = New System.Windows.Forms.Label()
        Me.picBoxInfoSolar = New System.Windows.Forms.PictureBox()
        Me.gboxSolar3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.picRitmoInfo2 = New System.Windows.Forms.PictureBox()
        Me.pnlSolar7 = New System.Windows.Forms.Panel()
        Me.pnlSolar6 = New System.Windows.Forms.Panel()
        Me.pnlSolarDiurnoCd = New System.Windows.Forms.Panel()
        Me.nudRitmoAlcanceMillas_diurno2 = New System.Windows.Forms.NumericUpDown()
        Me.nudRitmoAlcanceCandelas_diurno2 = New System.Windows.Forms.NumericUpDown()
        Me.lblDiurno2 = New System.Windows.Forms.Label()
        Me.nudRitmoAlcanceCandelas2 = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.nudRitmoAlcanceMillas2 = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblNocturno2 = New System.Windows.Forms.Label()
        Me.nudRitmoSeleccionado2 = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblWavgNoche = New System.Windows.Forms.Label()
        Me.lblWavgDia = New System.Windows.Forms.Label()
        Me.gboxSolar2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlGbox2 = New System.Windows.Forms.Panel()
        Me.cmbMF20Solar_TensionBateria = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.nudMF20Solar_BateriaAh = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.gboxSolar1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlGbox1 = New System.Windows.Forms.Panel()
        Me.lblMF20Solar_RadiacionSolar = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.nudMF20Solar_HorasPico = New System.Windows.Forms.NumericUpDown()
        Me.nudMF20Solar_Latitud = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudMF20Solar_Vmpp = New System.Windows.Forms.NumericUpDown()
        Me.cmbMF20_Latitud = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.nudMF20Solar_PotenciaSolar = New System.Windows.Forms.NumericUpDown()
        Me.pnlSolar12 = New System.Windows.Forms.Panel()
        Me.lblIavg24Baliza = New System.Windows.Forms.Label()
        Me.btnRitmosVerificarSolar = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlSolar5 = New System.Windows.Forms.Panel()
        Me.lblImaxBaliza = New System.Windows.Forms.Label()
        Me.pnlSolar4 = New System.Windows.Forms.Panel()
        Me.lblImaxSolar = New System.Windows.Forms.Label()
        Me.lblMf20Solar_Modelo = New System.Windows.Forms.Label()
        Me.pnlAuxFondo = New System.Windows.Forms.Panel()
        Me.picBoxInfoSolarBoton = New System.Windows.Forms.PictureBox()
        Me.pboxMF20Solar = New System.Windows.Forms.PictureBox()
        Me.tabRitmosLog = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.pnlRitmosSectores = New System.Windows.Forms.Panel()
        Me.gboxSectores = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlRitmosSectores2 = New System.Windows.Forms.Panel()
        Me.lblSectorColor3 = New System.Windows.Forms.Label()
        Me.lblSectorColor2 = New System.Windows.Forms.Label()
        Me.lblSectorColor1 = New System.Windows.Forms.Label()
        Me.pnlRitmoSubSector1 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.pnlRitmoSubSector1_diurno = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.nudSecMn1_Diurno = New System.Windows.Forms.NumericUpDown()
        Me.nudSecCd1_Diurno = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.nudSecMn1_Nocturno = New System.Windows.Forms.NumericUpDown()
        Me.nudSecCd1_Nocturno = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.pnlRitmoSubSector2 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.pnlRitmoSubSector2_diurno = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.nudSecMn2_Diurno = New System.Windows.Forms.NumericUpDown()
        Me.nudSecCd2_Diurno = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.nudSecMn2_Nocturno = New System.Windows.Forms.NumericUpDown()
        Me.nudSecCd2_Nocturno = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.pnlRitmoSubSector3 = New System.Windows.Forms.Panel()
        Me.pnlRitmoSubSector3_diurno = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.nudSecMn3_Diurno = New System.Windows.Forms.NumericUpDown()
        Me.nudSecCd3_Diurno = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.nudSecMn3_Nocturno = New System.Windows.Forms.NumericUpDown()
        Me.nudSecCd3_Nocturno = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.gboxMf20_powerSupply = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlMF20Tipos = New System.Windows.Forms.Panel()
        Me.lblTipoAlimentacion = New System.Windows.Forms.Label()
        Me.cmbMF20_NominalDCinput = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbMF20_TipoAlimentacion = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.lblTipoBateria = New System.Windows.Forms.Label()
        Me.cmbMF20_TipoBateria = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.picBoxInfoPowerType = New System.Windows.Forms.PictureBox()
        Me.txtPowerInfo_TensionTabla = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxMf20_info = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlWarningPowerInfo = New System.Windows.Forms.Panel()
        Me.lblWarningPowerInfo0 = New System.Windows.Forms.Label()
        Me.btnRitmosNoche = New FontAwesome.Sharp.IconButton()
        Me.btnRitmosDia = New FontAwesome.Sharp.IconButton()
        Me.txtLedPowerDiurno = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtLedPowerNocturno = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtPowerMF20_LimTermico = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtPowerMF20_5 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtPowerMF20_4 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtPowerMF20_3 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtPowerMF20_2 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtPowerMF20_1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnRitmosBorrarLog = New FontAwesome.Sharp.IconButton()
        Me.rtxtLogRitmos = New System.Windows.Forms.RichTextBox()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.pnlFondoAzul = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabPageAdv3 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.IconButton14 = New FontAwesome.Sharp.IconButton()
        Me.pnlFondoBajo = New System.Windows.Forms.Panel()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.tabRitmosPrincipal.SuspendLayout()
        CType(Me.picRitmoColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRitmosMF20_Diurno.SuspendLayout()
        CType(Me.nudRitmoAlcanceMillas_diurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoAlcanceCandelas_diurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRitmoAviso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRitmosEdicion.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvRitmosPersonalesEdicion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRitmoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRitmosPRO.SuspendLayout()
        CType(Me.cmbRitmoVersionTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAvisoCargandoTabla.SuspendLayout()
        Me.pnlIn.SuspendLayout()
        CType(Me.progressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPopUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlPopUpOpciones.SuspendLayout()
        CType(Me.cmbLatitud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmosLatitud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoAlcanceCandelas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoHorasPico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoSeleccionado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoAlcanceMillas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRitmos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRitmosVersionTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRitmosPower.SuspendLayout()
        CType(Me.gboxAlarmaConsumos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAlarmaConsumos.SuspendLayout()
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.SuspendLayout()
        CType(Me.nudPowerUmbralAlarma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPowerMinConsumoLeds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPowerMaxConsumoLeds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxAlarmaTemperatura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAlarmaTemperatura.SuspendLayout()
        CType(Me.nudPowerAlTemp_Atenuacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPowerAlarmaTemperatura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxAlarmaBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAlarmaBateria.SuspendLayout()
        CType(Me.nudPowerRitmoSecundario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPowerAlBat_Atenuacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxPowerInformacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxPowerInformacion.SuspendLayout()
        CType(Me.nudRitmoCeroActivado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerBateriaAh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerPWM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRitmosPowerBank.SuspendLayout()
        CType(Me.cmbPowerTipoPowerBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSolar.SuspendLayout()
        Me.pnlMF20Solar.SuspendLayout()
        Me.pnlSolar8.SuspendLayout()
        CType(Me.picImagenBalizaSolar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWarningSolarAvisoOut.SuspendLayout()
        CType(Me.gboxSolar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxSolar4.SuspendLayout()
        CType(Me.picBoxInfoSolar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxSolar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxSolar3.SuspendLayout()
        CType(Me.picRitmoInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSolar7.SuspendLayout()
        Me.pnlSolar6.SuspendLayout()
        Me.pnlSolarDiurnoCd.SuspendLayout()
        CType(Me.nudRitmoAlcanceMillas_diurno2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoAlcanceCandelas_diurno2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoAlcanceCandelas2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoAlcanceMillas2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoSeleccionado2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxSolar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxSolar2.SuspendLayout()
        Me.pnlGbox2.SuspendLayout()
        CType(Me.cmbMF20Solar_TensionBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20Solar_BateriaAh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxSolar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxSolar1.SuspendLayout()
        Me.pnlGbox1.SuspendLayout()
        CType(Me.nudMF20Solar_HorasPico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20Solar_Latitud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20Solar_Vmpp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20_Latitud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20Solar_PotenciaSolar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSolar12.SuspendLayout()
        Me.pnlSolar5.SuspendLayout()
        Me.pnlSolar4.SuspendLayout()
        Me.pnlAuxFondo.SuspendLayout()
        CType(Me.picBoxInfoSolarBoton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxMF20Solar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRitmosLog.SuspendLayout()
        Me.pnlRitmosSectores.SuspendLayout()
        CType(Me.gboxSectores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxSectores.SuspendLayout()
        Me.pnlRitmosSectores2.SuspendLayout()
        Me.pnlRitmoSubSector1.SuspendLayout()
        Me.pnlRitmoSubSector1_diurno.SuspendLayout()
        CType(Me.nudSecMn1_Diurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecCd1_Diurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecMn1_Nocturno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecCd1_Nocturno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRitmoSubSector2.SuspendLayout()
        Me.pnlRitmoSubSector2_diurno.SuspendLayout()
        CType(Me.nudSecMn2_Diurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecCd2_Diurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecMn2_Nocturno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecCd2_Nocturno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRitmoSubSector3.SuspendLayout()
        Me.pnlRitmoSubSector3_diurno.SuspendLayout()
        CType(Me.nudSecMn3_Diurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecCd3_Diurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecMn3_Nocturno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSecCd3_Nocturno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxMf20_powerSupply, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxMf20_powerSupply.SuspendLayout()
        Me.pnlMF20Tipos.SuspendLayout()
        CType(Me.cmbMF20_NominalDCinput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20_TipoAlimentacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20_TipoBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBoxInfoPowerType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerInfo_TensionTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxMf20_info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxMf20_info.SuspendLayout()
        Me.pnlWarningPowerInfo.SuspendLayout()
        CType(Me.txtLedPowerDiurno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLedPowerNocturno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerMF20_LimTermico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerMF20_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerMF20_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerMF20_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerMF20_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerMF20_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFondoAzul.SuspendLayout()
        Me.TabPageAdv3.SuspendLayout()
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
        Me.lblTitulo.TabIndex = 52
        Me.lblTitulo.Text = "RITMOS / POWER"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'tabControl
        '
        Me.tabControl.ActiveTabColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabControl.BackColor = System.Drawing.Color.White
        Me.tabControl.BeforeTouchSize = New System.Drawing.Size(856, 546)
        Me.tabControl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabControl.BorderWidth = 0
        Me.tabControl.Controls.Add(Me.tabRitmosPrincipal)
        Me.tabControl.Controls.Add(Me.tabRitmosPower)
        Me.tabControl.Controls.Add(Me.tabSolar)
        Me.tabControl.Controls.Add(Me.tabRitmosLog)
        Me.tabControl.FixedSingleBorderColor = System.Drawing.Color.White
        Me.tabControl.FocusOnTabClick = False
        Me.tabControl.HotTrack = True
        Me.tabControl.ItemSize = New System.Drawing.Size(200, 30)
        Me.tabControl.LevelTextAndImage = True
        Me.tabControl.Location = New System.Drawing.Point(1, 1)
        Me.tabControl.Multiline = True
        Me.tabControl.Name = "tabControl"
        Me.tabControl.Size = New System.Drawing.Size(856, 546)
        Me.tabControl.TabIndex = 95
        Me.tabControl.TextAlignment = System.Drawing.StringAlignment.Near
        Me.tabControl.ThemeName = ""
        Me.tabControl.ThemesEnabled = True
        Me.tabControl.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.BorderColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.BorderFillColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.DisabledTabPanelBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.EditableTabStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.PrimitiveButtonStyle.DisabledNextPageImage = Nothing
        Me.tabControl.ThemeStyle.TabPanelBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.ActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.ThemeStyle.TabStyle.ActiveForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.DisabledActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.HoverInactiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverInactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.InactiveBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveCloseButtonForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveFont = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.ThemeStyle.TabStyle.InactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.PressedCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.PressedCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.SeparatorColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'tabRitmosPrincipal
        '
        Me.tabRitmosPrincipal.Controls.Add(Me.lblAuxiPWMsectores)
        Me.tabRitmosPrincipal.Controls.Add(Me.picRitmoColor)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlRitmosMF20_Diurno)
        Me.tabRitmosPrincipal.Controls.Add(Me.lblNocturno)
        Me.tabRitmosPrincipal.Controls.Add(Me.picRitmoAviso)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlRitmosEdicion)
        Me.tabRitmosPrincipal.Controls.Add(Me.picRitmoInfo)
        Me.tabRitmosPrincipal.Controls.Add(Me.txtRitmoInfoColor)
        Me.tabRitmosPrincipal.Controls.Add(Me.txtRitmoInfoDivergencia)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmosVerificar)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlAuxiliarTabla)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlRitmosPRO)
        Me.tabRitmosPrincipal.Controls.Add(Me.picGif)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlAvisoCargandoTabla)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlPopUp)
        Me.tabRitmosPrincipal.Controls.Add(Me.cmbLatitud)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label8)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmosLatitud)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label3)
        Me.tabRitmosPrincipal.Controls.Add(Me.lblAuxMN)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmosFiltrarDestellos)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label17)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmoAlcanceCandelas)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label1)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmoHorasPico)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmoSeleccionado)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label19)
        Me.tabRitmosPrincipal.Controls.Add(Me.lblColor)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmoAlcanceMillas)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label12)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmoAjusteAlcance)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmosMostrarTodosRitmos)
        Me.tabRitmosPrincipal.Controls.Add(Me.dgvRitmos)
        Me.tabRitmosPrincipal.Controls.Add(Me.txtRitmosVersionTabla)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmosPersonalesEdicion)
        Me.tabRitmosPrincipal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabRitmosPrincipal.Image = Nothing
        Me.tabRitmosPrincipal.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabRitmosPrincipal.Location = New System.Drawing.Point(2, 34)
        Me.tabRitmosPrincipal.Name = "tabRitmosPrincipal"
        Me.tabRitmosPrincipal.ShowCloseButton = True
        Me.tabRitmosPrincipal.Size = New System.Drawing.Size(852, 510)
        Me.tabRitmosPrincipal.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabRitmosPrincipal.TabForeColor = System.Drawing.Color.White
        Me.tabRitmosPrincipal.TabIndex = 1
        Me.tabRitmosPrincipal.Text = "RITMOS DE DESTELLOS"
        Me.tabRitmosPrincipal.ThemesEnabled = False
        '
        'lblAuxiPWMsectores
        '
        Me.lblAuxiPWMsectores.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuxiPWMsectores.Location = New System.Drawing.Point(7, 484)
        Me.lblAuxiPWMsectores.Name = "lblAuxiPWMsectores"
        Me.lblAuxiPWMsectores.Size = New System.Drawing.Size(528, 14)
        Me.lblAuxiPWMsectores.TabIndex = 251
        Me.lblAuxiPWMsectores.Text = "xxx"
        Me.lblAuxiPWMsectores.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAuxiPWMsectores.Visible = False
        '
        'picRitmoColor
        '
        Me.picRitmoColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRitmoColor.Location = New System.Drawing.Point(758, 5)
        Me.picRitmoColor.Name = "picRitmoColor"
        Me.picRitmoColor.Size = New System.Drawing.Size(40, 40)
        Me.picRitmoColor.TabIndex = 194
        Me.picRitmoColor.TabStop = False
        '
        'pnlRitmosMF20_Diurno
        '
        Me.pnlRitmosMF20_Diurno.Controls.Add(Me.lblDiurno)
        Me.pnlRitmosMF20_Diurno.Controls.Add(Me.nudRitmoAlcanceMillas_diurno)
        Me.pnlRitmosMF20_Diurno.Controls.Add(Me.nudRitmoAlcanceCandelas_diurno)
        Me.pnlRitmosMF20_Diurno.Location = New System.Drawing.Point(70, 259)
        Me.pnlRitmosMF20_Diurno.Name = "pnlRitmosMF20_Diurno"
        Me.pnlRitmosMF20_Diurno.Size = New System.Drawing.Size(90, 75)
        Me.pnlRitmosMF20_Diurno.TabIndex = 250
        '
        'lblDiurno
        '
        Me.lblDiurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiurno.Location = New System.Drawing.Point(0, 4)
        Me.lblDiurno.Name = "lblDiurno"
        Me.lblDiurno.Size = New System.Drawing.Size(88, 19)
        Me.lblDiurno.TabIndex = 249
        Me.lblDiurno.Text = "DIURNO"
        Me.lblDiurno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudRitmoAlcanceMillas_diurno
        '
        Me.nudRitmoAlcanceMillas_diurno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRitmoAlcanceMillas_diurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceMillas_diurno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceMillas_diurno.Location = New System.Drawing.Point(0, 23)
        Me.nudRitmoAlcanceMillas_diurno.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudRitmoAlcanceMillas_diurno.Name = "nudRitmoAlcanceMillas_diurno"
        Me.nudRitmoAlcanceMillas_diurno.Size = New System.Drawing.Size(86, 22)
        Me.nudRitmoAlcanceMillas_diurno.TabIndex = 246
        Me.nudRitmoAlcanceMillas_diurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudRitmoAlcanceCandelas_diurno
        '
        Me.nudRitmoAlcanceCandelas_diurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceCandelas_diurno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceCandelas_diurno.Location = New System.Drawing.Point(0, 51)
        Me.nudRitmoAlcanceCandelas_diurno.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudRitmoAlcanceCandelas_diurno.Name = "nudRitmoAlcanceCandelas_diurno"
        Me.nudRitmoAlcanceCandelas_diurno.Size = New System.Drawing.Size(87, 22)
        Me.nudRitmoAlcanceCandelas_diurno.TabIndex = 247
        Me.nudRitmoAlcanceCandelas_diurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNocturno
        '
        Me.lblNocturno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNocturno.Location = New System.Drawing.Point(107, 4)
        Me.lblNocturno.Name = "lblNocturno"
        Me.lblNocturno.Size = New System.Drawing.Size(86, 19)
        Me.lblNocturno.TabIndex = 248
        Me.lblNocturno.Text = "NOCTURNO"
        Me.lblNocturno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picRitmoAviso
        '
        Me.picRitmoAviso.Image = My.Resources.Resources.picExclamation
        Me.picRitmoAviso.Location = New System.Drawing.Point(0, 81)
        Me.picRitmoAviso.Name = "picRitmoAviso"
        Me.picRitmoAviso.Size = New System.Drawing.Size(22, 29)
        Me.picRitmoAviso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRitmoAviso.TabIndex = 245
        Me.picRitmoAviso.TabStop = False
        Me.picRitmoAviso.Visible = False
        '
        'pnlRitmosEdicion
        '
        Me.pnlRitmosEdicion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRitmosEdicion.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlRitmosEdicion.Controls.Add(Me.Panel3)
        Me.pnlRitmosEdicion.Location = New System.Drawing.Point(10, 119)
        Me.pnlRitmosEdicion.Name = "pnlRitmosEdicion"
        Me.pnlRitmosEdicion.Size = New System.Drawing.Size(239, 112)
        Me.pnlRitmosEdicion.TabIndex = 225
        Me.pnlRitmosEdicion.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.btnCerrar2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.dgvRitmosPersonalesEdicion)
        Me.Panel3.Controls.Add(Me.btnRitmosPersonalesAbrirDeFichero)
        Me.Panel3.Controls.Add(Me.lblTituloEdicionRitmos)
        Me.Panel3.Controls.Add(Me.btnRitmosPersonalesGuardarEnFichero)
        Me.Panel3.Controls.Add(Me.btnRitmosPersonalesLeerDeDispositivo)
        Me.Panel3.Controls.Add(Me.btnRitmosPersonalesEscribirEnDispositivo)
        Me.Panel3.Location = New System.Drawing.Point(8, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(223, 100)
        Me.Panel3.TabIndex = 0
        '
        'btnCerrar2
        '
        Me.btnCerrar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar2.AutoEllipsis = True
        Me.btnCerrar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCerrar2.BackgroundImage = My.Resources.Resources.pngCerrar25
        Me.btnCerrar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCerrar2.FlatAppearance.BorderSize = 0
        Me.btnCerrar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnCerrar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCerrar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar2.ForeColor = System.Drawing.Color.White
        Me.btnCerrar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar2.IconColor = System.Drawing.Color.White
        Me.btnCerrar2.IconSize = 35
        Me.btnCerrar2.Location = New System.Drawing.Point(197, -1)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0R
        Me.btnCerrar2.Size = New System.Drawing.Size(23, 23)
        Me.btnCerrar2.TabIndex = 226
        Me.btnCerrar2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(309, 14)
        Me.Label2.TabIndex = 225
        Me.Label2.Text = "Información: Doble clic sobre una celda para su edición."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgvRitmosPersonalesEdicion
        '
        Me.dgvRitmosPersonalesEdicion.AllowUserToAddRows = False
        Me.dgvRitmosPersonalesEdicion.AllowUserToDeleteRows = False
        Me.dgvRitmosPersonalesEdicion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRitmosPersonalesEdicion.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvRitmosPersonalesEdicion.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvRitmosPersonalesEdicion.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgvRitmosPersonalesEdicion.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvRitmosPersonalesEdicion.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvRitmosPersonalesEdicion.ColumnHeadersHeight = 30
        Me.dgvRitmosPersonalesEdicion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvRitmosPersonalesEdicion.EnableHeadersVisualStyles = False
        Me.dgvRitmosPersonalesEdicion.GridColor = System.Drawing.Color.Silver
        Me.dgvRitmosPersonalesEdicion.Location = New System.Drawing.Point(27, 56)
        Me.dgvRitmosPersonalesEdicion.MultiSelect = False
        Me.dgvRitmosPersonalesEdicion.Name = "dgvRitmosPersonalesEdicion"
        Me.dgvRitmosPersonalesEdicion.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvRitmosPersonalesEdicion.RowHeadersVisible = False
        Me.dgvRitmosPersonalesEdicion.RowHeadersWidth = 4
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(179, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvRitmosPersonalesEdicion.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvRitmosPersonalesEdicion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRitmosPersonalesEdicion.ShowCellErrors = False
        Me.dgvRitmosPersonalesEdicion.ShowEditingIcon = False
        Me.dgvRitmosPersonalesEdicion.ShowRowErrors = False
        Me.dgvRitmosPersonalesEdicion.Size = New System.Drawing.Size(169, 0)
        Me.dgvRitmosPersonalesEdicion.TabIndex = 224
        '
        'btnRitmosPersonalesAbrirDeFichero
        '
        Me.btnRitmosPersonalesAbrirDeFichero.AccessibleName = "Button"
        Me.btnRitmosPersonalesAbrirDeFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosPersonalesAbrirDeFichero.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesAbrirDeFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosPersonalesAbrirDeFichero.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosPersonalesAbrirDeFichero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesAbrirDeFichero.Location = New System.Drawing.Point(-174, 63)
        Me.btnRitmosPersonalesAbrirDeFichero.Name = "btnRitmosPersonalesAbrirDeFichero"
        Me.btnRitmosPersonalesAbrirDeFichero.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosPersonalesAbrirDeFichero.Size = New System.Drawing.Size(171, 30)
        Me.btnRitmosPersonalesAbrirDeFichero.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesAbrirDeFichero.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesAbrirDeFichero.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesAbrirDeFichero.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesAbrirDeFichero.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosPersonalesAbrirDeFichero.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesAbrirDeFichero.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesAbrirDeFichero.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesAbrirDeFichero.TabIndex = 223
        Me.btnRitmosPersonalesAbrirDeFichero.Text = "Abrir archivo de ritmos"
        Me.btnRitmosPersonalesAbrirDeFichero.UseVisualStyleBackColor = False
        '
        'lblTituloEdicionRitmos
        '
        Me.lblTituloEdicionRitmos.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTituloEdicionRitmos.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTituloEdicionRitmos.Font = New System.Drawing.Font("Audiowide", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloEdicionRitmos.ForeColor = System.Drawing.Color.White
        Me.lblTituloEdicionRitmos.Location = New System.Drawing.Point(0, 0)
        Me.lblTituloEdicionRitmos.Name = "lblTituloEdicionRitmos"
        Me.lblTituloEdicionRitmos.Size = New System.Drawing.Size(223, 25)
        Me.lblTituloEdicionRitmos.TabIndex = 53
        Me.lblTituloEdicionRitmos.Text = "EDICIÓN DE RITMOS PERSONALES"
        Me.lblTituloEdicionRitmos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRitmosPersonalesGuardarEnFichero
        '
        Me.btnRitmosPersonalesGuardarEnFichero.AccessibleName = "Button"
        Me.btnRitmosPersonalesGuardarEnFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosPersonalesGuardarEnFichero.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesGuardarEnFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosPersonalesGuardarEnFichero.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosPersonalesGuardarEnFichero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesGuardarEnFichero.Location = New System.Drawing.Point(24, 63)
        Me.btnRitmosPersonalesGuardarEnFichero.Name = "btnRitmosPersonalesGuardarEnFichero"
        Me.btnRitmosPersonalesGuardarEnFichero.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosPersonalesGuardarEnFichero.Size = New System.Drawing.Size(171, 30)
        Me.btnRitmosPersonalesGuardarEnFichero.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesGuardarEnFichero.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesGuardarEnFichero.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesGuardarEnFichero.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesGuardarEnFichero.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosPersonalesGuardarEnFichero.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesGuardarEnFichero.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesGuardarEnFichero.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesGuardarEnFichero.TabIndex = 222
        Me.btnRitmosPersonalesGuardarEnFichero.Text = "Guardar archivo de ritmos"
        Me.btnRitmosPersonalesGuardarEnFichero.UseVisualStyleBackColor = False
        '
        'btnRitmosPersonalesLeerDeDispositivo
        '
        Me.btnRitmosPersonalesLeerDeDispositivo.AccessibleName = "Button"
        Me.btnRitmosPersonalesLeerDeDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosPersonalesLeerDeDispositivo.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesLeerDeDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosPersonalesLeerDeDispositivo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosPersonalesLeerDeDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesLeerDeDispositivo.Location = New System.Drawing.Point(27, 63)
        Me.btnRitmosPersonalesLeerDeDispositivo.Name = "btnRitmosPersonalesLeerDeDispositivo"
        Me.btnRitmosPersonalesLeerDeDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosPersonalesLeerDeDispositivo.Size = New System.Drawing.Size(171, 30)
        Me.btnRitmosPersonalesLeerDeDispositivo.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesLeerDeDispositivo.Style.FocusedBackColor = System.Drawing.Color.White
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()

    End Sub

End Class
