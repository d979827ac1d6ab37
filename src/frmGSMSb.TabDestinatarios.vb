Partial Public Class frmGSMSb
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'nudGsmNumEstacion_sBank
        '
        Me.nudGsmNumEstacion_sBank.Name = "nudGsmNumEstacion_sBank"
        Me.nudGsmNumEstacion_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmNumEstacion_sBank.TabIndex = 4
        Me.nudGsmNumEstacion_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(438, 109)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 15)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "Num. Estación"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(82, 79)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 19)
        Me.Label23.TabIndex = 153
        Me.Label23.Text = "Contraseña"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPass_sBank
        '
        Me.txtGsmPass_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmPass_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPass_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPass_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPass_sBank.CanApplyTheme = False
        Me.txtGsmPass_sBank.CanOverrideStyle = True
        Me.txtGsmPass_sBank.CornerRadius = 3
        Me.txtGsmPass_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmPass_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPass_sBank.Location = New System.Drawing.Point(234, 77)
        Me.txtGsmPass_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPass_sBank.MaxLength = 16
        Me.txtGsmPass_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPass_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPass_sBank.Name = "txtGsmPass_sBank"
        Me.txtGsmPass_sBank.Size = New System.Drawing.Size(138, 22)
        Me.txtGsmPass_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPass_sBank.TabIndex = 1
        Me.txtGsmPass_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPass_sBank.ThemeName = "Metro"
        Me.txtGsmPass_sBank.ThemesEnabled = False
        Me.txtGsmPass_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPass_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmPass_sBank.UseBorderColorOnFocus = True
        '
        'nudGsmCantidadSmsDia_sBank
        '
        Me.nudGsmCantidadSmsDia_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmCantidadSmsDia_sBank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmCantidadSmsDia_sBank.Location = New System.Drawing.Point(619, 77)
        Me.nudGsmCantidadSmsDia_sBank.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGsmCantidadSmsDia_sBank.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudGsmCantidadSmsDia_sBank.Name = "nudGsmCantidadSmsDia_sBank"
        Me.nudGsmCantidadSmsDia_sBank.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmCantidadSmsDia_sBank.TabIndex = 3
        Me.nudGsmCantidadSmsDia_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudGsmCantidadSmsDia_sBank.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(438, 81)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(175, 15)
        Me.Label22.TabIndex = 151
        Me.Label22.Text = "Máx. sms/día"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmFrecuenciaSmsDia_sBank
        '
        Me.cmbGsmFrecuenciaSmsDia_sBank.AllowDropDownResize = False
        Me.cmbGsmFrecuenciaSmsDia_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmFrecuenciaSmsDia_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Location = New System.Drawing.Point(619, 49)
        Me.cmbGsmFrecuenciaSmsDia_sBank.Name = "cmbGsmFrecuenciaSmsDia_sBank"
        Me.cmbGsmFrecuenciaSmsDia_sBank.Size = New System.Drawing.Size(138, 22)
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmFrecuenciaSmsDia_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmFrecuenciaSmsDia_sBank.TabIndex = 2
        '
        'cmbGsmHardwardPeriferico_sBank
        '
        Me.cmbGsmHardwardPeriferico_sBank.AllowDropDownResize = False
        Me.cmbGsmHardwardPeriferico_sBank.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmHardwardPeriferico_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmHardwardPeriferico_sBank.Location = New System.Drawing.Point(234, 49)
        Me.cmbGsmHardwardPeriferico_sBank.Name = "cmbGsmHardwardPeriferico_sBank"
        Me.cmbGsmHardwardPeriferico_sBank.Size = New System.Drawing.Size(138, 22)
        Me.cmbGsmHardwardPeriferico_sBank.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico_sBank.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmHardwardPeriferico_sBank.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico_sBank.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico_sBank.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmHardwardPeriferico_sBank.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico_sBank.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmHardwardPeriferico_sBank.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmHardwardPeriferico_sBank.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(138, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 15)
        Me.Label20.TabIndex = 145
        Me.Label20.Text = "Hw periférico"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabGsmDestinatarios
        '
        Me.tabGsmDestinatarios.Controls.Add(Me.gboxAlarmas)
        Me.tabGsmDestinatarios.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGsmDestinatarios.ForeColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabGsmDestinatarios.Image = Nothing
        Me.tabGsmDestinatarios.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabGsmDestinatarios.Location = New System.Drawing.Point(2, 34)
        Me.tabGsmDestinatarios.Name = "tabGsmDestinatarios"
        Me.tabGsmDestinatarios.ShowCloseButton = True
        Me.tabGsmDestinatarios.Size = New System.Drawing.Size(895, 594)
        Me.tabGsmDestinatarios.TabFont = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabGsmDestinatarios.TabForeColor = System.Drawing.Color.White
        Me.tabGsmDestinatarios.TabIndex = 2
        Me.tabGsmDestinatarios.Text = "DESTINATARIOS"
        Me.tabGsmDestinatarios.ThemesEnabled = False
        '
        'gboxAlarmas
        '
        Me.gboxAlarmas.BackColor = System.Drawing.Color.Transparent
        Me.gboxAlarmas.Border = New System.Windows.Forms.Padding(12)
        Me.gboxAlarmas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlDest2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlDest1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado12_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado11_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado10_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado9_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado8_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado7_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado6_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado5_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado4_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado3_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmEstado1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label1)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmControl2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmControl1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest10_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest9_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest8_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest7_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest6_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest5_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest4_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest3_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.chkGsmDest1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label2)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc4_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc10_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc7_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc3_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc9_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc6_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc8_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc5_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestDesc1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre10_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label27)
        Me.gboxAlarmas.Controls.Add(Me.Label29)
        Me.gboxAlarmas.Controls.Add(Me.Label30)
        Me.gboxAlarmas.Controls.Add(Me.Label40)
        Me.gboxAlarmas.Controls.Add(Me.Label38)
        Me.gboxAlarmas.Controls.Add(Me.Label34)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlNum2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label36)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum10_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label32)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum8_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum4_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label39)
        Me.gboxAlarmas.Controls.Add(Me.Label37)
        Me.gboxAlarmas.Controls.Add(Me.Label33)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlNombre2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum6_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre8_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlNum1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label35)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum9_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre4_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum7_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label31)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmControlNombre1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre6_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre9_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum3_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre7_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre2_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum5_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre3_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre5_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNum1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.txtGsmDestNombre1_sBank)
        Me.gboxAlarmas.Controls.Add(Me.Label42)
        Me.gboxAlarmas.Controls.Add(Me.Label41)
        Me.gboxAlarmas.CornerRadius = 15
        Me.gboxAlarmas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxAlarmas.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAlarmas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmas.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAlarmas.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmas.Location = New System.Drawing.Point(0, 0)
        Me.gboxAlarmas.Name = "gboxAlarmas"
        Me.gboxAlarmas.Size = New System.Drawing.Size(895, 594)
        Me.gboxAlarmas.TabIndex = 96
        Me.gboxAlarmas.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmas.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmas.ThemeStyle.BorderThickness = 3
        Me.gboxAlarmas.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'txtGsmControlDest2_sBank
        '
        Me.txtGsmControlDest2_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmControlDest2_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmControlDest2_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlDest2_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmControlDest2_sBank.CanApplyTheme = False
        Me.txtGsmControlDest2_sBank.CanOverrideStyle = True
        Me.txtGsmControlDest2_sBank.CornerRadius = 3
        Me.txtGsmControlDest2_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmControlDest2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmControlDest2_sBank.Location = New System.Drawing.Point(515, 447)
        Me.txtGsmControlDest2_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmControlDest2_sBank.MaxLength = 30
        Me.txtGsmControlDest2_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlDest2_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmControlDest2_sBank.Name = "txtGsmControlDest2_sBank"
        Me.txtGsmControlDest2_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmControlDest2_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmControlDest2_sBank.TabIndex = 65
        Me.txtGsmControlDest2_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmControlDest2_sBank.ThemeName = "Metro"
        Me.txtGsmControlDest2_sBank.ThemesEnabled = False
        Me.txtGsmControlDest2_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmControlDest2_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmControlDest2_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmControlDest1_sBank
        '
        Me.txtGsmControlDest1_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmControlDest1_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmControlDest1_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlDest1_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmControlDest1_sBank.CanApplyTheme = False
        Me.txtGsmControlDest1_sBank.CanOverrideStyle = True
        Me.txtGsmControlDest1_sBank.CornerRadius = 3
        Me.txtGsmControlDest1_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmControlDest1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmControlDest1_sBank.Location = New System.Drawing.Point(515, 415)
        Me.txtGsmControlDest1_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmControlDest1_sBank.MaxLength = 30
        Me.txtGsmControlDest1_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlDest1_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmControlDest1_sBank.Name = "txtGsmControlDest1_sBank"
        Me.txtGsmControlDest1_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmControlDest1_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmControlDest1_sBank.TabIndex = 62
        Me.txtGsmControlDest1_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmControlDest1_sBank.ThemeName = "Metro"
        Me.txtGsmControlDest1_sBank.ThemesEnabled = False
        Me.txtGsmControlDest1_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmControlDest1_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmControlDest1_sBank.UseBorderColorOnFocus = True
        '
        'chkGsmEstado12_sBank
        '
        Me.chkGsmEstado12_sBank.AutoSize = True
        Me.chkGsmEstado12_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado12_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado12_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado12_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado12_sBank.Location = New System.Drawing.Point(812, 451)
        Me.chkGsmEstado12_sBank.Name = "chkGsmEstado12_sBank"
        Me.chkGsmEstado12_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado12_sBank.TabIndex = 214
        Me.chkGsmEstado12_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado12_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado11_sBank
        '
        Me.chkGsmEstado11_sBank.AutoSize = True
        Me.chkGsmEstado11_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado11_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado11_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado11_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado11_sBank.Location = New System.Drawing.Point(812, 420)
        Me.chkGsmEstado11_sBank.Name = "chkGsmEstado11_sBank"
        Me.chkGsmEstado11_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado11_sBank.TabIndex = 213
        Me.chkGsmEstado11_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado11_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado10_sBank
        '
        Me.chkGsmEstado10_sBank.AutoSize = True
        Me.chkGsmEstado10_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado10_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado10_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado10_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado10_sBank.Location = New System.Drawing.Point(812, 365)
        Me.chkGsmEstado10_sBank.Name = "chkGsmEstado10_sBank"
        Me.chkGsmEstado10_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado10_sBank.TabIndex = 212
        Me.chkGsmEstado10_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado10_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado9_sBank
        '
        Me.chkGsmEstado9_sBank.AutoSize = True
        Me.chkGsmEstado9_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado9_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado9_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado9_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado9_sBank.Location = New System.Drawing.Point(812, 333)
        Me.chkGsmEstado9_sBank.Name = "chkGsmEstado9_sBank"
        Me.chkGsmEstado9_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado9_sBank.TabIndex = 211
        Me.chkGsmEstado9_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado9_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado8_sBank
        '
        Me.chkGsmEstado8_sBank.AutoSize = True
        Me.chkGsmEstado8_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado8_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado8_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado8_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado8_sBank.Location = New System.Drawing.Point(812, 301)
        Me.chkGsmEstado8_sBank.Name = "chkGsmEstado8_sBank"
        Me.chkGsmEstado8_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado8_sBank.TabIndex = 210
        Me.chkGsmEstado8_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado8_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado7_sBank
        '
        Me.chkGsmEstado7_sBank.AutoSize = True
        Me.chkGsmEstado7_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado7_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado7_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado7_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado7_sBank.Location = New System.Drawing.Point(812, 269)
        Me.chkGsmEstado7_sBank.Name = "chkGsmEstado7_sBank"
        Me.chkGsmEstado7_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado7_sBank.TabIndex = 209
        Me.chkGsmEstado7_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado7_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado6_sBank
        '
        Me.chkGsmEstado6_sBank.AutoSize = True
        Me.chkGsmEstado6_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado6_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado6_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado6_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado6_sBank.Location = New System.Drawing.Point(812, 237)
        Me.chkGsmEstado6_sBank.Name = "chkGsmEstado6_sBank"
        Me.chkGsmEstado6_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado6_sBank.TabIndex = 208
        Me.chkGsmEstado6_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado6_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado5_sBank
        '
        Me.chkGsmEstado5_sBank.AutoSize = True
        Me.chkGsmEstado5_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado5_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado5_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado5_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado5_sBank.Location = New System.Drawing.Point(812, 205)
        Me.chkGsmEstado5_sBank.Name = "chkGsmEstado5_sBank"
        Me.chkGsmEstado5_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado5_sBank.TabIndex = 207
        Me.chkGsmEstado5_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado5_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado4_sBank
        '
        Me.chkGsmEstado4_sBank.AutoSize = True
        Me.chkGsmEstado4_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado4_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado4_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado4_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado4_sBank.Location = New System.Drawing.Point(812, 173)
        Me.chkGsmEstado4_sBank.Name = "chkGsmEstado4_sBank"
        Me.chkGsmEstado4_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado4_sBank.TabIndex = 206
        Me.chkGsmEstado4_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado4_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado3_sBank
        '
        Me.chkGsmEstado3_sBank.AutoSize = True
        Me.chkGsmEstado3_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado3_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado3_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado3_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado3_sBank.Location = New System.Drawing.Point(812, 141)
        Me.chkGsmEstado3_sBank.Name = "chkGsmEstado3_sBank"
        Me.chkGsmEstado3_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado3_sBank.TabIndex = 205
        Me.chkGsmEstado3_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado3_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado2_sBank
        '
        Me.chkGsmEstado2_sBank.AutoSize = True
        Me.chkGsmEstado2_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado2_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado2_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado2_sBank.Location = New System.Drawing.Point(812, 109)
        Me.chkGsmEstado2_sBank.Name = "chkGsmEstado2_sBank"
        Me.chkGsmEstado2_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado2_sBank.TabIndex = 204
        Me.chkGsmEstado2_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado2_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmEstado1_sBank
        '
        Me.chkGsmEstado1_sBank.AutoSize = True
        Me.chkGsmEstado1_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmEstado1_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmEstado1_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmEstado1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmEstado1_sBank.Location = New System.Drawing.Point(812, 77)
        Me.chkGsmEstado1_sBank.Name = "chkGsmEstado1_sBank"
        Me.chkGsmEstado1_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmEstado1_sBank.TabIndex = 203
        Me.chkGsmEstado1_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmEstado1_sBank.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(776, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 37)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Estado autómatico"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkGsmControl2_sBank
        '
        Me.chkGsmControl2_sBank.AutoSize = True
        Me.chkGsmControl2_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmControl2_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmControl2_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmControl2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmControl2_sBank.Location = New System.Drawing.Point(720, 451)
        Me.chkGsmControl2_sBank.Name = "chkGsmControl2_sBank"
        Me.chkGsmControl2_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmControl2_sBank.TabIndex = 77
        Me.chkGsmControl2_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmControl2_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmControl1_sBank
        '
        Me.chkGsmControl1_sBank.AutoSize = True
        Me.chkGsmControl1_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmControl1_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmControl1_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmControl1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmControl1_sBank.Location = New System.Drawing.Point(720, 419)
        Me.chkGsmControl1_sBank.Name = "chkGsmControl1_sBank"
        Me.chkGsmControl1_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmControl1_sBank.TabIndex = 76
        Me.chkGsmControl1_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmControl1_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest10_sBank
        '
        Me.chkGsmDest10_sBank.AutoSize = True
        Me.chkGsmDest10_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest10_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest10_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest10_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest10_sBank.Location = New System.Drawing.Point(720, 364)
        Me.chkGsmDest10_sBank.Name = "chkGsmDest10_sBank"
        Me.chkGsmDest10_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest10_sBank.TabIndex = 75
        Me.chkGsmDest10_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest10_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest9_sBank
        '
        Me.chkGsmDest9_sBank.AutoSize = True
        Me.chkGsmDest9_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest9_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest9_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest9_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest9_sBank.Location = New System.Drawing.Point(720, 332)
        Me.chkGsmDest9_sBank.Name = "chkGsmDest9_sBank"
        Me.chkGsmDest9_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest9_sBank.TabIndex = 74
        Me.chkGsmDest9_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest9_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest8_sBank
        '
        Me.chkGsmDest8_sBank.AutoSize = True
        Me.chkGsmDest8_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest8_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest8_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest8_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest8_sBank.Location = New System.Drawing.Point(720, 300)
        Me.chkGsmDest8_sBank.Name = "chkGsmDest8_sBank"
        Me.chkGsmDest8_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest8_sBank.TabIndex = 73
        Me.chkGsmDest8_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest8_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest7_sBank
        '
        Me.chkGsmDest7_sBank.AutoSize = True
        Me.chkGsmDest7_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest7_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest7_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest7_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest7_sBank.Location = New System.Drawing.Point(720, 268)
        Me.chkGsmDest7_sBank.Name = "chkGsmDest7_sBank"
        Me.chkGsmDest7_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest7_sBank.TabIndex = 72
        Me.chkGsmDest7_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest7_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest6_sBank
        '
        Me.chkGsmDest6_sBank.AutoSize = True
        Me.chkGsmDest6_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest6_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest6_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest6_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest6_sBank.Location = New System.Drawing.Point(720, 236)
        Me.chkGsmDest6_sBank.Name = "chkGsmDest6_sBank"
        Me.chkGsmDest6_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest6_sBank.TabIndex = 71
        Me.chkGsmDest6_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest6_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest5_sBank
        '
        Me.chkGsmDest5_sBank.AutoSize = True
        Me.chkGsmDest5_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest5_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest5_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest5_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest5_sBank.Location = New System.Drawing.Point(720, 204)
        Me.chkGsmDest5_sBank.Name = "chkGsmDest5_sBank"
        Me.chkGsmDest5_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest5_sBank.TabIndex = 70
        Me.chkGsmDest5_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest5_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest4_sBank
        '
        Me.chkGsmDest4_sBank.AutoSize = True
        Me.chkGsmDest4_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest4_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest4_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest4_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest4_sBank.Location = New System.Drawing.Point(720, 172)
        Me.chkGsmDest4_sBank.Name = "chkGsmDest4_sBank"
        Me.chkGsmDest4_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest4_sBank.TabIndex = 69
        Me.chkGsmDest4_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest4_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest3_sBank
        '
        Me.chkGsmDest3_sBank.AutoSize = True
        Me.chkGsmDest3_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest3_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest3_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest3_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest3_sBank.Location = New System.Drawing.Point(720, 140)
        Me.chkGsmDest3_sBank.Name = "chkGsmDest3_sBank"
        Me.chkGsmDest3_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest3_sBank.TabIndex = 68
        Me.chkGsmDest3_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest3_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest2_sBank
        '
        Me.chkGsmDest2_sBank.AutoSize = True
        Me.chkGsmDest2_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest2_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest2_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest2_sBank.Location = New System.Drawing.Point(720, 108)
        Me.chkGsmDest2_sBank.Name = "chkGsmDest2_sBank"
        Me.chkGsmDest2_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest2_sBank.TabIndex = 67
        Me.chkGsmDest2_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest2_sBank.UseVisualStyleBackColor = True
        '
        'chkGsmDest1_sBank
        '
        Me.chkGsmDest1_sBank.AutoSize = True
        Me.chkGsmDest1_sBank.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGsmDest1_sBank.FlatAppearance.BorderSize = 2
        Me.chkGsmDest1_sBank.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.chkGsmDest1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGsmDest1_sBank.Location = New System.Drawing.Point(720, 76)
        Me.chkGsmDest1_sBank.Name = "chkGsmDest1_sBank"
        Me.chkGsmDest1_sBank.Size = New System.Drawing.Size(15, 14)
        Me.chkGsmDest1_sBank.TabIndex = 66
        Me.chkGsmDest1_sBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGsmDest1_sBank.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(682, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 37)
        Me.Label2.TabIndex = 200
        Me.Label2.Text = "Destinatarios seleccionados"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGsmDestDesc4_sBank
        '
        Me.txtGsmDestDesc4_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc4_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc4_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc4_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc4_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc4_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc4_sBank.CornerRadius = 3
        Me.txtGsmDestDesc4_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc4_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc4_sBank.Location = New System.Drawing.Point(515, 167)
        Me.txtGsmDestDesc4_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc4_sBank.MaxLength = 30
        Me.txtGsmDestDesc4_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc4_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc4_sBank.Name = "txtGsmDestDesc4_sBank"
        Me.txtGsmDestDesc4_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc4_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc4_sBank.TabIndex = 41
        Me.txtGsmDestDesc4_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc4_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc4_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc4_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc4_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc4_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc10_sBank
        '
        Me.txtGsmDestDesc10_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc10_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc10_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc10_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc10_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc10_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc10_sBank.CornerRadius = 3
        Me.txtGsmDestDesc10_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc10_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc10_sBank.Location = New System.Drawing.Point(515, 359)
        Me.txtGsmDestDesc10_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc10_sBank.MaxLength = 30
        Me.txtGsmDestDesc10_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc10_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc10_sBank.Name = "txtGsmDestDesc10_sBank"
        Me.txtGsmDestDesc10_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc10_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc10_sBank.TabIndex = 59
        Me.txtGsmDestDesc10_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc10_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc10_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc10_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc10_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc10_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc7_sBank
        '
        Me.txtGsmDestDesc7_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc7_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc7_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc7_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc7_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc7_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc7_sBank.CornerRadius = 3
        Me.txtGsmDestDesc7_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc7_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc7_sBank.Location = New System.Drawing.Point(515, 263)
        Me.txtGsmDestDesc7_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc7_sBank.MaxLength = 30
        Me.txtGsmDestDesc7_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc7_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc7_sBank.Name = "txtGsmDestDesc7_sBank"
        Me.txtGsmDestDesc7_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc7_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc7_sBank.TabIndex = 50
    End Sub

End Class
