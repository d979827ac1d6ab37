' Holds the state of the frmRitmos form as fields that the other members of the partial class read
' and set, along with the constructor and the Dispose override. Option Strict means every
' conversion between these String, Integer, Double and Boolean fields must be written out.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports System.Data
Imports System.Drawing.Printing
Imports System.ExceptionServices

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Public mvarTablaRitmos_LeidaDeDispositivo As String = ""
    Public mvarCancelarCalculos As Boolean = False

    Public mvarFormularioModificado As Boolean = False

    Public dtRitmos As New DataTable     'Datatable con la tabla que se descargó
    Public dtRitmosPersonales As New DataTable   'Datatable con la tabla que se creó


    ''' <summary>
    ''' SortedList orders its keys as strings, so a key "10" comes before "9". Adding a key that is
    ''' already present throws ArgumentException.
    ''' </summary>
    Public lstVersiones As New SortedList(Of String, String)
    Public mvarMaxVersionRitmos As Integer = 0

    Private mvarModificacionUsuario As Boolean = False
    Public mvarRitmoVerficado As Boolean = False

    Public mvarTeclaSalvacion As Boolean = False
    Public mvarMostrarMsgBox As Boolean = True
    Public mvarRecargarTabla As Boolean = False

    ''' <summary>
    ''' These four integers start at -1 rather than 0 and keep that value until some member assigns
    ''' them.
    ''' </summary>
    Public mvarNumFilasTablaRitmos As Integer = -1
    Public mvarChecksumTablaRitmos_Calculado As Integer = -1
    Public mvarVersionTablaRitmos As Integer = -1
    Public mvarChecksumTablaRitmos_Descargado As Integer = -1  'Cada vez que descargamos una tabla ponemos el checksum de la tabla bajada en esta variable
    Public mvarNoRecargarGridRitmos_VamosDescargarUnaTablaDelDispositivo As Boolean = False

    Public mvarSettingsRecargada As Boolean = False

    Public mvarCalculoFase1360_ConAjusteLimiteTermico As Boolean = False
    Public mvarAjusteLimiteTermico_Valido As Boolean = True

    Public mvarMostrarMensajesLogRitmos As Boolean = True

    Dim IndFila As Integer = -1    'Ultima fila seleccionada
    Dim IndCol As Integer = -1    'Ultima columna seleccionada
    Dim ValorPrevio As String = ""
    Public mvarModificacionEnRitmosPersonales As Boolean = False
    Public mvarModificacionEnRitmosPersonales_AvisoAlUsuario As Boolean = False

    Public mvarBotonPulsado_VerificarRitmo As Boolean = False
    Public mvarBotonPulsado_VerificarSolar As Boolean = False

    Private mvarFasesDuty As Double = 0
    Private mvarFasesPWM As Double = 0
    Public mvarEstamosEnProcesoCalculoDeRitmos As Boolean = False

    Private mvarValorPotenciaMaximaMf20 As Double = 0.0R
    Private mvarValorDutyMf20 As Double = 0.0R
    Private mvarConsumosConstantesDiarios As Double = 0.0R

    Public mvarRitmoVerificado_Nocturno As Boolean = False
    Public mvarErrorPorCandelasMaximas As Boolean = False
    Public mvarErrorPorCandelasMinimas As Boolean = False

    Public mvarErrorPorBalanceEnergetico As Boolean = False
    Public mvarErrorPorLimiteTermico As Boolean = False

    Private mvarHandlingNudAlcance2 As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first, so the form's controls exist before any other code in the
    ''' class can use them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even when disposing the
        ' components throws.
        Try
            ' The components container may be Nothing. When disposing is False, the call comes
            ' from finalization, so managed objects are not touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
