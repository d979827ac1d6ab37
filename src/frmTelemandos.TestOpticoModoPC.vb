' Sends test and maintenance telecommands from the telemandos form to a connected device and shows
' the outcome in the interface. Most handlers read values from this form or from fConfiguracion,
' fRitmos and stSectores, pack them into small byte arrays and pass them to EnviarTelemando. The
' maintenance-date and SMS-reset writes instead build a whole frame, exchange it through
' EnviarTrama_EsperarRespuesta, and check the reply through ProcesadoComun_RespuestaValorada and
' frmMain. The day/night state of the optical tests is held only in the captions of two buttons,
' which toggle between translation strings 281 and 282. PC mode is switched on and off by a
' dedicated request whose result byte decides success, and the remote-connection flags gate it.
Partial Public Class frmTelemandos
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------
    '
    ' CONSTANTES
    '
    '---------------------------------------------------------------------------

    Private Sub btnTelemandoTestBateria_Click(sender As Object, e As EventArgs) Handles btnTeleTestOpticoConfig.Click

        ' Wired to btnTeleTestOpticoConfig.Click. It builds the PWM payload, sends it as
        ' TEST_LUMINOSO_CONFIG, and on success flips the day/night word in both optical-test
        ' captions.
        Try
            Dim valorPWM As Integer = 0
            Dim valoresPWM() As Byte = Nothing

            'PWN desde FRMRITMOS
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' On an MF20 with colour index 4 or 5 the payload has four bytes: the white, green
                ' and red night PWM values from stSectores, then a trailing 0. Any other index
                ' sends a single byte taken from the night LED power box in fRitmos.
                If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                    ReDim valoresPWM(3)
                    valoresPWM(0) = stSectores.PWM_Blanco_Nocturno
                    valoresPWM(1) = stSectores.PWM_Verde_Nocturno
                    valoresPWM(2) = stSectores.PWM_Rojo_Nocturno
                    valoresPWM(3) = 0
                Else
                    If IsNumeric(fRitmos.txtLedPowerNocturno.Text) Then
                        ' The text is converted implicitly. A value that is numeric but does not
                        ' fit a Byte throws when it is stored below. The Catch then shows the
                        ' error message, and nothing is sent.
                        valorPWM = fRitmos.txtLedPowerNocturno.Text
                    End If

                    ' A non-numeric box leaves valorPWM at 0, so a single 0 byte is still sent
                    ' rather than the send being skipped.
                    ReDim valoresPWM(0)
                    valoresPWM(0) = valorPWM
                End If
            Else
                ' Non-MF20 beacons ignore the colour combo and send one byte from txtPowerPWM. For
                ' example, text "75" gives {75} and empty text gives {0}.
                If (IsNumeric(fRitmos.txtPowerPWM.Text)) Then
                    valorPWM = CInt(fRitmos.txtPowerPWM.Text)
                End If

                ReDim valoresPWM(0)
                valoresPWM(0) = valorPWM
            End If


            ' Captions change only when EnviarTelemando reports success, so a failed send leaves
            ' the day/night wording on the buttons as it was.
            If EnviarTelemando(SUBCOMANDO_TELEMANDO.TEST_LUMINOSO_CONFIG, False, valoresPWM) Then

                ' The caption itself is the toggle state. If it contains string 281, both buttons
                ' swap to 282. Otherwise they swap back to 281 and the PWM spinner is enabled.
                ' Both captions are rewritten together so they stay in step.
                If InStr(btnTeleTestOpticoConfig.Text, mvarCadenaTraduccion(281)) > 0 Then
                    ' NOCHE
                    btnTeleTestOpticoConfig.Text = btnTeleTestOpticoConfig.Text.Replace(mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
                    btnTeleTestOpticoPorcentaje.Text = btnTeleTestOpticoPorcentaje.Text.Replace(mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
                Else
                    ' SOLAR
                    btnTeleTestOpticoConfig.Text = btnTeleTestOpticoConfig.Text.Replace(mvarCadenaTraduccion(282), mvarCadenaTraduccion(281))
                    btnTeleTestOpticoPorcentaje.Text = btnTeleTestOpticoPorcentaje.Text.Replace(mvarCadenaTraduccion(282), mvarCadenaTraduccion(281))
                    nudTelePWMtest.Enabled = True
                End If

            End If

        Catch ex As Exception

            MsgBoxOni(ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try


    End Sub

    Private Sub btnTeleTestOpticoConfig_Dia_Click(sender As Object, e As EventArgs) Handles btnTeleTestOpticoConfig_Dia.Click

        ' Always sends the daytime values and never touches the captions. It does not check the
        ' beacon type, so the colour index alone decides between four bytes and one.
        Try
            Dim valorPWM As Integer = 0
            Dim valoresPWM() As Byte = Nothing

            'PWN desde FRMRITMOS
            If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                ReDim valoresPWM(3)
                valoresPWM(0) = stSectores.PWM_Blanco_Diurno
                valoresPWM(1) = stSectores.PWM_Verde_Diurno
                valoresPWM(2) = stSectores.PWM_Rojo_Diurno
                valoresPWM(3) = 0
            Else
                If IsNumeric(fRitmos.txtLedPowerDiurno.Text) Then
                    valorPWM = fRitmos.txtLedPowerDiurno.Text
                End If

                ReDim valoresPWM(0)
                valoresPWM(0) = valorPWM
            End If


            ' The Boolean from EnviarTelemando is ignored here; only exceptions reach the message
            ' box.
            EnviarTelemando(SUBCOMANDO_TELEMANDO.TEST_LUMINOSO_CONFIG, False, valoresPWM)

        Catch ex As Exception

            MsgBoxOni(ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub


    Private Sub btnTeleTestOpticoConfig_Noche_Click(sender As Object, e As EventArgs) Handles btnTeleTestOpticoConfig_Noche.Click

        ' Same flow as the day button, but it reads the night PWM values from stSectores or from
        ' txtLedPowerNocturno. The send result is likewise not used.
        Try
            Dim valorPWM As Integer = 0
            Dim valoresPWM() As Byte = Nothing

            'PWN desde FRMRITMOS
            If fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
                ReDim valoresPWM(3)
                valoresPWM(0) = stSectores.PWM_Blanco_Nocturno
                valoresPWM(1) = stSectores.PWM_Verde_Nocturno
                valoresPWM(2) = stSectores.PWM_Rojo_Nocturno
                valoresPWM(3) = 0
            Else
                If IsNumeric(fRitmos.txtLedPowerNocturno.Text) Then
                    valorPWM = fRitmos.txtLedPowerNocturno.Text
                End If

                ReDim valoresPWM(0)
                valoresPWM(0) = valorPWM
            End If


            EnviarTelemando(SUBCOMANDO_TELEMANDO.TEST_LUMINOSO_CONFIG, False, valoresPWM)

        Catch ex As Exception

            MsgBoxOni(ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try


    End Sub


    Private Sub btnTeleTestOpticoPorcentaje_Click(sender As Object, e As EventArgs) Handles btnTeleTestOpticoPorcentaje.Click

        ' The Catch below is empty, so a failed conversion or send gives no message at all.
        Try

            ' The spinner's Decimal value is converted with CInt and sent as a one-element
            ' payload. The spinner is read through fTelemandos rather than Me.
            Dim valorPWM As Integer = CInt(fTelemandos.nudTelePWMtest.Value)

            If EnviarTelemando(SUBCOMANDO_TELEMANDO.TEST_LUMINOSO_PWM, False, {valorPWM}) Then

                ' The toggle here is driven by this button's own caption. In the 281 case the
                ' spinner is disabled, otherwise it is enabled; the config button's handler only
                ' ever enables it.
                If InStr(btnTeleTestOpticoPorcentaje.Text, mvarCadenaTraduccion(281)) > 0 Then
                    ' NOCHE
                    btnTeleTestOpticoConfig.Text = btnTeleTestOpticoConfig.Text.Replace(mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))
                    btnTeleTestOpticoPorcentaje.Text = btnTeleTestOpticoPorcentaje.Text.Replace(mvarCadenaTraduccion(281), mvarCadenaTraduccion(282))

                    nudTelePWMtest.Enabled = False

                Else
                    ' SOLAR

                    btnTeleTestOpticoConfig.Text = btnTeleTestOpticoConfig.Text.Replace(mvarCadenaTraduccion(282), mvarCadenaTraduccion(281))
                    btnTeleTestOpticoPorcentaje.Text = btnTeleTestOpticoPorcentaje.Text.Replace(mvarCadenaTraduccion(282), mvarCadenaTraduccion(281))

                    nudTelePWMtest.Enabled = True

                End If


            End If


        Catch ex As Exception

        End Try


    End Sub

    Private Sub txtTestTensionBateria_Click(sender As Object, e As EventArgs) Handles txtTestTensionBateria.Click

        Try

            ' Any click replaces the shown battery voltage, so a value read earlier stays lost
            ' until it is read again. The empty Catch keeps the click silent.
            txtTestTensionBateria.Text = FormatNumber(Double.PositiveInfinity, 2, TriState.False, TriState.False, TriState.True)

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Writes the maintenance date from dtpTelemandoFechaMantenimiento to the device. It disables
    ''' the buttons, exchanges the frame with arguments 2000 and 2, and validates the reply. It then
    ''' re-enables the buttons and disconnects on both the normal and the exception path.
    ''' </summary>
    Private Sub BtnTelemandoFechaMantenimiento_Click(sender As Object, e As EventArgs) Handles btnTelemandoFechaMantenimiento.Click

        'si no hay nada conectado por el momento horrible..

        Try

            Dim resultado As String = ""
            Dim tramaRespuesta As Byte()

            Me.Cursor = Cursors.WaitCursor

            '1- Habilitacion del interfaz:
            HabilitarBotones(False)

            '3- Leer los valores

            tramaRespuesta = EnviarTrama_EsperarRespuesta(MontarTramaEscrituraDispositivo_FechaMantenimiento(), resultado, 2000, 2)

            ' ProcesadoComun_RespuestaValorada judges the text result first. Only if it accepts it
            ' is the reply frame parsed by frmMain, which gives message 520 on success or 521 on
            ' refusal. When it rejects the result, no message is shown here.
            If ProcesadoComun_RespuestaValorada(resultado) Then

                If frmMain.Procesar_Trama_Respuesta(tramaRespuesta) Then

                    MsgBoxOni(mvarCadenaTraduccion(520), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Else
                    MsgBoxOni(mvarCadenaTraduccion(521), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If

            End If


            '2 - Habilitacion:
            HabilitarBotones(True)

            '7- Desconexion si no es MODEM
            '--------------------------------
            DesconectarCom()

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' The Catch repeats the cleanup, so an exception during the exchange does not leave
            ' the cursor busy, the buttons disabled or the port connected.
            Me.Cursor = Cursors.Default

            '2 - Habilitacion:
            HabilitarBotones(True)

            '7- Desconexion si no es MODEM
            '--------------------------------
            DesconectarCom()

            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)


        End Try


    End Sub


    '---------------------------------------------------------------------------
    '
    ' ESCRITURA DE DATOS AL TELEMANDO
    '
    '---------------------------------------------------------------------------

    Public Function MontarTramaEscrituraDispositivo_FechaMantenimiento() As Byte()

        Try

            Dim valoresFecha(2) As Byte
            Dim tramaEscrituraEnviar() As Byte

            ' The year goes into one byte as an offset from 2000, for example 2024 becomes 24,
            ' followed by month and day. A year outside 2000–2255 overflows the Byte, and the
            ' Catch then shows message 554 and returns Nothing.
            valoresFecha(0) = dtpTelemandoFechaMantenimiento.Value.Value.Year - 2000
            valoresFecha(1) = dtpTelemandoFechaMantenimiento.Value.Value.Month
            valoresFecha(2) = dtpTelemandoFechaMantenimiento.Value.Value.Day

            tramaEscrituraEnviar = MontarTrama_EscrituraDispositivo_General(2, 14, valoresFecha, 380)

            Return tramaEscrituraEnviar

        Catch ex As Exception

            MsgBoxOni(mvarCadenaTraduccion(554), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try

    End Function


    ''' <summary>
    ''' Puts the device into PC mode with subcommand 1. It returns True only when the reply's
    ''' POS_RESULTADO byte is 1. A missing reply, any other result byte, or an exception returns
    ''' False and sets the error text.
    ''' </summary>
    Function Test_Activar_Modo_PC() As Boolean

        'Envia telemando y si todo Ok está activado el modo PC

        Try

            'Si estamos conectados por GPRS no enviamos el telemando
            If mvarConectadoxGPRS Or mvarConectadoxRADIO Or mvarConectadoxIP Or mvarConectadoxMQTT Then Return False


            ' Reaching here means none of the GPRS, radio, IP or MQTT flags is set. With any of
            ' them set, no frame is sent and the label is left unchanged.
            Dim trama_Respuesta() As Byte = Enviar_Telemando_Modo_PC(1)

            'Llegados aqui habria que procesar la respuesta...

            If trama_Respuesta Is Nothing Then

                ' The status label in frmMain is written only while frmSeleccion is hidden.
                ' Refresh repaints it at once instead of waiting for the message loop.
                If Not frmSeleccion.Visible Then
                    frmMain.lblInfoModoTest.Text = "PC ON (ERROR)"
                    frmMain.lblInfoModoTest.Refresh()
                End If


                Return False

            End If

            ' POS_RESULTADO must lie inside the reply. A shorter frame throws, and the Catch then
            ' also reports an error and returns False.
            If trama_Respuesta(POS_RESULTADO) = 1 Then

                If Not frmSeleccion.Visible Then
                    frmMain.lblInfoModoTest.Text = "PC ON (OK)"
                    frmMain.lblInfoModoTest.Refresh()
                End If
                Return True

            Else

                If Not frmSeleccion.Visible Then
                    frmMain.lblInfoModoTest.Text = "PC ON (ERROR)"
                    frmMain.lblInfoModoTest.Refresh()
                End If

                Return False

            End If


        Catch ex As Exception

            If Not frmSeleccion.Visible Then
                frmMain.lblInfoModoTest.Text = "PC ON (ERROR)"
                frmMain.lblInfoModoTest.Refresh()
            End If

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Mirrors Test_Activar_Modo_PC with subcommand 0 and "PC OFF" texts. It has no connection
    ''' check of its own, so that filtering is left to callers such as Desactivar_Modo_PC.
    ''' </summary>
    Function Test_DESActivar_Modo_PC() As Boolean

        'Envia telemando y si todo Ok está desactivado el modo PC

        Try

            Dim trama_Respuesta() As Byte = Enviar_Telemando_Modo_PC(0)

            'Llegados aqui habria que procesar la respuesta...

            If trama_Respuesta Is Nothing Then
                If Not frmSeleccion.Visible Then
                    frmMain.lblInfoModoTest.Text = "PC OFF (ERROR)"
                    frmMain.lblInfoModoTest.Refresh()
                End If

                Return False

            End If

            If trama_Respuesta(POS_RESULTADO) = 1 Then

                If Not frmSeleccion.Visible Then
                    frmMain.lblInfoModoTest.Text = "PC OFF (OK)"
                    frmMain.lblInfoModoTest.Refresh()
                End If

                Return True

            Else

                If Not frmSeleccion.Visible Then
                    frmMain.lblInfoModoTest.Text = "PC OFF (ERROR)"
                    frmMain.lblInfoModoTest.Refresh()
                End If

                Return False

            End If


        Catch ex As Exception

            If Not frmSeleccion.Visible Then
                frmMain.lblInfoModoTest.Text = "PC OFF (ERROR)"
                frmMain.lblInfoModoTest.Refresh()
            End If


            Return False

        End Try

    End Function

    Sub Desactivar_Modo_PC(activado As Boolean)

        Try


            'Si estamos conectados por GPRS no enviamos el telemando
            If mvarConectadoxGPRS Or mvarConectadoxRADIO Or mvarConectadoxIP Then Exit Sub

            ' The deactivation is sent only when activado is True and the GPRS, radio and IP flags
            ' are clear. The Boolean it returns is discarded, and any error is swallowed.
            If activado Then Test_DESActivar_Modo_PC()

        Catch ex As Exception

        End Try

    End Sub


    Function Enviar_Telemando_Modo_PC(Subcomando As Byte) As Byte()

        Try

            Dim tramaEnviar() As Byte
            Dim resultado As String = ""

            'Montamos la trama
            tramaEnviar = MontarTrama_SolicitudGeneral(COMANDO.MODO_PC, Subcomando, 0, 0)

            'Llamada a la comunicacion serie
            Return EnviarTrama_EsperarRespuesta(tramaEnviar, resultado, 1000, 1)

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(525) & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Same flow and cleanup as the maintenance-date button, including messages 520 and 521, but
    ''' the frame comes from MontarTramaEscrituraDispositivo_ResetSMSmensual.
    ''' </summary>
    Private Sub BtnInicializarMemoriaSmsMensual_Click(sender As Object, e As EventArgs) Handles btnInicializarMemoriaSmsMensual.Click

        'si no hay nada conectado por el momento horrible..

        Try

            Dim resultado As String = ""
            Dim tramaRespuesta As Byte()

            Me.Cursor = Cursors.WaitCursor

            '1- Habilitacion del interfaz:
            HabilitarBotones(False)

            '3- Leer los valores

            tramaRespuesta = EnviarTrama_EsperarRespuesta(MontarTramaEscrituraDispositivo_ResetSMSmensual(), resultado, 2000, 2)

            If ProcesadoComun_RespuestaValorada(resultado) Then

                If frmMain.Procesar_Trama_Respuesta(tramaRespuesta) Then

                    MsgBoxOni(mvarCadenaTraduccion(520), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Else
                    MsgBoxOni(mvarCadenaTraduccion(521), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If

            End If


            '2 - Habilitacion:
            HabilitarBotones(True)

            '7- Desconexion si no es MODEM
            '--------------------------------
            DesconectarCom()


            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Me.Cursor = Cursors.Default

            '2 - Habilitacion:
            HabilitarBotones(True)

            '7- Desconexion si no es MODEM
            '--------------------------------
            DesconectarCom()


            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)


        End Try

    End Sub


    '---------------------------------------------------------------------------
    '
    ' ESCRITURA DE DATOS AL TELEMANDO
    '
    '---------------------------------------------------------------------------

    Public Function MontarTramaEscrituraDispositivo_ResetSMSmensual() As Byte()

        Try

            ' The bound 30 gives 31 bytes (indices 0–30), all left at zero. The general builder,
            ' called with arguments 1, 9 and 65478, therefore writes a block of zeros.
            Dim valoresReset(30) As Byte
            Dim tramaEscrituraEnviar() As Byte

            tramaEscrituraEnviar = MontarTrama_EscrituraDispositivo_General(1, 9, valoresReset, 65478)

            Return tramaEscrituraEnviar

        Catch ex As Exception

            MsgBoxOni(mvarCadenaTraduccion(554), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try

    End Function

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click

    End Sub

    Private Sub BtnTelemandoMF20_ActivarModoDebug485_Click(sender As Object, e As EventArgs) Handles btnTelemandoMF20_ActivarModoDebug485.Click

        Dim minutos As Integer = nudMf20TempHoras.Value
        Dim ValoresEnviar() As Byte = {1, 5}

        ' ReDim without Preserve replaces the initial {1, 5} with two zeros. So 0 minutes sends
        ' {0, 0}, and any other value sends {1, minutos}; for example, 30 minutes gives {1, 30}.
        If minutos = 0 Then
            ReDim ValoresEnviar(1)
        Else
            ReDim ValoresEnviar(1)
            ValoresEnviar(0) = 1
            ValoresEnviar(1) = minutos
        End If


        EnviarTelemando(SUBCOMANDO_TELEMANDO.MODO_DEBUG_MF20, False, ValoresEnviar)


    End Sub


    Private Sub BtnTelemandoMF20_ActivarModoDebugBT_Click(sender As Object, e As EventArgs) Handles btnTelemandoMF20_ActivarModoDebugBT.Click

        Dim minutos As Integer = nudMf20TempHoras.Value
        Dim ValoresEnviar() As Byte = {2, 5}

        ' Same as the 485 handler but with mode byte 2. For example, 0 minutes sends {0, 0} and 15
        ' minutes sends {2, 15}.
        If minutos = 0 Then
            ReDim ValoresEnviar(1)
        Else
            ReDim ValoresEnviar(1)
            ValoresEnviar(0) = 2
            ValoresEnviar(1) = minutos
        End If


        EnviarTelemando(SUBCOMANDO_TELEMANDO.MODO_DEBUG_MF20, False, ValoresEnviar)

    End Sub


    '========================================================================================================================================================
    '
    ' AJUSTE DE LA FECHA DE LA TELEMANDO
    '
    '========================================================================================================================================================

    Private Sub btnMf20ActualizarFecha_Click(sender As Object, e As EventArgs) Handles btnMf20ActualizarFecha.Click

        Try

            Dim valorFechaHoraEdit As DateTime = dtpMf20ActualizarFecha.Value.Value
            Dim valoresEnviar() As Byte

            ' Nothing is sent unless the user answers Yes to message 960, which shows the edited
            ' date and time.
            If MsgBox(mvarCadenaTraduccion(960) & ": " & valorFechaHoraEdit.ToString, MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                ReDim valoresEnviar(5)

                valoresEnviar(0) = valorFechaHoraEdit.Day
                valoresEnviar(1) = valorFechaHoraEdit.Month
                ' The year loses its first character, so 2024 becomes "024" and converts
                ' implicitly to the byte 24. Day comes first in this payload, while the
                ' maintenance frame puts the year first.
                valoresEnviar(2) = Mid(CStr(valorFechaHoraEdit.Year), 2)
                valoresEnviar(3) = valorFechaHoraEdit.Hour
                valoresEnviar(4) = valorFechaHoraEdit.Minute
                valoresEnviar(5) = valorFechaHoraEdit.Second

                ' The send result is not checked; only exceptions reach the message box.
                EnviarTelemando(SUBCOMANDO_TELEMANDO.ESCRITURA_HORA_LOCAL, False, valoresEnviar)

            End If


        Catch ex As Exception

            MsgBoxOni(ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try


    End Sub


    Private Sub tmrActualizarFecha_Tick(sender As Object, e As EventArgs) Handles tmrActualizarFecha.Tick

        Try

            ' While the timer runs, each tick resets the picker to the current time. A date typed
            ' by hand is therefore replaced at the next tick unless the timer is stopped first.
            dtpMf20ActualizarFecha.Value = Now()

        Catch ex As Exception

        End Try


    End Sub


End Class
