' Holds the designer-managed part of a Windows Forms window. It frees the designer's component
' container when the form is disposed. It also keeps event-bound references to its buttons, date
' editor, numeric input, labels, timer and panel, along with a thread slot, state flags and
' response-code constants.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmTelemandos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call, not from the finalizer,
            ' and is skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnMf20ActualizarFecha As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents dtpMf20ActualizarFecha As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents nudMf20TempHoras As NumericUpDown
    Friend WithEvents lblTiempoHoras As Label
    Friend WithEvents lblMf20DebugInfo As Label
    Friend WithEvents tmrActualizarFecha As Timer
    Friend WithEvents lblFechaUltimaConfig As Label
    Friend WithEvents btnTelemandoMF20_ActivarModoDebugBT As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTeleTestOpticoConfig_Dia As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTeleTestOpticoConfig_Noche As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pnlBotonesTestOptico As Panel

    Dim HiloTele As Threading.Thread


    Public mvarFormularioModificado As Boolean = False

    Private mvarDetenerProcesoCargaDescarga = False

    ''' <summary>
    ''' Const members are implicitly Shared, so other code can read these values through the class
    ''' name without an instance of the form.
    ''' </summary>
    Public Const POS_RESULTADO As Integer = 10
    Public Const RESPUESTA_ERROR As Integer = 0
    Public Const RESPUESTA_OK As Integer = 1
    Public Const RESPUESTA_OCUPADA As Integer = 2

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
