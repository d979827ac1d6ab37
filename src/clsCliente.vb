''' <summary>
''' Cliente TCP de las conexiones por pasarela GPRS e IP. Lo recibido se acumula en
''' mvarDatosRecibidosCOM, como hace el puerto serie, para que EnviarTrama_EsperarRespuesta lea
''' la respuesta igual por cualquier canal. La pasarela GPRS confirma la sesión devolviendo la
''' clave (m_keygprs) y avisa con mensajes internos "[MSG_INT:...]" (p. ej. "[MSG_INT:LOST_CON]").
''' </summary>
Public Class clsCliente

    Public Event ConexionConServidorEstablecida()
    Public Event ConexionTerminada()
    Public Event ProcesarTramasInternas(ByVal Datos As String)

    Public m_keygprs As String = ""

    Private mvarHost As String
    Private mvarPuerto As Integer
    Private mvarCliente As System.Net.Sockets.TcpClient
    Private mvarStream As System.Net.Sockets.NetworkStream
    Private mvarHiloLectura As System.Threading.Thread
    Private mvarDesconectando As Boolean = False
    Private mvarConectadoServidor As Boolean = False
    Private mvarConectadoGPRS As Boolean = False

    Private Const TIMEOUT_CONEXION As Integer = 5000

    Public Sub New(ByVal HostIn As String, ByVal PuertoIn As Integer)
        mvarHost = HostIn.Replace(",", ".").Replace(" ", "")
        mvarPuerto = PuertoIn
    End Sub

    ''' <summary>Abierto el socket con el servidor (pasarela o equipo IP).</summary>
    Public ReadOnly Property EstoyConectadoServidoTCPIP() As Boolean
        Get
            Return mvarConectadoServidor
        End Get
    End Property

    ''' <summary>La pasarela ha confirmado la sesión con la baliza (clave devuelta).</summary>
    Public ReadOnly Property EstoyConectadoGPRS() As Boolean
        Get
            Return mvarConectadoGPRS
        End Get
    End Property

    ''' <summary>
    ''' Conecta en el hilo que llama, con un máximo de TIMEOUT_CONEXION ms. Si falla no lanza
    ''' error: EstoyConectadoServidoTCPIP queda a False.
    ''' </summary>
    Public Sub Conectar()
        Try
            mvarDesconectando = False
            mvarConectadoGPRS = False
            mvarCliente = New System.Net.Sockets.TcpClient()
            Dim intento As IAsyncResult = mvarCliente.BeginConnect(mvarHost, mvarPuerto, Nothing, Nothing)
            If Not intento.AsyncWaitHandle.WaitOne(TIMEOUT_CONEXION) OrElse Not mvarCliente.Connected Then
                mvarCliente.Close()
                mvarConectadoServidor = False
                Exit Sub
            End If
            mvarCliente.EndConnect(intento)
            mvarCliente.NoDelay = True
            mvarStream = mvarCliente.GetStream()
            mvarConectadoServidor = True

            mvarHiloLectura = New System.Threading.Thread(AddressOf BucleLectura)
            mvarHiloLectura.IsBackground = True
            mvarHiloLectura.Start()
        Catch ex As Exception
            Console.WriteLine("clsCliente.Conectar " & mvarHost & ":" & mvarPuerto & ": " & ex.Message)
            mvarConectadoServidor = False
        End Try
    End Sub

    ''' <summary>Cierre pedido por el programa: no lanza ConexionTerminada.</summary>
    Public Sub Desconectar()
        mvarDesconectando = True
        mvarConectadoServidor = False
        mvarConectadoGPRS = False
        m_keygprs = ""
        Try
            If Not IsNothing(mvarStream) Then mvarStream.Close()
            If Not IsNothing(mvarCliente) Then mvarCliente.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub EnviarDatos(ByVal Datos As Byte())
        If Not mvarConectadoServidor Then Throw New InvalidOperationException("TCP/IP " & mvarHost & ":" & mvarPuerto)
        SyncLock Me
            mvarStream.Write(Datos, 0, Datos.Length)
            mvarStream.Flush()
        End SyncLock
    End Sub

    Private Sub BucleLectura()
        Dim buffer(4095) As Byte
        Try
            Do
                Dim leidos As Integer = mvarStream.Read(buffer, 0, buffer.Length)
                If leidos <= 0 Then Exit Do
                Dim datos(leidos - 1) As Byte
                Array.Copy(buffer, datos, leidos)
                ProcesarRecibido(datos)
            Loop
        Catch ex As Exception
        End Try

        ' Cierre desde el otro extremo o error de red.
        If Not mvarDesconectando Then
            mvarConectadoServidor = False
            mvarConectadoGPRS = False
            Try
                mvarCliente.Close()
            Catch ex As Exception
            End Try
            RaiseEvent ConexionTerminada()
        End If
    End Sub

    Private Sub ProcesarRecibido(ByVal Datos As Byte())
        Dim texto As String = System.Text.Encoding.ASCII.GetString(Datos)

        ' Mensajes internos de la pasarela: no son tramas de la baliza.
        If texto.Contains("[MSG_INT:") Then
            If texto.Contains("LOST_CON") Then mvarConectadoGPRS = False
            RaiseEvent ProcesarTramasInternas(texto)
            Exit Sub
        End If

        ' La pasarela confirma la sesión devolviendo la clave enviada al conectar.
        If Not mvarConectadoGPRS AndAlso m_keygprs <> "" AndAlso texto.Contains(m_keygprs) Then
            mvarConectadoGPRS = True
            RaiseEvent ConexionConServidorEstablecida()
            Exit Sub
        End If

        ' Mismo búfer que llena comActivo_DataReceived.
        If IsNothing(ModComunicaciones.mvarDatosRecibidosCOM) Then ModComunicaciones.mvarDatosRecibidosCOM = New Byte() {}
        ModComunicaciones.mvarDatosRecibidosCOM = ModComunicaciones.mvarDatosRecibidosCOM.Concat(Datos).ToArray()
    End Sub

End Class
