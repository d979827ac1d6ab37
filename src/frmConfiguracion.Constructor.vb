Imports M2Mqtt
Imports M2Mqtt.Messages
Imports Syncfusion.Windows.Forms
Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public lstHwLed As New List(Of String)
    Public mvarFormularioModificado As Boolean = False
    Public mvarExisteNota As Boolean = True
    Public mvarConfiguracionNotaLeida As Boolean = False
    Public mvarActualizarValores As Boolean = True
    Public mvarNumBytesMsgSbd_B360() As Integer = {28, 25, 42, 33, 24, 36, 88, 52, 15, 0, 33, 0, 0}
    ''' <summary>
    ''' One entry per SBD group of the family's list (frmConfiguracion.Inicializacion.vb): the MF20 has four
    ''' more groups (solar calculation, basic and PRO sectors, communication 2), 13 + data bytes each.
    ''' </summary>
    Public mvarNumBytesMsgSbd_MF20() As Integer = {28, 33, 27, 33, 37, 43, 93, 52, 15, 0, 33, 97, 71, 31, 43, 49, 20}
    ''' <summary>
    ''' SortedList keeps bands ordered by Byte key; adding an existing key throws ArgumentException.
    ''' </summary>
    Public mvarListaBandas As New SortedList(Of Byte, String)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally runs the base Dispose even if components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
