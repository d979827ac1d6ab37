' Looks up beacon configuration values in tab-separated text tables held as string arrays
' (intensities, bodies, power banks, latitude night hours), keyed by the options currently
' selected on fConfiguracion or on this form. Each lookup starts at entry 1, skips blank entries,
' splits rows on tabs, compares key columns with names built from the selections and returns a
' column of the first matching row. Failures come back as -1 or 0 instead of exceptions. Solar
' beacons skip the body and power-bank tables and use values typed into this form's own solar
' controls. Whether messages appear depends on mvarMostrarMsgBox and mvarModoLecturaBaliza.
Imports Syncfusion.WinForms.Input

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns column colValueOut of the B360 intensity row whose colour, divergence and panel
    ''' match the configuration combos, passed through CorreccionDecimal.
    ''' </summary>
    Public Function GetTabla_B360(colValueOut As Integer) As String
        Try
            Dim PanelIn As Integer = fConfiguracion.cmbConfProPanelesSolares.SelectedIndex
            Dim ColorIn As Integer = fConfiguracion.cmbConfProColor.SelectedIndex
            ' CInt rounds the divergence text to a whole number and the result is kept as text.
            ' Only that rounded value is compared with column 3.
            Dim Divergecia As String = CInt(fConfiguracion.cmbConfProDivergencia.Text)

            ' In a String function, -1 becomes "-1". Callers get the same "-1" for a missing
            ' table, for no matching row and for an exception.
            If IsNothing(mvarTablaIntensidadesBaliza) OrElse mvarTablaIntensidadesBaliza.Length = 0 Then Return -1

            Dim ValueOut As String = -1
            Dim campos() As String = {}
            Dim Panel As String = GetName_Modelo(PanelIn)
            ' Only the B360 lookup passes the panel name through CorreccionPanelName before
            ' comparing it with column 5. GetTabla_MF20 uses the GetName_Modelo result directly.
            Panel = CorreccionPanelName(Panel)
            Dim Color As String = System.Enum.GetName(GetType(COLOR_DESTELLADOR), ColorIn)
            ' Entry 0 of the table is never compared, because the loop starts at 1.
            For n = 1 To mvarTablaIntensidadesBaliza.Length - 1
                If mvarTablaIntensidadesBaliza(n) <> "" Then
                    campos = Split(mvarTablaIntensidadesBaliza(n), vbTab)
                    ' The key columns are 0 for the colour enum name, 3 for divergence and 5 for
                    ' the panel. The beacon-type test sits inside the loop, so for a beacon that
                    ' is not a B360 every row fails and "-1" is returned.
                    If mvarTipoBaliza = BALIZA_TIPO.BALIZA_B360 AndAlso (campos(5) = Panel And campos(0) = Color And CorreccionDecimal(campos(3)) = CorreccionDecimal(Divergecia)) Then
                        ValueOut = CorreccionDecimal(campos(colValueOut))
                        Exit For
                    End If
                End If
            Next n

            Return ValueOut

        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            End If

            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Works like GetTabla_B360 but also matches column 10 against nudConfNivel. For colour indices
    ''' 4 and 5, some columns hold three values separated by ";", and SubSector picks one of them.
    ''' </summary>
    Public Function GetTabla_MF20(colValueOut As Integer, Optional SubSector As Integer = -1) As String
        Try
            Dim PanelIn As Integer = fConfiguracion.cmbConfProPanelesSolares.SelectedIndex
            Dim ColorIn As Integer = fConfiguracion.cmbConfProColor.SelectedIndex
            Dim DivergeciaIn As String = fConfiguracion.cmbConfProDivergencia.SelectedItem
            Dim NivelmientoIn As Integer = fConfiguracion.nudConfNivel.Value

            If IsNothing(mvarTablaIntensidadesBaliza) OrElse mvarTablaIntensidadesBaliza.Length = 0 Then Return -1

            Dim ValueOut As String = -1
            Dim campos() As String = {}
            Dim Panel As String = GetName_Modelo(PanelIn)
            Dim Color As String = System.Enum.GetName(GetType(COLOR_DESTELLADOR_MF20), ColorIn)
            For n = 1 To mvarTablaIntensidadesBaliza.Length - 1
                If mvarTablaIntensidadesBaliza(n) <> "" Then
                    campos = Split(mvarTablaIntensidadesBaliza(n), vbTab)
                    If mvarTipoBaliza = BALIZA_TIPO.BALIZA_MFX20SNHA AndAlso (campos(5) = Panel And campos(0) = Color And CorreccionDecimal(campos(3)) = CorreccionDecimal(DivergeciaIn) And campos(10) = NivelmientoIn) Then
                        'Si es alta refrigeración o ventillador no estara marcado el Nivelamiento. Por lo tanto En elCase solo se tendrán en cuenta los Status mayores a Alta Refrigeración y Ventilador
                        If ColorIn = 4 Or ColorIn = 5 Then
                            If colValueOut = frmRitmosTablaColumnas.IMax Then
                                ' For example, a cell "10;20;30" with SubSector 1 fills the white,
                                ' green and red labels with 10, 20 and 30, and sets ValueOut to
                                ' "20" after CorreccionDecimal.
                                Dim VectorAux() As String = Split(CorreccionDecimal(campos(colValueOut)), ";")
                                If VectorAux.Length = 3 AndAlso (IsNumeric(VectorAux(0)) And IsNumeric(VectorAux(1)) And IsNumeric(VectorAux(2))) Then
                                    fConfiguracion.lblSecIoMaxBlanco.Text = VectorAux(0)
                                    fConfiguracion.lblSecIoMaxVerde.Text = VectorAux(1)
                                    fConfiguracion.lblSecIoMaxRojo.Text = VectorAux(2)

                                    ' With the default SubSector of -1, or any value outside 0..2,
                                    ' the sector labels are still filled but the result is 0.
                                    If SubSector >= 0 And SubSector <= VectorAux.Length - 1 Then
                                        ValueOut = CorreccionDecimal(VectorAux(SubSector))
                                    Else
                                        ValueOut = 0
                                    End If
                                Else
                                    If mvarMostrarMsgBox Then
                                        If VectorAux.Length = 3 AndAlso Not (IsNumeric(VectorAux(0)) And IsNumeric(VectorAux(1)) And IsNumeric(VectorAux(2))) Then
                                            MsgBoxOni("Se esperaba columna triple con valores numericos en I_MAX. No es posible continuar.", MsgBoxStyle.OkCancel)
                                        Else
                                            MsgBoxOni("Se esperaba columna triple en I_MAX. No es posible continuar.", MsgBoxStyle.OkCancel)
                                        End If
                                    End If

                                    ' A malformed triple returns 0, not "-1", so callers can tell
                                    ' it apart from a missing row.
                                    Return 0
                                End If
                                ' Once the per-sector labels are filled, lblIoMaxima is set to 0.
                                fConfiguracion.lblIoMaxima.Text = 0
                                Exit For
                            ElseIf colValueOut = frmRitmosTablaColumnas.IMin Then
                                Dim VectorAux() As String = Split(CorreccionDecimal(campos(colValueOut)), ";")
                                If VectorAux.Length = 3 AndAlso (IsNumeric(VectorAux(0)) And IsNumeric(VectorAux(1)) And IsNumeric(VectorAux(2))) Then
                                    ' IMin values are rounded to whole numbers for both the labels
                                    ' and the result. Math.Round rounds halves to even, so
                                    ' "12.6;8.4;3.5" shows 13, 8 and 4.
                                    fConfiguracion.lblSecIoMinBlanco.Text = Math.Round(CDbl(VectorAux(0)), 0)
                                    fConfiguracion.lblSecIoMinVerde.Text = Math.Round(CDbl(VectorAux(1)), 0)
                                    fConfiguracion.lblSecIoMinRojo.Text = Math.Round(CDbl(VectorAux(2)), 0)

                                    If SubSector >= 0 And SubSector <= VectorAux.Length - 1 Then
                                        ValueOut = CorreccionDecimal(Math.Round(CDbl(VectorAux(SubSector))))
                                    Else
                                        ValueOut = 0
                                    End If
                                Else
                                    If mvarMostrarMsgBox Then
                                        If VectorAux.Length = 3 AndAlso Not (IsNumeric(VectorAux(0)) And IsNumeric(VectorAux(1)) And IsNumeric(VectorAux(2))) Then
                                            MsgBoxOni("Se esperaba columna triple con valores numericos en I_MIN. No es posible continuar.", MsgBoxStyle.OkCancel)
                                        Else
                                            MsgBoxOni("Se esperaba columna triple en I_MIN. No es posible continuar.", MsgBoxStyle.OkCancel)
                                        End If
                                    End If

                                    Return 0
                                End If
                                fConfiguracion.lblIoMinima.Text = 0
                                Exit For
                            ElseIf colValueOut = frmRitmosTablaColumnas.Potencia Then
                                ' The Potencia value for these colours comes from the per-colour
                                ' LED power inputs on fConfiguracion, not from the table. A
                                ' SubSector outside 0..2 leaves it at 0.
                                ValueOut = 0
                                If SubSector >= 0 And SubSector < 3 Then
                                    Select Case SubSector
                                        Case 0
                                            ValueOut = CorreccionDecimal(fConfiguracion.nudSecPotenciaLedBlanco.Value)
                                        Case 1
                                            ValueOut = CorreccionDecimal(fConfiguracion.nudSecPotenciaLedVerde.Value)
                                        Case 2
                                            ValueOut = CorreccionDecimal(fConfiguracion.nudSecPotenciaLedRojo.Value)
                                    End Select
                                End If
                                Exit For
                            End If
                        End If

                        ValueOut = CorreccionDecimal(campos(colValueOut))
                        Exit For
                    End If
                End If
            Next n

            Return ValueOut

        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            End If

            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Returns the battery Ah for the model at PanelIn. Solar beacons use the value entered on this
    ''' form. Other beacons read column 6 of the first matching body row. The result is -1 when no
    ''' value can be found.
    ''' </summary>
    Public Function GetBateriaAh(PanelIn As Integer) As Double
        Try
            If EsBalizaTipoSolar() Then
                Return nudMF20Solar_BateriaAh.Value
            End If

            ' The missing-table message is suppressed only in beacon-reading mode. The not-found
            ' message below is instead controlled by mvarMostrarMsgBox.
            If IsNothing(mvarTablaCuerpos) OrElse mvarTablaCuerpos.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                End If
                Return -1
            End If

            Dim campos() As String
            Dim Panel As String = GetName_Modelo(PanelIn)
            For n = 1 To mvarTablaCuerpos.Length - 1
                If mvarTablaCuerpos(n) <> "" Then
                    campos = Split(mvarTablaCuerpos(n), vbTab)
                    ' Column 0 of the body table holds the model name that GetName_Modelo returns
                    ' for the panel index.
                    If campos(0) = Panel Then
                        Return CorreccionDecimal(campos(6))
                    End If
                End If
            Next

            If mvarMostrarMsgBox Then
                MsgBoxOni(mvarCadenaTraduccion(486), MsgBoxStyle.Exclamation)
            End If
            Return -1

        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            End If

            Return -1
        End Try
    End Function

    ''' <summary>
    ''' The solar verify button runs the same phase calculation as btnRitmosCalcularFases_Click. Any
    ''' exception that calculation throws is caught here and dropped.
    ''' </summary>
    Private Sub btnRitmosCalcularFasesSolar_Click(sender As Object, e As EventArgs) Handles btnRitmosVerificarSolar.Click
        Try
            btnRitmosCalcularFases_Click(sender, e)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the beacon voltage. Solar beacons use the selected battery-voltage item. Other
    ''' beacons use column 3 of the body row matching the model. The result is -1 when no value is
    ''' available.
    ''' </summary>
    Public Function GetTensionBaliza(PanelIn As Integer) As Double
        Try
            If EsBalizaTipoSolar() Then
                ' Index 0 of the solar voltage combo counts as no selection and gives -1.
                If cmbMF20Solar_TensionBateria.SelectedIndex = 0 Then
                    Return -1
                Else
                    ' The selected item is converted implicitly to Double on return.
                    Return cmbMF20Solar_TensionBateria.SelectedItem
                End If
            End If

            If IsNothing(mvarTablaCuerpos) OrElse mvarTablaCuerpos.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                End If
                Return -1
            End If

            Dim campos() As String
            Dim Panel As String = GetName_Modelo(PanelIn)
            For n = 1 To mvarTablaCuerpos.Length - 1
                If mvarTablaCuerpos(n) <> "" Then
                    campos = Split(mvarTablaCuerpos(n), vbTab)
                    If campos(0) = Panel Then
                        Return CorreccionDecimal(campos(3))
                    End If
                End If
            Next
            If mvarMostrarMsgBox Then
                MsgBoxOni(mvarCadenaTraduccion(486), MsgBoxStyle.Exclamation)
            End If
            Return -1

        Catch ex As Exception
            ' Unlike the other lookups, this exception message is shown whether or not
            ' mvarMostrarMsgBox is set.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Reads panel power (col 5), orientation (col 2) and Vmpp (col 4) from the body row of the
    ''' model. A missing table returns False with the ByRef outputs untouched.
    ''' </summary>
    Public Function GetValores_SegunCuerpo(PanelIn As Integer, ByRef PotenciaSolarOut As Double, ByRef OrientacionOut As Double, ByRef VmppOut As Double) As Boolean
        Try
            If EsBalizaTipoSolar() Then
                PotenciaSolarOut = nudMF20Solar_PotenciaSolar.Value
                VmppOut = nudMF20Solar_Vmpp.Value
                ' Solar beacons always report an orientation of 1 and skip the body table.
                OrientacionOut = 1 'inclinacion
                Return True
            End If

            If IsNothing(mvarTablaCuerpos) OrElse mvarTablaCuerpos.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                End If
                Return False
            End If

            Dim campos() As String
            Dim Panel As String = GetName_Modelo(PanelIn)
            Dim PotenciaOut As String = -1
            For n = 1 To mvarTablaCuerpos.Length - 1
                If mvarTablaCuerpos(n) <> "" Then
                    campos = Split(mvarTablaCuerpos(n), vbTab)
                    If campos(0) = Panel Then
                        PotenciaSolarOut = CorreccionDecimal(campos(5))
                        OrientacionOut = CorreccionDecimal(campos(2))
                        VmppOut = CorreccionDecimal(campos(4))
                        Return True
                    End If
                End If
            Next

            ' When no row matches, no message is shown and the ByRef outputs keep the values the
            ' caller passed in.
            Return False
        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            End If


            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns the power of the selected power bank, taken from column 6 of the row whose column 0
    ''' equals the TAM_POWER_BANK enum name. Every case without a usable value gives 0, so callers
    ''' can add the result without extra checks.
    ''' </summary>
    Private Function GetPotenciaPowerBank(TipoPowarBankIn As Integer) As Double
        Try
            If EsBalizaTipoSolar() Then Return 0
            ' No selection (-1, as while the combo is refilled) adds nothing either.
            If TipoPowarBankIn <= TAM_POWER_BANK.SIN_POWER_BANK Then Return 0
            ' A power bank that is not available adds no power.
            If TipoPowarBankIn = TAM_POWER_BANK.NO_DISPONIBLE Then Return 0
            If IsNothing(mvarTablaPowerBanks) OrElse mvarTablaPowerBanks.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                End If
                Return 0
            End If

            Dim campos() As String
            ' An index with no enum member gives Nothing here, so no row matches and the not-found
            ' path returns 0.
            Dim PowerBank As String = System.Enum.GetName(GetType(TAM_POWER_BANK), TipoPowarBankIn)
            Dim PowerBankOut As Double = -1
            For n = 1 To mvarTablaPowerBanks.Length - 1
                If mvarTablaPowerBanks(n) <> "" Then
                    campos = Split(mvarTablaPowerBanks(n), vbTab)
                    If campos(0) = PowerBank Then
                        PowerBankOut = CorreccionDecimal(campos(6))
                        AddLogRitmos("Power Bank seleccionada: " & PowerBank & " => Potencia: " & PowerBankOut & vbCrLf & vbCrLf, Color.Blue)
                        Exit For
                    End If
                End If
            Next

            ' PowerBankOut keeps its starting -1 only when no row matched. That case is turned
            ' into 0 after the message.
            If PowerBankOut = -1 Then
                If mvarMostrarMsgBox Then
                    MsgBoxOni(mvarCadenaTraduccion(487), MsgBoxStyle.Exclamation)
                End If
                Return 0
            End If

            Return PowerBankOut

        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            End If


            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the night hours for a latitude from the first row whose range in columns 0 and 1
    ''' contains it, with both ends included. Missing tables, no match and errors all give 0.
    ''' </summary>
    Private Function GetHorasNoche(LatitudIn As Integer) As Double
        Try
            If IsNothing(mvarTablaLatitudHorasNoche) OrElse mvarTablaLatitudHorasNoche.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                End If
                Return 0
            End If

            Dim campos() As String
            Dim HorasNoche As Double = -1
            For n = 1 To mvarTablaLatitudHorasNoche.Length - 1
                If mvarTablaLatitudHorasNoche(n) <> "" Then
                    campos = Split(mvarTablaLatitudHorasNoche(n), vbTab)
                    If campos(0) <= LatitudIn And LatitudIn <= campos(1) Then
                        HorasNoche = CorreccionDecimal(campos(2))
                        AddLogRitmos("Latitud: " & LatitudIn & " => Horas noche: " & HorasNoche & vbCrLf & vbCrLf, Color.Blue)
                        Return HorasNoche
                    End If
                End If
            Next

            If mvarMostrarMsgBox Then
                MsgBoxOni(mvarCadenaTraduccion(488), MsgBoxStyle.Exclamation)
            End If
            Return 0
        Catch ex As Exception
            If mvarMostrarMsgBox Then
                ' Exceptions show a translated message rather than the exception text.
                MsgBoxOni(mvarCadenaTraduccion(489), vbExclamation)
            End If
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Finds the dgvRitmos row whose cInd equals nudRitmoSeleccionado and returns its flash time
    ''' and duty through the ByRef parameters. It returns False when the row is missing or fails the
    ''' duty or current limits. When True, it logs the rhythm's name, its value pairs and its duty,
    ''' using MostrarInfo as the log switch.
    ''' </summary>
    Private Function GetRitmo(NumRitmoIn As Integer, ByRef TdesMinOut As Single, ByRef DutyOut As Single, Optional MostrarInfo As Boolean = False) As Boolean
        Try
            For fila As Integer = 0 To dgvRitmos.RowCount - 1
                If nudRitmoSeleccionado.Value = dgvRitmos("cInd", fila).Value Then
                    TdesMinOut = CorreccionDecimal(dgvRitmos("cTdest", fila).Value)
                    ' The percent sign is removed before the duty is converted, so "45%" gives 45.
                    DutyOut = CorreccionDecimal(dgvRitmos("cDuty", fila).Value.replace("%", ""))
                    ' On rejection here or in the current check below, TdesMinOut and DutyOut
                    ' already hold the row's values.
                    If DutyOut > 100 Then
                        Return False
                    End If
                    'Si algún led tiene más de 20 mA, no hago el ritmo porque me consumen mucho
                    For column As Integer = 5 To 27
                        If IsNumeric(dgvRitmos(column, fila).Value) Then
                            If CorreccionDecimal(dgvRitmos(column, fila).Value) > 20 Then
                                Return False
                            End If
                        End If
                    Next
                    'Si llega hasta esta línea, el ritmo es válido:
                    AddLogRitmos(dgvRitmos("cNombre", fila).Value & " = ", Color.Violet, MostrarInfo)
                    ' Step 2 logs each odd column with the following column in parentheses, so the
                    ' last pair reads columns 27 and 28.
                    For column As Integer = 5 To 27 Step 2
                        If dgvRitmos(column, fila).Value <> "" Then
                            AddLogRitmos(dgvRitmos(column, fila).Value, Color.Violet, MostrarInfo)
                            AddLogRitmos(" (" & dgvRitmos(column + 1, fila).Value & ") ", Color.Violet, MostrarInfo)
                        End If
                    Next
                    AddLogRitmos(vbCrLf & "Duty = " & DutyOut & vbCrLf, Color.Violet, MostrarInfo)
                    Return True
                End If
            Next
            ' When no row matches, both outputs are set to 0.
            TdesMinOut = 0
            DutyOut = 0
            Return False
        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            End If


            Return False
        End Try
    End Function


End Class
