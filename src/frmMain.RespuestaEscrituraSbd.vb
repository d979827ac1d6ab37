' Splits a received SBD byte buffer into separate response frames and turns a write-response frame
' into a status text for the beacon. EncontrarTramas cuts the buffer wherever a frame header
' begins. ProcesarTrama_RecibidaSBD_DeRepuestaEscritura reads one frame's field position and
' result byte and maps the position to a section label. Both catch exceptions, and they return
' Nothing when one occurs.
Imports System.IO.Ports
Imports Syncfusion.Windows.Forms.Tools

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' A header is &amp;H23 or &amp;H40 followed by either bytes 1–3 of mvarCabeceraTramaRespuesta
    ''' or &amp;H57 &amp;H48 &amp;H4F. Scanning starts at index 11, so a header at the buffer's
    ''' start is not a split point.
    ''' </summary>
    Private Function EncontrarTramas(ByVal tramaIn As Byte()) As List(Of Byte())
        Try
            Dim ListaTramas As List(Of Byte()) = New List(Of Byte())
            Dim PosicionCabeceras() As Integer = {}
            Dim IndiceInicio As Integer = 0
            Dim IndiceFin As Integer = 0
            '   Buscamos la posicion del inicio de la trama
            For i As Integer = 11 To tramaIn.Length - 1
                ' The header test is made only while i+4 < Length. At the first position where
                ' that fails, the remainder from IndiceInicio is added as the last frame. For
                ' example, with length 20 this happens at i=16.
                If i + 3 < tramaIn.Length - 1 Then
                    If ((tramaIn(i + 0) = &H23) Or (tramaIn(i + 0) = &H40)) And (tramaIn(i + 1) = Asc(mvarCabeceraTramaRespuesta(1))) And (tramaIn(i + 2) = Asc(mvarCabeceraTramaRespuesta(2))) And (tramaIn(i + 3) = Asc(mvarCabeceraTramaRespuesta(3))) _
                   Or ((tramaIn(i + 0) = &H23) Or (tramaIn(i + 0) = &H40)) And (tramaIn(i + 1) = &H57) And (tramaIn(i + 2) = &H48) And (tramaIn(i + 3) = &H4F) Then
                        ' Each match closes the current frame at i-1, and the next frame starts at
                        ' the header.
                        IndiceFin = i - 1

                        Dim tramaContestacion(IndiceFin - IndiceInicio) As Byte

                        Array.Copy(tramaIn, IndiceInicio, tramaContestacion, 0, tramaContestacion.Length)
                        ListaTramas.Add(ArrayCopy(tramaContestacion))
                        IndiceInicio = i
                        IndiceFin = i + 1
                    End If
                Else
                    IndiceFin = tramaIn.Length - 1
                    Dim tramaContestacion(IndiceFin - IndiceInicio) As Byte

                    Array.Copy(tramaIn, IndiceInicio, tramaContestacion, 0, tramaContestacion.Length)
                    ListaTramas.Add(ArrayCopy(tramaContestacion))
                    Exit For
                End If
            Next


            ' Both indexes stay 0 only when the loop never runs, which means Length ≤ 11. The
            ' whole buffer is then returned as one frame.
            If IndiceInicio = 0 And IndiceFin = 0 Then
                ListaTramas.Add(ArrayCopy(tramaIn))
            End If

            Return ListaTramas
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("SBD Error 14: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function

    Private Function ProcesarTrama_RecibidaSBD_DeRepuestaEscritura(ByVal TramaIn As Byte()) As String
        Try
            Dim sHelp As String = ""

            ' Bytes 7–9 form a big-endian 24-bit position. For example, 00 4F 55 gives 20309
            ' (&H4F55), which is labelled "HW MF20".
            Dim posicionDelCampo As Integer = (TramaIn(7) * 65536) + (TramaIn(8) * 256) + TramaIn(9)
            Dim mensajeOK As String = " ERROR"
            ' Only a value of 1 reports OK. Any other value reports ERROR.
            If TramaIn(10) = 1 Then mensajeOK = " OK"

            ' The power-rhythm block's position depends on the beacon type: 174 for MF20,
            ' otherwise 179.
            Dim PNumItem = If(mvarTipoBaliza = TIPO_BALIZA.MF20, 174, 179)

            ' If the position is not listed, sHelp stays empty and the message carries a blank
            ' label.
            Select Case posicionDelCampo
                Case 0
                    sHelp = "PRO"
                Case 81
                    sHelp = "FOTOCÉLULA"
                Case 101
                    sHelp = "COMUNICACIÓN"
                Case 151
                    sHelp = "GPS"
                Case PNumItem
                    sHelp = "RITMOS (POWER)"
                Case 198
                    sHelp = "POWER"
                Case 228
                    sHelp = "Nº Instalación"
                Case 230
                    sHelp = "INFO"
                Case 260
                    sHelp = "Part Number"
                Case 19341
                    sHelp = "IRIDIUM"
                Case &H4F55
                    sHelp = "HW MF20"
                Case &H51ED
                    sHelp = "CFG V6"
                Case &HFFE6
                    sHelp = "ns Destellador"

            End Select

            Return "Procesamiento en baliza: " & sHelp & ": " & mensajeOK
        Catch ex As Exception

        End Try
    End Function


End Class
