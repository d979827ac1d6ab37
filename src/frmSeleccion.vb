' Designer-side half of a partial Windows Forms class that holds the form's component container
' and control fields, releases them when the form is disposed, and declares two user32 entry
' points for native window calls.
Imports System.Threading
Imports Syncfusion.Core
Imports Syncfusion.Windows.Forms.Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSeleccion
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal sits in Finally, so the form's own cleanup still runs if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbtnTipoMQTT As RadioButton
    Friend WithEvents lblLastDevice As Label
    Friend WithEvents btnSuprLastDevice As FontAwesome.Sharp.IconButton

    ''' <summary>
    ''' Starts as an empty string, so readers never get Nothing before it is assigned.
    ''' </summary>
    Public mvarStrMacsSel As String = ""

    Private mvarDetenerLaBusqueda As Boolean = False

    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()

    End Sub
    ''' <summary>
    ''' Declared as a Sub, so the native return value is discarded.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
