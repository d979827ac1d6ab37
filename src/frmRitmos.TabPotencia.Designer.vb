Partial Class frmRitmos
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'txtRitmosVersionTabla
        '
        Me.txtRitmosVersionTabla.Location = New System.Drawing.Point(818, 43)
        Me.txtRitmosVersionTabla.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRitmosVersionTabla.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRitmosVersionTabla.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRitmosVersionTabla.Multiline = True
        Me.txtRitmosVersionTabla.Name = "txtRitmosVersionTabla"
        Me.txtRitmosVersionTabla.ReadOnly = True
        Me.txtRitmosVersionTabla.Size = New System.Drawing.Size(68, 29)
        Me.txtRitmosVersionTabla.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Default
        Me.txtRitmosVersionTabla.TabIndex = 212
        Me.txtRitmosVersionTabla.Text = "Versión leída de tabla ritmos (Oculto)"
        Me.txtRitmosVersionTabla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRitmosVersionTabla.ThemeName = "Metro"
        Me.txtRitmosVersionTabla.ThemesEnabled = False
        Me.txtRitmosVersionTabla.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRitmosVersionTabla.ThemeStyle.CornerRadius = 3
        Me.txtRitmosVersionTabla.UseBorderColorOnFocus = True
        Me.txtRitmosVersionTabla.Visible = False
        '
        'btnRitmosPersonalesEdicion
        '
        Me.btnRitmosPersonalesEdicion.AccessibleName = "Button"
        Me.btnRitmosPersonalesEdicion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosPersonalesEdicion.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosPersonalesEdicion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRitmosPersonalesEdicion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Location = New System.Drawing.Point(600, 468)
        Me.btnRitmosPersonalesEdicion.Name = "btnRitmosPersonalesEdicion"
        Me.btnRitmosPersonalesEdicion.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosPersonalesEdicion.Size = New System.Drawing.Size(230, 30)
        Me.btnRitmosPersonalesEdicion.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.TabIndex = 226
        Me.btnRitmosPersonalesEdicion.Text = "Edición de ritmos personales"
        Me.btnRitmosPersonalesEdicion.UseVisualStyleBackColor = False
        '
        'tabRitmosPower
        '
        Me.tabRitmosPower.Controls.Add(Me.gboxAlarmaConsumos)
        Me.tabRitmosPower.Controls.Add(Me.gboxAlarmaTemperatura)
        Me.tabRitmosPower.Controls.Add(Me.gboxAlarmaBateria)
        Me.tabRitmosPower.Controls.Add(Me.GradientPanelExt1)
        Me.tabRitmosPower.Controls.Add(Me.gboxPowerInformacion)
        Me.tabRitmosPower.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRitmosPower.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabRitmosPower.Image = Nothing
        Me.tabRitmosPower.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabRitmosPower.Location = New System.Drawing.Point(2, 34)
        Me.tabRitmosPower.MinimumSize = New System.Drawing.Size(752, 510)
        Me.tabRitmosPower.Name = "tabRitmosPower"
        Me.tabRitmosPower.ShowCloseButton = True
        Me.tabRitmosPower.Size = New System.Drawing.Size(852, 510)
        Me.tabRitmosPower.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRitmosPower.TabIndex = 2
        Me.tabRitmosPower.Text = "POWER"
        Me.tabRitmosPower.ThemesEnabled = False
        '
        'gboxAlarmaConsumos
        '
        Me.gboxAlarmaConsumos.BackColor = System.Drawing.Color.Transparent
        Me.gboxAlarmaConsumos.Border = New System.Windows.Forms.Padding(12)
        Me.gboxAlarmaConsumos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaConsumos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAlarmaConsumos.Controls.Add(Me.pnlMf20_Umbral_Alarma_dePotenciaNominal)
        Me.gboxAlarmaConsumos.Controls.Add(Me.nudPowerMinConsumoLeds)
        Me.gboxAlarmaConsumos.Controls.Add(Me.Label11)
        Me.gboxAlarmaConsumos.Controls.Add(Me.nudPowerMaxConsumoLeds)
        Me.gboxAlarmaConsumos.Controls.Add(Me.Label10)
        Me.gboxAlarmaConsumos.CornerRadius = 15
        Me.gboxAlarmaConsumos.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAlarmaConsumos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaConsumos.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAlarmaConsumos.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaConsumos.Location = New System.Drawing.Point(472, 249)
        Me.gboxAlarmaConsumos.Name = "gboxAlarmaConsumos"
        Me.gboxAlarmaConsumos.Size = New System.Drawing.Size(355, 237)
        Me.gboxAlarmaConsumos.TabIndex = 218
        Me.gboxAlarmaConsumos.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaConsumos.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaConsumos.ThemeStyle.BorderThickness = 3
        Me.gboxAlarmaConsumos.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlMf20_Umbral_Alarma_dePotenciaNominal
        '
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.Controls.Add(Me.nudPowerUmbralAlarma)
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.Controls.Add(Me.Label39)
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.Location = New System.Drawing.Point(43, 148)
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.Name = "pnlMf20_Umbral_Alarma_dePotenciaNominal"
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.Size = New System.Drawing.Size(253, 28)
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.TabIndex = 213
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.Visible = False
        '
        'nudPowerUmbralAlarma
        '
        Me.nudPowerUmbralAlarma.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerUmbralAlarma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerUmbralAlarma.Location = New System.Drawing.Point(173, 0)
        Me.nudPowerUmbralAlarma.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudPowerUmbralAlarma.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudPowerUmbralAlarma.Name = "nudPowerUmbralAlarma"
        Me.nudPowerUmbralAlarma.Size = New System.Drawing.Size(76, 22)
        Me.nudPowerUmbralAlarma.TabIndex = 245
        Me.nudPowerUmbralAlarma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPowerUmbralAlarma.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(5, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(164, 19)
        Me.Label39.TabIndex = 246
        Me.Label39.Text = "+/- Umbral de alarma (%)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudPowerMinConsumoLeds
        '
        Me.nudPowerMinConsumoLeds.DecimalPlaces = 2
        Me.nudPowerMinConsumoLeds.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerMinConsumoLeds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerMinConsumoLeds.Location = New System.Drawing.Point(245, 100)
        Me.nudPowerMinConsumoLeds.Maximum = New Decimal(New Integer() {999, 0, 0, 131072})
        Me.nudPowerMinConsumoLeds.Name = "nudPowerMinConsumoLeds"
        Me.nudPowerMinConsumoLeds.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerMinConsumoLeds.TabIndex = 170
        Me.nudPowerMinConsumoLeds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(218, 41)
        Me.Label11.TabIndex = 152
        Me.Label11.Text = "Min. consumo leds PWM=100% (A)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudPowerMaxConsumoLeds
        '
        Me.nudPowerMaxConsumoLeds.DecimalPlaces = 2
        Me.nudPowerMaxConsumoLeds.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerMaxConsumoLeds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerMaxConsumoLeds.Location = New System.Drawing.Point(245, 52)
        Me.nudPowerMaxConsumoLeds.Maximum = New Decimal(New Integer() {999, 0, 0, 131072})
        Me.nudPowerMaxConsumoLeds.Name = "nudPowerMaxConsumoLeds"
        Me.nudPowerMaxConsumoLeds.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerMaxConsumoLeds.TabIndex = 169
        Me.nudPowerMaxConsumoLeds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(220, 44)
        Me.Label10.TabIndex = 150
        Me.Label10.Text = "Max. consumo leds PWM=100% (A)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gboxAlarmaTemperatura
        '
        Me.gboxAlarmaTemperatura.BackColor = System.Drawing.Color.Transparent
        Me.gboxAlarmaTemperatura.Border = New System.Windows.Forms.Padding(12)
        Me.gboxAlarmaTemperatura.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAlarmaTemperatura.Controls.Add(Me.nudPowerAlTemp_Atenuacion)
        Me.gboxAlarmaTemperatura.Controls.Add(Me.chkPowerAlTemp_Atenuacion)
        Me.gboxAlarmaTemperatura.Controls.Add(Me.nudPowerAlarmaTemperatura)
        Me.gboxAlarmaTemperatura.Controls.Add(Me.Label13)
        Me.gboxAlarmaTemperatura.CornerRadius = 15
        Me.gboxAlarmaTemperatura.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAlarmaTemperatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAlarmaTemperatura.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.Location = New System.Drawing.Point(6, 249)
        Me.gboxAlarmaTemperatura.Name = "gboxAlarmaTemperatura"
        Me.gboxAlarmaTemperatura.Size = New System.Drawing.Size(460, 237)
        Me.gboxAlarmaTemperatura.TabIndex = 217
        Me.gboxAlarmaTemperatura.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.ThemeStyle.BorderThickness = 3
        Me.gboxAlarmaTemperatura.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudPowerAlTemp_Atenuacion
        '
        Me.nudPowerAlTemp_Atenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerAlTemp_Atenuacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerAlTemp_Atenuacion.Location = New System.Drawing.Point(302, 77)
        Me.nudPowerAlTemp_Atenuacion.Name = "nudPowerAlTemp_Atenuacion"
        Me.nudPowerAlTemp_Atenuacion.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerAlTemp_Atenuacion.TabIndex = 167
        Me.nudPowerAlTemp_Atenuacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPowerAlTemp_Atenuacion
        '
        Me.chkPowerAlTemp_Atenuacion.AutoSize = True
        Me.chkPowerAlTemp_Atenuacion.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkPowerAlTemp_Atenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlTemp_Atenuacion.Location = New System.Drawing.Point(37, 79)
        Me.chkPowerAlTemp_Atenuacion.Name = "chkPowerAlTemp_Atenuacion"
        Me.chkPowerAlTemp_Atenuacion.Size = New System.Drawing.Size(260, 18)
        Me.chkPowerAlTemp_Atenuacion.TabIndex = 166
        Me.chkPowerAlTemp_Atenuacion.Text = "Atenuación LEDS por sobretemperatura (%)"
        Me.chkPowerAlTemp_Atenuacion.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkPowerAlTemp_Atenuacion.UseVisualStyleBackColor = True
        '
        'nudPowerAlarmaTemperatura
        '
        Me.nudPowerAlarmaTemperatura.DecimalPlaces = 1
        Me.nudPowerAlarmaTemperatura.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerAlarmaTemperatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerAlarmaTemperatura.Location = New System.Drawing.Point(302, 45)
        Me.nudPowerAlarmaTemperatura.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudPowerAlarmaTemperatura.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPowerAlarmaTemperatura.Name = "nudPowerAlarmaTemperatura"
        Me.nudPowerAlarmaTemperatura.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerAlarmaTemperatura.TabIndex = 165
        Me.nudPowerAlarmaTemperatura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPowerAlarmaTemperatura.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(22, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(274, 30)
        Me.Label13.TabIndex = 155
        Me.Label13.Text = "Se dará alarma de temperatura al superar (ºC)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxAlarmaBateria
        '
        Me.gboxAlarmaBateria.BackColor = System.Drawing.Color.Transparent
        Me.gboxAlarmaBateria.Border = New System.Windows.Forms.Padding(12)
        Me.gboxAlarmaBateria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAlarmaBateria.Controls.Add(Me.nudPowerRitmoSecundario)
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerRitmoSecundario)
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerAlBat_Comunicaciones)
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerAlBat_Display)
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerAlBat_GPS)
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerAlBat_BT)
        Me.gboxAlarmaBateria.Controls.Add(Me.nudPowerAlBat_Atenuacion)
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerAlBat_Atenuacion)
        Me.gboxAlarmaBateria.Controls.Add(Me.Label15)
        Me.gboxAlarmaBateria.CornerRadius = 15
        Me.gboxAlarmaBateria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAlarmaBateria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAlarmaBateria.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.Location = New System.Drawing.Point(6, 14)
        Me.gboxAlarmaBateria.Name = "gboxAlarmaBateria"
        Me.gboxAlarmaBateria.Size = New System.Drawing.Size(460, 229)
        Me.gboxAlarmaBateria.TabIndex = 216
        Me.gboxAlarmaBateria.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.ThemeStyle.BorderThickness = 3
        Me.gboxAlarmaBateria.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudPowerRitmoSecundario
        '
        Me.nudPowerRitmoSecundario.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerRitmoSecundario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerRitmoSecundario.Location = New System.Drawing.Point(232, 24)
        Me.nudPowerRitmoSecundario.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nudPowerRitmoSecundario.Name = "nudPowerRitmoSecundario"
        Me.nudPowerRitmoSecundario.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerRitmoSecundario.TabIndex = 166
        Me.nudPowerRitmoSecundario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPowerRitmoSecundario
        '
        Me.chkPowerRitmoSecundario.AutoSize = True
        Me.chkPowerRitmoSecundario.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerRitmoSecundario.Location = New System.Drawing.Point(66, 27)
        Me.chkPowerRitmoSecundario.Name = "chkPowerRitmoSecundario"
        Me.chkPowerRitmoSecundario.Size = New System.Drawing.Size(162, 18)
        Me.chkPowerRitmoSecundario.TabIndex = 165
        Me.chkPowerRitmoSecundario.Text = "Secondary Flash Code nº"
        Me.chkPowerRitmoSecundario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerRitmoSecundario.UseVisualStyleBackColor = True
        '
        'chkPowerAlBat_Comunicaciones
        '
        Me.chkPowerAlBat_Comunicaciones.AutoSize = True
        Me.chkPowerAlBat_Comunicaciones.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlBat_Comunicaciones.Location = New System.Drawing.Point(66, 173)
        Me.chkPowerAlBat_Comunicaciones.Name = "chkPowerAlBat_Comunicaciones"
        Me.chkPowerAlBat_Comunicaciones.Size = New System.Drawing.Size(292, 18)
        Me.chkPowerAlBat_Comunicaciones.TabIndex = 164
        Me.chkPowerAlBat_Comunicaciones.Text = "Desactivar comunicaciones externas (AIS, GSM...)"
        Me.chkPowerAlBat_Comunicaciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerAlBat_Comunicaciones.UseVisualStyleBackColor = True
        '
        'chkPowerAlBat_Display
        '
        Me.chkPowerAlBat_Display.AutoSize = True
        Me.chkPowerAlBat_Display.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlBat_Display.Location = New System.Drawing.Point(66, 149)
        Me.chkPowerAlBat_Display.Name = "chkPowerAlBat_Display"
        Me.chkPowerAlBat_Display.Size = New System.Drawing.Size(126, 18)
        Me.chkPowerAlBat_Display.TabIndex = 163
        Me.chkPowerAlBat_Display.Text = "Desactivar Display"
        Me.chkPowerAlBat_Display.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerAlBat_Display.UseVisualStyleBackColor = True
        '
        'chkPowerAlBat_GPS
        '
        Me.chkPowerAlBat_GPS.AutoSize = True
        Me.chkPowerAlBat_GPS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlBat_GPS.Location = New System.Drawing.Point(66, 126)
        Me.chkPowerAlBat_GPS.Name = "chkPowerAlBat_GPS"
        Me.chkPowerAlBat_GPS.Size = New System.Drawing.Size(109, 18)
        Me.chkPowerAlBat_GPS.TabIndex = 162
        Me.chkPowerAlBat_GPS.Text = "Desactivar GPS"
        Me.chkPowerAlBat_GPS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerAlBat_GPS.UseVisualStyleBackColor = True
        '
        'chkPowerAlBat_BT
        '
        Me.chkPowerAlBat_BT.AutoSize = True
        Me.chkPowerAlBat_BT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlBat_BT.Location = New System.Drawing.Point(66, 103)
        Me.chkPowerAlBat_BT.Name = "chkPowerAlBat_BT"
        Me.chkPowerAlBat_BT.Size = New System.Drawing.Size(138, 18)
        Me.chkPowerAlBat_BT.TabIndex = 161
        Me.chkPowerAlBat_BT.Text = "Desactivar Bluetooth"
        Me.chkPowerAlBat_BT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerAlBat_BT.UseVisualStyleBackColor = True
        '
        'nudPowerAlBat_Atenuacion
        '
        Me.nudPowerAlBat_Atenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerAlBat_Atenuacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerAlBat_Atenuacion.Location = New System.Drawing.Point(307, 78)
        Me.nudPowerAlBat_Atenuacion.Name = "nudPowerAlBat_Atenuacion"
        Me.nudPowerAlBat_Atenuacion.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerAlBat_Atenuacion.TabIndex = 160
        Me.nudPowerAlBat_Atenuacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPowerAlBat_Atenuacion
        '
        Me.chkPowerAlBat_Atenuacion.AutoSize = True
        Me.chkPowerAlBat_Atenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlBat_Atenuacion.Location = New System.Drawing.Point(66, 80)
        Me.chkPowerAlBat_Atenuacion.Name = "chkPowerAlBat_Atenuacion"
        Me.chkPowerAlBat_Atenuacion.Size = New System.Drawing.Size(238, 18)
        Me.chkPowerAlBat_Atenuacion.TabIndex = 159
        Me.chkPowerAlBat_Atenuacion.Text = "Reducción de consumo automática (%)"
        Me.chkPowerAlBat_Atenuacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerAlBat_Atenuacion.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(40, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(223, 25)
        Me.Label15.TabIndex = 158
        Me.Label15.Text = "En caso de alarma por batería baja:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GradientPanelExt1
        '
        Me.GradientPanelExt1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanelExt1.Border = New System.Windows.Forms.Padding(12)
        Me.GradientPanelExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanelExt1.CornerRadius = 15
        Me.GradientPanelExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradientPanelExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.GradientPanelExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.Location = New System.Drawing.Point(825, 551)
        Me.GradientPanelExt1.Name = "GradientPanelExt1"
        Me.GradientPanelExt1.Size = New System.Drawing.Size(262, 82)
        Me.GradientPanelExt1.TabIndex = 215
        Me.GradientPanelExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.ThemeStyle.BorderThickness = 3
        Me.GradientPanelExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.Visible = False
        '
        'gboxPowerInformacion
        '
        Me.gboxPowerInformacion.BackColor = System.Drawing.Color.Transparent
        Me.gboxPowerInformacion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxPowerInformacion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxPowerInformacion.Controls.Add(Me.Label24)
        Me.gboxPowerInformacion.Controls.Add(Me.nudRitmoCeroActivado)
        Me.gboxPowerInformacion.Controls.Add(Me.txtPowerBateriaAh)
        Me.gboxPowerInformacion.Controls.Add(Me.Label4)
        Me.gboxPowerInformacion.Controls.Add(Me.Label18)
        Me.gboxPowerInformacion.Controls.Add(Me.txtPowerPWM)
        Me.gboxPowerInformacion.Controls.Add(Me.pnlRitmosPowerBank)
        Me.gboxPowerInformacion.CornerRadius = 15
        Me.gboxPowerInformacion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxPowerInformacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxPowerInformacion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.Location = New System.Drawing.Point(472, 14)
        Me.gboxPowerInformacion.Name = "gboxPowerInformacion"
        Me.gboxPowerInformacion.Size = New System.Drawing.Size(355, 229)
        Me.gboxPowerInformacion.TabIndex = 214
        Me.gboxPowerInformacion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.ThemeStyle.BorderThickness = 3
        Me.gboxPowerInformacion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(18, 183)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(271, 28)
        Me.Label24.TabIndex = 209
        Me.Label24.Text = "Ritmo cero activado (0=NO) , Modo carga=NO (Solo lectura)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'nudRitmoCeroActivado
        '
        Me.nudRitmoCeroActivado.BackColor = System.Drawing.Color.White
        Me.nudRitmoCeroActivado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoCeroActivado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoCeroActivado.Location = New System.Drawing.Point(292, 187)
        Me.nudRitmoCeroActivado.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRitmoCeroActivado.Name = "nudRitmoCeroActivado"
        Me.nudRitmoCeroActivado.ReadOnly = True
        Me.nudRitmoCeroActivado.Size = New System.Drawing.Size(36, 22)
        Me.nudRitmoCeroActivado.TabIndex = 168
        Me.nudRitmoCeroActivado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRitmoCeroActivado.Visible = False
        '
        'txtPowerBateriaAh
        '
        Me.txtPowerBateriaAh.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerBateriaAh.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerBateriaAh.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerBateriaAh.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerBateriaAh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerBateriaAh.CanApplyTheme = False
        Me.txtPowerBateriaAh.CanOverrideStyle = True
        Me.txtPowerBateriaAh.CornerRadius = 3
        Me.txtPowerBateriaAh.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerBateriaAh.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerBateriaAh.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerBateriaAh.Location = New System.Drawing.Point(209, 39)
        Me.txtPowerBateriaAh.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerBateriaAh.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerBateriaAh.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerBateriaAh.Name = "txtPowerBateriaAh"
        Me.txtPowerBateriaAh.ReadOnly = True
        Me.txtPowerBateriaAh.Size = New System.Drawing.Size(97, 22)
        Me.txtPowerBateriaAh.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Default
        Me.txtPowerBateriaAh.TabIndex = 176
        Me.txtPowerBateriaAh.TabStop = False
        Me.txtPowerBateriaAh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerBateriaAh.ThemeName = "Metro"
        Me.txtPowerBateriaAh.ThemesEnabled = False
        Me.txtPowerBateriaAh.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerBateriaAh.ThemeStyle.CornerRadius = 3
        Me.txtPowerBateriaAh.UseBorderColorOnFocus = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(63, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 19)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = "Batería"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(40, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(161, 19)
        Me.Label18.TabIndex = 162
        Me.Label18.Text = "Intensidad LED config (%)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Visible = False
        '
        'txtPowerPWM
        '
        Me.txtPowerPWM.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerPWM.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerPWM.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerPWM.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerPWM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerPWM.CanApplyTheme = False
        Me.txtPowerPWM.CanOverrideStyle = True
        Me.txtPowerPWM.CornerRadius = 3
        Me.txtPowerPWM.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerPWM.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerPWM.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerPWM.Location = New System.Drawing.Point(209, 68)
        Me.txtPowerPWM.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerPWM.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerPWM.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerPWM.Name = "txtPowerPWM"
        Me.txtPowerPWM.ReadOnly = True
        Me.txtPowerPWM.Size = New System.Drawing.Size(97, 22)
        Me.txtPowerPWM.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Default
        Me.txtPowerPWM.TabIndex = 208
        Me.txtPowerPWM.TabStop = False
        Me.txtPowerPWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerPWM.ThemeName = "Metro"
        Me.txtPowerPWM.ThemesEnabled = False
        Me.txtPowerPWM.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerPWM.ThemeStyle.CornerRadius = 3
        Me.txtPowerPWM.UseBorderColorOnFocus = True
        Me.txtPowerPWM.Visible = False
        '
        'pnlRitmosPowerBank
        '
        Me.pnlRitmosPowerBank.Controls.Add(Me.lblPowerPotenciaPowerBank)
        Me.pnlRitmosPowerBank.Controls.Add(Me.cmbPowerTipoPowerBank)
        Me.pnlRitmosPowerBank.Controls.Add(Me.Label9)
        Me.pnlRitmosPowerBank.Controls.Add(Me.lblPotenciaPowerBank)
        Me.pnlRitmosPowerBank.Location = New System.Drawing.Point(18, 123)
        Me.pnlRitmosPowerBank.Name = "pnlRitmosPowerBank"
        Me.pnlRitmosPowerBank.Size = New System.Drawing.Size(317, 59)
        Me.pnlRitmosPowerBank.TabIndex = 204
        Me.pnlRitmosPowerBank.Visible = False
        '
        'lblPowerPotenciaPowerBank
        '
        Me.lblPowerPotenciaPowerBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerPotenciaPowerBank.Location = New System.Drawing.Point(275, 34)
        Me.lblPowerPotenciaPowerBank.Name = "lblPowerPotenciaPowerBank"
        Me.lblPowerPotenciaPowerBank.Size = New System.Drawing.Size(38, 20)
        Me.lblPowerPotenciaPowerBank.TabIndex = 221
        Me.lblPowerPotenciaPowerBank.Text = "35.99"
        Me.lblPowerPotenciaPowerBank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPowerPotenciaPowerBank.Visible = False
        '
        'cmbPowerTipoPowerBank
        '
        Me.cmbPowerTipoPowerBank.AllowDropDownResize = False
        Me.cmbPowerTipoPowerBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbPowerTipoPowerBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPowerTipoPowerBank.Location = New System.Drawing.Point(130, 3)
        Me.cmbPowerTipoPowerBank.Name = "cmbPowerTipoPowerBank"
        Me.cmbPowerTipoPowerBank.Size = New System.Drawing.Size(148, 27)
        Me.cmbPowerTipoPowerBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbPowerTipoPowerBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbPowerTipoPowerBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbPowerTipoPowerBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPowerTipoPowerBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPowerTipoPowerBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbPowerTipoPowerBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPowerTipoPowerBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPowerTipoPowerBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbPowerTipoPowerBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPowerTipoPowerBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbPowerTipoPowerBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPowerTipoPowerBank.TabIndex = 171
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 19)
        Me.Label9.TabIndex = 141
        Me.Label9.Text = "Tipo power bank"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPotenciaPowerBank
        '
        Me.lblPotenciaPowerBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotenciaPowerBank.Location = New System.Drawing.Point(2, 34)
        Me.lblPotenciaPowerBank.Name = "lblPotenciaPowerBank"
        Me.lblPotenciaPowerBank.Size = New System.Drawing.Size(268, 19)
        Me.lblPotenciaPowerBank.TabIndex = 162
        Me.lblPotenciaPowerBank.Text = "(Solo visible PRO)     Potencia adicional (W)"
        Me.lblPotenciaPowerBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPotenciaPowerBank.Visible = False
        '
        'tabSolar
        '
        Me.tabSolar.Controls.Add(Me.pnlMF20Solar)
        Me.tabSolar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabSolar.Image = Nothing
        Me.tabSolar.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabSolar.Location = New System.Drawing.Point(2, 34)
        Me.tabSolar.Name = "tabSolar"
        Me.tabSolar.ShowCloseButton = True
        Me.tabSolar.Size = New System.Drawing.Size(852, 510)
        Me.tabSolar.TabIndex = 4
        Me.tabSolar.TabVisible = False
        Me.tabSolar.Text = "SOLAR"
        Me.tabSolar.ThemesEnabled = True
        '
        'pnlMF20Solar
        '
        Me.pnlMF20Solar.Controls.Add(Me.pnlSolar8)
        Me.pnlMF20Solar.Controls.Add(Me.picImagenBalizaSolar)
        Me.pnlMF20Solar.Controls.Add(Me.pnlWarningSolarAvisoOut)
        Me.pnlMF20Solar.Controls.Add(Me.gboxSolar4)
        Me.pnlMF20Solar.Controls.Add(Me.gboxSolar3)
        Me.pnlMF20Solar.Controls.Add(Me.lblWavgNoche)
        Me.pnlMF20Solar.Controls.Add(Me.lblWavgDia)
        Me.pnlMF20Solar.Controls.Add(Me.gboxSolar2)
        Me.pnlMF20Solar.Controls.Add(Me.gboxSolar1)
        Me.pnlMF20Solar.Controls.Add(Me.pnlSolar12)
        Me.pnlMF20Solar.Controls.Add(Me.btnRitmosVerificarSolar)
        Me.pnlMF20Solar.Controls.Add(Me.pnlSolar5)
        Me.pnlMF20Solar.Controls.Add(Me.pnlSolar4)
        Me.pnlMF20Solar.Controls.Add(Me.lblMf20Solar_Modelo)
        Me.pnlMF20Solar.Controls.Add(Me.pnlAuxFondo)
        Me.pnlMF20Solar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMF20Solar.Location = New System.Drawing.Point(0, 0)
        Me.pnlMF20Solar.Name = "pnlMF20Solar"
        Me.pnlMF20Solar.Size = New System.Drawing.Size(852, 510)
        Me.pnlMF20Solar.TabIndex = 230
        '
        'pnlSolar8
        '
        Me.pnlSolar8.BackColor = System.Drawing.Color.White
        Me.pnlSolar8.Controls.Add(Me.lblWmax)
        Me.pnlSolar8.Controls.Add(Me.lblWavg24)
        Me.pnlSolar8.Location = New System.Drawing.Point(701, 344)
        Me.pnlSolar8.Name = "pnlSolar8"
        Me.pnlSolar8.Size = New System.Drawing.Size(148, 51)
        Me.pnlSolar8.TabIndex = 245
        '
        'lblWmax
        '
        Me.lblWmax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWmax.BackColor = System.Drawing.Color.White
        Me.lblWmax.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWmax.Location = New System.Drawing.Point(0, 6)
        Me.lblWmax.Name = "lblWmax"
        Me.lblWmax.Size = New System.Drawing.Size(148, 14)
        Me.lblWmax.TabIndex = 241
        Me.lblWmax.Text = "Wmax = "
        Me.lblWmax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWavg24
        '
        Me.lblWavg24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWavg24.BackColor = System.Drawing.Color.White
        Me.lblWavg24.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWavg24.Location = New System.Drawing.Point(0, 28)
        Me.lblWavg24.Name = "lblWavg24"
        Me.lblWavg24.Size = New System.Drawing.Size(148, 19)
        Me.lblWavg24.TabIndex = 241
        Me.lblWavg24.Text = "Wavg = "
        Me.lblWavg24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWavg24.Visible = False
        '
        'picImagenBalizaSolar
        '
        Me.picImagenBalizaSolar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picImagenBalizaSolar.BackColor = System.Drawing.Color.White
        Me.picImagenBalizaSolar.Location = New System.Drawing.Point(701, 169)
        Me.picImagenBalizaSolar.Name = "picImagenBalizaSolar"
        Me.picImagenBalizaSolar.Size = New System.Drawing.Size(148, 148)
        Me.picImagenBalizaSolar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImagenBalizaSolar.TabIndex = 239
        Me.picImagenBalizaSolar.TabStop = False
        '
        'pnlWarningSolarAvisoOut
        '
        Me.pnlWarningSolarAvisoOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlWarningSolarAvisoOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlWarningSolarAvisoOut.Controls.Add(Me.lblWarningPowerInfo3)
        Me.pnlWarningSolarAvisoOut.Location = New System.Drawing.Point(3, 472)
        Me.pnlWarningSolarAvisoOut.Name = "pnlWarningSolarAvisoOut"
        Me.pnlWarningSolarAvisoOut.Size = New System.Drawing.Size(846, 33)
        Me.pnlWarningSolarAvisoOut.TabIndex = 254
        Me.pnlWarningSolarAvisoOut.Visible = False
        '
        'lblWarningPowerInfo3
        '
        Me.lblWarningPowerInfo3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWarningPowerInfo3.BackColor = System.Drawing.Color.White
        Me.lblWarningPowerInfo3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarningPowerInfo3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblWarningPowerInfo3.Location = New System.Drawing.Point(1, 1)
        Me.lblWarningPowerInfo3.Name = "lblWarningPowerInfo3"
        Me.lblWarningPowerInfo3.Size = New System.Drawing.Size(844, 31)
        Me.lblWarningPowerInfo3.TabIndex = 247
        Me.lblWarningPowerInfo3.Text = "The current system configuration is invalid."
        Me.lblWarningPowerInfo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gboxSolar4
        '
        Me.gboxSolar4.BackColor = System.Drawing.Color.Transparent
        Me.gboxSolar4.Border = New System.Windows.Forms.Padding(12)
        Me.gboxSolar4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxSolar4.Controls.Add(Me.lblAutonomia)
        Me.gboxSolar4.Controls.Add(Me.lblSobredimension)
        Me.gboxSolar4.Controls.Add(Me.picBoxInfoSolar)
        Me.gboxSolar4.CornerRadius = 15
        Me.gboxSolar4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxSolar4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar4.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxSolar4.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar4.Location = New System.Drawing.Point(15, 397)
        Me.gboxSolar4.Name = "gboxSolar4"
        Me.gboxSolar4.Size = New System.Drawing.Size(555, 76)
        Me.gboxSolar4.TabIndex = 253
        Me.gboxSolar4.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar4.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar4.ThemeStyle.BorderThickness = 3
        Me.gboxSolar4.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'lblAutonomia
        '
        Me.lblAutonomia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAutonomia.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblAutonomia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutonomia.Location = New System.Drawing.Point(333, 29)
        Me.lblAutonomia.Name = "lblAutonomia"
        Me.lblAutonomia.Size = New System.Drawing.Size(188, 25)
        Me.lblAutonomia.TabIndex = 241
        Me.lblAutonomia.Text = "Autonomía (días) = "
        Me.lblAutonomia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSobredimension
        '
        Me.lblSobredimension.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblSobredimension.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSobredimension.Location = New System.Drawing.Point(75, 29)
        Me.lblSobredimension.Name = "lblSobredimension"
        Me.lblSobredimension.Size = New System.Drawing.Size(158, 25)
        Me.lblSobredimension.TabIndex = 242
        Me.lblSobredimension.Text = "ALR ="
        Me.lblSobredimension.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picBoxInfoSolar
        '
        Me.picBoxInfoSolar.Image = Global.elnevo.My.Resources.Resources.icoAweInfo
        Me.picBoxInfoSolar.Location = New System.Drawing.Point(39, 27)
        Me.picBoxInfoSolar.Name = "picBoxInfoSolar"
        Me.picBoxInfoSolar.Size = New System.Drawing.Size(30, 29)
        Me.picBoxInfoSolar.TabIndex = 244
        Me.picBoxInfoSolar.TabStop = False
        '
        'gboxSolar3
        '
        Me.gboxSolar3.BackColor = System.Drawing.Color.Transparent
        Me.gboxSolar3.Border = New System.Windows.Forms.Padding(12)
        Me.gboxSolar3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxSolar3.Controls.Add(Me.picRitmoInfo2)
        Me.gboxSolar3.Controls.Add(Me.pnlSolar7)
        Me.gboxSolar3.Controls.Add(Me.nudRitmoSeleccionado2)
        Me.gboxSolar3.Controls.Add(Me.Label29)
        Me.gboxSolar3.CornerRadius = 15
        Me.gboxSolar3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxSolar3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxSolar3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar3.Location = New System.Drawing.Point(576, 6)
        Me.gboxSolar3.Name = "gboxSolar3"
        Me.gboxSolar3.Size = New System.Drawing.Size(330, 165)
        Me.gboxSolar3.TabIndex = 252
        Me.gboxSolar3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSolar3.ThemeStyle.BorderThickness = 3
        Me.gboxSolar3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'picRitmoInfo2
        '
        Me.picRitmoInfo2.Image = Global.elnevo.My.Resources.Resources.icoAweInfo
        Me.picRitmoInfo2.Location = New System.Drawing.Point(28, 24)
        Me.picRitmoInfo2.Name = "picRitmoInfo2"
        Me.picRitmoInfo2.Size = New System.Drawing.Size(30, 29)
        Me.picRitmoInfo2.TabIndex = 243
        Me.picRitmoInfo2.TabStop = False
        '
        'pnlSolar7
        '
        Me.pnlSolar7.BackColor = System.Drawing.Color.White
        Me.pnlSolar7.Controls.Add(Me.pnlSolar6)
        Me.pnlSolar7.Location = New System.Drawing.Point(21, 53)
        Me.pnlSolar7.Name = "pnlSolar7"
        Me.pnlSolar7.Size = New System.Drawing.Size(290, 94)
        Me.pnlSolar7.TabIndex = 242
        '
        'pnlSolar6
        '
        Me.pnlSolar6.BackColor = System.Drawing.Color.White
    End Sub

End Class
