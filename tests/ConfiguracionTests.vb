''' <summary>
''' The PRO page (frmConfiguracion), the console (frmConsola) and frmInformacion's MQTT publish.
''' The PRO page is reached behind the logo password, as the password check does on success:
''' TELSAREX mode, Habilitar_Configuracion_PRO, then the page's menu button.
''' </summary>
Public Class ConfiguracionTests

    Private Shared Function PaginaPro() As frmConfiguracion
        Dim main As frmMain = Programa()
        EnUI(Sub()
                 mvarModoUsuario = MODO_USUARIO.TELSAREX
                 GetType(frmMain).GetMethod("Habilitar_Configuracion_PRO", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing)
                 main.btnConfiguracion.PerformClick()
             End Sub)
        Return fConfiguracion
    End Function

    <Fact>
    Public Sub LaNotaInternaSeGrabaYSeLeeDeLaBaliza()
        Dim f As frmConfiguracion = PaginaPro()
        Dispositivo.Conectar("360", 17260)
        Try
            EnUI(Sub()
                     f.btnConfNotaInfo.PerformClick()
                     Assert.True(f.pnlConfNotaInterna.Visible)
                     f.txtConfNota.Text = "Faro de la bocana, revisado"
                     Mensajes.Clear()
                     f.btnConfGrabarNota.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(422), Mensajes)
                     f.txtConfNota.Text = ""
                     f.btnConfLeerNota.PerformClick()
                     Assert.Equal("Faro de la bocana, revisado", f.txtConfNota.Text.Trim())
                     f.btnCerrar2.PerformClick()
                 End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub ElTipoDeBateriaSeLeeDeLaBaliza()
        Dim f As frmConfiguracion = PaginaPro()
        Dispositivo.Conectar("360", 17261)
        Try
            EnUI(Sub()
                     mvarTipoBateriaHw = -1
                     f.btnTipoBateria.PerformClick()
                     Assert.Equal(0, CInt(mvarTipoBateriaHw))
                     Assert.Equal("BATERIA: Indeterminada", f.lblTipoBateria.Text)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub LaConsolaSeAbreUnaSolaVez()
        Dim f As frmConfiguracion = PaginaPro()
        EnUI(Sub()
                 f.btnShowConsola.PerformClick()
                 f.btnShowConsola.PerformClick()
                 Assert.Equal(1, Application.OpenForms.OfType(Of frmConsola).Count())
                 Application.OpenForms.OfType(Of frmConsola).First().Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub EscribirSinCuerpoDaSuMensaje()
        Dim f As frmConfiguracion = PaginaPro()
        EnUI(Sub()
                 Dim cuerpo As Integer = f.cmbConfProPanelesSolares.SelectedIndex
                 f.cmbConfProPanelesSolares.SelectedIndex = -1
                 Mensajes.Clear()
                 f.btnConfigProEscribirBaliza.PerformClick()
                 Assert.Contains(mvarCadenaTraduccion(399), Mensajes)
                 f.cmbConfProPanelesSolares.SelectedIndex = cuerpo
             End Sub)
    End Sub

    <Fact>
    Public Sub ElPerfilProSeGuardaYSeCarga()
        Dim f As frmConfiguracion = PaginaPro()
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "conf_" & Guid.NewGuid().ToString("N") & ".msm_pro")
        Try
            EnUI(Sub()
                     f.cmbConfProPanelesSolares.SelectedIndex = 2
                     f.cmbConfProColor.SelectedIndex = 1
                     f.cmbConfProDivergencia.SelectedIndex = 3
                     Dim esperado As String = f.cmbConfProPanelesSolares.Text & "/" & f.cmbConfProColor.Text & "/" & f.cmbConfProDivergencia.Text
                     Mensajes.Clear()
                     ResponderDialogo(fichero)
                     f.btnEscribirFicheroPro.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(414), Mensajes)
                     f.cmbConfProPanelesSolares.SelectedIndex = 0
                     f.cmbConfProColor.SelectedIndex = 0
                     f.cmbConfProDivergencia.SelectedIndex = 0
                     Mensajes.Clear()
                     ResponderDialogo(fichero)
                     f.btnLeerFicheroPro.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(416), Mensajes)
                     Assert.Equal(esperado, f.cmbConfProPanelesSolares.Text & "/" & f.cmbConfProColor.Text & "/" & f.cmbConfProDivergencia.Text)
                 End Sub)
        Finally
            IO.File.Delete(fichero)
        End Try
    End Sub

    <Fact>
    Public Sub ExportarSbdDeLecturaEscribeElFicheroDeLosGruposMarcados()
        Dim f As frmConfiguracion = PaginaPro()
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "conf_" & Guid.NewGuid().ToString("N") & ".sbd")
        Try
            EnUI(Sub()
                     Dim grupos = CType(f.cmbConfProSbd.DataSource, List(Of String))
                     f.rbtLeer.Checked = True
                     f.cmbConfProSbd.CheckedItems.Clear()
                     f.cmbConfProSbd.CheckedItems.Add(grupos(0))
                     f.cmbConfProSbd.CheckedItems.Add(grupos(1))
                     f.CalcularNumMngSbdNecesarios()
                     Assert.Equal(mvarCadenaTraduccion(737) & " (1)", f.btnExportarSBD.Text)
                     Mensajes.Clear()
                     ResponderDialogo(fichero)
                     f.btnExportarSBD.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(414), Mensajes)
                     Assert.Equal(26, IO.File.ReadAllBytes(fichero).Length)
                     f.cmbConfProSbd.CheckedItems.Clear()
                     f.rbtEscribir.Checked = True
                 End Sub)
        Finally
            IO.File.Delete(fichero)
        End Try
    End Sub

    <Fact>
    Public Sub InformacionPublicaPorElEnlaceMqtt()
        Dim main As frmMain = Programa()
        Dim conf As String = IO.Path.Combine(IO.Path.GetTempPath(), "conf_mosquitto_" & Guid.NewGuid().ToString("N") & ".conf")
        IO.File.WriteAllText(conf, "listener 17285 127.0.0.1" & vbLf & "allow_anonymous true" & vbLf)
        Dim broker As Process = Process.Start(New ProcessStartInfo("mosquitto", "-c """ & conf & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        Dim recibido As New Threading.ManualResetEvent(False)
        Dim texto As String = Nothing
        Try
            Threading.Thread.Sleep(500)
            Dim oyente As New uPLibrary.Networking.M2Mqtt.MqttClient("127.0.0.1", 17285, False, Nothing, Nothing, uPLibrary.Networking.M2Mqtt.MqttSslProtocols.None)
            oyente.Connect("oyente-conf", "", "")
            AddHandler oyente.MqttMsgPublishReceived, Sub(s, e)
                                                          texto = e.Topic & "=" & Text.Encoding.UTF8.GetString(e.Message)
                                                          recibido.Set()
                                                      End Sub
            oyente.Subscribe({"conf/prueba/pub"}, {0})
            EnUI(Sub()
                     RellenarComboComs_V2(main.cmbPuertos)
                     main.cmbPuertos.SelectedIndex = CType(main.cmbPuertos.DataSource, List(Of String)).IndexOf("MQTT")
                     main.txtMqttTopic.Text = "conf/prueba"
                     MontarCadenasMQTT()
                     main.txtConMQTT_Direccion.Text = "127.0.0.1"
                     main.nudConMQTT_Puerto.Value = 17285
                     Mensajes.Clear()
                     main.btnConMQTTConectar.PerformClick()
                     Assert.True(mvarConectadoxMQTT)
                     fInformacion.txtPrPublishOut.Text = "ping desde informacion"
                     ' The publish button stays hidden (Visible=False in the designer): its handler is called as a click would.
                     GetType(frmInformacion).GetMethod("BtnPrPublish_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fInformacion, {fInformacion.btnPrPublish, EventArgs.Empty})
                 End Sub)
            Assert.True(recibido.WaitOne(5000))
            Assert.Equal("conf/prueba/pub=ping desde informacion", texto)
            oyente.Disconnect()
        Finally
            EnUI(Sub()
                     If mvarConectadoxMQTT Then main.btnConMQTTConectar.PerformClick()
                 End Sub)
            broker.Kill()
            broker.WaitForExit()
            IO.File.Delete(conf)
        End Try
    End Sub

    <Fact>
    Public Sub ElegirCuerpoRenombraLaBalizaYLaPotenciaDeSectorSeSuma()
        Dim f As frmConfiguracion = PaginaPro()
        EnUI(Sub()
                 f.cmbConfProColor.SelectedIndex = 0
                 f.cmbConfProDivergencia.SelectedItem = "8"
                 f.cmbConfProPanelesSolares.SelectedIndex = 2
                 Assert.Equal("M", Programa().txtMainPaneles.Text)
                 Assert.Equal("(MCL)", f.lblTipoBaliza.Text)
                 f.cmbConfProPanelesSolares.SelectedIndex = 4
                 Assert.Equal("MBL", Programa().txtMainPaneles.Text)
                 Assert.Equal("(MBL)", f.lblTipoBaliza.Text)
                 f.nudSecPotenciaLedBlanco.Value = 3
                 Assert.Equal(3D, f.nudProPotenciaNominal.Value)
                 f.nudSecPotenciaLedBlanco.Value = 0
                 f.cmbConfProPanelesSolares.SelectedIndex = 0
             End Sub)
    End Sub

End Class
