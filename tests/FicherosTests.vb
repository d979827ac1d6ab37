''' <summary>
''' Answers, on the program's UI thread, the windows that frmMain's file, About and PRO jobs open:
''' the file dialogs get the path queued in Ruta (and the file type in TipoFichero), the About box
''' is read and closed, and the InputBox of the PRO check gets TextoInputBox.
''' </summary>
Friend Module RespuestasDeDialogos

    ''' <summary>
    ''' Armar creates this timer once. Its 50 ms ticks let the tests answer modal windows, which
    ''' block the button click that opened them until someone answers.
    ''' </summary>
    Private tmr As Timer
    ''' <summary>
    ''' This is a one-shot answer, and Nothing means file dialogs are left open. Abrir and Guardar
    ''' queue a path here before their click.
    ''' </summary>
    Public Ruta As String
    ''' <summary>
    ''' This is passed with the path to Contestar. Abrir sets it on each call, and Guardar puts it
    ''' back to -1 so an earlier SBD open does not carry over.
    ''' </summary>
    Public TipoFichero As Integer = -1
    ''' <summary>
    ''' This is typed into the first text box of the password prompt before its OK button is
    ''' pressed.
    ''' </summary>
    Public TextoInputBox As String = ""
    ''' <summary>
    ''' The tests set this to Nothing before opening the About box, so a value left by an earlier
    ''' test cannot pass the check.
    ''' </summary>
    Public AcercaDe As String

    Public Sub Armar()
        ' The timer is made through EnUI so its Tick handler runs on the program's UI thread,
        ' where the dialogs live and their controls may be touched.
        EnUI(Sub()
                 ' This makes a second call, one per test class instance, a no-op, so one timer
                 ' serves the whole run.
                 If tmr IsNot Nothing Then Return
                 tmr = New Timer With {.Interval = 50}
                 AddHandler tmr.Tick, AddressOf Responder
                 tmr.Start()
             End Sub)
    End Sub

    Private Sub Responder(sender As Object, e As EventArgs)
        ' The list is a snapshot because pressing a button closes forms, and closing them changes
        ' OpenForms while the loop is still running.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            ' File dialogs are told apart from other forms by the type name CommonDialog's window
            ' reports. They are answered only while a path is queued, so other dialogs are left
            ' alone.
            If f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm" AndAlso Ruta IsNot Nothing Then
                ' The path is taken and cleared before Contestar runs, so a dialog still visible
                ' on the next tick is not answered twice with the same path.
                Dim r As String = Ruta
                Ruta = Nothing
                Contestar(f, r, TipoFichero)
            ElseIf TypeOf f Is frmAcercaDe Then
                AcercaDe = DirectCast(f, frmAcercaDe).lblVersion.Text
                DirectCast(f, frmAcercaDe).btnCerrar.PerformClick()
            ElseIf f.GetType() Is GetType(Form) AndAlso f.Text = "smartcom360" Then
                f.Controls.OfType(Of TextBox).First().Text = TextoInputBox
                f.Controls.OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
            End If
        Next
    End Sub

End Module

Public Class FicherosTests

    ''' <summary>
    ''' Each test gets a fresh folder, because the instance, and so the GUID, is new for every test.
    ''' </summary>
    Private ReadOnly carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "ficheros_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        IO.Directory.CreateDirectory(carpeta)
        ' Programa is called before Armar, so the program and its UI thread exist when Armar hands
        ' the timer to EnUI.
        Programa()
        Armar()
    End Sub

    ''' <summary>
    ''' The type and the path must be queued before the click, because the dialog opens inside it.
    ''' Clearing Mensajes leaves only this job's messages for the asserts.
    ''' </summary>
    Private Sub Abrir(ruta As String, Optional tipo As Integer = -1)
        TipoFichero = tipo
        RespuestasDeDialogos.Ruta = ruta
        Mensajes.Clear()
        EnUI(Sub() Programa().btnLeerFichero.PerformClick())
    End Sub

    Private Sub Guardar(ruta As String)
        TipoFichero = -1
        RespuestasDeDialogos.Ruta = ruta
        Mensajes.Clear()
        EnUI(Sub() Programa().btnEscribirFichero.PerformClick())
    End Sub

    ''' <summary>
    ''' The values are set, saved, overwritten with the controls' maxima and opened again, so each
    ''' one that comes back can only have come from the file.
    ''' </summary>
    <Fact>
    Public Sub GuardarYAbrirFichero_DevuelveCadaPagina()
        Dim original As String = ""
        EnUI(Sub()
                 fInformacion.txtInfoNombre.Text = "FAROFICH"
                 fComunicacion.txtComBluetoothPass.Text = "4321"
                 ' Day is put 7 above the current night value, so it holds a value of its own that
                 ' the reload must restore.
                 fFotocelula.nudFotoUmbralDia.Value = fFotocelula.nudFotoUmbralNoche.Value + 7
                 fConfiguracion.nudProAlarmaBateriaON.Value = fConfiguracion.nudProAlarmaBateriaON.Minimum + 1
             End Sub)
        ' The expected values are read from the controls after the edits, so they are whatever the
        ' controls kept and not the numbers that were asked for.
        Dim dia As Decimal = EnUI(Function() fFotocelula.nudFotoUmbralDia.Value)
        Dim bateria As Decimal = EnUI(Function() fConfiguracion.nudProAlarmaBateriaON.Value)

        ' The 360 family saves .telsarex whatever extension the name had.
        Guardar(IO.Path.Combine(carpeta, "perfil.txt"))
        Dim fichero As String = IO.Path.Combine(carpeta, "perfil.telsarex")
        Assert.True(IO.File.Exists(fichero))
        ' Guardar cleared Mensajes, so text 414 here can only come from this save.
        Assert.Contains(mvarCadenaTraduccion(414), Mensajes)
        Dim texto As String = IO.File.ReadAllText(fichero)
        ' Each control is written as name;;value. For example, the test below builds
        ' NomBaliza}#{txtInfoNombre;;CIFRADO@@txtInfoAton;; by hand.
        Assert.Contains("txtInfoNombre;;FAROFICH", texto)
        ' The GPS origin (EstGPSp3) has its own place in the file, after the names.
        Assert.InRange(texto.IndexOf("EstGPSp3}#{"), texto.IndexOf("NomBaliza}#{") + 1, texto.Length)

        EnUI(Sub()
                 fInformacion.txtInfoNombre.Text = "OTRO"
                 fComunicacion.txtComBluetoothPass.Text = ""
                 ' The values are moved to their maxima, so a reload that skipped a control would
                 ' leave a value that differs from the saved one.
                 fFotocelula.nudFotoUmbralDia.Value = fFotocelula.nudFotoUmbralDia.Maximum
                 fConfiguracion.nudProAlarmaBateriaON.Value = fConfiguracion.nudProAlarmaBateriaON.Maximum
             End Sub)
        Abrir(fichero)
        Assert.Contains(mvarCadenaTraduccion(416), Mensajes)
        EnUI(Sub()
                 Assert.Equal("FAROFICH", fInformacion.txtInfoNombre.Text)
                 Assert.Equal("4321", fComunicacion.txtComBluetoothPass.Text)
                 Assert.Equal(dia, fFotocelula.nudFotoUmbralDia.Value)
                 Assert.Equal(bateria, fConfiguracion.nudProAlarmaBateriaON.Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub LaMF20GuardaSuFicheroMf20YLoAbre()
        ' Switching to the MF20 family changes the extension the save uses. The Finally block goes
        ' back to family 1, because the tests share one program.
        Dispositivo.Familia(4)
        Try
            EnUI(Sub()
                     fInformacion.txtInfoNombre.Text = "FAROMF20"
                     fFotocelula.nudFotoUmbralDia.Value = fFotocelula.nudFotoUmbralNoche.Value + 7
                 End Sub)
            Guardar(IO.Path.Combine(carpeta, "perfil.txt"))
            Dim fichero As String = IO.Path.Combine(carpeta, "perfil.mf20")
            Assert.True(IO.File.Exists(fichero))
            EnUI(Sub() fInformacion.txtInfoNombre.Text = "OTRO")
            Abrir(fichero)
            Assert.Contains(mvarCadenaTraduccion(416), Mensajes)
            Assert.Equal("FAROMF20", EnUI(Function() fInformacion.txtInfoNombre.Text))
        Finally
            Dispositivo.Familia(1)
        End Try
    End Sub

    <Fact>
    Public Sub AbrirFicheroCifrado_PasaPorDescifrarYRellena()
        ' The program's own encoding side makes the file; opening it must give the same values.
        Dim texto As String = "NomBaliza}#{txtInfoNombre;;CIFRADO@@txtInfoAton;;" & vbCrLf
        ' The private encoder is invoked through reflection on the UI thread, so the file is made
        ' the way the program makes it and not by a copy of its logic.
        Dim cifrado As String = EnUI(Function() CStr(GetType(frmMain).GetMethod("CifrarFicheroConfiguracion", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Programa(), {texto})))
        Assert.StartsWith("#m2025#", cifrado)
        Dim fichero As String = IO.Path.Combine(carpeta, "cifrado.msm")
        IO.File.WriteAllText(fichero, cifrado)

        Abrir(fichero)
        Assert.Contains(mvarCadenaTraduccion(416), Mensajes)
        Assert.Equal("CIFRADO", EnUI(Function() fInformacion.txtInfoNombre.Text))
    End Sub

    <Fact>
    Public Sub AbrirFicheroSbd_RellenaYDaElInforme()
        ' A "#360" frame of IES 230 (the beacon's name), its CRC put by the program's CalcularCRC16.
        Dim trama(27) As Byte
        Text.Encoding.ASCII.GetBytes("#360").CopyTo(trama, 0)
        trama(9) = 230
        Text.Encoding.ASCII.GetBytes("SBDFARO        ").CopyTo(trama, 11)
        ' Without this call the frame fails its checksum, as the unsigned copy in
        ' FicherosMalos_DanSuMensaje shows.
        ModComun.CalcularCRC16(trama, trama.Length - 3, True)
        Dim fichero As String = IO.Path.Combine(carpeta, "mensaje.sbd")
        IO.File.WriteAllBytes(fichero, trama)

        ' Type 1 goes to Contestar with the path; the non-SBD opens leave it at -1.
        Abrir(fichero, 1)
        Assert.Contains(Mensajes, Function(m) m.StartsWith("Resultado del procesado del fichero SBD") AndAlso m.Contains(mvarCadenaTraduccion(0) & ": OK"))
        ' The name was padded with spaces to 15 characters, so it is trimmed before the compare.
        Assert.Equal("SBDFARO", EnUI(Function() fInformacion.txtInfoNombre.Text.Trim()))
    End Sub

    ''' <summary>
    ''' An MF20 message of three "#MF2" replies, the name (IES 230), the photocell block (address 81, night 10 lx
    ''' and day 30 lx at bytes 16-19) and the 18 bytes of address 21013 (date and ATON) that the SBD export's
    ''' option 12 reads, opened in the MF20 family: the splitter finds each frame by its header.
    ''' </summary>
    <Fact>
    Public Sub AbrirFicheroSbdMF20DeVariasTramas_DaElInformeDeCadaUna()
        ' t has 13 + n bytes and holds its own length at byte 4. For example, 21013 is split into
        ' 82 and 21, because 21013 \ 256 = 82 and 21013 Mod 256 = 21. At most 33 bytes are made
        ' here, so the length fits in one byte.
        Dim trama = Function(direccion As Integer, datos As Byte()) As Byte()
                        Dim t(12 + datos.Length) As Byte
                        Text.Encoding.ASCII.GetBytes("#MF2").CopyTo(t, 0)
                        t(4) = t.Length
                        t(8) = direccion \ 256 : t(9) = direccion Mod 256
                        datos.CopyTo(t, 11)
                        ModComun.CalcularCRC16(t, t.Length - 3, True)
                        Return t
                    End Function
        Dim fotocelula(19) As Byte
        ' Each threshold is stored high byte first: the night threshold at 16 and 17, the day
        ' threshold at 18 and 19.
        fotocelula(17) = ModControles.vLuxToDato(10) Mod 256 : fotocelula(16) = ModControles.vLuxToDato(10) \ 256
        fotocelula(19) = ModControles.vLuxToDato(30) Mod 256 : fotocelula(18) = ModControles.vLuxToDato(30) \ 256
        Dim fichero As String = IO.Path.Combine(carpeta, "mf20.sbd")
        Dim aton As Byte() = New Byte() {15, 6, 26}.Concat(Text.Encoding.ASCII.GetBytes("ATONMF20       ")).ToArray()
        ' The three frames are joined with nothing between them, so the file can only be split by
        ' finding each "#MF2" header.
        IO.File.WriteAllBytes(fichero, trama(230, Text.Encoding.ASCII.GetBytes("SBDMF20        ")).Concat(trama(81, fotocelula)).Concat(trama(21013, aton)).ToArray())
        ' The family is switched after the file is written, because the test opens the file in the
        ' MF20 family.
        Dispositivo.Familia(4)
        Try
            Abrir(fichero, 1)
            Assert.Contains(Mensajes, Function(m) m.StartsWith("Resultado del procesado del fichero SBD") AndAlso m.Contains(mvarCadenaTraduccion(0) & ": OK") AndAlso m.Contains(mvarCadenaTraduccion(144) & ": OK"))
            Assert.Equal("SBDMF20", EnUI(Function() fInformacion.txtInfoNombre.Text.Trim()))
            ' Night 10 can only come from bytes 16 and 17 of the photocell frame, because the file
            ' holds no other source for it.
            Assert.Equal(10D, EnUI(Function() fFotocelula.nudFotoUmbralNoche.Value))
            Assert.Contains(Mensajes, Function(m) m.Contains("PROTOCOLO CFG V6: OK"))
            Assert.Equal("ATONMF20", EnUI(Function() fInformacion.txtInfoAton.Text.Trim()))
        Finally
            ' This goes back to family 1 even when an assert fails, so the next tests start in the
            ' 360 family.
            Dispositivo.Familia(1)
        End Try
    End Sub

    <Fact>
    Public Sub FicherosMalos_DanSuMensaje()
        ' A text that is no configuration, and an SBD frame whose checksum fails (answered No).
        Dim malo As String = IO.Path.Combine(carpeta, "malo.msm")
        ' This is plain text with no section markers, and text 569 is the message the open gives
        ' for it.
        IO.File.WriteAllText(malo, "esto no es una configuración")
        Abrir(malo)
        Assert.Contains(mvarCadenaTraduccion(569), Mensajes)

        ' This is the same frame as the good one, but with no name and no CalcularCRC16, so its
        ' checksum cannot match.
        Dim trama(27) As Byte
        Text.Encoding.ASCII.GetBytes("#360").CopyTo(trama, 0)
        trama(9) = 230
        Dim sbd As String = IO.Path.Combine(carpeta, "malo.sbd")
        IO.File.WriteAllBytes(sbd, trama)
        ' A checksum failure asks a Yes/No question. No is answered here, and the Finally block
        ' puts Yes back even if Abrir throws.
        RespuestaSiNo = MsgBoxResult.No
        Try
            Abrir(sbd, 1)
        Finally
            RespuestaSiNo = MsgBoxResult.Yes
        End Try
        Assert.Contains(Mensajes, Function(m) m.StartsWith("Checksum error!"))
        Assert.Contains(Mensajes, Function(m) m.Contains("- Checksum error!"))

        ' An SBD file with no frame the program knows: none found (677).
        Dim ajeno As String = IO.Path.Combine(carpeta, "ajeno.sbd")
        ' Twenty 'X' bytes hold neither "#360" nor "#MF2". Assert.Equal checks that 677 is the
        ' only message.
        IO.File.WriteAllBytes(ajeno, Text.Encoding.ASCII.GetBytes(New String("X"c, 20)))
        Abrir(ajeno, 1)
        Assert.Equal({mvarCadenaTraduccion(677)}, Mensajes)
    End Sub

    <Fact>
    Public Sub CambiarIdioma_CargaElFicheroYLoGuarda()
        Dim main As frmMain = Programa()
        Dim antes As String = EnUI(Function() main.cmbIdiomas.Text)
        Try
            EnUI(Sub()
                     ' The list must hold exactly ENG and ESP, in that order, so picking the other
                     ' one is always possible.
                     Assert.Equal({"ENG", "ESP"}, DirectCast(main.cmbIdiomas.DataSource, List(Of String)).ToArray())
                     main.cmbIdiomas.SelectedItem = If(antes = "ENG", "ESP", "ENG")
                 End Sub)
            Dim otro As String = If(antes = "ENG", "ESP", "ENG")
            ' Text n is line n, counted from 0, of the chosen language's .lng file read as UTF-8.
            ' So text 414 must equal lines(414) once the language has changed.
            Dim lineas As String() = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "lng", otro & ".lng"), Text.Encoding.UTF8)
            Assert.Equal(otro, MySettings.Idioma)
            Assert.Equal(lineas(414), mvarCadenaTraduccion(414))
        Finally
            ' The original language is restored in Finally, and the check after it shows the
            ' setting follows it back.
            EnUI(Sub() main.cmbIdiomas.SelectedItem = antes)
        End Try
        Assert.Equal(antes, MySettings.Idioma)
    End Sub

    <Fact>
    Public Sub LinkPuertos_ListaLosPuertosSerie()
        EnUI(Sub()
                 Dim main As frmMain = Programa()
                 main.lnkPuertos.Visible = True
                 ' LinkLabel has no public way to click a link, so its protected OnLinkClicked is
                 ' invoked for the first link.
                 GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.lnkPuertos, {New LinkLabelLinkClickedEventArgs(main.lnkPuertos.Links(0))})
                 Assert.True(main.cmbListaPuertos2.Visible)
                 ' The list must show the machine's serial port names in the same order. On a
                 ' machine with none, both are empty.
                 Assert.Equal(My.Computer.Ports.SerialPortNames.ToArray(), main.cmbListaPuertos2.Items.Cast(Of String).ToArray())
                 main.lnkPuertos.Visible = False
                 main.cmbListaPuertos2.Visible = False
             End Sub)
    End Sub

    <Fact>
    Public Sub AcercaDe_YNotasDeVersion_MuestranLaVersion()
        ' Responder fills this while the About box blocks the click, and then closes the box.
        AcercaDe = Nothing
        EnUI(Sub() Programa().btnAyuda.PerformClick())
        Assert.Equal(CTE_VERSION, AcercaDe)

        ' Outside TELSAREX mode the version link opens the same About box.
        AcercaDe = Nothing
        EnUI(Sub()
                 Dim main As frmMain = Programa()
                 mvarModoUsuario = MODO_USUARIO.BASICO
                 ' The version link is clicked in basic mode, outside TELSAREX mode.
                 GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.lnkVersionSw, {New LinkLabelLinkClickedEventArgs(main.lnkVersionSw.Links(0))})
             End Sub)
        Assert.Equal(CTE_VERSION, AcercaDe)
    End Sub

    <Fact>
    Public Sub ModoPro_SeMuestraTrasLaClaveYSeQuitaConOtroDobleClic()
        Dim main As frmMain = Programa()
        ' OnDoubleClick is protected, so it is raised through reflection. The lambda is only
        ' called inside EnUI.
        Dim dobleClic = Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.picLogoTelsarex, {EventArgs.Empty})
        ' A wrong password writes TipoUsuario, as the check at 380 shows, so the saved value is
        ' put back and saved in Finally.
        Dim tipoGuardado As Integer = MySettings.TipoUsuario
        Try
            EnUI(Sub()
                     ' Behind the check: the state it sets after a right password, then what it runs.
                     mvarModoUsuario = MODO_USUARIO.TELSAREX
                     ' This runs the private method the password check runs on success, so no real
                     ' password is needed in the test.
                     GetType(frmMain).GetMethod("Habilitar_Configuracion_PRO", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, Nothing)
                     ' The Telemandos page is opened so its backup button exists and its
                     ' visibility can be checked.
                     main.btnTelemandos.PerformClick()
                     Assert.True(main.btnConfiguracion.Visible)
                     Assert.True(fTelemandos.btnTelemandoCrearRespaldo.Visible)
                     ' While btnConfiguracion is visible, pnlPuerto sits 1 pixel below it. Once
                     ' the button is hidden, pnlPuerto moves up to the button's Top.
                     Assert.Equal(main.btnConfiguracion.Bottom + 1, main.pnlPuerto.Top)

                     ' A double-click in PRO mode goes back to the basic mode and hides them.
                     dobleClic()
                     Assert.Equal(MODO_USUARIO.BASICO, mvarModoUsuario)
                     Assert.False(main.btnConfiguracion.Visible)
                     Assert.False(fTelemandos.btnTelemandoCrearRespaldo.Visible)
                     Assert.Equal(main.btnConfiguracion.Top, main.pnlPuerto.Top)
                 End Sub)

            ' In the basic mode the double-click asks the password; a wrong one changes nothing.
            TextoInputBox = "no es la clave"
            EnUI(Sub()
                     dobleClic()
                     Assert.Equal(MODO_USUARIO.BASICO, mvarModoUsuario)
                     Assert.False(main.btnConfiguracion.Visible)
                     Assert.Equal(CInt(MODO_USUARIO.BASICO), MySettings.TipoUsuario)
                 End Sub)
        Finally
            ' This runs even when an assert fails, so a later test never starts with a user type
            ' this one left behind.
            MySettings.TipoUsuario = tipoGuardado
            MySettings.Save()
        End Try
    End Sub

End Class
