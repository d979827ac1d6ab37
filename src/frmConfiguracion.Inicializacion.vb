' Fills the configuration form at run time. Each drop-down list is filled according to the beacon
' type in mvarTipoBaliza, the hardware-LED data folders are listed, and the first intensity limits
' are read from fRitmos. Inicializar_Formulario is the entry point. It calls
' Inicializar_Textos_Formulario first, because that call binds the colour list the later intensity
' lookup needs. Two mouse-down handlers let panels be dragged, and AvisoExistecia_NotaPro shows or
' hides the note icon from two shared flags.
Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    '/// Para el desplazamiento del Panel de Notas.

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            ' Adds one extended-style bit with Or, so the bits the base form already asks for are
            ' kept, each time the window handle is created.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Pressing the notes title label moves the inner notes panel, not the label, because the
    ''' message goes to pnlConfNotaInterna's handle after the capture is released.
    ''' </summary>
    Private Sub lblTituloPanel_MouseDown(sender As Object, e As MouseEventArgs) Handles lblConfNotaTitulo.MouseDown
        ReleaseCapture()
        SendMessage(pnlConfNotaInterna.Handle, &H112, &HF012, 0)

    End Sub

    ''' <summary>
    ''' Uses the same drag steps as the notes title, but here the sectors panel moves itself.
    ''' </summary>
    Private Sub pnlProSectores_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlProSectores.MouseDown
        ReleaseCapture()
        SendMessage(pnlProSectores.Handle, &H112, &HF012, 0)

    End Sub

    Public Sub Inicializar_Formulario()
        ' If any step throws, everything after it is skipped and the error is only written to the
        ' console.
        Try
            '/// Inicializa textos multi-idioma.
            Inicializar_Textos_Formulario()

            ' The default aging factor is 0.8 for MF20 and 0.75 for any other type; it is turned
            ' into text and passed through CorreccionDecimal before display.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                nudProFenvejecimiento.Text = CorreccionDecimal(CStr(0.8))
            Else
                nudProFenvejecimiento.Text = CorreccionDecimal(CStr(0.75))
            End If

            Dim ListaVersionFotodiofo As New List(Of String)
            ListaVersionFotodiofo.Add("v1. Hamamatsu: S13948-01SB")
            cmbVersionFotodiodo.DropDownListView.ItemHeight = 23
            cmbVersionFotodiodo.DataSource = ListaVersionFotodiofo
            cmbVersionFotodiodo.SelectedIndex = 0

            ' The HW-LED versions are the sub-folders of the data-table folder, in name order (the
            ' beacon's hardware byte indexes this list); choosing one points mvarRutaDatos at it.
            lstHwLed = New List(Of String)
            ' If the folder is missing, the list stays empty and the combo is bound with no items.
            ' Trimming trailing separators stops GetFileName from returning an empty name.
            If IO.Directory.Exists(mvarRutaDatosContenedor) Then
                For Each carpeta As String In IO.Directory.GetDirectories(mvarRutaDatosContenedor)
                    lstHwLed.Add(IO.Path.GetFileName(carpeta.TrimEnd("\"c, "/"c)))
                Next
                ' Sorting uses the default string comparison, so "10" comes before "9".
                lstHwLed.Sort()
            End If
            cmbConfProHwLed.DataSource = lstHwLed

            ' Only B360 and MF20 get model names; for any other type the combo is bound to an
            ' empty list.
            Dim Lista As New List(Of String)
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                Lista.Add("S")
                Lista.Add("S+")
                Lista.Add("M")
                Lista.Add("L")
                Lista.Add("MBL360")
                Lista.Add("S+ Li12")
                Lista.Add("M-Li12")
                Lista.Add("M-Li30")
                Lista.Add("L-Li30")
                cmbConfProPanelesSolares.MaxDropDownItems = 10


                '/// Rellena variables de tipo de baterías.
                mvarTiposBatPlomo = ";S;S+;M;L;"
                ' Each name sits between semicolons so it can be matched as ";name;" without
                ' hitting a longer name. These strings are set only for B360.
                mvarTiposBatLitioFerroso = ";S+ Li12;M-Li12;M-Li30;L-Li30;"
            Else
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    Lista.Add("MBL160")
                    Lista.Add("MBL400C")
                    Lista.Add("MBL400T")
                    Lista.Add("MBL500")
                    Lista.Add("MRL-D")
                    Lista.Add("MRL-M")
                    Lista.Add("MRL-30")
                    Lista.Add("MRL-30-HI")
                    Lista.Add("MBL360")
                    Lista.Add("MCL400P")
                    Lista.Add("MBL400S")
                    Lista.Add("MEL250L")
                    Lista.Add("MEL250L-HI")
                    Lista.Add("MEL500L-3")
                    Lista.Add("MEL500L-7")
                    Lista.Add("MEL500L-10")
                    Lista.Add("MEL500L-15")
                    ' The visible rows cover all 17 MF20 entries; the B360 branch allows 10 rows
                    ' for its 9 entries.
                    cmbConfProPanelesSolares.MaxDropDownItems = 17

                End If
            End If


            AddHandler cmbConfProPanelesSolares.DropDownListView.DrawItem, AddressOf DropDownListView_DrawItem_Cuerpos
            cmbConfProPanelesSolares.DropDownListView.ItemHeight = 23
            cmbConfProPanelesSolares.DataSource = Lista

            fConfiguracion.Label7.Text = mvarCadenaTraduccion(60)
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' MF20's model list has none of the S, S+, M, L models, so that fragment is cut
                ' from the label. Replace needs the exact text, including its leading space, or
                ' the string stays unchanged.
                fConfiguracion.Label7.Text = mvarCadenaTraduccion(60).Replace(" S, S+, M, L", "")
            End If

            Dim lista1 As New List(Of String)
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                lista1.Add("5")
                lista1.Add("6")
                lista1.Add("8")
                lista1.Add("10")
                lista1.Add("12")
                ' These row counts replace the 6 that Inicializar_Textos_Formulario set just
                ' before.
                cmbConfProDivergencia.MaxDropDownItems = 5
            Else
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    lista1.Add("1")
                    lista1.Add("1.5")
                    lista1.Add("2")
                    lista1.Add("2.3")
                    lista1.Add("3.3")
                    lista1.Add("4.3")
                    lista1.Add("5")
                    lista1.Add("8")
                    lista1.Add("10")
                    lista1.Add("12")
                    cmbConfProDivergencia.MaxDropDownItems = 10

                End If
            End If

            cmbConfProDivergencia.DropDownListView.ItemHeight = 21
            cmbConfProDivergencia.DataSource = lista1
            ' And does not short-circuit, so all three tests are evaluated. The lookup runs only
            ' when a model, a colour and a divergence text are all present.
            If cmbConfProPanelesSolares.SelectedIndex <> -1 And cmbConfProColor.SelectedIndex <> -1 And fConfiguracion.cmbConfProDivergencia.Text <> "" Then
                lblIoMaxima.Text = CStr(fRitmos.GetIoMaxBaliza(cmbConfProPanelesSolares.SelectedIndex, cmbConfProColor.SelectedIndex, fConfiguracion.cmbConfProDivergencia.Text, -1))
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    ' The minimum intensity is rounded down to a whole number; for example, a
                    ' table value of 12.7 is shown as 12.
                    lblIoMinima.Text = CStr(Math.Floor(CDbl(fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD, -1))))
                Else
                    If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                        lblIoMinima.Text = CStr(Math.Floor(CDbl(fRitmos.GetTabla_B360(9))))
                        ' For B360 only, table entry 8 is copied as it is into the thermal-limit
                        ' text box.
                        fConfiguracion.txtProMF20_lim_termico.Text = fRitmos.GetTabla_B360(8)
                    End If
                End If
            End If

            AddHandler cmbConfProDivergencia.DropDownListView.DrawItem, AddressOf DropDownListView_DrawItem

            ' Entries 0 to 5 are translated, "PRO" and "IRIDIUM" are fixed, and MF20 adds nine
            ' fixed labels. That gives 8 entries for other types and 17 for MF20, within the 20
            ' visible rows.
            Dim Lista2 As New List(Of String)

            Lista2.Add(mvarCadenaTraduccion(0))

            Lista2.Add(mvarCadenaTraduccion(144))
            Lista2.Add(mvarCadenaTraduccion(148))
            Lista2.Add(mvarCadenaTraduccion(149))
            Lista2.Add(UCase(mvarCadenaTraduccion(339)))
            Lista2.Add(mvarCadenaTraduccion(198))

            Lista2.Add("PRO")
            Lista2.Add("IRIDIUM")

            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                Lista2.Add("Nº Instalación")
                Lista2.Add("ns Dest (Sólo lectura)")
                Lista2.Add("Part number")
                Lista2.Add("HW MF20")
                Lista2.Add("MF20 CFG V6")
                Lista2.Add("CÁLCULO SOLAR")
                Lista2.Add("SECTORES BÁSICA")
                Lista2.Add("SECTORES PRO")
                Lista2.Add("COMUNICACIÓN 2")

            End If

            cmbConfProSbd.DropDownListView.ItemHeight = 23
            cmbConfProSbd.DataSource = Lista2
            cmbConfProSbd.AllowSelectAll = True
            ' Several entries can be ticked, with Select All available, and the chosen texts are
            ' shown joined by commas.
            cmbConfProSbd.DelimiterChar = ","
            cmbConfProSbd.DropDownControl.ShowButtons = True
            cmbConfProSbd.ShowToolTip = True
            DirectCast(cmbConfProSbd.Style.ToolTipStyle, Syncfusion.WinForms.Controls.Styles.ToolTipVisualStyle).BackColor = Color.White
            DirectCast(cmbConfProSbd.Style.ToolTipStyle, Syncfusion.WinForms.Controls.Styles.ToolTipVisualStyle).ForeColor = COLOR_AZUL_TELSAREX
            cmbConfProSbd.Style.ToolTipStyle.BorderColor = COLOR_TELSAREX_NARANJA
            cmbConfProSbd.Style.ToolTipStyle.BorderThickness = 2
            cmbConfProSbd.MaxDropDownItems = 20
            '/// Detección de cambio de contenido. 
            DetectarCambioDeContenido(Me)

            DarFormato_BordeBotones(btnConfigProEscribirBaliza)
            DarFormato_BordeBotones(btnConfGrabarFicheros)
            DarFormato_BordeBotones(btnShowConsola)
            DarFormato_BordeBotones(btnConfNotaInfo)


            DarFormato_BordeBotones(btnLeerFicheroPro)
            DarFormato_BordeBotones(btnEscribirFicheroPro)
            DarFormato_BordeBotones(btnExportarSBD)

            '/// Si existe fichero de Notas de Baliza, se pone icono visible = OK.
            AvisoExistecia_NotaPro()
            ' Lets the form receive key presses before the focused control does.
            KeyPreview = True

        Catch ex As Exception
            Console.WriteLine("IniForm_Configuracion: " + ex.Message)
        End Try
    End Sub

    Public Sub AvisoExistecia_NotaPro()
        Try
            '/// Si existe fichero de Notas de Baliza, se pone icono visible = OK.
            If mvarConfiguracionNotaLeida And mvarExisteNota Then
                picExisteNota.Visible = True
                ' Anchoring is cleared while Left and Top are set, then restored to bottom-right.
                ' After that the icon keeps its distance from that corner when the form is
                ' resized.
                picExisteNota.Anchor = AnchorStyles.None
                ' Places the icon 10 pixels left of the button and centred on it vertically. With
                ' the button at Left 500, Top 300, Height 40 and a 24×24 icon, Left becomes 466
                ' and Top becomes 300 + 8 = 308.
                picExisteNota.Left = btnConfNotaInfo.Left - picExisteNota.Width - 10
                picExisteNota.Top = CInt(btnConfNotaInfo.Top + (btnConfNotaInfo.Height - picExisteNota.Height) / 2)
                picExisteNota.Anchor = CType(AnchorStyles.Bottom Or AnchorStyles.Right, AnchorStyles)
            Else
                picExisteNota.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    Public Sub Inicializar_Textos_Formulario()
        ' A line that throws is skipped and execution continues with the next one, so one failure
        ' does not stop the remaining setup.
        On Error Resume Next

        AddTitleGbox(gboxConfiguracion, mvarCadenaTraduccion(288), 200)
        AddTitleGbox(gboxInfrarojo, mvarCadenaTraduccion(262), 200)
        AddTitleGbox(gboxGPS, UCase(mvarCadenaTraduccion(289)), 200)

        Dim Lista As New List(Of String)
        ' Four colours are shared by all types; B360 adds two and MF20 adds two, giving six
        ' entries each, while any other type gets four.
        Lista.Add(mvarCadenaTraduccion(283))
        Lista.Add(mvarCadenaTraduccion(284))
        Lista.Add(mvarCadenaTraduccion(285))
        Lista.Add(mvarCadenaTraduccion(286))
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then Lista.Add(mvarCadenaTraduccion(287))
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then Lista.Add(mvarCadenaTraduccion(1005))
        If mvarTipoBaliza = TIPO_BALIZA.MF20 Then Lista.Add(UCase(mvarCadenaTraduccion(1035)))
        If mvarTipoBaliza = TIPO_BALIZA.MF20 Then Lista.Add("PEL")

        cmbConfProColor.DropDownListView.ItemHeight = 23
        cmbConfProColor.DataSource = Lista

        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
            ' When this runs from Inicializar_Formulario, the divergence list's own count
            ' overwrites this value right after.
            cmbConfProDivergencia.MaxDropDownItems = 6
        Else
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                cmbConfProDivergencia.MaxDropDownItems = 6
            End If
        End If

    End Sub
End Class
