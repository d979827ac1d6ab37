' Stand-in for the beacon (baliza, B360 family or MF20) that elnevo configures. It is not the device: it listens on
' 127.0.0.1:<port> for the program's IP link (v2 panel greeting "$instalación,remota$") and GPRS gateway link (session
' key first, given back as the gateway's confirmation), and optionally joins an MQTT broker on 127.0.0.1. It answers the
' frames of ModComunicaciones/ModControles (WHO, read, write, telecontrol, MODO_PC) from a 64 KiB memory image.
' Start: mono Baliza.exe <port> [360|360N|MF20] [broker-port [publish-suffix subscribe-suffix]]
Module Programa
    ' Comandos (byte 5) y subcomandos de telemando (byte 6), como ModConstantes.COMANDO y SUBCOMANDO_TELEMANDO.
    Private Const LECTURA As Byte = 0, ESCRITURA As Byte = 1, TELEMANDO As Byte = 2
    Private Enum SUBCOMANDO_TELEMANDO
        RESET = 0
        FORZAR_DIA = 1
        FORZAR_NOCHE = 2
        FOTOCELULA = 3
        EMERGENCIA = 4
        AUTO_POSICION = 5
        INICIALIZAR_EEPROM_BALIZA = 6
        CREAR_RESPALDO = 7
        RECUPERAR_RESPALDO = 8
        SUSTITUIR_RITMO_PERSONAL = 9
        TEST_LUMINOSO_CONFIG = 10
        TEST_LUMINOSO_PWM = 11
        RECARGAR_CONFIG = 12
        ESCRITURA_HORA_LOCAL = 13
        ' Fecha de mantenimiento: lleva su dirección (380) y se guarda allí (MontarTramaEscrituraDispositivo_FechaMantenimiento).
        FECHA_MANTENIMIENTO = 14
        MODO_DEBUG_MF20 = 15
    End Enum
    ' Sufijos de tema de ModConstantes (el programa publica en <tema>CTE_MQTT_PUBLISH y escucha en <tema>CTE_MQTT_SUBSCRIBE);
    ' los argumentos 4 y 5 los sustituyen.
    Private CTE_MQTT_PUBLISH As String = "/pub", CTE_MQTT_SUBSCRIBE As String = "/sub"
    ' Contraseña LAN: 16 bytes tras la frecuencia de estado en el bloque que empieza en 19343 (Rellenar_Controles_CONF_LAN).
    Private Const DIR_PASS_LAN As Integer = 19344

    Private Memoria(65535) As Byte, Respaldo As Byte()
    Private Modelo As String = "B360", Cabecera As String = "360", Firmware As String = "19.01", Hardware As String = "5.80"
    Private DesfaseReloj As TimeSpan, ModoPC As Boolean, Emergencia As Byte, ModoFotocelula As Byte = 1
    ' Estado de telemando: test luminoso en curso y su PWM, modo debug del MF20 (modo, horas), posición del GPS propio
    ' (grados, minutos, diezmilésimas de minuto en 16 bits, signo), que la autoposición guarda en la dirección 160.
    Private TestLuminoso As Boolean, PwmTest As Byte, ModoDebug As Byte() = {0, 0}
    Private ReadOnly PosicionGps As Byte() = {43, 22, 4, 210, Asc("N"), 8, 23, 17, 215, Asc("W")}
    Private Const DIR_POSICION As Integer = 160
    Private Instalacion As String = "0", Remota As String = "0", VersionPrograma As String = ""
    Private ReadOnly Cerrojo As New Object

    Sub Main(args As String())
        If args.Length = 0 Then Console.WriteLine("Baliza.exe <puerto> [360|360N|MF20] [puerto-broker [sufijo-publish sufijo-subscribe]]") : Return
        If args.Length > 1 AndAlso args(1).ToUpper = "MF20" Then Modelo = "MF20" : Cabecera = "MF2" : Firmware = "8.05" : Hardware = "3.00"
        ' 360N: a 360 of hardware 5.70, the one the program writes the shipwreck white to (and only that colour).
        If args.Length > 1 AndAlso args(1).ToUpper = "360N" Then Hardware = "5.70"
        If args.Length > 4 Then CTE_MQTT_PUBLISH = args(3) : CTE_MQTT_SUBSCRIBE = args(4)
        If args.Length > 2 Then
            Dim hiloMqtt As New Threading.Thread(Sub() ClienteMqtt(CInt(args(2)))) With {.IsBackground = True}
            hiloMqtt.Start()
        End If
        Dim servidor As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, CInt(args(0)))
        servidor.Start()
        Console.WriteLine("Baliza " & Modelo & " (Fw " & Firmware & ", Hw " & Hardware & ") en 127.0.0.1:" & args(0))
        Do
            Dim cliente = servidor.AcceptTcpClient()
            Dim hilo As New Threading.Thread(Sub() AtenderTcp(cliente)) With {.IsBackground = True}
            hilo.Start()
        Loop
    End Sub

    Private Sub AtenderTcp(cliente As Net.Sockets.TcpClient)
        Dim s = cliente.GetStream(), pendiente As New List(Of Byte), bloque(4095) As Byte
        Dim enviar As Action(Of Byte()) = Sub(b)
                                              SyncLock s
                                                  s.Write(b, 0, b.Length)
                                              End SyncLock
                                          End Sub
        Console.WriteLine("TCP: conexión de " & cliente.Client.RemoteEndPoint.ToString())
        Try
            Do
                Dim n = s.Read(bloque, 0, bloque.Length)
                If n <= 0 Then Exit Do
                pendiente.AddRange(bloque.Take(n))
                Consumir(pendiente, enviar)
            Loop
        Catch ex As Exception
            Console.WriteLine("TCP: " & ex.Message)
        End Try
        cliente.Close()
        Console.WriteLine("TCP: conexión cerrada")
    End Sub

    ' Separa lo recibido: tramas "@" (longitud total en el byte 4), el saludo "$instalación,remota$" del panel IP v2 y la
    ' clave de la pasarela GPRS (dígitos ASCII), que vuelve un segundo después, cuando la baliza "llama" a la pasarela.
    Private Sub Consumir(p As List(Of Byte), enviar As Action(Of Byte()))
        Do While p.Count > 0
            If p(0) = 64 Then
                If p.Count < 5 OrElse p.Count < p(4) Then Exit Do
                If p(4) < 13 Then p.RemoveAt(0) : Continue Do
                Dim trama = p.GetRange(0, p(4)).ToArray()
                p.RemoveRange(0, trama.Length)
                Dim respuesta = Responder(trama)
                If respuesta IsNot Nothing Then enviar(respuesta)
            ElseIf p(0) = 36 Then
                Dim fin = p.IndexOf(36, 1)
                If fin < 0 Then Exit Do
                Dim partes = Text.Encoding.ASCII.GetString(p.GetRange(1, fin - 1).ToArray()).Split(","c)
                Instalacion = partes(0)
                If partes.Length > 1 Then Remota = partes(1)
                Console.WriteLine("IP: saludo instalación " & Instalacion & ", remota " & Remota)
                p.RemoveRange(0, fin + 1)
            ElseIf p(0) >= 48 AndAlso p(0) <= 57 Then
                Dim n = 0
                Do While n < p.Count AndAlso n < 4 AndAlso p(n) >= 48 AndAlso p(n) <= 57
                    n += 1
                Loop
                Dim clave = p.GetRange(0, n).ToArray()
                p.RemoveRange(0, n)
                Console.WriteLine("GPRS: clave de sesión " & Text.Encoding.ASCII.GetString(clave))
                Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                           Threading.Thread.Sleep(1000)
                                                           enviar(clave)
                                                       End Sub)
            Else
                p.RemoveAt(0)
            End If
        Loop
    End Sub

    ' Respuesta: "#" + cabecera, longitud, eco de los bytes 5 a 9 de la petición (Verificar_Trama), resultado 1
    ' (POS_RESULTADO, que Procesar_Trama_Respuesta exige), los datos y el CRC16.
    Private Function Responder(t As Byte()) As Byte()
        If Crc16(t, t.Length - 3) <> t(t.Length - 2) * 256 + t(t.Length - 1) Then Console.WriteLine("Trama con CRC erróneo") : Return Nothing
        Dim texto = Text.Encoding.ASCII.GetString(t)
        If texto.StartsWith("@WHO") Then Return RespuestaWho(texto)
        ' Una trama de otro modelo queda sin respuesta, como en el equipo real.
        If texto.Substring(1, 3) <> Cabecera Then Return Nothing
        Dim direccion = t(7) * 65536 + t(8) * 256 + t(9), datos As Byte() = Nothing
        Dim carga(Math.Min(t(10), t.Length - 13) - 1) As Byte
        Array.Copy(t, 11, carga, 0, carga.Length)
        SyncLock Cerrojo
            Select Case t(5)
                Case LECTURA
                    If t(10) > 0 Then
                        datos = New Byte(t(10) - 1) {}
                        Array.Copy(Memoria, direccion Mod 65536, datos, 0, Math.Min(t(10), 65536 - direccion Mod 65536))
                    Else
                        datos = Estado(t(6))
                    End If
                Case ESCRITURA
                    Array.Copy(carga, 0, Memoria, direccion Mod 65536, Math.Min(carga.Length, 65536 - direccion Mod 65536))
                Case TELEMANDO
                    EjecutarTelemando(t(6), carga, direccion)
                Case Else
                    ' MODO_PC: subcomando 1 entra, 0 sale.
                    ModoPC = (t(6) = 1)
            End Select
        End SyncLock
        Console.WriteLine("Orden " & t(5) & "/" & t(6) & " dir " & direccion & " long " & t(10) & If(datos Is Nothing, "", " -> " & datos.Length & " bytes"))
        Dim r As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("#" & Cabecera))
        r.Add(0)
        r.AddRange(t.Skip(5).Take(5))
        r.Add(1)
        If datos IsNot Nothing Then r.AddRange(datos)
        Return ConCrc(r)
    End Function

    ' Campos que lee EnviarTrama_WHO: 1 tipo, 2 hardware, 3 firmware, 4 software mínimo, 9 defines (MF20), 10 letra;
    ' "PASS_OK"/"PASS_ERROR" según la contraseña LAN guardada. La coma final deja el CRC en un campo propio.
    Private Function RespuestaWho(texto As String) As Byte()
        Dim campos = texto.Split(","c)
        If campos.Length < 5 Then Return Nothing
        VersionPrograma = campos(2)
        Dim guardada As String
        SyncLock Cerrojo
            guardada = New String(Memoria.Skip(DIR_PASS_LAN).Take(16).TakeWhile(Function(b) b <> 0 AndAlso b <> 255).Select(Function(b) ChrW(b)).ToArray())
        End SyncLock
        Dim pase = If(guardada = "" OrElse campos(3) = guardada, "PASS_OK", "PASS_ERROR")
        Dim cuerpo = "#WHO?," & Modelo & "," & Hardware & "," & Firmware & ",1.0," & VersionPrograma & "," & Instalacion & "," &
            Remota & "," & If(ModoPC, 1, 0) & ",127,A," & pase & ","
        ' La longitud va en el texto: 44 sería una coma más y correría los campos.
        If cuerpo.Length + 2 = 44 Then cuerpo &= ","
        Console.WriteLine("WHO de " & campos(1) & " v" & VersionPrograma & ": " & pase)
        Return ConCrc(New List(Of Byte)(Text.Encoding.ASCII.GetBytes(cuerpo)))
    End Function

    ' Estado (lectura con longitud 0). El 15 lleva fecha UTC y local, firmware en 53 y hardware en 59 (como los busca
    ' EnviarTrama_WHO), emergencia, fotocélula y la versión de la tabla de ritmos; el 2 tiene 14 datos (trama de 27 bytes,
    ' ESTADO_EXTRAS del MF20). Lo configurable sale de la memoria, de donde lo deja la escritura del programa.
    Private Function Estado(subcomando As Byte) As Byte()
        Dim e(If(subcomando = 2, 13, 100)) As Byte
        If subcomando = 15 Then
            Fecha(e, 0, Date.UtcNow + DesfaseReloj)
            Fecha(e, 6, Date.Now + DesfaseReloj)
            Text.Encoding.ASCII.GetBytes(Firmware).CopyTo(e, 42)
            Text.Encoding.ASCII.GetBytes(Hardware).CopyTo(e, 48)
            PosicionGps.CopyTo(e, 25)
            e(54) = Emergencia
            e(55) = If(TestLuminoso, CByte(6), ModoFotocelula)
            e(92) = Memoria(&H17F)
        ElseIf subcomando = 2 Then
            ' ESTADO_EXTRAS: panel, color y divergencia (bytes 0 a 2 del bloque PRO), emergencia, modo de fotocélula y, en
            ' la MF20, el nivel (byte 7 del bloque).
            Array.Copy(Memoria, 0, e, 0, 3)
            e(3) = Emergencia
            e(4) = If(TestLuminoso, CByte(6), ModoFotocelula)
            If Modelo = "MF20" Then e(13) = Memoria(7)
        ElseIf subcomando = 10 Then
            ' ESTADO_AIS: tras ROE, firmware y número de serie, el tipo de AIS, que la escritura deja en 19330.
            e(38) = Memoria(19330)
        ElseIf subcomando = 3 Then
            ' PARAM_TEST: PWM aplicado en 34; en la 360, modo de fotocélula en 44 (6 = test luminoso, Rellenar_Controles_TEST).
            If TestLuminoso Then e(34) = PwmTest
            e(44) = If(TestLuminoso, CByte(6), ModoFotocelula)
        End If
        Return e
    End Function

    Private Sub Fecha(e As Byte(), i As Integer, f As Date)
        e(i) = f.Year - 2000 : e(i + 1) = f.Month : e(i + 2) = f.Day : e(i + 3) = f.Hour : e(i + 4) = f.Minute : e(i + 5) = f.Second
    End Sub

    Private Sub EjecutarTelemando(subcomando As Byte, d As Byte(), direccion As Integer)
        Console.WriteLine("Telemando " & CType(subcomando, SUBCOMANDO_TELEMANDO).ToString() & " (" & d.Length & " datos)")
        Select Case subcomando
            ' Modo de fotocélula como lo lee Estado_Actual_Fotocelula: 1 iniciando, 3 noche, 5 día.
            Case SUBCOMANDO_TELEMANDO.RESET : ModoPC = False : Emergencia = 0 : TestLuminoso = False : ModoFotocelula = 1 : ModoDebug = {0, 0}
            Case SUBCOMANDO_TELEMANDO.EMERGENCIA : If d.Length > 0 Then Emergencia = d(0)
            Case SUBCOMANDO_TELEMANDO.FORZAR_DIA : ModoFotocelula = 5
            Case SUBCOMANDO_TELEMANDO.FORZAR_NOCHE : ModoFotocelula = 3
            Case SUBCOMANDO_TELEMANDO.FOTOCELULA : ModoFotocelula = 1
            Case SUBCOMANDO_TELEMANDO.AUTO_POSICION : PosicionGps.CopyTo(Memoria, DIR_POSICION)
            ' Cada test luminoso enciende o apaga el test (el programa alterna sus botones); el primer dato es el PWM.
            Case SUBCOMANDO_TELEMANDO.TEST_LUMINOSO_CONFIG, SUBCOMANDO_TELEMANDO.TEST_LUMINOSO_PWM
                TestLuminoso = Not TestLuminoso
                If d.Length > 0 Then PwmTest = d(0)
            Case SUBCOMANDO_TELEMANDO.MODO_DEBUG_MF20 : If d.Length >= 2 Then ModoDebug = {d(0), d(1)}
            Case SUBCOMANDO_TELEMANDO.FECHA_MANTENIMIENTO
                Array.Copy(d, 0, Memoria, direccion Mod 65536, Math.Min(d.Length, 65536 - direccion Mod 65536))
            Case SUBCOMANDO_TELEMANDO.INICIALIZAR_EEPROM_BALIZA : Array.Clear(Memoria, 0, Memoria.Length)
            Case SUBCOMANDO_TELEMANDO.CREAR_RESPALDO : Respaldo = CType(Memoria.Clone(), Byte())
            Case SUBCOMANDO_TELEMANDO.RECUPERAR_RESPALDO : If Respaldo IsNot Nothing Then Respaldo.CopyTo(Memoria, 0)
            Case SUBCOMANDO_TELEMANDO.ESCRITURA_HORA_LOCAL
                ' Día, mes, año sin su primera cifra (2031 -> 31), hora, minuto, segundo.
                If d.Length >= 6 Then DesfaseReloj = New Date(2000 + d(2), d(1), d(0), d(3), d(4), d(5)) - Date.Now
        End Select
    End Sub

    ' Longitud total en el byte 4 y CRC16 alto primero en los dos últimos, como CalcularCRC16(trama, Length - 3, True).
    Private Function ConCrc(r As List(Of Byte)) As Byte()
        r.AddRange({0, 0})
        r(4) = r.Count
        Dim b = r.ToArray(), crc = Crc16(b, b.Length - 3)
        b(b.Length - 2) = crc \ 256
        b(b.Length - 1) = crc Mod 256
        Return b
    End Function

    ' CRC16 Modbus (inicio &HFFFF, polinomio reflejado &HA001) de los bytes 0 a limite, como ModComun.CalcularCRC16.
    Private Function Crc16(t As Byte(), limite As Integer) As Integer
        Dim crc = &HFFFF
        For i = 0 To limite
            crc = crc Xor t(i)
            For j = 0 To 7
                crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function

    ' MQTT 3.1.1 mínimo: CONNECT, SUBSCRIBE "#", PUBLISH QoS 0 y PINGREQ. Lo publicado en <tema>CTE_MQTT_PUBLISH se
    ' trata como llegado por TCP y la respuesta sale en <tema>CTE_MQTT_SUBSCRIBE. Reintenta si el broker cae.
    Private Sub ClienteMqtt(puerto As Integer)
        Do
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", puerto)
                    Dim s = c.GetStream()
                    Dim enviar As Action(Of Byte, Byte()) = Sub(tipo, cuerpo)
                                                                Dim p As New List(Of Byte) From {tipo}
                                                                Dim n = cuerpo.Length
                                                                Do
                                                                    p.Add(CByte((n Mod 128) Or If(n >= 128, 128, 0)))
                                                                    n \= 128
                                                                Loop While n > 0
                                                                p.AddRange(cuerpo)
                                                                SyncLock s
                                                                    s.Write(p.ToArray(), 0, p.Count)
                                                                End SyncLock
                                                            End Sub
                    enviar(&H10, Cadena("MQTT").Concat({4, 2, 0, 60}).Concat(Cadena("baliza-" & Process.GetCurrentProcess().Id)).ToArray())
                    Dim tipoIn As Byte
                    LeerPaquete(s, tipoIn)
                    If tipoIn >> 4 <> 2 Then Throw New Exception("sin CONNACK")
                    enviar(&H82, New Byte() {0, 1}.Concat(Cadena("#")).Concat({0}).ToArray())
                    Console.WriteLine("MQTT: conectado a 127.0.0.1:" & puerto)
                    Dim latido As New Threading.Timer(Sub() enviar(&HC0, {}), Nothing, 30000, 30000)
                    Dim pendientes As New Dictionary(Of String, List(Of Byte))
                    Do
                        Dim cuerpo = LeerPaquete(s, tipoIn)
                        If tipoIn >> 4 <> 3 Then Continue Do
                        Dim lt = cuerpo(0) * 256 + cuerpo(1), tema = Text.Encoding.UTF8.GetString(cuerpo, 2, lt)
                        If Not tema.EndsWith(CTE_MQTT_PUBLISH) Then Continue Do
                        Dim destino = (tema.Substring(0, tema.Length - CTE_MQTT_PUBLISH.Length) & CTE_MQTT_SUBSCRIBE).Replace("//", "/")
                        If Not pendientes.ContainsKey(tema) Then pendientes(tema) = New List(Of Byte)
                        pendientes(tema).AddRange(cuerpo.Skip(2 + lt + If((tipoIn And 6) <> 0, 2, 0)))
                        Console.WriteLine("MQTT: " & tema & " -> " & destino)
                        Consumir(pendientes(tema), Sub(r) enviar(&H30, Cadena(destino).Concat(r).ToArray()))
                    Loop
                End Using
            Catch ex As Exception
                Console.WriteLine("MQTT: " & ex.Message)
                Threading.Thread.Sleep(2000)
            End Try
        Loop
    End Sub

    Private Function Cadena(texto As String) As Byte()
        Dim b = Text.Encoding.UTF8.GetBytes(texto)
        Return New Byte() {b.Length \ 256, b.Length Mod 256}.Concat(b).ToArray()
    End Function

    Private Function LeerPaquete(s As IO.Stream, ByRef tipo As Byte) As Byte()
        Dim cabecera = s.ReadByte(), longitud = 0, factor = 1, b As Integer
        If cabecera < 0 Then Throw New Exception("broker cerrado")
        tipo = cabecera
        Do
            b = s.ReadByte()
            If b < 0 Then Throw New Exception("broker cerrado")
            longitud += (b And 127) * factor
            factor *= 128
        Loop While (b And 128) <> 0
        Dim cuerpo(longitud - 1) As Byte, leidos = 0
        Do While leidos < longitud
            Dim n = s.Read(cuerpo, leidos, longitud - leidos)
            If n <= 0 Then Throw New Exception("broker cerrado")
            leidos += n
        Loop
        Return cuerpo
    End Function
End Module
