''' <summary>
''' frmRitmos (the RITMOS / POWER page) from the program's start: the tables shipped beside the
''' program, the standard table version, the rhythm choice, the range in miles or candelas and the
''' maximum range the lamp gives for a rhythm (360 family: body S, red, 5 degrees).
''' </summary>
Public Class RitmosTests

    ''' <summary>Picks the standard table version as the combo does and waits for the grid the fill thread queues.</summary>
    Private Shared Sub CargarVersion()
        EnUI(Sub()
                 fRitmos.dgvRitmos.Rows.Clear()
                 fRitmos.cmbRitmoVersionTabla.SelectedIndex = -1
                 fRitmos.cmbRitmoVersionTabla.SelectedIndex = 0
             End Sub)
        For i = 1 To 100
            If EnUI(Function() fRitmos.dgvRitmos.RowCount) >= 18 Then Exit For
            Threading.Thread.Sleep(100)
        Next
    End Sub

    Private Shared Sub Lampara360()
        fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = 0
        fConfiguracion.cmbConfProColor.SelectedIndex = 0
        fConfiguracion.cmbConfProDivergencia.SelectedItem = "5"
    End Sub

    <Fact>
    Public Sub LasTablasDeCalculoSeCarganAlArrancar()
        Programa()
        EnUI(Sub()
                 Assert.True(fRitmos.ComprobarExistenciaTablasCalculosRitmos())
                 Assert.Equal({1, 5, 15, 37, 77, 150, 277, 488, 835, 1393}, vCandelasEfectivasMin)
                 Assert.Equal(2300, vCandelasEfectivasMax.Last)
                 Assert.Equal(75, fRitmos.GetIoMaxBaliza(0, 0, "5"))          ' S, ROJO, 5 degrees
                 Assert.Equal(0, fRitmos.GetIoMaxBaliza(0, 0, "8"))           ' a combination the table lacks
             End Sub)
    End Sub

    <Fact>
    Public Sub ElegirLaVersionRecargaLaTablaDeRitmos()
        Programa()
        CargarVersion()
        EnUI(Sub()
                 Assert.Equal(18, fRitmos.dgvRitmos.RowCount)                  ' 6 personal + 12 standard
                 Assert.Equal("Pers Fl 6s", fRitmos.dgvRitmos("cNombre", 0).Value)
                 Assert.Equal("Fl 2s", fRitmos.dgvRitmos("cNombre", 6).Value)
                 Assert.Equal("0.50", fRitmos.dgvRitmos("cTdest", 8).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub ElegirRitmoPorNumeroYUnNumeroFueraDeLaTablaDaSuAviso()
        Dim main As frmMain = Programa()
        CargarVersion()
        EnUI(Sub()
                 main.btnRitmos.PerformClick()
                 fRitmos.nudRitmoSeleccionado.Value = 0
                 fRitmos.nudRitmoSeleccionado.Value = 9
                 Assert.True(fRitmos.dgvRitmos.Rows(8).Selected)
                 Assert.Equal(9D, fRitmos.nudRitmoSeleccionado2.Value)
                 Mensajes.Clear()
                 fRitmos.nudRitmoSeleccionado.Value = 40
                 Assert.Equal(18D, fRitmos.nudRitmoSeleccionado.Value)
             End Sub)
        Assert.Contains(Mensajes, Function(m) m.StartsWith(mvarCadenaTraduccion(451)))
    End Sub

    <Fact>
    Public Sub AlcanceEnMillasDaSusCandelasYAlReves()
        Programa()
        EnUI(Sub()
                 fRitmos.nudRitmoAlcanceMillas.Value = 0
                 fRitmos.nudRitmoAlcanceMillas.Value = 5
                 Assert.Equal(77D, fRitmos.nudRitmoAlcanceCandelas.Value)
                 fRitmos.nudRitmoAlcanceCandelas.Value = 300                  ' 277 <= 300 < 488
                 Assert.Equal(7D, fRitmos.nudRitmoAlcanceMillas.Value)
                 fRitmos.nudRitmoAlcanceCandelas.Value = 2300                 ' the top of the table
                 Assert.Equal(10D, fRitmos.nudRitmoAlcanceMillas.Value)
             End Sub)
    End Sub

    <Fact(Skip:="en curso")>
    Public Sub AlcanceMaximoDelRitmoSaleDeLaLampara()
        Programa()
        CargarVersion()
        EnUI(Sub()
                 Lampara360()
                 fRitmos.nudRitmoSeleccionado.Value = 9                       ' Fl 4s: flash 0.5 s
                 fRitmos.nudRitmoAlcanceMillas.Value = 3
                 fRitmos.btnRitmoAjusteAlcance.PerformClick()
                 ' IoMax 75 cd: 75 * 0.5 / (0.5 + 0.1) = 62.5, down to 62 cd, 4 miles
                 Assert.Equal(62D, fRitmos.nudRitmoAlcanceCandelas.Value)
                 Assert.Equal(4D, fRitmos.nudRitmoAlcanceMillas.Value)
             End Sub)
    End Sub

End Class
