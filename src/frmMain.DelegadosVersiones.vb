' Partial form class that declares single-string or no-argument delegate types, checks software
' and firmware versions against minimum versions, and handles a few UI events. Both version checks
' split dotted strings into up to four numeric parts, major, minor, revision and build, and
' compare them in that order, returning False when the current version is lower or when any step
' throws. The Bluetooth panel button toggles the panel between two heights and saves that choice
' in MySettings. The stop labels set a form-level flag for the other-devices search, and an enum
' lists eight user-control options.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Declaraciones "

    'delegados
    Public Delegate Sub Delegado_InicializarBotonBT()
    Public Delegate Sub Delegado_MostrarTextoConsola_v2(ByVal texto As String)
    Public Delegate Sub Delegado_EscribirLogBT(ByVal TextoIn As String)
    Public Delegate Sub Delegado_EscribirLogBT_Panel(ByVal TextoIn As String)

    Public Delegate Sub Delegado_ProcesarTramasInternas(ByVal Datos As String)
    Public Delegate Sub Delegado_EscribirReintentos(ByVal TextoIn As String)

    Public Delegate Sub Delegate_ConexionConIP()
    Public Delegate Sub Delegate_ConexionConPasarelaGPRS()
    Public Delegate Sub Delegate_CerrarConexion()
    Public Delegate Sub Delegate_CerrarConexion_ConexionIP()

    Public Delegate Sub Delegate_ImportarFichero(ByVal RutaFichero As String)
    Public Delegate Sub Delegate_PruebaMQTTfrmInfo(ByVal TextoIn As String)

#End Region

