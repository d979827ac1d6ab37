''' <summary>
''' frmTelemandos: each remote command from its button, against the beacon stand-in over the IP link,
''' and what the page and frmMain show from the replies and the reads that follow.
''' </summary>
Public Class TelemandosTests

    ''' <summary>Opens the page as the menu button does and joins a fresh beacon stand-in.</summary>
    Friend Shared Sub Preparar(modelo As String, puerto As Integer, Optional leer As Boolean = False)
        ' Dispositivo.Conectar runs on the calling thread, before any form is touched, so the page
        ' opens and the optional read run with the model and port already set; each test passes
        ' its own port, 18401 upward.
        Dispositivo.Conectar(modelo, puerto)
        EnUI(Sub()
                 ' Opens the page through frmMain's menu button, as a user would, rather than
                 ' showing fTelemandos directly.
                 Programa().btnTelemandos.PerformClick()
                 ' With leer True the whole device is read once before the test acts, so the page
                 ' holds the device's values; the tests that later compare emergency state or
                 ' dates after a fresh read pass True.
                 If leer Then Programa().btnLeerBaliza.PerformClick()
                 ' DoEvents lets UI work queued by the clicks run before Mensajes is cleared, so
                 ' messages from opening and reading are dropped and each test's Contains checks
                 ' see only what its own commands produced.
                 Application.DoEvents()
                 Mensajes.Clear()
             End Sub)
    End Sub

    ''' <summary>
    ''' Runs the Click handler of a button in pnlBotonesTelemandos. Over the IP link (the only one the tests have)
    ''' the program disables that whole panel on purpose (frmMain.Habilitar_TestLuminoso(False), frmMain.ConexionIPMQTT.vb:48,
    ''' again on each status frame, ModControles.LecturaEstadoRitmos.vb:370-372), so PerformClick would not reach it. Buttons outside
    ''' it (btnTestLecturaParametros, the GPS page's) stay enabled and are clicked.
    ''' </summary>
    Friend Shared Sub Pulsar(pagina As Form, manejador As String)
        ' Mensajes is cleared before each handler, so an assertion that follows Pulsar sees only
        ' that handler's messages, never those of an earlier command.
        EnUI(Sub()
                 Mensajes.Clear()
                 ' IgnoreCase lets callers write BtnTelemandoActivarEmergencia_Click or
                 ' btnTelemandoActivarEmergencia_Click alike; the handler gets Nothing as sender
                 ' and EventArgs.Empty, and Invoke ignores the button's Enabled state.
                 pagina.GetType().GetMethod(manejador, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase).Invoke(pagina, {Nothing, EventArgs.Empty})
             End Sub)
    End Sub

    ''' <summary>Calls a Private routine of a form, as the program's own code does after its check.</summary>
    Friend Shared Sub Llamar(objeto As Object, metodo As String)
        ' Unlike Pulsar, this neither goes through EnUI nor clears Mensajes, and passes no
        ' arguments; only non-public instance methods are looked up, so a Public name gives
        ' Nothing and the Invoke fails.
        objeto.GetType().GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(objeto, Nothing)
    End Sub

    <Fact>
    Public Sub ForzarDiaNocheYVolverAFotocelula()
        Preparar("360", 18401)
        Try
            ' Three commands in a row, each checked on frmMain's photocell-mode box: forced on
            ' gives text 370, forced off 372, and back to photocell 368.
            Pulsar(fTelemandos, "btnTelemandoForzarEncendido_Click")
            Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
            Assert.Equal(mvarCadenaTraduccion(370), EnUI(Function() Programa().txtMainModoFotocelula.Text))
            Pulsar(fTelemandos, "btnTelemandoForzarApagado_Click")
            Assert.Equal(mvarCadenaTraduccion(372), EnUI(Function() Programa().txtMainModoFotocelula.Text))
            Pulsar(fTelemandos, "btnTelemandoFotocelula_Click")
            Assert.Equal(mvarCadenaTraduccion(368), EnUI(Function() Programa().txtMainModoFotocelula.Text))
        Finally
            ' Disconnecting in Finally leaves no open link for the next test, even when an
            ' assertion fails.
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub EmergenciaSeActivaYDesactivaEnModoFotocelula1()
        Preparar("360", 18402, True)
        Try
            ' The photocell page enables the emergency buttons for the 360 in mode 1.
            EnUI(Sub() fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1)
            ' Activation then deactivation: lblEmergencia must go from text 281 to text 282.
            Pulsar(fTelemandos, "btnTelemandoActivarEmergencia_Click")
            Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
            Assert.Equal(mvarCadenaTraduccion(281), EnUI(Function() Programa().lblEmergencia.Text))
            Pulsar(fTelemandos, "btnTelemandoDesactivarEmergencia_Click")
            Assert.Equal(mvarCadenaTraduccion(282), EnUI(Function() Programa().lblEmergencia.Text))
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub LecturaDeParametrosRellenaLosValoresDeTest()
        Preparar("360", 18403)
        Try
            ' Forcing on first sets the mode to text 370, which is checked again after the read to
            ' show the read does not change it.
            Pulsar(fTelemandos, "btnTelemandoForzarEncendido_Click")
            EnUI(Sub()
                     ' Writing "x" first makes the later check prove the read rewrote the box: the
                     ' expected value is 0 with two decimals, a leading digit, no parentheses and
                     ' no grouping, so "0.00" or "0,00" by culture.
                     fTelemandos.txtTestTensionBateria.Text = "x"
                     fTelemandos.btnTestLecturaParametros.PerformClick()
                     ' The label must be hidden once PerformClick returns, so the whole read has
                     ' finished inside the click.
                     Assert.False(fTelemandos.lblTelemandoActualizando.Visible)
                     Assert.Equal(FormatNumber(0, 2, TriState.True, TriState.False, TriState.False), fTelemandos.txtTestTensionBateria.Text)
                     Assert.Equal(mvarCadenaTraduccion(370), Programa().txtMainModoFotocelula.Text)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub TestOpticoAlternaYLaLecturaMuestraSuPwm()
        Preparar("360", 18404, True)
        Try
            RitmosTests.EnModoPro(Sub()
                                      ' 77 is set before the toggle so the later read can be
                                      ' matched against it in txtPWMAplicadoLeds.
                                      EnUI(Sub() fTelemandos.nudTelePWMtest.Value = 77)
                                      ' The button's text before the toggle is kept: it must
                                      ' differ after the first press and be back after the battery
                                      ' test.
                                      Dim antes As String = EnUI(Function() fTelemandos.btnTeleTestOpticoPorcentaje.Text)
                                      Pulsar(fTelemandos, "btnTeleTestOpticoPorcentaje_Click")
                                      Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
                                      Assert.NotEqual(antes, EnUI(Function() fTelemandos.btnTeleTestOpticoPorcentaje.Text))
                                      EnUI(Sub() fTelemandos.btnTestLecturaParametros.PerformClick())
                                      Assert.Equal("77", EnUI(Function() fTelemandos.txtPWMAplicadoLeds.Text))
                                      ' The configured-PWM test ends it again and swaps the labels back.
                                      Pulsar(fTelemandos, "btnTelemandoTestBateria_Click")
                                      Assert.Equal(antes, EnUI(Function() fTelemandos.btnTeleTestOpticoPorcentaje.Text))
                                  End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub ResetQuitaLaEmergencia()
        Preparar("360", 18405, True)
        Try
            ' Emergency is activated and then reset; the fresh read must give text 282, the same
            ' text that deactivation gives.
            Pulsar(fTelemandos, "BtnTelemandoActivarEmergencia_Click")
            Pulsar(fTelemandos, "btnTelemandoReset_Click")
            Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
            EnUI(Sub() Programa().btnLeerBaliza.PerformClick())
            Assert.Equal(mvarCadenaTraduccion(282), EnUI(Function() Programa().lblEmergencia.Text))
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub AutoposicionDejaLaPosicionTeoricaEnLaPaginaGps()
        Preparar("360", 18406)
        Try
            ' The GPS page's button (enabled over IP) starts the same process as the telecontrol page's.
            EnUI(Sub()
                     Programa().btnGPS.PerformClick()
                     fGPS.chkGpsActivarMonitoreo.Checked = True
                     ' The first press only starts the process and is acknowledged with text 520;
                     ' no position is written yet.
                     fGPS.btnGPSAutoposicion.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
                     ' The second press reads the result: the stand-in's own GPS position, 43º 22.1234 N.
                     fGPS.btnGPSAutoposicion.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(823), Mensajes)
                     Assert.Equal(43D, fGPS.mskGpsLatTeoricaGrados.Value)
                     Assert.Equal(22.1234D, fGPS.mskGpsLatTeoricaMinutos.Value)
                     Assert.Equal("N", fGPS.cmbGpsLatTeorica.Text)
                     ' Only the longitude's hemisphere is checked, not its degrees or minutes.
                     Assert.Equal("W", fGPS.cmbGpsLonTeorica.Text)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub FechaDeMantenimientoSeEscribeYSeLee()
        Preparar("360", 18407, True)
        Try
            RitmosTests.EnModoPro(Sub()
                                      EnUI(Sub() fTelemandos.dtpTelemandoFechaMantenimiento.Value = New Date(2031, 5, 17))
                                      Pulsar(fTelemandos, "BtnTelemandoFechaMantenimiento_Click")
                                      Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
                                      EnUI(Sub()
                                               ' Overwriting the picker with another date before
                                               ' the read means the assertion passes only if the
                                               ' read brings back 2031-05-17 from the device.
                                               fTelemandos.dtpTelemandoFechaMantenimiento.Value = New Date(2024, 1, 1)
                                               Programa().btnLeerBaliza.PerformClick()
                                               ' The picker's Value is read through a second
                                               ' .Value, and .Date drops the time, so only the day
                                               ' is compared.
                                               Assert.Equal(New Date(2031, 5, 17), fTelemandos.dtpTelemandoFechaMantenimiento.Value.Value.Date)
                                           End Sub)
                                  End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub FechaDeMantenimientoFueraDeRangoDaSuMensaje()
        ' No connection is made: the frame builder is called alone, and an out-of-range date must
        ' give Nothing instead of a frame.
        EnUI(Sub()
                 Programa()
                 fTelemandos.dtpTelemandoFechaMantenimiento.Value = New Date(1999, 12, 31)
                 Mensajes.Clear()
                 Assert.Null(fTelemandos.MontarTramaEscrituraDispositivo_FechaMantenimiento())
             End Sub)
        ' The message is checked after EnUI returns, on the test thread, once the builder has
        ' added text 554.
        Assert.Contains(mvarCadenaTraduccion(554), Mensajes)
    End Sub

    <Fact>
    Public Sub RespaldoBorradoYRecuperacionDeLaMemoria()
        Preparar("360", 18408, True)
        Try
            RitmosTests.EnModoPro(Sub()
                                      ' A known date is written first so the backup has a value
                                      ' that the erase then changes and the recovery restores.
                                      EnUI(Sub() fTelemandos.dtpTelemandoFechaMantenimiento.Value = New Date(2031, 5, 17))
                                      Pulsar(fTelemandos, "BtnTelemandoFechaMantenimiento_Click")
                                      Pulsar(fTelemandos, "BtnTelemandoCrearRespaldo_Click")
                                      Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
                                      ' Answers the yes/no question the erase asks with Yes;
                                      ' without it the erase would not go on, and text 730 is
                                      ' checked next.
                                      RespuestaSiNo = MsgBoxResult.Yes
                                      Pulsar(fTelemandos, "BtnTelemandoBorrarMemoriaDispositivo_Click")
                                      Assert.Contains(mvarCadenaTraduccion(730), Mensajes)
                                      Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
                                      EnUI(Sub() Programa().btnLeerBaliza.PerformClick())
                                      ' After the erase the read date must differ from 2031-05-17;
                                      ' after recovery it must match again.
                                      Assert.NotEqual(New Date(2031, 5, 17), EnUI(Function() fTelemandos.dtpTelemandoFechaMantenimiento.Value.Value.Date))
                                      Pulsar(fTelemandos, "BtnTelemandoRecuperarRespaldo_Click")
                                      Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
                                      EnUI(Sub() Programa().btnLeerBaliza.PerformClick())
                                      Assert.Equal(New Date(2031, 5, 17), EnUI(Function() fTelemandos.dtpTelemandoFechaMantenimiento.Value.Value.Date))
                                  End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub ContadoresSmsMensualesSeInicializan()
        Preparar("360", 18409, True)
        Try
            ' Only the acknowledgment (text 520) is checked; the counters themselves are not read
            ' back.
            Pulsar(fTelemandos, "BtnInicializarMemoriaSmsMensual_Click")
            Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    ''' <summary>
    ''' The MF20 debug mode (TELSAREX only): the program goes to the MF20 family as ModComun does when a reply
    ''' reports one (type 4 and its frame header), then back to the 360.
    ''' </summary>
    <Fact>
    Public Sub ModoDebugMf20SeActiva()
        ' The family is set to 4 before Preparar so the page opens for an MF20; Finally puts it
        ' back to 1 after disconnecting, so later tests start with the 360.
        Dispositivo.Familia(4)
        Try
            Preparar("MF20", 18411)
            EnUI(Sub() fTelemandos.nudMf20TempHoras.Value = 3)
            Pulsar(fTelemandos, "BtnTelemandoMF20_ActivarModoDebug485_Click")
            Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
        Finally
            Dispositivo.Desconectar()
            Dispositivo.Familia(1)
        End Try
    End Sub

    <Fact>
    Public Sub RelojMf20SeEscribeYLaBalizaLoDevuelve()
        Dispositivo.Familia(4)
        Try
            Preparar("MF20", 18412)
            EnUI(Sub() fTelemandos.dtpMf20ActualizarFecha.Value = New Date(2031, 5, 17, 10, 20, 30))
            ' Answers Yes to the question asked before the clock is written.
            RespuestaSiNo = MsgBoxResult.Yes
            Pulsar(fTelemandos, "btnMf20ActualizarFecha_Click")
            Assert.Contains(mvarCadenaTraduccion(520), Mensajes)
            EnUI(Sub() Programa().btnLeerBaliza.PerformClick())
            ' Only the date part is compared with StartsWith, so the seconds that pass between
            ' write and read do not matter.
            Assert.StartsWith(New Date(2031, 5, 17).ToString("MM/dd/yyyy"), EnUI(Function() fGPS.txtGpsFechaHoraLocal.Text))
        Finally
            Dispositivo.Desconectar()
            Dispositivo.Familia(1)
        End Try
    End Sub

    <Fact>
    Public Sub SelectorDeFechaMf20SigueLaHoraActual()
        ' No connection is needed: only the page's own timer is exercised.
        Programa()
        ' The page's timer keeps the read-only picker at the current time.
        EnUI(Sub() fTelemandos.dtpMf20ActualizarFecha.Value = New Date(2001, 1, 1))
        ' The sleep is on the test thread, not inside EnUI, so the UI thread stays free for the
        ' page's timer to tick and overwrite the 2001 value.
        Threading.Thread.Sleep(1500)
        ' Within 5 seconds of Now: had the timer not run, the picker would still hold 2001-01-01
        ' and the difference would be years.
        Assert.True(Math.Abs((EnUI(Function() fTelemandos.dtpMf20ActualizarFecha.Value.Value) - Now).TotalSeconds) < 5)
    End Sub

End Class
