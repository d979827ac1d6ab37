' Loads the tab-separated calculation tables for the current beacon type from mvarRutaDatos and
' derives from the range tables the candela bounds and the maxima of the miles and candela up-down
' controls. Actualizar_Tablas_Calculos_Segun_HwLed first asks
' ComprobarExistenciaTablasCalculosRitmos whether every file exists. It then reads each file into
' its mvarTabla* array and passes the range tables to the two CargaVectoresCandelasEfectivas
' routines, which fill the shared vCandelasEfectivas* arrays. The file also sets translated
' captions, builds the rhythm grid columns and the version combo from the *.rtm files, and fills
' the grid from an opened file on a worker thread that queues the fill back on the UI thread. Most
' handlers show exception text through MsgBoxOni, while the threading helpers discard it.
Imports System.IO
Imports System.Threading

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads every table the rhythm calculations use and updates the up-down maxima to match, so
    ''' it must run again whenever mvarTipoBaliza or the data folder changes.
    ''' </summary>
    Sub Actualizar_Tablas_Calculos_Segun_HwLed()
        Try
            ' The check runs without messages here, so when any file is missing nothing is read
            ' and the arrays keep whatever an earlier call loaded.
            If ComprobarExistenciaTablasCalculosRitmos() = True Then

                '-------------------------------------------------------------------------------------------------------
                'Leemos la tabla de alcances máximos del HwLed y inicializamos los controles Max
                '-------------------------------------------------------------------------------------------------------
                mvarTablaAlcances = IO.File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_Alcances, System.Text.Encoding.UTF8)

                'Cargamos en mvarVectorCandelasEfectivas las candelas de las millas con alcance fijo
                CargaVectoresCandelasEfectivas(mvarTablaAlcances)

                ' These maxima repeat what CargaVectoresCandelasEfectivas just set, but they also
                ' cover nudRitmoAlcanceMillas2, and the candela limits apply only when the last
                ' row splits into exactly three fields with a numeric third field.
                If IsNothing(mvarTablaAlcances) = False AndAlso mvarTablaAlcances.Length > 0 Then

                    ' The miles limit is the row count, so a 22-row table allows values up to 22.
                    nudRitmoAlcanceMillas.Maximum = mvarTablaAlcances.Count
                    nudRitmoAlcanceMillas2.Maximum = mvarTablaAlcances.Count
                    nudSecMn1_Nocturno.Maximum = mvarTablaAlcances.Count
                    nudSecMn2_Nocturno.Maximum = mvarTablaAlcances.Count
                    nudSecMn3_Nocturno.Maximum = mvarTablaAlcances.Count
                    Dim StrAlcanceMax() As String = Split(mvarTablaAlcances.Last, vbTab) '"22 - 40 -    5500")
                    If StrAlcanceMax.Length = 3 AndAlso IsNumeric(StrAlcanceMax(2)) Then
                        ' The string converts implicitly to the Decimal that Maximum expects,
                        ' which is why IsNumeric is tested first.
                        nudRitmoAlcanceCandelas.Maximum = StrAlcanceMax(2)
                        nudRitmoAlcanceCandelas2.Maximum = StrAlcanceMax(2)
                        nudSecCd1_Nocturno.Maximum = StrAlcanceMax(2)
                        nudSecCd2_Nocturno.Maximum = StrAlcanceMax(2)
                        nudSecCd3_Nocturno.Maximum = StrAlcanceMax(2)
                    End If

                End If

                'Leemos la tabla de alcances máximos del HwLed diurnos y inicializamos los controles Max
                If mvarTipoBaliza = eTipoBaliza.BalizaSolarMf20 Then

                    ' Only BalizaSolarMf20 has a daytime table; for any other type
                    ' mvarTablaAlcancesDiurna and the daytime candela vectors keep their previous
                    ' contents.
                    mvarTablaAlcancesDiurna = IO.File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_AlcancesDiurna, System.Text.Encoding.UTF8)

                    'Cargamos en mvarVectorCandelasEfectivasDiurnas las candelas de las millas con alcance fijo
                    CargaVectoresCandelasEfectivas_Diurnas(mvarTablaAlcancesDiurna)

                    If IsNothing(mvarTablaAlcancesDiurna) = False AndAlso mvarTablaAlcancesDiurna.Length > 0 Then

                        nudRitmoAlcanceMillas_diurno.Maximum = mvarTablaAlcancesDiurna.Count
                        nudRitmoAlcanceMillas_diurno2.Maximum = mvarTablaAlcancesDiurna.Count
                        nudSecMn1_Diurno.Maximum = mvarTablaAlcancesDiurna.Count
                        nudSecMn2_Diurno.Maximum = mvarTablaAlcancesDiurna.Count
                        nudSecMn3_Diurno.Maximum = mvarTablaAlcancesDiurna.Count
                        Dim StrAlcanceMax_diurno() As String = Split(mvarTablaAlcancesDiurna.Last, vbTab) '"22 - 40 -    5500")
                        If StrAlcanceMax_diurno.Length = 3 AndAlso IsNumeric(StrAlcanceMax_diurno(2)) Then
                            ' nudRitmoAlcanceCandelas_diurno2 gets its limit only here, because
                            ' the daytime loader does not set it.
                            nudRitmoAlcanceCandelas_diurno.Maximum = StrAlcanceMax_diurno(2)
                            nudRitmoAlcanceCandelas_diurno2.Maximum = StrAlcanceMax_diurno(2)
                            nudSecCd1_Diurno.Maximum = StrAlcanceMax_diurno(2)
                            nudSecCd2_Diurno.Maximum = StrAlcanceMax_diurno(2)
                            nudSecCd3_Diurno.Maximum = StrAlcanceMax_diurno(2)
                        End If

                    End If
                End If

                ' The intensity table is read for every beacon type.
                mvarTablaIntensidadesBaliza = IO.File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_IntensidadesDest360, System.Text.Encoding.UTF8)

                If mvarTipoBaliza = eTipoBaliza.BalizaSolar Then
                    ' The body table is read only for BalizaSolar, yet the existence check
                    ' requires it for every type except BalizaSolarMf20.
                    mvarTablaCuerpos = IO.File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_Cuerpos, System.Text.Encoding.UTF8)
                ElseIf mvarTipoBaliza = eTipoBaliza.BalizaSolarMf20 Then
                    ' No file is read for Mf20; the array just gets seven elements, indexes 0 to
                    ' 6, all Nothing.
                    ReDim mvarTablaCuerpos(0 To 6) 'Forz a cuerpo de 7W
                End If

                'Tablas específicas para balizas solares convencionales
                ' - powers
                If mvarTipoBaliza = eTipoBaliza.BalizaSolar Then
                    ' Like the body table, the power bank table is loaded only for BalizaSolar.
                    mvarTablaPowerBanks = IO.File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_PowerBanks, System.Text.Encoding.UTF8)
                End If

                mvarTablaLatitudHorasNoche = IO.File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_HorasNoche, System.Text.Encoding.UTF8)

                mvarTablaConsumosConstantes = IO.File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_Consumos, System.Text.Encoding.UTF8)

            End If

        Catch ex As Exception
            ' A failed read stops the remaining reads, so the tables read before the failure hold
            ' new data and the later ones hold old data.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    Sub Inicializar_Textos_Formulario()
        ' Each failing line, for example a bad translation index, is skipped and the remaining
        ' captions and combo setup still run.
        On Error Resume Next

        AddTitleGbox(gboxPowerInformacion, mvarCadenaTraduccion(562), 200)   'POWER
        AddTitleGbox(gboxAlarmaBateria, mvarCadenaTraduccion(563))
        AddTitleGbox(gboxAlarmaTemperatura, mvarCadenaTraduccion(564))
        AddTitleGbox(gboxAlarmaConsumos, mvarCadenaTraduccion(565))
        AddTitleGbox(gboxMf20_info, mvarCadenaTraduccion(0), 200)
        AddTitleGbox(gboxMf20_powerSupply, mvarCadenaTraduccion(941))

        AddTitleGbox(gboxSolar1, mvarCadenaTraduccion(1018), 150)   'Solar 12h
        AddTitleGbox(gboxSolar2, mvarCadenaTraduccion(1019), 90)    'Solar 10h
        AddTitleGbox(gboxSolar3, mvarCadenaTraduccion(1020), 90)    'Solar 8h
        AddTitleGbox(gboxSolar4, mvarCadenaTraduccion(1021), 110)   'Solar +4h

        ' Two translated strings are joined with " / " and the whole caption is uppercased.
        AddTitleGbox(gboxSectores, UCase(mvarCadenaTraduccion(35) & " / " & mvarCadenaTraduccion(34)), 200) 'SECTOR / FÂRO OUT

        ' Index 0 is the translated entry for an unknown type, so selecting index 0 means no power
        ' bank size is chosen.
        Dim MyData(3) As String
        MyData(0) = mvarCadenaTraduccion(566) '"Desconocido, no visualizar, configuraciones avanzadas"
        MyData(1) = "S+"
        MyData(2) = "M"
        MyData(3) = "L"

        cmbPowerTipoPowerBank.DropDownListView.ItemHeight = 23
        cmbPowerTipoPowerBank.DataSource = MyData
        ' Going to -1 and then to 0 makes the selection really change, so index-change handlers
        ' run even when binding the data source has already selected item 0.
        cmbPowerTipoPowerBank.SelectedIndex = -1
        cmbPowerTipoPowerBank.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Builds one line per missing file, each "   - " plus its translated name, and returns True
    ''' only when the list stays empty; with MostrarMensajes the list is shown in a single message.
    ''' </summary>
    Public Function ComprobarExistenciaTablasCalculosRitmos(Optional MostrarMensajes As Boolean = False) As Boolean
        Try
            Dim StrFileNotFound As String = ""

            If IO.File.Exists(mvarRutaDatos & mvarFileNameTabla_Alcances) = False Then
                StrFileNotFound &= "   - " & mvarCadenaTraduccion(363) & vbNewLine  '"Tabla alcances máximos HwLed"
            End If

            ' The daytime table is required only for BalizaSolarMf20, and the body and power bank
            ' tables are required for every other type.
            If mvarTipoBaliza = eTipoBaliza.BalizaSolarMf20 Then  'Balizas solares
                If IO.File.Exists(mvarRutaDatos & mvarFileNameTabla_AlcancesDiurna) = False Then
                    StrFileNotFound &= "   - " & mvarCadenaTraduccion(363) & " - " & mvarCadenaTraduccion(915) & vbNewLine  '"Tabla alcances máximos HwLed"
                End If
            End If

            If IO.File.Exists(mvarRutaDatos & mvarFileNameTabla_IntensidadesDest360) = False Then
                StrFileNotFound &= "   - " & mvarCadenaTraduccion(324) & vbNewLine  '"Tabla de intensidades"
            End If
            'Si es mf20 no chequeamos la existencia de la tabla cuerpos
            If mvarTipoBaliza <> eTipoBaliza.BalizaSolarMf20 Then
                If IO.File.Exists(mvarRutaDatos & mvarFileNameTabla_Cuerpos) = False Then
                    StrFileNotFound &= "   - " & mvarCadenaTraduccion(325) & vbNewLine  '"Tabla tipos de cuerpos"
                End If
            End If
            If mvarTipoBaliza <> eTipoBaliza.BalizaSolarMf20 Then
                If IO.File.Exists(mvarRutaDatos & mvarFileNameTabla_PowerBanks) = False Then
                    StrFileNotFound &= "   - " & mvarCadenaTraduccion(326) & vbNewLine  '"Tabla tipos de powers"
                End If
            End If
            If IO.File.Exists(mvarRutaDatos & mvarFileNameTabla_HorasNoche) = False Then
                StrFileNotFound &= "   - " & mvarCadenaTraduccion(365) & vbNewLine  '"Tabla horas de noche / latitud"
            End If
            If IO.File.Exists(mvarRutaDatos & mvarFileNameTabla_Consumos) = False Then
                StrFileNotFound &= "   - " & mvarCadenaTraduccion(327) & vbNewLine  '"Tabla consumos"
            End If
            If StrFileNotFound = "" Then
                Return True
            Else
                ' The verification flag is cleared only when files are missing, not when the check
                ' itself throws.
                mvarRitmoVerficado = False
                If MostrarMensajes = True Then
                    'No mostramos los mensaje de validación si no tenemos un dispositivo conectado
                    frmMain.tmrGetCursor.Enabled = False
                    ' The cursor timer on frmMain is stopped before the modal message and is not
                    ' re-enabled in this method.
                    MsgBoxOni(mvarCadenaTraduccion(448) & ": " & vbNewLine & vbNewLine & StrFileNotFound & vbNewLine & vbNewLine & mvarCadenaTraduccion(449), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Me)
                End If
                Return False
            End If

        Catch ex As Exception
            ' An unexpected error counts as missing tables, so callers load nothing.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Lists the numbered rhythm tables in mvarRutaRitmos and binds their display names to
    ''' cmbRitmoVersionTabla, with lstVersiones mapping each display name back to its version text.
    ''' </summary>
    Private Sub RecargarCombo_VersionesTablasRitmos_Disponibles()
        Try


            'Comprobamos que exista el directorio, si no existe, salimos
            If Not IO.Directory.Exists(mvarRutaRitmos) Then
                Exit Sub
            End If

            'Cargamos los ritmos de la aplicación en un Array
            Dim StrType() As String = Directory.GetFiles(mvarRutaRitmos, "*.rtm")
            'Comprobamos que exista algún archivo, si no existe, salimos
            If StrType.Count = 0 Then
                Exit Sub
            End If

            Dim StrCfg As String = ""
            Dim StrVersion As String = ""
            Dim StrVersionAux As String = ""
            ' For a base path named "Tab_VVV.rtm" this gives "Tab_", so a file "Tab_0012.rtm"
            ' leaves "0012" as its version.
            Dim StrBaseRitmos As String = Path.GetFileNameWithoutExtension(mvarRutaRitmosBase).Replace("VVV", "") 'Obtenemos la base del nombre del fichero sin las xxx y sin extensión (V360_jjjj.ext)
            If StrType.Count > 0 Then
                lstVersiones.Clear()
                For t = 0 To StrType.Count - 1
                    StrCfg = Path.GetFileNameWithoutExtension(StrType(t).ToString)
                    ' InStr returns 0 when the personal rhythms name is absent, so only files that
                    ' do not contain it are treated as versioned tables.
                    If InStr(StrCfg, Path.GetFileNameWithoutExtension(mvarRutaRitmosPersonales)) = 0 Then
                        StrVersionAux = StrCfg.Replace(StrBaseRitmos, "") 'Nos queda el número de versión con el formato vvvv
                        ' Names that leave a non-numeric remainder after removing the base are
                        ' ignored.
                        If IsNumeric(StrVersionAux) Then
                            ' mvarMaxVersionRitmos only grows and is never reset here, so a reload
                            ' after files are deleted keeps the higher value.
                            If CInt(StrVersionAux) > mvarMaxVersionRitmos Then
                                mvarMaxVersionRitmos = CInt(StrVersionAux)
                            End If
                            ' The version is padded to four characters, so "12" shows as the
                            ' translated word followed by "  12", while "0012" stays as it is.
                            StrVersion = mvarCadenaTraduccion(260) & " " & StrVersionAux.ToString.PadLeft(4, " "c)
                            lstVersiones.Add(StrVersion, StrVersionAux)
                        End If
                    End If
                Next
                ' The combo is bound to a fresh list of the keys, in the order lstVersiones holds
                ' them.
                Dim Ver As New List(Of String)
                For i = 0 To lstVersiones.Count - 1
                    Ver.Add(lstVersiones.Keys(i))
                Next
                cmbRitmoVersionTabla.DataSource = Ver
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Turns each range row into a candela interval: column 1 of row i is its minimum, and that
    ''' minimum also closes the interval of row i-1.
    ''' </summary>
    Sub CargaVectoresCandelasEfectivas(StrAlcances() As String)
        Try

            nudRitmoAlcanceMillas.Maximum = StrAlcances.Count
            nudSecMn1_Nocturno.Maximum = StrAlcances.Count
            nudSecMn2_Nocturno.Maximum = StrAlcances.Count
            nudSecMn3_Nocturno.Maximum = StrAlcances.Count

            'Cargamos el Array de candelas efectivas min y max de cada modo fijo
            ReDim vCandelasEfectivasMin(0 To StrAlcances.Length - 1)
            ReDim vCandelasEfectivasMax(0 To StrAlcances.Length - 1)

            Dim Filas() As String = New String() {}
            ' For rows "1\t10\t20", "2\t20\t50" and "3\t50\t120" the minima are 10, 20, 50 and the
            ' maxima 20, 50, 120; column 2 of every row but the last is ignored.
            For i As Integer = 0 To StrAlcances.Length - 1
                Filas = Split(StrAlcances(i), vbTab)
                vCandelasEfectivasMin(i) = CInt(Filas(1))
                If i > 0 Then
                    vCandelasEfectivasMax(i - 1) = vCandelasEfectivasMin(i)
                End If
            Next
            ' After the loop Filas holds the last row, whose own third field closes the final
            ' interval; an empty table ends in the catch here.
            vCandelasEfectivasMax(StrAlcances.Length - 1) = CInt(Filas(2))

            ' The largest candela value of the table becomes the limit of the night candela
            ' controls.
            nudRitmoAlcanceCandelas.Maximum = Filas(2)
            nudRitmoAlcanceCandelas2.Maximum = Filas(2)
            nudSecCd1_Nocturno.Maximum = Filas(2)
            nudSecCd2_Nocturno.Maximum = Filas(2)
            nudSecCd3_Nocturno.Maximum = Filas(2)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same interval building as CargaVectoresCandelasEfectivas, written into the daytime arrays
    ''' and limiting the daytime controls.
    ''' </summary>
    Sub CargaVectoresCandelasEfectivas_Diurnas(StrAlcances() As String)
        Try

            nudRitmoAlcanceMillas_diurno.Maximum = StrAlcances.Count
            nudSecMn1_Diurno.Maximum = StrAlcances.Count
            nudSecMn2_Diurno.Maximum = StrAlcances.Count
            nudSecMn3_Diurno.Maximum = StrAlcances.Count

            'Cargamos el Array de candelas efectivas min y max de cada modo fijo
            ReDim vCandelasEfectivasDiurnaMin(0 To StrAlcances.Length - 1)
            ReDim vCandelasEfectivasDiurnaMax(0 To StrAlcances.Length - 1)

            Dim Filas() As String = New String() {}
            For i As Integer = 0 To StrAlcances.Length - 1
                Filas = Split(StrAlcances(i), vbTab)
                vCandelasEfectivasDiurnaMin(i) = CInt(Filas(1))
                If i > 0 Then
                    vCandelasEfectivasDiurnaMax(i - 1) = vCandelasEfectivasDiurnaMin(i)
                End If
            Next
            ' The last daytime row supplies the upper bound of the final interval and of the
            ' daytime candela controls.
            vCandelasEfectivasDiurnaMax(StrAlcances.Length - 1) = CInt(Filas(2))

            nudRitmoAlcanceCandelas_diurno.Maximum = Filas(2)
            nudSecCd1_Diurno.Maximum = Filas(2)
            nudSecCd2_Diurno.Maximum = Filas(2)
            nudSecCd3_Diurno.Maximum = Filas(2)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up a rhythm grid: the columns are created once, and sorting, header style and button
    ''' layout are reapplied on every call.
    ''' </summary>
    Private Sub InicializarGrid(ByRef dgvRitmosIn As DataGridView)
        Try
            ' A grid that already has columns keeps them, so captions change only when the grid
            ' starts empty; a new grid gets 5 fixed columns plus 12 flash and occultation pairs,
            ' 29 in all.
            If dgvRitmosIn.Columns.Count = 0 Then
                dgvRitmosIn.Columns.Add("cInd", mvarCadenaTraduccion(328))
                dgvRitmosIn.Columns.Add("cNombre", mvarCadenaTraduccion(329))
                dgvRitmosIn.Columns.Add("cT", mvarCadenaTraduccion(330))
                dgvRitmosIn.Columns.Add("cDuty", mvarCadenaTraduccion(331))
                dgvRitmosIn.Columns.Add("cTdest", mvarCadenaTraduccion(332))
                If mvarModoUsuario = eModoUsuario.jerarquia1 Then
                    ' The visibility is set on the form's dgvRitmos grid rather than on the grid
                    ' passed in, hiding the destination period for jerarquia1 users.
                    dgvRitmos.Columns("cTdest").Visible = False
                Else
                    dgvRitmos.Columns("cTdest").Visible = True
                End If

                For i As Integer = 1 To 12
                    ' The names run cFL1, cO1 through cFL12, cO12, and each header is the number
                    ' followed by its translated suffix.
                    dgvRitmosIn.Columns.Add("cFL" & i, i & mvarCadenaTraduccion(333))    '"f."
                    dgvRitmosIn.Columns.Add("cO" & i, i & mvarCadenaTraduccion(334))     '"o."
                Next

            End If

            For i As Integer = 0 To dgvRitmosIn.ColumnCount - 1
                ' Sorting is disabled on every column, because reordering rows would break the
                ' meaning of the rows.
                dgvRitmosIn.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            dgvRitmosIn.AllowUserToResizeColumns = True
            ' The point size shrinks with the DPI scale, for example 11 / 1.25 gives 8.8.
            dgvRitmosIn.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Roboto", 11 / mvarEscalaDPI, FontStyle.Bold)
            dgvRitmosIn.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            'Situamos los botones correctamente
            If lblColor.Text = "Couleur" Then
                ' When lblColor reads "Couleur", the four personal rhythm buttons on fRitmos get
                ' fixed positions and widths.
                fRitmos.btnRitmosPersonalesLeerDeDispositivo.Left = 7
                fRitmos.btnRitmosPersonalesEscribirEnDispositivo.Left = 197
                fRitmos.btnRitmosPersonalesAbrirDeFichero.Left = 461
                fRitmos.btnRitmosPersonalesGuardarEnFichero.Left = 639

                fRitmos.btnRitmosPersonalesLeerDeDispositivo.Width = 185
                fRitmos.btnRitmosPersonalesEscribirEnDispositivo.Width = 245
                fRitmos.btnRitmosPersonalesAbrirDeFichero.Width = 173
                fRitmos.btnRitmosPersonalesGuardarEnFichero.Width = 203
            End If


        Catch ex As System.Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub BtnRitmosAbrirRitmosPersonalesDeFichero_Click(sender As Object, e As EventArgs) Handles btnRitmosPersonalesAbrirDeFichero.Click
        Try
            Dim dlgOpenFile1 As New OpenFileDialog
            dlgOpenFile1.Filter = "rtm files (*.rtm)|*.rtm|all files (*.*)|*.*"
            dlgOpenFile1.Multiselect = False
            ' Only one file can be picked, and cancelling the dialog changes nothing.
            If dlgOpenFile1.ShowDialog() = DialogResult.OK Then
                Dim NombreRitmos As String
                NombreRitmos = dlgOpenFile1.FileName
                Dim StrVersionRitmos As String = ""
                If cmbRitmoVersionTabla.Text <> "" Then
                    ' With no version selected an empty version string is passed on to the fill.
                    StrVersionRitmos = lstVersiones.Item(cmbRitmoVersionTabla.Text)
                End If
                'Botón "Abrir Ritmos personales de archivo"
                'Cargamos el archivo, los datos del ritmos personales también tienen formato regular, no hay que pasarlos por la función de formateo irregular
                RellenarGridRitmos_ConFormateo_ConHilo(StrVersionRitmos, NombreRitmos)
                ' The fill runs asynchronously, so this flag is cleared while the grid may still
                ' be waiting to be filled.
                mvarModificacionEnRitmosPersonales = False 'Origen de los datos = fichero RTM
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Packs the version and path into one string array because the thread start accepts a single
    ''' argument, keeps the thread in Hilo1 and returns at once; any error is discarded.
    ''' </summary>
    Private Sub RellenarGridRitmos_ConFormateo_ConHilo(VersionIn As String, RutaIn As String)
        Try
            Dim Datos(1) As String
            Datos(0) = VersionIn
            Datos(1) = RutaIn
            Hilo1 = New Thread(AddressOf RellenarGridRitmos_ConFormateo_ConDelegado)
            Hilo1.Start(Datos)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unpacks the two strings in the order the starter packed them: the version, then the path.
    ''' </summary>
    Private Sub RellenarGridRitmos_ConFormateo_ConDelegado(Parametros() As String)
        Try
            Dim VersionIn As String = Parametros(0)
            Dim RutaIn As String = Parametros(1)

            ' This runs on the worker only, so the fill is queued on the UI thread through the main
            ' window: this page, hidden until its button is pressed, may have no handle yet.
            If Me.TopLevelControl.IsHandleCreated Then
                Dim J As New Delegate_RellenarGridRitmos_ConFormateo(AddressOf RellenarGridRitmos_ConFormateo)
                ' BeginInvoke only posts the fill, so the worker thread ends without waiting for
                ' the grid to be filled.
                Me.TopLevelControl.BeginInvoke(J, VersionIn, RutaIn)
            Else
                ' Without a handle the fill runs directly on this worker thread; if
                ' TopLevelControl is Nothing the exception is discarded and no fill happens.
                RellenarGridRitmos_ConFormateo(VersionIn, RutaIn)
            End If

        Catch ex As Exception
        End Try
    End Sub

End Class
