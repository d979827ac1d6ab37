Partial Class frmGSMSb
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Me.txtGsmDestDesc7_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc7_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc7_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc7_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc7_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc7_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc3_sBank
        '
        Me.txtGsmDestDesc3_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc3_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc3_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc3_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc3_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc3_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc3_sBank.CornerRadius = 3
        Me.txtGsmDestDesc3_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc3_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc3_sBank.Location = New System.Drawing.Point(515, 135)
        Me.txtGsmDestDesc3_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc3_sBank.MaxLength = 30
        Me.txtGsmDestDesc3_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc3_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc3_sBank.Name = "txtGsmDestDesc3_sBank"
        Me.txtGsmDestDesc3_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc3_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc3_sBank.TabIndex = 38
        Me.txtGsmDestDesc3_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc3_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc3_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc3_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc3_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc3_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc9_sBank
        '
        Me.txtGsmDestDesc9_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc9_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc9_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc9_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc9_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc9_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc9_sBank.CornerRadius = 3
        Me.txtGsmDestDesc9_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc9_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc9_sBank.Location = New System.Drawing.Point(515, 327)
        Me.txtGsmDestDesc9_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc9_sBank.MaxLength = 30
        Me.txtGsmDestDesc9_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc9_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc9_sBank.Name = "txtGsmDestDesc9_sBank"
        Me.txtGsmDestDesc9_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc9_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc9_sBank.TabIndex = 56
        Me.txtGsmDestDesc9_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc9_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc9_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc9_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc9_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc9_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc6_sBank
        '
        Me.txtGsmDestDesc6_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc6_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc6_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc6_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc6_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc6_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc6_sBank.CornerRadius = 3
        Me.txtGsmDestDesc6_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc6_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc6_sBank.Location = New System.Drawing.Point(515, 231)
        Me.txtGsmDestDesc6_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc6_sBank.MaxLength = 30
        Me.txtGsmDestDesc6_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc6_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc6_sBank.Name = "txtGsmDestDesc6_sBank"
        Me.txtGsmDestDesc6_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc6_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc6_sBank.TabIndex = 47
        Me.txtGsmDestDesc6_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc6_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc6_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc6_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc6_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc6_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc2_sBank
        '
        Me.txtGsmDestDesc2_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc2_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc2_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc2_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc2_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc2_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc2_sBank.CornerRadius = 3
        Me.txtGsmDestDesc2_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc2_sBank.Location = New System.Drawing.Point(515, 103)
        Me.txtGsmDestDesc2_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc2_sBank.MaxLength = 30
        Me.txtGsmDestDesc2_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc2_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc2_sBank.Name = "txtGsmDestDesc2_sBank"
        Me.txtGsmDestDesc2_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc2_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc2_sBank.TabIndex = 35
        Me.txtGsmDestDesc2_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc2_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc2_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc2_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc2_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc2_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc8_sBank
        '
        Me.txtGsmDestDesc8_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc8_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc8_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc8_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc8_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc8_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc8_sBank.CornerRadius = 3
        Me.txtGsmDestDesc8_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc8_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc8_sBank.Location = New System.Drawing.Point(515, 295)
        Me.txtGsmDestDesc8_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc8_sBank.MaxLength = 30
        Me.txtGsmDestDesc8_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc8_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc8_sBank.Name = "txtGsmDestDesc8_sBank"
        Me.txtGsmDestDesc8_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc8_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc8_sBank.TabIndex = 53
        Me.txtGsmDestDesc8_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc8_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc8_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc8_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc8_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc8_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc5_sBank
        '
        Me.txtGsmDestDesc5_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc5_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc5_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc5_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc5_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc5_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc5_sBank.CornerRadius = 3
        Me.txtGsmDestDesc5_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc5_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc5_sBank.Location = New System.Drawing.Point(515, 199)
        Me.txtGsmDestDesc5_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc5_sBank.MaxLength = 30
        Me.txtGsmDestDesc5_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc5_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc5_sBank.Name = "txtGsmDestDesc5_sBank"
        Me.txtGsmDestDesc5_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc5_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc5_sBank.TabIndex = 44
        Me.txtGsmDestDesc5_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc5_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc5_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc5_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc5_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc5_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestDesc1_sBank
        '
        Me.txtGsmDestDesc1_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestDesc1_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestDesc1_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc1_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestDesc1_sBank.CanApplyTheme = False
        Me.txtGsmDestDesc1_sBank.CanOverrideStyle = True
        Me.txtGsmDestDesc1_sBank.CornerRadius = 3
        Me.txtGsmDestDesc1_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestDesc1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestDesc1_sBank.Location = New System.Drawing.Point(515, 71)
        Me.txtGsmDestDesc1_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestDesc1_sBank.MaxLength = 30
        Me.txtGsmDestDesc1_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestDesc1_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestDesc1_sBank.Name = "txtGsmDestDesc1_sBank"
        Me.txtGsmDestDesc1_sBank.Size = New System.Drawing.Size(166, 22)
        Me.txtGsmDestDesc1_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestDesc1_sBank.TabIndex = 32
        Me.txtGsmDestDesc1_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestDesc1_sBank.ThemeName = "Metro"
        Me.txtGsmDestDesc1_sBank.ThemesEnabled = False
        Me.txtGsmDestDesc1_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestDesc1_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestDesc1_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre10_sBank
        '
        Me.txtGsmDestNombre10_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre10_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre10_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre10_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre10_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre10_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre10_sBank.CornerRadius = 3
        Me.txtGsmDestNombre10_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre10_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre10_sBank.Location = New System.Drawing.Point(146, 360)
        Me.txtGsmDestNombre10_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre10_sBank.MaxLength = 16
        Me.txtGsmDestNombre10_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre10_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre10_sBank.Name = "txtGsmDestNombre10_sBank"
        Me.txtGsmDestNombre10_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre10_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre10_sBank.TabIndex = 57
        Me.txtGsmDestNombre10_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre10_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre10_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre10_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre10_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre10_sBank.UseBorderColorOnFocus = True
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(348, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(110, 21)
        Me.Label27.TabIndex = 188
        Me.Label27.Text = "Número"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(519, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(109, 20)
        Me.Label29.TabIndex = 187
        Me.Label29.Text = "Descripción"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(150, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(116, 19)
        Me.Label30.TabIndex = 186
        Me.Label30.Text = "Nombre"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(22, 361)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 21)
        Me.Label40.TabIndex = 182
        Me.Label40.Text = "Destinatario 10"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(22, 297)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 21)
        Me.Label38.TabIndex = 181
        Me.Label38.Text = "Destinatario 8"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(22, 169)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 21)
        Me.Label34.TabIndex = 180
        Me.Label34.Text = "Destinatario 4"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmControlNum2_sBank
        '
        Me.txtGsmControlNum2_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmControlNum2_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmControlNum2_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlNum2_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmControlNum2_sBank.CanApplyTheme = False
        Me.txtGsmControlNum2_sBank.CanOverrideStyle = True
        Me.txtGsmControlNum2_sBank.CornerRadius = 3
        Me.txtGsmControlNum2_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmControlNum2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmControlNum2_sBank.Location = New System.Drawing.Point(346, 448)
        Me.txtGsmControlNum2_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmControlNum2_sBank.MaxLength = 17
        Me.txtGsmControlNum2_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlNum2_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmControlNum2_sBank.Name = "txtGsmControlNum2_sBank"
        Me.txtGsmControlNum2_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmControlNum2_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmControlNum2_sBank.TabIndex = 64
        Me.txtGsmControlNum2_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmControlNum2_sBank.ThemeName = "Metro"
        Me.txtGsmControlNum2_sBank.ThemesEnabled = False
        Me.txtGsmControlNum2_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmControlNum2_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmControlNum2_sBank.UseBorderColorOnFocus = True
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(22, 233)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(120, 21)
        Me.Label36.TabIndex = 179
        Me.Label36.Text = "Destinatario 6"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmDestNum10_sBank
        '
        Me.txtGsmDestNum10_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum10_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum10_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum10_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum10_sBank.CanApplyTheme = False
        Me.txtGsmDestNum10_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum10_sBank.CornerRadius = 3
        Me.txtGsmDestNum10_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum10_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum10_sBank.Location = New System.Drawing.Point(346, 360)
        Me.txtGsmDestNum10_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum10_sBank.MaxLength = 17
        Me.txtGsmDestNum10_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum10_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum10_sBank.Name = "txtGsmDestNum10_sBank"
        Me.txtGsmDestNum10_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum10_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum10_sBank.TabIndex = 58
        Me.txtGsmDestNum10_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum10_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum10_sBank.ThemesEnabled = False
        Me.txtGsmDestNum10_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum10_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum10_sBank.UseBorderColorOnFocus = True
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(22, 105)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(120, 21)
        Me.Label32.TabIndex = 178
        Me.Label32.Text = "Destinatario 2"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmDestNum8_sBank
        '
        Me.txtGsmDestNum8_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum8_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum8_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum8_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum8_sBank.CanApplyTheme = False
        Me.txtGsmDestNum8_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum8_sBank.CornerRadius = 3
        Me.txtGsmDestNum8_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum8_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum8_sBank.Location = New System.Drawing.Point(346, 296)
        Me.txtGsmDestNum8_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum8_sBank.MaxLength = 17
        Me.txtGsmDestNum8_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum8_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum8_sBank.Name = "txtGsmDestNum8_sBank"
        Me.txtGsmDestNum8_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum8_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum8_sBank.TabIndex = 52
        Me.txtGsmDestNum8_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum8_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum8_sBank.ThemesEnabled = False
        Me.txtGsmDestNum8_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum8_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum8_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNum4_sBank
        '
        Me.txtGsmDestNum4_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum4_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum4_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum4_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum4_sBank.CanApplyTheme = False
        Me.txtGsmDestNum4_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum4_sBank.CornerRadius = 3
        Me.txtGsmDestNum4_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum4_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum4_sBank.Location = New System.Drawing.Point(346, 168)
        Me.txtGsmDestNum4_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum4_sBank.MaxLength = 17
        Me.txtGsmDestNum4_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum4_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum4_sBank.Name = "txtGsmDestNum4_sBank"
        Me.txtGsmDestNum4_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum4_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum4_sBank.TabIndex = 40
        Me.txtGsmDestNum4_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum4_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum4_sBank.ThemesEnabled = False
        Me.txtGsmDestNum4_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum4_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum4_sBank.UseBorderColorOnFocus = True
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(22, 329)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(120, 21)
        Me.Label39.TabIndex = 174
        Me.Label39.Text = "Destinatario 9"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(22, 265)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 21)
        Me.Label37.TabIndex = 176
        Me.Label37.Text = "Destinatario 7"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(22, 137)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 21)
        Me.Label33.TabIndex = 183
        Me.Label33.Text = "Destinatario 3"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmControlNombre2_sBank
        '
        Me.txtGsmControlNombre2_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmControlNombre2_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmControlNombre2_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlNombre2_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmControlNombre2_sBank.CanApplyTheme = False
        Me.txtGsmControlNombre2_sBank.CanOverrideStyle = True
        Me.txtGsmControlNombre2_sBank.CornerRadius = 3
        Me.txtGsmControlNombre2_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmControlNombre2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmControlNombre2_sBank.Location = New System.Drawing.Point(146, 448)
        Me.txtGsmControlNombre2_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmControlNombre2_sBank.MaxLength = 16
        Me.txtGsmControlNombre2_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlNombre2_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmControlNombre2_sBank.Name = "txtGsmControlNombre2_sBank"
        Me.txtGsmControlNombre2_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmControlNombre2_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmControlNombre2_sBank.TabIndex = 63
        Me.txtGsmControlNombre2_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmControlNombre2_sBank.ThemeName = "Metro"
        Me.txtGsmControlNombre2_sBank.ThemesEnabled = False
        Me.txtGsmControlNombre2_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmControlNombre2_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmControlNombre2_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNum6_sBank
        '
        Me.txtGsmDestNum6_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum6_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum6_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum6_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum6_sBank.CanApplyTheme = False
        Me.txtGsmDestNum6_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum6_sBank.CornerRadius = 3
        Me.txtGsmDestNum6_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum6_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum6_sBank.Location = New System.Drawing.Point(346, 232)
        Me.txtGsmDestNum6_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum6_sBank.MaxLength = 17
        Me.txtGsmDestNum6_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum6_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum6_sBank.Name = "txtGsmDestNum6_sBank"
        Me.txtGsmDestNum6_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum6_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum6_sBank.TabIndex = 46
        Me.txtGsmDestNum6_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum6_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum6_sBank.ThemesEnabled = False
        Me.txtGsmDestNum6_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum6_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum6_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNum2_sBank
        '
        Me.txtGsmDestNum2_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum2_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum2_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum2_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum2_sBank.CanApplyTheme = False
        Me.txtGsmDestNum2_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum2_sBank.CornerRadius = 3
        Me.txtGsmDestNum2_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum2_sBank.Location = New System.Drawing.Point(346, 104)
        Me.txtGsmDestNum2_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum2_sBank.MaxLength = 17
        Me.txtGsmDestNum2_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum2_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum2_sBank.Name = "txtGsmDestNum2_sBank"
        Me.txtGsmDestNum2_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum2_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum2_sBank.TabIndex = 34
        Me.txtGsmDestNum2_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum2_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum2_sBank.ThemesEnabled = False
        Me.txtGsmDestNum2_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum2_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum2_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre8_sBank
        '
        Me.txtGsmDestNombre8_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre8_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre8_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre8_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre8_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre8_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre8_sBank.CornerRadius = 3
        Me.txtGsmDestNombre8_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre8_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre8_sBank.Location = New System.Drawing.Point(146, 296)
        Me.txtGsmDestNombre8_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre8_sBank.MaxLength = 16
        Me.txtGsmDestNombre8_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre8_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre8_sBank.Name = "txtGsmDestNombre8_sBank"
        Me.txtGsmDestNombre8_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre8_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre8_sBank.TabIndex = 51
        Me.txtGsmDestNombre8_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre8_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre8_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre8_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre8_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre8_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmControlNum1_sBank
        '
        Me.txtGsmControlNum1_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmControlNum1_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmControlNum1_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlNum1_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmControlNum1_sBank.CanApplyTheme = False
        Me.txtGsmControlNum1_sBank.CanOverrideStyle = True
        Me.txtGsmControlNum1_sBank.CornerRadius = 3
        Me.txtGsmControlNum1_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmControlNum1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmControlNum1_sBank.Location = New System.Drawing.Point(346, 415)
        Me.txtGsmControlNum1_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmControlNum1_sBank.MaxLength = 17
        Me.txtGsmControlNum1_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlNum1_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmControlNum1_sBank.Name = "txtGsmControlNum1_sBank"
        Me.txtGsmControlNum1_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmControlNum1_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmControlNum1_sBank.TabIndex = 61
        Me.txtGsmControlNum1_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmControlNum1_sBank.ThemeName = "Metro"
        Me.txtGsmControlNum1_sBank.ThemesEnabled = False
        Me.txtGsmControlNum1_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmControlNum1_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmControlNum1_sBank.UseBorderColorOnFocus = True
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(22, 201)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(120, 21)
        Me.Label35.TabIndex = 173
        Me.Label35.Text = "Destinatario 5"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmDestNum9_sBank
        '
        Me.txtGsmDestNum9_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum9_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum9_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum9_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum9_sBank.CanApplyTheme = False
        Me.txtGsmDestNum9_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum9_sBank.CornerRadius = 3
        Me.txtGsmDestNum9_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum9_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum9_sBank.Location = New System.Drawing.Point(346, 328)
        Me.txtGsmDestNum9_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum9_sBank.MaxLength = 17
        Me.txtGsmDestNum9_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum9_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum9_sBank.Name = "txtGsmDestNum9_sBank"
        Me.txtGsmDestNum9_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum9_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum9_sBank.TabIndex = 55
        Me.txtGsmDestNum9_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum9_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum9_sBank.ThemesEnabled = False
        Me.txtGsmDestNum9_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum9_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum9_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre4_sBank
        '
        Me.txtGsmDestNombre4_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre4_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre4_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre4_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre4_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre4_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre4_sBank.CornerRadius = 3
        Me.txtGsmDestNombre4_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre4_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre4_sBank.Location = New System.Drawing.Point(146, 168)
        Me.txtGsmDestNombre4_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre4_sBank.MaxLength = 16
        Me.txtGsmDestNombre4_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre4_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre4_sBank.Name = "txtGsmDestNombre4_sBank"
        Me.txtGsmDestNombre4_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre4_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre4_sBank.TabIndex = 39
        Me.txtGsmDestNombre4_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre4_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre4_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre4_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre4_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre4_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNum7_sBank
        '
        Me.txtGsmDestNum7_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum7_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum7_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum7_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum7_sBank.CanApplyTheme = False
        Me.txtGsmDestNum7_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum7_sBank.CornerRadius = 3
        Me.txtGsmDestNum7_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum7_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum7_sBank.Location = New System.Drawing.Point(346, 264)
        Me.txtGsmDestNum7_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum7_sBank.MaxLength = 17
        Me.txtGsmDestNum7_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum7_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum7_sBank.Name = "txtGsmDestNum7_sBank"
        Me.txtGsmDestNum7_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum7_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum7_sBank.TabIndex = 49
        Me.txtGsmDestNum7_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum7_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum7_sBank.ThemesEnabled = False
        Me.txtGsmDestNum7_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum7_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum7_sBank.UseBorderColorOnFocus = True
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(22, 73)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 21)
        Me.Label31.TabIndex = 172
        Me.Label31.Text = "Destinatario 1"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmControlNombre1_sBank
        '
        Me.txtGsmControlNombre1_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmControlNombre1_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmControlNombre1_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlNombre1_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmControlNombre1_sBank.CanApplyTheme = False
        Me.txtGsmControlNombre1_sBank.CanOverrideStyle = True
        Me.txtGsmControlNombre1_sBank.CornerRadius = 3
        Me.txtGsmControlNombre1_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmControlNombre1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmControlNombre1_sBank.Location = New System.Drawing.Point(146, 415)
        Me.txtGsmControlNombre1_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmControlNombre1_sBank.MaxLength = 16
        Me.txtGsmControlNombre1_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmControlNombre1_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmControlNombre1_sBank.Name = "txtGsmControlNombre1_sBank"
        Me.txtGsmControlNombre1_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmControlNombre1_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmControlNombre1_sBank.TabIndex = 60
        Me.txtGsmControlNombre1_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmControlNombre1_sBank.ThemeName = "Metro"
        Me.txtGsmControlNombre1_sBank.ThemesEnabled = False
        Me.txtGsmControlNombre1_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmControlNombre1_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmControlNombre1_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre6_sBank
        '
        Me.txtGsmDestNombre6_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre6_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre6_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre6_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre6_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre6_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre6_sBank.CornerRadius = 3
        Me.txtGsmDestNombre6_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre6_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre6_sBank.Location = New System.Drawing.Point(146, 232)
        Me.txtGsmDestNombre6_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre6_sBank.MaxLength = 16
        Me.txtGsmDestNombre6_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre6_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre6_sBank.Name = "txtGsmDestNombre6_sBank"
        Me.txtGsmDestNombre6_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre6_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre6_sBank.TabIndex = 45
        Me.txtGsmDestNombre6_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre6_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre6_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre6_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre6_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre6_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre9_sBank
        '
        Me.txtGsmDestNombre9_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre9_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre9_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre9_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre9_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre9_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre9_sBank.CornerRadius = 3
        Me.txtGsmDestNombre9_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre9_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre9_sBank.Location = New System.Drawing.Point(146, 328)
    End Sub

End Class
