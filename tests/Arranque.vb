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
             End Sub)
        Arrancar(AddressOf AbrirSoftware360)
        Return mvarMain
    End Function

    ''' <summary>
    ''' The start as My.MyApplication.OnCreateMainForm runs it: the settings file and the language texts, the start-up
    ''' selector, where enSeleccion chooses as a user does and leaves it, then a new frmMain. A main window already up
    ''' is closed first with its pages, as when the program is started again.
    ''' </summary>
    Public Sub Arrancar(enSeleccion As Action(Of frmSeleccion))
        EnUI(Sub()
                 If mvarMain IsNot Nothing Then Global.elnevo.My.MyProject.Forms.frmMain = Nothing
                 ModSettings.Establecer_Fichero_Configuracion()
                 Cargar_Lista_Idiomas_General(Application.StartupPath & "\lng\" & MySettings.Idioma & ".lng")
                 mvarIdiomaActual = MySettings.Idioma
                 Dim seleccion As frmSeleccion = Global.elnevo.My.MyProject.Forms.frmSeleccion
                 seleccion.Show()
                 enSeleccion(seleccion)
                 mvarMain = Global.elnevo.My.MyProject.Forms.frmMain
                 mvarMain.Show()
             End Sub)
        EsperarTablaDeRitmos()
    End Sub

    Public Sub AbrirSoftware360(seleccion As frmSeleccion)
        seleccion.cmbSelector_ProDispositivo.SelectedItem = "SERIE - 360"
        seleccion.btnSelector_AbrirSoftware.PerformClick()
    End Sub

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

    ''' <summary>The language chosen in the start-up selector stays, in the main window (its version link too) and at the next start.</summary>
    <Fact>
    Public Sub ElIdiomaElegidoSeQuedaTrasArrancar()
        Programa()
        Dim idioma As String = MySettings.Idioma
        Try
            Arrancar(Sub(seleccion)
                         seleccion.cmbIdiomas.SelectedItem = "ESP"
                         AbrirSoftware360(seleccion)
                     End Sub)
            Arrancar(AddressOf AbrirSoftware360)
            EnUI(Sub()
                     Assert.Equal("ESP", MySettings.Idioma)
                     Assert.Equal("ESP", Programa().cmbIdiomas.Text)
                     Assert.Equal("Versión " & CTE_VERSION, Programa().lnkVersionSw.Text)
                 End Sub)
        Finally
            Arrancar(Sub(seleccion)
                         seleccion.cmbIdiomas.SelectedItem = idioma
                         AbrirSoftware360(seleccion)
                     End Sub)
        End Try
    End Sub

    ''' <summary>The IP link chosen in the selector's advanced options opens with its panel, which joins the beacon.</summary>
    <Fact>
    Public Sub ElEnlaceIPElegidoMuestraSuPanelYConecta()
        Programa()
        Try
            Arrancar(Sub(seleccion)
                         seleccion.chkOpcionesAvanzadas.Visible = True
                         seleccion.chkOpcionesAvanzadas.Checked = True
                         seleccion.rbtnTipoIP.Checked = True
                         AbrirSoftware360(seleccion)
                     End Sub)
            EnUI(Sub()
                     Assert.Equal("IP", Programa().cmbPuertos.Text)
                     Assert.True(Programa().pnlIP.Visible)
                 End Sub)
            Dispositivo.Conectar("360", 19201)
            Assert.True(mvarConectadoxIP)
        Finally
            Dispositivo.Desconectar()
            Arrancar(Sub(seleccion)
                         seleccion.chkOpcionesAvanzadas.Checked = False
                         AbrirSoftware360(seleccion)
                     End Sub)
        End Try
    End Sub

    ''' <summary>A saved configuration opened with the selector's "Abrir fichero" fills the main window's pages.</summary>
    <Fact>
    Public Sub ElFicheroAbiertoEnLaSeleccionLlenaLasPaginas()
        Programa()
        Try
            Arrancar(Sub(seleccion)
                         Mensajes.Clear()
                         ResponderDialogo(DatosConf("faro.telsarex"))
                         seleccion.btnAbrirFichero.PerformClick()
                     End Sub)
            Assert.Contains(mvarCadenaTraduccion(416), Mensajes)
            Assert.Equal("FAROSEL", EnUI(Function() fInformacion.txtInfoNombre.Text))
        Finally
            EnUI(Sub() mvarRutaFicheroImportadoDesdeFrmSeleccion = "")
            Arrancar(AddressOf AbrirSoftware360)
        End Try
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
