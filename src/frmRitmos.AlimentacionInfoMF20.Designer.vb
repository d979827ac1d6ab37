Partial Class frmRitmos
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'nudSecMn3_Diurno
        '
        Me.nudSecMn3_Diurno.TabIndex = 246
        Me.nudSecMn3_Diurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSecCd3_Diurno
        '
        Me.nudSecCd3_Diurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecCd3_Diurno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecCd3_Diurno.Location = New System.Drawing.Point(0, 51)
        Me.nudSecCd3_Diurno.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudSecCd3_Diurno.Name = "nudSecCd3_Diurno"
        Me.nudSecCd3_Diurno.Size = New System.Drawing.Size(87, 22)
        Me.nudSecCd3_Diurno.TabIndex = 247
        Me.nudSecCd3_Diurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(108, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(86, 19)
        Me.Label43.TabIndex = 253
        Me.Label43.Text = "NOCTURNO"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(7, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 19)
        Me.Label45.TabIndex = 249
        Me.Label45.Text = "Alcance (MN)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudSecMn3_Nocturno
        '
        Me.nudSecMn3_Nocturno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSecMn3_Nocturno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecMn3_Nocturno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecMn3_Nocturno.Location = New System.Drawing.Point(108, 19)
        Me.nudSecMn3_Nocturno.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudSecMn3_Nocturno.Name = "nudSecMn3_Nocturno"
        Me.nudSecMn3_Nocturno.Size = New System.Drawing.Size(86, 22)
        Me.nudSecMn3_Nocturno.TabIndex = 250
        Me.nudSecMn3_Nocturno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSecCd3_Nocturno
        '
        Me.nudSecCd3_Nocturno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSecCd3_Nocturno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudSecCd3_Nocturno.Location = New System.Drawing.Point(108, 47)
        Me.nudSecCd3_Nocturno.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudSecCd3_Nocturno.Name = "nudSecCd3_Nocturno"
        Me.nudSecCd3_Nocturno.Size = New System.Drawing.Size(87, 22)
        Me.nudSecCd3_Nocturno.TabIndex = 251
        Me.nudSecCd3_Nocturno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(7, 49)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(96, 19)
        Me.Label46.TabIndex = 252
        Me.Label46.Text = "I efectiva (Cd)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxMf20_powerSupply
        '
        Me.gboxMf20_powerSupply.BackColor = System.Drawing.Color.Transparent
        Me.gboxMf20_powerSupply.Border = New System.Windows.Forms.Padding(12)
        Me.gboxMf20_powerSupply.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_powerSupply.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxMf20_powerSupply.Controls.Add(Me.pnlMF20Tipos)
        Me.gboxMf20_powerSupply.Controls.Add(Me.txtPowerInfo_TensionTabla)
        Me.gboxMf20_powerSupply.CornerRadius = 15
        Me.gboxMf20_powerSupply.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxMf20_powerSupply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_powerSupply.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxMf20_powerSupply.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_powerSupply.Location = New System.Drawing.Point(103, 190)
        Me.gboxMf20_powerSupply.Name = "gboxMf20_powerSupply"
        Me.gboxMf20_powerSupply.Size = New System.Drawing.Size(460, 237)
        Me.gboxMf20_powerSupply.TabIndex = 218
        Me.gboxMf20_powerSupply.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_powerSupply.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_powerSupply.ThemeStyle.BorderThickness = 3
        Me.gboxMf20_powerSupply.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_powerSupply.Visible = False
        '
        'pnlMF20Tipos
        '
        Me.pnlMF20Tipos.Controls.Add(Me.lblTipoAlimentacion)
        Me.pnlMF20Tipos.Controls.Add(Me.cmbMF20_NominalDCinput)
        Me.pnlMF20Tipos.Controls.Add(Me.Label7)
        Me.pnlMF20Tipos.Controls.Add(Me.cmbMF20_TipoAlimentacion)
        Me.pnlMF20Tipos.Controls.Add(Me.lblTipoBateria)
        Me.pnlMF20Tipos.Controls.Add(Me.cmbMF20_TipoBateria)
        Me.pnlMF20Tipos.Controls.Add(Me.picBoxInfoPowerType)
        Me.pnlMF20Tipos.Location = New System.Drawing.Point(53, 59)
        Me.pnlMF20Tipos.Name = "pnlMF20Tipos"
        Me.pnlMF20Tipos.Size = New System.Drawing.Size(349, 141)
        Me.pnlMF20Tipos.TabIndex = 215
        Me.pnlMF20Tipos.Visible = False
        '
        'lblTipoAlimentacion
        '
        Me.lblTipoAlimentacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoAlimentacion.Location = New System.Drawing.Point(14, 46)
        Me.lblTipoAlimentacion.Name = "lblTipoAlimentacion"
        Me.lblTipoAlimentacion.Size = New System.Drawing.Size(122, 22)
        Me.lblTipoAlimentacion.TabIndex = 176
        Me.lblTipoAlimentacion.Text = "Power type"
        Me.lblTipoAlimentacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMF20_NominalDCinput
        '
        Me.cmbMF20_NominalDCinput.AllowDropDownResize = False
        Me.cmbMF20_NominalDCinput.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20_NominalDCinput.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_NominalDCinput.Location = New System.Drawing.Point(142, 11)
        Me.cmbMF20_NominalDCinput.Name = "cmbMF20_NominalDCinput"
        Me.cmbMF20_NominalDCinput.Size = New System.Drawing.Size(169, 27)
        Me.cmbMF20_NominalDCinput.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20_NominalDCinput.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20_NominalDCinput.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20_NominalDCinput.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_NominalDCinput.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_NominalDCinput.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20_NominalDCinput.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_NominalDCinput.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_NominalDCinput.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20_NominalDCinput.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_NominalDCinput.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20_NominalDCinput.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_NominalDCinput.TabIndex = 175
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 22)
        Me.Label7.TabIndex = 174
        Me.Label7.Text = "Nominal DC Input"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMF20_TipoAlimentacion
        '
        Me.cmbMF20_TipoAlimentacion.AllowDropDownResize = False
        Me.cmbMF20_TipoAlimentacion.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20_TipoAlimentacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_TipoAlimentacion.Location = New System.Drawing.Point(142, 46)
        Me.cmbMF20_TipoAlimentacion.Name = "cmbMF20_TipoAlimentacion"
        Me.cmbMF20_TipoAlimentacion.Size = New System.Drawing.Size(169, 27)
        Me.cmbMF20_TipoAlimentacion.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20_TipoAlimentacion.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20_TipoAlimentacion.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20_TipoAlimentacion.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_TipoAlimentacion.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_TipoAlimentacion.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20_TipoAlimentacion.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_TipoAlimentacion.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_TipoAlimentacion.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20_TipoAlimentacion.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_TipoAlimentacion.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20_TipoAlimentacion.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_TipoAlimentacion.TabIndex = 173
        '
        'lblTipoBateria
        '
        Me.lblTipoBateria.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoBateria.Location = New System.Drawing.Point(14, 82)
        Me.lblTipoBateria.Name = "lblTipoBateria"
        Me.lblTipoBateria.Size = New System.Drawing.Size(122, 22)
        Me.lblTipoBateria.TabIndex = 171
        Me.lblTipoBateria.Text = "Tipo batería"
        Me.lblTipoBateria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMF20_TipoBateria
        '
        Me.cmbMF20_TipoBateria.AllowDropDownResize = False
        Me.cmbMF20_TipoBateria.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20_TipoBateria.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_TipoBateria.Location = New System.Drawing.Point(142, 82)
        Me.cmbMF20_TipoBateria.Name = "cmbMF20_TipoBateria"
        Me.cmbMF20_TipoBateria.Size = New System.Drawing.Size(169, 27)
        Me.cmbMF20_TipoBateria.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20_TipoBateria.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20_TipoBateria.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20_TipoBateria.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_TipoBateria.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_TipoBateria.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20_TipoBateria.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_TipoBateria.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20_TipoBateria.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20_TipoBateria.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_TipoBateria.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20_TipoBateria.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20_TipoBateria.TabIndex = 172
        '
        'picBoxInfoPowerType
        '
        Me.picBoxInfoPowerType.Image = My.Resources.Resources.icoAweInfo
        Me.picBoxInfoPowerType.Location = New System.Drawing.Point(313, 46)
        Me.picBoxInfoPowerType.Name = "picBoxInfoPowerType"
        Me.picBoxInfoPowerType.Size = New System.Drawing.Size(30, 29)
        Me.picBoxInfoPowerType.TabIndex = 244
        Me.picBoxInfoPowerType.TabStop = False
        Me.picBoxInfoPowerType.Visible = False
        '
        'txtPowerInfo_TensionTabla
        '
        Me.txtPowerInfo_TensionTabla.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerInfo_TensionTabla.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerInfo_TensionTabla.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerInfo_TensionTabla.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerInfo_TensionTabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerInfo_TensionTabla.CanApplyTheme = False
        Me.txtPowerInfo_TensionTabla.CanOverrideStyle = True
        Me.txtPowerInfo_TensionTabla.CornerRadius = 3
        Me.txtPowerInfo_TensionTabla.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerInfo_TensionTabla.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerInfo_TensionTabla.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerInfo_TensionTabla.Location = New System.Drawing.Point(376, 29)
        Me.txtPowerInfo_TensionTabla.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerInfo_TensionTabla.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerInfo_TensionTabla.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerInfo_TensionTabla.Name = "txtPowerInfo_TensionTabla"
        Me.txtPowerInfo_TensionTabla.ReadOnly = True
        Me.txtPowerInfo_TensionTabla.Size = New System.Drawing.Size(53, 22)
        Me.txtPowerInfo_TensionTabla.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerInfo_TensionTabla.TabIndex = 211
        Me.txtPowerInfo_TensionTabla.TabStop = False
        Me.txtPowerInfo_TensionTabla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerInfo_TensionTabla.ThemeName = "Metro"
        Me.txtPowerInfo_TensionTabla.ThemesEnabled = False
        Me.txtPowerInfo_TensionTabla.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerInfo_TensionTabla.ThemeStyle.CornerRadius = 3
        Me.txtPowerInfo_TensionTabla.UseBorderColorOnFocus = True
        Me.txtPowerInfo_TensionTabla.Visible = False
        '
        'gboxMf20_info
        '
        Me.gboxMf20_info.BackColor = System.Drawing.Color.Transparent
        Me.gboxMf20_info.Border = New System.Windows.Forms.Padding(12)
        Me.gboxMf20_info.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxMf20_info.Controls.Add(Me.pnlWarningPowerInfo)
        Me.gboxMf20_info.Controls.Add(Me.btnRitmosNoche)
        Me.gboxMf20_info.Controls.Add(Me.btnRitmosDia)
        Me.gboxMf20_info.Controls.Add(Me.txtLedPowerDiurno)
        Me.gboxMf20_info.Controls.Add(Me.txtLedPowerNocturno)
        Me.gboxMf20_info.Controls.Add(Me.txtPowerMF20_LimTermico)
        Me.gboxMf20_info.Controls.Add(Me.Label40)
        Me.gboxMf20_info.Controls.Add(Me.txtPowerMF20_5)
        Me.gboxMf20_info.Controls.Add(Me.txtPowerMF20_4)
        Me.gboxMf20_info.Controls.Add(Me.txtPowerMF20_3)
        Me.gboxMf20_info.Controls.Add(Me.txtPowerMF20_2)
        Me.gboxMf20_info.Controls.Add(Me.txtPowerMF20_1)
        Me.gboxMf20_info.Controls.Add(Me.Label25)
        Me.gboxMf20_info.Controls.Add(Me.Label21)
        Me.gboxMf20_info.Controls.Add(Me.Label20)
        Me.gboxMf20_info.Controls.Add(Me.Label16)
        Me.gboxMf20_info.Controls.Add(Me.Label14)
        Me.gboxMf20_info.CornerRadius = 15
        Me.gboxMf20_info.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxMf20_info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_info.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxMf20_info.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_info.Location = New System.Drawing.Point(474, 23)
        Me.gboxMf20_info.Name = "gboxMf20_info"
        Me.gboxMf20_info.Size = New System.Drawing.Size(355, 229)
        Me.gboxMf20_info.TabIndex = 215
        Me.gboxMf20_info.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_info.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_info.ThemeStyle.BorderThickness = 3
        Me.gboxMf20_info.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20_info.Visible = False
        '
        'pnlWarningPowerInfo
        '
        Me.pnlWarningPowerInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlWarningPowerInfo.Controls.Add(Me.lblWarningPowerInfo0)
        Me.pnlWarningPowerInfo.Location = New System.Drawing.Point(33, 176)
        Me.pnlWarningPowerInfo.Name = "pnlWarningPowerInfo"
        Me.pnlWarningPowerInfo.Size = New System.Drawing.Size(216, 30)
        Me.pnlWarningPowerInfo.TabIndex = 231
        Me.pnlWarningPowerInfo.Visible = False
        '
        'lblWarningPowerInfo0
        '
        Me.lblWarningPowerInfo0.BackColor = System.Drawing.Color.White
        Me.lblWarningPowerInfo0.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarningPowerInfo0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblWarningPowerInfo0.Location = New System.Drawing.Point(1, 1)
        Me.lblWarningPowerInfo0.Name = "lblWarningPowerInfo0"
        Me.lblWarningPowerInfo0.Size = New System.Drawing.Size(214, 28)
        Me.lblWarningPowerInfo0.TabIndex = 230
        Me.lblWarningPowerInfo0.Text = "The current Flash code setting is not valid."
        Me.lblWarningPowerInfo0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnRitmosNoche
        '
        Me.btnRitmosNoche.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosNoche.AutoEllipsis = True
        Me.btnRitmosNoche.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosNoche.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosNoche.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosNoche.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosNoche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosNoche.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosNoche.ForeColor = System.Drawing.Color.White
        Me.btnRitmosNoche.IconChar = FontAwesome.Sharp.IconChar.Moon
        Me.btnRitmosNoche.IconColor = System.Drawing.Color.White
        Me.btnRitmosNoche.IconSize = 25
        Me.btnRitmosNoche.Location = New System.Drawing.Point(256, 176)
        Me.btnRitmosNoche.Name = "btnRitmosNoche"
        Me.btnRitmosNoche.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnRitmosNoche.Rotation = 0R
        Me.btnRitmosNoche.Size = New System.Drawing.Size(30, 30)
        Me.btnRitmosNoche.TabIndex = 228
        Me.btnRitmosNoche.Tag = "1"
        Me.btnRitmosNoche.UseVisualStyleBackColor = False
        '
        'btnRitmosDia
        '
        Me.btnRitmosDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosDia.AutoEllipsis = True
        Me.btnRitmosDia.BackColor = System.Drawing.Color.White
        Me.btnRitmosDia.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosDia.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosDia.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosDia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosDia.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosDia.ForeColor = System.Drawing.Color.White
        Me.btnRitmosDia.IconChar = FontAwesome.Sharp.IconChar.Sun
        Me.btnRitmosDia.IconColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosDia.IconSize = 25
        Me.btnRitmosDia.Location = New System.Drawing.Point(292, 176)
        Me.btnRitmosDia.Name = "btnRitmosDia"
        Me.btnRitmosDia.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnRitmosDia.Rotation = 0R
        Me.btnRitmosDia.Size = New System.Drawing.Size(30, 30)
        Me.btnRitmosDia.TabIndex = 227
        Me.btnRitmosDia.Tag = "0"
        Me.btnRitmosDia.UseVisualStyleBackColor = False
        '
        'txtLedPowerDiurno
        '
        Me.txtLedPowerDiurno.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtLedPowerDiurno.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtLedPowerDiurno.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtLedPowerDiurno.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLedPowerDiurno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLedPowerDiurno.CanApplyTheme = False
        Me.txtLedPowerDiurno.CanOverrideStyle = True
        Me.txtLedPowerDiurno.CornerRadius = 3
        Me.txtLedPowerDiurno.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtLedPowerDiurno.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLedPowerDiurno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLedPowerDiurno.Location = New System.Drawing.Point(90, 19)
        Me.txtLedPowerDiurno.Margin = New System.Windows.Forms.Padding(5)
        Me.txtLedPowerDiurno.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLedPowerDiurno.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtLedPowerDiurno.Name = "txtLedPowerDiurno"
        Me.txtLedPowerDiurno.ReadOnly = True
        Me.txtLedPowerDiurno.Size = New System.Drawing.Size(51, 22)
        Me.txtLedPowerDiurno.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtLedPowerDiurno.TabIndex = 225
        Me.txtLedPowerDiurno.TabStop = False
        Me.txtLedPowerDiurno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLedPowerDiurno.ThemeName = "Metro"
        Me.txtLedPowerDiurno.ThemesEnabled = False
        Me.txtLedPowerDiurno.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtLedPowerDiurno.ThemeStyle.CornerRadius = 3
        Me.txtLedPowerDiurno.UseBorderColorOnFocus = True
        Me.txtLedPowerDiurno.Visible = False
        '
        'txtLedPowerNocturno
        '
        Me.txtLedPowerNocturno.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtLedPowerNocturno.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtLedPowerNocturno.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtLedPowerNocturno.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLedPowerNocturno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLedPowerNocturno.CanApplyTheme = False
        Me.txtLedPowerNocturno.CanOverrideStyle = True
        Me.txtLedPowerNocturno.CornerRadius = 3
        Me.txtLedPowerNocturno.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtLedPowerNocturno.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLedPowerNocturno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLedPowerNocturno.Location = New System.Drawing.Point(29, 19)
        Me.txtLedPowerNocturno.Margin = New System.Windows.Forms.Padding(5)
        Me.txtLedPowerNocturno.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtLedPowerNocturno.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtLedPowerNocturno.Name = "txtLedPowerNocturno"
        Me.txtLedPowerNocturno.ReadOnly = True
        Me.txtLedPowerNocturno.Size = New System.Drawing.Size(51, 22)
        Me.txtLedPowerNocturno.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtLedPowerNocturno.TabIndex = 224
        Me.txtLedPowerNocturno.TabStop = False
        Me.txtLedPowerNocturno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLedPowerNocturno.ThemeName = "Metro"
        Me.txtLedPowerNocturno.ThemesEnabled = False
        Me.txtLedPowerNocturno.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtLedPowerNocturno.ThemeStyle.CornerRadius = 3
        Me.txtLedPowerNocturno.UseBorderColorOnFocus = True
        Me.txtLedPowerNocturno.Visible = False
        '
        'txtPowerMF20_LimTermico
        '
        Me.txtPowerMF20_LimTermico.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerMF20_LimTermico.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerMF20_LimTermico.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerMF20_LimTermico.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_LimTermico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerMF20_LimTermico.CanApplyTheme = False
        Me.txtPowerMF20_LimTermico.CanOverrideStyle = True
        Me.txtPowerMF20_LimTermico.CornerRadius = 3
        Me.txtPowerMF20_LimTermico.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerMF20_LimTermico.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_LimTermico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerMF20_LimTermico.Location = New System.Drawing.Point(149, 138)
        Me.txtPowerMF20_LimTermico.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerMF20_LimTermico.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_LimTermico.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerMF20_LimTermico.Name = "txtPowerMF20_LimTermico"
        Me.txtPowerMF20_LimTermico.ReadOnly = True
        Me.txtPowerMF20_LimTermico.Size = New System.Drawing.Size(51, 22)
        Me.txtPowerMF20_LimTermico.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerMF20_LimTermico.TabIndex = 213
        Me.txtPowerMF20_LimTermico.TabStop = False
        Me.txtPowerMF20_LimTermico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerMF20_LimTermico.ThemeName = "Metro"
        Me.txtPowerMF20_LimTermico.ThemesEnabled = False
        Me.txtPowerMF20_LimTermico.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerMF20_LimTermico.ThemeStyle.CornerRadius = 3
        Me.txtPowerMF20_LimTermico.UseBorderColorOnFocus = True
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(19, 141)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(122, 19)
        Me.Label40.TabIndex = 212
        Me.Label40.Text = "Avg Power limit"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPowerMF20_5
        '
        Me.txtPowerMF20_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerMF20_5.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerMF20_5.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerMF20_5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerMF20_5.CanApplyTheme = False
        Me.txtPowerMF20_5.CanOverrideStyle = True
        Me.txtPowerMF20_5.CornerRadius = 3
        Me.txtPowerMF20_5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerMF20_5.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerMF20_5.Location = New System.Drawing.Point(210, 103)
        Me.txtPowerMF20_5.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerMF20_5.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_5.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerMF20_5.Name = "txtPowerMF20_5"
        Me.txtPowerMF20_5.ReadOnly = True
        Me.txtPowerMF20_5.Size = New System.Drawing.Size(51, 22)
        Me.txtPowerMF20_5.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerMF20_5.TabIndex = 223
        Me.txtPowerMF20_5.TabStop = False
        Me.txtPowerMF20_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerMF20_5.ThemeName = "Metro"
        Me.txtPowerMF20_5.ThemesEnabled = False
        Me.txtPowerMF20_5.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerMF20_5.ThemeStyle.CornerRadius = 3
        Me.txtPowerMF20_5.UseBorderColorOnFocus = True
        '
        'txtPowerMF20_4
        '
        Me.txtPowerMF20_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerMF20_4.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerMF20_4.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerMF20_4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerMF20_4.CanApplyTheme = False
        Me.txtPowerMF20_4.CanOverrideStyle = True
        Me.txtPowerMF20_4.CornerRadius = 3
        Me.txtPowerMF20_4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerMF20_4.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerMF20_4.Location = New System.Drawing.Point(149, 103)
        Me.txtPowerMF20_4.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerMF20_4.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_4.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerMF20_4.Name = "txtPowerMF20_4"
        Me.txtPowerMF20_4.ReadOnly = True
        Me.txtPowerMF20_4.Size = New System.Drawing.Size(51, 22)
        Me.txtPowerMF20_4.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerMF20_4.TabIndex = 222
        Me.txtPowerMF20_4.TabStop = False
        Me.txtPowerMF20_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerMF20_4.ThemeName = "Metro"
        Me.txtPowerMF20_4.ThemesEnabled = False
        Me.txtPowerMF20_4.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerMF20_4.ThemeStyle.CornerRadius = 3
        Me.txtPowerMF20_4.UseBorderColorOnFocus = True
        '
        'txtPowerMF20_3
        '
        Me.txtPowerMF20_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerMF20_3.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerMF20_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerMF20_3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerMF20_3.CanApplyTheme = False
        Me.txtPowerMF20_3.CanOverrideStyle = True
        Me.txtPowerMF20_3.CornerRadius = 3
        Me.txtPowerMF20_3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerMF20_3.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerMF20_3.Location = New System.Drawing.Point(271, 68)
        Me.txtPowerMF20_3.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerMF20_3.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_3.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerMF20_3.Name = "txtPowerMF20_3"
        Me.txtPowerMF20_3.ReadOnly = True
        Me.txtPowerMF20_3.Size = New System.Drawing.Size(51, 22)
        Me.txtPowerMF20_3.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerMF20_3.TabIndex = 221
        Me.txtPowerMF20_3.TabStop = False
        Me.txtPowerMF20_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerMF20_3.ThemeName = "Metro"
        Me.txtPowerMF20_3.ThemesEnabled = False
        Me.txtPowerMF20_3.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerMF20_3.ThemeStyle.CornerRadius = 3
        Me.txtPowerMF20_3.UseBorderColorOnFocus = True
        '
        'txtPowerMF20_2
        '
        Me.txtPowerMF20_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerMF20_2.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerMF20_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerMF20_2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerMF20_2.CanApplyTheme = False
        Me.txtPowerMF20_2.CanOverrideStyle = True
        Me.txtPowerMF20_2.CornerRadius = 3
        Me.txtPowerMF20_2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerMF20_2.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerMF20_2.Location = New System.Drawing.Point(210, 68)
        Me.txtPowerMF20_2.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerMF20_2.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_2.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerMF20_2.Name = "txtPowerMF20_2"
        Me.txtPowerMF20_2.ReadOnly = True
        Me.txtPowerMF20_2.Size = New System.Drawing.Size(51, 22)
        Me.txtPowerMF20_2.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerMF20_2.TabIndex = 220
        Me.txtPowerMF20_2.TabStop = False
        Me.txtPowerMF20_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerMF20_2.ThemeName = "Metro"
        Me.txtPowerMF20_2.ThemesEnabled = False
        Me.txtPowerMF20_2.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerMF20_2.ThemeStyle.CornerRadius = 3
        Me.txtPowerMF20_2.UseBorderColorOnFocus = True
        '
        'txtPowerMF20_1
        '
        Me.txtPowerMF20_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerMF20_1.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtPowerMF20_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerMF20_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerMF20_1.CanApplyTheme = False
        Me.txtPowerMF20_1.CanOverrideStyle = True
        Me.txtPowerMF20_1.CornerRadius = 3
        Me.txtPowerMF20_1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerMF20_1.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerMF20_1.Location = New System.Drawing.Point(149, 68)
        Me.txtPowerMF20_1.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerMF20_1.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerMF20_1.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerMF20_1.Name = "txtPowerMF20_1"
        Me.txtPowerMF20_1.ReadOnly = True
        Me.txtPowerMF20_1.Size = New System.Drawing.Size(51, 22)
        Me.txtPowerMF20_1.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerMF20_1.TabIndex = 219
        Me.txtPowerMF20_1.TabStop = False
        Me.txtPowerMF20_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerMF20_1.ThemeName = "Metro"
        Me.txtPowerMF20_1.ThemesEnabled = False
        Me.txtPowerMF20_1.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerMF20_1.ThemeStyle.CornerRadius = 3
        Me.txtPowerMF20_1.UseBorderColorOnFocus = True
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(269, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 19)
        Me.Label25.TabIndex = 218
        Me.Label25.Text = "RLP(%)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(221, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 19)
        Me.Label21.TabIndex = 217
        Me.Label21.Text = "(%)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(160, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(28, 19)
        Me.Label20.TabIndex = 216
        Me.Label20.Text = "(W)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(30, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 19)
        Me.Label16.TabIndex = 215
        Me.Label16.Text = "LED Power"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(22, 106)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(119, 19)
        Me.Label14.TabIndex = 214
        Me.Label14.Text = "Avg LED Power"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRitmosBorrarLog
        '
        Me.btnRitmosBorrarLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosBorrarLog.AutoEllipsis = True
        Me.btnRitmosBorrarLog.BackColor = System.Drawing.Color.White
        Me.btnRitmosBorrarLog.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosBorrarLog.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosBorrarLog.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosBorrarLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosBorrarLog.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosBorrarLog.ForeColor = System.Drawing.Color.White
        Me.btnRitmosBorrarLog.IconChar = FontAwesome.Sharp.IconChar.TrashAlt
        Me.btnRitmosBorrarLog.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosBorrarLog.IconSize = 25
        Me.btnRitmosBorrarLog.Location = New System.Drawing.Point(802, 466)
        Me.btnRitmosBorrarLog.Name = "btnRitmosBorrarLog"
        Me.btnRitmosBorrarLog.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosBorrarLog.Rotation = 0R
        Me.btnRitmosBorrarLog.Size = New System.Drawing.Size(36, 36)
        Me.btnRitmosBorrarLog.TabIndex = 187
        Me.btnRitmosBorrarLog.UseVisualStyleBackColor = False
        '
        'rtxtLogRitmos
        '
        Me.rtxtLogRitmos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rtxtLogRitmos.Location = New System.Drawing.Point(16, 10)
        Me.rtxtLogRitmos.Name = "rtxtLogRitmos"
        Me.rtxtLogRitmos.Size = New System.Drawing.Size(823, 444)
        Me.rtxtLogRitmos.TabIndex = 188
        Me.rtxtLogRitmos.Text = ""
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
        'pnlFondoAzul
        '
        Me.pnlFondoAzul.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlFondoAzul.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoAzul.Controls.Add(Me.tabControl)
        Me.pnlFondoAzul.Location = New System.Drawing.Point(20, 20)
        Me.pnlFondoAzul.Name = "pnlFondoAzul"
        Me.pnlFondoAzul.Size = New System.Drawing.Size(858, 547)
        Me.pnlFondoAzul.TabIndex = 219
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(87, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1112, 706)
        Me.Panel4.TabIndex = 219
        '
        'TabPageAdv3
        '
        Me.TabPageAdv3.Controls.Add(Me.RichTextBox1)
        Me.TabPageAdv3.Controls.Add(Me.IconButton14)
        Me.TabPageAdv3.Image = Nothing
        Me.TabPageAdv3.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabPageAdv3.Location = New System.Drawing.Point(2, 34)
        Me.TabPageAdv3.Name = "TabPageAdv3"
        Me.TabPageAdv3.ShowCloseButton = True
        Me.TabPageAdv3.Size = New System.Drawing.Size(1104, 658)
        Me.TabPageAdv3.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TabPageAdv3.TabIndex = 3
        Me.TabPageAdv3.TabVisible = False
        Me.TabPageAdv3.Text = "RESUMEN DE RESULTADOS"
        Me.TabPageAdv3.ThemesEnabled = False
    End Sub

End Class
