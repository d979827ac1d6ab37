<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: TestCollectionOrderer("elnevo.Tests.ClasesPorNombre", "elnevo.Tests")>

''' <summary>
''' The test classes run in name order, the same on every run and machine (xunit 2 orders them by a
''' new Guid each run): one program is shared by all of them, so a run that passes here passes in CI.
''' </summary>
Public Class ClasesPorNombre
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(colecciones As IEnumerable(Of Xunit.Abstractions.ITestCollection)) As IEnumerable(Of Xunit.Abstractions.ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return colecciones.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function

End Class

''' <summary>
''' Brings the program up the way My.MyApplication.OnCreateMainForm does (the start-up selector
''' opens the software for the 360 family), once for all the tests, on one UI thread where its forms live. Message
''' boxes are answered there and their texts kept in Mensajes.
''' </summary>
Public Module Arranque

    Private hilo As Threading.Thread
    Private marshal As Control
    Private ReadOnly listo As New Threading.ManualResetEvent(False)
    Private WithEvents tmrMensajes As Timer
    Private mvarMain As frmMain

    ''' <summary>Texts of the message boxes shown so far.</summary>
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>The answer given to the next YesNo boxes.</summary>
    Public RespuestaSiNo As MsgBoxResult = MsgBoxResult.Yes

    Public Function EnUI(Of T)(f As Func(Of T)) As T
        Iniciar()
        Return DirectCast(marshal.Invoke(f), T)
    End Function

    Public Sub EnUI(a As Action)
        Iniciar()
        marshal.Invoke(a)
    End Sub

    Public Function Programa() As frmMain
        If mvarMain IsNot Nothing Then Return mvarMain
        EnUI(Sub()
                 Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
                 EnlazarCarpetasDelPrograma()
                 ModSettings.Establecer_Fichero_Configuracion()
                 Cargar_Lista_Idiomas_General(Application.StartupPath & "\lng\" & MySettings.Idioma & ".lng")
                 mvarIdiomaActual = MySettings.Idioma
                 Dim seleccion As frmSeleccion = Global.elnevo.My.MyProject.Forms.frmSeleccion
                 seleccion.Show()
                 seleccion.cmbSelector_ProDispositivo.SelectedItem = "SERIE - 360"
                 seleccion.btnSelector_AbrirSoftware.PerformClick()
                 mvarMain = Global.elnevo.My.MyProject.Forms.frmMain
                 mvarMain.Show()
             End Sub)
        EsperarTablaDeRitmos()
        Return mvarMain
    End Function

    ''' <summary>
    ''' The rhythm grid is filled on this thread from a worker (RellenarGridRitmos_ConFormateo_ConHilo), and the
    ''' fill pumps messages while it turns the buttons off, so a call of a test can land inside it and find them
    ''' off, or have them put back off when it ends. A test goes on once the worker has queued its fill and a call
    ''' no longer lands inside one.
    ''' </summary>
    Public Sub EsperarTablaDeRitmos()
        Dim campo = GetType(frmRitmos).GetField("Hilo1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For i = 1 To 300
            Dim trabajador = CType(EnUI(Function() campo.GetValue(fRitmos)), Threading.Thread)
            If (trabajador Is Nothing OrElse Not trabajador.IsAlive) AndAlso
               EnUI(Function() fRitmos.dgvRitmos.RowCount > 0 AndAlso Not New StackTrace().GetFrames().Any(Function(f) f.GetMethod().Name = "RellenarGridRitmos_ConFormateo")) Then Exit For
            Threading.Thread.Sleep(50)
        Next
    End Sub

    Private Sub Iniciar()
        SyncLock listo
            If hilo Is Nothing Then
                hilo = New Threading.Thread(Sub()
                                                marshal = New Control()
                                                marshal.CreateControl()
                                                Dim h As IntPtr = marshal.Handle
                                                tmrMensajes = New Timer With {.Interval = 50}
                                                tmrMensajes.Start()
                                                listo.Set()
                                                Application.Run()
                                            End Sub)
                hilo.SetApartmentState(Threading.ApartmentState.STA)
                hilo.IsBackground = True
                hilo.Start()
            End If
        End SyncLock
        listo.WaitOne()
    End Sub

    Private Sub tmrMensajes_Tick(sender As Object, e As EventArgs) Handles tmrMensajes.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim caja As frmMsgbox = TryCast(f, frmMsgbox)
            If caja IsNot Nothing AndAlso caja.Visible Then
                Mensajes.Add(caja.mvarCuerpo)
                If caja.btnDos.Visible AndAlso RespuestaSiNo = MsgBoxResult.No Then caja.btnDos.PerformClick() Else caja.btnUno.PerformClick()
            ElseIf f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Mensajes.Add(f.Text)
                Dim si As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                If si IsNot Nothing AndAlso RespuestaSiNo = MsgBoxResult.Yes Then si.PerformClick() Else f.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Under the test host, Application.StartupPath is the host's folder, not this one: the files
    ''' the program looks for beside itself are linked there.
    ''' </summary>
    Private Sub EnlazarCarpetasDelPrograma()
        For Each nombre As String In {"lng", "TablasDatos", "TablasDatos_MF20", "TablasRitmos", "TablasRitmos_MF20", "quasato.config.exe"}
            Dim origen As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nombre)
            If IO.File.Exists(origen) OrElse IO.Directory.Exists(origen) Then
                Dim destino As String = IO.Path.Combine(Application.StartupPath, nombre)
                Process.Start("rm", "-rf """ & destino & """").WaitForExit()
                Process.Start("ln", "-s """ & origen & """ """ & destino & """").WaitForExit()
            End If
        Next
    End Sub

End Module

Public Class ArranqueTests

    <Fact>
    Public Sub ElArranqueMuestraFrmMainConSusPaginas()
        Dim main As frmMain = Programa()
        EnUI(Sub()
                 Assert.True(main.Visible)
                 Assert.Contains(fInformacion, main.pnlContenedorFormularios.Controls.Cast(Of Control))
                 Assert.Contains(fRitmos, main.pnlContenedorFormularios.Controls.Cast(Of Control))
                 Assert.Same(Global.elnevo.My.MyProject.Forms.frmTelemandos, fTelemandos)
             End Sub)
    End Sub

    <Fact>
    Public Sub ElMenuAbreLaPaginaElegidaYMarcaSuBoton()
        EnUI(Sub()
                 Dim main As frmMain = Programa()
                 main.btnRitmos.PerformClick()
                 Assert.True(fRitmos.Visible)
                 Assert.False(fInformacion.Visible)
                 Assert.Equal(COLOR_AZUL_TELSAREX, main.btnRitmos.Style.BackColor)
                 main.btnInformacion.PerformClick()
                 Assert.True(fInformacion.Visible)
                 Assert.False(fRitmos.Visible)
                 Assert.Equal(Color.White, main.btnRitmos.Style.BackColor)
             End Sub)
    End Sub

    ''' <summary>
    ''' The program opened for the 360 family (Enumerados.TipoBaliza.B360 = 1) takes the WHO reply
    ''' of an MF20 as another family's device.
    ''' </summary>
    <Fact>
    Public Sub ElWhoDeUnaMF20SeTomaPorOtraFamilia()
        Programa()
        Dispositivo.Conectar("MF20", 17001)
        Try
            EnUI(Sub()
                     Assert.Equal(1, mvarTipoBaliza)
                     Programa().btnLeerBaliza.PerformClick()
                     Assert.Equal("MF20", mvarTipoDispositivoSegunTramaWho)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

End Class
