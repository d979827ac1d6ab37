''' <summary>
''' The PRO page (frmConfiguracion), the console (frmConsola) and frmInformacion's MQTT publish.
''' The PRO page is reached behind the logo password (RitmosTests.EnModoPro), in the family the test
''' asks for (the 360 by default), then the page's menu button; the 360 is given back afterwards.
''' </summary>
Public Class ConfiguracionTests

    ''' <summary>
    ''' Runs an action against the PRO page of the given family. It switches the family first, then
    ''' gives any queued table load time to finish and re-enables the buttons. Next it enters PRO
    ''' mode and clicks the main window's configuration button on the UI thread. Finally it hands
    ''' the form held in fConfiguracion to the action. The action itself runs off the UI thread, so
    ''' each action wraps its control access in EnUI. The MF20 tests pass 4; all others use the
    ''' default 1.
    ''' </summary>
    Private Shared Sub EnPaginaPro(accion As Action(Of frmConfiguracion), Optional familia As Integer = 1)
        Dim main As frmMain = Programa()
        ' The family is switched before PRO mode is entered, so the page the button opens is built
        ' for that family.
        Dispositivo.Familia(familia)
        ' A rhythm-table load queued by an earlier family switch or read (frmRitmos.RellenarGridRitmos.vb
        ' RellenarGridRitmos_ConFormateo) gives the buttons back the state it found, which may be
        ' "off" while another action ran: let it end, then enable them as every finished action does.
        Threading.Thread.Sleep(300)
        ' DoEvents runs inside the UI callback so that the queued load processes its pending
        ' messages there. Enabling the buttons must come after it: enabled earlier, the load's
        ' restore would switch them back off.
        EnUI(Sub()
                 Application.DoEvents()
                 HabilitarBotones(True)
             End Sub)
        ' The Finally puts family 1 back even when an assertion inside the action throws. Every
        ' later test that relies on the default then starts from the 360.
        Try
            RitmosTests.EnModoPro(Sub()
                                      ' Only the click is marshalled to the UI thread. The action
                                      ' runs on the test thread and receives the form reference
                                      ' held in fConfiguracion.
                                      EnUI(Sub() main.btnConfiguracion.PerformClick())
                                      accion(fConfiguracion)
                                  End Sub)
        Finally
            Dispositivo.Familia(1)
        End Try
    End Sub

    ''' <summary>Body M, red, divergence 10: a row of the shipped intensity table (75 cd).</summary>
    Private Shared Sub CuerpoM(f As frmConfiguracion)
        ' Index 2 of the colour list is red, as the name list in the colour test shows. Index 2 of
        ' the body list is M, as the body test's assertions on txtMainPaneles show.
        f.cmbConfProColor.SelectedIndex = 2
        ' SelectedItem is matched by value, so the divergence list is expected to hold the string
        ' "10".
        f.cmbConfProDivergencia.SelectedItem = "10"
        f.cmbConfProPanelesSolares.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Opens the note panel, saves a note to the connected device and clears the box. It then reads
    ''' the note back and expects the same text.
    ''' </summary>
    <Fact>
    Public Sub LaNotaInternaSeGrabaYSeLeeDeLaBaliza()
        EnPaginaPro(Sub(f)
                        ' The connection is opened inside the action, after the page is shown. The
                        ' Finally below closes it so no later test inherits it.
                        Dispositivo.Conectar("360", 18310)
                        Try
                            EnUI(Sub()
                                     f.btnConfNotaInfo.PerformClick()
                                     Assert.True(f.pnlConfNotaInterna.Visible)
                                     f.txtConfNota.Text = "Faro de la bocana, revisado"
                                     ' Mensajes is cleared just before the save, so the Contains
                                     ' check only sees messages raised by that click.
                                     Mensajes.Clear()
                                     f.btnConfGrabarNota.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(422), Mensajes)
                                     ' Emptying the box before the read proves the text that
                                     ' follows came from the device, not from what was typed. The
                                     ' comparison trims the read text, so only leading or trailing
                                     ' spaces may differ.
                                     f.txtConfNota.Text = ""
                                     f.btnConfLeerNota.PerformClick()
                                     Assert.Equal("Faro de la bocana, revisado", f.txtConfNota.Text.Trim())
                                     ' Closes the note panel so the page is left as it was opened.
                                     f.btnCerrar2.PerformClick()
                                 End Sub)
                        Finally
                            Dispositivo.Desconectar()
                        End Try
                    End Sub)
    End Sub

    ''' <summary>
    ''' Asks the device for its battery type and checks both the stored code and the label text
    ''' built from it.
    ''' </summary>
    <Fact>
    Public Sub ElTipoDeBateriaSeLeeDeLaBaliza()
        EnPaginaPro(Sub(f)
                        Dispositivo.Conectar("360", 18311)
                        Try
                            EnUI(Sub()
                                     ' Seeding -1 makes the later assertion of 0 prove that the
                                     ' click wrote the value. A leftover value would not pass.
                                     ' Code 0 is shown as "Indeterminada".
                                     mvarTipoBateriaHw = -1
                                     f.btnTipoBateria.PerformClick()
                                     Assert.Equal(0, mvarTipoBateriaHw)
                                     Assert.Equal("BATERIA: Indeterminada", f.lblTipoBateria.Text)
                                 End Sub)
                        Finally
                            Dispositivo.Desconectar()
                        End Try
                    End Sub)
    End Sub

    ''' <summary>
    ''' The PRO write goes to the stand-in's memory and the main read brings it back onto the page,
    ''' and onto frmInformacion (the model name), in blue, whose Io the table's own rows give. The rhythms are not
    ''' verified, so the program asks whether to go on (answered Yes). The main window's write that follows, in the
    ''' PRO mode, puts the AIS battery limit and the impact sensor where the read takes them, beside the Io min.
    ''' </summary>
    <Fact>
    Public Sub LaConfiguracionProSeEscribeYSeLeeDeVuelta()
        ' Writes a PRO configuration, then writes the main window's settings. It empties every
        ' field it set and reads the device back, expecting each value to return.
        EnPaginaPro(Sub(f)
                        Dispositivo.Conectar("360", 18312)
                        Try
                            ' Declared outside the UI lambdas so the Io min seen before the write
                            ' can be compared after the read in the second block.
                            Dim ioMinima As String = Nothing
                            EnUI(Sub()
                                     ' The first read loads the device's current values onto the
                                     ' page before the body and colour are changed.
                                     Programa().btnLeerBaliza.PerformClick()
                                     CuerpoM(f)
                                     ' CuerpoM sets red, then colour index 4 (blue) replaces it.
                                     ' The Io max expected for body M at 10 degrees in blue is 50.
                                     f.cmbConfProColor.SelectedIndex = 4
                                     Assert.Equal("50", f.lblIoMaxima.Text)
                                     ioMinima = f.lblIoMinima.Text
                                     Mensajes.Clear()
                                     f.btnConfigProEscribirBaliza.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(406), Mensajes)
                                 End Sub)
                            ' Called on the test thread between the two UI blocks, after the PRO
                            ' write and before the main window's write.
                            Dispositivo.ConfiguracionEscribible()
                            EnUI(Sub()
                                     fComunicacion.nudProBateriaAIS.Value = 11.5D
                                     fComunicacion.chkComSensores_Impacto.Checked = True
                                     Mensajes.Clear()
                                     Programa().btnEscribirBaliza.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(422), Mensajes)
                                     ' The AIS limit goes back to its minimum, the sensor is
                                     ' unchecked, and Io min and the three combos are emptied or
                                     ' set to index 0. Only the read that follows can restore the
                                     ' expected values.
                                     fComunicacion.nudProBateriaAIS.Value = fComunicacion.nudProBateriaAIS.Minimum
                                     fComunicacion.chkComSensores_Impacto.Checked = False
                                     f.lblIoMinima.Text = ""
                                     f.cmbConfProPanelesSolares.SelectedIndex = 0
                                     f.cmbConfProDivergencia.SelectedIndex = 0
                                     f.cmbConfProColor.SelectedIndex = 0
                                     Programa().btnLeerBaliza.PerformClick()
                                     ' Worked expectation: body M, divergence 10, colour index 4
                                     ' and Io max 50 give "M/10/4/50".
                                     Assert.Equal("M/10/4/50", f.cmbConfProPanelesSolares.Text & "/" & f.cmbConfProDivergencia.Text & "/" & f.cmbConfProColor.SelectedIndex & "/" & f.lblIoMaxima.Text)
                                     ' Io min must equal what the page showed before the write, so
                                     ' the write and read leave it unchanged. The AIS limit must
                                     ' return as 11.5 and the impact sensor as checked.
                                     Assert.Equal(ioMinima & "/11.5/True", f.lblIoMinima.Text & "/" & fComunicacion.nudProBateriaAIS.Value & "/" & fComunicacion.chkComSensores_Impacto.Checked)
                                     Assert.Equal("M", fInformacion.txtInfoRefModSolar.Text)
                                 End Sub)
                        Finally
                            Dispositivo.Desconectar()
                        End Try
                    End Sub)
    End Sub

    ''' <summary>
    ''' The MF20's PRO write (MBL160, yellow, level 2): the Control-LED value the intensity table gives passes
    ''' the page's check, goes to the MF20 stand-in and the main read brings the body, colour and level back,
    ''' and the status refresh keeps them.
    ''' </summary>
    <Fact>
    Public Sub LaConfiguracionProMF20SeEscribeYSeLeeDeVuelta()
        ' Family 4 selects the MF20 for this test. ConfiguracionEscribible is called before any UI
        ' step.
        EnPaginaPro(Sub(f)
                        Dispositivo.Conectar("MF20", 19401)
                        Try
                            Dispositivo.ConfiguracionEscribible()
                            EnUI(Sub()
                                     ' Every body of the list, at the divergence and level its choice lands on (MBL160 keeps 12, which
                                     ' the list draws black), in yellow until a body turns it white: its own Io max, no 485. The sector
                                     ' bodies show theirs per sector; their choice sets the colour before the divergence (frmConfiguracion.PanelesSolaresColor.vb),
                                     ' so MBL400S, chosen from MCL400P at 2 degrees, first looks 2 degrees up (485), then its own 5.
                                     f.cmbConfProPanelesSolares.SelectedItem = "MBL160"
                                     ' Index 3 is yellow, per the colour name list. Setting it
                                     ' before divergence 12 lets the loop start from yellow.
                                     f.cmbConfProColor.SelectedIndex = 3
                                     Mensajes.Clear()
                                     f.cmbConfProDivergencia.SelectedItem = "12"
                                     ' Walks every body in the list's data source. Each selection
                                     ' may change colour, divergence and level, so the Io label is
                                     ' read after each one.
                                     For Each cuerpo As String In CType(f.cmbConfProPanelesSolares.DataSource, List(Of String))
                                         f.cmbConfProPanelesSolares.SelectedItem = cuerpo
                                         ' Colour indexes below 4 read the page's Io max. Index 4
                                         ' and above read the white sector's Io max label instead.
                                         Dim io As String = If(f.cmbConfProColor.SelectedIndex < 4, f.lblIoMaxima.Text, f.lblSecIoMaxBlanco.Text)
                                         ' Io must not be "0". Message 485 is tolerated only once
                                         ' the colour index has reached 4 or more. The failure
                                         ' text names the body, divergence and level for the case
                                         ' that failed.
                                         Assert.True(io <> "0" AndAlso (f.cmbConfProColor.SelectedIndex >= 4 OrElse Not Mensajes.Contains(mvarCadenaTraduccion(485))), cuerpo & " " & f.cmbConfProDivergencia.Text & " " & f.nudConfNivel.Value & ": " & io)
                                         ' Cleared on each pass, so a 485 raised by one body is
                                         ' never charged to the next.
                                         Mensajes.Clear()
                                     Next
                                     f.cmbConfProPanelesSolares.SelectedItem = "MBL160"
                                     f.cmbConfProColor.SelectedIndex = 3
                                     f.cmbConfProDivergencia.SelectedItem = "5"
                                     ' Final write: MBL160, yellow (3), divergence 5, level 2.
                                     f.nudConfNivel.Value = 2
                                     Mensajes.Clear()
                                     f.btnConfigProEscribirBaliza.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(406), Mensajes)
                                     ' The body, colour and Control-LED box are overwritten after
                                     ' the write, so the read must bring the written values back.
                                     f.cmbConfProPanelesSolares.SelectedItem = "MBL400C"
                                     f.cmbConfProColor.SelectedIndex = 0
                                     f.txtProMF20ControlLED.Text = ""
                                     Programa().btnLeerBaliza.PerformClick()
                                     ' Expected after the read: body MBL160, colour 3, level 2,
                                     ' and the Control-LED box holding "In".
                                     Assert.Equal("MBL160/3/2/In", f.cmbConfProPanelesSolares.Text & "/" & f.cmbConfProColor.SelectedIndex & "/" & f.nudConfNivel.Value & "/" & f.txtProMF20ControlLED.Text)
                                     ' The status refresh repeats the body, colour, divergence and level the beacon holds.
                                     Mensajes.Clear()
                                     Programa().btnRefrescarEstado.PerformClick()
                                     ' Comparing with a one-element array requires exactly one
                                     ' message, number 446, and nothing else from the refresh.
                                     Assert.Equal({mvarCadenaTraduccion(446)}, Mensajes)
                                     ' The refresh must leave body MBL160, colour 3, divergence 5
                                     ' and level 2 as the write set them.
                                     Assert.Equal("MBL160/3/5/2", f.cmbConfProPanelesSolares.Text & "/" & f.cmbConfProColor.SelectedIndex & "/" & f.cmbConfProDivergencia.Text & "/" & f.nudConfNivel.Value)
                                 End Sub)
                        Finally
                            Dispositivo.Desconectar()
                        End Try
                    End Sub, 4)
    End Sub

    <Fact>
    Public Sub LasTablasDeCalculoSeEscribenEnLaBaliza()
        ' Sends the calculation tables to the connected device. It expects exactly two messages in
        ' order: 407 then 409.
        EnPaginaPro(Sub(f)
                        Dispositivo.Conectar("360", 18313)
                        Try
                            EnUI(Sub()
                                     Mensajes.Clear()
                                     f.btnConfGrabarFicheros.PerformClick()
                                     Assert.Equal({mvarCadenaTraduccion(407), mvarCadenaTraduccion(409)}, Mensajes)
                                 End Sub)
                        Finally
                            Dispositivo.Desconectar()
                        End Try
                    End Sub)
    End Sub

    ''' <summary>
    ''' The HW-LED list is the data folder's sub-folders; choosing one points the tables at it and
    ''' recomputes the intensity limits from them.
    ''' </summary>
    <Fact>
    Public Sub ElegirHwLedCargaLasTablasDeSuCarpeta()
        ' Needs no device connection. The HW-LED list must hold exactly one folder, and choosing
        ' it must repoint the data path and recompute Io for the CuerpoM row.
        EnPaginaPro(Sub(f)
                        EnUI(Sub()
                                 Assert.Equal({"HWLED_1"}, f.lstHwLed)
                                 CuerpoM(f)
                                 ' Deselecting first, and planting "0" as Io max, makes
                                 ' re-selecting index 0 a real change. The 75 then comes from the
                                 ' recomputation, not from a stale label.
                                 f.cmbConfProHwLed.SelectedIndex = -1
                                 f.lblIoMaxima.Text = "0"
                                 f.cmbConfProHwLed.SelectedIndex = 0
                                 ' The data path becomes the container path plus the folder name
                                 ' and a trailing backslash.
                                 Assert.Equal(mvarRutaDatosContenedor & "HWLED_1\", mvarRutaDatos)
                                 ' Body M, red, divergence 10 gives Io max 75 and Io min 2 from
                                 ' this folder's tables.
                                 Assert.Equal("75", f.lblIoMaxima.Text)
                                 Assert.Equal("2", f.lblIoMinima.Text)
                             End Sub)
                    End Sub)
    End Sub

    ''' <summary>The console shows the frames sent, pauses, clears and takes a log path.</summary>
    <Fact>
    Public Sub LaConsolaMuestraLasTramasSePausaSeBorraYGuardaElLog()
        ' A unique temporary name for the log path offered to the console's save dialog.
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "conf_" & Guid.NewGuid().ToString("N") & ".log")
        EnPaginaPro(Sub(f)
                        Dispositivo.Conectar("360", 18314)
                        Try
                            EnUI(Sub()
                                     f.btnShowConsola.PerformClick()
                                     f.btnShowConsola.PerformClick()
                                     ' After the two clicks exactly one console form must be open.
                                     ' Single throws if there are none or several.
                                     Dim c As frmConsola = Application.OpenForms.OfType(Of frmConsola).Single()
                                     ' The battery query sends a frame, which the console must
                                     ' echo with a "TX #" line.
                                     f.btnTipoBateria.PerformClick()
                                     Assert.Contains("TX #", c.rtbConsola.Text)
                                     ' Pause toggles: the first click sets the title to "Pause",
                                     ' the second restores "Console".
                                     c.btnpause.PerformClick()
                                     Assert.Equal("Pause", c.lblTitulo.Text)
                                     c.btnpause.PerformClick()
                                     Assert.Equal("Console", c.lblTitulo.Text)
                                     c.btnBorrarTexto.PerformClick()
                                     Assert.Equal("", c.rtbConsola.Text)
                                     Mensajes.Clear()
                                     ' The dialog answer is queued before the checkbox is ticked,
                                     ' so the dialog the tick opens receives fichero.
                                     ResponderDialogo(fichero)
                                     c.chkGuardarLog.Checked = True
                                     Assert.True(SAVE_FILE_LOG)
                                     Assert.Contains("El Log se guardará en: " & fichero, Mensajes)
                                     ' Unticking and closing the console leave no open console for
                                     ' later tests. The Empty check confirms that the close
                                     ' removed the form.
                                     c.chkGuardarLog.Checked = False
                                     c.btnCerrar2.PerformClick()
                                     Assert.Empty(Application.OpenForms.OfType(Of frmConsola))
                                 End Sub)
                        Finally
                            Dispositivo.Desconectar()
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub EscribirSinCuerpoDaSuMensaje()
        ' With no body selected, the PRO write must stop with message 399. The original body index
        ' is saved so it can be restored afterwards.
        EnPaginaPro(Sub(f)
                        EnUI(Sub()
                                 Dim cuerpo As Integer = f.cmbConfProPanelesSolares.SelectedIndex
                                 f.cmbConfProPanelesSolares.SelectedIndex = -1
                                 Mensajes.Clear()
                                 f.btnConfigProEscribirBaliza.PerformClick()
                                 Assert.Contains(mvarCadenaTraduccion(399), Mensajes)
                                 f.cmbConfProPanelesSolares.SelectedIndex = cuerpo
                             End Sub)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ElPerfilProSeGuardaYSeCarga()
        ' Saves the PRO profile to a temporary file, resets the three combos and loads the file
        ' back. The displayed texts must match.
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "conf_" & Guid.NewGuid().ToString("N") & ".msm_pro")
        Try
            EnPaginaPro(Sub(f)
                            EnUI(Sub()
                                     f.cmbConfProPanelesSolares.SelectedIndex = 2
                                     f.cmbConfProColor.SelectedIndex = 1
                                     f.cmbConfProDivergencia.SelectedIndex = 3
                                     ' The expected string is taken from the combos' displayed
                                     ' text, so it follows whatever names the lists show in the
                                     ' current language.
                                     Dim esperado As String = f.cmbConfProPanelesSolares.Text & "/" & f.cmbConfProColor.Text & "/" & f.cmbConfProDivergencia.Text
                                     Mensajes.Clear()
                                     ResponderDialogo(fichero)
                                     f.btnEscribirFicheroPro.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(414), Mensajes)
                                     ' Resetting to index 0 means the later equality can only hold
                                     ' if the load restored the saved selections.
                                     f.cmbConfProPanelesSolares.SelectedIndex = 0
                                     f.cmbConfProColor.SelectedIndex = 0
                                     f.cmbConfProDivergencia.SelectedIndex = 0
                                     Mensajes.Clear()
                                     ResponderDialogo(fichero)
                                     f.btnLeerFicheroPro.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(416), Mensajes)
                                     Assert.Equal(esperado, f.cmbConfProPanelesSolares.Text & "/" & f.cmbConfProColor.Text & "/" & f.cmbConfProDivergencia.Text)
                                 End Sub)
                        End Sub)
        Finally
            ' The Finally removes the file even when an assertion fails. File.Delete does not
            ' throw when the file is absent.
            IO.File.Delete(fichero)
        End Try
    End Sub

    ''' <summary>
    ''' The colours in the order Actualizar_ImagenColor gives their icons: each shows its own name and takes its Io from
    ''' its own rows of the intensity table (body S, 5 degrees), Io max and min. The main
    ''' window's file keeps the colour by its name (frmMain.FicheroConfiguracion.vb:73), so one saved with blue reopens with blue.
    ''' </summary>
    <Fact>
    Public Sub CadaColorMuestraSuNombreTomaSusFilasYVuelveDelFichero()
        ' Steps through all six colours on body S at 5 degrees and checks name, Io max and Io min.
        ' It then saves the main window's file with blue and reloads it over red.
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "conf_" & Guid.NewGuid().ToString("N") & ".telsarex")
        Try
            EnPaginaPro(Sub(f)
                            EnUI(Sub()
                                     Dim main As frmMain = Programa()
                                     ' The expected names follow the program's current language:
                                     ' Spanish when mvarIdiomaActual is "ESP", English otherwise.
                                     Dim nombres = If(mvarIdiomaActual = "ESP", {"Blanco", "Verde", "Rojo", "Amarillo", "Azul", "Naufragio"}, {"White", "Green", "Red", "Yellow", "Blue", "Shipwreck"})
                                     f.cmbConfProPanelesSolares.SelectedIndex = 0
                                     f.cmbConfProDivergencia.SelectedItem = "5"
                                     For c = 0 To 5
                                         f.cmbConfProColor.SelectedIndex = c
                                         ' Each colour index picks its triple from the parallel
                                         ' arrays. For example, c = 4 expects "Azul/50/1" in
                                         ' Spanish, and c = 5 expects "Naufragio/120/3".
                                         Assert.Equal(nombres(c) & "/" & {150, 90, 75, 60, 50, 120}(c) & "/" & {3, 2, 2, 2, 1, 3}(c), main.txtMainColor.Text & "/" & f.lblIoMaxima.Text & "/" & f.lblIoMinima.Text)
                                     Next
                                     f.cmbConfProColor.SelectedIndex = 4
                                     ' The day threshold is set 7 above the night threshold before
                                     ' the file is written.
                                     fFotocelula.nudFotoUmbralDia.Value = fFotocelula.nudFotoUmbralNoche.Value + 7
                                     Mensajes.Clear()
                                     ResponderDialogo(fichero)
                                     main.btnEscribirFichero.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(414), Mensajes)
                                     ' Red (2) is selected before the load, so reading 4
                                     ' afterwards proves the file restored blue.
                                     f.cmbConfProColor.SelectedIndex = 2
                                     ResponderDialogo(fichero)
                                     main.btnLeerFichero.PerformClick()
                                     Assert.Equal(4, f.cmbConfProColor.SelectedIndex)
                                 End Sub)
                        End Sub)
        Finally
            IO.File.Delete(fichero)
        End Try
    End Sub

    ''' <summary>
    ''' The read frames of two groups, then the write frame of the Iridium group (7, address 19341) built from the
    ''' Iridium page: SBDs a day at data byte 2, the station number high byte first at 31-32 and, in the PRO mode,
    ''' the SBD frequency and the end of service (year from 2000, month, day) at 33-36.
    ''' </summary>
    <Fact>
    Public Sub ExportarSbdEscribeElFicheroDeLosGruposMarcados()
        ' Exports read frames for two groups to one file, then a write frame for group 7 to a
        ' second file. Both files are deleted in the Finally.
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "conf_" & Guid.NewGuid().ToString("N") & ".sbd")
        Dim escritura As String = fichero.Replace(".sbd", "_w.sbd")
        Try
            EnPaginaPro(Sub(f)
                            EnUI(Sub()
                                     Dim grupos = CType(f.cmbConfProSbd.DataSource, List(Of String))
                                     f.rbtLeer.Checked = True
                                     f.cmbConfProSbd.CheckedItems.Clear()
                                     f.cmbConfProSbd.CheckedItems.Add(grupos(0))
                                     f.cmbConfProSbd.CheckedItems.Add(grupos(1))
                                     ' The message count is recomputed after the groups are
                                     ' checked. It then appears in parentheses on the export
                                     ' button: one message for these two read groups.
                                     f.CalcularNumMngSbdNecesarios()
                                     Assert.Equal(mvarCadenaTraduccion(737) & " (1)", f.btnExportarSBD.Text)
                                     Mensajes.Clear()
                                     ResponderDialogo(fichero)
                                     f.btnExportarSBD.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(414), Mensajes)
                                     ' The two read frames together take 26 bytes.
                                     Assert.Equal(26, IO.File.ReadAllBytes(fichero).Length)

                                     fIridium.nudIridiumCantidadSbdDia.Value = 5
                                     fIridium.nudIridiumNumEstacion.Value = 300
                                     fIridium.cmbIridiumFrecuenciaSbdDia.SelectedIndex = 2
                                     ' VB date literals are month/day/year, so this is 17 May
                                     ' 2031.
                                     fIridium.dtpIridium_FechaFinServicio.Value = #5/17/2031#
                                     f.rbtEscribir.Checked = True
                                     f.cmbConfProSbd.CheckedItems.Clear()
                                     ' Only group 7 is checked for the write export. Its frame is
                                     ' 50 bytes long.
                                     f.cmbConfProSbd.CheckedItems.Add(grupos(7))
                                     Mensajes.Clear()
                                     ResponderDialogo(escritura)
                                     f.btnExportarSBD.PerformClick()
                                     Assert.Contains(mvarCadenaTraduccion(414), Mensajes)
                                     Dim b As Byte() = IO.File.ReadAllBytes(escritura)
                                     Assert.Equal(50, b.Length)
                                     ' Data starts at byte 11, so data byte n is b(11 + n).
                                     ' Tracing the values: 5 SBDs a day lands at byte 2. Station
                                     ' 300 = 1 × 256 + 44, so bytes 31 and 32 hold 1 and 44.
                                     ' Frequency index 2 lands at byte 33. Year 2031 − 2000 = 31,
                                     ' month 5 and day 17 fill bytes 34 to 36.
                                     Assert.Equal({5, 1, 44, 2, 31, 5, 17}, {b(11 + 2), b(11 + 31), b(11 + 32), b(11 + 33), b(11 + 34), b(11 + 35), b(11 + 36)}.Select(Function(x) CInt(x)))
                                     f.cmbConfProSbd.CheckedItems.Clear()
                                 End Sub)
                        End Sub)
        Finally
            IO.File.Delete(fichero)
            IO.File.Delete(escritura)
        End Try
    End Sub

    ''' <summary>
    ''' The MF20 lists 17 SBD groups; the message count of write frames adds each checked group's
    ''' size, the four MF20-only groups (13-16) included: 97 + 71 + 31 + 43 + 49 + 20 = 311 bytes
    ''' for groups 11-16, two messages of up to 270 bytes.
    ''' </summary>
    <Fact>
    Public Sub LaCuentaDeMensajesSbdDeLaMF20IncluyeSusGruposPropios()
        ' Runs in family 4. It checks the MF20's 17 SBD groups and the message count for write
        ' frames of groups 11 to 16.
        EnPaginaPro(Sub(f)
                        EnUI(Sub()
                                 ' Uses fConfiguracion directly, the same reference EnPaginaPro
                                 ' passes in as f.
                                 Dim grupos = CType(fConfiguracion.cmbConfProSbd.DataSource, List(Of String))
                                 Assert.Equal(17, grupos.Count)
                                 fConfiguracion.rbtEscribir.Checked = True
                                 fConfiguracion.cmbConfProSbd.CheckedItems.Clear()
                                 For Each i As Integer In {11, 12, 13, 14, 15, 16}
                                     fConfiguracion.cmbConfProSbd.CheckedItems.Add(grupos(i))
                                 Next
                                 fConfiguracion.CalcularNumMngSbdNecesarios()
                                 ' 311 bytes at up to 270 per message needs two messages, because
                                 ' 311 exceeds 270. The button shows "(2)".
                                 Assert.Equal(mvarCadenaTraduccion(737) & " (2)", fConfiguracion.btnExportarSBD.Text)
                                 fConfiguracion.cmbConfProSbd.CheckedItems.Clear()
                             End Sub)
                    End Sub, 4)
    End Sub

    <Fact>
    Public Sub InformacionPublicaPorElEnlaceMqtt()
        Dim main As frmMain = Programa()
        Dim conf As String = IO.Path.Combine(IO.Path.GetTempPath(), "conf_mosquitto_" & Guid.NewGuid().ToString("N") & ".conf")
        IO.File.WriteAllText(conf, "listener 18315 127.0.0.1" & vbLf & "allow_anonymous true" & vbLf)
        Dim broker As Process = Process.Start(New ProcessStartInfo("mosquitto", "-c """ & conf & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        Dim recibido As New Threading.ManualResetEvent(False)
        Dim texto As String = Nothing
        Try
            ' Gives the broker half a second to open its listener before the client connects.
            Threading.Thread.Sleep(500)
            Dim oyente As New uPLibrary.Networking.M2Mqtt.MqttClient("127.0.0.1", 18315, False, Nothing, Nothing, uPLibrary.Networking.M2Mqtt.MqttSslProtocols.None)
            oyente.Connect("oyente-conf", "", "")
            ' The handler runs on the client's receive thread. It stores "topic=payload" and
            ' signals the event the test thread waits on.
            AddHandler oyente.MqttMsgPublishReceived, Sub(s, e)
                                                          texto = e.Topic & "=" & Text.Encoding.UTF8.GetString(e.Message)
                                                          recibido.Set()
                                                      End Sub
            ' The listener subscribes at QoS 0 to the exact topic the program is expected to
            ' publish to.
            oyente.Subscribe({"conf/prueba/pub"}, {0})
            EnUI(Sub()
                     ' Refills the port list, then selects its "MQTT" entry by position in the
                     ' data source.
                     RellenarComboComs_V2(main.cmbPuertos)
                     main.cmbPuertos.SelectedIndex = CType(main.cmbPuertos.DataSource, List(Of String)).IndexOf("MQTT")
                     main.txtMqttTopic.Text = "conf/prueba"
                     ' The MQTT strings are built after the topic base is set, so they include
                     ' "conf/prueba".
                     MontarCadenasMQTT()
                     main.txtConMQTT_Direccion.Text = "127.0.0.1"
                     main.nudConMQTT_Puerto.Value = 18315
                     Mensajes.Clear()
                     main.btnConMQTTConectar.PerformClick()
                     Assert.True(mvarConectadoxMQTT)
                     fInformacion.txtPrPublishOut.Text = "ping desde informacion"
                     ' The publish button stays hidden (Visible=False in the designer): its handler is called as a click would.
                     GetType(frmInformacion).GetMethod("BtnPrPublish_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fInformacion, {fInformacion.btnPrPublish, EventArgs.Empty})
                 End Sub)
            ' The wait runs on the test thread, outside EnUI, so the UI thread stays free while
            ' the message arrives. It fails after 5 seconds.
            Assert.True(recibido.WaitOne(5000))
            Assert.Equal("conf/prueba/pub=ping desde informacion", texto)
            oyente.Disconnect()
        Finally
            ' The connect button is clicked again only if still connected, ending the session
            ' before the broker process is killed and its config file deleted.
            EnUI(Sub()
                     If mvarConectadoxMQTT Then main.btnConMQTTConectar.PerformClick()
                 End Sub)
            broker.Kill()
            broker.WaitForExit()
            IO.File.Delete(conf)
        End Try
    End Sub

    <Fact>
    Public Sub ElegirCuerpoRenombraLaBalizaYLaPotenciaDeSectorSeSuma()
        EnPaginaPro(Sub(f)
                        EnUI(Sub()
                                 f.cmbConfProColor.SelectedIndex = 0
                                 f.cmbConfProDivergencia.SelectedItem = "8"
                                 ' With white at 8 degrees, body index 2 shows "M" on the main
                                 ' window and "(MCL)" on the page. Index 4 shows "MBL" on both.
                                 f.cmbConfProPanelesSolares.SelectedIndex = 2
                                 Assert.Equal("M", Programa().txtMainPaneles.Text)
                                 Assert.Equal("(MCL)", f.lblTipoBaliza.Text)
                                 f.cmbConfProPanelesSolares.SelectedIndex = 4
                                 Assert.Equal("MBL", Programa().txtMainPaneles.Text)
                                 Assert.Equal("(MBL)", f.lblTipoBaliza.Text)
                                 f.nudSecPotenciaLedBlanco.Value = 3
                                 ' A nominal power of exactly 3 shows that only the white sector's
                                 ' 3 contributes to the sum here. The power is set back to 0
                                 ' afterwards.
                                 Assert.Equal(3D, f.nudProPotenciaNominal.Value)
                                 f.nudSecPotenciaLedBlanco.Value = 0
                                 ' Every body of the list at 8 degrees, which the list draws black: its own Io max and min, no 485.
                                 Mensajes.Clear()
                                 For Each cuerpo As String In CType(f.cmbConfProPanelesSolares.DataSource, List(Of String))
                                     f.cmbConfProPanelesSolares.SelectedItem = cuerpo
                                     Assert.True(f.lblIoMaxima.Text <> "0" AndAlso f.lblIoMinima.Text <> "-1", cuerpo & ": " & f.lblIoMaxima.Text & "/" & f.lblIoMinima.Text)
                                 Next
                                 Assert.DoesNotContain(mvarCadenaTraduccion(485), Mensajes)
                                 ' Back to body index 0 so later tests start from the first body.
                                 f.cmbConfProPanelesSolares.SelectedIndex = 0
                             End Sub)
                    End Sub)
    End Sub

End Class
