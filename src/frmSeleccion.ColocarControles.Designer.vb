Partial Public Class frmSeleccion

    'NOTA: crea y coloca los controles declarados en frmSeleccion.vb y frmSeleccion.Designer.vb.
    'Textos por defecto; frmSeleccion_Load pone los traducidos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.comActivo = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrInternet = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTitulo = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnAyuda = New FontAwesome.Sharp.IconButton()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlGridCOM = New System.Windows.Forms.Panel()
        Me.pnlTituloGrid = New System.Windows.Forms.Panel()
        Me.lblTituloGrid = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlBusquedaFondo = New System.Windows.Forms.Panel()
        Me.panel7 = New System.Windows.Forms.Panel()
        Me.lblScan = New System.Windows.Forms.Label()
        Me.pbarScan = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.btnCancelar = New Syncfusion.WinForms.Controls.SfButton()
        Me.dgvDispositivos = New System.Windows.Forms.DataGridView()
        Me.cProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPuerto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cVelocidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnConectar = New Syncfusion.WinForms.Controls.SfButton()
        Me.lblInfoSeleccionar = New System.Windows.Forms.Label()
        Me.lblCombo = New System.Windows.Forms.Label()
        Me.cmbSelector_ProDispositivo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.btnSelector_AbrirSoftware = New Syncfusion.WinForms.Controls.SfButton()
        Me.picPuertos = New System.Windows.Forms.PictureBox()
        Me.lblPuerto = New System.Windows.Forms.Label()
        Me.cmbPuertos = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.btnSelecAuto = New FontAwesome.Sharp.IconButton()
        Me.btnAbrirFichero = New FontAwesome.Sharp.IconButton()
        Me.cmbIdiomas = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.lblLastDevice = New System.Windows.Forms.Label()
        Me.btnSuprLastDevice = New FontAwesome.Sharp.IconButton()
        Me.pnlBarra = New System.Windows.Forms.Panel()
        Me.lblBarra = New System.Windows.Forms.Label()
        Me.lblBarraFondo = New System.Windows.Forms.Label()
        Me.chkOpcionesAvanzadas = New System.Windows.Forms.CheckBox()
        Me.pnlTipoComunicacion = New System.Windows.Forms.Panel()
        Me.rbtnTipoCOM = New System.Windows.Forms.RadioButton()
        Me.rbtnTipoBT = New System.Windows.Forms.RadioButton()
        Me.rbtnTipoGPRS = New System.Windows.Forms.RadioButton()
        Me.rbtnTipoIP = New System.Windows.Forms.RadioButton()
        Me.rbtnTipoRADIO = New System.Windows.Forms.RadioButton()
        Me.rbtnTipoMQTT = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlAvisoConexionInternet = New System.Windows.Forms.Panel()
        Me.lblAvisoConInternet = New System.Windows.Forms.Label()
        Me.btnGPSautoDeteccion = New FontAwesome.Sharp.IconButton()
        Me.SuspendLayout()
        Dim azul As Color = Color.FromArgb(0, 74, 108)
        '
        'comActivo y tmrInternet (nueva comprobación de internet mientras se avisa de que no hay conexión)
        '
        Me.comActivo.BaudRate = 38400
        Me.comActivo.ReadTimeout = 2000
        Me.comActivo.WriteTimeout = 2000
        Me.tmrInternet.Interval = 10000
        '
        'frmSeleccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 466)
        Me.Font = New System.Drawing.Font("Roboto", 11.0!)
        Me.ForeColor = azul
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSeleccion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "elnevo"
        Situar(Me.Panel1, "Panel1", Me, 0, 40, 600, 396)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Situar(Me.Panel3, "Panel3", Me, 0, 436, 600, 30)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Situar(Me.pnlTitulo, "pnlTitulo", Me, 0, 0, 600, 40)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.BackColor = azul
        '
        'pnlTitulo
        '
        Situar(Me.PictureBox2, "PictureBox2", Me.pnlTitulo, 10, 5, 150, 30)
        Me.PictureBox2.Image = My.Resources.logo_TELSAREX_invertido_300_dpi
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Situar(Me.btnAyuda, "btnAyuda", Me.pnlTitulo, 520, 5, 35, 30, "?")
        Situar(Me.btnCerrar, "btnCerrar", Me.pnlTitulo, 560, 5, 35, 30, "X")
        For Each b As ButtonBase In {Me.btnAyuda, Me.btnCerrar}
            b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            b.FlatAppearance.BorderSize = 0
            b.ForeColor = System.Drawing.Color.White
        Next
        '
        'pnlGridCOM (resultado de la búsqueda; delante del resto de Panel1)
        '
        Situar(Me.pnlGridCOM, "pnlGridCOM", Me.Panel1, 40, 50, 520, 330)
        Me.pnlGridCOM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGridCOM.BackColor = System.Drawing.Color.White
        Me.pnlGridCOM.Visible = False
        Situar(Me.pnlTituloGrid, "pnlTituloGrid", Me.pnlGridCOM, 0, 0, 518, 30)
        Me.pnlTituloGrid.BackColor = azul
        Situar(Me.lblTituloGrid, "lblTituloGrid", Me.pnlTituloGrid, 0, 0, 488, 30, "DISPOSITIVOS")
        Me.lblTituloGrid.ForeColor = System.Drawing.Color.White
        Me.lblTituloGrid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Situar(Me.Button1, "Button1", Me.pnlTituloGrid, 488, 0, 30, 30, "X")
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.ForeColor = System.Drawing.Color.White
        Situar(Me.pnlBusquedaFondo, "pnlBusquedaFondo", Me.pnlGridCOM, 10, 40, 498, 220)
        Me.pnlBusquedaFondo.BackColor = System.Drawing.Color.White
        Me.pnlBusquedaFondo.Visible = False
        Situar(Me.panel7, "panel7", Me.pnlBusquedaFondo, 20, 50, 458, 110)
        Situar(Me.lblScan, "lblScan", Me.panel7, 0, 0, 458, 25, "")
        Me.lblScan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Situar(Me.pbarScan, "pbarScan", Me.panel7, 0, 30, 458, 25)
        Situar(Me.btnCancelar, "btnCancelar", Me.panel7, 164, 66, 130, 36, "Cancelar")
        Situar(Me.dgvDispositivos, "dgvDispositivos", Me.pnlGridCOM, 10, 40, 498, 220)
        Me.cProducto.Name = "cProducto"
        Me.cProducto.HeaderText = "Producto"
        Me.cPuerto.Name = "cPuerto"
        Me.cPuerto.HeaderText = "Puerto"
        Me.cVelocidad.Name = "cVelocidad"
        Me.cVelocidad.HeaderText = "Velocidad"
        Me.dgvDispositivos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cProducto, Me.cPuerto, Me.cVelocidad})
        Me.dgvDispositivos.AllowUserToAddRows = False
        Me.dgvDispositivos.AllowUserToDeleteRows = False
        Me.dgvDispositivos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvDispositivos.BackgroundColor = System.Drawing.Color.White
        Me.dgvDispositivos.MultiSelect = False
        Me.dgvDispositivos.ReadOnly = True
        Me.dgvDispositivos.RowHeadersVisible = False
        Me.dgvDispositivos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Situar(Me.Panel2, "Panel2", Me.pnlGridCOM, 10, 270, 498, 50)
        Situar(Me.btnRefresh, "btnRefresh", Me.Panel2, 0, 5, 240, 40, "Buscar de nuevo")
        Situar(Me.btnConectar, "btnConectar", Me.Panel2, 258, 5, 240, 40, "Conectar")
        '
        'Panel1: modelo, puerto, idioma, último dispositivo BT, barra BT y opciones avanzadas
        '
        Situar(Me.lblInfoSeleccionar, "lblInfoSeleccionar", Me.Panel1, 20, 10, 560, 26, "Seleccione el dispositivo o detéctelo automáticamente")
        Situar(Me.lblCombo, "lblCombo", Me.Panel1, 20, 45, 300, 40, "SERIE - 360")
        Me.lblCombo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCombo.Font = New System.Drawing.Font("Roboto", 15.0!)
        Me.lblCombo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Situar(Me.cmbSelector_ProDispositivo, "cmbSelector_ProDispositivo", Me.Panel1, 20, 45, 300, 40)
        Situar(Me.btnSelector_AbrirSoftware, "btnSelector_AbrirSoftware", Me.Panel1, 330, 45, 250, 40, "ABRIR SOFTWARE")
        Situar(Me.picPuertos, "picPuertos", Me.Panel1, 20, 105, 30, 30)
        Me.picPuertos.Image = My.Resources.picPuerto
        Me.picPuertos.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Situar(Me.lblPuerto, "lblPuerto", Me.Panel1, 55, 100, 130, 40, "AUTO")
        Me.lblPuerto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPuerto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Situar(Me.cmbPuertos, "cmbPuertos", Me.Panel1, 55, 100, 130, 40)
        Situar(Me.btnSelecAuto, "btnSelecAuto", Me.Panel1, 195, 100, 190, 40, "Detectar")
        Me.btnSelecAuto.Tag = "START"
        Me.btnSelecAuto.IconChar = FontAwesome.Sharp.IconChar.Crosshairs
        Situar(Me.btnAbrirFichero, "btnAbrirFichero", Me.Panel1, 390, 100, 190, 40, "Abrir fichero")
        Me.btnAbrirFichero.IconChar = FontAwesome.Sharp.IconChar.Upload
        For Each b As FontAwesome.Sharp.IconButton In {Me.btnSelecAuto, Me.btnAbrirFichero}
            b.IconColor = azul
            b.IconSize = 24
            b.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Next
        Situar(Me.cmbIdiomas, "cmbIdiomas", Me.Panel1, 20, 155, 130, 32)
        Situar(Me.lblLastDevice, "lblLastDevice", Me.Panel1, 160, 160, 380, 22, "")
        Me.lblLastDevice.Visible = False
        Situar(Me.btnSuprLastDevice, "btnSuprLastDevice", Me.Panel1, 545, 157, 30, 28)
        Me.btnSuprLastDevice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSuprLastDevice.FlatAppearance.BorderSize = 0
        Me.btnSuprLastDevice.IconChar = FontAwesome.Sharp.IconChar.TrashAlt
        Me.btnSuprLastDevice.IconColor = azul
        Me.btnSuprLastDevice.IconSize = 22
        Me.btnSuprLastDevice.Visible = False
        Situar(Me.pnlBarra, "pnlBarra", Me.Panel1, 20, 200, 560, 60)
        Me.pnlBarra.Visible = False
        Situar(Me.lblBarra, "lblBarra", Me.pnlBarra, 0, 0, 560, 22, "")
        Situar(Me.lblBarraFondo, "lblBarraFondo", Me.pnlBarra, 0, 25, 560, 30, "")
        Situar(Me.chkOpcionesAvanzadas, "chkOpcionesAvanzadas", Me.Panel1, 20, 340, 300, 24, "Opciones avanzadas")
        Me.chkOpcionesAvanzadas.Visible = False
        Situar(Me.pnlTipoComunicacion, "pnlTipoComunicacion", Me.Panel1, 0, 355, 600, 45)
        Me.pnlTipoComunicacion.Visible = False
        Dim radios = {Me.rbtnTipoCOM, Me.rbtnTipoBT, Me.rbtnTipoGPRS, Me.rbtnTipoIP, Me.rbtnTipoRADIO, Me.rbtnTipoMQTT}
        Dim tipos = {TIPO_DE_COMUNICACION.COM, TIPO_DE_COMUNICACION.BLUETOOTH, TIPO_DE_COMUNICACION.GPRS, TIPO_DE_COMUNICACION.IP, TIPO_DE_COMUNICACION.RADIO, TIPO_DE_COMUNICACION.MQTT}
        Dim textos = {"COM", "BT", "GPRS", "IP", "RADIO", "MQTT"}
        For i As Integer = 0 To radios.Length - 1
            Situar(radios(i), "rbtnTipo" & textos(i), Me.pnlTipoComunicacion, 20 + 95 * i, 15, 90, 24, textos(i))
            radios(i).Tag = CInt(tipos(i))
        Next
        Me.rbtnTipoCOM.Checked = True
        '
        'Panel3: aviso de falta de conexión a internet
        '
        Situar(Me.pnlAvisoConexionInternet, "pnlAvisoConexionInternet", Me.Panel3, 0, 0, 600, 30)
        Me.pnlAvisoConexionInternet.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.pnlAvisoConexionInternet.Visible = False
        Situar(Me.lblAvisoConInternet, "lblAvisoConInternet", Me.pnlAvisoConexionInternet, 0, 0, 560, 30, "  Sin conexión a internet")
        Me.lblAvisoConInternet.ForeColor = System.Drawing.Color.White
        Me.lblAvisoConInternet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Situar(Me.btnGPSautoDeteccion, "btnGPSautoDeteccion", Me.pnlAvisoConexionInternet, 565, 0, 30, 30)
        Me.btnGPSautoDeteccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGPSautoDeteccion.FlatAppearance.BorderSize = 0
        Me.btnGPSautoDeteccion.IconChar = FontAwesome.Sharp.IconChar.Redo
        Me.btnGPSautoDeteccion.IconColor = System.Drawing.Color.White
        Me.btnGPSautoDeteccion.IconSize = 22
        For Each cmb In {Me.cmbSelector_ProDispositivo, Me.cmbPuertos, Me.cmbIdiomas}
            cmb.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Next
        Me.ResumeLayout(False)
    End Sub

    ' Coloca un control en su contenedor; el TabIndex sigue el orden de alta.
    Private Sub Situar(c As Control, nombre As String, padre As Control, x As Integer, y As Integer, ancho As Integer, alto As Integer, Optional texto As String = Nothing)
        c.Name = nombre
        c.Location = New Point(x, y)
        c.Size = New Size(ancho, alto)
        If texto IsNot Nothing Then c.Text = texto
        c.TabIndex = padre.Controls.Count
        padre.Controls.Add(c)
    End Sub

End Class
