''' <summary>
''' frmFotocelula and frmGPS: their settings written to the beacon stand-in with the configuration and read back,
''' through the configuration file routines (the ones frmMain's file buttons call) and in the PRO page's SBD export,
''' and the message each page gives for a bad input.
''' </summary>
Public Class FotocelulaGpsTests

    <Fact>
    Public Sub AjustesDeFotocelulaYGpsSeEscribenYSeLeenDeLaBaliza()
        Dim main As frmMain = Programa()
        Dispositivo.Conectar("360", 18410)
        Try
            EnUI(Sub() main.btnLeerBaliza.PerformClick())
            Dispositivo.ConfiguracionEscribible()
            EnUI(Sub()
                     fFotocelula.nudFotoRetardoFotocelula.Value = 7
                     fFotocelula.chkFotoHibernacion.Checked = True
                     fFotocelula.nudFotoOffsetSeguridad.Value = 12
                     fGPS.nudGpsRadioBorneoMaximo.Value = 321
                     fGPS.cmbGpsZonasHorarias.SelectedIndex = 3
                     ' Position typed on the GPS page (its boxes take input with monitoring on), the focus moving on after each box.
                     ' First a latitude at the pole with minutes: the write is refused with text 823 and the boxes turn orange.
                     main.btnGPS.PerformClick()
                     fGPS.chkGpsActivarSincro.Checked = True
                     fGPS.chkGpsActivarMonitoreo.Checked = True
                     ' Focus is moved into each box before typing and then on to the longitude
                     ' box. Leaving the latitude minutes this way is what makes its input be
                     ' taken, as moving to the next box would.
                     Dim Teclear = Sub(Grados As String, Minutos As String)
                                       Assert.True(fGPS.mskGpsLatTeoricaGrados.Focus())
                                       fGPS.mskGpsLatTeoricaGrados.Text = Grados
                                       Assert.True(fGPS.mskGpsLatTeoricaMinutos.Focus())
                                       fGPS.mskGpsLatTeoricaMinutos.Text = Minutos
                                       Assert.True(fGPS.mskGpsLonTeoricaMinutos.Focus())
                                   End Sub
                     ' 90 degrees with 30 minutes is past the pole, which is the case the write
                     ' must refuse with text 823.
                     Teclear("90", "30")
                     RespuestaSiNo = MsgBoxResult.Yes
                     Mensajes.Clear()
                     main.btnEscribirBaliza.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(823), Mensajes)
                     ' The absence of 422 shows the refusal stopped the write before any frame was
                     ' sent.
                     Assert.DoesNotContain(mvarCadenaTraduccion(422), Mensajes)
                     Assert.Equal(COLOR_TELSAREX_NARANJA, fGPS.mskGpsLatTeoricaMinutos.ForeColor)
                     ' The decimal separator is the culture's own, so 10.5 is parsed as ten and a
                     ' half in any locale.
                     Teclear("42", "10" & mvarNumberDecimalSeparator & "5")
                     Mensajes.Clear()
                     main.btnEscribirBaliza.PerformClick()
                     Assert.Contains(mvarCadenaTraduccion(422), Mensajes)
                     Assert.Equal(Color.Black, fGPS.mskGpsLatTeoricaMinutos.ForeColor)
                     fFotocelula.nudFotoRetardoFotocelula.Value = 1
                     fFotocelula.chkFotoHibernacion.Checked = False
                     fFotocelula.nudFotoOffsetSeguridad.Value = 0
                     fGPS.nudGpsRadioBorneoMaximo.Value = 100
                     fGPS.cmbGpsZonasHorarias.SelectedIndex = 0
                     fGPS.mskGpsLatTeoricaGrados.Value = 0
                     fGPS.mskGpsLatTeoricaMinutos.Value = 0
                     main.btnLeerBaliza.PerformClick()
                     Assert.Equal(7D, fFotocelula.nudFotoRetardoFotocelula.Value)
                     Assert.True(fFotocelula.chkFotoHibernacion.Checked)
                     Assert.Equal(12D, fFotocelula.nudFotoOffsetSeguridad.Value)
                     Assert.Equal(321D, fGPS.nudGpsRadioBorneoMaximo.Value)
                     Assert.Equal(3, fGPS.cmbGpsZonasHorarias.SelectedIndex)
                     Assert.Equal(42D, fGPS.mskGpsLatTeoricaGrados.Value)
                     Assert.Equal(10.5D, fGPS.mskGpsLatTeoricaMinutos.Value)
                 End Sub)
        Finally
            Dispositivo.Desconectar()
        End Try
    End Sub

    <Fact>
    Public Sub ExportarSbdDeEscrituraLlevaLosValoresDeFotocelulaYGps()
        Dim main As frmMain = Programa()
        ' The file name is unique so parallel or repeated runs do not read each other's output.
        ' Finally deletes the file.
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "tel2_" & Guid.NewGuid().ToString("N") & ".sbd")
        Try
            ' Behind the logo password, as its check does on success.
            RitmosTests.EnModoPro(Sub() EnUI(Sub()
                     main.btnConfiguracion.PerformClick()
                     fFotocelula.nudFotoUmbralDia.Value = 30
                     fFotocelula.nudFotoUmbralNoche.Value = 10
                     fFotocelula.nudFotoRetardoFotocelula.Value = 7
                     fGPS.nudGpsRadioBorneoMaximo.Value = 321
                     fGPS.cmbGpsZonasHorarias.SelectedIndex = 3
                     ' Only items 1 and 3 are checked, and the exported file then holds two
                     ' frames: the photocell frame and then the GPS frame.
                     Dim grupos = CType(fConfiguracion.cmbConfProSbd.DataSource, List(Of String))
                     fConfiguracion.rbtEscribir.Checked = True
                     fConfiguracion.cmbConfProSbd.CheckedItems.Clear()
                     fConfiguracion.cmbConfProSbd.CheckedItems.Add(grupos(1))
                     fConfiguracion.cmbConfProSbd.CheckedItems.Add(grupos(3))
                     Mensajes.Clear()
                     ResponderDialogo(fichero)
                     fConfiguracion.btnExportarSBD.PerformClick()
                     ' The checks are cleared after the click, so a later export does not inherit
                     ' these groups.
                     fConfiguracion.cmbConfProSbd.CheckedItems.Clear()
                 End Sub))
            Assert.Contains(mvarCadenaTraduccion(414), Mensajes)
            ' Photocell frame (address 81): mode, night, day, delay; then the GPS frame (address 151) from byte 25:
            ' zone hours + 12 and minutes (UTC -09:30), summer months, radius high byte first.
            Dim b As Byte() = IO.File.ReadAllBytes(fichero)
            ' The photocell frame's data starts at byte 11, with the mode there, so bytes 12 to 14
            ' are night, day and delay: 10, 30 and 7.
            Assert.Equal({10, 30, 7}, b.Skip(12).Take(3).Select(Function(x) CInt(x)))
            ' Zone index 3 becomes hour byte 3, which is 3 - 12 = -9, and minute byte 30, which
            ' gives UTC -09:30.
            Assert.Equal({3, 30}, b.Skip(25 + 14).Take(2).Select(Function(x) CInt(x)))
            ' A radius of 321 is 1 * 256 + 65, so high byte first the bytes are 1 and 65.
            Assert.Equal({1, 65}, b.Skip(25 + 18).Take(2).Select(Function(x) CInt(x)))
        Finally
            IO.File.Delete(fichero)
        End Try
    End Sub

    <Fact>
    Public Sub AjustesDeFotocelulaYGpsSobrevivenAlFichero()
        Programa()
        Dim texto As String = ""
        EnUI(Sub()
                 ' Day is set before night, so night 20 is never within the gap of the old day
                 ' value.
                 fFotocelula.nudFotoUmbralDia.Value = 60
                 fFotocelula.nudFotoUmbralNoche.Value = 20
                 fFotocelula.nudFotoRetardoFotocelula.Value = 7
                 fFotocelula.chkFotoHibernacion.Checked = True
                 fGPS.nudGpsRadioBorneoMaximo.Value = 321
                 fGPS.nudGpsHorarioVeranoMesIni.Value = 4
                 fGPS.cmbGpsZonasHorarias.SelectedIndex = 3
                 ' Both pages are gathered into the same text, so one Rellenar_Controles call must
                 ' restore controls on both forms.
                 ModControles.RecopilarDatosForm_FILE("Fotocelula", texto)
                 ModControles.RecopilarDatosForm_FILE("GPS", texto)
                 ' The values are changed after gathering, so the asserts fail unless
                 ' Rellenar_Controles writes them back.
                 fFotocelula.nudFotoRetardoFotocelula.Value = 1
                 fFotocelula.chkFotoHibernacion.Checked = False
                 fGPS.nudGpsRadioBorneoMaximo.Value = 100
                 fGPS.nudGpsHorarioVeranoMesIni.Value = 1
                 fGPS.cmbGpsZonasHorarias.SelectedIndex = 0
                 Assert.True(ModControles.Rellenar_Controles(texto, ""))
                 Assert.Equal(7D, fFotocelula.nudFotoRetardoFotocelula.Value)
                 Assert.True(fFotocelula.chkFotoHibernacion.Checked)
                 Assert.Equal(321D, fGPS.nudGpsRadioBorneoMaximo.Value)
                 Assert.Equal(4D, fGPS.nudGpsHorarioVeranoMesIni.Value)
                 Assert.Equal(3, fGPS.cmbGpsZonasHorarias.SelectedIndex)
                 ' Besides the index, the shown text must be a zone label, which shows the list
                 ' was still loaded when the index was restored.
                 Assert.StartsWith("(UTC", fGPS.cmbGpsZonasHorarias.Text)
             End Sub)
    End Sub

    ''' <summary>The night threshold typed too close to the day's is set back below it, also after a read pressed with the link down.</summary>
    <Fact>
    Public Sub UmbralDeNocheDemasiadoCercaDelDiaDaSuAviso()
        Dim main As frmMain = Programa()
        EnUI(Sub()
                 ' IP is chosen with no link joined, so the read button is pressed while the link
                 ' is down.
                 MainTests.Elegir(main, "IP")
                 main.btnLeerBaliza.PerformClick()
                 fFotocelula.nudFotoUmbralDia.Value = 60
                 fFotocelula.nudFotoUmbralNoche.Value = 20
                 Mensajes.Clear()
                 ' 59 is within the gap of day 60, so the handler moves night down to 60 minus the
                 ' gap; with a gap of 5 that would be 55.
                 fFotocelula.nudFotoUmbralNoche.Value = 59
                 Assert.Equal(60 - mvarSaltoUmbralesNocheDia, fFotocelula.nudFotoUmbralNoche.Value)
             End Sub)
        ' Text 410 carries a 5 where the gap goes, so the expected message uses the current gap
        ' instead.
        Assert.Contains(mvarCadenaTraduccion(410).Replace("5", mvarSaltoUmbralesNocheDia), Mensajes)
    End Sub

    <Fact>
    Public Sub SincronismoPorGpsSinGpsDaSuAvisoYVuelveANinguno()
        Programa()
        EnUI(Sub()
                 fConfiguracion.chkMF20_ActivadoGPS.Checked = False
                 ' Starting from 0 makes the move to 1 a real change, so the handler runs while
                 ' GPS is off in the configuration.
                 fGPS.cmbMF20_SincroIn.SelectedIndex = 0
                 Mensajes.Clear()
                 fGPS.cmbMF20_SincroIn.SelectedIndex = 1
                 Assert.Equal(0, fGPS.cmbMF20_SincroIn.SelectedIndex)
             End Sub)
        Assert.Contains(mvarCadenaTraduccion(933), Mensajes)
    End Sub

End Class
