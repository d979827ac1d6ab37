' Keeps an editable copy (dgvRitmosPersonalesEdicion) of the six personal-rhythm rows shown in
' dgvRitmos in step with that grid. ActualizarRitmosPersonales_VisualToEdicion copies the rows in,
' and FormatearFilasGrid_RitmosPersonalesEdicion applies colours and read-only rules. The
' CellBeginEdit and CellEndEdit handlers share IndFila, IndCol and ValorPrevio, so each edit is
' validated against the value it started from, marked red and used to recompute the derived
' columns 2 to 4. ActualizarRitmosPersonales_EdicionToVisual normalizes the value pairs from
' column 5 onward and writes everything back. The last handlers react to latitude and peak-hour
' changes and redirect focus away from the verify button.
Imports System.ComponentModel
Imports FontAwesome.Sharp
Imports Syncfusion.WinForms.Controls
Imports Syncfusion.WinForms.ListView.Enums
Imports System.Runtime.InteropServices

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Styles every cell of the edit grid: a blue foreground with an inverted selection,
    ''' editability per column, and a background chosen by column. Any exception is swallowed, so a
    ''' failure leaves the styling partly applied.
    ''' </summary>
    Private Sub FormatearFilasGrid_RitmosPersonalesEdicion()
        Try
            For t1 As Integer = 0 To Me.dgvRitmosPersonalesEdicion.ColumnCount - 1
                For t2 As Integer = 0 To Me.dgvRitmosPersonalesEdicion.RowCount - 1
                    Me.dgvRitmosPersonalesEdicion(t1, t2).Style.ForeColor = COLOR_AZUL_MSM
                    Me.dgvRitmosPersonalesEdicion(t1, t2).Style.SelectionForeColor = Color.White
                    Me.dgvRitmosPersonalesEdicion(t1, t2).Style.SelectionBackColor = COLOR_AZUL_MSM

                    ' Columns 0, 2, 3 and 4 are locked because they are the row number and the
                    ' values that CellEndEdit and ActualizarCeldas_RitmosPersonales recompute.
                    ' Column 1 and columns 5 onward stay editable.
                    If t1 = 0 Or t1 = 2 Or t1 = 3 Or t1 = 4 Then
                        Me.dgvRitmosPersonalesEdicion(t1, t2).ReadOnly = True
                    Else
                        Me.dgvRitmosPersonalesEdicion(t1, t2).ReadOnly = False
                    End If

                    ' The colour is chosen from the column names of dgvRitmos, not of the edit
                    ' grid, so this relies on both grids having the same column order.
                    Select Case Me.dgvRitmos.Columns(t1).Name
                        Case "cNombre", "cT"
                            Me.dgvRitmosPersonalesEdicion(t1, t2).Style.BackColor = Color.FromArgb(183, 222, 232)
                        Case "cDuty", "cTdest"
                            Me.dgvRitmosPersonalesEdicion(t1, t2).Style.BackColor = Color.FromArgb(253, 233, 217)

                        Case Else
                            ' The first two characters of the name are tested, so every column
                            ' whose name starts with "cO" gets the grey background.
                            If Mid(Me.dgvRitmos.Columns(t1).Name, 1, 2) = "cO" Then
                                Me.dgvRitmosPersonalesEdicion(t1, t2).Style.BackColor = Color.FromArgb(217, 217, 217)
                            Else
                                Me.dgvRitmosPersonalesEdicion(t1, t2).Style.BackColor = Color.FromArgb(255, 255, 255)
                            End If
                    End Select

                Next
            Next t1
            Me.dgvRitmosPersonalesEdicion.Refresh()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Copies the values and foreground colours of the first six rows of dgvRitmos into the edit
    ''' grid. The column count is taken from dgvRitmos, so the edit grid must have at least as many
    ''' columns, or the swallowed exception stops the copy part way.
    ''' </summary>
    Private Sub ActualizarRitmosPersonales_VisualToEdicion()
        Try
            For t1 As Integer = 0 To 5
                For t2 As Integer = 0 To Me.dgvRitmos.Columns.Count - 1
                    Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value = Me.dgvRitmos.Rows(t1).Cells(t2).Value
                    Me.dgvRitmosPersonalesEdicion(t2, t1).Style.ForeColor = Me.dgvRitmos(t2, t1).Style.ForeColor
                Next
            Next t1
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Normalizes the value pairs in the edit grid, then copies every cell back to dgvRitmos.
    ''' Columns are handled in pairs (5,6), (7,8) and so on, up to the last full pair.
    ''' </summary>
    Private Sub ActualizarRitmosPersonales_EdicionToVisual()
        Try
            Try
                For t1 As Integer = 0 To 5
                    ' First pass: when only one half of a pair holds a positive number, the empty
                    ' half is set to 0. Example: (1.50, "") becomes (1.50, 0), and ("", 2) becomes
                    ' (0, 2). A pair such as (0, 2) matches neither branch and stays as it is.
                    For t2 As Integer = 5 To Me.dgvRitmosPersonalesEdicion.Columns.Count - 2 Step 2
                        If Not IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value) _
                            And (IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value) _
                            AndAlso Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value > 0) Then
                            Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value = 0

                        ElseIf (IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value) _
                            AndAlso Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value > 0) _
                            And Not IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value) Then
                            Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value = 0
                        End If
                    Next t2
                Next t1

                'CUANDO ALGUNA FRECUENCIA ES CERO, LA SIGUIENTE TAMBIEN LO TIENE QUE SER:
                For t1 As Integer = 0 To 5
                    For t2 As Integer = 5 To Me.dgvRitmosPersonalesEdicion.Columns.Count - 2 Step 2
                        ' The four alternatives together mean each half is empty or zero. The
                        ' first such pair ends the sequence for that row. Example: (1, 0), ("",
                        ' 0), (2, 1) clears the second and third pairs, while (1, 0) is kept
                        ' because its first half is non-zero.
                        If (Not IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value) And
                            Not IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value)) Or
                            (Not IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value) And
                            (IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value) _
                            AndAlso Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value = 0)) Or
                            ((IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value) _
                            AndAlso Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value = 0) _
                            And Not IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value)) Or
                            ((IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value) _
                            AndAlso Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value = 0) _
                            And (IsNumeric(Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value) _
                            AndAlso (Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2 + 1).Value = 0))) Then

                            ' Blanks this pair and every later pair of the row. Exit For then
                            ' moves on to the next row, so only the first empty pair triggers the
                            ' truncation.
                            For t3 As Integer = t2 To Me.dgvRitmosPersonalesEdicion.Columns.Count - 2 Step 2
                                Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t3).Value = ""
                                Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t3 + 1).Value = ""
                            Next t3
                            Exit For
                        End If
                    Next t2
                Next t1

            Catch ex As Exception

            End Try

            ' This copy sits outside the inner Try, so it still runs if normalization throws.
            ' Resetting both grids to blue removes the red marks that the edit handlers set on
            ' changed cells.
            For t1 As Integer = 0 To 5
                For t2 As Integer = 0 To Me.dgvRitmosPersonalesEdicion.Columns.Count - 1
                    Me.dgvRitmos.Rows(t1).Cells(t2).Value = Me.dgvRitmosPersonalesEdicion.Rows(t1).Cells(t2).Value
                    Me.dgvRitmos(t2, t1).Style.ForeColor = COLOR_AZUL_MSM
                    Me.dgvRitmosPersonalesEdicion(t2, t1).Style.ForeColor = COLOR_AZUL_MSM
                Next
            Next

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Validates a finished edit, restores ValorPrevio when the value is rejected, and for a real
    ''' change in column 0 or columns 2 onward recomputes period, duty and minimum in columns 2 to
    ''' 4.
    ''' </summary>
    Private Sub dgvRitmosPersonalesEdicion_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRitmosPersonalesEdicion.CellEndEdit
        Dim c As Integer = -1
        Dim r As Integer = -1
        Dim valor As String = ""
        Try
            'SOLO CONTROLO SI SE HA MODIFICADO EL NOMBRE O FRECUENCIAS
            Dim bmodificado As Boolean = False
            c = e.ColumnIndex
            r = e.RowIndex
            valor = Me.dgvRitmosPersonalesEdicion.Item(c, r).Value

            ' For column 0 this block runs only when the value is a whole number from 1 to 6
            ' without a separator. For every other column it always runs.
            If Not (c = 0 And ((Not IsNumeric(valor)) OrElse
                (IsNumeric(valor) And (InStr(valor, ",") > 0 Or
                            InStr(valor, ".") > 0 Or (CDbl(valor) < 1) Or
                            (CDbl(valor) > 6))))) Then
                ' A name that is missing or longer than 15 characters is rejected and the pre-edit
                ' value is put back.
                If c = 1 And (IsNothing(valor) OrElse valor.Length > 15) Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(516), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Me.dgvRitmosPersonalesEdicion.Item(c, r).Value = ValorPrevio
                ElseIf e.ColumnIndex >= 5 Then
                    ' Columns 5 onward hold the pair values. After CorreccionDecimal an empty
                    ' value is stored as "", and a non-numeric value is rejected.
                    valor = CorreccionDecimal(valor)

                    If IsNothing(valor) OrElse valor = "" Then
                        Me.dgvRitmosPersonalesEdicion.Item(c, r).Value = ""
                    ElseIf Not IsNumeric(valor) Then
                        ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(517), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        Me.dgvRitmosPersonalesEdicion.Item(c, r).Value = ValorPrevio
                    ElseIf CInt(CDbl(valor) / 0.05) = CSng(CDbl(valor) / 0.05) Then '0.05

                        ' This branch is reached only when value/0.05 is whole. Example: 1.25
                        ' gives 25 and passes; 1.23 gives 24.6 against CInt 25 and falls to the
                        ' message below. Accepted values above 20 are still refused here.
                        If CDbl(valor) <= 20 Then
                            ' The value is stored with two decimals, a leading digit and no
                            ' grouping, and any comma becomes a dot, so 1.5 is stored as "1.50".
                            Me.dgvRitmosPersonalesEdicion.Item(c, r).Value = FormatNumber(valor, 2, Microsoft.VisualBasic.TriState.True, Microsoft.VisualBasic.TriState.False, Microsoft.VisualBasic.TriState.False).Replace(",", ".")

                        Else
                            ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(518), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                            Me.dgvRitmosPersonalesEdicion.Item(c, r).Value = ValorPrevio
                        End If

                    Else
                        ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(519), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        Me.dgvRitmosPersonalesEdicion.Item(c, r).Value = ValorPrevio
                    End If


                End If

            End If

            ' A change counts only when the cell is the one recorded in CellBeginEdit and its
            ' value now differs from ValorPrevio. A restored value compares equal, so it is not
            ' marked.
            If (e.RowIndex > -1 AndAlso (e.RowIndex = IndFila And e.ColumnIndex = IndCol And ValorPrevio <> Me.dgvRitmosPersonalesEdicion.Item(e.ColumnIndex, e.RowIndex).Value)) Then
                Me.dgvRitmosPersonalesEdicion.Item(e.ColumnIndex, e.RowIndex).Style.ForeColor = Color.Red
                mvarModificacionEnRitmosPersonales = True
                mvarModificacionEnRitmosPersonales_AvisoAlUsuario = True
                bmodificado = True

                ' A name change is flagged as a modification but skips the recomputation, because
                ' it doesn't affect the numeric columns.
                If e.ColumnIndex = 1 Then
                    bmodificado = False
                End If
            End If

            If bmodificado Then

                ' Column 5 seeds the running minimum below, so a non-numeric value there is
                ' replaced with 1, which also counts in the period.
                If Not IsNumeric(Me.dgvRitmosPersonalesEdicion.Item(5, e.RowIndex).Value) Then
                    Me.dgvRitmosPersonalesEdicion.Item(5, e.RowIndex).Value = 1
                End If

                Dim vTdestMin As Double = Me.dgvRitmosPersonalesEdicion.Item(5, e.RowIndex).Value
                Dim vPeriodo As Double = 0
                Dim vTiempoEncendido As Double = 0
                Dim vDuty As Double = 0

                ' Every numeric cell from column 5 onward adds to the period, while only odd
                ' columns (the first of each pair) add to the on-time and the minimum. Example:
                ' 2.00, 1.00, 0.50, 0.50 gives a period of 4, an on-time of 2.5 and a minimum of
                ' 0.50.
                For t1 As Integer = 5 To Me.dgvRitmosPersonalesEdicion.Columns.Count - 1
                    If IsNumeric(Me.dgvRitmosPersonalesEdicion.Item(t1, e.RowIndex).Value) Then
                        vPeriodo = vPeriodo + CorreccionDecimal(Me.dgvRitmosPersonalesEdicion.Item(t1, e.RowIndex).Value)
                        If (t1 Mod 2) = 1 Then
                            vTiempoEncendido = vTiempoEncendido + CorreccionDecimal(Me.dgvRitmosPersonalesEdicion.Item(t1, e.RowIndex).Value)

                            If vTdestMin >= CorreccionDecimal(Me.dgvRitmosPersonalesEdicion.Item(t1, e.RowIndex).Value) Then
                                vTdestMin = CorreccionDecimal(Me.dgvRitmosPersonalesEdicion.Item(t1, e.RowIndex).Value)
                            End If
                        End If

                    End If
                Next

                ' With no numeric values the period stays 0, and the duty stays 0 rather than
                ' dividing by zero.
                If vPeriodo <> 0 Then vDuty = (vTiempoEncendido * 100 / vPeriodo)

                If Me.dgvRitmosPersonalesEdicion.Item(2, e.RowIndex).Value <> vPeriodo Then
                    Me.dgvRitmosPersonalesEdicion.Item(2, e.RowIndex).Value = FormatNumber(vPeriodo, 2, Microsoft.VisualBasic.TriState.True, Microsoft.VisualBasic.TriState.False, Microsoft.VisualBasic.TriState.False).ToString.Replace(",", ".")
                    Me.dgvRitmosPersonalesEdicion.Item(2, e.RowIndex).Style.ForeColor = Color.Red
                End If

                ' Math.Round rounds halves to even, so the example's 62.5 is shown as "62%".
                If Me.dgvRitmosPersonalesEdicion.Item(3, e.RowIndex).Value <> Math.Round(vDuty, 0) & "%" Then
                    Me.dgvRitmosPersonalesEdicion.Item(3, e.RowIndex).Value = Math.Round(vDuty, 0) & "%"
                    Me.dgvRitmosPersonalesEdicion.Item(3, e.RowIndex).Style.ForeColor = Color.Red

                End If

                ' Each derived cell is rewritten and turned red only when its value differs, so
                ' values that didn't change keep their colour.
                If Me.dgvRitmosPersonalesEdicion.Item(4, e.RowIndex).Value <> vTdestMin Then
                    Me.dgvRitmosPersonalesEdicion.Item(4, e.RowIndex).Value = FormatNumber(vTdestMin, 2, Microsoft.VisualBasic.TriState.True, Microsoft.VisualBasic.TriState.False, Microsoft.VisualBasic.TriState.False).ToString.Replace(",", ".")
                    Me.dgvRitmosPersonalesEdicion.Item(4, e.RowIndex).Style.ForeColor = Color.Red
                End If

            End If

        Catch ex As Exception
            ' Unlike the other helpers, this handler reports the exception to the user instead of
            ' swallowing it.
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Repeats the CellEndEdit recomputation of columns 2 to 4 for all six rows, without the check
    ''' on which cell was edited.
    ''' </summary>
    Private Sub ActualizarCeldas_RitmosPersonales()
        Dim row As Integer = 0
        Try
            For row = 0 To 5
                ' As in CellEndEdit, an empty column 5 becomes 1 in every row, so a blank row
                ' leaves here with a period of 1 and 100%.
                If Not IsNumeric(Me.dgvRitmosPersonalesEdicion.Item(5, row).Value) Then
                    Me.dgvRitmosPersonalesEdicion.Item(5, row).Value = 1
                End If

                Dim vTdestMin As Double = Me.dgvRitmosPersonalesEdicion.Item(5, row).Value
                Dim vPeriodo As Double = 0
                Dim vTiempoEncendido As Double = 0
                Dim vDuty As Double = 0

                For t1 As Integer = 5 To Me.dgvRitmosPersonalesEdicion.Columns.Count - 1
                    If IsNumeric(Me.dgvRitmosPersonalesEdicion.Item(t1, row).Value) Then
                        vPeriodo = vPeriodo + CorreccionDecimal(Me.dgvRitmosPersonalesEdicion.Item(t1, row).Value)
                        If (t1 Mod 2) = 1 Then
                            vTiempoEncendido = vTiempoEncendido + CorreccionDecimal(Me.dgvRitmosPersonalesEdicion.Item(t1, row).Value)

                            If vTdestMin >= CorreccionDecimal(Me.dgvRitmosPersonalesEdicion.Item(t1, row).Value) Then
                                vTdestMin = CorreccionDecimal(Me.dgvRitmosPersonalesEdicion.Item(t1, row).Value)
                            End If
                        End If
                    End If
                Next

                If vPeriodo <> 0 Then vDuty = (vTiempoEncendido * 100 / vPeriodo)

                If Me.dgvRitmosPersonalesEdicion.Item(2, row).Value <> vPeriodo Then
                    Me.dgvRitmosPersonalesEdicion.Item(2, row).Value = FormatNumber(vPeriodo, 2, Microsoft.VisualBasic.TriState.True, Microsoft.VisualBasic.TriState.False, Microsoft.VisualBasic.TriState.False).ToString.Replace(",", ".")
                    Me.dgvRitmosPersonalesEdicion.Item(2, row).Style.ForeColor = Color.Red
                End If

                If Me.dgvRitmosPersonalesEdicion.Item(3, row).Value <> Math.Round(vDuty, 0) & "%" Then
                    Me.dgvRitmosPersonalesEdicion.Item(3, row).Value = Math.Round(vDuty, 0) & "%"
                    Me.dgvRitmosPersonalesEdicion.Item(3, row).Style.ForeColor = Color.Red

                End If

                If Me.dgvRitmosPersonalesEdicion.Item(4, row).Value <> vTdestMin Then
                    Me.dgvRitmosPersonalesEdicion.Item(4, row).Value = FormatNumber(vTdestMin, 2, Microsoft.VisualBasic.TriState.True, Microsoft.VisualBasic.TriState.False, Microsoft.VisualBasic.TriState.False).ToString.Replace(",", ".")
                    Me.dgvRitmosPersonalesEdicion.Item(4, row).Style.ForeColor = Color.Red
                End If

            Next
            Me.dgvRitmosPersonalesEdicion.Refresh()
        Catch ex As Exception
            ' The row index is appended so the message shows which of the six rows failed.
            ModMsgBox.MsgBoxOni(ex.Message & "[row=" & row & "]", MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Records the cell and its value before editing, for CellEndEdit to compare against and
    ''' restore. It also points the rhythm selector at the current row.
    ''' </summary>
    Private Sub dgvRitmosPersonalesEdicion_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvRitmosPersonalesEdicion.CellBeginEdit
        Try
            'SOLO CONTROLO SI SE HA MODIFICADO EL NOMBRE O FRECUENCIAS
            If e.RowIndex > -1 Then
                IndFila = e.RowIndex
                IndCol = e.ColumnIndex
                ValorPrevio = Me.dgvRitmosPersonalesEdicion.Item(e.ColumnIndex, e.RowIndex).Value
            End If
            ' Rows whose first cell has the disabled background leave the selector unchanged.
            ' Otherwise the selector takes the row number stored in column 0 of dgvRitmos.
            If Not (Me.dgvRitmosPersonalesEdicion(0, Me.dgvRitmosPersonalesEdicion.CurrentRow.Index).Style.BackColor = COLOR_INHABILITADO_FONDO) Then
                Me.nudRitmoSeleccionado.Value = CDec(Me.dgvRitmos(0, Me.dgvRitmosPersonalesEdicion.CurrentRow.Index).Value)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any change to latitude or peak hours marks the verify button through
    ''' Color_Boton_btnVerificar.
    ''' </summary>
    Private Sub NudRitmoHorasPico_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudRitmosLatitud.ValueChanged, cmbLatitud.SelectedIndexChanged, nudRitmoHorasPico.ValueChanged
        Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
        ' The solar simulator is refreshed only while its tab is showing.
        If Me.tabControl.SelectedTab.Name = tabSolar.Name Then
            Actualizar_Simulador_Solar_MF20(False)
        End If
    End Sub
    ''' <summary>
    ''' Focus is passed straight to nudRitmoSeleccionado, so the verify button doesn't keep keyboard
    ''' focus.
    ''' </summary>
    Private Sub btnRitmosVerificar_GotFocus(sender As Object, e As EventArgs) Handles btnRitmosVerificar.GotFocus
        Me.nudRitmoSeleccionado.Focus()
    End Sub
End Class
