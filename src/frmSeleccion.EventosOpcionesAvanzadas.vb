' Event handlers for the selection window: a hidden double-click switches the user mode and shows
' or hides the advanced options, the advanced checkbox resizes the form and picks the
' communication type, and the language, device and file controls choose a device type and close
' the window. Settings are kept in two stores, MySettings and My.Settings, which are saved
' separately after each change. Module-level variables such as mvarTipoBaliza,
' mvarTipoComunicacion and mvarRutaFicheroImportadoDesdeFrmSeleccion carry the choice made here to
' code that runs after the form closes. Bluetooth detection scans serial ports in numeric order
' until a module answers.
Imports System.IO
Imports System.Threading
Imports Syncfusion.Data.PartialData
Imports Syncfusion.WinForms.ListView
Imports Syncfusion.WinForms.ListView.Enums
Imports System.Text

Partial Public Class frmSeleccion
    Inherits System.Windows.Forms.Form

#Region "EVENTOS LOCALES FORMULARIO"

    Private Sub PictureBox2_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox2.DoubleClick
        Try
            ' A TipoUsuario of 1 means the elevated mode is active, so a double-click drops back
            ' to basic mode instead of asking for a code.
            If MySettings.TipoUsuario = 1 Then
                mvarModoUsuario = MODO_USUARIO.BASICO
                MySettings.TipoUsuario = 0
                MySettings.Save()

                ' The reset sequence sets the controls first and then forces TipoComunicacion and
                ' mvarTipoComunicacion to 0, so the stored value is 0 whatever the radio and
                ' checkbox handlers fired by those assignments saved. paInt is cleared here and
                ' set again when the advanced checkbox is revealed.
                If chkOpcionesAvanzadas.Visible Then
                    chkOpcionesAvanzadas.Visible = False
                    chkOpcionesAvanzadas.Checked = False
                    rbtnTipoCOM.Checked = True
                    MySettings.TipoComunicacion = 0
                    MySettings.Save()
                    My.Settings.OpcionesAvanzadas = False
                    My.Settings.OpcionesAvanzadasVisible = False
                    My.Settings.Save()
                    MySettings.paInt = ""
                    MySettings.Save()
                    mvarTipoComunicacion = 0
                    LabelUltimoModelo_ConectadoBluetooth()
                    Exit Sub
                End If
            Else
                ' When the user is not elevated, a visible advanced checkbox is reset at once
                ' without asking for a code; the prompt appears only when the checkbox is hidden.
                Dim texto_saved As String

                If chkOpcionesAvanzadas.Visible Then
                    chkOpcionesAvanzadas.Visible = False
                    chkOpcionesAvanzadas.Checked = False
                    rbtnTipoCOM.Checked = True
                    MySettings.TipoComunicacion = 0
                    MySettings.Save()
                    My.Settings.OpcionesAvanzadas = False
                    My.Settings.OpcionesAvanzadasVisible = False
                    My.Settings.Save()
                    MySettings.paInt = ""
                    MySettings.Save()
                    mvarTipoComunicacion = 0
                    LabelUltimoModelo_ConectadoBluetooth()
                    Exit Sub
                End If

                texto_saved = InputBox(mvarCadenaTraduccion(643), UCase(mvarCadenaTraduccion(643)), "")


                ' One code turns on elevated mode, which also shows the device selector and its
                ' open button; the other code only reveals the advanced checkbox.
                If texto_saved = "666" Then
                    mvarModoUsuario = MODO_USUARIO.TELSAREX
                    MySettings.TipoUsuario = 1
                    MySettings.Save()

                    lblCombo.Visible = True
                    cmbSelector_ProDispositivo.Visible = True
                    btnSelector_AbrirSoftware.Visible = True

                    If Not chkOpcionesAvanzadas.Visible Then
                        chkOpcionesAvanzadas.Visible = True
                        My.Settings.OpcionesAvanzadasVisible = True
                        My.Settings.Save()
                        MySettings.paInt = "xyz"
                        MySettings.Save()
                    End If
                ElseIf texto_saved = "1234" Then
                    If Not chkOpcionesAvanzadas.Visible Then
                        chkOpcionesAvanzadas.Visible = True
                        My.Settings.OpcionesAvanzadasVisible = True
                        My.Settings.Save()
                        MySettings.paInt = "xyz"
                        MySettings.Save()
                    ElseIf chkOpcionesAvanzadas.Visible Then
                        chkOpcionesAvanzadas.Visible = False
                        chkOpcionesAvanzadas.Checked = False
                        rbtnTipoCOM.Checked = True
                        MySettings.TipoComunicacion = 0
                        MySettings.Save()
                        My.Settings.OpcionesAvanzadas = False
                        My.Settings.OpcionesAvanzadasVisible = False
                        My.Settings.Save()
                        MySettings.paInt = ""
                        MySettings.Save()
                        mvarTipoComunicacion = 0
                    End If
                End If
            End If
            ' Refreshes the last-model label after any change of mode; the branches that exit
            ' early call it themselves before leaving.
            LabelUltimoModelo_ConectadoBluetooth()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkOpcionesAvanzadas_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpcionesAvanzadas.CheckedChanged
        Try
            ' The checked state is saved at once, so the advanced panel is shown again on the next
            ' start if it was left open.
            My.Settings.OpcionesAvanzadas = chkOpcionesAvanzadas.Checked
            My.Settings.Save()

            If chkOpcionesAvanzadas.Checked = True Then
                ' Heights are scaled by the DPI factor; at a factor of 1.25 the form becomes 645
                ' pixels tall here and 582.5 in the other branch, a difference of 50 base pixels.
                Me.Height = 516 * mvarEscalaDPI
                ' The panel is placed 15 pixels below the checkbox's top edge and sent behind
                ' other controls, so it fills the space added by the taller form.
                pnlTipoComunicacion.Location = New Point(0, chkOpcionesAvanzadas.Top + 15)
                pnlTipoComunicacion.SendToBack()
                pnlTipoComunicacion.Visible = True
            Else
                Me.Height = 466 * mvarEscalaDPI
                pnlTipoComunicacion.Visible = False
                ' Closing the advanced options always falls back to the COM radio button and saves
                ' type 0.
                rbtnTipoCOM.Checked = True
                mvarTipoComunicacion = 0
                MySettings.TipoComunicacion = 0
                MySettings.Save()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpcionesAvanzadasFalse()
    End Sub

    ''' <summary>
    ''' Clicking the port label or its icon opens the port list, so the whole area works as one
    ''' control.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles lblPuerto.Click, picPuertos.Click
        cmbPuertos.ShowDropDown()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles lblCombo.Click
        cmbSelector_ProDispositivo.ShowDropDown()
    End Sub

    Private Sub CmbSelector_ProDispositivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSelector_ProDispositivo.SelectedIndexChanged
        ' Copies the chosen model name into the label that sits over the combo box.
        lblCombo.Text = cmbSelector_ProDispositivo.SelectedItem
    End Sub


    Private Sub BtnSelector_AbrirSoftware_Click(sender As Object, e As EventArgs) Handles btnSelector_AbrirSoftware.Click
        Try
            ' With no selection SelectedItem is Nothing, and in Visual Basic Nothing compares
            ' equal to "", so the empty-string case below handles it.
            Dim modeloSeleccionado As String = cmbSelector_ProDispositivo.SelectedItem

            Select Case modeloSeleccionado
                Case "SERIE - 360"
                    mvarTipoBaliza = TIPO_BALIZA.B360
                Case "MCL100"
                    ' Some model names share a device type number; a name that matches no case
                    ' leaves mvarTipoBaliza unchanged, and that value is still saved and the form
                    ' closed.
                    mvarTipoBaliza = 2
                Case "MBL120"
                    mvarTipoBaliza = 2
                Case "MCL360XS"
                    mvarTipoBaliza = 3
                Case "MBL"
                    mvarTipoBaliza = TIPO_BALIZA.MF20
                Case "MRL"
                    mvarTipoBaliza = TIPO_BALIZA.MF20
                Case ""
                    MsgBoxOni("Seleccione dispositivo.", MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
                    Exit Sub
                Case Else

            End Select


            If modeloSeleccionado <> "" Then
                MySettings.frmSeleccion_Modelo = mvarTipoBaliza
                MySettings.Save()
                Me.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbIdiomas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIdiomas.SelectedIndexChanged
        Try
            Dim archivoIdioma As String

            ' Builds the path from the combo text; for example "English" gives
            ' StartupPath\lng\English.lng. If that file is missing, nothing is saved or loaded.
            archivoIdioma = Application.StartupPath + "\lng\" + cmbIdiomas.Text + ".lng"

            If (Not File.Exists(archivoIdioma)) Then
                Exit Sub
            End If

            MySettings.Idioma = cmbIdiomas.Text
            MySettings.Save()

            Cargar_Lista_Idiomas_General(archivoIdioma)

            ' The message text is looked up only after the load call, so it is read from the
            ' string table that call leaves in place.
            MsgBoxOni(mvarCadenaTraduccion(561), MsgBoxStyle.Information, MsgBoxStyle.OkCancel)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub BtnAyuda_Click(sender As Object, e As EventArgs) Handles btnAyuda.Click
        frmAcercaDe.ShowDialog()
    End Sub

    Private Sub btnAbrirFichero_Click(sender As Object, e As EventArgs) Handles btnAbrirFichero.Click
        Try
            Dim openFileDialog1 As New OpenFileDialog()
            With openFileDialog1
                .InitialDirectory = "c:\\"
                .Filter = "telsarex files (*.telsarex)|*.telsarex|mf7 files (*.mf7)|*.mf7|mf8 files (*.mf8)|*.mf8|All files (*.*)|*.*"
                .FilterIndex = 1
                .RestoreDirectory = True
            End With

            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim textoFichero As String
                Dim ficheroAbrir As String
                Dim extensionFichero As String
                Dim texto2 As String
                Dim tipoBalizaFichero As Integer = -1

                ficheroAbrir = openFileDialog1.FileName

                ' The number of exclamation marks added to the same message tells the failure
                ' apart: three for a missing file, two for the rejected marker, one for an unknown
                ' type.
                If Not File.Exists(ficheroAbrir) Then
                    MsgBoxOni(mvarCadenaTraduccion(569) + "!!!", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                    Exit Sub
                End If

                textoFichero = File.ReadAllText(ficheroAbrir, System.Text.Encoding.UTF8)

                ' A file containing this control name is refused before any type check.
                If InStr(textoFichero, "cmbConfProPanelesSolares") <> 0 Then
                    MsgBoxOni(mvarCadenaTraduccion(569) + "!!", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                    Exit Sub
                End If


                extensionFichero = System.IO.Path.GetExtension(ficheroAbrir)
                ' Takes the text before the first TIPO_BALIZA marker; for a file starting
                ' "2TIPO_BALIZA..." texto2 is "2", which matches the type 2 check. With no marker
                ' the whole file text is compared.
                texto2 = Split(textoFichero, "TIPO_BALIZA")(0)

                ' Because And evaluates both sides, texto2 is converted for numeric comparison
                ' whenever this first test fails; text that cannot be converted raises an
                ' exception, which the Catch shows to the user.
                If extensionFichero = ".telsarex" And InStr(textoFichero, "nudGpsRadioBorneoMaximo") > 0 Then
                    tipoBalizaFichero = 1
                ElseIf extensionFichero = ".mf7" And texto2 = 2 Then
                    tipoBalizaFichero = 2
                ElseIf extensionFichero = ".mf8" And texto2 = 3 Then
                    tipoBalizaFichero = 3
                ElseIf extensionFichero = ".mf9" And texto2 = 5 Then
                    tipoBalizaFichero = 5
                End If

                If tipoBalizaFichero >= 1 Then

                    ' The type and the file path are left in module variables for the code that
                    ' runs after this form closes.
                    mvarTipoBaliza = tipoBalizaFichero
                    mvarRutaFicheroImportadoDesdeFrmSeleccion = ficheroAbrir

                    Me.Close()
                Else
                    MsgBoxOni(mvarCadenaTraduccion(569) + "!", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                End If

            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
        End Try

    End Sub

    Private Sub LblAvisoConInternet_Click(sender As Object, e As EventArgs) Handles lblAvisoConInternet.Click, pnlAvisoConexionInternet.Click, btnGPSautoDeteccion.Click
        Revision_ConexionInternet()
    End Sub

    Private Sub tmrInternet_Tick(sender As Object, e As EventArgs) Handles tmrInternet.Tick
        Try

            ' The timer re-checks the connection only while automatic update is enabled and the
            ' no-internet warning is still shown.
            If MySettings.ActualizacionAuto AndAlso pnlAvisoConexionInternet.Visible = True Then
                Revision_ConexionInternet()
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub frmSeleccion_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Disabling the timer stops further ticks once the window is gone.
        pnlAvisoConexionInternet.Visible = False
        tmrInternet.Enabled = False
    End Sub

#Region "OPCIONES AVANZADAS FORMULARIO"
    Private Sub RbtnTipoCOM_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnTipoCOM.CheckedChanged, rbtnTipoBT.CheckedChanged, rbtnTipoRADIO.CheckedChanged, rbtnTipoMQTT.CheckedChanged, rbtnTipoGPRS.CheckedChanged, rbtnTipoIP.CheckedChanged
        Try
            ' Changes made while the form is hidden are ignored, so setting radio buttons before
            ' the form is shown does not overwrite the saved type.
            If Me.Visible = False Then Exit Sub
            ' Each radio button's Tag holds its communication type number. The handler runs for
            ' the button losing the check as well as the one gaining it.
            mvarTipoComunicacion = sender.tag
            MySettings.TipoComunicacion = sender.tag

            MySettings.Save()

            ' Leaving Bluetooth mode hides the Bluetooth device window if it is open.
            If Not rbtnTipoBT.Checked Then
                If EsFormularioAbierto(frmConBluetooth.Name) Then
                    frmConBluetooth.Hide()
                End If
            End If

            LabelUltimoModelo_ConectadoBluetooth()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Detectar_Baliza_Conectada_Tipo_BLUETOOTH()

        Try
            lblPuerto.Enabled = True

            pnlBarra.Visible = True

            ' When a COM port is selected and a device name and MAC are already known, that device
            ' is tried directly before any port scan.
            If InStr(cmbPuertos.SelectedItem, "COM") > 0 Then
                If mvarNombreBalizaBluetooth <> "" And mvarMacBalizaBluetooth <> "" Then
                    PUERTO_COM_SELECCION_ACTUAL = cmbPuertos.SelectedItem
                    ConexionBluetooth(1, True)
                    If mvarModuloBluetoothConfigurado Then
                        If mvarConectadoxBT Then
                            pnlBarra.Visible = False
                            ConexionBluetooth(3, False)
                            DesconectarCom()
                            DesconectarCom_Seleccion()
                            ' A known device type means the connection is complete: port, model,
                            ' name, MAC and communication type 1 are saved, the PIN is copied from
                            ' the Bluetooth window, and both windows close.
                            If mvarTipoBaliza <> -1 Then
                                MySettings.PuertoCOM = PUERTO_COM_SELECCION_ACTUAL
                                MySettings.frmSeleccion_Modelo = mvarTipoBaliza
                                MySettings.NombreBalizaBT = mvarNombreBalizaBluetooth
                                MySettings.MacBalizaBT = mvarMacBalizaBluetooth
                                MySettings.TipoComunicacion = 1
                                MySettings.Save()
                                mvarPinConexionDirectaDesdeFrmSeleccion = frmConBluetooth.nudPINBT.Text
                                If EsFormularioAbierto(frmConBluetooth.Name) Then frmConBluetooth.Close()
                                Me.Close()
                                Exit Sub
                            End If
                            mvarTipoBaliza = -1
                        Else
                            ' If the connection was not made, the user can stop here or go on to
                            ' the scan or device list below.
                            If MsgBoxOni(mvarCadenaTraduccion(848) + " " + PUERTO_COM_SELECCION_ACTUAL + "?", MsgBoxStyle.Question, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                Exit Sub
                            End If
                        End If

                    Else
                        MsgBoxOni(mvarCadenaTraduccion(855), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                        Exit Sub
                    End If
                End If
            End If

            ' The button Tag reads "START" when a scan should begin; any other value sends the
            ' call that ends the Bluetooth session instead.
            If btnSelecAuto.Tag = "START" Then
                ' A scan runs only while the device grid is empty; once devices are listed, the
                ' grid is shown instead.
                If frmConBluetooth.dgvDispBT.Rows.Count = 0 Then
                    mvarModuloBluetoothConfigurado = False
                    ' Keys are the port numbers, so ports are tried in numeric order, for example
                    ' COM3 before COM10. A port name that is not "COM" plus a number, or a
                    ' repeated key, makes Add throw, and the Catch shows the message.
                    Dim sortedList As New SortedList(Of Integer, String)

                    If InStr(cmbPuertos.SelectedItem, "COM") > 0 Then
                        sortedList.Add(cmbPuertos.SelectedItem.Replace("COM", ""), cmbPuertos.SelectedItem)
                    Else
                        For Each sp As String In My.Computer.Ports.SerialPortNames
                            sortedList.Add(sp.Replace("COM", ""), sp)
                        Next
                    End If

                    For Each sp As String In sortedList.Values
                        If mvarModuloBluetoothConfigurado Then
                            Exit For
                        End If
                        ' DoEvents lets the window repaint and the progress bar update between
                        ' ports during this blocking loop.
                        System.Windows.Forms.Application.DoEvents()
                        lblBarraFondo.Visible = True
                        PUERTO_COM_SELECCION_ACTUAL = sp
                        ' The device name and MAC are cleared before each port, so values found on
                        ' an earlier port are not carried over.
                        mvarNombreBalizaBluetooth = ""
                        mvarMacBalizaBluetooth = ""
                        ConexionBluetooth(1, False)
                        If mvarModuloBluetoothConfigurado Then
                            pnlBarra.Visible = False
                            Exit For
                        End If
                    Next

                    ' The warning appears only after every port has been tried without configuring
                    ' a module.
                    If Not mvarModuloBluetoothConfigurado Then
                        MsgBoxOni(mvarCadenaTraduccion(854), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
                    End If
                Else
                    ActualizarColumnasGridBluetooth()
                    If Not EsFormularioAbierto(frmConBluetooth.Name) Then
                        frmConBluetooth.Show()
                    End If
                End If
            Else
                ConexionBluetooth(3, False)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ActualizarColumnasGridBluetooth()
        Try
            ' The MAC column is shown only in elevated mode and hidden for basic users.
            If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
                frmConBluetooth.dgvDispBT.Columns("cMAC").Visible = True
            Else
                frmConBluetooth.dgvDispBT.Columns("cMAC").Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#End Region

End Class
