''' <summary>
''' frmFotocelula and frmGPS: their settings through the configuration file routines (the ones
''' frmMain's file buttons call), and the message each page gives for a bad input.
''' </summary>
Public Class FotocelulaGpsTests

    <Fact>
    Public Sub AjustesDeFotocelulaYGpsSobrevivenAlFichero()
        Programa()
        Dim texto As String = ""
        EnUI(Sub()
                 fFotocelula.nudFotoUmbralDia.Value = 60
                 fFotocelula.nudFotoUmbralNoche.Value = 20
                 fFotocelula.nudFotoRetardoFotocelula.Value = 7
                 fFotocelula.chkFotoHibernacion.Checked = True
                 fGPS.nudGpsRadioBorneoMaximo.Value = 321
                 fGPS.nudGpsHorarioVeranoMesIni.Value = 4
                 fGPS.cmbGpsZonasHorarias.SelectedIndex = 3
                 ModControles.RecopilarDatosForm_FILE("Fotocelula", texto)
                 ModControles.RecopilarDatosForm_FILE("GPS", texto)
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
                 Assert.StartsWith("(UTC", fGPS.cmbGpsZonasHorarias.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub UmbralDeNocheDemasiadoCercaDelDiaDaSuAviso()
        Programa()
        EnUI(Sub()
                 fFotocelula.nudFotoUmbralDia.Value = 60
                 fFotocelula.nudFotoUmbralNoche.Value = 20
                 Mensajes.Clear()
                 fFotocelula.nudFotoUmbralNoche.Value = 59
             End Sub)
        Assert.Contains(mvarCadenaTraduccion(410).Replace("5", mvarSaltoUmbralesNocheDia), Mensajes)
    End Sub

    <Fact>
    Public Sub SincronismoPorGpsSinGpsDaSuAvisoYVuelveANinguno()
        Programa()
        EnUI(Sub()
                 fConfiguracion.chkMF20_ActivadoGPS.Checked = False
                 fGPS.cmbMF20_SincroIn.SelectedIndex = 0
                 Mensajes.Clear()
                 fGPS.cmbMF20_SincroIn.SelectedIndex = 1
                 Assert.Equal(0, fGPS.cmbMF20_SincroIn.SelectedIndex)
             End Sub)
        Assert.Contains(mvarCadenaTraduccion(933), Mensajes)
    End Sub

End Class
