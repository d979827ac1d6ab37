Imports FontAwesome.Sharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTest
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.gboxImagenDestellador = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gboxTest = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.tabTelemandos = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tabIOT_PRO_1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxParametros = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.tabIOT_PRO_2 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxAlarmaBateria = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.GradientPanelExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlAjusteAnalogicas = New System.Windows.Forms.Panel()
        Me.cmbTestAjusteAnalogicas = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.lblTestAnalogicasAjuste = New System.Windows.Forms.Label()
        Me.btnTestAjusteAnalogicas = New Syncfusion.WinForms.Controls.SfButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudTestAjusteAnalog = New System.Windows.Forms.NumericUpDown()
        Me.lblTestUnidades = New System.Windows.Forms.Label()
        Me.btnTestBorrar = New FontAwesome.Sharp.IconButton()
        Me.btnBorrarLog = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnDescargarLog = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTestFabricacion = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTestProduccion = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTestCliente = New Syncfusion.WinForms.Controls.SfButton()
        Me.TextBoxExt1 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        CType(Me.gboxImagenDestellador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxTest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxTest.SuspendLayout()
        CType(Me.tabTelemandos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTelemandos.SuspendLayout()
        Me.tabIOT_PRO_1.SuspendLayout()
        CType(Me.gboxParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabIOT_PRO_2.SuspendLayout()
        CType(Me.gboxAlarmaBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAjusteAnalogicas.SuspendLayout()
        CType(Me.cmbTestAjusteAnalogicas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTestAjusteAnalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(900, 35)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "TEST"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxImagenDestellador
        '
        Me.gboxImagenDestellador.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxImagenDestellador.BackColor = System.Drawing.Color.Transparent
        Me.gboxImagenDestellador.Border = New System.Windows.Forms.Padding(12)
        Me.gboxImagenDestellador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxImagenDestellador.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxImagenDestellador.CornerRadius = 15
        Me.gboxImagenDestellador.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxImagenDestellador.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxImagenDestellador.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxImagenDestellador.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxImagenDestellador.Location = New System.Drawing.Point(774, 448)
        Me.gboxImagenDestellador.Name = "gboxImagenDestellador"
        Me.gboxImagenDestellador.Size = New System.Drawing.Size(74, 78)
        Me.gboxImagenDestellador.TabIndex = 95
        Me.gboxImagenDestellador.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxImagenDestellador.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxImagenDestellador.ThemeStyle.BorderThickness = 3
        Me.gboxImagenDestellador.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxImagenDestellador.Visible = False
        '
        'gboxTest
        '
        Me.gboxTest.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxTest.BackColor = System.Drawing.Color.Transparent
        Me.gboxTest.Border = New System.Windows.Forms.Padding(12)
        Me.gboxTest.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTest.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxTest.Controls.Add(Me.tabTelemandos)
        Me.gboxTest.Controls.Add(Me.pnlAjusteAnalogicas)
        Me.gboxTest.Controls.Add(Me.btnTestBorrar)
        Me.gboxTest.Controls.Add(Me.btnBorrarLog)
        Me.gboxTest.Controls.Add(Me.btnDescargarLog)
        Me.gboxTest.Controls.Add(Me.btnTestFabricacion)
        Me.gboxTest.Controls.Add(Me.btnTestProduccion)
        Me.gboxTest.Controls.Add(Me.btnTestCliente)
        Me.gboxTest.Controls.Add(Me.TextBoxExt1)
        Me.gboxTest.Controls.Add(Me.gboxImagenDestellador)
        Me.gboxTest.CornerRadius = 15
        Me.gboxTest.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTest.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxTest.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTest.Location = New System.Drawing.Point(6, 20)
        Me.gboxTest.MinimumSize = New System.Drawing.Size(870, 480)
        Me.gboxTest.Name = "gboxTest"
        Me.gboxTest.Size = New System.Drawing.Size(881, 548)
        Me.gboxTest.TabIndex = 96
        Me.gboxTest.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTest.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTest.ThemeStyle.BorderThickness = 3
        Me.gboxTest.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'tabTelemandos
        '
        Me.tabTelemandos.ActiveTabColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.tabTelemandos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabTelemandos.BackColor = System.Drawing.Color.White
        Me.tabTelemandos.BeforeTouchSize = New System.Drawing.Size(396, 237)
        Me.tabTelemandos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabTelemandos.BorderWidth = 0
        Me.tabTelemandos.Controls.Add(Me.tabIOT_PRO_1)
        Me.tabTelemandos.Controls.Add(Me.tabIOT_PRO_2)
        Me.tabTelemandos.FixedSingleBorderColor = System.Drawing.Color.White
        Me.tabTelemandos.FocusOnTabClick = False
        Me.tabTelemandos.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabTelemandos.HotTrack = True
        Me.tabTelemandos.ItemSize = New System.Drawing.Size(115, 30)
        Me.tabTelemandos.LevelTextAndImage = True
        Me.tabTelemandos.Location = New System.Drawing.Point(48, 143)
        Me.tabTelemandos.Multiline = True
        Me.tabTelemandos.Name = "tabTelemandos"
        Me.tabTelemandos.Size = New System.Drawing.Size(396, 237)
        Me.tabTelemandos.TabIndex = 243
        Me.tabTelemandos.TextAlignment = System.Drawing.StringAlignment.Near
        Me.tabTelemandos.ThemeName = ""
        Me.tabTelemandos.ThemesEnabled = True
        Me.tabTelemandos.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.BorderColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.BorderFillColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.DisabledTabPanelBackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.EditableTabStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.PrimitiveButtonStyle.DisabledNextPageImage = Nothing
        Me.tabTelemandos.ThemeStyle.TabPanelBackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.ActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.ActiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.ActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.ActiveFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabTelemandos.ThemeStyle.TabStyle.ActiveForeColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.DisabledActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.HoverActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.HoverActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.HoverActiveForeColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.HoverInactiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.HoverInactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.InactiveBackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.InactiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.InactiveCloseButtonForeColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.InactiveFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabTelemandos.ThemeStyle.TabStyle.InactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.PressedCloseButtonBackColor = System.Drawing.Color.White
        Me.tabTelemandos.ThemeStyle.TabStyle.PressedCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabTelemandos.ThemeStyle.TabStyle.SeparatorColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'tabIOT_PRO_1
        '
        Me.tabIOT_PRO_1.Controls.Add(Me.gboxParametros)
        Me.tabIOT_PRO_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO_1.Image = Nothing
        Me.tabIOT_PRO_1.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabIOT_PRO_1.Location = New System.Drawing.Point(3, 2)
        Me.tabIOT_PRO_1.Name = "tabIOT_PRO_1"
        Me.tabIOT_PRO_1.ShowCloseButton = True
        Me.tabIOT_PRO_1.Size = New System.Drawing.Size(360, 233)
        Me.tabIOT_PRO_1.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabIOT_PRO_1.TabForeColor = System.Drawing.Color.White
        Me.tabIOT_PRO_1.TabIndex = 1
        Me.tabIOT_PRO_1.Text = "PRO"
        Me.tabIOT_PRO_1.ThemesEnabled = False
        '
        'gboxParametros
        '
        Me.gboxParametros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxParametros.BackColor = System.Drawing.Color.Transparent
        Me.gboxParametros.Border = New System.Windows.Forms.Padding(3)
        Me.gboxParametros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.BorderGap = 3
        Me.gboxParametros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxParametros.CornerRadius = 15
        Me.gboxParametros.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxParametros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxParametros.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.Location = New System.Drawing.Point(0, -2)
        Me.gboxParametros.Name = "gboxParametros"
        Me.gboxParametros.Size = New System.Drawing.Size(357, 232)
        Me.gboxParametros.TabIndex = 234
        Me.gboxParametros.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.ThemeStyle.BorderThickness = 3
        Me.gboxParametros.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'tabIOT_PRO_2
        '
        Me.tabIOT_PRO_2.Controls.Add(Me.gboxAlarmaBateria)
        Me.tabIOT_PRO_2.Controls.Add(Me.GradientPanelExt1)
        Me.tabIOT_PRO_2.Font = New System.Drawing.Font("Century Gothic", 11.25!)
        Me.tabIOT_PRO_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabIOT_PRO_2.Image = Nothing
        Me.tabIOT_PRO_2.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabIOT_PRO_2.Location = New System.Drawing.Point(3, 2)
        Me.tabIOT_PRO_2.MinimumSize = New System.Drawing.Size(352, 210)
        Me.tabIOT_PRO_2.Name = "tabIOT_PRO_2"
        Me.tabIOT_PRO_2.ShowCloseButton = True
        Me.tabIOT_PRO_2.Size = New System.Drawing.Size(360, 233)
        Me.tabIOT_PRO_2.TabIndex = 2
        Me.tabIOT_PRO_2.Text = "PRO - 2"
        Me.tabIOT_PRO_2.ThemesEnabled = False
        '
        'gboxAlarmaBateria
        '
        Me.gboxAlarmaBateria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxAlarmaBateria.BackColor = System.Drawing.Color.Transparent
        Me.gboxAlarmaBateria.Border = New System.Windows.Forms.Padding(3)
        Me.gboxAlarmaBateria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.BorderGap = 3
        Me.gboxAlarmaBateria.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAlarmaBateria.CornerRadius = 15
        Me.gboxAlarmaBateria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAlarmaBateria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAlarmaBateria.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.Location = New System.Drawing.Point(0, 3)
        Me.gboxAlarmaBateria.Name = "gboxAlarmaBateria"
        Me.gboxAlarmaBateria.Size = New System.Drawing.Size(357, 227)
        Me.gboxAlarmaBateria.TabIndex = 216
        Me.gboxAlarmaBateria.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.ThemeStyle.BorderThickness = 3
        Me.gboxAlarmaBateria.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'GradientPanelExt1
        '
        Me.GradientPanelExt1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanelExt1.Border = New System.Windows.Forms.Padding(12)
        Me.GradientPanelExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanelExt1.CornerRadius = 15
        Me.GradientPanelExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradientPanelExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.GradientPanelExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.Location = New System.Drawing.Point(825, 551)
        Me.GradientPanelExt1.Name = "GradientPanelExt1"
        Me.GradientPanelExt1.Size = New System.Drawing.Size(262, 82)
        Me.GradientPanelExt1.TabIndex = 215
        Me.GradientPanelExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.ThemeStyle.BorderThickness = 3
        Me.GradientPanelExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.Visible = False
        '
        'pnlAjusteAnalogicas
        '
        Me.pnlAjusteAnalogicas.Controls.Add(Me.cmbTestAjusteAnalogicas)
        Me.pnlAjusteAnalogicas.Controls.Add(Me.lblTestAnalogicasAjuste)
        Me.pnlAjusteAnalogicas.Controls.Add(Me.btnTestAjusteAnalogicas)
        Me.pnlAjusteAnalogicas.Controls.Add(Me.Label1)
        Me.pnlAjusteAnalogicas.Controls.Add(Me.nudTestAjusteAnalog)
        Me.pnlAjusteAnalogicas.Controls.Add(Me.lblTestUnidades)
        Me.pnlAjusteAnalogicas.Location = New System.Drawing.Point(811, 470)
        Me.pnlAjusteAnalogicas.Name = "pnlAjusteAnalogicas"
        Me.pnlAjusteAnalogicas.Size = New System.Drawing.Size(52, 38)
        Me.pnlAjusteAnalogicas.TabIndex = 216
        Me.pnlAjusteAnalogicas.Visible = False
        '
        'cmbTestAjusteAnalogicas
        '
        Me.cmbTestAjusteAnalogicas.AllowDropDownResize = False
        Me.cmbTestAjusteAnalogicas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTestAjusteAnalogicas.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbTestAjusteAnalogicas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTestAjusteAnalogicas.Location = New System.Drawing.Point(-130, 3)
        Me.cmbTestAjusteAnalogicas.Name = "cmbTestAjusteAnalogicas"
        Me.cmbTestAjusteAnalogicas.Size = New System.Drawing.Size(173, 22)
        Me.cmbTestAjusteAnalogicas.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbTestAjusteAnalogicas.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbTestAjusteAnalogicas.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbTestAjusteAnalogicas.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbTestAjusteAnalogicas.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTestAjusteAnalogicas.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbTestAjusteAnalogicas.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbTestAjusteAnalogicas.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbTestAjusteAnalogicas.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbTestAjusteAnalogicas.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTestAjusteAnalogicas.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbTestAjusteAnalogicas.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbTestAjusteAnalogicas.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTestAjusteAnalogicas.TabIndex = 212
        '
        'lblTestAnalogicasAjuste
        '
        Me.lblTestAnalogicasAjuste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTestAnalogicasAjuste.AutoSize = True
        Me.lblTestAnalogicasAjuste.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestAnalogicasAjuste.Location = New System.Drawing.Point(-83, 56)
        Me.lblTestAnalogicasAjuste.Name = "lblTestAnalogicasAjuste"
        Me.lblTestAnalogicasAjuste.Size = New System.Drawing.Size(14, 14)
        Me.lblTestAnalogicasAjuste.TabIndex = 215
        Me.lblTestAnalogicasAjuste.Text = "0"
        '
        'btnTestAjusteAnalogicas
        '
        Me.btnTestAjusteAnalogicas.AccessibleName = "Button"
        Me.btnTestAjusteAnalogicas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTestAjusteAnalogicas.BackColor = System.Drawing.Color.White
        Me.btnTestAjusteAnalogicas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestAjusteAnalogicas.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestAjusteAnalogicas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestAjusteAnalogicas.Location = New System.Drawing.Point(-25, 50)
        Me.btnTestAjusteAnalogicas.Name = "btnTestAjusteAnalogicas"
        Me.btnTestAjusteAnalogicas.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTestAjusteAnalogicas.Size = New System.Drawing.Size(68, 30)
        Me.btnTestAjusteAnalogicas.Style.BackColor = System.Drawing.Color.White
        Me.btnTestAjusteAnalogicas.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTestAjusteAnalogicas.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestAjusteAnalogicas.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestAjusteAnalogicas.Style.HoverBackColor = System.Drawing.Color.Orange
        Me.btnTestAjusteAnalogicas.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTestAjusteAnalogicas.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestAjusteAnalogicas.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTestAjusteAnalogicas.TabIndex = 189
        Me.btnTestAjusteAnalogicas.Text = "Ajuste analógicas"
        Me.btnTestAjusteAnalogicas.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-133, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 14)
        Me.Label1.TabIndex = 214
        Me.Label1.Text = "Ajuste:"
        '
        'nudTestAjusteAnalog
        '
        Me.nudTestAjusteAnalog.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudTestAjusteAnalog.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudTestAjusteAnalog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudTestAjusteAnalog.Location = New System.Drawing.Point(-130, 31)
        Me.nudTestAjusteAnalog.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudTestAjusteAnalog.Name = "nudTestAjusteAnalog"
        Me.nudTestAjusteAnalog.Size = New System.Drawing.Size(106, 22)
        Me.nudTestAjusteAnalog.TabIndex = 211
        Me.nudTestAjusteAnalog.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTestUnidades
        '
        Me.lblTestUnidades.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTestUnidades.AutoSize = True
        Me.lblTestUnidades.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTestUnidades.Location = New System.Drawing.Point(-18, 33)
        Me.lblTestUnidades.Name = "lblTestUnidades"
        Me.lblTestUnidades.Size = New System.Drawing.Size(26, 14)
        Me.lblTestUnidades.TabIndex = 213
        Me.lblTestUnidades.Text = "mV"
        Me.lblTestUnidades.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTestBorrar
        '
        Me.btnTestBorrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTestBorrar.AutoEllipsis = True
        Me.btnTestBorrar.BackColor = System.Drawing.Color.White
        Me.btnTestBorrar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestBorrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTestBorrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTestBorrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestBorrar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnTestBorrar.ForeColor = System.Drawing.Color.White
        Me.btnTestBorrar.IconChar = FontAwesome.Sharp.IconChar.TrashAlt
        Me.btnTestBorrar.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestBorrar.IconSize = 25
        Me.btnTestBorrar.Location = New System.Drawing.Point(510, 429)
        Me.btnTestBorrar.Name = "btnTestBorrar"
        Me.btnTestBorrar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTestBorrar.Rotation = 0R
        Me.btnTestBorrar.Size = New System.Drawing.Size(36, 36)
        Me.btnTestBorrar.TabIndex = 188
        Me.btnTestBorrar.UseVisualStyleBackColor = False
        '
        'btnBorrarLog
        '
        Me.btnBorrarLog.AccessibleName = "Button"
        Me.btnBorrarLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBorrarLog.BackColor = System.Drawing.Color.White
        Me.btnBorrarLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBorrarLog.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBorrarLog.Location = New System.Drawing.Point(578, 483)
        Me.btnBorrarLog.Name = "btnBorrarLog"
        Me.btnBorrarLog.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnBorrarLog.Size = New System.Drawing.Size(115, 30)
        Me.btnBorrarLog.Style.BackColor = System.Drawing.Color.White
        Me.btnBorrarLog.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBorrarLog.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBorrarLog.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBorrarLog.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBorrarLog.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnBorrarLog.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBorrarLog.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnBorrarLog.TabIndex = 180
        Me.btnBorrarLog.Text = "Borrar Log"
        Me.btnBorrarLog.UseVisualStyleBackColor = False
        Me.btnBorrarLog.Visible = False
        '
        'btnDescargarLog
        '
        Me.btnDescargarLog.AccessibleName = "Button"
        Me.btnDescargarLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDescargarLog.BackColor = System.Drawing.Color.White
        Me.btnDescargarLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescargarLog.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDescargarLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDescargarLog.Location = New System.Drawing.Point(442, 483)
        Me.btnDescargarLog.Name = "btnDescargarLog"
        Me.btnDescargarLog.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnDescargarLog.Size = New System.Drawing.Size(115, 30)
        Me.btnDescargarLog.Style.BackColor = System.Drawing.Color.White
        Me.btnDescargarLog.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnDescargarLog.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDescargarLog.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDescargarLog.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDescargarLog.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnDescargarLog.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDescargarLog.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnDescargarLog.TabIndex = 179
        Me.btnDescargarLog.Text = "Descargar Log"
        Me.btnDescargarLog.UseVisualStyleBackColor = False
        Me.btnDescargarLog.Visible = False
        '
        'btnTestFabricacion
        '
        Me.btnTestFabricacion.AccessibleName = "Button"
        Me.btnTestFabricacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTestFabricacion.BackColor = System.Drawing.Color.White
        Me.btnTestFabricacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestFabricacion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestFabricacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestFabricacion.Location = New System.Drawing.Point(306, 483)
        Me.btnTestFabricacion.Name = "btnTestFabricacion"
        Me.btnTestFabricacion.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTestFabricacion.Size = New System.Drawing.Size(115, 30)
        Me.btnTestFabricacion.Style.BackColor = System.Drawing.Color.White
        Me.btnTestFabricacion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTestFabricacion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestFabricacion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestFabricacion.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTestFabricacion.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTestFabricacion.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestFabricacion.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTestFabricacion.TabIndex = 178
        Me.btnTestFabricacion.Text = "Test Fabricación"
        Me.btnTestFabricacion.UseVisualStyleBackColor = False
        Me.btnTestFabricacion.Visible = False
        '
        'btnTestProduccion
        '
        Me.btnTestProduccion.AccessibleName = "Button"
        Me.btnTestProduccion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTestProduccion.BackColor = System.Drawing.Color.White
        Me.btnTestProduccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestProduccion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestProduccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestProduccion.Location = New System.Drawing.Point(170, 483)
        Me.btnTestProduccion.Name = "btnTestProduccion"
        Me.btnTestProduccion.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTestProduccion.Size = New System.Drawing.Size(115, 30)
        Me.btnTestProduccion.Style.BackColor = System.Drawing.Color.White
        Me.btnTestProduccion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTestProduccion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestProduccion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestProduccion.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTestProduccion.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTestProduccion.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestProduccion.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTestProduccion.TabIndex = 177
        Me.btnTestProduccion.Text = "Test Producción"
        Me.btnTestProduccion.UseVisualStyleBackColor = False
        Me.btnTestProduccion.Visible = False
        '
        'btnTestCliente
        '
        Me.btnTestCliente.AccessibleName = "Button"
        Me.btnTestCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTestCliente.BackColor = System.Drawing.Color.White
        Me.btnTestCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestCliente.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestCliente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestCliente.Location = New System.Drawing.Point(34, 483)
        Me.btnTestCliente.Name = "btnTestCliente"
        Me.btnTestCliente.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTestCliente.Size = New System.Drawing.Size(115, 30)
        Me.btnTestCliente.Style.BackColor = System.Drawing.Color.White
        Me.btnTestCliente.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTestCliente.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestCliente.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestCliente.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTestCliente.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTestCliente.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestCliente.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTestCliente.TabIndex = 176
        Me.btnTestCliente.Text = "Test Cliente"
        Me.btnTestCliente.UseVisualStyleBackColor = False
        '
        'TextBoxExt1
        '
        Me.TextBoxExt1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExt1.BeforeTouchSize = New System.Drawing.Size(450, 42)
        Me.TextBoxExt1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.TextBoxExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.TextBoxExt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExt1.CanApplyTheme = False
        Me.TextBoxExt1.CanOverrideStyle = True
        Me.TextBoxExt1.CornerRadius = 3
        Me.TextBoxExt1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TextBoxExt1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxExt1.Location = New System.Drawing.Point(34, 423)
        Me.TextBoxExt1.Margin = New System.Windows.Forms.Padding(5)
        Me.TextBoxExt1.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.TextBoxExt1.MinimumSize = New System.Drawing.Size(10, 6)
        Me.TextBoxExt1.Multiline = True
        Me.TextBoxExt1.Name = "TextBoxExt1"
        Me.TextBoxExt1.Size = New System.Drawing.Size(450, 42)
        Me.TextBoxExt1.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.TextBoxExt1.TabIndex = 172
        Me.TextBoxExt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxExt1.ThemeName = "Metro"
        Me.TextBoxExt1.ThemesEnabled = False
        Me.TextBoxExt1.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.TextBoxExt1.ThemeStyle.CornerRadius = 3
        Me.TextBoxExt1.UseBorderColorOnFocus = True
        '
        'icoEditedForm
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
        Me.icoEditedForm.IconChar = FontAwesome.Sharp.IconChar.Edit
        Me.icoEditedForm.IconColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.icoEditedForm.IconSize = 35
        Me.icoEditedForm.Location = New System.Drawing.Point(868, 0)
        Me.icoEditedForm.Name = "icoEditedForm"
        Me.icoEditedForm.Rotation = 0R
        Me.icoEditedForm.Size = New System.Drawing.Size(31, 34)
        Me.icoEditedForm.TabIndex = 116
        Me.icoEditedForm.UseVisualStyleBackColor = False
        Me.icoEditedForm.Visible = False
        '
        'frmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.gboxTest)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Audiowide", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTest"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxImagenDestellador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxTest.ResumeLayout(False)
        Me.gboxTest.PerformLayout()
        CType(Me.tabTelemandos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTelemandos.ResumeLayout(False)
        Me.tabIOT_PRO_1.ResumeLayout(False)
        CType(Me.gboxParametros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabIOT_PRO_2.ResumeLayout(False)
        CType(Me.gboxAlarmaBateria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAjusteAnalogicas.ResumeLayout(False)
        Me.pnlAjusteAnalogicas.PerformLayout()
        CType(Me.cmbTestAjusteAnalogicas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTestAjusteAnalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitulo As Label
    Friend WithEvents gboxImagenDestellador As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxTest As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents TextBoxExt1 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents icoEditedForm As IconButton
    Friend WithEvents btnBorrarLog As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnDescargarLog As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTestFabricacion As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTestProduccion As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTestCliente As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTestBorrar As IconButton
    Friend WithEvents btnTestAjusteAnalogicas As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents cmbTestAjusteAnalogicas As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudTestAjusteAnalog As NumericUpDown
    Friend WithEvents lblTestUnidades As Label
    Friend WithEvents lblTestAnalogicasAjuste As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents pnlAjusteAnalogicas As Panel
    Friend WithEvents tabTelemandos As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents tabIOT_PRO_1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gboxParametros As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents tabIOT_PRO_2 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gboxAlarmaBateria As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents GradientPanelExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
End Class
