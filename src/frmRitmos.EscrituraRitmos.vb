' Keeps the candela, mile and selected-rhythm numeric controls in step, merges tab-separated
' rhythm text into the dgvRitmos grid, and writes or reads rhythm tables to and from the device.
' Value-change handlers share the mvarModificacionUsuario flag, so controls they set from code do
' not run the same logic again. Each device operation starts on Hilo1 through a *_ConHilo method.
' That thread's only work is a *_ConDelegado method that uses BeginInvoke to run the real routine
' on the UI thread, where the grids and dialogs live. Write operations pick the versioned base
' table or the personal table by whether a version string is passed.
Imports System.IO
Imports Syncfusion.WinForms.Core.Enums
Imports Syncfusion.WinForms.Input

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

#Region "Gestión modificaciones Gráficas "


    ''' <summary>
    ''' Turns the candela value into a mile band, mirrors both values into the second pair of
    ''' controls and marks the form as needing verification.
    ''' </summary>
    Private Sub NudRitmoAlcanceCandelas_TextChanged(sender As Object, e As EventArgs) Handles nudRitmoAlcanceCandelas.TextChanged
        ' Events can fire while the form is still being built, before fRitmos exists; nothing is
        ' done until then.
        If IsNothing(fRitmos) Then
            Exit Sub
        End If

        Try

            ' The information panel is refreshed on every text change, even when the guard below
            ' stops the rest.
            Actualizar_Alcance_Informacion()

            ' Re-entry guard: setting nudRitmoAlcanceMillas and the mirror controls below can
            ' raise further change events, and those must return here without doing the work
            ' again. Every exit path after this point resets the flag to False.
            If mvarModificacionUsuario = True Then
                Exit Sub
            Else
                mvarModificacionUsuario = True
            End If

            ' Without the band tables the mile value cannot be worked out. The warning is shown
            ' only when the form is not just showing a reading from the device.
            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then ' Versión de Baliza/Software no lo soporta
                If mvarModoLecturaBaliza = False Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation)
                End If
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' A candela value of zero clears all four range controls and skips the band lookup.
            If nudRitmoAlcanceCandelas.Value = 0 Then
                nudRitmoAlcanceCandelas2.Value = 0
                nudRitmoAlcanceMillas.Value = 0
                nudRitmoAlcanceMillas2.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            Dim vCandelasIN = Convert.ToInt32(nudRitmoAlcanceCandelas.Value)

            ' Each index i is a half-open band [Min(i), Max(i)) that gives i+1 miles. For example,
            ' with Min = {10, 50} and Max = {50, 200}, an input of 60 matches i = 1 and sets the
            ' miles to 2.
            For i = 0 To vCandelasEfectivasMin.Length - 1
                If vCandelasEfectivasMin(i) <= vCandelasIN And vCandelasIN < vCandelasEfectivasMax(i) Then
                    nudRitmoAlcanceMillas.Value = i + 1
                End If
            Next

            ' Values at or above the last upper bound are capped at the band count, so with the
            ' example tables an input of 500 gives 2.
            If vCandelasIN >= vCandelasEfectivasMax(vCandelasEfectivasMax.Length - 1) Then
                nudRitmoAlcanceMillas.Value = vCandelasEfectivasMax.Length
            End If

            ' Values below the first lower bound get 0 miles. With the example tables, an input of
            ' 5 gives 0.
            If vCandelasIN < vCandelasEfectivasMin(0) Then
                nudRitmoAlcanceMillas.Value = 0
            End If

            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            nudRitmoAlcanceCandelas2.Value = nudRitmoAlcanceCandelas.Value

            ' The solar simulator is recalculated only while its tab is visible.
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Actualizar_Simulador_Solar_MF20(False)
            End If
            mvarModificacionUsuario = False

        Catch ex As Exception
            ' The guard flag is reset here as well, so an exception cannot leave it set and block
            ' every later change.
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, vbCritical)
        End Try

    End Sub


    ''' <summary>
    ''' The control value is 1-based and maps to grid row value − 1. Both ValueChanged and
    ''' TextChanged are handled, so typing and spinning each update the selection.
    ''' </summary>
    Private Sub nudRitmoSeleccionado_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoSeleccionado.ValueChanged, nudRitmoSeleccionado.TextChanged
        Try
            If IsNothing(fRitmos) Then
                Exit Sub
            End If

            ' Zero or negative values are ignored and leave the grid selection unchanged.
            If nudRitmoSeleccionado.Value <= 0 Then
                Exit Sub
            End If

            If nudRitmoSeleccionado.Value - 1 < dgvRitmos.Rows.Count Then
                ActualizarInfoRitmos_EnfInformacion()

                dgvRitmos.Rows(nudRitmoSeleccionado.Value - 1).Selected = True
                dgvRitmos.CurrentCell = dgvRitmos.Rows(nudRitmoSeleccionado.Value - 1).Cells(0)

            Else
                ' An out-of-range value is clamped to the last row only while the form is shown.
                ' Clamping raises this handler again with a valid value.
                If fRitmos.Visible Then
                    MsgBoxOni(mvarCadenaTraduccion(451) & " (" & nudRitmoSeleccionado.Value & ")",
                              vbInformation, , , Me)
                    nudRitmoSeleccionado.Value = dgvRitmos.Rows.Count
                End If
            End If

            Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            ' The second rhythm control mirrors the first one.
            nudRitmoSeleccionado2.Value = nudRitmoSeleccionado.Value

            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Actualizar_Simulador_Solar_MF20(False)
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical)
        End Try

    End Sub


    ''' <summary>
    ''' Writes "number - name" into the information form, with the name taken from column 1 of the
    ''' selected row. Rhythms above 6 also show the selected table version in parentheses, while
    ''' rhythms 1–6 show translated text 337 instead. Any error is ignored without a message.
    ''' </summary>
    Public Sub ActualizarInfoRitmos_EnfInformacion()
        Try
            fInformacion.txtInfoRitmo.Text = nudRitmoSeleccionado.Value & " - " & dgvRitmos.Item(1, CInt(nudRitmoSeleccionado.Value - 1)).Value
            If nudRitmoSeleccionado.Value > 6 Then
                fInformacion.lblInfoVersionTablaRitmos.Text = "(" & cmbRitmoVersionTabla.Text & ")"
                fInformacion.lblInfoVersionTablaRitmos.Visible = True
            Else
                fInformacion.lblInfoVersionTablaRitmos.Text = mvarCadenaTraduccion(337)
                fInformacion.lblInfoVersionTablaRitmos.Visible = True
            End If


        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Merges CRLF-separated, tab-separated text into dgvRitmos. It returns True only if every
    ''' compared cell already held the incoming value. Changed cells are overwritten, and turn red
    ''' when ConRevisionRojo is set, while matching cells are coloured blue. If an exception leaves
    ''' the outer Try, the function ends with its default value, False.
    ''' </summary>
    Private Function RellenarGrid_Ritmos_ConRevision(EsRitmoPersonal As Boolean, ByVal TextoIn As String, Optional ByVal ConRevisionRojo As Boolean = False) As Boolean
        Try
            Dim vModoIgual As Boolean = True

            ' Commas become dots before any comparison, so "1,5" in the text and "1.5" in a cell
            ' are compared as the same text.
            TextoIn = TextoIn.Replace(",", ".")
            Dim arrLineas() = Split(TextoIn, vbCrLf)
            Dim indGrid As Integer = 0


            dgvRitmos.Cursor = Cursors.WaitCursor
            Me.Cursor = Cursors.WaitCursor

            dgvRitmos.Refresh()
            Me.Refresh()


            Dim i As Integer = 0

            ' Non-personal tables fill the grid from row index 6 (rhythm number 7) onward.
            ' Personal tables start at row index 0.
            Dim xIndDeInicio = 0
            If EsRitmoPersonal = False Then
                xIndDeInicio = 6
            End If

            indGrid = xIndDeInicio

            Dim vTramas As String = ""

            ' Inputs of more than 10 lines hide the grid behind pnlAuxiliarTabla with a notice
            ' while it fills. If the grid has fewer than 250 rows, 250 more are added and
            ' formatted up front.
            If arrLineas.Length > 10 Then
                pnlAuxiliarTabla.Size = New Point(dgvRitmos.Size.Width, dgvRitmos.Size.Height)
                pnlAuxiliarTabla.Location = New Point(dgvRitmos.Location.X, dgvRitmos.Location.Y)

                pnlAuxiliarTabla.Anchor = -1

                pnlAuxiliarTabla.Visible = True
                dgvRitmos.Visible = False

                pnlAuxiliarTabla.Visible = True

                MostrarPanel_AvisoTablaRitmos(True, mvarCadenaTraduccion(571))

                If dgvRitmos.Rows.Count < 250 Then
                    dgvRitmos.Rows.Add(250)
                    FormatearTablaRitmos(-1, False)
                End If

            End If

            For i = 0 To arrLineas.Length - 1
                Dim arrDatosLinea() = Split(arrLineas(i), vbTab)

                ' Only lines whose first field is numeric and which have exactly 29 fields, the
                ' rhythm number plus 28 values, are taken. Other lines, including the empty one
                ' after a trailing CRLF, are skipped without advancing indGrid.
                If IsNumeric(arrDatosLinea(0)) And arrDatosLinea.Length = 29 Then

                    ' The grid grows one row at a time when the data runs past its current end.
                    If Me.dgvRitmos.RowCount = indGrid Then
                        Me.dgvRitmos.Rows.Add(1)
                    End If

                    ' Column 0 is set to the expected rhythm number before the check below. A line
                    ' is therefore accepted only when its number equals its position: with indGrid
                    ' = 6, the line must start with 7.
                    dgvRitmos(0, indGrid).Value = indGrid + 1

                    fRitmos.AcualizarProgressBarRitmos(i, arrLineas.Length - 1)

                    For indTrama = 1 To arrDatosLinea.Count - 1
                        Try
                            ' When the numbers disagree, the row number goes into vTramas and the
                            ' rest of that line is skipped. indGrid still advances, so later lines
                            ' are checked against later positions.
                            If dgvRitmos(0, indGrid).Value = arrDatosLinea(0) Then
                                ' First case: the cell is empty, or the two values are not both
                                ' numeric and their texts differ after the comma-to-dot change.
                                If IsNothing(dgvRitmos(indTrama, indGrid).Value) _
                                    OrElse Not (IsNumeric(dgvRitmos(indTrama, indGrid).Value) And IsNumeric(arrDatosLinea(indTrama))) _
                                    And dgvRitmos(indTrama, indGrid).Value.ToString.Replace(",", ".") <> arrDatosLinea(indTrama) Then

                                    If ConRevisionRojo Then
                                        dgvRitmos(indTrama, indGrid).Style.ForeColor = Color.Red
                                    End If
                                    dgvRitmos(indTrama, indGrid).Value = arrDatosLinea(indTrama)

                                    vModoIgual = False

                                ElseIf IsNothing(dgvRitmos(indTrama, indGrid).Value) = True _
                                    OrElse (IsNumeric(dgvRitmos(indTrama, indGrid).Value) And IsNumeric(arrDatosLinea(indTrama))) _
                                    AndAlso CDec(CorreccionDecimal(dgvRitmos(indTrama, indGrid).Value)) <> CDec(CorreccionDecimal(arrDatosLinea(indTrama))) Then

                                    If ConRevisionRojo Then
                                        dgvRitmos(indTrama, indGrid).Style.ForeColor = Color.Red
                                    End If

                                    dgvRitmos(indTrama, indGrid).Value = arrDatosLinea(indTrama)

                                    vModoIgual = False

                                Else
                                    dgvRitmos(indTrama, indGrid).Style.ForeColor = COLOR_AZUL_TELSAREX

                                End If

                            Else
                                vTramas = vTramas & (indGrid + 1) & ", "
                                Exit For
                            End If
                        Catch ex As Exception
                        End Try
                    Next indTrama

                    indGrid = indGrid + 1

                End If
            Next

            MostrarPanel_AvisoTablaRitmos(False, "")
            dgvRitmos.Visible = True
            pnlAuxiliarTabla.Visible = False

            If vTramas <> "" Then
                ' Removes the trailing ", " from the list of mismatched rows, for example "7, 9, "
                ' becomes "7, 9", before it is shown to the user.
                vTramas = Mid(vTramas, 1, vTramas.Length - 2)

                MsgBoxOni(mvarCadenaTraduccion(452) & vTramas,
                                  vbExclamation, , , Me)
            End If

            dgvRitmos.Cursor = Cursors.Default
            Me.Cursor = Cursors.Default
            dgvRitmos.Refresh()
            Me.Refresh()

            Try
                ' Clearing the current cell leaves no cell highlighted after the fill. A failure
                ' here does not change the result.
                dgvRitmos.CurrentCell = Nothing
            Catch ex As Exception
            End Try

            Return vModoIgual

        Catch ex As Exception
            ' The grid is restored and the cursors reset here too, so a failure does not leave the
            ' table hidden behind the panel.
            MostrarPanel_AvisoTablaRitmos(False, "")
            dgvRitmos.Visible = True
            pnlAuxiliarTabla.Visible = False

            dgvRitmos.BringToFront()
            dgvRitmos.Cursor = Cursors.Default
            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, vbCritical)

        End Try
    End Function

    ''' <summary>
    ''' Writes the base rhythm table for the version selected in cmbRitmoVersionTabla. Nothing is
    ''' written if no version is chosen.
    ''' </summary>
    Private Sub BtnEscribirTablaRitmosEnDispositivo_Click(sender As Object, e As EventArgs) Handles btnRitmosEscribirRitimosEnDispositivo.Click
        Try
            If cmbRitmoVersionTabla.Text = "" Then
                MsgBoxOni(mvarCadenaTraduccion(453),
                                        vbExclamation)
                Exit Sub
            End If

            Dim ValorVersion As Integer
            If dgvRitmos.Rows.Count > 0 Then
                ' Renumbers column 0 as 1..n so that every row carries its position before the
                ' write.
                For i = 0 To dgvRitmos.Rows.Count - 1
                    dgvRitmos(0, i).Value = i + 1
                Next

            End If

            ' lstVersiones maps the version text to a number. A missing key throws, and the catch
            ' block then shows message 454.
            ValorVersion = lstVersiones.Item(cmbRitmoVersionTabla.Text)

            Escritura_Ritmos_EnDispositivo_ConHilo(ValorVersion)

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(454),
                                   vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' Applies pending cell edits, clears the unsaved-change warning flag and numbers the first six
    ''' rows of the personal edit grid before the write. This loop expects at least six rows
    ''' whenever the grid has any rows.
    ''' </summary>
    Private Sub btnRitmosEscribirRitimosPersonalesEnDispositivo_Click(sender As Object, e As EventArgs) Handles btnRitmosPersonalesEscribirEnDispositivo.Click
        Try
            ActualizarCeldas_RitmosPersonales()

            mvarModificacionEnRitmosPersonales_AvisoAlUsuario = False

            If dgvRitmosPersonalesEdicion.Rows.Count > 0 Then
                For i = 0 To 5
                    dgvRitmosPersonalesEdicion(0, i).Value = i + 1
                Next
            End If

            ActualizarRitmosPersonales_EdicionToVisual()

            ' Called without a version, so Escritura_Ritmos_EnDispositivo takes the personal-table
            ' path.
            Escritura_Ritmos_EnDispositivo_ConHilo()

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(455),
                                   vbCritical)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the base table from the device (EsRitmoPersonal = False) after numbering every row of
    ''' the personal edit grid.
    ''' </summary>
    Private Sub btnRitmosLeerRitmosDeDispositivo_Click(sender As Object, e As EventArgs) Handles btnRitmosLeerRitmosDeDispositivo.Click
        Try

            If dgvRitmosPersonalesEdicion.Rows.Count > 0 Then
                For i = 0 To dgvRitmosPersonalesEdicion.Rows.Count - 1 '6 por defecto
                    dgvRitmosPersonalesEdicion(0, i).Value = i + 1
                Next

            End If

            Dim vEsRitmoPersonal As Boolean = False
            'ABRIR HILO NO BLOQUEANTE DE LECTURA RITMOS DEL DISPOSITIVO


            Lectura_Ritmos_DesdeDispositivo_ConHilo(vEsRitmoPersonal)

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(456),
                                   vbCritical)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the personal table from the device (EsRitmoPersonal = True) after numbering the first
    ''' six rows of the personal edit grid.
    ''' </summary>
    Public Sub btnRitmosLeerRitmosPersonalesDeDispositivo_Click(sender As Object, e As EventArgs) Handles btnRitmosPersonalesLeerDeDispositivo.Click
        Try
            If dgvRitmosPersonalesEdicion.Rows.Count > 0 Then
                For i = 0 To 5 '6 por defecto
                    dgvRitmosPersonalesEdicion(0, i).Value = i + 1
                Next

            End If

            Dim vEsRitmoPersonal As Boolean = True
            Lectura_Ritmos_DesdeDispositivo_ConHilo(vEsRitmoPersonal)

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(457),
                                   vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' Hilo1 is replaced on every call. The version travels to the thread as the Start argument.
    ''' </summary>
    Private Sub Escritura_Ritmos_EnDispositivo_ConHilo(Optional ByVal VersionIn As String = "")
        Try
            Hilo1 = New Threading.Thread(AddressOf Escritura_Ritmos_EnDispositivo_ConDelegado)
            Hilo1.Start(VersionIn)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Escritura_Ritmos_EnDispositivo_ConDelegado(ByVal VersionIn As String)
        Try
            ' When running off the UI thread, the write is queued with BeginInvoke and this thread
            ' ends at once. The device write itself runs on the UI thread.
            If InvokeRequired Then
                Dim DlgEscritura As New Delegate_Escritura_Ritmos_EnDispositivo(AddressOf Escritura_Ritmos_EnDispositivo)
                Me.BeginInvoke(DlgEscritura, VersionIn)
            Else
                Escritura_Ritmos_EnDispositivo(VersionIn)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A non-empty VersionIn selects the base file, where "VVV" in mvarRutaRitmosBase is replaced
    ''' by the version. An empty VersionIn selects the personal file. Each path asks for
    ''' confirmation first, and answering No returns before any buttons are disabled.
    ''' </summary>
    Private Sub Escritura_Ritmos_EnDispositivo(Optional ByVal VersionIn As String = "")
        Try
            Dim Resultado = MsgBoxResult.Yes
            Dim vDeControlDeluz As Boolean = False

            Dim vRutaFichero As String = ""

            If VersionIn <> "" Then
                vRutaFichero = mvarRutaRitmosBase.Replace("VVV", VersionIn)
                ' Stops with a warning if no file exists for that version.
                If File.Exists(vRutaFichero) = False Then
                    MsgBoxOni(mvarCadenaTraduccion(458),
                                                       vbExclamation)
                    Exit Sub
                End If

                Resultado = MsgBoxOni(mvarCadenaTraduccion(459),
                                                             vbQuestion, vbYesNo, , Me)

                If Resultado = MsgBoxResult.No Then
                    Exit Sub

                End If


            Else ' Escritura ordenador => Baliza
                vDeControlDeluz = True

                vRutaFichero = mvarRutaRitmosPersonales


                Resultado = MsgBoxOni(mvarCadenaTraduccion(460),
                                               vbQuestion, vbYesNo, , Me)
                If Resultado = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' Saves a backup of the personal rhythms before they are sent.
                Save_RitmosPersonales_FicheroRespaldo()

            End If

            ' Buttons stay disabled and the cancel button is shown for the whole transfer. Both
            ' the normal path and the catch block end with DesconectarCom and
            ' HabilitarBotones(True).
            HabilitarBotones(False)

            MostrarPanel_AvisoTablaRitmos(True, "")
            btnCancelarDescargaRitmos.Visible = True

            ' The personal table is sent with command code 2 alone, and a success message is shown
            ' only if that call returns True.
            If vDeControlDeluz Then
                If My.Forms.frmMain.EnviarConfiguracion_Baliza(2, vRutaFichero) Then
                    MsgBoxOni(mvarCadenaTraduccion(461), vbInformation)
                End If

            Else
                ' The base table is sent with code 4 and then code 3. OrElse skips code 3 when
                ' code 4 fails. Code 11 is sent, and success reported, only when both earlier
                ' calls return True.
                If Not (My.Forms.frmMain.EnviarConfiguracion_Baliza(4, vRutaFichero) = False OrElse My.Forms.frmMain.EnviarConfiguracion_Baliza(3, vRutaFichero) = False) Then
                    If My.Forms.frmMain.EnviarConfiguracion_Baliza(11, "") Then
                        MsgBoxOni(mvarCadenaTraduccion(462),
                                                        vbInformation, , , Me)
                    End If
                End If
            End If


            MostrarPanel_AvisoTablaRitmos(False, "")
            Me.Cursor = Cursors.Default
            Me.Refresh()

            DesconectarCom()

            HabilitarBotones(True)

        Catch ex As Exception
            ' On failure, message 464 is shown when Test_DESActivar_Modo_PC returns False. Cleanup
            ' then runs, followed by the general error 465.
            If (My.Forms.frmTelemandos.Test_DESActivar_Modo_PC()) = False Then
                MsgBoxOni(mvarCadenaTraduccion(464),
                                 vbInformation, , , Me)
            End If
            DesconectarCom()

            HabilitarBotones(True)

            MostrarPanel_AvisoTablaRitmos(False, "")
            Me.Cursor = Cursors.Default
            Me.Refresh()

            MsgBoxOni(mvarCadenaTraduccion(465),
                               vbCritical)

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the write: Hilo1 is replaced and the flag is passed as the thread argument.
    ''' </summary>
    Public Sub Lectura_Ritmos_DesdeDispositivo_ConHilo(ByVal EsRitmoPersonal As Boolean)
        Try
            Hilo1 = New Threading.Thread(AddressOf Lectura_Ritmos_DesdeDispositivo_ConDelegado)
            Hilo1.Start(EsRitmoPersonal)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Lectura_Ritmos_DesdeDispositivo_ConDelegado(ByVal EsRitmoPersonal As Boolean)
        Try
            ' The read runs on the UI thread through BeginInvoke. The background thread only posts
            ' it and ends.
            If InvokeRequired Then
                Dim DlgLectura As New Delegate_LecturaRitmosDesdeDispositivo(AddressOf Lectura_Ritmos_DesdeDispositivo)
                Me.BeginInvoke(DlgLectura, EsRitmoPersonal)
            Else
                Lectura_Ritmos_DesdeDispositivo(EsRitmoPersonal)
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
