' Identifies the connected beacon and adapts the main form to its firmware. EnviarTrama_WHO either
' parses a reply it is given or runs its own WHO exchange over the open link. If the WHO exchange
' fails, it falls back to a general read request to recover the firmware and hardware versions. It
' then checks device type, minimum versions and, for IP links, the pass check. When the firmware
' or its letter changes, it stores them in the shared mvar fields and calls the permission and
' visibility routines below, which all read mvarFirmwareBaliza and mvarTipoBaliza and do nothing
' if the stored firmware is not numeric. The remaining handlers handle internal client messages
' and the mutually exclusive radio and Bluetooth toggles.
Imports elnevo.ModConstantes
Imports elnevo.ModGeneral
Imports elnevo.ModTrazas
Imports elnevo.ModBluetooth
Imports elnevo.ModIOT_MQTT
Imports elnevo.ModConstantes.COMANDO
Imports elnevo.ModComun
Imports elnevo.ModGestionarArchivos
Imports elnevo.ModAutonomo
Imports elnevo.ModControles
Imports System.Text
Imports System.Net.Sockets
Imports elnevo.ModC360Code

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised by ClienteGPRS, possibly off the UI thread. BeginInvoke queues the work on the form's
    ''' thread without waiting, so the labels and buttons touched by ProcesarTramasInternas are only
    ''' changed from the UI thread.
    ''' </summary>
    Private Sub Funcion_ProcesarTramasInternas(Datos As String) Handles ClienteGPRS.ProcesarTramasInternas
        If InvokeRequired Then
            Dim d As New Delegado_ProcesarTramasInternas(AddressOf ProcesarTramasInternas)
            BeginInvoke(d, New Object() {Datos})
        Else
            ProcesarTramasInternas(Datos)
        End If
    End Sub
    ''' <summary>
    ''' Internal messages have the form "[MSG_INT:code]". Both markers must be present, and then
    ''' every occurrence of them is removed; for example "[MSG_INT:LOST_CON]" becomes "LOST_CON".
    ''' Only an exact LOST_CON code acts, and any exception is swallowed so a bad message cannot
    ''' break the event chain.
    ''' </summary>
    Public Sub ProcesarTramasInternas(ByVal Datos As String)
        Try
            If InStr(Datos, "[MSG_INT:", CompareMethod.Binary) > 0 And InStr(Datos, "]", CompareMethod.Binary) > 0 Then
                Dim DatosAnalizar As String = Datos.Replace("[MSG_INT:", "").Replace("]", "")
                Select Case DatosAnalizar
                    Case "LOST_CON"
                        ' The status label shows the translated "connection: channel error" text,
                        ' padded with spaces, and all action buttons are disabled until a new
                        ' connection enables them again.
                        lblEstadoConexion.Text = " " & mvarCadenaTraduccion(Enumerados.CadenaTraduccion.Conexion_Traducir) & ": " & mvarCadenaTraduccion(Enumerados.CadenaTraduccion.ErrorConexionCanal) & "  "
                        ModComun.HabilitarBotones(False)
                End Select
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Radio and Bluetooth are mutually exclusive. Checking radio greys out and disables the
    ''' Bluetooth toggle and shows the radio panel; unchecking restores both.
    ''' </summary>
    Private Sub ChkMainRadio_CheckedChanged(sender As Object, e As EventArgs) Handles chkMainRadio.CheckedChanged
        Try
            If chkMainRadio.Checked = True Then
                chkMainRadio.BackgroundImage = My.Resources.IcoRadioOn
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTGris
                chkMainBluetooth.Enabled = False
                mvarConectadoxRADIO = True
                pnlRADIO.Visible = True
                pnlRADIO.BorderStyle = BorderStyle.FixedSingle
                ' The radio panel is stacked 5 pixels under the IP panel when that panel is
                ' showing. For example, pnlIP at Y=100 with height 60 puts pnlRADIO at Y=165.
                ' Otherwise it takes the GPRS panel's spot.
                If pnlIP.Visible = True Then
                    pnlRADIO.Location = New Point(pnlIP.Location.X, pnlIP.Location.Y + pnlIP.Height + 5)
                Else
                    pnlRADIO.Location = pnlGPRS.Location
                End If
            Else
                chkMainRadio.BackgroundImage = My.Resources.IcoRadioOff
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOff
                chkMainBluetooth.Enabled = True
                mvarConectadoxRADIO = False
                pnlRADIO.Visible = False
                pnlRADIO.BorderStyle = BorderStyle.None
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Mirror of the radio toggle. Checking Bluetooth greys out and disables the radio toggle;
    ''' unchecking re-enables it and clears mvarConectadoxBT. The checked branch leaves
    ''' mvarConectadoxBT unchanged.
    ''' </summary>
    Private Sub ChkMainBluetooth_CheckedChanged(sender As Object, e As EventArgs) Handles chkMainBluetooth.CheckedChanged
        Try
            If chkMainBluetooth.Checked = True Then ' Conectado BT
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOn
                chkMainRadio.BackgroundImage = My.Resources.IcoRadioGris
                chkMainRadio.Enabled = False
                pnlBT.Visible = True
                pnlBT.BorderStyle = BorderStyle.FixedSingle
            Else  ' Desconectado BT
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOff
                chkMainRadio.BackgroundImage = My.Resources.IcoRadioOff
                chkMainRadio.Enabled = True
                mvarConectadoxBT = False
                pnlBT.Visible = False
                pnlBT.BorderStyle = BorderStyle.None
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LblInfoModoTest_Click(sender As Object, e As EventArgs) Handles lblInfoModoTest.DoubleClick

    End Sub


    ' WHO
    ' Si TramaIn=Nothing Conexión Manual bt, y si no, bt ya conectado.


    'FABRICANTE	1B	“MeltaRel“
    'TIPO DISPOSITIVO	4B	“B360”
    'NOMBRE BOYA	12B	“Nombre boya”
    'FIRMWARE	4B	“1.00”
    'SOFTWARE CC	2B	“xy” [x.y] . [2.14]
    Public Function EnviarTrama_WHO(Optional ByVal TramaIn() As Byte = Nothing) As Boolean  ' Opcional, si se le pasa la trama conectada solo hacemos el proceso, si no, conectamos nosotros desde esta misma función.
        ' Returns True when the beacon may be used: the WHO step was skipped, the device reported
        ' a different type, or the pass check and version checks succeeded. Every path that
        ' reaches Final, and the Catch, restores the cursor and buttons and calls DesconectarCom,
        ' so the link is closed after each call.
        Try
            Dim TramaOut() As Byte = Nothing
            Dim Firmware As String = ""
            Dim Hardware As String = ""
            Dim Letrafirmware As String = ""
            Dim definesFw As Integer = 0
            Dim versionFwLeida As String = ""
            Dim versionHwLeida As String = ""
            Dim msgAdicional As String = ""
            Dim resultado As Boolean
            Dim versionesValidas As Boolean
            Dim tipoHwCoincide As Boolean
            Dim passOK As Boolean
            If IsNothing(TramaIn) = False Then
                TramaOut = TramaIn
                ' Clearing the stored firmware forces the comparison at Final to see a change. The
                ' permission and visibility routines therefore run again for the supplied reply.
                mvarFirmwareBaliza = ""    ' Ponemos el firmware a cero para que vuelva a efectuar la petición cuando se conecte por primera vez.
            Else
                ' Conexiones túnel
                If mvarTipoBaliza = Enumerados.TipoBaliza.B360 Then
                    ' Es BALIZA PERSONAL
                    If mvarConectadoxMQTT = True Then
                        ' A personal B360 beacon reached over MQTT needs no WHO exchange, so it
                        ' returns True before any Bluetooth check or UI change.
                        Return True
                    End If
                End If
                ' Conexiones bt
                If VerificarConexionBluetooth() = False Then Return False
                resultado = False
                Dim RespuestaProcesoDatosRecibidos As String = ""

                ' Cambio FW520
                If mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 AndAlso mvarEsFwSinWho Then
                    ' For IoT_Mf3 the no-WHO flag is always cleared, so that type repeats the WHO
                    ' exchange on every call. Only other types can skip it.
                    mvarEsFwSinWho = False
                End If
                ' Cambio FW520

                If mvarEsFwSinWho Then Return True
                versionesValidas = False
                tipoHwCoincide = True
                Cursor = Cursors.WaitCursor
                HabilitarBotones(False)

                ' Blank by default. It is only filled in when the reply names a device type that
                ' does not match the selected beacon type.
                mvarTipoDispositivoSegunTramaWho = ""   ' Blanquear por si se anula el proceso, tener el valor por defecto.

                passOK = True
                ' The WHO frame is sent and the reply bytes are returned. The outcome text is
                ' written to RespuestaProcesoDatosRecibidos, and "Ok" means a usable reply.
                TramaOut = ModComunicaciones.EnviarTrama_EsperarRespuesta(ModComunicaciones.MontarTramaWho(), RespuestaProcesoDatosRecibidos, 3100, 2)
                If RespuestaProcesoDatosRecibidos <> "Ok" Then
                    ' Intentamos averiguar el firmware, pues el nuevo firmware ya no responde al WHO
                    Dim mTramasOutLecturas As New List(Of Byte())
                    Dim soloTrama As Byte()
                    ' The fallback asks for a general read instead of WHO, so that the firmware
                    ' version can still be obtained from beacons that ignore WHO.
                    soloTrama = ModControles.MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 15, 0, 0)
                    mTramasOutLecturas.Add(ModControles.ArrayCopy(soloTrama))
                    Dim msgFirmware As String = ""
                    Dim TramaRecibidaFirmware As Byte() = ModComunicaciones.EnviarTrama_EsperarRespuesta(mTramasOutLecturas.Item(0), msgFirmware, 2000, 2)
                    ' A reply message containing "DISPOSITIVO_" causes the same read request to be
                    ' sent exactly once more. The second outcome replaces msgFirmware.
                    If InStr(msgFirmware, "DISPOSITIVO_") > 0 Then
                        mTramasOutLecturas.Clear()
                        soloTrama = ModControles.MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 15, 0, 0)
                        mTramasOutLecturas.Add(ModControles.ArrayCopy(soloTrama))
                        TramaRecibidaFirmware = ModComunicaciones.EnviarTrama_EsperarRespuesta(mTramasOutLecturas.Item(0), msgFirmware, 2000, 2)
                    End If
                    If msgFirmware = "Ok" Then
                        Try
                            ' The firmware and hardware version texts are taken from fixed
                            ' positions of the read reply. A reply that is too short throws inside
                            ' this inner Try and leaves both strings empty.
                            versionFwLeida = ModComun.BytesToString(TramaRecibidaFirmware, 53, 6)
                            versionHwLeida = ModComun.BytesToString(TramaRecibidaFirmware, 59, 6)
                            Firmware = ModComun.CorreccionDecimal(versionFwLeida)
                            Hardware = ModComun.CorreccionDecimal(versionHwLeida)
                        Catch ex As Exception
                        End Try
                    End If
                    ' Fin recuperación firmware
                    RespuestaProcesoDatosRecibidos = msgFirmware
                End If

                ' On failure this jumps to Final, where resultado is still False. A numeric firmware
                ' recovered by the fallback read is still stored.
                If Not ProcesadoComun_RespuestaValorada(RespuestaProcesoDatosRecibidos) Then GoTo Final

            End If

            If IsNothing(TramaOut) = False Then

                ' The reply is treated as comma-separated ASCII text with NUL padding removed.
                ' Field 0 is not used; fields 1 to 4 are device type, hardware, firmware and
                ' minimum software version. For example, "X,MF20,1.0,6.03,2.14" gives five fields,
                ' which is the smallest reply accepted.
                Dim DatosRecibiodosString As String = System.Text.Encoding.ASCII.GetString(TramaOut)
                DatosRecibiodosString = DatosRecibiodosString.Replace(vbNullChar, "")

                Dim ArrayDatos() As String = Split(DatosRecibiodosString, ",")
                Dim TiposDeDispositivos As String = ""
                Dim versionHw As String = ""
                Dim versionFirmware As String = ""
                Dim versionSoftware As String = ""

                If ArrayDatos.Length > 4 Then
                    TiposDeDispositivos = ArrayDatos(1)
                    versionHw = ArrayDatos(2)
                    versionFirmware = ArrayDatos(3)
                    versionSoftware = ArrayDatos(4)
                    definesFw = 0
                    ' Only IoT_Mf3 replies carry the extra fields: a numeric permissions word and
                    ' the firmware letter. The permissions field is converted to Integer
                    ' implicitly, so non-numeric text there ends in the outer Catch and a False
                    ' result.
                    If mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 AndAlso ArrayDatos.Length > 10 Then
                        definesFw = ArrayDatos(9)
                    End If
                    If mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 AndAlso ArrayDatos.Length > 11 Then
                        Letrafirmware = ArrayDatos(10)
                    End If

                    Firmware = ModComun.CorreccionDecimal(versionFirmware)
                    Hardware = ModComun.CorreccionDecimal(versionHw)

                    ' B360 must report "B360" and IoT_Mf3 must report "MF20"; other beacon types
                    ' never count as a mismatch. On a mismatch the reported type is kept for the
                    ' caller, and the version checks no longer decide the result.
                    If (mvarTipoBaliza = Enumerados.TipoBaliza.B360 And TiposDeDispositivos <> "B360") Or
                        (mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 And TiposDeDispositivos <> "MF20") Then
                        ' Alerta
                        mvarTipoDispositivoSegunTramaWho = TiposDeDispositivos
                        tipoHwCoincide = False
                    End If

                    ' Both versions must pass their checks. They are combined with a
                    ' non-short-circuit And, so both checks always run.
                    Dim versionSwValida As Boolean = VersionValidaSoftware(versionSoftware)
                    Dim versionFwValida As Boolean = VersionValidaFirmware(versionFirmware)
                    versionesValidas = versionSwValida And versionFwValida

                    ' Texto adicional para el mensaje de validación de versión.
                    msgAdicional = IIf(versionFirmware = "", "", " [Fw=" & versionFirmware & ", Hw=" & versionHw & ",minSw=" & versionSoftware & "]")

                    ' VALIDACIÓN SW 520 PASS CON EL TELEFONO
                    If mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 AndAlso mvarConectadoxIP = True Then
                        ' Comunicación por IP
                        If IsNumeric(Firmware) AndAlso CDbl(Firmware) >= 2.09 Then
                            If InStr(DatosRecibiodosString, "PASS_OK") > 0 Then
                                passOK = True
                            ElseIf InStr(DatosRecibiodosString, "PASS_ERROR") > 0 Then
                                passOK = False
                                MsgBoxOni(mvarCadenaTraduccion(Enumerados.CadenaTraduccion.PassErrorComunicaciones_Traducir) & " " & mvarCadenaTraduccion(Enumerados.CadenaTraduccion.ConexionNoEstablecida_Traducir), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Me)
                            Else
                                passOK = False
                                MsgBoxOni(mvarCadenaTraduccion(Enumerados.CadenaTraduccion.RespuestaErronea_Traducir) & " " & mvarCadenaTraduccion(Enumerados.CadenaTraduccion.ConexionNoEstablecida_Traducir), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Me)
                            End If
                        Else
                            passOK = False
                            MsgBoxOni(mvarCadenaTraduccion(Enumerados.CadenaTraduccion.ErrorVersionSwTraducir) & " " & mvarCadenaTraduccion(Enumerados.CadenaTraduccion.ConexionNoEstablecida_Traducir), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Me)
                        End If
                        ' Fin comunicación por IP
                    End If
                    ' FIN VALIDACIÓN SW 520 PASS CON EL TELEFONO
                End If
            Else
                ' Este proceso es para contemplar Fw 2.04, que si no pasa el WHO, hay que revisar el firmware recuperado por lectura.
                Dim fwInterno As String = ModComun.RevisarFw_Numeric(versionFwLeida)
                If fwInterno <> "" AndAlso VersionValidaFirmware(fwInterno) Then
                    versionesValidas = True
                    ' Marcamos que es Fw 2.04
                    mvarEsFwSinWho = True
                End If
                msgAdicional = IIf(versionFwLeida = "", "", " [Fw=" & versionFwLeida & ", Hw=" & versionHwLeida & "]")

            End If
            ' A failed pass check always gives False. Otherwise a type mismatch gives True with
            ' the mismatch recorded, invalid versions give False after showing the details, and
            ' everything else gives True.
            If passOK = True Then
                If tipoHwCoincide = False Then
                    resultado = True
                ElseIf versionesValidas = False Then
                    MsgBoxOni(mvarCadenaTraduccion(Enumerados.CadenaTraduccion.ErrorVersionSwTraducir) & msgAdicional, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Me)
                    resultado = False
                Else
                    resultado = True
                End If
            Else
                resultado = False
            End If
