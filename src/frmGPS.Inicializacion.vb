' Sets up the GPS configuration form and keeps its controls consistent with each other and with
' other forms. Inicializar_Formulario runs once: it sets the captions, fills each dropdown with
' fixed or translated options (selecting the first), and sets the number formats for the latitude
' and longitude fields. The event handlers then link controls together: the sync, monitoring and
' summer-time checkboxes, the summer-time month spinners, the quality value and its rating, and
' the flag labels. Each handler exits while fGPS is Nothing, so events raised before the form
' instance is assigned are ignored.
Imports Syncfusion.WinForms.Input.Enums

Partial Public Class frmGPS
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            ' ORing in the composited extended style makes the window paint its child controls
            ' double-buffered, which reduces flicker when many controls redraw together.
            Dim cp As CreateParams = MyBase.CreateParams
            'WS_EX_COMPOSITED
            cp.ExStyle = cp.ExStyle Or 33554432
            Return cp
        End Get
    End Property


    ''' <summary>
    ''' Any exception is only written to the console, and the remaining setup steps after the
    ''' failing one are skipped.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            'Inicia Textos
            Inicializar_Textos_Formulario()

            Dim FuenteDatos As New List(Of String)
            FuenteDatos.Add(mvarCadenaTraduccion(970))
            FuenteDatos.Add(mvarCadenaTraduccion(971))

            ' Every dropdown gets the same 23-pixel row height before its list is bound, so all
            ' the lists look alike.
            cmbGpsPosicion.DropDownListView.ItemHeight = 23
            cmbGpsPosicion.DataSource = FuenteDatos
            cmbGpsPosicion.SelectedIndex = 0

            Dim FuenteDatosNS As New List(Of String)
            FuenteDatosNS.Add("N")
            FuenteDatosNS.Add("S")

            cmbGpsLatTeorica.DropDownListView.ItemHeight = 23
            cmbGpsLatTeorica.DataSource = FuenteDatosNS
            cmbGpsLatTeorica.SelectedIndex = 0

            Dim FuenteDatosEW As New List(Of String)
            FuenteDatosEW.Add("E")
            FuenteDatosEW.Add("W")

            cmbGpsLonTeorica.DropDownListView.ItemHeight = 23
            cmbGpsLonTeorica.DataSource = FuenteDatosEW
            cmbGpsLonTeorica.SelectedIndex = 0

            ' The time-zone list is built before mvarZonasHorarias is bound to the dropdown.
            Call ModConstantes.ListaZonasHorarias()
            cmbGpsZonasHorarias.DropDownListView.ItemHeight = 23
            cmbGpsZonasHorarias.DataSource = mvarZonasHorarias
            cmbGpsZonasHorarias.SelectedIndex = 0

            Dim FuenteDatos_MF20_In As New List(Of String)
            FuenteDatos_MF20_In.Add(mvarCadenaTraduccion(610))
            ' "GPS" stays untranslated because DropDownListView_DrawItem finds this item by
            ' comparing its text with the literal "GPS".
            FuenteDatos_MF20_In.Add("GPS")
            FuenteDatos_MF20_In.Add(mvarCadenaTraduccion(917))

            cmbMF20_SincroIn.DropDownListView.ItemHeight = 23
            cmbMF20_SincroIn.DataSource = FuenteDatos_MF20_In
            cmbMF20_SincroIn.SelectedIndex = 0

            Dim FuenteDatos_MF20_Out As New List(Of String)
            FuenteDatos_MF20_Out.Add(mvarCadenaTraduccion(610))
            FuenteDatos_MF20_Out.Add(mvarCadenaTraduccion(917))

            cmbMF20_SincroOut.DropDownListView.ItemHeight = 23
            cmbMF20_SincroOut.DataSource = FuenteDatos_MF20_Out
            cmbMF20_SincroOut.SelectedIndex = 0

            Dim FuenteDatos_FlancoMF20 As New List(Of String)
            FuenteDatos_FlancoMF20.Add(mvarCadenaTraduccion(918))
            FuenteDatos_FlancoMF20.Add(mvarCadenaTraduccion(919))

            cmbMF20_Sincro_flanco.DropDownListView.ItemHeight = 23
            cmbMF20_Sincro_flanco.DataSource = FuenteDatos_FlancoMF20
            cmbMF20_Sincro_flanco.SelectedIndex = 0

            Dim FuenteDatos_MF20_SincroReposo As New List(Of String)
            FuenteDatos_MF20_SincroReposo.Add(mvarCadenaTraduccion(613))
            FuenteDatos_MF20_SincroReposo.Add(mvarCadenaTraduccion(614))

            cmbMF20_Sincro_estado_reposo.DropDownListView.ItemHeight = 23
            cmbMF20_Sincro_estado_reposo.DataSource = FuenteDatos_MF20_SincroReposo
            cmbMF20_Sincro_estado_reposo.SelectedIndex = 0

            ' Degree fields show whole numbers only (0 decimals).
            Dim MiFormatoNumerico As New System.Globalization.NumberFormatInfo()
            MiFormatoNumerico.NumberDecimalDigits = 0
            mskGpsLatTeoricaGrados.NumberFormatInfo = MiFormatoNumerico
            mskGpsLonTeoricaGrados.NumberFormatInfo = MiFormatoNumerico

            ' Minute fields show 4 decimals and use the application's decimal separator rather
            ' than the system one.
            Dim MiFormatoNumerico2 As New System.Globalization.NumberFormatInfo()
            MiFormatoNumerico2.NumberDecimalDigits = 4
            MiFormatoNumerico2.NumberDecimalSeparator = mvarNumberDecimalSeparator
            mskGpsLatTeoricaMinutos.NumberFormatInfo = MiFormatoNumerico2
            mskGpsLonTeoricaMinutos.NumberFormatInfo = MiFormatoNumerico2

            ' Degree fields reset on every loss of focus, while minute fields reset only when
            ' their content is invalid.
            mskGpsLatTeoricaGrados.LostFocusValidation = ValidationResetOption.Always
            mskGpsLatTeoricaMinutos.LostFocusValidation = ValidationResetOption.OnlyWhenInvalid
            mskGpsLonTeoricaGrados.LostFocusValidation = ValidationResetOption.Always
            mskGpsLonTeoricaMinutos.LostFocusValidation = ValidationResetOption.OnlyWhenInvalid

            mskGpsLatTeoricaGrados.Text = ""
            mskGpsLatTeoricaMinutos.Text = ""

            'Si no se ha activado opcion GPS, no mostrar como seleccionable
            AddHandler cmbMF20_SincroIn.DropDownListView.DrawItem, AddressOf DropDownListView_DrawItem

            Call DetectarCambioDeContenido(Me)

            Call ListaModo4G()

            ' With KeyPreview on, the form sees key events before the focused control does.
            Me.KeyPreview = True

        Catch ex As Exception
            Console.WriteLine("IniForm_Sensores: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the "GPS" sync-in option in light grey when GPS is not enabled on the configuration
    ''' form, and draws every other item in the standard blue. Only the drawn colour changes here.
    ''' Errors are swallowed so that a failed draw does not interrupt the dropdown.
    ''' </summary>
    Private Sub DropDownListView_DrawItem(sender As Object, e As Syncfusion.WinForms.ListView.Events.DrawItemEventArgs)
        Try

            If fConfiguracion.chkMF20_ActivadoGPS.Checked = False Then
                If e.ItemData = "GPS" Then
                    e.Style.ForeColor = Color.LightGray
                Else
                    e.Style.ForeColor = ModConstantes.COLOR_AZUL_MSM
                End If
            Else
                e.Style.ForeColor = ModConstantes.COLOR_AZUL_MSM
            End If

        Catch ex As Exception
        End Try
    End Sub

    Sub Inicializar_Textos_Formulario()
        ' On Error Resume Next lets the remaining captions and the button border still be set if
        ' one call fails.
        On Error Resume Next

        Call AddTitleGbox(gboxGpsFunciones, UCase(mvarCadenaTraduccion(299)), 200)
        Call AddTitleGbox(gboxGpsMonitorizacion, mvarCadenaTraduccion(300), 200)
        Call AddTitleGbox(gboxGpsConfig, mvarCadenaTraduccion(288), 200)
        Call AddTitleGbox(gboxGpsInfoSincro, mvarCadenaTraduccion(301), 200)
        Call AddTitleGbox(gboxMF20_Sincronismo, UCase(mvarCadenaTraduccion(912)), 200)

        Call DarFormato_BordeBotones(btnGPSAutoposicion)
    End Sub

    ''' <summary>
    ''' Turning sync on or off enables or disables the offset controls and the monitoring checkbox
    ''' together.
    ''' </summary>
    Private Sub ChkGPS_ActivarSincro_CheckedChanged(sender As Object, e As EventArgs) Handles chkGpsActivarSincro.CheckedChanged
        Try
            If IsNothing(fGPS) Then Exit Sub

            lblGpsSincronismoOffset.Enabled = chkGpsActivarSincro.Checked
            nudGpsOffsetSincronismo.Enabled = chkGpsActivarSincro.Checked

            ' B360 beacons toggle the whole info and config group boxes; other beacon types toggle
            ' only the second info panel.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                gboxGpsInfoSincro.Enabled = chkGpsActivarSincro.Checked
                gboxGpsConfig.Enabled = chkGpsActivarSincro.Checked
            Else
                pnlGpsInfo_parte2.Enabled = chkGpsActivarSincro.Checked
            End If

            chkGpsActivarMonitoreo.Enabled = chkGpsActivarSincro.Checked

            Call Actualizar_Informacion_Equipamiento(CTE_EQUIPAMIENTO.GPS)

            ' Updates the sync status text on the information form, then calls
            ' Color_Boton_btnVerificar on fRitmos with CTE_COLOR_ROJO.
            fInformacion.lblInfoSincronizacion.Text = IIf(chkGpsActivarSincro.Checked, mvarCadenaTraduccion(302), mvarCadenaTraduccion(303))
            fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Monitoring controls its own group box and the autoposition remote-command button on
    ''' fTelemandos, then updates the monitoring status text on the information form.
    ''' </summary>
    Private Sub ChkGPS_ActivarMonit_CheckedChanged(sender As Object, e As EventArgs) Handles chkGpsActivarMonitoreo.CheckedChanged
        Try
            If IsNothing(fGPS) Then Exit Sub

            gboxGpsMonitorizacion.Enabled = chkGpsActivarMonitoreo.Checked
            fTelemandos.btnTelemandoAutoposicion.Enabled = chkGpsActivarMonitoreo.Checked

            fInformacion.lblInfoMonitorizacion.Text = IIf(chkGpsActivarMonitoreo.Checked, mvarCadenaTraduccion(302), mvarCadenaTraduccion(303))
            fRitmos.Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking summer time zeroes both month spinners. Their ValueChanged handler then sees two
    ''' zeros and sets Checked to False again; since the value doesn't change, this does not loop.
    ''' </summary>
    Private Sub chkGPS_ConZonaVerano_CheckedChanged(sender As Object, e As EventArgs) Handles chkGpsConZonaVerano.CheckedChanged
        Try
            If IsNothing(fGPS) Then Exit Sub

            pnlGPS_RelojAstroFechas.Enabled = chkGpsConZonaVerano.Checked

            If chkGpsConZonaVerano.Checked = False Then
                nudGpsHorarioVeranoMesIni.Value = 0
                nudGpsHorarioVeranoMesFin.Value = 0
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the checkbox in step with the months: both months at 0 means no summer time, and any
    ''' non-zero month turns it on. For example, Ini=3 and Fin=0 checks the box, while Ini=0 and
    ''' Fin=0 unchecks it.
    ''' </summary>
    Private Sub NudGpsHorarioVeranoMesFin_ValueChanged(sender As Object, e As EventArgs) Handles nudGpsHorarioVeranoMesFin.ValueChanged, nudGpsHorarioVeranoMesIni.ValueChanged
        Try
            If IsNothing(fGPS) Then Exit Sub

            If nudGpsHorarioVeranoMesIni.Value = 0 And nudGpsHorarioVeranoMesFin.Value = 0 Then
                chkGpsConZonaVerano.Checked = False
            Else
                chkGpsConZonaVerano.Checked = True
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Private Sub TxtGpsCalidadGPS_TextChanged(sender As Object, e As EventArgs) Handles txtGpsCalidadGPS.TextChanged
        Try
            If IsNothing(fGPS) Then Exit Sub

            ' The quality number maps inversely onto the rating as round((10 − q) / 2, 1). For
            ' example, "3" gives 3.5 and "1.2" gives 4.4. Text that is not numeric leaves the
            ' rating unchanged.
            Dim Rango As Double = 0
            If IsNumeric(txtGpsCalidadGPS.Text) Then
                Rango = Math.Round((10 - CDbl(CorreccionDecimal(txtGpsCalidadGPS.Text))) / 2, 1)
                RatingControlGPS.Value = Rango
            End If
            txtGpsCalidadGPS.ForeColor = ModConstantes.COLOR_AZUL_MSM

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to TextChanged. It replaces a numeric 0 or 1 with
    ''' translated text 273 or 304. Writing Text raises the event again, and that second pass
    ''' changes nothing as long as the translated text is not numeric. Other numbers are left as
    ''' they are.
    ''' </summary>
    Private Sub LblGpsActualmenteEsHorarioVerano_Click(sender As Object, e As EventArgs) Handles lblGpsActualmenteEsHorarioVerano.TextChanged
        Try
            If IsNothing(fGPS) Then Exit Sub

            If IsNumeric(lblGpsActualmenteEsHorarioVerano.Text) Then
                If CDbl(lblGpsActualmenteEsHorarioVerano.Text) = 0 Then
                    lblGpsActualmenteEsHorarioVerano.Text = mvarCadenaTraduccion(273)
                ElseIf CDbl(lblGpsActualmenteEsHorarioVerano.Text) = 1 Then
                    lblGpsActualmenteEsHorarioVerano.Text = mvarCadenaTraduccion(304)
                End If
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern for the alarm flag: numeric 0 becomes translation 273 and 1 becomes
    ''' translation 304.
    ''' </summary>
    Private Sub lblGpsActualmenteHayAlarmaRadioBorneo_TextChanged(sender As Object, e As EventArgs) Handles lblGpsActualmenteHayAlarmaRadioBorneo.TextChanged
        Try
            If IsNothing(fGPS) Then Exit Sub

            If IsNumeric(lblGpsActualmenteHayAlarmaRadioBorneo.Text) Then
                If CDbl(lblGpsActualmenteHayAlarmaRadioBorneo.Text) = 0 Then
                    lblGpsActualmenteHayAlarmaRadioBorneo.Text = mvarCadenaTraduccion(273)
                ElseIf CDbl(lblGpsActualmenteHayAlarmaRadioBorneo.Text) = 1 Then
                    lblGpsActualmenteHayAlarmaRadioBorneo.Text = mvarCadenaTraduccion(304)
                End If
            End If

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub


End Class
