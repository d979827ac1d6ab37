Partial Class frmRitmos
    Inherits System.Windows.Forms.Form

    'NOTE: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        'btnRitmosPersonalesLeerDeDispositivo
        '
        Me.btnRitmosPersonalesLeerDeDispositivo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesLeerDeDispositivo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesLeerDeDispositivo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosPersonalesLeerDeDispositivo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesLeerDeDispositivo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesLeerDeDispositivo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesLeerDeDispositivo.TabIndex = 222
        Me.btnRitmosPersonalesLeerDeDispositivo.Text = "Leer ritmos de baliza"
        Me.btnRitmosPersonalesLeerDeDispositivo.UseVisualStyleBackColor = False
        '
        'btnRitmosPersonalesEscribirEnDispositivo
        '
        Me.btnRitmosPersonalesEscribirEnDispositivo.AccessibleName = "Button"
        Me.btnRitmosPersonalesEscribirEnDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosPersonalesEscribirEnDispositivo.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEscribirEnDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosPersonalesEscribirEnDispositivo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosPersonalesEscribirEnDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEscribirEnDispositivo.Location = New System.Drawing.Point(224, 63)
        Me.btnRitmosPersonalesEscribirEnDispositivo.Name = "btnRitmosPersonalesEscribirEnDispositivo"
        Me.btnRitmosPersonalesEscribirEnDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosPersonalesEscribirEnDispositivo.Size = New System.Drawing.Size(171, 30)
        Me.btnRitmosPersonalesEscribirEnDispositivo.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEscribirEnDispositivo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEscribirEnDispositivo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEscribirEnDispositivo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEscribirEnDispositivo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosPersonalesEscribirEnDispositivo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEscribirEnDispositivo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEscribirEnDispositivo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEscribirEnDispositivo.TabIndex = 222
        Me.btnRitmosPersonalesEscribirEnDispositivo.Text = "Grabar ritmos en baliza"
        Me.btnRitmosPersonalesEscribirEnDispositivo.UseVisualStyleBackColor = False
        '
        'picRitmoInfo
        '
        Me.picRitmoInfo.Image = Global.elnevo.My.Resources.Resources.icoAweInfo
        Me.picRitmoInfo.Location = New System.Drawing.Point(25, 81)
        Me.picRitmoInfo.Name = "picRitmoInfo"
        Me.picRitmoInfo.Size = New System.Drawing.Size(30, 29)
        Me.picRitmoInfo.TabIndex = 224
        Me.picRitmoInfo.TabStop = False
        '
        'txtRitmoInfoColor
        '
        Me.txtRitmoInfoColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRitmoInfoColor.AutoSize = True
        Me.txtRitmoInfoColor.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRitmoInfoColor.Location = New System.Drawing.Point(693, 17)
        Me.txtRitmoInfoColor.Name = "txtRitmoInfoColor"
        Me.txtRitmoInfoColor.Size = New System.Drawing.Size(13, 14)
        Me.txtRitmoInfoColor.TabIndex = 223
        Me.txtRitmoInfoColor.Text = "--"
        Me.txtRitmoInfoColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRitmoInfoDivergencia
        '
        Me.txtRitmoInfoDivergencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRitmoInfoDivergencia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRitmoInfoDivergencia.Location = New System.Drawing.Point(764, 55)
        Me.txtRitmoInfoDivergencia.Name = "txtRitmoInfoDivergencia"
        Me.txtRitmoInfoDivergencia.Size = New System.Drawing.Size(28, 19)
        Me.txtRitmoInfoDivergencia.TabIndex = 214
        Me.txtRitmoInfoDivergencia.Text = "-"
        Me.txtRitmoInfoDivergencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRitmosVerificar
        '
        Me.btnRitmosVerificar.AccessibleName = "Button"
        Me.btnRitmosVerificar.BackColor = System.Drawing.Color.Red
        Me.btnRitmosVerificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosVerificar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRitmosVerificar.ForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.Location = New System.Drawing.Point(201, 81)
        Me.btnRitmosVerificar.Name = "btnRitmosVerificar"
        Me.btnRitmosVerificar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosVerificar.Size = New System.Drawing.Size(75, 30)
        Me.btnRitmosVerificar.Style.BackColor = System.Drawing.Color.Red
        Me.btnRitmosVerificar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosVerificar.Style.ForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosVerificar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosVerificar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.TabIndex = 127
        Me.btnRitmosVerificar.Text = "Confirmar"
        Me.btnRitmosVerificar.UseVisualStyleBackColor = False
        '
        'pnlAuxiliarTabla
        '
        Me.pnlAuxiliarTabla.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlAuxiliarTabla.Location = New System.Drawing.Point(8, 5)
        Me.pnlAuxiliarTabla.Name = "pnlAuxiliarTabla"
        Me.pnlAuxiliarTabla.Size = New System.Drawing.Size(20, 15)
        Me.pnlAuxiliarTabla.TabIndex = 221
        Me.pnlAuxiliarTabla.Visible = False
        '
        'pnlRitmosPRO
        '
        Me.pnlRitmosPRO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRitmosPRO.Controls.Add(Me.cmbRitmoVersionTabla)
        Me.pnlRitmosPRO.Controls.Add(Me.btnRitmosLeerRitmosDeDispositivo)
        Me.pnlRitmosPRO.Controls.Add(Me.Label6)
        Me.pnlRitmosPRO.Controls.Add(Me.btnRitmosEscribirRitimosEnDispositivo)
        Me.pnlRitmosPRO.Location = New System.Drawing.Point(409, 77)
        Me.pnlRitmosPRO.Name = "pnlRitmosPRO"
        Me.pnlRitmosPRO.Size = New System.Drawing.Size(433, 36)
        Me.pnlRitmosPRO.TabIndex = 220
        Me.pnlRitmosPRO.Visible = False
        '
        'cmbRitmoVersionTabla
        '
        Me.cmbRitmoVersionTabla.AllowDropDownResize = False
        Me.cmbRitmoVersionTabla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbRitmoVersionTabla.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRitmoVersionTabla.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRitmoVersionTabla.Location = New System.Drawing.Point(225, 8)
        Me.cmbRitmoVersionTabla.Name = "cmbRitmoVersionTabla"
        Me.cmbRitmoVersionTabla.Size = New System.Drawing.Size(127, 22)
        Me.cmbRitmoVersionTabla.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRitmoVersionTabla.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRitmoVersionTabla.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRitmoVersionTabla.TabIndex = 211
        '
        'btnRitmosLeerRitmosDeDispositivo
        '
        Me.btnRitmosLeerRitmosDeDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosLeerRitmosDeDispositivo.AutoEllipsis = True
        Me.btnRitmosLeerRitmosDeDispositivo.BackColor = System.Drawing.Color.White
        Me.btnRitmosLeerRitmosDeDispositivo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosLeerRitmosDeDispositivo.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosLeerRitmosDeDispositivo.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosLeerRitmosDeDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.IconChar = CType(62677, FontAwesome.Sharp.IconChar)
        Me.btnRitmosLeerRitmosDeDispositivo.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.IconSize = 25
        Me.btnRitmosLeerRitmosDeDispositivo.Location = New System.Drawing.Point(360, 6)
        Me.btnRitmosLeerRitmosDeDispositivo.Name = "btnRitmosLeerRitmosDeDispositivo"
        Me.btnRitmosLeerRitmosDeDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosLeerRitmosDeDispositivo.Rotation = 0R
        Me.btnRitmosLeerRitmosDeDispositivo.Size = New System.Drawing.Size(27, 27)
        Me.btnRitmosLeerRitmosDeDispositivo.TabIndex = 120
        Me.btnRitmosLeerRitmosDeDispositivo.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(196, 14)
        Me.Label6.TabIndex = 218
        Me.Label6.Text = "Tabla Ritmos"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRitmosEscribirRitimosEnDispositivo
        '
        Me.btnRitmosEscribirRitimosEnDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosEscribirRitimosEnDispositivo.AutoEllipsis = True
        Me.btnRitmosEscribirRitimosEnDispositivo.BackColor = System.Drawing.Color.White
        Me.btnRitmosEscribirRitimosEnDispositivo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosEscribirRitimosEnDispositivo.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosEscribirRitimosEnDispositivo.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosEscribirRitimosEnDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.IconChar = CType(62211, FontAwesome.Sharp.IconChar)
        Me.btnRitmosEscribirRitimosEnDispositivo.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.IconSize = 25
        Me.btnRitmosEscribirRitimosEnDispositivo.Location = New System.Drawing.Point(393, 6)
        Me.btnRitmosEscribirRitimosEnDispositivo.Name = "btnRitmosEscribirRitimosEnDispositivo"
        Me.btnRitmosEscribirRitimosEnDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosEscribirRitimosEnDispositivo.Rotation = 0R
        Me.btnRitmosEscribirRitimosEnDispositivo.Size = New System.Drawing.Size(27, 27)
        Me.btnRitmosEscribirRitimosEnDispositivo.TabIndex = 121
        Me.btnRitmosEscribirRitimosEnDispositivo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRitmosEscribirRitimosEnDispositivo.UseVisualStyleBackColor = False
        '
        'picGif
        '
        Me.picGif.Image = Global.elnevo.My.Resources.Resources.loading02
        Me.picGif.Location = New System.Drawing.Point(1015, 5)
        Me.picGif.Name = "picGif"
        Me.picGif.Size = New System.Drawing.Size(55, 55)
        Me.picGif.TabIndex = 197
        Me.picGif.TabStop = False
        Me.picGif.Visible = False
        '
        'pnlAvisoCargandoTabla
        '
        Me.pnlAvisoCargandoTabla.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlAvisoCargandoTabla.Controls.Add(Me.pnlIn)
        Me.pnlAvisoCargandoTabla.Location = New System.Drawing.Point(769, 153)
        Me.pnlAvisoCargandoTabla.Name = "pnlAvisoCargandoTabla"
        Me.pnlAvisoCargandoTabla.Size = New System.Drawing.Size(335, 158)
        Me.pnlAvisoCargandoTabla.TabIndex = 216
        '
        'pnlIn
        '
        Me.pnlIn.BackColor = System.Drawing.Color.White
        Me.pnlIn.Controls.Add(Me.btnCancelarDescargaRitmos)
        Me.pnlIn.Controls.Add(Me.progressBar)
        Me.pnlIn.Controls.Add(Me.lblAvisoRecalcular)
        Me.pnlIn.Controls.Add(Me.lblAvisoMensaje)
        Me.pnlIn.Controls.Add(Me.Label23)
        Me.pnlIn.Location = New System.Drawing.Point(7, 7)
        Me.pnlIn.Name = "pnlIn"
        Me.pnlIn.Size = New System.Drawing.Size(321, 145)
        Me.pnlIn.TabIndex = 197
        '
        'btnCancelarDescargaRitmos
        '
        Me.btnCancelarDescargaRitmos.AccessibleName = "Button"
        Me.btnCancelarDescargaRitmos.BackColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelarDescargaRitmos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarDescargaRitmos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Location = New System.Drawing.Point(199, 113)
        Me.btnCancelarDescargaRitmos.Name = "btnCancelarDescargaRitmos"
        Me.btnCancelarDescargaRitmos.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnCancelarDescargaRitmos.Size = New System.Drawing.Size(95, 23)
        Me.btnCancelarDescargaRitmos.Style.BackColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.TabIndex = 223
        Me.btnCancelarDescargaRitmos.Text = "Cancelar"
        Me.btnCancelarDescargaRitmos.UseVisualStyleBackColor = False
        Me.btnCancelarDescargaRitmos.Visible = False
        '
        'progressBar
        '
        Me.progressBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressBar.BackgroundStyle = CType(6, Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles)
        Me.progressBar.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progressBar.BackSegments = False
        Me.progressBar.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.progressBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.progressBar.CustomText = Nothing
        Me.progressBar.CustomWaitingRender = False
        Me.progressBar.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progressBar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progressBar.ForegroundImage = Nothing
        Me.progressBar.Location = New System.Drawing.Point(24, 81)
        Me.progressBar.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progressBar.Name = "progressBar"
        Me.progressBar.ProgressFallbackStyle = CType(7, Syncfusion.Windows.Forms.Tools.ProgressBarStyles)
        Me.progressBar.ProgressStyle = CType(9, Syncfusion.Windows.Forms.Tools.ProgressBarStyles)
        Me.progressBar.SegmentWidth = 12
        Me.progressBar.Size = New System.Drawing.Size(273, 23)
        Me.progressBar.TabIndex = 216
        Me.progressBar.Text = "ProgressBarAdv1"
        Me.progressBar.TextAlignment = CType(3, Syncfusion.Windows.Forms.Tools.TextAlignment)
        Me.progressBar.TextShadow = False
        Me.progressBar.ThemeName = "Office2016Colorful"
        Me.progressBar.Value = 0
        Me.progressBar.WaitingGradientWidth = 400
        '
        'lblAvisoRecalcular
        '
        Me.lblAvisoRecalcular.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisoRecalcular.Location = New System.Drawing.Point(182, 47)
        Me.lblAvisoRecalcular.Name = "lblAvisoRecalcular"
        Me.lblAvisoRecalcular.Size = New System.Drawing.Size(113, 23)
        Me.lblAvisoRecalcular.TabIndex = 198
        Me.lblAvisoRecalcular.Text = "Aviso"
        Me.lblAvisoRecalcular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvisoMensaje
        '
        Me.lblAvisoMensaje.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisoMensaje.Location = New System.Drawing.Point(24, 16)
        Me.lblAvisoMensaje.Name = "lblAvisoMensaje"
        Me.lblAvisoMensaje.Size = New System.Drawing.Size(273, 23)
        Me.lblAvisoMensaje.TabIndex = 195
        Me.lblAvisoMensaje.Text = "Cargando tabla de ritmos."
        Me.lblAvisoMensaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(24, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(105, 23)
        Me.Label23.TabIndex = 196
        Me.Label23.Text = "Espere..."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlPopUp
        '
        Me.pnlPopUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlPopUp.Controls.Add(Me.Panel1)
        Me.pnlPopUp.Location = New System.Drawing.Point(271, 127)
        Me.pnlPopUp.Name = "pnlPopUp"
        Me.pnlPopUp.Size = New System.Drawing.Size(481, 317)
        Me.pnlPopUp.TabIndex = 213
        Me.pnlPopUp.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.IcoVerificacionRitmos)
        Me.Panel1.Controls.Add(Me.btnPopUpCancelar)
        Me.Panel1.Controls.Add(Me.btnPopUp_PasoSiguiente)
        Me.Panel1.Controls.Add(Me.lblMensajeExtra)
        Me.Panel1.Controls.Add(Me.pnlPopUpOpciones)
        Me.Panel1.Controls.Add(Me.lblPopUpResultado)
        Me.Panel1.Controls.Add(Me.lblPopUpCadenaConfiguracion)
        Me.Panel1.Controls.Add(Me.lblTituloPanel)
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(475, 311)
        Me.Panel1.TabIndex = 0
        '
        'IcoVerificacionRitmos
        '
        Me.IcoVerificacionRitmos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IcoVerificacionRitmos.AutoEllipsis = True
        Me.IcoVerificacionRitmos.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IcoVerificacionRitmos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IcoVerificacionRitmos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IcoVerificacionRitmos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IcoVerificacionRitmos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IcoVerificacionRitmos.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IcoVerificacionRitmos.ForeColor = System.Drawing.Color.White
        Me.IcoVerificacionRitmos.IconChar = CType(61830, FontAwesome.Sharp.IconChar)
        Me.IcoVerificacionRitmos.IconColor = System.Drawing.Color.White
        Me.IcoVerificacionRitmos.IconSize = 25
        Me.IcoVerificacionRitmos.Location = New System.Drawing.Point(447, -4)
        Me.IcoVerificacionRitmos.Name = "IcoVerificacionRitmos"
        Me.IcoVerificacionRitmos.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.IcoVerificacionRitmos.Rotation = 0R
        Me.IcoVerificacionRitmos.Size = New System.Drawing.Size(28, 28)
        Me.IcoVerificacionRitmos.TabIndex = 251
        Me.IcoVerificacionRitmos.Tag = "1"
        Me.IcoVerificacionRitmos.UseVisualStyleBackColor = False
        Me.IcoVerificacionRitmos.Visible = False
        '
        'btnPopUpCancelar
        '
        Me.btnPopUpCancelar.AccessibleName = "Button"
        Me.btnPopUpCancelar.BackColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPopUpCancelar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPopUpCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUpCancelar.Location = New System.Drawing.Point(29, 267)
        Me.btnPopUpCancelar.Name = "btnPopUpCancelar"
        Me.btnPopUpCancelar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnPopUpCancelar.Size = New System.Drawing.Size(75, 30)
        Me.btnPopUpCancelar.Style.BackColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUpCancelar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUpCancelar.Style.HoverBackColor = System.Drawing.Color.Orange
        Me.btnPopUpCancelar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUpCancelar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.TabIndex = 223
        Me.btnPopUpCancelar.Text = "Cancelar"
        Me.btnPopUpCancelar.UseVisualStyleBackColor = False
        '
        'btnPopUp_PasoSiguiente
        '
        Me.btnPopUp_PasoSiguiente.AccessibleName = "Button"
        Me.btnPopUp_PasoSiguiente.BackColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPopUp_PasoSiguiente.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPopUp_PasoSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUp_PasoSiguiente.Location = New System.Drawing.Point(366, 267)
        Me.btnPopUp_PasoSiguiente.Name = "btnPopUp_PasoSiguiente"
        Me.btnPopUp_PasoSiguiente.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnPopUp_PasoSiguiente.Size = New System.Drawing.Size(75, 30)
        Me.btnPopUp_PasoSiguiente.Style.BackColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUp_PasoSiguiente.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUp_PasoSiguiente.Style.HoverBackColor = System.Drawing.Color.Orange
        Me.btnPopUp_PasoSiguiente.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUp_PasoSiguiente.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.TabIndex = 224
        Me.btnPopUp_PasoSiguiente.Text = "Siguiente"
        Me.btnPopUp_PasoSiguiente.UseVisualStyleBackColor = False
        '
        'lblMensajeExtra
        '
        Me.lblMensajeExtra.AutoSize = True
        Me.lblMensajeExtra.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensajeExtra.Location = New System.Drawing.Point(38, 140)
        Me.lblMensajeExtra.Name = "lblMensajeExtra"
        Me.lblMensajeExtra.Size = New System.Drawing.Size(25, 14)
        Me.lblMensajeExtra.TabIndex = 201
        Me.lblMensajeExtra.Text = "xxx"
        Me.lblMensajeExtra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMensajeExtra.Visible = False
        '
        'pnlPopUpOpciones
        '
        Me.pnlPopUpOpciones.Controls.Add(Me.Label22)
        Me.pnlPopUpOpciones.Controls.Add(Me.rbtCalcularAlcance)
        Me.pnlPopUpOpciones.Controls.Add(Me.rbtCerrar)
        Me.pnlPopUpOpciones.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlPopUpOpciones.Location = New System.Drawing.Point(29, 157)
        Me.pnlPopUpOpciones.Name = "pnlPopUpOpciones"
        Me.pnlPopUpOpciones.Size = New System.Drawing.Size(403, 96)
        Me.pnlPopUpOpciones.TabIndex = 198
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(199, 14)
        Me.Label22.TabIndex = 196
        Me.Label22.Text = "Dispone de las siguientes opciones:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbtCalcularAlcance
        '
        Me.rbtCalcularAlcance.AutoSize = True
        Me.rbtCalcularAlcance.Checked = True
        Me.rbtCalcularAlcance.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtCalcularAlcance.Location = New System.Drawing.Point(37, 69)
        Me.rbtCalcularAlcance.Name = "rbtCalcularAlcance"
        Me.rbtCalcularAlcance.Size = New System.Drawing.Size(273, 18)
        Me.rbtCalcularAlcance.TabIndex = 197
        Me.rbtCalcularAlcance.TabStop = True
        Me.rbtCalcularAlcance.Text = "Ajustar automáticamente al alcance máximo."
        Me.rbtCalcularAlcance.UseVisualStyleBackColor = True
        '
        'rbtCerrar
        '
        Me.rbtCerrar.AutoSize = True
        Me.rbtCerrar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtCerrar.Location = New System.Drawing.Point(37, 37)
        Me.rbtCerrar.Name = "rbtCerrar"
        Me.rbtCerrar.Size = New System.Drawing.Size(299, 18)
        Me.rbtCerrar.TabIndex = 195
        Me.rbtCerrar.Text = "Modificar manualmente alcance, candelas o ritmo."
        Me.rbtCerrar.UseVisualStyleBackColor = True
        '
        'lblPopUpResultado
        '
        Me.lblPopUpResultado.AutoSize = True
        Me.lblPopUpResultado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopUpResultado.Location = New System.Drawing.Point(38, 118)
        Me.lblPopUpResultado.Name = "lblPopUpResultado"
        Me.lblPopUpResultado.Size = New System.Drawing.Size(25, 14)
        Me.lblPopUpResultado.TabIndex = 194
        Me.lblPopUpResultado.Text = "xxx"
        Me.lblPopUpResultado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPopUpCadenaConfiguracion
        '
        Me.lblPopUpCadenaConfiguracion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopUpCadenaConfiguracion.Location = New System.Drawing.Point(38, 50)
        Me.lblPopUpCadenaConfiguracion.Name = "lblPopUpCadenaConfiguracion"
        Me.lblPopUpCadenaConfiguracion.Size = New System.Drawing.Size(403, 59)
        Me.lblPopUpCadenaConfiguracion.TabIndex = 192
        Me.lblPopUpCadenaConfiguracion.Text = "La configuración actual de Cuerpo, Color, Divergencia y Ritmo:"
        '
        'lblTituloPanel
        '
        Me.lblTituloPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTituloPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTituloPanel.Font = New System.Drawing.Font("Audiowide", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloPanel.ForeColor = System.Drawing.Color.White
        Me.lblTituloPanel.Location = New System.Drawing.Point(0, 0)
        Me.lblTituloPanel.Name = "lblTituloPanel"
        Me.lblTituloPanel.Size = New System.Drawing.Size(475, 25)
        Me.lblTituloPanel.TabIndex = 53
        Me.lblTituloPanel.Text = "VERIFICACIÓN RITMO"
        Me.lblTituloPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLatitud
        '
        Me.cmbLatitud.AllowDropDownResize = False
        CType(Me.cmbLatitud, Syncfusion.Windows.Forms.Core.BaseControl).CanApplyTheme = False
        Me.cmbLatitud.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbLatitud.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLatitud.Location = New System.Drawing.Point(554, 50)
        Me.cmbLatitud.Name = "cmbLatitud"
        Me.cmbLatitud.Size = New System.Drawing.Size(65, 22)
        Me.cmbLatitud.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbLatitud.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbLatitud.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbLatitud.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLatitud.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLatitud.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbLatitud.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLatitud.TabIndex = 130
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(207, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(259, 14)
        Me.Label8.TabIndex = 205
        Me.Label8.Text = "Radiación solar (Hp/día)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRitmosLatitud
        '
        Me.nudRitmosLatitud.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmosLatitud.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmosLatitud.Location = New System.Drawing.Point(472, 50)
        Me.nudRitmosLatitud.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudRitmosLatitud.Name = "nudRitmosLatitud"
        Me.nudRitmosLatitud.Size = New System.Drawing.Size(76, 22)
        Me.nudRitmosLatitud.TabIndex = 129
        Me.nudRitmosLatitud.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(327, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 14)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "Latitud (º)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAuxMN
        '
        Me.lblAuxMN.AutoSize = True
        Me.lblAuxMN.Location = New System.Drawing.Point(203, 25)
        Me.lblAuxMN.Name = "lblAuxMN"
        Me.lblAuxMN.Size = New System.Drawing.Size(0, 21)
        Me.lblAuxMN.TabIndex = 188
        Me.lblAuxMN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRitmosFiltrarDestellos
        '
        Me.btnRitmosFiltrarDestellos.AutoEllipsis = True
        Me.btnRitmosFiltrarDestellos.BackColor = System.Drawing.Color.White
        Me.btnRitmosFiltrarDestellos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosFiltrarDestellos.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosFiltrarDestellos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.IconChar = CType(61616, FontAwesome.Sharp.IconChar)
        Me.btnRitmosFiltrarDestellos.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.IconSize = 30
        Me.btnRitmosFiltrarDestellos.Location = New System.Drawing.Point(201, 43)
        Me.btnRitmosFiltrarDestellos.Name = "btnRitmosFiltrarDestellos"
        Me.btnRitmosFiltrarDestellos.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnRitmosFiltrarDestellos.Rotation = 0R
        Me.btnRitmosFiltrarDestellos.Size = New System.Drawing.Size(33, 33)
        Me.btnRitmosFiltrarDestellos.TabIndex = 131
        Me.btnRitmosFiltrarDestellos.UseVisualStyleBackColor = False
        Me.btnRitmosFiltrarDestellos.Visible = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(664, 57)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 14)
        Me.Label17.TabIndex = 184
        Me.Label17.Text = "Divergencia"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRitmoAlcanceCandelas
        '
        Me.nudRitmoAlcanceCandelas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceCandelas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceCandelas.Location = New System.Drawing.Point(108, 51)
        Me.nudRitmoAlcanceCandelas.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudRitmoAlcanceCandelas.Name = "nudRitmoAlcanceCandelas"
        Me.nudRitmoAlcanceCandelas.Size = New System.Drawing.Size(87, 22)
        Me.nudRitmoAlcanceCandelas.TabIndex = 125
        Me.nudRitmoAlcanceCandelas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 19)
        Me.Label1.TabIndex = 177
        Me.Label1.Text = "I efectiva (Cd)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRitmoHorasPico
        '
        Me.nudRitmoHorasPico.DecimalPlaces = 1
        Me.nudRitmoHorasPico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoHorasPico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoHorasPico.Location = New System.Drawing.Point(472, 22)
        Me.nudRitmoHorasPico.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudRitmoHorasPico.Name = "nudRitmoHorasPico"
        Me.nudRitmoHorasPico.Size = New System.Drawing.Size(76, 22)
        Me.nudRitmoHorasPico.TabIndex = 128
        Me.nudRitmoHorasPico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudRitmoSeleccionado
        '
        Me.nudRitmoSeleccionado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoSeleccionado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoSeleccionado.Location = New System.Drawing.Point(108, 85)
        Me.nudRitmoSeleccionado.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nudRitmoSeleccionado.Name = "nudRitmoSeleccionado"
        Me.nudRitmoSeleccionado.Size = New System.Drawing.Size(88, 22)
        Me.nudRitmoSeleccionado.TabIndex = 126
        Me.nudRitmoSeleccionado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(52, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 19)
        Me.Label19.TabIndex = 164
        Me.Label19.Text = "Ritmo"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblColor
        '
        Me.lblColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblColor.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColor.Location = New System.Drawing.Point(625, 17)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(69, 14)
        Me.lblColor.TabIndex = 127
        Me.lblColor.Text = "Color"
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRitmoAlcanceMillas
        '
        Me.nudRitmoAlcanceMillas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRitmoAlcanceMillas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceMillas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceMillas.Location = New System.Drawing.Point(108, 23)
        Me.nudRitmoAlcanceMillas.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudRitmoAlcanceMillas.Name = "nudRitmoAlcanceMillas"
        Me.nudRitmoAlcanceMillas.Size = New System.Drawing.Size(86, 22)
        Me.nudRitmoAlcanceMillas.TabIndex = 124
        Me.nudRitmoAlcanceMillas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 19)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "Alcance (MN)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRitmoAjusteAlcance
        '
        Me.btnRitmoAjusteAlcance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmoAjusteAlcance.AutoEllipsis = True
        Me.btnRitmoAjusteAlcance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmoAjusteAlcance.FlatAppearance.BorderSize = 0
        Me.btnRitmoAjusteAlcance.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmoAjusteAlcance.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.btnRitmoAjusteAlcance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmoAjusteAlcance.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmoAjusteAlcance.ForeColor = System.Drawing.Color.White
        Me.btnRitmoAjusteAlcance.IconChar = CType(61675, FontAwesome.Sharp.IconChar)
        Me.btnRitmoAjusteAlcance.IconColor = System.Drawing.Color.White
        Me.btnRitmoAjusteAlcance.IconSize = 30
        Me.btnRitmoAjusteAlcance.Location = New System.Drawing.Point(818, 5)
        Me.btnRitmoAjusteAlcance.Name = "btnRitmoAjusteAlcance"
        Me.btnRitmoAjusteAlcance.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnRitmoAjusteAlcance.Rotation = 0R
        Me.btnRitmoAjusteAlcance.Size = New System.Drawing.Size(31, 33)
        Me.btnRitmoAjusteAlcance.TabIndex = 149
        Me.btnRitmoAjusteAlcance.UseVisualStyleBackColor = False
        Me.btnRitmoAjusteAlcance.Visible = False
        '
        'btnRitmosMostrarTodosRitmos
        '
        Me.btnRitmosMostrarTodosRitmos.AutoEllipsis = True
        Me.btnRitmosMostrarTodosRitmos.BackColor = System.Drawing.Color.White
        Me.btnRitmosMostrarTodosRitmos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosMostrarTodosRitmos.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosMostrarTodosRitmos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.IconChar = CType(61470, FontAwesome.Sharp.IconChar)
        Me.btnRitmosMostrarTodosRitmos.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.IconSize = 35
        Me.btnRitmosMostrarTodosRitmos.Location = New System.Drawing.Point(244, 43)
        Me.btnRitmosMostrarTodosRitmos.Name = "btnRitmosMostrarTodosRitmos"
        Me.btnRitmosMostrarTodosRitmos.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnRitmosMostrarTodosRitmos.Rotation = 0R
        Me.btnRitmosMostrarTodosRitmos.Size = New System.Drawing.Size(33, 33)
        Me.btnRitmosMostrarTodosRitmos.TabIndex = 132
        Me.btnRitmosMostrarTodosRitmos.UseVisualStyleBackColor = False
        Me.btnRitmosMostrarTodosRitmos.Visible = False
        '
        'dgvRitmos
        '
        Me.dgvRitmos.AllowUserToAddRows = False
        Me.dgvRitmos.AllowUserToDeleteRows = False
        Me.dgvRitmos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRitmos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvRitmos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvRitmos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgvRitmos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvRitmos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRitmos.ColumnHeadersHeight = 30
        Me.dgvRitmos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvRitmos.EnableHeadersVisualStyles = False
        Me.dgvRitmos.GridColor = System.Drawing.Color.Silver
        Me.dgvRitmos.Location = New System.Drawing.Point(21, 123)
        Me.dgvRitmos.MultiSelect = False
        Me.dgvRitmos.Name = "dgvRitmos"
        Me.dgvRitmos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvRitmos.RowHeadersVisible = False
        Me.dgvRitmos.RowHeadersWidth = 4
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(179, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvRitmos.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRitmos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRitmos.ShowCellErrors = False
        Me.dgvRitmos.ShowEditingIcon = False
        Me.dgvRitmos.ShowRowErrors = False
        Me.dgvRitmos.Size = New System.Drawing.Size(809, 333)
        Me.dgvRitmos.TabIndex = 114
        '
        'txtRitmosVersionTabla
        '
        Me.txtRitmosVersionTabla.BackColor = System.Drawing.Color.White
        Me.txtRitmosVersionTabla.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.txtRitmosVersionTabla.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRitmosVersionTabla.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRitmosVersionTabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRitmosVersionTabla.CanApplyTheme = False
        Me.txtRitmosVersionTabla.CanOverrideStyle = True
        Me.txtRitmosVersionTabla.CornerRadius = 3
        Me.txtRitmosVersionTabla.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtRitmosVersionTabla.Font = New System.Drawing.Font("Roboto", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
