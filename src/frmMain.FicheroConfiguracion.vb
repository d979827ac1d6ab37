' Builds, encodes, decodes and loads beacon configuration text, and drives writing the
' configuration to a beacon. RecopiarDatos_TodasTabs gathers every settings section plus the
' professional options into one string. CifrarFicheroConfiguracion turns a text into a marked,
' reversed Base64 form, and DescifrarFicheroConfiguracion undoes it when ImportarFichero reads a
' file picked in BtnAbrirFichero_Click. ImportarFichero clears the
' mvarPermitirCambioDeColorControles and mvarModificandoUsuario flags while controls are refilled
' and sets them back afterwards. BtnEscribirBaliza_Click runs a chain of checks, any of which can
' stop the write, before sending the configuration and disconnecting.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports Syncfusion.Windows.Forms.Tools
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Exceptions
Imports uPLibrary.Networking.M2Mqtt.Utility
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the whole configuration as one string, or an empty string if any step throws, so
    ''' callers cannot tell a failure from an empty configuration.
    ''' </summary>
    Private Function RecopiarDatos_TodasTabs() As String

        Try

            ' Every section starts empty, so a section that gets no text simply adds nothing to
            ' the concatenation on return.
            Dim FICH_Comunicacion As String = ""
            Dim FICH_Fotocelula As String = ""
            Dim FICH_GPS As String = ""
            Dim FICH_Ritmos As String = ""
            Dim FICH_Power As String = ""
            Dim FICH_Power2 As String = ""
            Dim FICH_Power3 As String = ""
            Dim FICH_EstGPSp3 As String = ""
            Dim FICH_Extra As String = ""
            Dim FICH_Nombres As String = ""
            Dim FICH_Ais As String = ""
            Dim FICH_AisSb As String = ""
            Dim FICH_Iridium As String = ""
            Dim FICH_IridiumSb As String = ""
            Dim FICH_GSM As String = ""
            Dim FICH_GSMSb As String = ""
            Dim FICH_Radio As String = ""
            Dim FICH_RadioSb As String = ""
            Dim FICH_ModBus As String = ""
            Dim FICH_IOT As String = ""
            Dim FICH_LAN As String = ""
            Dim FICH_IR As String = ""


            ' Each call is given a section key and the string for that section. The order of these
            ' calls does not set the output layout; the concatenation on return does, and there
            ' EstGPSp3 comes after NomBaliza.
            ModControles.RecopilarDatosForm_FILE("Comunicacion", FICH_Comunicacion)
            ModControles.RecopilarDatosForm_FILE("Fotocelula", FICH_Fotocelula)
            ModControles.RecopilarDatosForm_FILE("GPS", FICH_GPS)
            ModControles.RecopilarDatosForm_FILE("EstGPSp3", FICH_EstGPSp3)
            ModControles.RecopilarDatosForm_FILE("Ritmos", FICH_Ritmos)
            ModControles.RecopilarDatosForm_FILE("Power1", FICH_Power)
            ModControles.RecopilarDatosForm_FILE("Power2", FICH_Power2)
            ModControles.RecopilarDatosForm_FILE("Power3", FICH_Power3)
            ModControles.RecopilarDatosForm_FILE("NomBaliza", FICH_Nombres)
            ModControles.RecopilarDatosForm_FILE("Ais", FICH_Ais)
            ModControles.RecopilarDatosForm_FILE("AisSb", FICH_AisSb)
            ModControles.RecopilarDatosForm_FILE("Iridium", FICH_Iridium)
            ModControles.RecopilarDatosForm_FILE("IridiumSb", FICH_IridiumSb)
            ModControles.RecopilarDatosForm_FILE("GSM", FICH_GSM)
            ModControles.RecopilarDatosForm_FILE("GSMSb", FICH_GSMSb)
            ModControles.RecopilarDatosForm_FILE("Radio", FICH_Radio)
            ModControles.RecopilarDatosForm_FILE("RadioSb", FICH_RadioSb)
            ModControles.RecopilarDatosForm_FILE("ModBus", FICH_ModBus)
            ModControles.RecopilarDatosForm_FILE("IOT", FICH_IOT)
            ModControles.RecopilarDatosForm_FILE("LAN", FICH_LAN)
            ModControles.RecopilarDatosForm_FILE("IR", FICH_IR)

            ' Professional options follow the sections after a blank line. Each entry is written
            ' as key;;value, and entries are separated by @@.
            Dim FICH_Pro = vbCrLf & vbCrLf
            ' Check boxes write their Checked value as text (True or False), combo boxes and
            ' labels write their Text, and numeric up-downs mostly write their Value.
            FICH_Pro = FICH_Pro & "ConfPowerBank" & ";" & ";" & fConfiguracion.chkConfConectorPowerBank.Checked & "@@"
            FICH_Pro = FICH_Pro & "ProBT" & ";" & ";" & fConfiguracion.chkMF20_ActivadoBT.Checked & "@@"
            FICH_Pro = FICH_Pro & "ProGPS" & ";" & ";" & fConfiguracion.chkMF20_ActivadoGPS.Checked & "@@"
            FICH_Pro = FICH_Pro & "RotDisplay" & ";" & ";" & fConfiguracion.chkRotarDisplay.Checked & "@@"
            FICH_Pro = FICH_Pro & "ConfProColor" & ";" & ";" & fConfiguracion.cmbConfProColor.Text & "@@"
            FICH_Pro = FICH_Pro & "ConfProDivergencia" & ";" & ";" & fConfiguracion.cmbConfProDivergencia.Text & "@@"
            FICH_Pro = FICH_Pro & "HwPanel" & ";" & ";" & fConfiguracion.cmbConfProHwLed.Text & "@@"
            FICH_Pro = FICH_Pro & "ConfProPanelesSolares" & ";" & ";" & fConfiguracion.cmbConfProPanelesSolares.Text & "@@"

            FICH_Pro = FICH_Pro & "MF20vFotodiodo" & ";" & ";" & fConfiguracion.cmbVersionFotodiodo.Text & "@@"

            FICH_Pro = FICH_Pro & "IoMax" & ";" & ";" & fConfiguracion.lblIoMaxima.Text & "@@"
            FICH_Pro = FICH_Pro & "MF20IoMin" & ";" & ";" & fConfiguracion.lblIoMinima.Text & "@@"
            FICH_Pro = FICH_Pro & "NumInstalacion" & ";" & ";" & fConfiguracion.lblProNumInstalacion.Text & "@@"
            FICH_Pro = FICH_Pro & "Orientacion" & ";" & ";" & fConfiguracion.lblProOrientacion.Text & "@@"
            FICH_Pro = FICH_Pro & "PotenciaLed" & ";" & ";" & fConfiguracion.lblProPotenciaLed.Text & "@@"
            FICH_Pro = FICH_Pro & "PotenciaSolar" & ";" & ";" & fConfiguracion.lblProPotenciaSolar.Text & "@@"
            FICH_Pro = FICH_Pro & "Ritmo23Activo" & ";" & ";" & fConfiguracion.lblProRitmo23Activo.Text & "@@"
            FICH_Pro = FICH_Pro & "Ritmo23Alcance" & ";" & ";" & fConfiguracion.lblProRitmo23Alcance.Text & "@@"
            FICH_Pro = FICH_Pro & "Ritmo23Iefectiva" & ";" & ";" & fConfiguracion.lblProRitmo23Iefectiva.Text & "@@"
            FICH_Pro = FICH_Pro & "TensionBaliza" & ";" & ";" & fConfiguracion.lblProTensionBaliza.Text & "@@"
            FICH_Pro = FICH_Pro & "Vmpp" & ";" & ";" & fConfiguracion.lblProVmpp.Text & "@@"
            FICH_Pro = FICH_Pro & "TipoBalizaB360" & ";" & ";" & fConfiguracion.lblTipoBaliza.Text & "@@"
            FICH_Pro = FICH_Pro & "TipoBateriaB360" & ";" & ";" & fConfiguracion.lblTipoBateria.Text & "@@"
            FICH_Pro = FICH_Pro & "MF20Nivel" & ";" & ";" & fConfiguracion.nudConfNivel.Value & "@@"
            FICH_Pro = FICH_Pro & "Fpwm" & ";" & ";" & fConfiguracion.nudConfProFpwm.Value & "@@"
            FICH_Pro = FICH_Pro & "Freg" & ";" & ";" & fConfiguracion.nudConfProFreg.Value & "@@"
            FICH_Pro = FICH_Pro & "AlBateriaOFF" & ";" & ";" & fConfiguracion.nudProAlarmaBateriaOFF.Value & "@@"
            FICH_Pro = FICH_Pro & "AlBateriaON" & ";" & ";" & fConfiguracion.nudProAlarmaBateriaON.Value & "@@"
            FICH_Pro = FICH_Pro & "AlPanelSolar" & ";" & ";" & fConfiguracion.nudProAlPanelSolar.Value & "@@"
            FICH_Pro = FICH_Pro & "CalidadMinGps" & ";" & ";" & fConfiguracion.nudProCalidadMinGps.Value & "@@"
            FICH_Pro = FICH_Pro & "fEnvejecimiento" & ";" & ";" & fConfiguracion.nudProFenvejecimiento.Text & "@@"
            FICH_Pro = FICH_Pro & "WakeUpMando" & ";" & ";" & fConfiguracion.nudProIrdaWakeUpMando.Value & "@@"
            FICH_Pro = FICH_Pro & "MaxDespMetros" & ";" & ";" & fConfiguracion.nudProMaxDesplazamientoMetros.Value & "@@"
            FICH_Pro = FICH_Pro & "MinSatelitesSincroGps" & ";" & ";" & fConfiguracion.nudProMinSatelitesSincroGps.Value & "@@"
            FICH_Pro = FICH_Pro & "SleepGps" & ";" & ";" & fConfiguracion.nudProMinutosSleepGps.Value & "@@"
            FICH_Pro = FICH_Pro & "WakeUpGps" & ";" & ";" & fConfiguracion.nudProMinutosWakeUpGps.Value & "@@"
            FICH_Pro = FICH_Pro & "NumInstPasarela" & ";" & ";" & fConfiguracion.nudProNumInstalacion.Value & "@@"
            FICH_Pro = FICH_Pro & "pSolarActivo" & ";" & ";" & fConfiguracion.nudProPanelSolarActivado.Value & "@@"
            FICH_Pro = FICH_Pro & "pSolarDesactivado" & ";" & ";" & fConfiguracion.nudProPanelSolarDesactivado.Value & "@@"
            FICH_Pro = FICH_Pro & "PotenciaNominal" & ";" & ";" & fConfiguracion.nudProPotenciaNominal.Value & "@@"
            FICH_Pro = FICH_Pro & "TiempoAutoSleep" & ";" & ";" & fConfiguracion.nudProTiempoAutoSleep.Value & "@@"
            FICH_Pro = FICH_Pro & "TimeoutEfemerides" & ";" & ";" & fConfiguracion.nudProTimeoutEfemerides.Value & "@@"
            FICH_Pro = FICH_Pro & "MF20LimTermico" & ";" & ";" & fConfiguracion.txtProMF20_lim_termico.Text & "@@"
            FICH_Pro = FICH_Pro & "MF20nPWMs" & ";" & ";" & fConfiguracion.txtProMF20_num_pwms.Text & "@@"
            FICH_Pro = FICH_Pro & "ControlLEDs" & ";" & ";" & fConfiguracion.txtProMF20ControlLED.Text & "@@"
            FICH_Pro = FICH_Pro & "nsBaliza" & ";" & ";" & fConfiguracion.txtProNsBaliza.Text & "@@"
            FICH_Pro = FICH_Pro & "pnBaliza" & ";" & ";" & fConfiguracion.txtProPartNumber.Text & "@@"
            ' The last entry carries no trailing @@, so @@ separates entries rather than ending
            ' each one.
            FICH_Pro = FICH_Pro & "MF20Autodeteccion24v" & ";" & ";" & fConfiguracion.nudProPanelSolarDesactivado.Value


            Me.Refresh()


            ' The firmware header is written only when the stored firmware value is numeric and
            ' greater than zero; otherwise the output starts directly with the sections.
            Dim FIRMWARE As String = ""
            If IsNumeric(mvarFirmwareBaliza) Then
                If mvarFirmwareBaliza > 0 Then
                    ' Commas become dots, so a stored value of 1,5 gives the header line
                    ' FIRMWARE_EXPORT}#{1.5 followed by CRLF.
                    FIRMWARE = "FIRMWARE_EXPORT" & "}#{" & mvarFirmwareBaliza.Replace(",", ".") & vbCrLf
                End If
            End If


            Return FIRMWARE &
               FICH_Comunicacion &
               FICH_Fotocelula &
               FICH_GPS &
               FICH_Ritmos &
               FICH_Power &
               FICH_Power2 &
               FICH_Power3 &
               FICH_Nombres &
               FICH_EstGPSp3 &
               FICH_Extra &
               FICH_Ais &
               FICH_AisSb &
               FICH_Iridium &
               FICH_IridiumSb &
               FICH_GSM &
               FICH_GSMSb &
               FICH_Radio &
               FICH_RadioSb &
               FICH_ModBus &
               FICH_IOT &
               FICH_LAN &
               FICH_IR &
               FICH_Pro

        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Encodes a text as UTF-8 Base64, reverses the Base64 body while keeping its padding at the
    ''' end, and adds the #m2025# marker plus a 10-character random prefix.
    ''' DescifrarFicheroConfiguracion applies the inverse steps. On error it shows the message and
    ''' returns an empty string.
    ''' </summary>
    Private Function CifrarFicheroConfiguracion(TextoIn As String) As String
        Try
            Dim CadenaBase64 As String = TextoIn

            CadenaBase64 = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(CadenaBase64))

            Dim NumIgual As Integer = 0

            ' Splitting on = gives one more piece than there are = signs, so this counts the
            ' Base64 padding, which is 0, 1 or 2 characters.
            NumIgual = Split(CadenaBase64, "=").Count - 1

            ' Padding is removed before reversing so that it stays at the end of the string.
            ' Reversing it as well would put the = signs at the front, where FromBase64String
            ' cannot accept them.
            CadenaBase64 = CadenaBase64.Replace("=", "")

            ' Example: the body ABCD with padding == becomes DCBA==.
            CadenaBase64 = StrReverse(CadenaBase64)

            CadenaBase64 = CadenaBase64 & StrDup(NumIgual, "=")

            ' Construir el prefijo aleatorio
            Dim tamano As Integer = 10
            ' The prefix comes from a new GUID each time, so encoding the same text twice gives
            ' different output. Only its length matters when decoding.
            Dim guidAleatorio As Guid = Guid.NewGuid()
            Dim cadenaBase64rand As String = Convert.ToBase64String(guidAleatorio.ToByteArray())
            cadenaBase64rand = cadenaBase64rand.Replace("=", "").Replace("+", "")
            ' Taking 10 characters is tied to decoding: the 7-character marker plus 10 prefix
            ' characters is why Mid starts at position 18 there.
            cadenaBase64rand = cadenaBase64rand.Substring(0, tamano)

            CadenaBase64 = "#m2025#" & cadenaBase64rand & CadenaBase64


            Return CadenaBase64

        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, , Nothing)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Text that does not start with the marker is returned unchanged, so unencoded files still
    ''' load. On error it shows the message and returns an empty string.
    ''' </summary>
    Private Function DescifrarFicheroConfiguracion(TextoIn As String) As String
        Try
            Dim CadenaBase64 As String = TextoIn

            If CadenaBase64.StartsWith("#m2025#") Then

                ' Mid is 1-based. Starting at 18 skips the 7-character marker and the 10 random
                ' characters, leaving only the reversed body and its padding.
                CadenaBase64 = Mid(CadenaBase64, 18)

                Dim NumIgual As Integer = 0

                NumIgual = Split(CadenaBase64, "=").Count - 1

                CadenaBase64 = CadenaBase64.Replace("=", "")

                ' Reversing is its own inverse, so after the padding is stripped this restores the
                ' original Base64 body. The padding is then put back at the end before decoding.
                CadenaBase64 = StrReverse(CadenaBase64)

                CadenaBase64 = CadenaBase64 & StrDup(NumIgual, "=")

                CadenaBase64 = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(CadenaBase64))
            End If


            Return CadenaBase64

        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, , Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns every descendant of control, not only its direct children. For each level, the
    ''' deeper descendants come first and that level's own children come last. Example: with
    ''' children A and B, where A holds A1, the order is A1, A, B.
    ''' </summary>
    Public Function GetAll(ByVal control As Control) As IEnumerable(Of Control)
        Dim childControls = control.Controls.Cast(Of Control)()
        Return childControls.SelectMany(Function(ctrl) GetAll(ctrl)).Concat(childControls)
    End Function
    ''' <summary>
    ''' The dialog offers the sbd filter and multiple selection only outside plain-user mode. Beacon
    ''' types other than B360 and MF20 get no filter at all.
    ''' </summary>
    Private Sub BtnAbrirFichero_Click(sender As Object, e As EventArgs) Handles btnLeerFichero.Click
        Try
            '_________________________________________________________________________________________________
            '
            ' Mostrar el diálogo de apertura y procesarlo
            Dim dialog As New OpenFileDialog

            'establece el modo inicial
            dialog.InitialDirectory = "c:\\"


            'filtro para archivos a mostrar
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                dialog.Filter = "msm files (*.msm)|*.msm|All files (*.*)|*.*"
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                dialog.Filter = "msm files (*.mf20)|*.mf20|All files (*.*)|*.*"
            End If

            'filtro por defecto
            dialog.FilterIndex = 1

            ' Non-plain users get the filter list rebuilt with an extra sbd entry, and FilterIndex
            ' is reset to 1 so the configuration file type stays the default.
            If mvarModoUsuario <> CTE_MODO_USUARIO.USUARIO_LLANO Then
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    dialog.Filter = "msm files (*.msm)|*.msm|sbd files (*.sbd)|*.sbd|All files (*.*)|*.*"
                ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    dialog.Filter = "msm files (*.mf20)|*.mf20|sbd files (*.sbd)|*.sbd|All files (*.*)|*.*"
                End If

                dialog.Multiselect = True
                dialog.FilterIndex = 1
            End If

            dialog.RestoreDirectory = True

            If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' FilterIndex holds the filter chosen in the dialog, 1-based. Index 1 imports one
                ' configuration file; the others (sbd, All files) import the chosen files by their
                ' extension.
                If dialog.FilterIndex = 1 Then
                    Dim FicheroAleer = dialog.FileName

                    ' mvarActualizandoSlider is held True only while a single configuration file
                    ' is applied, and the catch block below resets it if the import throws.
                    fFotocelula.mvarActualizandoSlider = True
                    ImportarFichero(FicheroAleer)
                    fFotocelula.mvarActualizandoSlider = False

                    Inicializar_Checks_cmbSbd()
                Else
                    ' Several selected files are joined into one semicolon-separated string,
                    ' because ImportarFichero takes a single path argument and splits it itself.
                    Dim FicherosAleer = dialog.FileNames(0)

                    For iCursor = 1 To dialog.FileNames.Count - 1
                        FicherosAleer = FicherosAleer & ";" & dialog.FileNames(iCursor)
                    Next


                    ImportarFichero(FicherosAleer)

                End If

            End If


        Catch exc As Exception
            fFotocelula.mvarActualizandoSlider = False
            ModMsgBox.MsgBoxOni(exc.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, , Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Can be called from any thread. Off the UI thread it queues itself through BeginInvoke and
    ''' returns at once, before the import has run.
    ''' </summary>
    Public Sub ImportarFichero(ByVal RutaFichero As String)


        Try


            If InvokeRequired Then
                Dim d As New Delegate_ImportarFichero(AddressOf ImportarFichero)
                Me.BeginInvoke(d, New Object() {RutaFichero})
            Else
                Try
                    Dim RutaFicheroIn = RutaFichero


                    ' Only the first path of a semicolon-joined list is checked for existence. The
                    ' full string is still used for the extension test and is passed as a whole to
                    ' Procesar_Fichero_SBD.
                    If InStr(RutaFichero, ";") > 0 Then
                        RutaFicheroIn = Split(RutaFichero, ";")(0)
                    End If


                    If System.IO.File.Exists(RutaFicheroIn) Then


                        '_________________________________________________________________________________________________
                        '
                        ' Establecer valores grabados en disco en los controles de la aplicación

                        mvarPermitirCambioDeColorControles = False
                        mvarModificandoUsuario = False


                        ' GetExtension on a joined list takes the extension of its last path, so a
                        ' list ending in a .sbd file goes to the sbd branch.
                        If InStr(UCase(System.IO.Path.GetExtension(RutaFichero)), UCase(".sbd")) > 0 Then

                            Procesar_Fichero_SBD(RutaFichero)

                        Else

                            ' Every other file is read as UTF-8 and decoded, then passed to
                            ' Rellenar_Controles, which returns whether the controls were filled.
                            Dim ContenidoFichero As String = System.IO.File.ReadAllText(RutaFichero, System.Text.Encoding.UTF8)

                            ContenidoFichero = DescifrarFicheroConfiguracion(ContenidoFichero)

                            ' Decoded text containing the control name cmbConfProPanelesSolares is
                            ' rejected with message 569 and no controls are filled.
                            If InStr(ContenidoFichero, "cmbConfProPanelesSolares") = 0 Then

                                If ModControles.Rellenar_Controles(ContenidoFichero, "") Then

                                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(416), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, , Nothing)
                                Else
                                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(569), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, , Nothing)
                                End If
                            Else
                                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(569), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, , Nothing)
                            End If

                            ' The power bank values are reviewed after every non-sbd import,
                            ' whether the file was accepted or rejected.
                            ModConstantes.fRitmos.Revision_Valores_PowerBank()


                        End If

                    End If


                    ' Both flags are set back even when the file did not exist, because this step
                    ' runs after the existence check no matter its result.
                    mvarPermitirCambioDeColorControles = True
                    mvarModificandoUsuario = True

                Catch exc As Exception
                    mvarPermitirCambioDeColorControles = True
                    mvarModificandoUsuario = True
                    ModMsgBox.MsgBoxOni(exc.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, , Nothing)
                End Try


            End If

        Catch exc As Exception

        End Try


    End Sub


    ''' <summary>
    ''' The checks run in order, and each shows its own message and leaves before anything is sent:
    ''' the port type, the live connection for GPRS, IP or MQTT, the required combo boxes, the
    ''' rhythm calculation, the beacon identity, data review, and user confirmation.
    ''' </summary>
    Private Sub BtnEscribirBaliza_Click(sender As Object, e As EventArgs) Handles btnEscribirBaliza.Click

        Try

            ' The port text must contain COM, GPRS, IP or MQTT, which covers serial ports as well
            ' as the network connection types.
            If InStr(cmbPuertos.Text, "COM") = 0 And InStr(cmbPuertos.Text, "GPRS") = 0 And InStr(cmbPuertos.Text, "IP") = 0 And InStr(cmbPuertos.Text, "MQTT") = 0 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(417), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, , Nothing)
                Exit Sub
            End If

            If InStr(cmbPuertos.Text, "GPRS") Then
                ' The GPRS timeout is taken as minutes: a value of 5 gives a five-minute TimeSpan.
                ' It is set before the connection check, so it is updated even when the write then
                ' stops.
                mvartmsTimeoutGPRS = New TimeSpan(0, Convert.ToInt32(nudTimeoutConexionGPRS.Value), 0)
                If mvarConectadoxGPRS = False Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685))
                    Exit Sub
                End If
            End If

            If InStr(cmbPuertos.Text, "IP") Then
                If mvarConectadoxIP = False Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685))
                    Exit Sub
                End If
            End If

            If InStr(cmbPuertos.Text, "MQTT") Then
                If mvarConectadoxMQTT = False Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685))
                    Exit Sub
                End If
            End If

            ' Panels, divergence and colour must each have a selected item. The message differs
            ' only by user mode.
            If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or fConfiguracion.cmbConfProDivergencia.SelectedIndex = -1 Or fConfiguracion.cmbConfProColor.SelectedIndex = -1 Then
                If mvarModoUsuario = ModConstantes.CTE_MODO_USUARIO.USUARIO_LLANO Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(418), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, , Nothing)
                Else
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(419), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, , Nothing)
                End If

                Exit Sub
            End If
            Dim ResultadoAjuste As Boolean = False

            ' For a beacon type other than B360 or MF20, ResultadoAjuste stays False and the write
            ' stops as a failed adjustment.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ResultadoAjuste = fRitmos.ProcesoIterativo_AjusteAlcance_FASES(False, True)
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' The MF20 night rhythm flag is cleared first, so the calculation that follows
                ' starts from an unverified state.
                fRitmos.mvarRitmoVerificado_Nocturno = False
                ResultadoAjuste = fRitmos.CALCULO_RITMOS_MF20(False, False, True)
            End If
            If ResultadoAjuste = False Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(421), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, , Nothing)
                ActivarBaliza_Escritura(False)
                HabilitarBotones(True)
                Me.Cursor = Cursors.Default

                ' On a failed adjustment, the verify button is marked red and the rhythms view is
                ' opened, so the user lands on the values that need attention.
                fRitmos.btnRitmosVerificar.BackColor = Color.Red
                fRitmos.btnRitmosVerificar.Style.Border.Color = Color.Red


                btnRitmos_Click(btnRitmos, Nothing)

                Exit Sub
            End If

            'si no he recibido tipo de baliza lo pido
            If mvarHardwareBaliza = "" Then
                If EnviarTrama_WHO(Nothing) = False Then
                    Exit Sub
                End If
            End If

            If RevisionPreviaDeDatos(False, CTE_TAB.TODOS) = False Then
                ActivarBaliza_Escritura(False)
                HabilitarBotones(True)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(420), MsgBoxStyle.Question, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                ActivarBaliza_Escritura(False)
                HabilitarBotones(True)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ActivarBaliza_Escritura(True)
            HabilitarBotones(False)

            ' Only a successful send advances the progress bar and shows the success message. The
            ' steps after it run whether or not the send succeeded.
            If EnviarConfiguracion_Baliza(0, "") = True Then
                progBarMain.Value = progBarMain.Value + 100
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(422), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, , Nothing)
            End If
            ModControles.Controles_ForeColor_Black(False)

            HabilitarBotones(True)
            ActivarBaliza_Escritura(False)
            ' The connection is closed after every write attempt that reaches the send, and also
            ' from the catch block.
            Call ModComunicaciones.DesconectarCom()

            Me.Cursor = Cursors.Default

        Catch exc As Exception
            ' On any exception the cursor, write state and buttons are restored before the generic
            ' error message, so the form stays usable.
            Me.Cursor = Cursors.Default
            ActivarBaliza_Escritura(False)
            HabilitarBotones(True)
            ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(423), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, , Nothing)
            Call ModComunicaciones.DesconectarCom()
        End Try

    End Sub

End Class
