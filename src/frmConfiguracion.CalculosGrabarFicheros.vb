' Recomputes the derived photometric, solar and power values shown on the configuration form
' whenever the divergence or related selections change, and pushes those values into the rhythm,
' main and information forms. Selection handlers and the pre-write routine share one chain: fill
' the maximum and minimum intensity labels first, then the rhythm tooltip (which reads the maximum
' label), the external informative fields, and the solar and LED power labels. The write-files
' button packs the effective candela tables, the latitude night-hours table and the
' constant-consumption table into device write frames and sends them one by one over the serial
' link. It stops at the first frame without a valid reply and reports whether every frame was
' acknowledged. The file also shows the console window and reads, edits and saves the internal
' note.
Imports System.IO.Ports
Imports System.IO

Imports System.Net.Mail

Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The divergence is copied into the other forms first, even when the later guards exit, so the
    ''' displayed value always follows the combo selection.
    ''' </summary>
    Private Sub CmbConfProDivergencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbConfProDivergencia.SelectedIndexChanged
        Try

            ' Cambiar la informacion a mostrar de la pestaña de Ritmos:
            If ((Not IsNothing(cmbConfProDivergencia)) AndAlso (Not IsNothing(cmbConfProDivergencia.SelectedItem) AndAlso IsNumeric(cmbConfProDivergencia.SelectedItem))) Then
                fRitmos.txtRitmoInfoDivergencia.Text = cmbConfProDivergencia.SelectedItem.ToString & "º"
                frmMain.txtMainDivergencia.Text = cmbConfProDivergencia.Text & "º"
                fInformacion.txtInfoDivergencia.Text = cmbConfProDivergencia.SelectedItem & "º"

            End If

            ' ComboBox desde el formulario de Configuracion (para evitar que se ejecute esta funcion cuando se ha seleccionado "Original/Añadir" desde el formulario Ritmos):
            If IsNothing(fConfiguracion) Then
                Exit Sub
            End If

            ' Exits before any table lookup when no divergence is chosen, because every later
            ' lookup receives the divergence text.
            If cmbConfProDivergencia.Text = "" Then
                Exit Sub
            End If

            ' While the shared flag mvarActualizarValores is False, only the display copies above
            ' are refreshed; the intensity and power recalculation is skipped.
            If mvarActualizarValores = False Then Exit Sub

            If Not cmbConfProPanelesSolares.SelectedIndex = -1 And Not cmbConfProColor.SelectedIndex = -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then

                ' Runs before the maximum intensity lookup so that the lookup sees the colour as
                ' adjusted by this call.
                CambiarColorActual_aBlanco_SiNoEstaEnLaTablaMf20()

                ' The maximum intensity must be written before Actualizar_Info_Ritmo23 runs
                ' further down, since that routine reads it back from this label.
                lblIoMaxima.Text = fRitmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1)

                If Not EsBalizaSectorial() Then
                    ' The filter button is only ever made visible here; for the colours
                    ' EsBalizaSectorial accepts, it keeps whatever visibility it already had.
                    fRitmos.btnRitmosFiltrarDestellos.Visible = True
                End If

                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                    ' The minimum intensity from the table is floored to a whole number; for
                    ' example 12.9 is shown as 12.
                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, -1)))

                ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then

                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_B360(9)))
                    fConfiguracion.txtProMF20_lim_termico.Text = fRitmos.GetTabla_B360(8)

                End If

            End If

            ' The order matters: the rhythm tooltip depends on lblIoMaxima, and the informative
            ' calculations rebuild the power and solar labels from the current selections.
            Actualizar_Info_Ritmo23()
            Actualizar_CamposExternos_Informativos()
            Actulizar_ValoresInformativos_Calculos()

            ' Any divergence change leaves the verify button on the rhythm form red, in every path
            ' that reaches this line.
            fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)


        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only for an MF20 beacon whose colour combo is at index 4 or 5; any other type
    ''' or index, including no selection (-1), gives False.
    ''' </summary>
    Private Function EsBalizaSectorial() As Boolean
        Try
            If (mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso (cmbConfProColor.SelectedIndex = 4 Or cmbConfProColor.SelectedIndex = 5)) Then Return True

            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Repeats the divergence handler's recalculation without its guards and without the colour
    ''' adjustment, so values are current before the beacon is written; afterwards it also resets
    ''' the ageing factor.
    ''' </summary>
    Private Sub Actualiar_Valores_Calculos_AntesDeGrabarBaliza()
        Try
            If Not cmbConfProPanelesSolares.SelectedIndex = -1 And Not cmbConfProColor.SelectedIndex = -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then

                lblIoMaxima.Text = fRitmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1)

                If Not EsBalizaSectorial() Then
                    fRitmos.btnRitmosFiltrarDestellos.Visible = True
                End If

                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, -1)))

                ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then

                    lblIoMinima.Text = Math.Floor(CDbl(fRitmos.GetTabla_B360(9)))
                    fConfiguracion.txtProMF20_lim_termico.Text = fRitmos.GetTabla_B360(8)

                End If

            End If

            Actualizar_Info_Ritmo23()
            Actualizar_CamposExternos_Informativos()
            Actulizar_ValoresInformativos_Calculos()


            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' The ageing factor depends only on beacon type: 0.8 for MF20 and 0.75 for every
                ' other type, passed through CorreccionDecimal before it is shown.
                nudProFenvejecimiento.Text = CorreccionDecimal(0.8)
            Else
                nudProFenvejecimiento.Text = CorreccionDecimal(0.75)
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Fills the solar and LED power labels from the panel, colour and divergence selections; if
    ''' any of the three is missing, it clears all derived labels instead.
    ''' </summary>
    Public Sub Actulizar_ValoresInformativos_Calculos()
        Try

            If Not cmbConfProPanelesSolares.SelectedIndex = -1 And Not cmbConfProColor.SelectedIndex = -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then

                Dim cProPotSolar As Double = 0
                Dim cProOrient As Double = 0

                Dim cProVmpp As Double = 0

                Dim cPanSolar As Integer = fConfiguracion.cmbConfProPanelesSolares.SelectedIndex
                Dim cColorBaliza As Integer = fConfiguracion.cmbConfProColor.SelectedIndex

                Dim cDivergencia As String = fConfiguracion.cmbConfProDivergencia.Text

                ' The solar power, orientation and Vmpp labels change only when this lookup
                ' returns True; otherwise they keep their previous text.
                If fRitmos.GetValores_SegunCuerpo(cPanSolar, cProPotSolar, cProOrient, cProVmpp) Then

                    lblProPotenciaSolar.Text = cProPotSolar
                    lblProOrientacion.Text = cProOrient
                    lblProVmpp.Text = cProVmpp

                End If

                lblProPotenciaLed.Text = fRitmos.GetPotenciaLED(cPanSolar, cColorBaliza, cDivergencia, -1)

                ' For MF20 with colour index 4 or 5, the table LED power is replaced by the sum of
                ' the white, green and red LED power boxes; for example 1.5 + 2 + 2 gives 5.5.
                If mvarTipoBaliza = TIPO_BALIZA.MF20 And (cmbConfProColor.SelectedIndex = 4 Or cmbConfProColor.SelectedIndex = 5) Then
                    lblProPotenciaLed.Text = nudSecPotenciaLedBlanco.Value + nudSecPotenciaLedVerde.Value + nudSecPotenciaLedRojo.Value
                End If


                ' B360 takes its voltage from the panel index; every other type reads entry 11 of
                ' the MF20 table.
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    lblProTensionBaliza.Text = fRitmos.GetTensionBaliza(cmbConfProPanelesSolares.SelectedIndex)
                Else
                    lblProTensionBaliza.Text = fRitmos.GetTabla_MF20(11, -1)
                End If


                ' Activar la pestaña "Solar", si el tipo de baliza es 4 y en el tipo "MCL":
                ActivarTab_Controles_MF20_Solar()


            Else
                ' Without a complete selection no derived value can be computed, so the labels are
                ' blanked and then repainted at once.
                lblIoMaxima.Text = ""
                lblIoMinima.Text = ""
                txtProMF20_lim_termico.Text = ""

                lblProPotenciaSolar.Text = ""
                lblProOrientacion.Text = ""
                lblProVmpp.Text = ""
                lblProTensionBaliza.Text = ""
                lblProPotenciaLed.Text = ""

                lblIoMaxima.Refresh()
                lblProPotenciaSolar.Refresh()
                lblProOrientacion.Refresh()
                lblProVmpp.Refresh()
                lblProTensionBaliza.Refresh()
                lblProPotenciaLed.Refresh()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Decides whether the rhythm form's Solar tab is shown and whether the power type can be
    ''' changed; only MF20 beacons are affected. Tag is set together with TabVisible so other code
    ''' can read the intended visibility.
    ''' </summary>
    Private Sub ActivarTab_Controles_MF20_Solar()
        Try

            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                ' Panels whose text starts with "MCL" force power type 0 and lock the combo, but
                ' only when the firmware allows the solar calculation; otherwise the combo is
                ' unlocked and the tab hidden.
                If Not IsNothing(fConfiguracion.cmbConfProPanelesSolares.SelectedItem) AndAlso fConfiguracion.cmbConfProPanelesSolares.SelectedItem.ToString.StartsWith("MCL") Then

                    If mvarCalculoSolar_PermitidoSegunFirmware = True Then
                        fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0
                        fRitmos.cmbMF20_TipoAlimentacion.Enabled = False

                        ' El path excepcional para el tab solar, hace que no salga automaticamente, aunque forzemos la visibilidad y que ninguja funcion la ponga a false:
                        fRitmos.tabSolar.TabVisible = True

                        fRitmos.tabSolar.Tag = True

                    Else
                        fRitmos.cmbMF20_TipoAlimentacion.Enabled = True
                        fRitmos.tabSolar.TabVisible = False
                        fRitmos.tabSolar.Tag = False

                    End If

                Else
                    fRitmos.cmbMF20_TipoAlimentacion.Enabled = True

                    ' For other panels the tab follows the chosen power type: visible only for
                    ' index 0 and only when the firmware allows it.
                    If fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex = 0 Then

                        ' Cambio esto para que salga automaticamente (y se puede cambiar cuando se quiera):
                        If mvarCalculoSolar_PermitidoSegunFirmware = True Then
                            fRitmos.tabSolar.TabVisible = True
                            fRitmos.tabSolar.Tag = True

                        Else
                            fRitmos.tabSolar.TabVisible = False
                            fRitmos.tabSolar.Tag = False

                        End If

                    Else
                        fRitmos.tabSolar.TabVisible = False
                        fRitmos.tabSolar.Tag = False

                    End If

                End If


                ' The solar simulator is refreshed for every MF20 beacon, whichever branch decided
                ' the tab visibility.
                fRitmos.Actualizar_Simulador_Solar_MF20(False)

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns the maximum intensity into effective candelas and finds the first range in the shared
    ''' min/max tables that contains it, for the rhythm info tooltip.
    ''' </summary>
    Public Sub Actualizar_Info_Ritmo23()
        Try
            If Not cmbConfProPanelesSolares.SelectedIndex = -1 And Not cmbConfProColor.SelectedIndex = -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" And IsNumeric(lblIoMaxima.Text) Then

                If CInt(lblIoMaxima.Text) > 0 Then

                    ' Dividing by 1.2 and assigning to an Integer rounds the result; for example a
                    ' maximum of 1200 gives 1000 Cd, and 1000 gives 833 (833.33 rounded).
                    Dim vCandelas As Integer = lblIoMaxima.Text / 1.2

                    Dim vIndice As Integer = 0

                    For vCont = 0 To vCandelasEfectivasMin.Length - 1
                        ' Ranges are inclusive at both ends, and the first match wins when ranges
                        ' overlap.
                        If vCandelasEfectivasMin(vCont) <= vCandelas And vCandelas <= vCandelasEfectivasMax(vCont) Then

                            ' The reported index is one-based: a match at array position 2 is
                            ' shown as 3 MN.
                            vIndice = vCont + 1
                            Exit For

                        End If
                    Next

                    If vIndice > 0 Then

                        AddNewToolTip(picRitmo23Info, mvarCadenaTraduccion(767) & vbCrLf & mvarCadenaTraduccion(768) & " " & vIndice & " MN (" & vCandelas & " Cd). " & mvarCadenaTraduccion(769))

                        ' al Activar el ToolTip, toma el foco otra ventana (éste). Pasar el foco a la ventana principal para que se muestre todo el ToolTip:
                        frmMain.PosicionarCursor(picRitmo23Info)

                    Else
                        AddNewToolTip(picRitmo23Info, mvarCadenaTraduccion(770))

                    End If

                End If
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)

        End Try
    End Sub


    ''' <summary>
    ''' Sends three frames to a B360 beacon and four to an MF20; the MF20 adds a daytime candela
    ''' frame. Each frame is sent only after the previous one was acknowledged.
    ''' </summary>
    Private Sub btnConfGrabarFicheros_Click(sender As Object, e As EventArgs) Handles btnConfGrabarFicheros.Click
        Try
            ' Nothing is built or sent unless the WHO frame is sent successfully first.
            If frmMain.EnviarTrama_WHO(Nothing) = False Then Exit Sub

            Dim vArrayTramas As New List(Of Byte())

            Dim vResultadoTrama(3) As Byte
            Dim vContador As Integer = -1
            Dim vTrama As Byte()

            Dim vTrama_Bloques As Byte()

            ' The tables check shows its own warning listing the missing tables, so this handler
            ' only exits.
            If ComprobarExistenciaTablas(False) = False Then Exit Sub

            If MsgBoxOni(mvarCadenaTraduccion(407), vbQuestion, vbYesNo, "", Nothing) = vbNo Then Exit Sub


            Cursor = Cursors.WaitCursor
            HabilitarBotones(False)

            ' Holds one slot per frame (3 here, enlarged to 4 for MF20 below); a slot becomes 1
            ' when its frame is acknowledged, and the final message compares their sum with the
            ' slot count.
            Dim vResultadoEnviar(2) As Integer
            ReDim vResultadoEnviar(2)

            Dim vModo As String = ""

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' 60 bytes hold 30 two-byte values, high byte first: for example 1000 is written
                ' as 3, 232.
                ReDim vTrama_Bloques(59)


                For vCont = 0 To vCandelasEfectivasMin.Length - 1

                    vContador += 1
                    vTrama_Bloques(vContador) = vCandelasEfectivasMin(vCont) \ 256
                    vContador += 1
                    vTrama_Bloques(vContador) = vCandelasEfectivasMin(vCont) Mod 256

                Next

                vTrama = MontarTrama_EscrituraDispositivo_General(1, 1, vTrama_Bloques, 19000)

                vArrayTramas.Add(ArrayCopy(vTrama))


            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                vContador = -1
                ' MF20 stores each minimum candela value in three bytes, taking Uint32ToBytes
                ' positions 2, 1, 0 in that order; 90 bytes hold 30 values.
                ReDim vTrama_Bloques(89)
                Dim vBytesCandela As Byte()
                For vCont = 0 To vCandelasEfectivasMin.Length - 1
                    vBytesCandela = Uint32ToBytes(vCandelasEfectivasMin(vCont))

                    vContador += 1
                    vTrama_Bloques(vContador) = vBytesCandela(2)
                    vContador += 1
                    vTrama_Bloques(vContador) = vBytesCandela(1)
                    vContador += 1
                    vTrama_Bloques(vContador) = vBytesCandela(0)

                Next

                vTrama = MontarTrama_EscrituraDispositivo_General(1, 1, vTrama_Bloques, 19000)
                vArrayTramas.Add(ArrayCopy(vTrama))

                ' 36 bytes hold 12 three-byte values: the daytime minimums, followed by the last
                ' daytime maximum as the upper bound.
                ReDim vTrama_Bloques(35)

                vContador = -1
                For vCont = 0 To vCandelasEfectivasDiurnaMin.Length - 1
                    vBytesCandela = Uint32ToBytes(vCandelasEfectivasDiurnaMin(vCont))

                    vContador += 1
                    vTrama_Bloques(vContador) = vBytesCandela(2)
                    vContador += 1
                    vTrama_Bloques(vContador) = vBytesCandela(1)
                    vContador += 1
                    vTrama_Bloques(vContador) = vBytesCandela(0)

                Next

                vBytesCandela = Uint32ToBytes(vCandelasEfectivasDiurnaMax(vCandelasEfectivasDiurnaMax.Length - 1))

                vContador += 1
                vTrama_Bloques(vContador) = vBytesCandela(2)
                vContador += 1
                vTrama_Bloques(vContador) = vBytesCandela(1)
                vContador += 1
                vTrama_Bloques(vContador) = vBytesCandela(0)


                vTrama = MontarTrama_EscrituraDispositivo_General(1, 1, vTrama_Bloques, 19210)
                vArrayTramas.Add(ArrayCopy(vTrama))

                ReDim vResultadoEnviar(3)

            End If


            ' The night-hours buffer has 9 one-byte entries; a row counts only if it splits into
            ' exactly three tab-separated fields, the first a non-negative number and the third
            ' numeric.
            ReDim vTrama_Bloques(8)

            Dim vDecimalSplit() As String = Nothing

            vContador = -1
            For vCont = 0 To mvarTablaLatitudHorasNoche.Length - 1
                vDecimalSplit = Split(mvarTablaLatitudHorasNoche(vCont), vbTab)
                If vDecimalSplit.Length = 3 Then
                    If Not IsNothing(vDecimalSplit(0)) AndAlso IsNumeric(vDecimalSplit(0)) AndAlso CInt(vDecimalSplit(0)) >= 0 _
                        AndAlso Not IsNothing(vDecimalSplit(2)) AndAlso IsNumeric(vDecimalSplit(2)) Then
                        vContador += 1
                        ' Hours are multiplied by 10 so one decimal fits in a byte: 12.5 becomes
                        ' 125. A value whose product does not fit in a Byte raises an error, which
                        ' the outer Catch reports.
                        vTrama_Bloques(vContador) = CorreccionDecimal(vDecimalSplit(2)) * 10
                    End If
                End If
            Next

            ' Receives the last written index and the one byte per entry used above; the
            ' consumption table below passes 2.
            Revision_Size_Trama(vTrama_Bloques, vContador, 1)

            vTrama = MontarTrama_EscrituraDispositivo_General(1, 5, vTrama_Bloques, 19100)
            vArrayTramas.Add(ArrayCopy(vTrama))


            ' 30 bytes hold 15 two-byte consumption values, high byte first, taken from the second
            ' tab-separated field of each three-field row.
            ReDim vTrama_Bloques(29)

            vContador = -1
            For vCont = 0 To mvarTablaConsumosConstantes.Length - 1
                vDecimalSplit = Split(mvarTablaConsumosConstantes(vCont), vbTab)
                If vDecimalSplit.Length = 3 Then
                    If Not IsNothing(vDecimalSplit(1)) AndAlso IsNumeric(vDecimalSplit(1)) AndAlso CInt(vDecimalSplit(1)) >= 0 Then
                        vContador += 1
                        vTrama_Bloques(vContador) = vDecimalSplit(1) \ 256
                        vContador += 1
                        vTrama_Bloques(vContador) = vDecimalSplit(1) Mod 256

                    End If
                End If
            Next

            Revision_Size_Trama(vTrama_Bloques, vContador, 2)

            vTrama = MontarTrama_EscrituraDispositivo_General(1, 1, vTrama_Bloques, 19150)
            vArrayTramas.Add(ArrayCopy(vTrama))


            For vCont = 0 To vArrayTramas.Count - 1

                ' Waits 100 ms before each frame, including the first one.
                Mi_Sleep(100)

                If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                    If vCont = 0 Then
                        lblSubiendoArchivos.Visible = True
                        lblSubiendoArchivos.Text = "1/3 " & mvarCadenaTraduccion(290) & " ... "
                    ElseIf vCont = 1 Then
                        lblSubiendoArchivos.Text += "2/3 " & mvarCadenaTraduccion(291) & " ... "
                    ElseIf vCont = 2 Then
                        lblSubiendoArchivos.Text += "3/3 " & mvarCadenaTraduccion(292) & " ... "
                    End If

                ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                    If vCont = 0 Then
                        lblSubiendoArchivos.Visible = True
                        lblSubiendoArchivos.Text = "1/4 " & mvarCadenaTraduccion(290) & " ... "
                    ElseIf vCont = 1 Then
                        lblSubiendoArchivos.Text += "2/4 " & mvarCadenaTraduccion(290) & " (" & LCase(mvarCadenaTraduccion(915)) & ") ... "
                    ElseIf vCont = 2 Then
                        lblSubiendoArchivos.Text += "3/4 " & mvarCadenaTraduccion(291) & " ... "
                    ElseIf vCont = 3 Then
                        lblSubiendoArchivos.Text += "4/4 " & mvarCadenaTraduccion(292) & " ... "
                    End If

                End If


                vModo = ""
                ' vModo is reset for every frame, so after the loop it holds the status of the
                ' last frame attempted.
                vResultadoTrama = EnviarTrama_EsperarRespuesta(vArrayTramas(vCont), vModo, 3000, 2)


                ' A frame counts as sent only when both the reply status and the reply frame are
                ' accepted; on any failure the port is closed and the remaining frames are not
                ' sent.
                If ProcesadoComun_RespuestaValorada(vModo) = True Then
                    If frmMain.Procesar_Trama_Respuesta(vResultadoTrama) = True Then
                        vResultadoEnviar(vCont) = 1
                        lblSubiendoArchivos.Text += " ok // "

                    Else
                        DesconectarCom()
                        Exit For
                    End If

                Else
                    DesconectarCom()
                    Exit For
                End If

            Next

            Cursor = Cursors.Default

            ' A result message appears only when the last attempt ended in "Ok"; the warning is
            ' shown whenever any slot in vResultadoEnviar stayed 0.
            If vModo = "Ok" Then
                If vResultadoEnviar.Sum < vResultadoEnviar.Length Then
                    MsgBoxOni(mvarCadenaTraduccion(408), vbExclamation, vbOKCancel, "", Nothing)

                Else
                    MsgBoxOni(mvarCadenaTraduccion(409), vbInformation, vbOKCancel, "", Nothing)

                End If
            End If

            lblSubiendoArchivos.Visible = False

            HabilitarBotones(True)

            DesconectarCom()


        Catch ex As Exception
            ' On an exception the cursor, buttons and port are restored before the error is shown.
            Cursor = Cursors.Default
            HabilitarBotones(True)
            DesconectarCom()
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Builds one line per missing or empty table and returns True only when none are missing;
    ''' otherwise it shows the list and returns False. The night-hours and consumption tables are
    ''' checked only for B360 and MF20 beacons, and any exception also returns False.
    ''' </summary>
    Public Function ComprobarExistenciaTablas(Optional ByVal MostrarMensajes As Boolean = False) As Boolean
        Try
            Dim vTxtTabla As String = ""

            ' Both the maximum and minimum candela tables are needed; one missing table adds a
            ' single line.
            If (IsNothing(vCandelasEfectivasMax) OrElse vCandelasEfectivasMax.Length = 0) Or (IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0) Then

                vTxtTabla += "   - " & mvarCadenaTraduccion(363) & vbCrLf

            End If

            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If (IsNothing(vCandelasEfectivasDiurnaMax) OrElse vCandelasEfectivasDiurnaMax.Length = 0) Or (IsNothing(vCandelasEfectivasDiurnaMin) OrElse vCandelasEfectivasDiurnaMin.Length = 0) Then

                    vTxtTabla += "   - " & mvarCadenaTraduccion(363) & " (" & LCase(mvarCadenaTraduccion(915)) & ")" & vbCrLf

                End If

            End If

            If mvarTipoBaliza = TIPO_BALIZA.B360 OrElse mvarTipoBaliza = TIPO_BALIZA.MF20 Then

                If IsNothing(mvarTablaLatitudHorasNoche) OrElse mvarTablaLatitudHorasNoche.Length = 0 Then

                    vTxtTabla += "   - " & mvarCadenaTraduccion(365) & vbCrLf

                End If

                If IsNothing(mvarTablaConsumosConstantes) OrElse mvarTablaConsumosConstantes.Length = 0 Then

                    vTxtTabla += "   - " & mvarCadenaTraduccion(327) & vbCrLf

                End If

            End If

            If vTxtTabla = "" Then Return True

            MsgBoxOni(mvarCadenaTraduccion(448) & ": " & vbCrLf & vbCrLf & vTxtTabla & vbCrLf, vbExclamation, vbOKCancel, "", Nothing)

            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub btnShowConsola_Click(sender As Object, e As EventArgs) Handles btnShowConsola.Click
        Try
            ' Opening frmConsola again is skipped when a form with that name is already open, so
            ' only one console window is shown.
            For Each vForm As Form In My.Application.OpenForms
                If vForm.Name = "frmConsola" Then Exit Sub
            Next
            frmConsola.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnConfNotaInfo_Click(sender As Object, e As EventArgs) Handles btnConfNotaInfo.Click
        Try

            ' 8Feb23: Actualizar la nota interna previamente, en caso de que la baliza esté conectada:
            If mvarExisteNota = True Then
                frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.NOTA_PRO, 2000, 2, 0)
            End If

            ' The note panel opens whether or not the note read above succeeded.
            pnlConfNotaInterna.Visible = True
            txtConfNota.Focus()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the note to the beacon; the confirmation and the note notice are updated only when the
    ''' send succeeds. Buttons are re-enabled and the port closed on both the success and failure
    ''' paths.
    ''' </summary>
    Private Sub BtnConfGrabarNota_Click(sender As Object, e As EventArgs) Handles btnConfGrabarNota.Click
        Try
            Cursor = Cursors.WaitCursor
            HabilitarBotones(False)

            If frmMain.EnviarConfiguracion_Baliza(6, "") = True Then
                MsgBoxOni(mvarCadenaTraduccion(422), vbInformation, vbOKCancel, "", Nothing)
                fConfiguracion.AvisoExistecia_NotaPro()
            End If

            Controles_ForeColor_Black(False)

            HabilitarBotones(True)
            DesconectarCom()

            Cursor = Cursors.Default

        Catch ex As Exception

            Cursor = Cursors.Default
            HabilitarBotones(True)
            MsgBoxOni(mvarCadenaTraduccion(423), vbCritical, vbOKCancel, "", Nothing)

            DesconectarCom()

        End Try

    End Sub

    Private Sub BtnCerrar2_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        pnlConfNotaInterna.Visible = False

    End Sub


End Class
