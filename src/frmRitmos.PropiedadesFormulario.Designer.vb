Partial Class frmRitmos
    Inherits System.Windows.Forms.Form

    'NOTE: El Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.Location = New System.Drawing.Point(16, 10)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1075, 592)
        Me.RichTextBox1.TabIndex = 188
        Me.RichTextBox1.Text = ""
        '
        'IconButton14
        '
        Me.IconButton14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton14.AutoEllipsis = True
        Me.IconButton14.BackColor = System.Drawing.Color.White
        Me.IconButton14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton14.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton14.ForeColor = System.Drawing.Color.White
        Me.IconButton14.IconChar = CType(62189, FontAwesome.Sharp.IconChar)
        Me.IconButton14.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton14.IconSize = 25
        Me.IconButton14.Location = New System.Drawing.Point(1054, 610)
        Me.IconButton14.Name = "IconButton14"
        Me.IconButton14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.IconButton14.Rotation = 0R
        Me.IconButton14.Size = New System.Drawing.Size(36, 36)
        Me.IconButton14.TabIndex = 187
        Me.IconButton14.UseVisualStyleBackColor = False
        '
        'pnlFondoBajo
        '
        Me.pnlFondoBajo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFondoBajo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoBajo.Location = New System.Drawing.Point(21, 566)
        Me.pnlFondoBajo.Name = "pnlFondoBajo"
        Me.pnlFondoBajo.Size = New System.Drawing.Size(857, 1)
        Me.pnlFondoBajo.TabIndex = 220
        '
        'frmRitmos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.pnlFondoBajo)
        Me.Controls.Add(Me.pnlFondoAzul)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(900, 580)
        Me.Name = "frmRitmos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.tabRitmosPrincipal.ResumeLayout(False)
        Me.tabRitmosPrincipal.PerformLayout()
        CType(Me.picRitmoColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRitmosMF20_Diurno.ResumeLayout(False)
        CType(Me.nudRitmoAlcanceMillas_diurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoAlcanceCandelas_diurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRitmoAviso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRitmosEdicion.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvRitmosPersonalesEdicion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRitmoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRitmosPRO.ResumeLayout(False)
        CType(Me.cmbRitmoVersionTabla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAvisoCargandoTabla.ResumeLayout(False)
        Me.pnlIn.ResumeLayout(False)
        CType(Me.progressBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPopUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlPopUpOpciones.ResumeLayout(False)
        Me.pnlPopUpOpciones.PerformLayout()
        CType(Me.cmbLatitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmosLatitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoAlcanceCandelas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoHorasPico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoSeleccionado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoAlcanceMillas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRitmos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRitmosVersionTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRitmosPower.ResumeLayout(False)
        CType(Me.gboxAlarmaConsumos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAlarmaConsumos.ResumeLayout(False)
        Me.pnlMf20_Umbral_Alarma_dePotenciaNominal.ResumeLayout(False)
        CType(Me.nudPowerUmbralAlarma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPowerMinConsumoLeds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPowerMaxConsumoLeds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxAlarmaTemperatura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAlarmaTemperatura.ResumeLayout(False)
        Me.gboxAlarmaTemperatura.PerformLayout()
        CType(Me.nudPowerAlTemp_Atenuacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPowerAlarmaTemperatura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxAlarmaBateria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAlarmaBateria.ResumeLayout(False)
        Me.gboxAlarmaBateria.PerformLayout()
        CType(Me.nudPowerRitmoSecundario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPowerAlBat_Atenuacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxPowerInformacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxPowerInformacion.ResumeLayout(False)
        Me.gboxPowerInformacion.PerformLayout()
        CType(Me.nudRitmoCeroActivado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerBateriaAh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerPWM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRitmosPowerBank.ResumeLayout(False)
        CType(Me.cmbPowerTipoPowerBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSolar.ResumeLayout(False)
        Me.pnlMF20Solar.ResumeLayout(False)
        Me.pnlSolar8.ResumeLayout(False)
        CType(Me.picImagenBalizaSolar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWarningSolarAvisoOut.ResumeLayout(False)
        CType(Me.gboxSolar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxSolar4.ResumeLayout(False)
        CType(Me.picBoxInfoSolar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxSolar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxSolar3.ResumeLayout(False)
        CType(Me.picRitmoInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSolar7.ResumeLayout(False)
        Me.pnlSolar6.ResumeLayout(False)
        Me.pnlSolarDiurnoCd.ResumeLayout(False)
        CType(Me.nudRitmoAlcanceMillas_diurno2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoAlcanceCandelas_diurno2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoAlcanceCandelas2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoAlcanceMillas2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoSeleccionado2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxSolar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxSolar2.ResumeLayout(False)
        Me.pnlGbox2.ResumeLayout(False)
        CType(Me.cmbMF20Solar_TensionBateria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20Solar_BateriaAh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxSolar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxSolar1.ResumeLayout(False)
        Me.pnlGbox1.ResumeLayout(False)
        CType(Me.nudMF20Solar_HorasPico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20Solar_Latitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20Solar_Vmpp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20_Latitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMF20Solar_PotenciaSolar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSolar12.ResumeLayout(False)
        Me.pnlSolar5.ResumeLayout(False)
        Me.pnlSolar4.ResumeLayout(False)
        Me.pnlAuxFondo.ResumeLayout(False)
        CType(Me.picBoxInfoSolarBoton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxMF20Solar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRitmosLog.ResumeLayout(False)
        Me.pnlRitmosSectores.ResumeLayout(False)
        CType(Me.gboxSectores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxSectores.ResumeLayout(False)
        Me.pnlRitmosSectores2.ResumeLayout(False)
        Me.pnlRitmoSubSector1.ResumeLayout(False)
        Me.pnlRitmoSubSector1_diurno.ResumeLayout(False)
        CType(Me.nudSecMn1_Diurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecCd1_Diurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecMn1_Nocturno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecCd1_Nocturno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRitmoSubSector2.ResumeLayout(False)
        Me.pnlRitmoSubSector2_diurno.ResumeLayout(False)
        CType(Me.nudSecMn2_Diurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecCd2_Diurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecMn2_Nocturno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecCd2_Nocturno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRitmoSubSector3.ResumeLayout(False)
        Me.pnlRitmoSubSector3_diurno.ResumeLayout(False)
        CType(Me.nudSecMn3_Diurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecCd3_Diurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecMn3_Nocturno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSecCd3_Nocturno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxMf20_powerSupply, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxMf20_powerSupply.ResumeLayout(False)
        Me.gboxMf20_powerSupply.PerformLayout()
        Me.pnlMF20Tipos.ResumeLayout(False)
        CType(Me.cmbMF20_NominalDCinput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20_TipoAlimentacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMF20_TipoBateria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBoxInfoPowerType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerInfo_TensionTabla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxMf20_info, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxMf20_info.ResumeLayout(False)
        Me.gboxMf20_info.PerformLayout()
        Me.pnlWarningPowerInfo.ResumeLayout(False)
        CType(Me.txtLedPowerDiurno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLedPowerNocturno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerMF20_LimTermico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerMF20_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerMF20_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerMF20_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerMF20_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerMF20_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFondoAzul.ResumeLayout(False)
        Me.TabPageAdv3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
