Partial Class frmComunicacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        ' 
        ' txtMF20Out1_Nombre
        ' 
        Me.txtMF20Out1_Nombre.CanApplyTheme = False
        Me.txtMF20Out1_Nombre.CanOverrideStyle = True
        Me.txtMF20Out1_Nombre.CornerRadius = 3
        Me.txtMF20Out1_Nombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtMF20Out1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMF20Out1_Nombre.Location = New System.Drawing.Point(53, 3)
        Me.txtMF20Out1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtMF20Out1_Nombre.MaxLength = 16
        Me.txtMF20Out1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMF20Out1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtMF20Out1_Nombre.Name = "txtMF20Out1_Nombre"
        Me.txtMF20Out1_Nombre.Size = New System.Drawing.Size(192, 22)
        Me.txtMF20Out1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtMF20Out1_Nombre.TabIndex = 152
        Me.txtMF20Out1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtMF20Out1_Nombre.ThemeName = "Metro"
        Me.txtMF20Out1_Nombre.ThemesEnabled = False
        Me.txtMF20Out1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtMF20Out1_Nombre.ThemeStyle.CornerRadius = 3
        Me.txtMF20Out1_Nombre.UseBorderColorOnFocus = True
        ' 
        ' Label48
        ' 
        Me.Label48.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(-5, 8)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(57, 15)
        Me.Label48.TabIndex = 156
        Me.Label48.Text = "Nombre"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' cmbMF20Out1_Modo
        ' 
        Me.cmbMF20Out1_Modo.AllowDropDownResize = False
        Me.cmbMF20Out1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20Out1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out1_Modo.Location = New System.Drawing.Point(115, 54)
        Me.cmbMF20Out1_Modo.Name = "cmbMF20Out1_Modo"
        Me.cmbMF20Out1_Modo.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20Out1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20Out1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20Out1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20Out1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20Out1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20Out1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out1_Modo.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20Out1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out1_Modo.TabIndex = 150
        ' 
        ' cmbMF20Out1_Funcionalidad
        ' 
        Me.cmbMF20Out1_Funcionalidad.AllowDropDownResize = False
        Me.cmbMF20Out1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbMF20Out1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out1_Funcionalidad.Location = New System.Drawing.Point(115, 29)
        Me.cmbMF20Out1_Funcionalidad.Name = "cmbMF20Out1_Funcionalidad"
        Me.cmbMF20Out1_Funcionalidad.Size = New System.Drawing.Size(130, 22)
        Me.cmbMF20Out1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbMF20Out1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbMF20Out1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbMF20Out1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbMF20Out1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbMF20Out1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out1_Funcionalidad.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbMF20Out1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMF20Out1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMF20Out1_Funcionalidad.TabIndex = 149
        ' 
        ' Label50
        ' 
        Me.Label50.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(18, 58)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(94, 15)
        Me.Label50.TabIndex = 154
        Me.Label50.Text = "Estado"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Label51
        ' 
        Me.Label51.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(18, 33)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(94, 15)
        Me.Label51.TabIndex = 155
        Me.Label51.Text = "Funcionalidad"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' nudMF20Out1_Temp
        ' 
        Me.nudMF20Out1_Temp.DecimalPlaces = 1
        Me.nudMF20Out1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMF20Out1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMF20Out1_Temp.Location = New System.Drawing.Point(115, 79)
        Me.nudMF20Out1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.nudMF20Out1_Temp.Name = "nudMF20Out1_Temp"
        Me.nudMF20Out1_Temp.Size = New System.Drawing.Size(130, 22)
        Me.nudMF20Out1_Temp.TabIndex = 151
        Me.nudMF20Out1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMF20Out1_Temp.Visible = False
        ' 
        ' Label49
        ' 
        Me.Label49.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(6, 83)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(106, 15)
        Me.Label49.TabIndex = 153
        Me.Label49.Text = "Temporización (s)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label49.Visible = False
        ' 
        ' Label53
        ' 
        Me.Label53.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label53.Location = New System.Drawing.Point(22, 52)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(35, 22)
        Me.Label53.TabIndex = 191
        Me.Label53.Text = "S1"
        Me.Label53.Visible = False
        ' 
        ' icoEditedForm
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
        Me.icoEditedForm.IconChar = FontAwesome.Sharp.IconChar.PenToSquare
        Me.icoEditedForm.IconColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.icoEditedForm.IconSize = 35
        Me.icoEditedForm.Location = New System.Drawing.Point(579, 0)
        Me.icoEditedForm.Name = "icoEditedForm"
        Me.icoEditedForm.Rotation = 0R
        Me.icoEditedForm.Size = New System.Drawing.Size(21, 23)
        Me.icoEditedForm.TabIndex = 116
        Me.icoEditedForm.UseVisualStyleBackColor = False
        Me.icoEditedForm.Visible = False
        ' 
        ' pnlFondoAzul
        ' 
        Me.pnlFondoAzul.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFondoAzul.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoAzul.Controls.Add(Me.tabControl)
        Me.pnlFondoAzul.Location = New System.Drawing.Point(20, 20)
        Me.pnlFondoAzul.Name = "pnlFondoAzul"
        Me.pnlFondoAzul.Size = New System.Drawing.Size(858, 547)
        Me.pnlFondoAzul.TabIndex = 117
        ' 
        ' pnlFondoBajo
        ' 
        Me.pnlFondoBajo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFondoBajo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoBajo.Location = New System.Drawing.Point(21, 566)
        Me.pnlFondoBajo.Name = "pnlFondoBajo"
        Me.pnlFondoBajo.Size = New System.Drawing.Size(857, 1)
        Me.pnlFondoBajo.TabIndex = 118
        ' 
        ' frmComunicacion
        ' 
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.pnlFondoBajo)
        Me.Controls.Add(Me.pnlFondoAzul)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(900, 480)
        Me.Name = "frmComunicacion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxInfrarojo.ResumeLayout(False)
        Me.pnlComIrda.ResumeLayout(False)
        Me.pnlComIrda.PerformLayout()
        CType(Me.txtComIrdaPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComPuertoTelemando, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCOM_MF20.ResumeLayout(False)
        CType(Me.cmbComModBus_StopBits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComModBus_Paridad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComModBus_Baudios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudComIdModbus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudComBluetoothTiempoSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudComBluetoothTiempoWakeUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComBluetoothPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.tabComPrincipal.ResumeLayout(False)
        Me.tabComPrincipal.PerformLayout()
        CType(Me.gboxComComunicaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxComComunicaciones.ResumeLayout(False)
        Me.pnlComTelemandos.ResumeLayout(False)
        CType(Me.gboxComBluetooth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxComBluetooth.ResumeLayout(False)
        Me.pnlComBluetooth.ResumeLayout(False)
        Me.pnlComBluetooth.PerformLayout()
        CType(Me.cmbComPotenciaBluetooth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxDisplay.ResumeLayout(False)
        CType(Me.cmbComDisplayIdioma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxSensores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxSensores.ResumeLayout(False)
        Me.tabComExtra.ResumeLayout(False)
        Me.pnlComAIS.ResumeLayout(False)
        CType(Me.nudAisNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.gboxAisExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAisExt1.ResumeLayout(False)
        Me.gboxAisExt1.PerformLayout()
        CType(Me.nudAisExt1_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAisExt1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAisExt1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAisExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxAisExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAisExt2.ResumeLayout(False)
        Me.gboxAisExt2.PerformLayout()
        CType(Me.nudAisExt2_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAisExt2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAisExt2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAisExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxAisExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAisExt3.ResumeLayout(False)
        Me.gboxAisExt3.PerformLayout()
        CType(Me.nudAisExt3_TempMinutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAisExt3_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAisExt3_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAisExt3_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAisExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProBateriaAIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxInfoAis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxInfoAis.ResumeLayout(False)
        Me.gboxInfoAis.PerformLayout()
        CType(Me.cmbComAisTipoAIS_ReadOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComAisROE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComAisSn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComAisFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComAisTipoMsg6s, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabComOcultar.ResumeLayout(False)
        CType(Me.gboxIR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIR.ResumeLayout(False)
        Me.gboxIR.PerformLayout()
        CType(Me.nudComIrWakeUpMF20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComIrPassMF20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMf20entradasysalidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMf20entradasysalidas.ResumeLayout(False)
        Me.tabMf20entradas.ResumeLayout(False)
        CType(Me.gboxMf20EntradaExt_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxMf20EntradaExt_2.ResumeLayout(False)
        Me.gbxMf20_In_2.ResumeLayout(False)
        Me.gbxMf20_In_2.PerformLayout()
        CType(Me.nudMF20In2_Remanencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20In2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20In2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20In2_Tipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMF20In2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20In2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxMf20EntradaExt_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxMf20EntradaExt_1.ResumeLayout(False)
        Me.gbxMf20_In_1.ResumeLayout(False)
        Me.gbxMf20_In_1.PerformLayout()
        CType(Me.nudMF20In1_Remanencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20In1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20In1_Tipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMF20In1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20In1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20In1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMf20salidas.ResumeLayout(False)
        CType(Me.gboxMf20SalidaExt_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxMf20SalidaExt_2.ResumeLayout(False)
        Me.gbxMf20_Out_2.ResumeLayout(False)
        Me.gbxMf20_Out_2.PerformLayout()
        CType(Me.nudMF20Out2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20Out2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20Out2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMF20Out2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradientPanelExt4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxMf20SalidaExt_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxMf20SalidaExt_1.ResumeLayout(False)
        Me.gbxMf20_Out_1.ResumeLayout(False)
        Me.gbxMf20_Out_1.PerformLayout()
        CType(Me.txtMF20Out1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20Out1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20Out1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20Out1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFondoAzul.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
