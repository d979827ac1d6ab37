' Stand-in for the M2Mqtt client library (uPLibrary.Networking.M2Mqtt; not available here): a small MQTT 3.1.1 client
' over TcpClient, with TLS through SslStream when a protocol other than None is chosen. It connects, subscribes,
' publishes at QoS 0, answers QoS 1/2 deliveries, keeps the link alive with pings and raises MqttMsgPublishReceived
' from its reading thread.

Namespace uPLibrary.Networking.M2Mqtt.Messages
    Public Class MqttMsgPublishEventArgs
        Inherits EventArgs
        Public ReadOnly Property Topic As String
        Public ReadOnly Property Message As Byte()
        Public ReadOnly Property QosLevel As Byte
        Public ReadOnly Property Retain As Boolean
        Public Sub New(topic As String, message As Byte(), qosLevel As Byte, retain As Boolean)
            Me.Topic = topic : Me.Message = message : Me.QosLevel = qosLevel : Me.Retain = retain
        End Sub
    End Class
End Namespace

Namespace uPLibrary.Networking.M2Mqtt
    Public Enum MqttSslProtocols
        None
        SSLv3
        TLSv1_0
        TLSv1_1
        TLSv1_2
    End Enum

    Public Class MqttClient
        Private Const KEEP_ALIVE As Integer = 60
        Private ReadOnly Broker As String
        Private ReadOnly Puerto As Integer
        Private ReadOnly Seguro As Boolean
        Private ReadOnly Protocolo As MqttSslProtocols
        Private Tcp As System.Net.Sockets.TcpClient
        Private Flujo As System.IO.Stream
        Private ReadOnly Cerrojo As New Object
        Private Lector As System.Threading.Thread
        Private Ping As System.Threading.Timer
        Private IdPaquete As Integer

        Public ReadOnly Property IsConnected As Boolean
        Public ReadOnly Property ClientId As String

        Public Event MqttMsgPublishReceived(sender As Object, e As Messages.MqttMsgPublishEventArgs)

        Public Sub New(brokerHostName As String, brokerPort As Integer, secure As Boolean,
                       caCert As System.Security.Cryptography.X509Certificates.X509Certificate,
                       clientCert As System.Security.Cryptography.X509Certificates.X509Certificate,
                       sslProtocol As MqttSslProtocols)
            Broker = brokerHostName : Puerto = brokerPort : Seguro = secure : Protocolo = sslProtocol
        End Sub

        ''' <summary>Opens the link, sends CONNECT and returns the CONNACK code (0 = accepted).</summary>
        Public Function Connect(clientId As String, username As String, password As String) As Byte
            _ClientId = If(clientId, "")
            Tcp = New System.Net.Sockets.TcpClient()
            ' An unreachable broker surfaces here as a raw SocketException in this stub, unlike
            ' M2Mqtt, which wraps connection failures in MqttConnectionException.
            Tcp.Connect(Broker, Puerto)
            Flujo = Tcp.GetStream()
            If Seguro AndAlso Protocolo <> MqttSslProtocols.None Then
                Dim ssl As New System.Net.Security.SslStream(Flujo, False)
                Dim p = {System.Security.Authentication.SslProtocols.None, System.Security.Authentication.SslProtocols.Ssl3,
                         System.Security.Authentication.SslProtocols.Tls, System.Security.Authentication.SslProtocols.Tls11,
                         System.Security.Authentication.SslProtocols.Tls12}(Protocolo)
                ' In this stub caCert and clientCert are ignored: the handshake checks the broker
                ' against the system's trusted roots and offers no client certificate, unlike
                ' M2Mqtt, which validates the broker with caCert and presents clientCert.
                ssl.AuthenticateAsClient(Broker, Nothing, p, False)
                Flujo = ssl
            End If
            Dim flags As Byte = &H2
            Dim cuerpo As New List(Of Byte)
            cuerpo.AddRange(Cadena("MQTT"))
            cuerpo.Add(4)
            If Not String.IsNullOrEmpty(username) Then flags = flags Or CByte(&H80)
            If Not String.IsNullOrEmpty(password) Then flags = flags Or CByte(&H40)
            cuerpo.Add(flags)
            cuerpo.Add(KEEP_ALIVE >> 8) : cuerpo.Add(KEEP_ALIVE And &HFF)
            cuerpo.AddRange(Cadena(_ClientId))
            If Not String.IsNullOrEmpty(username) Then cuerpo.AddRange(Cadena(username))
            If Not String.IsNullOrEmpty(password) Then cuerpo.AddRange(Cadena(password))
            Enviar(&H10, cuerpo)
            Tcp.ReceiveTimeout = 30000
            Dim tipo As Byte
            Dim resp = LeerPaquete(tipo)
            Tcp.ReceiveTimeout = 0
            If (tipo >> 4) <> 2 OrElse resp.Length < 2 Then Throw New System.IO.IOException("MQTT: respuesta CONNACK no válida")
            If resp(1) = 0 Then
                _IsConnected = True
                Lector = New System.Threading.Thread(AddressOf Leer) With {.IsBackground = True, .Name = "MQTT"}
                Lector.Start()
                Ping = New System.Threading.Timer(Sub() EnviarSeguro(&HC0, New List(Of Byte)), Nothing, KEEP_ALIVE * 500, KEEP_ALIVE * 500)
            Else
                Cerrar()
            End If
            Return resp(1)
        End Function

        Public Function Subscribe(topics As String(), qosLevels As Byte()) As UShort
            Dim id = SiguienteId()
            Dim cuerpo As New List(Of Byte) From {CByte(id >> 8), CByte(id And &HFF)}
            For i = 0 To topics.Length - 1
                cuerpo.AddRange(Cadena(topics(i)))
                cuerpo.Add(qosLevels(i))
            Next
            Enviar(&H82, cuerpo)
            Return id
        End Function

        ''' <summary>Publishes at QoS 0, not retained.</summary>
        Public Function Publish(topic As String, message As Byte()) As UShort
            Dim cuerpo As New List(Of Byte)(Cadena(topic))
            cuerpo.AddRange(message)
            Enviar(&H30, cuerpo)
            Return 0
        End Function

        Public Sub Disconnect()
            EnviarSeguro(&HE0, New List(Of Byte))
            Cerrar()
        End Sub

        Private Function SiguienteId() As UShort
            IdPaquete = IdPaquete Mod 65535 + 1
            Return CUShort(IdPaquete)
        End Function

        Private Shared Function Cadena(s As String) As Byte()
            Dim b = System.Text.Encoding.UTF8.GetBytes(s)
            Return New Byte() {CByte(b.Length >> 8), CByte(b.Length And &HFF)}.Concat(b).ToArray()
        End Function

        Private Sub Enviar(cabecera As Byte, cuerpo As List(Of Byte))
            Dim paquete As New List(Of Byte) From {cabecera}
            Dim resto = cuerpo.Count
            Do
                Dim d = CByte(resto Mod 128)
                resto \= 128
                paquete.Add(If(resto > 0, d Or CByte(&H80), d))
            Loop While resto > 0
            paquete.AddRange(cuerpo)
            SyncLock Cerrojo
                Flujo.Write(paquete.ToArray(), 0, paquete.Count)
                Flujo.Flush()
            End SyncLock
        End Sub

        Private Sub EnviarSeguro(cabecera As Byte, cuerpo As List(Of Byte))
            Try
                If IsConnected Then Enviar(cabecera, cuerpo)
            Catch ex As Exception
                Cerrar()
            End Try
        End Sub

        Private Sub LeerExacto(buf As Byte(), n As Integer)
            Dim leidos = 0
            While leidos < n
                Dim r = Flujo.Read(buf, leidos, n - leidos)
                If r <= 0 Then Throw New System.IO.EndOfStreamException()
                leidos += r
            End While
        End Sub

        Private Function LeerPaquete(ByRef tipo As Byte) As Byte()
            Dim uno(0) As Byte
            LeerExacto(uno, 1)
            tipo = uno(0)
            Dim largo = 0, mult = 1
            Do
                LeerExacto(uno, 1)
                largo += (uno(0) And &H7F) * mult
                mult *= 128
            Loop While (uno(0) And &H80) <> 0
            Dim cuerpo(largo - 1) As Byte
            LeerExacto(cuerpo, largo)
            Return cuerpo
        End Function

        ''' <summary>Reading thread: delivers PUBLISH packets and acknowledges QoS 1 and 2; ends when the link drops.</summary>
        Private Sub Leer()
            Try
                While IsConnected
                    Dim tipo As Byte
                    Dim c = LeerPaquete(tipo)
                    Select Case tipo >> 4
                        Case 3
                            Dim qos = CByte((tipo >> 1) And 3)
                            Dim lt = c(0) * 256 + c(1)
                            Dim topic = System.Text.Encoding.UTF8.GetString(c, 2, lt)
                            Dim pos = 2 + lt
                            If qos > 0 Then
                                Enviar(If(qos = 1, &H40, &H50), New List(Of Byte) From {c(pos), c(pos + 1)})
                                pos += 2
                            End If
                            Dim datos = c.Skip(pos).ToArray()
                            ' The event is raised on the reading thread in this stub, so a slow
                            ' handler stalls reading and pings go unanswered, unlike M2Mqtt, which
                            ' dispatches received messages from a separate event thread.
                            RaiseEvent MqttMsgPublishReceived(Me, New Messages.MqttMsgPublishEventArgs(topic, datos, qos, (tipo And 1) = 1))
                        Case 6
                            Enviar(&H70, New List(Of Byte) From {c(0), c(1)})
                    End Select
                End While
            Catch ex As Exception
            End Try
            Cerrar()
        End Sub

        Private Sub Cerrar()
            _IsConnected = False
            Ping?.Dispose()
            Try
                Flujo?.Close()
                Tcp?.Close()
            Catch ex As Exception
            End Try
        End Sub
    End Class
End Namespace
