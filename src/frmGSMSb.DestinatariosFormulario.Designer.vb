Partial Class frmGSMSb
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.txtGsmDestNombre9_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre9_sBank.MaxLength = 16
        Me.txtGsmDestNombre9_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre9_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre9_sBank.Name = "txtGsmDestNombre9_sBank"
        Me.txtGsmDestNombre9_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre9_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre9_sBank.TabIndex = 54
        Me.txtGsmDestNombre9_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre9_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre9_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre9_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre9_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre9_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNum3_sBank
        '
        Me.txtGsmDestNum3_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum3_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum3_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum3_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum3_sBank.CanApplyTheme = False
        Me.txtGsmDestNum3_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum3_sBank.CornerRadius = 3
        Me.txtGsmDestNum3_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum3_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum3_sBank.Location = New System.Drawing.Point(346, 136)
        Me.txtGsmDestNum3_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum3_sBank.MaxLength = 17
        Me.txtGsmDestNum3_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum3_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum3_sBank.Name = "txtGsmDestNum3_sBank"
        Me.txtGsmDestNum3_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum3_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum3_sBank.TabIndex = 37
        Me.txtGsmDestNum3_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum3_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum3_sBank.ThemesEnabled = False
        Me.txtGsmDestNum3_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum3_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum3_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre7_sBank
        '
        Me.txtGsmDestNombre7_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre7_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre7_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre7_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre7_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre7_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre7_sBank.CornerRadius = 3
        Me.txtGsmDestNombre7_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre7_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre7_sBank.Location = New System.Drawing.Point(146, 264)
        Me.txtGsmDestNombre7_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre7_sBank.MaxLength = 16
        Me.txtGsmDestNombre7_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre7_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre7_sBank.Name = "txtGsmDestNombre7_sBank"
        Me.txtGsmDestNombre7_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre7_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre7_sBank.TabIndex = 48
        Me.txtGsmDestNombre7_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre7_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre7_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre7_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre7_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre7_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre2_sBank
        '
        Me.txtGsmDestNombre2_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre2_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre2_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre2_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre2_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre2_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre2_sBank.CornerRadius = 3
        Me.txtGsmDestNombre2_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre2_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre2_sBank.Location = New System.Drawing.Point(146, 104)
        Me.txtGsmDestNombre2_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre2_sBank.MaxLength = 16
        Me.txtGsmDestNombre2_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre2_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre2_sBank.Name = "txtGsmDestNombre2_sBank"
        Me.txtGsmDestNombre2_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre2_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre2_sBank.TabIndex = 33
        Me.txtGsmDestNombre2_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre2_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre2_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre2_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre2_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre2_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNum5_sBank
        '
        Me.txtGsmDestNum5_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum5_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum5_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum5_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum5_sBank.CanApplyTheme = False
        Me.txtGsmDestNum5_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum5_sBank.CornerRadius = 3
        Me.txtGsmDestNum5_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum5_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum5_sBank.Location = New System.Drawing.Point(346, 200)
        Me.txtGsmDestNum5_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum5_sBank.MaxLength = 17
        Me.txtGsmDestNum5_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum5_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum5_sBank.Name = "txtGsmDestNum5_sBank"
        Me.txtGsmDestNum5_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum5_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum5_sBank.TabIndex = 43
        Me.txtGsmDestNum5_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum5_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum5_sBank.ThemesEnabled = False
        Me.txtGsmDestNum5_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum5_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum5_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre3_sBank
        '
        Me.txtGsmDestNombre3_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre3_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre3_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre3_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre3_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre3_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre3_sBank.CornerRadius = 3
        Me.txtGsmDestNombre3_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre3_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre3_sBank.Location = New System.Drawing.Point(146, 136)
        Me.txtGsmDestNombre3_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre3_sBank.MaxLength = 16
        Me.txtGsmDestNombre3_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre3_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre3_sBank.Name = "txtGsmDestNombre3_sBank"
        Me.txtGsmDestNombre3_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre3_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre3_sBank.TabIndex = 36
        Me.txtGsmDestNombre3_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre3_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre3_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre3_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre3_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre3_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre5_sBank
        '
        Me.txtGsmDestNombre5_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre5_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre5_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre5_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre5_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre5_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre5_sBank.CornerRadius = 3
        Me.txtGsmDestNombre5_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre5_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre5_sBank.Location = New System.Drawing.Point(146, 200)
        Me.txtGsmDestNombre5_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre5_sBank.MaxLength = 16
        Me.txtGsmDestNombre5_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre5_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre5_sBank.Name = "txtGsmDestNombre5_sBank"
        Me.txtGsmDestNombre5_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre5_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre5_sBank.TabIndex = 42
        Me.txtGsmDestNombre5_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre5_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre5_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre5_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre5_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre5_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNum1_sBank
        '
        Me.txtGsmDestNum1_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNum1_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNum1_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum1_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNum1_sBank.CanApplyTheme = False
        Me.txtGsmDestNum1_sBank.CanOverrideStyle = True
        Me.txtGsmDestNum1_sBank.CornerRadius = 3
        Me.txtGsmDestNum1_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNum1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNum1_sBank.Location = New System.Drawing.Point(346, 72)
        Me.txtGsmDestNum1_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNum1_sBank.MaxLength = 17
        Me.txtGsmDestNum1_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNum1_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNum1_sBank.Name = "txtGsmDestNum1_sBank"
        Me.txtGsmDestNum1_sBank.Size = New System.Drawing.Size(135, 22)
        Me.txtGsmDestNum1_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNum1_sBank.TabIndex = 31
        Me.txtGsmDestNum1_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNum1_sBank.ThemeName = "Metro"
        Me.txtGsmDestNum1_sBank.ThemesEnabled = False
        Me.txtGsmDestNum1_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNum1_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNum1_sBank.UseBorderColorOnFocus = True
        '
        'txtGsmDestNombre1_sBank
        '
        Me.txtGsmDestNombre1_sBank.BeforeTouchSize = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre1_sBank.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmDestNombre1_sBank.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre1_sBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmDestNombre1_sBank.CanApplyTheme = False
        Me.txtGsmDestNombre1_sBank.CanOverrideStyle = True
        Me.txtGsmDestNombre1_sBank.CornerRadius = 3
        Me.txtGsmDestNombre1_sBank.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmDestNombre1_sBank.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmDestNombre1_sBank.Location = New System.Drawing.Point(146, 72)
        Me.txtGsmDestNombre1_sBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmDestNombre1_sBank.MaxLength = 16
        Me.txtGsmDestNombre1_sBank.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmDestNombre1_sBank.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmDestNombre1_sBank.Name = "txtGsmDestNombre1_sBank"
        Me.txtGsmDestNombre1_sBank.Size = New System.Drawing.Size(162, 22)
        Me.txtGsmDestNombre1_sBank.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmDestNombre1_sBank.TabIndex = 30
        Me.txtGsmDestNombre1_sBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmDestNombre1_sBank.ThemeName = "Metro"
        Me.txtGsmDestNombre1_sBank.ThemesEnabled = False
        Me.txtGsmDestNombre1_sBank.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmDestNombre1_sBank.ThemeStyle.CornerRadius = 3
        Me.txtGsmDestNombre1_sBank.UseBorderColorOnFocus = True
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(22, 450)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(120, 21)
        Me.Label42.TabIndex = 177
        Me.Label42.Text = "Centro de control 2"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(22, 416)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 21)
        Me.Label41.TabIndex = 175
        Me.Label41.Text = "Centro de control 1"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmGSMSb
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 630)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabControl)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(900, 630)
        Me.MinimumSize = New System.Drawing.Size(900, 630)
        Me.Name = "frmGSMSb"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.tabGsmIdentificacion.ResumeLayout(False)
        CType(Me.gboxGSMInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGSMInfo.ResumeLayout(False)
        Me.gboxGSMInfo.PerformLayout()
        CType(Me.txtGSMOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGSMModo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGSMCobertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGSMFirmware, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGSM_IMEI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmPRO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmPRO.ResumeLayout(False)
        Me.gboxGsmPRO.PerformLayout()
        CType(Me.txtGsmIPservidorGPRS_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmPuertoGprs_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGSM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGSM.ResumeLayout(False)
        Me.gboxGSM.PerformLayout()
        CType(Me.txtGsmPassGPRS_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmON_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmOFF_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmUsuarioGPRS_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmAPN_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPUK_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPIN_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmConf.ResumeLayout(False)
        Me.gboxGsmConf.PerformLayout()
        CType(Me.gboxGsmExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt3.ResumeLayout(False)
        Me.gboxGsmExt3.PerformLayout()
        CType(Me.cmbGsmExt3_Nombre_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt3_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt3_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt3_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt2.ResumeLayout(False)
        Me.gboxGsmExt2.PerformLayout()
        CType(Me.cmbGsmExt2_Nombre_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt2_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt2_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt2_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt1.ResumeLayout(False)
        Me.gboxGsmExt1.PerformLayout()
        CType(Me.cmbGsmExt1_Nombre_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt1_Temp_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt1_Modo_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt1_Funcionalidad_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmNumEstacion_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPass_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmCantidadSmsDia_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmFrecuenciaSmsDia_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmHardwardPeriferico_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGsmDestinatarios.ResumeLayout(False)
        CType(Me.gboxAlarmas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAlarmas.ResumeLayout(False)
        Me.gboxAlarmas.PerformLayout()
        CType(Me.txtGsmControlDest2_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmControlDest1_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc4_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc10_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc7_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc3_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc9_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc6_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc2_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc8_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc5_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestDesc1_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre10_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmControlNum2_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum10_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum8_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum4_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmControlNombre2_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum6_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum2_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre8_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmControlNum1_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum9_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre4_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum7_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmControlNombre1_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre6_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre9_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum3_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre7_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre2_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum5_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre3_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre5_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNum1_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmDestNombre1_sBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
