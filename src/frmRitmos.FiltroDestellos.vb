' Implements the rhythm screen's actions for the frmRitmos form. The filter button checks the
' inputs, works out the ratio of maximum lantern intensity to effective intensity, and marks each
' row of dgvRitmos as passing or failing by its shortest flash time. The adjust button uses the
' same relation in reverse to write a candela value for the selected rhythm. Both depend on the
' panel, colour and divergence combos of fConfiguracion being filled. AddLogRitmos writes coloured
' text into rtxtLogRitmos for these steps. The rest syncs the table version reported by the
' device, keeps the attenuation checkboxes in step with their numeric fields, and opens or closes
' the personal-rhythm edit panel.
Imports System.IO.Ports
Imports FontAwesome.Sharp
Imports elnevo.ModConstantes
Imports elnevo.ModComun

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks run in order and the first failure shows its message and stops. Order: table version,
    ''' night range, day range on MF20, then panel, colour and divergence. Basic users get one
    ''' combined message; other users get one message per missing combo.
    ''' </summary>
    Private Sub BtnRitmosFiltrarDestellos_Click(sender As Object, e As EventArgs) Handles btnRitmosFiltrarDestellos.Click
        Try
            If cmbRitmoVersionTabla.Text = "" Then
                MsgBoxOni(mvarCadenaTraduccion(492), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            'Control campos numéricos requeridos
            If nudRitmoAlcanceMillas.Value = 0 And nudRitmoAlcanceCandelas.Value = 0 Then
                MsgBoxOni(mvarCadenaTraduccion(491), MsgBoxStyle.Information)
                Exit Sub
            End If
            ' MF20 units also need a daytime range, in miles or candelas, before filtering.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then 'EQUIPOS MIX
                If nudRitmoAlcanceMillas_diurno.Value = 0 And nudRitmoAlcanceCandelas_diurno.Value = 0 Then
                    MsgBoxOni(mvarCadenaTraduccion(491) + " (" + UCase(mvarCadenaTraduccion(915)) + ")", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            If mvarModoUsuario = MODO_USUARIO.BASICO And (fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or fConfiguracion.cmbConfProColor.SelectedIndex = -1 Or fConfiguracion.cmbConfProDivergencia.Text = "") Then
                MsgBoxOni(mvarCadenaTraduccion(494), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(495), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            If fConfiguracion.cmbConfProColor.SelectedIndex = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(496), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            If fConfiguracion.cmbConfProDivergencia.Text = "" Then
                MsgBoxOni(mvarCadenaTraduccion(497), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            ' Clears the selected rhythm, because the filter may disable the row that was chosen.
            ' BtnRitmoAjusteCandelas refuses to run while this value is 0, so the user must pick
            ' again among the rows that pass.
            nudRitmoSeleccionado.Value = 0

            ' The last three arguments match those used in BtnRitmoAjusteCandelas, so both buttons
            ' work from the same maximum intensity.
            Dim mIoMaxima As Integer = GetIoMaxBaliza(fConfiguracion.cmbConfProPanelesSolares.SelectedIndex, fConfiguracion.cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1)
            ' CInt rounds the decimal candela value. Validation lets this be 0 when only miles
            ' were entered. The division below then yields a Double infinity, and every row with a
            ' positive Tdest passes.
            Dim mIeEfectiva As Integer = CInt(nudRitmoAlcanceCandelas.Value)


            'NOTAS PARA EL TÉCNICO EN CASO SE PODRÁ CONSULTAR EL BIEN EN LA VENTANA DE NOTAS DE LA VENTANA DE OPCIONES AVANZADAS
            'El cálculo es el siguiente:
            '   a) Para un color (Segun TABLA I. ó II. de Ritmos personalizados):
            '      =======================================================================
            '      a.1)   Identificar el Iomax de la linterna con un panel solar (Según TABLA VIII. Valores Iomax de las balizas)
            '      a.2)   Considerar el alcance efectivo del faro(Iee)
            '      a.3)   Calcular el valor Iomax/Iee
            '      a.4)   Buscar todos los valores de Tdest en la tabla de ritmos que cumpla (TdestMin + 0.1) / TdestMin <= Iomax/Iee
            '      =======================================================================
            '      Ejemplo: Para una linterna acoplada a un panel solar de 10W, y color VERDE
            '      a.1)  Iomax = 867 Cd (TABLA VIII. Valores Iomax de las balizas para el panel solar de 10W) (Color = Verde)
            '   a.2) Iefectiva = 30 (Cd)
            '   a.3)   Calculo: Iomax / Iefectiva = 28.9
            '   a.4 ) Buscamos TODOS ritmos donde el TdestMin cumpla que: (TdestMin + 0.1) / TdestMin <= Iomax/Iee
            '           = 28.9               
            'Pues bien, TODOS los valores de TdestMin en la " Tabla de Ritmos"que cumplen los anterior son: TdestMin = 0.1, 0.2, 0.3, 0.4, 0.5, 0.6, 0.7, 0.8, 0.9, 1.0 y 1.1
            'Por lo tanto, SOLO los ritmos cuya duración más corta del destello (Tdestmin) COINCIDA con los ningún de lo anterior (0.1, 0.2, 0.3, 0.4, 0.5, 0.6 ... etc) será correcto. Así, el software mostrará solamente estas filas de la "tabla de ritmos" (los resaltados con fondo verde - ver ...  probar con variaciones de "Iefectiva" y la "divergencia de la combinación de lentes" tal y como se muestra .. comprobar que solo salen los ritmos que cumplen las particularidades del ejemplo - cumpliendo el criterio del Tdest.


            'Iefectiva = alcance (Cd)
            'Iomax = IntensidadMaxima de la tabla VIII. (Intensidades de las balizas)
            Dim ParamColor As Double = mIoMaxima / mIeEfectiva

            ' Log lines only appear when AddLogRitmos lets them through, so this trace is hidden
            ' in user mode 0.
            AddLogRitmos(vbCrLf + vbCrLf + " *** Filtrar ritmos ***" + vbCrLf + vbCrLf, Color.Brown)
            AddLogRitmos("RITMOS PERMITIDOS serán todos aquellos cuyo TdestMin cumpla:" & vbCrLf & vbCrLf & vbTab & "(TdestMin + 0.1) / TdestMin) <= (IoMaxima/Iefectiva) = " & Math.Round(ParamColor, 4) & vbCrLf & vbCrLf)
            AddLogRitmos("IoMaxima = " & mIoMaxima & " Según tabla de Intensidades de balizas" & vbCrLf)
            AddLogRitmos("Iefectiva = " & mIeEfectiva & " Cd" & vbCrLf & vbCrLf)

            ' For MF20 with photocell mode index 1 and a daytime candela value set, the larger of
            ' the night and day ratios is kept. A row then passes if it meets either criterion.
            ' Example: Io 500, night 250 gives 2; day 100 gives 5; 5 is used.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 And fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And nudRitmoAlcanceCandelas_diurno.Value > 0 Then
                ParamColor = Math.Max(mIoMaxima / CDbl(nudRitmoAlcanceCandelas_diurno.Value), ParamColor)
                AddLogRitmos("==> " & "RITMOS PERMITIDOS serán todos aquellos cuyo TdestMin cumpla:" & vbCrLf & vbCrLf & vbTab & "(TdestMin + 0.1) / TdestMin) <= (IoMaxima/Iefectiva) = " & Math.Round(ParamColor, 4) & vbCrLf & vbCrLf)
            End If

            Dim mTdestMin As Double = 0
            ' A row passes when (Tdest + 0.1) / Tdest <= ParamColor, which is 1 + 0.1 / Tdest <=
            ' ratio. With ratio 2: Tdest 0.1 gives 2.0 and passes; Tdest 0.05 gives 3.0 and fails.
            ' A Tdest of 0 makes the left side infinite, so that row fails unless the ratio is
            ' infinite too.
            For i As Integer = 0 To dgvRitmos.RowCount - 1
                mTdestMin = ModComun.CorreccionDecimal(dgvRitmos.Item("cTdest", i).Value)

                If (mTdestMin + 0.1) / mTdestMin <= ParamColor Then
                    ' The click handlers below ignore rows whose first cell has the
                    ' COLOR_INHABILITADO_FONDO background.
                    FormatearTablaRitmos(i, True)
                Else
                    FormatearTablaRitmos(i, False)
                End If
            Next

            ' Shows the button that restores the unfiltered view.
            btnRitmosMostrarTodosRitmos.Visible = True
            dgvRitmos.Refresh()

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , , )
        End Try
    End Sub

    ''' <summary>
    ''' Copies the rhythm number from column 0 of the current row into nudRitmoSeleccionado. Rows
    ''' shown as disabled are skipped. A non-numeric cell makes CDec throw, and the message box
    ''' reports it.
    ''' </summary>
    Private Sub DgvRitmos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRitmos.CellContentClick
        Try
            If Not IsNothing(dgvRitmos.CurrentRow) Then
                If dgvRitmos(0, dgvRitmos.CurrentRow.Index).Style.BackColor = COLOR_INHABILITADO_FONDO Then
                    Exit Sub
                End If
                nudRitmoSeleccionado.Value = CDec(dgvRitmos(0, dgvRitmos.CurrentRow.Index).Value)
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , , )
        End Try
    End Sub

    ''' <summary>
    ''' Same logic as DgvRitmos_CellContentClick, so a click anywhere on the grid also selects, not
    ''' only a click on cell content.
    ''' </summary>
    Private Sub dgvRitmos_Click(sender As Object, e As EventArgs) Handles dgvRitmos.Click
        Try
            If Not IsNothing(dgvRitmos.CurrentRow) Then
                If dgvRitmos(0, dgvRitmos.CurrentRow.Index).Style.BackColor = COLOR_INHABILITADO_FONDO Then
                    Exit Sub
                End If
                nudRitmoSeleccionado.Value = CDec(dgvRitmos(0, dgvRitmos.CurrentRow.Index).Value)
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , , )
        End Try
    End Sub

    ''' <summary>
    ''' Validation differs from the filter button: the range is checked before the version, and a
    ''' rhythm must already be selected (nudRitmoSeleccionado not 0).
    ''' </summary>
    Private Sub BtnRitmoAjusteCandelas_Click(sender As Object, e As EventArgs) Handles btnRitmoAjusteAlcance.Click
        'Asigna a la variable Alcance, candelas, el valor para que en esas condiciones llegue a Ioenominal (baliza)
        Try
            'Control campos numéricos requeridos
            If nudRitmoAlcanceMillas.Value = 0 And nudRitmoAlcanceCandelas.Value = 0 Then
                MsgBoxOni(mvarCadenaTraduccion(491), MsgBoxStyle.Information)
                Exit Sub
            End If

            If cmbRitmoVersionTabla.Text = "" Then
                MsgBoxOni(mvarCadenaTraduccion(492), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            'Control si se ha seleccionado un ritmo
            If nudRitmoSeleccionado.Value = 0 Then
                MsgBoxOni(mvarCadenaTraduccion(493), MsgBoxStyle.Information)
                Exit Sub
            End If

            If mvarModoUsuario = MODO_USUARIO.BASICO And (fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or fConfiguracion.cmbConfProColor.SelectedIndex = -1 Or fConfiguracion.cmbConfProDivergencia.Text = "") Then
                MsgBoxOni(mvarCadenaTraduccion(494), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(495), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            If fConfiguracion.cmbConfProColor.SelectedIndex = -1 Then
                MsgBoxOni(mvarCadenaTraduccion(496), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            If fConfiguracion.cmbConfProDivergencia.Text = "" Then
                MsgBoxOni(mvarCadenaTraduccion(497), MsgBoxStyle.Information, , , )
                Exit Sub
            End If

            Dim mIoMaxima As Integer = GetIoMaxBaliza(fConfiguracion.cmbConfProPanelesSolares.SelectedIndex, fConfiguracion.cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1)
            Dim mTablaVersion As Integer = GetTabla_B360(9)     'Versión de la Tabla de Potencias
            Dim mTdestmin As Single = 0
            Dim mTdest As Single = 0
            ' When GetRitmo returns False, the method stops with message 507 before mTdestmin is
            ' used as a divisor.
            If Not GetRitmo(nudRitmoSeleccionado.Value, mTdestmin, mTdest, False) Then
                MsgBoxOni(mvarCadenaTraduccion(507), MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim mIefectiva As Double
            ' With panel index 4, mAux is the Io needed to serve the current candela value at this
            ' Tdest. Iemin is 1% of Io rounded up. If mAux is below Iemin, the candela value is
            ' raised to the lowest value that reaches Iemin, logged, and the method ends. If mAux
            ' lies between Iemin and Io, the user's value is kept. Otherwise the maximum below
            ' applies.
            If fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = 4 Then
                Dim mAux As Single
                mAux = CInt(nudRitmoAlcanceCandelas.Value) * (0.1 + mTdestmin) / mTdestmin
                mAux = Math.Round(mAux, 2)

                Dim mIemin As Integer = Math.Ceiling(mIoMaxima * 0.01)
                If mAux < mIemin Then
                    ' Example: Io 867 gives Iemin = ceil(8.67) = 9. With Tdest 0.5 and 5 Cd, mAux
                    ' = 5 * 0.6 / 0.5 = 6 < 9. The new value is ceil(9 * 0.5 / 0.6) = ceil(7.5) =
                    ' 8 Cd.
                    mIefectiva = Math.Ceiling((mIemin * mTdestmin) / (mTdestmin + 0.1))    'Redondeos por exceso y con dos decimales
                    nudRitmoAlcanceCandelas.Value = mIefectiva

                    AddLogRitmos(vbCrLf + " *** " + "Cálculo del Alcance MINIMO con Ritmo y Baliza actuales  *** " + vbCrLf + vbCrLf, Color.Brown)
                    AddLogRitmos("IeMinima = IoMinimo * TdestMin / (TdestMin + 0.1) = " & mIefectiva & "Cd ==> Alcance = " & nudRitmoAlcanceMillas.Value & " (" & lblAuxMN.Text & " MN) Según tabla de Conversión de Alcance." & vbCrLf & vbCrLf)
                    Exit Sub
                ElseIf mAux < mIoMaxima Then
                    Exit Sub        'Dejamos el alcance en modo manual para recalcularlo a voluntad del técnico
                End If
            End If

            ' Inverse of the filter test. Floor keeps Io / Ie >= (Tdest + 0.1) / Tdest, so the
            ' selected rhythm still passes the filter. Example: Io 867, Tdest 0.3 gives 867 * 0.3
            ' / 0.4 = 650.25, so 650 Cd.
            mIefectiva = Math.Floor(mIoMaxima * mTdestmin / (mTdestmin + 0.1))          'Redondeos por exceso y con dos decimales
            nudRitmoAlcanceCandelas.Value = mIefectiva
            ' Red text marks range fields that were written by this calculation rather than typed.
            nudRitmoAlcanceCandelas.ForeColor = Color.Red
            nudRitmoAlcanceMillas.ForeColor = Color.Red

            AddLogRitmos(vbCrLf + " *** " + "Cálculo del Alcance máximo con Ritmo y Baliza actuales  *** " + vbCrLf + vbCrLf, Color.Brown)
            AddLogRitmos("IeMaxima = IoMaxima * TdestMin / (TdestMin + 0.1) = " & mIefectiva & "Cd ==> Alcance = " & nudRitmoAlcanceMillas.Value & " (" & lblAuxMN.Text & " MN) Según tabla de Conversión de Alcance." & vbCrLf & vbCrLf)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , , )
        End Try
    End Sub

    ''' <summary>
    ''' Shared by two buttons; both just empty the log.
    ''' </summary>
    Private Sub BtnRitmosBorrarLog_Click(sender As Object, e As EventArgs) Handles btnRitmosBorrarLog.Click, IconButton14.Click
        rtxtLogRitmos.Text = ""
    End Sub

    ''' <summary>
    ''' Convenience overload that logs in black.
    ''' </summary>
    Sub AddLogRitmos(TextoIn As String, Optional MostrarMensaje As Boolean = True)
        AddLogRitmos(TextoIn, Color.Black, MostrarMensaje)
    End Sub
    ''' <summary>
    ''' Does nothing when MostrarMensaje is False or mvarModoUsuario equals 0, so callers can log
    ''' without checking the mode. Exceptions raised here are shown in a message box.
    ''' </summary>
    Sub AddLogRitmos(TextoIn As String, ColorIn As Color, Optional MostrarMensaje As Boolean = True)
        'La variable "MostrarMensaje" ==> True = Añade el texto en el log
        Try

            If MostrarMensaje = False Then
                Exit Sub
            End If

            If mvarModoUsuario = 0 Then
                Exit Sub
            End If

            rtxtLogRitmos.AppendText(TextoIn)
            ' RichTextBox.Text stores each CRLF as one character, while TextoIn counts two. Adding
            ' the number of separators finds where the new text starts. Example: appending "ab" +
            ' CRLF (length 4, one separator) to 10 chars gives Text.Length 13, and 13 - 4 + 1 =
            ' 10.
            Dim NumSeparadores As Integer = CInt(Split(TextoIn, vbCrLf).Length) - 1
            Dim mPosInicioLinea As Integer = Math.Max(rtxtLogRitmos.Text.Length - TextoIn.Length + NumSeparadores, 0)
            rtxtLogRitmos.Select(mPosInicioLinea, TextoIn.Length + 1)

            rtxtLogRitmos.SelectionColor = ColorIn
            ' Scrolling is best effort; a failure here does not undo the colouring already
            ' applied.
            Try
                rtxtLogRitmos.SelectionStart = Len(rtxtLogRitmos.Text)
                rtxtLogRitmos.ScrollToCaret()
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , , )
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to the table version read from the device. It runs only once fRitmos exists, and
    ''' ignores empty text and "0". It compares the value with mvarMaxVersionRitmos to download,
    ''' select, or keep the table.
    ''' </summary>
    Private Sub TxtRitmosVersionTabla_TextChanged(sender As Object, e As EventArgs) Handles txtRitmosVersionTabla.TextChanged
        Try


            If IsNothing(fRitmos) Then
                Exit Sub
            End If

            ' Text that is not numeric is also ignored, because of the IsNumeric test below.
            If txtRitmosVersionTabla.Text = "" Or txtRitmosVersionTabla.Text = "0" Then
                Exit Sub
            End If

            'Valor recibido por el puerto de equipamiento
            If IsNumeric(txtRitmosVersionTabla.Text) Then
                Dim mVersionUser As Integer = CInt(txtRitmosVersionTabla.Text)

                'Comparo el valor recibido con nuestra versión mayor, para ver si hay nueva tabla
                If mVersionUser > mvarMaxVersionRitmos Then
                    'Se ha cargado la última actualización disponible ... comprobamos si el equipo tiene una versión posterior de la tabla
                    'Si hay una actualización, se activa la alerta
                    MsgBoxOni(mvarCadenaTraduccion(470) & mVersionUser & mvarCadenaTraduccion(509) & mvarMaxVersionRitmos & vbCrLf + vbCrLf + mvarCadenaTraduccion(510), MsgBoxStyle.Information, , "smartcom360", Me)
                    ' Must be set before the download, so the version combo's change handler does
                    ' not reload the grid from the local table.
                    fRitmos.mvarNoRecargarGridRitmos_VamosDescargarUnaTablaDelDispositivo = True                     'No cargará la tabla considerando el evento SelectIndexChange de cmbRitmosVersionTabla
                    ' Opens the rhythm view through frmMain before any table work. Each branch
                    ' does this, except the equal branch when the version is already selected.
                    frmMain.btnRitmos_Click(frmMain.btnRitmos, Nothing)
                    frmMain.Cursor = Cursors.WaitCursor
                    Lectura_Ritmos_DesdeDispositivo_ConHilo(False)
                    frmMain.Cursor = Cursors.Default
                    Exit Sub

                ElseIf mVersionUser < mvarMaxVersionRitmos Then
                    'Comprobar si existe en base de datos
                    frmMain.btnRitmos_Click(frmMain.btnRitmos, Nothing)
                    frmMain.Cursor = Cursors.WaitCursor

                    ' Keys look like the label of string 260, a space, then the version padded to
                    ' width 4 with spaces; version 7 gives the label, a space and "   7".
                    ' IndexOfKey is used directly as the combo index, so lstVersiones order must
                    ' match cmbRitmoVersionTabla items.
                    Dim mVersionCombobox As String = mvarCadenaTraduccion(260) & " " & mVersionUser.ToString.PadLeft(4, " "c)
                    If lstVersiones.ContainsKey(mVersionCombobox) Then
                        Dim mPosicionKey As Integer = lstVersiones.IndexOfKey(mVersionCombobox)
                        cmbRitmoVersionTabla.SelectedIndex = mPosicionKey
                    Else
                        ' An older version that is not known locally is read from the device
                        ' instead.
                        MsgBoxOni(mvarCadenaTraduccion(514) & vbCrLf + vbCrLf & mvarCadenaTraduccion(515), MsgBoxStyle.Information)
                        frmMain.Cursor = Cursors.WaitCursor
                        Lectura_Ritmos_DesdeDispositivo_ConHilo(False)
                        frmMain.Cursor = Cursors.Default
                    End If

                    frmMain.Cursor = Cursors.Default
                    Exit Sub
                ElseIf mVersionUser = mvarMaxVersionRitmos Then


                    Dim mVersionCombobox As String = mvarCadenaTraduccion(260) & " " & mVersionUser.ToString.PadLeft(4, " "c)
                    If lstVersiones.ContainsKey(mVersionCombobox) Then
                        Dim mPosicionKey As Integer = lstVersiones.IndexOfKey(mVersionCombobox)
                        ' Selecting only when the index differs avoids reopening the view and
                        ' reselecting a table that is already shown.
                        If Not cmbRitmoVersionTabla.SelectedIndex = mPosicionKey Then

                            frmMain.btnRitmos_Click(frmMain.btnRitmos, Nothing)
                            frmMain.Cursor = Cursors.WaitCursor

                            cmbRitmoVersionTabla.SelectedIndex = mPosicionKey
                            frmMain.Cursor = Cursors.Default
                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , , )
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the notice hides the loading panel, but only while the notice is visible.
    ''' </summary>
    Private Sub lblAvisoRecalcular_Click(sender As Object, e As EventArgs) Handles lblAvisoRecalcular.Click
        If lblAvisoRecalcular.Visible Then
            pnlAvisoCargandoTabla.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Updates the power bank power label from the selected index, then refreshes the console
    ''' equipment information.
    ''' </summary>
    Private Sub CmbPowerTipoPowerBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPowerTipoPowerBank.SelectedIndexChanged
        Try
            fRitmos.lblPowerPotenciaPowerBank.Text = GetPotenciaPowerBank(fRitmos.cmbPowerTipoPowerBank.SelectedIndex)
            Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.CONSOLA)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , , )
        End Try
    End Sub

    ''' <summary>
    ''' Only raises the shared cancel flag; nothing here stops a download directly.
    ''' </summary>
    Private Sub BtnCancelarDescargaRitmos_Click(sender As Object, e As EventArgs) Handles btnCancelarDescargaRitmos.Click
        mvarProcesoConexionCanceladoPorUsuario = True
    End Sub

    ''' <summary>
    ''' Unchecking zeroes the attenuation value. The value handler then sets Checked to False again,
    ''' which is already the case, so no loop follows.
    ''' </summary>
    Private Sub ChkPowerAlBat_Atenuacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkPowerAlBat_Atenuacion.CheckedChanged
        If Not chkPowerAlBat_Atenuacion.Checked Then
            nudPowerAlBat_Atenuacion.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Same pairing as the battery attenuation, applied to the temperature alarm.
    ''' </summary>
    Private Sub ChkPowerAlTemp_Atenuacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkPowerAlTemp_Atenuacion.CheckedChanged
        If Not chkPowerAlTemp_Atenuacion.Checked Then
            nudPowerAlTemp_Atenuacion.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Keeps the checkbox tied to the value: 0 unchecks it, any other value checks it. It also
    ''' listens to TextChanged so the box follows typing. Errors are ignored.
    ''' </summary>
    Private Sub NudPowerAlBat_Atenuacion_ValueChanged(sender As Object, e As EventArgs) Handles nudPowerAlBat_Atenuacion.TextChanged, nudPowerAlBat_Atenuacion.ValueChanged
        Try
            If nudPowerAlBat_Atenuacion.Value = 0 Then
                chkPowerAlBat_Atenuacion.Checked = False
            Else
                chkPowerAlBat_Atenuacion.Checked = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Temperature counterpart of NudPowerAlBat_Atenuacion_ValueChanged.
    ''' </summary>
    Private Sub NudPowerAlTemp_Atenuacion_ValueChanged(sender As Object, e As EventArgs) Handles nudPowerAlTemp_Atenuacion.TextChanged, nudPowerAlTemp_Atenuacion.ValueChanged
        Try
            If nudPowerAlTemp_Atenuacion.Value = 0 Then
                chkPowerAlTemp_Atenuacion.Checked = False
            Else
                chkPowerAlTemp_Atenuacion.Checked = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the progress bar to Valor as a rounded percentage of ValorMaximo; values of 0 or less
    ''' leave it unchanged. Example: 45 of 60 gives 75; 2 of 3 gives 66.67, rounded to 67. Above 90
    ''' the text turns white, and nothing here sets it back. Any failure, such as a ValorMaximo of
    ''' 0, is swallowed.
    ''' </summary>
    Public Sub AcualizarProgressBarRitmos(Valor As Integer, ValorMaximo As Integer)
        Try
            Dim porcentaje As Single = 0

            If Valor > 0 Then
                If IsNumeric(Valor) Then
                    porcentaje = Math.Round((Valor * 100) / ValorMaximo, 0)
                    fRitmos.progressBar.Value = porcentaje
                End If
                If porcentaje > 90 Then
                    fRitmos.progressBar.FontColor = Color.White
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pending edits make it ask first, and answering No leaves the edit panel open. Otherwise the
    ''' edits are written back through ActualizarCeldas_RitmosPersonales, the flag is cleared, and
    ''' the normal grid is shown again. Errors are swallowed.
    ''' </summary>
    Private Sub BtnCerrar2_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        Try
            If mvarModificacionEnRitmosPersonales_AvisoAlUsuario Then
                If MsgBoxOni(mvarCadenaTraduccion(725) + vbCrLf + vbCrLf + mvarCadenaTraduccion(726), MsgBoxStyle.Question, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            ActualizarCeldas_RitmosPersonales()
            mvarModificacionEnRitmosPersonales_AvisoAlUsuario = False
            pnlRitmosEdicion.Visible = False
            pnlAuxiliarTabla.Visible = False
            dgvRitmos.Visible = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the edit grid in order: set up the grid, add six rows, format them, then copy the
    ''' visible personal rhythms into it. pnlAuxiliarTabla then takes the place of dgvRitmos, and
    ''' the edit panel is laid over it.
    ''' </summary>
    Private Sub BtnRitmosPersonalesEdicion_Click(sender As Object, e As EventArgs) Handles btnRitmosPersonalesEdicion.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            InicializarGrid(dgvRitmosPersonalesEdicion)
            AddFilasGrid_RitmosPersonalesEdicion()
            FormatearFilasGrid_RitmosPersonalesEdicion()

            ActualizarRitmosPersonales_VisualToEdicion()

            pnlAuxiliarTabla.Size = New Point(dgvRitmos.Size.Width, dgvRitmos.Size.Height)
            pnlAuxiliarTabla.Location = New Point(dgvRitmos.Location.X, dgvRitmos.Location.Y)
            pnlAuxiliarTabla.Anchor = -1
            pnlAuxiliarTabla.Visible = True
            dgvRitmos.Visible = False

            pnlRitmosEdicion.MinimumSize = New Size(pnlAuxiliarTabla.Width, pnlAuxiliarTabla.Height)

            pnlRitmosEdicion.Location = New Size(pnlAuxiliarTabla.Left, pnlAuxiliarTabla.Top)
            pnlRitmosEdicion.Size = New Size(pnlAuxiliarTabla.Width, pnlAuxiliarTabla.Height)
            ' 15 sets Top, Bottom, Left and Right together, so the edit panel stretches with the
            ' form.
            pnlRitmosEdicion.Anchor = 15

            Me.Cursor = Cursors.Default
            pnlRitmosEdicion.Visible = True

            ' Cleared after the grid is filled, so the close prompt only counts changes made after
            ' this point.
            mvarModificacionEnRitmosPersonales_AvisoAlUsuario = False

            ' When lblColor shows exactly "Couleur", the two file buttons get fixed positions and
            ' widths and are made visible.
            If lblColor.Text = "Couleur" Then
                fRitmos.btnRitmosPersonalesAbrirDeFichero.Left = 461
                fRitmos.btnRitmosPersonalesGuardarEnFichero.Left = 639
                fRitmos.btnRitmosPersonalesAbrirDeFichero.Width = 173
                fRitmos.btnRitmosPersonalesGuardarEnFichero.Width = 203
                fRitmos.btnRitmosPersonalesAbrirDeFichero.Visible = True
                fRitmos.btnRitmosPersonalesGuardarEnFichero.Visible = True

            End If


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, , , )
        End Try
    End Sub

    ''' <summary>
    ''' Always leaves exactly six rows, numbered 1 to 6 in column 0, whatever the grid held before.
    ''' Errors are swallowed.
    ''' </summary>
    Private Sub AddFilasGrid_RitmosPersonalesEdicion()
        Try
            If dgvRitmosPersonalesEdicion.Rows.Count > 0 Then
                dgvRitmosPersonalesEdicion.Rows.Clear()
            End If
            dgvRitmosPersonalesEdicion.Rows.Add(6)
            'Rellenar el valor de la columna "numero;
            For i As Integer = 0 To 5
                dgvRitmosPersonalesEdicion(0, i).Value = i + 1
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
