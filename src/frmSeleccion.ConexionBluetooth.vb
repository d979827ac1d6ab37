Imports System.Text
Imports System.IO.Ports
Imports System.Threading
Imports Microsoft.Win32
Partial Public Class frmSeleccion
    Inherits System.Windows.Forms.Form

    'Para guardar las direcciones MACs del equipamiento seleccionado
    'Así en caso de que se produzca la pérdida de comunicación, se intente nuevamente reconectar con la baliza (cuando se reinicia la detección automática)


#Region "FUNCIONES Y PROCEDIMIENTOS RELACIONADOS CON CONEXION BLUETOOTH "

''' <summary>
''' parteProceso 1 configures the module and then discovers devices, or, with ModoDirecto,
''' reconnects straight to the stored name and MAC. 2 connects and exchanges the PIN. 3 resets the
''' module and restores the panel. Any other value only closes the port.
''' </summary>
Sub ConexionBluetooth(parteProceso As Integer, Optional ModoDirecto As Boolean = False)
        Try
            frmConBluetooth.txtLogBTPanel.Text = ""

            Dim timeoutAT As Integer = 200
            'Se establece el puerto serie para establecer la conexión BT
            ConectarBT_ModoConfig(38400)


            If comActivo.IsOpen = False Then
                'No tenemos puerto serie abierto
                'Se vuelve a inicializar el BT
                Inicializar_BotonBlueTooth()

                DesconectarCom()
                frmConBluetooth.dgvDispBT.Rows.Clear()

                MsgBoxOni(mvarCadenaTraduccion(851), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If

            If parteProceso = 1 Then
                'Desactivamos botones adecuados a la situación
                btnSelecAuto.Enabled = False

                Me.Cursor = Cursors.WaitCursor

                frmConBluetooth.btnBTConectar.Enabled = False
                frmConBluetooth.btnBTRefrescar.Enabled = False

                mvarEstableciendoConexionBT = True

                Dim intIni As Integer = 1
                ' Direct mode allows two configuration attempts; a normal search allows one. Only
                ' a reply without "OK" moves on to the next attempt.
                If ModoDirecto = True Then intIni = 2
                For intInten As Integer = 1 To intIni 'En principio con una vez es suficiente
                    Dim strResConfigBT As String = EstablecerConfiguracionModuloBT()
                    If InStr(strResConfigBT, "OK") > 0 Then


                        If ModoDirecto Then
                            'se establece la conexión por los datos de la Config anteriores
                            If mvarNombreBalizaBluetooth <> "" And mvarMacBalizaBluetooth <> "" Then
                                ' This runs part 2 as a nested call, which closes the port itself.
                                ' The buttons and cursor below are then restored again by this
                                ' outer call.
                                ConexionBluetooth(2, True)
                            Else
                                Exit For
                            End If
                        Else
                            'Iniciamos la búsqueda
                            Descubrir_Dispositivos_BT(timeoutAT) 'Se sigue con el proceso
                        End If


                        Exit For
                    End If
                Next


                Me.Cursor = Cursors.Default
                frmConBluetooth.btnBTConectar.Enabled = True
                frmConBluetooth.btnBTRefrescar.Enabled = True
                btnSelecAuto.Enabled = True


            ElseIf parteProceso = 2 Then
                Me.Cursor = Cursors.WaitCursor
                frmConBluetooth.btnBTConectar.Enabled = False
                frmConBluetooth.btnBTRefrescar.Enabled = False

                mvarConectadoxBT = False
                mvarEstableciendoConexionBT = True

                Dim mvarNombre As String = ""
                Dim mvarMac As String = ""

                If ModoDirecto Then
                    mvarNombre = mvarNombreBalizaBluetooth
                    mvarMac = mvarMacBalizaBluetooth

                    If frmConBluetooth.dgvDispBT.Rows.Count > 0 Then
                        'Iniciamos el dgv (por si quiere cancelar siguiente bucle con un dispositivo en la lista)
                        frmConBluetooth.dgvDispBT.Rows.Clear()
                    End If
                    ' Splitting on tabs yields three cells: name, MAC and "-".
                    frmConBluetooth.dgvDispBT.Rows.Add(Split(mvarNombreBalizaBluetooth & vbTab & mvarMacBalizaBluetooth & vbTab & "-", vbTab)) 'Se inicializa Dispositivo encontrado con datos previos
                Else
                    Dim RowIndex As Integer = frmConBluetooth.dgvDispBT.CurrentRow.Index
                    If RowIndex = -1 Then
                        'No hay elemento seleccionado
                        MsgBoxOni(mvarCadenaTraduccion(640), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) 'Debe seleccionar un elemento
                    End If

                    mvarNombre = frmConBluetooth.dgvDispBT.Item(0, RowIndex).Value 'Columna[0]=Dispositivo

                    'Actualizamos las  variables nombre y mac
                    mvarNombreBalizaBluetooth = mvarNombre
                    ' The stored name and MAC are what direct mode later reconnects to.
                    mvarMacBalizaBluetooth = frmConBluetooth.dgvDispBT.Item(1, RowIndex).Value

                    mvarMac = frmConBluetooth.dgvDispBT.Item(1, RowIndex).Value
                End If

                f_EscribirLog(mvarCadenaTraduccion(859) & " " & mvarNombre) 'Intentando conectar con el dispositivo:

                frmConBluetooth.btnBTCancelar.Text = mvarCadenaTraduccion(178) 'CANCELAR

                'ACTIVAMOS BARRA PROGRESO y mostrar la conexion con timeout
                BarraProgreso(True, 5000)
                timeoutAT = 5000

                ' The connect command is the MAC appended to AT+CONA, with two attempts of 5000 ms
                ' each. It stops early on a PIN or PASSWORD prompt.
                Dim strResConBT As String = EnviarTrama_esperarRespuesta_Conexion_BT("AT+CONA" & mvarMac, 2, timeoutAT, "PIN", vbCrLf)

                'DESACTIVAMOS BARRA PROGRESO (OCULTAR)
                BarraProgreso(False, 20000)

                If (InStr(strResConBT, "PIN") > 0 Or InStr(strResConBT, "PASSWORD") > 0) And InStr(strResConBT, "ERROR") = 0 Then
                    'Se debe introducir los PINCODE SI:
                    If frmConBluetooth.nudPINBT.Text = "" Then
                        'Pedimos el PIN
                        Dim datIntroducido As String = ""
                        If InStr(strResConBT, "PIN") > 0 Then
                            datIntroducido = InputBox("PIN [max. 5]:", "Bluetooth", "123")
                        ElseIf InStr(strResConBT, "PASSWORD") > 0 Then
                            datIntroducido = InputBox("PASSWORD [6]:", "Bluetooth", "abcdef")
                        End If

                        frmConBluetooth.nudPINBT.Text = datIntroducido
                    End If

                    ' When the value is not accepted, nothing is sent and the module is not reset.
                    If Verificar_TipoCadena_Bluetooth(strResConBT, frmConBluetooth.nudPINBT.Text) Then
                        timeoutAT = 5000
                        Dim tramaAT As String = "PIN:" & frmConBluetooth.nudPINBT.Text
                        ' This frame ends with LF only, unlike the CRLF used for the other
                        ' commands.
                        strResConBT = EnviarTrama_esperarRespuesta_Conexion_BT(tramaAT, 2, timeoutAT, "PIN:OK", vbLf)

                        ' Type 1 is kept when the reply carries none of the codes below. The codes
                        ' do not map in order: 20 gives 4 and 09 gives 5.
                        mvarTipoBaliza = TIPO_BALIZA.B360
                        If InStr(strResConBT, "PIN:OK 05") > 0 Then
                            'Indicamos un modulo bluetooth del baliza Mini.
                            mvarTipoBaliza = 2
                        ElseIf InStr(strResConBT, "PIN:OK 08") > 0 Then
                            'Indicamos un modulo bluetooth del baliza Portátil/Fija.
                            mvarTipoBaliza = 3
                        ElseIf InStr(strResConBT, "PIN:OK 09") > 0 Then
                            'Indicamos un modulo bluetooth del baliza Fijo (caso autobaliza).
                            mvarTipoBaliza = 5
                        ElseIf InStr(strResConBT, "PIN:OK 20") > 0 Then
                            'Indicamos un modulo bluetooth del baliza Pocket.
                            mvarTipoBaliza = TIPO_BALIZA.MF20
                        End If

                        ' A bare "PIN:OK" with no code also counts as connected, leaving type 1.
                        If InStr(strResConBT, "OK") > 0 Then
                            f_EscribirLog(mvarCadenaTraduccion(860) & " " & mvarNombre) 'SE CONECTO CON EL DISPOSITIVO:
                            mvarConectadoxBT = True

                            mvarEstableciendoConexionBT = False
                            'Activamos botones adecuados a la conexión lograda por comunicación
                            btnSelecAuto.Enabled = True
                            btnSelecAuto.Tag = "STOP"

                            'ocultamos frmConBluetooth y mostramos las opciones avanzadas bluetooth
                            HabilitarPanel_OpcionesAvanzadas(False)
                            If EsFormularioAbierto(frmConBluetooth.Name) Then frmConBluetooth.Hide()

                            lblPuerto.Enabled = False

                            ' The port is closed even on success. VerificarConexionBluetooth
                            ' reopens it later to query the link.
                            DesconectarCom()


                        ElseIf InStr(strResConBT, "PIN:ERROR") > 0 AndAlso InStr(strResConBT, "PIN:ERROR 0") = 0 Then
                            RealizarReset_ModuloBluetooth()
                            MsgBoxOni(mvarCadenaTraduccion(887), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) 'El código pin introducido no es correcto. Introduzca el nuevo código pin
                        ElseIf InStr(strResConBT, "PIN:ERROR 0") > 0 Then
                            RealizarReset_ModuloBluetooth()
                            MsgBoxOni(mvarCadenaTraduccion(1044), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) 'Su módulo BT no insertó ningún código pin, con el reset debería habilitarse su uso
                        Else
                            RealizarReset_ModuloBluetooth()
                            MsgBoxOni(mvarCadenaTraduccion(852), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        End If
                    End If
                Else
                    RealizarReset_ModuloBluetooth()
                    MsgBoxOni(mvarCadenaTraduccion(852), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)

                End If


                Me.Cursor = Cursors.Default
                'Conectar y reset con módulo Bluetooth
                frmConBluetooth.btnBTConectar.Enabled = True
                frmConBluetooth.btnBTRefrescar.Enabled = True


            ElseIf parteProceso = 3 Then
                btnSelecAuto.Enabled = False

                f_EscribirLog(UCase(mvarCadenaTraduccion(705) & "..."))

                RealizarReset_ModuloBluetooth()
                'Se vuelve a inicializar el BT
                Inicializar_BotonBlueTooth()

                'Nos desconectamos
                DesconectarCom()

                'Activamos el panel de opciones Avanzadas (frmSeleccion)
                HabilitarPanel_OpcionesAvanzadas(True)
                btnSelecAuto.Enabled = True
                lblPuerto.Enabled = True


            End If
            ' The port is always closed when a part finishes.
            DesconectarCom()

        Catch ex As Exception
            DesconectarCom()
            Me.Cursor = Cursors.Default
            lblPuerto.Enabled = True

            frmConBluetooth.btnBTConectar.Enabled = True
            frmConBluetooth.btnBTRefrescar.Enabled = True
            btnSelecAuto.Enabled = True

            Inicializar_BotonBlueTooth()

            DesconectarCom()

            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Function Descubrir_Dispositivos_BT(TimeOut As Integer) As Boolean
        Try
            ' Remembered MACs are cleared before each new search.
            mvarStrMacsSel = ""

            ActualizarColumnasGridBluetooth()

            'Verificamos que frmConBluetooth está visible y se ha inicializado columnas grid
            If EsFormularioAbierto(frmConBluetooth.Name) = False Then
                frmConBluetooth.Show()
            End If
            f_EscribirLog(mvarCadenaTraduccion(861)) 'INICIANDO EL DESCUBRIMIENTO....
            Dim strResConBT As String = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 2, TimeOut, "OK")

            If InStr(strResConBT, "OK") > 0 Then
                'Respuesta positiva
                'Realizamos el descubrimiento de dispositivos bluetooth mediante SPP
                frmConBluetooth.dgvDispBT.Rows.Clear()

                'Se pasa a MODO  DESCUBRIENDO
                frmConBluetooth.btnBTCancelar.Tag = "DESCUBRIENDO_DISPOSITIVOS"

                'El desctivar barra progreso establece el tag = vbNullString y si se quiere detener en el bucle, no se detendra y se quedará dando vueltas infinitas.

                'Se actualiza a no detener la búsqueda
                mvarDetenerBusquedaDispositivos = False

                'Actualizar el texto del botón de cancelar, dentro de la pestaña
                frmConBluetooth.btnBTCancelar.Text = mvarCadenaTraduccion(1002) 'Detener

                ' The bar maximum is 34, from 34000 / 1000.
                BarraProgreso(True, 34000)
                TimeOut = 20000

                'Realizamos el descubrimiento de dispositivos BT => se manda fin al recibir "+INQE"
                strResConBT = EnviarTrama_esperarRespuesta_Conexion_BT("AT+INQ4", 1, TimeOut, "+INQE")

                'Si se pulsado cancelar, no se espera una nueva busqueda
                If mvarDetenerBusquedaDispositivos = False Then
                    ' A second inquiry runs only when the first returned OK and no stop was
                    ' requested. Devices from the first round are already in the grid.
                    If InStr(strResConBT, "OK") > 0 Then
                        'se repite busqueda, en principio con 8 seg es suficiente para encontrar todos Bluetooths
                        'Realizamos el descubrimiento de dispositivos BT => se manda fin al recibir "+INQE"
                        strResConBT = EnviarTrama_esperarRespuesta_Conexion_BT("AT+INQ4", 1, TimeOut, "+INQE")
                    End If
                End If

                'ANULO SI LO HAY DETENIDO POR CODIGO O POR QUE SE AGOTO EL TIEMPO DE DESCUBRIMIENTO
                mvarDetenerBusquedaDispositivos = False

                BarraProgreso(False, 20000)

                If InStr(strResConBT, "OK") > 0 Then
                    f_EscribirLog(mvarCadenaTraduccion(862)) 'HAN SIDO DESCUBIERTOS LOS DISPOSITIVO BLUETOOTH

                    IncluirDispositivosGridBluetooth(strResConBT)
                Else
                    'se ha agotado el tiempo y no se ha descubierto ningún dispositivo
                    RealizarReset_ModuloBluetooth()
                End If

            Else
                RealizarReset_ModuloBluetooth()
            End If

            ' Returns True even when the module did not answer. False comes only from an
            ' exception.
            Return True

        Catch ex As Exception
            Return False


        End Try
    End Function


    Public Sub DetenerDescubrimiento_DispositivosBluetooth()
        Try
            'Se establece la comunicación con el módulo del PC
            ConectarBT_ModoConfig(38400)

            ' The module reports the end of an inquiry with "+INQE", so that line confirms the
            ' stop. Two attempts of 200 ms each are made.
            Dim strResConBT As String = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STOP", 2, 200, "+INQE")

            If InStr(strResConBT, "+INQE") > 0 Then
                'RECIBIDO
                'Se vuelve a inicializar el BT
                Inicializar_BotonBlueTooth()

                BarraProgreso(False, 20000)

            Else
                'No se ha obtenido respuesta 
                RealizarReset_ModuloBluetooth()
            End If

            DesconectarCom()

        Catch ex As Exception
            mvarEstableciendoConexionBT = False
            DesconectarCom()
        End Try
    End Sub

    Private Function ConectarBT_ModoConfig(Optional BaudRateIn As Integer = 38400) As Boolean
        Try
            'Activamos el puerto de comunicación
            If comActivo.BaudRate <> BaudRateIn Or comActivo.PortName <> cmbPuertos.Text Then
                'Nos desconectamos si no estuviera con los datos deseados
                DesconectarCom()
            End If

            ConectarCom(BaudRateIn, True)
            ' RTS is left low after opening. RealizarReset_ModuloBluetooth pulses this line to
            ' reset the module.
            comActivo.RtsEnable = False

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function EstablecerConfiguracionModuloBT() As String
        Dim LanMDesc1 As String = ""
        Dim LanMDesc2 As String = ""

        Try

            Dim Timeout As Integer = 200

            'VERIFICACION MODULO Y OBTENER VELOCIDAD (ya que dependiendo del puerto comProfesional es diferente, todas las comprobaciones se harán antes de violcar los datos del OBD en el fichero en el disco duro.
            Dim strRestpModuloBT As String = "ERROR"

            Dim strResRole01 As String = ""
            Dim strResBaud As String = ""
            Dim strResStartup1 As String = ""

            LanMDesc1 = mvarCadenaTraduccion(315)
            LanMDesc2 = mvarCadenaTraduccion(146) & ": "

            ' Steps 1 to 4 run only until all of them succeed once. After that, only the reset
            ' below is sent.
            If mvarModuloBluetoothConfigurado = False Then  'dado que se toma que una vez está configurado el módulo dl BT no se cambiará la velocidad, etreación de KeyName, baudios ó dessactivación de NAME.


                'PASO 1 comprobación existe módulo con velocidad actual o velocidad por defecto
                strRestpModuloBT = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 3, timeout, "OK")
                If InStr(strRestpModuloBT, "OK") = 0 Then
                    'no ha habido respuesta con la velocidad actual del puerto
                    'establecemos la comunicación con la velocidad por defecto del módulo bluetooth => "9600"
                    ConectarBT_ModoConfig(9600)

                    strRestpModuloBT = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 3, timeout, "OK")

                    If InStr(strRestpModuloBT, "OK") = 0 Then
                        f_EscribirLog("1/4 " & LanMDesc2 & LanMDesc1) '1/4 : ERROR 
                        f_EscribirLogPanel("1/4 " & LanMDesc2 & LanMDesc1 & vbNewLine) '1/4 : ERROR 

                        ' Without an answer at either rate, steps 2 to 4 are skipped.
                        strRestpModuloBT = "ERROR" 'Si no hay módulo no se puede continuar con el proceso (si estuviera mal configurado no se podría conectar posteriormente)
                        RealizarReset_ModuloBluetooth()

                    Else
                        f_EscribirLog("1/4 " & LanMDesc2 & "OK")
                        f_EscribirLogPanel("1/4 " & LanMDesc2 & "OK" & vbNewLine)

                        strRestpModuloBT = "OK"
                    End If
                Else
                    'se ha contestado con la velocidad normal
                    f_EscribirLog("1/4 " & LanMDesc2 & "OK")
                    f_EscribirLogPanel("1/4 " & LanMDesc2 & "OK" & vbNewLine)

                    strRestpModuloBT = "OK"
                End If

                If strRestpModuloBT = "OK" Then
                    'PASO 2 Configuración Role1 (si ya esta..)
                    strResRole01 = EnviarTrama_esperarRespuesta_Conexion_BT("AT+ROLE1", 10, Timeout, "OK")
                    If InStr(strResRole01, "OK") = 0 Then
                        f_EscribirLog("2/4 : ERROR")
                        f_EscribirLogPanel("2/4 : ERROR" & vbNewLine)
                        strResRole01 = "ERROR"
                    Else
                        f_EscribirLog("2/4 : OK")
                        f_EscribirLogPanel("2/4 : OK" & vbNewLine)
                        strResRole01 = "OK"
                    End If

                    'PASO 3 Configuración Baudios

                    strResBaud = EnviarTrama_esperarRespuesta_Conexion_BT("AT+BAUD6", 3, Timeout, "OK")
                    If InStr(strResBaud, "OK") = 0 Then
                        f_EscribirLog("3/4 : ERROR")
                        f_EscribirLogPanel("3/4 : ERROR" & vbNewLine)
                        strResBaud = "ERROR"
                    Else
                        f_EscribirLog("3/4 : OK")
                        f_EscribirLogPanel("3/4 : OK" & vbNewLine)
                        strResBaud = "OK"
                    End If

                    '05-02-2024
                    'Esta nueva config, asegura que no se mueva a otros dispositivos pareados previamente (al alejarse o no estar en modo conexión...)
                    'PASO 4 Configuración Setup de led Broadcasting
                    strResStartup1 = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STARTEN1", 3, Timeout, "OK")
                    If InStr(strResStartup1, "OK") = 0 Then
                        f_EscribirLog("4/4 : ERROR")
                        f_EscribirLogPanel("4/4 : ERROR" & vbNewLine)
                        strResStartup1 = "ERROR"
                    Else
                        f_EscribirLog("4/4 : OK")
                        f_EscribirLogPanel("4/4 : OK" & vbNewLine)
                        strResStartup1 = "OK"
                    End If


                    ' Any failed step leaves the flag False, so all steps run again on the next
                    ' call.
                    If strResRole01 = "OK" And strResBaud = "OK" And strResStartup1 = "OK" Then
                        mvarModuloBluetoothConfigurado = True
                    End If
                End If
            End If

            'Reiniciamos para que tomen los cambios nuevos (no se puede por baudios, castaña mecánica)
            strRestpModuloBT = EnviarTrama_esperarRespuesta_Conexion_BT("AT+RESET", 3, Timeout, "OK")

            If InStr(strRestpModuloBT, "OK") = 0 Then
                f_EscribirLog(LanMDesc2 & LanMDesc1)
                f_EscribirLogPanel(LanMDesc2 & LanMDesc1 & vbNewLine)
                strRestpModuloBT = "ERROR"
            Else
                f_EscribirLog(LanMDesc2 & "OK")
                f_EscribirLogPanel(LanMDesc2 & "OK" & vbNewLine)
                strRestpModuloBT = "OK"
            End If

            ' The module gets 1500 ms after the reset before the caller sends anything.
            Mi_Sleep(1500)

            Return strRestpModuloBT

        Catch ex As Exception
            DesconectarCom()

            f_EscribirLog(LanMDesc2 & LanMDesc1 & "!")
            f_EscribirLogPanel(LanMDesc2 & LanMDesc1 & "!" & vbNewLine)

            Return "ERROR"
        End Try
    End Function

    Public Sub RealizarReset_ModuloBluetooth()
        Try
            ConectarBT_ModoConfig(38400)

            'Ahora el Reset por código aconseja esperar a arrancar módulo
            mvarResetRealizadoPorCodigo = True

            ' Two high-low pulses of 100 ms each on RTS, ending low. With the 1500 ms wait below,
            ' a reset takes about 1.8 s.
            comActivo.RtsEnable = True
            Mi_Sleep(100)
            comActivo.RtsEnable = False
            Mi_Sleep(100)
            comActivo.RtsEnable = True
            Mi_Sleep(100)
            comActivo.RtsEnable = False
            ' A reset drops the link, so the connected flag is cleared.
            mvarConectadoxBT = False

            f_EscribirLog(mvarCadenaTraduccion(858)) 'REALIZADO RESET POR PUERTO, MODULO NUEVAMENTE DISPONIBLE

            'se puede omitir si las latencias son bajas pero hay casos con baliza portátil que no funciona con espera tan pequeña
            'Funciona con espera de 1000, latencia alta, dispositivos pueden no estar acostumbrados a baja latencia
            'En primera instancia se pone 1500, si se ve que no es suficiente, se podría revisar esto
            Mi_Sleep(1500)
            DesconectarCom()
        Catch ex As Exception
            DesconectarCom()
        End Try
    End Sub

    Private Sub BarraProgreso(activar As Boolean, Optional MaxValue As Integer = 20000)
        Try
            With frmConBluetooth
                If activar = True Then
                    .pbarBluetooth.Value = 0
                    .tmrpbarBT.Enabled = True
                    ' The maximum is in seconds, from CInt(MaxValue / 1000): 5000 gives 5 and
                    ' 34000 gives 34. MaxValue is ignored when deactivating.
                    .pbarBluetooth.Maximum = CInt(MaxValue / 1000)
                    .pnlProgressbarFondo.Visible = True
                    .pbarBluetooth.Refresh()
                Else
                    .tmrpbarBT.Enabled = False
                    .pnlProgressbarFondo.Visible = False
                    ' Deactivating clears this Tag, so a caller that needs the discovery tag must
                    ' set it after hiding the bar.
                    .btnBTCancelar.Tag = "" 'se usa en descubirmiento BT para la cancelación, pero en otros contextos es que se ha cancelado
                End If
            End With
        Catch ex As Exception
            With frmConBluetooth
                .tmrpbarBT.Enabled = False
                .pnlProgressbarFondo.Visible = False
                .btnBTCancelar.Tag = "" 'se usa en descubirmiento BT para la cancelación, pero en otros contextos es que se ha cancelado
            End With
        End Try
    End Sub

    Public Function VerificarConexionBluetooth() As Boolean
        Try
            ' The module is queried only when a link was made. Otherwise no loss is possible, and
            ' True is returned.
            If mvarConectadoxBT = True Then
                'Si deja de estar compartida la conexión bt, no podremos verificar nada
                ConectarBT_ModoConfig(38400)
                mvarEstableciendoConexionBT = True
                Dim strResConBT As String = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STAT", 2, 150, "+STAT")
                mvarEstableciendoConexionBT = False
                DesconectarCom()

                ' Only an explicit "+STAT=0" counts as lost. No answer within two attempts of 150
                ' ms is still taken as connected.
                If InStr(strResConBT, "+STAT=0") > 0 Then
                    'No está conectado
                    MsgBoxOni(mvarCadenaTraduccion(857), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing) 'SE HA PERDIDO LA CONEXION BLUETOOTH 
                    Inicializar_BotonBlueTooth()

                    Return False
                Else
                    Return True
                End If
            Else
                Return True 'No hay posible pérdida
            End If


        Catch ex As Exception
            DesconectarCom()
            mvarEstableciendoConexionBT = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends TramaStr plus FinalTrama as ASCII and gathers what arrives through
    ''' mvarLastTramaRecibida, clearing it after each read. It retries up to Max_reintentos times,
    ''' with a fresh Timeout window and an empty buffer on each attempt. An empty TramaStr returns
    ''' "" without sending.
    ''' </summary>
    Public Function EnviarTrama_esperarRespuesta_Conexion_BT(TramaStr As String, Max_reintentos As Integer, Timeout As Integer, RespuestasEsperada As String, Optional FinalTrama As String = vbCrLf) As String
        On Error GoTo Error_Renamed

        EnviarTrama_esperarRespuesta_Conexion_BT = ""

        If TramaStr.Length = 0 Then Exit Function

        ' The pause after each received chunk is 500 ms, or 1000 ms when Timeout is over 200. The
        ' pause counts against the fixed deadline below, so with Timeout = 200 the first chunk's
        ' 500 ms sleep outlasts the window and each attempt handles only that chunk.
        Dim mvarTiempoMinVueltaBucle As Integer = 500

        If Timeout > 200 Then
            mvarTiempoMinVueltaBucle = 1000
        End If

        f_EscribirLogPanel("Tx:" & TramaStr & vbNewLine)
        For intReint As Integer = 1 To Max_reintentos
            Console.WriteLine(vbNewLine & intReint & "/" & Max_reintentos & " Envio trama: " & TramaStr)

            ' The progress bar restarts on every AT+CONA attempt, so each retry shows its own full
            ' Timeout.
            If InStr(TramaStr, "AT+CONA") > 0 Then
                BarraProgreso(True, Timeout)
            End If

            EnviarTrama_esperarRespuesta_Conexion_BT = "" 'PAra cada reintento inicia respuesta vacia
            mvarLastTramaRecibida = ""
            Dim bytesSalida As Byte() = Encoding.ASCII.GetBytes(TramaStr & FinalTrama)
            comActivo.Write(bytesSalida, 0, bytesSalida.Length)

            Dim dtTimeout As DateTime = Now.AddMilliseconds(Timeout)
            While Now <= dtTimeout
                ' DoEvents keeps the form responsive during this blocking wait, so other handlers
                ' can run before the loop continues.
                My.Application.DoEvents()

                ' A stop request only cuts short inquiries and connection attempts, and it
                ' abandons the remaining retries too.
                If mvarDetenerBusquedaDispositivos = True Then
                    If InStr(TramaStr, "INQ4") > 0 Or InStr(TramaStr, "CONA") > 0 Then
                        Exit For
                    End If
                End If

                If mvarLastTramaRecibida IsNot Nothing AndAlso mvarLastTramaRecibida.Length > 0 Then

                    f_EscribirLogPanel("Rx:" & mvarLastTramaRecibida)
                    EnviarTrama_esperarRespuesta_Conexion_BT = EnviarTrama_esperarRespuesta_Conexion_BT & mvarLastTramaRecibida

                    mvarLastTramaRecibida = ""

                    Mi_Sleep(mvarTiempoMinVueltaBucle)

                    ' During an inquiry, each reply that ends on a line break is pushed to the
                    ' grid at once. Until "+INQE" arrives the buffer is replaced by "OK" plus a
                    ' line break, so the same lines are not passed again with the next chunk and
                    ' the caller's "OK" check succeeds. "+INQE" ends all retries with the buffer
                    ' kept.
                    If InStr(TramaStr, "INQ4") > 0 AndAlso InStr(EnviarTrama_esperarRespuesta_Conexion_BT, vbNewLine) > 0 AndAlso EnviarTrama_esperarRespuesta_Conexion_BT.EndsWith(vbNewLine) Then
                        'Descubrimiento dispositivos BT
                        'si ha encontrado aluna dirección
                        Call IncluirDispositivosGridBluetooth(EnviarTrama_esperarRespuesta_Conexion_BT)

                        If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "+INQE") = 0 Then
                            EnviarTrama_esperarRespuesta_Conexion_BT = "OK" & vbNewLine
                        Else
                            Exit For
                        End If
                    End If

                    ' For any command other than an inquiry or AT+STOP, a leftover "+INQE" line is
                    ' stripped so it cannot satisfy the expected-reply checks below.
                    If InStr(TramaStr, "INQ4") = 0 AndAlso InStr(TramaStr, "AT+STOP") = 0 AndAlso InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "+INQE" & vbNewLine) > 0 Then
                        'Este caso solo ocurre con Bluetooths desactualizados ó que funcionen diferente
                        EnviarTrama_esperarRespuesta_Conexion_BT = EnviarTrama_esperarRespuesta_Conexion_BT.Replace("+INQE" & vbNewLine, "")

                    End If


                    ' A rejected PIN ends the wait at once instead of running out the 5000 ms
                    ' window.
                    If RespuestasEsperada = "PIN:OK" Then
                        'Parámetros que espera pin introducido...
                        'Si ha dado error a la introducción de pin
                        'Si NO hay respuesta igual hasta obtener los datos del timeout (BT no se desconectará) al ser conectados todavía por comunicación, pero siempre el cliente/baliza puede mover la palanca a darle igual pin.
                        If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "PIN:ERROR") > 0 Then
                            Exit For
                        End If

                    End If

                    ' Exit While leaves only the wait loop, so after the 1500 ms pause AT+CONA is
                    ' sent again if attempts remain. The other exits below end every attempt.
                    If InStr(TramaStr, "AT+CONA") > 0 Then
                        'Si espera conexion con baliza, orden de desconectar del baliza, comunicación no es posible...
                        'Si la sesión BT no ha sido llevada a buen término por el lado baliza (Time_Out) se parará realizará una espera, para que el baliza haga un desconectar con el consiguiente reistro en los archivos del baliza, evitando que llegue trama corruptas en el próximo INI

                        'interesa de ciertas respuestas, porque se ha abortado la conexion y se quiere aprovechar para resetear
                        'si devuelve un +CONNECTED por ejemplo, necesita abortarse la conexión para enviar reset (si lo hace al ser conctado produce errores de tamaño de lectura...
                        If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "+DISCONNECT") > 0 Or InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "TIME OUT") > 0 Or InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "SLEEP") > 0 Then
                            Mi_Sleep(1500)
                            Exit While

                        End If
                    End If

                    ' This start banner ends all attempts whatever command was sent, including
                    ' before the expected reply has arrived.
                    If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "+JDY-25M-START") > 0 Then
                        'Si entra por INQ4... se para sin mas datos
                        'Si es por datos, no se espera algo en concreto, se espera hasta el timeout y si llega sin "+JDY" seguiguirá a la espera hasta que el tiempo de expire, si lo recibe: saldrá y continuará el proceso, cuando se le solicite el reset se esperará el tiempo que sea necesario.
                        Exit For
                    End If

                    If EnviarTrama_esperarRespuesta_Conexion_BT.Contains(RespuestasEsperada) Then

                        Exit For
                    ElseIf RespuestasEsperada = "PIN" Then
                        If EnviarTrama_esperarRespuesta_Conexion_BT.Contains("PIN") Or EnviarTrama_esperarRespuesta_Conexion_BT.Contains("PASSWORD") Then
                            Exit For
                        End If
                    End If

                End If
            End While
        Next

        'Fin de comprobación(paso real o por timeout, no hay que esperar más, dar retorno)
        EnviarTrama_esperarRespuesta_Conexion_BT = EnviarTrama_esperarRespuesta_Conexion_BT.Replace(Chr(0), "")
        Exit Function


' Error 5 resumes at the statement after the failing one. Any other error ends the function and
' returns whatever had been gathered, without the Chr(0) cleanup.
Error_Renamed:
        Console.WriteLine("Error: " & Err.Number & " ==> " & Err.Description)
        If Err.Number = 5 Then
            Resume Next
        End If

    End Function
#End Region
End Class
