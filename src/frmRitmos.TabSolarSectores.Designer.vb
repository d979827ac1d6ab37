Partial Class frmRitmos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.pnlSolar6.Controls.Add(Me.pnlSolarDiurnoCd)
        Me.pnlSolar6.Controls.Add(Me.nudRitmoAlcanceCandelas2)
        Me.pnlSolar6.Controls.Add(Me.Label34)
        Me.pnlSolar6.Controls.Add(Me.nudRitmoAlcanceMillas2)
        Me.pnlSolar6.Controls.Add(Me.Label35)
        Me.pnlSolar6.Controls.Add(Me.lblNocturno2)
        Me.pnlSolar6.Location = New System.Drawing.Point(3, 5)
        Me.pnlSolar6.Name = "pnlSolar6"
        Me.pnlSolar6.Size = New System.Drawing.Size(284, 85)
        Me.pnlSolar6.TabIndex = 241
        '
        'pnlSolarDiurnoCd
        '
        Me.pnlSolarDiurnoCd.Controls.Add(Me.nudRitmoAlcanceMillas_diurno2)
        Me.pnlSolarDiurnoCd.Controls.Add(Me.nudRitmoAlcanceCandelas_diurno2)
        Me.pnlSolarDiurnoCd.Controls.Add(Me.lblDiurno2)
        Me.pnlSolarDiurnoCd.Location = New System.Drawing.Point(184, 4)
        Me.pnlSolarDiurnoCd.Name = "pnlSolarDiurnoCd"
        Me.pnlSolarDiurnoCd.Size = New System.Drawing.Size(90, 75)
        Me.pnlSolarDiurnoCd.TabIndex = 254
        '
        'nudRitmoAlcanceMillas_diurno2
        '
        Me.nudRitmoAlcanceMillas_diurno2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRitmoAlcanceMillas_diurno2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceMillas_diurno2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceMillas_diurno2.Location = New System.Drawing.Point(0, 24)
        Me.nudRitmoAlcanceMillas_diurno2.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudRitmoAlcanceMillas_diurno2.Name = "nudRitmoAlcanceMillas_diurno2"
        Me.nudRitmoAlcanceMillas_diurno2.Size = New System.Drawing.Size(86, 22)
        Me.nudRitmoAlcanceMillas_diurno2.TabIndex = 246
        Me.nudRitmoAlcanceMillas_diurno2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudRitmoAlcanceCandelas_diurno2
        '
        Me.nudRitmoAlcanceCandelas_diurno2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceCandelas_diurno2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceCandelas_diurno2.Location = New System.Drawing.Point(0, 51)
        Me.nudRitmoAlcanceCandelas_diurno2.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudRitmoAlcanceCandelas_diurno2.Name = "nudRitmoAlcanceCandelas_diurno2"
        Me.nudRitmoAlcanceCandelas_diurno2.Size = New System.Drawing.Size(87, 22)
        Me.nudRitmoAlcanceCandelas_diurno2.TabIndex = 247
        Me.nudRitmoAlcanceCandelas_diurno2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDiurno2
        '
        Me.lblDiurno2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiurno2.Location = New System.Drawing.Point(0, 5)
        Me.lblDiurno2.Name = "lblDiurno2"
        Me.lblDiurno2.Size = New System.Drawing.Size(88, 19)
        Me.lblDiurno2.TabIndex = 249
        Me.lblDiurno2.Text = "DIURNO"
        Me.lblDiurno2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudRitmoAlcanceCandelas2
        '
        Me.nudRitmoAlcanceCandelas2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceCandelas2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceCandelas2.Location = New System.Drawing.Point(92, 55)
        Me.nudRitmoAlcanceCandelas2.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudRitmoAlcanceCandelas2.Name = "nudRitmoAlcanceCandelas2"
        Me.nudRitmoAlcanceCandelas2.Size = New System.Drawing.Size(87, 22)
        Me.nudRitmoAlcanceCandelas2.TabIndex = 251
        Me.nudRitmoAlcanceCandelas2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(3, 59)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(86, 14)
        Me.Label34.TabIndex = 252
        Me.Label34.Text = "Cd"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRitmoAlcanceMillas2
        '
        Me.nudRitmoAlcanceMillas2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRitmoAlcanceMillas2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceMillas2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceMillas2.Location = New System.Drawing.Point(93, 28)
        Me.nudRitmoAlcanceMillas2.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudRitmoAlcanceMillas2.Name = "nudRitmoAlcanceMillas2"
        Me.nudRitmoAlcanceMillas2.Size = New System.Drawing.Size(86, 22)
        Me.nudRitmoAlcanceMillas2.TabIndex = 250
        Me.nudRitmoAlcanceMillas2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(3, 30)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 14)
        Me.Label35.TabIndex = 249
        Me.Label35.Text = "MN"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNocturno2
        '
        Me.lblNocturno2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNocturno2.Location = New System.Drawing.Point(91, 10)
        Me.lblNocturno2.Name = "lblNocturno2"
        Me.lblNocturno2.Size = New System.Drawing.Size(86, 19)
        Me.lblNocturno2.TabIndex = 253
        Me.lblNocturno2.Text = "NOCTURNO"
        Me.lblNocturno2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudRitmoSeleccionado2
        '
        Me.nudRitmoSeleccionado2.Enabled = False
        Me.nudRitmoSeleccionado2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoSeleccionado2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoSeleccionado2.Location = New System.Drawing.Point(117, 28)
        Me.nudRitmoSeleccionado2.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nudRitmoSeleccionado2.Name = "nudRitmoSeleccionado2"
        Me.nudRitmoSeleccionado2.Size = New System.Drawing.Size(88, 22)
        Me.nudRitmoSeleccionado2.TabIndex = 241
        Me.nudRitmoSeleccionado2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(63, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 19)
        Me.Label29.TabIndex = 242
        Me.Label29.Text = "Ritmo"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWavgNoche
        '
        Me.lblWavgNoche.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWavgNoche.BackColor = System.Drawing.Color.White
        Me.lblWavgNoche.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWavgNoche.Location = New System.Drawing.Point(746, 489)
        Me.lblWavgNoche.Name = "lblWavgNoche"
        Me.lblWavgNoche.Size = New System.Drawing.Size(47, 23)
        Me.lblWavgNoche.TabIndex = 241
        Me.lblWavgNoche.Text = "Wavg = "
        Me.lblWavgNoche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWavgNoche.Visible = False
        '
        'lblWavgDia
        '
        Me.lblWavgDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWavgDia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWavgDia.Location = New System.Drawing.Point(782, 485)
        Me.lblWavgDia.Name = "lblWavgDia"
        Me.lblWavgDia.Size = New System.Drawing.Size(67, 23)
        Me.lblWavgDia.TabIndex = 241
        Me.lblWavgDia.Text = "Wavg = "
        Me.lblWavgDia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWavgDia.Visible = False
        '
        'gboxSolar2
        '
        Me.gboxSolar2.BackColor = System.Drawing.Color.Transparent
        Me.gboxSolar2.Border = New System.Windows.Forms.Padding(12)
        Me.gboxSolar2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxSolar2.Controls.Add(Me.pnlGbox2)
        Me.gboxSolar2.CornerRadius = 15
        Me.gboxSolar2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxSolar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxSolar2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar2.Location = New System.Drawing.Point(324, 6)
        Me.gboxSolar2.Name = "gboxSolar2"
        Me.gboxSolar2.Size = New System.Drawing.Size(246, 165)
        Me.gboxSolar2.TabIndex = 251
        Me.gboxSolar2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar2.ThemeStyle.BorderThickness = 3
        Me.gboxSolar2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlGbox2
        '
        Me.pnlGbox2.Controls.Add(Me.cmbMF20Solar_TensionBateria)
        Me.pnlGbox2.Controls.Add(Me.Label27)
        Me.pnlGbox2.Controls.Add(Me.nudMF20Solar_BateriaAh)
        Me.pnlGbox2.Controls.Add(Me.Label31)
        Me.pnlGbox2.Location = New System.Drawing.Point(26, 40)
        Me.pnlGbox2.Name = "pnlGbox2"
        Me.pnlGbox2.Size = New System.Drawing.Size(195, 63)
        Me.pnlGbox2.TabIndex = 255
        '
        'cmbMF20Solar_TensionBateria
        '
        Me.cmbMF20Solar_TensionBateria.AllowDropDownResize = False
        Me.cmbMF20Solar_TensionBateria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMF20Solar_TensionBateria.CanApplyTheme = False
        Me.cmbMF20Solar_TensionBateria.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20Solar_TensionBateria.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Solar_TensionBateria.Location = New System.Drawing.Point(116, 4)
        Me.cmbMF20Solar_TensionBateria.Name = "cmbMF20Solar_TensionBateria"
        Me.cmbMF20Solar_TensionBateria.Size = New System.Drawing.Size(76, 22)
        Me.cmbMF20Solar_TensionBateria.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20Solar_TensionBateria.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20Solar_TensionBateria.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20Solar_TensionBateria.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Solar_TensionBateria.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Solar_TensionBateria.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20Solar_TensionBateria.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Solar_TensionBateria.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Solar_TensionBateria.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20Solar_TensionBateria.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Solar_TensionBateria.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Solar_TensionBateria.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20Solar_TensionBateria.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Solar_TensionBateria.TabIndex = 240
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(11, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 19)
        Me.Label27.TabIndex = 211
        Me.Label27.Text = "Batería"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMF20Solar_BateriaAh
        '
        Me.nudMF20Solar_BateriaAh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMF20Solar_BateriaAh.DecimalPlaces = 1
        Me.nudMF20Solar_BateriaAh.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20Solar_BateriaAh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20Solar_BateriaAh.Location = New System.Drawing.Point(116, 32)
        Me.nudMF20Solar_BateriaAh.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudMF20Solar_BateriaAh.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMF20Solar_BateriaAh.Name = "nudMF20Solar_BateriaAh"
        Me.nudMF20Solar_BateriaAh.Size = New System.Drawing.Size(76, 22)
        Me.nudMF20Solar_BateriaAh.TabIndex = 212
        Me.nudMF20Solar_BateriaAh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMF20Solar_BateriaAh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(-10, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 14)
        Me.Label31.TabIndex = 232
        Me.Label31.Text = "Tension baliza"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxSolar1
        '
        Me.gboxSolar1.BackColor = System.Drawing.Color.Transparent
        Me.gboxSolar1.Border = New System.Windows.Forms.Padding(12)
        Me.gboxSolar1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxSolar1.Controls.Add(Me.pnlGbox1)
        Me.gboxSolar1.CornerRadius = 15
        Me.gboxSolar1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxSolar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxSolar1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar1.Location = New System.Drawing.Point(3, 6)
        Me.gboxSolar1.Name = "gboxSolar1"
        Me.gboxSolar1.Size = New System.Drawing.Size(315, 165)
        Me.gboxSolar1.TabIndex = 250
        Me.gboxSolar1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar1.ThemeStyle.BorderThickness = 3
        Me.gboxSolar1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlGbox1
        '
        Me.pnlGbox1.Controls.Add(Me.lblMF20Solar_RadiacionSolar)
        Me.pnlGbox1.Controls.Add(Me.Label28)
        Me.pnlGbox1.Controls.Add(Me.Label26)
        Me.pnlGbox1.Controls.Add(Me.nudMF20Solar_HorasPico)
        Me.pnlGbox1.Controls.Add(Me.nudMF20Solar_Latitud)
        Me.pnlGbox1.Controls.Add(Me.Label5)
        Me.pnlGbox1.Controls.Add(Me.nudMF20Solar_Vmpp)
        Me.pnlGbox1.Controls.Add(Me.cmbMF20_Latitud)
        Me.pnlGbox1.Controls.Add(Me.nudMF20Solar_PotenciaSolar)
        Me.pnlGbox1.Location = New System.Drawing.Point(28, 25)
        Me.pnlGbox1.Name = "pnlGbox1"
        Me.pnlGbox1.Size = New System.Drawing.Size(260, 112)
        Me.pnlGbox1.TabIndex = 255
        '
        'lblMF20Solar_RadiacionSolar
        '
        Me.lblMF20Solar_RadiacionSolar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMF20Solar_RadiacionSolar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMF20Solar_RadiacionSolar.Location = New System.Drawing.Point(-3, 7)
        Me.lblMF20Solar_RadiacionSolar.Name = "lblMF20Solar_RadiacionSolar"
        Me.lblMF20Solar_RadiacionSolar.Size = New System.Drawing.Size(189, 14)
        Me.lblMF20Solar_RadiacionSolar.TabIndex = 210
        Me.lblMF20Solar_RadiacionSolar.Text = "Radiación solar (Hp/día)"
        Me.lblMF20Solar_RadiacionSolar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(-10, 59)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(114, 14)
        Me.Label28.TabIndex = 223
        Me.Label28.Text = "Potencia solar (W)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(-6, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 14)
        Me.Label26.TabIndex = 209
        Me.Label26.Text = "Latitud (º)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMF20Solar_HorasPico
        '
        Me.nudMF20Solar_HorasPico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMF20Solar_HorasPico.DecimalPlaces = 1
        Me.nudMF20Solar_HorasPico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20Solar_HorasPico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20Solar_HorasPico.Location = New System.Drawing.Point(192, 5)
        Me.nudMF20Solar_HorasPico.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudMF20Solar_HorasPico.Name = "nudMF20Solar_HorasPico"
        Me.nudMF20Solar_HorasPico.Size = New System.Drawing.Size(65, 22)
        Me.nudMF20Solar_HorasPico.TabIndex = 206
        Me.nudMF20Solar_HorasPico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudMF20Solar_Latitud
        '
        Me.nudMF20Solar_Latitud.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMF20Solar_Latitud.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20Solar_Latitud.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20Solar_Latitud.Location = New System.Drawing.Point(110, 31)
        Me.nudMF20Solar_Latitud.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudMF20Solar_Latitud.Name = "nudMF20Solar_Latitud"
        Me.nudMF20Solar_Latitud.Size = New System.Drawing.Size(76, 22)
        Me.nudMF20Solar_Latitud.TabIndex = 207
        Me.nudMF20Solar_Latitud.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-10, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 14)
        Me.Label5.TabIndex = 224
        Me.Label5.Text = "Vmpp (V)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMF20Solar_Vmpp
        '
        Me.nudMF20Solar_Vmpp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMF20Solar_Vmpp.DecimalPlaces = 1
        Me.nudMF20Solar_Vmpp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20Solar_Vmpp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20Solar_Vmpp.Location = New System.Drawing.Point(110, 83)
        Me.nudMF20Solar_Vmpp.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.nudMF20Solar_Vmpp.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMF20Solar_Vmpp.Name = "nudMF20Solar_Vmpp"
        Me.nudMF20Solar_Vmpp.Size = New System.Drawing.Size(76, 22)
        Me.nudMF20Solar_Vmpp.TabIndex = 226
        Me.nudMF20Solar_Vmpp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMF20Solar_Vmpp.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbMF20_Latitud
        '
        Me.cmbMF20_Latitud.AllowDropDownResize = False
        Me.cmbMF20_Latitud.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMF20_Latitud.CanApplyTheme = False
        Me.cmbMF20_Latitud.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20_Latitud.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_Latitud.Location = New System.Drawing.Point(192, 31)
        Me.cmbMF20_Latitud.Name = "cmbMF20_Latitud"
        Me.cmbMF20_Latitud.Size = New System.Drawing.Size(65, 22)
        Me.cmbMF20_Latitud.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20_Latitud.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20_Latitud.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20_Latitud.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Latitud.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_Latitud.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20_Latitud.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Latitud.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Latitud.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20_Latitud.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_Latitud.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_Latitud.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20_Latitud.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_Latitud.TabIndex = 208
        '
        'nudMF20Solar_PotenciaSolar
        '
        Me.nudMF20Solar_PotenciaSolar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMF20Solar_PotenciaSolar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20Solar_PotenciaSolar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20Solar_PotenciaSolar.Location = New System.Drawing.Point(110, 57)
        Me.nudMF20Solar_PotenciaSolar.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudMF20Solar_PotenciaSolar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMF20Solar_PotenciaSolar.Name = "nudMF20Solar_PotenciaSolar"
        Me.nudMF20Solar_PotenciaSolar.Size = New System.Drawing.Size(76, 22)
        Me.nudMF20Solar_PotenciaSolar.TabIndex = 225
        Me.nudMF20Solar_PotenciaSolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMF20Solar_PotenciaSolar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'pnlSolar12
        '
        Me.pnlSolar12.BackColor = System.Drawing.Color.Transparent
        Me.pnlSolar12.Controls.Add(Me.lblIavg24Baliza)
        Me.pnlSolar12.Location = New System.Drawing.Point(519, 255)
        Me.pnlSolar12.Name = "pnlSolar12"
        Me.pnlSolar12.Size = New System.Drawing.Size(160, 32)
        Me.pnlSolar12.TabIndex = 248
        '
        'lblIavg24Baliza
        '
        Me.lblIavg24Baliza.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIavg24Baliza.BackColor = System.Drawing.Color.Transparent
        Me.lblIavg24Baliza.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIavg24Baliza.Location = New System.Drawing.Point(5, 5)
        Me.lblIavg24Baliza.Name = "lblIavg24Baliza"
        Me.lblIavg24Baliza.Size = New System.Drawing.Size(152, 18)
        Me.lblIavg24Baliza.TabIndex = 241
        Me.lblIavg24Baliza.Text = "Iavg = "
        Me.lblIavg24Baliza.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnRitmosVerificarSolar
        '
        Me.btnRitmosVerificarSolar.AccessibleName = "Button"
        Me.btnRitmosVerificarSolar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosVerificarSolar.BackColor = System.Drawing.Color.Red
        Me.btnRitmosVerificarSolar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosVerificarSolar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRitmosVerificarSolar.ForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificarSolar.Location = New System.Drawing.Point(600, 421)
        Me.btnRitmosVerificarSolar.Name = "btnRitmosVerificarSolar"
        Me.btnRitmosVerificarSolar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosVerificarSolar.Size = New System.Drawing.Size(203, 30)
        Me.btnRitmosVerificarSolar.Style.BackColor = System.Drawing.Color.Red
        Me.btnRitmosVerificarSolar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosVerificarSolar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosVerificarSolar.Style.ForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificarSolar.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnRitmosVerificarSolar.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosVerificarSolar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosVerificarSolar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificarSolar.TabIndex = 240
        Me.btnRitmosVerificarSolar.Text = "Confirmar"
        Me.btnRitmosVerificarSolar.UseVisualStyleBackColor = False
        '
        'pnlSolar5
        '
        Me.pnlSolar5.BackColor = System.Drawing.Color.Transparent
        Me.pnlSolar5.Controls.Add(Me.lblImaxBaliza)
        Me.pnlSolar5.Location = New System.Drawing.Point(519, 207)
        Me.pnlSolar5.Name = "pnlSolar5"
        Me.pnlSolar5.Size = New System.Drawing.Size(160, 32)
        Me.pnlSolar5.TabIndex = 238
        '
        'lblImaxBaliza
        '
        Me.lblImaxBaliza.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblImaxBaliza.BackColor = System.Drawing.Color.Transparent
        Me.lblImaxBaliza.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImaxBaliza.Location = New System.Drawing.Point(3, 9)
        Me.lblImaxBaliza.Name = "lblImaxBaliza"
        Me.lblImaxBaliza.Size = New System.Drawing.Size(154, 14)
        Me.lblImaxBaliza.TabIndex = 241
        Me.lblImaxBaliza.Text = "Imax = "
        Me.lblImaxBaliza.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSolar4
        '
        Me.pnlSolar4.BackColor = System.Drawing.Color.Transparent
        Me.pnlSolar4.Controls.Add(Me.lblImaxSolar)
        Me.pnlSolar4.Location = New System.Drawing.Point(204, 207)
        Me.pnlSolar4.Name = "pnlSolar4"
        Me.pnlSolar4.Size = New System.Drawing.Size(160, 32)
        Me.pnlSolar4.TabIndex = 237
        '
        'lblImaxSolar
        '
        Me.lblImaxSolar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblImaxSolar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImaxSolar.Location = New System.Drawing.Point(3, 9)
        Me.lblImaxSolar.Name = "lblImaxSolar"
        Me.lblImaxSolar.Size = New System.Drawing.Size(154, 14)
        Me.lblImaxSolar.TabIndex = 240
        Me.lblImaxSolar.Text = "Imax = "
        Me.lblImaxSolar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMf20Solar_Modelo
        '
        Me.lblMf20Solar_Modelo.BackColor = System.Drawing.Color.White
        Me.lblMf20Solar_Modelo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMf20Solar_Modelo.Font = New System.Drawing.Font("Roboto", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblMf20Solar_Modelo.Location = New System.Drawing.Point(701, 317)
        Me.lblMf20Solar_Modelo.Name = "lblMf20Solar_Modelo"
        Me.lblMf20Solar_Modelo.Size = New System.Drawing.Size(148, 27)
        Me.lblMf20Solar_Modelo.TabIndex = 233
        Me.lblMf20Solar_Modelo.Text = "-"
        Me.lblMf20Solar_Modelo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pnlAuxFondo
        '
        Me.pnlAuxFondo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlAuxFondo.Controls.Add(Me.picBoxInfoSolarBoton)
        Me.pnlAuxFondo.Controls.Add(Me.pboxMF20Solar)
        Me.pnlAuxFondo.Location = New System.Drawing.Point(0, 0)
        Me.pnlAuxFondo.Name = "pnlAuxFondo"
        Me.pnlAuxFondo.Size = New System.Drawing.Size(852, 510)
        Me.pnlAuxFondo.TabIndex = 255
        '
        'picBoxInfoSolarBoton
        '
        Me.picBoxInfoSolarBoton.Image = My.Resources.Resources.icoAweInfo
        Me.picBoxInfoSolarBoton.Location = New System.Drawing.Point(809, 422)
        Me.picBoxInfoSolarBoton.Name = "picBoxInfoSolarBoton"
        Me.picBoxInfoSolarBoton.Size = New System.Drawing.Size(30, 29)
        Me.picBoxInfoSolarBoton.TabIndex = 245
        Me.picBoxInfoSolarBoton.TabStop = False
        '
        'pboxMF20Solar
        '
        Me.pboxMF20Solar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pboxMF20Solar.BackColor = System.Drawing.Color.Transparent
        Me.pboxMF20Solar.Image = My.Resources.Resources.Imagen_Paneles
        Me.pboxMF20Solar.Location = New System.Drawing.Point(46, 171)
        Me.pboxMF20Solar.Name = "pboxMF20Solar"
        Me.pboxMF20Solar.Size = New System.Drawing.Size(656, 220)
        Me.pboxMF20Solar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxMF20Solar.TabIndex = 229
        Me.pboxMF20Solar.TabStop = False
        '
        'tabRitmosLog
        '
        Me.tabRitmosLog.Controls.Add(Me.pnlRitmosSectores)
        Me.tabRitmosLog.Controls.Add(Me.gboxMf20_powerSupply)
        Me.tabRitmosLog.Controls.Add(Me.gboxMf20_info)
        Me.tabRitmosLog.Controls.Add(Me.btnRitmosBorrarLog)
        Me.tabRitmosLog.Controls.Add(Me.rtxtLogRitmos)
        Me.tabRitmosLog.Image = Nothing
        Me.tabRitmosLog.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabRitmosLog.Location = New System.Drawing.Point(2, 34)
        Me.tabRitmosLog.Name = "tabRitmosLog"
        Me.tabRitmosLog.ShowCloseButton = True
        Me.tabRitmosLog.Size = New System.Drawing.Size(852, 510)
        Me.tabRitmosLog.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabRitmosLog.TabIndex = 3
        Me.tabRitmosLog.TabVisible = False
        Me.tabRitmosLog.Text = "CÁLCULOS"
        Me.tabRitmosLog.ThemesEnabled = False
        '
        'pnlRitmosSectores
        '
        Me.pnlRitmosSectores.Controls.Add(Me.gboxSectores)
        Me.pnlRitmosSectores.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.pnlRitmosSectores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlRitmosSectores.Location = New System.Drawing.Point(37, 27)
        Me.pnlRitmosSectores.Name = "pnlRitmosSectores"
        Me.pnlRitmosSectores.Size = New System.Drawing.Size(361, 325)
        Me.pnlRitmosSectores.TabIndex = 219
        '
        'gboxSectores
        '
        Me.gboxSectores.BackColor = System.Drawing.Color.Transparent
        Me.gboxSectores.Border = New System.Windows.Forms.Padding(12)
        Me.gboxSectores.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSectores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxSectores.Controls.Add(Me.pnlRitmosSectores2)
        Me.gboxSectores.CornerRadius = 15
        Me.gboxSectores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxSectores.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxSectores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSectores.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxSectores.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSectores.Location = New System.Drawing.Point(0, 0)
        Me.gboxSectores.Name = "gboxSectores"
        Me.gboxSectores.Size = New System.Drawing.Size(361, 325)
        Me.gboxSectores.TabIndex = 255
        Me.gboxSectores.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSectores.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSectores.ThemeStyle.BorderThickness = 3
        Me.gboxSectores.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSectores.Visible = False
        '
        'pnlRitmosSectores2
        '
        Me.pnlRitmosSectores2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRitmosSectores2.Controls.Add(Me.lblSectorColor3)
        Me.pnlRitmosSectores2.Controls.Add(Me.lblSectorColor2)
        Me.pnlRitmosSectores2.Controls.Add(Me.lblSectorColor1)
        Me.pnlRitmosSectores2.Controls.Add(Me.pnlRitmoSubSector1)
        Me.pnlRitmosSectores2.Controls.Add(Me.pnlRitmoSubSector2)
        Me.pnlRitmosSectores2.Controls.Add(Me.pnlRitmoSubSector3)
        Me.pnlRitmosSectores2.Location = New System.Drawing.Point(27, 26)
        Me.pnlRitmosSectores2.Name = "pnlRitmosSectores2"
        Me.pnlRitmosSectores2.Size = New System.Drawing.Size(309, 277)
        Me.pnlRitmosSectores2.TabIndex = 255
        '
        'lblSectorColor3
        '
        Me.lblSectorColor3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSectorColor3.Location = New System.Drawing.Point(15, 189)
        Me.lblSectorColor3.Name = "lblSectorColor3"
        Me.lblSectorColor3.Size = New System.Drawing.Size(86, 19)
        Me.lblSectorColor3.TabIndex = 254
        Me.lblSectorColor3.Text = "ROJO"
        Me.lblSectorColor3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSectorColor2
        '
        Me.lblSectorColor2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSectorColor2.Location = New System.Drawing.Point(15, 98)
        Me.lblSectorColor2.Name = "lblSectorColor2"
        Me.lblSectorColor2.Size = New System.Drawing.Size(86, 19)
        Me.lblSectorColor2.TabIndex = 254
        Me.lblSectorColor2.Text = "VERDE"
        Me.lblSectorColor2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSectorColor1
        '
        Me.lblSectorColor1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSectorColor1.Location = New System.Drawing.Point(15, 4)
        Me.lblSectorColor1.Name = "lblSectorColor1"
        Me.lblSectorColor1.Size = New System.Drawing.Size(86, 19)
        Me.lblSectorColor1.TabIndex = 254
        Me.lblSectorColor1.Text = "BLANCO"
        Me.lblSectorColor1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRitmoSubSector1
        '
        Me.pnlRitmoSubSector1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRitmoSubSector1.Controls.Add(Me.Label30)
        Me.pnlRitmoSubSector1.Controls.Add(Me.pnlRitmoSubSector1_diurno)
        Me.pnlRitmoSubSector1.Controls.Add(Me.Label33)
        Me.pnlRitmoSubSector1.Controls.Add(Me.nudSecMn1_Nocturno)
        Me.pnlRitmoSubSector1.Controls.Add(Me.nudSecCd1_Nocturno)
        Me.pnlRitmoSubSector1.Controls.Add(Me.Label32)
        Me.pnlRitmoSubSector1.Location = New System.Drawing.Point(3, 13)
        Me.pnlRitmoSubSector1.Name = "pnlRitmoSubSector1"
        Me.pnlRitmoSubSector1.Size = New System.Drawing.Size(300, 75)
        Me.pnlRitmoSubSector1.TabIndex = 252
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(108, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(86, 19)
        Me.Label30.TabIndex = 253
        Me.Label30.Text = "NOCTURNO"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRitmoSubSector1_diurno
        '
        Me.pnlRitmoSubSector1_diurno.Controls.Add(Me.Label36)
        Me.pnlRitmoSubSector1_diurno.Controls.Add(Me.nudSecMn1_Diurno)
        Me.pnlRitmoSubSector1_diurno.Controls.Add(Me.nudSecCd1_Diurno)
        Me.pnlRitmoSubSector1_diurno.Location = New System.Drawing.Point(201, -4)
        Me.pnlRitmoSubSector1_diurno.Name = "pnlRitmoSubSector1_diurno"
        Me.pnlRitmoSubSector1_diurno.Size = New System.Drawing.Size(90, 75)
        Me.pnlRitmoSubSector1_diurno.TabIndex = 251
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(0, 4)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 19)
        Me.Label36.TabIndex = 249
        Me.Label36.Text = "DIURNO"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudSecMn1_Diurno
        '
        Me.nudSecMn1_Diurno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSecMn1_Diurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecMn1_Diurno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecMn1_Diurno.Location = New System.Drawing.Point(0, 23)
        Me.nudSecMn1_Diurno.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudSecMn1_Diurno.Name = "nudSecMn1_Diurno"
        Me.nudSecMn1_Diurno.Size = New System.Drawing.Size(86, 22)
        Me.nudSecMn1_Diurno.TabIndex = 246
        Me.nudSecMn1_Diurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSecCd1_Diurno
        '
        Me.nudSecCd1_Diurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecCd1_Diurno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecCd1_Diurno.Location = New System.Drawing.Point(0, 51)
        Me.nudSecCd1_Diurno.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudSecCd1_Diurno.Name = "nudSecCd1_Diurno"
        Me.nudSecCd1_Diurno.Size = New System.Drawing.Size(87, 22)
        Me.nudSecCd1_Diurno.TabIndex = 247
        Me.nudSecCd1_Diurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(7, 20)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 19)
        Me.Label33.TabIndex = 249
        Me.Label33.Text = "Alcance (MN)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudSecMn1_Nocturno
        '
        Me.nudSecMn1_Nocturno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSecMn1_Nocturno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecMn1_Nocturno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecMn1_Nocturno.Location = New System.Drawing.Point(108, 19)
        Me.nudSecMn1_Nocturno.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudSecMn1_Nocturno.Name = "nudSecMn1_Nocturno"
        Me.nudSecMn1_Nocturno.Size = New System.Drawing.Size(86, 22)
        Me.nudSecMn1_Nocturno.TabIndex = 250
        Me.nudSecMn1_Nocturno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSecCd1_Nocturno
        '
        Me.nudSecCd1_Nocturno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecCd1_Nocturno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecCd1_Nocturno.Location = New System.Drawing.Point(108, 47)
        Me.nudSecCd1_Nocturno.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudSecCd1_Nocturno.Name = "nudSecCd1_Nocturno"
        Me.nudSecCd1_Nocturno.Size = New System.Drawing.Size(87, 22)
        Me.nudSecCd1_Nocturno.TabIndex = 251
        Me.nudSecCd1_Nocturno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(7, 49)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 19)
        Me.Label32.TabIndex = 252
        Me.Label32.Text = "I efectiva (Cd)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlRitmoSubSector2
        '
        Me.pnlRitmoSubSector2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRitmoSubSector2.Controls.Add(Me.Label37)
        Me.pnlRitmoSubSector2.Controls.Add(Me.pnlRitmoSubSector2_diurno)
        Me.pnlRitmoSubSector2.Controls.Add(Me.Label41)
        Me.pnlRitmoSubSector2.Controls.Add(Me.nudSecMn2_Nocturno)
        Me.pnlRitmoSubSector2.Controls.Add(Me.nudSecCd2_Nocturno)
        Me.pnlRitmoSubSector2.Controls.Add(Me.Label42)
        Me.pnlRitmoSubSector2.Location = New System.Drawing.Point(3, 106)
        Me.pnlRitmoSubSector2.Name = "pnlRitmoSubSector2"
        Me.pnlRitmoSubSector2.Size = New System.Drawing.Size(300, 75)
        Me.pnlRitmoSubSector2.TabIndex = 253
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(108, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(86, 19)
        Me.Label37.TabIndex = 253
        Me.Label37.Text = "NOCTURNO"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRitmoSubSector2_diurno
        '
        Me.pnlRitmoSubSector2_diurno.Controls.Add(Me.Label47)
        Me.pnlRitmoSubSector2_diurno.Controls.Add(Me.nudSecMn2_Diurno)
        Me.pnlRitmoSubSector2_diurno.Controls.Add(Me.nudSecCd2_Diurno)
        Me.pnlRitmoSubSector2_diurno.Location = New System.Drawing.Point(201, -4)
        Me.pnlRitmoSubSector2_diurno.Name = "pnlRitmoSubSector2_diurno"
        Me.pnlRitmoSubSector2_diurno.Size = New System.Drawing.Size(90, 75)
        Me.pnlRitmoSubSector2_diurno.TabIndex = 252
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(0, 4)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(88, 19)
        Me.Label47.TabIndex = 249
        Me.Label47.Text = "DIURNO"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudSecMn2_Diurno
        '
        Me.nudSecMn2_Diurno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSecMn2_Diurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecMn2_Diurno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecMn2_Diurno.Location = New System.Drawing.Point(0, 23)
        Me.nudSecMn2_Diurno.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudSecMn2_Diurno.Name = "nudSecMn2_Diurno"
        Me.nudSecMn2_Diurno.Size = New System.Drawing.Size(86, 22)
        Me.nudSecMn2_Diurno.TabIndex = 246
        Me.nudSecMn2_Diurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSecCd2_Diurno
        '
        Me.nudSecCd2_Diurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecCd2_Diurno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecCd2_Diurno.Location = New System.Drawing.Point(0, 51)
        Me.nudSecCd2_Diurno.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudSecCd2_Diurno.Name = "nudSecCd2_Diurno"
        Me.nudSecCd2_Diurno.Size = New System.Drawing.Size(87, 22)
        Me.nudSecCd2_Diurno.TabIndex = 247
        Me.nudSecCd2_Diurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(7, 20)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 19)
        Me.Label41.TabIndex = 249
        Me.Label41.Text = "Alcance (MN)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudSecMn2_Nocturno
        '
        Me.nudSecMn2_Nocturno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSecMn2_Nocturno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecMn2_Nocturno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecMn2_Nocturno.Location = New System.Drawing.Point(108, 19)
        Me.nudSecMn2_Nocturno.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudSecMn2_Nocturno.Name = "nudSecMn2_Nocturno"
        Me.nudSecMn2_Nocturno.Size = New System.Drawing.Size(86, 22)
        Me.nudSecMn2_Nocturno.TabIndex = 250
        Me.nudSecMn2_Nocturno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSecCd2_Nocturno
        '
        Me.nudSecCd2_Nocturno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecCd2_Nocturno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecCd2_Nocturno.Location = New System.Drawing.Point(108, 47)
        Me.nudSecCd2_Nocturno.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudSecCd2_Nocturno.Name = "nudSecCd2_Nocturno"
        Me.nudSecCd2_Nocturno.Size = New System.Drawing.Size(87, 22)
        Me.nudSecCd2_Nocturno.TabIndex = 251
        Me.nudSecCd2_Nocturno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(7, 49)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(96, 19)
        Me.Label42.TabIndex = 252
        Me.Label42.Text = "I efectiva (Cd)"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlRitmoSubSector3
        '
        Me.pnlRitmoSubSector3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRitmoSubSector3.Controls.Add(Me.pnlRitmoSubSector3_diurno)
        Me.pnlRitmoSubSector3.Controls.Add(Me.Label43)
        Me.pnlRitmoSubSector3.Controls.Add(Me.Label45)
        Me.pnlRitmoSubSector3.Controls.Add(Me.nudSecMn3_Nocturno)
        Me.pnlRitmoSubSector3.Controls.Add(Me.nudSecCd3_Nocturno)
        Me.pnlRitmoSubSector3.Controls.Add(Me.Label46)
        Me.pnlRitmoSubSector3.Location = New System.Drawing.Point(3, 197)
        Me.pnlRitmoSubSector3.Name = "pnlRitmoSubSector3"
        Me.pnlRitmoSubSector3.Size = New System.Drawing.Size(300, 75)
        Me.pnlRitmoSubSector3.TabIndex = 254
        '
        'pnlRitmoSubSector3_diurno
        '
        Me.pnlRitmoSubSector3_diurno.Controls.Add(Me.Label48)
        Me.pnlRitmoSubSector3_diurno.Controls.Add(Me.nudSecMn3_Diurno)
        Me.pnlRitmoSubSector3_diurno.Controls.Add(Me.nudSecCd3_Diurno)
        Me.pnlRitmoSubSector3_diurno.Location = New System.Drawing.Point(201, -4)
        Me.pnlRitmoSubSector3_diurno.Name = "pnlRitmoSubSector3_diurno"
        Me.pnlRitmoSubSector3_diurno.Size = New System.Drawing.Size(90, 75)
        Me.pnlRitmoSubSector3_diurno.TabIndex = 253
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(0, 4)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(88, 19)
        Me.Label48.TabIndex = 249
        Me.Label48.Text = "DIURNO"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudSecMn3_Diurno
        '
        Me.nudSecMn3_Diurno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSecMn3_Diurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecMn3_Diurno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecMn3_Diurno.Location = New System.Drawing.Point(0, 23)
        Me.nudSecMn3_Diurno.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudSecMn3_Diurno.Name = "nudSecMn3_Diurno"
        Me.nudSecMn3_Diurno.Size = New System.Drawing.Size(86, 22)
    End Sub
End Class
