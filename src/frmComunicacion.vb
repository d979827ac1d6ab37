' Declares the controls of a Windows Forms dialog as fields, together with a few form-level state
' fields. By name, the controls fall into MF20 input and output channels, an IR communication
' group, an Ais station number and a Bluetooth power choice. Every control field is WithEvents, so
' handlers in the partial class can bind to it through Handles clauses. Assigning a different
' control to one of these fields moves those handler bindings to the new control.
Imports System.ComponentModel
Imports FontAwesome.Sharp
Imports Syncfusion.WinForms.ListView

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmComunicacion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Input 1 settings are a name text box, a Temp NumericUpDown, and combo boxes for mode and
    ''' type; its functionality combo is declared further down.
    ''' </summary>
    Friend WithEvents txtMF20In1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label19 As Label
    Friend WithEvents nudMF20In1_Temp As NumericUpDown
    Friend WithEvents cmbMF20In1_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbMF20In1_Tipo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    ''' <summary>
    ''' Output settings mirror the inputs: outputs 1 and 2 each get a panel and a gradient panel
    ''' holding a name, a Temp value, a mode and a functionality combo.
    ''' </summary>
    Friend WithEvents tabMf20salidas As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gboxMf20SalidaExt_2 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label43 As Label
    Friend WithEvents gbxMf20_Out_2 As Panel
    Friend WithEvents txtMF20Out2_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label44 As Label
    Friend WithEvents nudMF20Out2_Temp As NumericUpDown
    Friend WithEvents cmbMF20Out2_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbMF20Out2_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents GradientPanelExt4 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxMf20SalidaExt_1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gbxMf20_Out_1 As Panel
    Friend WithEvents txtMF20Out1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label48 As Label
    Friend WithEvents nudMF20Out1_Temp As NumericUpDown
    Friend WithEvents cmbMF20Out1_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbMF20Out1_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label53 As Label
    ''' <summary>
    ''' The IR communication group holds a password text box and a NumericUpDown for the wake-up
    ''' value.
    ''' </summary>
    Friend WithEvents pnlComIR As Panel
    Friend WithEvents gboxIR As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents txtComIrPassMF20 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents nudComIrWakeUpMF20 As NumericUpDown
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents cmbMF20In2_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label58 As Label
    Friend WithEvents cmbMF20In1_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents nudAisNumEstacion As NumericUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents cmbComPotenciaBluetooth As Syncfusion.WinForms.ListView.SfComboBox

    ''' <summary>
    ''' As public fields, outside code can read and set these directly; until set, the flag is False
    ''' and the string is Nothing.
    ''' </summary>
    Public mvarFormularioModificado As Boolean
    Public validTextMAC As String
    ''' <summary>
    ''' There are two X/Y pairs, one named 360 and one SB; as Integer fields they start at 0 until
    ''' assigned.
    ''' </summary>
    Private AutoScrollMin_360_X As Integer
    Private AutoScrollMin_360_Y As Integer
    Private AutoScrollMin_SB_X As Integer
    Private AutoScrollMin_SB_Y As Integer
End Class
