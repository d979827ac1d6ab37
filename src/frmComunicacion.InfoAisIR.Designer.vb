Partial Class frmComunicacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Me.cmbAisExt2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt2_Modo.TabIndex = 157
        Me.cmbAisExt2_Funcionalidad.AllowDropDownResize = False
        Me.cmbAisExt2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbAisExt2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt2_Funcionalidad.Location = New System.Drawing.Point(142, 40)
        Me.cmbAisExt2_Funcionalidad.Name = "cmbAisExt2_Funcionalidad"
        Me.cmbAisExt2_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbAisExt2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbAisExt2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbAisExt2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbAisExt2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbAisExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbAisExt2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt2_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbAisExt2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt2_Funcionalidad.TabIndex = 156
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(30, 98)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(106, 15)
        Me.Label26.TabIndex = 153
        Me.Label26.Text = "Temporización (s)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(42, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 15)
        Me.Label27.TabIndex = 154
        Me.Label27.Text = "Estado"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(42, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(94, 15)
        Me.Label29.TabIndex = 155
        Me.Label29.Text = "Funcionalidad"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxAisExt3
        '
        Me.gboxAisExt3.BackColor = System.Drawing.Color.Transparent
        Me.gboxAisExt3.Border = New System.Windows.Forms.Padding(5)
        Me.gboxAisExt3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt3.BorderGap = 5
        Me.gboxAisExt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAisExt3.Controls.Add(Me.nudAisExt3_TempMinutos)
        Me.gboxAisExt3.Controls.Add(Me.Label30)
        Me.gboxAisExt3.Controls.Add(Me.txtAisExt3_Nombre)
        Me.gboxAisExt3.Controls.Add(Me.Label31)
        Me.gboxAisExt3.Controls.Add(Me.nudAisExt3_Temp)
        Me.gboxAisExt3.Controls.Add(Me.cmbAisExt3_Modo)
        Me.gboxAisExt3.Controls.Add(Me.cmbAisExt3_Funcionalidad)
        Me.gboxAisExt3.Controls.Add(Me.Label32)
        Me.gboxAisExt3.Controls.Add(Me.Label33)
        Me.gboxAisExt3.Controls.Add(Me.Label34)
        Me.gboxAisExt3.CornerRadius = 15
        Me.gboxAisExt3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxAisExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAisExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAisExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt3.Location = New System.Drawing.Point(560, 0)
        Me.gboxAisExt3.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxAisExt3.Name = "gboxAisExt3"
        Me.gboxAisExt3.Size = New System.Drawing.Size(280, 197)
        Me.gboxAisExt3.TabIndex = 219
        Me.gboxAisExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt3.ThemeStyle.BorderThickness = 3
        Me.gboxAisExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudAisExt3_TempMinutos
        '
        Me.nudAisExt3_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt3_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt3_TempMinutos.Location = New System.Drawing.Point(142, 151)
        Me.nudAisExt3_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt3_TempMinutos.Name = "nudAisExt3_TempMinutos"
        Me.nudAisExt3_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt3_TempMinutos.TabIndex = 172
        Me.nudAisExt3_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt3_TempMinutos.Visible = False
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(14, 155)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(122, 15)
        Me.Label30.TabIndex = 171
        Me.Label30.Text = "Temporización (min)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Visible = False
        '
        'txtAisExt3_Nombre
        '
        Me.txtAisExt3_Nombre.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtAisExt3_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtAisExt3_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt3_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAisExt3_Nombre.CanApplyTheme = False
        Me.txtAisExt3_Nombre.CanOverrideStyle = True
        Me.txtAisExt3_Nombre.CornerRadius = 3
        Me.txtAisExt3_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAisExt3_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAisExt3_Nombre.Location = New System.Drawing.Point(79, 123)
        Me.txtAisExt3_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtAisExt3_Nombre.MaxLength = 16
        Me.txtAisExt3_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt3_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtAisExt3_Nombre.Name = "txtAisExt3_Nombre"
        Me.txtAisExt3_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.txtAisExt3_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtAisExt3_Nombre.TabIndex = 169
        Me.txtAisExt3_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAisExt3_Nombre.ThemeName = "Metro"
        Me.txtAisExt3_Nombre.ThemesEnabled = False
        Me.txtAisExt3_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtAisExt3_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtAisExt3_Nombre.UseBorderColorOnFocus = True
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(21, 127)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 15)
        Me.Label31.TabIndex = 170
        Me.Label31.Text = "Nombre"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudAisExt3_Temp
        '
        Me.nudAisExt3_Temp.DecimalPlaces = 1
        Me.nudAisExt3_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt3_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt3_Temp.Location = New System.Drawing.Point(142, 94)
        Me.nudAisExt3_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudAisExt3_Temp.Name = "nudAisExt3_Temp"
        Me.nudAisExt3_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt3_Temp.TabIndex = 168
        Me.nudAisExt3_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbAisExt3_Modo
        '
        Me.cmbAisExt3_Modo.AllowDropDownResize = False
        Me.cmbAisExt3_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbAisExt3_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt3_Modo.Location = New System.Drawing.Point(142, 67)
        Me.cmbAisExt3_Modo.Name = "cmbAisExt3_Modo"
        Me.cmbAisExt3_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbAisExt3_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbAisExt3_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbAisExt3_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbAisExt3_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt3_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt3_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbAisExt3_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt3_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt3_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbAisExt3_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt3_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt3_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbAisExt3_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt3_Modo.TabIndex = 167
        '
        'cmbAisExt3_Funcionalidad
        '
        Me.cmbAisExt3_Funcionalidad.AllowDropDownResize = False
        Me.cmbAisExt3_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbAisExt3_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt3_Funcionalidad.Location = New System.Drawing.Point(142, 40)
        Me.cmbAisExt3_Funcionalidad.Name = "cmbAisExt3_Funcionalidad"
        Me.cmbAisExt3_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbAisExt3_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbAisExt3_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbAisExt3_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbAisExt3_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt3_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbAisExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbAisExt3_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt3_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt3_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbAisExt3_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt3_Funcionalidad.TabIndex = 166
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(30, 98)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(106, 15)
        Me.Label32.TabIndex = 163
        Me.Label32.Text = "Temporización (s)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(42, 71)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, 15)
        Me.Label33.TabIndex = 164
        Me.Label33.Text = "Estado"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(42, 44)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(94, 15)
        Me.Label34.TabIndex = 165
        Me.Label34.Text = "Funcionalidad"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProBateriaAIS
        '
        Me.nudProBateriaAIS.DecimalPlaces = 1
        Me.nudProBateriaAIS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProBateriaAIS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProBateriaAIS.Location = New System.Drawing.Point(193, 199)
        Me.nudProBateriaAIS.Maximum = New Decimal(New Integer() {255, 0, 0, 65536})
        Me.nudProBateriaAIS.Name = "nudProBateriaAIS"
        Me.nudProBateriaAIS.Size = New System.Drawing.Size(76, 22)
        Me.nudProBateriaAIS.TabIndex = 273
        Me.nudProBateriaAIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProBateriaAIS.Value = New Decimal(New Integer() {110, 0, 0, 65536})
        Me.nudProBateriaAIS.Visible = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(-4, 201)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(192, 19)
        Me.Label35.TabIndex = 274
        Me.Label35.Text = "Límte batería para AIS (V)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label35.Visible = False
        '
        'chkComZonaBalizaje
        '
        Me.chkComZonaBalizaje.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComZonaBalizaje.Location = New System.Drawing.Point(13, 155)
        Me.chkComZonaBalizaje.Name = "chkComZonaBalizaje"
        Me.chkComZonaBalizaje.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkComZonaBalizaje.Size = New System.Drawing.Size(256, 37)
        Me.chkComZonaBalizaje.TabIndex = 217
        Me.chkComZonaBalizaje.Text = "Zona de balizaje"
        Me.chkComZonaBalizaje.UseVisualStyleBackColor = True
        '
        'gboxInfoAis
        '
        Me.gboxInfoAis.BackColor = System.Drawing.Color.Transparent
        Me.gboxInfoAis.Border = New System.Windows.Forms.Padding(12)
        Me.gboxInfoAis.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfoAis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxInfoAis.Controls.Add(Me.lblAISTipoAisSinDeterminar)
        Me.gboxInfoAis.Controls.Add(Me.lblInfoTipoAis)
        Me.gboxInfoAis.Controls.Add(Me.Label4)
        Me.gboxInfoAis.Controls.Add(Me.Label3)
        Me.gboxInfoAis.Controls.Add(Me.Label13)
        Me.gboxInfoAis.Controls.Add(Me.cmbComAisTipoAIS_ReadOnly)
        Me.gboxInfoAis.Controls.Add(Me.txtComAisROE)
        Me.gboxInfoAis.Controls.Add(Me.Label5)
        Me.gboxInfoAis.Controls.Add(Me.txtComAisSn)
        Me.gboxInfoAis.Controls.Add(Me.txtComAisFw)
        Me.gboxInfoAis.Controls.Add(Me.btnRefrescarEstadoAIS_MCL)
        Me.gboxInfoAis.CornerRadius = 15
        Me.gboxInfoAis.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxInfoAis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfoAis.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxInfoAis.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfoAis.Location = New System.Drawing.Point(493, 9)
        Me.gboxInfoAis.Name = "gboxInfoAis"
        Me.gboxInfoAis.Size = New System.Drawing.Size(351, 225)
        Me.gboxInfoAis.TabIndex = 217
        Me.gboxInfoAis.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfoAis.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfoAis.ThemeStyle.BorderThickness = 3
        Me.gboxInfoAis.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'lblAISTipoAisSinDeterminar
        '
        Me.lblAISTipoAisSinDeterminar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAISTipoAisSinDeterminar.ForeColor = System.Drawing.Color.Red
        Me.lblAISTipoAisSinDeterminar.Location = New System.Drawing.Point(68, 151)
        Me.lblAISTipoAisSinDeterminar.Name = "lblAISTipoAisSinDeterminar"
        Me.lblAISTipoAisSinDeterminar.Size = New System.Drawing.Size(214, 15)
        Me.lblAISTipoAisSinDeterminar.TabIndex = 217
        Me.lblAISTipoAisSinDeterminar.Text = "Tipo AIS sin determinar"
        Me.lblAISTipoAisSinDeterminar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAISTipoAisSinDeterminar.Visible = False
        '
        'lblInfoTipoAis
        '
        Me.lblInfoTipoAis.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoTipoAis.Location = New System.Drawing.Point(65, 170)
        Me.lblInfoTipoAis.Name = "lblInfoTipoAis"
        Me.lblInfoTipoAis.Size = New System.Drawing.Size(214, 31)
        Me.lblInfoTipoAis.TabIndex = 216
        Me.lblInfoTipoAis.Text = "Para pruebas de cálculos de ritmos. (Se grabará en baliza en modo PRO!!)"
        Me.lblInfoTipoAis.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 19)
        Me.Label4.TabIndex = 215
        Me.Label4.Text = "fw"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(52, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 14)
        Me.Label3.TabIndex = 215
        Me.Label3.Text = "Tipo AIS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(36, 94)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 19)
        Me.Label13.TabIndex = 213
        Me.Label13.Text = "ROE"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbComAisTipoAIS_ReadOnly
        '
        Me.cmbComAisTipoAIS_ReadOnly.AllowDropDownResize = False
        Me.cmbComAisTipoAIS_ReadOnly.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComAisTipoAIS_ReadOnly.Enabled = False
        Me.cmbComAisTipoAIS_ReadOnly.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComAisTipoAIS_ReadOnly.Location = New System.Drawing.Point(135, 125)
        Me.cmbComAisTipoAIS_ReadOnly.Name = "cmbComAisTipoAIS_ReadOnly"
        Me.cmbComAisTipoAIS_ReadOnly.Size = New System.Drawing.Size(147, 22)
        Me.cmbComAisTipoAIS_ReadOnly.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComAisTipoAIS_ReadOnly.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComAisTipoAIS_ReadOnly.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComAisTipoAIS_ReadOnly.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComAisTipoAIS_ReadOnly.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComAisTipoAIS_ReadOnly.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComAisTipoAIS_ReadOnly.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComAisTipoAIS_ReadOnly.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComAisTipoAIS_ReadOnly.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComAisTipoAIS_ReadOnly.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComAisTipoAIS_ReadOnly.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComAisTipoAIS_ReadOnly.TabIndex = 214
        '
        'txtComAisROE
        '
        Me.txtComAisROE.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtComAisROE.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtComAisROE.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComAisROE.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComAisROE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComAisROE.CanApplyTheme = False
        Me.txtComAisROE.CanOverrideStyle = True
        Me.txtComAisROE.CornerRadius = 3
        Me.txtComAisROE.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComAisROE.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComAisROE.Location = New System.Drawing.Point(135, 92)
        Me.txtComAisROE.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComAisROE.MaxLength = 4
        Me.txtComAisROE.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComAisROE.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComAisROE.Name = "txtComAisROE"
        Me.txtComAisROE.Size = New System.Drawing.Size(131, 22)
        Me.txtComAisROE.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComAisROE.TabIndex = 214
        Me.txtComAisROE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComAisROE.ThemeName = "Metro"
        Me.txtComAisROE.ThemesEnabled = False
        Me.txtComAisROE.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComAisROE.ThemeStyle.CornerRadius = 3
        Me.txtComAisROE.UseBorderColorOnFocus = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(36, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 19)
        Me.Label5.TabIndex = 211
        Me.Label5.Text = "S/N"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComAisSn
        '
        Me.txtComAisSn.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtComAisSn.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtComAisSn.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComAisSn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComAisSn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComAisSn.CanApplyTheme = False
        Me.txtComAisSn.CanOverrideStyle = True
        Me.txtComAisSn.CornerRadius = 3
        Me.txtComAisSn.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComAisSn.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComAisSn.Location = New System.Drawing.Point(135, 60)
        Me.txtComAisSn.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComAisSn.MaxLength = 4
        Me.txtComAisSn.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComAisSn.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComAisSn.Name = "txtComAisSn"
        Me.txtComAisSn.Size = New System.Drawing.Size(131, 22)
        Me.txtComAisSn.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComAisSn.TabIndex = 212
        Me.txtComAisSn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComAisSn.ThemeName = "Metro"
        Me.txtComAisSn.ThemesEnabled = False
        Me.txtComAisSn.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComAisSn.ThemeStyle.CornerRadius = 3
        Me.txtComAisSn.UseBorderColorOnFocus = True
        '
        'txtComAisFw
        '
        Me.txtComAisFw.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtComAisFw.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtComAisFw.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComAisFw.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComAisFw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComAisFw.CanApplyTheme = False
        Me.txtComAisFw.CanOverrideStyle = True
        Me.txtComAisFw.CornerRadius = 3
        Me.txtComAisFw.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComAisFw.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComAisFw.Location = New System.Drawing.Point(135, 28)
        Me.txtComAisFw.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComAisFw.MaxLength = 4
        Me.txtComAisFw.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComAisFw.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComAisFw.Name = "txtComAisFw"
        Me.txtComAisFw.Size = New System.Drawing.Size(131, 22)
        Me.txtComAisFw.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComAisFw.TabIndex = 210
        Me.txtComAisFw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComAisFw.ThemeName = "Metro"
        Me.txtComAisFw.ThemesEnabled = False
        Me.txtComAisFw.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComAisFw.ThemeStyle.CornerRadius = 3
        Me.txtComAisFw.UseBorderColorOnFocus = True
        '
        'btnRefrescarEstadoAIS_MCL
        '
        Me.btnRefrescarEstadoAIS_MCL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefrescarEstadoAIS_MCL.AutoEllipsis = True
        Me.btnRefrescarEstadoAIS_MCL.BackColor = System.Drawing.Color.White
        Me.btnRefrescarEstadoAIS_MCL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRefrescarEstadoAIS_MCL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRefrescarEstadoAIS_MCL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRefrescarEstadoAIS_MCL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefrescarEstadoAIS_MCL.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRefrescarEstadoAIS_MCL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRefrescarEstadoAIS_MCL.IconChar = FontAwesome.Sharp.IconChar.Redo
        Me.btnRefrescarEstadoAIS_MCL.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRefrescarEstadoAIS_MCL.IconSize = 35
        Me.btnRefrescarEstadoAIS_MCL.Location = New System.Drawing.Point(292, 25)
        Me.btnRefrescarEstadoAIS_MCL.Name = "btnRefrescarEstadoAIS_MCL"
        Me.btnRefrescarEstadoAIS_MCL.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnRefrescarEstadoAIS_MCL.Rotation = 0R
        Me.btnRefrescarEstadoAIS_MCL.Size = New System.Drawing.Size(33, 33)
        Me.btnRefrescarEstadoAIS_MCL.TabIndex = 208
        Me.btnRefrescarEstadoAIS_MCL.UseVisualStyleBackColor = False
        '
        'lblTipo
        '
        Me.lblTipo.Enabled = False
        Me.lblTipo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipo.Location = New System.Drawing.Point(89, 98)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(90, 14)
        Me.lblTipo.TabIndex = 213
        Me.lblTipo.Text = "Tipo mensaje 6"
        Me.lblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbComAisTipoMsg6s
        '
        Me.cmbComAisTipoMsg6s.AllowDropDownResize = False
        Me.cmbComAisTipoMsg6s.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComAisTipoMsg6s.Enabled = False
        Me.cmbComAisTipoMsg6s.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComAisTipoMsg6s.Location = New System.Drawing.Point(185, 95)
        Me.cmbComAisTipoMsg6s.Name = "cmbComAisTipoMsg6s"
        Me.cmbComAisTipoMsg6s.Size = New System.Drawing.Size(84, 22)
        Me.cmbComAisTipoMsg6s.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComAisTipoMsg6s.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComAisTipoMsg6s.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComAisTipoMsg6s.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComAisTipoMsg6s.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComAisTipoMsg6s.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComAisTipoMsg6s.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComAisTipoMsg6s.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComAisTipoMsg6s.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComAisTipoMsg6s.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComAisTipoMsg6s.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComAisTipoMsg6s.TabIndex = 216
        '
        'pnlComIRIDIUM
        '
        Me.pnlComIRIDIUM.BackColor = System.Drawing.Color.White
        Me.pnlComIRIDIUM.Location = New System.Drawing.Point(16, 460)
        Me.pnlComIRIDIUM.Name = "pnlComIRIDIUM"
        Me.pnlComIRIDIUM.Size = New System.Drawing.Size(80, 37)
        Me.pnlComIRIDIUM.TabIndex = 107
        Me.pnlComIRIDIUM.Visible = False
        '
        'tabComOcultar
        '
        Me.tabComOcultar.Controls.Add(Me.gboxIR)
        Me.tabComOcultar.Controls.Add(Me.tabMf20entradasysalidas)
        Me.tabComOcultar.Image = Nothing
        Me.tabComOcultar.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabComOcultar.Location = New System.Drawing.Point(2, 34)
        Me.tabComOcultar.Name = "tabComOcultar"
        Me.tabComOcultar.ShowCloseButton = True
        Me.tabComOcultar.Size = New System.Drawing.Size(852, 510)
        Me.tabComOcultar.TabIndex = 3
        Me.tabComOcultar.Text = "AUXILIAR PARA CONTROLES EXTRAS"
        Me.tabComOcultar.ThemesEnabled = True
        '
        'gboxIR
        '
        Me.gboxIR.BackColor = System.Drawing.Color.Transparent
        Me.gboxIR.Border = New System.Windows.Forms.Padding(5)
        Me.gboxIR.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIR.BorderGap = 5
        Me.gboxIR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIR.Controls.Add(Me.nudComIrWakeUpMF20)
        Me.gboxIR.Controls.Add(Me.Label56)
        Me.gboxIR.Controls.Add(Me.Label55)
        Me.gboxIR.Controls.Add(Me.txtComIrPassMF20)
        Me.gboxIR.Controls.Add(Me.Label54)
        Me.gboxIR.CornerRadius = 15
        Me.gboxIR.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIR.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIR.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIR.Location = New System.Drawing.Point(8, 8)
        Me.gboxIR.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxIR.Name = "gboxIR"
        Me.gboxIR.Size = New System.Drawing.Size(332, 197)
        Me.gboxIR.TabIndex = 247
        Me.gboxIR.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIR.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIR.ThemeStyle.BorderThickness = 3
        Me.gboxIR.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIR.Visible = False
        '
        'nudComIrWakeUpMF20
        '
        Me.nudComIrWakeUpMF20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudComIrWakeUpMF20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudComIrWakeUpMF20.Location = New System.Drawing.Point(215, 79)
        Me.nudComIrWakeUpMF20.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudComIrWakeUpMF20.Name = "nudComIrWakeUpMF20"
        Me.nudComIrWakeUpMF20.Size = New System.Drawing.Size(78, 22)
        Me.nudComIrWakeUpMF20.TabIndex = 193
        Me.nudComIrWakeUpMF20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(22, 81)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(187, 19)
        Me.Label56.TabIndex = 194
        Me.Label56.Text = "Wake up infrarrojos"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Label55.Location = New System.Drawing.Point(16, 15)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(233, 22)
        Me.Label55.TabIndex = 192
        Me.Label55.Text = "PANEL MF20:  TELEMANDO   IR"
        Me.Label55.Visible = False
        '
        'txtComIrPassMF20
        '
        Me.txtComIrPassMF20.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtComIrPassMF20.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComIrPassMF20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComIrPassMF20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComIrPassMF20.CanApplyTheme = False
        Me.txtComIrPassMF20.CanOverrideStyle = True
        Me.txtComIrPassMF20.CornerRadius = 3
        Me.txtComIrPassMF20.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComIrPassMF20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComIrPassMF20.Location = New System.Drawing.Point(214, 49)
        Me.txtComIrPassMF20.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComIrPassMF20.MaxLength = 3
        Me.txtComIrPassMF20.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComIrPassMF20.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComIrPassMF20.Name = "txtComIrPassMF20"
        Me.txtComIrPassMF20.Size = New System.Drawing.Size(78, 22)
        Me.txtComIrPassMF20.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComIrPassMF20.TabIndex = 118
        Me.txtComIrPassMF20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComIrPassMF20.ThemeName = "Metro"
        Me.txtComIrPassMF20.ThemesEnabled = False
        Me.txtComIrPassMF20.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComIrPassMF20.ThemeStyle.CornerRadius = 3
        Me.txtComIrPassMF20.UseBorderColorOnFocus = True
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(35, 46)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(171, 26)
        Me.Label54.TabIndex = 117
        Me.Label54.Text = "Password acceso IR"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabMf20entradasysalidas
        '
        Me.tabMf20entradasysalidas.ActiveTabColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabMf20entradasysalidas.BackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.BeforeTouchSize = New System.Drawing.Size(803, 247)
        Me.tabMf20entradasysalidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabMf20entradasysalidas.BorderVisible = True
        Me.tabMf20entradasysalidas.BorderWidth = 3
        Me.tabMf20entradasysalidas.Controls.Add(Me.tabMf20entradas)
        Me.tabMf20entradasysalidas.Controls.Add(Me.tabMf20salidas)
        Me.tabMf20entradasysalidas.FixedSingleBorderColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.FocusOnTabClick = False
        Me.tabMf20entradasysalidas.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMf20entradasysalidas.HotTrack = True
        Me.tabMf20entradasysalidas.ItemSize = New System.Drawing.Size(250, 30)
        Me.tabMf20entradasysalidas.LevelTextAndImage = True
        Me.tabMf20entradasysalidas.Location = New System.Drawing.Point(25, 230)
        Me.tabMf20entradasysalidas.Multiline = True
        Me.tabMf20entradasysalidas.Name = "tabMf20entradasysalidas"
        Me.tabMf20entradasysalidas.Size = New System.Drawing.Size(803, 247)
        Me.tabMf20entradasysalidas.TabIndex = 246
        Me.tabMf20entradasysalidas.TextAlignment = System.Drawing.StringAlignment.Near
        Me.tabMf20entradasysalidas.ThemeName = ""
        Me.tabMf20entradasysalidas.ThemesEnabled = True
        Me.tabMf20entradasysalidas.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.BorderColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.BorderFillColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.DisabledTabPanelBackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.EditableTabStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.PrimitiveButtonStyle.DisabledNextPageImage = Nothing
        Me.tabMf20entradasysalidas.ThemeStyle.TabPanelBackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.ActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.ActiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.ActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.ActiveFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.ActiveForeColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.DisabledActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.HoverActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.HoverActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.HoverActiveForeColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.HoverInactiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.HoverInactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.InactiveBackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.InactiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.InactiveCloseButtonForeColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.InactiveFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.InactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.PressedCloseButtonBackColor = System.Drawing.Color.White
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.PressedCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradasysalidas.ThemeStyle.TabStyle.SeparatorColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'tabMf20entradas
        '
        Me.tabMf20entradas.Controls.Add(Me.gboxMf20EntradaExt_2)
        Me.tabMf20entradas.Controls.Add(Me.gboxMf20EntradaExt_1)
        Me.tabMf20entradas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20entradas.Image = Nothing
        Me.tabMf20entradas.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabMf20entradas.Location = New System.Drawing.Point(2, 34)
        Me.tabMf20entradas.Name = "tabMf20entradas"
        Me.tabMf20entradas.ShowCloseButton = True
        Me.tabMf20entradas.Size = New System.Drawing.Size(799, 211)
        Me.tabMf20entradas.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabMf20entradas.TabForeColor = System.Drawing.Color.White
        Me.tabMf20entradas.TabIndex = 1
        Me.tabMf20entradas.Text = "ENTRADAS"
        Me.tabMf20entradas.ThemesEnabled = False
        '
        'gboxMf20EntradaExt_2
        '
        Me.gboxMf20EntradaExt_2.BackColor = System.Drawing.Color.Transparent
        Me.gboxMf20EntradaExt_2.Border = New System.Windows.Forms.Padding(3)
        Me.gboxMf20EntradaExt_2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_2.BorderGap = 3
        Me.gboxMf20EntradaExt_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxMf20EntradaExt_2.Controls.Add(Me.gbxMf20_In_2)
        Me.gboxMf20EntradaExt_2.Controls.Add(Me.Label36)
        Me.gboxMf20EntradaExt_2.CornerRadius = 15

    End Sub


End Class
