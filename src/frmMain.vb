' Declares the controls, shared state and Win32 entry points of the application's main window, as
' one partial part of a designer-generated Windows Forms class. The control fields are WithEvents,
' so any method of frmMain that declares Handles on one of them is attached to its events
' automatically. The MQTT client, serial port, timers and public connection settings are plain
' fields that every partial part of frmMain can read and write. The constants and the gdi32 and
' user32 imports expose raw Win32 services: pixel copying, mouse-capture release, message sending
' and the codes of device-change notifications.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches the
    ''' Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents pnlTitulo As Panel
    Friend WithEvents lblTitulo As Label
    Friend WithEvents pnlMenu As Panel
    Friend WithEvents pnlAcciones As Panel
    Friend WithEvents btnTramadoFondo As FontAwesome.Sharp.IconButton
    Friend WithEvents pnlLogo As Panel
    Friend WithEvents picLogoTelsarex As PictureBox
    Friend WithEvents btnInformacion As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnConfiguracion As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnRitmos As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnComunicacion As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTest As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandos As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pnlConfiguracion As Panel
    Friend WithEvents pnlContenedorFormularios As Panel
    Friend WithEvents btnFotocelula As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents mnuContextual As Syncfusion.Windows.Forms.Tools.ContextMenuStripEx
    Friend WithEvents mnuOpcion1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents SfToolTip1 As Syncfusion.Windows.Forms.SfToolTip
    Friend WithEvents btnGPS As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents cmbListaPuertos2 As ComboBox
    Friend WithEvents SfScrollFrame1 As Syncfusion.WinForms.Controls.SfScrollFrame
    ''' <summary>
    ''' SerialPort raises DataReceived and ErrorReceived on a secondary thread, so a handler that
    ''' touches any control on this form must marshal the call back to the UI thread with Invoke or
    ''' BeginInvoke.
    ''' </summary>
    Friend WithEvents comActivo As IO.Ports.SerialPort
    Friend WithEvents ImageListFlags As ImageList
    Friend WithEvents tmrGetCursor As Timer
    Friend WithEvents ImageListButtons As ImageList
    Friend WithEvents lnkPuertos As LinkLabel
    Friend WithEvents pnlFondoBotonesMain As Panel
    Friend WithEvents btnAyuda As FontAwesome.Sharp.IconButton
    Friend WithEvents btnEscribirBaliza As FontAwesome.Sharp.IconButton
    Friend WithEvents btnMinimizar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents btnMaximizar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents btnMinimizar As FontAwesome.Sharp.IconButton
    Friend WithEvents btnCerrar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents btnCerrar As FontAwesome.Sharp.IconButton
    Friend WithEvents btnMaximizar As FontAwesome.Sharp.IconButton
    Friend WithEvents picLogoTELSAREXInv As PictureBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnLeerBaliza As FontAwesome.Sharp.IconButton
    Friend WithEvents cmbIdiomas As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbPuertos As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents pnlPuerto As Panel
    Friend WithEvents lnkVersionSw As LinkLabel
    Friend WithEvents lblMovimiento As Label
    Friend WithEvents progBarMain As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
    Friend WithEvents nudConMQTT_TimeOut As NumericUpDown
    Friend WithEvents pnlMQTT_TimeOut As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents lblMQTT_TimeOut As Label
    Friend WithEvents tmrConexionMQTT As Timer
    Friend WithEvents btnMQTT_Cancelar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents picMainMQTTInfo As PictureBox
    Friend WithEvents lblMainStop As Label
    Friend WithEvents pnlIPv2 As Panel
    Friend WithEvents lblIpEstadoConexion_v2 As Label
    Friend WithEvents btnConIpConectar_v2 As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pboxConIpEstadoConexion_v2 As PictureBox
    Friend WithEvents Label25 As Label
    Friend WithEvents txtConIpIP_v2 As MaskedTextBox
    Friend WithEvents nudConIpPuerto_v2 As NumericUpDown
    Friend WithEvents nudConIpNumRemota As NumericUpDown
    Friend WithEvents nudConIpNumInstalacion As NumericUpDown
    Friend WithEvents Label20 As Label
    Friend WithEvents rbtnConIpBalizaServidor As RadioButton
    Friend WithEvents rbtnConIpBalizaCliente As RadioButton
    Friend WithEvents Label26 As Label
    Friend WithEvents pnlConIpParaServidor As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents txtLanPass As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents pnlConIpParaCliente As Panel
    Friend WithEvents chkMainBTsoloDispProximos As CheckBox
    Friend WithEvents btnPanelBTmaxi As FontAwesome.Sharp.IconButton
    Friend WithEvents txtMainBTFiltro As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lblFiltro As Label

    ''' <summary>
    ''' This field is not WithEvents, so Handles clauses cannot bind to it; its events need
    ''' AddHandler. It stays Nothing until a client is created and assigned.
    ''' </summary>
    Public ClienteMQTT As uPLibrary.Networking.M2Mqtt.MqttClient

    ''' <summary>
    ''' This is the Win32 raster-operation code 0x00CC0020, which tells BitBlt to copy source pixels
    ''' to the destination unchanged.
    ''' </summary>
    Private Const SRCCOPY As Integer = 13369376
    Public Graphic As Graphics
    ''' <summary>
    ''' Private fields in one partial part are visible to every other part of frmMain, so these
    ''' three fields hold state shared across the whole form class.
    ''' </summary>
    Private currentBtn As Syncfusion.WinForms.Controls.SfButton
    Private leftBorderBtn As Panel
    Private currentChildForm As Form
    Public mvarResultadoLecturaRitmosPersonales As Integer

    ''' <summary>
    ''' WM_DEVICECHANGE is the window message Windows sends when hardware changes. The three DBT
    ''' values that follow are the wParam codes it carries for a device that arrived, a device
    ''' removal that completed, and a change in the device tree.
    ''' </summary>
    Private Const WM_DEVICECHANGE As Integer = 537
    Private Const DBT_DEVICEARRIVAL As Integer = 32768
    Private Const DBT_DEVICEREMOVECOMPLETE As Integer = 32772
    Private Const DBT_DEVNODES_CHANGED As Integer = 7

    Public mvarkeygprs As String
    ''' <summary>
    ''' A TimeSpan field defaults to zero until it is assigned.
    ''' </summary>
    Public mvartmsTimeoutGPRS As TimeSpan
    ''' <summary>
    ''' This writer is Nothing until it is opened, so any write through it needs it assigned first.
    ''' </summary>
    Public fDebug As IO.StreamWriter

    ''' <summary>
    ''' BitBlt returns False on failure. SetLastError lets Marshal.GetLastWin32Error read the reason
    ''' right after the call.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="BitBlt", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function BitBlt(hdcDest As IntPtr, nXDest As Integer, nYDest As Integer, nWidth As Integer, nHeight As Integer, hdcSrc As IntPtr, nXSrc As Integer, nYSrc As Integer, dwRop As Integer) As Boolean
    End Function

    ''' <summary>
    ''' ReleaseCapture ends the mouse capture held by a window of the calling thread, so the mouse
    ''' messages that follow are no longer routed only to that window.
    ''' </summary>
    <DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    ''' <summary>
    ''' This declaration is a Sub, so the value returned by SendMessage is discarded. wParam and
    ''' lParam are passed as 32-bit integers.
    ''' </summary>
    <DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)
    End Sub
End Class
