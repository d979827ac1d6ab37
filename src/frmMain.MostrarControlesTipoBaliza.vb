' Adjusts the main form and its child forms (fComunicacion, fConfiguracion, fFotocelula, fRitmos,
' fTelemandos, fGPS, fInformacion) to the beacon type in mvarTipoBaliza, using mvarFirmwareBaliza
' and mvarModoUsuario as well. One routine first applies settings shared by all types, then picks
' the Bluetooth password rule by firmware, then takes one of two layouts: the B360 layout, or the
' alternative layout used for every other type. Along the way it writes shared fields that other
' code on the form reads: the Bluetooth password pattern, the night/day threshold step and the
' alarm tooltip text. Many controls are sized or placed from other controls' current bounds, so
' the order of the statements matters, and the routine must run after mvarTipoBaliza has been set.
Imports System.IO.Ports
Imports M2Mqtt
Imports M2Mqtt.Messages
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Tools.Windows

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides, shows, relabels, reparents and repositions controls for the current beacon type, in
    ''' this order: group box titles, firmware-based Bluetooth password rules, AIS message list,
    ''' type-specific ranges and labels, three helper routines, the large B360-or-other block, two
    ''' drop-down helpers, and finally a sector refresh. Controls that only one branch touches keep
    ''' whatever state they had before the call.
    ''' </summary>
    Private Sub MostrarControles_SegunTipoBaliza()

        ' An exception in any step ends the routine at that point, and the empty Catch discards
        ' it. Controls already changed keep their new state, and every later step, including the
        ' sector refresh, is skipped.
        Try


            'MOSTRAR TITULO EN LOS GROUP BOX
            AddTitleGbox(fComunicacion.gboxComBluetooth, mvarCadenaTraduccion(261), 200)
            AddTitleGbox(fComunicacion.gboxComComunicaciones, mvarCadenaTraduccion(263), 200)

            ' The inputs and outputs pair share translated base strings and differ only by the
            ' appended " 1" or " 2".
            AddTitleGbox(fComunicacion.gboxMf20EntradaExt_1, mvarCadenaTraduccion(604) + " 1", 200)
            AddTitleGbox(fComunicacion.gboxMf20EntradaExt_2, mvarCadenaTraduccion(604) + " 2", 200)
            AddTitleGbox(fComunicacion.gboxMf20SalidaExt_1, mvarCadenaTraduccion(788) + " 1", 200)
            AddTitleGbox(fComunicacion.gboxMf20SalidaExt_2, mvarCadenaTraduccion(788) + " 2", 200)

            'OCULTAR SECTORES
            fConfiguracion.pnlProSectores.Visible = False
            ' These are hidden for every beacon type, before any branch runs.
            fComunicacion.tabComOcultar.TabVisible = False

            'RITMOS VERIFICAR: ACTIVAR BOTON ROJO
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' Only B360 gets the focused and disabled colours and is enabled here; for other
                ' types this routine leaves both verify buttons as they were.
                fRitmos.btnRitmosVerificar.Style.FocusedBackColor = Color.White
                fRitmos.btnRitmosVerificar.Style.FocusedForeColor = Color.FromArgb(0, 74, 108)
                fRitmos.btnRitmosVerificar.Style.DisabledBackColor = Color.FromArgb(242, 242, 242)
                fRitmos.btnRitmosVerificar.Style.DisabledForeColor = Color.FromArgb(204, 204, 204)
                fRitmos.btnRitmosVerificar.Enabled = True

                fRitmos.btnRitmosVerificarSolar.Style.FocusedBackColor = Color.White
                fRitmos.btnRitmosVerificarSolar.Style.FocusedForeColor = Color.FromArgb(0, 74, 108)
                fRitmos.btnRitmosVerificarSolar.Style.DisabledBackColor = Color.FromArgb(242, 242, 242)
                fRitmos.btnRitmosVerificarSolar.Style.DisabledForeColor = Color.FromArgb(204, 204, 204)
                fRitmos.btnRitmosVerificarSolar.Enabled = True
            End If


            'DESHABILITAR EL CODIGO DE BLUETOOTH, SEGUN LOS FIRMWARE
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' With AndAlso, the numeric comparison is evaluated only when the firmware value
                ' is numeric. Non-numeric firmware therefore takes the Else path. Example: "7"
                ' leads to the 5-digit PIN; "8" or "A1" leads to the six-character password.
                If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 8 Then
                    fComunicacion.cmbComPotenciaBluetooth.Visible = False
                    fComunicacion.Label41.Visible = False 'label potencia

                    ' The pattern accepts a decimal integer from 0 to 65535. The alternatives
                    ' cover 65530-65535, 65500-65529, 65000-65499, 60000-64999, and anything up to
                    ' 59999 via the optional leading 1-5 before 1 to 4 digits. MaxLength 5 matches
                    ' the longest accepted value.
                    mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"
                    fComunicacion.txtComBluetoothPass.MaxLength = 5
                Else
                    fComunicacion.cmbComPotenciaBluetooth.Visible = True
                    fComunicacion.Label41.Visible = True 'label potencia
                    ' The pattern requires exactly six ASCII letters or digits, for example
                    ' "Ab12cd". MaxLength 6 keeps typed input within that length.
                    mvarCadenaValidacionBt = "^[a-zA-Z0-9]{" +
                    CStr(6) +
                    "}$"


                    fComunicacion.txtComBluetoothPass.MaxLength = 6

                End If
            ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' Same two rules as MF20, but the threshold is 1000. For example "999" still uses
                ' the numeric PIN, and "1000" uses the six-character password.
                If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 1000 Then 'Firmwares 10xx son para firmware que NO tiene password.
                    fComunicacion.cmbComPotenciaBluetooth.Visible = False
                    fComunicacion.Label41.Visible = False 'label potencia

                    mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"
                    fComunicacion.txtComBluetoothPass.MaxLength = 5
                Else
                    fComunicacion.cmbComPotenciaBluetooth.Visible = True
                    fComunicacion.Label41.Visible = True 'label potencia
                    mvarCadenaValidacionBt = "^[a-zA-Z0-9]{" +
                    CStr(6) +
                    "}$"


                    fComunicacion.txtComBluetoothPass.MaxLength = 6

                End If
            End If

            'RELLENAR TIPO DE MENSAJE PARA AIS
            Dim Lista As New List(Of String)
            ' The list has two translated entries, plus the literal "SRB" as a third entry for
            ' B360 only.
            Lista.Add(mvarCadenaTraduccion(274))
            Lista.Add(mvarCadenaTraduccion(275))
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                Lista.Add("SRB")
            End If
            ' Binding a new DataSource replaces any previous items, so repeated calls do not pile
            ' up entries.
            fComunicacion.cmbComAisTipoMsg6s.DropDownListView.ItemHeight = 23
            fComunicacion.cmbComAisTipoMsg6s.DataSource = Lista
            ' Setting -1 first makes the following move to index 0 register as a selection change,
            ' even when index 0 was already selected.
            fComunicacion.cmbComAisTipoMsg6s.SelectedIndex = -1
            fComunicacion.cmbComAisTipoMsg6s.SelectedIndex = 0


            ' Types other than B360 and MF20 fall through both arms, so their threshold maxima,
            ' icons and labels stay unchanged.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' Photocell threshold ceilings differ by type: 100 for B360 and 400 for MF20.
                fFotocelula.nudFotoUmbralDia.Maximum = 100
                fFotocelula.nudFotoUmbralNoche.Maximum = 100
                fInformacion.picInfoModbus.Image = My.Resources.iBUS_Gris
                fFotocelula.Label11.Text = mvarCadenaTraduccion(73) 'Fotocelula
                Label3.Text = mvarCadenaTraduccion(162)  'Sensor potencia
                fInformacion.Label17.Text = mvarCadenaTraduccion(123) 'Canal/Anten 
                fComunicacion.Label12.Visible = False 'Num.Instalacion/Estacion
                fComunicacion.nudAisNumEstacion.Visible = False
                fComunicacion.chkComZonaBalizaje.Visible = True 'zona de balizaje
                fConfiguracion.Label39.Visible = False
                fConfiguracion.nudConfProFreg.Visible = False
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                fFotocelula.nudFotoUmbralDia.Maximum = 400
                fFotocelula.nudFotoUmbralNoche.Maximum = 400
                fInformacion.picInfoModbus.Image = My.Resources.iLAN_Gris
                fFotocelula.Label11.Text = mvarCadenaTraduccion(937)
                Label3.Text = mvarCadenaTraduccion(133) + ":"
                fInformacion.Label17.Text = mvarCadenaTraduccion(951)
                fComunicacion.Label12.Visible = True 'Num.Instalacion/Estacion
                fComunicacion.nudAisNumEstacion.Visible = True
                fComunicacion.chkComZonaBalizaje.Visible = False 'zona de balizaje
            End If
            'MOSTRAR CONTROLES AVANZADOS

            MostrarControles_RelojAstronomico_SegunBaliza()
            ' These helpers run after the type-independent setup and before the large layout block
            ' below, so that block sees whatever they changed.
            MostrarControles_Azimut_SegunBaliza()
            MostrarControles_PotenciaNominal_SegunBaliza()
            ' Only B360 takes this arm. The Else arm below handles every other value of
            ' mvarTipoBaliza, not just MF20.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then '-----------------------------------------------------------NOT MF20 -----------------------------------------------
                ' Both arms assign the same step of 5 to this shared field.
                mvarSaltoUmbralesNocheDia = 5

                fInformacion.Label40.Visible = True 'fecha mantenimiento
                fInformacion.lblInfoFechaMantenimiento.Visible = True
                fInformacion.Label8.Visible = False 'etiqueta ATON
                fInformacion.txtInfoAton.Visible = False 'campo de texto ATON
                ' The information panel moves up into the slot freed by the hidden ATON text box.
                fInformacion.pnlInformacion.Top = fInformacion.txtInfoAton.Top

                fTelemandos.pnlMf20TelemandoFecha.Visible = False
                fTelemandos.btnTelemandoMF20_ActivarModoDebug485.Visible = False
                fTelemandos.btnTelemandoActivarEmergencia.Visible = True
                fTelemandos.btnTelemandoDesactivarEmergencia.Visible = True

                fComunicacion.lblCOM_MF20_Title.Visible = False
                fComunicacion.pnlCOM_MF20.Visible = False

                fGPS.lblGpsSincronismoSalida.Visible = False
                fGPS.nudMF20SalidaSincronismo.Visible = False


                fComunicacion.tabMf20entradasysalidas.Visible = False
                '---------------------------------------------------------------------------------------------------OCULTAR NIVEL-----------------------
                fConfiguracion.Label33.Visible = False 'nivel
                fConfiguracion.nudConfNivel.Visible = False 'nivel

                ' The hibernation calendar box takes the photocell box's left edge and width, and
                ' anchors only top-left so it no longer stretches.
                fFotocelula.gboxFotoHibernacionCalendario.Left = fFotocelula.gboxFotocelula.Left
                fFotocelula.gboxFotoHibernacionCalendario.Width = fFotocelula.gboxFotocelula.Width
                fFotocelula.gboxFotoHibernacionCalendario.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left

                ' The operation-mode box is hidden, so its three controls are reparented into the
                ' photocell box. Their Location values are then interpreted in the new parent's
                ' coordinates.
                fFotocelula.gboxOperationMode.Visible = False
                fFotocelula.Label1.Parent = fFotocelula.gboxFotocelula
                fFotocelula.cmbFotoModoFuncionamiento.Parent = fFotocelula.gboxFotocelula
                fFotocelula.picFotoModoFotoInfo.Parent = fFotocelula.gboxFotocelula

                ' The slider goes twice the combo's Top down, measured inside the new parent. For
                ' example, a combo Top of 30 gives a slider Top of 60.
                fFotocelula.pnlFotoSlider.Top = fFotocelula.cmbFotoModoFuncionamiento.Top * 2

                '____________________ESTADO DEL EQUIPO DESDE PANTALLA PRINCIPAL_________________________________________-----------------------------
                Label6.Visible = True
                txtMainIrdaActivado.Visible = True
                lblMainCargaPanel.Visible = True
                txtMainCargaPanel.Visible = True
                ' The fixed lefts keep the spacing at 0, 11, 25 and 48 pixels from 460. The other
                ' arm uses the same offsets, but measured from Label6.Left.
                Label8.Left = 460  'irda
                Label7.Left = 471  'solar
                Label9.Left = 485  'carga
                txtMainVbat.Left = 508


                fConfiguracion.gboxInfrarojo.Visible = True
                fConfiguracion.nudProAlPanelSolar.Visible = True
                fConfiguracion.nudProPanelSolarActivado.Visible = True
                fConfiguracion.nudProPanelSolarDesactivado.Visible = True
                fConfiguracion.nudProTiempoAutoSleep.Visible = True

                fConfiguracion.Label28.Visible = True
                fConfiguracion.Label28.Text = mvarCadenaTraduccion(739)
                fConfiguracion.Label30.Visible = True
                fConfiguracion.Label30.Text = mvarCadenaTraduccion(740)
                fConfiguracion.Label31.Visible = True
                fConfiguracion.Label21.Visible = True
                ' Label30 is centred between Label21 and Label28, for example tops of 40 and 100
                ' give 70. VB's "/" returns a Double, which is rounded when assigned to Top.
                fConfiguracion.Label30.Top = (fConfiguracion.Label21.Top + fConfiguracion.Label28.Top) / 2
                ' The numeric field is centred the same way, between the activated field and the
                ' auto-sleep field.
                fConfiguracion.nudProPanelSolarDesactivado.Top = (fConfiguracion.nudProPanelSolarActivado.Top + fConfiguracion.nudProTiempoAutoSleep.Top) / 2

                fConfiguracion.chkConfConectorPowerBank.Visible = True
                fConfiguracion.chkRotarDisplay.Visible = True
                fConfiguracion.Label6.Visible = True
                fConfiguracion.lblProPotenciaSolar.Visible = True
                fConfiguracion.Label8.Visible = True
                fConfiguracion.lblProOrientacion.Visible = True
                fConfiguracion.Label9.Visible = True
                fConfiguracion.lblProVmpp.Visible = True
                fConfiguracion.Label20.Visible = True
                fConfiguracion.nudProFenvejecimiento.Visible = True
                fConfiguracion.Label37.Visible = True
                fConfiguracion.nudConfProFpwm.Visible = True

                fConfiguracion.pnlControlLED.Visible = False
                fConfiguracion.Panel2.Visible = True
                fConfiguracion.btnTipoBateria.Visible = True

                fConfiguracion.lblVersionFotodiodo.Visible = False
                fConfiguracion.cmbVersionFotodiodo.Visible = False

                ' The MF20 BT and GPS checkboxes are cleared before being hidden, so they do not
                ' carry a checked state into this layout.
                fConfiguracion.chkMF20_ActivadoBT.Checked = False
                fConfiguracion.chkMF20_ActivadoGPS.Checked = False

                fConfiguracion.chkMF20_ActivadoBT.Visible = False
                fConfiguracion.chkMF20_ActivadoGPS.Visible = False

                fGPS.chkGpsActivarSincro.Enabled = True
                fComunicacion.gboxComBluetooth.Enabled = True
                fComunicacion.gboxDisplay.Visible = True
                fComunicacion.gboxInfrarojo.Visible = True
                fComunicacion.gboxSensores.Visible = True
                fComunicacion.chkComDisplayActivo.Checked = False
                fComunicacion.chkComDisplayActivo.Visible = True

                ' The Bluetooth box height is the distance from the Comunicaciones box top down to
                ' the display box top. This assumes the display box has already been positioned.
                fComunicacion.gboxComBluetooth.Height = fComunicacion.gboxDisplay.Top - fComunicacion.gboxComComunicaciones.Top
                fComunicacion.pnlComTelemandos.Top = 50
                fComunicacion.chkComBluetoothActivo.Visible = True
                ' The minimum size is taken from the size after these changes, so the form cannot
                ' be shrunk below this layout.
                fComunicacion.MinimumSize = fComunicacion.Size


                fGPS.chkGpsActivarSincro.Visible = True

                fRitmos.Label8.Visible = True
                fRitmos.nudRitmoHorasPico.Visible = True
                fRitmos.Label3.Visible = True
                fRitmos.nudRitmosLatitud.Visible = True
                fRitmos.cmbLatitud.Visible = True
                fRitmos.gboxAlarmaTemperatura.Visible = True

                fRitmos.chkPowerAlBat_Display.Visible = True
                ' The communications checkbox sits 9 pixels below the display checkbox. For
                ' example, Top 20 and Height 17 give 46.
                fRitmos.chkPowerAlBat_Comunicaciones.Top = fRitmos.chkPowerAlBat_Display.Top +
                    fRitmos.chkPowerAlBat_Display.Height + 9
                fRitmos.chkPowerRitmoSecundario.Visible = False
                fRitmos.nudPowerRitmoSecundario.Visible = False

                fRitmos.pnlMF20Tipos.Visible = False

                ' B360 caps the LED consumption at 9.99; the other arm allows up to 25.
                fRitmos.nudPowerMaxConsumoLeds.Maximum = 9.99D

                fTelemandos.Label13.Visible = True
                fTelemandos.Label23.Visible = True
                fTelemandos.Label23.Text = mvarCadenaTraduccion(222)
                fTelemandos.Label24.Visible = True
                fTelemandos.txtTestCorrientePanelSolar.Visible = True
                fTelemandos.txtTestCorrienteAcumuladaAh.Visible = True
                fTelemandos.txtTestTemperatura.Visible = True
                fTelemandos.lblFechaUltimaConfig.Visible = False
                ' The tooltip is a translated header followed by one alarm per line. Each arm
                ' builds its own alarm list, and the same string is stored in
                ' mvarCadenaAlarmasInformativa.
                mvarCadenaAlarmasInformativa = mvarCadenaTraduccion(318) + ": " +
                 vbCrLf + mvarCadenaTraduccion(227) +
                 vbCrLf + mvarCadenaTraduccion(228) +
                 vbCrLf + mvarCadenaTraduccion(232) +
                 vbCrLf + mvarCadenaTraduccion(231) +
                 vbCrLf + mvarCadenaTraduccion(229) +
                 vbCrLf + mvarCadenaTraduccion(233) +
                 vbCrLf + mvarCadenaTraduccion(230) +
                 vbCrLf + mvarCadenaTraduccion(572) +
                 vbCrLf + mvarCadenaTraduccion(573) +
                 vbCrLf + mvarCadenaTraduccion(574) +
                 vbCrLf + mvarCadenaTraduccion(991)
                AddNewToolTip(fTelemandos.picTeleInfo, mvarCadenaAlarmasInformativa)

                ' In TELSAREX mode the Comunicaciones box keeps its existing height.
                If mvarModoUsuario <> MODO_USUARIO.TELSAREX Then
                    ' The Comunicaciones box gets the same height rule as the Bluetooth box above.
                    fComunicacion.gboxComComunicaciones.Height = fComunicacion.gboxDisplay.Top - fComunicacion.gboxComComunicaciones.Top
                End If

                fGPS.gboxMF20_Sincronismo.Visible = False
                ' This width makes the functions box's right edge line up with the monitoring
                ' box's right edge. For example, with Left 10 and monitoring at Left 300, Width
                ' 250, the width is 540 and the right edge is 550.
                fGPS.gboxGpsFunciones.Width = fGPS.gboxGpsMonitorizacion.Left +
                       fGPS.gboxGpsMonitorizacion.Width -
                       fGPS.gboxGpsFunciones.Left
                ' Anchoring to the right as well makes the box stretch when the form is resized.
                fGPS.gboxGpsFunciones.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right

                ' Top must be set before Height, because the height is computed from it. The
                ' result lines up the monitoring box's bottom with the bottom of the sync-info
                ' box.
                fGPS.gboxGpsMonitorizacion.Top = fGPS.gboxGpsConfig.Top
                fGPS.gboxGpsMonitorizacion.Height = fGPS.gboxGpsInfoSincro.Top + fGPS.gboxGpsInfoSincro.Height - fGPS.gboxGpsMonitorizacion.Top
                fGPS.nudGpsOffsetSincronismo.Visible = True
                fGPS.lblGpsSincronismoOffset.Visible = True


                ' Monitoring sits on the same row as the sync checkbox, three sync-checkbox widths
                ' to its right.
                fGPS.chkGpsActivarMonitoreo.Left = fGPS.chkGpsActivarSincro.Left + fGPS.chkGpsActivarSincro.Width * 3
                fGPS.chkGpsActivarMonitoreo.Top = fGPS.chkGpsActivarSincro.Top

                ' GPS configuration and sync-info are disabled and the second info panel is
                ' enabled. The other arm reverses all three.
                fGPS.gboxGpsConfig.Enabled = False
                fGPS.gboxGpsInfoSincro.Enabled = False
                fGPS.pnlGpsInfo_parte2.Enabled = True


                fRitmos.lblNocturno.Visible = False
                fRitmos.pnlRitmosMF20_Diurno.Visible = False
                fRitmos.pnlSolarDiurnoCd.Visible = False
                ' The two buttons are chained left to right with 5-pixel gaps. For example,
                ' candela field Left 100 and Width 60 put Filter at 165; a Filter width of 80 then
                ' puts Show All at 250.
                fRitmos.btnRitmosFiltrarDestellos.Left = fRitmos.nudRitmoAlcanceCandelas.Left +
                    fRitmos.nudRitmoAlcanceCandelas.Width + 5
                fRitmos.btnRitmosMostrarTodosRitmos.Left = fRitmos.btnRitmosFiltrarDestellos.Left +
                    fRitmos.btnRitmosFiltrarDestellos.Width + 5

                ' BT and GPS battery options stay usable here; the other arm disables them.
                fRitmos.chkPowerAlBat_BT.Enabled = True
                fRitmos.chkPowerAlBat_GPS.Enabled = True

                ' Only the general power information and temperature alarm boxes are shown here;
                ' the two MF20 boxes are hidden.
                fRitmos.gboxPowerInformacion.Visible = True
                fRitmos.gboxAlarmaTemperatura.Visible = True
                fRitmos.gboxMf20_info.Visible = False
                fRitmos.gboxMf20_powerSupply.Visible = False

                fInformacion.Label33.Visible = True 'Etiqueta Irda
                fInformacion.Label32.Visible = True 'Etiqueta Solar
                fInformacion.Label31.Visible = True 'Etiqueta Carga
                fInformacion.txtInfoVbat.Visible = True

                ' These two captions are literal text, not taken from mvarCadenaTraduccion, so
                ' they do not change with the language.
                fConfiguracion.Label26.Text = "Alcance"
                fConfiguracion.Label25.Text = "I efectiva"

                fConfiguracion.pnlProNumInstalacion.Visible = False

            Else '----------------------------------------------------------MF20_Sincro------------------------------------------------------------------


                ' The threshold step is the same value as in the B360 arm.
                mvarSaltoUmbralesNocheDia = 5

                fInformacion.Label40.Visible = False 'fecha mantenimiento
                fInformacion.lblInfoFechaMantenimiento.Visible = False

                fInformacion.Label8.Visible = True 'etiqueta ATON
                fInformacion.txtInfoAton.Visible = True 'campo de texto ATON
                ' The information panel goes one row below the ATON box, using the name-to-ATON
                ' spacing as the row height. For example, name at 20 and ATON at 50 put the panel
                ' at 80.
                fInformacion.pnlInformacion.Top = fInformacion.txtInfoAton.Top + (fInformacion.txtInfoAton.Top - fInformacion.txtInfoNombre.Top)

                ' The MF20 date panel takes over the position of the maintenance date picker.
                fTelemandos.pnlMf20TelemandoFecha.Location = fTelemandos.dtpTelemandoFechaMantenimiento.Location
                fTelemandos.pnlMf20TelemandoFecha.Visible = True

                ' The debug controls appear only in TELSAREX mode, and the RS-485 debug button
                ' appears only for type 4.
                If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                    fTelemandos.lblTiempoHoras.Visible = True
                    fTelemandos.nudMf20TempHoras.Visible = True
                    fTelemandos.btnTelemandoMF20_ActivarModoDebugBT.Visible = True
                    fTelemandos.lblMf20DebugInfo.Visible = True

                    ' This arm is never reached with B360, so in the debug user mode the RS-485
                    ' button is shown only for MF20.
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        fTelemandos.btnTelemandoMF20_ActivarModoDebug485.Visible = True
                    ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                        fTelemandos.btnTelemandoMF20_ActivarModoDebug485.Visible = False
                    End If
                Else
                    fTelemandos.lblTiempoHoras.Visible = False
                    fTelemandos.nudMf20TempHoras.Visible = False
                    fTelemandos.btnTelemandoMF20_ActivarModoDebug485.Visible = False
                    fTelemandos.btnTelemandoMF20_ActivarModoDebugBT.Visible = False
                    fTelemandos.lblMf20DebugInfo.Visible = False
                End If

                ' The emergency on and off buttons are shown only in the B360 arm.
                fTelemandos.btnTelemandoActivarEmergencia.Visible = False
                fTelemandos.btnTelemandoDesactivarEmergencia.Visible = False

                fComunicacion.lblCOM_MF20_Title.Visible = True
                fComunicacion.pnlCOM_MF20.Visible = True

                fGPS.lblGpsSincronismoSalida.Visible = True
                fGPS.nudMF20SalidaSincronismo.Visible = True


                '---------------------------------------------------------------------------------------------------MOSTRAR NIVEL-----------------------
                fConfiguracion.Label33.Visible = True 'nivel
                fConfiguracion.nudConfNivel.Visible = True 'nivel

                ' Bringing the level field to the front keeps it above any control that overlaps
                ' its position.
                fConfiguracion.nudConfNivel.BringToFront()

                fConfiguracion.Label38.Visible = True
                fConfiguracion.lblIoMinima.Visible = True
                ' These placements are partly overwritten further down, where Top is recomputed.
                ' lblIoMinima keeps the Left it copies here from nudConfProFpwm.
                fConfiguracion.Label38.Top = fConfiguracion.Label37.Top
                fConfiguracion.lblIoMinima.Location = fConfiguracion.nudConfProFpwm.Location



                ' The operation-mode box takes the photocell box width and the hibernation box
                ' position. The hibernation box is moved right afterwards.
                fFotocelula.gboxOperationMode.Width = fFotocelula.gboxFotocelula.Width
                fFotocelula.gboxOperationMode.Location = fFotocelula.gboxFotoHibernacionCalendario.Location
                fFotocelula.gboxOperationMode.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
                fFotocelula.gboxOperationMode.Visible = True
                ' The three controls move back into the operation-mode box, reversing the
                ' reparenting done in the B360 arm.
                fFotocelula.Label1.Parent = fFotocelula.gboxOperationMode
                fFotocelula.cmbFotoModoFuncionamiento.Parent = fFotocelula.gboxOperationMode
                fFotocelula.picFotoModoFotoInfo.Parent = fFotocelula.gboxOperationMode

                ' Inside this parent, the slider lines up with the combo's Top rather than twice
                ' it.
                fFotocelula.pnlFotoSlider.Top = fFotocelula.cmbFotoModoFuncionamiento.Top


                ' The hibernation box takes the astronomical-clock box's left and width and
                ' stretches to the right. The same two values are assigned again just below.
                fFotocelula.gboxFotoHibernacionCalendario.Left = fFotocelula.gboxRelojAstronomico.Left
                fFotocelula.gboxFotoHibernacionCalendario.Width = fFotocelula.gboxRelojAstronomico.Width
                fFotocelula.gboxFotoHibernacionCalendario.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right

                fFotocelula.gboxFotoHibernacionCalendario.Left = fFotocelula.gboxRelojAstronomico.Left
                fFotocelula.gboxFotoHibernacionCalendario.Width = fFotocelula.gboxRelojAstronomico.Width


                '____________________ESTADO DEL EQUIPO DESDE PANTALLA PRINCIPAL_________________________________________-----------------------------
                Label6.Visible = False
                txtMainIrdaActivado.Visible = False
                lblMainCargaPanel.Visible = False
                txtMainCargaPanel.Visible = False
                ' The main-screen labels keep the same relative offsets as the fixed B360
                ' positions, but start from Label6.Left. For example, Label6.Left 400 gives 400,
                ' 411, 425 and 448.
                Label8.Left = Label6.Left 'irda
                Label7.Left = Label6.Left + 11 'solar
                Label9.Left = Label6.Left + 25 'carga
                txtMainVbat.Left = Label6.Left + 48

                'ESTADO DEL EQUIPO

                fConfiguracion.nudProIrdaWakeUpMando.Value = 0
                fConfiguracion.nudProAlPanelSolar.Value = 0
                fConfiguracion.nudProPanelSolarActivado.Value = 0
                fConfiguracion.nudProPanelSolarDesactivado.Value = 0
                fConfiguracion.nudProTiempoAutoSleep.Value = 0
                fConfiguracion.chkRotarDisplay.Checked = False
                fConfiguracion.gboxInfrarojo.Visible = False


                fConfiguracion.nudProAlPanelSolar.Visible = False
                fConfiguracion.nudProTiempoAutoSleep.Visible = False
                fConfiguracion.nudProPanelSolarActivado.Visible = False
                fConfiguracion.Label28.Visible = False
                fConfiguracion.Label21.Visible = False

                ' Label30 and the deactivation field take the slots of the hidden Label21 and the
                ' hidden auto-sleep field. They get a different translated caption.
                fConfiguracion.Label30.Location = fConfiguracion.Label21.Location
                fConfiguracion.nudProPanelSolarDesactivado.Location = fConfiguracion.nudProTiempoAutoSleep.Location
                fConfiguracion.nudProPanelSolarDesactivado.Visible = True
                fConfiguracion.Label30.Visible = True
                fConfiguracion.Label30.Text = mvarCadenaTraduccion(931)

                fConfiguracion.Label6.Visible = False
                fConfiguracion.lblProPotenciaSolar.Visible = False
                fConfiguracion.Label8.Visible = False
                fConfiguracion.lblProOrientacion.Visible = False
                fConfiguracion.Label9.Visible = False
                fConfiguracion.lblProVmpp.Visible = False
                fConfiguracion.Label20.Visible = False
                fConfiguracion.nudProFenvejecimiento.Visible = False
                fConfiguracion.Label37.Visible = True
                fConfiguracion.nudConfProFpwm.Visible = True

                ' Rows are stacked below lblIoMaxima, using its height plus 3 as the row step. For
                ' example, Top 100 and Height 17 put the minimum row at 120 and the PWM row at
                ' 140.
                Dim labelTop As Integer = fConfiguracion.lblIoMaxima.Top
                Dim salto As Integer = fConfiguracion.lblIoMaxima.Height + 3

                fConfiguracion.Label38.Top = (labelTop + salto)
                fConfiguracion.lblIoMinima.Top = (labelTop + salto)
                fConfiguracion.Label37.Top = (labelTop + salto * 2)
                fConfiguracion.nudConfProFpwm.Top = (labelTop + salto * 2)
                ' The LED panel is placed at the calculation panel's left, 3 pixels above where
                ' the now-hidden Label6 sits inside that panel. For example, panel Top 200 and
                ' Label6 Top 15 give 212.
                fConfiguracion.pnlControlLED.BringToFront()

                fConfiguracion.pnlControlLED.Location = New Point(fConfiguracion.pnlCalculos.Left, fConfiguracion.pnlCalculos.Top + fConfiguracion.Label6.Top - 3)
                fConfiguracion.pnlControlLED.Visible = True
                fConfiguracion.Panel2.Visible = False
                fConfiguracion.btnTipoBateria.Visible = False
                ' The photodiode version row moves into the row left by the hidden Panel2.
                fConfiguracion.lblVersionFotodiodo.Top = fConfiguracion.Panel2.Top
                fConfiguracion.cmbVersionFotodiodo.Top = fConfiguracion.Panel2.Top


                fConfiguracion.Label31.Visible = False
                fConfiguracion.chkConfConectorPowerBank.Visible = False
                fConfiguracion.chkRotarDisplay.Visible = False
                fConfiguracion.chkMF20_ActivadoBT.Visible = True
                fConfiguracion.chkMF20_ActivadoGPS.Visible = True
                fConfiguracion.lblVersionFotodiodo.Visible = True
                fConfiguracion.cmbVersionFotodiodo.Visible = True

                ' Both Bluetooth and Comunicaciones boxes take pnlAutoPosicion's height. The title
                ' Top halves its height, so it straddles the panel's top edge; for example, panel
                ' Top 100 and title Height 20 give 90.
                fComunicacion.pnlComTelemandos.Top = 28
                fComunicacion.gboxComBluetooth.Height = fComunicacion.pnlAutoPosicion.Height
                fComunicacion.gboxComComunicaciones.Height = fComunicacion.pnlAutoPosicion.Height
                fComunicacion.lblCOM_MF20_Title.Top = fComunicacion.pnlCOM_MF20.Top - fComunicacion.lblCOM_MF20_Title.Height / 2

                fComunicacion.gboxDisplay.Visible = False
                fComunicacion.gboxInfrarojo.Visible = False
                fComunicacion.gboxSensores.Visible = False
                ' The sensors box is sent behind other controls as well as hidden. The display
                ' flag is forced to checked while its checkbox is hidden.
                fComunicacion.gboxSensores.SendToBack()
                fComunicacion.chkComDisplayActivo.Checked = True
                fComunicacion.chkComDisplayActivo.Visible = False


                ' The I/O tab control is moved into the main tab page and placed 10 pixels below
                ' the Bluetooth box. It relies on that box's height having been set a few lines
                ' earlier.
                fComunicacion.tabMf20entradasysalidas.Visible = True
                fComunicacion.tabMf20entradasysalidas.Parent = fComunicacion.tabComPrincipal
                fComunicacion.tabMf20entradasysalidas.Location = New Point(fComunicacion.gboxComBluetooth.Left, fComunicacion.gboxComBluetooth.Top + fComunicacion.gboxComBluetooth.Height + 10)
                fComunicacion.tabMf20entradasysalidas.BringToFront()
                fComunicacion.tabMf20entradasysalidas.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left

                ' The minimum size is captured only after the layout changes above, as in the B360
                ' arm.
                fComunicacion.MinimumSize = fComunicacion.Size

                ' Peak hours and latitude are reset to 0 before their controls are hidden.
                fRitmos.nudRitmoHorasPico.Value = 0
                fRitmos.nudRitmosLatitud.Value = 0
                fRitmos.Label8.Visible = False
                fRitmos.nudRitmoHorasPico.Visible = False
                fRitmos.Label3.Visible = False
                fRitmos.nudRitmosLatitud.Visible = False
                fRitmos.cmbLatitud.Visible = False
                fRitmos.gboxAlarmaTemperatura.Visible = False

                fRitmos.chkPowerAlBat_Display.Visible = False
                ' With the display option hidden, the communications checkbox moves up into its
                ' row. The secondary-rhythm checkbox and its field then go 9 pixels below it.
                fRitmos.chkPowerAlBat_Comunicaciones.Top = fRitmos.chkPowerAlBat_Display.Top
                fRitmos.chkPowerRitmoSecundario.Top = fRitmos.chkPowerAlBat_Comunicaciones.Top +
                    fRitmos.chkPowerAlBat_Comunicaciones.Height + 9
                fRitmos.nudPowerRitmoSecundario.Top = fRitmos.chkPowerRitmoSecundario.Top

                fRitmos.chkPowerRitmoSecundario.Visible = True
                fRitmos.nudPowerRitmoSecundario.Visible = True
                fRitmos.pnlMF20Tipos.Visible = True

                ' The higher LED consumption ceiling applies to every type except B360.
                fRitmos.nudPowerMaxConsumoLeds.Maximum = 25 'W


                fTelemandos.Label23.Visible = False
                fTelemandos.Label13.Visible = False
                fTelemandos.Label24.Visible = False
                fTelemandos.txtTestCorrientePanelSolar.Visible = False
                fTelemandos.txtTestCorrienteAcumuladaAh.Visible = False
                fTelemandos.txtTestTemperatura.Visible = False

                ' This alarm list keeps some of the B360 entries and swaps others for different
                ' translated entries.
                mvarCadenaAlarmasInformativa = mvarCadenaTraduccion(318) + ": " +
                    vbCrLf + mvarCadenaTraduccion(227) +
                    vbCrLf + mvarCadenaTraduccion(228) +
                    vbCrLf + mvarCadenaTraduccion(232) +
                    vbCrLf + mvarCadenaTraduccion(231) +
                    vbCrLf + mvarCadenaTraduccion(233) +
                    vbCrLf + mvarCadenaTraduccion(573) +
                    vbCrLf + mvarCadenaTraduccion(963) +
                    vbCrLf + mvarCadenaTraduccion(964) +
                    vbCrLf + mvarCadenaTraduccion(965) +
                    vbCrLf + mvarCadenaTraduccion(991)
                AddNewToolTip(fTelemandos.picTeleInfo, mvarCadenaAlarmasInformativa)

                ' The MF20 sync box takes the top row at the monitoring box's left. Its height is
                ' set further down, once the monitoring box's new Top is known.
                fGPS.gboxMF20_Sincronismo.Visible = True
                fGPS.gboxMF20_Sincronismo.Top = fGPS.gboxGpsFunciones.Top
                fGPS.gboxMF20_Sincronismo.Left = fGPS.gboxGpsMonitorizacion.Left

                ' The functions box stops stretching and takes the GPS configuration box's width.
                fGPS.gboxGpsFunciones.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
                fGPS.gboxGpsFunciones.Width = fGPS.gboxGpsConfig.Width

                fGPS.nudGpsOffsetSincronismo.Visible = False
                fGPS.lblGpsSincronismoOffset.Visible = False

                fGPS.chkGpsActivarMonitoreo.Left = fGPS.chkGpsActivarSincro.Left
                ' Monitoring moves half a sync-checkbox height below the sync checkbox, whose
                ' place it takes once that checkbox is hidden below.
                fGPS.chkGpsActivarMonitoreo.Top = fGPS.chkGpsActivarSincro.Top + fGPS.chkGpsActivarSincro.Height * 0.5

                ' The monitoring box starts 1.25/3 of the config box's height below the config
                ' top. For example, a height of 120 gives an offset of 50. Its bottom then lines
                ' up with the sync-info box.
                fGPS.gboxGpsMonitorizacion.Top = fGPS.gboxGpsConfig.Top + fGPS.gboxGpsConfig.Height / 3 * 1.25
                fGPS.gboxGpsMonitorizacion.Height = fGPS.gboxGpsInfoSincro.Top +
                       fGPS.gboxGpsInfoSincro.Height -
                       fGPS.gboxGpsMonitorizacion.Top

                ' The sync box height fills the gap down to the monitoring box, so it must be
                ' computed after that box's Top.
                fGPS.gboxMF20_Sincronismo.Top = fGPS.gboxGpsFunciones.Top
                fGPS.gboxMF20_Sincronismo.Height = fGPS.gboxGpsMonitorizacion.Top - fGPS.gboxMF20_Sincronismo.Top

                ' Automatic sync is unchecked as well as hidden, so no hidden setting remains on.
                fGPS.chkGpsActivarSincro.Visible = False
                fGPS.chkGpsActivarSincro.Checked = False

                ' Bluetooth is turned off in every visible way: the password text is set to "0",
                ' the checkbox is hidden and cleared, and its group box is disabled.
                fComunicacion.txtComBluetoothPass.Text = "0"
                fComunicacion.chkComBluetoothActivo.Visible = False
                fComunicacion.chkComBluetoothActivo.Checked = False
                fComunicacion.gboxComBluetooth.Enabled = False
                ' This reverses the B360 enabled states of the GPS config, sync-info and second
                ' info panel.
                fGPS.gboxGpsConfig.Enabled = True
                fGPS.gboxGpsInfoSincro.Enabled = True
                fGPS.pnlGpsInfo_parte2.Enabled = False

                ' With Bluetooth disabled above, its battery option and the GPS battery option are
                ' disabled too.
                fRitmos.chkPowerAlBat_BT.Enabled = False
                fRitmos.chkPowerAlBat_GPS.Enabled = False

                ' Each MF20 box is moved into the parent and location of the box it replaces, and
                ' then the visibility is swapped. Setting Parent before Location makes the
                ' location apply in the right coordinates.
                fRitmos.gboxMf20_info.Parent = fRitmos.gboxPowerInformacion.Parent
                fRitmos.gboxMf20_info.Location = fRitmos.gboxPowerInformacion.Location

                fRitmos.gboxMf20_info.Visible = True
                fRitmos.gboxPowerInformacion.Visible = False

                fRitmos.gboxMf20_powerSupply.Parent = fRitmos.gboxAlarmaTemperatura.Parent
                fRitmos.gboxMf20_powerSupply.Location = fRitmos.gboxAlarmaTemperatura.Location

                fRitmos.gboxMf20_powerSupply.Visible = True
                fRitmos.gboxAlarmaTemperatura.Visible = False

                fInformacion.Label33.Visible = False 'Etiqueta Irda
                fInformacion.Label32.Visible = False 'Etiqueta Solar
                fInformacion.Label31.Visible = False 'Etiqueta Carga
                fInformacion.txtInfoVbat.Visible = False

                ' Like the B360 captions, these literal captions do not go through
                ' mvarCadenaTraduccion.
                fConfiguracion.Label26.Text = "Ief. Noc"
                fConfiguracion.Label25.Text = "Ief. Dia"

                ' The installation-number panel takes the place of the hidden Label31.
                fConfiguracion.pnlProNumInstalacion.Location = fConfiguracion.Label31.Location
                fConfiguracion.pnlProNumInstalacion.Visible = True
            End If

            ' These two drop-down helpers run after the layout block for every type. The sector
            ' panels are then refreshed, even though pnlProSectores was hidden at the start.
            Call DesplegableTelecontrol_SegunTipoDeBaliza()
            Call DesplegableFotocelula_SegunTipoDeBaliza()

            'REFRESCAR LOS SECTORES
            fConfiguracion.Actualizar_Paneles_Sectores()

        Catch ex As Exception

        End Try

    End Sub

End Class
