' Drives the main window's side menu, window controls and user-mode switch. Each menu button
' stores an index in mvarUltimoBotonPulsado, highlights itself with ActivateButton and shows its
' panel with OpenChildForm. VolverAlUltimo_FormularioSeleccionado reads that index back and calls
' the matching handler again, passing Nothing as the event argument.
' ActualizarAutoScroll_EscalaDPI sets the container's scroll minimum from whichever child form is
' visible. Double-clicking the logo switches between basic and advanced mode, saves the choice to
' settings and shows or hides advanced controls across the child forms. Closing tears down the
' open serial, IP, GPRS and Bluetooth links before exiting.
Option Explicit On

Imports System.Security.Cryptography
Imports Syncfusion.WinForms.Core
Imports Syncfusion.WinForms.ListView


Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The first visible form in the chain decides the scroll minimum, checked in the order
    ''' written. If none of these forms is visible, for example while fTest is showing,
    ''' AutoScrollMinSize keeps its previous value. Exceptions are swallowed with no message.
    ''' </summary>
    Public Sub ActualizarAutoScroll_EscalaDPI()
        Try

            If fInformacion.Visible Then
                pnlContenedorFormularios.AutoScrollMinSize = fInformacion.MinimumSize
            ElseIf fRitmos.Visible Then
                pnlContenedorFormularios.AutoScrollMinSize = fRitmos.MinimumSize
            ElseIf fTelemandos.Visible Then
                pnlContenedorFormularios.AutoScrollMinSize = fTelemandos.MinimumSize
            ElseIf fConfiguracion.Visible Then
                pnlContenedorFormularios.AutoScrollMinSize = fConfiguracion.MinimumSize
            ElseIf fFotocelula.Visible Then
                pnlContenedorFormularios.AutoScrollMinSize = fFotocelula.MinimumSize
            ElseIf fGPS.Visible Then
                pnlContenedorFormularios.AutoScrollMinSize = fGPS.MinimumSize
            ElseIf fComunicacion.Visible Then
                ' The communications panel can host a different form depending on the telemetry
                ' port combo. Index 2 or 5 takes fGSM's minimum size, index 6 takes fIOT's, and
                ' any other index takes fComunicacion's own.
                If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 2 Or fComunicacion.cmbComPuertoTelemando.SelectedIndex = 5 Then
                    pnlContenedorFormularios.AutoScrollMinSize = fGSM.MinimumSize
                ElseIf fComunicacion.cmbComPuertoTelemando.SelectedIndex = 6 Then
                    pnlContenedorFormularios.AutoScrollMinSize = fIOT.MinimumSize
                Else
                    pnlContenedorFormularios.AutoScrollMinSize = fComunicacion.MinimumSize
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' DisableButton runs first, then each listed child form is hidden, so nothing is left showing
    ''' before another panel is opened.
    ''' </summary>
    Sub Reset_Panel_Controles()
        Try
            DisableButton()
            fInformacion.Visible = False
            fComunicacion.Visible = False
            fTest.Visible = False
            fRitmos.Visible = False
            fTelemandos.Visible = False
            fConfiguracion.Visible = False
            fFotocelula.Visible = False
            fGPS.Visible = False
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user drag the borderless window by its logo, label or logo panel. Releasing mouse
    ''' capture and then sending WM_SYSCOMMAND (&amp;H112) with the move-by-caption value &amp;HF012
    ''' makes Windows treat the drag as a title-bar drag.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs) Handles picLogoTELSAREXInv.MouseDown, lblMovimiento.MouseDown, pnlLogoApp.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub btnInformacion_Click(sender As Object, e As EventArgs) Handles btnInformacion.Click
        Try
            ' The index written by each menu handler is what VolverAlUltimo_FormularioSeleccionado
            ' maps back to a button: 0 Informacion, 1 Fotocelula, 2 Comunicacion, 3 GPS, 4 Ritmos,
            ' 5 Telemandos, 6 Configuracion.
            mvarUltimoBotonPulsado = 0
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Informacion)
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnComunicaciones_Click(sender As Object, e As EventArgs) Handles btnComunicacion.Click
        Try
            mvarUltimoBotonPulsado = 2
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Comunicacion)
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other menu handlers, this one never updates mvarUltimoBotonPulsado, so the
    ''' remembered panel stays whatever was chosen before Test.
    ''' </summary>
    Public Sub btnTest_Click(sender As Object, e As EventArgs) Handles btnTest.Click
        Try
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Test)
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub btnRitmos_Click(sender As Object, e As EventArgs) Handles btnRitmos.Click
        Try
            ' Because the handler is public, it can be called with Nothing as e to show Ritmos
            ' without changing the remembered index. A real click always passes an event argument
            ' and sets the index to 4.
            If Not IsNothing(e) Then mvarUltimoBotonPulsado = 4
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Ritmos)
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnConfiguracion_Click(sender As Object, e As EventArgs) Handles btnConfiguracion.Click
        Try
            mvarUltimoBotonPulsado = 6
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Configuracion)
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnTelemandos_Click(sender As Object, e As EventArgs) Handles btnTelemandos.Click
        Try
            mvarUltimoBotonPulsado = 5
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Telemandos)
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnFotocelula_Click(sender As Object, e As EventArgs) Handles btnFotocelula.Click
        Try
            mvarUltimoBotonPulsado = 1
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Fotocelula)
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnGPS_Click(sender As Object, e As EventArgs) Handles btnGPS.Click
        Try
            mvarUltimoBotonPulsado = 3
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.GPS)
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' A maximized window drops its border so it fills the screen. Any other state brings back the
    ''' sizable border and its resize handles.
    ''' </summary>
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If WindowState = FormWindowState.Maximized Then
            FormBorderStyle = FormBorderStyle.None
        Else
            FormBorderStyle = FormBorderStyle.Sizable
        End If
    End Sub
    ''' <summary>
    ''' Reopens the last remembered panel by calling its click handler with the button as sender, so
    ''' ActivateButton highlights the right button. Each handler writes back the same index it was
    ''' chosen by, so the stored value does not change. A value outside 0 to 6 does nothing, and
    ''' errors are ignored.
    ''' </summary>
    Private Sub VolverAlUltimo_FormularioSeleccionado()
        Try
            Select Case mvarUltimoBotonPulsado
                Case 0 : btnInformacion_Click(btnInformacion, Nothing)
                Case 1 : btnFotocelula_Click(btnFotocelula, Nothing)
                Case 2 : btnComunicaciones_Click(btnComunicacion, Nothing)
                Case 3 : btnGPS_Click(btnGPS, Nothing)
                Case 6 : btnConfiguracion_Click(btnConfiguracion, Nothing)
                Case 5 : btnTelemandos_Click(btnTelemandos, Nothing)
                Case 4 : btnRitmos_Click(btnRitmos, Nothing)
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both close buttons run this handler.
    ''' </summary>
    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click, btnCerrar.Click
        Try
            ' When the serial port is open, the user is asked to confirm (translated text 413).
            ' Answering No leaves every connection open and the window running.
            If comActivo.IsOpen Then
                If msgBoxOni(mvarCadenaTraduccion(413), MsgBoxStyle.Question, MsgBoxStyle.YesNo) = vbNo Then Exit Sub
                comActivo.Close()
            End If

            ' Each active link is closed according to its own flag, so more than one teardown can
            ' run in a single close.
            If mvarConectadoxIP Then : CierreConexionIP()
            End If
            If mvarConectadoxGPRS Then : CierreConexionGPRS()
            End If
            If mvarConectadoxBT Then : RealizarReset_ModuloBluetooth()
            End If

            Call Dispose()
            Call Application.Exit()
        Catch ex As Exception
            ' Dispose and Application.Exit are repeated in the Catch block, so a failing teardown
            ' still ends the application.
            Call Dispose()
            Call Application.Exit()
        End Try
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar2.Click, btnMinimizar.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar2.Click, btnMaximizar.Click
        ' Maximized and minimized windows both fall to the Else branch and are restored to Normal.
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to the logo's DoubleClick event.
    ''' </summary>
    Private Sub picLogoTELSAREX_Click(sender As Object, e As EventArgs) Handles picLogoTelsarex.DoubleClick
        Try

            ' Only mode 0 prompts for the password. TELSAREX or TELLELIO drops back to BASICO. Any
            ' other mode skips both branches and only reaches the Bluetooth check below.
            If mvarModoUsuario = 0 Then
                Dim password As String
                password = InputBox("Pass:", "smartcom360")
                ' Any answer that does not match the fixed string exits without changing the mode.
                If Not password = "<PRO_PASSWORD>" Then Exit Sub
                ' The new mode is saved to settings before the advanced controls are shown, so it
                ' carries over to the next launch.
                mvarModoUsuario = MODO_USUARIO.TELSAREX
                ModSettings.MySettings.TipoUsuario = CInt(mvarModoUsuario)
                ModSettings.MySettings.Save()
                Habilitar_Configuracion_PRO()
            ElseIf mvarModoUsuario = MODO_USUARIO.TELSAREX Or mvarModoUsuario = MODO_USUARIO.TELLELIO Then
                ' The downgrade is saved at once. The controls hidden below are the same ones that
                ' Habilitar_Configuracion_PRO shows.
                mvarModoUsuario = MODO_USUARIO.BASICO
                ModSettings.MySettings.TipoUsuario = CInt(mvarModoUsuario)
                ModSettings.MySettings.Save()

                fTelemandos.chkPruebasFw.Visible = False
                fTelemandos.btnCargarParametros.Visible = False
                fTelemandos.btnTelemandoFechaMantenimiento.Visible = False
                fTelemandos.dtpTelemandoFechaMantenimiento.Visible = False
                fTelemandos.Label1.Visible = False
                fTelemandos.btnTelemandoBorrarMemoriaDispositivo.Visible = False
                fTelemandos.btnTelemandoCrearRespaldo.Visible = False
                fTelemandos.btnInicializarMemoriaSmsMensual.Visible = False

                fConfiguracion.Visible = False

                fRitmos.tabRitmosLog.TabVisible = False
                fRitmos.pnlRitmosPRO.Visible = False
                ' The guard makes the layout shift happen only once. The port panel moves up into
                ' the Configuracion button's slot, and the menu background shrinks to end 1 px
                ' below it. For example, a button at Top 300 with an 80 px panel gives a
                ' background Height of 381.
                If btnConfiguracion.Visible Then
                    pnlPuerto.Top = btnConfiguracion.Top
                    pnlPuerto.BringToFront()
                    pnlFondoBotonesMain.Height = pnlPuerto.Top + pnlPuerto.Height + 1
                    btnConfiguracion.Visible = False
                End If
                fRitmos.lblPotenciaPowerBank.Visible = False
                fRitmos.lblPowerPotenciaPowerBank.Visible = False
                fRitmos.txtPowerPWM.Visible = False
                fRitmos.Label18.Visible = False
                fConfiguracion.btnConfGrabarFicheros.Visible = False
                fTelemandos.btnTeleTestOpticoConfig.Visible = False
                fTelemandos.btnTeleTestOpticoPorcentaje.Visible = False
                fTelemandos.lblTelePWMtest.Visible = False
                fTelemandos.nudTelePWMtest.Visible = False
                fTelemandos.pnlBotonesTestOptico.Visible = False
                fTelemandos.btnPruebaRitmos.Visible = False

                fRitmos.Label24.Visible = False
                fRitmos.nudRitmoCeroActivado.Visible = False

                fComunicacion.cmbComAisTipoAIS_ReadOnly.Enabled = False
                fComunicacion.lblInfoTipoAis.Visible = False
                ' Looking up the "cTdest" column throws if the grid has no such column. The error
                ' is ignored so the rest of the hide sequence still runs.
                Try
                    fRitmos.dgvRitmos.Columns("cTdest").Visible = False
                Catch ex As Exception

                End Try

                fIridium.gboxIridiumPro.Visible = False
                fIridium.Label21.Visible = False
                fIridium.cmbIridiumFrecuenciaSbdDia.Visible = False
                fIridium.Label1.Visible = False
                fIridium.cmbIridiumMonitoreoTelecontrol.Visible = False
                fIridium.Label23.Visible = False
                fIridium.txtIridiumPassTelemando.Visible = False


                ' Both forms are refreshed after the mode has been changed and saved.
                fGSM.Actualizar_Formulario_GSM()
                fIOT.Actualizar_Formulario_GSM()

                fRadio.gboxIridiumPro.Visible = False
                ' The radio info box takes the width of the radio config box and a fixed height of
                ' 119.
                fRadio.gboxRadioInfo.Size = New System.Drawing.Point(fRadio.gboxRadioConfig.Width, 119)
                ' For B360 beacons, the communications box stretches down to the top of the
                ' display box. For example, a box at Top 40 with the display at Top 300 gets a
                ' height of 260.
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then fComunicacion.gboxComComunicaciones.Size = New System.Drawing.Point(fComunicacion.gboxComComunicaciones.Width, fComunicacion.gboxDisplay.Top - fComunicacion.gboxComComunicaciones.Top)
                fComunicacion.gboxComComunicaciones.ThemeStyle.CornerRadius = 12
                fComunicacion.gboxSensores.Visible = False
                fComunicacion.Label35.Visible = False
                fComunicacion.nudProBateriaAIS.Visible = False

                fTelemandos.lblTiempoHoras.Visible = False
                fTelemandos.nudMf20TempHoras.Visible = False
                fTelemandos.btnTelemandoMF20_ActivarModoDebug485.Visible = False
                fTelemandos.btnTelemandoMF20_ActivarModoDebugBT.Visible = False
                fTelemandos.lblMf20DebugInfo.Visible = False

            End If

            ' After either branch, the Bluetooth checkbox is shown whenever the port text contains
            ' "COM". InStr returns a 1-based position, or 0 when the text is absent. Nothing here
            ' ever hides the checkbox.
            If InStr(cmbPuertos.Text, "COM") > 0 Then chkMainBluetooth.Visible = True
            ActualizarColumnasGridBluetooth()

        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the advanced controls that the logo double-click hides in basic mode, with some shown
    ''' only for certain beacon types or combo selections.
    ''' </summary>
    Private Sub Habilitar_Configuracion_PRO()
        Try

            If InStr(cmbPuertos.Text, "COM") > 0 Then chkMainBluetooth.Visible = True
            fTelemandos.btnTelemandoFechaMantenimiento.Visible = True
            fTelemandos.dtpTelemandoFechaMantenimiento.Visible = True
            fTelemandos.Label1.Visible = True
            fTelemandos.btnTelemandoBorrarMemoriaDispositivo.Visible = True
            fTelemandos.btnTelemandoCrearRespaldo.Visible = True
            fTelemandos.btnInicializarMemoriaSmsMensual.Visible = True

            fConfiguracion.Visible = True
            btnConfiguracion.Visible = True

            fRitmos.tabRitmosLog.TabVisible = True
            fRitmos.pnlRitmosPRO.Visible = True
            ' The port panel sits 1 px below the Configuracion button, and the menu background
            ' ends 1 px below the port panel. For example, a button at Top 300 with Height 40 puts
            ' the panel at Top 341.
            pnlPuerto.Top = btnConfiguracion.Top + btnConfiguracion.Height + 1
            pnlFondoBotonesMain.Height = pnlPuerto.Top + pnlPuerto.Height + 1

            fRitmos.lblPotenciaPowerBank.Visible = True
            fRitmos.lblPowerPotenciaPowerBank.Visible = True
            fRitmos.txtPowerPWM.Visible = True
            fRitmos.Label18.Visible = True
            fConfiguracion.btnConfGrabarFicheros.Visible = True
            fTelemandos.btnTeleTestOpticoConfig.Visible = True
            fTelemandos.btnTeleTestOpticoPorcentaje.Visible = True
            fTelemandos.lblTelePWMtest.Visible = True
            fTelemandos.nudTelePWMtest.Visible = True
            ' The optical-test button panel is enabled only when the PWM test numeric control is
            ' enabled.
            fTelemandos.pnlBotonesTestOptico.Enabled = fTelemandos.nudTelePWMtest.Enabled
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then 'no hay BHS con tele opto con opto de 100% 
                fTelemandos.pnlBotonesTestOptico.Visible = False
                fTelemandos.btnTeleTestOpticoConfig.Visible = True
            Else
                ' For other beacon types, photocell mode index 1 puts the button panel exactly
                ' where the config button was and hides that button. Any other mode shows the
                ' single config button instead.
                If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
                    fTelemandos.pnlBotonesTestOptico.Location = fTelemandos.btnTeleTestOpticoConfig.Location
                    fTelemandos.pnlBotonesTestOptico.BringToFront()
                    fTelemandos.btnTeleTestOpticoConfig.Visible = False
                    fTelemandos.pnlBotonesTestOptico.Visible = True
                Else
                    fTelemandos.btnTeleTestOpticoConfig.Visible = True
                    fTelemandos.pnlBotonesTestOptico.Visible = False
                End If
            End If

            fComunicacion.cmbComAisTipoAIS_ReadOnly.Enabled = True
            fComunicacion.lblInfoTipoAis.Visible = True

            fRitmos.Label24.Visible = True
            fRitmos.nudRitmoCeroActivado.Visible = True
            Try
                fRitmos.dgvRitmos.Columns("cTdest").Visible = True
            Catch ex As Exception

            End Try
            fIridium.gboxIridiumPro.Visible = True
            fIridium.Label21.Visible = True
            fIridium.cmbIridiumFrecuenciaSbdDia.Visible = True
            fIridium.Label1.Visible = True
            fIridium.cmbIridiumMonitoreoTelecontrol.Visible = True
            ' The telecommand password field is shown only when monitoring index 1 is selected.
            If fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex = 1 Then
                fIridium.Label23.Visible = True
                fIridium.txtIridiumPassTelemando.Visible = True
            Else
                fIridium.Label23.Visible = False
                fIridium.txtIridiumPassTelemando.Visible = False
            End If


            fGSM.Actualizar_Formulario_GSM()
            fIOT.Actualizar_Formulario_GSM()

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' For B360 beacons, the communications box is resized to the height of
                ' pnlAutoPosicion, and the sensors box is shown.
                fComunicacion.gboxComComunicaciones.Height = fComunicacion.pnlAutoPosicion.Height
                fComunicacion.gboxComComunicaciones.ThemeStyle.CornerRadius = 12
                fComunicacion.gboxSensores.Visible = True
            End If


            ' MF20 beacons show all five debug controls. B360 beacons show the same controls
            ' except the RS485 debug button.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                fTelemandos.lblTiempoHoras.Visible = True
                fTelemandos.nudMf20TempHoras.Visible = True
                fTelemandos.btnTelemandoMF20_ActivarModoDebug485.Visible = True
                fTelemandos.btnTelemandoMF20_ActivarModoDebugBT.Visible = True
                fTelemandos.lblMf20DebugInfo.Visible = True
            ElseIf mvarTipoBaliza = TIPO_BALIZA.B360 Then
                fTelemandos.lblTiempoHoras.Visible = True
                fTelemandos.nudMf20TempHoras.Visible = True
                fTelemandos.btnTelemandoMF20_ActivarModoDebugBT.Visible = True
                fTelemandos.lblMf20DebugInfo.Visible = True
            End If
            ' The AIS battery-limit controls appear only when this constant is True.
            If CTE_LIMITE_BATERIA_AIS_ACTIVO Then
                fComunicacion.Label35.Visible = True
                fComunicacion.nudProBateriaAIS.Visible = True
            End If
        Catch ex As Exception
            msgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Saves every tab's data to a text file whose extension depends on the beacon type.
    ''' </summary>
    Private Sub BtnGuardarFichero_Click(sender As Object, e As EventArgs) Handles btnEscribirFichero.Click
        Try
            Dim strTxtGotoFichero As String = ""
            ' All tabs are validated first, and a failed check stops the save before any dialog
            ' opens.
            If Not RevisionPreviaDeDatos(True, CTE_TAB.TODOS) Then Exit Sub
            Dim saveFileDialog1 As New SaveFileDialog()
            Dim resul As String = ""
            ' Only B360 and MF20 get a filter and a default extension. Any other beacon type opens
            ' the dialog without them.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                saveFileDialog1.Filter = "telsarex Files (*.telsarex)|*.telsarex"
                saveFileDialog1.DefaultExt = ".telsarex"
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                saveFileDialog1.Filter = "telsarex Files (*.mf20)|*.mf20"
                saveFileDialog1.DefaultExt = ".mf20"
            End If
            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                resul = saveFileDialog1.FileName
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    ' The extension check can return an empty path to cancel the save, and the
                    ' code then exits without writing.
                    resul = RevisarExtensiones_AlGuardar_Ficheros(resul, ".telsarex")
                ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    resul = RevisarExtensiones_AlGuardar_Ficheros(resul, ".mf20")
                End If
                If resul = "" Then Exit Sub
                ' If the gathered text comes back empty, nothing is written and no confirmation is
                ' shown.
                strTxtGotoFichero = RecopiarDatos_TodasTabs()
                Cursor = Cursors.Default
                If strTxtGotoFichero <> "" Then
                    ' Append is False, so an existing file is overwritten rather than added to.
                    My.Computer.FileSystem.WriteAllText(resul, strTxtGotoFichero, False)
                    msgBoxOni(mvarCadenaTraduccion(414), MsgBoxStyle.Information)
                End If
            End If
        Catch ex As Exception
            ' Error text 415 is shown with the exception message added to it.
            msgBoxOni(mvarCadenaTraduccion(415) & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
