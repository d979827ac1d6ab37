' Builds the byte frames that write a free-text note and the per-sector light values to the
' device. It reads every value from controls on fConfiguracion, and the basic sector frame also
' reads from fRitmos. Each builder packs its values into a fixed-size buffer and passes the buffer
' and its last used index to Revision_Size_Trama. It then wraps the buffer with
' MontarTrama_EscrituraDispositivo_General, using two selector numbers and a trailing value that
' differ per frame. The two sector builders only produce a frame when mvarTipoBaliza is
' TIPO_BALIZA.MF20 and cmbConfProColor is at index 4 or 5. Any exception is reported through
' MsgBoxOni and becomes a Nothing result, so callers must test for Nothing before sending.
Partial Module ModControles

#Region "Tramas"

    ''' <summary>
    ''' Returns a list holding exactly one frame, or Nothing if anything throws. As a side effect it
    ''' sets fConfiguracion.mvarExisteNota to whether the note box holds non-blank text, every time
    ''' the frame is built.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_NOTA() As List(Of Byte())
        Try
            Dim vntArray As New List(Of Byte())


            Dim bytTrama As Byte()

            ' preparar trama con valores conf
            Dim bytNota() As Byte = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtConfNota.Text)
            ' The note is fixed at 100 bytes (indices 0–99). Shorter text is padded with zero
            ' bytes and longer text is cut after its 100th character; for example, a 3-character
            ' note gives its 3 bytes followed by 97 zeros.
            ReDim Preserve bytNota(99)
            ' Because of Trim, a box holding only spaces also counts as empty. In that case the
            ' first five bytes are overwritten with &HFF, and the remaining bytes keep what the
            ' resize left in them.
            If fConfiguracion.txtConfNota.Text.Trim = "" Then
                bytNota(0) = &HFF
                bytNota(1) = &HFF
                bytNota(2) = &HFF
                bytNota(3) = &HFF
                bytNota(4) = &HFF
                fConfiguracion.mvarExisteNota = False
            Else
                fConfiguracion.mvarExisteNota = True
            End If

            ' Receives the note buffer with its last index, 99, before wrapping; the sector
            ' builders below pass their own last written index in the same way.
            Revision_Size_Trama(bytNota, 99, 12)
            ' The note buffer is wrapped with selectors 1 and 6 and the value 280, which set it
            ' apart from the sector frames wrapped with 1, 9 and 1, 1.
            bytTrama = MontarTrama_EscrituraDispositivo_General(1, 6, bytNota, 280)

            ' The list stores what ArrayCopy returns for the wrapped frame.
            vntArray.Add(ArrayCopy(bytTrama))
            Return vntArray
        Catch ex As Exception
            ' The message text is entry 554 of mvarCadenaTraduccion; unlike the sector builders,
            ' the exception text is not shown. The result is Nothing, not an empty list.
            MsgBoxOni(mvarCadenaTraduccion(554), vbCritical, vbOKCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' For each of two sectors and three colours, writes a one-byte maximum followed by a four-byte
    ''' minimum, both from fRitmos.GetCandelasxSector, giving 6 × 5 = 30 bytes.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_SECTORES_BASICA() As Byte()
        Try
            ' When mvarTipoBaliza is not MF20 or the colour index is not 4 or 5, no Return is
            ' reached. The function then ends with its default value Nothing, and no message is
            ' shown.
            If (mvarTipoBaliza = TIPO_BALIZA.MF20) Then
                If (fConfiguracion.cmbConfProColor.SelectedIndex = 4) Or (fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then
                    ' The first argument is 0, 1 or 2 (the Ver, Bla and Roj variables), the second
                    ' is sector 0 or 1, and True or False selects the maximum or minimum. All
                    ' twelve values are read before any packing starts.
                    Dim sec1VerMaxTotales As Integer = fRitmos.GetCandelasxSector(0, 0, True)
                    Dim sec1VerMinTotales As Integer = fRitmos.GetCandelasxSector(0, 0, False)
                    Dim sec1BlaMaxTotales As Integer = fRitmos.GetCandelasxSector(1, 0, True)
                    Dim sec1BlaMinTotales As Integer = fRitmos.GetCandelasxSector(1, 0, False)
                    Dim sec1RojMaxTotales As Integer = fRitmos.GetCandelasxSector(2, 0, True)
                    Dim sec1RojMinTotales As Integer = fRitmos.GetCandelasxSector(2, 0, False)

                    Dim sec2VerMaxTotales As Integer = fRitmos.GetCandelasxSector(0, 1, True)
                    Dim sec2VerMinTotales As Integer = fRitmos.GetCandelasxSector(0, 1, False)
                    Dim sec2BlaMaxTotales As Integer = fRitmos.GetCandelasxSector(1, 1, True)
                    Dim sec2BlaMinTotales As Integer = fRitmos.GetCandelasxSector(1, 1, False)
                    Dim sec2RojMaxTotales As Integer = fRitmos.GetCandelasxSector(2, 1, True)
                    Dim sec2RojMinTotales As Integer = fRitmos.GetCandelasxSector(2, 1, False)

                    ' The 30 bytes (indices 0–29) are filled exactly. iPos starts at -1 and is
                    ' incremented before each write, so after the last group it holds 29.
                    Dim bytTrama(29) As Byte
                    Dim iPos As Integer = -1
                    Dim bytByte(3) As Byte

                    iPos = iPos + 1
                    ' Only one byte is kept for the maximum. Under VB's default overflow checking,
                    ' a value outside 0–255 makes this conversion throw, which ends in the 6_4
                    ' message.
                    bytTrama(iPos) = sec1VerMaxTotales
                    ' The four bytes are copied in the order Uint32ToBytes returns them. A Nothing
                    ' result aborts the whole frame with Nothing and no message, so a partly
                    ' filled buffer is never wrapped.
                    bytByte = Uint32ToBytes(sec1VerMinTotales)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    ' The Bla group uses the same max-then-min pattern at positions 5–9, and the
                    ' Roj group follows at 10–14.
                    iPos = iPos + 1
                    bytTrama(iPos) = sec1BlaMaxTotales
                    bytByte = Uint32ToBytes(sec1BlaMinTotales)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    iPos = iPos + 1
                    bytTrama(iPos) = sec1RojMaxTotales
                    bytByte = Uint32ToBytes(sec1RojMinTotales)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    ' Sector 2 starts at position 15 with the same Ver, Bla, Roj order: 15–19,
                    ' 20–24 and 25–29.
                    iPos = iPos + 1
                    bytTrama(iPos) = sec2VerMaxTotales
                    bytByte = Uint32ToBytes(sec2VerMinTotales)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    iPos = iPos + 1
                    bytTrama(iPos) = sec2BlaMaxTotales
                    bytByte = Uint32ToBytes(sec2BlaMinTotales)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    iPos = iPos + 1
                    bytTrama(iPos) = sec2RojMaxTotales
                    bytByte = Uint32ToBytes(sec2RojMinTotales)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    ' iPos is 29 here, the last index written.
                    Revision_Size_Trama(bytTrama, iPos, 155)
                    ' The buffer is wrapped with selectors 1 and 9 and the value &H5243.
                    Return MontarTrama_EscrituraDispositivo_General(1, 9, bytTrama, &H5243)
                End If
            End If
        Catch ex As Exception
            ' The error code 6_4 plus the exception text identify this builder; the result is
            ' Nothing.
            MsgBoxOni("SBD Error 6_4: " & ex.Message, vbExclamation, vbOKCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes six 32-bit values taken from the lblSecIo labels, then three floats from the
    ''' nudSecPotenciaLed controls, giving 9 × 4 = 36 bytes.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_SECTORES_PRO() As Byte()
        Try
            If (mvarTipoBaliza = TIPO_BALIZA.MF20) Then
                ' This is the same guard as the basic frame; any other case ends with Nothing and
                ' no message.
                If (fConfiguracion.cmbConfProColor.SelectedIndex = 4) Or (fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then
                    ' The 36 bytes use indices 0–35, and after the ninth group iPos is 35.
                    Dim bytTrama(35) As Byte
                    Dim iPos As Integer = -1
                    ' This first four-byte array is replaced by each converter call.
                    Dim bytByte(3) As Byte

                    ' The label Text strings go straight to Uint32ToBytes. Each colour writes max
                    ' then min in the order Blanco, Verde, Rojo at 0–7, 8–15 and 16–23, which
                    ' differs from the Ver, Bla, Roj order of the basic frame.
                    bytByte = Uint32ToBytes(fConfiguracion.lblSecIoMaxBlanco.Text)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If
                    bytByte = Uint32ToBytes(fConfiguracion.lblSecIoMinBlanco.Text)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    bytByte = Uint32ToBytes(fConfiguracion.lblSecIoMaxVerde.Text)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If
                    bytByte = Uint32ToBytes(fConfiguracion.lblSecIoMinVerde.Text)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    bytByte = Uint32ToBytes(fConfiguracion.lblSecIoMaxRojo.Text)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If
                    bytByte = Uint32ToBytes(fConfiguracion.lblSecIoMinRojo.Text)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    ' From position 24 the three LED values follow as FloatToBytes output, again
                    ' Blanco, Verde, Rojo, at 24–27, 28–31 and 32–35.
                    bytByte = FloatToBytes(fConfiguracion.nudSecPotenciaLedBlanco.Value)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If
                    bytByte = FloatToBytes(fConfiguracion.nudSecPotenciaLedVerde.Value)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If
                    bytByte = FloatToBytes(fConfiguracion.nudSecPotenciaLedRojo.Value)
                    If Not IsNothing(bytByte) Then
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(0)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(1)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(2)
                        iPos = iPos + 1
                        bytTrama(iPos) = bytByte(3)
                    Else
                        Return Nothing
                    End If

                    ' iPos is 35 here, the last index written.
                    Revision_Size_Trama(bytTrama, iPos, 156)
                    ' The buffer is wrapped with selectors 1 and 1 and the value &H527F.
                    Return MontarTrama_EscrituraDispositivo_General(1, 1, bytTrama, &H527F)
                End If
            End If
        Catch ex As Exception
            ' The error code 6_3 plus the exception text identify this builder; the result is
            ' Nothing.
            MsgBoxOni("SBD Error 6_3: " & ex.Message, vbExclamation, vbOKCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

#End Region

End Module
