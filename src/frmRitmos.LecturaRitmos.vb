' Downloads rhythm tables from the connected beacon into this form: either the user's personal
' rhythm table, or the rhythm table together with its version line. It also saves personal rhythms
' to disk and looks up per-panel values in the intensity table. For each download the form fills
' mvarTablaRitmos_LeidaDeDispositivo before calling frmMain.SolicitarConfiguracion_Baliza, then
' reads the same buffer back. It checks the buffer's header, version and checksum fields and then
' fills the grids. frmMain.mvarResultadoLecturaRitmosPersonales reports the personal download: 2
' once it starts, 1 after loading and 0 on failure. GetIoMaxBaliza and GetPotenciaLED scan
' mvarTablaIntensidadesBaliza as tab-separated rows, matching model, color, divergence and, on
' MF20, level.
Imports System.IO
Imports FontAwesome.Sharp
Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------------

    Public Sub Lectura_Ritmos_DesdeDispositivo(ByVal EsRitmoPersonal As Boolean)
        ' Every path through this method restores the UI before leaving: it re-enables the
        ' buttons, disconnects the port and hides the cancel button. The Catch restores the notice
        ' panel and the cursor as well, but shows no message.
        Try
            'Actualizamos estado botones
            ModComun.HabilitarBotones(False)
            'Parametros
            Dim CadenaTitulo As String
            ' The title defaults to translation 339; a personal read replaces it with 340. The
            ' title is only used in the notice panel text.
            CadenaTitulo = mvarCadenaTraduccion(339)
            If EsRitmoPersonal Then
                CadenaTitulo = mvarCadenaTraduccion(340)
                ' Callers can watch this flag. It stays at 2 until the load below sets 1, or the
                ' failure and empty-buffer paths set 0.
                frmMain.mvarResultadoLecturaRitmosPersonales = 2
            End If
            ' The panel is hidden again once the requests return, before the result is checked.
            MostrarPanel_AvisoTablaRitmos(True, mvarCadenaTraduccion(341) & " " & CadenaTitulo)
            Cursor = Cursors.WaitCursor
            ' Repainting here makes the notice panel and the wait cursor show before the blocking
            ' device request starts.
            Refresh()
            'Formatear Buffers
            Dim bytes() As Byte = Nothing
            ReDim bytes(-1)

            ' The cancel button stays visible only while the download runs. Each exit path below
            ' hides it again.
            btnCancelarDescargaRitmos.Visible = True

            '---------------------------------------------------------------------
            'Leemos ritmos debe terminar leyendo cabecera trigger pues así comprueba el programa que le llegó todo
            Dim Retorno As Boolean = False
            Dim TablaLeida As String
            If EsRitmoPersonal Then
                'Grabamos fichero de apoyo por si se desconecta al descargar
                Save_RitmosPersonales_FicheroRespaldo()

                ' Seeding the buffer with the rhythm header means the data that follows sits under
                ' the same header that MontarTexto_FicheroRitmosPersonales writes. The header
                ' lines come first in the buffer.
                mvarTablaRitmos_LeidaDeDispositivo = mvarCadenaCabeceraRitmos
                ' Retorno holds the request's success flag. Only the header check below can still
                ' turn it to False.
                Retorno = frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.RITMOS_PERSONALES, 1000, 10, 0)

                'Analizamos su cabecera (Si es la tabla de ritmos personales)
                Dim vtTemp() As String
                ' The check looks only at the second line of the buffer. A buffer with two lines
                ' or fewer skips it.
                vtTemp = Split(mvarTablaRitmos_LeidaDeDispositivo, vbCrLf)
                If vtTemp.Length > 2 Then
                    Dim vtTemp2() As String
                    vtTemp2 = Split(vtTemp(1), vbTab)
                    If vtTemp2.Length > 1 Then
                        ' A first field equal to 65535 is treated as a failed read: message 466 is
                        ' shown and the method leaves through the failure path. The comparison
                        ' converts the field to a number, so a non-numeric field raises a
                        ' conversion error and ends in the Catch.
                        If vtTemp2(0) = 65535 Then
                            MsgBoxOni(mvarCadenaTraduccion(466), vbInformation, vbOKCancel)
                            Retorno = False
                        End If
                    End If
                End If
            Else
                ' Here the buffer starts empty, so the version line is the first line it holds.
                mvarTablaRitmos_LeidaDeDispositivo = ""
                mvarVersionTablaRitmos = -1 '0, pero para que se actualice el registro lo dejamos así y luego ponemos uno sobre otro mismo tamaño
                ' The downloaded checksum (0) and the calculated one (65535) start unequal. If the
                ' reads do not replace them, the checksum test below warns whenever the version is
                ' above 1.
                mvarChecksumTablaRitmos_Descargado = 0
                fRitmos.mvarChecksumTablaRitmos_Calculado = &HFFFF '65535
                ' The table is requested only after the version request succeeds. A failed version
                ' request shows message 468 and skips the table request.
                Retorno = frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.VERSION_TABLA_RITMOS, 3000, 10, 0)
                If Retorno Then
                    'Aunque la version esté mal cargada, si los datos se funden, la version y el checksum informado no sirven, por eso
                    'usamos
                    'mvarVersionTablaRitmos - mvarChecksumTablaRitmos_Descargado - mvarChecksumTablaRitmos_Calculado
                    'para contrastar la lectura
                    If mvarTablaRitmos_LeidaDeDispositivo <> "255" & vbCrLf Then
                        ' The header is appended after the version line, so in the buffer the
                        ' version comes first, then the header, then the table. A buffer holding
                        ' exactly "255" and a line break is rejected with message 467.
                        mvarTablaRitmos_LeidaDeDispositivo = mvarTablaRitmos_LeidaDeDispositivo & mvarCadenaCabeceraRitmos
                        Retorno = frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.TABLA_RITMOS, 1000, 10, 0)
                    Else
                        MsgBoxOni(mvarCadenaTraduccion(467), vbInformation, vbOKCancel)
                        Retorno = False
                    End If
                Else
                    ' Retorno is already False here, so the failure path below runs.
                    MsgBoxOni(mvarCadenaTraduccion(468), vbExclamation, vbOKCancel)
                End If
            End If
            '---------------------------------------------------------------------

            Cursor = Cursors.Default
            Refresh()

            MostrarPanel_AvisoTablaRitmos(False, "")

            ' On the failure path the panel and the cursor were already restored above. Only the
            ' connection, the buttons, the result flag and the cancel button remain to reset.
            If Not Retorno Then
                ModComunicaciones.DesconectarCom()
                ModComun.HabilitarBotones(True)
                frmMain.mvarResultadoLecturaRitmosPersonales = 0
                btnCancelarDescargaRitmos.Visible = False
                Exit Sub
            End If

            'Comprobamos el checksum
            If fRitmos.mvarVersionTablaRitmos > 1 Then
                If fRitmos.mvarChecksumTablaRitmos_Calculado <> fRitmos.mvarChecksumTablaRitmos_Descargado Then
                    MsgBoxOni(mvarCadenaTraduccion(1006) & " " & mvarCadenaTraduccion(1007), vbExclamation, vbOKCancel)
                End If
            End If

            'Cargamos Datos
            TablaLeida = mvarTablaRitmos_LeidaDeDispositivo
            ' Any non-empty buffer gets loaded. An empty one shows message 481 and sets the result
            ' to 0. A personal read starts from the header, so its buffer is empty only if the
            ' header is empty.
            Select Case TablaLeida
                Case Is <> ""

                    If EsRitmoPersonal Then
                        ' If the grid fill reports a problem, message 469 is shown, but the result
                        ' is still set to 1.
                        If Not RellenarGrid_Ritmos_ConRevision(True, TablaLeida, True) Then
                            MsgBoxOni(mvarCadenaTraduccion(469), vbInformation, vbOKCancel, , Me)
                        End If
                        frmMain.mvarResultadoLecturaRitmosPersonales = 1

                        ' The edit grid is refreshed from the visual grid only while the edit
                        ' panel is showing.
                        If pnlRitmosEdicion.Visible Then
                            ActualizarRitmosPersonales_VisualToEdicion()
                        End If
                    Else
                        'Buscamos la cadena de version en el campo 1
                        Dim vtTemp() As String
                        vtTemp = Split(TablaLeida, vbCrLf)

                        Dim mvarVersionLeidaDeDispositivo As String
                        ' The first line of the buffer is the version string written by the
                        ' version request, for example "12".
                        mvarVersionLeidaDeDispositivo = vtTemp(0)

                        'Comprobamos datos de version---------------------------------------------------------------------
                        Dim mvarCadenaVersion As String = ""
                        ' A non-numeric first line skips all version handling: nothing is loaded
                        ' and no message is shown.
                        If IsNumeric(mvarVersionLeidaDeDispositivo) Then
                            'Tomamos el 1er campo del 1er valor. Siempre es 65535 o nuestra version
                            mvarCadenaVersion = mvarCadenaTraduccion(260) & " " & mvarVersionLeidaDeDispositivo.ToString.PadLeft(4, " "c)

                            ' The combo key is translation 260, a space, and the version padded to
                            ' four characters. Version "7", for example, gives the translated
                            ' word, a space, three spaces and "7". A version above
                            ' mvarMaxVersionRitmos, or a key missing from lstVersiones, sends the
                            ' table to be saved as a new version file.
                            If mvarVersionLeidaDeDispositivo > mvarMaxVersionRitmos Or Not lstVersiones.ContainsKey(mvarCadenaVersion) Then
                                'Alguna comprobacion anda mal
                                If mvarVersionLeidaDeDispositivo > mvarMaxVersionRitmos Then
                                    ' Messages 470/471/472 report a version newer than the
                                    ' supported maximum; 470/474/475 report one that is simply not
                                    ' in the list.
                                    MsgBoxOni(mvarCadenaTraduccion(470) & mvarVersionLeidaDeDispositivo & mvarCadenaTraduccion(471) & mvarMaxVersionRitmos & vbCrLf & vbCrLf & mvarCadenaTraduccion(472), vbInformation, vbOKCancel, , Me)
                                Else
                                    MsgBoxOni(mvarCadenaTraduccion(470) & mvarVersionLeidaDeDispositivo & mvarCadenaTraduccion(474) & vbCrLf & vbCrLf & mvarCadenaTraduccion(475), vbInformation, vbOKCancel, , Me)
                                End If
                                ' The file name is mvarRutaRitmosBase with "VVV" replaced by the
                                ' version, so version 12 puts "12" where "VVV" stood. Any existing
                                ' file of that name is overwritten, not appended to.
                                Dim nomfichero As String = mvarRutaRitmosBase.Replace("VVV", mvarVersionLeidaDeDispositivo)
                                My.Computer.FileSystem.WriteAllText(nomfichero, TablaLeida, False)
                                ' The file's existence confirms the write. Reloading the combo
                                ' lets the new version be offered, and the key check below reads
                                ' lstVersiones after that reload.
                                If File.Exists(nomfichero) Then
                                    RecargarCombo_VersionesTablasRitmos_Disponibles()
                                    MsgBoxOni(mvarCadenaTraduccion(476), vbInformation, vbOKCancel)
                                Else
                                    MsgBoxOni(mvarCadenaTraduccion(477), vbExclamation, vbOKCancel)
                                End If
                            ElseIf mvarVersionLeidaDeDispositivo < mvarMaxVersionRitmos Then
                                'Desfasada no hacemos nada
                            ElseIf mvarVersionLeidaDeDispositivo = mvarMaxVersionRitmos Then
                                'No hacemos nada
                            End If

                            ' The grid is loaded only when the key is present. Otherwise the
                            ' downloaded table is saved but not shown.
                            If lstVersiones.ContainsKey(mvarCadenaVersion) Then
                                ' The version passed on for formatting is the value that
                                ' lstVersiones maps to the combo text, not the raw first line.
                                cmbRitmoVersionTabla.Text = mvarCadenaVersion
                                If cmbRitmoVersionTabla.Text <> "" Then
                                    mvarVersionLeidaDeDispositivo = lstVersiones.Item(cmbRitmoVersionTabla.Text)
                                End If

                                'Preparamos los campos con la informacion de PlugAndGO
                                RellenarGridRitmos_ConFormateo(mvarVersionLeidaDeDispositivo, mvarRutaRitmosPersonales)

                                'Aplicamos color delos valores leidos
                                If Not RellenarGrid_Ritmos_ConRevision(False, TablaLeida, True) Then
                                    ' Message 480 reports that the revision pass failed to fill or
                                    ' color the read values. The grid keeps the formatted content
                                    ' loaded just before.
                                    MsgBoxOni(mvarCadenaTraduccion(480), vbExclamation, vbOKCancel)
                                End If
                            End If
                        End If
                    End If
                Case Else
                    MsgBoxOni(mvarCadenaTraduccion(481), vbExclamation, vbOKCancel)
                    frmMain.mvarResultadoLecturaRitmosPersonales = 0
            End Select

            ' This is the success path, which also covers the empty-buffer case. It disconnects
            ' and restores the UI just as the failure path does.
            ModComunicaciones.DesconectarCom()

            ModComun.HabilitarBotones(True)

            btnCancelarDescargaRitmos.Visible = False

        Catch ex As Exception
            ' The Catch repeats the UI restore of the normal paths. This covers a failure that
            ' happens anywhere after the buttons were disabled.
            btnCancelarDescargaRitmos.Visible = False

            ModComunicaciones.DesconectarCom()

            ModComun.HabilitarBotones(True)

            MostrarPanel_AvisoTablaRitmos(False, "")

            Cursor = Cursors.Default
            Refresh()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the personal rhythm table twice: first to the file the user picks, then to
    ''' mvarRutaRitmosPersonales. Both copies hold the same text.
    ''' </summary>
    Private Sub BtnRitmosGuardarTablaRitmosPersonales_Click(sender As Object, e As EventArgs) Handles btnRitmosPersonalesGuardarEnFichero.Click
        Try
            Dim frmSaveDialog As New SaveFileDialog
            Dim ficheroanterior As String

            With frmSaveDialog
                ' The .rtm filter is listed first, so it is the default. All files can still be
                ' chosen.
                .Filter = "rtm files (*.rtm)|*.rtm|all files (*.*)|*.*"

                If .ShowDialog = DialogResult.OK Then
                    ' The chosen path is captured before the grid work, which may change the
                    ' grid's state.
                    ficheroanterior = frmSaveDialog.FileName

                    'Aseguramos actualizar las celdas de la tablas
                    ActualizarCeldas_RitmosPersonales()
                    'Reseteamos mensaje de aviso al usuario
                    mvarModificacionEnRitmosPersonales_AvisoAlUsuario = False

                    'Updating visual table to Save
                    ActualizarRitmosPersonales_EdicionToVisual()
                    Dim TextoParaFichero As String
                    TextoParaFichero = MontarTexto_FicheroRitmosPersonales()

                    dgvRitmos.Refresh()

                    dgvRitmos.CurrentCell = Nothing

                    ' An empty text means MontarTexto_FicheroRitmosPersonales failed, so both
                    ' writes are skipped. The user-warning flag was already reset above, even in
                    ' this case.
                    If TextoParaFichero <> "" Then
                        mvarModificacionEnRitmosPersonales = False

                        ' The user's file is written first. If that write throws, the second write
                        ' is skipped and message 483 is shown.
                        My.Computer.FileSystem.WriteAllText(ficheroanterior, TextoParaFichero, False)
                        My.Computer.FileSystem.WriteAllText(mvarRutaRitmosPersonales, TextoParaFichero, False)
                        MsgBoxOni(mvarCadenaTraduccion(482), vbInformation, vbOKCancel)
                    End If
                End If
            End With
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(483), vbCritical, vbOKCancel)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the personal rhythm grid to mvarRutaRitmosPersonales without a dialog. The download
    ''' path calls it before the device read replaces the grid.
    ''' </summary>
    Public Sub Save_RitmosPersonales_FicheroRespaldo()
        Try
            'Updating visual table to Save
            ActualizarRitmosPersonales_EdicionToVisual()
            Dim TextoParaFichero As String
            TextoParaFichero = MontarTexto_FicheroRitmosPersonales()

            dgvRitmos.Refresh()

            dgvRitmos.CurrentCell = Nothing

            ' The text equals the bare header only when the grid has no columns. Skipping both
            ' that case and the empty failure result keeps an earlier backup from being
            ' overwritten with nothing.
            If TextoParaFichero <> mvarCadenaCabeceraRitmos AndAlso TextoParaFichero <> "" Then
                mvarModificacionEnRitmosPersonales = False

                My.Computer.FileSystem.WriteAllText(mvarRutaRitmosPersonales, TextoParaFichero, False)
            End If
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(484), vbCritical, vbOKCancel)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the file text: the header, then rows 0 to 5 with each cell value followed by a tab.
    ''' The last tab of each row is swapped for a line break. Cells in three columns holding a, b
    ''' and c give "a&lt;tab&gt;b&lt;tab&gt;c&lt;tab&gt;", which becomes "a&lt;tab&gt;b&lt;tab&gt;c"
    ''' plus a line break. Each cell is also recolored blue as it is written.
    ''' </summary>
    Private Function MontarTexto_FicheroRitmosPersonales() As String
        Try
            MontarTexto_FicheroRitmosPersonales = mvarCadenaCabeceraRitmos

            For j = 0 To 5
                For i = 0 To dgvRitmos.Columns.Count - 1
                    ' A grid with fewer than six rows throws here. The Catch then returns an empty
                    ' string, and both callers treat that as nothing to save.
                    MontarTexto_FicheroRitmosPersonales = MontarTexto_FicheroRitmosPersonales & dgvRitmos.Item(i, j).Value & vbTab
                    dgvRitmos.Item(i, j).Style.ForeColor = COLOR_AZUL_TELSAREX
                    Try
                        ' The edit grid is recolored cell by cell. The inner Try ignores any cell
                        ' missing there, so a smaller edit grid does not stop the serialization.
                        dgvRitmosPersonalesEdicion.Item(i, j).Style.ForeColor = COLOR_AZUL_TELSAREX
                    Catch ex As Exception
                    End Try

                Next
                ' Mid with length minus one drops only the final tab. With no columns, nothing is
                ' added to the row, so the text stays the bare header.
                If dgvRitmos.Columns.Count > 0 Then MontarTexto_FicheroRitmosPersonales = Mid(MontarTexto_FicheroRitmosPersonales, 1, MontarTexto_FicheroRitmosPersonales.Length - 1) & vbCrLf
            Next
        Catch ex As Exception
            MontarTexto_FicheroRitmosPersonales = ""
        End Try
    End Function
    '###################################################################################
    Public Sub MostrarInformacionLog_DatosBasicos(ByVal PanelIn As Integer, ByVal ColorIn As Integer, ByVal DivIn As String)
        ' Logs the panel model, divergence, color and, on MF20, level. A missing intensity table
        ' only warns (and not in read mode); logging still goes on. The model name is logged
        ' before CorreccionPanelName mapping, so it may differ from the name the lookups compare.
        Try
            If IsNothing(mvarTablaIntensidadesBaliza) OrElse mvarTablaIntensidadesBaliza.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), vbExclamation, vbOKCancel)
            End If

            Dim Modelo As String
            Modelo = GetName_Modelo(PanelIn)

            Dim ColorActual As String = ""
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' Enum.GetName returns Nothing for a value the enum does not define. A beacon type
                ' other than B360 or MF20 leaves the color empty.
                ColorActual = System.Enum.GetName(GetType(COLOR_DESTELLADOR), ColorIn)
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ColorActual = System.Enum.GetName(GetType(COLOR_DESTELLADOR_MF20), ColorIn)
            End If

            AddLogRitmos(vbCrLf & vbCrLf & " *** Datos básicos ***" & vbCrLf & vbCrLf, Drawing.Color.DarkBlue, True)
            AddLogRitmos("Tamaño panel: " & Modelo & vbCrLf, Drawing.Color.Blue, True)
            AddLogRitmos("Divergencia: " & DivIn & vbCrLf, Drawing.Color.Blue, True)
            AddLogRitmos("Color: " & ColorActual & vbCrLf, Drawing.Color.Blue, True)
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then AddLogRitmos("Nivel: " & fConfiguracion.nudConfNivel.Value & vbCrLf, Drawing.Color.Blue, True)
        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, vbCritical, vbOKCancel)
            End If
        End Try
    End Sub
    '###################################################################################
    Public Function GetIoMaxBaliza(ByVal PanelIn As Integer, ByVal ColorIn As Integer, ByVal DivIn As String, Optional ByVal SubSector As Integer = -1) As Integer
        ' Returns -1 when the intensity table is missing or an exception occurs, and 0 when no row
        ' matches. Otherwise it returns the value from field 7 of the first matching row.
        Try
            If IsNothing(mvarTablaIntensidadesBaliza) OrElse mvarTablaIntensidadesBaliza.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), vbExclamation, vbOKCancel)
                Return -1
            End If
            'Si es distinto vacio comprueba color y panel
            Dim RetornoIoMaxBaliza As Integer = 0
            Dim vtTemp() As String = {}

            Dim Modelo As String
            Modelo = GetName_Modelo(PanelIn)
            ' The model is normalized with CorreccionPanelName so that the battery variants match
            ' the table's base model rows.
            Modelo = CorreccionPanelName(Modelo)

            Dim ColorActual As String = ""
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ColorActual = System.Enum.GetName(GetType(COLOR_DESTELLADOR), ColorIn)
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ColorActual = System.Enum.GetName(GetType(COLOR_DESTELLADOR_MF20), ColorIn)
            End If
            Dim Retorno As Boolean = False
            ' The scan starts at index 1, skipping the table's first row. Empty rows are skipped,
            ' and the first match ends the loop.
            For i = 1 To mvarTablaIntensidadesBaliza.Length - 1
                If mvarTablaIntensidadesBaliza(i) <> "" Then
                    vtTemp = Split(mvarTablaIntensidadesBaliza(i), vbTab)

                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        'En MF2020 este dato se encuentra en el campo 7
                        If vtTemp(5) = Modelo And vtTemp(0) = ColorActual And CorreccionDecimal(vtTemp(3)) = CorreccionDecimal(DivIn) And vtTemp(10) = fConfiguracion.nudConfNivel.Value Then
                            ' For colors 4 and 5, field 7 holds three semicolon-separated values,
                            ' taken as white, green and red.
                            If ColorIn = 4 Or ColorIn = 5 Then
                                Dim VectorBCV() As String
                                VectorBCV = Split(CorreccionDecimal(vtTemp(7)), ";")
                                If SubSector = -1 Then
                                    ' With no subsector given, the three values go to the white,
                                    ' green and red labels, and the function returns 0. Field
                                    ' "10;20;30" shows 10, 20 and 30.
                                    fConfiguracion.lblSecIoMaxBlanco.Text = VectorBCV(0)
                                    fConfiguracion.lblSecIoMaxVerde.Text = VectorBCV(1)
                                    fConfiguracion.lblSecIoMaxRojo.Text = VectorBCV(2)
                                    fConfiguracion.lblIoMaxima.Text = 0
                                    RetornoIoMaxBaliza = 0
                                Else
                                    ' A subsector outside the list leaves the result at 0, but the
                                    ' row still counts as found. Field "10;20;30" with SubSector 1
                                    ' returns 20.
                                    If (SubSector >= 0) And (SubSector <= (VectorBCV.Length - 1)) Then
                                        RetornoIoMaxBaliza = VectorBCV(SubSector)
                                    End If
                                End If
                            Else
                                'En MF2020 este dato se encuentra en el campo 7
                                RetornoIoMaxBaliza = CorreccionDecimal(vtTemp(7))
                            End If
                            Retorno = True
                            Exit For
                        End If
                        '--------------------------------------------------------------------------------
                        'Para cualquier otro modelo
                    Else
                        ' Every beacon type other than MF20 comes here, with no level check. For
                        ' types other than B360, ColorActual is empty, so only a row with an empty
                        ' color field can match.
                        If vtTemp(5) = Modelo And vtTemp(0) = ColorActual And CorreccionDecimal(vtTemp(3)) = CorreccionDecimal(DivIn) Then
                            RetornoIoMaxBaliza = CorreccionDecimal(vtTemp(7))
                            Retorno = True
                            Exit For
                        End If
                    End If
                End If
            Next

            ' A failed lookup writes the basic data and a red not-found line to the log. Message
            ' 485 appears only when mvarMostrarMsgBox is set.
            If Not Retorno Then
                AddLogRitmos(vbCrLf & vbCrLf & " *** Datos básicos ***" & vbCrLf & vbCrLf, Drawing.Color.DarkBlue, True)
                AddLogRitmos("Tamaño panel: " & Modelo & vbCrLf, Drawing.Color.Blue, True)
                AddLogRitmos("Divergencia: " & DivIn & vbCrLf, Drawing.Color.Blue, True)
                AddLogRitmos("Color: " & ColorActual & vbCrLf, Drawing.Color.Blue, True)
                AddLogRitmos("COMBINACIÓN NO ENCONTRADA EN TABLA" & vbCrLf & vbCrLf, Drawing.Color.Red, True)
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then AddLogRitmos("Nivel: " & fConfiguracion.nudConfNivel.Value & vbCrLf, Drawing.Color.Blue, True)
                If mvarMostrarMsgBox Then
                    MsgBoxOni(mvarCadenaTraduccion(485), vbExclamation, vbOKCancel)
                End If
            End If

            Return RetornoIoMaxBaliza
        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, vbCritical, vbOKCancel)
            End If
            Return -1
        End Try
    End Function
    '-----------------------------------------------------------------------------------------
    Public Function GetPotenciaLED(ByVal PanelIn As Integer, ByVal ColorIn As Integer, ByVal DivIn As String, Optional ByVal SubSector As Integer = -1) As Double
        ' Works like GetIoMaxBaliza but reads field 6. Only B360 and MF20 rows can match, so other
        ' beacon types always end in the not-found log and return 0.
        Try
            If IsNothing(mvarTablaIntensidadesBaliza) OrElse mvarTablaIntensidadesBaliza.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), vbExclamation, vbOKCancel)
                Return -1
            End If
            'Si es distinto vacio comprueba color y panel
            Dim RetornoIoMaxBaliza As Double = 0
            Dim vtTemp() As String = {}

            Dim Modelo As String
            Modelo = GetName_Modelo(PanelIn)
            Modelo = CorreccionPanelName(Modelo)

            Dim ColorActual As String = ""
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ColorActual = System.Enum.GetName(GetType(COLOR_DESTELLADOR), ColorIn)
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ColorActual = System.Enum.GetName(GetType(COLOR_DESTELLADOR_MF20), ColorIn)
            End If
            ' The level is converted once here. The MF20 comparison passes field 10 through
            ' CorreccionDecimal and compares it with this value.
            Dim NivelActual As Integer = CInt(fConfiguracion.nudConfNivel.Value)

            Dim Retorno As Boolean = False
            For i = 1 To mvarTablaIntensidadesBaliza.Length - 1
                If mvarTablaIntensidadesBaliza(i) <> "" Then
                    vtTemp = Split(mvarTablaIntensidadesBaliza(i), vbTab)

                    If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                        If vtTemp(5) = Modelo And vtTemp(0) = ColorActual And CorreccionDecimal(vtTemp(3)) = CorreccionDecimal(DivIn) Then
                            RetornoIoMaxBaliza = CorreccionDecimal(vtTemp(6))
                            Retorno = True
                            Exit For
                        End If
                    ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        If vtTemp(5) = Modelo And vtTemp(0) = ColorActual And CorreccionDecimal(vtTemp(3)) = CorreccionDecimal(DivIn) And CorreccionDecimal(vtTemp(10)) = NivelActual Then
                            If ColorIn = 4 Or ColorIn = 5 Then
                                ' For colors 4 and 5 the result depends on the solar panel combo.
                                ' At index 10 the value comes from the three power boxes, not from
                                ' the table.
                                If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = 10 Then
                                    ' SubSector 0, 1 and 2 pick the white, green and red boxes.
                                    ' Any other value apart from -1 leaves Retorno False, so the
                                    ' row is reported as not found.
                                    If SubSector >= 0 And SubSector < 3 Then
                                        Select Case SubSector
                                            Case 0
                                                RetornoIoMaxBaliza = fConfiguracion.nudSecPotenciaLedBlanco.Value
                                                Retorno = True
                                            Case 1
                                                RetornoIoMaxBaliza = fConfiguracion.nudSecPotenciaLedVerde.Value
                                                Retorno = True
                                            Case 2
                                                RetornoIoMaxBaliza = fConfiguracion.nudSecPotenciaLedRojo.Value
                                                Retorno = True
                                        End Select
                                    End If

                                    ' With no subsector given, the function returns 0 and counts
                                    ' the row as found, as GetIoMaxBaliza does for colors 4 and 5.
                                    If SubSector = -1 Then
                                        RetornoIoMaxBaliza = 0

                                        Retorno = True
                                    End If
                                ElseIf (fConfiguracion.cmbConfProPanelesSolares.SelectedIndex >= 11 And fConfiguracion.cmbConfProPanelesSolares.SelectedIndex <= 16) Then
                                    ' For combo indexes 11 to 16, field 6 goes into the white box
                                    ' and green and red are zeroed. A value outside a
                                    ' NumericUpDown's Minimum/Maximum throws
                                    ' ArgumentOutOfRangeException, which ends in the Catch with
                                    ' -1.
                                    fConfiguracion.nudSecPotenciaLedBlanco.Value = CorreccionDecimal(vtTemp(6))
                                    fConfiguracion.nudSecPotenciaLedVerde.Value = 0
                                    fConfiguracion.nudSecPotenciaLedRojo.Value = 0

                                    RetornoIoMaxBaliza = CorreccionDecimal(vtTemp(6))
                                    Retorno = True

                                    Exit For
                                End If
                            Else
                                ' All other MF20 colors take field 6 straight from the row. Combo
                                ' indexes other than 10 to 16 for colors 4 and 5 exit with Retorno
                                ' False.
                                RetornoIoMaxBaliza = CorreccionDecimal(vtTemp(6))
                                Retorno = True
                            End If
                            Exit For
                        End If
                    End If
                End If
            Next

            ' Unlike GetIoMaxBaliza, this log entry leaves out the divergence and the level.
            If Not Retorno Then
                AddLogRitmos(vbCrLf & vbCrLf & " *** Datos básicos ***" & vbCrLf & vbCrLf, Drawing.Color.DarkBlue, True)
                AddLogRitmos("Tamaño panel: " & Modelo & vbCrLf, Drawing.Color.Blue, True)
                AddLogRitmos("Color: " & ColorActual & vbCrLf, Drawing.Color.Blue, True)
                AddLogRitmos("COMBINACIÓN NO ENCONTRADA EN TABLA" & vbCrLf & vbCrLf, Drawing.Color.Red, True)
                If mvarMostrarMsgBox Then
                    MsgBoxOni(mvarCadenaTraduccion(485), vbExclamation, vbOKCancel)
                End If
            End If

            Return RetornoIoMaxBaliza
        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, vbCritical, vbOKCancel)
            End If
            Return -1
        End Try
    End Function
    '-----------------------------------------------------------------------------------------
    Private Function CorreccionPanelName(ByVal panelNameIn As String) As String
        ' Maps the battery panel variants to the base names used in the intensity table:
        ' S_PLUS_LI_12 becomes S_PLUS, M_LI_12 and M_LI_30 become M, and L_LI_30 becomes L. Any
        ' other name is returned unchanged.
        Try
            If panelNameIn = "S_PLUS_LI_12" Then
                Return "S_PLUS"
            ElseIf panelNameIn = "M_LI_12" Then
                Return "M"
            ElseIf panelNameIn = "M_LI_30" Then
                Return "M"
            ElseIf panelNameIn = "L_LI_30" Then
                Return "L"
            Else
                'returns itself
                Return panelNameIn
            End If
        Catch ex As Exception
            If mvarMostrarMsgBox Then
                MsgBoxOni(ex.Message, vbCritical, vbOKCancel)
            End If
            Return panelNameIn
        End Try
    End Function
End Class
