<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConBluetooth
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgvDispBT = New System.Windows.Forms.DataGridView()
        Me.cProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMAC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblFiltro = New System.Windows.Forms.Label()
        Me.txtBTFiltro = New System.Windows.Forms.TextBox()
        Me.chkMainBTsoloDispProximos = New System.Windows.Forms.CheckBox()
        Me.btnBTRefrescar = New System.Windows.Forms.Button()
        Me.lblPIN = New System.Windows.Forms.Label()
        Me.nudPINBT = New System.Windows.Forms.TextBox()
        Me.btnBTConectar = New System.Windows.Forms.Button()
        Me.txtLogBTPanel = New System.Windows.Forms.TextBox()
        Me.pnlProgressbarFondo = New System.Windows.Forms.Panel()
        Me.lblReintentosBT = New System.Windows.Forms.Label()
        Me.pbarBluetooth = New System.Windows.Forms.ProgressBar()
        Me.btnBTCancelar = New System.Windows.Forms.Button()
        Me.tmrpbarBT = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgvDispBT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProgressbarFondo.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvDispBT
        '
        Me.dgvDispBT.AllowUserToAddRows = False
        Me.dgvDispBT.AllowUserToDeleteRows = False
        Me.dgvDispBT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDispBT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDispBT.BackgroundColor = System.Drawing.Color.White
        Me.dgvDispBT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cProducto, Me.cMAC, Me.cInfo})
        Me.dgvDispBT.Location = New System.Drawing.Point(12, 12)
        Me.dgvDispBT.MultiSelect = False
        Me.dgvDispBT.Name = "dgvDispBT"
        Me.dgvDispBT.ReadOnly = True
        Me.dgvDispBT.RowHeadersVisible = False
        Me.dgvDispBT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDispBT.Size = New System.Drawing.Size(421, 228)
        Me.dgvDispBT.TabIndex = 0
        '
        'cProducto
        '
        Me.cProducto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cProducto.HeaderText = "Producto"
        Me.cProducto.Name = "cProducto"
        Me.cProducto.ReadOnly = True
        '
        'cMAC
        '
        Me.cMAC.HeaderText = "MAC"
        Me.cMAC.Name = "cMAC"
        Me.cMAC.ReadOnly = True
        '
        'cInfo
        '
        Me.cInfo.HeaderText = "Info"
        Me.cInfo.Name = "cInfo"
        Me.cInfo.ReadOnly = True
        '
        'lblFiltro
        '
        Me.lblFiltro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFiltro.AutoSize = True
        Me.lblFiltro.Location = New System.Drawing.Point(12, 250)
        Me.lblFiltro.Name = "lblFiltro"
        Me.lblFiltro.TabIndex = 1
        Me.lblFiltro.Text = "Filtro"
        '
        'txtBTFiltro
        '
        Me.txtBTFiltro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtBTFiltro.Location = New System.Drawing.Point(60, 247)
        Me.txtBTFiltro.Name = "txtBTFiltro"
        Me.txtBTFiltro.Size = New System.Drawing.Size(150, 20)
        Me.txtBTFiltro.TabIndex = 2
        '
        'chkMainBTsoloDispProximos
        '
        Me.chkMainBTsoloDispProximos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMainBTsoloDispProximos.AutoSize = True
        Me.chkMainBTsoloDispProximos.Checked = True
        Me.chkMainBTsoloDispProximos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMainBTsoloDispProximos.Location = New System.Drawing.Point(250, 249)
        Me.chkMainBTsoloDispProximos.Name = "chkMainBTsoloDispProximos"
        Me.chkMainBTsoloDispProximos.TabIndex = 3
        Me.chkMainBTsoloDispProximos.Text = "Sólo dispositivos próximos"
        Me.chkMainBTsoloDispProximos.UseVisualStyleBackColor = True
        '
        'btnBTRefrescar
        '
        Me.btnBTRefrescar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBTRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTRefrescar.Location = New System.Drawing.Point(12, 276)
        Me.btnBTRefrescar.Name = "btnBTRefrescar"
        Me.btnBTRefrescar.Size = New System.Drawing.Size(104, 30)
        Me.btnBTRefrescar.TabIndex = 4
        Me.btnBTRefrescar.Text = "Refresh"
        '
        'lblPIN
        '
        Me.lblPIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPIN.AutoSize = True
        Me.lblPIN.Location = New System.Drawing.Point(190, 284)
        Me.lblPIN.Name = "lblPIN"
        Me.lblPIN.TabIndex = 5
        Me.lblPIN.Text = "PIN"
        '
        'nudPINBT
        '
        Me.nudPINBT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nudPINBT.Location = New System.Drawing.Point(227, 281)
        Me.nudPINBT.MaxLength = 6
        Me.nudPINBT.Name = "nudPINBT"
        Me.nudPINBT.Size = New System.Drawing.Size(93, 20)
        Me.nudPINBT.TabIndex = 6
        Me.nudPINBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBTConectar
        '
        Me.btnBTConectar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBTConectar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTConectar.Location = New System.Drawing.Point(329, 276)
        Me.btnBTConectar.Name = "btnBTConectar"
        Me.btnBTConectar.Size = New System.Drawing.Size(104, 30)
        Me.btnBTConectar.TabIndex = 7
        Me.btnBTConectar.Text = "Connect"
        '
        'txtLogBTPanel
        '
        Me.txtLogBTPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLogBTPanel.BackColor = System.Drawing.Color.White
        Me.txtLogBTPanel.Location = New System.Drawing.Point(12, 314)
        Me.txtLogBTPanel.Multiline = True
        Me.txtLogBTPanel.Name = "txtLogBTPanel"
        Me.txtLogBTPanel.ReadOnly = True
        Me.txtLogBTPanel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLogBTPanel.Size = New System.Drawing.Size(421, 80)
        Me.txtLogBTPanel.TabIndex = 8
        '
        'pnlProgressbarFondo
        '
        Me.pnlProgressbarFondo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlProgressbarFondo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProgressbarFondo.Controls.Add(Me.btnBTCancelar)
        Me.pnlProgressbarFondo.Controls.Add(Me.pbarBluetooth)
        Me.pnlProgressbarFondo.Controls.Add(Me.lblReintentosBT)
        Me.pnlProgressbarFondo.Location = New System.Drawing.Point(12, 400)
        Me.pnlProgressbarFondo.Name = "pnlProgressbarFondo"
        Me.pnlProgressbarFondo.Size = New System.Drawing.Size(421, 40)
        Me.pnlProgressbarFondo.TabIndex = 9
        Me.pnlProgressbarFondo.Visible = False
        '
        'lblReintentosBT
        '
        Me.lblReintentosBT.Location = New System.Drawing.Point(6, 12)
        Me.lblReintentosBT.Name = "lblReintentosBT"
        Me.lblReintentosBT.Size = New System.Drawing.Size(30, 14)
        Me.lblReintentosBT.TabIndex = 0
        Me.lblReintentosBT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbarBluetooth
        '
        Me.pbarBluetooth.Location = New System.Drawing.Point(42, 9)
        Me.pbarBluetooth.Name = "pbarBluetooth"
        Me.pbarBluetooth.Size = New System.Drawing.Size(240, 20)
        Me.pbarBluetooth.TabIndex = 1
        '
        'btnBTCancelar
        '
        Me.btnBTCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTCancelar.Location = New System.Drawing.Point(292, 4)
        Me.btnBTCancelar.Name = "btnBTCancelar"
        Me.btnBTCancelar.Size = New System.Drawing.Size(122, 30)
        Me.btnBTCancelar.TabIndex = 2
        Me.btnBTCancelar.Text = "Detener búsqueda"
        '
        'tmrpbarBT
        '
        Me.tmrpbarBT.Interval = 1000
        '
        'frmConBluetooth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(445, 452)
        Me.Controls.Add(Me.pnlProgressbarFondo)
        Me.Controls.Add(Me.txtLogBTPanel)
        Me.Controls.Add(Me.btnBTConectar)
        Me.Controls.Add(Me.nudPINBT)
        Me.Controls.Add(Me.lblPIN)
        Me.Controls.Add(Me.btnBTRefrescar)
        Me.Controls.Add(Me.chkMainBTsoloDispProximos)
        Me.Controls.Add(Me.txtBTFiltro)
        Me.Controls.Add(Me.lblFiltro)
        Me.Controls.Add(Me.dgvDispBT)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConBluetooth"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bluetooth"
        CType(Me.dgvDispBT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProgressbarFondo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvDispBT As System.Windows.Forms.DataGridView
    Friend WithEvents cProducto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMAC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblFiltro As System.Windows.Forms.Label
    Friend WithEvents txtBTFiltro As System.Windows.Forms.TextBox
    Friend WithEvents chkMainBTsoloDispProximos As System.Windows.Forms.CheckBox
    Friend WithEvents btnBTRefrescar As System.Windows.Forms.Button
    Friend WithEvents lblPIN As System.Windows.Forms.Label
    Friend WithEvents nudPINBT As System.Windows.Forms.TextBox
    Friend WithEvents btnBTConectar As System.Windows.Forms.Button
    Friend WithEvents txtLogBTPanel As System.Windows.Forms.TextBox
    Friend WithEvents pnlProgressbarFondo As System.Windows.Forms.Panel
    Friend WithEvents lblReintentosBT As System.Windows.Forms.Label
    Friend WithEvents pbarBluetooth As System.Windows.Forms.ProgressBar
    Friend WithEvents btnBTCancelar As System.Windows.Forms.Button
    Friend WithEvents tmrpbarBT As System.Windows.Forms.Timer
End Class
