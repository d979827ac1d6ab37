' Shows a borderless pop-up that reports the result of a rhythm adjustment and lets the user
' continue or cancel it. The caller must set the sub-sector, TipoAjuste and the error flags before
' showing the form, because the Load handler reads them once to build the texts, title colour and
' icon. Load also copies each setting onto the matching controls of fRitmos, so both forms show
' the same result. Either button saves the form's position in xRelativo and yRelativo, leaves the
' user's choice in mvarRespuestaPanelRitmosAux and closes the form. Cancelling also resets the
' calculation flags on frmRitmos.
Imports FontAwesome.Sharp

Public Class frmRitmosPanel
    ''' <summary>
    ''' Built once when the form is created, so a later change to mvarRutaDatosContenedor does not
    ''' change this path.
    ''' </summary>
    Public mvarRutaDatosSolares As String = mvarRutaDatosContenedor & "InfoSolarUsuario.txt"
    Public lstSolar As New SortedList(Of Integer, String)
    Private lstAuxSolar As New List(Of String)

    ''' <summary>
    ''' These flags are read only in Load, so changing them after the form has loaded has no effect
    ''' on the texts.
    ''' </summary>
    Public mvarErrorPorBalanceEnergetico2 As Boolean = False
    Public mvarErrorPorCandelasMinimas2 As Boolean = False
    Public mvarErrorPorCandelasMaximas2 As Boolean = False
    Public mvarErrorPorLimiteTermico2 As Boolean = False
    Public TipoAjuste As Integer = 0
    ''' <summary>
    ''' Stored as text, so the integer -1 becomes "-1", meaning no sub-sector. Load converts it back
    ''' with CDbl, and a non-numeric value raises an error that Load shows in a message box.
    ''' </summary>
    Public mvarSubSectorPanel As String = -1

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            ' Composited painting draws the form and its child controls together off screen, which
            ' avoids flicker while the pop-up's panels are shown and reordered.
            Const WS_EX_COMPOSITED As Integer = &H2000000
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or WS_EX_COMPOSITED
            Return cp
        End Get
    End Property

    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)

    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloPanel.MouseDown
        ' Capture is released first so that the label which received the mouse press no longer
        ' holds the mouse when the system message is sent to this form's own window.
        ReleaseCapture()
        SendMessage(Me.Handle, &H112, 61458&, 0&)
    End Sub

    Private Sub frmRitmosPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            pnlPopUp.Visible = True

            Dim mensajeExtra As String = ""
            Dim mensajeExtraAux As String = ""

            ' Only sub-sectors 0, 1 and 2 get a name. Any other value, including -1, leaves
            ' mensajeExtraAux empty, so the title ends in " - ".
            If CDbl(mvarSubSectorPanel) = 0 Then
                mensajeExtraAux = UCase(mvarCadenaTraduccion(283))
            ElseIf CDbl(mvarSubSectorPanel) = 1 Then
                mensajeExtraAux = UCase(mvarCadenaTraduccion(284))
            ElseIf CDbl(mvarSubSectorPanel) = 2 Then
                mensajeExtraAux = UCase(mvarCadenaTraduccion(285))
            End If

            Dim cadenaauxiliar As String = " - "
            ' Called even when there is no sub-sector, with -1 as the sector; in that case the
            ' result is not displayed.
            Dim CandelaSegunTipoAjuste As Integer = fRitmos.GetCandelasxSector(CInt(mvarSubSectorPanel), TipoAjuste, True)
            ' With no sub-sector (negative), " - " is shown instead of the candelas.
            If CDbl(mvarSubSectorPanel) > -1 Then
                cadenaauxiliar = mvarCadenaTraduccion(35) & " " & CandelaSegunTipoAjuste
            End If
            ' For sub-sector 1 and TipoAjuste 0, the label reads text 344, ": ", text 35 with the
            ' candelas, text 345, the rhythm value and ". ". It then ends with "(", the uppercase
            ' name for sector 1, " / ", text 916 and ")".
            lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(344) & ": " & cadenaauxiliar & mvarCadenaTraduccion(345) & fRitmos.nudRitmoSeleccionado.Value & ". "
            If mensajeExtraAux <> "" Then
                If TipoAjuste = 0 Then
                    lblPopUpCadenaConfiguracion.Text &= "(" & UCase(mensajeExtraAux) & " / " & UCase(mvarCadenaTraduccion(916)) & ")"
                Else
                    lblPopUpCadenaConfiguracion.Text &= "(" & UCase(mensajeExtraAux) & " / " & UCase(mvarCadenaTraduccion(915)) & ")"
                End If
            Else
                If TipoAjuste = 0 Then
                    lblPopUpCadenaConfiguracion.Text &= "(" & UCase(mvarCadenaTraduccion(916)) & ")"
                Else
                    lblPopUpCadenaConfiguracion.Text &= "(" & UCase(mvarCadenaTraduccion(915)) & ")"
                End If
            End If

            ' TipoAjuste 0 selects white with the night-button icon, and any other value selects
            ' orange with the day-button icon. Each branch applies its settings both here and to
            ' fRitmos.
            If TipoAjuste = 0 Then
                lblTituloPanel.ForeColor = Color.White
                lblTituloPanel.Text = mvarCadenaTraduccion(188) & " - " & mensajeExtraAux
                IcoVerificacionRitmos.IconChar = fRitmos.btnRitmosNoche.IconChar
                IcoVerificacionRitmos.Visible = True
                IcoVerificacionRitmos.IconColor = Color.White
                fRitmos.lblTituloPanel.ForeColor = Color.White
                fRitmos.lblTituloPanel.Text = mvarCadenaTraduccion(188) & " - " & mensajeExtraAux
                fRitmos.IcoVerificacionRitmos.IconChar = fRitmos.btnRitmosNoche.IconChar
                fRitmos.IcoVerificacionRitmos.Visible = True
                fRitmos.IcoVerificacionRitmos.IconColor = Color.White
            Else
                lblTituloPanel.Text = mvarCadenaTraduccion(188) & " - " & mensajeExtraAux
                lblTituloPanel.ForeColor = COLOR_TELSAREX_NARANJA
                IcoVerificacionRitmos.IconChar = fRitmos.btnRitmosDia.IconChar
                IcoVerificacionRitmos.Visible = True
                IcoVerificacionRitmos.IconColor = COLOR_TELSAREX_NARANJA
                fRitmos.lblTituloPanel.Text = mvarCadenaTraduccion(188) & " - " & mensajeExtraAux
                fRitmos.lblTituloPanel.ForeColor = COLOR_TELSAREX_NARANJA
                fRitmos.IcoVerificacionRitmos.IconChar = fRitmos.btnRitmosDia.IconChar
                fRitmos.IcoVerificacionRitmos.Visible = True
                fRitmos.IcoVerificacionRitmos.IconColor = COLOR_TELSAREX_NARANJA
            End If

            ' The minimum-candelas flag takes precedence: when it and the thermal-limit flag are
            ' both set, only text 967 is added.
            If mvarErrorPorCandelasMinimas2 = True Then
                mensajeExtra = vbCrLf & mvarCadenaTraduccion(967)
            ElseIf mvarErrorPorLimiteTermico2 = True Then
                mensajeExtra = vbCrLf & " (" & mvarCadenaTraduccion(952) & ")"
            End If

            ' When the energy-balance flag is false, the result is shown in red and the options
            ' panel opens with rbtCalcularAlcance preselected, so pressing the next-step button
            ' without changing anything continues. When the flag is true, the extra message is
            ' appended to whatever text the label already holds.
            If Not mvarErrorPorBalanceEnergetico2 Then
                lblPopUpResultado.Top = 118
                lblPopUpResultado.Text = mvarCadenaTraduccion(349) & mensajeExtra
                lblPopUpResultado.ForeColor = Color.Red

                lblMensajeExtra.Visible = False
                pnlPopUpOpciones.Visible = True

                rbtCalcularAlcance.Checked = True
                btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
                btnPopUp_PasoSiguiente.Tag = 1
                pnlPopUp.BringToFront()

                fRitmos.lblPopUpResultado.Top = 118
                fRitmos.lblPopUpResultado.Text = mvarCadenaTraduccion(349) & mensajeExtra
                fRitmos.lblPopUpResultado.ForeColor = Color.Red
                fRitmos.lblMensajeExtra.Visible = False
                fRitmos.pnlPopUpOpciones.Visible = True
                fRitmos.rbtCalcularAlcance.Checked = True
                fRitmos.btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(348)
                fRitmos.btnPopUp_PasoSiguiente.Tag = 1
                fRitmos.pnlPopUp.BringToFront()
            Else
                lblPopUpResultado.Text &= mensajeExtra
                fRitmos.lblPopUpResultado.Text = lblPopUpResultado.Text
            End If
        Catch ex As Exception
            ' A failure while building the texts is reported here, and the form still opens with
            ' whatever was set before the error.
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub btnPopUp_PasoSiguiente_Click(sender As Object, e As EventArgs) Handles btnPopUp_PasoSiguiente.Click
        ' rbtCerrar is the only option that cancels. Any other checked option counts as accepting.
        If rbtCerrar.Checked Then
            CancelarProcesoAjuste()
            mvarRespuestaPanelRitmosAux = False
        Else
            mvarRespuestaPanelRitmosAux = True
        End If
        ' The position is saved before Close, while Location still holds this form's place on
        ' screen.
        xRelativo = Location.X
        yRelativo = Location.Y
        Me.Close()
    End Sub

    Private Sub btnPopUpCancelar_Click(sender As Object, e As EventArgs) Handles btnPopUpCancelar.Click
        ' Any exception here is swallowed without a message.
        Try
            CancelarProcesoAjuste()
            mvarRespuestaPanelRitmosAux = False
            xRelativo = Location.X
            yRelativo = Location.Y
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CancelarProcesoAjuste()
        Try
            ' The solar simulator is refreshed only for MF20 beacons, and only when the solar tab
            ' has True in its Tag, is visible and is the selected tab.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                If frmRitmos.tabSolar.Tag = True AndAlso frmRitmos.tabSolar.Visible = True Then
                    If frmRitmos.tabControl.SelectedTab.Name = frmRitmos.tabSolar.Name Then
                        fRitmos.Actualizar_Simulador_Solar_MF20(True)
                    End If
                End If
            End If

            'pongo el botón pulsado a false 
            frmRitmos.mvarBotonPulsado_VerificarRitmo = False
            ' These flags are reset after the simulator refresh. If that refresh throws, the catch
            ' below skips these lines, so the flags keep their previous values and the pop-up
            ' stays visible.
            frmRitmos.mvarBotonPulsado_VerificarSolar = False
            frmRitmos.mvarEstamosEnProcesoCalculoDeRitmos = False
            frmRitmos.mvarCancelarCalculos = True
            pnlPopUp.Visible = False
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

End Class
