Option Strict Off
Option Explicit On

Imports Syncfusion.Windows.Forms.Tools
Imports System.IO.Ports
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports elnevo.ModConstantes
Imports elnevo.ModControles
Imports Syncfusion.SfInput
Imports System.Text
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Messages
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports elnevo.TramasCan

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the MQTT client's thread, not the UI thread, so form controls are reached only
    ''' through PruebaMQTTfrmInfo. An exception discards the message without notice.
    ''' </summary>
    Private Sub MQTT_DataReceived(ByVal sender As Object, ByVal e As MqttMsgPublishEventArgs)
        Try
            Dim topicDatosRecibidos As String = e.Topic
            ' The UTF-8 text is used only for display. The raw bytes are what get buffered, so
            ' binary payloads reach the buffer unaltered by the decoding.
            Dim strRecibidos As String = System.Text.Encoding.UTF8.GetString(e.Message)
            Dim bufferRecibidos As Byte() = e.Message
            ' Only the subscribed topic is stored. Messages on other topics are read and dropped.
            Select Case topicDatosRecibidos
                Case ModComunicaciones.mvarMQTT_Topic_Subscribe
                    If ModComunicaciones.mvarDatosRecibidosCOM Is Nothing Then
                        ModComunicaciones.mvarDatosRecibidosCOM = New Byte() {}
                    End If

                    ' Payloads on the subscribe topic are appended to what earlier messages left,
                    ' so a device reply split across messages is rebuilt in arrival order. Nothing
                    ' here empties the buffer.
                    ModComunicaciones.mvarDatosRecibidosCOM = ModComunicaciones.mvarDatosRecibidosCOM.Concat(bufferRecibidos).ToArray()
                    PruebaMQTTfrmInfo(strRecibidos)

                Case Else
                    If InStr(topicDatosRecibidos, "estado") Then
                    Else
                    End If

            End Select

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Appends the text to MsgSbd.txt on the desktop. The file is opened and closed on every call
    ''' so it is not held open between writes. Failures are ignored so logging never interrupts the
    ''' caller.
    ''' </summary>
    Public Sub FileMsgSbd(ByVal texto As String)
        Try
            If fDebug Is Nothing Then
                fDebug = My.Computer.FileSystem.OpenTextFileWriter(My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & "MsgSbd.txt", True)
                fDebug.AutoFlush = True
            End If
            fDebug.Write(texto)
            fDebug.Close()
            ' Setting this to Nothing forces the next call to reopen the file in append mode
            ' instead of writing to a closed stream.
            fDebug = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Public Sub PruebaMQTTfrmInfo(ByVal TextoIn As String)
        Try
            ' Called from the MQTT thread, the update is posted to the UI thread. BeginInvoke
            ' returns before the text box changes.
            If Me.InvokeRequired Then
                Dim d As New Delegate_PruebaMQTTfrmInfo(AddressOf PruebaMQTTfrmInfo)
                Me.BeginInvoke(d, New Object() {TextoIn})
            Else
                fInformacion.txtPrPublishIn.Text = TextoIn
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

#Region "FUNCIONES DE EXPORTACION_SBD"

    Public Function Exportar_TramaIridium_Sbd_Lectura(ByVal OpcionesIn As Byte()) As List(Of Byte())
        Dim LstSalida As List(Of Byte())
        Try
            LstSalida = New List(Of Byte())() 'Lista que contendr n arrays. Cada array representa 1 sbd y tiene 1 trama de secci n. A partir de 270 bytes, se genera una nueva posici n de array, para generar un nuevo sbd.
            Dim SalidaSBD As Byte() = Nothing
            Dim vAux As Byte() = New Byte() {} 'Array auxiliar donde se van acumulando las tramas hasta que hay hueco para una nueva trama. Cuando ya no cabe m s trama, se abre nueva posici n de la LISTA.
            ' A beacon type other than 1 or 4 produces an empty list, not Nothing.
            If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.B360 Then 'Baliza 4.0 Basica      
                ' For type 1 every flagged index is tried. An index with no Case in
                ' Generar_Trama_ParaIridium yields Nothing, which Concatenar_Trama skips.
                For index As Integer = 0 To OpcionesIn.Length - 1
                    If OpcionesIn(index) = 1 Then
                        SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                        Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                    End If
                Next
            ElseIf ModConstantes.mvarTipoBaliza = TIPO_BALIZA.MF20 Then 'Baliza 2.0 RTU
                ' For type 4 the frames are emitted in the order of these blocks, so 6, 11 and 12
                ' are packed ahead of 0-5, 7-10 and 13-16. Reordering the blocks changes which
                ' frames share a packet. Every index up to 16 is read, so OpcionesIn needs at
                ' least 17 entries, or the exception path below returns Nothing.
                Dim index As Integer = 0
                index = 6
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If

                index = 11
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 12
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If


                index = 0
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 1
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 2
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 3
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 4
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 5
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 7
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 8
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 9
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 10
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 13
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 14
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 15
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
                index = 16
                If OpcionesIn(index) = 1 Then
                    SalidaSBD = Generar_Trama_ParaIridium(index) 'Devuelve 1 trama (array) en la posici n de la Lista
                    Concatenar_Trama(SalidaSBD, vAux, LstSalida)
                End If
            End If

            ' The frames still accumulated after the loop form the last packet.
            If vAux.Length > 0 Then
                LstSalida.Add(ArrayCopy(vAux))
            End If

            Return LstSalida
        Catch ex As Exception
            ' Any exception ends here. The user sees the message and the function returns Nothing,
            ' never a partial list.
            MsgBoxOni("SBD Error 2: " & ex.Message, vbExclamation, vbOKCancel, "", Nothing)
            LstSalida = Nothing
        End Try
    End Function

#Region "GENERAR TRAMAS PARA ENVIAR POR SATELITE IRIDIUM"

#Region "FUNCIONES AUXILIARES"

    ''' <summary>
    ''' Returns one read-request frame for the given option. An option with no Case for the current
    ''' beacon type, or an exception, yields Nothing, which callers treat as no frame.
    ''' </summary>
    Private Function Generar_Trama_ParaIridium(ByVal opcion As Integer) As Byte()
        Try
            Dim bufferTramaIn As Byte() = Nothing

            If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.B360 Then 'Baliza Actualizada 4.0

                Select Case opcion
                    Case 0   'Ritmos  
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 230, 15)
                    Case 1 'Alarmas
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 81, 12)
                    Case 2 'Telemando
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 101, 29)
                    Case 3  'GPS
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 151, 19)
                    Case 4   'Informacion
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 179, 11)
                    Case 5   'Fotocelula
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 198, 23)
                    Case 6  'Nombres Miscelanea y Codigo instalacion
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 0, 75)
                    Case 7  'Nombres Miscelanea y Codigo instalacion
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 19341, 39)
                    Case 8  'Informacion extra (bateria, sistema solar etc)
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 228, 2)
                    Case 9 'SR 99
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 65510, 5)
                    Case 10 'Tabla nombres boyas
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 260, 20)
                End Select
            ElseIf ModConstantes.mvarTipoBaliza = TIPO_BALIZA.MF20 Then 'Baliza RTU (depende del campo "gps information byte" que trae la respuesta de la peticion fix => No esta claro. Se deja cerrada hasta nuevo modo de operacion)

                Select Case opcion
                    Case 0   'Ritmos   
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 230, 15)
                    Case 1 'Alarmas 
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 81, 20) 'En RTU, a partir del registro ALARMS age low, no responde al fix.
                    Case 2 'Telemando
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 101, 14) 'En RTU, a partir del registro TELECOMMAND low, no responde al fix.
                    Case 3  'GPS
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 151, 20) 'En RTU, a partir del registro GPS information byte, no responde al fix.
                    Case 4   'Informacion
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 174, 24) 'En RTU, a partir del registro Eesprom Output mask, no responde al fix.
                    Case 5   'Fotocelula
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 198, 30)
                    Case 6  'Nombres Miscelanea y Codigo instalacion
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 0, 80)

                    Case 7  'Nombres Miscelanea y Codigo instalacion
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 19341, 39)
                    Case 11  'Info Registros Comunicacion  (Solo se almacena en Base de Datos
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 20309, 84)
                    Case 8  'Informacion extra (bateria, sistema solar etc)
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 228, 2)
                    Case 9 'SR 99
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 65510, 5)
                    Case 10 'Nombres boyas
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 260, 20)
                    Case 14 'Protocolo CGF Basica
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 21059, 30)
                    Case 15 'Protocolo CGF PRO
                        bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 21119, 36)
                    Case 16 'Balanceo Solar Argentina
                        If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                            bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 21165, 7)
                        ElseIf ModConstantes.mvarTipoBaliza = TIPO_BALIZA.B360 Then
                            bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 20943, 7)
                        End If
                    ' Options 12 and 13 both start at 21013; 13 reads 36 against 18 for 12. The
                    ' existing note on 12 counts 18 as 9 words.
                    Case 12, 13
                        Select Case opcion
                            Case 12 'Protocolo CGF V6
                                bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 21013, 18) 'Solo leer las 9 primeras palabras, que con "FLASH Device version" es suficiente 
                            Case 13 'Calculo solar V6
                                bufferTramaIn = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 21013, 36)
                        End Select

                End Select

            End If

            Return bufferTramaIn
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Both buffers are ByRef because ReDim Preserve and the reset to an empty array replace the
    ''' caller's vAux. Without ByRef, the caller would keep appending to its old, shorter array.
    ''' </summary>
    Private Function Concatenar_Trama(ByRef salidaSBD As Byte(), ByRef vAux As Byte(), ByRef lstSalida As List(Of Byte())) As Byte
        Try
            'Concatenacion de tramas para Satelite 
            If Not IsNothing(salidaSBD) AndAlso salidaSBD.Length > 0 Then
                ' The test is strictly less than 270, so a packet tops out at 269 bytes. For
                ' example, 250 accumulated plus a 19-byte frame stays together, while 250 plus 20
                ' opens a new packet.
                If vAux.Length + salidaSBD.Length < 270 Then '270 lo definimos como maximo de caracteres por SMS  SOLO TIENE SENTIDO SI SE ESTA EXPORTANDO PARA ENVIAR POR SATELITE
                    'Caben en el mismo envio de satelite
                    Dim indice As Integer
                    indice = vAux.Length
                    ReDim Preserve vAux(vAux.Length + salidaSBD.Length - 1) 'Redimensionamos Buffer que acumula las tramas. A partir de un determinado lim ya no admite mas tramas. ABRO NUEVO ARRAY DE LISTA PARA NUEVO ENVIO SAT
                    Array.Copy(salidaSBD, 0, vAux, indice, salidaSBD.Length)
                    ' The frame is cleared through ByRef so the caller's variable does not still
                    ' hold a frame that has already been packed.
                    salidaSBD = Nothing
                Else
                    'Se rellena posicion de array de Lista de salida cuando ya no caben mas tramas:                       
                    lstSalida.Add(ArrayCopy(vAux))
                    vAux = New Byte() {}

                    Dim indice As Integer
                    indice = vAux.Length
                    ReDim Preserve vAux(vAux.Length + salidaSBD.Length - 1) 'Redimensionamos Buffer que acumula las tramas. A partir de un determinado lim ya no admite mas tramas. ABRO NUEVO ARRAY DE LISTA PARA NUEVO ENVIO SAT
                    Array.Copy(salidaSBD, 0, vAux, indice, salidaSBD.Length)
                    salidaSBD = Nothing
                End If
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

#End Region
#End Region
    ''' <summary>
    ''' Builds write frames for each selected option, in index order, and packs them into packets
    ''' the same way as the read export.
    ''' </summary>
    Public Function Exportar_TramaIridium_Sbd_Escritura(ByVal OpcionesIn As Byte()) As List(Of Byte())
        Try
            Dim LstSalida As New List(Of Byte())() 'Lista que contendr n arrays. Cada array representa 1 sbd y tiene 1 trama de secci n. A partir de 270 bytes, se genera una nueva posici n de array, para generar un nuevo sbd.
            Dim SalidaSBD As Byte() = Nothing
            Dim vAux As Byte() = New Byte() {} 'Array auxiliar donde se van acumulando las tramas hasta que hay hueco para una nueva trama. Cuando ya no cabe m s trama, se abre nueva posici n de la LISTA.

            For index As Integer = 0 To OpcionesIn.Length - 1

                'COMPROBACIONES RAPIDAS REALIZADAS PARA COMPROBAR SI SE QUIERE EXPORTAR UN RITMOS Y/O POWER DOBLE. INDICA QUE SE VA A EXPORTAR UNA TRAMA FINAL CON TODOS EL CONTENIDO. SI SE SELECCIONA SOLO 1, SE BUSCA DICHA TRAMA QUE NO INCLUYE EL DOBLE.
                If index = 4 AndAlso OpcionesIn(index) = 1 AndAlso OpcionesIn(index + 1) = 1 Then
                    SalidaSBD = Exportar_Trama_Ritmos_Y_Power()
                    If IsNothing(SalidaSBD) Then
                        Return Nothing
                    End If
                ElseIf index = 5 AndAlso OpcionesIn(index) = 1 AndAlso OpcionesIn(index - 1) = 1 Then
                    Continue For
                ElseIf OpcionesIn(index) = 1 Then
                    ' A failed check on any selected tab aborts the whole export with Nothing. No
                    ' packet list is produced from the tabs that did pass.
                    Select Case index
                        Case 0 'Info baliza


                            If RevisionPreviaDeDatos(False, CTE_TAB.INFO) Then
                                SalidaSBD = Exportar_Trama_NombreBaliza()
                            Else
                                Return Nothing
                            End If

                        Case 1 'Fotocelula


                            If RevisionPreviaDeDatos(False, CTE_TAB.FOTOCELULA) Then
                                SalidaSBD = Exportar_Trama_Fotocelula()
                            Else
                                Return Nothing
                            End If
                        Case 2 'Comunicacion
                            ' Communication can only be exported when the telecommand port
                            ' selection is at index 3. The warning reuses translated text with
                            ' "RADIO" replaced by "IRIDIUM".
                            If Not fComunicacion.cmbComPuertoTelemando.SelectedIndex = 3 Then
                                MsgBoxOni(mvarCadenaTraduccion(724).Replace("RADIO", "IRIDIUM"), vbExclamation, vbOKCancel, "", Nothing)
                                Return Nothing
                            End If

                            If RevisionPreviaDeDatos(False, CTE_TAB.COMUNICACION) Then
                                SalidaSBD = Exportar_Trama_Comunicacion()
                            Else
                                Return Nothing
                            End If
                        Case 3 'GPS


                            If RevisionPreviaDeDatos(False, CTE_TAB.GPS) Then
                                SalidaSBD = Exportar_Trama_GPS()
                            Else
                                Return Nothing
                            End If
                        Case 4 'Ritmos


                            If RevisionPreviaDeDatos(False, CTE_TAB.RITMOS) Then
                                SalidaSBD = Exportar_Trama_Ritmos()
                                If IsNothing(SalidaSBD) Then
                                    Return Nothing
                                End If
                            Else
                                Return Nothing
                            End If
                        Case 5 'Power


                            If RevisionPreviaDeDatos(False, CTE_TAB.POWER) Then
                                SalidaSBD = Exportar_Trama_Power()
                            Else
                                Return Nothing
                            End If
                        Case 6 'Programacion protocolo PRO


                            If fConfiguracion.ComprobarCampos() Then
                                SalidaSBD = Exportar_Trama_PRO()
                            Else
                                Return Nothing
                            End If
                        Case 7 'Configuracion comunicacion satelite 5 - IRIDUIM


                            If RevisionPreviaDeDatos(False, CTE_TAB.IRIDIUM) Then
                                SalidaSBD = Exportar_Trama_Periferico(7)
                            Else
                                Return Nothing
                            End If
                        Case 11 'HW Configuracion 


                            If RevisionPreviaDeDatos(False, CTE_TAB.POWER) Then
                                SalidaSBD = Exportar_Trama_HW_MF20()
                            Else
                                Return Nothing
                            End If
                        Case 12 'Protocolo V6 

                            If RevisionPreviaDeDatos(False, CTE_TAB.PROTOCOLO_MF20_V6) Then
                                SalidaSBD = Exportar_Trama_Protocolo_CGF_V6()
                            Else
                                Return Nothing
                            End If

                        ' Indexes 8, 10, 13 and 14 are built without a prior validation call.
                        Case 8 'Info extra. Num Instalacion
                            SalidaSBD = Exportar_Trama_NumInstalacion()
                        Case 10 'Part Number
                            SalidaSBD = Exportar_Trama_PartNumber()
                        Case 13 'Balance Solar
                            SalidaSBD = Exportar_Trama_CalculoSolar()
                        Case 14 'Sectores Protocolo Basico
                            SalidaSBD = MontarTramaEscrituraDispositivo_SECTORES_BASICA()
                        Case 15 'Sectores Protocolo PRO
                            If fConfiguracion.ComprobarCampos() Then
                                SalidaSBD = MontarTramaEscrituraDispositivo_SECTORES_PRO()
                            Else
                                Return Nothing
                            End If
                        Case 16 'Configuracion comunicacion 2

                            If RevisionPreviaDeDatos(False, CTE_TAB.COMUNICACION) Then
                                SalidaSBD = Exportar_Trama_Comunicacion_2()
                            Else
                                Return Nothing
                            End If

                    End Select


                End If

                ' Unselected indexes, and cases that build nothing, arrive here with no frame and
                ' add nothing to the packet.
                If IsNothing(SalidaSBD) OrElse SalidaSBD.Length = 0 Then
                    Continue For
                Else
                    ' The limit is strict, so one packet carries at most 269 bytes. With 200 bytes
                    ' already accumulated, a 69-byte frame joins them (269), but a 70-byte frame
                    ' (270) starts a new packet.
                    If vAux.Length + SalidaSBD.Length < 270 Then '270 lo definimos como maximo de caracteres por SMS  SOLO TIENE SENTIDO SI SE ESTA EXPORTANDO PARA ENVIAR POR SATELITE
                        'Caben en el mismo envio de satelite
                        Dim indice As Integer
                        indice = vAux.Length
                        ReDim Preserve vAux(vAux.Length + SalidaSBD.Length - 1) 'Redimensionamos Buffer que acumula las tramas. A partir de un determinado lim ya no admite mas tramas. ABRO NUEVO ARRAY DE LISTA PARA NUEVO ENVIO SAT
                        Array.Copy(SalidaSBD, 0, vAux, indice, SalidaSBD.Length)
                    Else
                        'Se rellena posicion de array de Lista de salida cuando ya no caben mas tramas:                       
                        LstSalida.Add(ArrayCopy(vAux))
                        vAux = New Byte() {}

                        Dim indice As Integer
                        indice = vAux.Length
                        ReDim Preserve vAux(vAux.Length + SalidaSBD.Length - 1) 'Redimensionamos Buffer que acumula las tramas. A partir de un determinado lim ya no admite mas tramas. ABRO NUEVO ARRAY DE LISTA PARA NUEVO ENVIO SAT
                        Array.Copy(SalidaSBD, 0, vAux, indice, SalidaSBD.Length)
                    End If
                    ' Clearing the slot after each append is what keeps a later index that builds
                    ' no frame (not selected, or with no Case, such as 9) from sending the
                    ' previous frame a second time.
                    SalidaSBD = Nothing
                End If
            Next

            ' Frames still accumulated after the loop form the final packet. Without this, the
            ' last packet would be lost.
            If vAux.Length > 0 Then
                LstSalida.Add(ArrayCopy(vAux))
            End If

            Return LstSalida
        Catch ex As Exception
            MsgBoxOni("SBD Error 3: " & ex.Message, vbExclamation, vbOKCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the 18-byte solar-balance payload: a 1-byte flag, four 4-byte floats (solar power,
    ''' Vmpp, battery Ah, battery voltage), then a 1-byte flag. That makes 1 + 16 + 1 = 18.
    ''' </summary>
    Private Function Exportar_Trama_CalculoSolar() As Byte()
        Try
            Dim vAux As Byte() = New Byte(3) {}
            Dim bufferSalida As Byte()
            ' Starting at -1 lets every write pre-increment, so the first byte lands at 0 and the
            ' last at 17.
            Dim index As Integer = -1 'Array index

            bufferSalida = New Byte(17) {} 'Size of array = 18 bytes

            'All code cases:
            index += 1
            ' With Option Strict Off, the Object returned by IIf is converted to Byte here, giving
            ' 1 or 0.
            bufferSalida(index) = IIf(mvarBalanceSolarHabilitado_PorUsuario, 1, 0)
            vAux = FloatToBytes(fRitmos.nudMF20Solar_PotenciaSolar.Value)
            If Not IsNothing(vAux) Then
                index += 1
                bufferSalida(index) = vAux(0)
                index += 1
                bufferSalida(index) = vAux(1)
                index += 1
                bufferSalida(index) = vAux(2)
                index += 1
                bufferSalida(index) = vAux(3)
            Else
                ' If any float cannot be converted, the whole frame is dropped and no partly
                ' filled payload is sent.
                Return Nothing
            End If
            vAux = FloatToBytes(fRitmos.nudMF20Solar_Vmpp.Value)
            If Not IsNothing(vAux) Then
                index += 1
                bufferSalida(index) = vAux(0)
                index += 1
                bufferSalida(index) = vAux(1)
                index += 1
                bufferSalida(index) = vAux(2)
                index += 1
                bufferSalida(index) = vAux(3)
            Else
                Return Nothing
            End If
            vAux = FloatToBytes(fRitmos.nudMF20Solar_BateriaAh.Value)
            If Not IsNothing(vAux) Then
                index += 1
                bufferSalida(index) = vAux(0)
                index += 1
                bufferSalida(index) = vAux(1)
                index += 1
                bufferSalida(index) = vAux(2)
                index += 1
                bufferSalida(index) = vAux(3)
            Else
                Return Nothing
            End If
            vAux = FloatToBytes(fRitmos.cmbMF20Solar_TensionBateria.SelectedItem)
            If Not IsNothing(vAux) Then
                index += 1
                bufferSalida(index) = vAux(0)
                index += 1
                bufferSalida(index) = vAux(1)
                index += 1
                bufferSalida(index) = vAux(2)
                index += 1
                bufferSalida(index) = vAux(3)
            Else
                Return Nothing
            End If
            index += 1
            bufferSalida(index) = IIf(mvarBalanceSolarHabilitado_DecisionUsuario, 1, 0)

            ' The 9 equals the 18-byte payload divided by 2. Keep them in step if a field is added
            ' or removed.
            bufferSalida = MontarTrama_EscrituraDispositivo_General(1, 9, bufferSalida, 21031)

            Return bufferSalida
        Catch ex As Exception
            MsgBoxOni("SBD Error 3_3: " & ex.Message, vbExclamation, vbOKCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

#End Region
End Class
