Imports System.Drawing.Color
Imports System.Text.RegularExpressions

Partial Public Class frmComunicacion
    Inherits Form

    Private Sub CmbComPuertoTelemando_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComPuertoTelemando.SelectedIndexChanged
        Try
            ' Events raised before fComunicacion is assigned are ignored.
            If IsNothing(fComunicacion) Then Exit Sub
            ' This runs before validation, so a refused selection still turns the verify button
            ' red.
            fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
            pnlComAIS.Visible = False
            pnlComLAN.Visible = False
            pnlComGSM.Visible = False
            pnlComIRIDIUM.Visible = False
            pnlComRADIO.Visible = False
            pnlComMODBUS.Visible = False
            pnlComIOT.Visible = False
            pnlComIR.Visible = False
            ' Channel validation applies only to beacon type 4. Other types show whichever panel
            ' is chosen.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If cmbComPuertoTelemando.SelectedIndex > 0 Then
                    ' Firmware from 1 up to but not including 2 accepts only index 8 (IR), and any
                    ' other channel is reset to 0. Firmware below 1, or non-numeric firmware,
                    ' skips every check.
                    If IsNumeric(mvarFirmwareBaliza) AndAlso (mvarFirmwareBaliza >= 1 And mvarFirmwareBaliza < 2) Then 'FW 1 B360_PRO - FW X mf1 A1_1121
                        If cmbComPuertoTelemando.SelectedIndex <> 8 Then
                            ' The message is entry 933 with the word "GPS" replaced by the chosen
                            ' channel name.
                            MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                            ' Assigning SelectedIndex here raises this handler again with index 0.
                            ' That nested call hides every panel and runs Case 0. When control
                            ' returns, index 0 fails every later channel test, so Case 0 runs a
                            ' second time.
                            cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                        End If
                    ElseIf IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 2 Then 'FW 2 4360 / FW 3 1000 CH2
                        If cmbComPuertoTelemando.SelectedIndex = 1 Then 'Indicamos AIS
                            If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 6 Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            ElseIf mvarDefinePermite AndAlso Not mvarDefinePermiteAIS Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            End If
                        End If
                        If cmbComPuertoTelemando.SelectedIndex = 3 Then 'Indicamos IRIDIUM
                            If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 3 Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            ElseIf mvarDefinePermite AndAlso Not mvarDefinePermiteIRIDIUM Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            End If
                        End If
                        If cmbComPuertoTelemando.SelectedIndex = 4 Then 'Indicamos RADIO
                            If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 1000 Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            ElseIf mvarDefinePermite AndAlso Not mvarDefinePermiteRADIO Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            End If
                        End If
                        If cmbComPuertoTelemando.SelectedIndex = 5 Then 'Indicamos GSM/4G NORMAL
                            If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 7 Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            ElseIf mvarDefinePermite AndAlso Not mvarDefinePermiteGSM_4G Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            End If
                        End If
                        If cmbComPuertoTelemando.SelectedIndex = 6 Then 'Indicamos GSM/4G IOT
                            If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 5 Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            ElseIf mvarDefinePermite AndAlso Not mvarDefinePermiteIOT Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            End If
                        End If
                        If cmbComPuertoTelemando.SelectedIndex = 7 Then 'Indicamos LAN
                            ' Firmware is at least 2 in this branch, so only the LAN permission
                            ' flag can refuse LAN.
                            If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 2 Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            ElseIf mvarDefinePermite AndAlso Not mvarDefinePermiteLAN Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            End If
                        End If
                        If cmbComPuertoTelemando.SelectedIndex = 8 Then 'Indicamos IR
                            ' Firmware is at least 2 in this branch, so only the IR permission
                            ' flag can refuse IR.
                            If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza < 0 Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            ElseIf mvarDefinePermite AndAlso Not mvarDefinePermiteIR Then
                                MsgBoxOni(mvarCadenaTraduccion(933).Replace("GPS", cmbComPuertoTelemando.Text), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                                cmbComPuertoTelemando.SelectedIndex = 0 'es una preseleccion que puede elegir el usuario y luego cambiar de opinión, no mostraremos el mensaje
                            End If
                        End If
                    End If
                End If
            End If
            Select Case cmbComPuertoTelemando.SelectedIndex
                Case 1 'AIS
                    tabControl.TabPages(1).Text = mvarCadenaTraduccion(266)
                    tabControl.TabPages(1).TabVisible = True
                    PonerPanelAlfrente(pnlComAIS, 900, 570)
                    Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.AIS)
                Case 2 'GSM
                    tabComExtra.Text = mvarCadenaTraduccion(267)
                    tabControl.TabPages(1).TabVisible = True
                    PonerPanelAlfrente(pnlComGSM, 970, 720)
                    fGSM.Actualizar_Formulario_GSM()
                    Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.GSM)
                Case 3 'IRIDIUM
                    tabComExtra.Text = mvarCadenaTraduccion(279)
                    tabControl.TabPages(1).TabVisible = True
                    PonerPanelAlfrente(pnlComIRIDIUM, 950, 560)
                    Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.IRIDIUM)
                Case 4 'RADIO
                    tabComExtra.Text = mvarCadenaTraduccion(280)
                    tabControl.TabPages(1).TabVisible = True
                    PonerPanelAlfrente(pnlComRADIO, 950, 560)
                    Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.RADIO)
                Case 5 'GSM/4G
                    tabComExtra.Text = "4G"
                    tabControl.TabPages(1).TabVisible = True
                    ' Index 5 reuses the GSM panel and form; only the tab caption differs from
                    ' index 2.
                    PonerPanelAlfrente(pnlComGSM, 970, 720)
                    fGSM.Actualizar_Formulario_GSM()
                    Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.GSM)
                Case 6 'GSM/4g-IOT
                    tabComExtra.Text = "4G IOT"
                    tabControl.TabPages(1).TabVisible = True
                    PonerPanelAlfrente(pnlComIOT, 900, 650)
                    ' The IOT panel has its own form instance but reports GSM equipment, like
                    ' indices 2 and 5.
                    fIOT.Actualizar_Formulario_GSM()
                    Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.GSM)
                Case 7 'LAN/MODBUS
                    ' Type 1 shows the MODBUS panel and type 4 the LAN panel; both are reported as
                    ' MODBUS equipment. For other types, index 7 leaves all panels hidden.
                    If mvarTipoBaliza = TIPO_BALIZA.B360 Then 'LAN 8/16 SALIDAD
                        tabComExtra.Text = "MODBUS"
                        tabControl.TabPages(1).TabVisible = True
                        PonerPanelAlfrente(pnlComMODBUS, 950, 560)
                        Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.MODBUS)
                    ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        tabComExtra.Text = "LAN"
                        tabControl.TabPages(1).TabVisible = True
                        PonerPanelAlfrente(pnlComLAN, 950, 560)
                        Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.MODBUS)
                    End If
                Case 8 'IR
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        tabComExtra.Text = "IR"
                        tabControl.TabPages(1).TabVisible = True
                        PonerPanelAlfrente(pnlComIR, 900, 460)
                        Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.IRDA)
                    End If
                Case 0 'Nada
                    tabControl.TabPages(1).TabVisible = False
                    ' Clearing the 360 minimum lets the SB minimum alone decide the container
                    ' size. If that is also zero, the old container minimum stays.
                    AutoScrollMin_360_X = 0
                    AutoScrollMin_360_Y = 0
                    Dim AutoScrollMin = New Point(Math.Max(AutoScrollMin_360_X, AutoScrollMin_SB_X), Math.Max(AutoScrollMin_360_Y, AutoScrollMin_SB_Y))
                    If AutoScrollMin.X > 0 And AutoScrollMin.Y > 0 Then
                        frmMain.pnlContenedorFormularios.AutoScrollMinSize = AutoScrollMin
                    End If
                    Actualizar_Informacion_Equipamiento(0)
            End Select
            ' For beacon type 4, the MF20 section is hidden only while LAN is selected.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If cmbComPuertoTelemando.SelectedIndex = 7 Then
                    lblCOM_MF20_Title.Visible = False
                    pnlCOM_MF20.Visible = False
                Else
                    lblCOM_MF20_Title.Visible = True
                    pnlCOM_MF20.Visible = True
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub PonerPanelAlfrente(ByVal pnlIn As Panel, Optional ByVal AutoScrollMinX As Integer = 300, Optional ByVal AutoStrollMinY As Integer = 300)
        Try
            pnlIn.Visible = True
            ' IRIDIUM and RADIO sit at (5,10), while GSM, IOT and IR sit at (-5,5). Each is 10
            ' pixels narrower and 20 shorter than the parent.
            If pnlIn.Name = pnlComIRIDIUM.Name Or pnlIn.Name = pnlComRADIO.Name Then
                pnlIn.Location = New Point(5, 10)
                pnlIn.Size = New Point(pnlIn.Parent.Width - 10, pnlIn.Parent.Height - 20)
            Else
                If pnlIn.Name = pnlComGSM.Name Then
                    pnlIn.Location = New Point(-5, 5)
                    pnlIn.Size = New Point(pnlIn.Parent.Width - 10, pnlIn.Parent.Height - 20)
                Else
                    If pnlIn.Name = pnlComIOT.Name Then
                        pnlIn.Location = New Point(-5, 5)
                        pnlIn.Size = New Point(pnlIn.Parent.Width - 10, pnlIn.Parent.Height - 20)
                    Else
                        If pnlIn.Name = pnlComIR.Name Then
                            pnlIn.Location = New Point(-5, 5)
                            pnlIn.Size = New Point(pnlIn.Parent.Width - 10, pnlIn.Parent.Height - 20)
                            ' The IR group box is sized from the parent rather than the panel, 30
                            ' pixels smaller in each direction.
                            gboxIR.Size = New Point(pnlIn.Parent.Width - 30, pnlIn.Parent.Height - 30)
                        Else
                            ' AIS, MODBUS and LAN get a 10-pixel margin, so an 800x600 parent
                            ' gives a 780x580 panel.
                            pnlIn.Location = New Point(10, 10)
                            pnlIn.Size = New Point(pnlIn.Parent.Width - 20, pnlIn.Parent.Height - 20)
                        End If
                    End If
                End If
            End If
            ' Panels whose name contains "sBank" store their minimum in the SB pair and all others
            ' in the 360 pair. The container uses the larger value of each coordinate, e.g. 360 =
            ' 900x570 and SB = 0x0 gives 900x570.
            If (InStr(pnlIn.Name, "sBank")) > 0 Then
                AutoScrollMin_SB_X = AutoScrollMinX
                AutoScrollMin_SB_Y = AutoStrollMinY
            Else
                AutoScrollMin_360_X = AutoScrollMinX
                AutoScrollMin_360_Y = AutoStrollMinY
            End If
            ' AnchorStyles.None is 0, so Not sets all bits. That includes Top, Bottom, Left and
            ' Right, so the panel stretches with its parent.
            pnlIn.Anchor = Not AnchorStyles.None
            pnlIn.AutoScrollMinSize = New Point(0, 0)
            pnlIn.BringToFront()
            Dim AutoScrollMin = New Point(Math.Max(AutoScrollMin_360_X, AutoScrollMin_SB_X), Math.Max(AutoScrollMin_360_Y, AutoScrollMin_SB_Y))
            ' The container minimum changes only when both coordinates are positive, so a zero
            ' result keeps the previous minimum.
            If AutoScrollMin.X > 0 And AutoScrollMin.Y > 0 Then
                frmMain.pnlContenedorFormularios.AutoScrollMinSize = AutoScrollMin
            End If
            ' Scroll sizes are recalculated only for scaling above 1. At 1 or below, the values
            ' set above stand.
            If mvarEscalaDPI > 1 Then
                frmMain.ActualizarAutoScroll_EscalaDPI()
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub ChkComDisplayActivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkComDisplayActivo.CheckedChanged
        Try
            If IsNothing(fComunicacion) Then Exit Sub
            ' The label and language selector are usable only while the display is enabled.
            lblComDisplay.Enabled = chkComDisplayActivo.Checked
            cmbComDisplayIdioma.Enabled = chkComDisplayActivo.Checked
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub ChkComMsg6_CheckedChanged(sender As Object, e As EventArgs) Handles chkComMsg6.CheckedChanged
        Try
            If IsNothing(fComunicacion) Then Exit Sub
            ' The message 6 type selector is usable only while message 6 is enabled.
            lblTipo.Enabled = chkComMsg6.Checked
            cmbComAisTipoMsg6s.Enabled = chkComMsg6.Checked
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub ChkComBluetoothActivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkComBluetoothActivo.CheckedChanged
        Try
            If IsNothing(fInformacion) Then Exit Sub
            If IsNothing(fComunicacion) Then Exit Sub
            Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.BLUETOOTH)
            fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The IrDA, Bluetooth and MF20 IR password boxes share this handler. Only the Bluetooth box
    ''' has TextChanged validation here.
    ''' </summary>
    Private Sub txtComBluetoothPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtComIrdaPass.KeyPress, txtComBluetoothPass.KeyPress, txtComIrPassMF20.KeyPress
        Try
            If IsNothing(fComunicacion) Then Exit Sub
            ' The digit filter applies only when the validation pattern is the numeric one. That
            ' pattern accepts 0 to 65535, so 65536 fails.
            If mvarCadenaValidacionBt = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$" Then
                ' Backspace stays allowed so digits can be deleted. Pasted text does not pass
                ' through KeyPress, so TextChanged validates as well.
                If Not IsNumeric(e.KeyChar) And Not e.KeyChar = vbBack Then
                    e.Handled = True
                    MsgBoxOni(mvarCadenaTraduccion(1047), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub txtComBluetoothPass_TextChanged(sender As Object, e As EventArgs) Handles txtComBluetoothPass.TextChanged
        Try
            If IsNothing(fComunicacion) Then Exit Sub
            ' No validation or message runs while mvarModoLecturaBaliza is True.
            If mvarModoLecturaBaliza Then Exit Sub
            If sender.name = txtComBluetoothPass.Name Then
                Dim patternBT As String = mvarCadenaValidacionBt
                Dim strIn As String = sender.Text
                If strIn <> "" Then
                    If Not Regex.IsMatch(strIn, patternBT) Then
                        ' With the numeric pattern, a rejected value is replaced by 65535. That
                        ' value matches the pattern, so the TextChanged raised by this assignment
                        ' passes without another message.
                        If patternBT = "^(6553[0-5]|655[0-2]\d|65[0-4]\d{2}|6[0-4]\d{3}|[1-5]?\d{1,4}|0)$" Then
                            MsgBoxOni(mvarCadenaTraduccion(1047), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "Bluetooth", Nothing)
                            sender.text = 65535
                        Else
                            ' With any other pattern, the message appears only when the rejected
                            ' text is exactly 6 characters, and the characters other than letters
                            ' and digits are then taken out. Shorter text is left as typed.
                            If strIn.Length = 6 Then
                                MsgBoxOni(mvarCadenaTraduccion(1038), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "Bluetooth", Nothing)
                                sender.text = Regex.Replace(strIn, "[^a-zA-Z0-9]", "")
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' IsNumeric is always true for an Integer, so this returns True for every value up to 65535,
    ''' negatives included.
    ''' </summary>
    Private Function VerificarPassBluetooth(ByVal valueIn As Integer) As Boolean
        Try
            If IsNumeric(valueIn) AndAlso valueIn <= 65535 Then
                VerificarPassBluetooth = True
            Else
                VerificarPassBluetooth = False
            End If
        Catch ex As Exception
            VerificarPassBluetooth = False
        End Try
    End Function

    Private Sub CmbComAisTipoAIS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComAisTipoAIS_ReadOnly.SelectedIndexChanged
        'este combo tambien cambia en el cmdsend
        fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
    End Sub

    Private Sub BtnRefrescarEstadoAIS_MCL_Click(sender As Object, e As EventArgs) Handles btnRefrescarEstadoAIS_MCL.Click
        Try
            HabilitarBotones(False)
            Me.Cursor = Cursors.WaitCursor
            ' Message 446 is shown only when the request returns True.
            If frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.ESTADO_AIS, 2000, 2, 0) Then
                MsgBoxOni(mvarCadenaTraduccion(446), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            ' Buttons are re-enabled and the port disconnected whether or not the request
            ' succeeds. The catch repeats this so an exception does not leave the form disabled.
            HabilitarBotones(True)
            DesconectarCom()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            HabilitarBotones(True)
            DesconectarCom()
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub cmbComAisTipoMsg6s_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComAisTipoMsg6s.SelectedIndexChanged
        ' Choosing SRB forces the beacon zone check on. Choosing another value leaves it as it
        ' was.
        If cmbComAisTipoMsg6s.SelectedValue = "SRB" Then chkComZonaBalizaje.Checked = True
    End Sub

    Private Sub CmbAisExt1_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAisExt1_Funcionalidad.SelectedIndexChanged
        Try
            ' The minutes field is shown only for option index 1.
            If sender.selectedindex = 1 Then
                Label23.Visible = True
                nudAisExt1_TempMinutos.Visible = True
            Else
                Label23.Visible = False
                nudAisExt1_TempMinutos.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CmbAisExt2_Funcionalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAisExt2_Funcionalidad.SelectedIndexChanged
        Try
            ' The minutes field is shown only for option index 1, as for the first external input.
            If sender.selectedindex = 1 Then
                Label24.Visible = True
                nudAisExt2_TempMinutos.Visible = True
            Else
                Label24.Visible = False
                nudAisExt2_TempMinutos.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
