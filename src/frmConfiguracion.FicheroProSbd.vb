' Manages the part of the beacon configuration form that deals with "pro" settings files and SBD
' export. It saves the form's settings as a text file and loads such a file back into the
' controls, with the file extension chosen by beacon type (B360 or MF20). It exports the checked
' SBD items as one or more binary files built by the main form, and it counts how many SBD
' messages the checked items need. The rest consists of handlers that filter decimal keys in
' numeric controls and keep the Bluetooth and GPS options on other forms in step with the MF20
' equipment checkboxes.
Imports System.IO

Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    Private Sub btnConfLeerNota_Click(sender As Object, e As EventArgs) Handles btnConfLeerNota.Click
        ' Asks the main form to read the NOTA_PRO item from the beacon. The meaning of the numeric
        ' arguments belongs to SolicitarConfiguracion_Baliza.
        frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.NOTA_PRO, 2000, 2, 0)
    End Sub

    Private Sub BtnEscribirFichero_Click(sender As Object, e As EventArgs) Handles btnEscribirFicheroPro.Click
        Try
            Dim cTextoFichero As String = ""
            Dim saveFileDialog1 As New SaveFileDialog
            Dim fichero As String = ""

            ' Only B360 and MF20 get a filter and default extension; for any other beacon type the
            ' dialog opens with neither.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                saveFileDialog1.Filter = "pro msm Files (*.msm_pro)|*.msm_pro"
                saveFileDialog1.DefaultExt = ".msm_pro"
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                saveFileDialog1.Filter = "pro msm Files (*.mf20_pro)|*.mf20_pro"
                saveFileDialog1.DefaultExt = ".mf20_pro"

            End If
            saveFileDialog1.AddExtension = True


            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                fichero = saveFileDialog1.FileName
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    ' RevisarExtensiones_AlGuardar_Ficheros returns the path to use, and an empty
                    ' result means the save is abandoned (checked just below). For other beacon
                    ' types the chosen name is kept unchanged.
                    fichero = RevisarExtensiones_AlGuardar_Ficheros(fichero, ".msm_pro")
                ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    fichero = RevisarExtensiones_AlGuardar_Ficheros(fichero, ".mf20_pro")
                End If
                If fichero = "" Then
                    Exit Sub
                End If

                ' cTextoFichero is expected to hold the collected "ConfigPro" text after this
                ' call. If it is still empty, the method returns without writing a file or showing
                ' a message.
                RecopilarDatosForm_FILE("ConfigPro", cTextoFichero)

                Me.Cursor = Cursors.Default

                If cTextoFichero = "" Then Exit Sub

                ' The append argument is False, so an existing file of that name is overwritten
                ' rather than extended.
                My.Computer.FileSystem.WriteAllText(fichero, cTextoFichero, False)
                MsgBoxOni(mvarCadenaTraduccion(414), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(415) & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    Private Sub BtnLeerFichero_Click(sender As Object, e As EventArgs) Handles btnLeerFicheroPro.Click
        Try
            Dim openFileDialog1 As New OpenFileDialog
            Dim fichero As String
            Dim cTextoFichero As String = ""

            openFileDialog1.InitialDirectory = "c:\\"
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                openFileDialog1.Filter = "msm files (*.msm_pro)|*.msm_pro"
                openFileDialog1.DefaultExt = ".msm_pro"
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                openFileDialog1.Filter = "msm files (*.mf20_pro)|*.mf20_pro"
                openFileDialog1.DefaultExt = ".mf20_pro"
            End If
            openFileDialog1.AddExtension = True
            openFileDialog1.FilterIndex = 2
            openFileDialog1.RestoreDirectory = True

            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                fichero = openFileDialog1.FileName
                ' If the file has disappeared since it was picked, cTextoFichero stays empty and
                ' Rellenar_Controles is still called with "".
                If System.IO.File.Exists(fichero) Then
                    cTextoFichero = System.IO.File.ReadAllText(fichero, System.Text.Encoding.UTF8)
                End If

                ' Both flags are turned off while the controls are filled from the file, so that
                ' the programmatic changes are not treated as user edits. They must be turned back
                ' on along every path, which is why the catch block also restores them.
                mvarPermitirCambioDeColorControles = False
                mvarModificandoUsuario = False

                ' Clears the level and the three combos before filling, so values the file does
                ' not contain do not carry over from the previous configuration. These controls
                ' are reached through fConfiguracion, not Me.
                fConfiguracion.nudConfNivel.Value = fConfiguracion.nudConfNivel.Minimum
                fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1
                fConfiguracion.cmbConfProColor.SelectedIndex = -1
                fConfiguracion.cmbConfProDivergencia.SelectedIndex = -1

                ' Rellenar_Controles returning True shows the success message 416; False shows
                ' warning 569 instead.
                If Rellenar_Controles(cTextoFichero, "") = True Then
                    MsgBoxOni(mvarCadenaTraduccion(416), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                Else
                    MsgBoxOni(mvarCadenaTraduccion(569), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If

                mvarPermitirCambioDeColorControles = True
                mvarModificandoUsuario = True


            End If

        Catch ex As Exception
            ' Restores the two flags when loading fails, so the form does not stay with change
            ' tracking switched off.
            mvarPermitirCambioDeColorControles = True
            mvarModificandoUsuario = True
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub BtnExportarSBD_Click(sender As Object, e As EventArgs) Handles btnExportarSBD.Click
        Dim i As Integer
        Dim indice As Integer
        Dim num As Integer
        Try
            Dim saveFileDialog1 As New SaveFileDialog()
            Dim fichero As String = ""

            saveFileDialog1.Filter = "sbd Files (*.sbd)|*.sbd"
            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                fichero = saveFileDialog1.FileName

                Dim listaStr As New List(Of String)
                listaStr = cmbConfProSbd.DataSource
                ' Builds a mask with one byte per data-source item, set to 1 when that item's text
                ' appears anywhere in the combo's displayed Text. Example: with items "A","B","C"
                ' and Text "A, C", the mask is {1,0,1}. Because matching is by substring, an item
                ' whose text is contained in another shown item is marked as well.
                Dim list(listaStr.Count - 1) As Byte
                For i = 0 To listaStr.Count - 1
                    If InStr(cmbConfProSbd.Text, listaStr(i)) > 0 Then
                        list(i) = 1
                    End If
                Next

                Dim listaBytMngIridium As New List(Of Byte())
                ' The radio button decides whether write frames or read frames are built from the
                ' same mask.
                If rbtEscribir.Checked Then
                    listaBytMngIridium = frmMain.Exportar_TramaIridium_Sbd_Escritura(list)
                Else
                    listaBytMngIridium = frmMain.Exportar_TramaIridium_Sbd_Lectura(list)
                End If

                ' A null or empty result shows warning 761 and writes nothing.
                If IsNothing(listaBytMngIridium) = False AndAlso listaBytMngIridium.Count > 0 Then
                    ' A single buffer is written under the exact name the user chose. If that one
                    ' entry is Nothing, no file is written and no message appears.
                    If listaBytMngIridium.Count = 1 Then
                        If IsNothing(listaBytMngIridium(0)) = False Then
                            My.Computer.FileSystem.WriteAllBytes(fichero, listaBytMngIridium(0), False)
                            MsgBoxOni(mvarCadenaTraduccion(414), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        End If
                    ElseIf listaBytMngIridium.Count > 1 Then
                        Dim NumeroFich As String = ""
                        Dim NombreFich As String = ""
                        Dim FicherosSinExportar As String = ""

                        ' Several buffers are written to numbered files placed next to the chosen
                        ' name. Example: "conf.sbd" with three buffers gives conf01.sbd,
                        ' conf02.sbd and conf03.sbd. The number comes from the list position, so a
                        ' Nothing entry is skipped but still uses up its number.
                        For indice = 0 To listaBytMngIridium.Count - 1
                            If IsNothing(listaBytMngIridium(indice)) = False Then
                                num = indice + 1
                                NumeroFich = num.ToString().PadLeft(2, "0"c)
                                NombreFich = Path.Combine(Path.GetDirectoryName(fichero), Path.GetFileNameWithoutExtension(fichero) & NumeroFich & Path.GetExtension(fichero))

                                ' For a locked file, answering No stops the export, keeping the
                                ' files already written and showing no summary. Answering Yes
                                ' skips only this file.
                                If Me.FileInUse(NombreFich) Then
                                    If MsgBoxOni(mvarCadenaTraduccion(759) & vbCrLf & vbCrLf & NombreFich & vbCrLf & vbCrLf & "¿Continuar?", MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.No Then
                                        Me.Cursor = Cursors.Default
                                        Exit Sub
                                    End If
                                    Continue For
                                End If
                                ' Each name is added to FicherosSinExportar just before it is
                                ' written, and message 760 lists these names at the end.
                                FicherosSinExportar &= NombreFich & vbCrLf

                                My.Computer.FileSystem.WriteAllBytes(NombreFich, listaBytMngIridium(indice), False)
                            End If
                        Next

                        If FicherosSinExportar <> "" Then
                            MsgBoxOni(mvarCadenaTraduccion(760) & ": " & vbCrLf & vbCrLf & FicherosSinExportar, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        End If
                    End If
                Else
                    MsgBoxOni(mvarCadenaTraduccion(761), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If

                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the file exists and opening it with a read/write lock throws. In
    ''' every other case, including a missing file, the function ends without a Return and gives the
    ''' default False.
    ''' </summary>
    Public Function FileInUse(ByVal sFile As String) As Boolean
        If System.IO.File.Exists(sFile) Then
            Try
                ' FreeFile provides an unused file number, and the handle is closed right away
                ' because the open itself is the only test.
                Dim f As Int16 = FreeFile()
                FileOpen(f, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(f)
            Catch
                Return True
            End Try
        End If
    End Function
    ''' <summary>
    ''' Runs only for B360 beacons. Text = 1 relies on implicit conversion of the label text to a
    ''' number, so text that is not numeric throws and is silently ignored, leaving the picture as
    ''' it was.
    ''' </summary>
    Private Sub lblProRitmo23Activo_TextChanged(sender As Object, e As EventArgs) Handles lblProRitmo23Activo.TextChanged
        Try
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then

                If lblProRitmo23Activo.Text = 1 Then
                    fRitmos.picRitmoAviso.Visible = True
                Else
                    fRitmos.picRitmoAviso.Visible = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Integer-only controls discard both decimal separator characters. The handler does nothing
    ''' while fConfiguracion is Nothing.
    ''' </summary>
    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles nudProTiempoAutoSleep.KeyPress, nudProMaxDesplazamientoMetros.KeyPress, nudProMinutosWakeUpGps.KeyPress, nudProMinSatelitesSincroGps.KeyPress, nudProMinutosSleepGps.KeyPress, nudProIrdaWakeUpMando.KeyPress, nudProTimeoutEfemerides.KeyPress, nudProAlPanelSolar.KeyPress
        Try
            If IsNothing(fConfiguracion) Then Exit Sub

            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then e.Handled = True

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' In controls that accept decimals, the character in mvarSimboloDecimalMalo is replaced by the
    ''' one in mvarSimboloDecimalBueno, so either key produces the same separator.
    ''' </summary>
    Private Sub Controles_KeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles nudProAlarmaBateriaOFF.KeyPress, nudProAlarmaBateriaON.KeyPress, nudProCalidadMinGps.KeyPress, nudProPanelSolarDesactivado.KeyPress, nudProPanelSolarActivado.KeyPress
        Try
            If IsNothing(fConfiguracion) Then Exit Sub

            If e.KeyChar = mvarSimboloDecimalMalo Then e.KeyChar = mvarSimboloDecimalBueno
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills mvarListaBandas with band labels keyed by the number that starts each label, then
    ''' returns the same labels as a list for a combo. Some numbers, such as 14, 15 and 21, have no
    ''' entry. If Add rejects a key already present, the catch shows error 1111 and the function
    ''' returns Nothing.
    ''' </summary>
    Private Function RellenarComboBanda() As List(Of String)
        Try
            mvarListaBandas.Add(0, "0 – EUTRAN_BAND1(UL:1920-1980; DL:2110-2170)")
            mvarListaBandas.Add(1, "1 – EUTRAN_BAND2(UL:1850-1910; DL:1930-1990)")
            mvarListaBandas.Add(2, "2 – EUTRAN_BAND3(UL:1710-1785; DL:1805-1880)")
            mvarListaBandas.Add(3, "3 – EUTRAN_BAND4(UL:1710-1755; DL:2110-2155)")
            mvarListaBandas.Add(4, "4 – EUTRAN_BAND5(UL:824-849; DL:869-894)")
            mvarListaBandas.Add(5, "5 – EUTRAN_BAND6(UL:830-840; DL:875-885)")
            mvarListaBandas.Add(6, "6 – EUTRAN_BAND7(UL:2500-2570; DL:2620-2690)")
            mvarListaBandas.Add(7, "7 – EUTRAN_BAND8(UL: 880-915; DL: 925-960)")
            mvarListaBandas.Add(8, "8 – EUTRAN_BAND9(UL:1749.9-1784.9; DL:1844.9-1879.9)")
            mvarListaBandas.Add(9, "9 – EUTRAN_BAND10(UL:1710-1770; DL:2110-2170)")
            mvarListaBandas.Add(10, "10 – EUTRAN_BAND11(UL:1427.9-1452.9; DL:1475.9-1500.9)")
            mvarListaBandas.Add(11, "11 – EUTRAN_BAND12(UL:698-716; DL:728-746)")
            mvarListaBandas.Add(12, "12 – EUTRAN_BAND13(UL:777-787; DL:746-756)")
            mvarListaBandas.Add(13, "13 – EUTRAN_BAND14(UL:788-798; DL:758-768)")
            mvarListaBandas.Add(16, "16 – EUTRAN_BAND17(UL:704-716; DL:734-746)")
            mvarListaBandas.Add(17, "17 – EUTRAN_BAND18(UL:815-830; DL:860-875)")
            mvarListaBandas.Add(18, "18 – EUTRAN_BAND19(UL:830-845; DL:875-890)")
            mvarListaBandas.Add(19, "19 – EUTRAN_BAND20(UL:832-862; DL:791-821)")
            mvarListaBandas.Add(20, "20 – EUTRAN_BAND21(UL:1447.9-1462.9; DL:1495.9-1510.9)")
            mvarListaBandas.Add(22, "22 – EUTRAN_BAND23(UL:2000-2020; DL:2180-2200)")
            mvarListaBandas.Add(23, "23 – EUTRAN_BAND24(UL:1626.5-1660.5; DL:1525-1559)")
            mvarListaBandas.Add(24, "24 – EUTRAN_BAND25(UL:1850-1915; DL:1930-1995)")
            mvarListaBandas.Add(25, "25 – EUTRAN_BAND26(UL:814-849; DL:859 -894)")
            mvarListaBandas.Add(26, "26 – EUTRAN_BAND27(UL:807.5-824; DL:852-869)")
            mvarListaBandas.Add(27, "27 – EUTRAN_BAND28(703-748; DL:758-803)")
            mvarListaBandas.Add(28, "28 – EUTRAN_BAND29(UL:1850-1910 or 1710-1755; DL:716-728)")
            mvarListaBandas.Add(29, "29 – EUTRAN_BAND30(UL:2305-2315 ; DL:2350-2360)")
            mvarListaBandas.Add(32, "32 – EUTRAN_BAND33(UL:1900-1920; DL:1900-1920)")
            mvarListaBandas.Add(33, "33 – EUTRAN_BAND34(UL:2010-2025; DL:2010-2025)")
            mvarListaBandas.Add(34, "34 – EUTRAN_BAND35(UL:1850-1910; DL:1850-1910)")
            mvarListaBandas.Add(35, "35 – EUTRAN_BAND36(UL:1930-1990; DL:1930-1990)")
            mvarListaBandas.Add(36, "36 – EUTRAN_BAND37(UL:1910-1930; DL:1910-1930)")
            mvarListaBandas.Add(37, "37 – EUTRAN_BAND38(UL:2570-2620; DL:2570-2620)")
            mvarListaBandas.Add(38, "38 – EUTRAN_BAND39(UL:1880-1920; DL:1880-1920)")
            mvarListaBandas.Add(39, "39 – EUTRAN_BAND40(UL:2300-2400; DL:2300-2400)")
            mvarListaBandas.Add(40, "40 – EUTRAN_BAND41(UL:2496-2690; DL:2496-2690)")
            mvarListaBandas.Add(41, "41 – EUTRAN_BAND42(UL:3400-3600; DL:3400-3600)")
            mvarListaBandas.Add(42, "42 – EUTRAN_BAND43(UL:3600-3800; DL:3600-3800)")
            mvarListaBandas.Add(65, "65 – EUTRAN_BAND66(UL:1710-1780; DL:2110-2200)")
            mvarListaBandas.Add(70, "70 – EUTRAN_BAND71(UL:663-698; DL:617-652)")
            mvarListaBandas.Add(251, "251 – EUTRAN_BAND252(DL:5150-5250)")
            mvarListaBandas.Add(254, "254 – EUTRAN_BAND255(DL:5725-5850)")
            mvarListaBandas.Add(255, "255 – TODAS")

            ' Holds the same labels in the same order as the entries above, so any change to a
            ' band has to be made in both places.
            Dim lista As New List(Of String) From {
                "0 – EUTRAN_BAND1(UL:1920-1980; DL:2110-2170)",
                "1 – EUTRAN_BAND2(UL:1850-1910; DL:1930-1990)",
                "2 – EUTRAN_BAND3(UL:1710-1785; DL:1805-1880)",
                "3 – EUTRAN_BAND4(UL:1710-1755; DL:2110-2155)",
                "4 – EUTRAN_BAND5(UL:824-849; DL:869-894)",
                "5 – EUTRAN_BAND6(UL:830-840; DL:875-885)",
                "6 – EUTRAN_BAND7(UL:2500-2570; DL:2620-2690)",
                "7 – EUTRAN_BAND8(UL: 880-915; DL: 925-960)",
                "8 – EUTRAN_BAND9(UL:1749.9-1784.9; DL:1844.9-1879.9)",
                "9 – EUTRAN_BAND10(UL:1710-1770; DL:2110-2170)",
                "10 – EUTRAN_BAND11(UL:1427.9-1452.9; DL:1475.9-1500.9)",
                "11 – EUTRAN_BAND12(UL:698-716; DL:728-746)",
                "12 – EUTRAN_BAND13(UL:777-787; DL:746-756)",
                "13 – EUTRAN_BAND14(UL:788-798; DL:758-768)",
                "16 – EUTRAN_BAND17(UL:704-716; DL:734-746)",
                "17 – EUTRAN_BAND18(UL:815-830; DL:860-875)",
                "18 – EUTRAN_BAND19(UL:830-845; DL:875-890)",
                "19 – EUTRAN_BAND20(UL:832-862; DL:791-821)",
                "20 – EUTRAN_BAND21(UL:1447.9-1462.9; DL:1495.9-1510.9)",
                "22 – EUTRAN_BAND23(UL:2000-2020; DL:2180-2200)",
                "23 – EUTRAN_BAND24(UL:1626.5-1660.5; DL:1525-1559)",
                "24 – EUTRAN_BAND25(UL:1850-1915; DL:1930-1995)",
                "25 – EUTRAN_BAND26(UL:814-849; DL:859 -894)",
                "26 – EUTRAN_BAND27(UL:807.5-824; DL:852-869)",
                "27 – EUTRAN_BAND28(703-748; DL:758-803)",
                "28 – EUTRAN_BAND29(UL:1850-1910 or 1710-1755; DL:716-728)",
                "29 – EUTRAN_BAND30(UL:2305-2315 ; DL:2350-2360)",
                "32 – EUTRAN_BAND33(UL:1900-1920; DL:1900-1920)",
                "33 – EUTRAN_BAND34(UL:2010-2025; DL:2010-2025)",
                "34 – EUTRAN_BAND35(UL:1850-1910; DL:1850-1910)",
                "35 – EUTRAN_BAND36(UL:1930-1990; DL:1930-1990)",
                "36 – EUTRAN_BAND37(UL:1910-1930; DL:1910-1930)",
                "37 – EUTRAN_BAND38(UL:2570-2620; DL:2570-2620)",
                "38 – EUTRAN_BAND39(UL:1880-1920; DL:1880-1920)",
                "39 – EUTRAN_BAND40(UL:2300-2400; DL:2300-2400)",
                "40 – EUTRAN_BAND41(UL:2496-2690; DL:2496-2690)",
                "41 – EUTRAN_BAND42(UL:3400-3600; DL:3400-3600)",
                "42 – EUTRAN_BAND43(UL:3600-3800; DL:3600-3800)",
                "65 – EUTRAN_BAND66(UL:1710-1780; DL:2110-2200)",
                "70 – EUTRAN_BAND71(UL:663-698; DL:617-652)",
                "251 – EUTRAN_BAND252(DL:5150-5250)",
                "254 – EUTRAN_BAND255(DL:5725-5850)",
                "255 – TODAS"
                }
            Return lista
        Catch ex As Exception
            ' After this message the function falls through and returns Nothing, so callers get no
            ' list.
            MsgBox("Error [1111]: " & ex.Message)
        End Try
    End Function

    Private Sub LblProRitmo23Iefectiva_Click(sender As Object, e As EventArgs) Handles lblProRitmo23Iefectiva.Click

    End Sub
    Private Sub BtnTipoBateria_Click(sender As Object, e As EventArgs) Handles btnTipoBateria.Click
        Try
            ' Asks the main form to read the TIPO_BATERIA item from the beacon. Only an exception
            ' raised during the request reaches this message.
            frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.TIPO_BATERIA, 2000, 2, 0)
        Catch ex As Exception
            MsgBoxOni("Error obteniendo tipo batería [1]", MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on MF20. Unchecking resets the Bluetooth password text to "0" and unchecks and
    ''' disables the related options on fComunicacion and fRitmos. Checking only re-enables them,
    ''' without restoring earlier values.
    ''' </summary>
    Private Sub ChkMF20_ActivadoBT_CheckedChanged(sender As Object, e As EventArgs) Handles chkMF20_ActivadoBT.CheckedChanged
        If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
            Try
                If chkMF20_ActivadoBT.Checked Then
                    fComunicacion.gboxComBluetooth.Enabled = True
                    fRitmos.chkPowerAlBat_BT.Enabled = True
                Else
                    fComunicacion.txtComBluetoothPass.Text = "0"
                    fComunicacion.chkComBluetoothActivo.Checked = False
                    fComunicacion.gboxComBluetooth.Enabled = False
                    fRitmos.chkPowerAlBat_BT.Checked = False
                    fRitmos.chkPowerAlBat_BT.Enabled = False
                End If
                ' The equipment summary is refreshed only for MF20, because this call sits inside
                ' the beacon-type check.
                Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.BLUETOOTH)
            Catch ex As Exception
                MsgBoxOni("Error BT", MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unchecking GPS clears synchronisation and monitoring, moves cmbMF20_SincroIn off index 1 to
    ''' 0, and disables the GPS power option while enabling the date-update button. Checking turns
    ''' synchronisation back on but leaves monitoring off, and disables that button again.
    ''' </summary>
    Public Sub ChkMF20_ActivadoGPS_CheckedChanged(sender As Object, e As EventArgs) Handles chkMF20_ActivadoGPS.CheckedChanged
        Try
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If chkMF20_ActivadoGPS.Checked = False Then
                    fGPS.chkGpsActivarSincro.Checked = False
                    fGPS.chkGpsActivarMonitoreo.Checked = False
                    If fGPS.cmbMF20_SincroIn.SelectedIndex = 1 Then
                        fGPS.cmbMF20_SincroIn.SelectedIndex = 0
                    End If
                    fRitmos.chkPowerAlBat_GPS.Checked = False
                    fRitmos.chkPowerAlBat_GPS.Enabled = False
                    fTelemandos.btnMf20ActualizarFecha.Enabled = True
                Else
                    fGPS.chkGpsActivarSincro.Checked = True
                    fRitmos.chkPowerAlBat_GPS.Enabled = True
                    fTelemandos.btnMf20ActualizarFecha.Enabled = False
                End If
            End If

            ' Unlike the Bluetooth handler, the equipment summary is refreshed here for every
            ' beacon type. Errors are ignored silently.
            Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.GPS)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbConfProSbd_DropDownClosed(sender As Object, e As Syncfusion.WinForms.ListView.Events.DropDownClosedEventArgs) Handles cmbConfProSbd.DropDownClosed
        ' Recounts the needed messages each time the user closes the item list.
        CalcularNumMngSbdNecesarios()
    End Sub
    ''' <summary>
    ''' Adds up the byte size of every checked SBD item and shows the message count in the export
    ''' button text as BytesMsg \ 270 + 1. Example: 300 bytes gives 300 \ 270 = 1, so "(2)". With
    ''' nothing checked, the plain caption is shown.
    ''' </summary>
    Public Sub CalcularNumMngSbdNecesarios()
        Dim j As Integer
        Dim i As Integer
        Dim BytesMsg As Integer
        Dim kNumMngSbdNecesarios As Integer
        Try
            j = 0
            i = 0
            BytesMsg = 0

            If rbtEscribir.Checked Then
                ' For each data-source position j, the inner loop checks whether the item at j is
                ' checked, so each checked item is counted once, in data-source order. The extra
                ' pass at j = Count never matches, and an item not found (IndexOf = -1) is never
                ' counted.
                For j = 0 To cmbConfProSbd.DataSource.count
                    For Each item In cmbConfProSbd.CheckedItems
                        i = cmbConfProSbd.DataSource.indexof(item)

                        If j = i Then
                            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                                ' The byte tables are indexed by data-source position, so their
                                ' order must match the combo's item order. Beacon types other than
                                ' B360 and MF20 add nothing.
                                BytesMsg += mvarNumBytesMsgSbd_B360(j)
                                Exit For
                            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                                BytesMsg += mvarNumBytesMsgSbd_MF20(j)
                                Exit For
                            End If
                            Exit For
                        End If
                    Next
                Next


                ' Both conditions test the displayed Text by substring, and only string 339 is
                ' upper-cased before the search.
                If InStr(cmbConfProSbd.Text, UCase(mvarCadenaTraduccion(339))) > 0 And InStr(cmbConfProSbd.Text, mvarCadenaTraduccion(198)) > 0 Then
                    'restar 13 bytes de OrdenTelemando + Dato ya que pueden ir en total 26 bytes
                    BytesMsg -= 13
                End If
            ElseIf rbtLeer.Checked Then
                ' In read mode every checked item counts as a fixed 13 bytes, whatever the beacon
                ' type. Example: 13 items give 169 bytes, so "(1)".
                For j = 0 To cmbConfProSbd.DataSource.count
                    For Each item In cmbConfProSbd.CheckedItems
                        i = cmbConfProSbd.DataSource.indexof(item)
                        If j = i Then
                            BytesMsg += 13
                            Exit For
                        End If
                    Next
                Next
            End If


            ' Integer division, so any remainder is dropped before the +1 in the caption.
            kNumMngSbdNecesarios = BytesMsg \ 270
            If BytesMsg > 0 Then
                btnExportarSBD.Text = mvarCadenaTraduccion(737) & " (" & kNumMngSbdNecesarios + 1 & ")"
            Else
                btnExportarSBD.Text = mvarCadenaTraduccion(737)
            End If


        Catch ex As Exception
            ' On any error, the button falls back to the caption without a count.
            btnExportarSBD.Text = mvarCadenaTraduccion(737)
        End Try
    End Sub
End Class
