Partial Class frmComunicacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        'gboxMf20EntradaExt_2
        '
        Me.gboxMf20EntradaExt_2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxMf20EntradaExt_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxMf20EntradaExt_2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_2.Location = New System.Drawing.Point(430, 13)
        Me.gboxMf20EntradaExt_2.Name = "gboxMf20EntradaExt_2"
        Me.gboxMf20EntradaExt_2.Size = New System.Drawing.Size(340, 189)
        Me.gboxMf20EntradaExt_2.TabIndex = 235
        Me.gboxMf20EntradaExt_2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_2.ThemeStyle.BorderThickness = 3
        Me.gboxMf20EntradaExt_2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'gbxMf20_In_2
        '
        Me.gbxMf20_In_2.Controls.Add(Me.Label57)
        Me.gbxMf20_In_2.Controls.Add(Me.nudMF20In2_Remanencia)
        Me.gbxMf20_In_2.Controls.Add(Me.lblmf20Remanence2)
        Me.gbxMf20_In_2.Controls.Add(Me.Label16)
        Me.gbxMf20_In_2.Controls.Add(Me.nudMF20In2_Temp)
        Me.gbxMf20_In_2.Controls.Add(Me.cmbMF20In2_Modo)
        Me.gbxMf20_In_2.Controls.Add(Me.cmbMF20In2_Tipo)
        Me.gbxMf20_In_2.Controls.Add(Me.Label20)
        Me.gbxMf20_In_2.Controls.Add(Me.Label17)
        Me.gbxMf20_In_2.Controls.Add(Me.Label18)
        Me.gbxMf20_In_2.Controls.Add(Me.txtMF20In2_Nombre)
        Me.gbxMf20_In_2.Controls.Add(Me.cmbMF20In2_Funcionalidad)
        Me.gbxMf20_In_2.Location = New System.Drawing.Point(50, 24)
        Me.gbxMf20_In_2.Name = "gbxMf20_In_2"
        Me.gbxMf20_In_2.Size = New System.Drawing.Size(263, 155)
        Me.gbxMf20_In_2.TabIndex = 189
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(19, 82)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(94, 15)
        Me.Label57.TabIndex = 196
        Me.Label57.Text = "Tipo"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMF20In2_Remanencia
        '
        Me.nudMF20In2_Remanencia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20In2_Remanencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20In2_Remanencia.Location = New System.Drawing.Point(116, 127)
        Me.nudMF20In2_Remanencia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMF20In2_Remanencia.Name = "nudMF20In2_Remanencia"
        Me.nudMF20In2_Remanencia.Size = New System.Drawing.Size(130, 22)
        Me.nudMF20In2_Remanencia.TabIndex = 193
        Me.nudMF20In2_Remanencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMF20In2_Remanencia.Visible = False
        '
        'lblmf20Remanence2
        '
        Me.lblmf20Remanence2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmf20Remanence2.Location = New System.Drawing.Point(7, 131)
        Me.lblmf20Remanence2.Name = "lblmf20Remanence2"
        Me.lblmf20Remanence2.Size = New System.Drawing.Size(106, 15)
        Me.lblmf20Remanence2.TabIndex = 194
        Me.lblmf20Remanence2.Text = "Duración (min)"
        Me.lblmf20Remanence2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblmf20Remanence2.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(-4, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 15)
        Me.Label16.TabIndex = 156
        Me.Label16.Text = "Nombre"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMF20In2_Temp
        '
        Me.nudMF20In2_Temp.DecimalPlaces = 1
        Me.nudMF20In2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20In2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20In2_Temp.Location = New System.Drawing.Point(116, 103)
        Me.nudMF20In2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudMF20In2_Temp.Name = "nudMF20In2_Temp"
        Me.nudMF20In2_Temp.Size = New System.Drawing.Size(130, 22)
        Me.nudMF20In2_Temp.TabIndex = 151
        Me.nudMF20In2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbMF20In2_Modo
        '
        Me.cmbMF20In2_Modo.AllowDropDownResize = False
        Me.cmbMF20In2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20In2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Modo.Location = New System.Drawing.Point(116, 53)
        Me.cmbMF20In2_Modo.Name = "cmbMF20In2_Modo"
        Me.cmbMF20In2_Modo.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20In2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20In2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20In2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20In2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20In2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20In2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20In2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Modo.TabIndex = 150
        '
        'cmbMF20In2_Tipo
        '
        Me.cmbMF20In2_Tipo.AllowDropDownResize = False
        Me.cmbMF20In2_Tipo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20In2_Tipo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Tipo.Location = New System.Drawing.Point(116, 78)
        Me.cmbMF20In2_Tipo.Name = "cmbMF20In2_Tipo"
        Me.cmbMF20In2_Tipo.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20In2_Tipo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20In2_Tipo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20In2_Tipo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20In2_Tipo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Tipo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Tipo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20In2_Tipo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Tipo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Tipo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20In2_Tipo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Tipo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Tipo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20In2_Tipo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Tipo.TabIndex = 149
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 106)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(106, 15)
        Me.Label20.TabIndex = 153
        Me.Label20.Text = "Temporización (s)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(19, 57)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 15)
        Me.Label17.TabIndex = 154
        Me.Label17.Text = "Estado"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(19, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 15)
        Me.Label18.TabIndex = 155
        Me.Label18.Text = "Funcionalidad"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMF20In2_Nombre
        '
        Me.txtMF20In2_Nombre.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtMF20In2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtMF20In2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMF20In2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMF20In2_Nombre.CanApplyTheme = False
        Me.txtMF20In2_Nombre.CanOverrideStyle = True
        Me.txtMF20In2_Nombre.CornerRadius = 3
        Me.txtMF20In2_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtMF20In2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMF20In2_Nombre.Location = New System.Drawing.Point(54, 3)
        Me.txtMF20In2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtMF20In2_Nombre.MaxLength = 16
        Me.txtMF20In2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMF20In2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtMF20In2_Nombre.Name = "txtMF20In2_Nombre"
        Me.txtMF20In2_Nombre.Size = New System.Drawing.Size(192, 22)
        Me.txtMF20In2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtMF20In2_Nombre.TabIndex = 152
        Me.txtMF20In2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMF20In2_Nombre.ThemeName = "Metro"
        Me.txtMF20In2_Nombre.ThemesEnabled = False
        Me.txtMF20In2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtMF20In2_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtMF20In2_Nombre.UseBorderColorOnFocus = True
        '
        'cmbMF20In2_Funcionalidad
        '
        Me.cmbMF20In2_Funcionalidad.AllowDropDownResize = False
        Me.cmbMF20In2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20In2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Funcionalidad.Location = New System.Drawing.Point(116, 28)
        Me.cmbMF20In2_Funcionalidad.Name = "cmbMF20In2_Funcionalidad"
        Me.cmbMF20In2_Funcionalidad.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20In2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20In2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20In2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20In2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20In2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20In2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20In2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In2_Funcionalidad.TabIndex = 195
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(21, 52)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 22)
        Me.Label36.TabIndex = 192
        Me.Label36.Text = "E2"
        Me.Label36.Visible = False
        '
        'gboxMf20EntradaExt_1
        '
        Me.gboxMf20EntradaExt_1.BackColor = System.Drawing.Color.Transparent
        Me.gboxMf20EntradaExt_1.Border = New System.Windows.Forms.Padding(3)
        Me.gboxMf20EntradaExt_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_1.BorderGap = 3
        Me.gboxMf20EntradaExt_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxMf20EntradaExt_1.Controls.Add(Me.gbxMf20_In_1)
        Me.gboxMf20EntradaExt_1.Controls.Add(Me.Label40)
        Me.gboxMf20EntradaExt_1.CornerRadius = 15
        Me.gboxMf20EntradaExt_1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxMf20EntradaExt_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxMf20EntradaExt_1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_1.Location = New System.Drawing.Point(30, 12)
        Me.gboxMf20EntradaExt_1.Name = "gboxMf20EntradaExt_1"
        Me.gboxMf20EntradaExt_1.Size = New System.Drawing.Size(340, 189)
        Me.gboxMf20EntradaExt_1.TabIndex = 234
        Me.gboxMf20EntradaExt_1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20EntradaExt_1.ThemeStyle.BorderThickness = 3
        Me.gboxMf20EntradaExt_1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'gbxMf20_In_1
        '
        Me.gbxMf20_In_1.Controls.Add(Me.Label58)
        Me.gbxMf20_In_1.Controls.Add(Me.nudMF20In1_Remanencia)
        Me.gbxMf20_In_1.Controls.Add(Me.lblmf20remanence1)
        Me.gbxMf20_In_1.Controls.Add(Me.Label19)
        Me.gbxMf20_In_1.Controls.Add(Me.nudMF20In1_Temp)
        Me.gbxMf20_In_1.Controls.Add(Me.cmbMF20In1_Tipo)
        Me.gbxMf20_In_1.Controls.Add(Me.Label37)
        Me.gbxMf20_In_1.Controls.Add(Me.Label38)
        Me.gbxMf20_In_1.Controls.Add(Me.Label39)
        Me.gbxMf20_In_1.Controls.Add(Me.txtMF20In1_Nombre)
        Me.gbxMf20_In_1.Controls.Add(Me.cmbMF20In1_Modo)
        Me.gbxMf20_In_1.Controls.Add(Me.cmbMF20In1_Funcionalidad)
        Me.gbxMf20_In_1.Location = New System.Drawing.Point(50, 24)
        Me.gbxMf20_In_1.Name = "gbxMf20_In_1"
        Me.gbxMf20_In_1.Size = New System.Drawing.Size(259, 155)
        Me.gbxMf20_In_1.TabIndex = 189
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(19, 82)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(94, 15)
        Me.Label58.TabIndex = 194
        Me.Label58.Text = "Tipo"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMF20In1_Remanencia
        '
        Me.nudMF20In1_Remanencia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20In1_Remanencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20In1_Remanencia.Location = New System.Drawing.Point(116, 127)
        Me.nudMF20In1_Remanencia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMF20In1_Remanencia.Name = "nudMF20In1_Remanencia"
        Me.nudMF20In1_Remanencia.Size = New System.Drawing.Size(130, 22)
        Me.nudMF20In1_Remanencia.TabIndex = 192
        Me.nudMF20In1_Remanencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMF20In1_Remanencia.Visible = False
        '
        'lblmf20remanence1
        '
        Me.lblmf20remanence1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmf20remanence1.Location = New System.Drawing.Point(6, 131)
        Me.lblmf20remanence1.Name = "lblmf20remanence1"
        Me.lblmf20remanence1.Size = New System.Drawing.Size(106, 15)
        Me.lblmf20remanence1.TabIndex = 193
        Me.lblmf20remanence1.Text = "Duración (min)"
        Me.lblmf20remanence1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblmf20remanence1.Visible = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(-4, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 15)
        Me.Label19.TabIndex = 148
        Me.Label19.Text = "Nombre"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMF20In1_Temp
        '
        Me.nudMF20In1_Temp.DecimalPlaces = 1
        Me.nudMF20In1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20In1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20In1_Temp.Location = New System.Drawing.Point(116, 103)
        Me.nudMF20In1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudMF20In1_Temp.Name = "nudMF20In1_Temp"
        Me.nudMF20In1_Temp.Size = New System.Drawing.Size(130, 22)
        Me.nudMF20In1_Temp.TabIndex = 143
        Me.nudMF20In1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbMF20In1_Tipo
        '
        Me.cmbMF20In1_Tipo.AllowDropDownResize = False
        Me.cmbMF20In1_Tipo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20In1_Tipo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Tipo.Location = New System.Drawing.Point(116, 78)
        Me.cmbMF20In1_Tipo.Name = "cmbMF20In1_Tipo"
        Me.cmbMF20In1_Tipo.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20In1_Tipo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20In1_Tipo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20In1_Tipo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20In1_Tipo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Tipo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Tipo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20In1_Tipo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Tipo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Tipo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20In1_Tipo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Tipo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Tipo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20In1_Tipo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Tipo.TabIndex = 141
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(7, 106)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(106, 15)
        Me.Label37.TabIndex = 145
        Me.Label37.Text = "Temporización (s)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(19, 57)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(94, 15)
        Me.Label38.TabIndex = 146
        Me.Label38.Text = "Estado"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(16, 33)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(94, 15)
        Me.Label39.TabIndex = 147
        Me.Label39.Text = "Funcionalidad"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMF20In1_Nombre
        '
        Me.txtMF20In1_Nombre.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtMF20In1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtMF20In1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMF20In1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMF20In1_Nombre.CanApplyTheme = False
        Me.txtMF20In1_Nombre.CanOverrideStyle = True
        Me.txtMF20In1_Nombre.CornerRadius = 3
        Me.txtMF20In1_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtMF20In1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMF20In1_Nombre.Location = New System.Drawing.Point(54, 3)
        Me.txtMF20In1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtMF20In1_Nombre.MaxLength = 16
        Me.txtMF20In1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMF20In1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtMF20In1_Nombre.Name = "txtMF20In1_Nombre"
        Me.txtMF20In1_Nombre.Size = New System.Drawing.Size(191, 22)
        Me.txtMF20In1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtMF20In1_Nombre.TabIndex = 144
        Me.txtMF20In1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMF20In1_Nombre.ThemeName = "Metro"
        Me.txtMF20In1_Nombre.ThemesEnabled = False
        Me.txtMF20In1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtMF20In1_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtMF20In1_Nombre.UseBorderColorOnFocus = True
        '
        'cmbMF20In1_Modo
        '
        Me.cmbMF20In1_Modo.AllowDropDownResize = False
        Me.cmbMF20In1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20In1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Modo.Location = New System.Drawing.Point(116, 53)
        Me.cmbMF20In1_Modo.Name = "cmbMF20In1_Modo"
        Me.cmbMF20In1_Modo.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20In1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20In1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20In1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20In1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20In1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20In1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20In1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Modo.TabIndex = 142
        '
        'cmbMF20In1_Funcionalidad
        '
        Me.cmbMF20In1_Funcionalidad.AllowDropDownResize = False
        Me.cmbMF20In1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20In1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Funcionalidad.Location = New System.Drawing.Point(115, 28)
        Me.cmbMF20In1_Funcionalidad.Name = "cmbMF20In1_Funcionalidad"
        Me.cmbMF20In1_Funcionalidad.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20In1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20In1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20In1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20In1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20In1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20In1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20In1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20In1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20In1_Funcionalidad.TabIndex = 141
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(20, 52)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 22)
        Me.Label40.TabIndex = 191
        Me.Label40.Text = "E1"
        Me.Label40.Visible = False
        '
        'tabMf20salidas
        '
        Me.tabMf20salidas.Controls.Add(Me.gboxMf20SalidaExt_2)
        Me.tabMf20salidas.Controls.Add(Me.GradientPanelExt4)
        Me.tabMf20salidas.Controls.Add(Me.gboxMf20SalidaExt_1)
        Me.tabMf20salidas.Font = New System.Drawing.Font("Century Gothic", 11.25!)
        Me.tabMf20salidas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabMf20salidas.Image = Nothing
        Me.tabMf20salidas.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabMf20salidas.Location = New System.Drawing.Point(2, 34)
        Me.tabMf20salidas.MinimumSize = New System.Drawing.Size(352, 210)
        Me.tabMf20salidas.Name = "tabMf20salidas"
        Me.tabMf20salidas.ShowCloseButton = True
        Me.tabMf20salidas.Size = New System.Drawing.Size(799, 211)
        Me.tabMf20salidas.TabIndex = 2
        Me.tabMf20salidas.Text = "SALIDAS"
        Me.tabMf20salidas.ThemesEnabled = False
        '
        'gboxMf20SalidaExt_2
        '
        Me.gboxMf20SalidaExt_2.BackColor = System.Drawing.Color.Transparent
        Me.gboxMf20SalidaExt_2.Border = New System.Windows.Forms.Padding(3)
        Me.gboxMf20SalidaExt_2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_2.BorderGap = 3
        Me.gboxMf20SalidaExt_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxMf20SalidaExt_2.Controls.Add(Me.Label43)
        Me.gboxMf20SalidaExt_2.Controls.Add(Me.gbxMf20_Out_2)
        Me.gboxMf20SalidaExt_2.CornerRadius = 15
        Me.gboxMf20SalidaExt_2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxMf20SalidaExt_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxMf20SalidaExt_2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_2.Location = New System.Drawing.Point(430, 13)
        Me.gboxMf20SalidaExt_2.Name = "gboxMf20SalidaExt_2"
        Me.gboxMf20SalidaExt_2.Size = New System.Drawing.Size(340, 189)
        Me.gboxMf20SalidaExt_2.TabIndex = 237
        Me.gboxMf20SalidaExt_2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_2.ThemeStyle.BorderThickness = 3
        Me.gboxMf20SalidaExt_2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label43.Location = New System.Drawing.Point(23, 52)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 22)
        Me.Label43.TabIndex = 192
        Me.Label43.Text = "S2"
        Me.Label43.Visible = False
        '
        'gbxMf20_Out_2
        '
        Me.gbxMf20_Out_2.Controls.Add(Me.nudMF20Out2_Temp)
        Me.gbxMf20_Out_2.Controls.Add(Me.cmbMF20Out2_Modo)
        Me.gbxMf20_Out_2.Controls.Add(Me.cmbMF20Out2_Funcionalidad)
        Me.gbxMf20_Out_2.Controls.Add(Me.Label45)
        Me.gbxMf20_Out_2.Controls.Add(Me.Label46)
        Me.gbxMf20_Out_2.Controls.Add(Me.Label47)
        Me.gbxMf20_Out_2.Controls.Add(Me.txtMF20Out2_Nombre)
        Me.gbxMf20_Out_2.Controls.Add(Me.Label44)
        Me.gbxMf20_Out_2.Location = New System.Drawing.Point(50, 24)
        Me.gbxMf20_Out_2.Name = "gbxMf20_Out_2"
        Me.gbxMf20_Out_2.Size = New System.Drawing.Size(261, 111)
        Me.gbxMf20_Out_2.TabIndex = 189
        '
        'nudMF20Out2_Temp
        '
        Me.nudMF20Out2_Temp.DecimalPlaces = 1
        Me.nudMF20Out2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20Out2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20Out2_Temp.Location = New System.Drawing.Point(115, 79)
        Me.nudMF20Out2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudMF20Out2_Temp.Name = "nudMF20Out2_Temp"
        Me.nudMF20Out2_Temp.Size = New System.Drawing.Size(130, 22)
        Me.nudMF20Out2_Temp.TabIndex = 151
        Me.nudMF20Out2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMF20Out2_Temp.Visible = False
        '
        'cmbMF20Out2_Modo
        '
        Me.cmbMF20Out2_Modo.AllowDropDownResize = False
        Me.cmbMF20Out2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20Out2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out2_Modo.Location = New System.Drawing.Point(115, 54)
        Me.cmbMF20Out2_Modo.Name = "cmbMF20Out2_Modo"
        Me.cmbMF20Out2_Modo.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20Out2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20Out2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20Out2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20Out2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20Out2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20Out2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out2_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20Out2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out2_Modo.TabIndex = 150
        '
        'cmbMF20Out2_Funcionalidad
        '
        Me.cmbMF20Out2_Funcionalidad.AllowDropDownResize = False
        Me.cmbMF20Out2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20Out2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out2_Funcionalidad.Location = New System.Drawing.Point(115, 29)
        Me.cmbMF20Out2_Funcionalidad.Name = "cmbMF20Out2_Funcionalidad"
        Me.cmbMF20Out2_Funcionalidad.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20Out2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20Out2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20Out2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20Out2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20Out2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20Out2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out2_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20Out2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out2_Funcionalidad.TabIndex = 149
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 83)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(106, 15)
        Me.Label45.TabIndex = 153
        Me.Label45.Text = "Temporización (s)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label45.Visible = False
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(18, 33)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(94, 15)
        Me.Label46.TabIndex = 155
        Me.Label46.Text = "Funcionalidad"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(18, 58)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(94, 15)
        Me.Label47.TabIndex = 154
        Me.Label47.Text = "Estado"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMF20Out2_Nombre
        '
        Me.txtMF20Out2_Nombre.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtMF20Out2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtMF20Out2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMF20Out2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMF20Out2_Nombre.CanApplyTheme = False
        Me.txtMF20Out2_Nombre.CanOverrideStyle = True
        Me.txtMF20Out2_Nombre.CornerRadius = 3
        Me.txtMF20Out2_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtMF20Out2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMF20Out2_Nombre.Location = New System.Drawing.Point(53, 3)
        Me.txtMF20Out2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtMF20Out2_Nombre.MaxLength = 16
        Me.txtMF20Out2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMF20Out2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtMF20Out2_Nombre.Name = "txtMF20Out2_Nombre"
        Me.txtMF20Out2_Nombre.Size = New System.Drawing.Size(192, 22)
        Me.txtMF20Out2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtMF20Out2_Nombre.TabIndex = 152
        Me.txtMF20Out2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMF20Out2_Nombre.ThemeName = "Metro"
        Me.txtMF20Out2_Nombre.ThemesEnabled = False
        Me.txtMF20Out2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtMF20Out2_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtMF20Out2_Nombre.UseBorderColorOnFocus = True
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(-5, 8)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 15)
        Me.Label44.TabIndex = 156
        Me.Label44.Text = "Nombre"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GradientPanelExt4
        '
        Me.GradientPanelExt4.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanelExt4.Border = New System.Windows.Forms.Padding(12)
        Me.GradientPanelExt4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanelExt4.CornerRadius = 15
        Me.GradientPanelExt4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradientPanelExt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt4.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.GradientPanelExt4.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt4.Location = New System.Drawing.Point(825, 551)
        Me.GradientPanelExt4.Name = "GradientPanelExt4"
        Me.GradientPanelExt4.Size = New System.Drawing.Size(262, 82)
        Me.GradientPanelExt4.TabIndex = 215
        Me.GradientPanelExt4.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt4.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt4.ThemeStyle.BorderThickness = 3
        Me.GradientPanelExt4.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt4.Visible = False
        '
        'gboxMf20SalidaExt_1
        '
        Me.gboxMf20SalidaExt_1.BackColor = System.Drawing.Color.Transparent
        Me.gboxMf20SalidaExt_1.Border = New System.Windows.Forms.Padding(3)
        Me.gboxMf20SalidaExt_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_1.BorderGap = 3
        Me.gboxMf20SalidaExt_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxMf20SalidaExt_1.Controls.Add(Me.gbxMf20_Out_1)
        Me.gboxMf20SalidaExt_1.Controls.Add(Me.Label53)
        Me.gboxMf20SalidaExt_1.CornerRadius = 15
        Me.gboxMf20SalidaExt_1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxMf20SalidaExt_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxMf20SalidaExt_1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_1.Location = New System.Drawing.Point(30, 13)
        Me.gboxMf20SalidaExt_1.Name = "gboxMf20SalidaExt_1"
        Me.gboxMf20SalidaExt_1.Size = New System.Drawing.Size(340, 189)
        Me.gboxMf20SalidaExt_1.TabIndex = 236
        Me.gboxMf20SalidaExt_1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxMf20SalidaExt_1.ThemeStyle.BorderThickness = 3
        Me.gboxMf20SalidaExt_1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'gbxMf20_Out_1
        '
        Me.gbxMf20_Out_1.Controls.Add(Me.txtMF20Out1_Nombre)
        Me.gbxMf20_Out_1.Controls.Add(Me.Label48)
        Me.gbxMf20_Out_1.Controls.Add(Me.cmbMF20Out1_Modo)
        Me.gbxMf20_Out_1.Controls.Add(Me.cmbMF20Out1_Funcionalidad)
        Me.gbxMf20_Out_1.Controls.Add(Me.Label50)
        Me.gbxMf20_Out_1.Controls.Add(Me.Label51)
        Me.gbxMf20_Out_1.Controls.Add(Me.nudMF20Out1_Temp)
        Me.gbxMf20_Out_1.Controls.Add(Me.Label49)
        Me.gbxMf20_Out_1.Location = New System.Drawing.Point(50, 24)
        Me.gbxMf20_Out_1.Name = "gbxMf20_Out_1"
        Me.gbxMf20_Out_1.Size = New System.Drawing.Size(263, 111)
        Me.gbxMf20_Out_1.TabIndex = 189
        '
        'txtMF20Out1_Nombre
        '
        Me.txtMF20Out1_Nombre.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtMF20Out1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtMF20Out1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMF20Out1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub
End Class
