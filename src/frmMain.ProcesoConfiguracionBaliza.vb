' Reads and writes a beacon's configuration over whichever link is selected (serial port, GPRS,
' IP, MQTT or Bluetooth), one frame at a time. The button handlers check the link, then call
' SolicitarConfiguracion_Baliza to read or EnviarConfiguracion_Baliza to write. Each of those
' sends WHO, builds the frame list, sends each frame with a timeout and retry count chosen per
' link, and processes every reply in order. On the first bad reply it restores the remote's PC
' mode and disconnects. Both share the connection flags, progBarMain, mvarModoLecturaBaliza and
' mvarModificandoUsuario, and the file also holds cursor helpers and the port combo handling that
' saves the chosen link to settings.
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading
Imports Syncfusion.WinForms.ListView.Events

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' MOD20200403

    Public Function VerificarIp(IpIn As String) As Boolean
        Try
            Dim arrayIp() As String = Split(IpIn, ".")
            If arrayIp.Length <> 4 Then Return False
            If Not IsNumeric(arrayIp(0)) OrElse Not IsNumeric(arrayIp(1)) OrElse Not IsNumeric(arrayIp(2)) OrElse Not IsNumeric(arrayIp(3)) Then Return False
            If CDbl(arrayIp(0)) < 0 OrElse CDbl(arrayIp(0)) > 255 Then Return False
            If CDbl(arrayIp(1)) < 0 OrElse CDbl(arrayIp(1)) > 255 Then Return False
            If CDbl(arrayIp(2)) < 0 OrElse CDbl(arrayIp(2)) > 255 Then Return False
            If CDbl(arrayIp(3)) < 0 OrElse CDbl(arrayIp(3)) > 255 Then Return False

            Return True
        Catch ex As Exception
            ' Any conversion error counts as an invalid address instead of reaching the caller.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes the frames built for Subcomando (and RutaFichero, when given) and returns True only
    ''' when every frame got a valid reply that Procesar_Trama_Respuesta accepted.
    ''' </summary>
    Public Function EnviarConfiguracion_Baliza(Subcomando As Integer, Optional RutaFichero As String = "") As Boolean
        Try
            ' Envio el comando WHO para que el dispositivo me indique si soy compatible
            If Not EnviarTrama_WHO(Nothing) Then
                ' If WHO fails, nothing is built or sent, and PC mode and the port are left as
                ' they were.
                Return False
            End If

            Dim ListaTramasConfiguracion As List(Of Byte()) = New List(Of Byte())

            ListaTramasConfiguracion = MontarGrupoTramas_EscrituraDispositivo(Subcomando, RutaFichero)
            ' A Nothing or empty frame list shows text 443 and returns before PC mode is touched.
            If IsNothing(ListaTramasConfiguracion) OrElse ListaTramasConfiguracion.Count = 0 Then
                MsgBoxOni(mvarCadenaTraduccion(443), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Return False
            End If

            Dim contTramasProcesadas As Integer = 0
            ' The state returned here is handed back to Desactivar_Modo_PC on every normal exit,
            ' so the remote returns to the mode it was in.
            Dim BUsuarioEnModoLocal As Boolean = frmTelemandos.Test_Activar_Modo_PC()

            ' Por defecto valor para el comando normal
            Dim msTimeoutEspera As Integer = 1500
            ' Defaults are 1500 ms per wait, 5 tries and 50 ms between frames. MQTT spaces frames
            ' 300 ms apart.
            Dim maxReintentos As Integer = 5
            Dim RetardoEntreTramas_ms As Integer = 50
            If mvarConectadoxMQTT Then RetardoEntreTramas_ms = 300

            For lcont As Integer = 0 To ListaTramasConfiguracion.Count - 1
                ' Shows the zero-based index against the last index, so 10 frames run from "0 / 9"
                ' to "9 / 9".
                lblInfoModoTest.Text = lcont & " / " & ListaTramasConfiguracion.Count - 1
                Mi_Sleep(RetardoEntreTramas_ms)

                ' Si estoy conectado por BT el timeout necesita ser mayor
                ' Cuando es mayor de 100, es decir, que no sea una tabla de ritmos personales, no busco una respuesta "amable" si no que le sacudo todo el rato
                If mvarConectadoxBT AndAlso ListaTramasConfiguracion.Count > 100 Then
                    ' These values depend only on the frame count and the link flags, so every
                    ' iteration gets the same ones. Bluetooth with more than 100 frames waits 3500
                    ' ms with 10 tries. MQTT waits 3500 ms but keeps 5 tries. Bluetooth with 100
                    ' frames or fewer keeps 1500 ms and 5 tries.
                    maxReintentos = 10
                    msTimeoutEspera = 3500
                ElseIf mvarConectadoxMQTT Then
                    msTimeoutEspera = 3500
                End If
                ' Enviamos trama
                Dim lMensajeError As String = ""
                Dim lTramaRespuesta As Byte() = EnviarTrama_EsperarRespuesta(ListaTramasConfiguracion.Item(lcont), lMensajeError, msTimeoutEspera, maxReintentos)

                ' The error text left by the send is what decides whether this frame's reply can
                ' be used at all.
                If ProcesadoComun_RespuestaValorada(lMensajeError) Then
                    ' Procesamos la trama
                    If Procesar_Trama_Respuesta(lTramaRespuesta) Then
                        ' Only processed frames are counted, and the total is compared with the
                        ' list size at the end.
                        contTramasProcesadas = contTramasProcesadas + 1
                        ' Si estamos en la tabla de ritmos, actualizamos la barra que hay ahi
                        If fRitmos.progressBar.Visible Then
                            fRitmos.AcualizarProgressBarRitmos(lcont, ListaTramasConfiguracion.Count - 1)
                        Else
                            ' The percentage grows with each frame: with 8 frames, the third
                            ' (lcont = 2) gives 12.5 × 3 = 37.5, which CInt rounds to 38, and the
                            ' last frame gives exactly 100.
                            progBarMain.Value = CInt((100 / (ListaTramasConfiguracion.Count)) * (lcont + 1))
                            Me.progBarMain.Refresh()
                        End If
                    Else
                        ' La trama recibida nos es problema no usable
                        frmTelemandos.Desactivar_Modo_PC(BUsuarioEnModoLocal)
                        ' A reply that fails processing stops the whole write, and the remaining
                        ' frames are not sent.
                        DesconectarCom()
                        Return False
                    End If
                Else
                    ' La respuesta no es valida, no seguimos enviando
                    frmTelemandos.Desactivar_Modo_PC(BUsuarioEnModoLocal)
                    DesconectarCom()
                    Return False
                End If
            Next

            ' Este sleep para dar tiempo si tiene que cambiar de baudios
            Mi_Sleep(500)
            frmTelemandos.Desactivar_Modo_PC(BUsuarioEnModoLocal)
            DesconectarCom()
            ' True only if the processed count matches the number of frames built.
            If contTramasProcesadas = ListaTramasConfiguracion.Count Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' The saved mode flag is declared inside the Try and is out of scope here, so True is
            ' passed instead.
            frmTelemandos.Desactivar_Modo_PC(True)
            DesconectarCom()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Calls ConectarCom with 38400 and False, the same arguments the read button uses.
    ''' </summary>
    Private Sub BtnOn_Click(sender As Object, e As EventArgs)
        ConectarCom(38400, False)
    End Sub

#Region "PROCESO CONFIGURACION BALIZA"
    ''' <summary>
    ''' Switches the read button's image, resets and shows or hides the main progress bar, and sets
    ''' mvarModoLecturaBaliza to match. If anything throws, the flag falls back to False.
    ''' </summary>
    Private Sub ActivarBaliza_Lectura(Opcion As Boolean)
        Try
            If Opcion Then
                btnLeerBaliza.BackgroundImage = My.Resources.Leer_Baliza_Azul_300
                progBarMain.Value = 0
                progBarMain.Visible = True
                mvarModoLecturaBaliza = True
            Else
                btnLeerBaliza.BackgroundImage = My.Resources.Leer_Baliza_Blanco_300
                progBarMain.Visible = False
                mvarModoLecturaBaliza = False
            End If
        Catch ex As Exception
            mvarModoLecturaBaliza = False
        End Try
    End Sub
    ''' <summary>
    ''' Same switching for the write button and progress bar, without a mode flag. Exceptions are
    ''' ignored.
    ''' </summary>
    Private Sub ActivarBaliza_Escritura(Opcion As Boolean)
        Try
            If Opcion Then
                btnEscribirBaliza.BackgroundImage = My.Resources.Escribir_Baliza_Azul_300
                progBarMain.Value = 0
                progBarMain.Visible = True
            Else
                btnEscribirBaliza.BackgroundImage = My.Resources.Escribir_Baliza_Blanco_300
                progBarMain.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Full read sequence: connect, check the chosen link, reset the controls, read the
    ''' configuration, then the personal rhythms, then the selected remote. Afterwards it restores
    ''' buttons, flags and colours and disconnects.
    ''' </summary>
    Private Sub BtnLeerBaliza_Click(sender As Object, e As EventArgs) Handles btnLeerBaliza.Click
        Try
            ActivarBaliza_Lectura(True)

            ' The port is opened before the link type is known. Each branch below then checks that
            ' link's own connected flag, and if the flag is not set, read mode is undone and the
            ' handler exits.
            ConectarCom(38400, False)
            If InStr(cmbPuertos.Text, "GPRS") <> 0 Then
                ' En este punto no se debe comprobar si estoy conectado por GPRS pq es el paso previo a conectarme
                ' MOD20200403
                Me.mvartmsTimeoutGPRS = New TimeSpan(0, CInt(Me.nudTimeoutConexionGPRS.Value), 0)
                If Not mvarConectadoxGPRS Then
                    ActivarBaliza_Lectura(False)
                    Exit Sub
                End If
            ElseIf InStr(cmbPuertos.Text, "IP") <> 0 Then
                If Not mvarConectadoxIP Then
                    ActivarBaliza_Lectura(False)
                    Exit Sub
                End If
            ElseIf InStr(cmbPuertos.Text, "MQTT") <> 0 Then
                If Not mvarConectadoxMQTT Then
                    ActivarBaliza_Lectura(False)
                    Exit Sub
                End If
            Else
                ' Any text that is not GPRS, IP or MQTT is treated as a serial port, so the open
                ' state of comActivo decides.
                If Not comActivo.IsOpen Then
                    ActivarBaliza_Lectura(False)
                    Exit Sub
                End If
            End If

            ' Kept False during the read, so filled values are not taken as user edits. Both exit
            ' paths below set it True again.
            mvarModificandoUsuario = False

            Me.Cursor = Cursors.WaitCursor
            ' Buttons stay disabled until one of the two exit paths enables them again.
            HabilitarBotones(False)
            Dim infoDispositivo As String = mvarCadenaTraduccion(313) & ": " & vbNewLine & vbNewLine
            ' Only a B360 refreshes the GPS, Bluetooth and IrDA equipment info before the read.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.GPS)
                Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.BLUETOOTH)
                Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.IRDA)
            End If
            progBarMain.ForeColor = COLOR_AZUL_TELSAREX

            Inicializar_Controles(False)
            ' The MF20's level starts at its minimum, for the read to set.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                fConfiguracion.nudConfNivel.Value = fConfiguracion.nudConfNivel.Minimum
            End If

            ' MOD20191014 Quitamos los ceros a la izquierda de las contraseñas de la anterior configuracion
            fComunicacion.txtComBluetoothPass.Text = fComunicacion.txtComBluetoothPass.Text.TrimStart("0")
            ' TrimStart removes every leading zero, so "00123" becomes "123" and "0000" becomes
            ' empty.
            fComunicacion.txtComIrdaPass.Text = fComunicacion.txtComIrdaPass.Text.TrimStart("0")

            Controles_ForeColor_Black(False)
            ' Control colour changes stay off during the read, and both exit paths turn them back
            ' on.
            mvarPermitirCambioDeColorControles = False

            ' por defecto para que vuelva a recargar
            fRitmos.mvarNoRecargarGridRitmos_VamosDescargarUnaTablaDelDispositivo = False

            mvarFirmwareBaliza = ""
            ' The 2000 ms and 2 tries are used as given only on a serial link.
            ' SolicitarConfiguracion_Baliza replaces them for GPRS, IP and MQTT, and keeps only
            ' the try count for Bluetooth. Peripheral 0 reads the beacon itself.
            Dim blnSolicitarConfiguracion As Boolean = SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.CONFIGURACION, 2000, 2, 0)

            ' The rhythms and the remote are read only after the main configuration succeeded.
            ' Otherwise the code goes straight to the final cleanup.
            If blnSolicitarConfiguracion Then
                ' Antes de leer los ritmos personales vamos a darle un poquito de aire al dispositivo
                Mi_Sleep(1000)

                ' Leemos los ritmos Personales
                mvarResultadoLecturaRitmosPersonales = 2
                fRitmos.mvarModificacionEnRitmosPersonales = False
                fRitmos.Lectura_Ritmos_DesdeDispositivo(True)
                Dim strInfoRitmos As String
                ' The result is preset to 2 before the rhythm read, so any value other than 1
                ' afterwards picks the failure text 315.
                If mvarResultadoLecturaRitmosPersonales = 1 Then
                    strInfoRitmos = mvarCadenaTraduccion(314)
                Else
                    strInfoRitmos = mvarCadenaTraduccion(315)
                End If

                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                ' The bar is shown full and then cleared, so the remote read below starts from
                ' zero.
                progBarMain.Value = 100

                VolverAlUltimo_FormularioSeleccionado()

                fRitmos.ActualizarInfoRitmos_EnfInformacion()
                progBarMain.Value = 0

                ' Leemos los datos del telemando independientemente que sea idonea
                If fComunicacion.cmbComPuertoTelemando.SelectedIndex > 0 Then
                    Dim telemandoLeer As ModConstantes.CTE_TELEMANDO = CType(fComunicacion.cmbComPuertoTelemando.SelectedIndex, CTE_TELEMANDO)
                    Dim blnSolicitarConfiguracionTelemando As Boolean = SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.CONFIGURACION, 3100, 2, telemandoLeer)
                    If blnSolicitarConfiguracionTelemando Then
                        ' Text 444 appears after a successful remote read, or at once when no
                        ' remote is selected. A failed remote read shows nothing here.
                        MsgBoxOni(mvarCadenaTraduccion(444), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Me)
                    End If
                Else
                    MsgBoxOni(mvarCadenaTraduccion(444), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Me)
                End If
            End If
            ' Informacion del telefonos
            Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.CONSOLA)

            ' The PRO page's icon shows whether the beacon holds a note.
            fConfiguracion.AvisoExistecia_NotaPro()

            progBarMain.ForeColor = COLOR_AZUL_TELSAREX
            Me.Cursor = Cursors.Default
            mvarModoLecturaBaliza = False
            ActivarBaliza_Lectura(False)
            HabilitarBotones(True)

            ' From here on, value changes in the controls count as user edits again.
            mvarModificandoUsuario = True

            ' desconectamos Telemando y puerto
            DesconectarCom()

            ' Stopping this timer stops mouse_posicion from pulling the cursor back to the rhythm
            ' verify button.
            tmrGetCursor.Enabled = False

            Controles_ForeColor_Black(False)

            ' The emergency label goes back to a mid grey (112, 112, 112).
            lblEmergencia.ForeColor = Color.FromArgb(112, 112, 112)

            mvarPermitirCambioDeColorControles = True

            Inicializar_Checks_cmbSbd()

            ' On any remote link (GPRS client, MQTT, GPRS, IP or radio), the light test is
            ' disabled after the read. The Nothing check on ClienteGPRS runs first, through
            ' AndAlso, before its properties are read.
            If (Not IsNothing(ClienteGPRS) AndAlso (ClienteGPRS.EstoyConectadoServidoTCPIP Or ClienteGPRS.EstoyConectadoGPRS)) Or mvarConectadoxMQTT Or mvarConectadoxGPRS Or mvarConectadoxIP Or mvarConectadoxRADIO Then
                Habilitar_TestLuminoso(False)
            End If

        Catch ex As Exception
            ' Terminamos
            mvarPermitirCambioDeColorControles = True

            ' This cleanup mirrors the normal exit but shows no message to the user.
            progBarMain.ForeColor = COLOR_AZUL_TELSAREX
            Me.Cursor = Cursors.Default

            mvarModoLecturaBaliza = False
            ActivarBaliza_Lectura(False)
            HabilitarBotones(True)

            mvarModificandoUsuario = True

            DesconectarCom()

        End Try

    End Sub
    ''' <summary>
    ''' Reads the frames built for SubComando and, when it is not 0, for the peripheral
    ''' Periferico_MCL. Each reply goes to Procesar_Trama_Respuesta, which stores the values. It
    ''' returns True only when every frame succeeded.
    ''' </summary>
    Public Function SolicitarConfiguracion_Baliza(SubComando As Integer, Optional MaxTiempoRetardoComunicaciones As Integer = 2000, Optional MaxNumReintentos As Integer = 2, Optional Periferico_MCL As Integer = 0) As Boolean
        Try
            ' Envio el comando WHO para que el dispositivo me indique si soy compatible
            If Not EnviarTrama_WHO Then
                ' Without a successful WHO, nothing is built or sent.
                Return False
            End If
            ' Montar grupo de tramas a enviar al dispositivo
            Dim ListaTramasConfiguracion As List(Of Byte()) = New List(Of Byte())

            ListaTramasConfiguracion = MontarGrupoTramas_LecturaDispositivo(SubComando, Periferico_MCL)
            ' A Nothing or empty frame list shows text 443 and returns False.
            If IsNothing(ListaTramasConfiguracion) OrElse ListaTramasConfiguracion.Count = 0 Then
                MsgBoxOni(mvarCadenaTraduccion(443), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                Return False
            End If

            ' Each processed frame adds the ceiling of 100 divided by the frame count. With 3
            ' frames that is 34, and the 102 reached after the third is capped at 100.
            Dim porcenProgress As Integer = Math.Ceiling((100 / (ListaTramasConfiguracion.Count)))
            progBarMain.Value = 0

            ' Ponerlo en modo local
            Dim BUsuarioEnModoLocal As Boolean = False
            ' Only remote and peripheral reads switch the remote to PC mode. For other subcommands
            ' the flag stays False and is still passed back on exit.
            If SubComando = SUBCOMANDO_LECTURA.TELEMANDO Or SubComando = SUBCOMANDO_LECTURA.LECTURA_PERIFERICO Then
                BUsuarioEnModoLocal = frmTelemandos.Test_Activar_Modo_PC()
            End If

            For lcont As Integer = 0 To ListaTramasConfiguracion.Count - 1
                ' Enviamos trama
                Dim lMensajeError As String = ""
                Dim msTimeoutEspera As Integer = 1500

                ' Si estoy conectado por BT el timeout necesita ser mayor
                Dim lTramaRespuesta As Byte()
                ' The first connection flag that is set wins. GPRS and IP wait 8000 ms for one
                ' try. Bluetooth waits 3500 ms with 5 tries when there are more than 100 frames
                ' (after a 50 ms pause), or with the caller's tries otherwise (after 25 ms). Only
                ' the serial fallback uses both caller values.
                If mvarConectadoxGPRS Then
                    lTramaRespuesta = EnviarTrama_EsperarRespuesta(ListaTramasConfiguracion.Item(lcont), lMensajeError, 8000, 1)
                ElseIf mvarConectadoxIP Then
                    lTramaRespuesta = EnviarTrama_EsperarRespuesta(ListaTramasConfiguracion.Item(lcont), lMensajeError, 8000, 1)
                ElseIf mvarConectadoxBT Then
                    ' Cuando es mayor de 100, es decir, que no sea una tabla de ritmos personales, no busco una respuesta "amable" si no que le sacudo todo el rato
                    ' Por lo del microcontrolador dormido
                    If ListaTramasConfiguracion.Count > 100 Then
                        ' Dejo tiempo a que el sistema se active
                        Mi_Sleep(50)
                        lTramaRespuesta = EnviarTrama_EsperarRespuesta(ListaTramasConfiguracion.Item(lcont), lMensajeError, 3500, 5)
                    Else
                        Mi_Sleep(25)
                        lTramaRespuesta = EnviarTrama_EsperarRespuesta(ListaTramasConfiguracion.Item(lcont), lMensajeError, 3500, MaxNumReintentos)
                    End If
                ElseIf mvarConectadoxMQTT Then
                    Dim msTimeoutEstoyConectadoxMQTT As Integer = 3000
                    ' This overwrites the parameter for all remaining frames of this call. The
                    ' caller's variable is not changed, because the parameter is ByVal.
                    MaxNumReintentos = 1
                    lTramaRespuesta = EnviarTrama_EsperarRespuesta(ListaTramasConfiguracion.Item(lcont), lMensajeError, msTimeoutEstoyConectadoxMQTT, MaxNumReintentos)
                Else
                    lTramaRespuesta = EnviarTrama_EsperarRespuesta(ListaTramasConfiguracion.Item(lcont), lMensajeError, MaxTiempoRetardoComunicaciones, MaxNumReintentos)
                End If
                'Mostramos destello
                pnlMQTT_TimeOut.Visible = False
                ' Any invalid reply ends the read at once: the remote leaves PC mode, the port
                ' closes, and later frames are not sent.
                If ProcesadoComun_RespuestaValorada(lMensajeError) Then

                    If lMensajeError = "DISPOSITIVO_MF20" Or lMensajeError = "DISPOSITIVO_B360" Then
                        ' This return happens without calling Desactivar_Modo_PC or
                        ' DesconectarCom, so the caller's own cleanup is what closes the port.
                        Return False
                    End If

                    ' Si estamos en la tabla de ritmos, actualizamos la barra que hay ahi
                    If fRitmos.progressBar.Visible Then
                        ' The rhythm form's own bar follows the frame index when it is visible.
                        ' The main bar is advanced below in either case.
                        fRitmos.AcualizarProgressBarRitmos(lcont, ListaTramasConfiguracion.Count - 1)
                    End If
                    Console.WriteLine("--- PROCESO TRAMA RESPUESTA ---")
                    ' Procesamos la trama
                    If Procesar_Trama_Respuesta(lTramaRespuesta) Then
                        ' For a rhythm-table read, each accepted reply is passed with the form's
                        ' computed-checksum field to CalcularCRC16_ParaTablaRitmos.
                        If SubComando = SUBCOMANDO_LECTURA.TABLA_RITMOS Then
                            ' El valor que me ha pasado, una vez calculado lo meto en el dato que pertocava
                            CalcularCRC16_ParaTablaRitmos(lTramaRespuesta, fRitmos.mvarChecksumTablaRitmos_Calculado)
                        End If
                        ' Actualizamos valor del Progress
                        progBarMain.Value = Math.Min(100, progBarMain.Value + porcenProgress)
                        ' Refresh repaints the bar at once, because this loop runs on the UI
                        ' thread between blocking sends.
                        Me.progBarMain.Refresh()
                    Else
                        ' La trama recibida nos es problema no usable
                        frmTelemandos.Desactivar_Modo_PC(BUsuarioEnModoLocal)
                        DesconectarCom()
                        Return False
                    End If
                Else
                    ' Ponemos el telemando de nuevo en Tx
                    frmTelemandos.Desactivar_Modo_PC(BUsuarioEnModoLocal)
                    ' Si el telemando esta en modo Rx/Tx saldra error por aqui, si esta en dormido total saldra error directamente al cambiarlo de estado
                    ' Desconectamos el puerto usado si habia dejado usuario de conectar
                    DesconectarCom()
                    Return False ' Si da error no continuamos                
                End If
            Next
            ' Ponemos el telemando de nuevo en Tx
            frmTelemandos.Desactivar_Modo_PC(BUsuarioEnModoLocal)
            ' Desconectamos el puerto usado si habia dejado usuario de conectar
            DesconectarCom()
            ' The bar ends full even when rounding left it short of 100.
            progBarMain.Value = 100
            Return True


        Catch ex As Exception
            ' Si estaba en modo local al telemando, desactivamos este modo
            If SubComando = SUBCOMANDO_LECTURA.TELEMANDO Or SubComando = SUBCOMANDO_LECTURA.LECTURA_PERIFERICO Then
                ' Only the subcommands that entered PC mode leave it here, always passing True.
                ' Text 445 then reports the failure.
                frmTelemandos.Desactivar_Modo_PC(True)
            End If
            ' Desconectamos el puerto usado si habia dejado usuario de conectar
            DesconectarCom()
            MsgBoxOni(mvarCadenaTraduccion(445), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Only sets the cancel flag. Any process that reads it decides when to stop.
    ''' </summary>
    Private Sub BtnStopComunicaciones_Click(sender As Object, e As EventArgs)
        mvarProcesoConexionCanceladoPorUsuario = True
    End Sub
    ''' <summary>
    ''' Each tick runs the cursor check below while the timer is enabled.
    ''' </summary>
    Private Sub tmrGetCursor_Tick(sender As Object, e As EventArgs) Handles tmrGetCursor.Tick
        mouse_posicion()
    End Sub
    Private Sub mouse_posicion()
        Try
            ' Acts only while the rhythm form is visible, modified and not yet verified, and its
            ' save-key flag is not set. The plain And operators evaluate every part of the
            ' condition.
            If Not fRitmos.mvarTeclaSalvacion And fRitmos.mvarFormularioModificado And Not fRitmos.mvarRitmoVerficado And fRitmos.Visible Then

                Dim posicion As New WinAPI.POINT_API

                WinAPI.GetCursorPos(posicion)
                ' The cursor counts as leaving when it is within 10 px right of the panel's left
                ' edge, above the panel's top, or beyond the form's right or bottom edge, all
                ' measured from the form's Location.
                If posicion.X <= Location.X + pnlConfiguracion.Left + 10 Or posicion.Y <= Location.Y + pnlConfiguracion.Top Or posicion.X >= Location.X + Me.Width Or posicion.Y >= Location.Y + Me.Height Then

                    Dim posicionOculta As New WinAPI.POINT_API
                    ' The target is the verify button's position, summed through the panel, tab
                    ' control and tab page, plus an offset of 60 px across and 40 px down.
                    posicionOculta.X = Location.X + Me.pnlConfiguracion.Left + fRitmos.tabControl.Left + fRitmos.tabRitmosPrincipal.Left + fRitmos.btnRitmosVerificar.Left + 60
                    posicionOculta.Y = Location.Y + Me.pnlConfiguracion.Top + fRitmos.tabControl.Top + fRitmos.tabRitmosPrincipal.Top + fRitmos.btnRitmosVerificar.Top + 40
                    Dim lResult As Integer = WinAPI.SetCursorPos(posicionOculta)

                    ' The violet warning panel is opened only if it is not already showing, so
                    ' repeated ticks do not reopen it.
                    If Not fRitmos.pnlPopUp.Visible Then
                        fRitmos.MostrarPanel_AvisoTablaRitmos_VIOLETA(True)
                    End If

                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    Public Sub PosicionarCursor(controlIn As Control)
        Try
            ' Aims 10 px right of and below the control's centre. Width / 2 is a Double, so the
            ' sum is rounded: Left 20 and Width 75 give 67.5, which becomes 68.
            Dim posicionX As Integer = controlIn.Left + (controlIn.Width / 2) + 10
            Dim posicionY As Integer = controlIn.Top + (controlIn.Height / 2) + 10

            Dim contParent As Control = controlIn
            ' Adds each parent's Left and Top up to the top-level control, so the result includes
            ' the form's own position on screen.
            While Not IsNothing(contParent.Parent)
                contParent = contParent.Parent
                posicionX = posicionX + contParent.Left
                posicionY = posicionY + contParent.Top
            End While

            Dim posicion As New WinAPI.POINT_API
            posicion.X = posicionX
            posicion.Y = posicionY
            WinAPI.SetCursorPos(posicion)

        Catch ex As Exception

        End Try
    End Sub

#Region "ACERCA DE ..."
    ''' <summary>
    ''' The About dialog is shown modally.
    ''' </summary>
    Private Sub btnAyuda_Click(sender As Object, e As EventArgs) Handles btnAyuda.Click
        frmAcercaDe.ShowDialog()
    End Sub
    Private Sub LnkVersionSoft_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkVersionSw.LinkClicked
        ' Abrimos el fichero hiscam.cl solo en el modo de usuario TELSAREX
        If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
            ' The file is looked for in the application's startup folder.
            Dim fichero As String = Application.StartupPath & "\hiscam.cl"
            If IO.File.Exists(fichero) Then
                ' The file is opened only in TELSAREX user mode and only if it exists. Other modes
                ' show the About dialog.
                System.Diagnostics.Process.Start("notepad.exe", fichero)
            End If
        Else
            frmAcercaDe.ShowDialog()
        End If
    End Sub
