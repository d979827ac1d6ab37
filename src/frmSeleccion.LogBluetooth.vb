' Turns a Bluetooth scan reply into rows of the device grid on frmConBluetooth, and forwards log,
' retry and status text to labels and panels. Messages reach lblBarraFondo through EscribirLogBT,
' which moves the work onto the form's UI thread before coloring the text.
' Inicializar_BotonBlueTooth works the same way to clear the connection flags and reset the start
' button. The last-device label is filled from the Bluetooth name and MAC fields, and
' BtnSuprLastDevice_Click can blank them. Most routines catch and ignore every exception.
Partial Public Class frmSeleccion
    Inherits System.Windows.Forms.Form


#Region "FUNCIONES - SUBRUTINAS COMUNICACION BLUETOOTH - ESCRIBIR LOG"
    'Recibir resultado respuesta de dispositivos encontrados en la búsqueda en nuestro modem conectado
    Private Sub IncluirDispositivosGridBluetooth(ByVal RespuestaIn As String)

        ' Any exception ends the loop without a message, so rows added before the failing line
        ' stay in the grid.
        Try

            Dim ArrParam() As String
            Dim arrMacDisp() As String
            Dim LineaEnTratamiento As Integer


            'Extraer las MACS y ponerlas en las 2 columnas
            'Activar el grid de relés configurado y rellenar el check de activo
            ArrParam = Split(RespuestaIn, Chr(13) & Chr(10))
            ' A line is used only if it holds "="; the part after the first "=" is split on commas
            ' into MAC, signal and info. For example "X=AA:BB,-70,Beacon1" gives
            ' {"AA:BB","-70","Beacon1"}.
            For LineaEnTratamiento = 0 To (ArrParam.Length - 1)
                If InStr(ArrParam(LineaEnTratamiento), "=") > 0 Then
                    arrMacDisp = Split(Split(ArrParam(LineaEnTratamiento), "=")(1), ",")
                    ' mvarStrMacsSel stores each accepted MAC as ";MAC;", so a repeated MAC is
                    ' skipped. Lines with fewer than three fields are ignored.
                    If arrMacDisp.Length >= 3 AndAlso InStr(mvarStrMacsSel, ";" & arrMacDisp(0) & ";") = 0 Then
                        ' The filter match on the info field ignores case, and a filter that is
                        ' empty or only spaces accepts every device.
                        If (UCase(arrMacDisp(2)).IndexOf(UCase(frmConBluetooth.txtBTFiltro.Text)) >= 0) Or frmConBluetooth.txtBTFiltro.Text.Replace(" ", "") = "" Then
                            ' When only nearby devices are wanted, the signal must be numeric and
                            ' at least -88. A value of -70 passes and -90 is dropped.
                            If (frmConBluetooth.chkMainBTsoloDispProximos.Checked AndAlso IsNumeric(arrMacDisp(1)) AndAlso arrMacDisp(1) >= -88) Or (frmConBluetooth.chkMainBTsoloDispProximos.Checked = False) Then
                                mvarStrMacsSel = mvarStrMacsSel & ";" & arrMacDisp(0) & ";"
                                ' Columns are filled in the order info, MAC, signal.
                                frmConBluetooth.dgvDispBT.Rows.Add(Split(arrMacDisp(2) & vbTab & arrMacDisp(0) & vbTab & arrMacDisp(1), vbTab))
                            End If
                        End If

                    End If
                End If
            Next LineaEnTratamiento
            ' The grid is sorted once, after all rows are added, using the cInfo column.
            frmConBluetooth.dgvDispBT.Sort(frmConBluetooth.dgvDispBT.Columns("cInfo"), System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub f_EscribirLog(ByVal TextoIn As String)

        Try
            ' Errors from the call, or from queuing it onto the UI thread, are ignored.
            EscribirLogBT(TextoIn)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub f_EscribirLogPanel(ByVal TextoIn As String)
        Try
            frmConBluetooth.EscribirLogBT_Panel(TextoIn)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ActualizarReintentos(ByVal TextoIn As String)
        Try
            frmConBluetooth.EscribirReintentos(TextoIn)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Inicializar_BotonBlueTooth()

        ' From a worker thread the call queues itself with BeginInvoke and returns without
        ' waiting.
        If Me.InvokeRequired Then
            Dim d As New Delegado_InicializarBotonBT(AddressOf Inicializar_BotonBlueTooth)
            Me.BeginInvoke(d)
        Else
            ' Both flags are cleared, and the button is re-enabled with the "START" tag.
            mvarConectadoxBT = False
            mvarEstableciendoConexionBT = False

            btnSelecAuto.Enabled = True
            btnSelecAuto.Tag = "START"
            lblBarraFondo.Text = ""

            HabilitarPanel_OpcionesAvanzadas(True)
        End If

    End Sub

    Private Sub comActivo_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles comActivo.ErrorReceived

    End Sub

#End Region


#Region "FUNCIONES - SUBRUTINAS CONF INICIAL - HABILITAR"

    ''' <summary>
    ''' The advanced-options checkbox and every connection-type radio button are switched on or off
    ''' together.
    ''' </summary>
    Private Sub HabilitarPanel_OpcionesAvanzadas(ByVal val As Boolean)

        Try
            chkOpcionesAvanzadas.Enabled = val
            rbtnTipoCOM.Enabled = val
            rbtnTipoBT.Enabled = val
            rbtnTipoGPRS.Enabled = val
            rbtnTipoIP.Enabled = val
            rbtnTipoRADIO.Enabled = val
        Catch ex As Exception
        End Try
    End Sub

    Public Delegate Sub Delegado_EscribirLogBT(ByVal TextoIn As String)
    Private Sub EscribirLogBT(ByVal TextoIn As String)

        If Me.InvokeRequired Then
            Dim d As New Delegado_EscribirLogBT(AddressOf EscribirLogBT)
            ' BeginInvoke queues the message, so messages appear in the order they were sent, and
            ' the caller does not wait.
            Me.BeginInvoke(d, New Object() {TextoIn})
        Else
            Dim dato As String
            lblBarraFondo.Text = TextoIn

            ' lblBarra is refreshed with the current port on every message.
            dato = PUERTO_COM_SELECCION_ACTUAL
            lblBarra.Text = dato

            ' Text that contains translation 858, translation 315, or "ERROR" turns red; all other
            ' text uses COLOR_AZUL_TELSAREX.
            If TextoIn.Contains(mvarCadenaTraduccion(858)) Then
                lblBarraFondo.ForeColor = Color.Red
            Else
                If TextoIn.Contains(mvarCadenaTraduccion(315)) Or TextoIn.Contains("ERROR") Then
                    lblBarraFondo.ForeColor = Color.Red
                Else
                    lblBarraFondo.ForeColor = COLOR_AZUL_TELSAREX
                End If
            End If
        End If
    End Sub

    Public Delegate Sub Delegado_InicializarBotonBT()

#End Region

#Region "FUNCIONES - SUBRUTINAS CONFIG MAIN MODO BLUETOOTH"

    Private Sub LabelUltimoModelo_ConectadoBluetooth()
        Try
            ' The label shows only when Bluetooth is selected and the port is not "AUTO". The name
            ' and MAC are reloaded from settings on each call.
            If (rbtnTipoBT.Checked And cmbPuertos.SelectedItem <> "AUTO") Then
                mvarNombreBalizaBluetooth = ModSettings.MySettings.NombreBalizaBT
                mvarMacBalizaBluetooth = ModSettings.MySettings.MacBalizaBT

                ' A device type below 1, or an empty name or MAC, shows the "none" text,
                ' translation 265.
                If mvarTipoBaliza < 1 OrElse mvarNombreBalizaBluetooth = "" OrElse mvarMacBalizaBluetooth = "" Then
                    lblLastDevice.Text = mvarCadenaTraduccion(870) & ": " & mvarCadenaTraduccion(265)
                Else
                    lblLastDevice.Text = mvarCadenaTraduccion(870) & ": (" & TipoBalizaToStr(mvarTipoBaliza) & ") " & mvarNombreBalizaBluetooth
                End If
                lblLastDevice.Visible = True
                btnSuprLastDevice.Visible = True
            Else
                lblLastDevice.Visible = False
                btnSuprLastDevice.Visible = False

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnSuprLastDevice_Click(sender As Object, e As EventArgs) Handles btnSuprLastDevice.Click
        Try

            ' The fields and the label are cleared only after the user answers Yes.
            If MsgBoxOni(mvarCadenaTraduccion(871), vbQuestion, vbYesNo, "", Nothing) = vbYes Then
                mvarNombreBalizaBluetooth = ""
                mvarMacBalizaBluetooth = ""
                lblLastDevice.Text = mvarCadenaTraduccion(870) & ": " & mvarCadenaTraduccion(265)
            End If


        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
