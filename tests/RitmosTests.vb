''' <summary>
''' frmRitmos (the RITMOS / POWER page) from the program's start: the tables shipped beside the
''' program, the standard table version, the rhythm choice, the range in miles or candelas and the
''' maximum range the lamp gives for a rhythm (360 family: body S, red, 5 degrees).
''' </summary>
Public Class RitmosTests

    ''' <summary>Picks the standard table version as the combo does and waits for the grid the fill thread queues.</summary>
    Private Shared Sub CargarVersion()
        EnUI(Sub()
                 fRitmos.dgvRitmos.Rows.Clear()
                 fRitmos.cmbRitmoVersionTabla.SelectedIndex = -1
                 fRitmos.cmbRitmoVersionTabla.SelectedIndex = 0
             End Sub)
        EsperarTablaDeRitmos()
    End Sub

    Private Shared Sub Llamar(metodo As String)
        GetType(frmRitmos).GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(fRitmos, {fRitmos, EventArgs.Empty})
    End Sub

    ''' <summary>Back to the 360 family; the grid the switch reloads is let finish before the next test.</summary>
    Private Shared Sub VolverA360()
        Dispositivo.Familia(1)
        Threading.Thread.Sleep(1000)
        EnUI(Sub() Application.DoEvents())
    End Sub

    Private Shared Sub Lampara360()
        fConfiguracion.nudConfProFpwm.Value = 1                               ' a read of the blank beacon leaves 0
        fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = 0
        fConfiguracion.cmbConfProColor.SelectedIndex = 2
        fConfiguracion.cmbConfProDivergencia.SelectedItem = "10"               ' the page's handler shows the filter
        fConfiguracion.cmbConfProDivergencia.SelectedItem = "5"
    End Sub

    <Fact>
    Public Sub LasTablasDeCalculoSeCarganAlArrancar()
        Programa()
        EnUI(Sub()
                 Assert.True(fRitmos.ComprobarExistenciaTablasCalculosRitmos())
                 Assert.Equal({1, 5, 15, 37, 77, 150, 277, 488, 835, 1393}, vCandelasEfectivasMin)
                 Assert.Equal(2300, vCandelasEfectivasMax.Last)
                 Assert.Equal(75, fRitmos.GetIoMaxBaliza(0, 2, "5"))          ' S, ROJO, 5 degrees
                 Assert.Equal(0, fRitmos.GetIoMaxBaliza(0, 0, "6"))           ' a combination the table lacks
             End Sub)
    End Sub

    <Fact>
    Public Sub ElegirLaVersionRecargaLaTablaDeRitmos()
        Programa()
        CargarVersion()
        EnUI(Sub()
                 Assert.Equal(18, fRitmos.dgvRitmos.RowCount)                  ' 6 personal + 12 standard
                 Assert.Equal("Pers Fl 6s", fRitmos.dgvRitmos("cNombre", 0).Value)
                 Assert.Equal("Fl 2s", fRitmos.dgvRitmos("cNombre", 6).Value)
                 Assert.Equal("0.50", fRitmos.dgvRitmos("cTdest", 8).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub ElegirRitmoPorNumeroYUnNumeroFueraDeLaTablaDaSuAviso()
        Dim main As frmMain = Programa()
        CargarVersion()
        EnUI(Sub()
                 main.btnRitmos.PerformClick()
                 fRitmos.nudRitmoSeleccionado.Value = 0
                 fRitmos.nudRitmoSeleccionado.Value = 9
                 Assert.True(fRitmos.dgvRitmos.Rows(8).Selected)
                 Assert.Equal(9D, fRitmos.nudRitmoSeleccionado2.Value)
                 Mensajes.Clear()
                 fRitmos.nudRitmoSeleccionado.Value = 40
                 Assert.Equal(18D, fRitmos.nudRitmoSeleccionado.Value)
             End Sub)
        Assert.Contains(Mensajes, Function(m) m.StartsWith(mvarCadenaTraduccion(451)))
    End Sub

    <Fact>
    Public Sub AlcanceEnMillasDaSusCandelasYAlReves()
        Programa()
        EnUI(Sub()
                 fRitmos.nudRitmoAlcanceMillas.Value = 0
                 fRitmos.nudRitmoAlcanceMillas.Value = 5
                 Assert.Equal(77D, fRitmos.nudRitmoAlcanceCandelas.Value)
                 fRitmos.nudRitmoAlcanceCandelas.Value = 300                  ' 277 <= 300 < 488
                 Assert.Equal(7D, fRitmos.nudRitmoAlcanceMillas.Value)
                 fRitmos.nudRitmoAlcanceCandelas.Value = 2300                 ' the top of the table
                 Assert.Equal(10D, fRitmos.nudRitmoAlcanceMillas.Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub AlcanceMaximoDelRitmoSaleDeLaLampara()
        Programa()
        CargarVersion()
        EnUI(Sub()
                 Lampara360()
                 fRitmos.nudRitmoSeleccionado.Value = 9                       ' Fl 4s: flash 0.5 s
                 fRitmos.nudRitmoAlcanceMillas.Value = 3
                 ' The designer leaves btnRitmoAjusteAlcance hidden (frmRitmos.TablaRitmosPopUp.Designer.vb:714) and nothing
                 ' shows it, so PerformClick does nothing: the handler it calls is called.
                 Llamar("BtnRitmoAjusteCandelas_Click")
                 ' IoMax 75 cd: 75 * 0.5 / (0.5 + 0.1) = 62.5, down to 62 cd, 4 miles
                 Assert.Equal(62D, fRitmos.nudRitmoAlcanceCandelas.Value)
                 Assert.Equal(4D, fRitmos.nudRitmoAlcanceMillas.Value)
             End Sub)
    End Sub

    ''' <summary>
    ''' Runs a job behind the logo password as its check leaves things on success (frmMain.BotonesMenu.vb:229-233: the mode, the
    ''' saved user type, Habilitar_Configuracion_PRO), entered after any family switch: the selector a switch goes
    ''' through takes the mode back from the saved type. PRO mode is left again as the logo's double-click does, which
    ''' saves the plain user type back.
    ''' </summary>
    Friend Shared Sub EnModoPro(a As Action)
        Dim main As frmMain = Programa()
        Dim estaba As Boolean = EnUI(Function() mvarModoUsuario = MODO_USUARIO.BASICO)
        Try
            If estaba Then EnUI(Sub()
                                    mvarModoUsuario = MODO_USUARIO.TELSAREX
                                    MySettings.TipoUsuario = CInt(mvarModoUsuario)
                                    MySettings.Save()
                                    TelemandosTests.Llamar(main, "Habilitar_Configuracion_PRO")
                                End Sub)
            a()
        Finally
            If estaba Then EnUI(Sub() GetType(frmMain).GetMethod("picLogoTELSAREX_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main.picLogoTelsarex, EventArgs.Empty}))
        End Try
    End Sub

    <Fact>
    Public Sub VerificarRitmo360PorFases()
        Programa()
        CargarVersion()
        EnModoPro(Sub()
                      EnUI(Sub()
                               Programa().btnRitmos.PerformClick()
                               Lampara360()
                               fRitmos.nudRitmoSeleccionado.Value = 9                 ' Fl 4s: flash 0.5 s, duty 12 %
                               fRitmos.nudRitmoAlcanceMillas.Value = 3
                               fRitmos.nudRitmoHorasPico.Value = 4
                               fRitmos.rtxtLogRitmos.Text = ""
                               Mensajes.Clear()
                               fRitmos.btnRitmosVerificar.PerformClick()
                               Assert.Equal(Color.Green, fRitmos.btnRitmosVerificar.Style.BackColor)
                               Assert.Contains(mvarCadenaTraduccion(346), Mensajes)
                               ' 15 cd: IoNecesaria 18 of 75 cd, PWM 24 %; generated 4 h * 5 W * 0.75 * 0.6 / 17.5 V
                               Assert.Equal("24", fRitmos.txtPowerPWM.Text)
                               Assert.Contains("= 0.5142857", fRitmos.rtxtLogRitmos.Text)
                               Assert.Contains("Se puede proceder a grabar la baliza.", fRitmos.rtxtLogRitmos.Text)
                           End Sub)
                  End Sub)
    End Sub

    <Fact>
    Public Sub VerificarRitmoMF20()
        Programa()
        Dispositivo.Familia(4)
        Try
            CargarVersion()
            EnModoPro(Sub()
                          EnUI(Sub()
                                   Programa().btnRitmos.PerformClick()
                                   fConfiguracion.nudConfProFpwm.Value = 1
                                   fConfiguracion.cmbConfProPanelesSolares.SelectedItem = "MBL160"
                                   fConfiguracion.cmbConfProColor.SelectedIndex = 2    ' red
                                   fConfiguracion.cmbConfProDivergencia.SelectedItem = "5"
                                   fRitmos.nudRitmoSeleccionado.Value = 9
                                   fRitmos.nudRitmoAlcanceMillas.Value = 5              ' 77 cd
                                   fRitmos.rtxtLogRitmos.Text = ""
                                   Mensajes.Clear()
                                   fRitmos.btnRitmosVerificar.PerformClick()
                                   Assert.Equal(Color.Green, fRitmos.btnRitmosVerificar.Style.BackColor)
                                   Assert.Contains(mvarCadenaTraduccion(346), Mensajes)
                                   ' 77 * 0.6 / 0.5 = 92.4 cd of 375: PWM 25 %, duty 12 %
                                   Assert.Contains("IoMaxima = 375 >= 92.4 = IoNecesaria => OK!!", fRitmos.rtxtLogRitmos.Text)
                                   Assert.Equal("25", fRitmos.txtLedPowerNocturno.Text)
                                   Assert.Equal("12", fRitmos.txtPowerMF20_3.Text)
                                   ' frmRitmosPanel raises its cancel flags on the default frmRitmos: the page itself.
                                   Assert.Same(Global.elnevo.My.MyProject.Forms.frmRitmos, fRitmos)
                               End Sub)
                      End Sub)
        Finally
            VolverA360()
        End Try
    End Sub

    ''' <summary>
    ''' An MF20 sector body (MBL400S, white sector 5 W, level 1, 5 degrees) checked night by night: the sector's 2300 cd
    ''' need 2760 cd of the 2400 its intensity-table row gives, frmRitmosPanel offers the adjustment (answered Next as a
    ''' user does) and the sector gets 2400 * 0.5 / 0.6 = 2000 cd, which then verifies. 70 cd need 84, a PWM of 3.5 %
    ''' that goes up to 4 %. The write's own check refuses a night mean past the body's thermal limit (MAX_DC_W 8 W).
    ''' </summary>
    <Fact>
    Public Sub VerificarSectoresMF20PorElPanelDeRitmos()
        Programa()
        Dispositivo.Familia(4)
        Dim paneles As Integer = 0
        Dim t As Timer = Nothing
        Try
            Dispositivo.Conectar("MF20", 17341)
            CargarVersion()
            EnModoPro(Sub()
                          EnUI(Sub()
                                   Programa().btnRitmos.PerformClick()
                                   t = New Timer With {.Interval = 100}
                                   AddHandler t.Tick, Sub()
                                                          Dim p As frmRitmosPanel = Application.OpenForms.OfType(Of frmRitmosPanel).FirstOrDefault(Function(x) x.Visible)
                                                          If p Is Nothing Then Return
                                                          paneles += 1
                                                          p.btnPopUp_PasoSiguiente.PerformClick()
                                                      End Sub
                                   t.Start()
                                   fConfiguracion.nudConfProFpwm.Value = 1
                                   fConfiguracion.cmbConfProPanelesSolares.SelectedItem = "MBL400S"   ' takes the sector colour
                                   fConfiguracion.nudSecPotenciaLedBlanco.Value = 5
                                   fRitmos.nudRitmoSeleccionado.Value = 9                              ' Fl 4s: flash 0.5 s
                                   fRitmos.nudRitmoHorasPico.Value = 4
                                   fRitmos.nudSecCd1_Nocturno.Value = 2300
                                   fRitmos.rtxtLogRitmos.Text = ""
                                   Mensajes.Clear()
                                   fRitmos.btnRitmosVerificar.PerformClick()
                                   Assert.Equal(1, paneles)
                                   Assert.Equal("2400", fConfiguracion.lblSecIoMaxBlanco.Text)
                                   Assert.Equal(2000D, fRitmos.nudSecCd1_Nocturno.Value)
                                   Assert.Contains("IoMaxima = 2400 >= 2400 = IoNecesaria => OK!!", fRitmos.rtxtLogRitmos.Text)
                                   Assert.Equal(Color.Green, fRitmos.btnRitmosVerificar.Style.BackColor)
                                   Assert.Contains(mvarCadenaTraduccion(346), Mensajes)
                                   fRitmos.nudSecCd1_Nocturno.Value = 70
                                   fRitmos.btnRitmosVerificar.PerformClick()
                                   Assert.Equal(4.0, stSectores.PWM_Blanco_Nocturno)
                                   ' 20 W white in Oc 4s (75 %) at 2000 cd: the write stops at its rhythm check.
                                   fConfiguracion.nudSecPotenciaLedBlanco.Value = 20
                                   fRitmos.nudRitmoSeleccionado.Value = 16
                                   fRitmos.nudSecCd1_Nocturno.Value = 2000
                                   Mensajes.Clear()
                                   Programa().btnEscribirBaliza.PerformClick()
                                   Assert.Equal({mvarCadenaTraduccion(1037) & " (" & mvarCadenaTraduccion(952) & ")", mvarCadenaTraduccion(421)}, Mensajes)
                                   fRitmos.nudSecCd1_Nocturno.Value = 0
                                   fConfiguracion.nudSecPotenciaLedBlanco.Value = 0
                                   fConfiguracion.cmbConfProPanelesSolares.SelectedItem = "MBL160"
                                   fConfiguracion.cmbConfProColor.SelectedIndex = 0
                                   fConfiguracion.cmbConfProDivergencia.SelectedItem = "5"
                               End Sub)
                      End Sub)
        Finally
            EnUI(Sub() t?.Dispose())
            Dispositivo.Desconectar()
            VolverA360()
        End Try
    End Sub

    <Fact>
    Public Sub FiltrarLosRitmosQueDaLaLamparaYMostrarTodos()
        Programa()
        CargarVersion()
        EnUI(Sub()
                 Programa().btnRitmos.PerformClick()
                 Lampara360()
                 fRitmos.nudRitmoAlcanceCandelas.Value = 60                   ' 75 / 60 = 1.25
                 fRitmos.btnRitmosFiltrarDestellos.PerformClick()

                 Assert.Equal(COLOR_INHABILITADO_TEXTO, fRitmos.dgvRitmos("cNombre", 12).Style.ForeColor)   ' 0.3 s: 1.33
                 Assert.Equal(COLOR_INHABILITADO_TEXTO, fRitmos.dgvRitmos("cNombre", 13).Style.ForeColor)   ' 0.2 s: 1.5
                 Assert.Equal(COLOR_AZUL_TELSAREX, fRitmos.dgvRitmos("cNombre", 8).Style.ForeColor)         ' 0.5 s: 1.2
                 fRitmos.btnRitmosMostrarTodosRitmos.PerformClick()
                 Assert.Equal(COLOR_AZUL_TELSAREX, fRitmos.dgvRitmos("cNombre", 13).Style.ForeColor)
             End Sub)
    End Sub

    <Fact>
    Public Sub PestanaPowerPowerBankYAtenuacion()
        Programa()
        EnUI(Sub()
                 Programa().btnRitmos.PerformClick()
                 fRitmos.tabControl.SelectedTab = fRitmos.tabRitmosPower
                 fRitmos.cmbPowerTipoPowerBank.SelectedIndex = 2                  ' M: 10 W in TablaPowerBanks
                 Assert.Equal("10", fRitmos.lblPowerPotenciaPowerBank.Text)
                 fRitmos.nudPowerAlBat_Atenuacion.Value = 20
                 Assert.True(fRitmos.chkPowerAlBat_Atenuacion.Checked)
                 fRitmos.chkPowerAlBat_Atenuacion.Checked = False
                 Assert.Equal(0D, fRitmos.nudPowerAlBat_Atenuacion.Value)
                 fRitmos.cmbPowerTipoPowerBank.SelectedIndex = 0
                 fRitmos.tabControl.SelectedTab = fRitmos.tabRitmosPrincipal
             End Sub)
    End Sub

    <Fact>
    Public Sub PestanaSolarMF20ConSuministroSolar()
        Programa()
        Dispositivo.Familia(4)
        Try
            CargarVersion()
            EnModoPro(Sub()
                          EnUI(Sub()
                                   Programa().btnRitmos.PerformClick()
                                   mvarCalculoSolar_PermitidoSegunFirmware = True     ' as a firmware 3.03+ reply leaves it
                                   mvarModificandoUsuario = True
                                   fConfiguracion.nudConfProFpwm.Value = 1
                                   fConfiguracion.cmbConfProPanelesSolares.SelectedItem = "MCL400P"
                                   fConfiguracion.cmbConfProColor.SelectedIndex = 2
                                   fConfiguracion.cmbConfProDivergencia.SelectedItem = "2"
                                   fRitmos.nudRitmoSeleccionado.Value = 9
                                   fRitmos.nudRitmoAlcanceMillas.Value = 5
                                   Dim antes As Integer = fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex
                                   fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 1
                                   fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0     ' SOLAR
                                   Assert.True(fRitmos.tabSolar.TabVisible)
                                   Assert.Equal(2.5D, fRitmos.nudMF20Solar_HorasPico.Value)   ' MCL400P defaults
                                   Assert.Equal(72D, fRitmos.nudMF20Solar_PotenciaSolar.Value)
                                   Assert.Equal(66D, fRitmos.nudMF20Solar_BateriaAh.Value)
                                   fRitmos.tabControl.SelectedTab = fRitmos.tabSolar
                                   Mensajes.Clear()
                                   fRitmos.btnRitmosVerificarSolar.PerformClick()
                                   ' MCL400P on solar supply: verified with the solar controller on (blue)
                                   Assert.Equal(CTE_COLOR_AZUL, CInt(fRitmos.btnRitmosVerificarSolar.Tag))
                                   Assert.True(mvarBalanceSolarHabilitado_PorUsuario)
                                   Assert.StartsWith("ALR = ", fRitmos.lblSobredimension.Text)
                                   ' The solar tab's N/S copies across to the rhythm tab's and asks for a new check, as its twins do.
                                   fRitmos.cmbMF20_Latitud.SelectedIndex = 1
                                   Assert.Equal(1, fRitmos.cmbLatitud.SelectedIndex)
                                   Assert.Equal(CTE_COLOR_ROJO, CInt(fRitmos.btnRitmosVerificarSolar.Tag))
                                   fRitmos.cmbMF20_Latitud.SelectedIndex = 0
                                   fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = If(antes = 0, 1, antes)
                                   fConfiguracion.nudConfProFpwm.Value = 1
                                   fConfiguracion.cmbConfProPanelesSolares.SelectedItem = "MBL160"
                                   fConfiguracion.cmbConfProDivergencia.SelectedItem = "5"
                                   fRitmos.tabControl.SelectedTab = fRitmos.tabRitmosPrincipal
                               End Sub)
                      End Sub)
        Finally
            VolverA360()
        End Try
    End Sub

    ''' <summary>Waits for what a beacon thread ends with.</summary>
    Private Shared Function Esperar(hecho As Func(Of Boolean)) As Boolean
        For i = 1 To 150
            If EnUI(hecho) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>The standard and personal tables, in each family the selector opens (the MF20's frames carry its own header).</summary>
    <Theory>
    <InlineData(1, "360", 18110)>
    <InlineData(4, "MF20", 19110)>
    Public Sub RitmosEscritosEnLaBalizaSeLeenIguales(tipo As Integer, modelo As String, puerto As Integer)
        Programa()
        Dispositivo.Familia(tipo)
        Try
            CargarVersion()
            EnModoPro(Sub()
                          EnUI(Sub() Programa().btnRitmos.PerformClick())
                          Dispositivo.Conectar(modelo, puerto)
                          Try
                              Dim tabla As Func(Of String) = Function() String.Join(";", Enumerable.Range(0, 18).Select(Function(r) String.Join(",", Enumerable.Range(1, 28).Select(Function(c) CStr(fRitmos.dgvRitmos(c, r).Value)))))
                              Dim escrita As String = EnUI(tabla)
                              ' A read pumps messages while it waits for the beacon, so a test call can land inside it, with the
                              ' grid half filled: the test looks at the grid once the read has ended.
                              Dim leyendo As Func(Of Boolean) = Function() New StackTrace().GetFrames().Any(Function(f) f.GetMethod().Name = "Lectura_Ritmos_DesdeDispositivo")
                              ' The standard table (PRO panel) written, then read back: the rows the beacon returns are the file's.
                              EnUI(Sub()
                                       Mensajes.Clear()
                                       fRitmos.btnRitmosEscribirRitimosEnDispositivo.PerformClick()
                                   End Sub)
                              Assert.True(Esperar(Function() Mensajes.Contains(mvarCadenaTraduccion(462))))
                              EnUI(Sub()
                                       fRitmos.dgvRitmos("cNombre", 8).Value = "Otro"
                                       Mensajes.Clear()
                                       fRitmos.btnRitmosLeerRitmosDeDispositivo.PerformClick()
                                   End Sub)
                              ' The shipped table is of version 2: the read fetches its 12 rows in use, none in error (452).
                              Assert.True(Esperar(Function() Not leyendo() AndAlso CStr(fRitmos.dgvRitmos("cNombre", 8).Value) <> "Otro"))
                              Assert.DoesNotContain(Mensajes, Function(m) m.StartsWith(mvarCadenaTraduccion(452)))
                              Assert.DoesNotContain(mvarCadenaTraduccion(480), Mensajes)
                              Assert.Equal(escrita, EnUI(tabla))
                              ' The personal rhythms (edit panel) written, changed here, and read back as written.
                              EnUI(Sub()
                                       fRitmos.btnRitmosPersonalesEdicion.PerformClick()
                                       Mensajes.Clear()
                                       fRitmos.btnRitmosPersonalesEscribirEnDispositivo.PerformClick()
                                   End Sub)
                              Assert.True(Esperar(Function() Mensajes.Contains(mvarCadenaTraduccion(461))))
                              EnUI(Sub()
                                       fRitmos.dgvRitmos("cNombre", 1).Value = "Otro"
                                       Mensajes.Clear()
                                       fRitmos.btnRitmosPersonalesLeerDeDispositivo.PerformClick()
                                   End Sub)
                              Assert.True(Esperar(Function() Not leyendo() AndAlso CStr(fRitmos.dgvRitmos("cNombre", 1).Value) <> "Otro"))
                              Assert.Equal(escrita, EnUI(tabla))
                              EnUI(Sub() fRitmos.btnCerrar2.PerformClick())
                          Finally
                              Dispositivo.Desconectar()
                          End Try
                      End Sub)
        Finally
            ' After the PRO mode is left: the selector it goes through takes the saved user type again.
            If tipo <> 1 Then VolverA360()
        End Try
    End Sub

End Class
