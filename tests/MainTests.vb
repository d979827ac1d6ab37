''' <summary>
''' frmMain's links (port list, IP v1/v2, GPRS gateway, MQTT) and its read, status and write jobs, run against the
''' beacon stand-in (stubs/Baliza) and, for MQTT, Debian's mosquitto on 127.0.0.1.
''' </summary>
Public Class MainTests

    ' ---- helpers: the stand-in and the broker on ports of this test class, the program joined as a user joins it ----

    Private Shared Function Iniciar(programa As String, argumentos As String, Optional espera As Integer = 0) As Process
        Dim p As Process = Process.Start(New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        If espera = 0 Then p.StandardOutput.ReadLine() Else EsperarPuerto(espera)
        Return p
    End Function

    Private Shared Function Baliza(argumentos As String) As Process
        Return Iniciar("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Baliza.exe") & """ " & argumentos)
    End Function

    Private Shared Sub EsperarPuerto(puerto As Integer)
        For i As Integer = 1 To 50
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", puerto)
                End Using
                Return
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Private Shared Sub Parar(ParamArray procesos() As Process)
        For Each p As Process In procesos
            If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill() : p.WaitForExit()
        Next
    End Sub

    Friend Shared Sub Elegir(main As frmMain, enlace As String)
        RellenarComboComs_V2(main.cmbPuertos)
        main.cmbPuertos.SelectedIndex = CType(main.cmbPuertos.DataSource, List(Of String)).IndexOf(enlace)
    End Sub

    ''' <summary>Waits (pumping the UI thread) until the condition holds or the seconds pass.</summary>
    Private Shared Function Esperar(condicion As Func(Of Boolean), segundos As Integer) As Boolean
        Dim fin As Date = Now.AddSeconds(segundos)
        Do While Now < fin
            If EnUI(condicion) Then Return True
            Threading.Thread.Sleep(100)
        Loop
        Return False
    End Function

    Private Shared Sub ConectarGPRS(main As frmMain, puerto As Integer)
        EnUI(Sub()
                 Elegir(main, "GPRS")
                 main.txtDireccionPasarelaGRPS.Text = "127.0.0.1"
                 main.nudServerPort.Value = puerto
                 main.btnConectarPasarelaGPRS.PerformClick()
             End Sub)
        Assert.True(Esperar(Function() mvarConectadoxGPRS, 10))
    End Sub

    Private Shared Sub ConectarMQTT(main As frmMain, puerto As Integer)
        EnUI(Sub()
                 Elegir(main, "MQTT")
                 main.btnMQTTConfig.PerformClick()
                 main.txtMqttTopic.Text = "elnevo/prueba"
                 main.txtConMQTT_Direccion.Text = "127.0.0.1"
                 main.nudConMQTT_Puerto.Value = puerto
                 main.cmbConMQTT_Ssl.SelectedItem = "None"
                 main.nudConMQTT_TimeOut.Value = 1
                 main.btnMQTTGuardar.PerformClick()
                 ' None, the SSL list's first entry, is saved as 0.
                 Assert.Equal(0, MySettings.ConexionMQTT_Ssl)
                 main.btnConMQTTConectar.PerformClick()
             End Sub)
    End Sub

    ''' <summary>The read button fills the pages from the stand-in: WHO, configuration, personal rhythms, telecontrol.</summary>
    Private Shared Sub Leer(main As frmMain)
        Mensajes.Clear()
        EnUI(Sub() main.btnLeerBaliza.PerformClick())
        ' 444 follows only a configuration read that every frame answered.
        Assert.Contains(mvarCadenaTraduccion(444), Mensajes)
    End Sub

    ''' <summary>
    ''' The write and its read-back over the link joined: the read fills the pages; behind the logo check as it leaves
    ''' it on success (the FPWM is on the PRO page), the user sets the writable configuration with its name, and writes
    ''' (422); the name read back is the one written.
    ''' </summary>
    Private Shared Sub EscribirYReleer(main As frmMain)
        Leer(main)
        RitmosTests.EnModoPro(Sub()
                                  Dispositivo.ConfiguracionEscribible()
                                  Assert.True(EnUI(Function() fRitmos.dgvRitmos.RowCount >= 18))
                                  Mensajes.Clear()
                                  RespuestaSiNo = MsgBoxResult.Yes
                                  EnUI(Sub() main.btnEscribirBaliza.PerformClick())
                                  Assert.Equal({mvarCadenaTraduccion(420), mvarCadenaTraduccion(422)}, Mensajes)
                                  EnUI(Sub() fInformacion.txtInfoNombre.Text = "")
                                  Leer(main)
                                  Assert.Equal("FARO17", EnUI(Function() fInformacion.txtInfoNombre.Text.Trim()))
                              End Sub)
    End Sub

    ' ---- the jobs ----

    <Fact>
    Public Sub LaEscrituraSeParaEnLaPrimeraComprobacionQueFalla()
        Dim main As frmMain = Programa()
        Mensajes.Clear()
        EnUI(Sub()
                 Elegir(main, "IP")
                 main.btnEscribirBaliza.PerformClick()
             End Sub)
        Assert.Equal({mvarCadenaTraduccion(684)}, Mensajes)
        Dispositivo.Conectar("360", 18202)
        Try
            Leer(main)
            ' No colour chosen: plain users get 418, the PRO modes (as the logo check leaves them) 419.
            Mensajes.Clear()
            EnUI(Sub()
                     Dim modo = mvarModoUsuario
                     fConfiguracion.cmbConfProColor.SelectedIndex = -1
                     mvarModoUsuario = MODO_USUARIO.BASICO
                     main.btnEscribirBaliza.PerformClick()
                     mvarModoUsuario = MODO_USUARIO.TELSAREX
                     main.btnEscribirBaliza.PerformClick()
                     mvarModoUsuario = modo
                     fConfiguracion.cmbConfProColor.SelectedIndex = 0
                 End Sub)
            Assert.Equal({mvarCadenaTraduccion(418), mvarCadenaTraduccion(419)}, Mensajes)
            ' The blank beacon brings a range of 0: the rhythm check asks for one (491), the write stops (421) and
            ' the verify button turns red.
            Mensajes.Clear()
            EnUI(Sub() main.btnEscribirBaliza.PerformClick())
            Assert.Equal({mvarCadenaTraduccion(491), mvarCadenaTraduccion(421)}, Mensajes)
            Assert.Equal(Color.Red, EnUI(Function() fRitmos.btnRitmosVerificar.BackColor))
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub ElegirEnlaceGuardaLaEleccionYMuestraSuPanel()
        Dim main As frmMain = Programa()
        EnUI(Sub()
                 ' The user opens the list: DropDownOpening fills it.
                 Dim desplegable = main.cmbPuertos.Controls.OfType(Of ComboBox).First()
                 desplegable.DroppedDown = True
                 desplegable.DroppedDown = False
                 Dim lista = CType(main.cmbPuertos.DataSource, List(Of String))
                 Assert.Equal({"GPRS", "IP", "MQTT"}, lista.Skip(lista.Count - 3))
                 For Each par In {Tuple.Create("GPRS", CType(main.pnlGPRS, Control)), Tuple.Create("IP", CType(main.pnlIP, Control)), Tuple.Create("MQTT", CType(main.pnlMQTT, Control))}
                     main.cmbPuertos.SelectedIndex = lista.IndexOf(par.Item1)
                     Assert.Equal(par.Item1, MySettings.PuertoCOM)
                     Assert.True(par.Item2.Visible)
                     Assert.Equal(1, {main.pnlGPRS, main.pnlIP, main.pnlIPv2, main.pnlMQTT}.Count(Function(p) p.Visible))
                 Next
                 ' The first of the list stays chosen when the list is opened again.
                 main.cmbPuertos.SelectedIndex = 0
                 desplegable.DroppedDown = True
                 desplegable.DroppedDown = False
                 Assert.Equal(lista(0), main.cmbPuertos.Text)
                 main.cmbPuertos.SelectedIndex = lista.IndexOf("MQTT")
             End Sub)
    End Sub

    <Fact>
    Public Sub PorIPSeLeeSeEscribeYSeReleeCambiado()
        Dim main As frmMain = Programa()
        Dispositivo.Conectar("360", 17501)
        Try
            Assert.True(EnUI(Function() mvarConectadoxIP))
            EscribirYReleer(main)
        Finally
            Dispositivo.Desconectar()
        End Try
        Assert.False(EnUI(Function() mvarConectadoxIP))
    End Sub

    <Fact>
    Public Sub ElPanelIPv2SaludaYLee()
        Dim main As frmMain = Programa()
        Dim b As Process = Baliza("17502 360")
        Dim tipo As Integer = EnUI(Function() mvarTipoBaliza)
        Try
            ' The v2 panel is the MF20's: the combo shows it for beacon type 4.
            EnUI(Sub()
                     mvarTipoBaliza = TIPO_BALIZA.MF20
                     Elegir(main, "IP")
                     Assert.True(main.pnlIPv2.Visible)
                     mvarTipoBaliza = tipo
                     main.txtConIpIP_v2.Text = "127.0.0. 1"
                     main.nudConIpPuerto_v2.Value = 17502
                     main.rbtnConIpBalizaCliente.Checked = True
                     main.nudConIpNumInstalacion.Value = 7
                     main.nudConIpNumRemota.Value = 3
                     main.btnConIpConectar_v2.PerformClick()
                     Assert.True(mvarConectadoxIP)
                     Assert.Equal("127.0.0.1", MySettings.ConexionIP_IP)
                 End Sub)
            Mensajes.Clear()
            EnUI(Sub() main.btnLeerBaliza.PerformClick())
            Assert.Contains(mvarCadenaTraduccion(444), Mensajes)
        Finally
            EnUI(Sub()
                     mvarTipoBaliza = tipo
                     If mvarConectadoxIP Then main.btnConIpConectar_v2.PerformClick()
                 End Sub)
            Parar(b)
        End Try
    End Sub

    ''' <summary>The status refresh fills the summary, in each family the selector opens (the MF20's frames carry its own header).</summary>
    <Theory>
    <InlineData(1, "360", 17503)>
    <InlineData(4, "MF20", 19103)>
    Public Sub RefrescarEstadoPorIP(tipo As Integer, modelo As String, puerto As Integer)
        Dim main As frmMain = Programa()
        Dispositivo.Familia(tipo)
        Dispositivo.Conectar(modelo, puerto)
        Try
            Mensajes.Clear()
            EnUI(Sub() main.btnRefrescarEstado.PerformClick())
            Assert.Contains(mvarCadenaTraduccion(446), Mensajes)
            Assert.NotEqual("", EnUI(Function() main.txtMainVbat.Text))
        Finally
            Dispositivo.Desconectar()
            Dispositivo.Familia(1)
        End Try
    End Sub

    <Fact>
    Public Sub PorLaPasarelaGPRSSeLeeSeEscribeYSeReleeCambiado()
        Dim main As frmMain = Programa()
        Dim b As Process = Baliza("17504 360")
        Try
            Mensajes.Clear()
            ConectarGPRS(main, 17504)
            Dim clave As String = EnUI(Function() main.mvarkeygprs)
            Assert.Matches("^\d{4}$", clave)
            Assert.Contains(Mensajes, Function(m) m.EndsWith("SUCLAVE!GPRS=" & clave))
            Assert.Equal("127.0.0.1", MySettings.ConexionGPRS_IP)
            EscribirYReleer(main)
            ' End of session: the button closes it.
            EnUI(Sub() main.btnConectarPasarelaGPRS.PerformClick())
            Assert.False(EnUI(Function() mvarConectadoxGPRS))
            Assert.Equal("START", EnUI(Function() CStr(main.btnConectarPasarelaGPRS.Tag)))
        Finally
            EnUI(Sub() If mvarConectadoxGPRS Then main.btnConectarPasarelaGPRS.PerformClick())
            Parar(b)
        End Try
    End Sub

    <Fact>
    Public Sub LaSesionGPRSCaducaAlAcabarLaCuentaAtras()
        Dim main As frmMain = Programa()
        Dim b As Process = Baliza("17505 360")
        Try
            ConectarGPRS(main, 17505)
            Mensajes.Clear()
            EnUI(Sub() main.mvartmsTimeoutGPRS = New TimeSpan(0, 0, 2))
            Assert.True(Esperar(Function() Not mvarConectadoxGPRS, 10))
            Assert.Contains(mvarCadenaTraduccion(691), Mensajes)
            Assert.Equal("", EnUI(Function() main.mvarkeygprs))
        Finally
            EnUI(Sub() If mvarConectadoxGPRS Then main.btnConectarPasarelaGPRS.PerformClick())
            Parar(b)
        End Try
    End Sub

    <Fact>
    Public Sub PorMQTTSeLeeSeEscribeYSeReleeCambiado()
        Dim main As frmMain = Programa()
        Dim broker As Process = Iniciar("mosquitto", "-p 17510", 17510)
        Dim b As Process = Baliza("17511 360 17510")
        Try
            Threading.Thread.Sleep(500)
            ConectarMQTT(main, 17510)
            EnUI(Sub()
                     Assert.True(mvarConectadoxMQTT)
                     Assert.Equal("elnevo/prueba/pub", mvarMQTT_Topic_Publish)
                     Assert.Equal("elnevo/prueba/sub", mvarMQTT_Topic_Subscribe)
                     Assert.False(main.btnMQTTConfig.Enabled)
                 End Sub)
            EscribirYReleer(main)
        Finally
            EnUI(Sub() If mvarConectadoxMQTT Then main.btnConMQTTConectar.PerformClick())
            Parar(b, broker)
        End Try
        ' The settings panel shows again what was saved.
        EnUI(Sub()
                 main.txtConMQTT_Direccion.Text = ""
                 main.btnMQTTConfig.PerformClick()
                 Assert.Equal("127.0.0.1", main.txtConMQTT_Direccion.Text)
                 Assert.Equal(17510, CInt(main.nudConMQTT_Puerto.Value))
                 Assert.Equal("elnevo/prueba", main.txtMqttTopic.Text)
                 main.btnMQTTConfigCerrar.PerformClick()
             End Sub)
    End Sub

    ''' <summary>
    ''' The MQTT settings panel shares the pages' container: opened over the page shown, and kept over the page the
    ''' menu opens next, a click on it lands on it, not on the page.
    ''' </summary>
    <Fact>
    Public Sub ElPanelDeAjustesMQTTQuedaSobreLaPagina()
        Dim main As frmMain = Programa()
        EnUI(Sub()
                 Elegir(main, "MQTT")
                 main.btnRitmos.PerformClick()
                 main.btnMQTTConfig.PerformClick()
                 Dim punto As Point = main.pnlMQTTconf.Location + New Size(20, 20)
                 Assert.Same(main.pnlMQTTconf, main.pnlContenedorFormularios.GetChildAtPoint(punto))
                 main.btnInformacion.PerformClick()
                 Assert.Same(main.pnlMQTTconf, main.pnlContenedorFormularios.GetChildAtPoint(punto))
                 main.btnMQTTConfigCerrar.PerformClick()
             End Sub)
    End Sub

    ''' <summary>
    ''' A read made right after the start, before the user has opened INFORMACIÓN, leaves the hardware, firmware and
    ''' serial number line that the page then shows.
    ''' </summary>
    <Fact>
    Public Sub LaLecturaTrasArrancarDejaLaLineaDeVersion()
        ' The last page a new process knows is INFORMACIÓN (0); here the shared program has opened others since.
        EnUI(Sub() Programa().btnInformacion.PerformClick())
        Arrancar(AddressOf AbrirSoftware360)
        Dim main As frmMain = Programa()
        Dispositivo.Conectar("360", 17512)
        Try
            Leer(main)
            EnUI(Sub()
                     main.btnInformacion.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(307) & ": 19.01", fInformacion.lblInfoVersion.Text)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub LaCuentaAtrasMQTTBajaCadaSegundo()
        Dim main As frmMain = Programa()
        EnUI(Sub()
                 Elegir(main, "MQTT")
                 main.lblMQTT_TimeOut.Text = "1"
                 main.pnlMQTT_TimeOut.Visible = True
             End Sub)
        Assert.True(Esperar(Function() main.lblMQTT_TimeOut.Text = "00:58", 5))
        EnUI(Sub() main.pnlMQTT_TimeOut.Visible = False)
    End Sub

    <Fact>
    Public Sub UnaDireccionMalaDaSuMensaje()
        Dim main As frmMain = Programa()
        Mensajes.Clear()
        EnUI(Sub()
                 Elegir(main, "IP")
                 main.txtConIpIP.Text = "300.1.1.1"
                 main.btnConIpConectar.PerformClick()
                 Elegir(main, "GPRS")
                 main.txtDireccionPasarelaGRPS.Text = "127.0.0.1.5"
                 main.btnConectarPasarelaGPRS.PerformClick()
                 Elegir(main, "MQTT")
                 main.txtConMQTT_Direccion.Text = ""
                 main.btnConMQTTConectar.PerformClick()
                 Assert.False(mvarConectadoxIP Or mvarConectadoxGPRS Or mvarConectadoxMQTT)
             End Sub)
        Assert.Equal({mvarCadenaTraduccion(688), mvarCadenaTraduccion(688), mvarCadenaTraduccion(688).Replace("IP", "MQTT")}, Mensajes)
    End Sub

End Class

''' <summary>
''' Closing the main window ends the program the tests share: its class is named to run last (ClasesPorNombre).
''' </summary>
Public Class VentanaTests

    <Fact>
    Public Sub CerrarLaVentanaCierraElEnlaceIPYTerminaElPrograma()
        Dim main As frmMain = Programa()
        Dispositivo.Conectar("360", 17002)
        Try
            EnUI(Sub()
                     Assert.True(mvarConectadoxIP)
                     main.btnCerrar2.PerformClick()
                     Assert.False(mvarConectadoxIP)
                     Assert.False(main.ClienteIP.EstoyConectadoServidoTCPIP)
                     Assert.True(main.IsDisposed)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

End Class
