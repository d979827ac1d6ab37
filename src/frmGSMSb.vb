' Declares the controls, two Boolean flags and two Win32 imports for the frmGSMSb form: labels,
' Syncfusion text boxes, twelve check boxes and a gradient panel holding GSM status text boxes.
' Because every control field is WithEvents, a method with a Handles clause can bind to its
' events.
Imports System.Runtime.InteropServices
Imports Syncfusion.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGSMSb
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Although named with a cmb prefix, this is a TextBoxExt, so it holds free text rather than a
    ''' list of items.
    ''' </summary>
    Friend WithEvents cmbGsmExt3_Nombre_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt2_Nombre_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmExt1_Nombre_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Twelve check boxes, numbered 1 to 12 and declared from highest to lowest.
    ''' </summary>
    Friend WithEvents chkGsmEstado12_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado11_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado10_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado9_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado8_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado7_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado6_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado5_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado4_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado3_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado2_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkGsmEstado1_sBank As System.Windows.Forms.CheckBox
    Friend WithEvents txtGsmControlDest2_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmControlDest1_sBank As Syncfusion.Windows.Forms.Tools.TextBoxExt
    ''' <summary>
    ''' This panel is a GradientPanelExt, not a GroupBox, despite the gbox prefix.
    ''' </summary>
    Friend WithEvents gboxGSMInfo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    ''' <summary>
    ''' The GSM status text boxes for mode, coverage, firmware, IMEI and operator follow.
    ''' </summary>
    Friend WithEvents txtGSMModo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGSMCobertura As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label47 As Label
    Friend WithEvents txtGSMFirmware As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGSM_IMEI As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents txtGSMOperador As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label49 As System.Windows.Forms.Label

    ''' <summary>
    ''' Public, so code outside the form can read or set it; like any Boolean field it starts as
    ''' False.
    ''' </summary>
    Public mvarFormularioModificado As Boolean

    ''' <summary>
    ''' Private flag that starts as False.
    ''' </summary>
    Private modificandoChecks As Boolean

    ''' <summary>
    ''' ReleaseCapture releases mouse capture from the window that holds it in the calling thread.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    ''' <summary>
    ''' Declared as a Sub, so SendMessage's result is discarded, and it blocks until the target
    ''' window has processed the message.
    ''' </summary>
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

End Class
