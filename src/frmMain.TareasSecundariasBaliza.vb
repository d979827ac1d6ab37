' Adapts the shared child forms of the main window to the selected beacon type (mvarTipoBaliza,
' B360 or MF20) and, for MF20, to the firmware version in mvarFirmwareBaliza. It does this by
' showing, hiding and moving controls, rebuilding drop-down data sources, and pointing the data
' and rhythm file paths and the reply-frame header at type-specific values. Other routines load
' the child forms into the container panel, read language, port and user type from a legacy
' user.config, pick the starting communication method and release the GPRS client on close. All of
' this works through form-level fields, and most methods swallow exceptions, so a failure can
' leave controls only partly updated.
Imports System.IO
Imports System.Security.Cryptography
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Automatizar tareas secundarias respecto el tipo de baliza Mf07/Mf20"

#Region "Mf20 - Bloque de código temporal Avanzada (Extraer Bloque de Potencia Nominal)"

    ''' <summary>
    ''' Sets up the astronomical clock section of the photocell form. B360 gets a title and the
    ''' segment panel only. MF20 gets a rebuilt control-mode combo, with its options chosen by
    ''' firmware, and then shows the segment or automatic panel that matches the selected mode.
    ''' </summary>
    Private Sub MostrarControles_RelojAstronomico_SegunBaliza()
        Try

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                'MF07
                Try
                    ' Old title primitives are cleared before a new one is added, so repeated
                    ' calls (for example after switching beacon type) do not stack titles. The
                    ' inner Try keeps a title failure from skipping the rest of the setup.
                    If fFotocelula.gboxRelojAstronomico.Primitives.Count > 0 Then fFotocelula.gboxRelojAstronomico.Primitives.Clear()
                    ModComun.AddTitleGbox(fFotocelula.gboxRelojAstronomico, mvarCadenaTraduccion(295), 200) 'Reloj Astronómico(solo consulta)
                Catch ex As Exception
                End Try

                ' The hidden MF20 combo is reset to its first entry here, so if the type later
                ' switches to MF20, the saved index read there is 0 and the mode starts as
                ' disabled.
                fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 0

                fFotocelula.cmbFotoMf20RelojAstronomico.Visible = False
                fFotocelula.pnlFotoRelojAstroMF20.Visible = False
                fFotocelula.pnlFotoRelojAstronomico.Visible = True
                fFotocelula.Label11.Visible = False

            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                'MF20
                Try
                    If fFotocelula.gboxRelojAstronomico.Primitives.Count > 0 Then fFotocelula.gboxRelojAstronomico.Primitives.Clear()
                    ModComun.AddTitleGbox(fFotocelula.gboxRelojAstronomico, mvarCadenaTraduccion(913), 200) 'Reloj Astronómico [Control]
                Catch ex As Exception
                End Try

                'Reconstruccion del desplegable
                Dim lstModoControl As New List(Of String)
                Dim indexModoControl As Integer = 0

                ' The previous selection is only read once a data source exists. On the first call
                ' it stays 0.
                If Not IsNothing(fFotocelula.cmbFotoMf20RelojAstronomico.DataSource) Then indexModoControl = fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex

                ' Firmware that is numeric and equals 0 or is at least 2 gets three modes,
                ' including automatic. For example "2.05" or "0" gives three entries, while "1.5"
                ' or a non-numeric value gives two.
                If IsNumeric(mvarFirmwareBaliza) AndAlso (mvarFirmwareBaliza = 0 Or mvarFirmwareBaliza >= 2) Then
                    lstModoControl.Add(mvarCadenaTraduccion(610)) 'Desactivado
                    lstModoControl.Add(mvarCadenaTraduccion(914)) 'Apagado por tramos
                    lstModoControl.Add(mvarCadenaTraduccion(890)) 'Apagado modo AUTO
                Else
                    lstModoControl.Add(mvarCadenaTraduccion(610)) '0 - DESACTIVAR 
                    lstModoControl.Add(mvarCadenaTraduccion(914)) '1- tramos
                End If

                ' Item height is set before binding so the rebuilt list is drawn with that height.
                fFotocelula.cmbFotoMf20RelojAstronomico.DropDownListView.ItemHeight = 23
                fFotocelula.cmbFotoMf20RelojAstronomico.DataSource = lstModoControl

                If IsNumeric(mvarFirmwareBaliza) AndAlso (mvarFirmwareBaliza = 0 Or mvarFirmwareBaliza >= 2) Then
                    fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = indexModoControl
                Else

                    ' A two-entry list cannot hold the automatic mode. A saved index of 2 from an
                    ' earlier three-entry list falls back to 0, and the text is forced to the
                    ' disabled string.
                    If indexModoControl < 2 Then
                        fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = indexModoControl
                    Else
                        fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 0
                        fFotocelula.cmbFotoMf20RelojAstronomico.Text = mvarCadenaTraduccion(610) 'Desactivado
                    End If

                End If
                fFotocelula.cmbFotoMf20RelojAstronomico.Left = fFotocelula.chkFotoRelojAstronomico.Left
                fFotocelula.cmbFotoMf20RelojAstronomico.BringToFront()

                fFotocelula.cmbFotoMf20RelojAstronomico.Visible = True
                fFotocelula.Label11.Visible = True

                ' Panel visibility is decided by the final SelectedIndex, after any fallback
                ' above, so the panels always agree with what the combo shows.
                If fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 0 Then
                    'DESACTIVADO 
                    fFotocelula.Label11.Text = mvarCadenaTraduccion(73) 'Horario de Verano
                    fFotocelula.pnlFotoRelojAstroMF20.Visible = False 'Control de apagado automatico
                    fFotocelula.pnlFotoRelojAstronomico.Visible = False 'Control de apagado por tramos
                    fFotocelula.pnlFotoRelojAstronomico.Enabled = False 'Control de apagado por tramos

                    fFotocelula.Label11.Text = mvarCadenaTraduccion(937) 'MVT - Modo Funcionamiento: Apagado 

                ElseIf fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 1 Then
                    'CONTROL POR TRAMOS
                    fFotocelula.Label11.Text = mvarCadenaTraduccion(73) 'Horario de Verano
                    fFotocelula.pnlFotoRelojAstronomico.Enabled = True 'HABILITAMOS CONTROL APAGADO/ENCENDIDO TRAMOS PARAMETRIZABLES
                    fFotocelula.pnlFotoRelojAstronomico.Visible = True 'Control de apagado por tramos
                    fFotocelula.pnlFotoRelojAstroMF20.Visible = False 'Control de apagado automatico

                    fFotocelula.Label11.Text = mvarCadenaTraduccion(938) 'MVT - Modo Funcionamiento: Control Por Tramos 

                ElseIf fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 2 Then
                    'CONTROL AUTOMATICO
                    fFotocelula.pnlFotoRelojAstronomico.Enabled = False 'deshabilita control manual tramos
                    fFotocelula.pnlFotoRelojAstronomico.Visible = False 'Control de apagado por tramos
                    ' The automatic panel takes the segment panel's Top so both occupy the same
                    ' slot, and only one of them is visible at a time.
                    fFotocelula.pnlFotoRelojAstroMF20.Top = fFotocelula.pnlFotoRelojAstronomico.Top
                    fFotocelula.pnlFotoRelojAstroMF20.Visible = True 'Control de apagado automatico

                    fFotocelula.Label11.Text = mvarCadenaTraduccion(939) 'MVT - Modo Funcionamiento: Control Automático
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The azimuth field is shown for B360 and for MF20 with numeric firmware of 2.05 or higher.
    ''' The second info panel sits 4 pixels below the local date/time box when azimuth is shown and
    ''' 10 pixels below when it is hidden. For example, firmware 2.04 hides azimuth and uses the
    ''' 10-pixel gap.
    ''' </summary>
    Private Sub MostrarControles_Azimut_SegunBaliza()
        Try
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                fGPS.lblGpsAzimut.Visible = True
                fGPS.txtGpsAzimut.Visible = True
                fGPS.pnlGpsInfo_parte2.Top = fGPS.txtGpsFechaHoraLocal.Top + fGPS.txtGpsFechaHoraLocal.Height + 4

            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 2.05 Then
                    fGPS.lblGpsAzimut.Visible = True
                    fGPS.txtGpsAzimut.Visible = True
                    fGPS.pnlGpsInfo_parte2.Top = fGPS.txtGpsFechaHoraLocal.Top + fGPS.txtGpsFechaHoraLocal.Height + 4
                Else
                    fGPS.lblGpsAzimut.Visible = False
                    fGPS.txtGpsAzimut.Visible = False
                    fGPS.pnlGpsInfo_parte2.Top = fGPS.txtGpsFechaHoraLocal.Top + fGPS.txtGpsFechaHoraLocal.Height + 10
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches between the min/max LED consumption inputs and the MF20 rated-power threshold
    ''' panel. The threshold panel is used only for MF20 whose firmware, after CorreccionDecimal, is
    ''' at least 3. B360 and older MF20 firmware both get the consumption inputs.
    ''' </summary>
    Private Sub MostrarControles_PotenciaNominal_SegunBaliza()
        Try
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                fRitmos.Label10.Visible = True
                fRitmos.Label11.Visible = True
                fRitmos.nudPowerMaxConsumoLeds.Visible = True
                fRitmos.nudPowerMinConsumoLeds.Visible = True
                fRitmos.pnlMf20_Umbral_Alarma_dePotenciaNominal.Visible = False

                'MF07
                fConfiguracion.pnlProMf20_PotenciaNominal.Visible = False

            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                If IsNumeric(mvarFirmwareBaliza) AndAlso CorreccionDecimal(mvarFirmwareBaliza) >= 3 Then

                    'MF20

                    fRitmos.Label10.Visible = False
                    fRitmos.Label11.Visible = False
                    fRitmos.nudPowerMaxConsumoLeds.Visible = False
                    fRitmos.nudPowerMinConsumoLeds.Visible = False

                    ' The threshold panel takes the Top of the hidden max-consumption input so it
                    ' fills the space those inputs leave.
                    fRitmos.pnlMf20_Umbral_Alarma_dePotenciaNominal.Top = fRitmos.nudPowerMaxConsumoLeds.Top
                    fRitmos.pnlMf20_Umbral_Alarma_dePotenciaNominal.Visible = True


                    'MF20
                    fConfiguracion.pnlProMf20_PotenciaNominal.Top = fConfiguracion.pnlProNumInstalacion.Top + fConfiguracion.pnlProNumInstalacion.Height + 5
                    ' Right-aligns the rated-power panel with the installation-number panel. For
                    ' example, with Left 10 and Width 300 for the installation panel and Width 120
                    ' for this panel, Left becomes 190.
                    fConfiguracion.pnlProMf20_PotenciaNominal.Left = fConfiguracion.pnlProNumInstalacion.Left + fConfiguracion.pnlProNumInstalacion.Width - fConfiguracion.pnlProMf20_PotenciaNominal.Width
                    fConfiguracion.pnlProMf20_PotenciaNominal.Visible = True

                Else

                    'MF07
                    fRitmos.Label10.Visible = True
                    fRitmos.Label11.Visible = True
                    fRitmos.nudPowerMaxConsumoLeds.Visible = True
                    fRitmos.nudPowerMinConsumoLeds.Visible = True
                    fRitmos.pnlMf20_Umbral_Alarma_dePotenciaNominal.Visible = False

                    'MF07
                    fConfiguracion.pnlProMf20_PotenciaNominal.Visible = False

                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the remote-control port list: seven common entries, then "Modbus" for B360 (eight in
    ''' all) or "LAN" and "IR" for MF20 (nine in all). MaxDropDownItems matches each count, so the
    ''' whole list opens without scrolling.
    ''' </summary>
    Private Sub DesplegableTelecontrol_SegunTipoDeBaliza()

        Try

            Dim lstTelecontrol As New List(Of String)

            lstTelecontrol.Add(mvarCadenaTraduccion(265)) 'GSM
            lstTelecontrol.Add(mvarCadenaTraduccion(266)) 'GPRS
            lstTelecontrol.Add(mvarCadenaTraduccion(267)) 'IRIDIUM
            lstTelecontrol.Add(mvarCadenaTraduccion(268)) 'SPIDER
            ' The " 869" suffix is stripped from the translated radio label so the entry reads as
            ' plain radio.
            lstTelecontrol.Add(mvarCadenaTraduccion(269).Replace(" 869", "")) 'RADIO
            lstTelecontrol.Add("4G") '4G
            lstTelecontrol.Add("4G IOT") '4G IOT

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                lstTelecontrol.Add("Modbus")
                fComunicacion.cmbComPuertoTelemando.MaxDropDownItems = 8 'SOLO EN MF07
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                lstTelecontrol.Add("LAN")
                lstTelecontrol.Add("IR")
                fComunicacion.cmbComPuertoTelemando.MaxDropDownItems = 9
            End If

            fComunicacion.cmbComPuertoTelemando.DropDownListView.ItemHeight = 23
            fComunicacion.cmbComPuertoTelemando.DataSource = lstTelecontrol

            ' Setting -1 before 0 makes the final assignment a real change of index, even if
            ' binding already left the combo at 0.
            fComunicacion.cmbComPuertoTelemando.SelectedIndex = -1
            fComunicacion.cmbComPuertoTelemando.SelectedIndex = 0

            'DEJAMOS DE USAR EL TELECONTROL GPRS
            fComunicacion.tabControl.TabPages(1).TabVisible = False


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Binds the photocell operating-mode combo. Both types share the first entry, and the second
    ''' is astronomical clock for B360 and external control for MF20. Any other type binds an empty
    ''' list.
    ''' </summary>
    Private Sub DesplegableFotocelula_SegunTipoDeBaliza()

        Try

            Dim lstTelecontrol As New List(Of String)

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                lstTelecontrol.Add(mvarCadenaTraduccion(297)) 'Fotocelula
                lstTelecontrol.Add(mvarCadenaTraduccion(298)) 'Reloj Astronomico
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                lstTelecontrol.Add(mvarCadenaTraduccion(297)) 'Fotocelula
                lstTelecontrol.Add(mvarCadenaTraduccion(975)) 'Control Ext
            End If

            fFotocelula.cmbFotoModoFuncionamiento.DropDownListView.ItemHeight = 23
            fFotocelula.cmbFotoModoFuncionamiento.DataSource = lstTelecontrol

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Derives working paths from the *Aux base paths on every call rather than from the current
    ''' ones. Because of this, switching types back and forth never piles up suffixes.
    ''' </summary>
    Private Sub Modificar_Rutas_Ficheros()
        Try

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                mvarRutaDatosContenedor = mvarRutaDatosContenedorAux
                mvarRutaDatos = mvarRutaDatosAux
                mvarRutaRitmos = mvarRutaRitmosAux
                mvarRutaRitmosBase = mvarRutaRitmosBaseAux
                mvarRutaRitmosPersonales = mvarRutaRitmosPersonalesAux
                ' "#360" for B360 and "#MF2" for MF20 are stored in mvarCabeceraTramaRespuesta as
                ' the reply-frame header for the selected type.
                mvarCabeceraTramaRespuesta = "#360"

            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                'Mf20
                mvarRutaDatosContenedor = mvarRutaDatosContenedorAux.Replace("\TablasDatos\", "\TablasDatos_MF20\")
                mvarRutaDatos = mvarRutaDatosAux.Replace("\TablasDatos\", "\TablasDatos_MF20\")
                mvarRutaRitmos = mvarRutaRitmosAux.Replace("\TablasRitmos\", "\TablasRitmos_MF20\")
                mvarRutaRitmosBase = mvarRutaRitmosBaseAux.Replace("\TablasRitmos\", "\TablasRitmos_MF20\")
                mvarRutaRitmosPersonales = mvarRutaRitmosPersonalesAux.Replace("\TablasRitmos\", "\TablasRitmos_MF20\")
                mvarCabeceraTramaRespuesta = "#MF2"

            End If
        Catch ex As Exception
            ' Unlike the other routines here, a failure in this method is shown to the user rather
            ' than ignored.
            MsgBoxOni(ex.Message, MsgBoxStyle.OkCancel, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Restores the saved communication method from mvarTipoComunicacion: 2, 5 and 3 select GPRS,
    ''' MQTT or IP by item text; 4 checks radio; 1 starts Bluetooth; 0 keeps the serial port. Any
    ''' other value leaves the defaults.
    ''' </summary>
    Private Sub SeleccionarMetodoDeComunicacion()

        Try

            ' The Bluetooth checkbox starts hidden and becomes visible only for code 1, or for
            ' code 0 when the port text contains "COM".
            chkMainBluetooth.Visible = False
            ' The port list is otherwise filled only when its drop-down opens: fill it before choosing in it.
            RellenarComboComs_V2(cmbPuertos)

            If mvarTipoComunicacion = 2 Then
                ' SelectedItem matches by string, so if the list has no such entry the selection
                ' does not change.
                cmbPuertos.SelectedItem = "GPRS"
                cmbPuertos.Refresh() 'hay que repintar el combo para que muestre el texto seleccionado
            ElseIf mvarTipoComunicacion = 5 Then
                cmbPuertos.SelectedItem = "MQTT"
                cmbPuertos.Refresh() 'hay que repintar el combo para que muestre el texto seleccionado
            ElseIf mvarTipoComunicacion = 3 Then
                cmbPuertos.SelectedItem = "IP"
                cmbPuertos.Refresh() 'hay que repintar el combo para que muestre el texto seleccionado
            ElseIf mvarTipoComunicacion = 4 Then
                chkMainRadio.Checked = True
            ElseIf mvarTipoComunicacion = 1 Then
                chkMainBluetooth.Visible = True
                chkMainBluetooth.Checked = True
                ' The form is shown before ModBluetooth.ConexionBluetooth runs, so the connection
                ' starts with the main window already on screen.
                Me.Show()
                ModBluetooth.ConexionBluetooth(1, True)
            ElseIf mvarTipoComunicacion = 0 Then
                'PUERTO COMUNICACION SERIE
                If InStr(cmbPuertos.Text, "COM") > 0 Then
                    chkMainBluetooth.Visible = True
                    chkMainBluetooth.Visible = True
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Reads language, COM port and user type from the user.config of a separate MF07 application.
    ''' All three outputs start empty and are reset to empty on any exception, so a caller gets
    ''' either the parsed values or empty strings.
    ''' </summary>
    Private Sub ExtraerConfiguracionMF07(ByRef mIdioma As String, ByRef mPuerto As String, ByRef mTipoUsuario As String)
        Try

            mIdioma = ""
            mPuerto = ""
            mTipoUsuario = ""

            Dim sCarpetaDatosHistorico As String = ""
            Dim sCarpetaAplicacion As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\TELSAREX"
            Dim sRutaFicheroConfig As String

            ' Subfolders are sorted newest-created first, so the first folder whose path contains
            ' the marker text is the most recent install. If the application folder does not
            ' exist, GetDirectories throws and the catch clears the outputs.
            For Each folder As String In My.Computer.FileSystem.GetDirectories(sCarpetaAplicacion).OrderBy(Function(f) New DirectoryInfo(f).CreationTime).ToArray.Reverse

                If InStr(folder, "smartcomMF07.exe_Url") > 0 Then
                    sCarpetaDatosHistorico = folder
                    Dim LassModified = Directory.GetLastWriteTime(folder)
                    Exit For
                End If
            Next

            sRutaFicheroConfig = sCarpetaDatosHistorico & "\1.0.0.0\" & "user.config"

            If File.Exists(sRutaFicheroConfig) Then

                Dim sr As New StreamReader(sRutaFicheroConfig)
                Dim sFile As String = sr.ReadToEnd()
                sr.Close()


                'IDIOMA
                If InStr(sFile, "Idioma") > 0 Then
                    ' Only the text after the first occurrence of the key is parsed. With `Idioma"
                    ' serializeAs="String"><value>ES</value>`, splitting on ">" gives element 2 as
                    ' "ES</value", and cutting at "<" yields "ES". The same pattern is used for
                    ' the port and the user type.
                    Dim arrayIdioma = Split(Split(sFile, "Idioma")(1), ">")
                    If arrayIdioma.Length >= 2 Then
                        mIdioma = Split(arrayIdioma(2), "<")(0)
                    End If
                End If

                'PUERTO COM
                If InStr(sFile, "PuertoCOM") > 0 Then
                    Dim arrayPuerto = Split(Split(sFile, "PuertoCOM")(1), ">")
                    If arrayPuerto.Length >= 2 Then
                        mPuerto = Split(arrayPuerto(2), "<")(0)
                    End If
                End If

                'TIPO_USUARIO
                If InStr(sFile, "TipoUsuario") > 0 Then
                    Dim arrayTipoUser = Split(Split(sFile, "TipoUsuario")(1), ">")
                    If arrayTipoUser.Length >= 2 Then
                        mTipoUsuario = Split(arrayTipoUser(2), "<")(0)
                    End If
                End If

            End If

        Catch ex As Exception
            mIdioma = ""
            mPuerto = ""
            mTipoUsuario = ""
        End Try
    End Sub

    ''' <summary>
    ''' Loads the child forms in a fixed order. Each is made embeddable first, then added to
    ''' pnlContenedorFormularios, then initialized, so initialization runs on forms that already sit
    ''' in the container.
    ''' </summary>
    Private Sub Cargar_Baliza_360()
        Try

            Reset_Panel_Controles()

            'PARAMETRIZAR LOS FORMULARIOS DESDE EL MAIN
            Configurar_Formulario(fInformacion)
            Configurar_Formulario(fComunicacion)
            Configurar_Formulario(fTest)
            Configurar_Formulario(fRitmos)
            Configurar_Formulario(fTelemandos)
            Configurar_Formulario(fConfiguracion)
            Configurar_Formulario(fFotocelula)
            Configurar_Formulario(fGPS)
            Configurar_Formulario(fIOT)

            'AÑADIMOS LOS FORMULARIOS
            pnlContenedorFormularios.Controls.Add(fInformacion)
            pnlContenedorFormularios.Controls.Add(fComunicacion)
            pnlContenedorFormularios.Controls.Add(fTest)
            pnlContenedorFormularios.Controls.Add(fRitmos)
            pnlContenedorFormularios.Controls.Add(fTelemandos)
            pnlContenedorFormularios.Controls.Add(fFotocelula)
            pnlContenedorFormularios.Controls.Add(fGPS)
            pnlContenedorFormularios.Controls.Add(fConfiguracion)
            pnlContenedorFormularios.Controls.Add(fIOT)

            fComunicacion.Inicializar_Formulario()
            fTest.Inicializar_Formulario()
            fRitmos.Inicializar_Formulario()
            fTelemandos.Inicializar_Formulario()

            fFotocelula.Inicializar_Formulario()

            fGPS.Inicializar_Formulario()
            fConfiguracion.Inicializar_Formulario()
            fIOT.Inicializar_Formulario()


            'IRIDIUM
            fIridium.gboxIridiumPro.Visible = False
            fIridium.Label21.Visible = False
            fIridium.cmbIridiumFrecuenciaSbdDia.Visible = False
            fIridium.Label1.Visible = False
            fIridium.cmbIridiumMonitoreoTelecontrol.Visible = False
            fIridium.Label23.Visible = False
            fIridium.txtIridiumPassTelemando.Visible = False


            'RADIO
            fRadio.gboxIridiumPro.Visible = False
            ' The info group box is sized to the config group's width and a height of 119.
            fRadio.gboxRadioInfo.Size = New Point(fRadio.gboxRadioConfig.Width, 119)

            ' The connection panels (radio, IP, IPv2, MQTT, Bluetooth) are moved into pnlMenu at
            ' the GPRS panel's position, so they all share one slot and are told apart by
            ' visibility.
            pnlRADIO.Parent = pnlMenu
            pnlRADIO.Top = pnlGPRS.Top
            pnlRADIO.Left = pnlGPRS.Left
            pnlRADIO.BorderStyle = BorderStyle.None

            pnlIP.Parent = pnlMenu
            pnlIP.Top = pnlGPRS.Top
            pnlIP.Left = pnlGPRS.Left

            pnlIPv2.Parent = pnlMenu
            pnlIPv2.Top = pnlGPRS.Top
            pnlIPv2.Left = pnlGPRS.Left

            pnlMQTT.Parent = pnlMenu
            pnlMQTT.Top = pnlGPRS.Top
            pnlMQTT.Left = pnlGPRS.Left

            pnlBT.Parent = pnlMenu
            pnlBT.Top = pnlGPRS.Top
            pnlBT.Left = pnlGPRS.Left

            ' This copies the photocell mode text, so it must run after
            ' fFotocelula.Inicializar_Formulario above.
            fInformacion.txtInfoModoFotocelula.Text = fFotocelula.cmbFotoModoFuncionamiento.Text

            'DAR FORMATO BOTON CONECTAR
            DarFormato_BordeBotones(btnConectarPasarelaGPRS)
            DarFormato_BordeBotones(btnConIpConectar)
            DarFormato_BordeBotones(btnBTConectarMain)
            DarFormato_BordeBotones(btnConMQTTConectar)

            fGSM.Actualizar_Formulario_GSM()

        Catch ex As Exception
            ' Errors are only written to the console, so the window can open with part of this
            ' setup missing.
            Console.WriteLine("Main_New [1]: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A Form must have TopLevel False before it can be added to another control's Controls
    ''' collection. Docking fills the container, and each form stays hidden until it is chosen.
    ''' </summary>
    Private Sub Configurar_Formulario(ByVal FormIn As Form)
        Try
            FormIn.TopLevel = False
            FormIn.TopMost = False
            FormIn.Dock = DockStyle.Fill
            FormIn.FormBorderStyle = FormBorderStyle.None
            FormIn.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Normalizes the saved port so that "COM3" and "3" both become "COM3". A non-numeric value,
    ''' such as a named method, leaves the selection unchanged.
    ''' </summary>
    Public Sub LeerConfiguracion_Puerto()

        Try
            Dim s As String = ModSettings.MySettings.PuertoCOM.Replace("COM", "")
            If IsNumeric(s) Then
                s = "COM" & s

                Dim arrayPuertos As New List(Of String)
                ' This needs cmbPuertos.DataSource to be a List(Of String). Any other source, or a
                ' port not in the list, leaves the current selection.
                Dim dt As List(Of String) = cmbPuertos.DataSource
                Dim index As Integer = dt.IndexOf(s)
                If index > -1 Then
                    cmbPuertos.SelectedIndex = index
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Disconnects and releases the GPRS client before disposing the form. If Desconectar throws,
    ''' the reference is not cleared and Dispose is not called here.
    ''' </summary>
    Private Sub frmMain_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try
            ClienteGPRS.Desconectar()
            ClienteGPRS = Nothing
            Me.Dispose()
        Catch ex As Exception

        End Try


    End Sub

End Class
