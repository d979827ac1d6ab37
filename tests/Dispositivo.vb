''' <summary>
''' The beacon stand-in (stubs/Baliza) on a port of this machine, and the program joined to it over
''' the IP link as a user joins it: IP in the port list, address and port in its panel, Conectar.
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
                 main.txtConIpIP.Text = "127.0.0.1"
                 main.nudConIpPuerto.Value = puerto
                 main.btnConIpConectar.PerformClick()
             End Sub)
    End Sub

    Public Sub Desconectar()
        EnUI(Sub()
                 If mvarConectadoxIP Then Programa().btnConIpConectar.PerformClick()
             End Sub)
        If proceso IsNot Nothing AndAlso Not proceso.HasExited Then proceso.Kill()
        proceso = Nothing
    End Sub

End Module
