''' <summary>
''' Answers the next file dialog the program opens (Mono's OpenFileDialog/SaveFileDialog form) with
''' a path, as a user would type it and press Open/Save.
''' </summary>
Public Module DialogosConf

    Public Function DatosConf(ParamArray partes() As String) As String
        Return IO.Path.GetFullPath(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "data", "conf"}.Concat(partes).ToArray()))
    End Function

    Public Sub ResponderDialogo(ruta As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                                       t.Stop()
                                       Contestar(f, ruta)
                                       t.Dispose()
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Types the path in a file dialog's form (and chooses the file type tipo, if given) and presses Open/Save. The
    ''' dialog opens in the last folder used (Mono keeps it in ~/.mono/mwf_config) and refuses every path while that
    ''' folder is gone, as the tests' temporary folders and old clones are, so it is first taken to the path's folder.
    ''' In a folder with images, Mono's MWFFileView makes their thumbnails on a thread that holds a lock while it waits
    ''' for this thread, and a change of folder takes that lock: the thread is stopped first, its calls served until
    ''' the lock is free, and a call it has still to make does nothing.
    ''' </summary>
    Public Sub Contestar(f As Form, ruta As String, Optional tipo As Integer = -1)
        Dim banderas = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim dueno = GetType(CommonDialog).GetNestedType("DialogForm", banderas).GetField("owner", banderas).GetValue(f)
        If tipo >= 0 Then CType(GetType(FileDialog).GetField("fileTypeComboBox", banderas).GetValue(dueno), ComboBox).SelectedIndex = tipo
        Dim vista = GetType(FileDialog).GetField("mwfFileView", banderas).GetValue(dueno)
        Dim miniaturas = vista.GetType().GetField("thumbCreator", banderas).GetValue(vista)
        If miniaturas IsNot Nothing Then
            Dim cerrojo = miniaturas.GetType().GetField("lockobject", banderas).GetValue(miniaturas)
            Do Until Threading.Monitor.TryEnter(cerrojo, 20)
                Application.DoEvents()
            Loop
            Dim llamada = miniaturas.GetType().GetField("thumbnailDelegate", banderas)
            llamada.SetValue(miniaturas, [Delegate].CreateDelegate(llamada.FieldType, GetType(DialogosConf).GetMethod("SinMiniatura", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)))
            miniaturas.GetType().GetField("stopped", banderas).SetValue(miniaturas, True)
            Threading.Monitor.Exit(cerrojo)
        End If
        vista.GetType().GetMethod("ChangeDirectory", {GetType(Object), GetType(String)}).Invoke(vista, {Nothing, IO.Path.GetDirectoryName(ruta)})
        CType(GetType(FileDialog).GetField("fileNameComboBox", banderas).GetValue(dueno), ComboBox).Text = ruta
        CType(GetType(FileDialog).GetField("openSaveButton", banderas).GetValue(dueno), Button).PerformClick()
    End Sub

    Private Sub SinMiniatura(elemento As Object)
    End Sub

    ''' <summary>Serves a folder of tests/data/conf over HTTP on 127.0.0.1 while the action runs.</summary>
    Public Sub ConServidor(carpeta As String, puerto As Integer, accion As Action)
        Dim p As Process = Process.Start(New ProcessStartInfo("python3", "-m http.server " & puerto & " --bind 127.0.0.1 --directory """ & DatosConf(carpeta) & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        Try
            For i As Integer = 1 To 50
                Try
                    Using c As New Net.Sockets.TcpClient("127.0.0.1", puerto)
                    End Using
                    Exit For
                Catch ex As Net.Sockets.SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            accion()
        Finally
            p.Kill()
            p.WaitForExit()
        End Try
    End Sub

End Module

Public Class SeleccionTests
    Implements IDisposable

    Private ReadOnly tipoAntes As Integer
    Private ReadOnly modeloAntes As String

    ''' <summary>Taken once the program is up: a class that runs first would otherwise put back the type before the start (-1).</summary>
    Public Sub New()
        Programa()
        tipoAntes = mvarTipoBaliza
        modeloAntes = MySettings.frmSeleccion_Modelo
    End Sub

    ''' <summary>frmSeleccion sets the beacon type and saves the model: each test puts both back for the pages.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        EnUI(Sub()
                 mvarTipoBaliza = tipoAntes
                 MySettings.frmSeleccion_Modelo = modeloAntes
                 MySettings.Save()
             End Sub)
    End Sub

    Private Shared Function AbrirSeleccion() As frmSeleccion
        Programa()
        Return EnUI(Function()
                        Dim f As frmSeleccion = Global.elnevo.My.MyProject.Forms.frmSeleccion
                        f.Show()
                        Application.DoEvents()
                        Return f
                    End Function)
    End Function

    <Fact>
    Public Sub AbrirSoftwareSinDeteccionFijaElTipoDeBaliza()
        Dim tipo As Integer = mvarTipoBaliza
        Dim f As frmSeleccion = AbrirSeleccion()
        Try
            EnUI(Sub()
                     f.cmbSelector_ProDispositivo.SelectedItem = "MCL360XS"
                     f.btnSelector_AbrirSoftware.PerformClick()
                     Assert.Equal(3, mvarTipoBaliza)
                     Assert.Equal("3", CStr(MySettings.frmSeleccion_Modelo))
                     Assert.True(f.IsDisposed OrElse Not f.Visible)
                 End Sub)
        Finally
            EnUI(Sub() mvarTipoBaliza = tipo)
        End Try
    End Sub

    <Fact>
    Public Sub AbrirSoftwareSinModeloDaSuMensaje()
        Dim f As frmSeleccion = AbrirSeleccion()
        EnUI(Sub()
                 Mensajes.Clear()
                 f.cmbSelector_ProDispositivo.SelectedIndex = -1
                 f.btnSelector_AbrirSoftware.PerformClick()
                 Assert.Contains("Seleccione dispositivo.", Mensajes)
                 Assert.True(f.Visible)
                 f.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub AbrirFicheroGuardadoFijaElTipoYRechazaUnPerfilPro()
        Dim tipo As Integer = mvarTipoBaliza
        Try
            Dim f As frmSeleccion = AbrirSeleccion()
            EnUI(Sub()
                     Mensajes.Clear()
                     ResponderDialogo(DatosConf("perfil.msm_pro"))
                     f.btnAbrirFichero.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(569) & "!!", Mensajes)
                     ResponderDialogo(DatosConf("baliza.mf8"))
                     f.btnAbrirFichero.PerformClick()
                     Assert.Equal(3, mvarTipoBaliza)
                     Assert.True(f.IsDisposed OrElse Not f.Visible)
                 End Sub)
        Finally
            EnUI(Sub() mvarTipoBaliza = tipo)
        End Try
    End Sub

    ''' <summary>
    ''' The advanced options as the logo's hidden check leaves them (shown): checked, they show the link types, and the
    ''' one chosen is saved; a double-click on the logo hides them and goes back to the serial link.
    ''' </summary>
    <Fact>
    Public Sub LasOpcionesAvanzadasGuardanElEnlaceYElDobleClicLasOculta()
        Dim f As frmSeleccion = AbrirSeleccion()
        Dim tipoUsuario As Integer = MySettings.TipoUsuario
        EnUI(Sub()
                 MySettings.TipoUsuario = 0
                 f.chkOpcionesAvanzadas.Visible = True
                 f.chkOpcionesAvanzadas.Checked = True
                 Assert.True(f.pnlTipoComunicacion.Visible)
                 Assert.True(Global.elnevo.My.MySettingsProperty.Settings.OpcionesAvanzadas)
                 f.rbtnTipoIP.Checked = True
                 Assert.Equal(CInt(TIPO_DE_COMUNICACION.IP), CInt(MySettings.TipoComunicacion))
                 GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.PictureBox2, {EventArgs.Empty})
                 Assert.False(f.chkOpcionesAvanzadas.Visible)
                 Assert.True(f.rbtnTipoCOM.Checked)
                 Assert.Equal(CInt(TIPO_DE_COMUNICACION.COM), CInt(MySettings.TipoComunicacion))
                 Assert.False(Global.elnevo.My.MySettingsProperty.Settings.OpcionesAvanzadasVisible)
                 MySettings.TipoUsuario = tipoUsuario
                 MySettings.Save()
                 f.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub ElComboDeIdiomasListaLosIdiomasQueSeEnvianYCambiaElIdioma()
        Dim f As frmSeleccion = AbrirSeleccion()
        Dim idioma As String = MySettings.Idioma
        EnUI(Sub()
                 Dim lista = CType(f.cmbIdiomas.DataSource, List(Of String))
                 Assert.Equal({"ENG", "ESP"}, lista)
                 Dim otro As String = lista.First(Function(n) n <> idioma)
                 Mensajes.Clear()
                 f.cmbIdiomas.SelectedItem = otro
                 Assert.Equal(otro, MySettings.Idioma)
                 Assert.Single(Mensajes)
                 f.cmbIdiomas.SelectedItem = idioma
                 Assert.Equal(idioma, MySettings.Idioma)
                 f.Close()
             End Sub)
    End Sub

    ''' <summary>
    ''' A newer version in the changelog: frmDownload shows its notes, and Descargar brings its installer to the
    ''' temporary folder. Starting that installer is Windows' part (README): Process.Start refuses it here.
    ''' </summary>
    <Fact>
    Public Sub UnaVersionNuevaMuestraFrmDownloadConSusNotasYSeDescarga()
        Dim ruta As String = MySettings.RutaActualizaciones
        Dim notas As String = Nothing
        Dim instalador As String = IO.Path.Combine(IO.Path.GetTempPath(), "smartcom_360_3.22.exe")
        IO.File.Delete(instalador)
        ConServidor("nueva", 17210,
                    Sub()
                        EnUI(Sub()
                                 MySettings.RutaActualizaciones = "http://127.0.0.1:17210/B360/ESTABLE/"
                                 MySettings.ActualizacionAuto = True
                                 Mensajes.Clear()
                                 Dim t As New Timer With {.Interval = 100}
                                 AddHandler t.Tick, Sub()
                                                        Dim d As frmDownload = Application.OpenForms.OfType(Of frmDownload).FirstOrDefault()
                                                        ' Its Load is still on the stack while the box it shows (585) waits for its answer.
                                                        If d IsNot Nothing AndAlso d.Visible AndAlso Not New StackTrace().GetFrames().Any(Function(m) m.GetMethod().Name = "frmDownload_Load") Then
                                                            t.Stop()
                                                            notas = d.RichTextBox1.Text & "|" & d.lblVersion.Text
                                                            Try
                                                                d.btnDescargar.PerformClick()
                                                            Catch ex As ComponentModel.Win32Exception
                                                            End Try
                                                            d.Close()
                                                        End If
                                                    End Sub
                                 t.Start()
                                 Dim f As frmSeleccion = Global.elnevo.My.MyProject.Forms.frmSeleccion
                                 f.Show()
                                 t.Dispose()
                                 f.Close()
                             End Sub)
                    End Sub)
        EnUI(Sub() MySettings.RutaActualizaciones = ruta)
        Assert.NotNull(notas)
        Assert.Contains("Lectura de la nota interna PRO", notas)
        Assert.Contains("Version: 3.22", notas)
        Assert.Contains(mvarCadenaTraduccion(585) & ": 3.22" & vbCrLf, Mensajes)
        Assert.Equal(IO.File.ReadAllText(DatosConf("nueva", "B360", "ESTABLE", "smartcom_360_3.22.exe")), IO.File.ReadAllText(instalador))
        IO.File.Delete(instalador)
    End Sub

    <Fact>
    Public Sub LaMismaVersionSeDaPorActualizada()
        ConServidor("igual", 17211,
                    Sub()
                        EnUI(Sub()
                                 Mensajes.Clear()
                                 Assert.Equal("VERSION_ACTUALIZADA_OK", BuscarActualizaciones("http://127.0.0.1:17211/B360/ESTABLE/smartcom_360.log", CTE_VERSION, False))
                                 Assert.Contains(mvarCadenaTraduccion(589), Mensajes)
                             End Sub)
                    End Sub)
    End Sub

End Class
