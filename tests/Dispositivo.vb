''' <summary>
''' The beacon stand-in (stubs/Baliza) on a port of this machine, and the program joined to it over
''' the IP link as a user joins it: IP in the port list, address and port in the panel shown
''' (v1, or v2 for the MF20 family), Conectar.
''' </summary>
Public Module Dispositivo

    Private proceso As Process

    Public Sub Conectar(modelo As String, puerto As Integer)
        Desconectar()
        proceso = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Baliza.exe") & """ " & puerto & " " & modelo) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        proceso.StandardOutput.ReadLine()
        EnUI(Sub()
                 Dim main As frmMain = Programa()
                 RellenarComboComs_V2(main.cmbPuertos)
                 main.cmbPuertos.SelectedIndex = CType(main.cmbPuertos.DataSource, List(Of String)).IndexOf("IP")
                 If main.pnlIPv2.Visible Then
                     main.txtConIpIP_v2.Text = "127.0.0.1"
                     main.nudConIpPuerto_v2.Value = puerto
                     main.btnConIpConectar_v2.PerformClick()
                 Else
                     main.txtConIpIP.Text = "127.0.0.1"
                     main.nudConIpPuerto.Value = puerto
                     main.btnConIpConectar.PerformClick()
                 End If
             End Sub)
    End Sub

    ''' <summary>
    ''' Takes the program to the other beacon family as a user does: the start-up selector's model (MBL for the
    ''' MF20) and ABRIR SOFTWARE, then frmMain's model set-up again, which takes the type's paths and frame header.
    ''' The rhythm grid it reloads may leave the buttons off; the read it happens in ends by turning them on
    ''' (frmMain.ProcesoConfiguracionBaliza.vb), and so does this.
    ''' </summary>
    Public Sub Familia(tipo As Integer)
        If EnUI(Function() mvarTipoBaliza) = tipo Then Return
        EnUI(Sub()
                 Dim seleccion As frmSeleccion = Global.elnevo.My.MyProject.Forms.frmSeleccion
                 seleccion.Show()
                 seleccion.cmbSelector_ProDispositivo.SelectedItem = If(tipo = 4, "MBL", "SERIE - 360")
                 seleccion.btnSelector_AbrirSoftware.PerformClick()
                 Programa().Cargar_Parametros_Segun_TipoBaliza(True)
             End Sub)
        EsperarTablaDeRitmos()
        EnUI(Sub() HabilitarBotones(True))
    End Sub

    ''' <summary>
    ''' What the blank stand-in leaves at 0 and the write's own checks need (the rhythm check, txt 421, and
    ''' RevisionPreviaDeDatos), set as a user sets it: a table version, a rhythm (Fl 4s) and its range, the FPWM,
    ''' the peak sun hours, photocell thresholds night below day by the gap, a name and, on the MF20's solar tab,
    ''' the battery voltage (12 V).
    ''' </summary>
    Public Sub ConfiguracionEscribible()
        EnUI(Sub()
                 fRitmos.cmbRitmoVersionTabla.SelectedIndex = -1
                 fRitmos.cmbRitmoVersionTabla.SelectedIndex = 0
             End Sub)
        EsperarTablaDeRitmos()
        EnUI(Sub()
                 fRitmos.nudRitmoSeleccionado.Value = 9
                 fRitmos.nudRitmoAlcanceMillas.Value = 3
                 fInformacion.txtInfoNombre.Text = "FARO17"
                 fConfiguracion.nudConfProFpwm.Value = 1
                 fRitmos.nudRitmoHorasPico.Value = 4
                 fFotocelula.nudFotoUmbralDia.Value = 30
                 fFotocelula.nudFotoUmbralNoche.Value = 10
                 If mvarTipoBaliza = TIPO_BALIZA.MF20 Then fRitmos.cmbMF20Solar_TensionBateria.SelectedIndex = 1
             End Sub)
    End Sub

    Public Sub Desconectar()
        If mvarConectadoxIP Then
            EnUI(Sub()
                     If Programa().btnConIpConectar_v2.Tag = "STOP" Then Programa().btnConIpConectar_v2.PerformClick() Else Programa().btnConIpConectar.PerformClick()
                 End Sub)
        End If
        If proceso IsNot Nothing AndAlso Not proceso.HasExited Then proceso.Kill()
        proceso = Nothing
    End Sub

End Module
