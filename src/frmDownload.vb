''' <summary>
''' Muestra los cambios de la versión nueva (BuscarActualizaciones los vuelca en RichTextBox1) y
''' descarga su instalador, que se ejecuta al terminar.
''' </summary>
Public Class frmDownload

    ''' <summary>
    ''' Read only on Load, into lblVersion, so it must be set before the form is shown.
    ''' </summary>
    Public VERSION_NUEVA As String = ""

    Private mvarFicheroNuevo As String = ""

    Private Sub frmDownload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RichTextBox1.Clear()
        mvarFicheroNuevo = BuscarActualizaciones(MySettings.RutaActualizaciones & "smartcom_360" & ".log", CTE_VERSION, False)
        ' These two results are status codes, not file names; clearing them leaves the download
        ' button disabled.
        If mvarFicheroNuevo = "VERSION_ACTUALIZADA_OK" Or mvarFicheroNuevo = "ERROR_CHANGELOG" Then mvarFicheroNuevo = ""
        lblVersion.Text = "Version: " & VERSION_NUEVA
        btnDescargar.Enabled = mvarFicheroNuevo <> ""
    End Sub

    Private Sub btnDescargar_Click(sender As Object, e As EventArgs) Handles btnDescargar.Click
        ' The file is saved in the temp folder under its own file name.
        Dim destino As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), System.IO.Path.GetFileName(mvarFicheroNuevo))
        Me.Cursor = Cursors.WaitCursor
        Dim descargado As Boolean = DescargarFicheroWeb(MySettings.RutaActualizaciones & mvarFicheroNuevo, destino, True)
        Me.Cursor = Cursors.Default
        ' A failed download leaves the form open with the button enabled, so the user can try
        ' again.
        If descargado Then
            Process.Start(destino)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
