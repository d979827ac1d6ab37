''' <summary>
''' Lista de dispositivos Bluetooth y registro de la conexión desde frmSeleccion, que hace todo
''' el trabajo (ConexionBluetooth, Descubrir_Dispositivos_BT, BarraProgreso).
''' </summary>
Public Class frmConBluetooth

    Public Delegate Sub Delegado_EscribirTexto(ByVal TextoIn As String)

    Private Sub btnBTConectar_Click(sender As Object, e As EventArgs) Handles btnBTConectar.Click
        If dgvDispBT.CurrentRow Is Nothing Then
            MsgBoxOni(mvarCadenaTraduccion(640), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Me)
            Exit Sub
        End If
        frmSeleccion.ConexionBluetooth(2, False)
    End Sub

    Private Sub btnBTRefrescar_Click(sender As Object, e As EventArgs) Handles btnBTRefrescar.Click
        frmSeleccion.ConexionBluetooth(1, False)
    End Sub

    Private Sub btnBTCancelar_Click(sender As Object, e As EventArgs) Handles btnBTCancelar.Click
        Try
            ' Una búsqueda en curso se detiene en el módulo y se le dan 500 ms antes de levantar
            ' la marca de parada.
            If btnBTCancelar.Tag = "DESCUBRIENDO_DISPOSITIVOS" Then
                frmSeleccion.DetenerDescubrimiento_DispositivosBluetooth()
                Mi_Sleep(500)
            End If
            mvarDetenerBusquedaDispositivos = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tmrpbarBT_Tick(sender As Object, e As EventArgs) Handles tmrpbarBT.Tick
        If pbarBluetooth.Value < pbarBluetooth.Maximum Then pbarBluetooth.Value += 1
    End Sub

    Public Sub EscribirLogBT_Panel(ByVal TextoIn As String)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Delegado_EscribirTexto(AddressOf EscribirLogBT_Panel), New Object() {TextoIn})
        Else
            txtLogBTPanel.AppendText(TextoIn)
        End If
    End Sub

    Public Sub EscribirReintentos(ByVal TextoIn As String)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Delegado_EscribirTexto(AddressOf EscribirReintentos), New Object() {TextoIn})
        Else
            lblReintentosBT.Text = TextoIn
        End If
    End Sub

End Class