#Region " Comprobación de versiones "

    Private Function VersionValidaSoftware(ByVal SwIn As String) As Boolean
        Try
            'Obtenemos la versión actual del software
            Dim ArrayVer As String() = Split(Trim(RevisarFw_Numeric(CTE_VERSION)), ".")
            'Versión actual de SW:
            Dim VerActualMayor As Integer = ArrayVer(0)
            ' The current version needs at least two parts; with one part this index throws and
            ' the catch returns False.
            Dim VerActualMenor As Integer = ArrayVer(1)
            Dim VerActualRevision As Integer = 0
            Dim VerActualBuild As Integer = 0

            ' Missing or non-numeric revision and build parts count as 0.
            If ArrayVer.Length > 2 Then
                If IsNumeric(ArrayVer(2)) Then VerActualRevision = ArrayVer(2)
            End If
            If ArrayVer.Length > 3 Then
                If IsNumeric(ArrayVer(3)) Then VerActualBuild = ArrayVer(3)
            End If

            If Trim(SwIn) <> "" Then
                'Tenemos la versión mínima requerida de SW
                Dim ArrayVer2 As String() = Split(SwIn, ".")
                ' Pads a two- or three-part minimum to four parts so the comparisons below can
                ' index (2) and (3).
                If ArrayVer2.Length = 2 Then
                    ReDim Preserve ArrayVer2(3) : ArrayVer2(2) = 0 : ArrayVer2(3) = 0
                ElseIf ArrayVer2.Length = 3 Then
                    ReDim Preserve ArrayVer2(3) : ArrayVer2(3) = 0
                End If

                ' A single-part SwIn is not padded, so this test fails, no comparison runs and the
                ' method returns True.
                If ArrayVer2.Length >= 3 Then
                    'Versión mínima requerida de SW:
                    If VerActualMayor < ArrayVer2(0) Then Return False
                    ' Each check applies only when all higher parts are equal, giving a
                    ' lexicographic comparison; a non-numeric minimum part throws on conversion
                    ' and ends in False.
                    If VerActualMayor = ArrayVer2(0) And VerActualMenor < ArrayVer2(1) Then Return False
                    If VerActualMayor = ArrayVer2(0) And VerActualMenor = ArrayVer2(1) And VerActualRevision < ArrayVer2(2) Then Return False
                    If VerActualMayor = ArrayVer2(0) And VerActualMenor = ArrayVer2(1) And VerActualRevision = ArrayVer2(2) And VerActualBuild < ArrayVer2(3) Then Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Takes the minimum firmware from the MF20 constant when mvarTipoBaliza is MF20 and from the
    ''' B360 constant otherwise, then compares FwIn against it part by part. Example: FwIn "3.1"
    ''' against a minimum of "3.2" returns False because 1 &lt; 2.
    ''' </summary>
    Private Function VersionValidaFirmware(ByVal FwIn As String) As Boolean
        Try
            'Obtenemos la versión mínima de firmware requerida
            Dim ArrayVer As String
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ArrayVer = CTE_FIRMWARE_MINIMO_VALIDO_MF20
            Else
                ArrayVer = CTE_FIRMWARE_MINIMO_VALIDO_B360
            End If

            'Versión actual de FW:
            Dim ArrayVer2 As String() = Split(Trim(RevisarFw_Numeric(FwIn)), ".")
            ' Split always returns at least one element, but an empty or non-numeric first part
            ' fails to convert and the catch returns False.
            Dim VerActualMayor As Integer = ArrayVer2(0)
            Dim VerActualMenor As Integer = 0
            Dim VerActualRevision As Integer = 0
            Dim VerActualBuild As Integer = 0
            ' Unlike the software check, only the major part is required; absent or non-numeric
            ' parts become 0.
            If ArrayVer2.Length > 1 Then
                If IsNumeric(ArrayVer2(1)) Then VerActualMenor = ArrayVer2(1)
            End If
            If ArrayVer2.Length > 2 Then
                If IsNumeric(ArrayVer2(2)) Then VerActualRevision = ArrayVer2(2)
            End If
            If ArrayVer2.Length > 3 Then
                If IsNumeric(ArrayVer2(3)) Then VerActualBuild = ArrayVer2(3)
            End If

            ' A blank minimum means no firmware requirement, so the method returns True.
            If Trim(ArrayVer) <> "" Then
                'Tenemos la versión mínima requerida de Firmware
                Dim ArrayVer3 As String() = Split(ArrayVer, ".")
                ' Pads a minimum of one, two or three parts to four, so a bare "3" becomes
                ' 3.0.0.0.
                If ArrayVer3.Length = 1 Then
                    ReDim Preserve ArrayVer3(3) : ArrayVer3(1) = 0 : ArrayVer3(2) = 0 : ArrayVer3(3) = 0
                ElseIf ArrayVer3.Length = 2 Then
                    ReDim Preserve ArrayVer3(3) : ArrayVer3(2) = 0 : ArrayVer3(3) = 0
                ElseIf ArrayVer3.Length = 3 Then
                    ReDim Preserve ArrayVer3(3) : ArrayVer3(3) = 0
                End If

                If ArrayVer3.Length >= 3 Then
                    'Versión mínima requerida de Firmware:
                    If VerActualMayor < ArrayVer3(0) Then Return False
                    If VerActualMayor = ArrayVer3(0) And VerActualMenor < ArrayVer3(1) Then Return False
                    If VerActualMayor = ArrayVer3(0) And VerActualMenor = ArrayVer3(1) And VerActualRevision < ArrayVer3(2) Then Return False
                    If VerActualMayor = ArrayVer3(0) And VerActualMenor = ArrayVer3(1) And VerActualRevision = ArrayVer3(2) And VerActualBuild < ArrayVer3(3) Then Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region " Conexión COM activa "

    Private Sub comActivo_ErrorReceived(sender As Object, e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles comActivo.ErrorReceived
    End Sub

#End Region

#Region " Botones de la pestaña principal "

    ''' <summary>
    ''' Below 400 pixels the panel moves to the top and fills the container minus one pixel;
    ''' otherwise it goes back to 351 pixels without changing Top. The choice is saved on every
    ''' click, and errors are swallowed.
    ''' </summary>
    Private Sub BtnPanelBTmaxi_Click(sender As Object, e As EventArgs) Handles btnPanelBTmaxi.Click
        Try
            If pnlGridBluetooth.Height < 400 Then
                pnlGridBluetooth.Top = 0
                pnlGridBluetooth.Height = pnlContenedorFormularios.Height - 1
                MySettings.panelBTmaxi = True
            Else
                pnlGridBluetooth.Height = 351
                MySettings.panelBTmaxi = False
            End If
            MySettings.Save()

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Controles Bluetooth"
    ''' <summary>
    ''' Clicking either label sets the stop flag and shows a placeholder text; nothing here clears
    ''' the flag.
    ''' </summary>
    Private Sub LblOtrosDispositivos_Click(sender As Object, e As EventArgs) Handles lblOtrosDispositivos.Click, lblMainStop.Click
        lblOtrosDispositivos.Text = " ..... "
        mvarDetenerManualmente_BusquedaOtrosDispositivos = True
    End Sub

#End Region

#Region " Controles de usuario "

    ''' <summary>
    ''' Values are explicit from 0 to 7, so integer casts map to stable options.
    ''' </summary>
    Public Enum Opciones_Controles As Integer
        Informacion = 0
        Comunicacion = 1
        Test = 2
        Ritmos = 3
        Telemandos = 4
        Configuracion = 5
        Fotocelula = 6
        GPS = 7
    End Enum

#End Region

End Class
