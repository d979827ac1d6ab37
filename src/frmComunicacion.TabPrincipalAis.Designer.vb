Partial Class frmComunicacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'tabControl
        '
        Me.tabControl.HotTrack = True
        Me.tabControl.ItemSize = New System.Drawing.Size(275, 30)
        Me.tabControl.LevelTextAndImage = True
        Me.tabControl.Location = New System.Drawing.Point(1, 1)
        Me.tabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.tabControl.Multiline = True
        Me.tabControl.Name = "tabControl"
        Me.tabControl.Size = New System.Drawing.Size(856, 546)
        Me.tabControl.TabIndex = 116
        Me.tabControl.TextAlignment = System.Drawing.StringAlignment.Near
        Me.tabControl.ThemeName = ""
        Me.tabControl.ThemesEnabled = True
        Me.tabControl.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.BorderColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.BorderFillColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.DisabledTabPanelBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.EditableTabStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.PrimitiveButtonStyle.DisabledNextPageImage = Nothing
        Me.tabControl.ThemeStyle.TabPanelBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.ActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.ThemeStyle.TabStyle.ActiveForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.DisabledActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.HoverInactiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverInactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.InactiveBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveCloseButtonForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveFont = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.ThemeStyle.TabStyle.InactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.PressedCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.PressedCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.SeparatorColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'tabComPrincipal
        '
        Me.tabComPrincipal.Controls.Add(Me.gboxComComunicaciones)
        Me.tabComPrincipal.Controls.Add(Me.pnlAutoPosicion)
        Me.tabComPrincipal.Controls.Add(Me.gboxComBluetooth)
        Me.tabComPrincipal.Controls.Add(Me.gboxDisplay)
        Me.tabComPrincipal.Controls.Add(Me.txtComLog)
        Me.tabComPrincipal.Controls.Add(Me.btnComTelemando)
        Me.tabComPrincipal.Controls.Add(Me.cmbComTIpo)
        Me.tabComPrincipal.Controls.Add(Me.Label6)
        Me.tabComPrincipal.Controls.Add(Me.gboxInfrarojo)
        Me.tabComPrincipal.Controls.Add(Me.btnComGuardarAdjunto)
        Me.tabComPrincipal.Controls.Add(Me.btnComAbrirAdjunto)
        Me.tabComPrincipal.Controls.Add(Me.gboxSensores)
        Me.tabComPrincipal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabComPrincipal.Image = Nothing
        Me.tabComPrincipal.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabComPrincipal.Location = New System.Drawing.Point(2, 34)
        Me.tabComPrincipal.Margin = New System.Windows.Forms.Padding(0)
        Me.tabComPrincipal.Name = "tabComPrincipal"
        Me.tabComPrincipal.ShowCloseButton = True
        Me.tabComPrincipal.Size = New System.Drawing.Size(852, 510)
        Me.tabComPrincipal.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabComPrincipal.TabForeColor = System.Drawing.Color.White
        Me.tabComPrincipal.TabIndex = 1
        Me.tabComPrincipal.Text = "COMUNICACIONES"
        Me.tabComPrincipal.ThemesEnabled = False
        '
        'gboxComComunicaciones
        '
        Me.gboxComComunicaciones.BackColor = System.Drawing.Color.Transparent
        Me.gboxComComunicaciones.Border = New System.Windows.Forms.Padding(12)
        Me.gboxComComunicaciones.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComComunicaciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxComComunicaciones.Controls.Add(Me.lblCOM_MF20_Title)
        Me.gboxComComunicaciones.Controls.Add(Me.pnlComTelemandos)
        Me.gboxComComunicaciones.Controls.Add(Me.pnlCOM_MF20)
        Me.gboxComComunicaciones.CornerRadius = 15
        Me.gboxComComunicaciones.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxComComunicaciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComComunicaciones.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxComComunicaciones.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComComunicaciones.Location = New System.Drawing.Point(430, 20)
        Me.gboxComComunicaciones.Name = "gboxComComunicaciones"
        Me.gboxComComunicaciones.Size = New System.Drawing.Size(400, 337)
        Me.gboxComComunicaciones.TabIndex = 215
        Me.gboxComComunicaciones.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComComunicaciones.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComComunicaciones.ThemeStyle.BorderThickness = 3
        Me.gboxComComunicaciones.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'lblCOM_MF20_Title
        '
        Me.lblCOM_MF20_Title.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOM_MF20_Title.Location = New System.Drawing.Point(40, 81)
        Me.lblCOM_MF20_Title.Name = "lblCOM_MF20_Title"
        Me.lblCOM_MF20_Title.Size = New System.Drawing.Size(89, 20)
        Me.lblCOM_MF20_Title.TabIndex = 215
        Me.lblCOM_MF20_Title.Text = "MODBUS 485"
        Me.lblCOM_MF20_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlComTelemandos
        '
        Me.pnlComTelemandos.Controls.Add(Me.cmbComPuertoTelemando)
        Me.pnlComTelemandos.Controls.Add(Me.Label11)
        Me.pnlComTelemandos.Location = New System.Drawing.Point(31, 28)
        Me.pnlComTelemandos.Name = "pnlComTelemandos"
        Me.pnlComTelemandos.Size = New System.Drawing.Size(332, 40)
        Me.pnlComTelemandos.TabIndex = 214
        '
        'pnlAutoPosicion
        '
        Me.pnlAutoPosicion.Location = New System.Drawing.Point(4, 16)
        Me.pnlAutoPosicion.Name = "pnlAutoPosicion"
        Me.pnlAutoPosicion.Size = New System.Drawing.Size(12, 220)
        Me.pnlAutoPosicion.TabIndex = 217
        '
        'gboxComBluetooth
        '
        Me.gboxComBluetooth.BackColor = System.Drawing.Color.Transparent
        Me.gboxComBluetooth.Border = New System.Windows.Forms.Padding(12)
        Me.gboxComBluetooth.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxComBluetooth.Controls.Add(Me.pnlComBluetooth)
        Me.gboxComBluetooth.CornerRadius = 15
        Me.gboxComBluetooth.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxComBluetooth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxComBluetooth.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.Location = New System.Drawing.Point(16, 20)
        Me.gboxComBluetooth.Name = "gboxComBluetooth"
        Me.gboxComBluetooth.Size = New System.Drawing.Size(400, 174)
        Me.gboxComBluetooth.TabIndex = 214
        Me.gboxComBluetooth.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.ThemeStyle.BorderThickness = 3
        Me.gboxComBluetooth.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlComBluetooth
        '
        Me.pnlComBluetooth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlComBluetooth.Controls.Add(Me.cmbComPotenciaBluetooth)
        Me.pnlComBluetooth.Controls.Add(Me.Label41)
        Me.pnlComBluetooth.Controls.Add(Me.chkComBluetoothActivo)
        Me.pnlComBluetooth.Controls.Add(Me.Label2)
        Me.pnlComBluetooth.Controls.Add(Me.nudComBluetoothTiempoWakeUp)
        Me.pnlComBluetooth.Controls.Add(Me.nudComBluetoothTiempoSleep)
        Me.pnlComBluetooth.Controls.Add(Me.Label10)
        Me.pnlComBluetooth.Controls.Add(Me.Label9)
        Me.pnlComBluetooth.Controls.Add(Me.txtComBluetoothPass)
        Me.pnlComBluetooth.Location = New System.Drawing.Point(39, 37)
        Me.pnlComBluetooth.Name = "pnlComBluetooth"
        Me.pnlComBluetooth.Size = New System.Drawing.Size(313, 111)
        Me.pnlComBluetooth.TabIndex = 116
        '
        'cmbComPotenciaBluetooth
        '
        Me.cmbComPotenciaBluetooth.AllowDropDownResize = False
        Me.cmbComPotenciaBluetooth.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComPotenciaBluetooth.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPotenciaBluetooth.Location = New System.Drawing.Point(199, 76)
        Me.cmbComPotenciaBluetooth.MaxDropDownItems = 8
        Me.cmbComPotenciaBluetooth.Name = "cmbComPotenciaBluetooth"
        Me.cmbComPotenciaBluetooth.Size = New System.Drawing.Size(92, 22)
        Me.cmbComPotenciaBluetooth.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComPotenciaBluetooth.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComPotenciaBluetooth.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPotenciaBluetooth.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPotenciaBluetooth.TabIndex = 212
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 78)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(187, 19)
        Me.Label41.TabIndex = 117
        Me.Label41.Text = "Potencia bluetooth"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Visible = False
        '
        'gboxDisplay
        '
        Me.gboxDisplay.BackColor = System.Drawing.Color.Transparent
        Me.gboxDisplay.Border = New System.Windows.Forms.Padding(12)
        Me.gboxDisplay.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDisplay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxDisplay.Controls.Add(Me.chkComDisplayActivo)
        Me.gboxDisplay.Controls.Add(Me.cmbComDisplayIdioma)
        Me.gboxDisplay.Controls.Add(Me.lblComDisplay)
        Me.gboxDisplay.CornerRadius = 15
        Me.gboxDisplay.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDisplay.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxDisplay.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDisplay.Location = New System.Drawing.Point(430, 363)
        Me.gboxDisplay.Name = "gboxDisplay"
        Me.gboxDisplay.Size = New System.Drawing.Size(400, 132)
        Me.gboxDisplay.TabIndex = 213
        Me.gboxDisplay.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDisplay.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDisplay.ThemeStyle.BorderThickness = 1
        Me.gboxDisplay.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'cmbComDisplayIdioma
        '
        Me.cmbComDisplayIdioma.AllowDropDownResize = False
        Me.cmbComDisplayIdioma.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComDisplayIdioma.Enabled = False
        Me.cmbComDisplayIdioma.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComDisplayIdioma.Location = New System.Drawing.Point(199, 73)
        Me.cmbComDisplayIdioma.Name = "cmbComDisplayIdioma"
        Me.cmbComDisplayIdioma.Size = New System.Drawing.Size(134, 22)
        Me.cmbComDisplayIdioma.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComDisplayIdioma.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComDisplayIdioma.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComDisplayIdioma.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComDisplayIdioma.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComDisplayIdioma.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComDisplayIdioma.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComDisplayIdioma.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComDisplayIdioma.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbComDisplayIdioma.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComDisplayIdioma.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComDisplayIdioma.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComDisplayIdioma.TabIndex = 212
        '
        'gboxSensores
        '
        Me.gboxSensores.BackColor = System.Drawing.Color.Transparent
        Me.gboxSensores.Border = New System.Windows.Forms.Padding(12)
        Me.gboxSensores.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSensores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxSensores.Controls.Add(Me.chkComSensores_Impacto)
        Me.gboxSensores.CornerRadius = 15
        Me.gboxSensores.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxSensores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSensores.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxSensores.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSensores.Location = New System.Drawing.Point(430, 235)
        Me.gboxSensores.Name = "gboxSensores"
        Me.gboxSensores.Size = New System.Drawing.Size(400, 122)
        Me.gboxSensores.TabIndex = 216
        Me.gboxSensores.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSensores.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSensores.ThemeStyle.BorderThickness = 1
        Me.gboxSensores.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxSensores.Visible = False
        '
        'chkComSensores_Impacto
        '
        Me.chkComSensores_Impacto.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkComSensores_Impacto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComSensores_Impacto.Location = New System.Drawing.Point(59, 41)
        Me.chkComSensores_Impacto.Name = "chkComSensores_Impacto"
        Me.chkComSensores_Impacto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkComSensores_Impacto.Size = New System.Drawing.Size(127, 23)
        Me.chkComSensores_Impacto.TabIndex = 113
        Me.chkComSensores_Impacto.Text = "Impacto"
        Me.chkComSensores_Impacto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkComSensores_Impacto.UseVisualStyleBackColor = True
        '
        'tabComExtra
        '
        Me.tabComExtra.Controls.Add(Me.pnlComIR)
        Me.tabComExtra.Controls.Add(Me.pnlComLAN)
        Me.tabComExtra.Controls.Add(Me.pnlComIOT)
        Me.tabComExtra.Controls.Add(Me.pnlComMODBUS)
        Me.tabComExtra.Controls.Add(Me.pnlComGSM)
        Me.tabComExtra.Controls.Add(Me.pnlComRADIO)
        Me.tabComExtra.Controls.Add(Me.pnlComAIS)
        Me.tabComExtra.Controls.Add(Me.pnlComIRIDIUM)
        Me.tabComExtra.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabComExtra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabComExtra.Image = Nothing
        Me.tabComExtra.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabComExtra.Location = New System.Drawing.Point(2, 34)
        Me.tabComExtra.Name = "tabComExtra"
        Me.tabComExtra.ShowCloseButton = True
        Me.tabComExtra.Size = New System.Drawing.Size(852, 510)
        Me.tabComExtra.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabComExtra.TabIndex = 2
        Me.tabComExtra.TabVisible = False
        Me.tabComExtra.Text = "AIS"
        Me.tabComExtra.ThemesEnabled = False
        '
        'pnlComIR
        '
        Me.pnlComIR.BackColor = System.Drawing.Color.White
        Me.pnlComIR.Location = New System.Drawing.Point(535, 460)
        Me.pnlComIR.Name = "pnlComIR"
        Me.pnlComIR.Size = New System.Drawing.Size(80, 37)
        Me.pnlComIR.TabIndex = 111
        Me.pnlComIR.Visible = False
        '
        'pnlComLAN
        '
        Me.pnlComLAN.BackColor = System.Drawing.Color.White
        Me.pnlComLAN.Location = New System.Drawing.Point(448, 460)
        Me.pnlComLAN.Name = "pnlComLAN"
        Me.pnlComLAN.Size = New System.Drawing.Size(80, 37)
        Me.pnlComLAN.TabIndex = 110
        Me.pnlComLAN.Visible = False
        '
        'pnlComIOT
        '
        Me.pnlComIOT.BackColor = System.Drawing.Color.White
        Me.pnlComIOT.Location = New System.Drawing.Point(362, 460)
        Me.pnlComIOT.Name = "pnlComIOT"
        Me.pnlComIOT.Size = New System.Drawing.Size(80, 37)
        Me.pnlComIOT.TabIndex = 109
        Me.pnlComIOT.Visible = False
        '
        'pnlComMODBUS
        '
        Me.pnlComMODBUS.BackColor = System.Drawing.Color.White
        Me.pnlComMODBUS.Location = New System.Drawing.Point(276, 460)
        Me.pnlComMODBUS.Name = "pnlComMODBUS"
        Me.pnlComMODBUS.Size = New System.Drawing.Size(80, 37)
        Me.pnlComMODBUS.TabIndex = 108
        Me.pnlComMODBUS.Visible = False
        '
        'pnlComGSM
        '
        Me.pnlComGSM.BackColor = System.Drawing.Color.White
        Me.pnlComGSM.Location = New System.Drawing.Point(102, 460)
        Me.pnlComGSM.Name = "pnlComGSM"
        Me.pnlComGSM.Size = New System.Drawing.Size(80, 37)
        Me.pnlComGSM.TabIndex = 106
        Me.pnlComGSM.Visible = False
        '
        'pnlComRADIO
        '
        Me.pnlComRADIO.BackColor = System.Drawing.Color.White
        Me.pnlComRADIO.Location = New System.Drawing.Point(188, 460)
        Me.pnlComRADIO.Name = "pnlComRADIO"
        Me.pnlComRADIO.Size = New System.Drawing.Size(80, 37)
        Me.pnlComRADIO.TabIndex = 107
        Me.pnlComRADIO.Visible = False
        '
        'pnlComAIS
        '
        Me.pnlComAIS.Controls.Add(Me.nudAisNumEstacion)
        Me.pnlComAIS.Controls.Add(Me.Label12)
        Me.pnlComAIS.Controls.Add(Me.chkAISactivado)
        Me.pnlComAIS.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlComAIS.Controls.Add(Me.nudProBateriaAIS)
        Me.pnlComAIS.Controls.Add(Me.Label35)
        Me.pnlComAIS.Controls.Add(Me.chkComZonaBalizaje)
        Me.pnlComAIS.Controls.Add(Me.gboxInfoAis)
        Me.pnlComAIS.Controls.Add(Me.lblTipo)
        Me.pnlComAIS.Controls.Add(Me.cmbComAisTipoMsg6s)
        Me.pnlComAIS.Controls.Add(Me.chkComMsg21)
        Me.pnlComAIS.Controls.Add(Me.chkComMsg6)
        Me.pnlComAIS.Location = New System.Drawing.Point(3, 3)
        Me.pnlComAIS.Name = "pnlComAIS"
        Me.pnlComAIS.Size = New System.Drawing.Size(846, 437)
        Me.pnlComAIS.TabIndex = 105
        '
        'nudAisNumEstacion
        '
        Me.nudAisNumEstacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisNumEstacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisNumEstacion.Location = New System.Drawing.Point(185, 125)
        Me.nudAisNumEstacion.Maximum = New Decimal(New Integer() {16000, 0, 0, 0})
        Me.nudAisNumEstacion.Name = "nudAisNumEstacion"
        Me.nudAisNumEstacion.Size = New System.Drawing.Size(85, 22)
        Me.nudAisNumEstacion.TabIndex = 278
        Me.nudAisNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(21, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(158, 15)
        Me.Label12.TabIndex = 277
        Me.Label12.Text = "Num. Estación"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkAISactivado
        '
        Me.chkAISactivado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAISactivado.Location = New System.Drawing.Point(66, 11)
        Me.chkAISactivado.Name = "chkAISactivado"
        Me.chkAISactivado.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkAISactivado.Size = New System.Drawing.Size(203, 20)
        Me.chkAISactivado.TabIndex = 276
        Me.chkAISactivado.Text = "AIS activado"
        Me.chkAISactivado.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkAISactivado.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.gboxAisExt1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.gboxAisExt2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.gboxAisExt3, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 237)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(840, 197)
        Me.TableLayoutPanel1.TabIndex = 275
        '
        'gboxAisExt1
        '
        Me.gboxAisExt1.BackColor = System.Drawing.Color.Transparent
        Me.gboxAisExt1.Border = New System.Windows.Forms.Padding(5)
        Me.gboxAisExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt1.BorderGap = 5
        Me.gboxAisExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAisExt1.Controls.Add(Me.nudAisExt1_TempMinutos)
        Me.gboxAisExt1.Controls.Add(Me.Label23)
        Me.gboxAisExt1.Controls.Add(Me.txtAisExt1_Nombre)
        Me.gboxAisExt1.Controls.Add(Me.Label28)
        Me.gboxAisExt1.Controls.Add(Me.nudAisExt1_Temp)
        Me.gboxAisExt1.Controls.Add(Me.cmbAisExt1_Modo)
        Me.gboxAisExt1.Controls.Add(Me.cmbAisExt1_Funcionalidad)
        Me.gboxAisExt1.Controls.Add(Me.Label15)
        Me.gboxAisExt1.Controls.Add(Me.Label21)
        Me.gboxAisExt1.Controls.Add(Me.Label22)
        Me.gboxAisExt1.CornerRadius = 15
        Me.gboxAisExt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxAisExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAisExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAisExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt1.Location = New System.Drawing.Point(0, 0)
        Me.gboxAisExt1.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxAisExt1.Name = "gboxAisExt1"
        Me.gboxAisExt1.Size = New System.Drawing.Size(280, 197)
        Me.gboxAisExt1.TabIndex = 218
        Me.gboxAisExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt1.ThemeStyle.BorderThickness = 3
        Me.gboxAisExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudAisExt1_TempMinutos
        '
        Me.nudAisExt1_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt1_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt1_TempMinutos.Location = New System.Drawing.Point(142, 151)
        Me.nudAisExt1_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt1_TempMinutos.Name = "nudAisExt1_TempMinutos"
        Me.nudAisExt1_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt1_TempMinutos.TabIndex = 152
        Me.nudAisExt1_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt1_TempMinutos.Visible = False
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(14, 155)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(122, 15)
        Me.Label23.TabIndex = 151
        Me.Label23.Text = "Temporización (min)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Visible = False
        '
        'txtAisExt1_Nombre
        '
        Me.txtAisExt1_Nombre.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtAisExt1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtAisExt1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAisExt1_Nombre.CanApplyTheme = False
        Me.txtAisExt1_Nombre.CanOverrideStyle = True
        Me.txtAisExt1_Nombre.CornerRadius = 3
        Me.txtAisExt1_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAisExt1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAisExt1_Nombre.Location = New System.Drawing.Point(79, 123)
        Me.txtAisExt1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtAisExt1_Nombre.MaxLength = 16
        Me.txtAisExt1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtAisExt1_Nombre.Name = "txtAisExt1_Nombre"
        Me.txtAisExt1_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.txtAisExt1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.office_2010
        Me.txtAisExt1_Nombre.TabIndex = 149
        Me.txtAisExt1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAisExt1_Nombre.ThemeName = "Metro"
        Me.txtAisExt1_Nombre.ThemesEnabled = False
        Me.txtAisExt1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtAisExt1_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtAisExt1_Nombre.UseBorderColorOnFocus = True
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(18, 127)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 15)
        Me.Label28.TabIndex = 150
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudAisExt1_Temp
        '
        Me.nudAisExt1_Temp.DecimalPlaces = 1
        Me.nudAisExt1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt1_Temp.Location = New System.Drawing.Point(142, 94)
        Me.nudAisExt1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudAisExt1_Temp.Name = "nudAisExt1_Temp"
        Me.nudAisExt1_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt1_Temp.TabIndex = 148
        Me.nudAisExt1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbAisExt1_Modo
        '
        Me.cmbAisExt1_Modo.AllowDropDownResize = False
        Me.cmbAisExt1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbAisExt1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt1_Modo.Location = New System.Drawing.Point(142, 67)
        Me.cmbAisExt1_Modo.Name = "cmbAisExt1_Modo"
        Me.cmbAisExt1_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbAisExt1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbAisExt1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbAisExt1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbAisExt1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbAisExt1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbAisExt1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt1_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbAisExt1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt1_Modo.TabIndex = 147
        '
        'cmbAisExt1_Funcionalidad
        '
        Me.cmbAisExt1_Funcionalidad.AllowDropDownResize = False
        Me.cmbAisExt1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbAisExt1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt1_Funcionalidad.Location = New System.Drawing.Point(142, 40)
        Me.cmbAisExt1_Funcionalidad.Name = "cmbAisExt1_Funcionalidad"
        Me.cmbAisExt1_Funcionalidad.Size = New System.Drawing.Size(109, 22)
        Me.cmbAisExt1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbAisExt1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbAisExt1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbAisExt1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbAisExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbAisExt1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt1_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbAisExt1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt1_Funcionalidad.TabIndex = 146
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(30, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 15)
        Me.Label15.TabIndex = 143
        Me.Label15.Text = "Temporización (s)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(42, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 15)
        Me.Label21.TabIndex = 144
        Me.Label21.Text = "Estado"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(42, 44)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 15)
        Me.Label22.TabIndex = 145
        Me.Label22.Text = "Funcionalidad"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxAisExt2
        '
        Me.gboxAisExt2.BackColor = System.Drawing.Color.Transparent
        Me.gboxAisExt2.Border = New System.Windows.Forms.Padding(5)
        Me.gboxAisExt2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt2.BorderGap = 5
        Me.gboxAisExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAisExt2.Controls.Add(Me.nudAisExt2_TempMinutos)
        Me.gboxAisExt2.Controls.Add(Me.Label24)
        Me.gboxAisExt2.Controls.Add(Me.txtAisExt2_Nombre)
        Me.gboxAisExt2.Controls.Add(Me.Label25)
        Me.gboxAisExt2.Controls.Add(Me.nudAisExt2_Temp)
        Me.gboxAisExt2.Controls.Add(Me.cmbAisExt2_Modo)
        Me.gboxAisExt2.Controls.Add(Me.cmbAisExt2_Funcionalidad)
        Me.gboxAisExt2.Controls.Add(Me.Label26)
        Me.gboxAisExt2.Controls.Add(Me.Label27)
        Me.gboxAisExt2.Controls.Add(Me.Label29)
        Me.gboxAisExt2.CornerRadius = 15
        Me.gboxAisExt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxAisExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAisExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAisExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt2.Location = New System.Drawing.Point(280, 0)
        Me.gboxAisExt2.Margin = New System.Windows.Forms.Padding(0)
        Me.gboxAisExt2.Name = "gboxAisExt2"
        Me.gboxAisExt2.Size = New System.Drawing.Size(280, 197)
        Me.gboxAisExt2.TabIndex = 218
        Me.gboxAisExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAisExt2.ThemeStyle.BorderThickness = 3
        Me.gboxAisExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudAisExt2_TempMinutos
        '
        Me.nudAisExt2_TempMinutos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt2_TempMinutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt2_TempMinutos.Location = New System.Drawing.Point(142, 151)
        Me.nudAisExt2_TempMinutos.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAisExt2_TempMinutos.Name = "nudAisExt2_TempMinutos"
        Me.nudAisExt2_TempMinutos.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt2_TempMinutos.TabIndex = 162
        Me.nudAisExt2_TempMinutos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudAisExt2_TempMinutos.Visible = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(14, 155)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(122, 15)
        Me.Label24.TabIndex = 161
        Me.Label24.Text = "Temporización (min)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'txtAisExt2_Nombre
        '
        Me.txtAisExt2_Nombre.BeforeTouchSize = New System.Drawing.Size(192, 22)
        Me.txtAisExt2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtAisExt2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAisExt2_Nombre.CanApplyTheme = False
        Me.txtAisExt2_Nombre.CanOverrideStyle = True
        Me.txtAisExt2_Nombre.CornerRadius = 3
        Me.txtAisExt2_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAisExt2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAisExt2_Nombre.Location = New System.Drawing.Point(79, 123)
        Me.txtAisExt2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtAisExt2_Nombre.MaxLength = 16
        Me.txtAisExt2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtAisExt2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtAisExt2_Nombre.Name = "txtAisExt2_Nombre"
        Me.txtAisExt2_Nombre.Size = New System.Drawing.Size(172, 22)
        Me.txtAisExt2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.office_2010
        Me.txtAisExt2_Nombre.TabIndex = 159
        Me.txtAisExt2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAisExt2_Nombre.ThemeName = "Metro"
        Me.txtAisExt2_Nombre.ThemesEnabled = False
        Me.txtAisExt2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtAisExt2_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtAisExt2_Nombre.UseBorderColorOnFocus = True
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(21, 127)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 15)
        Me.Label25.TabIndex = 160
        Me.Label25.Text = "Nombre"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudAisExt2_Temp
        '
        Me.nudAisExt2_Temp.DecimalPlaces = 1
        Me.nudAisExt2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudAisExt2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudAisExt2_Temp.Location = New System.Drawing.Point(142, 94)
        Me.nudAisExt2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudAisExt2_Temp.Name = "nudAisExt2_Temp"
        Me.nudAisExt2_Temp.Size = New System.Drawing.Size(109, 22)
        Me.nudAisExt2_Temp.TabIndex = 158
        Me.nudAisExt2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbAisExt2_Modo
        '
        Me.cmbAisExt2_Modo.AllowDropDownResize = False
        Me.cmbAisExt2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbAisExt2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt2_Modo.Location = New System.Drawing.Point(142, 67)
        Me.cmbAisExt2_Modo.Name = "cmbAisExt2_Modo"
        Me.cmbAisExt2_Modo.Size = New System.Drawing.Size(109, 22)
        Me.cmbAisExt2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbAisExt2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbAisExt2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbAisExt2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbAisExt2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbAisExt2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAisExt2_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbAisExt2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    End Sub

End Class
