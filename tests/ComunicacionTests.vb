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
                 fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = If(mvarTipoBaliza = 4, 0, 4)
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

    ''' <summary>The external-input minutes on each sub-screen (channel) go to the beacon and come back into the same control.</summary>
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(6)>
    <InlineData(7)>
    Public Sub UnValorDeLaSubpantallaSeEscribeYSeLee(canal As Integer)
        Programa()
        Dispositivo.Conectar("360", 17300 + canal)
        Try
            ' Read first, as a user does (the write needs values a read puts in, and the channel read from the empty beacon is none), then choose the channel.
            Dim control As NumericUpDown = EnUI(Function()
                                                    Programa().btnLeerBaliza.PerformClick()
                                                    ElegirCanal(canal)
                                                    Return {fComunicacion.nudAisExt1_TempMinutos, fComunicacion.nudAisExt1_TempMinutos, fGSM.nudAisExt1_TempMinutos, fIridium.nudAisExt1_TempMinutos, fRadio.nudAisExt1_TempMinutos, Nothing, fIOT.nudAisExt1_TempMinutos, fModbus.nudAisExt1_TempMinutos}(canal)
                                                End Function)
            ConfiguracionEscribible()
            Mensajes.Clear()
            EnUI(Sub()
                     control.Value = 37
                     ' The SIM PIN a user types on the GSM and IoT screens (the empty beacon gave none).
                     fGSM.txtGsmPIN.Text = "1234"
                     fIOT.txtGsmPIN.Text = "1234"
                     fGSM.txtGsmPUK.Text = "12345678"
                     fIOT.txtGsmPUK.Text = "12345678"
                     Programa().btnEscribirBaliza.PerformClick()
                 End Sub)
            Assert.Contains(mvarCadenaTraduccion(422), Mensajes)
            Mensajes.Clear()
            EnUI(Sub()
                     control.Value = 5
                     Programa().btnLeerBaliza.PerformClick()
                 End Sub)
            EnUI(Sub() Assert.Equal(37D, control.Value))
        Finally
            Dispositivo.Desconectar()
            EnUI(Sub() ElegirCanal(0))
        End Try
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