Final:
            If IsNumeric(Firmware) Then
                ' Stored values and dependent controls are refreshed only when the firmware
                ' changes or, for IoT_Mf3, when the firmware is the same but the letter differs.
                ' This avoids rebuilding the UI on every identical reply. Or and And here evaluate
                ' all operands.
                If mvarFirmwareBaliza <> Firmware Or
                    (mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 And mvarFirmwareBaliza = Firmware And mvarLetraDelFirmaware <> Letrafirmware) Then
                    mvarFirmwareBaliza = Firmware
                    mvarHardwareBaliza = Hardware
                    mvarLetraDelFirmaware = Letrafirmware ' HW01
                    ' The info label always shows a dot separator. For example, a stored "2,14" is
                    ' displayed as "2.14".
                    fInformacion.lblInfoVersionFirmware.Text = mvarFirmwareBaliza.Replace(",", ".")
                    If mvarFirmwareBaliza = "" Then
                        mvarFirmwareBaliza = "0.00"
                    End If

                    ' The permissions must be applied before the visibility routines run, and
                    ' after the letter has been stored. An empty letter from WHO can then be
                    ' deduced from the permission bits.
                    EstablecerPerifericoPermitido_SegunDefines(definesFw)

                    VisualizarControles_Telecontrol_GSM_SegunFirmware()
                    VisualizarControles_Telecontrol_IOT_SSL_SegunFirmware()
                    VisualizarControles_MF20_Fw2()
                End If
            End If
            HabilitarBotones(True)
            DesconectarCom()
            Cursor = Cursors.Default
            Return resultado
        Catch ex As Exception
            Cursor = Cursors.Default
            HabilitarBotones(True)
            DesconectarCom()
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Only IoT_Mf3 firmware 6.03 or newer is handled. For any other beacon the mvarDefinePermite
    ''' flags keep whatever values they already had.
    ''' </summary>
    Private Sub EstablecerPerifericoPermitido_SegunDefines(ByVal definesFw As Integer)
        Try
            If IsNumeric(mvarFirmwareBaliza) = False Then Exit Sub
            If mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) >= 6.03 Then
                ' Only the low 8 bits are kept. They are written as a zero-padded binary string
                ' and reversed so that index 0 is bit 0. For example, 37 becomes "00100101", which
                ' reverses to "10100100" and enables LAN, IOT and GSM. Bit 7 is ignored.
                Dim permisos As String = StrReverse(Convert.ToString(definesFw Mod 256, 2).PadLeft(8, "0")) ' Bit menos significativo primero.
                ' Every peripheral flag is reset before the bits are read, so a bit cleared in the
                ' current reply removes a permission granted by an earlier one.
                mvarDefinePermite = True
                mvarDefinePermiteLAN = False
                mvarDefinePermiteIRIDIUM = False
                mvarDefinePermiteIOT = False
                mvarDefinePermiteAIS = False
                mvarDefinePermiteIR = False
                mvarDefinePermiteGSM_4G = False
                mvarDefinePermiteSECTORES = False
                '0x0001 = TH_MF3_TELECONTROL_LAN
                '0x0002 = TH_MF3_TELECONTROL_IRIDIUM
                '0x0004 = TH_MF3_TELECONTROL_JAULAS IOT
                '0x0008 = TH_MF3_TELECONTROL_JAULAS AIS
                '0x0010 = TH_MF3_TELECONTROL_IR
                '0x0020 = TH_MF3_TELECONTROL_GSM
                '0x0040 = TH_MF3_TELECONTROL_SECTORES
                If CStr(permisos(0)) = "1" Then
                    mvarDefinePermiteLAN = True
                End If
                If CStr(permisos(1)) = "1" Then
                    mvarDefinePermiteIRIDIUM = True
                End If
                If CStr(permisos(2)) = "1" Then
                    mvarDefinePermiteIOT = True
                End If
                If CStr(permisos(3)) = "1" Then
                    mvarDefinePermiteAIS = True
                End If
                If CStr(permisos(4)) = "1" Then
                    mvarDefinePermiteIR = True
                End If
                If CStr(permisos(5)) = "1" Then
                    mvarDefinePermiteGSM_4G = True
                End If
                If CStr(permisos(6)) = "1" Then
                    mvarDefinePermiteSECTORES = True
                End If
                ' Si la trama WHO no ha informado letra para el modelo, se deduce de los permisos leídos.
                If mvarLetraDelFirmaware = "" Then
                    ' IRIDIUM, AIS and IOT together give letter A. GSM, LAN and IR together give
                    ' letter B. A is checked first, so a beacon with all six bits set is A, and
                    ' any other combination leaves the letter empty.
                    If mvarDefinePermiteIRIDIUM And mvarDefinePermiteAIS And mvarDefinePermiteIOT Then
                        mvarLetraDelFirmaware = "A"
                    ElseIf mvarDefinePermiteGSM_4G And mvarDefinePermiteLAN AndAlso mvarDefinePermiteIR Then
                        mvarLetraDelFirmaware = "B"
                    Else
                        mvarLetraDelFirmaware = ""
                    End If
                    If mvarLetraDelFirmaware <> "" Then
                        ' The info form's text-changed handler is called directly so that it
                        ' redraws using the newly deduced letter.
                        fInformacion.LblInfoVersionFirmware_TextChanged(Nothing, Nothing)   ' 20211028 Para visualizar el modelo al recibir el Firmware.
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Applies IoT_Mf3 firmware thresholds to the telecontrol, rhythm and communication forms.
    ''' Non-MF3 beacons only get the solar-calculation lockout and the Bluetooth pass rule for B360.
    ''' </summary>
    Public Sub VisualizarControles_MF20_Fw2()
        Try
            If IsNumeric(mvarFirmwareBaliza) = False Then Exit Sub

            If mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 Then
                ' GPS
                If IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) >= 2 Then
                    fTelemandos.lblFechaUltimaConfig.Visible = True
                Else
                    fTelemandos.Label23.Visible = False
                    fTelemandos.txtTestCorrientePanelSolar.Visible = False
                    fTelemandos.lblFechaUltimaConfig.Visible = False
                End If
                ' VB evaluates And before Or, so day-on is allowed for versions from 1.17 up to
                ' but not including 2, and again from 2.04. For example, 1.50 is allowed, 2.02 is
                ' not, and 2.04 is.
                If IsNumeric(mvarFirmwareBaliza) AndAlso (CDbl(mvarFirmwareBaliza) >= 1.17 And CDbl(mvarFirmwareBaliza) < 2 Or
                    CDbl(mvarFirmwareBaliza) >= 2.04) Then
                    ' Permitimos a partir de la 2.04 la opción del día on.
                    mvarDiaOnPermitido = True
                Else
                    ' Desactivamos el día on
                    mvarDiaOnPermitido = False
                End If

                MostrarControles_RelojAstronomico_SegunBaliza()
                MostrarControles_Azimut_SegunBaliza()
                MostrarControles_PotenciaNominal_SegunBaliza()

                ' Firmware older than 3.03 cannot do the solar calculation. The tab is hidden and
                ' marked through its Tag, and a supply-type selection at index 0 is cleared to no
                ' selection.
                If IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) < 3.03 Then
                    ' Desactivamos el Cálculo Solar si firmware anterior a 3.03
                    mvarCalculoSolar_PermitidoSegunFirmware = False
                    fRitmos.tabSolar.TabVisible = False
                    fRitmos.tabSolar.Tag = False
                    If fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0 Then
                        fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = -1
                    End If
                Else
                    ' Activado Cálculo Solar
                    mvarCalculoSolar_PermitidoSegunFirmware = True
                End If
            Else
                ' Desactivamos el Cálculo Solar si no es MF20
                mvarCalculoSolar_PermitidoSegunFirmware = False
                fRitmos.tabSolar.TabVisible = False
                fRitmos.tabSolar.Tag = False
                ' Evitamos que pueda entrar en tipo de alimentado solar.
                If fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0 Then
                    fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 1
                End If
            End If

            If mvarTipoBaliza = Enumerados.TipoBaliza.IoT_Mf3 Then
                ' bluetooth pass
                If IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) < 8 Then
                    fComunicacion.cmbComPotenciaBluetooth.Visible = False
                    fComunicacion.Label41.Visible = False
                    mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"
                    fComunicacion.txtComBluetoothPass.MaxLength = 5
                Else
                    fComunicacion.cmbComPotenciaBluetooth.Visible = True
                    fComunicacion.Label41.Visible = True
                    mvarCadenaValidacionBt = "^[a-zA-Z0-9]{" & 6 & "}$"
                    fComunicacion.txtComBluetoothPass.MaxLength = 6
                End If

            ElseIf mvarTipoBaliza = Enumerados.TipoBaliza.B360 Then
                ' bluetooth pass
                If IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) < 1000 Then
                    fComunicacion.cmbComPotenciaBluetooth.Visible = False
                    fComunicacion.Label41.Visible = False
                    mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$"
                    fComunicacion.txtComBluetoothPass.MaxLength = 5
                Else
                    fComunicacion.cmbComPotenciaBluetooth.Visible = True
                    fComunicacion.Label41.Visible = True
                    mvarCadenaValidacionBt = "^[a-zA-Z0-9]{" & 6 & "}$"
                    fComunicacion.txtComBluetoothPass.MaxLength = 6
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Public Sub VisualizarControles_Telecontrol_IOT_SSL_SegunFirmware()
        Try
            If IsNumeric(mvarFirmwareBaliza) = False Then Exit Sub
            ' For B360, SSL is unavailable from 17.4 up to but not including 18.22. The box is
            ' unchecked before it is hidden so that the hidden control does not keep an enabled
            ' state. Every other case shows the box.
            If mvarTipoBaliza = Enumerados.TipoBaliza.B360 Then
                ' SSL no disponible en las versiones desde la 17.4 hasta antes de la 18.22
                If mvarTipoBaliza = Enumerados.TipoBaliza.B360 AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso (CDbl(mvarFirmwareBaliza) >= 17.4 And CDbl(mvarFirmwareBaliza) < 18.22) Then
                    fIOT.chkIotSSL.Checked = False
                    fIOT.chkIotSSL.Visible = False
                Else
                    ' Activado SSL
                    fIOT.chkIotSSL.Visible = True
                End If
            Else
                fIOT.chkIotSSL.Visible = True
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    Public Sub VisualizarControles_Telecontrol_GSM_SegunFirmware()
        Try
            If IsNumeric(mvarFirmwareBaliza) = False Then Exit Sub
            ' The available telecontrols are refreshed from the numeric firmware first, before the
            ' GSM checkboxes and labels below are adjusted.
            ActualizarTelecontrolesDisponibles(CDbl(mvarFirmwareBaliza))
            '
            If mvarTipoBaliza = Enumerados.TipoBaliza.B360 AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso (CDbl(mvarFirmwareBaliza) >= 10 And CDbl(mvarFirmwareBaliza) < 18.11) Then
                fGSM.chkGsmControl1.Visible = True
                fGSM.chkGsmControl2.Visible = True
                fGSM.chkGsmEstado11.Visible = True
                fGSM.chkGsmEstado12.Visible = True
                fGSM.Label2.Text = mvarCadenaTraduccion(Enumerados.CadenaTraduccion.Control1_Traducir)
                fGSM.Label1.Text = mvarCadenaTraduccion(Enumerados.CadenaTraduccion.Control0_Traducir)
                mvarTipoGsmSegunFirmware = 0
            Else
                ' No están permitidos por el firmware regulador
                fGSM.chkGsmControl1.Visible = False
                fGSM.chkGsmControl2.Visible = False
                fGSM.chkGsmEstado11.Visible = False
                fGSM.chkGsmEstado12.Visible = False
                fGSM.Label2.Text = mvarCadenaTraduccion(Enumerados.CadenaTraduccion.Luces_Traducir)  ' Luces
                fGSM.Label1.Text = mvarCadenaTraduccion(Enumerados.CadenaTraduccion.Intermitencia_Traducir)  ' Intermitencia
                mvarTipoGsmSegunFirmware = 1
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
End Class
