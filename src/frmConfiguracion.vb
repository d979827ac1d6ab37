' Partial WinForms form class marked with the DesignerGenerated attribute. It declares the
' configuration screen's labels, numeric inputs, panels and a FontAwesome.Sharp icon button as
' WithEvents fields. It also imports two user32 functions, ReleaseCapture and SendMessage, which
' nothing in this class calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-clause
    ''' event handlers to the new instance. Being Friend, they are reachable from the whole
    ''' assembly.
    ''' </summary>
    Friend WithEvents lblAvisoRevisionPuente As Label
    Friend WithEvents lblIoMinima As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents nudProNumInstalacion As NumericUpDown
    Friend WithEvents lblProNumInstalacion As Label
    Friend WithEvents pnlProNumInstalacion As Panel
    Friend WithEvents pnlProMf20_PotenciaNominal As Panel
    Friend WithEvents nudProPotenciaNominal As NumericUpDown
    Friend WithEvents Label34 As Label
    Friend WithEvents btnInfoRitmoAuxMf20 As FontAwesome.Sharp.IconButton
    Friend WithEvents pnlProSectores As Panel
    Friend WithEvents lblSecIoMaxVerde As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents lblSecIoMinVerde As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents lblSecIoMaxRojo As Label
    Friend WithEvents lblSecIoMinRojo As Label
    Friend WithEvents lblSecIoMaxBlanco As Label
    Friend WithEvents lblSecIoMinBlanco As Label
    Friend WithEvents nudSecPotenciaLedRojo As NumericUpDown
    Friend WithEvents nudSecPotenciaLedBlanco As NumericUpDown
    Friend WithEvents nudSecPotenciaLedVerde As NumericUpDown
    Friend WithEvents nudConfProFreg As NumericUpDown
    Friend WithEvents Label39 As Label

    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    ''' <summary>
    ''' Declared as a Sub, so the message's result is discarded. wParam and lParam are marshalled as
    ''' Integer.
    ''' </summary>
    Private Declare Sub SendMessage Lib "user32.DLL" (hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)

End Class
