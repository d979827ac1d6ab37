<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRitmosPanel
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlPopUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IcoVerificacionRitmos = New FontAwesome.Sharp.IconButton()
        Me.btnPopUpCancelar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnPopUp_PasoSiguiente = New Syncfusion.WinForms.Controls.SfButton()
        Me.lblMensajeExtra = New System.Windows.Forms.Label()
        Me.pnlPopUpOpciones = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.rbtCalcularAlcance = New System.Windows.Forms.RadioButton()
        Me.rbtCerrar = New System.Windows.Forms.RadioButton()
        Me.lblPopUpResultado = New System.Windows.Forms.Label()
        Me.lblPopUpCadenaConfiguracion = New System.Windows.Forms.Label()
        Me.lblTituloPanel = New System.Windows.Forms.Label()
        Me.pnlPopUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlPopUpOpciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPopUp
        '
        Me.pnlPopUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlPopUp.Controls.Add(Me.Panel1)
        Me.pnlPopUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlPopUp.Name = "pnlPopUp"
        Me.pnlPopUp.Size = New System.Drawing.Size(481, 317)
        Me.pnlPopUp.TabIndex = 214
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
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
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
        Me.IcoVerificacionRitmos.IconChar = FontAwesome.Sharp.IconChar.Moon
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
        Me.lblMensajeExtra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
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
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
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
        Me.rbtCalcularAlcance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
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
        Me.rbtCerrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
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
        Me.lblPopUpResultado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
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
        Me.lblPopUpCadenaConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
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
        'frmRitmosPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(479, 315)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlPopUp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(481, 317)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(481, 317)
        Me.Name = "frmRitmosPanel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.pnlPopUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlPopUpOpciones.ResumeLayout(False)
        Me.pnlPopUpOpciones.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlPopUp As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents IcoVerificacionRitmos As FontAwesome.Sharp.IconButton
    Friend WithEvents btnPopUpCancelar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnPopUp_PasoSiguiente As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents lblMensajeExtra As Label
    Friend WithEvents pnlPopUpOpciones As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents rbtCalcularAlcance As RadioButton
    Friend WithEvents rbtCerrar As RadioButton
    Friend WithEvents lblPopUpResultado As Label
    Friend WithEvents lblPopUpCadenaConfiguracion As Label
    Friend WithEvents lblTituloPanel As Label
End Class
