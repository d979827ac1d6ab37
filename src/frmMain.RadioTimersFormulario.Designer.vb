Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtConIpIP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.nudConIpPuerto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudConIpPuerto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudConIpPuerto.Location = New System.Drawing.Point(145, 42)
        Me.nudConIpPuerto.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudConIpPuerto.Name = "nudConIpPuerto"
        Me.nudConIpPuerto.Size = New System.Drawing.Size(53, 22)
        Me.nudConIpPuerto.TabIndex = 201
        Me.nudConIpPuerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudConIpPuerto.Value = New Decimal(New Integer() {4040, 0, 0, 0})
        '
        'pnlRADIO
        '
        Me.pnlRADIO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRADIO.Controls.Add(Me.Label12)
        Me.pnlRADIO.Controls.Add(Me.Label14)
        Me.pnlRADIO.Controls.Add(Me.lblMainRadioReintentos)
        Me.pnlRADIO.Controls.Add(Me.nudMainRadioTimeOut)
        Me.pnlRADIO.Controls.Add(Me.nudMainRadioNumEstacion)
        Me.pnlRADIO.Controls.Add(Me.Label13)
        Me.pnlRADIO.Controls.Add(Me.lblMainbRadioEsperando)
        Me.pnlRADIO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlRADIO.Location = New System.Drawing.Point(30, 490)
        Me.pnlRADIO.Name = "pnlRADIO"
        Me.pnlRADIO.Size = New System.Drawing.Size(203, 85)
        Me.pnlRADIO.TabIndex = 113
        Me.pnlRADIO.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 15)
        Me.Label12.TabIndex = 164
        Me.Label12.Text = "Num. Estación"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(3, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 15)
        Me.Label14.TabIndex = 171
        Me.Label14.Text = "Radio"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMainRadioReintentos
        '
        Me.lblMainRadioReintentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainRadioReintentos.ForeColor = System.Drawing.Color.White
        Me.lblMainRadioReintentos.Location = New System.Drawing.Point(95, 63)
        Me.lblMainRadioReintentos.Name = "lblMainRadioReintentos"
        Me.lblMainRadioReintentos.Size = New System.Drawing.Size(107, 21)
        Me.lblMainRadioReintentos.TabIndex = 170
        Me.lblMainRadioReintentos.Text = "reintentos"
        Me.lblMainRadioReintentos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMainRadioReintentos.Visible = False
        '
        'nudMainRadioTimeOut
        '
        Me.nudMainRadioTimeOut.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMainRadioTimeOut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMainRadioTimeOut.Location = New System.Drawing.Point(113, 37)
        Me.nudMainRadioTimeOut.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudMainRadioTimeOut.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMainRadioTimeOut.Name = "nudMainRadioTimeOut"
        Me.nudMainRadioTimeOut.Size = New System.Drawing.Size(81, 22)
        Me.nudMainRadioTimeOut.TabIndex = 167
        Me.nudMainRadioTimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMainRadioTimeOut.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nudMainRadioNumEstacion
        '
        Me.nudMainRadioNumEstacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMainRadioNumEstacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMainRadioNumEstacion.Location = New System.Drawing.Point(113, 13)
        Me.nudMainRadioNumEstacion.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nudMainRadioNumEstacion.Name = "nudMainRadioNumEstacion"
        Me.nudMainRadioNumEstacion.Size = New System.Drawing.Size(81, 22)
        Me.nudMainRadioNumEstacion.TabIndex = 165
        Me.nudMainRadioNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(29, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 15)
        Me.Label13.TabIndex = 166
        Me.Label13.Text = "Timeout (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMainbRadioEsperando
        '
        Me.lblMainbRadioEsperando.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainbRadioEsperando.ForeColor = System.Drawing.Color.White
        Me.lblMainbRadioEsperando.Location = New System.Drawing.Point(-1, 63)
        Me.lblMainbRadioEsperando.Name = "lblMainbRadioEsperando"
        Me.lblMainbRadioEsperando.Size = New System.Drawing.Size(203, 21)
        Me.lblMainbRadioEsperando.TabIndex = 169
        Me.lblMainbRadioEsperando.Text = "Esperando..."
        Me.lblMainbRadioEsperando.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMainbRadioEsperando.Visible = False
        '
        'mnuContextual
        '
        Me.mnuContextual.DropShadowEnabled = False
        Me.mnuContextual.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpcion1, Me.ToolStripSeparator1, Me.ToolStripMenuItem1})
        Me.mnuContextual.MetroColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.mnuContextual.Name = "mnuContextual"
        Me.mnuContextual.ShowImageMargin = False
        Me.mnuContextual.Size = New System.Drawing.Size(98, 81)
        Me.mnuContextual.Style = CType(5, Syncfusion.Windows.Forms.Tools.ContextMenuStripEx.ContextMenuStyle)
        Me.mnuContextual.Text = "OPCIONES"
        Me.mnuContextual.ThemeName = "Office2016Black"
        Me.mnuContextual.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        'mnuOpcion1
        '
        Me.mnuOpcion1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuOpcion1.Name = "mnuOpcion1"
        Me.mnuOpcion1.Size = New System.Drawing.Size(97, 22)
        Me.mnuOpcion1.Text = "Opción 1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(94, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripMenuItem1.Text = "Opción 2"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ImageListFlags
        '
        Me.ImageListFlags.ImageStream = CType(resources.GetObject("ImageListFlags.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListFlags.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListFlags.Images.SetKeyName(0, "flagEn.PNG")
        Me.ImageListFlags.Images.SetKeyName(1, "flagFr.PNG")
        Me.ImageListFlags.Images.SetKeyName(2, "flagSp.PNG")
        '
        'ImageListButtons
        '
        Me.ImageListButtons.ImageStream = CType(resources.GetObject("ImageListButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListButtons.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListButtons.Images.SetKeyName(0, "Mini01.png")
        Me.ImageListButtons.Images.SetKeyName(1, "Maxi01.png")
        Me.ImageListButtons.Images.SetKeyName(2, "Cerrar01.png")
        '
        'tmrConexionGPRS
        '
        Me.tmrConexionGPRS.Interval = 1000
        '
        'tmrpbarBT
        '
        Me.tmrpbarBT.Interval = 1000
        '
        'tmrConexionMQTT
        '
        Me.tmrConexionMQTT.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1166, 788)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlConfiguracion)
        Me.Controls.Add(Me.pnlAcciones)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 575)
        Me.Name = "frmMain"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlTitulo.ResumeLayout(False)
        CType(Me.pnlLogoApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIdiomas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoTELSAREXInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        Me.pnlGPRS.ResumeLayout(False)
        Me.pnlGPRS.PerformLayout()
        CType(Me.nudTimeoutConexionGPRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstadoConexionGPRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudServerPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPuerto.ResumeLayout(False)
        CType(Me.cmbPuertos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.progBarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogo.ResumeLayout(False)
        CType(Me.picLogoTelsarex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfiguracion.ResumeLayout(False)
        Me.pnlInferior.ResumeLayout(False)
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxInfrarojo.ResumeLayout(False)
        Me.gboxInfrarojo.PerformLayout()
        CType(Me.picMainColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContenedorFormularios.ResumeLayout(False)
        Me.pnlContenedorFormularios.PerformLayout()
        Me.pnlIPv2.ResumeLayout(False)
        Me.pnlIPv2.PerformLayout()
        Me.pnlConIpParaCliente.ResumeLayout(False)
        Me.pnlConIpParaCliente.PerformLayout()
        CType(Me.nudConIpNumRemota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConIpNumInstalacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConIpParaServidor.ResumeLayout(False)
        Me.pnlConIpParaServidor.PerformLayout()
        CType(Me.txtLanPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxConIpEstadoConexion_v2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConIpPuerto_v2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMQTTconf.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.nudConMQTT_TimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbConMQTT_Ssl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConMQTT_Password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConMQTT_Usuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConMQTT_Direccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMqttTopic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConMQTT_Puerto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMQTT.ResumeLayout(False)
        Me.pnlMQTT.PerformLayout()
        Me.pnlMQTT_TimeOut.ResumeLayout(False)
        Me.pnlMQTT_TimeOut.PerformLayout()
        CType(Me.picMainMQTTInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxConMQTTEstadoConexion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridBluetooth.ResumeLayout(False)
        Me.pnlTituloGrid.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnlProgressbarFondo.ResumeLayout(False)
        Me.pnlProgressbar.ResumeLayout(False)
        Me.pnlProgressbar.PerformLayout()
        CType(Me.pbarBluetooth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMainBTFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDispBT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPINBT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBT.ResumeLayout(False)
        Me.pnlBT.PerformLayout()
        CType(Me.pboxConBTEstadoConexion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIP.ResumeLayout(False)
        Me.pnlIP.PerformLayout()
        CType(Me.pboxConIpEstadoConexion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConIpPuerto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRADIO.ResumeLayout(False)
        CType(Me.nudMainRadioTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMainRadioNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuContextual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
