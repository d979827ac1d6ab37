' Sets the text colour of a fixed list of controls on several forms, including fComunicacion,
' fFotocelula, fRitmos, fGPS, fIridium, fIOT, fGSM, fRadio, fModbus, fLAN, fConfiguracion and
' fInformacion. Most controls are set to Color.Black, and every control whose name starts with chk
' is set to COLOR_AZUL_TELSAREX instead. One routine does all the work, and its SoloPro flag
' decides how much of the list runs. When the flag is False, every form is recoloured. When it is
' True, only the block after End If runs, which covers fConfiguracion, one fRitmos field and
' fInformacion. Nothing is read, kept or returned, and On Error Resume Next lets the run reach the
' end even if some assignments fail.
Partial Module ModControles


#Region "ForeColor Black"

    ''' <summary>
    ''' SoloPro defaults to False, so a call with no argument recolours every listed control.
    ''' Passing True limits the change to the shared block after End If. The routine keeps no state
    ''' of its own, so calling it again just writes the same colours again.
    ''' </summary>
    Sub Controles_ForeColor_Black(Optional ByVal SoloPro As Boolean = False)
        '------------------------------------------------------------------------------
        ' CAMBIA LA APARIENCIA (COLOR DE FUENTE) DE LOS CONTROLES DEL MF20 A COLOR NEGRO
        '------------------------------------------------------------------------------

        On Error Resume Next

        ' Everything from here to End If is skipped when SoloPro is True. Because of On Error
        ' Resume Next above, a control reference that throws loses only its own assignment, and
        ' the following lines still run, so one failing line cannot leave the later forms
        ' uncoloured.
        If SoloPro = False Then

            ' MODULO DE COMUNICACIONES COMUNES (fComunicacion)
            fComunicacion.chkComBluetoothActivo.ForeColor = COLOR_AZUL_TELSAREX
            ' Plain fields such as text boxes and numeric boxes take Color.Black through their own
            ' ForeColor. The chk control on the line before takes COLOR_AZUL_TELSAREX. That split
            ' between black and the blue constant holds for every chk control in the routine.
            fComunicacion.txtComBluetoothPass.ForeColor = Color.Black
            fComunicacion.nudComBluetoothTiempoWakeUp.ForeColor = Color.Black
            fComunicacion.nudComBluetoothTiempoSleep.ForeColor = Color.Black
            fComunicacion.txtComIrdaPass.ForeColor = Color.Black
            fComunicacion.chkComDisplayActivo.ForeColor = COLOR_AZUL_TELSAREX
            ' Controls named cmb are coloured through Style.ReadOnlyEditorStyle.ForeColor, so the
            ' value goes on that style object rather than on the control's own ForeColor. A new
            ' combo added to this list should use the same path as its siblings, or it will not
            ' match them.
            fComunicacion.cmbComDisplayIdioma.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.cmbComPuertoTelemando.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.nudComIdModbus.ForeColor = Color.Black
            fComunicacion.cmbComModBus_Baudios.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.cmbComModBus_Paridad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.cmbComModBus_StopBits.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' AIS INTERNO (fComunicacion)
            fComunicacion.cmbComAisTipoAIS_ReadOnly.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' In this group the chk controls keep the blue constant while the combos around them
            ' go black. Moving a control from one kind to the other therefore means moving it to
            ' the other colour line as well.
            fComunicacion.chkAISactivado.ForeColor = COLOR_AZUL_TELSAREX
            fComunicacion.chkComMsg21.ForeColor = COLOR_AZUL_TELSAREX
            fComunicacion.cmbComAisTipoMsg6s.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.chkComZonaBalizaje.ForeColor = COLOR_AZUL_TELSAREX

            ' AIS ERI ext1 (fComunicacion)
            fComunicacion.cmbAisExt1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' The three AIS ERI groups, Ext1, Ext2 and Ext3, colour the same five controls and
            ' differ only in the index in their names. Keeping the groups alike means editing all
            ' three together.
            fComunicacion.cmbAisExt1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.nudAisExt1_Temp.ForeColor = Color.Black
            fComunicacion.txtAisExt1_Nombre.ForeColor = Color.Black
            fComunicacion.nudAisExt1_TempMinutos.ForeColor = Color.Black
            ' AIS ERI ext2 (fComunicacion)
            fComunicacion.cmbAisExt2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.cmbAisExt2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.nudAisExt2_Temp.ForeColor = Color.Black
            fComunicacion.txtAisExt2_Nombre.ForeColor = Color.Black
            fComunicacion.nudAisExt2_TempMinutos.ForeColor = Color.Black
            ' AIS ERI ext3 (fComunicacion)
            fComunicacion.cmbAisExt3_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.cmbAisExt3_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.nudAisExt3_Temp.ForeColor = Color.Black
            fComunicacion.txtAisExt3_Nombre.ForeColor = Color.Black
            fComunicacion.nudAisExt3_TempMinutos.ForeColor = Color.Black

            ' FOTOCELULA (fFotocelula)
            fFotocelula.cmbFotoModoFuncionamiento.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' These fFotocelula controls are only touched when SoloPro is False, like every
            ' per-form group inside the If.
            fFotocelula.nudFotoUmbralNoche.ForeColor = Color.Black
            fFotocelula.nudFotoUmbralDia.ForeColor = Color.Black
            fFotocelula.nudFotoRetardoFotocelula.ForeColor = Color.Black
            fFotocelula.chkFotoHibernacion.ForeColor = COLOR_AZUL_TELSAREX
            ' Controls named dtp set Style.ForeColor directly. This is a third colouring path,
            ' alongside plain ForeColor and Style.ReadOnlyEditorStyle.ForeColor, and each control
            ' has to be written through the path its own line uses.
            fFotocelula.dtpFotoHibernacion_FechaIni.Style.ForeColor = Color.Black
            fFotocelula.dtpFotoHibernacion_FechaFin.Style.ForeColor = Color.Black
            fFotocelula.chkFotoRelojAstronomico.ForeColor = COLOR_AZUL_TELSAREX
            fFotocelula.nudFotoOffsetSeguridad.ForeColor = Color.Black
            fFotocelula.nudFotoAtenuacion.ForeColor = Color.Black
            fFotocelula.chkMF20_Standby.ForeColor = COLOR_AZUL_TELSAREX
            fFotocelula.cmbFotoMf20RelojAstronomico.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fFotocelula.dtpFotoMf20_Orto.Style.ForeColor = Color.Black
            fFotocelula.dtpFotoMf20_Ocaso.Style.ForeColor = Color.Black

            ' RITMOS DE DIFUSION (fRitmos)
            fRitmos.nudRitmoSeleccionado.ForeColor = Color.Black
            ' The day and night range fields recur further down with a 2 suffix. That second set
            ' is coloured the same way, so a change to one set is normally repeated for the other.
            fRitmos.nudRitmoAlcanceMillas.ForeColor = Color.Black
            fRitmos.nudRitmoAlcanceCandelas.ForeColor = Color.Black
            fRitmos.nudRitmoAlcanceMillas_diurno.ForeColor = Color.Black
            fRitmos.nudRitmoAlcanceCandelas_diurno.ForeColor = Color.Black
            fRitmos.nudRitmoHorasPico.ForeColor = Color.Black
            fRitmos.nudRitmosLatitud.ForeColor = Color.Black
            fRitmos.nudRitmoCeroActivado.ForeColor = Color.Black
            fRitmos.nudMF20Solar_HorasPico.ForeColor = Color.Black
            fRitmos.nudMF20Solar_Latitud.ForeColor = Color.Black
            ' cmbMF20_Latitud here and cmbLatitud further down are separate fRitmos combos. Each
            ' one goes through the Style.ReadOnlyEditorStyle path.
            fRitmos.cmbMF20_Latitud.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRitmos.nudMF20Solar_PotenciaSolar.ForeColor = Color.Black
            fRitmos.nudMF20Solar_BateriaAh.ForeColor = Color.Black
            fRitmos.cmbMF20Solar_TensionBateria.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRitmos.nudMF20Solar_Vmpp.ForeColor = Color.Black
            fRitmos.nudRitmoAlcanceMillas2.ForeColor = Color.Black
            fRitmos.nudRitmoAlcanceCandelas2.ForeColor = Color.Black
            fRitmos.nudRitmoAlcanceMillas_diurno2.ForeColor = Color.Black
            fRitmos.nudRitmoAlcanceCandelas_diurno2.ForeColor = Color.Black

            ' POWER (fRitmos)
            ' Pestaña Control (fRitmos)
            fRitmos.cmbPowerTipoPowerBank.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' Labels named lbl take Color.Black through plain ForeColor, the same path as the
            ' numeric and text fields, not the style path used by the combos.
            fRitmos.lblPowerPotenciaPowerBank.ForeColor = Color.Black
            fRitmos.nudPowerMaxConsumoLeds.ForeColor = Color.Black
            fRitmos.nudPowerMinConsumoLeds.ForeColor = Color.Black
            fRitmos.nudPowerAlarmaTemperatura.ForeColor = Color.Black
            fRitmos.cmbLatitud.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRitmos.nudPowerAlBat_Atenuacion.ForeColor = Color.Black
            ' The four chkPowerAlBat controls and chkPowerRitmoSecundario below all take the blue
            ' constant. The numeric fields between them stay black.
            fRitmos.chkPowerAlBat_BT.ForeColor = COLOR_AZUL_TELSAREX
            fRitmos.chkPowerAlBat_GPS.ForeColor = COLOR_AZUL_TELSAREX
            fRitmos.chkPowerAlBat_Display.ForeColor = COLOR_AZUL_TELSAREX
            fRitmos.chkPowerAlBat_Comunicaciones.ForeColor = COLOR_AZUL_TELSAREX
            fRitmos.nudPowerAlTemp_Atenuacion.ForeColor = Color.Black
            fRitmos.chkPowerRitmoSecundario.ForeColor = COLOR_AZUL_TELSAREX
            fRitmos.nudPowerRitmoSecundario.ForeColor = Color.Black
            fRitmos.cmbMF20_TipoBateria.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRitmos.cmbMF20_TipoAlimentacion.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRitmos.cmbMF20_NominalDCinput.Style.ReadOnlyEditorStyle.ForeColor = Color.Black

            ' Pestaña ritmos secundarios (fRitmos)
            ' Ritmo secundario 1 (fRitmos)
            fRitmos.nudSecCd1_Diurno.ForeColor = Color.Black
            ' Each secondary rhythm block, numbered 1 to 3, holds the same four numeric fields, Cd
            ' and Mn for day and night. All twelve are set to black.
            fRitmos.nudSecMn1_Diurno.ForeColor = Color.Black
            fRitmos.nudSecCd1_Nocturno.ForeColor = Color.Black
            fRitmos.nudSecMn1_Nocturno.ForeColor = Color.Black
            ' Ritmo secundario 2 (fRitmos)
            fRitmos.nudSecCd2_Diurno.ForeColor = Color.Black
            fRitmos.nudSecMn2_Diurno.ForeColor = Color.Black
            fRitmos.nudSecCd2_Nocturno.ForeColor = Color.Black
            fRitmos.nudSecMn2_Nocturno.ForeColor = Color.Black

            ' Ritmo secundario 3 (fRitmos)
            fRitmos.nudSecCd3_Diurno.ForeColor = Color.Black
            fRitmos.nudSecMn3_Diurno.ForeColor = Color.Black
            fRitmos.nudSecCd3_Nocturno.ForeColor = Color.Black
            fRitmos.nudSecMn3_Nocturno.ForeColor = Color.Black

            'MF20 - ENTRADAS Y DEMONIOS
            fComunicacion.cmbMF20In1_Tipo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' These MF20 input and output controls are on fComunicacion, even though they sit
            ' under their own heading, so they are gated by SoloPro = False like the other
            ' fComunicacion lines. Each input and output has a combo, a numeric field and a text
            ' field. The combos use the style path and the others use plain ForeColor.
            fComunicacion.cmbMF20In1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.nudMF20In1_Temp.ForeColor = Color.Black
            fComunicacion.txtMF20In1_Nombre.ForeColor = Color.Black
            fComunicacion.cmbMF20In2_Tipo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.cmbMF20In2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.nudMF20In2_Temp.ForeColor = Color.Black
            fComunicacion.txtMF20In2_Nombre.ForeColor = Color.Black
            fComunicacion.cmbMF20Out1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.nudMF20Out1_Temp.ForeColor = Color.Black
            fComunicacion.cmbMF20Out1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.txtMF20Out1_Nombre.ForeColor = Color.Black
            fComunicacion.cmbMF20Out2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.nudMF20Out2_Temp.ForeColor = Color.Black
            fComunicacion.cmbMF20Out2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.txtMF20Out2_Nombre.ForeColor = Color.Black
            fComunicacion.nudMF20In1_Remanencia.ForeColor = Color.Black
            fComunicacion.nudMF20In2_Remanencia.ForeColor = Color.Black
            fComunicacion.cmbMF20In1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fComunicacion.cmbMF20In2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black

            ' GPS (fGPS)
            fGPS.chkGpsActivarSincro.ForeColor = COLOR_AZUL_TELSAREX
            ' fGPS has two chk controls, and both take the blue constant. The rest of the group,
            ' including the two lbl controls, takes Color.Black.
            fGPS.chkGpsActivarMonitoreo.ForeColor = COLOR_AZUL_TELSAREX
            fGPS.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGPS.nudGpsHorarioVeranoMesIni.ForeColor = Color.Black
            fGPS.nudGpsHorarioVeranoMesFin.ForeColor = Color.Black
            fGPS.nudGpsRadioBorneoMaximo.ForeColor = Color.Black
            fGPS.nudGpsOffsetSincronismo.ForeColor = Color.Black
            ' nudMF20SalidaSincronismo is written here and again in the SINCRONISMO group below.
            ' Both writes store Color.Black, so the control ends with the same colour whichever
            ' line runs last.
            fGPS.nudMF20SalidaSincronismo.ForeColor = Color.Black
            fGPS.txtGpsFechaHoraUTC.ForeColor = Color.Black
            fGPS.txtGpsFechaHoraLocal.ForeColor = Color.Black
            fGPS.txtGpsOrtoLocal.ForeColor = Color.Black
            fGPS.txtGpsOcasoLocal.ForeColor = Color.Black
            fGPS.lblGpsActualmenteEsHorarioVerano.ForeColor = Color.Black
            fGPS.txtGpsSatelitesEnUso.ForeColor = Color.Black
            fGPS.txtGpsCalidadGPS.ForeColor = Color.Black
            fGPS.txtGpsSatelitesDetectados.ForeColor = Color.Black
            ' The latitude and longitude fields named msk use plain ForeColor. The cmb combo
            ' beside each degree and minute pair uses the style path.
            fGPS.mskGpsLatTeoricaGrados.ForeColor = Color.Black
            fGPS.mskGpsLatTeoricaMinutos.ForeColor = Color.Black
            fGPS.cmbGpsLatTeorica.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGPS.mskGpsLonTeoricaGrados.ForeColor = Color.Black
            fGPS.mskGpsLonTeoricaMinutos.ForeColor = Color.Black
            fGPS.cmbGpsLonTeorica.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGPS.txtGpsLatReal.ForeColor = Color.Black
            fGPS.txtGpsLonReal.ForeColor = Color.Black
            fGPS.txtGpsRadioBorneoCalculado.ForeColor = Color.Black
            fGPS.lblGpsActualmenteHayAlarmaRadioBorneo.ForeColor = Color.Black

            ' SINCRONISMO (fGPS)
            fGPS.cmbMF20_SincroIn.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' The synchronism combos use the style path. The two numeric fields in this group use
            ' plain ForeColor.
            fGPS.cmbMF20_SincroOut.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGPS.cmbMF20_Sincro_flanco.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGPS.cmbMF20_Sincro_estado_reposo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGPS.nudMF20OffsetSincronismo.ForeColor = Color.Black
            fGPS.nudMF20SalidaSincronismo.ForeColor = Color.Black
            fGPS.cmbGpsPosicion.Style.ReadOnlyEditorStyle.ForeColor = Color.Black

            ' IRIDIUM (fIridium)
            fIridium.cmbIridiumHardwardPeriferico.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' The fIridium combos use the style path. Its numeric, text and dtp controls use plain
            ' ForeColor, or Style.ForeColor for the dtp one.
            fIridium.cmbIridiumMonitoreoTelecontrol.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIridium.cmbIridiumFrecuenciaSbdDia.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIridium.nudIridiumCantidadSbdDia.ForeColor = Color.Black
            fIridium.txtIridiumPassTelemando.ForeColor = Color.Black
            fIridium.cmbIridiumExt1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIridium.cmbIridiumExt1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIridium.nudIridiumExt1_Temp.ForeColor = Color.Black
            fIridium.nudIridiumExt2_Temp.ForeColor = Color.Black
            fIridium.cmbIridiumExt2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIridium.cmbIridiumExt2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIridium.nudIridiumExt3_Temp.ForeColor = Color.Black
            fIridium.cmbIridiumExt3_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIridium.cmbIridiumExt3_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIridium.dtpIridium_FechaFinServicio.Style.ForeColor = Color.Black
            fIridium.nudIridiumON.ForeColor = Color.Black
            fIridium.nudIridiumOFF.ForeColor = Color.Black
            fIridium.nudIridiumNumEstacion.ForeColor = Color.Black
            ' These AIS-named text and minute fields belong to fIridium itself and are separate
            ' from the same-named controls on fComunicacion, so each form's copy needs its own
            ' line. The same pattern recurs on fIOT, fGSM, fRadio and fModbus.
            fIridium.txtAisExt1_Nombre.ForeColor = Color.Black
            fIridium.nudAisExt1_TempMinutos.ForeColor = Color.Black
            fIridium.txtAisExt2_Nombre.ForeColor = Color.Black
            fIridium.nudAisExt2_TempMinutos.ForeColor = Color.Black
            fIridium.txtAisExt3_Nombre.ForeColor = Color.Black
            fIridium.nudAisExt3_TempMinutos.ForeColor = Color.Black

            ' INTERNET OF THINGS (fIOT)
            fIOT.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' Although its name starts with cmb, each _Nombre control is coloured through plain
            ' ForeColor. The _Funcionalidad and _Modo combos next to it go through
            ' Style.ReadOnlyEditorStyle.
            fIOT.cmbGsmExt1_Nombre.ForeColor = Color.Black
            fIOT.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.cmbGsmExt2_Nombre.ForeColor = Color.Black
            fIOT.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.cmbGsmExt3_Nombre.ForeColor = Color.Black
            fIOT.nudGsmFrecuenciaTXstatus.ForeColor = Color.Black
            fIOT.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.nudGsmCantidadSmsDia.ForeColor = Color.Black
            fIOT.nudGsmExt1_Temp.ForeColor = Color.Black
            fIOT.nudGsmExt2_Temp.ForeColor = Color.Black
            fIOT.nudGsmExt3_Temp.ForeColor = Color.Black
            fIOT.nudGsmNumEstacion.ForeColor = Color.Black
            fIOT.nudGsmOFF.ForeColor = Color.Black
            fIOT.nudGsmON.ForeColor = Color.Black
            fIOT.nudGsmServ_Puerto.ForeColor = Color.Black
            ' chkIotSSL is the only chk control on fIOT, so it is the only fIOT control here that
            ' takes the blue constant.
            fIOT.chkIotSSL.ForeColor = COLOR_AZUL_TELSAREX
            fIOT.txtGsmAPN.ForeColor = Color.Black
            fIOT.txtGsmServ_Direccion.ForeColor = Color.Black
            fIOT.txtGsmPass.ForeColor = Color.Black
            fIOT.txtGsmPassGPRS.ForeColor = Color.Black
            fIOT.txtGsmPIN.ForeColor = Color.Black
            fIOT.txtGsmPUK.ForeColor = Color.Black
            fIOT.txtGsmUsuarioGPRS.ForeColor = Color.Black
            fIOT.txtGsmServ_Usuario.ForeColor = Color.Black
            fIOT.txtGsmServ_Password.ForeColor = Color.Black
            fIOT.txtGsmServ_RutaMQTT.ForeColor = Color.Black
            ' Controls named rbtn take Color.Black, not the blue constant used for chk controls.
            ' fLAN follows the same rule.
            fIOT.rbtnIoT_Off.ForeColor = Color.Black
            fIOT.rbtnIoT_Auto.ForeColor = Color.Black
            fIOT.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fIOT.txtIdMQTT.ForeColor = Color.Black
            fIOT.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' fIOT's own AIS minute fields are set here, covering indexes 1 to 3.
            fIOT.nudAisExt1_TempMinutos.ForeColor = Color.Black
            fIOT.nudAisExt2_TempMinutos.ForeColor = Color.Black
            fIOT.nudAisExt3_TempMinutos.ForeColor = Color.Black

            ' GSM (fGSM)
            fGSM.chkGsmControl1.ForeColor = COLOR_AZUL_TELSAREX
            ' Every chk control on fGSM takes the blue constant: two Control, ten Dest and twelve
            ' Estado. The list is not in numeric order, with 10 placed after 1, but since each
            ' line writes an independent property, the order does not change the outcome.
            fGSM.chkGsmControl2.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest1.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest10.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest2.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest3.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest4.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest5.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest6.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest7.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest8.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmDest9.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado1.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado10.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado11.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado12.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado2.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado3.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado4.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado5.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado6.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado7.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado8.ForeColor = COLOR_AZUL_TELSAREX
            fGSM.chkGsmEstado9.ForeColor = COLOR_AZUL_TELSAREX
            ' The fGSM combo groups for Ext1 to Ext3 mirror those on fIOT. Funcionalidad and Modo
            ' use the style path, and Nombre uses plain ForeColor.
            fGSM.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGSM.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGSM.cmbGsmExt1_Nombre.ForeColor = Color.Black
            fGSM.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGSM.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGSM.cmbGsmExt2_Nombre.ForeColor = Color.Black
            fGSM.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGSM.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGSM.cmbGsmExt3_Nombre.ForeColor = Color.Black
            fGSM.cmbGsmFrecuenciaSmsDia.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGSM.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fGSM.nudGsmCantidadSmsDia.ForeColor = Color.Black
            fGSM.nudGsmExt1_Temp.ForeColor = Color.Black
            fGSM.nudGsmExt2_Temp.ForeColor = Color.Black
            fGSM.nudGsmExt3_Temp.ForeColor = Color.Black
            fGSM.nudGsmNumEstacion.ForeColor = Color.Black
            fGSM.nudGsmOFF.ForeColor = Color.Black
            fGSM.nudGsmON.ForeColor = Color.Black
            fGSM.nudGsmPuertoGprs.ForeColor = Color.Black
            fGSM.txtGsmAPN.ForeColor = Color.Black
            ' Each destination slot from 1 to 10 has Desc, Nombre and Num text fields beside its
            ' chk control, and each control slot from 1 to 2 has Dest, Nombre and Num. All of
            ' these text fields go black, while their chk controls were given the blue constant
            ' above.
            fGSM.txtGsmControlDest1.ForeColor = Color.Black
            fGSM.txtGsmControlDest2.ForeColor = Color.Black
            fGSM.txtGsmControlNombre1.ForeColor = Color.Black
            fGSM.txtGsmControlNombre2.ForeColor = Color.Black
            fGSM.txtGsmControlNum1.ForeColor = Color.Black
            fGSM.txtGsmControlNum2.ForeColor = Color.Black
            fGSM.txtGsmDestDesc1.ForeColor = Color.Black
            fGSM.txtGsmDestDesc10.ForeColor = Color.Black
            fGSM.txtGsmDestDesc2.ForeColor = Color.Black
            fGSM.txtGsmDestDesc3.ForeColor = Color.Black
            fGSM.txtGsmDestDesc4.ForeColor = Color.Black
            fGSM.txtGsmDestDesc5.ForeColor = Color.Black
            fGSM.txtGsmDestDesc6.ForeColor = Color.Black
            fGSM.txtGsmDestDesc7.ForeColor = Color.Black
            fGSM.txtGsmDestDesc8.ForeColor = Color.Black
            fGSM.txtGsmDestDesc9.ForeColor = Color.Black
            fGSM.txtGsmDestNombre1.ForeColor = Color.Black
            fGSM.txtGsmDestNombre10.ForeColor = Color.Black
            fGSM.txtGsmDestNombre2.ForeColor = Color.Black
            fGSM.txtGsmDestNombre3.ForeColor = Color.Black
            fGSM.txtGsmDestNombre4.ForeColor = Color.Black
            fGSM.txtGsmDestNombre5.ForeColor = Color.Black
            fGSM.txtGsmDestNombre6.ForeColor = Color.Black
            fGSM.txtGsmDestNombre7.ForeColor = Color.Black
            fGSM.txtGsmDestNombre8.ForeColor = Color.Black
            fGSM.txtGsmDestNombre9.ForeColor = Color.Black
            fGSM.txtGsmDestNum1.ForeColor = Color.Black
            fGSM.txtGsmDestNum10.ForeColor = Color.Black
            fGSM.txtGsmDestNum2.ForeColor = Color.Black
            fGSM.txtGsmDestNum3.ForeColor = Color.Black
            fGSM.txtGsmDestNum4.ForeColor = Color.Black
            fGSM.txtGsmDestNum5.ForeColor = Color.Black
            fGSM.txtGsmDestNum6.ForeColor = Color.Black
            fGSM.txtGsmDestNum7.ForeColor = Color.Black
            fGSM.txtGsmDestNum8.ForeColor = Color.Black
            fGSM.txtGsmDestNum9.ForeColor = Color.Black
            fGSM.txtGsmIPservidorGPRS.ForeColor = Color.Black
            fGSM.txtGsmPass.ForeColor = Color.Black
            fGSM.txtGsmPassGPRS.ForeColor = Color.Black
            fGSM.txtGsmPIN.ForeColor = Color.Black
            fGSM.txtGsmPUK.ForeColor = Color.Black
            fGSM.txtGsmUsuarioGPRS.ForeColor = Color.Black
            ' fGSM's own AIS minute fields, indexes 1 to 3, are set here.
            fGSM.nudAisExt1_TempMinutos.ForeColor = Color.Black
            fGSM.nudAisExt2_TempMinutos.ForeColor = Color.Black
            fGSM.nudAisExt3_TempMinutos.ForeColor = Color.Black

            ' RADIO (fRadio)
            fRadio.nudRadioIdRadio.ForeColor = Color.Black
            ' The fRadio numeric fields use plain ForeColor. Its combos, apart from the _Nombre
            ' ones, use the style path.
            fRadio.nudRadioIdRed.ForeColor = Color.Black
            fRadio.cmbRadioPotencia.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRadio.nudRadioMinutosSinConexionCoord.ForeColor = Color.Black
            fRadio.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRadio.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRadio.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRadio.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRadio.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRadio.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRadio.nudRadioExt1_Temp.ForeColor = Color.Black
            fRadio.nudRadioExt2_Temp.ForeColor = Color.Black
            fRadio.nudRadioExt3_Temp.ForeColor = Color.Black
            ' The fRadio _Nombre controls follow the same plain ForeColor path as the fIOT and
            ' fGSM ones, not the style path of the other cmb controls.
            fRadio.cmbRadioExt1_Nombre.ForeColor = Color.Black
            fRadio.cmbRadioExt2_Nombre.ForeColor = Color.Black
            fRadio.cmbRadioExt3_Nombre.ForeColor = Color.Black
            fRadio.nudRadioNumEstacion.ForeColor = Color.Black
            fRadio.txtRadioPIN.ForeColor = Color.Black
            fRadio.cmbRadioHardwardPeriferico.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fRadio.nudRadioTiempoReset.ForeColor = Color.Black
            ' fRadio's own AIS minute fields are set here, for indexes 1 to 3.
            fRadio.nudAisExt1_TempMinutos.ForeColor = Color.Black
            fRadio.nudAisExt2_TempMinutos.ForeColor = Color.Black
            fRadio.nudAisExt3_TempMinutos.ForeColor = Color.Black

            ' MODBUS (fModbus)
            fModbus.nudIdModbus.ForeColor = Color.Black
            ' The fModbus serial-setting combos and the Ext1 to Ext3 combos all use the style
            ' path. The numeric and text fields below use plain ForeColor.
            fModbus.cmbModBus_Baudios.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.cmbModBus_Paridad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.cmbModbus_StopBits.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.cmbModbusExt1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.cmbModbusExt1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.cmbModbusExt2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.cmbModbusExt2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.cmbModbusExt3_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.cmbModbusExt3_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fModbus.nudModbusExt1_Temp.ForeColor = Color.Black
            fModbus.nudModbusExt2_Temp.ForeColor = Color.Black
            fModbus.nudModbusExt3_Temp.ForeColor = Color.Black
            fModbus.txtModbusExt1_Nombre.ForeColor = Color.Black
            fModbus.txtModbusExt2_Nombre.ForeColor = Color.Black
            fModbus.txtModbusExt3_Nombre.ForeColor = Color.Black
            ' On fModbus only the Ext1 and Ext2 AIS minute fields are coloured.
            fModbus.nudAisExt1_TempMinutos.ForeColor = Color.Black
            fModbus.nudAisExt2_TempMinutos.ForeColor = Color.Black

            ' LAN (fLAN)
            fLAN.rbtnLanClienteTCP.ForeColor = Color.Black
            ' fLAN has no chk control in this list, so nothing here takes the blue constant. Its
            ' rbtn, text and numeric fields all go black.
            fLAN.rbtnLanServidorTCP.ForeColor = Color.Black
            fLAN.rbtnLanIpEstatica.ForeColor = Color.Black
            fLAN.rbtnLanDHCP.ForeColor = Color.Black
            fLAN.txtLanClienteIP.ForeColor = Color.Black
            fLAN.nudLanClientePuerto.ForeColor = Color.Black
            fLAN.txtLanServidorIP.ForeColor = Color.Black
            fLAN.nudLanServidorPuerto.ForeColor = Color.Black
            fLAN.txtLanModulo_IP.ForeColor = Color.Black
            fLAN.txtLanModulo_Mascara.ForeColor = Color.Black
            fLAN.txtLanModulo_Gateway.ForeColor = Color.Black
            fLAN.txtLanModulo_Dns.ForeColor = Color.Black
            fLAN.txtLanPass.ForeColor = Color.Black
            fLAN.nudLanNumEstacion.ForeColor = Color.Black
            fLAN.nudLanFrecuenciaTXstatus.ForeColor = Color.Black
            fLAN.nudLanKeepAlive.ForeColor = Color.Black
            ' These two controls sit under the LAN heading but are referenced through
            ' fComunicacion. They still run only when SoloPro is False.
            fComunicacion.txtComIrPassMF20.ForeColor = Color.Black
            fComunicacion.nudComIrWakeUpMF20.ForeColor = Color.Black

            ' NOTAS: los Puertos de telemando
            fLAN.cmbLanModBus_Baudios.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            ' The three fLAN serial combos use the style path, like the matching combos on
            ' fComunicacion and fModbus.
            fLAN.cmbLanModBus_Paridad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
            fLAN.cmbLanModBus_StopBits.Style.ReadOnlyEditorStyle.ForeColor = Color.Black

        End If

        ' AREAS COMUNES
        fConfiguracion.nudConfNivel.ForeColor = Color.Black
        ' From here to the end, every line runs whatever SoloPro holds. With SoloPro = True, this
        ' block is the only part of the routine that runs, and the same On Error Resume Next rule
        ' still applies to each line.
        fConfiguracion.cmbConfProPanelesSolares.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fConfiguracion.cmbConfProColor.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fConfiguracion.cmbConfProDivergencia.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fConfiguracion.lblIoMaxima.ForeColor = Color.Black
        fConfiguracion.lblIoMinima.ForeColor = Color.Black
        ' chkConfConectorPowerBank is the first chk control in the shared block. It keeps the blue
        ' constant, as chk controls do throughout.
        fConfiguracion.chkConfConectorPowerBank.ForeColor = COLOR_AZUL_TELSAREX
        fConfiguracion.nudProMinutosSleepGps.ForeColor = Color.Black
        fConfiguracion.nudProMinutosWakeUpGps.ForeColor = Color.Black
        fConfiguracion.nudProMinSatelitesSincroGps.ForeColor = Color.Black
        fConfiguracion.nudProCalidadMinGps.ForeColor = Color.Black
        fConfiguracion.nudProMaxDesplazamientoMetros.ForeColor = Color.Black
        fConfiguracion.nudProTimeoutEfemerides.ForeColor = Color.Black
        fConfiguracion.nudProIrdaWakeUpMando.ForeColor = Color.Black
        fConfiguracion.nudProTiempoAutoSleep.ForeColor = Color.Black
        fConfiguracion.nudProAlarmaBateriaON.ForeColor = Color.Black
        fConfiguracion.nudProAlarmaBateriaOFF.ForeColor = Color.Black
        fConfiguracion.txtProNsBaliza.ForeColor = Color.Black
        fConfiguracion.txtProPartNumber.ForeColor = Color.Black

        ' PASO DE PRO A CONFIGURACIÓN
        fConfiguracion.lblProPotenciaSolar.ForeColor = Color.Black
        ' These fConfiguracion labels and numeric fields all take Color.Black through plain
        ' ForeColor, with no style path in this group.
        fConfiguracion.lblProOrientacion.ForeColor = Color.Black
        fConfiguracion.lblProVmpp.ForeColor = Color.Black
        fConfiguracion.lblProTensionBaliza.ForeColor = Color.Black
        fConfiguracion.lblProPotenciaLed.ForeColor = Color.Black
        fConfiguracion.nudProFenvejecimiento.ForeColor = Color.Black
        fConfiguracion.lblProRitmo23Activo.ForeColor = Color.Black
        fConfiguracion.lblProRitmo23Alcance.ForeColor = Color.Black
        fConfiguracion.lblProRitmo23Iefectiva.ForeColor = Color.Black
        fConfiguracion.nudProAlPanelSolar.ForeColor = Color.Black
        fConfiguracion.nudProPanelSolarActivado.ForeColor = Color.Black
        fConfiguracion.nudProPanelSolarDesactivado.ForeColor = Color.Black
        fConfiguracion.nudProPotenciaNominal.ForeColor = Color.Black

        'Power (fRitmos)
        fRitmos.nudPowerUmbralAlarma.ForeColor = Color.Black

        'PESTAÑA Informacion (fInformacion)
        fInformacion.txtInfoNombre.ForeColor = Color.Black
        ' txtInfoAton and txtInfoNombre are the only fInformacion controls in the routine. Because
        ' they sit in the shared block, they are recoloured even when SoloPro is True.
        fInformacion.txtInfoAton.ForeColor = Color.Black

        ' These two numeric fields on fConfiguracion are in the shared block as well, so SoloPro
        ' does not affect them.
        fConfiguracion.nudConfProFpwm.ForeColor = Color.Black
        fConfiguracion.nudConfProFreg.ForeColor = Color.Black

        ' The two chk controls on fConfiguracion keep the blue constant. The three text fields
        ' that follow go black.
        fConfiguracion.chkMF20_ActivadoBT.ForeColor = COLOR_AZUL_TELSAREX
        fConfiguracion.chkMF20_ActivadoGPS.ForeColor = COLOR_AZUL_TELSAREX
        fConfiguracion.txtProMF20ControlLED.ForeColor = Color.Black
        fConfiguracion.txtProMF20_num_pwms.ForeColor = Color.Black
        fConfiguracion.txtProMF20_lim_termico.ForeColor = Color.Black

        ' nudProNumInstalacion is the last assignment. After it the routine returns with no result
        ' and leaves every colour as set above.
        fConfiguracion.nudProNumInstalacion.ForeColor = Color.Black

    End Sub

#End Region


End Module
