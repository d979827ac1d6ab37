' Builds the binary write frames that the configuration forms' values are sent to a beacon in.
' Each Exportar_Trama_* function reads controls on the shared forms held in ModConstantes
' (fRitmos, fGPS, fConfiguracion, fComunicacion, fInformacion) and packs them into a fixed-size
' payload by advancing an index one byte at a time. Each hands the payload to
' ModControles.Revision_Size_Trama and then to MontarTrama_EscrituraDispositivo_General for
' framing. Every function returns Nothing on any failure and shows a numbered error message, so
' callers must test the result before sending. Exportar_Trama_Ritmos_Y_Power reuses two of the
' others by cutting the payload back out of their finished frames and merging the two payloads.
Imports System
Imports System.IO.Ports
Imports System.Net.Sockets
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Messages
Imports System.Text
Imports Syncfusion.Windows.Forms
Imports FontAwesome.Sharp

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the rhythm and range frame. Its layout depends on mvarTipoBaliza: MF20 gets a 24-byte
    ''' payload with daytime and night range plus GPS synchronism settings; any other type gets an
    ''' 11-byte payload. The rhythm calculation must pass first, so the frame is only built from
    ''' values that have just been checked.
    ''' </summary>
    Private Function Exportar_Trama_Ritmos() As Byte()
        Try
            ' B360 beacons are checked with the iterative phase range adjustment; every other type
            ' falls to the MF20 rhythm calculation in the ElseIf. A failure in either case shows
            ' translated message 421, marks the verify button red and returns Nothing.
            If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.B360 Then
                If Not ModConstantes.fRitmos.ProcesoIterativo_AjusteAlcance_FASES(False, True) Then
                    ModMsgBox.MsgBoxOni(ModConstantes.mvarCadenaTraduccion(421), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    ModConstantes.fRitmos.btnRitmosVerificar.BackColor = Color.Red
                    ModConstantes.fRitmos.btnRitmosVerificar.Style.Border.Color = Color.Red
                    Return Nothing
                End If
            ElseIf Not ModConstantes.fRitmos.CALCULO_RITMOS_MF20(False, False, True) Then
                ModMsgBox.MsgBoxOni(ModConstantes.mvarCadenaTraduccion(421), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                ModConstantes.fRitmos.btnRitmosVerificar.BackColor = Color.Red
                ModConstantes.fRitmos.btnRitmosVerificar.Style.Border.Color = Color.Red
                Return Nothing
            End If

            ' The payload size must equal the number of bytes written below. For MF20 the last
            ' index is 23, and for other types it is 10.
            Dim tamano As Integer = 11
            If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                tamano = 24
            End If
            ' Starts at -1 because each write first increments it, so the first byte lands at
            ' index 0.
            Dim indice As Integer = -1
            Dim trama() As Byte
            Dim datos(tamano - 1) As Byte
            Dim bytes4(3) As Byte

            If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                indice += 1
                ' CByte throws OverflowException for values outside 0..255. It also rounds
                ' fractional decimals. The Catch below turns the exception into an error message
                ' and a Nothing result.
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmoAlcanceMillas_diurno.Value)
                ' The candela text is parsed as UInt32 and split into four bytes by
                ' ModComun.Uint32ToBytes, in that helper's byte order. Text that is not a number
                ' makes CUInt throw, and the Catch handles it.
                bytes4 = ModComun.Uint32ToBytes(CUInt(ModConstantes.fRitmos.nudRitmoAlcanceCandelas_diurno.Text))
                If Not IsNothing(bytes4) Then
                    indice += 1
                    datos(indice) = bytes4(0)
                    indice += 1
                    datos(indice) = bytes4(1)
                    indice += 1
                    datos(indice) = bytes4(2)
                    indice += 1
                    datos(indice) = bytes4(3)
                Else
                    Return Nothing
                End If
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmoAlcanceMillas.Value)
                bytes4 = ModComun.Uint32ToBytes(CUInt(ModConstantes.fRitmos.nudRitmoAlcanceCandelas.Text))
                If Not IsNothing(bytes4) Then
                    indice += 1
                    datos(indice) = bytes4(0)
                    indice += 1
                    datos(indice) = bytes4(1)
                    indice += 1
                    datos(indice) = bytes4(2)
                    indice += 1
                    datos(indice) = bytes4(3)
                Else
                    Return Nothing
                End If
                indice += 1
                ' The selected rhythm is split big-endian into high byte then low byte. For
                ' example, 300 gives 300 \ 256 = 1 and 300 Mod 256 = 44.
                datos(indice) = CByte(CLng(ModConstantes.fRitmos.nudRitmoSeleccionado.Value) \ 256)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmoSeleccionado.Value Mod 256)
                indice += 1
                ' Peak hours are sent in tenths, so 2.5 becomes 25. Any value above 25.5 overflows
                ' the byte.
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmoHorasPico.Value * 10)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmosLatitud.Value)
                ' Two bytes are sent as zero in the MF20 layout.
                indice += 1
                datos(indice) = 0
                indice += 1
                datos(indice) = 0
                indice += 1
                datos(indice) = CByte(ModConstantes.fGPS.cmbMF20_SincroIn.SelectedIndex)
                ' The sync offset is sent in tenths. A negative value is encoded as its magnitude
                ' plus DBT_DEVICEARRIVAL, so the firmware side can tell the sign apart. For
                ' example, -1.5 becomes 15 + DBT_DEVICEARRIVAL, while +1.5 stays 15.
                Dim offset As Integer = CInt(ModConstantes.fGPS.nudMF20OffsetSincronismo.Value * 10)
                offset = CInt(IIf(offset < 0, Math.Abs(offset) + DBT_DEVICEARRIVAL, offset))
                indice += 1
                ' The encoded offset goes out big-endian. If the encoded value reaches 65536 or
                ' more, the high byte overflows CByte and the Catch handles it.
                datos(indice) = CByte(offset \ 256)
                indice += 1
                datos(indice) = CByte(offset Mod 256)
                indice += 1
                datos(indice) = CByte(ModConstantes.fGPS.cmbMF20_SincroOut.SelectedIndex)
                indice += 1
                datos(indice) = CByte(ModConstantes.fGPS.cmbMF20_Sincro_estado_reposo.SelectedIndex)
                indice += 1
                datos(indice) = CByte(ModConstantes.fGPS.cmbMF20_Sincro_flanco.SelectedIndex)
                indice += 1
                datos(indice) = CByte(CLng(ModConstantes.fGPS.nudMF20SalidaSincronismo.Value) \ 256)
                indice += 1
                datos(indice) = CByte(ModConstantes.fGPS.nudMF20SalidaSincronismo.Value Mod 256)
            Else
                ' Non-MF20 layout, 11 bytes: night range miles, four candela bytes, the rhythm
                ' high and low bytes, peak hours in tenths, latitude, one zero byte and the
                ' latitude combo index.
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmoAlcanceMillas.Value)
                bytes4 = ModComun.Uint32ToBytes(CUInt(ModConstantes.fRitmos.nudRitmoAlcanceCandelas.Text))
                If Not IsNothing(bytes4) Then
                    indice += 1
                    datos(indice) = bytes4(0)
                    indice += 1
                    datos(indice) = bytes4(1)
                    indice += 1
                    datos(indice) = bytes4(2)
                    indice += 1
                    datos(indice) = bytes4(3)
                Else
                    Return Nothing
                End If
                indice += 1
                datos(indice) = CByte(CLng(ModConstantes.fRitmos.nudRitmoSeleccionado.Value) \ 256)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmoSeleccionado.Value Mod 256)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmoHorasPico.Value * 10)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudRitmosLatitud.Value)
                indice += 1
                datos(indice) = 0
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.cmbLatitud.SelectedIndex)
            End If

            ' Receives the buffer, the last written index and the code string "10". Code strings
            ' "106", "105", "71" and "11" are passed by the other builders.
            ModControles.Revision_Size_Trama(datos, indice, CStr(10))
            ' The same payload framing is used for both types. Only the last argument differs: 174
            ' for MF20 and 179 otherwise.
            If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                trama = ModControles.MontarTrama_EscrituraDispositivo_General(1, 0, datos, 174)
            Else
                trama = ModControles.MontarTrama_EscrituraDispositivo_General(1, 0, datos, 179)
            End If
            Return trama
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("SBD Error 9: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sends rhythm and power settings as one frame. Each tab is validated with
    ''' RevisionPreviaDeDatos, each single frame is built, its payload is extracted, and the two
    ''' payloads are joined and framed again. It returns Nothing if either validation fails or
    ''' either builder returns Nothing.
    ''' </summary>
    Private Function Exportar_Trama_Ritmos_Y_Power() As Byte()
        Try
            Dim trama() As Byte
            Dim tramaRitmos() As Byte = Nothing
            Dim tramaPower() As Byte = Nothing
            Dim datosPower() As Byte = Nothing
            Dim datos() As Byte = Nothing

            If RevisionPreviaDeDatos(False, ModConstantes.CTE_TAB.RITMOS) Then
                tramaRitmos = Exportar_Trama_Ritmos()
                If Not IsNothing(tramaRitmos) Then
                    ' Keeps bytes from index 11 up to Length - 3. This drops the first 11 and last
                    ' 2 bytes that framing adds around the payload. For the 11-byte B360 payload
                    ' this yields 11 bytes; for MF20 it yields 24.
                    datos = New Byte(tramaRitmos.Length - 13 - 1) {}
                    Array.Copy(tramaRitmos, 11, datos, 0, tramaRitmos.Length - 13)
                    ' B360 rhythm payload is padded with eight zero bytes, so its power bytes
                    ' start after 11 + 8 = 19 bytes rather than straight after the rhythm data.
                    If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.B360 Then
                        datos = datos.Concat(New Byte(7) {}).ToArray()
                    End If
                    If RevisionPreviaDeDatos(False, ModConstantes.CTE_TAB.POWER) Then
                        tramaPower = Exportar_Trama_Power()
                        If IsNothing(tramaPower) Then
                            Return Nothing
                        End If
                        ' The power payload is sliced the same way: 23 bytes, or 30 for MF20. It
                        ' is then appended after the rhythm bytes.
                        datosPower = New Byte(tramaPower.Length - 13 - 1) {}
                        Array.Copy(tramaPower, 11, datosPower, 0, tramaPower.Length - 13)
                        datos = datos.Concat(datosPower).ToArray()
                        ' The merged payload is framed with the rhythm frame's arguments (174 or
                        ' 179), not the power frame's 198.
                        If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                            trama = ModControles.MontarTrama_EscrituraDispositivo_General(1, 0, datos, 174)
                        Else
                            trama = ModControles.MontarTrama_EscrituraDispositivo_General(1, 0, datos, 179)
                        End If
                        Return trama
                    End If
                    Return Nothing
                End If
                Return Nothing
            End If
            Return Nothing
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("SBD Error 18: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sends the installation number as two bytes, high then low. For example, 1000 gives 3 and
    ''' 232. A value of 65536 or more overflows the high byte and ends in the Catch.
    ''' </summary>
    Private Function Exportar_Trama_NumInstalacion() As Byte()
        Try
            Dim byteAlto As Integer = CInt(CLng(ModConstantes.fConfiguracion.nudProNumInstalacion.Value) \ 256)
            Dim byteBajo As Integer = CInt(ModConstantes.fConfiguracion.nudProNumInstalacion.Value Mod 256)
            Return ModControles.MontarTrama_EscrituraDispositivo_General(1, 9, New Byte() {CByte(byteAlto), CByte(byteBajo)}, 228)
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("SBD Error 20: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sends the part number as exactly 20 ASCII bytes. Longer text is truncated, and shorter text
    ''' is padded with zero bytes by ReDim Preserve.
    ''' </summary>
    Private Function Exportar_Trama_PartNumber() As Byte()
        Try
            Dim datos(20 - 1) As Byte
            Dim texto() As Byte
            Dim indice As Integer = -1
            ' Encoding.ASCII replaces any character outside 7-bit ASCII with '?', so accented
            ' letters do not reach the device as typed.
            texto = Encoding.ASCII.GetBytes(ModConstantes.fConfiguracion.txtProPartNumber.Text)
            ' ReDim Preserve keeps the first 20 bytes and fills any new positions with 0. This
            ' fixes the field width regardless of the text length.
            ReDim Preserve texto(19)
            If Not IsNothing(texto) Then
                For i As Integer = 0 To 19
                    indice += 1
                    datos(indice) = texto(i)
                Next
            Else
                Return Nothing
            End If
            ModControles.Revision_Size_Trama(datos, indice, CStr(106))
            datos = ModControles.MontarTrama_EscrituraDispositivo_General(1, 1, datos, 260)
            Return datos
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("SBD Error 21: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a 58-byte protocol payload: remote-control port name (20 bytes), solar panel
    ''' selection (20), today's day, month and two-digit year (3), then the AtoN text (15). 20 + 20
    ''' + 3 + 15 = 58 matches the buffer size.
    ''' </summary>
    Private Function Exportar_Trama_Protocolo_CGF_V6() As Byte()
        Try
            Dim tamano As Integer = 58
            Dim indice As Integer = -1
            Dim datos(tamano - 1) As Byte
            Dim texto() As Byte

            ' The combo's SelectedItem is encoded through late binding. It is then fixed to 20
            ' bytes by truncating or zero-padding.
            texto = Encoding.ASCII.GetBytes(ModConstantes.fComunicacion.cmbComPuertoTelemando.SelectedItem)
            ReDim Preserve texto(19)
            If Not IsNothing(texto) Then
                For i As Integer = 0 To 19
                    indice += 1
                    datos(indice) = texto(i)
                Next
            Else
                Return Nothing
            End If

            texto = Encoding.ASCII.GetBytes(ModConstantes.fConfiguracion.cmbConfProPanelesSolares.SelectedItem)
            ReDim Preserve texto(19)
            If Not IsNothing(texto) Then
                For i As Integer = 0 To 19
                    indice += 1
                    datos(indice) = texto(i)
                Next
            Else
                Return Nothing
            End If

            indice += 1
            ' Date bytes come from the local clock at build time, not from any form value.
            datos(indice) = CByte(Now.Day)
            indice += 1
            datos(indice) = CByte(Now.Month)
            indice += 1
            ' Mid from position 3 keeps the year's last two digits, for example a four-digit year
            ' ending in 07 gives "07", which CByte turns into 7. PadLeft only matters for years
            ' under two digits.
            datos(indice) = CByte(Mid(Now.Year.ToString().PadLeft(2, "0"c), 3))

            texto = Encoding.ASCII.GetBytes(ModConstantes.fInformacion.txtInfoAton.Text)
            ' The AtoN text field is 15 bytes wide, unlike the 20-byte fields above.
            ReDim Preserve texto(14)
            If Not IsNothing(texto) Then
                For i As Integer = 0 To 14
                    indice += 1
                    datos(indice) = texto(i)
                Next
            Else
                Return Nothing
            End If

            ModControles.Revision_Size_Trama(datos, indice, CStr(105))
            datos = ModControles.MontarTrama_EscrituraDispositivo_General(1, 9, datos, 20973)
            Return datos
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("SBD Error 19: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the 84-byte MF20 hardware I/O payload. Each of the two inputs takes 22 bytes: type,
    ''' mode, temperature high and low bytes, remanence, a 16-byte name and function. Each of the
    ''' two outputs takes 20 bytes: mode, two zero bytes, function and a 16-byte name. 44 + 40 = 84.
    ''' </summary>
    Private Function Exportar_Trama_HW_MF20() As Byte()
        Try
            Dim tamano As Integer = 84
            Dim indice As Integer = -1
            Dim datos(tamano - 1) As Byte

            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20In1_Tipo.SelectedIndex)
            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20In1_Modo.SelectedIndex)
            indice += 1
            ' Input temperature is sent in tenths, big-endian. For example, 25.5 becomes 255,
            ' giving 0 and 255. A negative temperature makes CByte throw, and the Catch reports
            ' it.
            datos(indice) = CByte(CLng(ModConstantes.fComunicacion.nudMF20In1_Temp.Value * 10) \ 256)
            indice += 1
            datos(indice) = CByte((ModConstantes.fComunicacion.nudMF20In1_Temp.Value * 10) Mod 256)
            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.nudMF20In1_Remanencia.Value)
            Dim texto() As Byte = Encoding.ASCII.GetBytes(ModConstantes.fComunicacion.txtMF20In1_Nombre.Text)
            ' The buffer is resized to 17 bytes, but only indices 0..15 are copied. The name field
            ' is therefore 16 bytes, truncated or zero-padded.
            ReDim Preserve texto(16)
            If Not IsNothing(texto) Then
                For i As Integer = 0 To 15
                    indice += 1
                    datos(indice) = texto(i)
                Next
            End If
            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20In1_Funcionalidad.SelectedIndex)

            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20In2_Tipo.SelectedIndex)
            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20In2_Modo.SelectedIndex)
            indice += 1
            datos(indice) = CByte(CLng(ModConstantes.fComunicacion.nudMF20In2_Temp.Value * 10) \ 256)
            indice += 1
            datos(indice) = CByte((ModConstantes.fComunicacion.nudMF20In2_Temp.Value * 10) Mod 256)
            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.nudMF20In2_Remanencia.Value)
            texto = Encoding.ASCII.GetBytes(ModConstantes.fComunicacion.txtMF20In2_Nombre.Text)
            ReDim Preserve texto(16)
            If Not IsNothing(texto) Then
                For i As Integer = 0 To 15
                    indice += 1
                    datos(indice) = texto(i)
                Next
            End If
            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20In2_Funcionalidad.SelectedIndex)

            indice += 1
            ' Outputs have no temperature value; the two bytes where inputs carry it are sent as
            ' zero here.
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20Out1_Modo.SelectedIndex)
            indice += 1
            datos(indice) = 0
            indice += 1
            datos(indice) = 0
            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20Out1_Funcionalidad.SelectedIndex)
            texto = Encoding.ASCII.GetBytes(ModConstantes.fComunicacion.txtMF20Out1_Nombre.Text)
            ReDim Preserve texto(16)
            If Not IsNothing(texto) Then
                For i As Integer = 0 To 15
                    indice += 1
                    datos(indice) = texto(i)
                Next
            End If

            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20Out2_Modo.SelectedIndex)
            indice += 1
            datos(indice) = 0
            indice += 1
            datos(indice) = 0
            indice += 1
            datos(indice) = CByte(ModConstantes.fComunicacion.cmbMF20Out2_Funcionalidad.SelectedIndex)
            texto = Encoding.ASCII.GetBytes(ModConstantes.fComunicacion.txtMF20Out2_Nombre.Text)
            ReDim Preserve texto(16)
            If Not IsNothing(texto) Then
                For i As Integer = 0 To 15
                    indice += 1
                    datos(indice) = texto(i)
                Next
            End If

            ModControles.Revision_Size_Trama(datos, indice, CStr(71))
            datos = ModControles.MontarTrama_EscrituraDispositivo_General(1, 9, datos, 20309)
            Return datos
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("SBD Error 9: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the power payload: power-bank type, four 4-byte floats (power-bank power, max and min
    ''' LED consumption, temperature alarm), two attenuation bytes and four on/off flags, 23 bytes
    ''' in all. MF20 then extends it to 30 with seven more bytes.
    ''' </summary>
    Private Function Exportar_Trama_Power() As Byte()
        Try
            Dim tamano As Integer = 23
            Dim indice As Integer = -1
            Dim datos(tamano - 1) As Byte
            Dim bytes4(3) As Byte

            indice += 1
            datos(indice) = CByte(ModConstantes.fRitmos.cmbPowerTipoPowerBank.SelectedIndex)
            ' The power-bank power is parsed from a label's text with CSng, so it follows the
            ' current culture's number format. Text that does not parse throws, and the Catch
            ' handles it.
            bytes4 = ModComun.FloatToBytes(CSng(ModConstantes.fRitmos.lblPowerPotenciaPowerBank.Text))
            If Not IsNothing(bytes4) Then
                indice += 1
                datos(indice) = bytes4(0)
                indice += 1
                datos(indice) = bytes4(1)
                indice += 1
                datos(indice) = bytes4(2)
                indice += 1
                datos(indice) = bytes4(3)
            Else
                Return Nothing
            End If
            bytes4 = ModComun.FloatToBytes(CSng(ModConstantes.fRitmos.nudPowerMaxConsumoLeds.Value))
            If Not IsNothing(bytes4) Then
                indice += 1
                datos(indice) = bytes4(0)
                indice += 1
                datos(indice) = bytes4(1)
                indice += 1
                datos(indice) = bytes4(2)
                indice += 1
                datos(indice) = bytes4(3)
            Else
                Return Nothing
            End If
            bytes4 = ModComun.FloatToBytes(CSng(ModConstantes.fRitmos.nudPowerMinConsumoLeds.Value))
            If Not IsNothing(bytes4) Then
                indice += 1
                datos(indice) = bytes4(0)
                indice += 1
                datos(indice) = bytes4(1)
                indice += 1
                datos(indice) = bytes4(2)
                indice += 1
                datos(indice) = bytes4(3)
            Else
                Return Nothing
            End If
            bytes4 = ModComun.FloatToBytes(CSng(ModConstantes.fRitmos.nudPowerAlarmaTemperatura.Value))
            If Not IsNothing(bytes4) Then
                indice += 1
                datos(indice) = bytes4(0)
                indice += 1
                datos(indice) = bytes4(1)
                indice += 1
                datos(indice) = bytes4(2)
                indice += 1
                datos(indice) = bytes4(3)
            Else
                Return Nothing
            End If
            indice += 1
            datos(indice) = CByte(ModConstantes.fRitmos.nudPowerAlTemp_Atenuacion.Value)
            indice += 1
            datos(indice) = CByte(ModConstantes.fRitmos.nudPowerAlBat_Atenuacion.Value)
            indice += 1
            ' Each checkbox is sent as one byte, 1 when checked and 0 when not.
            datos(indice) = CByte(IIf(ModConstantes.fRitmos.chkPowerAlBat_BT.Checked, 1, 0))
            indice += 1
            datos(indice) = CByte(IIf(ModConstantes.fRitmos.chkPowerAlBat_GPS.Checked, 1, 0))
            indice += 1
            datos(indice) = CByte(IIf(ModConstantes.fRitmos.chkPowerAlBat_Display.Checked, 1, 0))
            indice += 1
            datos(indice) = CByte(IIf(ModConstantes.fRitmos.chkPowerAlBat_Comunicaciones.Checked, 1, 0))
            ' ReDim Preserve grows the buffer to 30 bytes and keeps the 23 bytes already written.
            ' indice continues from 22 to fill positions 23..29.
            If ModConstantes.mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ReDim Preserve datos(tamano - 1 + 7)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.cmbMF20_NominalDCinput.SelectedIndex)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.cmbMF20_TipoBateria.SelectedIndex)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex)
                indice += 1
                datos(indice) = CByte(IIf(ModConstantes.fRitmos.chkPowerRitmoSecundario.Checked, 1, 0))
                indice += 1
                ' Secondary rhythm is sent big-endian, high byte then low, in the same way as the
                ' main rhythm number.
                datos(indice) = CByte(CLng(ModConstantes.fRitmos.nudPowerRitmoSecundario.Value) \ 256)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudPowerRitmoSecundario.Value Mod 256)
                indice += 1
                datos(indice) = CByte(ModConstantes.fRitmos.nudPowerUmbralAlarma.Value)
            End If
            ModControles.Revision_Size_Trama(datos, indice, CStr(11))
            ' The power frame is always framed with 198, whatever the beacon type.
            ' Exportar_Trama_Ritmos_Y_Power takes its payload back out of this frame.
            Return ModControles.MontarTrama_EscrituraDispositivo_General(1, 0, datos, 198)
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("SBD Error 10: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function
End Class
