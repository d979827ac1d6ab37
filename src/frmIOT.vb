' Declares the fields of a Windows Forms window built from Syncfusion tab pages, gradient panels,
' text boxes and combo boxes, plus standard numeric up-downs, labels, radio buttons, a check box
' and a picture box. The constructor calls InitializeComponent, so the control fields stay Nothing
' until construction has run it. Two Boolean flags start False, and two user32 routines are
' declared for window-level calls. Dispose releases the components container before the base form.
Imports System.IO.Ports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIOT
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the assembly. WithEvents lets methods
    ''' attach to the control's events with Handles clauses, and assigning a new control to the
    ''' field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents cmbGsmExt1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents nudBanda As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGsmAutenticarAPN As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtGsmServ_RutaMQTT As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmServ_Password As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmServ_Usuario As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents nudGsmFrecuenciaTXstatus As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmbIOTtiempoPag_eMTC As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbIOTtiempoDRX As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tabIOT_PRO As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents tabIOT_PRO_1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gboxParametros As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents tabIOT_PRO_2 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents gboxAlarmaBateria As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents GradientPanelExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents cmbIOTtiempoPag_IOT As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents rbtnIoT_Auto As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnIoT_Off As System.Windows.Forms.RadioButton
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents picIOT As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtIdMQTT As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkIotSSL As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents nudAisExt1_TempMinutos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents nudAisExt2_TempMinutos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents nudAisExt3_TempMinutos As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Public and initially False, so any code holding the form can read or reset it directly.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False

    ''' <summary>
    ''' Dim at class level makes this private to the form, and it starts False.
    ''' </summary>
    Dim modificandoChecks As Boolean = False

    ''' <summary>
    ''' ReleaseCapture takes no arguments and frees mouse capture held by a window of the calling
    ''' thread.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    ''' <summary>
    ''' Declared as a Sub, so SendMessage's return value is discarded, and wParam and lParam are
    ''' passed as 32-bit Integers.
    ''' </summary>
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Public Sub New()
        InitializeComponent()
    End Sub

    '''<summary>
    '''Clean up any resources being used.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' components may be Nothing. It is touched only when disposing is True, meaning an
            ' explicit Dispose call rather than the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
