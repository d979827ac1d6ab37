' Declares part of a Windows Forms window that holds, for each of three sub-sectors, a diurno
' panel and a nocturno panel, each with its own pair of NumericUpDown controls, plus sector color
' labels and a Syncfusion gradient panel. It also keeps a worker-thread field, fixed column
' indexes and two user32 entry points for the rest of the class to use. Being Partial, these
' members merge with the class's other declarations at compile time.
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Data
Imports System.Text.UnicodeEncoding
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Control names pair a sub-sector number with a _Diurno or _Nocturno suffix, and WithEvents
    ''' lets handlers elsewhere in the class attach to them through Handles clauses.
    ''' </summary>
    Friend WithEvents pnlRitmoSubSector1_diurno As Panel
    Friend WithEvents Label36 As Label
    Friend WithEvents nudSecMn1_Diurno As NumericUpDown
    Friend WithEvents nudSecCd1_Diurno As NumericUpDown
    Friend WithEvents pnlRitmoSubSector1 As Panel
    Friend WithEvents pnlRitmoSubSector3 As Panel
    Friend WithEvents Label43 As Label
    Friend WithEvents lblSectorColor3 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents nudSecMn3_Nocturno As NumericUpDown
    Friend WithEvents nudSecCd3_Nocturno As NumericUpDown
    Friend WithEvents Label46 As Label
    Friend WithEvents pnlRitmoSubSector2 As Panel
    Friend WithEvents Label37 As Label
    Friend WithEvents lblSectorColor2 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents nudSecMn2_Nocturno As NumericUpDown
    Friend WithEvents nudSecCd2_Nocturno As NumericUpDown
    Friend WithEvents Label42 As Label
    Friend WithEvents pnlRitmoSubSector3_diurno As Panel
    Friend WithEvents Label48 As Label
    Friend WithEvents nudSecMn3_Diurno As NumericUpDown
    Friend WithEvents nudSecCd3_Diurno As NumericUpDown
    Friend WithEvents pnlRitmoSubSector2_diurno As Panel
    Friend WithEvents Label47 As Label
    Friend WithEvents nudSecMn2_Diurno As NumericUpDown
    Friend WithEvents nudSecCd2_Diurno As NumericUpDown
    Friend WithEvents lblAuxiPWMsectores As Label
    Friend WithEvents gboxSectores As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents pnlRitmosSectores2 As Panel

    ''' <summary>
    ''' A class-level Dim is Private, and this field holds one Thread reference at a time.
    ''' </summary>
    Dim Hilo1 As Thread

    ''' <summary>
    ''' These are consecutive indexes from 0 to 5, and COL_LUZ_0 is the highest, so any column
    ''' counted from it starts at 5.
    ''' </summary>
    Private Const COL_IND As Integer = 0
    Private Const COL_NOMBRE As Integer = 1
    Private Const COL_T_SUM As Integer = 2
    Private Const COL_DUTY As Integer = 3
    Private Const COL_T_MIN As Integer = 4
    Private Const COL_LUZ_0 As Integer = 5


    ''' <summary>
    ''' With DllImport, the empty body is never run, and each call goes to the native ReleaseCapture
    ''' export in user32.
    ''' </summary>
    <DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()

    End Sub

    ''' <summary>
    ''' Declared as a Sub, so the native return value is discarded, while the four arguments are
    ''' passed straight to the SendMessage export in user32.
    ''' </summary>
    <DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)

    End Sub

End Class
