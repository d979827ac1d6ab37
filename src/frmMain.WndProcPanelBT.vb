' Keeps the main form's port list and Bluetooth device panel in step with the hardware and the
' user. A device removal refreshes the port combo, the borderless grid panel is dragged by its
' title, and the close button stops the device search and hides the panel, disconnecting the port
' only when no Bluetooth link is active.
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Public WithEvents ClienteGPRS As clsCliente
    Public WithEvents ClienteIP As clsCliente



    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cParams As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which paints the form and its children with double
            ' buffering to reduce flicker.
            cParams.ExStyle = cParams.ExStyle Or &H2000000
            Return cParams
        End Get
    End Property

    Protected Overrides Sub WndProc(ByRef m As Message)


        If m.Msg = WM_DEVICECHANGE Then
            If m.Msg = &H219 Then
                ' Detectar desconexión

                If m.WParam.ToInt32() = DBT_DEVICEREMOVECOMPLETE Then

                    ' Only a completed removal refreshes the list; device arrivals leave it
                    ' unchanged.
                    ModComunicaciones.RellenarComboComs_V2(cmbPuertos)

                End If

            End If
        End If

        MyBase.WndProc(m)

    End Sub

    Private Sub lblTituloGrid_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloGrid.MouseDown, pnlTituloGrid.MouseDown
        ' Para mover el grid puesto que es un formulario sin borders bajo el form princial.

        ReleaseCapture()

        ' &H112 is WM_SYSCOMMAND and &HF012 starts a caption-style move, so the panel follows the
        ' mouse once capture is released.
        SendMessage(pnlGridBluetooth.Handle, &H112&, &HF012&, Nothing)

    End Sub

    Private Sub btnPanelBT_Click(sender As Object, e As EventArgs) Handles btnPanelBTcerrar.Click
        ' Botón cerrar panelBT (pero si está conectado se desconecta)

        Try
            Me.Cursor = Cursors.Default
            If mvarConectadoxBT = False Then

                mvarDetenerBusquedaDispositivos = True
                pnlGridBluetooth.Visible = False

                Inicializar_BotonBlueTooth()
                Call DesconectarCom()
            Else

                mvarDetenerBusquedaDispositivos = True
                pnlGridBluetooth.Visible = False

            End If
            ' Re-enabled here and in the catch, so the connect button comes back on every path
            ' through this handler.
            btnBTConectarMain.Enabled = True

        Catch ex As Exception
            btnBTConectarMain.Enabled = True
        End Try


    End Sub


End Class
