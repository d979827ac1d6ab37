' Handles SBD selection and LED power edits on the configuration form. cmbSbd_Check checks or
' unchecks the SBD combo item at a given index, then refreshes it and recalculates the needed SBD
' count. The info button shows the stored rhythm text only when it is non-empty. Any change to the
' three LED power spinners refreshes sector panels, totals the powers into the label and nominal
' power, and sets the verify button red. Each method discards any exception.
Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toma un valor o deselecciona de acuerdo al check para poder calcular el numero de SBDs necesarios
    ''' </summary>
    Public Sub cmbSbd_Check(ByVal ValueIn As String, ByVal chk As Boolean)
        Try
            For a As Integer = 0 To cmbConfProSbd.DropDownListView.View.Items.Count - 1
                Dim itmChild = cmbConfProSbd.DropDownListView.View.Items(a)
                ' ValueIn is compared with the item's index, so "2" targets the third item;
                ' non-numeric text throws and skips the recalculation.
                If a = CDbl(ValueIn) Then
                    If chk Then
                        ' The Contains check keeps an item from being added twice.
                        If Not CType(cmbConfProSbd.DropDownListView.CheckedItems, Collections.ObjectModel.ObservableCollection(Of Object)).Contains(itmChild) Then
                            CType(cmbConfProSbd.DropDownListView.CheckedItems, Collections.ObjectModel.ObservableCollection(Of Object)).Add(itmChild)
                        End If
                    Else
                        CType(cmbConfProSbd.DropDownListView.CheckedItems, Collections.ObjectModel.ObservableCollection(Of Object)).Remove(itmChild)
                    End If
                End If
            Next

            cmbConfProSbd.Refresh()
            CalcularNumMngSbdNecesarios()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnInfoRitmoAuxMf20_Click(sender As Object, e As EventArgs) Handles btnInfoRitmoAuxMf20.Click
        Try
            If Not mvarLecturaInformacionRitmoCasoSobreconsumo = "" Then
                Call MsgBoxOni(mvarLecturaInformacionRitmoCasoSobreconsumo, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub nudSecPotenciaLedBlanco_ValueChanged(sender As Object, e As EventArgs) Handles nudSecPotenciaLedRojo.ValueChanged, nudSecPotenciaLedBlanco.ValueChanged, nudSecPotenciaLedVerde.ValueChanged
        Try
            Actualizar_Paneles_Sectores()
            ' Red, green and white are summed, so 10, 5 and 3 give "18", which is then copied into
            ' the nominal power; a total outside that control's range throws and skips the button
            ' colour.
            lblProPotenciaLed.Text = nudSecPotenciaLedBlanco.Value + nudSecPotenciaLedVerde.Value + nudSecPotenciaLedRojo.Value
            nudProPotenciaNominal.Value = lblProPotenciaLed.Text

            fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

        Catch ex As Exception

        End Try
    End Sub

End Class
