''' <summary>
''' Sets up the LAN and Modbus serial settings screen and keeps its panels enabled to match the
''' chosen options. Inicializar_Formulario titles the group boxes with translated text, fills the
''' baud, parity and stop-bit lists with their first item selected, and only then calls
''' ModComun.DetectarCambioDeContenido. The radio-button handlers enable or disable panels, and one
''' shared KeyPress handler makes Enter step through the octets of the IP-style text boxes.
''' </summary>
Public Class frmLAN
    Public mvarFormularioModificado As Boolean = False
    Public Sub Inicializar_Formulario()
        Try
            Call AddTitleGbox(gboxLanConexion, mvarCadenaTraduccion(892), 200)
            Call AddTitleGbox(gboxLanModulo, mvarCadenaTraduccion(893), 200)
            Call AddTitleGbox(gboxLanSegundaConexion, UCase(mvarCadenaTraduccion(969)), 200)
            'COM MODBUS MF20
            Dim mvarListaComBaudios As New List(Of String)
            mvarListaComBaudios.Add("2400")
            mvarListaComBaudios.Add("4800")
            mvarListaComBaudios.Add("9600")
            mvarListaComBaudios.Add("19200")
            mvarListaComBaudios.Add("38400")
            mvarListaComBaudios.Add("57600")
            mvarListaComBaudios.Add("115200")
            cmbLanModBus_Baudios.DropDownListView.ItemHeight = 23
            cmbLanModBus_Baudios.DataSource = mvarListaComBaudios
            ' Going through -1 first makes the assignment of 0 a real index change, so the first
            ' item is selected afresh even if binding already selected it.
            cmbLanModBus_Baudios.SelectedIndex = -1
            cmbLanModBus_Baudios.SelectedIndex = 0
            Dim mvarListaComParidad As New List(Of String)
            ' Parity names come from the translation table, so the displayed text follows the
            ' current language.
            mvarListaComParidad.Add(mvarCadenaTraduccion(790))
            mvarListaComParidad.Add(mvarCadenaTraduccion(791))
            mvarListaComParidad.Add(mvarCadenaTraduccion(792))
            cmbLanModBus_Paridad.DropDownListView.ItemHeight = 23
            cmbLanModBus_Paridad.DataSource = mvarListaComParidad
            cmbLanModBus_Paridad.SelectedIndex = -1
            cmbLanModBus_Paridad.SelectedIndex = 0
            Dim mvarListaComStopBits As New List(Of String)
            mvarListaComStopBits.Add("1")
            mvarListaComStopBits.Add("2")
            cmbLanModBus_StopBits.DropDownListView.ItemHeight = 23
            cmbLanModBus_StopBits.DataSource = mvarListaComStopBits
            cmbLanModBus_StopBits.SelectedIndex = -1
            cmbLanModBus_StopBits.SelectedIndex = 0
            Call ModComun.DetectarCambioDeContenido(Me)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RbtnLanClienteTCP_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnLanClienteTCP.CheckedChanged, rbtnLanServidorTCP.CheckedChanged
        ' Both radio buttons share this handler, so the client panel and the server panel are each
        ' enabled only while their own button is checked.
        pnlLanClienteTCP.Enabled = rbtnLanClienteTCP.Checked
        pnlLanServidorTCP.Enabled = rbtnLanServidorTCP.Checked
    End Sub

    Private Sub RbtnLanIpEstatica_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnLanIpEstatica.CheckedChanged, rbtnLanDHCP.CheckedChanged
        ' Checking DHCP clears the static option, which disables the module address panel.
        pnlLanModulo.Enabled = rbtnLanIpEstatica.Checked
    End Sub

    Private Sub txtLanClienteIP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLanClienteIP.KeyPress, txtLanServidorIP.KeyPress, txtLanModulo_IP.KeyPress, txtLanModulo_Mascara.KeyPress, txtLanModulo_Gateway.KeyPress, txtLanModulo_Dns.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                Dim SelectionStart As Integer = sender.SelectionStart
                ' Marking the key as handled keeps Enter from being processed further by the text
                ' box.
                e.Handled = True
                If SelectionStart <= 3 Then
                    sender.selectionstart = 4
                ElseIf SelectionStart >= 4 And SelectionStart <= 7 Then
                    sender.selectionstart = 8
                ElseIf SelectionStart >= 8 And SelectionStart <= 11 Then
                    sender.selectionstart = 12
                ElseIf SelectionStart >= 12 Then
                    SendKeys.Send("{Tab}")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
