<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgbox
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
        Me.picIcono = New System.Windows.Forms.PictureBox()
        Me.lblCuerpo = New System.Windows.Forms.Label()
        Me.pnlBotones = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnUno = New System.Windows.Forms.Button()
        Me.btnDos = New System.Windows.Forms.Button()
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'picIcono
        '
        Me.picIcono.Location = New System.Drawing.Point(12, 14)
        Me.picIcono.Name = "picIcono"
        Me.picIcono.Size = New System.Drawing.Size(32, 32)
        Me.picIcono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picIcono.TabIndex = 0
        Me.picIcono.TabStop = False
        '
        'lblCuerpo
        '
        Me.lblCuerpo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCuerpo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuerpo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblCuerpo.Location = New System.Drawing.Point(54, 12)
        Me.lblCuerpo.Name = "lblCuerpo"
        Me.lblCuerpo.Size = New System.Drawing.Size(230, 78)
        Me.lblCuerpo.TabIndex = 1
        Me.lblCuerpo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBotones
        '
        Me.pnlBotones.Controls.Add(Me.btnDos)
        Me.pnlBotones.Controls.Add(Me.btnUno)
        Me.pnlBotones.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.pnlBotones.Padding = New System.Windows.Forms.Padding(0, 4, 6, 0)
        Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBotones.Location = New System.Drawing.Point(0, 96)
        Me.pnlBotones.Name = "pnlBotones"
        Me.pnlBotones.Size = New System.Drawing.Size(296, 42)
        Me.pnlBotones.TabIndex = 2
        '
        'btnUno
        '
        Me.btnUno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUno.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnUno.Location = New System.Drawing.Point(106, 7)
        Me.btnUno.Name = "btnUno"
        Me.btnUno.Size = New System.Drawing.Size(86, 28)
        Me.btnUno.TabIndex = 0
        Me.btnUno.Text = "OK"
        '
        'btnDos
        '
        Me.btnDos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDos.Location = New System.Drawing.Point(198, 7)
        Me.btnDos.Name = "btnDos"
        Me.btnDos.Size = New System.Drawing.Size(86, 28)
        Me.btnDos.TabIndex = 1
        Me.btnDos.Text = "NO"
        Me.btnDos.Visible = False
        '
        'frmMsgbox
        '
        Me.AcceptButton = Me.btnUno
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(296, 138)
        Me.Controls.Add(Me.pnlBotones)
        Me.Controls.Add(Me.lblCuerpo)
        Me.Controls.Add(Me.picIcono)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(280, 150)
        Me.Name = "frmMsgbox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents picIcono As System.Windows.Forms.PictureBox
    Friend WithEvents lblCuerpo As System.Windows.Forms.Label
    Friend WithEvents pnlBotones As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnUno As System.Windows.Forms.Button
    Friend WithEvents btnDos As System.Windows.Forms.Button
End Class
