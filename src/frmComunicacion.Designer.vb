Partial Class frmComunicacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.gboxInfrarojo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlComIrda = New System.Windows.Forms.Panel()
        Me.txtComIrdaPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbComPuertoTelemando = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlCOM_MF20 = New System.Windows.Forms.Panel()
        Me.cmbComModBus_StopBits = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbComModBus_Paridad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmbComModBus_Baudios = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.nudComIdModbus = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkComMsg6 = New System.Windows.Forms.CheckBox()
        Me.chkComMsg21 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudComBluetoothTiempoSleep = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudComBluetoothTiempoWakeUp = New System.Windows.Forms.NumericUpDown()
        Me.btnComAbrirAdjunto = New System.Windows.Forms.Button()
        Me.btnComGuardarAdjunto = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkComBluetoothActivo = New System.Windows.Forms.CheckBox()
        Me.txtComBluetoothPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbComTIpo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnComTelemando = New System.Windows.Forms.Button()
        Me.txtComLog = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkComDisplayActivo = New System.Windows.Forms.CheckBox()
        Me.lblComDisplay = New System.Windows.Forms.Label()
        Me.tabControl = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tabComPrincipal = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxComComunicaciones = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.lblCOM_MF20_Title = New System.Windows.Forms.Label()
        Me.pnlComTelemandos = New System.Windows.Forms.Panel()
        Me.pnlAutoPosicion = New System.Windows.Forms.Panel()
        Me.gboxComBluetooth = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlComBluetooth = New System.Windows.Forms.Panel()
        Me.cmbComPotenciaBluetooth = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.gboxDisplay = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbComDisplayIdioma = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.gboxSensores = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.chkComSensores_Impacto = New System.Windows.Forms.CheckBox()
        Me.tabComExtra = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.pnlComIR = New System.Windows.Forms.Panel()
        Me.pnlComLAN = New System.Windows.Forms.Panel()
        Me.pnlComIOT = New System.Windows.Forms.Panel()
        Me.pnlComMODBUS = New System.Windows.Forms.Panel()
        Me.pnlComGSM = New System.Windows.Forms.Panel()
        Me.pnlComRADIO = New System.Windows.Forms.Panel()
        Me.pnlComAIS = New System.Windows.Forms.Panel()
        Me.nudAisNumEstacion = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkAISactivado = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.gboxAisExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudAisExt1_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtAisExt1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudAisExt1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbAisExt1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbAisExt1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.gboxAisExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudAisExt2_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtAisExt2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nudAisExt2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbAisExt2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbAisExt2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.gboxAisExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudAisExt3_TempMinutos = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtAisExt3_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.nudAisExt3_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbAisExt3_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbAisExt3_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.nudProBateriaAIS = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.chkComZonaBalizaje = New System.Windows.Forms.CheckBox()
        Me.gboxInfoAis = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.lblAISTipoAisSinDeterminar = New System.Windows.Forms.Label()
        Me.lblInfoTipoAis = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbComAisTipoAIS_ReadOnly = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.txtComAisROE = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtComAisSn = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtComAisFw = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.btnRefrescarEstadoAIS_MCL = New FontAwesome.Sharp.IconButton()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.cmbComAisTipoMsg6s = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.pnlComIRIDIUM = New System.Windows.Forms.Panel()
        Me.tabComOcultar = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxIR = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudComIrWakeUpMF20 = New System.Windows.Forms.NumericUpDown()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtComIrPassMF20 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tabMf20entradasysalidas = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tabMf20entradas = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxMf20EntradaExt_2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gbxMf20_In_2 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.nudMF20In2_Remanencia = New System.Windows.Forms.NumericUpDown()
        Me.lblmf20Remanence2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudMF20In2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbMF20In2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbMF20In2_Tipo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtMF20In2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbMF20In2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.gboxMf20EntradaExt_1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gbxMf20_In_1 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.nudMF20In1_Remanencia = New System.Windows.Forms.NumericUpDown()
        Me.lblmf20remanence1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.nudMF20In1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbMF20In1_Tipo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtMF20In1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.cmbMF20In1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbMF20In1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tabMf20salidas = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxMf20SalidaExt_2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.gbxMf20_Out_2 = New System.Windows.Forms.Panel()
        Me.nudMF20Out2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.cmbMF20Out2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbMF20Out2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtMF20Out2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GradientPanelExt4 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gboxMf20SalidaExt_1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gbxMf20_Out_1 = New System.Windows.Forms.Panel()
        Me.txtMF20Out1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cmbMF20Out1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbMF20Out1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.nudMF20Out1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.pnlFondoAzul = New System.Windows.Forms.Panel()
        Me.pnlFondoBajo = New System.Windows.Forms.Panel()
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxInfrarojo.SuspendLayout()
        Me.pnlComIrda.SuspendLayout()
        CType(Me.txtComIrdaPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComPuertoTelemando, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCOM_MF20.SuspendLayout()
        CType(Me.cmbComModBus_StopBits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComModBus_Paridad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComModBus_Baudios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudComIdModbus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudComBluetoothTiempoSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudComBluetoothTiempoWakeUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComBluetoothPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.tabComPrincipal.SuspendLayout()
        CType(Me.gboxComComunicaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxComComunicaciones.SuspendLayout()
        Me.pnlComTelemandos.SuspendLayout()
        CType(Me.gboxComBluetooth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxComBluetooth.SuspendLayout()
        Me.pnlComBluetooth.SuspendLayout()
        CType(Me.cmbComPotenciaBluetooth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxDisplay.SuspendLayout()
        CType(Me.cmbComDisplayIdioma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxSensores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxSensores.SuspendLayout()
        Me.tabComExtra.SuspendLayout()
        Me.pnlComAIS.SuspendLayout()
        CType(Me.nudAisNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.gboxAisExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAisExt1.SuspendLayout()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAisExt1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAisExt1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAisExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxAisExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAisExt2.SuspendLayout()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAisExt2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAisExt2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAisExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxAisExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAisExt3.SuspendLayout()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAisExt3_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAisExt3_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAisExt3_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAisExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProBateriaAIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxInfoAis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxInfoAis.SuspendLayout()
        CType(Me.cmbComAisTipoAIS_ReadOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComAisROE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComAisSn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComAisFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComAisTipoMsg6s, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabComOcultar.SuspendLayout()
        CType(Me.gboxIR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIR.SuspendLayout()
        CType(Me.nudComIrWakeUpMF20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComIrPassMF20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMf20entradasysalidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMf20entradasysalidas.SuspendLayout()
        Me.tabMf20entradas.SuspendLayout()
        CType(Me.gboxMf20EntradaExt_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxMf20EntradaExt_2.SuspendLayout()
        Me.gbxMf20_In_2.SuspendLayout()
        CType(Me.nudMF20In2_Remanencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20In2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20In2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20In2_Tipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMF20In2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20In2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxMf20EntradaExt_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxMf20EntradaExt_1.SuspendLayout()
        Me.gbxMf20_In_1.SuspendLayout()
        CType(Me.nudMF20In1_Remanencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20In1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20In1_Tipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMF20In1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20In1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20In1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMf20salidas.SuspendLayout()
        CType(Me.gboxMf20SalidaExt_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxMf20SalidaExt_2.SuspendLayout()
        Me.gbxMf20_Out_2.SuspendLayout()
        CType(Me.nudMF20Out2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20Out2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20Out2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMF20Out2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradientPanelExt4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxMf20SalidaExt_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxMf20SalidaExt_1.SuspendLayout()
        Me.gbxMf20_Out_1.SuspendLayout()
        CType(Me.txtMF20Out1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20Out1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMF20Out1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMF20Out1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFondoAzul.SuspendLayout()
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
        Me.lblTitulo.Size = New System.Drawing.Size(900, 23)
        Me.lblTitulo.TabIndex = 52
        Me.lblTitulo.Text = "COMUNICACIONES"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxInfrarojo
        '
        Me.gboxInfrarojo.BackColor = System.Drawing.Color.Transparent
        Me.gboxInfrarojo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxInfrarojo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxInfrarojo.Controls.Add(Me.pnlComIrda)
        Me.gboxInfrarojo.CornerRadius = 15
        Me.gboxInfrarojo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxInfrarojo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxInfrarojo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.Location = New System.Drawing.Point(13, 363)
        Me.gboxInfrarojo.Name = "gboxInfrarojo"
        Me.gboxInfrarojo.Size = New System.Drawing.Size(403, 132)
        Me.gboxInfrarojo.TabIndex = 86
        Me.gboxInfrarojo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderThickness = 3
        Me.gboxInfrarojo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlComIrda
        '
        Me.pnlComIrda.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlComIrda.Controls.Add(Me.txtComIrdaPass)
        Me.pnlComIrda.Controls.Add(Me.Label1)
        Me.pnlComIrda.Location = New System.Drawing.Point(27, 44)
        Me.pnlComIrda.Name = "pnlComIrda"
        Me.pnlComIrda.Size = New System.Drawing.Size(328, 58)
        Me.pnlComIrda.TabIndex = 117
        '
        'txtComIrdaPass
        '
        Me.txtComIrdaPass.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtComIrdaPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComIrdaPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComIrdaPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComIrdaPass.CanApplyTheme = False
        Me.txtComIrdaPass.CanOverrideStyle = True
        Me.txtComIrdaPass.CornerRadius = 3
        Me.txtComIrdaPass.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComIrdaPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComIrdaPass.Location = New System.Drawing.Point(183, 12)
        Me.txtComIrdaPass.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComIrdaPass.MaxLength = 3
        Me.txtComIrdaPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComIrdaPass.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComIrdaPass.Name = "txtComIrdaPass"
        Me.txtComIrdaPass.Size = New System.Drawing.Size(78, 22)
        Me.txtComIrdaPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComIrdaPass.TabIndex = 116
        Me.txtComIrdaPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComIrdaPass.ThemeName = "Metro"
        Me.txtComIrdaPass.ThemesEnabled = False
        Me.txtComIrdaPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComIrdaPass.ThemeStyle.CornerRadius = 3
        Me.txtComIrdaPass.UseBorderColorOnFocus = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 26)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Password acceso IR"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbComPuertoTelemando
        '
        Me.cmbComPuertoTelemando.AllowDropDownResize = False
        Me.cmbComPuertoTelemando.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComPuertoTelemando.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPuertoTelemando.Location = New System.Drawing.Point(161, 7)
        Me.cmbComPuertoTelemando.MaxDropDownItems = 8
        Me.cmbComPuertoTelemando.Name = "cmbComPuertoTelemando"
        Me.cmbComPuertoTelemando.Size = New System.Drawing.Size(163, 22)
        Me.cmbComPuertoTelemando.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComPuertoTelemando.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComPuertoTelemando.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComPuertoTelemando.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPuertoTelemando.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPuertoTelemando.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComPuertoTelemando.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPuertoTelemando.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPuertoTelemando.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbComPuertoTelemando.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPuertoTelemando.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComPuertoTelemando.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPuertoTelemando.TabIndex = 211
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 20)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "Puerto Telecontrol"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCOM_MF20
        '
        Me.pnlCOM_MF20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCOM_MF20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCOM_MF20.Controls.Add(Me.cmbComModBus_StopBits)
        Me.pnlCOM_MF20.Controls.Add(Me.Label8)
        Me.pnlCOM_MF20.Controls.Add(Me.Label14)
        Me.pnlCOM_MF20.Controls.Add(Me.cmbComModBus_Paridad)
        Me.pnlCOM_MF20.Controls.Add(Me.Label52)
        Me.pnlCOM_MF20.Controls.Add(Me.cmbComModBus_Baudios)
        Me.pnlCOM_MF20.Controls.Add(Me.nudComIdModbus)
        Me.pnlCOM_MF20.Controls.Add(Me.Label7)
        Me.pnlCOM_MF20.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCOM_MF20.Location = New System.Drawing.Point(31, 191)
        Me.pnlCOM_MF20.Name = "pnlCOM_MF20"
        Me.pnlCOM_MF20.Size = New System.Drawing.Size(332, 119)
        Me.pnlCOM_MF20.TabIndex = 106
        '
        'cmbComModBus_StopBits
        '
        Me.cmbComModBus_StopBits.AllowDropDownResize = False
        Me.cmbComModBus_StopBits.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComModBus_StopBits.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_StopBits.Location = New System.Drawing.Point(191, 87)
        Me.cmbComModBus_StopBits.Name = "cmbComModBus_StopBits"
        Me.cmbComModBus_StopBits.Size = New System.Drawing.Size(109, 22)
        Me.cmbComModBus_StopBits.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComModBus_StopBits.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComModBus_StopBits.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComModBus_StopBits.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_StopBits.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_StopBits.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComModBus_StopBits.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_StopBits.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_StopBits.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbComModBus_StopBits.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_StopBits.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_StopBits.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComModBus_StopBits.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_StopBits.TabIndex = 151
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(92, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 15)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "Paridad"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(79, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(107, 15)
        Me.Label14.TabIndex = 153
        Me.Label14.Text = "Stopbits"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbComModBus_Paridad
        '
        Me.cmbComModBus_Paridad.AllowDropDownResize = False
        Me.cmbComModBus_Paridad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComModBus_Paridad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_Paridad.Location = New System.Drawing.Point(191, 61)
        Me.cmbComModBus_Paridad.Name = "cmbComModBus_Paridad"
        Me.cmbComModBus_Paridad.Size = New System.Drawing.Size(109, 22)
        Me.cmbComModBus_Paridad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComModBus_Paridad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComModBus_Paridad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComModBus_Paridad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_Paridad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_Paridad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComModBus_Paridad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_Paridad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_Paridad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbComModBus_Paridad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_Paridad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_Paridad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComModBus_Paridad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_Paridad.TabIndex = 150
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(92, 40)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(94, 15)
        Me.Label52.TabIndex = 152
        Me.Label52.Text = "Baudios"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbComModBus_Baudios
        '
        Me.cmbComModBus_Baudios.AllowDropDownResize = False
        Me.cmbComModBus_Baudios.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComModBus_Baudios.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_Baudios.Location = New System.Drawing.Point(191, 36)
        Me.cmbComModBus_Baudios.Name = "cmbComModBus_Baudios"
        Me.cmbComModBus_Baudios.Size = New System.Drawing.Size(109, 22)
        Me.cmbComModBus_Baudios.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComModBus_Baudios.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComModBus_Baudios.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComModBus_Baudios.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_Baudios.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_Baudios.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComModBus_Baudios.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_Baudios.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_Baudios.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbComModBus_Baudios.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_Baudios.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComModBus_Baudios.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComModBus_Baudios.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComModBus_Baudios.TabIndex = 149
        '
        'nudComIdModbus
        '
        Me.nudComIdModbus.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudComIdModbus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudComIdModbus.Location = New System.Drawing.Point(222, 9)
        Me.nudComIdModbus.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudComIdModbus.Name = "nudComIdModbus"
        Me.nudComIdModbus.Size = New System.Drawing.Size(78, 22)
        Me.nudComIdModbus.TabIndex = 97
        Me.nudComIdModbus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(29, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 19)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "ID modbus"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkComMsg6
        '
        Me.chkComMsg6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComMsg6.Location = New System.Drawing.Point(66, 65)
        Me.chkComMsg6.Name = "chkComMsg6"
        Me.chkComMsg6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkComMsg6.Size = New System.Drawing.Size(203, 20)
        Me.chkComMsg6.TabIndex = 215
        Me.chkComMsg6.Text = "Mensaje 6 AIS"
        Me.chkComMsg6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkComMsg6.UseVisualStyleBackColor = True
        '
        'chkComMsg21
        '
        Me.chkComMsg21.AutoCheck = False
        Me.chkComMsg21.Checked = True
        Me.chkComMsg21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkComMsg21.Enabled = False
        Me.chkComMsg21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComMsg21.Location = New System.Drawing.Point(66, 37)
        Me.chkComMsg21.Name = "chkComMsg21"
        Me.chkComMsg21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkComMsg21.Size = New System.Drawing.Size(203, 22)
        Me.chkComMsg21.TabIndex = 215
        Me.chkComMsg21.TabStop = False
        Me.chkComMsg21.Text = "Mensaje 21 AIS"
        Me.chkComMsg21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkComMsg21.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 171)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(187, 19)
        Me.Label10.TabIndex = 98
        Me.Label10.Text = "Duración sleep bluetooth"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'nudComBluetoothTiempoSleep
        '
        Me.nudComBluetoothTiempoSleep.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudComBluetoothTiempoSleep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudComBluetoothTiempoSleep.Location = New System.Drawing.Point(199, 169)
        Me.nudComBluetoothTiempoSleep.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudComBluetoothTiempoSleep.Name = "nudComBluetoothTiempoSleep"
        Me.nudComBluetoothTiempoSleep.Size = New System.Drawing.Size(78, 22)
        Me.nudComBluetoothTiempoSleep.TabIndex = 97
        Me.nudComBluetoothTiempoSleep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudComBluetoothTiempoSleep.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(187, 19)
        Me.Label9.TabIndex = 96
        Me.Label9.Text = "Duración wake up bluetooth"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'nudComBluetoothTiempoWakeUp
        '
        Me.nudComBluetoothTiempoWakeUp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudComBluetoothTiempoWakeUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudComBluetoothTiempoWakeUp.Location = New System.Drawing.Point(199, 141)
        Me.nudComBluetoothTiempoWakeUp.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudComBluetoothTiempoWakeUp.Name = "nudComBluetoothTiempoWakeUp"
        Me.nudComBluetoothTiempoWakeUp.Size = New System.Drawing.Size(78, 22)
        Me.nudComBluetoothTiempoWakeUp.TabIndex = 95
        Me.nudComBluetoothTiempoWakeUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudComBluetoothTiempoWakeUp.Visible = False
        '
        'btnComAbrirAdjunto
        '
        Me.btnComAbrirAdjunto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnComAbrirAdjunto.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComAbrirAdjunto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComAbrirAdjunto.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComAbrirAdjunto.ForeColor = System.Drawing.Color.White
        Me.btnComAbrirAdjunto.Location = New System.Drawing.Point(821, 480)
        Me.btnComAbrirAdjunto.Name = "btnComAbrirAdjunto"
        Me.btnComAbrirAdjunto.Size = New System.Drawing.Size(25, 31)
        Me.btnComAbrirAdjunto.TabIndex = 90
        Me.btnComAbrirAdjunto.Text = "ABRIR ADJUNTO"
        Me.btnComAbrirAdjunto.UseVisualStyleBackColor = False
        Me.btnComAbrirAdjunto.Visible = False
        '
        'btnComGuardarAdjunto
        '
        Me.btnComGuardarAdjunto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnComGuardarAdjunto.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComGuardarAdjunto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComGuardarAdjunto.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComGuardarAdjunto.ForeColor = System.Drawing.Color.White
        Me.btnComGuardarAdjunto.Location = New System.Drawing.Point(821, 480)
        Me.btnComGuardarAdjunto.Name = "btnComGuardarAdjunto"
        Me.btnComGuardarAdjunto.Size = New System.Drawing.Size(28, 30)
        Me.btnComGuardarAdjunto.TabIndex = 91
        Me.btnComGuardarAdjunto.Text = "GUARDAR ADJUNTO"
        Me.btnComGuardarAdjunto.UseVisualStyleBackColor = False
        Me.btnComGuardarAdjunto.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(187, 19)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Password acceso Bluetooth"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkComBluetoothActivo
        '
        Me.chkComBluetoothActivo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComBluetoothActivo.Location = New System.Drawing.Point(32, 16)
        Me.chkComBluetoothActivo.Name = "chkComBluetoothActivo"
        Me.chkComBluetoothActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkComBluetoothActivo.Size = New System.Drawing.Size(182, 21)
        Me.chkComBluetoothActivo.TabIndex = 94
        Me.chkComBluetoothActivo.Text = "Bluetooth activo"
        Me.chkComBluetoothActivo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkComBluetoothActivo.UseVisualStyleBackColor = True
        '
        'txtComBluetoothPass
        '
        Me.txtComBluetoothPass.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtComBluetoothPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComBluetoothPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComBluetoothPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComBluetoothPass.CanApplyTheme = False
        Me.txtComBluetoothPass.CanOverrideStyle = True
        Me.txtComBluetoothPass.CornerRadius = 3
        Me.txtComBluetoothPass.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComBluetoothPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComBluetoothPass.Location = New System.Drawing.Point(199, 46)
        Me.txtComBluetoothPass.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComBluetoothPass.MaxLength = 8
        Me.txtComBluetoothPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComBluetoothPass.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComBluetoothPass.Name = "txtComBluetoothPass"
        Me.txtComBluetoothPass.Size = New System.Drawing.Size(92, 22)
        Me.txtComBluetoothPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComBluetoothPass.TabIndex = 115
        Me.txtComBluetoothPass.Text = "0"
        Me.txtComBluetoothPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComBluetoothPass.ThemeName = "Metro"
        Me.txtComBluetoothPass.ThemesEnabled = False
        Me.txtComBluetoothPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComBluetoothPass.ThemeStyle.CornerRadius = 3
        Me.txtComBluetoothPass.UseBorderColorOnFocus = True
        '
        'cmbComTIpo
        '
        Me.cmbComTIpo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbComTIpo.FormattingEnabled = True
        Me.cmbComTIpo.Location = New System.Drawing.Point(803, 476)
        Me.cmbComTIpo.Name = "cmbComTIpo"
        Me.cmbComTIpo.Size = New System.Drawing.Size(27, 29)
        Me.cmbComTIpo.TabIndex = 109
        Me.cmbComTIpo.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(816, 464)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 31)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "TELEMANDO"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'btnComTelemando
        '
        Me.btnComTelemando.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnComTelemando.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComTelemando.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComTelemando.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComTelemando.ForeColor = System.Drawing.Color.White
        Me.btnComTelemando.Location = New System.Drawing.Point(821, 463)
        Me.btnComTelemando.Name = "btnComTelemando"
        Me.btnComTelemando.Size = New System.Drawing.Size(19, 34)
        Me.btnComTelemando.TabIndex = 110
        Me.btnComTelemando.Text = "TELEMANDO"
        Me.btnComTelemando.UseVisualStyleBackColor = False
        Me.btnComTelemando.Visible = False
        '
        'txtComLog
        '
        Me.txtComLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtComLog.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtComLog.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComLog.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComLog.CanApplyTheme = False
        Me.txtComLog.CanOverrideStyle = True
        Me.txtComLog.CornerRadius = 3
        Me.txtComLog.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComLog.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComLog.Location = New System.Drawing.Point(811, 462)
        Me.txtComLog.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComLog.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComLog.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComLog.Multiline = True
        Me.txtComLog.Name = "txtComLog"
        Me.txtComLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComLog.Size = New System.Drawing.Size(36, 33)
        Me.txtComLog.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComLog.TabIndex = 111
        Me.txtComLog.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComLog.ThemeName = "Metro"
        Me.txtComLog.ThemesEnabled = False
        Me.txtComLog.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComLog.ThemeStyle.CornerRadius = 3
        Me.txtComLog.UseBorderColorOnFocus = True
        Me.txtComLog.Visible = False
        '
        'chkComDisplayActivo
        '
        Me.chkComDisplayActivo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComDisplayActivo.Location = New System.Drawing.Point(35, 41)
        Me.chkComDisplayActivo.Name = "chkComDisplayActivo"
        Me.chkComDisplayActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkComDisplayActivo.Size = New System.Drawing.Size(177, 23)
        Me.chkComDisplayActivo.TabIndex = 112
        Me.chkComDisplayActivo.Text = "Display activo"
        Me.chkComDisplayActivo.UseVisualStyleBackColor = True
        '
        'lblComDisplay
        '
        Me.lblComDisplay.Enabled = False
        Me.lblComDisplay.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComDisplay.Location = New System.Drawing.Point(33, 74)
        Me.lblComDisplay.Name = "lblComDisplay"
        Me.lblComDisplay.Size = New System.Drawing.Size(161, 19)
        Me.lblComDisplay.TabIndex = 113
        Me.lblComDisplay.Text = "Idioma display"
        Me.lblComDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabControl
        '
        Me.tabControl.ActiveTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabControl.ActiveTabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabControl.BackColor = System.Drawing.Color.White
        Me.tabControl.BeforeTouchSize = New System.Drawing.Size(856, 546)
        Me.tabControl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabControl.BorderWidth = 0
        Me.tabControl.Controls.Add(Me.tabComPrincipal)
        Me.tabControl.Controls.Add(Me.tabComExtra)
        Me.tabControl.Controls.Add(Me.tabComOcultar)
        Me.tabControl.FixedSingleBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub


End Class
