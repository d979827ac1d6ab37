Partial Public Class frmConfiguracion

    ' Rótulos que el código no traduce ni mueve (Label5, Label19 y Label29 llevan los textos 46, 33 y 36).
    Friend WithEvents lblTituloIoMaxima As Label
    Friend WithEvents lblTituloRitmo23 As Label
    Friend WithEvents lblTituloRitmo23Activo As Label

    'NOTA: crea y coloca los controles declarados en frmConfiguracion.vb, frmConfiguracion.Designer.vb y
    'frmConfiguracionPropiedades.Designer.vb. Textos por defecto; Inicializar_Textos_Formulario y ModToolTip los traducen.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.gboxConfiguracion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gboxGPS = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gboxInfrarojo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbConfProPanelesSolares = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.lblTipoBaliza = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbConfProColor = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbConfProDivergencia = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.nudConfNivel = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbConfProHwLed = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTituloIoMaxima = New System.Windows.Forms.Label()
        Me.lblTituloRitmo23 = New System.Windows.Forms.Label()
        Me.lblTituloRitmo23Activo = New System.Windows.Forms.Label()
        Me.lblIoMaxima = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblIoMinima = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.nudConfProFpwm = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.nudConfProFreg = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtProNsBaliza = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtProPartNumber = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.nudProAlarmaBateriaOFF = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.nudProAlarmaBateriaON = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nudProTiempoAutoSleep = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudProPanelSolarActivado = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.nudProPanelSolarDesactivado = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.nudProAlPanelSolar = New System.Windows.Forms.NumericUpDown()
        Me.pnlProNumInstalacion = New System.Windows.Forms.Panel()
        Me.lblProNumInstalacion = New System.Windows.Forms.Label()
        Me.nudProNumInstalacion = New System.Windows.Forms.NumericUpDown()
        Me.pnlProMf20_PotenciaNominal = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.nudProPotenciaNominal = New System.Windows.Forms.NumericUpDown()
        Me.pnlCalculos = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblProPotenciaSolar = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblProOrientacion = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblProVmpp = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblProTensionBaliza = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblProPotenciaLed = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.nudProFenvejecimiento = New System.Windows.Forms.Label()
        Me.pnlControlLED = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtProMF20ControlLED = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtProMF20_num_pwms = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtProMF20_lim_termico = New System.Windows.Forms.Label()
        Me.lblAvisoRevisionPuente = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.picRitmo23Info = New System.Windows.Forms.PictureBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblProRitmo23Activo = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblProRitmo23Alcance = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblProRitmo23Iefectiva = New System.Windows.Forms.Label()
        Me.btnInfoRitmoAuxMf20 = New FontAwesome.Sharp.IconButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTipoBateria = New System.Windows.Forms.Label()
        Me.btnTipoBateria = New FontAwesome.Sharp.IconButton()
        Me.lblVersionFotodiodo = New System.Windows.Forms.Label()
        Me.cmbVersionFotodiodo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkConfConectorPowerBank = New System.Windows.Forms.CheckBox()
        Me.chkRotarDisplay = New System.Windows.Forms.CheckBox()
        Me.chkMF20_ActivadoBT = New System.Windows.Forms.CheckBox()
        Me.chkMF20_ActivadoGPS = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudProMinutosSleepGps = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudProMinutosWakeUpGps = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudProMinSatelitesSincroGps = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nudProCalidadMinGps = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nudProMaxDesplazamientoMetros = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nudProTimeoutEfemerides = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudProIrdaWakeUpMando = New System.Windows.Forms.NumericUpDown()
        Me.pnlProSectores = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.nudSecPotenciaLedBlanco = New System.Windows.Forms.NumericUpDown()
        Me.nudSecPotenciaLedVerde = New System.Windows.Forms.NumericUpDown()
        Me.nudSecPotenciaLedRojo = New System.Windows.Forms.NumericUpDown()
        Me.lblSecIoMaxBlanco = New System.Windows.Forms.Label()
        Me.lblSecIoMaxVerde = New System.Windows.Forms.Label()
        Me.lblSecIoMaxRojo = New System.Windows.Forms.Label()
        Me.lblSecIoMinBlanco = New System.Windows.Forms.Label()
        Me.lblSecIoMinVerde = New System.Windows.Forms.Label()
        Me.lblSecIoMinRojo = New System.Windows.Forms.Label()
        Me.lblSubiendoArchivos = New System.Windows.Forms.Label()
        Me.pnlProBotones = New System.Windows.Forms.Panel()
        Me.btnConfigProEscribirBaliza = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnConfGrabarFicheros = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnShowConsola = New Syncfusion.WinForms.Controls.SfButton()
        Me.picExisteNota = New System.Windows.Forms.PictureBox()
        Me.btnConfNotaInfo = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnLeerFicheroPro = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnEscribirFicheroPro = New Syncfusion.WinForms.Controls.SfButton()
        Me.cmbConfProSbd = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.pnlProSbdRadioButons = New System.Windows.Forms.Panel()
        Me.rbtLeer = New System.Windows.Forms.RadioButton()
        Me.rbtEscribir = New System.Windows.Forms.RadioButton()
        Me.btnExportarSBD = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlConfNotaInterna = New System.Windows.Forms.Panel()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.lblConfNotaTitulo = New System.Windows.Forms.Label()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtConfNota = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.btnConfLeerNota = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnConfGrabarNota = New Syncfusion.WinForms.Controls.SfButton()
        Me.SuspendLayout()
        Dim azul As Color = Color.FromArgb(0, 74, 108)
        '
        'frmConfiguracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 700)
        Me.MinimumSize = New System.Drawing.Size(900, 700)
        Me.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.ForeColor = azul
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmConfiguracion"
        Me.Text = "frmConfiguracion"
        Situar(Me.lblTitulo, "lblTitulo", Me, 0, 0, 900, 35, "CONFIGURACIÓN PRO")
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        Situar(Me.icoEditedForm, "icoEditedForm", Me, 866, 0, 31, 34)
        Me.icoEditedForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icoEditedForm.FlatAppearance.BorderSize = 0
        Me.icoEditedForm.IconChar = FontAwesome.Sharp.IconChar.Edit
        Me.icoEditedForm.IconColor = System.Drawing.Color.Red
        Me.icoEditedForm.IconSize = 30
        Me.icoEditedForm.Visible = False
        '
        'gboxConfiguracion: modelo, Io, batería, panel solar, cálculos, ritmo 2/3 y opciones
        '
        Situar(Me.gboxConfiguracion, "gboxConfiguracion", Me, 6, 36, 590, 560)
        Situar(Me.Label19, "Label19", Me.gboxConfiguracion, 15, 12, 175, 18, "ILUMINACIÓN")
        Fila(Me.Label7, "Label7", Me.cmbConfProPanelesSolares, "cmbConfProPanelesSolares", Me.gboxConfiguracion, 30, "Cuerpo / modelo", 165)
        Situar(Me.lblTipoBaliza, "lblTipoBaliza", Me.gboxConfiguracion, 365, 33, 60, 20, "")
        Me.lblTipoBaliza.Visible = False
        Fila(Me.Label1, "Label1", Me.cmbConfProColor, "cmbConfProColor", Me.gboxConfiguracion, 60, "Color", 165)
        Fila(Me.Label17, "Label17", Me.cmbConfProDivergencia, "cmbConfProDivergencia", Me.gboxConfiguracion, 90, "Divergencia (º)", 165)
        Fila(Me.Label33, "Label33", Me.nudConfNivel, "nudConfNivel", Me.gboxConfiguracion, 120, "Nivel")
        Rango(Me.nudConfNivel, 1, 4, 0)
        Fila(Me.Label32, "Label32", Me.cmbConfProHwLed, "cmbConfProHwLed", Me.gboxConfiguracion, 150, "Tablas HW LED", 165)
        Fila(Me.lblTituloIoMaxima, "lblTituloIoMaxima", Me.lblIoMaxima, "lblIoMaxima", Me.gboxConfiguracion, 180, "Io máxima (cd)", 110, "0")
        Fila(Me.Label38, "Label38", Me.lblIoMinima, "lblIoMinima", Me.gboxConfiguracion, 203, "Io mínima (cd)", 110, "0")
        Fila(Me.Label37, "Label37", Me.nudConfProFpwm, "nudConfProFpwm", Me.gboxConfiguracion, 226, "FPWM")
        Rango(Me.nudConfProFpwm, 0, 655.35D, 2, 0.1D, 1)
        Fila(Me.Label39, "Label39", Me.nudConfProFreg, "nudConfProFreg", Me.gboxConfiguracion, 256, "FREG")
        Rango(Me.nudConfProFreg, 0, 2.55D, 2, 0.01D, 1)
        Fila(Me.Label3, "Label3", Me.txtProNsBaliza, "txtProNsBaliza", Me.gboxConfiguracion, 286, "Nº serie", 165)
        Me.txtProNsBaliza.MaxLength = 8
        Fila(Me.Label22, "Label22", Me.txtProPartNumber, "txtProPartNumber", Me.gboxConfiguracion, 316, "Part number", 165)
        Situar(Me.Label5, "Label5", Me.gboxConfiguracion, 15, 341, 345, 20, "UMBRALES BATERÍA")
        Fila(Me.Label23, "Label23", Me.nudProAlarmaBateriaOFF, "nudProAlarmaBateriaOFF", Me.gboxConfiguracion, 361, "Alarma batería OFF (V)")
        Rango(Me.nudProAlarmaBateriaOFF, 0, 30, 2, 0.1D)
        Fila(Me.Label24, "Label24", Me.nudProAlarmaBateriaON, "nudProAlarmaBateriaON", Me.gboxConfiguracion, 388, "Alarma batería ON (V)")
        Rango(Me.nudProAlarmaBateriaON, 0, 30, 2, 0.1D)
        Situar(Me.Label29, "Label29", Me.gboxConfiguracion, 280, 364, 90, 45, "Nivel de tensión de alarma")
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Fila(Me.Label21, "Label21", Me.nudProTiempoAutoSleep, "nudProTiempoAutoSleep", Me.gboxConfiguracion, 415, "Tiempo auto sleep")
        Rango(Me.nudProTiempoAutoSleep, 0, 65535, 0)
        Fila(Me.Label30, "Label30", Me.nudProPanelSolarDesactivado, "nudProPanelSolarDesactivado", Me.gboxConfiguracion, 442, "Panel solar desactivado (V)")
        Rango(Me.nudProPanelSolarDesactivado, 0, 30, 2, 0.1D)
        Fila(Me.Label28, "Label28", Me.nudProPanelSolarActivado, "nudProPanelSolarActivado", Me.gboxConfiguracion, 469, "Panel solar activado (V)")
        Rango(Me.nudProPanelSolarActivado, 0, 30, 2, 0.1D)
        Fila(Me.Label31, "Label31", Me.nudProAlPanelSolar, "nudProAlPanelSolar", Me.gboxConfiguracion, 496, "Nivel de fotocélula (lx)")
        Rango(Me.nudProAlPanelSolar, 0, 65535, 0)
        Situar(Me.pnlProNumInstalacion, "pnlProNumInstalacion", Me.gboxConfiguracion, 15, 496, 290, 28)
        Me.pnlProNumInstalacion.Visible = False
        Fila(Me.lblProNumInstalacion, "lblProNumInstalacion", Me.nudProNumInstalacion, "nudProNumInstalacion", Me.pnlProNumInstalacion, 2, "Nº Instalación", 90, Nothing, 195, 0)
        Rango(Me.nudProNumInstalacion, 0, 65535, 0)
        Situar(Me.pnlProMf20_PotenciaNominal, "pnlProMf20_PotenciaNominal", Me.gboxConfiguracion, 15, 529, 290, 28)
        Me.pnlProMf20_PotenciaNominal.Visible = False
        Fila(Me.Label34, "Label34", Me.nudProPotenciaNominal, "nudProPotenciaNominal", Me.pnlProMf20_PotenciaNominal, 2, "Potencia nominal (W)", 90, Nothing, 195, 0)
        Rango(Me.nudProPotenciaNominal, 0, 6553.5D, 2, 0.1D)
        Situar(Me.pnlCalculos, "pnlCalculos", Me.gboxConfiguracion, 375, 30, 205, 155)
        Dato(Me.Label6, "Label6", Me.lblProPotenciaSolar, "lblProPotenciaSolar", Me.pnlCalculos, 5, "Potencia solar (W)")
        Dato(Me.Label8, "Label8", Me.lblProOrientacion, "lblProOrientacion", Me.pnlCalculos, 30, "Orientación")
        Dato(Me.Label9, "Label9", Me.lblProVmpp, "lblProVmpp", Me.pnlCalculos, 55, "Vmpp (V)")
        Dato(Me.Label10, "Label10", Me.lblProTensionBaliza, "lblProTensionBaliza", Me.pnlCalculos, 80, "Tensión baliza (V)")
        Dato(Me.Label11, "Label11", Me.lblProPotenciaLed, "lblProPotenciaLed", Me.pnlCalculos, 105, "Potencia LED (W)")
        Dato(Me.Label20, "Label20", Me.nudProFenvejecimiento, "nudProFenvejecimiento", Me.pnlCalculos, 130, "F. envejecimiento")
        Situar(Me.pnlControlLED, "pnlControlLED", Me.gboxConfiguracion, 375, 30, 205, 80)
        Me.pnlControlLED.Visible = False
        Dato(Me.Label41, "Label41", Me.txtProMF20ControlLED, "txtProMF20ControlLED", Me.pnlControlLED, 5, "Control LEDs", "")
        Dato(Me.Label35, "Label35", Me.txtProMF20_num_pwms, "txtProMF20_num_pwms", Me.pnlControlLED, 30, "Nº PWMs", "")
        Dato(Me.Label36, "Label36", Me.txtProMF20_lim_termico, "txtProMF20_lim_termico", Me.pnlControlLED, 55, "Límite térmico", "")
        Situar(Me.lblAvisoRevisionPuente, "lblAvisoRevisionPuente", Me.gboxConfiguracion, 385, 195, 190, 60, "Revise el puente de la placa antes de cerrar la baliza.")
        Me.lblAvisoRevisionPuente.ForeColor = System.Drawing.Color.Red
        Me.lblAvisoRevisionPuente.Visible = False
        Situar(Me.Panel1, "Panel1", Me.gboxConfiguracion, 375, 195, 205, 105)
        Situar(Me.lblTituloRitmo23, "lblTituloRitmo23", Me.Panel1, 0, 0, 175, 20, "RITMO 2/3")
        Situar(Me.picRitmo23Info, "picRitmo23Info", Me.Panel1, 180, 0, 20, 20)
        Me.picRitmo23Info.Image = My.Resources.icoAweInfo
        Me.picRitmo23Info.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Dato(Me.lblTituloRitmo23Activo, "lblTituloRitmo23Activo", Me.lblProRitmo23Activo, "lblProRitmo23Activo", Me.Panel1, 25, "Activo", "0")
        Dato(Me.Label26, "Label26", Me.lblProRitmo23Alcance, "lblProRitmo23Alcance", Me.Panel1, 50, "Alcance (MN)", "0")
        Dato(Me.Label25, "Label25", Me.lblProRitmo23Iefectiva, "lblProRitmo23Iefectiva", Me.Panel1, 75, "I. efectiva (cd)", "0")
        Situar(Me.btnInfoRitmoAuxMf20, "btnInfoRitmoAuxMf20", Me.gboxConfiguracion, 550, 305, 30, 26, "i")
        Me.btnInfoRitmoAuxMf20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Situar(Me.Panel2, "Panel2", Me.gboxConfiguracion, 375, 335, 170, 26)
        Situar(Me.lblTipoBateria, "lblTipoBateria", Me.Panel2, 0, 0, 170, 26, "BATERIA:")
        Me.lblTipoBateria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Situar(Me.btnTipoBateria, "btnTipoBateria", Me.gboxConfiguracion, 550, 335, 30, 26)
        Me.btnTipoBateria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTipoBateria.IconChar = FontAwesome.Sharp.IconChar.Redo
        Me.btnTipoBateria.IconColor = azul
        Me.btnTipoBateria.IconSize = 20
        Situar(Me.lblVersionFotodiodo, "lblVersionFotodiodo", Me.gboxConfiguracion, 375, 368, 205, 20, "Versión fotodiodo")
        Situar(Me.cmbVersionFotodiodo, "cmbVersionFotodiodo", Me.gboxConfiguracion, 375, 390, 205, 26)
        Me.cmbVersionFotodiodo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Situar(Me.Label12, "Label12", Me.gboxConfiguracion, 375, 425, 205, 20, "SEGURIDAD DE EQUIPAMIENTO")
        Situar(Me.chkConfConectorPowerBank, "chkConfConectorPowerBank", Me.gboxConfiguracion, 375, 448, 205, 22, "PowerBank")
        Situar(Me.chkRotarDisplay, "chkRotarDisplay", Me.gboxConfiguracion, 375, 472, 205, 22, "Rotar display")
        Situar(Me.chkMF20_ActivadoBT, "chkMF20_ActivadoBT", Me.gboxConfiguracion, 375, 496, 205, 22, "Bluetooth activado")
        Situar(Me.chkMF20_ActivadoGPS, "chkMF20_ActivadoGPS", Me.gboxConfiguracion, 375, 520, 205, 22, "GPS activado")
        '
        'gboxGPS
        '
        Situar(Me.gboxGPS, "gboxGPS", Me, 605, 36, 285, 215)
        Fila(Me.Label13, "Label13", Me.nudProMinutosSleepGps, "nudProMinutosSleepGps", Me.gboxGPS, 30, "Minutos sleep GPS", 80, Nothing, 185)
        Rango(Me.nudProMinutosSleepGps, 1, 255, 0)
        Fila(Me.Label2, "Label2", Me.nudProMinutosWakeUpGps, "nudProMinutosWakeUpGps", Me.gboxGPS, 60, "Minutos wake up GPS", 80, Nothing, 185)
        Rango(Me.nudProMinutosWakeUpGps, 1, 255, 0)
        Fila(Me.Label16, "Label16", Me.nudProMinSatelitesSincroGps, "nudProMinSatelitesSincroGps", Me.gboxGPS, 90, "Mín. satélites sincro", 80, Nothing, 185)
        Rango(Me.nudProMinSatelitesSincroGps, 1, 255, 0)
        Fila(Me.Label15, "Label15", Me.nudProCalidadMinGps, "nudProCalidadMinGps", Me.gboxGPS, 120, "Calidad mínima (HDOP)", 80, Nothing, 185)
        Rango(Me.nudProCalidadMinGps, 0, 25.5D, 1, 0.1D, 1)
        Fila(Me.Label14, "Label14", Me.nudProMaxDesplazamientoMetros, "nudProMaxDesplazamientoMetros", Me.gboxGPS, 150, "Máx. desplazamiento (m)", 80, Nothing, 185)
        Rango(Me.nudProMaxDesplazamientoMetros, 1, 65535, 0)
        Fila(Me.Label18, "Label18", Me.nudProTimeoutEfemerides, "nudProTimeoutEfemerides", Me.gboxGPS, 180, "Timeout efemérides", 80, Nothing, 185)
        Rango(Me.nudProTimeoutEfemerides, 1, 255, 0)
        '
        'gboxInfrarojo y pnlProSectores (MF20 sectores, móvil)
        '
        Situar(Me.gboxInfrarojo, "gboxInfrarojo", Me, 605, 260, 285, 70)
        Fila(Me.Label4, "Label4", Me.nudProIrdaWakeUpMando, "nudProIrdaWakeUpMando", Me.gboxInfrarojo, 30, "Wake up mando IR", 80, Nothing, 185)
        Rango(Me.nudProIrdaWakeUpMando, 0, 255, 0)
        Situar(Me.pnlProSectores, "pnlProSectores", Me, 605, 340, 285, 125)
        Me.pnlProSectores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProSectores.Visible = False
        Situar(Me.Label40, "Label40", Me.pnlProSectores, 75, 5, 70, 20, "LED (W)")
        Situar(Me.Label50, "Label50", Me.pnlProSectores, 150, 5, 60, 20, "Io máx")
        Situar(Me.Label51, "Label51", Me.pnlProSectores, 215, 5, 60, 20, "Io mín")
        Dim sec = {Me.nudSecPotenciaLedBlanco, Me.nudSecPotenciaLedVerde, Me.nudSecPotenciaLedRojo}
        Dim secLbl = {Me.Label43, Me.Label48, Me.Label49}
        Dim secMax = {Me.lblSecIoMaxBlanco, Me.lblSecIoMaxVerde, Me.lblSecIoMaxRojo}
        Dim secMin = {Me.lblSecIoMinBlanco, Me.lblSecIoMinVerde, Me.lblSecIoMinRojo}
        Dim secNom = {"Blanco", "Verde", "Rojo"}
        Dim secLblNom = {"Label43", "Label48", "Label49"}
        For i As Integer = 0 To 2
            Situar(secLbl(i), secLblNom(i), Me.pnlProSectores, 5, 32 + 30 * i, 65, 20, UCase(secNom(i)))
            Situar(sec(i), "nudSecPotenciaLed" & secNom(i), Me.pnlProSectores, 75, 30 + 30 * i, 70, 24)
            Rango(sec(i), 0, 1000, 2, 0.1D)
            Situar(secMax(i), "lblSecIoMax" & secNom(i), Me.pnlProSectores, 150, 32 + 30 * i, 60, 20, "0")
            Situar(secMin(i), "lblSecIoMin" & secNom(i), Me.pnlProSectores, 215, 32 + 30 * i, 60, 20, "0")
        Next
        Situar(Me.lblSubiendoArchivos, "lblSubiendoArchivos", Me, 605, 475, 285, 45, "Subiendo archivos al dispositivo... espere...")
        Me.lblSubiendoArchivos.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.lblSubiendoArchivos.Visible = False
        '
        'pnlProBotones
        '
        Situar(Me.pnlProBotones, "pnlProBotones", Me, 6, 600, 884, 90)
        Situar(Me.btnConfigProEscribirBaliza, "btnConfigProEscribirBaliza", Me.pnlProBotones, 0, 5, 280, 36, "ESCRIBIR CONFIGURACIÓN PRO")
        Situar(Me.btnConfGrabarFicheros, "btnConfGrabarFicheros", Me.pnlProBotones, 290, 5, 280, 36, "ESCRIBIR TABLAS DE CÁLCULO")
        Situar(Me.btnShowConsola, "btnShowConsola", Me.pnlProBotones, 580, 5, 120, 36, "Consola")
        Situar(Me.picExisteNota, "picExisteNota", Me.pnlProBotones, 712, 11, 24, 24)
        Me.picExisteNota.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.picExisteNota.Visible = False
        Situar(Me.btnConfNotaInfo, "btnConfNotaInfo", Me.pnlProBotones, 745, 5, 135, 36, "Nota")
        Situar(Me.btnLeerFicheroPro, "btnLeerFicheroPro", Me.pnlProBotones, 0, 48, 150, 36, "Abrir fichero")
        Situar(Me.btnEscribirFicheroPro, "btnEscribirFicheroPro", Me.pnlProBotones, 160, 48, 150, 36, "Guardar fichero")
        Situar(Me.cmbConfProSbd, "cmbConfProSbd", Me.pnlProBotones, 320, 53, 220, 26)
        Me.cmbConfProSbd.ComboBoxMode = Syncfusion.WinForms.ListView.Enums.ComboBoxMode.MultiSelection
        Situar(Me.pnlProSbdRadioButons, "pnlProSbdRadioButons", Me.pnlProBotones, 550, 48, 190, 36)
        Situar(Me.rbtLeer, "rbtLeer", Me.pnlProSbdRadioButons, 0, 8, 90, 22, "Leer")
        Situar(Me.rbtEscribir, "rbtEscribir", Me.pnlProSbdRadioButons, 95, 8, 90, 22, "Escribir")
        Me.rbtEscribir.Checked = True
        Situar(Me.btnExportarSBD, "btnExportarSBD", Me.pnlProBotones, 745, 48, 135, 36, "Exportar SBD")
        '
        'pnlConfNotaInterna (nota interna de la baliza, 100 caracteres)
        '
        Situar(Me.pnlConfNotaInterna, "pnlConfNotaInterna", Me, 210, 150, 480, 300)
        Me.pnlConfNotaInterna.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlConfNotaInterna.Visible = False
        Situar(Me.Panel, "Panel", Me.pnlConfNotaInterna, 0, 0, 478, 30)
        Me.Panel.BackColor = azul
        Situar(Me.lblConfNotaTitulo, "lblConfNotaTitulo", Me.Panel, 0, 0, 448, 30, "NOTA")
        Me.lblConfNotaTitulo.ForeColor = System.Drawing.Color.White
        Me.lblConfNotaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Situar(Me.btnCerrar2, "btnCerrar2", Me.Panel, 448, 0, 30, 30)
        Me.btnCerrar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar2.FlatAppearance.BorderSize = 0
        Me.btnCerrar2.IconChar = FontAwesome.Sharp.IconChar.Xmark
        Me.btnCerrar2.IconColor = System.Drawing.Color.White
        Me.btnCerrar2.IconSize = 22
        Situar(Me.Label27, "Label27", Me.pnlConfNotaInterna, 10, 40, 458, 20, "NOTA GUARDADA EN BALIZA")
        Situar(Me.txtConfNota, "txtConfNota", Me.pnlConfNotaInterna, 10, 65, 458, 180)
        Me.txtConfNota.Multiline = True
        Me.txtConfNota.MaxLength = 100
        Situar(Me.btnConfLeerNota, "btnConfLeerNota", Me.pnlConfNotaInterna, 10, 255, 220, 36, "Leer nota")
        Situar(Me.btnConfGrabarNota, "btnConfGrabarNota", Me.pnlConfNotaInterna, 248, 255, 220, 36, "Grabar nota")
        Me.pnlConfNotaInterna.BringToFront()
        For Each cmb In {Me.cmbConfProPanelesSolares, Me.cmbConfProColor, Me.cmbConfProDivergencia, Me.cmbConfProHwLed}
            cmb.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Next
        For Each gb In {Me.gboxConfiguracion, Me.gboxGPS, Me.gboxInfrarojo}
            gb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            gb.Padding = New System.Windows.Forms.Padding(0, 25, 0, 0)
        Next
        Me.ResumeLayout(False)
    End Sub

    ' Coloca un control en su contenedor; el TabIndex sigue el orden de alta.
    Private Sub Situar(c As Control, nombre As String, padre As Control, x As Integer, y As Integer, ancho As Integer, alto As Integer, Optional texto As String = Nothing)
        c.Name = nombre
        c.Location = New Point(x, y)
        c.Size = New Size(ancho, alto)
        If texto IsNot Nothing Then c.Text = texto
        c.TabIndex = padre.Controls.Count
        padre.Controls.Add(c)
    End Sub

    ' Etiqueta a la izquierda y entrada a la derecha, en una fila a la altura y.
    Private Sub Fila(lbl As Label, nLbl As String, ctl As Control, nCtl As String, padre As Control, y As Integer, texto As String, Optional ancho As Integer = 80, Optional valor As String = Nothing, Optional xCtl As Integer = 195, Optional xLbl As Integer = 15)
        Situar(lbl, nLbl, padre, xLbl, y + 3, xCtl - xLbl - 5, 20, texto)
        Situar(ctl, nCtl, padre, xCtl, If(TypeOf ctl Is Label, y + 3, y), ancho, If(TypeOf ctl Is Label, 20, 24), valor)
    End Sub

    ' Fila de dato calculado (sólo lectura) dentro de un panel de 205 de ancho.
    Private Sub Dato(lbl As Label, nLbl As String, val As Label, nVal As String, padre As Control, y As Integer, texto As String, Optional valor As String = "0")
        Situar(lbl, nLbl, padre, 0, y, 135, 20, texto)
        Situar(val, nVal, padre, 135, y, 70, 20, valor)
        val.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    End Sub

    Private Sub Rango(n As NumericUpDown, minimo As Decimal, maximo As Decimal, decimales As Integer, Optional incremento As Decimal = 1, Optional valor As Decimal = Decimal.MinValue)
        n.Maximum = maximo
        n.Minimum = minimo
        n.DecimalPlaces = decimales
        n.Increment = incremento
        n.Value = If(valor = Decimal.MinValue, minimo, valor)
    End Sub

End Class
