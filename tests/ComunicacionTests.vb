''' <summary>
''' The communications page (frmComunicacion) and the sub-screens it hosts: the telecontrol channel chosen,
''' its settings written to the beacon stand-in and read back, the AIS status refresh and the refused channel.
''' </summary>
Public Class ComunicacionTests

    Private Shared Sub ElegirCanal(canal As Integer)
        Programa().btnComunicacion.PerformClick()
        fComunicacion.cmbComPuertoTelemando.SelectedIndex = canal
        ' The chosen channel's screen is on the second tab, which the user opens.
        If fComunicacion.tabControl.TabPages(1).TabVisible Then fComunicacion.tabControl.SelectedTab = fComunicacion.tabComExtra
        Application.DoEvents()
    End Sub

    ''' <summary>The writable configuration, with the body, colour and divergence the range adjustment needs, and the range adjusted.</summary>
    Private Shared Sub ConfiguracionEscribible()
        EnUI(Sub() Programa().btnRitmos.PerformClick())
        Dispositivo.ConfiguracionEscribible()
        EnUI(Sub()
                 fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = If(mvarTipoBaliza = TIPO_BALIZA.MF20, 0, 4)
                 fConfiguracion.cmbConfProColor.SelectedIndex = 0
                 fConfiguracion.cmbConfProDivergencia.SelectedItem = "5"
                 fRitmos.btnRitmoAjusteAlcance.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub CadaCanalMuestraSuSubpantalla()
        Programa()
        EnUI(Sub()
                 Dim esperado = {Nothing, fComunicacion.pnlComAIS, fComunicacion.pnlComGSM, fComunicacion.pnlComIRIDIUM, fComunicacion.pnlComRADIO, fComunicacion.pnlComGSM, fComunicacion.pnlComIOT, fComunicacion.pnlComMODBUS}
                 Dim subpantalla As Form() = {Nothing, Nothing, fGSM, fIridium, fRadio, fGSM, fIOT, fModbus}
                 For canal As Integer = 1 To 7
                     ElegirCanal(canal)
                     Assert.True(esperado(canal).Visible, "canal " & canal)
                     If subpantalla(canal) IsNot Nothing Then Assert.True(subpantalla(canal).Visible AndAlso subpantalla(canal).Parent Is esperado(canal), "canal " & canal)
                 Next
                 ElegirCanal(0)
                 Assert.False(fComunicacion.tabControl.TabPages(1).TabVisible)
                 Assert.False(fComunicacion.pnlComMODBUS.Visible)
             End Sub)
    End Sub

    ''' <summary>
    ''' A channel's round trip in each family given (port puerto + family), as a user makes it: the blank stand-in read,
    ''' the channel chosen and the settings of its sub-screen made, the configuration written, the settings put back to
    ''' what the page held before (a freshly started program's), then read: the channel and every setting come back,
    ''' and the read shows only its own message. Settings go as control and value: a String is its text, a Boolean its
    ''' tick, an Integer its item and a Decimal or Date its value. The page is given back what it held. With pro, in the
    ''' PRO mode (RitmosTests.EnModoPro).
    ''' </summary>
    Private Shared Sub IdaYVuelta(familias As Integer(), puerto As Integer, canal As Integer, ajustes As Func(Of Integer, Object()), Optional pro As Boolean = False)
        Dim main As frmMain = Programa()
        For Each tipo In familias
            Dispositivo.Familia(tipo)
            Dispositivo.Conectar(If(tipo = 4, "MF20", "360"), puerto + tipo)
            Try
                If pro Then RitmosTests.EnModoPro(Sub() UnaVuelta(main, tipo, canal, ajustes)) Else UnaVuelta(main, tipo, canal, ajustes)
            Finally
                Dispositivo.Desconectar()
                EnUI(Sub() ElegirCanal(0))
                Dispositivo.Familia(1)
            End Try
        Next
    End Sub

    ''' <summary>The round trip of IdaYVuelta in one family, the beacon joined.</summary>
    Private Shared Sub UnaVuelta(main As frmMain, tipo As Integer, canal As Integer, ajustes As Func(Of Integer, Object()))
        EnUI(Sub()
                 main.btnLeerBaliza.PerformClick()
                 ElegirCanal(canal)
             End Sub)
        ' Taken with the channel's sub-screen shown, where the user makes them.
        Dim pares As Object() = EnUI(Function() ajustes(tipo))
        Dim controles = Enumerable.Range(0, pares.Length \ 2).Select(Function(i) CType(pares(2 * i), Control)).ToArray()
        Dim propiedad = Function(i As Integer) If(TypeOf pares(2 * i + 1) Is String, "Text", If(TypeOf pares(2 * i + 1) Is Boolean, "Checked", If(TypeOf pares(2 * i + 1) Is Integer, "SelectedIndex", "Value")))
        Dim valores = Function() EnUI(Function() controles.Select(Function(c, i) c.Name & "=" & CStr(CallByName(c, propiedad(i), CallType.Get))).ToArray())
        Dim poner = Sub(v As Object()) EnUI(Sub()
                                                For i = 0 To controles.Length - 1
                                                    CallByName(controles(i), propiedad(i), CallType.Let, v(i))
                                                Next
                                            End Sub)
        Dim antes As Object() = Nothing
        Try
            ConfiguracionEscribible()
            antes = EnUI(Function() controles.Select(Function(c, i) CallByName(c, propiedad(i), CallType.Get)).ToArray())
            poner(Enumerable.Range(0, controles.Length).Select(Function(i) pares(2 * i + 1)).ToArray())
            Dim esperado = valores()
            Mensajes.Clear()
            EnUI(Sub() main.btnEscribirBaliza.PerformClick())
            Assert.Contains(mvarCadenaTraduccion(422), Mensajes)
            poner(antes)
            Mensajes.Clear()
            EnUI(Sub() main.btnLeerBaliza.PerformClick())
            ' Apart from the rhythm page's own checks: the personal rhythm rows the blank stand-in never held (452).
            Assert.Equal({mvarCadenaTraduccion(444)}, Mensajes.Where(Function(m) Not m.StartsWith(mvarCadenaTraduccion(452))))
            Assert.Equal(canal, EnUI(Function() fComunicacion.cmbComPuertoTelemando.SelectedIndex))
            Assert.Equal(esperado, valores())
        Finally
            If antes IsNot Nothing Then poner(antes)
        End Try
    End Sub

    ''' <summary>
    ''' The channel's password, set on the 360 only: on the MF20 the same bytes (19344) are the password its IP link asks
    ''' for, so the read after it would need it typed in the connection panel.
    ''' </summary>
    Private Shared Function Clave(tipo As Integer, control As Control, texto As String) As Object()
        Return If(tipo = 1, {control, texto}, {})
    End Function

    ''' <summary>
    ''' AIS, in both families and in the PRO mode, which writes the AIS type too: on, message 6 and its type, the lighting
    ''' zone, the inputs and, on the MF20, the station.
    ''' </summary>
    <Fact>
    Public Sub ElAisSeEscribeYSeLee()
        IdaYVuelta({1, 4}, 19310, 1, Function(tipo) New Object() {
            fComunicacion.chkAISactivado, True, fComunicacion.chkComMsg6, True, fComunicacion.cmbComAisTipoMsg6s, 1,
            fComunicacion.cmbComAisTipoAIS_ReadOnly, 2,
            fComunicacion.chkComZonaBalizaje, True,
            fComunicacion.cmbAisExt1_Funcionalidad, 1, fComunicacion.cmbAisExt1_Modo, 1, fComunicacion.nudAisExt1_Temp, 25.5D,
            fComunicacion.nudAisExt1_TempMinutos, 37D, fComunicacion.txtAisExt1_Nombre, "PUERTA",
            fComunicacion.cmbAisExt3_Funcionalidad, 2, fComunicacion.nudAisExt3_Temp, 3.2D, fComunicacion.txtAisExt3_Nombre, "TAPA"}.
            Concat(If(tipo = 4, {fComunicacion.nudAisNumEstacion, 1234D}, {})).ToArray(), True)
    End Sub

    ''' <summary>GSM, on the 360 (the MF20's firmware lacks it): module, inputs, station, SMS, ON/OFF, SIM, GPRS, a recipient and a state.</summary>
    <Fact>
    Public Sub ElGsmSeEscribeYSeLee()
        IdaYVuelta({1}, 19320, 2, Function(tipo) {
            fGSM.cmbGsmHardwardPeriferico, 1, fGSM.nudGsmCantidadSmsDia, 12D, fGSM.txtGsmPass, "CLAVE7", fGSM.cmbGsmFrecuenciaSmsDia, 3,
            fGSM.cmbGsmExt1_Funcionalidad, 1, fGSM.cmbGsmExt1_Modo, 1, fGSM.nudGsmExt1_Temp, 41.5D, fGSM.nudAisExt1_TempMinutos, 9D,
            fGSM.cmbGsmExt1_Nombre, "PUERTA", fGSM.cmbGsmExt2_Funcionalidad, 2, fGSM.cmbGsmExt2_Nombre, "BOMBA",
            fGSM.nudGsmNumEstacion, 321D, fGSM.nudGsmON, 15D, fGSM.nudGsmOFF, 45D, fGSM.txtGsmPIN, "1234", fGSM.txtGsmPUK, "12345678",
            fGSM.txtGsmAPN, "internet", fGSM.txtGsmUsuarioGPRS, "usuario", fGSM.txtGsmPassGPRS, "secreto",
            fGSM.txtGsmDestNombre1, "PATRON", fGSM.txtGsmDestDesc1, "Capitania", fGSM.txtGsmDestNum1, "600123456",
            fGSM.chkGsmDest1, True, fGSM.txtGsmDestNombre3, "GUARDIA", fGSM.txtGsmDestNum3, "600654321", fGSM.chkGsmDest3, True,
            fGSM.chkGsmEstado4, True})
    End Sub

    ''' <summary>
    ''' Iridium, in both families and in the PRO mode, which writes the telecontrol's password, ON/OFF, SBD frequency and
    ''' end of service too: module, SBD a day, the inputs and their names, the station.
    ''' </summary>
    <Fact>
    Public Sub ElIridiumSeEscribeYSeLee()
        IdaYVuelta({1, 4}, 19330, 3, Function(tipo) New Object() {
            fIridium.cmbIridiumHardwardPeriferico, 1, fIridium.nudIridiumCantidadSbdDia, 6D, fIridium.nudIridiumNumEstacion, 4321D,
            fIridium.cmbIridiumExt1_Funcionalidad, 1, fIridium.cmbIridiumExt1_Modo, 1, fIridium.nudIridiumExt1_Temp, 12.5D,
            fIridium.nudAisExt1_TempMinutos, 20D, fIridium.txtAisExt1_Nombre, "PUERTA",
            fIridium.cmbIridiumExt2_Funcionalidad, 2, fIridium.nudIridiumExt2_Temp, 60D, fIridium.txtAisExt2_Nombre, "TEMPERATURA",
            fIridium.cmbIridiumMonitoreoTelecontrol, 1, fIridium.nudIridiumON, 12D, fIridium.nudIridiumOFF, 34D,
            fIridium.cmbIridiumFrecuenciaSbdDia, 2, fIridium.dtpIridium_FechaFinServicio, #5/17/2031#}.
            Concat(Clave(tipo, fIridium.txtIridiumPassTelemando, "IRIDIO")).ToArray(), True)
    End Sub

    ''' <summary>
    ''' The GSM sub-screen's GPRS server, in the PRO mode that shows its box: the GSM channel on the 360 and the 4G one on
    ''' the MF20 (which lacks GSM).
    ''' </summary>
    <Fact>
    Public Sub ElServidorGprsSeEscribeYSeLee()
        Dim servidor = Function(tipo As Integer)
                           Assert.True(fGSM.gboxGsmPRO.Visible)
                           Return New Object() {fGSM.txtGsmPIN, "1234", fGSM.txtGsmPUK, "12345678", fGSM.txtGsmIPservidorGPRS, "10.20.30.40", fGSM.nudGsmPuertoGprs, 5050D}
                       End Function
        IdaYVuelta({1}, 19390, 2, servidor, True)
        IdaYVuelta({4}, 19390, 5, servidor, True)
    End Sub

    ''' <summary>Radio, on the 360 (the MF20 refuses it): module, inputs and names, station, PIN and the coordinator's settings.</summary>
    <Fact>
    Public Sub LaRadioSeEscribeYSeLee()
        IdaYVuelta({1}, 19340, 4, Function(tipo) {
            fRadio.cmbRadioHardwardPeriferico, 1, fRadio.cmbRadioExt1_Funcionalidad, 1, fRadio.cmbRadioExt1_Modo, 1,
            fRadio.nudRadioExt1_Temp, 7.5D, fRadio.nudAisExt1_TempMinutos, 15D, fRadio.cmbRadioExt1_Nombre, "PUERTA",
            fRadio.nudRadioNumEstacion, 77D, fRadio.txtRadioPIN, "4321", fRadio.cmbRadioPotencia, 3, fRadio.nudRadioIdRadio, 12D,
            fRadio.nudRadioIdRed, 200D, fRadio.nudRadioMinutosSinConexionCoord, 30D, fRadio.nudRadioTiempoReset, 6D})
    End Sub

    ''' <summary>4G, in both families: the GSM sub-screen's module, an input and its name, station, ON/OFF, SIM, APN and a recipient.</summary>
    <Fact>
    Public Sub El4GSeEscribeYSeLee()
        IdaYVuelta({1, 4}, 19350, 5, Function(tipo) Clave(tipo, fGSM.txtGsmPass, "CLAVE4G").Concat({
            fGSM.cmbGsmHardwardPeriferico, 1, fGSM.cmbGsmExt3_Funcionalidad, 1, fGSM.cmbGsmExt3_Modo, 1, fGSM.nudGsmExt3_Temp, 18D,
            fGSM.nudAisExt3_TempMinutos, 5D, fGSM.cmbGsmExt3_Nombre, "ALARMA", fGSM.nudGsmNumEstacion, 654D, fGSM.nudGsmON, 10D,
            fGSM.nudGsmOFF, 50D, fGSM.txtGsmPIN, "4321", fGSM.txtGsmPUK, "87654321", fGSM.txtGsmAPN, "lte.apn", fGSM.chkGsmDest2, True,
            fGSM.txtGsmDestNum2, "611222333"}).ToArray())
    End Sub

    ''' <summary>IoT, in both families: module, inputs and names, station, status frequency, ON/OFF, SIM and the APN's settings.</summary>
    <Fact>
    Public Sub ElIotSeEscribeYSeLee()
        IdaYVuelta({1, 4}, 19360, 6, Function(tipo) New Object() {
            fIOT.cmbGsmHardwardPeriferico, 2, fIOT.cmbGsmExt2_Funcionalidad, 1, fIOT.cmbGsmExt2_Modo, 1,
            fIOT.nudGsmExt2_Temp, 33.3D, fIOT.nudAisExt2_TempMinutos, 8D, fIOT.cmbGsmExt2_Nombre, "NIVEL", fIOT.nudGsmNumEstacion, 999D,
            fIOT.nudGsmFrecuenciaTXstatus, 24D, fIOT.nudGsmON, 20D, fIOT.nudGsmOFF, 40D, fIOT.txtGsmPIN, "1234", fIOT.txtGsmPUK, "12345678",
            fIOT.txtGsmAPN, "iot.apn", fIOT.txtGsmUsuarioGPRS, "usuario", fIOT.txtGsmPassGPRS, "secreto", fIOT.cmbGsmAutenticarAPN, 2}.Concat(Clave(tipo, fIOT.txtGsmPass, "CLAVEIOT")).ToArray())
    End Sub

    ''' <summary>
    ''' IoT's technician tab, in both families and in the PRO mode that shows it: the server, its port, user and password,
    ''' the MQTT path and id, SSL, the power saving and its paging times.
    ''' </summary>
    <Fact>
    Public Sub LosCamposTecnicosDelIotSeEscribenYSeLeen()
        IdaYVuelta({1, 4}, 19380, 6, Function(tipo)
                                         Assert.True(fIOT.tabIOT_PRO.Visible)
                                         Return New Object() {fIOT.txtGsmPIN, "1234", fIOT.txtGsmPUK, "12345678",
            fIOT.txtGsmServ_Direccion, "mqtt.puerto.example", fIOT.nudGsmServ_Puerto, 8883D, fIOT.txtGsmServ_Usuario, "tecnico",
            fIOT.txtGsmServ_Password, "secreto", fIOT.txtGsmServ_RutaMQTT, "faros/bocana", fIOT.txtIdMQTT, "FARO17", fIOT.chkIotSSL, True,
            fIOT.rbtnIoT_Off, False, fIOT.rbtnIoT_Auto, True, fIOT.cmbIOTtiempoPag_eMTC, 3, fIOT.cmbIOTtiempoPag_IOT, 4, fIOT.cmbIOTtiempoDRX, 5}
                                     End Function, True)
    End Sub

    ''' <summary>Modbus, on the 360 (the MF20's channel 7 is its LAN): the two inputs and their names, the id and the serial line.</summary>
    <Fact>
    Public Sub ElModbusSeEscribeYSeLee()
        IdaYVuelta({1}, 19370, 7, Function(tipo) {
            fModbus.cmbModbusExt1_Funcionalidad, 1, fModbus.cmbModbusExt1_Modo, 1, fModbus.nudModbusExt1_Temp, 9.5D,
            fModbus.nudAisExt1_TempMinutos, 25D, fModbus.txtModbusExt1_Nombre, "PUERTA", fModbus.cmbModbusExt2_Funcionalidad, 2,
            fModbus.txtModbusExt2_Nombre, "CAUDAL", fModbus.nudIdModbus, 17D, fModbus.cmbModBus_Baudios, 2, fModbus.cmbModBus_Paridad, 1,
            fModbus.cmbModbus_StopBits, 1})
    End Sub

    <Fact>
    Public Sub RefrescarElEstadoAisRellenaSusCampos()
        Programa()
        Dispositivo.Conectar("360", 17310)
        Try
            EnUI(Sub()
                     ElegirCanal(1)
                     fComunicacion.txtComAisROE.Text = "x"
                     fComunicacion.txtComAisFw.Text = "x"
                     fComunicacion.txtComAisSn.Text = "x"
                     fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex = 2
                     Mensajes.Clear()
                     fComunicacion.btnRefrescarEstadoAIS_MCL.PerformClick()
                     ' The stand-in's AIS status (subcommand 10) is all zeros: ROE 0.0, no firmware or serial, type 0.
                     Assert.Contains(mvarCadenaTraduccion(446), Mensajes)
                     Assert.Equal(FormatNumber(0, 1), fComunicacion.txtComAisROE.Text)
                     Assert.Equal("", fComunicacion.txtComAisFw.Text)
                     Assert.Equal("", fComunicacion.txtComAisSn.Text)
                     Assert.Equal(0, fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
            EnUI(Sub() ElegirCanal(0))
        End Try
    End Sub

    ''' <summary>
    ''' The MF20's own settings (IR key and wake-up, an output's name, display and its language) go to the stand-in
    ''' and come back; the read passes the MF20 solar block (21013), whose blank-check adds its bytes.
    ''' </summary>
    <Fact>
    Public Sub LosAjustesPropiosDeLaMF20SeEscribenYSeLeen()
        Programa()
        Dispositivo.Conectar("MF20", 17330)
        Dispositivo.Familia(4)
        Try
            EnUI(Sub()
                     Programa().btnLeerBaliza.PerformClick()
                     ElegirCanal(8)
                 End Sub)
            ConfiguracionEscribible()
            Mensajes.Clear()
            EnUI(Sub()
                     fComunicacion.txtComIrPassMF20.Text = "4321"
                     fComunicacion.nudComIrWakeUpMF20.Value = 7
                     fComunicacion.txtMF20Out1_Nombre.Text = "SALIDA1"
                     fComunicacion.chkComDisplayActivo.Checked = True
                     fComunicacion.cmbComDisplayIdioma.SelectedIndex = 1
                     Programa().btnEscribirBaliza.PerformClick()
                 End Sub)
            Assert.Contains(mvarCadenaTraduccion(422), Mensajes)
            Mensajes.Clear()
            EnUI(Sub()
                     fComunicacion.txtComIrPassMF20.Text = "0"
                     fComunicacion.nudComIrWakeUpMF20.Value = 1
                     fComunicacion.txtMF20Out1_Nombre.Text = ""
                     fComunicacion.chkComDisplayActivo.Checked = False
                     fComunicacion.cmbComDisplayIdioma.SelectedIndex = 0
                     Programa().btnLeerBaliza.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(444), Mensajes)
                     Assert.Equal(8, fComunicacion.cmbComPuertoTelemando.SelectedIndex)
                     Assert.Equal("4321", fComunicacion.txtComIrPassMF20.Text)
                     Assert.Equal(7D, fComunicacion.nudComIrWakeUpMF20.Value)
                     Assert.Equal("SALIDA1", fComunicacion.txtMF20Out1_Nombre.Text)
                     Assert.True(fComunicacion.chkComDisplayActivo.Checked)
                     Assert.Equal(1, fComunicacion.cmbComDisplayIdioma.SelectedIndex)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
            EnUI(Sub() ElegirCanal(0))
            Dispositivo.Familia(1)
        End Try
    End Sub

    ''' <summary>
    ''' The MF20 (beacon type 4) refuses a channel its firmware lacks: radio needs firmware 1000, the stand-in
    ''' reports 8.05 in its WHO reply.
    ''' </summary>
    <Fact>
    Public Sub UnCanalQueElFirmwareNoAdmiteDaSuMensaje()
        Dim main As frmMain = Programa()
        Dispositivo.Familia(4)
        Dispositivo.Conectar("MF20", 17320)
        Try
            EnUI(Sub()
                     Assert.True(main.EnviarTrama_WHO())
                     Mensajes.Clear()
                     ElegirCanal(4)
                     Assert.Contains(mvarCadenaTraduccion(933).Replace("GPS", "Radio"), Mensajes)
                     Assert.Equal(0, fComunicacion.cmbComPuertoTelemando.SelectedIndex)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
            Dispositivo.Familia(1)
        End Try
    End Sub

    ''' <summary>The Bluetooth key box checks what is typed against the pattern the beacon asked for on connecting (PIN or password).</summary>
    <Fact>
    Public Sub UnaClaveBluetoothFueraDeSuPatronDaSuMensaje()
        Programa()
        EnUI(Sub()
                 ElegirCanal(0)
                 Try
                     Mensajes.Clear()
                     Verificar_TipoCadena_Bluetooth("PIN", "")
                     fComunicacion.txtComBluetoothPass.Text = "70000"
                     Assert.Contains(mvarCadenaTraduccion(1047), Mensajes)
                     Assert.Equal("65535", fComunicacion.txtComBluetoothPass.Text)
                     Mensajes.Clear()
                     Verificar_TipoCadena_Bluetooth("PASSWORD", "")
                     fComunicacion.txtComBluetoothPass.Text = "AB12!x"
                     Assert.Contains(mvarCadenaTraduccion(1038), Mensajes)
                 Finally
                     mvarCadenaValidacionBt = ""
                     fComunicacion.txtComBluetoothPass.Text = "0"
                 End Try
             End Sub)
    End Sub

End Class
