' Puts the configuration program's forms back to a blank state by writing fixed defaults into
' their controls: empty text, unchecked boxes, zero numbers and the first combo entry. With
' SoloPro = False it resets every form (communications, photocell, rhythms, GPS, Iridium, GSM,
' radio, LAN, Modbus, information, remote-control tests and the main form) and then the
' fConfiguracion block. With SoloPro = True it resets only the fConfiguracion block, the alarm
' threshold on fRitmos and two fInformacion fields. The single routine reads mvarTipoBaliza, so
' the beacon type should be set before calling it if the ageing factor must match.
Partial Module ModControles

#Region "Funciones Globales"
''' <summary>
''' Inicializamos todos los objetos del programa, tanto controles como variables, etc
''' </summary>
''' <remarks></remarks>
Public Sub Inicializar_Controles(Optional ByVal SoloPro As Boolean = False)

    ' Under this handler, any statement that raises an error is skipped and the next one runs.
    ' Examples are a combo with no items, a value outside a NumericUpDown's Minimum/Maximum or a
    ' failing text conversion. No error reaches the caller, and the control whose assignment
    ' failed keeps its previous value without any sign of it.
    On Error Resume Next


    ' False, the default, resets every form below. True jumps straight to the fConfiguracion
    ' section after End If, leaving the values on all the other forms as they are.
    If SoloPro = False Then

        'Inicializar todos los controles del programa
        With fComunicacion
            ' Bluetooth starts disabled with an empty password and zero wake-up and sleep times.
            ' Zero only takes effect if it lies within each NumericUpDown's allowed range.
            .chkComBluetoothActivo.Checked = False
            .txtComBluetoothPass.Text = ""
            .nudComBluetoothTiempoWakeUp.Value = 0
            .nudComBluetoothTiempoSleep.Value = 0
            .txtComIrdaPass.Text = ""
            .chkComDisplayActivo.Checked = False
            ' SelectedIndex = 0 picks the first entry of each list. It assumes the list already
            ' holds items; an empty list throws, and the set is skipped by the error handler.
            .cmbComDisplayIdioma.SelectedIndex = 0
            .cmbComPuertoTelemando.SelectedIndex = 0
            .cmbComModBus_Baudios.SelectedIndex = 0
            .cmbComModBus_Paridad.SelectedIndex = 0
            .cmbComModBus_StopBits.SelectedIndex = 0

            ' The read-only AIS type, the AIS switch and the 6-second message type are reset
            ' together, so AIS starts switched off.
            .cmbComAisTipoAIS_ReadOnly.SelectedIndex = 0
            .chkAISactivado.Checked = False
            .cmbComAisTipoMsg6s.SelectedIndex = 0

            ' The three AIS external channels each get function, mode and time reset to their
            ' first entry or zero, in no fixed channel order.
            .cmbAisExt1_Funcionalidad.SelectedIndex = 0
            .cmbAisExt1_Modo.SelectedIndex = 0
            .nudAisExt1_Temp.Value = 0
            .nudAisExt2_Temp.Value = 0
            .cmbAisExt2_Modo.SelectedIndex = 0
            .cmbAisExt2_Funcionalidad.SelectedIndex = 0
            .nudAisExt3_Temp.Value = 0
            .cmbAisExt3_Modo.SelectedIndex = 0
            .cmbAisExt3_Funcionalidad.SelectedIndex = 0

        End With

        ' Only the AIS channel names and minute timers live on fIridium. The Iridium settings
        ' themselves are reset in the later fIridium block.
        With fIridium
            .txtAisExt1_Nombre.Text = ""
            .nudAisExt1_TempMinutos.Value = 0
            .txtAisExt2_Nombre.Text = ""
            .nudAisExt2_TempMinutos.Value = 0
            .txtAisExt3_Nombre.Text = ""
            .nudAisExt3_TempMinutos.Value = 0
        End With

        With fFotocelula
            .cmbFotoModoFuncionamiento.SelectedIndex = 0
            ' The night threshold starts at 0 and the day threshold at 100, which are the two ends
            ' given to this pair of controls.
            .nudFotoUmbralNoche.Value = 0
            .nudFotoUmbralDia.Value = 100
            .nudFotoRetardoFotocelula.Value = 1
            .chkFotoHibernacion.Checked = False
            ' Both hibernation dates are built from the current clock year, so the start and end
            ' are the same day: January 1 of the year the routine runs.
            .dtpFotoHibernacion_FechaIni.Value = New DateTime(Now.Year, 1, 1)
            .dtpFotoHibernacion_FechaFin.Value = New DateTime(Now.Year, 1, 1)
            .chkFotoRelojAstronomico.Checked = False
            .nudFotoOffsetSeguridad.Value = 0
            .nudFotoAtenuacion.Value = 0
        End With

        With fRitmos

            ' Rhythm, range, peak-hours and latitude values all return to zero. Each value is only
            ' accepted if zero lies within that control's range.
            .nudRitmoSeleccionado.Value = 0
            .nudRitmoAlcanceMillas.Value = 0
            .nudRitmoAlcanceCandelas.Value = 0
            .nudRitmoHorasPico.Value = 0
            .nudRitmosLatitud.Value = 0
            .nudRitmoCeroActivado.Value = 0
            .cmbPowerTipoPowerBank.SelectedIndex = 0
            ' A label's Text receives the number 0, which VB converts implicitly to the string "0"
            ' instead of leaving the label blank.
            .lblPowerPotenciaPowerBank.Text = 0
            .nudPowerMaxConsumoLeds.Value = 0
            .nudPowerMinConsumoLeds.Value = 0
            ' The temperature alarm starts at 1 rather than 0.
            .nudPowerAlarmaTemperatura.Value = 1
            .nudPowerAlTemp_Atenuacion.Value = 0
            .nudPowerAlBat_Atenuacion.Value = 0
            .chkPowerAlBat_BT.Checked = False
            .chkPowerAlBat_GPS.Checked = False
            .chkPowerAlBat_Display.Checked = False
            .chkPowerAlBat_Comunicaciones.Checked = False

            .nudPowerRitmoSecundario.Value = 0

            .nudMF20Solar_HorasPico.Value = 0
            .nudMF20Solar_Latitud.Value = 0
            .cmbMF20_Latitud.SelectedIndex = 0
            .nudMF20Solar_PotenciaSolar.Value = 1
            .nudMF20Solar_BateriaAh.Value = 1
            ' The battery voltage combo selects index 1, the second entry, not the first. If the
            ' list has fewer than two items the set throws and is skipped.
            .cmbMF20Solar_TensionBateria.SelectedIndex = 1
            .nudMF20Solar_Vmpp.Value = 1
        End With


        ' Returns to fComunicacion to reset its two MF20 inputs and two outputs: type or function,
        ' mode, time and name for each, plus both input remanence values.
        With fComunicacion
            .cmbMF20In1_Tipo.SelectedIndex = 0
            .cmbMF20In1_Modo.SelectedIndex = 0
            .nudMF20In1_Temp.Value = 0
            .txtMF20In1_Nombre.Text = ""
            .cmbMF20In2_Tipo.SelectedIndex = 0
            .cmbMF20In2_Modo.SelectedIndex = 0
            .nudMF20In2_Temp.Value = 0
            .txtMF20In2_Nombre.Text = ""
            .cmbMF20Out1_Modo.SelectedIndex = 0
            .nudMF20Out1_Temp.Value = 0
            .cmbMF20Out1_Funcionalidad.SelectedIndex = 0
            .txtMF20Out1_Nombre.Text = ""
            .cmbMF20Out2_Modo.SelectedIndex = 0
            .nudMF20Out2_Temp.Value = 0
            .cmbMF20Out2_Funcionalidad.SelectedIndex = 0
            .txtMF20Out2_Nombre.Text = ""
            .nudMF20In1_Remanencia.Value = 0
            .nudMF20In2_Remanencia.Value = 0
        End With

        With fGPS
            .chkGpsActivarSincro.Checked = False
            .chkGpsActivarMonitoreo.Checked = False
            ' SelectedIndex = -1 clears the time-zone selection so no zone shows, unlike the other
            ' combos that select their first entry.
            .cmbGpsZonasHorarias.SelectedIndex = -1
            .nudGpsHorarioVeranoMesIni.Value = 0
            .nudGpsHorarioVeranoMesFin.Value = 0
            .nudGpsRadioBorneoMaximo.Value = 0
            .nudGpsOffsetSincronismo.Value = 0
            .txtGpsFechaHoraUTC.Text = ""
            .txtGpsFechaHoraLocal.Text = ""
            .txtGpsOrtoLocal.Text = ""
            .txtGpsOcasoLocal.Text = ""

            .lblGpsActualmenteEsHorarioVerano.Text = ""
            .txtGpsSatelitesEnUso.Text = ""
            .txtGpsCalidadGPS.Text = ""
            .txtGpsSatelitesDetectados.Text = ""
            ' Masked text boxes for theoretical latitude and longitude are emptied. Their
            ' hemisphere combos go back to the first entry.
            .mskGpsLatTeoricaGrados.Text = ""
            .mskGpsLatTeoricaMinutos.Text = ""
            .cmbGpsLatTeorica.SelectedIndex = 0
            .mskGpsLonTeoricaGrados.Text = ""
            .mskGpsLonTeoricaMinutos.Text = ""
            .cmbGpsLonTeorica.SelectedIndex = 0
            .txtGpsLatReal.Text = ""
            .txtGpsLonReal.Text = ""
            .txtGpsRadioBorneoCalculado.Text = ""
            .lblGpsActualmenteHayAlarmaRadioBorneo.Text = ""
        End With

        ' Iridium peripheral, monitoring, SBD frequency, passwords, the three external channels,
        ' ON/OFF times and station number are reset.
        With fIridium
            .cmbIridiumHardwardPeriferico.SelectedIndex = 0
            .cmbIridiumMonitoreoTelecontrol.SelectedIndex = 0
            .cmbIridiumFrecuenciaSbdDia.SelectedIndex = 0
            .nudIridiumCantidadSbdDia.Value = 0
            .txtIridiumPassTelemando.Text = ""
            .cmbIridiumExt1_Funcionalidad.SelectedIndex = 0
            .cmbIridiumExt1_Modo.SelectedIndex = 0
            .nudIridiumExt1_Temp.Value = 0
            .nudIridiumExt2_Temp.Value = 0
            .cmbIridiumExt2_Modo.SelectedIndex = 0
            .cmbIridiumExt2_Funcionalidad.SelectedIndex = 0
            .nudIridiumExt3_Temp.Value = 0
            .cmbIridiumExt3_Modo.SelectedIndex = 0
            .cmbIridiumExt3_Funcionalidad.SelectedIndex = 0
            .nudIridiumON.Value = 0
            .nudIridiumOFF.Value = 0
            .nudIridiumNumEstacion.Value = 0
        End With

        ' Covers ten destination rows and twelve status boxes. The statements are in text order
        ' (1, 10, 2, …), not numeric order, but the result is the same since every numbered
        ' control is cleared.
        With fGSM
            .chkGsmControl1.Checked = False
            .chkGsmControl2.Checked = False
            .chkGsmDest1.Checked = False
            .chkGsmDest10.Checked = False
            .chkGsmDest2.Checked = False
            .chkGsmDest3.Checked = False
            .chkGsmDest4.Checked = False
            .chkGsmDest5.Checked = False
            .chkGsmDest6.Checked = False
            .chkGsmDest7.Checked = False
            .chkGsmDest8.Checked = False
            .chkGsmDest9.Checked = False
            .chkGsmEstado1.Checked = False
            .chkGsmEstado10.Checked = False
            .chkGsmEstado11.Checked = False
            .chkGsmEstado12.Checked = False
            .chkGsmEstado2.Checked = False
            .chkGsmEstado3.Checked = False
            .chkGsmEstado4.Checked = False
            .chkGsmEstado5.Checked = False
            .chkGsmEstado6.Checked = False
            .chkGsmEstado7.Checked = False
            .chkGsmEstado8.Checked = False
            .chkGsmEstado9.Checked = False
            .cmbGsmExt1_Funcionalidad.SelectedIndex = 0
            .cmbGsmExt1_Modo.SelectedIndex = 0
            ' These are combo boxes whose Text is emptied, which clears the typed name without
            ' changing the item list.
            .cmbGsmExt1_Nombre.Text = ""
            .cmbGsmExt2_Funcionalidad.SelectedIndex = 0
            .cmbGsmExt2_Modo.SelectedIndex = 0
            .cmbGsmExt2_Nombre.Text = ""
            .cmbGsmExt3_Funcionalidad.SelectedIndex = 0
            .cmbGsmExt3_Modo.SelectedIndex = 0
            .cmbGsmExt3_Nombre.Text = ""
            .cmbGsmFrecuenciaSmsDia.SelectedIndex = 0
            .cmbGsmHardwardPeriferico.SelectedIndex = 0
            .nudGsmCantidadSmsDia.Value = 0
            .nudGsmExt1_Temp.Value = 0
            .nudGsmExt2_Temp.Value = 0
            .nudGsmExt3_Temp.Value = 0
            .nudGsmNumEstacion.Value = 0
            .nudGsmOFF.Value = 0
            .nudGsmON.Value = 0
            .nudGsmPuertoGprs.Value = 0
            .txtGsmAPN.Text = ""
            .txtGsmControlDest1.Text = ""
            .txtGsmControlDest2.Text = ""
            .txtGsmControlNombre1.Text = ""
            .txtGsmControlNombre2.Text = ""
            .txtGsmControlNum1.Text = ""
            .txtGsmControlNum2.Text = ""
            .txtGsmDestDesc1.Text = ""
            .txtGsmDestDesc10.Text = ""
            .txtGsmDestDesc2.Text = ""
            .txtGsmDestDesc3.Text = ""
            .txtGsmDestDesc4.Text = ""
            .txtGsmDestDesc5.Text = ""
            .txtGsmDestDesc6.Text = ""
            .txtGsmDestDesc7.Text = ""
            .txtGsmDestDesc8.Text = ""
            .txtGsmDestDesc9.Text = ""
            .txtGsmDestNombre1.Text = ""
            .txtGsmDestNombre10.Text = ""
            .txtGsmDestNombre2.Text = ""
            .txtGsmDestNombre3.Text = ""
            .txtGsmDestNombre4.Text = ""
            .txtGsmDestNombre5.Text = ""
            .txtGsmDestNombre6.Text = ""
            .txtGsmDestNombre7.Text = ""
            .txtGsmDestNombre8.Text = ""
            .txtGsmDestNombre9.Text = ""
            .txtGsmDestNum1.Text = ""
            .txtGsmDestNum10.Text = ""
            .txtGsmDestNum2.Text = ""
            .txtGsmDestNum3.Text = ""
            .txtGsmDestNum4.Text = ""
            .txtGsmDestNum5.Text = ""
            .txtGsmDestNum6.Text = ""
            .txtGsmDestNum7.Text = ""
            .txtGsmDestNum8.Text = ""
            .txtGsmDestNum9.Text = ""
            .txtGsmIPservidorGPRS.Text = ""
            .txtGsmPass.Text = ""
            .txtGsmPassGPRS.Text = ""
            .txtGsmPIN.Text = ""
            .txtGsmPUK.Text = ""
            .txtGsmUsuarioGPRS.Text = ""
        End With

        With fRadio
            .nudRadioIdRadio.Value = 0
            .nudRadioIdRed.Value = 0
            .cmbRadioPotencia.SelectedIndex = 0
            .nudRadioMinutosSinConexionCoord.Value = 0
            .cmbRadioExt1_Funcionalidad.SelectedIndex = 0
            .cmbRadioExt2_Funcionalidad.SelectedIndex = 0
            .cmbRadioExt3_Funcionalidad.SelectedIndex = 0
            .cmbRadioExt1_Modo.SelectedIndex = 0
            .cmbRadioExt2_Modo.SelectedIndex = 0
            .cmbRadioExt3_Modo.SelectedIndex = 0
            .nudRadioExt1_Temp.Value = 0
            .nudRadioExt2_Temp.Value = 0
            .nudRadioExt3_Temp.Value = 0
            .cmbRadioExt1_Nombre.Text = ""
            .cmbRadioExt2_Nombre.Text = ""
            .cmbRadioExt3_Nombre.Text = ""
            .nudRadioNumEstacion.Value = 0
            .nudRadioTiempoReset.Value = 0
            ' The PIN text box receives the number 1, implicitly converted to the text "1", so
            ' unlike the other password fields it does not start empty.
            .txtRadioPIN.Text = 1
            .cmbRadioHardwardPeriferico.SelectedIndex = 0
        End With

        With fLAN
            ' Client mode and static IP start selected. In a shared container, checking one radio
            ' button already unchecks its partner; the explicit False lines keep each pair
            ' opposite even if the buttons sit in separate containers.
            .rbtnLanClienteTCP.Checked = True
            .rbtnLanServidorTCP.Checked = False
            .rbtnLanIpEstatica.Checked = True
            .rbtnLanDHCP.Checked = False
            .txtLanClienteIP.Text = ""
            .nudLanClientePuerto.Value = 0
            .txtLanServidorIP.Text = ""
            .nudLanServidorPuerto.Value = 0
            .txtLanModulo_IP.Text = ""
            .txtLanModulo_Mascara.Text = ""
            .txtLanModulo_Gateway.Text = ""
            .txtLanModulo_Dns.Text = ""
            .txtLanPass.Text = ""
            .nudLanNumEstacion.Value = 0
            ' The status transmit frequency starts at 1, while keep-alive and the ports start at
            ' 0.
            .nudLanFrecuenciaTXstatus.Value = 1
            .nudLanKeepAlive.Value = 0
            .cmbLanModBus_Baudios.SelectedIndex = 0
            .cmbLanModBus_Paridad.SelectedIndex = 0
            .cmbLanModBus_StopBits.SelectedIndex = 0
        End With


        ' Resets the Modbus ID and sets the serial Modbus combos on fComunicacion to their first
        ' entries again. The end state is the same as after the first fComunicacion block.
        With fComunicacion
            .nudComIdModbus.Value = 0
            .cmbComModBus_Baudios.SelectedIndex = 0
            .cmbComModBus_Paridad.SelectedIndex = 0
            .cmbComModBus_StopBits.SelectedIndex = 0
        End With


        ' The separate Modbus form gets the same pattern: ID, serial parameters, and the three
        ' external channels' function, mode, time and name.
        With fModbus
            .nudIdModbus.Value = 0
            .cmbModBus_Baudios.SelectedIndex = 0
            .cmbModBus_Paridad.SelectedIndex = 0
            .cmbModbus_StopBits.SelectedIndex = 0
            .cmbModbusExt1_Funcionalidad.SelectedIndex = 0
            .cmbModbusExt2_Funcionalidad.SelectedIndex = 0
            .cmbModbusExt3_Funcionalidad.SelectedIndex = 0
            .cmbModbusExt1_Modo.SelectedIndex = 0
            .cmbModbusExt2_Modo.SelectedIndex = 0
            .cmbModbusExt3_Modo.SelectedIndex = 0
            .nudModbusExt1_Temp.Value = 0
            .nudModbusExt2_Temp.Value = 0
            .nudModbusExt3_Temp.Value = 0
            .txtModbusExt1_Nombre.Text = ""
            .txtModbusExt2_Nombre.Text = ""
            .txtModbusExt3_Nombre.Text = ""
        End With


        ' Every information field is cleared. txtInfoNombre and txtInfoAton are cleared again
        ' after End If, so they end up blank in both modes.
        With fInformacion
            .txtInfoNombre.Text = ""
            .txtInfoColor.Text = ""
            .txtInfoAlcanceMN.Text = ""
            .txtInfoAlcanceCd.Text = ""
            .txtInfoRitmo.Text = ""
            .txtInfoDivergencia.Text = ""
            .txtInfoBateriaAh.Text = ""
            .txtInfoVbat.Text = ""
            .txtInfoModoFotocelula.Text = ""
            .txtInfoRefModSolar.Text = ""
            .txtInfoNsBaliza.Text = ""
            .txtInfoPartNumber.Text = ""
            .txtInfoIDmodbus.Text = ""
            .lblInfoSensorImpacto.Text = ""
            .lblInfoSincronizacion.Text = ""
            .lblInfoMonitorizacion.Text = ""
            .lblInfoFechaMantenimiento.Text = ""
            .txtInfoAton.Text = ""
        End With

        With fTelemandos
            .txtTestTensionBateria.Text = ""
            .txtTestCorrienteLeds.Text = ""
            .txtTestCorrientePanelSolar.Text = ""
            .txtTestCorrienteAcumuladaAh.Text = ""
            .txtTestTemperatura.Text = ""
            .txtTestFotocelulaLux.Text = ""
            .txtPWMAplicadoLeds.Text = ""
            .lblFechaUltimaConfig.Text = ""
        End With


        ' Only the summary fields of the main form are blanked here; nothing else on it is
        ' touched.
        With frmMain
            'FORMULARIO MAIN
            .txtMainModoFotocelula.Text = ""
            .txtMainGpsActivo.Text = ""
            .txtMainBluetoothActivado.Text = ""
            .txtMainPaneles.Text = ""
            .txtMainDivergencia.Text = ""
            .txtMainIrdaActivado.Text = ""
            .txtMainColor.Text = ""
            .txtMainVbat.Text = ""
            .lblEmergencia.Text = ""
            .txtMainCargaPanel.Text = ""
        End With

        ' The minute timers for the AIS-named channels exist on several forms and are reset
        ' individually outside the With blocks. fModbus sets two of them.
        fIOT.nudAisExt1_TempMinutos.Value = 0
        fIOT.nudAisExt2_TempMinutos.Value = 0
        fIOT.nudAisExt3_TempMinutos.Value = 0

        fRadio.nudAisExt1_TempMinutos.Value = 0
        fRadio.nudAisExt2_TempMinutos.Value = 0
        fRadio.nudAisExt3_TempMinutos.Value = 0

        fGSM.nudAisExt1_TempMinutos.Value = 0
        fGSM.nudAisExt2_TempMinutos.Value = 0
        fGSM.nudAisExt3_TempMinutos.Value = 0

        fModbus.nudAisExt1_TempMinutos.Value = 0
        fModbus.nudAisExt2_TempMinutos.Value = 0

    End If

    ' Runs in both modes. The solar panel, colour and divergence combos are set to -1, so no item
    ' is selected until one is chosen.
    fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1
    fConfiguracion.cmbConfProColor.SelectedIndex = -1
    fConfiguracion.cmbConfProDivergencia.SelectedIndex = -1

    fConfiguracion.lblIoMaxima.Text = ""
    fConfiguracion.lblIoMinima.Text = ""

    fConfiguracion.chkConfConectorPowerBank.Checked = False
    ' The GPS sleep, wake-up, satellite, quality, displacement and ephemeris settings start at 1,
    ' not 0. A value below a control's Minimum would throw and be skipped.
    fConfiguracion.nudProMinutosSleepGps.Value = 1
    fConfiguracion.nudProMinutosWakeUpGps.Value = 1
    fConfiguracion.nudProMinSatelitesSincroGps.Value = 1
    fConfiguracion.nudProCalidadMinGps.Value = 1
    fConfiguracion.nudProMaxDesplazamientoMetros.Value = 1
    fConfiguracion.nudProTimeoutEfemerides.Value = 1
    fConfiguracion.nudProIrdaWakeUpMando.Value = 0
    fConfiguracion.nudConfNivel.Value = 1
    fConfiguracion.nudProTiempoAutoSleep.Value = 0
    fConfiguracion.nudProAlarmaBateriaON.Value = 0
    fConfiguracion.nudProAlarmaBateriaOFF.Value = 0
    fConfiguracion.txtProNsBaliza.Text = ""
    fConfiguracion.txtProPartNumber.Text = ""

    fConfiguracion.lblProPotenciaSolar.Text = ""
    fConfiguracion.lblProOrientacion.Text = ""
    fConfiguracion.lblProVmpp.Text = ""

    fConfiguracion.lblProTensionBaliza.Text = ""
    fConfiguracion.lblProPotenciaLed.Text = ""
    ' The ageing factor depends on the beacon type. Smart_VDR gets 0.75, smart_tensel 0.8 and any
    ' other type falls to the Else branch with 0.75. Each value goes through CorreccionDecimal,
    ' and the result is written to the control's Text, not its Value.
    If mvarTipoBaliza = eTipoBaliza.Smart_VDR Then
        fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(0.75)
    ElseIf mvarTipoBaliza = eTipoBaliza.smart_tensel Then
        fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(0.8)
    Else
        fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(0.75)
    End If

    ' Labels for the rhythm-23 status, range and effective current are blanked.
    fConfiguracion.lblProRitmo23Activo.Text = ""
    fConfiguracion.lblProRitmo23Alcance.Text = ""
    fConfiguracion.lblProRitmo23Iefectiva.Text = ""
    fConfiguracion.nudProAlPanelSolar.Value = 0
    fConfiguracion.nudProPanelSolarActivado.Value = 0
    fConfiguracion.nudProPanelSolarDesactivado.Value = 0
    fConfiguracion.nudProNumInstalacion.Value = 0
    fConfiguracion.nudProPotenciaNominal.Value = 0

    ' This threshold on fRitmos is reset in both modes, so SoloPro = True still sets it back to
    ' 35.
    fRitmos.nudPowerUmbralAlarma.Value = 35

    ' Runs in both modes, which is what clears these two information fields when SoloPro = True
    ' skips the full fInformacion block.
    fInformacion.txtInfoNombre.Text = ""
    fInformacion.txtInfoAton.Text = ""

End Sub

#End Region

End Module
