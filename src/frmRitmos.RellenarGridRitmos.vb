' Loads, formats and reacts to edits in a grid of rhythm definitions, plus the range controls that
' link nautical miles to candelas. RellenarGridRitmos_ConFormateo fills dgvRitmos either from the
' personal file alone, or from that file followed by a version-specific base file, and then hands
' off to FormatearTablaRitmos for colouring. While a load runs, MostrarPanel_AvisoTablaRitmos
' shows a progress panel and an auxiliary panel covers the grid. The mile and candela handlers
' share the mvarModificacionUsuario flag so that a value they write into a paired control does not
' start the opposite lookup again.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports Syncfusion.ComponentModel.Zip
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty Version loads only the personal rows, 1 to 6. A non-empty Version keeps those six
    ''' rows and appends rows read from the base file for that version. RutaFicherosPersonalesIn
    ''' falls back to the default personal path when it is left empty.
    ''' </summary>
    Private Sub RellenarGridRitmos_ConFormateo(Version As String, Optional RutaFicherosPersonalesIn As String = "")
        Try
            If RutaFicherosPersonalesIn = "" Then RutaFicherosPersonalesIn = mvarRutaRitmosPersonales

            Dim vntLineas() As String = {}

            progressBar.Value = 0

            If Version = "" Then 'RutaFicherosPersonales

                If Not File.Exists(RutaFicherosPersonalesIn) Then

                    'las primeras filas de la nueva tabla (1 a 6) en blanco
                    If dgvRitmos.Rows.Count > 0 Then dgvRitmos.Rows.Clear()
                    dgvRitmos.Rows.Add(6)
                    For f = 0 To 5
                        dgvRitmos.Item(0, f).Value = f + 1
                    Next
                Else

                    If dgvRitmos.Rows.Count > 0 Then dgvRitmos.Rows.Clear()

                    vntLineas = File.ReadAllLines(RutaFicherosPersonalesIn, Encoding.UTF8)

                    Dim h As Integer = System.Math.Min(6, vntLineas.Length - 1)
                    For z = 1 To h
                        If vntLineas(z) <> "" Then
                            Dim vntDatosRitmo() As Object = Split(vntLineas(z), vbTab)
                            ' A line is accepted only if it has exactly 29 tab-separated fields
                            ' and the first field is numeric. It is then split again with commas
                            ' turned into dots, so decimals are stored in the grid with a point.
                            ' Any other non-empty line still takes up its position as a blank row.
                            If vntDatosRitmo.Length = 29 And IsNumeric(vntDatosRitmo(0)) Then
                                vntDatosRitmo = Split(vntLineas(z).Replace(",", "."), vbTab)
                                dgvRitmos.Rows.Add(vntDatosRitmo)
                                ' Column 0 is overwritten with the row's 1-based position, so the
                                ' number held in the file's first field is not kept.
                                dgvRitmos.Item(0, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                            Else
                                dgvRitmos.Rows.Add()
                                dgvRitmos.Item(0, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                            End If
                        End If
                    Next

                End If

                'completar la tabla de ritmos hasta llegar a seis filas
                For x = dgvRitmos.Rows.Count + 1 To 6
                    dgvRitmos.Rows.Add()
                    dgvRitmos.Item(0, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                Next

                Me.Cursor = Cursors.Default
                ' FormatearTablaRitmos takes its row index ByRef, so a variable is passed here
                ' instead of the literal; -1 selects formatting of the whole grid.
                Dim Columna As Integer = -1
                Call FormatearTablaRitmos(Columna)

                dgvRitmos.CurrentCell = Nothing

                dgvRitmos.AllowUserToResizeColumns = True

                dgvRitmos.Refresh()

                If pnlRitmosEdicion.Visible Then
                    ActualizarRitmosPersonales_VisualToEdicion()
                End If

                MostrarPanel_AvisoTablaRitmos(False)

                ' The backup-save routine runs only when the rows came from a path other than the
                ' default personal one.
                If RutaFicherosPersonalesIn <> (mvarRutaRitmosPersonales) Then
                    Call Save_RitmosPersonales_FicheroRespaldo()
                End If

            ElseIf Version <> "" Then

                ' The auxiliary panel is given the grid's size and position and shown in place of
                ' the grid while rows are added.
                pnlAuxiliarTabla.Size = New Point(dgvRitmos.Size.Width, dgvRitmos.Size.Height)
                pnlAuxiliarTabla.Location = New Point(dgvRitmos.Location.X, dgvRitmos.Location.Y)
                pnlAuxiliarTabla.Anchor = CType(-1, AnchorStyles)

                pnlAuxiliarTabla.Visible = True : dgvRitmos.Visible = False

                'por si hacemos cambios y luego cambiamos de versión 
                If dgvRitmos.RowCount = 0 Or dgvRitmos.RowCount > 6 Then
                    If dgvRitmos.Rows.Count > 0 Then dgvRitmos.Rows.Clear()
                    RellenarGridRitmos_ConFormateo("", RutaFicherosPersonalesIn) ' para que ponga las cabeceras si es una nueva tabla
                End If

                ' The enabled state of the main form's beacon-read button is saved here and passed
                ' back to HabilitarBotones at the end. The catch block instead re-enables the
                ' buttons unconditionally.
                Dim blTemp As Boolean = My.Forms.frmMain.btnLeerBaliza.Enabled
                Call HabilitarBotones(False)


                MostrarPanel_AvisoTablaRitmos(True, mvarCadenaTraduccion(335) & " " & LCase(mvarCadenaTraduccion(260)) & " " & Version) '"Cargando versión "

                ' The base file path is a template in which "VVV" is replaced by the requested
                ' version string.
                Dim vstrRutaRitmosBase As String = mvarRutaRitmosBase.Replace("VVV", Version)

                If File.Exists(vstrRutaRitmosBase) Then
                    vntLineas = File.ReadAllLines(vstrRutaRitmosBase, Encoding.UTF8)

                    'las primeras filas de la nueva tabla (1 a 6) en blanco
                    For x = dgvRitmos.Rows.Count + 1 To 6
                        dgvRitmos.Rows.Add()
                        dgvRitmos.Item(0, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                    Next

                    Dim h As Integer = System.Math.Min(251, vntLineas.Length - 1)
                    For z = 2 To h

                        ' DoEvents lets the progress panel repaint while the loop runs on the UI
                        ' thread.
                        My.Application.DoEvents()
                        If dgvRitmos.Rows.Count >= 256 Then Exit For

                        If vntLineas(z) <> "" Then
                            Dim vntDatosRitmo() As Object = Split(vntLineas(z), vbTab)
                            If vntDatosRitmo.Length = 29 And IsNumeric(vntDatosRitmo(0)) Then
                                vntDatosRitmo = Split(vntLineas(z).Replace(",", "."), vbTab)
                                dgvRitmos.Rows.Add(vntDatosRitmo)
                                dgvRitmos.Item(0, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                            Else
                                dgvRitmos.Rows.Add()
                                dgvRitmos.Item(0, dgvRitmos.Rows.Count - 1).Value = dgvRitmos.Rows.Count
                            End If

                        End If


                        ' The progress bar shows the share of the file read so far. For a 100-line
                        ' file at z = 50 it shows 50 * 100 / 100 = 50. Because z never reaches the
                        ' line count, the value stays below 100 until it is set explicitly after
                        ' the loop.
                        progressBar.Value = z * 100 / vntLineas.Length
                        If progressBar.Value > 90 Then progressBar.FontColor = Color.White

                    Next

                End If

                progressBar.Value = 100
                MostrarPanel_AvisoTablaRitmos(True, mvarCadenaTraduccion(336)) '"Formateando tabla..."

                progressBar.Value = 100
                Me.Cursor = Cursors.Default

                Call FormatearTablaRitmos()

                dgvRitmos.CurrentCell = Nothing
                dgvRitmos.AllowUserToResizeColumns = True

                dgvRitmos.Refresh()

                ' If the edit panel is open, the grid stays hidden behind the auxiliary panel.
                If pnlRitmosEdicion.Visible = False Then
                    dgvRitmos.Visible = True : pnlAuxiliarTabla.Visible = False
                End If

                MostrarPanel_AvisoTablaRitmos(False)
                Call HabilitarBotones(blTemp)

            End If


        Catch ex As System.Exception
            dgvRitmos.Visible = True : pnlAuxiliarTabla.Visible = False
            MostrarPanel_AvisoTablaRitmos(False)
            Call HabilitarBotones(True)

            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' With RowIndexIn = -1, every cell is coloured by its column name. Otherwise only that row is
    ''' coloured: Habilitar = True gives it the normal palette, and the default False gives it the
    ''' disabled colours. Each call also makes the grid read-only.
    ''' </summary>
    Private Sub FormatearTablaRitmos(Optional ByRef RowIndexIn As Integer = -1, Optional Habilitar As Boolean = False)

        Try

            dgvRitmos.ReadOnly = True

            Me.Cursor = Cursors.WaitCursor

            If RowIndexIn = -1 Then ' Formateard todo el dataGrid

                For i As Integer = 0 To dgvRitmos.ColumnCount - 1
                    For z As Integer = 0 To dgvRitmos.RowCount - 1

                        dgvRitmos.Item(i, z).Style.ForeColor = COLOR_AZUL_TELSAREX
                        dgvRitmos.Item(i, z).Style.SelectionForeColor = Color.White
                        dgvRitmos.Item(i, z).Style.SelectionBackColor = COLOR_AZUL_TELSAREX

                        ' The name cases mean cNombre and cT get light blue and cDuty and cTdest
                        ' get light peach. Any column whose name begins with "cO" gets grey, and
                        ' every other column gets white.
                        Select Case dgvRitmos.Columns(i).Name
                            Case "cNombre"
                                dgvRitmos.Item(i, z).Style.BackColor = Color.FromArgb(183, 222, 232)
                            Case "cT"
                                dgvRitmos.Item(i, z).Style.BackColor = Color.FromArgb(183, 222, 232)
                            Case "cDuty"
                                dgvRitmos.Item(i, z).Style.BackColor = Color.FromArgb(253, 233, 217)
                            Case "cTdest"
                                dgvRitmos.Item(i, z).Style.BackColor = Color.FromArgb(253, 233, 217)
                            Case Else
                                If Mid(dgvRitmos.Columns(i).Name, 1, 2) = "cO" Then
                                    dgvRitmos.Rows(z).Cells(i).Style.BackColor = Color.FromArgb(217, 217, 217)
                                Else
                                    dgvRitmos.Item(i, z).Style.BackColor = Color.FromArgb(255, 255, 255)
                                End If
                        End Select

                    Next
                Next
                dgvRitmos.Refresh()

            Else ' Formatear el registro indicado

                ' The new row object is replaced straight away by a reference to the grid's own
                ' row, so the style changes below apply to the displayed cells.
                Dim odgvRow As New System.Windows.Forms.DataGridViewRow
                odgvRow = dgvRitmos.Rows(RowIndexIn)
                If Habilitar = True Then

                    For i As Integer = 0 To dgvRitmos.ColumnCount - 1

                        odgvRow.Cells(i).Style.ForeColor = COLOR_AZUL_TELSAREX
                        odgvRow.Cells(i).Style.SelectionForeColor = Color.White
                        odgvRow.Cells(i).Style.SelectionBackColor = COLOR_AZUL_TELSAREX

                        Select Case dgvRitmos.Columns(i).Name
                            Case "cNombre"
                                odgvRow.Cells(i).Style.BackColor = Color.FromArgb(183, 222, 232)
                            Case "cT"
                                odgvRow.Cells(i).Style.BackColor = Color.FromArgb(183, 222, 232)
                            Case "cDuty"
                                odgvRow.Cells(i).Style.BackColor = Color.FromArgb(253, 233, 217)
                            Case "cTdest"
                                odgvRow.Cells(i).Style.BackColor = Color.FromArgb(253, 233, 217)
                            Case Else
                                If Mid(dgvRitmos.Columns(i).Name, 1, 2) = "cO" Then
                                    odgvRow.Cells(i).Style.BackColor = Color.FromArgb(217, 217, 217)
                                Else
                                    odgvRow.Cells(i).Style.BackColor = Color.FromArgb(255, 255, 255)
                                End If
                        End Select

                    Next
                Else
                    For i As Integer = 0 To dgvRitmos.ColumnCount - 1
                        odgvRow.Cells(i).Style.ForeColor = COLOR_INHABILITADO_TEXTO
                        odgvRow.Cells(i).Style.BackColor = COLOR_INHABILITADO_FONDO
                        odgvRow.Cells(i).Style.SelectionForeColor = COLOR_INHABILITADO_TEXTO
                        odgvRow.Cells(i).Style.SelectionBackColor = COLOR_INHABILITADO_FONDO
                    Next

                End If

            End If

            Me.Cursor = Cursors.Default


        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Pending personal edits go through the backup-save routine before the table is reloaded for
    ''' the newly chosen version. Any exception here is discarded without a message.
    ''' </summary>
    Private Sub CmbRitmoVersionTabla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRitmoVersionTabla.SelectedIndexChanged

        Try

            If mvarModificacionEnRitmosPersonales Then
                Call Save_RitmosPersonales_FicheroRespaldo()
            End If

            If mvarSettingsRecargada Then
                ' The stored setting is 1-based, so index 0 is saved as 1. It is written only once
                ' mvarSettingsRecargada is set, so that filling the combo during setup does not
                ' overwrite it.
                ModSettings.MySettings.versionTablaRitmos = cmbRitmoVersionTabla.SelectedIndex + 1
                ModSettings.MySettings.Save()
            End If

            If fRitmos.mvarNoRecargarGridRitmos_VamosDescargarUnaTablaDelDispositivo = False Then 'Para evitar recargar el grid cuando se descarga la tabla de ritmos del dispositivo

                Call RecargarTablaRitmos()

            End If

            ' The skip flag is cleared whatever happened, so it suppresses the reload for just one
            ' selection change.
            fRitmos.mvarNoRecargarGridRitmos_VamosDescargarUnaTablaDelDispositivo = False

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub RecargarTablaRitmos()

        Try

            Dim strVersion As String = ""

            ' An empty combo text leaves the version empty, and then only the personal rows are
            ' loaded. Otherwise the combo text is mapped to a version string through lstVersiones.
            If cmbRitmoVersionTabla.Text <> "" Then
                strVersion = lstVersiones.Item(cmbRitmoVersionTabla.Text)
            End If

            Call RellenarGridRitmos_ConFormateo_ConHilo(strVersion, mvarRutaRitmosPersonales)

        Catch ex As System.Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Activar = True shows the blue progress panel with MensajeIn and a zeroed progress bar.
    ''' Activar = False hides the panel and resets the bar.
    ''' </summary>
    Private Sub MostrarPanel_AvisoTablaRitmos(Activar As Boolean, Optional MensajeIn As String = "")

        Try

            btnCancelarDescargaRitmos.Visible = False

            If Activar = True Then

                lblAvisoMensaje.Text = MensajeIn
                lblAvisoRecalcular.Visible = False
                progressBar.Visible = True

                progressBar.Value = 0
                progressBar.FontColor = COLOR_AZUL_TELSAREX

                pnlAvisoCargandoTabla.BackColor = COLOR_AZUL_TELSAREX

                ' The panel is centred over the grid. For example, a grid 800 wide and a panel 300
                ' wide give Left = 250. Top also adds the grid's own Top offset.
                pnlAvisoCargandoTabla.Left = (dgvRitmos.Width - pnlAvisoCargandoTabla.Width) / 2
                pnlAvisoCargandoTabla.Top = dgvRitmos.Top + (dgvRitmos.Height - pnlAvisoCargandoTabla.Height) / 2

                pnlAvisoCargandoTabla.Visible = True
                pnlAvisoCargandoTabla.BringToFront()

                pnlAvisoCargandoTabla.Refresh()
                dgvRitmos.Refresh()

                fRitmos.Refresh()

            Else
                ' The bar is set to 100 and then back to 0, so the next activation starts from an
                ' empty bar.
                progressBar.Value = 100
                pnlAvisoCargandoTabla.Visible = False
                progressBar.Value = 0

            End If


        Catch ex As System.Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the same panel in orange, with the recalculation warning label filling it and the
    ''' progress bar hidden. Deactivating restores the progress bar and the blue background, so the
    ''' normal loading notice displays correctly afterwards.
    ''' </summary>
    Public Sub MostrarPanel_AvisoTablaRitmos_VIOLETA(Activar As Boolean)

        Try

            btnCancelarDescargaRitmos.Visible = False

            If Activar = True Then
                progressBar.Visible = False
                pnlAvisoCargandoTabla.Left = (dgvRitmos.Width - pnlAvisoCargandoTabla.Width) / 2
                pnlAvisoCargandoTabla.Top = dgvRitmos.Top + (dgvRitmos.Height - pnlAvisoCargandoTabla.Height) / 2
                pnlAvisoCargandoTabla.BackColor = COLOR_TELSAREX_NARANJA
                pnlAvisoCargandoTabla.Visible = True
                lblAvisoRecalcular.Visible = True
                lblAvisoRecalcular.Dock = DockStyle.Fill
                lblAvisoRecalcular.Text = mvarFraseAtencionRecalcularRitmo
                pnlAvisoCargandoTabla.BringToFront()

                pnlAvisoCargandoTabla.Refresh()
                dgvRitmos.Refresh()

                fRitmos.Refresh()

            Else
                progressBar.Visible = True
                lblAvisoRecalcular.Visible = False
                pnlAvisoCargandoTabla.BackColor = COLOR_AZUL_TELSAREX
                pnlAvisoCargandoTabla.Visible = False
            End If


        Catch ex As System.Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Private Sub btnRitmosMostrarTodosRitmos_Click(sender As Object, e As EventArgs) Handles btnRitmosMostrarTodosRitmos.Click

        Try

            ' Each row is passed through the single-row path with Habilitar = True, which restores
            ' the normal palette on rows that were shown as disabled.
            For i As Integer = 0 To dgvRitmos.Rows.Count - 1

                Call FormatearTablaRitmos(i, True)

            Next

        Catch ex As System.Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Fires on every text change. The second miles control is mirrored before the re-entrancy
    ''' guard, so it stays in step even when the change came from the candela handler.
    ''' </summary>
    Private Sub nudRitmoAlcanceMillas_diurno_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoAlcanceMillas_diurno.TextChanged

        If IsNothing(fRitmos) Then Exit Sub

        Try

            lblAuxMN.Text = ""

            nudRitmoAlcanceMillas_diurno2.Value = nudRitmoAlcanceMillas_diurno.Value

            ' While mvarModificacionUsuario is set, a value this handler writes into a paired
            ' control does not start the reverse lookup. Without the guard, miles and candelas
            ' would keep rewriting each other.
            If mvarModificacionUsuario Then Exit Sub

            mvarModificacionUsuario = True

            ' With no candela table loaded, no lookup is possible. The warning is shown unless
            ' mvarModoLecturaBaliza is set, and the guard is released before leaving.
            If IsNothing(vCandelasEfectivasDiurnaMin) OrElse vCandelasEfectivasDiurnaMin.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' Zero miles clears both candela controls and the mirror control, and skips the
            ' lookup, since the index would be -1.
            If nudRitmoAlcanceMillas_diurno.Value = 0 Then
                nudRitmoAlcanceCandelas_diurno.Value = 0
                nudRitmoAlcanceMillas_diurno2.Value = 0
                nudRitmoAlcanceCandelas_diurno2.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' The table index is 0-based. For example, 3 miles reads
            ' vCandelasEfectivasDiurnaMin(2), the lower bound of the third band.
            Dim index As Integer = nudRitmoAlcanceMillas_diurno.Value - 1

            nudRitmoAlcanceCandelas_diurno.Value = vCandelasEfectivasDiurnaMin(index)

            nudRitmoAlcanceMillas_diurno2.Value = nudRitmoAlcanceMillas_diurno.Value

            ' The verify button is marked red because the range changed after the last check.
            Call Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            ' The solar simulator is refreshed only when its tab is the one on screen.
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Call Actualizar_Simulador_Solar_MF20(False)
            End If

            mvarModificacionUsuario = False

        Catch ex As System.Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Private Sub NudRitmoAlcanceCandelas_diurno_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoAlcanceCandelas_diurno.TextChanged

        If IsNothing(fRitmos) Then Exit Sub

        Try

            nudRitmoAlcanceCandelas_diurno2.Value = nudRitmoAlcanceCandelas_diurno.Value

            If mvarModificacionUsuario Then Exit Sub

            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasDiurnaMin) OrElse vCandelasEfectivasDiurnaMin.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudRitmoAlcanceCandelas_diurno.Value = 0 Then
                nudRitmoAlcanceCandelas_diurno2.Value = 0
                nudRitmoAlcanceMillas_diurno.Value = 0
                nudRitmoAlcanceMillas_diurno2.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            ' The Decimal control value is converted to Integer before it is compared with the
            ' band tables.
            Dim Candelas As Integer
            Candelas = nudRitmoAlcanceCandelas_diurno.Value

            ' Miles are found as the band where Min(i) <= candelas < Max(i), and if bands overlap
            ' the last match wins. With Min {10, 20, 30} and Max {20, 30, 40}, a value of 25
            ' matches i = 1 and gives 2 miles.
            For i As Integer = 0 To vCandelasEfectivasDiurnaMin.Length - 1
                If vCandelasEfectivasDiurnaMin(i) <= Candelas And Candelas < vCandelasEfectivasDiurnaMax(i) Then
                    nudRitmoAlcanceMillas_diurno.Value = i + 1
                End If
            Next

            ' Values outside the table are clamped. In the example above, 45 is at or above the
            ' last Max (40) and gives 3 miles, while 5 is below Min(0) and gives 0 miles.
            If Candelas >= vCandelasEfectivasDiurnaMax(vCandelasEfectivasDiurnaMax.Length - 1) Then nudRitmoAlcanceMillas_diurno.Value = vCandelasEfectivasDiurnaMax.Length
            If Candelas < vCandelasEfectivasDiurnaMin(0) Then nudRitmoAlcanceMillas_diurno.Value = 0

            Call Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            nudRitmoAlcanceCandelas_diurno2.Value = nudRitmoAlcanceCandelas_diurno.Value

            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Call Actualizar_Simulador_Solar_MF20(False)
            End If

            mvarModificacionUsuario = False

        Catch ex As System.Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Night-time counterpart of the daytime miles handler, using vCandelasEfectivasMin.
    ''' Actualizar_Alcance_Informacion runs before the guard, so the range information also
    ''' refreshes when this control is changed by the candela handler.
    ''' </summary>
    Private Sub nudRitmoAlcanceMillas_ValueChanged(sender As Object, e As EventArgs) Handles nudRitmoAlcanceMillas.TextChanged

        If IsNothing(fRitmos) Then Exit Sub

        Try

            Call Actualizar_Alcance_Informacion()

            If mvarModificacionUsuario Then Exit Sub

            mvarModificacionUsuario = True

            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then
                If Not mvarModoLecturaBaliza Then
                    MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                mvarModificacionUsuario = False
                Exit Sub
            End If

            If nudRitmoAlcanceMillas.Value = 0 Then
                nudRitmoAlcanceCandelas.Value = 0
                nudRitmoAlcanceMillas2.Value = 0
                nudRitmoAlcanceCandelas2.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If

            Dim index As Integer = nudRitmoAlcanceMillas.Value - 1

            ' Both candela controls take the lower bound of the selected band. For example, 5
            ' miles sets both to vCandelasEfectivasMin(4).
            nudRitmoAlcanceCandelas.Value = vCandelasEfectivasMin(index)

            nudRitmoAlcanceCandelas2.Value = vCandelasEfectivasMin(index)

            Call Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

            nudRitmoAlcanceMillas2.Value = nudRitmoAlcanceMillas.Value

            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Call Actualizar_Simulador_Solar_MF20(False)
            End If

            mvarModificacionUsuario = False

        Catch ex As System.Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

End Class
