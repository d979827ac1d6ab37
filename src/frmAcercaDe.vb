''' <summary>
''' Ventana "Acerca de". Los textos 0 a 6 los pone Cargar_idioma_Formularios (ModToolTip).
''' </summary>
Public Class frmAcercaDe

    Private Sub frmAcercaDe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = lblTitulo.Text
        lblVersion.Text = CTE_VERSION
    End Sub

End Class
