' Lets the user send remote commands to the connected beacon from a set of buttons, and runs a
' diagnostic read of its status. Most buttons pass a subcommand and optional payload bytes to
' EnviarTelemando, the one place that builds the write frame, sends it, checks the reply,
' optionally rereads the configuration through frmMain and reports the outcome. Reset and
' auto-positioning first send a read request and check mvarEstadoAutoposicion before deciding
' whether to send their command. The memory commands place Test_Activar_Modo_PC before the command
' and Desactivar_Modo_PC after it. Every path disables the shared buttons while it works and then
' re-enables them, disconnects the port and restores the cursor, including on exceptions.
Partial Public Class frmTelemandos
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
    ''' <summary>
    ''' Takes the base form's creation parameters and ORs one extra bit into the extended window
    ''' style, so every window handle created for this form carries that style.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

#End Region

#Region "Métodos y Funciones Formulario"
    ''' <summary>
    ''' Order matters: the texts are loaded before the buttons are formatted, and the timer is
    ''' started last. Any exception is only written to the console, so a failure partway leaves the
    ''' remaining buttons unformatted and the timer stopped.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            ' 1-Inicializar etiquetas de textos de objetos, según idioma:
            Call Inicializar_Textos_Formulario()
            ' 2-Damos formato a los botones del formulario:
            Call ModControles.DarFormato_BordeBotones(btnTelemandoReset)
            Call ModControles.DarFormato_BordeBotones(btnTeleTestOpticoConfig)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoFotocelula)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoForzarEncendido)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoForzarApagado)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoActivarEmergencia)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoDesactivarEmergencia)
            Call ModControles.DarFormato_BordeBotones(btnTeleTestOpticoPorcentaje)
            Call ModControles.DarFormato_BordeBotones(btnPruebaRitmos)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoAutoposicion)
            Call ModControles.DarFormato_BordeBotones(btnTestLecturaParametros)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoBorrarMemoriaDispositivo)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoRecuperarRespaldo)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoCrearRespaldo)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoFechaMantenimiento)
            Call ModControles.DarFormato_BordeBotones(btnCargarParametros)
            Call ModControles.DarFormato_BordeBotones(btnInicializarMemoriaSmsMensual)
            Call ModControles.DarFormato_BordeBotones(btnTeleTestOpticoConfig_Dia)
            Call ModControles.DarFormato_BordeBotones(btnTeleTestOpticoConfig_Noche)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoMF20_ActivarModoDebug485)
            Call ModControles.DarFormato_BordeBotones(btnTelemandoMF20_ActivarModoDebugBT)
            Call ModControles.DarFormato_BordeBotones(btnMf20ActualizarFecha)
            ' El selector de fecha del MF20 no se edita (Enabled=False): el temporizador lo lleva a la hora actual.
            tmrActualizarFecha.Start()
        Catch ex As Exception
            Console.WriteLine("IniForm_Telemandos: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With On Error Resume Next, a failure while setting the group box title is ignored and the
    ''' form still opens.
    ''' </summary>
    Public Sub Inicializar_Textos_Formulario()
        On Error Resume Next

        ' Cargamos el Texto para les títulos de los GroupBox: 
        Call ModComun.AddTitleGbox(gboxTelemandos, mvarCadenaTraduccion(359), 200)
    End Sub

#End Region

#Region "Metodos"
    ''' <summary>
    ''' Builds a six-byte payload: byte 0 is 1 when chkPruebasFw is checked and 0 otherwise, byte 1
    ''' is 0, and bytes 2 to 5 come from Uint32ToBytes of the fixed integer. The configuration is
    ''' not reread afterwards.
    ''' </summary>
    Private Sub btnCargarParametros_Click(sender As Object, e As EventArgs) Handles btnCargarParametros.Click
        Dim i As Integer = 0
        Dim mvarConfigMF20 = 0
        Dim MisDatosInt As Integer = 773566
        Dim MisDatosBytes(3) As Byte
        MisDatosBytes = ModComun.Uint32ToBytes(MisDatosInt)
        ' The fourth converted byte is forced to zero, whatever the conversion produced.
        MisDatosBytes(3) = &H0
        ' IIf returns an Object, which is narrowed here to 1 or 0 for the first payload byte.
        i = IIf(chkPruebasFw.Checked = True, 1, 0)

        EnviarTelemando(SUBCOMANDO_TELEMANDO.RECARGAR_CONFIG, False, {i, mvarConfigMF20, MisDatosBytes(0), MisDatosBytes(1), MisDatosBytes(2), MisDatosBytes(3)})
    End Sub

    ''' <summary>
    ''' The "off" button sends the day subcommand and the "on" button below sends the night one. The
    ''' Integer 1 converts to True, so the beacon configuration is reread after a successful
    ''' command.
    ''' </summary>
    Private Sub btnTelemandoForzarApagado_Click(sender As Object, e As EventArgs) Handles btnTelemandoForzarApagado.Click
        EnviarTelemando(SUBCOMANDO_TELEMANDO.FORZAR_DIA, 1)
    End Sub

    Private Sub btnTelemandoForzarEncendido_Click(sender As Object, e As EventArgs) Handles btnTelemandoForzarEncendido.Click
        EnviarTelemando(SUBCOMANDO_TELEMANDO.FORZAR_NOCHE, 1)
    End Sub

    Private Sub btnTelemandoFotocelula_Click(sender As Object, e As EventArgs) Handles btnTelemandoFotocelula.Click
        EnviarTelemando(SUBCOMANDO_TELEMANDO.FOTOCELULA, 1)
    End Sub

    ''' <summary>
    ''' After the reset is handled, waits up to two 3-second intervals and stops early once
    ''' VerificarConexionBluetooth reports False. If the link stays up, the handler returns after
    ''' about 6 seconds.
    ''' </summary>
    Private Sub btnTelemandoReset_Click(sender As Object, e As EventArgs) Handles btnTelemandoReset.Click
        Iniciar_Proceso_Reset()

        Dim II As Integer
        For II = 1 To 2
            Call ModComun.Mi_Sleep(3000)
            If ModBluetooth.VerificarConexionBluetooth() = False Then
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Public, unlike the other handlers, so code outside this form can also start the
    ''' auto-positioning process.
    ''' </summary>
    Public Sub BtnTelemandoAutoposicion_Click(sender As Object, e As EventArgs) Handles btnTelemandoAutoposicion.Click
        Iniciar_Proceso_AutoPosicion()
    End Sub

    ''' <summary>
    ''' Activation and deactivation share one subcommand and differ only in the single payload byte,
    ''' 1 here and 0 below. Both reread the configuration when they succeed.
    ''' </summary>
    Private Sub BtnTelemandoActivarEmergencia_Click(sender As Object, e As EventArgs) Handles btnTelemandoActivarEmergencia.Click
        EnviarTelemando(SUBCOMANDO_TELEMANDO.EMERGENCIA, True, New Byte(0) {1})
    End Sub

    Private Sub BtnTelemandoDesactivarEmergencia_Click(sender As Object, e As EventArgs) Handles btnTelemandoDesactivarEmergencia.Click
        EnviarTelemando(SUBCOMANDO_TELEMANDO.EMERGENCIA, True, New Byte(0) {0})
    End Sub

    ''' <summary>
    ''' The erase runs only after the user answers Yes. Buttons are disabled before PC mode is
    ''' requested, so they stay off during that request as well as during the command.
    ''' </summary>
    Private Sub BtnTelemandoBorrarMemoriaDispositivo_Click(sender As Object, e As EventArgs) Handles btnTelemandoBorrarMemoriaDispositivo.Click
        Try
            Dim MiResp As MsgBoxResult

            ' Solicitud confirmación del borrado:
            MiResp = ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(730), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Me)
            If Not MiResp = MsgBoxResult.Yes Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Call ModComun.HabilitarBotones(False)

            ' Activando modo PC:
            Dim MiModoPcActivado As Boolean
            ' The result is kept so that Desactivar_Modo_PC receives whether activation actually
            ' succeeded. The exception path below passes True unconditionally.
            MiModoPcActivado = Test_Activar_Modo_PC()

            ' Enviamos el telemando de inicializar EEPROM de baliza
            Call EnviarTelemando(SUBCOMANDO_TELEMANDO.INICIALIZAR_EEPROM_BALIZA, False)

            Call Desactivar_Modo_PC(MiModoPcActivado)
        Catch ex As Exception
            Call Desactivar_Modo_PC(True)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the memory erase, without a confirmation prompt.
    ''' </summary>
    Private Sub BtnTelemandoCrearRespaldo_Click(sender As Object, e As EventArgs) Handles btnTelemandoCrearRespaldo.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Call ModComun.HabilitarBotones(False)

            ' Activando modo PC:
            Dim MiModoPcActivado As Boolean
            MiModoPcActivado = Test_Activar_Modo_PC()

            ' Enviamos el telemando de Crear Respaldo
            Call EnviarTelemando(SUBCOMANDO_TELEMANDO.CREAR_RESPALDO, False)

            Call Desactivar_Modo_PC(MiModoPcActivado)
        Catch ex As Exception
            Call Desactivar_Modo_PC(True)
        End Try
    End Sub

    ''' <summary>
    ''' The confirmation joins three translated strings with blank lines between them. On the normal
    ''' path the result of Test_Activar_Modo_PC is discarded, and after sending, the handler waits
    ''' for the Bluetooth link as the reset does. Desactivar_Modo_PC is reached only through the
    ''' exception handler.
    ''' </summary>
    Private Sub BtnTelemandoRecuperarRespaldo_Click(sender As Object, e As EventArgs) Handles btnTelemandoRecuperarRespaldo.Click
        Try
            Dim MiResp As MsgBoxResult

            ' Solicitud confirmación de la recuperación:
            MiResp = ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(620) & vbCrLf & vbCrLf & mvarCadenaTraduccion(622) & vbCrLf & vbCrLf & mvarCadenaTraduccion(621), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Me)
            If Not MiResp = MsgBoxResult.Yes Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Call ModComun.HabilitarBotones(False)

            ' Activando modo PC:
            Call Test_Activar_Modo_PC()

            ' Enviamos el telemando de recuperar respaldo
            Call EnviarTelemando(SUBCOMANDO_TELEMANDO.RECUPERAR_RESPALDO, False)

            Dim II As Integer
            For II = 1 To 2
                Call ModComun.Mi_Sleep(3000)
                If ModBluetooth.VerificarConexionBluetooth() = False Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            Call Desactivar_Modo_PC(True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a two-byte payload. The 0 converts to False, so no configuration reread follows. Any
    ''' exception is swallowed without a message.
    ''' </summary>
    Private Sub BtnPruebaRitmos_Click(sender As Object, e As EventArgs) Handles btnPruebaRitmos.Click
        Try
            Dim MisDatos(1) As Byte
            MisDatos(0) = &H2F ' Protocolo xq yo lo valgo
            MisDatos(1) = &H2 ' FR 2 = Ires_Json
            EnviarTelemando(SUBCOMANDO_TELEMANDO.SUSTITUIR_RITMO_PERSONAL, 0, MisDatos)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Returns True only when the textual reply passes ProcesadoComun_RespuestaValorada and
    ''' frmMain.Procesar_Trama_Respuesta accepts the received frame. datosIn may be omitted, in
    ''' which case Nothing is handed to the frame builder.
    ''' </summary>
    Private Function EnviarTelemando(SubComando As SUBCOMANDO_TELEMANDO, ActualizarEstado As Boolean, Optional datosIn As Byte() = Nothing) As Boolean
        Try
            Dim TramaTelemando As Byte()
            Dim Mitrama As Byte()
            Dim RespuestaCorrecta As String
            Dim MiResult As Boolean = False : RespuestaCorrecta = ""

            ' Creamos la trama del telemando solicitado:
            Me.Cursor = Cursors.WaitCursor
            Call ModComun.HabilitarBotones(False)

            ' The frame is built with the fixed values 2 and 0 around the subcommand and its
            ' payload.
            TramaTelemando = ModControles.MontarTrama_EscrituraDispositivo_General(2, SubComando, datosIn, 0)

            Mitrama = ModComunicaciones.EnviarTrama_EsperarRespuesta(TramaTelemando, RespuestaCorrecta, 2000, 2)
            ' If this first check fails, no message is shown here, MiResult stays False and
            ' control goes straight to the cleanup below.
            If ModComun.ProcesadoComun_RespuestaValorada(RespuestaCorrecta) Then
                If frmMain.Procesar_Trama_Respuesta(Mitrama) Then
                    ' La respuesta ha sido valorada
                    ' Llamar a actualizar estado baliza:
                    If ActualizarEstado = True Then
                        ' The reread's own result is ignored: the command is still reported as
                        ' successful even if the reread fails.
                        Call frmMain.SolicitarConfiguracion_Baliza(2, 2000, 2, 0)
                    End If

                    MiResult = True

                    ' Iniciar_Proceso_AutoPosicion reads this flag on its next run to decide
                    ' whether to send the command again or to warn the user.
                    If SubComando = SUBCOMANDO_TELEMANDO.AUTO_POSICION Then
                        mvarEnviadoTelemandoAutoposicion = True
                    End If

                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(520), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing) ' El telemando se ha procesado OK.
                Else
                    ' En solicitud de configuración nos ha alterado que no ha sido valorada
                    ' la última trama recibida:
                    MiResult = False
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(521), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) ' El telemando no ha sido procesado.
                End If
            End If

            ' Cleanup shared by every non-exception path, so callers get the buttons back and the
            ' port disconnected after each command.
            Call ModComun.HabilitarBotones(True)
            Call ModComunicaciones.DesconectarCom()
            Me.Cursor = Cursors.Default
            Return MiResult

        Catch ex As Exception
            Me.Cursor = Cursors.Default

            Call ModComun.HabilitarBotones(True)
            Call ModComunicaciones.DesconectarCom()
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Example: on a first press where the read state is not 1, the flag is False, so AUTO_POSICION
    ''' is sent and the flag becomes True on success. On a second press it is True, so if the
    ''' theoretical latitude was filled again the flag is cleared and warning 823 is shown. If the
    ''' latitude is still empty, nothing is sent or shown.
    ''' </summary>
    Public Sub Iniciar_Proceso_AutoPosicion()
        Try
            Me.Cursor = Cursors.WaitCursor
            Call ModComun.HabilitarBotones(False)
            ' A read request for the result area, the same request that Iniciar_Proceso_Reset
            ' sends before resetting.
            Dim TramaSolicitud As Byte() = ModControles.MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 160, POS_RESULTADO)
            Dim RespuestaCorrecta As String = ""
            Dim MiTrama As Byte()

            ' Borramos el estado de autoposición en curso:
            mvarEstadoAutoposicion = -1

            ' Borramos las coordenadas teóricas mostradas:
            fGPS.mskGpsLatTeoricaGrados.Text = ""
            ' The four coordinate fields are blanked here, so the latitude check further down only
            ' sees text that was written after this point.
            fGPS.mskGpsLatTeoricaMinutos.Text = ""
            fGPS.mskGpsLonTeoricaGrados.Text = ""
            fGPS.mskGpsLonTeoricaMinutos.Text = ""

            ' Hacemos una solicitud del resultado de la trama y esperamos su respuesta:
            MiTrama = ModComunicaciones.EnviarTrama_EsperarRespuesta(TramaSolicitud, RespuestaCorrecta, 2000, 2)

            ' A state of 1 means auto-positioning is already running. The handler then marks the
            ' command as sent, shows the banner and returns without sending anything.
            If ModComun.ProcesadoComun_RespuestaValorada(RespuestaCorrecta) Then
                If frmMain.Procesar_Trama_Respuesta(MiTrama) Then
                    ' La respuesta ha sido valorada
                    If mvarEstadoAutoposicion = 1 Then
                        ' El modo de autoposición está activado.
                        ModMsgBox.MsgBoxOni(vbCrLf & vbCrLf & "______________________________________________________" & vbCrLf & "______________________________________________________" & vbCrLf & vbCrLf &
                        mvarCadenaTraduccion(822) & vbCrLf &
                        "______________________________________________________" & vbCrLf & "______________________________________________________", MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        mvarEnviadoTelemandoAutoposicion = True
                        Call ModComun.HabilitarBotones(True)
                        Call ModComunicaciones.DesconectarCom()
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            End If

            'Enviamos el telemando autoposición
            If mvarEnviadoTelemandoAutoposicion = False Then
                ' The 0 converts to False, so no configuration reread follows. Success sets
                ' mvarEnviadoTelemandoAutoposicion inside EnviarTelemando.
                Call EnviarTelemando(SUBCOMANDO_TELEMANDO.AUTO_POSICION, 0)
            ElseIf Not fGPS.mskGpsLatTeoricaGrados.Text = "" Then
                mvarEnviadoTelemandoAutoposicion = False
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(823), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If

            Call ModComun.HabilitarBotones(True)
            Call ModComunicaciones.DesconectarCom()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default

            Call ModComun.HabilitarBotones(True)
            Call ModComunicaciones.DesconectarCom()
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same result read as auto-positioning. If auto-positioning is active, the user must
    ''' confirm the reset, and answering No restores the buttons and returns before RESET is sent.
    ''' </summary>
    Private Sub Iniciar_Proceso_Reset()
        Try
            Me.Cursor = Cursors.WaitCursor
            Call ModComun.HabilitarBotones(False)

            ' Creamos la trama de solicitud con el resultado y la enviamos para comprobar si tiene la autoposición activada:
            Dim TramaSolicitud As Byte() = ModControles.MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 160, POS_RESULTADO)
            Dim RespuestaCorrecta As String = ""
            Dim MiTrama As Byte()

            ' Borramos el estado de autoposición en curso:
            mvarEstadoAutoposicion = -1

            ' Borramos las coordenadas teóricas mostradas:
            fGPS.mskGpsLatTeoricaGrados.Text = ""
            fGPS.mskGpsLatTeoricaMinutos.Text = ""
            fGPS.mskGpsLonTeoricaGrados.Text = ""
            fGPS.mskGpsLonTeoricaMinutos.Text = ""

            ' Hacemos una solicitud del resultado de la trama y esperamos su respuesta:
            MiTrama = ModComunicaciones.EnviarTrama_EsperarRespuesta(TramaSolicitud, RespuestaCorrecta, 2000, 2)

            If ModComun.ProcesadoComun_RespuestaValorada(RespuestaCorrecta) Then
                ' If either check fails, the state is not examined and the reset is sent without
                ' asking the user.
                If frmMain.Procesar_Trama_Respuesta(MiTrama) Then
                    ' La respuesta ha sido valorada
                    If mvarEstadoAutoposicion = 1 Then
                        ' El modo de autoposición está activado.
                        If ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(824), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.No Then
                            Call ModComun.HabilitarBotones(True)
                            Call ModComunicaciones.DesconectarCom()
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'Enviamos el telemando RESET:
            Call EnviarTelemando(SUBCOMANDO_TELEMANDO.RESET, False)

            Call ModComun.HabilitarBotones(True)
            Call ModComunicaciones.DesconectarCom()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default

            Call ModComun.HabilitarBotones(True)
            Call ModComunicaciones.DesconectarCom()
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the status fields on this form, frmMain and the information form, then asks for the
    ''' general state with request 3. Only if that succeeds does it reread the configuration and one
    ''' extra block chosen by the selected telecommand port.
    ''' </summary>
    Private Sub BtnTestLecturaParametros_Click(sender As Object, e As EventArgs) Handles btnTestLecturaParametros.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Call ModComun.HabilitarBotones(False)

            lblTelemandoActualizando.Text = mvarCadenaTraduccion(567) & "..." ' "Actualizando valores..."
            lblTelemandoActualizando.Visible = True

            ' Borramos todos los parámetros anteriores:
            fTelemandos.txtTestTensionBateria.Text = ""
            fTelemandos.txtTestCorrienteLeds.Text = ""
            fTelemandos.txtTestCorrientePanelSolar.Text = ""
            fTelemandos.txtTestCorrienteAcumuladaAh.Text = ""
            fTelemandos.txtTestTemperatura.Text = ""
            fTelemandos.txtTestFotocelulaLux.Text = ""
            fTelemandos.txtPWMAplicadoLeds.Text = ""

            frmMain.txtMainModoFotocelula.Text = ""
            frmMain.txtMainGpsActivo.Text = ""
            frmMain.txtMainBluetoothActivado.Text = ""
            frmMain.txtMainIrdaActivado.Text = ""
            frmMain.txtMainVbat.Text = ""
            frmMain.lblEmergencia.Text = ""
            frmMain.txtMainCargaPanel.Text = ""

            ' Ocultamos la lista de alarmas:
            fInformacion.lblInformacionAlarmas.Text = ""
            fTelemandos.txtTelemandosAlarmas.Text = ""

            ' Borramos telemandos de error + warning de IDM + MP
            fTelemandos.txtTeleInfo.Text = ""

            ' Solicitmaos el estado general de la baliza (con el comando 3)
            If frmMain.SolicitarConfiguracion_Baliza(3, 2000, 2, 0) Then
                ' Solicitamos los parámetros de configuración de la baliza
                Call frmMain.SolicitarConfiguracion_Baliza(2, 2000, 2, 0)

                ' Indexes 2, 3, 5 and 6 read the peripheral block, 4 reads block 14, 7 reads block
                ' 18 under conditions, and 1 reads the result block. Index 0 or any other value
                ' adds no extra read.
                Select Case fComunicacion.cmbComPuertoTelemando.SelectedIndex
                    Case 5, 6, 2, 3
                        Call frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.LECTURA_PERIFERICO, 2000, 2, 0)
                    Case 4
                        Call frmMain.SolicitarConfiguracion_Baliza(14, 2000, 2, 0)
                    Case 7
                        ' Block 18 is requested only for an MF20 whose firmware value is numeric
                        ' and at least 2.05. For example, 2.1 passes and 2.0 does not.
                        If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                            If IsNumeric(mvarFirmwareBaliza) Then
                                If mvarFirmwareBaliza >= 2.05 Then
                                    Call frmMain.SolicitarConfiguracion_Baliza(18, 2000, 2, 0)
                                End If
                            End If
                        End If
                    Case 1
                        Call frmMain.SolicitarConfiguracion_Baliza(POS_RESULTADO, 2000, 2, 0)
                End Select

                lblTelemandoActualizando.Text = ""
                lblTelemandoActualizando.Visible = False
            Else
                ' On failure the label stays visible and shows translated message 568 in place of
                ' the "updating" text.
                lblTelemandoActualizando.Text = mvarCadenaTraduccion(568)


            End If

            Me.Cursor = Cursors.Default
            Call ModComun.HabilitarBotones(True)
            Call ModComunicaciones.DesconectarCom()
        Catch ex As Exception
            ' The exception path clears the label text but leaves the label visible.
            lblTelemandoActualizando.Text = ""
            Me.Cursor = Cursors.Default
            Call ModComun.HabilitarBotones(True)
            Call ModComunicaciones.DesconectarCom()
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

#End Region

End Class
