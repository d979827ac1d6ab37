<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFotocelula
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFotocelula))
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.nudFotoRetardoFotocelula = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudFotoUmbralDia = New System.Windows.Forms.NumericUpDown()
        Me.nudFotoUmbralNoche = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.gboxFotoHibernacionCalendario = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.picFotoHibernacionFechasInfo = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlFoto_Hibernacion = New System.Windows.Forms.Panel()
        Me.dtpFotoHibernacion_FechaIni = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpFotoHibernacion_FechaFin = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkFotoHibernacion = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gboxFotocelula = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlFotoSlider = New System.Windows.Forms.Panel()
        Me.btnFotoSldNivelMenos = New FontAwesome.Sharp.IconButton()
        Me.nudFotoAtenuacion = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.picRegla = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.sldNiveles = New Syncfusion.Windows.Forms.Tools.TrackBarEx(0, 9)
        Me.btnFotoSldNivelMas = New FontAwesome.Sharp.IconButton()
        Me.picFotoModoFotoInfo = New System.Windows.Forms.PictureBox()
        Me.cmbFotoModoFuncionamiento = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.gboxRelojAstronomico = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbFotoMf20RelojAstronomico = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.pnlFotoRelojAstroMF20 = New System.Windows.Forms.Panel()
        Me.lblFotoOcaso = New System.Windows.Forms.Label()
        Me.lblFotoOrto = New System.Windows.Forms.Label()
        Me.dtpFotoMf20_Ocaso = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.dtpFotoMf20_Orto = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlFotoRelojAstronomico = New System.Windows.Forms.Panel()
        Me.picFotoOrtoOcasoMinutosOffset = New System.Windows.Forms.PictureBox()
        Me.nudFotoOffsetSeguridad = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkFotoRelojAstronomico = New System.Windows.Forms.CheckBox()
        Me.gboxBotonTest = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.btnTestOn = New Syncfusion.WinForms.Controls.SfButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.gboxOperationMode = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.chkMF20_Standby = New System.Windows.Forms.CheckBox()
        CType(Me.nudFotoRetardoFotocelula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFotoUmbralDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFotoUmbralNoche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxFotoHibernacionCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxFotoHibernacionCalendario.SuspendLayout()
        CType(Me.picFotoHibernacionFechasInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFoto_Hibernacion.SuspendLayout()
        CType(Me.gboxFotocelula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxFotocelula.SuspendLayout()
        Me.pnlFotoSlider.SuspendLayout()
        CType(Me.nudFotoAtenuacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRegla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFotoModoFotoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFotoModoFuncionamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRelojAstronomico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRelojAstronomico.SuspendLayout()
        CType(Me.cmbFotoMf20RelojAstronomico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFotoRelojAstroMF20.SuspendLayout()
        Me.pnlFotoRelojAstronomico.SuspendLayout()
        CType(Me.picFotoOrtoOcasoMinutosOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFotoOffsetSeguridad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxBotonTest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxBotonTest.SuspendLayout()
        CType(Me.gboxOperationMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxOperationMode.SuspendLayout()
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
        Me.lblTitulo.Text = "FOTOCELULA"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'nudFotoRetardoFotocelula
        '
        Me.nudFotoRetardoFotocelula.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoRetardoFotocelula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudFotoRetardoFotocelula.Location = New System.Drawing.Point(291, 123)
        Me.nudFotoRetardoFotocelula.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudFotoRetardoFotocelula.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFotoRetardoFotocelula.Name = "nudFotoRetardoFotocelula"
        Me.nudFotoRetardoFotocelula.Size = New System.Drawing.Size(67, 22)
        Me.nudFotoRetardoFotocelula.TabIndex = 9
        Me.nudFotoRetardoFotocelula.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudFotoRetardoFotocelula.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(123, 123)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(162, 19)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Retardo fotocélula (s)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudFotoUmbralDia
        '
        Me.nudFotoUmbralDia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoUmbralDia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudFotoUmbralDia.Location = New System.Drawing.Point(291, 87)
        Me.nudFotoUmbralDia.Name = "nudFotoUmbralDia"
        Me.nudFotoUmbralDia.Size = New System.Drawing.Size(67, 22)
        Me.nudFotoUmbralDia.TabIndex = 4
        Me.nudFotoUmbralDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudFotoUmbralDia.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudFotoUmbralNoche
        '
        Me.nudFotoUmbralNoche.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoUmbralNoche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudFotoUmbralNoche.Location = New System.Drawing.Point(291, 59)
        Me.nudFotoUmbralNoche.Name = "nudFotoUmbralNoche"
        Me.nudFotoUmbralNoche.Size = New System.Drawing.Size(67, 22)
        Me.nudFotoUmbralNoche.TabIndex = 2
        Me.nudFotoUmbralNoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudFotoUmbralNoche.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(17, 87)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(268, 19)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Al amanecer se apagará al medir (lx)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 59)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(285, 19)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Al anochecer se encenderá al medir (lx)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxFotoHibernacionCalendario
        '
        Me.gboxFotoHibernacionCalendario.BackColor = System.Drawing.Color.Transparent
        Me.gboxFotoHibernacionCalendario.Border = New System.Windows.Forms.Padding(12)
        Me.gboxFotoHibernacionCalendario.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacionCalendario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxFotoHibernacionCalendario.Controls.Add(Me.picFotoHibernacionFechasInfo)
        Me.gboxFotoHibernacionCalendario.Controls.Add(Me.Label2)
        Me.gboxFotoHibernacionCalendario.Controls.Add(Me.pnlFoto_Hibernacion)
        Me.gboxFotoHibernacionCalendario.Controls.Add(Me.chkFotoHibernacion)
        Me.gboxFotoHibernacionCalendario.CornerRadius = 15
        Me.gboxFotoHibernacionCalendario.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxFotoHibernacionCalendario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacionCalendario.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxFotoHibernacionCalendario.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacionCalendario.Location = New System.Drawing.Point(7, 309)
        Me.gboxFotoHibernacionCalendario.Name = "gboxFotoHibernacionCalendario"
        Me.gboxFotoHibernacionCalendario.Size = New System.Drawing.Size(484, 199)
        Me.gboxFotoHibernacionCalendario.TabIndex = 1
        Me.gboxFotoHibernacionCalendario.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacionCalendario.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacionCalendario.ThemeStyle.BorderThickness = 3
        Me.gboxFotoHibernacionCalendario.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'picFotoHibernacionFechasInfo
        '
        Me.picFotoHibernacionFechasInfo.Image = My.Resources.Resources.icoAweInfo
        Me.picFotoHibernacionFechasInfo.Location = New System.Drawing.Point(394, 40)
        Me.picFotoHibernacionFechasInfo.Name = "picFotoHibernacionFechasInfo"
        Me.picFotoHibernacionFechasInfo.Size = New System.Drawing.Size(30, 29)
        Me.picFotoHibernacionFechasInfo.TabIndex = 225
        Me.picFotoHibernacionFechasInfo.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(55, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(325, 38)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Periodo de hibernación en modo OFF bajo consumo."
        '
        'pnlFoto_Hibernacion
        '
        Me.pnlFoto_Hibernacion.Controls.Add(Me.dtpFotoHibernacion_FechaIni)
        Me.pnlFoto_Hibernacion.Controls.Add(Me.Label3)
        Me.pnlFoto_Hibernacion.Controls.Add(Me.dtpFotoHibernacion_FechaFin)
        Me.pnlFoto_Hibernacion.Controls.Add(Me.Label4)
        Me.pnlFoto_Hibernacion.Enabled = False
        Me.pnlFoto_Hibernacion.Location = New System.Drawing.Point(136, 79)
        Me.pnlFoto_Hibernacion.Name = "pnlFoto_Hibernacion"
        Me.pnlFoto_Hibernacion.Size = New System.Drawing.Size(283, 88)
        Me.pnlFoto_Hibernacion.TabIndex = 2
        '
        'dtpFotoHibernacion_FechaIni
        '
        Me.dtpFotoHibernacion_FechaIni.DateTimePattern = CType(5, Syncfusion.WinForms.Input.Enums.DateTimePattern)
        Me.dtpFotoHibernacion_FechaIni.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFotoHibernacion_FechaIni.Format = "dd/MM"
        Me.dtpFotoHibernacion_FechaIni.Location = New System.Drawing.Point(135, 13)
        Me.dtpFotoHibernacion_FechaIni.Name = "dtpFotoHibernacion_FechaIni"
        Me.dtpFotoHibernacion_FechaIni.Size = New System.Drawing.Size(130, 31)
        Me.dtpFotoHibernacion_FechaIni.Style.ForeColor = System.Drawing.Color.Black
        Me.dtpFotoHibernacion_FechaIni.TabIndex = 1
        Me.dtpFotoHibernacion_FechaIni.Value = New Date(2021, 1, 1, 0, 0, 0, 0)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 31)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Inicio hibernación"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFotoHibernacion_FechaFin
        '
        Me.dtpFotoHibernacion_FechaFin.DateTimePattern = CType(5, Syncfusion.WinForms.Input.Enums.DateTimePattern)
        Me.dtpFotoHibernacion_FechaFin.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFotoHibernacion_FechaFin.Format = "dd/MM"
        Me.dtpFotoHibernacion_FechaFin.Location = New System.Drawing.Point(135, 54)
        Me.dtpFotoHibernacion_FechaFin.Name = "dtpFotoHibernacion_FechaFin"
        Me.dtpFotoHibernacion_FechaFin.Size = New System.Drawing.Size(130, 31)
        Me.dtpFotoHibernacion_FechaFin.TabIndex = 3
        Me.dtpFotoHibernacion_FechaFin.Value = New Date(2021, 1, 1, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 31)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Final hibernación"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkFotoHibernacion
        '
        Me.chkFotoHibernacion.AutoSize = True
        Me.chkFotoHibernacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFotoHibernacion.Location = New System.Drawing.Point(58, 116)
        Me.chkFotoHibernacion.Name = "chkFotoHibernacion"
        Me.chkFotoHibernacion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkFotoHibernacion.Size = New System.Drawing.Size(64, 18)
        Me.chkFotoHibernacion.TabIndex = 1
        Me.chkFotoHibernacion.Text = "Activar"
        Me.chkFotoHibernacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFotoHibernacion.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(47, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Modo funcionamiento"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxFotocelula
        '
        Me.gboxFotocelula.BackColor = System.Drawing.Color.Transparent
        Me.gboxFotocelula.Border = New System.Windows.Forms.Padding(12)
        Me.gboxFotocelula.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotocelula.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxFotocelula.Controls.Add(Me.pnlFotoSlider)
        Me.gboxFotocelula.Controls.Add(Me.picFotoModoFotoInfo)
        Me.gboxFotocelula.Controls.Add(Me.cmbFotoModoFuncionamiento)
        Me.gboxFotocelula.Controls.Add(Me.Label1)
        Me.gboxFotocelula.CornerRadius = 15
        Me.gboxFotocelula.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxFotocelula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotocelula.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxFotocelula.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotocelula.Location = New System.Drawing.Point(6, 20)
        Me.gboxFotocelula.Name = "gboxFotocelula"
        Me.gboxFotocelula.Size = New System.Drawing.Size(485, 283)
        Me.gboxFotocelula.TabIndex = 0
        Me.gboxFotocelula.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotocelula.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotocelula.ThemeStyle.BorderThickness = 3
        Me.gboxFotocelula.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlFotoSlider
        '
        Me.pnlFotoSlider.Controls.Add(Me.btnFotoSldNivelMenos)
        Me.pnlFotoSlider.Controls.Add(Me.nudFotoAtenuacion)
        Me.pnlFotoSlider.Controls.Add(Me.nudFotoUmbralDia)
        Me.pnlFotoSlider.Controls.Add(Me.Label14)
        Me.pnlFotoSlider.Controls.Add(Me.nudFotoUmbralNoche)
        Me.pnlFotoSlider.Controls.Add(Me.picRegla)
        Me.pnlFotoSlider.Controls.Add(Me.Label16)
        Me.pnlFotoSlider.Controls.Add(Me.Label8)
        Me.pnlFotoSlider.Controls.Add(Me.Label13)
        Me.pnlFotoSlider.Controls.Add(Me.Label6)
        Me.pnlFotoSlider.Controls.Add(Me.nudFotoRetardoFotocelula)
        Me.pnlFotoSlider.Controls.Add(Me.Label5)
        Me.pnlFotoSlider.Controls.Add(Me.Label12)
        Me.pnlFotoSlider.Controls.Add(Me.sldNiveles)
        Me.pnlFotoSlider.Controls.Add(Me.btnFotoSldNivelMas)
        Me.pnlFotoSlider.Location = New System.Drawing.Point(44, 90)
        Me.pnlFotoSlider.Name = "pnlFotoSlider"
        Me.pnlFotoSlider.Size = New System.Drawing.Size(400, 178)
        Me.pnlFotoSlider.TabIndex = 231
        '
        'btnFotoSldNivelMenos
        '
        Me.btnFotoSldNivelMenos.AutoEllipsis = True
        Me.btnFotoSldNivelMenos.BackColor = System.Drawing.Color.White
        Me.btnFotoSldNivelMenos.FlatAppearance.BorderSize = 0
        Me.btnFotoSldNivelMenos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnFotoSldNivelMenos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnFotoSldNivelMenos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFotoSldNivelMenos.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFotoSldNivelMenos.ForeColor = System.Drawing.Color.White
        Me.btnFotoSldNivelMenos.IconChar = CType(61675, FontAwesome.Sharp.IconChar)
        Me.btnFotoSldNivelMenos.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotoSldNivelMenos.IconSize = 30
        Me.btnFotoSldNivelMenos.Location = New System.Drawing.Point(0, 0)
        Me.btnFotoSldNivelMenos.Name = "btnFotoSldNivelMenos"
        Me.btnFotoSldNivelMenos.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnFotoSldNivelMenos.Rotation = 0R
        Me.btnFotoSldNivelMenos.Size = New System.Drawing.Size(30, 30)
        Me.btnFotoSldNivelMenos.TabIndex = 16
        Me.btnFotoSldNivelMenos.UseVisualStyleBackColor = False
        '
        'nudFotoAtenuacion
        '
        Me.nudFotoAtenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoAtenuacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudFotoAtenuacion.Location = New System.Drawing.Point(291, 151)
        Me.nudFotoAtenuacion.Name = "nudFotoAtenuacion"
        Me.nudFotoAtenuacion.Size = New System.Drawing.Size(67, 22)
        Me.nudFotoAtenuacion.TabIndex = 230
        Me.nudFotoAtenuacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudFotoAtenuacion.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(123, 151)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(162, 19)
        Me.Label14.TabIndex = 229
        Me.Label14.Text = "Atenuación nocturna"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Visible = False
        '
        'picRegla
        '
        Me.picRegla.Image = CType(resources.GetObject("picRegla.Image"), System.Drawing.Image)
        Me.picRegla.Location = New System.Drawing.Point(40, 26)
        Me.picRegla.Name = "picRegla"
        Me.picRegla.Size = New System.Drawing.Size(291, 19)
        Me.picRegla.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRegla.TabIndex = 3
        Me.picRegla.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(364, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 19)
        Me.Label8.TabIndex = 228
        Me.Label8.Text = "s."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(364, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 19)
        Me.Label6.TabIndex = 227
        Me.Label6.Text = "Lux."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(364, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 19)
        Me.Label5.TabIndex = 226
        Me.Label5.Text = "Lux."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sldNiveles
        '
        Me.sldNiveles.BackColor = System.Drawing.Color.White
        Me.sldNiveles.BeforeTouchSize = New System.Drawing.Size(291, 20)
        Me.sldNiveles.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.sldNiveles.ButtonSignColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.sldNiveles.CanOverrideStyle = True
        Me.sldNiveles.DecreaseButtonSize = New System.Drawing.Size(0, 0)
        Me.sldNiveles.HighlightedButtonColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sldNiveles.IncreaseButtonSize = New System.Drawing.Size(0, 0)
        Me.sldNiveles.LargeChange = 1
        Me.sldNiveles.Location = New System.Drawing.Point(40, 5)
        Me.sldNiveles.Name = "sldNiveles"
        Me.sldNiveles.PushedButtonEndColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sldNiveles.ShowButtons = False
        Me.sldNiveles.ShowFocusRect = False
        Me.sldNiveles.Size = New System.Drawing.Size(291, 20)
        Me.sldNiveles.Style = Syncfusion.Windows.Forms.Tools.TrackBarEx.Theme.Metro
        Me.sldNiveles.TabIndex = 14
        Me.sldNiveles.Text = "TrackBarEx1"
        Me.sldNiveles.ThemeName = "Metro"
        Me.sldNiveles.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.sldNiveles.ThemeStyle.DisabledBackColor = System.Drawing.Color.White
        Me.sldNiveles.ThemeStyle.ShowDivider = False
        Me.sldNiveles.ThemeStyle.TrackBarColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.sldNiveles.TimerInterval = 100
        Me.sldNiveles.Value = 5
        '
        'btnFotoSldNivelMas
        '
        Me.btnFotoSldNivelMas.AutoEllipsis = True
        Me.btnFotoSldNivelMas.BackColor = System.Drawing.Color.White
        Me.btnFotoSldNivelMas.FlatAppearance.BorderSize = 0
        Me.btnFotoSldNivelMas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnFotoSldNivelMas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnFotoSldNivelMas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFotoSldNivelMas.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnFotoSldNivelMas.ForeColor = System.Drawing.Color.White
        Me.btnFotoSldNivelMas.IconChar = CType(61675, FontAwesome.Sharp.IconChar)
        Me.btnFotoSldNivelMas.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotoSldNivelMas.IconSize = 22
        Me.btnFotoSldNivelMas.Location = New System.Drawing.Point(333, 0)
        Me.btnFotoSldNivelMas.Name = "btnFotoSldNivelMas"
        Me.btnFotoSldNivelMas.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnFotoSldNivelMas.Rotation = 0R
        Me.btnFotoSldNivelMas.Size = New System.Drawing.Size(30, 30)
        Me.btnFotoSldNivelMas.TabIndex = 17
        Me.btnFotoSldNivelMas.UseVisualStyleBackColor = False
        '
        'picFotoModoFotoInfo
        '
        Me.picFotoModoFotoInfo.Image = My.Resources.Resources.icoAweInfo
        Me.picFotoModoFotoInfo.Location = New System.Drawing.Point(409, 44)
        Me.picFotoModoFotoInfo.Name = "picFotoModoFotoInfo"
        Me.picFotoModoFotoInfo.Size = New System.Drawing.Size(30, 29)
        Me.picFotoModoFotoInfo.TabIndex = 225
        Me.picFotoModoFotoInfo.TabStop = False
        Me.picFotoModoFotoInfo.Visible = False
        '
        'cmbFotoModoFuncionamiento
        '
        Me.cmbFotoModoFuncionamiento.AllowDropDownResize = False
        Me.cmbFotoModoFuncionamiento.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbFotoModoFuncionamiento.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoModoFuncionamiento.Location = New System.Drawing.Point(218, 47)
        Me.cmbFotoModoFuncionamiento.Name = "cmbFotoModoFuncionamiento"
        Me.cmbFotoModoFuncionamiento.Size = New System.Drawing.Size(184, 22)
        Me.cmbFotoModoFuncionamiento.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbFotoModoFuncionamiento.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbFotoModoFuncionamiento.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbFotoModoFuncionamiento.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbFotoModoFuncionamiento.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoModoFuncionamiento.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbFotoModoFuncionamiento.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbFotoModoFuncionamiento.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbFotoModoFuncionamiento.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbFotoModoFuncionamiento.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoModoFuncionamiento.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbFotoModoFuncionamiento.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoModoFuncionamiento.TabIndex = 212
        '
        'gboxRelojAstronomico
        '
        Me.gboxRelojAstronomico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxRelojAstronomico.BackColor = System.Drawing.Color.Transparent
        Me.gboxRelojAstronomico.Border = New System.Windows.Forms.Padding(12)
        Me.gboxRelojAstronomico.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRelojAstronomico.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRelojAstronomico.Controls.Add(Me.cmbFotoMf20RelojAstronomico)
        Me.gboxRelojAstronomico.Controls.Add(Me.pnlFotoRelojAstroMF20)
        Me.gboxRelojAstronomico.Controls.Add(Me.Label11)
        Me.gboxRelojAstronomico.Controls.Add(Me.pnlFotoRelojAstronomico)
        Me.gboxRelojAstronomico.Controls.Add(Me.chkFotoRelojAstronomico)
        Me.gboxRelojAstronomico.CornerRadius = 15
        Me.gboxRelojAstronomico.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRelojAstronomico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRelojAstronomico.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRelojAstronomico.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRelojAstronomico.Location = New System.Drawing.Point(497, 20)
        Me.gboxRelojAstronomico.Name = "gboxRelojAstronomico"
        Me.gboxRelojAstronomico.Size = New System.Drawing.Size(391, 283)
        Me.gboxRelojAstronomico.TabIndex = 2
        Me.gboxRelojAstronomico.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRelojAstronomico.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRelojAstronomico.ThemeStyle.BorderThickness = 3
        Me.gboxRelojAstronomico.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'cmbFotoMf20RelojAstronomico
        '
        Me.cmbFotoMf20RelojAstronomico.AllowDropDownResize = False
        Me.cmbFotoMf20RelojAstronomico.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbFotoMf20RelojAstronomico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoMf20RelojAstronomico.Location = New System.Drawing.Point(144, 94)
        Me.cmbFotoMf20RelojAstronomico.Name = "cmbFotoMf20RelojAstronomico"
        Me.cmbFotoMf20RelojAstronomico.Size = New System.Drawing.Size(144, 22)
        Me.cmbFotoMf20RelojAstronomico.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbFotoMf20RelojAstronomico.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbFotoMf20RelojAstronomico.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbFotoMf20RelojAstronomico.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbFotoMf20RelojAstronomico.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoMf20RelojAstronomico.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbFotoMf20RelojAstronomico.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbFotoMf20RelojAstronomico.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbFotoMf20RelojAstronomico.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbFotoMf20RelojAstronomico.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoMf20RelojAstronomico.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbFotoMf20RelojAstronomico.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoMf20RelojAstronomico.TabIndex = 213
        Me.cmbFotoMf20RelojAstronomico.Visible = False
        '
        'pnlFotoRelojAstroMF20
        '
        Me.pnlFotoRelojAstroMF20.Controls.Add(Me.lblFotoOcaso)
        Me.pnlFotoRelojAstroMF20.Controls.Add(Me.lblFotoOrto)
        Me.pnlFotoRelojAstroMF20.Controls.Add(Me.dtpFotoMf20_Ocaso)
        Me.pnlFotoRelojAstroMF20.Controls.Add(Me.dtpFotoMf20_Orto)
        Me.pnlFotoRelojAstroMF20.Location = New System.Drawing.Point(27, 163)
        Me.pnlFotoRelojAstroMF20.Name = "pnlFotoRelojAstroMF20"
        Me.pnlFotoRelojAstroMF20.Size = New System.Drawing.Size(321, 78)
        Me.pnlFotoRelojAstroMF20.TabIndex = 3
        Me.pnlFotoRelojAstroMF20.Visible = False
        '
        'lblFotoOcaso
        '
        Me.lblFotoOcaso.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFotoOcaso.Location = New System.Drawing.Point(9, 48)
        Me.lblFotoOcaso.Name = "lblFotoOcaso"
        Me.lblFotoOcaso.Size = New System.Drawing.Size(179, 17)
        Me.lblFotoOcaso.TabIndex = 5
        Me.lblFotoOcaso.Text = "Ocaso"
        Me.lblFotoOcaso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFotoOrto
        '
        Me.lblFotoOrto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFotoOrto.Location = New System.Drawing.Point(9, 12)
        Me.lblFotoOrto.Name = "lblFotoOrto"
        Me.lblFotoOrto.Size = New System.Drawing.Size(179, 17)
        Me.lblFotoOrto.TabIndex = 4
        Me.lblFotoOrto.Text = "Orto"
        Me.lblFotoOrto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFotoMf20_Ocaso
        '
        Me.dtpFotoMf20_Ocaso.Cursor = System.Windows.Forms.Cursors.Default
        Me.dtpFotoMf20_Ocaso.DateTimeEditingMode = CType(1, Syncfusion.WinForms.Input.Enums.DateTimeEditingMode)
        Me.dtpFotoMf20_Ocaso.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.ShortTime
        Me.dtpFotoMf20_Ocaso.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFotoMf20_Ocaso.Format = "hh:mm"
        Me.dtpFotoMf20_Ocaso.Location = New System.Drawing.Point(194, 40)
        Me.dtpFotoMf20_Ocaso.MaxDateTime = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.dtpFotoMf20_Ocaso.Name = "dtpFotoMf20_Ocaso"
        Me.dtpFotoMf20_Ocaso.ShowDropDown = False
        Me.dtpFotoMf20_Ocaso.ShowUpDown = True
        Me.dtpFotoMf20_Ocaso.Size = New System.Drawing.Size(76, 31)
        Me.dtpFotoMf20_Ocaso.Style.ForeColor = System.Drawing.Color.Black
        Me.dtpFotoMf20_Ocaso.TabIndex = 3
        Me.dtpFotoMf20_Ocaso.Value = New Date(CType(0, Long))
        '
        'dtpFotoMf20_Orto
        '
        Me.dtpFotoMf20_Orto.Cursor = System.Windows.Forms.Cursors.Default
        Me.dtpFotoMf20_Orto.DateTimeEditingMode = CType(1, Syncfusion.WinForms.Input.Enums.DateTimeEditingMode)
        Me.dtpFotoMf20_Orto.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.ShortTime
        Me.dtpFotoMf20_Orto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFotoMf20_Orto.Format = "hh:mm"
        Me.dtpFotoMf20_Orto.Location = New System.Drawing.Point(194, 3)
        Me.dtpFotoMf20_Orto.MaxDateTime = New Date(9999, 12, 31, 0, 0, 0, 0)
        Me.dtpFotoMf20_Orto.Name = "dtpFotoMf20_Orto"
        Me.dtpFotoMf20_Orto.ShowDropDown = False
        Me.dtpFotoMf20_Orto.ShowUpDown = True
        Me.dtpFotoMf20_Orto.Size = New System.Drawing.Size(76, 31)
        Me.dtpFotoMf20_Orto.Style.ForeColor = System.Drawing.Color.Black
        Me.dtpFotoMf20_Orto.TabIndex = 2
        Me.dtpFotoMf20_Orto.Value = New Date(2024, 12, 1, 0, 0, 0, 0)
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(49, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(323, 43)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Módulo de seguridad añadido al modo día / noche basado en el orto y el ocaso."
        '
        'pnlFotoRelojAstronomico
        '
        Me.pnlFotoRelojAstronomico.Controls.Add(Me.picFotoOrtoOcasoMinutosOffset)
        Me.pnlFotoRelojAstronomico.Controls.Add(Me.nudFotoOffsetSeguridad)
        Me.pnlFotoRelojAstronomico.Controls.Add(Me.Label9)
        Me.pnlFotoRelojAstronomico.Enabled = False
        Me.pnlFotoRelojAstronomico.Location = New System.Drawing.Point(27, 121)
        Me.pnlFotoRelojAstronomico.Name = "pnlFotoRelojAstronomico"
        Me.pnlFotoRelojAstronomico.Size = New System.Drawing.Size(321, 36)
        Me.pnlFotoRelojAstronomico.TabIndex = 2
        '
        'picFotoOrtoOcasoMinutosOffset
        '
        Me.picFotoOrtoOcasoMinutosOffset.Image = My.Resources.Resources.icoAweInfo
        Me.picFotoOrtoOcasoMinutosOffset.Location = New System.Drawing.Point(271, 3)
        Me.picFotoOrtoOcasoMinutosOffset.Name = "picFotoOrtoOcasoMinutosOffset"
        Me.picFotoOrtoOcasoMinutosOffset.Size = New System.Drawing.Size(30, 29)
        Me.picFotoOrtoOcasoMinutosOffset.TabIndex = 226
        Me.picFotoOrtoOcasoMinutosOffset.TabStop = False
        '
        'nudFotoOffsetSeguridad
        '
        Me.nudFotoOffsetSeguridad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoOffsetSeguridad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudFotoOffsetSeguridad.Location = New System.Drawing.Point(194, 6)
        Me.nudFotoOffsetSeguridad.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudFotoOffsetSeguridad.Name = "nudFotoOffsetSeguridad"
        Me.nudFotoOffsetSeguridad.Size = New System.Drawing.Size(67, 22)
        Me.nudFotoOffsetSeguridad.TabIndex = 1
        Me.nudFotoOffsetSeguridad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(179, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Offset minutos"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkFotoRelojAstronomico
        '
        Me.chkFotoRelojAstronomico.AutoSize = True
        Me.chkFotoRelojAstronomico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFotoRelojAstronomico.Location = New System.Drawing.Point(47, 98)
        Me.chkFotoRelojAstronomico.Name = "chkFotoRelojAstronomico"
        Me.chkFotoRelojAstronomico.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkFotoRelojAstronomico.Size = New System.Drawing.Size(64, 18)
        Me.chkFotoRelojAstronomico.TabIndex = 1
        Me.chkFotoRelojAstronomico.Text = "Activar"
        Me.chkFotoRelojAstronomico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFotoRelojAstronomico.UseVisualStyleBackColor = True
        '
        'gboxBotonTest
        '
        Me.gboxBotonTest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxBotonTest.BackColor = System.Drawing.Color.Transparent
        Me.gboxBotonTest.Border = New System.Windows.Forms.Padding(12)
        Me.gboxBotonTest.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxBotonTest.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxBotonTest.Controls.Add(Me.btnTestOn)
        Me.gboxBotonTest.Controls.Add(Me.Label7)
        Me.gboxBotonTest.CornerRadius = 15
        Me.gboxBotonTest.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxBotonTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxBotonTest.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxBotonTest.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxBotonTest.Location = New System.Drawing.Point(497, 309)
        Me.gboxBotonTest.Name = "gboxBotonTest"
        Me.gboxBotonTest.Size = New System.Drawing.Size(391, 199)
        Me.gboxBotonTest.TabIndex = 4
        Me.gboxBotonTest.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxBotonTest.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxBotonTest.ThemeStyle.BorderThickness = 3
        Me.gboxBotonTest.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxBotonTest.Visible = False
        '
        'btnTestOn
        '
        Me.btnTestOn.AccessibleName = "Button"
        Me.btnTestOn.BackColor = System.Drawing.Color.White
        Me.btnTestOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestOn.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestOn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestOn.Location = New System.Drawing.Point(98, 93)
        Me.btnTestOn.Name = "btnTestOn"
        Me.btnTestOn.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTestOn.Size = New System.Drawing.Size(95, 30)
        Me.btnTestOn.Style.BackColor = System.Drawing.Color.White
        Me.btnTestOn.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTestOn.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestOn.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestOn.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTestOn.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTestOn.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestOn.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTestOn.TabIndex = 188
        Me.btnTestOn.Text = "Test On"
        Me.btnTestOn.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(44, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(355, 19)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Test rápido. Encendido de la baliza."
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
        Me.icoEditedForm.IconChar = CType(61508, FontAwesome.Sharp.IconChar)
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
        'gboxOperationMode
        '
        Me.gboxOperationMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxOperationMode.BackColor = System.Drawing.Color.Transparent
        Me.gboxOperationMode.Border = New System.Windows.Forms.Padding(12)
        Me.gboxOperationMode.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxOperationMode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxOperationMode.Controls.Add(Me.chkMF20_Standby)
        Me.gboxOperationMode.CornerRadius = 15
        Me.gboxOperationMode.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxOperationMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxOperationMode.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxOperationMode.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxOperationMode.Location = New System.Drawing.Point(494, 12)
        Me.gboxOperationMode.Name = "gboxOperationMode"
        Me.gboxOperationMode.Size = New System.Drawing.Size(391, 199)
        Me.gboxOperationMode.TabIndex = 117
        Me.gboxOperationMode.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxOperationMode.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxOperationMode.ThemeStyle.BorderThickness = 3
        Me.gboxOperationMode.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxOperationMode.Visible = False
        '
        'chkMF20_Standby
        '
        Me.chkMF20_Standby.AutoSize = True
        Me.chkMF20_Standby.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMF20_Standby.Location = New System.Drawing.Point(74, 106)
        Me.chkMF20_Standby.Name = "chkMF20_Standby"
        Me.chkMF20_Standby.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkMF20_Standby.Size = New System.Drawing.Size(104, 18)
        Me.chkMF20_Standby.TabIndex = 2
        Me.chkMF20_Standby.Text = "Standby Mode"
        Me.chkMF20_Standby.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMF20_Standby.UseVisualStyleBackColor = True
        '
        'frmFotocelula
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxRelojAstronomico)
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.gboxBotonTest)
        Me.Controls.Add(Me.gboxFotocelula)
        Me.Controls.Add(Me.gboxFotoHibernacionCalendario)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.gboxOperationMode)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(900, 520)
        Me.Name = "frmFotocelula"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.nudFotoRetardoFotocelula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFotoUmbralDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFotoUmbralNoche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxFotoHibernacionCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxFotoHibernacionCalendario.ResumeLayout(False)
        Me.gboxFotoHibernacionCalendario.PerformLayout()
        CType(Me.picFotoHibernacionFechasInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFoto_Hibernacion.ResumeLayout(False)
        CType(Me.gboxFotocelula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxFotocelula.ResumeLayout(False)
        Me.pnlFotoSlider.ResumeLayout(False)
        Me.pnlFotoSlider.PerformLayout()
        CType(Me.nudFotoAtenuacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRegla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFotoModoFotoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFotoModoFuncionamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRelojAstronomico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRelojAstronomico.ResumeLayout(False)
        Me.gboxRelojAstronomico.PerformLayout()
        CType(Me.cmbFotoMf20RelojAstronomico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFotoRelojAstroMF20.ResumeLayout(False)
        Me.pnlFotoRelojAstronomico.ResumeLayout(False)
        CType(Me.picFotoOrtoOcasoMinutosOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFotoOffsetSeguridad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxBotonTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxBotonTest.ResumeLayout(False)
        CType(Me.gboxOperationMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxOperationMode.ResumeLayout(False)
        Me.gboxOperationMode.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitulo As Label
    Friend WithEvents gboxFotoHibernacionCalendario As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label2 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents nudFotoUmbralDia As NumericUpDown
    Friend WithEvents nudFotoUmbralNoche As NumericUpDown
    Friend WithEvents nudFotoRetardoFotocelula As NumericUpDown
    Friend WithEvents Label16 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents gboxFotocelula As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dtpFotoHibernacion_FechaFin As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents gboxRelojAstronomico As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents pnlFoto_Hibernacion As Panel
    Friend WithEvents chkFotoHibernacion As CheckBox
    Friend WithEvents chkFotoRelojAstronomico As CheckBox
    Friend WithEvents nudFotoOffsetSeguridad As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents pnlFotoRelojAstronomico As Panel
    Friend WithEvents gboxBotonTest As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label7 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents dtpFotoHibernacion_FechaIni As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents icoEditedForm As FontAwesome.Sharp.IconButton
    Friend WithEvents sldNiveles As Syncfusion.Windows.Forms.Tools.TrackBarEx
    Friend WithEvents btnFotoSldNivelMas As FontAwesome.Sharp.IconButton
    Friend WithEvents btnFotoSldNivelMenos As FontAwesome.Sharp.IconButton
    Friend WithEvents cmbFotoModoFuncionamiento As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents btnTestOn As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents picFotoHibernacionFechasInfo As PictureBox
    Friend WithEvents picFotoModoFotoInfo As PictureBox
    Friend WithEvents picFotoOrtoOcasoMinutosOffset As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents picRegla As PictureBox
    Friend WithEvents nudFotoAtenuacion As NumericUpDown
    Friend WithEvents Label14 As Label
    Friend WithEvents pnlFotoRelojAstroMF20 As Panel
    Friend WithEvents cmbFotoMf20RelojAstronomico As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents lblFotoOcaso As Label
    Friend WithEvents lblFotoOrto As Label
    Friend WithEvents dtpFotoMf20_Ocaso As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents dtpFotoMf20_Orto As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents gboxOperationMode As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents chkMF20_Standby As CheckBox
    Friend WithEvents pnlFotoSlider As Panel
End Class