#End Region

#Region "COMBO COMPUERTO"

    ''' <summary>
    ''' The selection decides the link. Removing "COM" leaves a number only for serial ports, so
    ''' "COM3" gives "3" and is serial, while "GPRS" stays text. Each choice shows its own panel and
    ''' the radio and Bluetooth checks it allows.
    ''' </summary>
    Private Sub CmbPuertos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPuertos.SelectedIndexChanged
        Try
            Dim strPuertoCom As String = sender.text.replace("COM", "")
            Dim esPuertoSerie As Boolean = IsNumeric(strPuertoCom)

            If esPuertoSerie Then
                ' A serial port is saved to settings only when mvarActualizarPuertoEnSettings
                ' allows it. GPRS, IP and MQTT are always saved.
                If mvarActualizarPuertoEnSettings Then
                    MySettings.PuertoCOM = "COM" & strPuertoCom
                    MySettings.Save()
                End If
                pnlIPv2.Visible = False
                pnlIP.Visible = False
                pnlGPRS.Visible = False
                chkMainRadio.Visible = True
                pnlMQTT.Visible = False
                chkMainBluetooth.Visible = True
                chkMainBluetooth.Visible = True
                ' Selecting a serial port marks the next connection as the first attempt.
                PRIMER_INTENTO_DE_CONEXION = True
            Else
                If sender.text = "GPRS" Then
                    ' Guardamos en Settings GPRS
                    MySettings.PuertoCOM = "GPRS"
                    MySettings.Save()

                    pnlGPRS.Visible = True
                    pnlRADIO.Visible = False
                    pnlIPv2.Visible = False
                    pnlIP.Visible = False
                    pnlMQTT.Visible = False

                    ' Unchecking before hiding keeps hidden radio and Bluetooth options from
                    ' staying selected.
                    chkMainRadio.Checked = False
                    chkMainRadio.Visible = False
                    chkMainBluetooth.Checked = False
                    chkMainBluetooth.Visible = False

                ElseIf sender.text = "IP" Then
                    ' Guardamos en Settings IP
                    MySettings.PuertoCOM = "IP"
                    MySettings.Save()

                    pnlGPRS.Visible = False
                    pnlRADIO.Visible = False
                    pnlMQTT.Visible = False
                    pnlIPv2.Visible = False

                    pnlIP.Visible = False
                    ' An MF20 gets the second IP panel, and every other beacon type gets the
                    ' first.
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        pnlIPv2.Visible = True
                    Else
                        pnlIP.Visible = True
                    End If

                    chkMainRadio.Checked = False
                    chkMainRadio.Visible = True
                    chkMainBluetooth.Checked = False
                    chkMainBluetooth.Visible = False

                ElseIf sender.text = "MQTT" Then
                    ' Guardamos en Settings MQTT
                    MySettings.PuertoCOM = "MQTT"
                    MySettings.Save()
                    pnlGPRS.Visible = False
                    pnlRADIO.Visible = False
                    pnlIPv2.Visible = False
                    pnlIP.Visible = False
                    pnlMQTT.Visible = True

                    chkMainRadio.Checked = False
                    chkMainRadio.Visible = False
                    chkMainBluetooth.Checked = False
                    chkMainBluetooth.Visible = False

                End If
            End If
            ' A visible radio panel goes 5 px below the IP panel when that panel is shown.
            ' Otherwise it takes the GPRS panel's place.
            If pnlRADIO.Visible Then
                If pnlIP.Visible Then
                    pnlRADIO.Location = New System.Drawing.Point(pnlIP.Location.X, pnlIP.Location.Y + pnlIP.Height + 5)
                Else
                    pnlRADIO.Location = pnlGPRS.Location
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbPuertos_DropDownOpening(sender As Object, e As DropDownOpeningEventArgs) Handles cmbPuertos.DropDownOpening
        ' The port list is rebuilt each time the dropdown opens, so ports added since the last
        ' opening appear.
        RellenarComboComs_V2(sender)
    End Sub
#End Region

    Private Sub txtMainVbat_TextChanged(sender As Object, e As EventArgs) Handles txtMainVbat.TextChanged
        ' Keeps the information form's battery field equal to the main one.
        fInformacion.txtInfoVbat.Text = txtMainVbat.Text
    End Sub

    ''' <summary>
    ''' Clears the status fields, then reads with subcommand 2, 2000 ms and 2 tries. Text 446
    ''' appears only on success, while an exception shows its own message.
    ''' </summary>
    Private Sub BtnRefrescarEstado_Click(sender As Object, e As EventArgs) Handles btnRefrescarEstado.Click
        Try
            HabilitarBotones(False)
            Cursor = Cursors.WaitCursor
            txtMainModoFotocelula.Text = ""
            txtMainGpsActivo.Text = ""
            txtMainBluetoothActivado.Text = ""
            txtMainIrdaActivado.Text = ""
            txtMainVbat.Text = ""
            lblEmergencia.Text = ""
            txtMainCargaPanel.Text = ""
            ' mvarModoLecturaBaliza is True while the read runs and is reset on both exit paths.
            mvarModoLecturaBaliza = True

            Dim blnSolicitarConfiguracion As Boolean = SolicitarConfiguracion_Baliza(2, 2000, 2, 0)
            If blnSolicitarConfiguracion Then
                MsgBoxOni(mvarCadenaTraduccion(446), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            mvarModoLecturaBaliza = False
            HabilitarBotones(True)
            ' The port is closed here as well, which also covers the return path inside the read
            ' that skips its own disconnect.
            DesconectarCom()
            Cursor = Cursors.Default
        Catch ex As Exception
            mvarModoLecturaBaliza = False
            Cursor = Cursors.Default
            HabilitarBotones(True)
            DesconectarCom()
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

End Class
