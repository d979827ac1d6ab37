' Declares the controls of a form for GPS position, azimuth and MF20 synchronism settings, held as
' WithEvents fields so handlers can attach with Handles clauses. The constructor builds them, and
' Dispose releases the component container before the base form cleans up.
Imports Syncfusion.Windows.Forms.Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGPS
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field stays Nothing until the constructor has run InitializeComponent.
    ''' </summary>
    Friend WithEvents nudGpsOffsetSincronismo As NumericUpDown
    Friend WithEvents cmbGpsLatTeorica As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbGpsLonTeorica As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents btnGPSAutoposicion As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents mskGpsLatTeoricaMinutos As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents mskGpsLatTeoricaGrados As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents mskGpsLonTeoricaMinutos As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents mskGpsLonTeoricaGrados As Syncfusion.WinForms.Input.SfNumericTextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents nudMF20SalidaSincronismo As NumericUpDown
    Friend WithEvents lblGpsSincronismoSalida As Label
    Friend WithEvents gboxMF20_Sincronismo As GradientPanelExt
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents cmbMF20_SincroIn As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbMF20_SincroOut As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbMF20_Sincro_flanco As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudMF20OffsetSincronismo As NumericUpDown
    Friend WithEvents Label17 As Label
    Friend WithEvents cmbMF20_Sincro_estado_reposo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents pnlGpsInfo_parte2 As Panel
    Friend WithEvents cmbGpsPosicion As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents lblGpsAzimut As Label
    Friend WithEvents txtGpsAzimut As TextBoxExt

    ''' <summary>
    ''' Starts False on each new instance; nothing shown here sets it, and being Public, any code
    ''' holding the form can read or change it.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so later code finds the controls created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, where disposing is True,
            ' and only when it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
