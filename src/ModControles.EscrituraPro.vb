' Builds the list of write frames that carry the settings shown on the fConfiguracion form to the
' device, one frame per block address. Each payload is read straight from form controls and split
' into bytes. 16-bit values go high byte first, and wider values take four bytes from FloatToBytes
' or Uint32ToBytes. MontarTrama_EscrituraDispositivo_General then wraps each payload with its
' address. The shared mvarTipoBaliza value picks the B360 or MF20 layout and decides which
' type-specific blocks come first. The common blocks 0, 48 and 260 follow, and MF20 adds block
' 20993 last.
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO.Ports
Imports Syncfusion
Imports Syncfusion.WinForms
Imports Syncfusion.WinForms.Input
Imports Syncfusion.WinForms.ListView
Imports Syncfusion.DataSource
Imports Syncfusion.DataSource.Extensions

Partial Module ModControles

#Region "Configuración del Dispositivo"

    ''' <summary>
    ''' Returns Nothing instead of a partial list when a byte helper yields Nothing in a checked
    ''' spot or when any step throws, so callers must test for Nothing before sending. On MF20 it
    ''' also overwrites four form controls as a side effect.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_PRO() As List(Of Byte())
        Try
            ' Frames are appended in build order, and that is the order the caller receives them
            ' in.
            Dim ListaTramas As New List(Of Byte())

            '*********************************************************************************************************************************************
            'MONTAR EL PRIMER BLOQUE (BLOQUE 44)

            Dim mvarTramaEscritura(3) As Byte
            ' X holds the index of the last byte written: every field does X += 1 before storing,
            ' so after the final store X equals the highest index used.
            Dim X As Integer = -1

            ' Only B360 and MF20 add type-specific frames before block 0; any other type goes
            ' straight to the common blocks.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                '*********BLOQUE 44
                Dim mvarRotarDisplay As Integer = IIf(fConfiguracion.chkRotarDisplay.Checked = True, 1, 0)

                'Io MINIMA BULBO
                Dim mvarConfIo_minima_MSB As Integer = CType(fConfiguracion.lblIoMinima.Text, Int64) \ 256
                ' Example: an Io minima of 1000 gives 1000 \ 256 = 3 and 1000 Mod 256 = 232, sent
                ' as 3 then 232. Above 65535 the high part exceeds 255, and storing it into a Byte
                ' throws, ending in the Catch.
                Dim mvarConfIo_minima_LSB As Integer = CType(fConfiguracion.lblIoMinima.Text, Double) Mod 256

                '44 - MF20 - Display
                Dim mvarTramaEscritura1(2) As Byte
                mvarTramaEscritura1(0) = mvarRotarDisplay
                mvarTramaEscritura1(1) = mvarConfIo_minima_MSB
                mvarTramaEscritura1(2) = mvarConfIo_minima_LSB
                Dim mvarTramaEscritura_44 As Byte()
                ' On B360, block 44 carries the rotate-display flag followed by the Io minima
                ' pair, three bytes in all.
                mvarTramaEscritura_44 = ModControles.MontarTrama_EscrituraDispositivo_General(1, 9, mvarTramaEscritura1, 44)
                ListaTramas.Add(ArrayCopy(mvarTramaEscritura_44))

                '**********************************************************************************************************************************************
                'LIMITE TÉRMICO
                Dim mvarConfLimiteTermico_MSB As Integer = CType(fConfiguracion.txtProMF20_lim_termico.Text, Int64) \ 256
                ' The thermal limit uses the same high/low split as Io minima, so the same 65535
                ' ceiling applies.
                Dim mvarConfLimiteTermico_LSB As Integer = CType(fConfiguracion.txtProMF20_lim_termico.Text, Double) Mod 256

                '76 Alarma Temperatura
                Dim mvarTramaEscritura5(1) As Byte
                mvarTramaEscritura5(0) = mvarConfLimiteTermico_MSB
                mvarTramaEscritura5(1) = mvarConfLimiteTermico_LSB

                Dim mvarTramaEscritura_76 As Byte()
                mvarTramaEscritura_76 = ModControles.MontarTrama_EscrituraDispositivo_General(1, 9, mvarTramaEscritura5, 76)
                ' On B360 address 76 receives this two-byte thermal limit, while MF20 sends a
                ' four-byte float to the same address.
                ListaTramas.Add(ArrayCopy(mvarTramaEscritura_76))
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                '44 - MF20 - Display
                Dim mvarControlLED As Integer
                ' Only the exact text "In" gives 0; any other text gives 1.
                mvarControlLED = IIf(fConfiguracion.txtProMF20ControlLED.Text = "In", 0, 1)
                ' The text converts implicitly to Integer. A non-numeric text throws here, and a
                ' value above 255 throws when stored into the byte below.
                Dim mvarNumPwm As Integer = fConfiguracion.txtProMF20_num_pwms.Text
                ' With nothing selected SelectedIndex is -1, which cannot be stored in a Byte and
                ' sends control to the Catch.
                Dim mvarVersionFotodiodo As Integer = fConfiguracion.cmbVersionFotodiodo.SelectedIndex

                Dim mvarTramaEscritura1(2) As Byte
                mvarTramaEscritura1(0) = mvarControlLED
                mvarTramaEscritura1(1) = mvarNumPwm
                mvarTramaEscritura1(2) = mvarVersionFotodiodo

                Dim mvarTramaEscritura_44 As Byte()
                mvarTramaEscritura_44 = ModControles.MontarTrama_EscrituraDispositivo_General(1, 9, mvarTramaEscritura1, 44)
                ListaTramas.Add(ArrayCopy(mvarTramaEscritura_44))

                '228 Num Instalacion
                Dim mvarConfNumSerieInstalacion_MSB As Integer = CType(fConfiguracion.nudProNumInstalacion.Value, Int64) \ 256
                ' Example: installation 300 gives 300 \ 256 = 1 and 300 Mod 256 = 44.
                Dim mvarConfNumSerieInstalacion_LSB As Integer = fConfiguracion.nudProNumInstalacion.Value Mod 256

                Dim mvarTramaEscritura2(1) As Byte
                mvarTramaEscritura2(0) = mvarConfNumSerieInstalacion_MSB
                mvarTramaEscritura2(1) = mvarConfNumSerieInstalacion_LSB

                Dim mvarTramaEscritura_228 As Byte()
                mvarTramaEscritura_228 = ModControles.MontarTrama_EscrituraDispositivo_General(1, 9, mvarTramaEscritura2, 228)
                ListaTramas.Add(ArrayCopy(mvarTramaEscritura_228))

                '**********************************************************************************************************************************************
                '76 - Potencia Nominal
                mvarTramaEscritura = FloatToBytes(fConfiguracion.nudProPotenciaNominal.Value)
                ' If FloatToBytes returns Nothing, the nominal power frame is just left out. In
                ' blocks 0 and 48 below, the same Nothing abandons the whole method.
                If Not IsNothing(mvarTramaEscritura) Then
                    Dim mvarTramaEscritura3(3) As Byte
                    mvarTramaEscritura3(0) = mvarTramaEscritura(0)
                    mvarTramaEscritura3(1) = mvarTramaEscritura(1)
                    mvarTramaEscritura3(2) = mvarTramaEscritura(2)
                    mvarTramaEscritura3(3) = mvarTramaEscritura(3)

                    Dim mvarTramaEscritura_76 As Byte()
                    mvarTramaEscritura_76 = ModControles.MontarTrama_EscrituraDispositivo_General(1, 9, mvarTramaEscritura3, 76)
                    ListaTramas.Add(ArrayCopy(mvarTramaEscritura_76))
                End If

                ' Only colour indexes 4 and 5 add the sectors frame, placed after block 76 and
                ' before block 0; a Nothing result is left out of the list.
                If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso (fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then
                    Dim mvarTramaSectores() As Byte = MontarTramaEscrituraDispositivo_SECTORES_PRO()
                    If Not IsNothing(mvarTramaSectores) Then
                        ListaTramas.Add(ArrayCopy(mvarTramaSectores))
                    End If

                End If
            End If


            'MONTAR EL SEGUNDO BLOQUE (BLOQUE 0)
            '*********************************************************************************************************************************************
            Dim mvarTramaEscritura4(41) As Byte
            ' Block 0 payload is 42 bytes, indexes 0 to 41, and the fields below fill it exactly
            ' on both types.
            X = -1

            '0
            X += 1
            ' CByte rejects a SelectedIndex of -1, so an empty selection here ends in the Catch.
            mvarTramaEscritura4(X) = CByte(fConfiguracion.cmbConfProPanelesSolares.SelectedIndex)

            '1
            X += 1
            mvarTramaEscritura4(X) = CByte(fConfiguracion.cmbConfProColor.SelectedIndex)

            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                '2
                X += 1
                mvarTramaEscritura4(X) = CByte(fConfiguracion.cmbConfProDivergencia.SelectedIndex)


                '3
                X += 1
                ' On B360 indexes 3 and 4 hold Io maxima high and low, split the same way as Io
                ' minima in block 44.
                mvarTramaEscritura4(X) = CType(fConfiguracion.lblIoMaxima.Text, Int64) \ 256
                '4
                X += 1
                mvarTramaEscritura4(X) = CType(fConfiguracion.lblIoMaxima.Text, Double) Mod 256

                '5
                X += 1
                mvarTramaEscritura4(X) = CByte(IIf(fConfiguracion.chkConfConectorPowerBank.Checked = True, 1, 0))
            Else
                '2
                Dim mvarDivergenciaMF20 As Integer = CInt(CType(CorreccionDecimal(fConfiguracion.cmbConfProDivergencia.Text), Double) * 10)

                ' MF20 sends divergence in tenths: once CorreccionDecimal has adjusted the text,
                ' 2.5 becomes 25.
                X += 1
                mvarTramaEscritura4(X) = CType(mvarDivergenciaMF20, Byte)

                '3
                X += 1
                mvarTramaEscritura4(X) = CType(fConfiguracion.txtProMF20_lim_termico.Text, Int64) \ 256
                '4
                X += 1
                mvarTramaEscritura4(X) = CType(fConfiguracion.txtProMF20_lim_termico.Text, Double) Mod 256

                X += 1
                ' Index 5 on MF20 is nudConfProFreg times 100, so 0.5 gives 50; anything above
                ' 2.55 overflows CByte. On B360 the same index holds the power bank flag.
                mvarTramaEscritura4(X) = CByte(fConfiguracion.nudConfProFreg.Value * 100)
            End If

            '6
            X += 1
            ' Indexes 6 onward are shared by both types, except index 7 and indexes 32 to 37.
            mvarTramaEscritura4(X) = Convert.ToByte(fConfiguracion.nudProTimeoutEfemerides.Value)

            '7
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                '7 MF20 NIVEL AGUA
                X += 1
                ' Index 7 carries the water level on MF20 and the IrDA wake-up value on every
                ' other type.
                mvarTramaEscritura4(X) = Convert.ToByte(fConfiguracion.nudConfNivel.Value)
            Else
                X += 1
                mvarTramaEscritura4(X) = Convert.ToByte(fConfiguracion.nudProIrdaWakeUpMando.Value)
            End If

            X += 1
            mvarTramaEscritura4(X) = Convert.ToByte(fConfiguracion.nudProMinutosSleepGps.Value)

            X += 1
            mvarTramaEscritura4(X) = Convert.ToByte(fConfiguracion.nudProMinutosWakeUpGps.Value)

            X += 1
            mvarTramaEscritura4(X) = Convert.ToByte(fConfiguracion.nudProMinSatelitesSincroGps.Value)

            X += 1
            ' GPS quality goes in tenths, e.g. 1.5 becomes 15. Indexes 8 to 11 hold the GPS sleep,
            ' wake, satellite and quality bytes.
            mvarTramaEscritura4(X) = Convert.ToByte(fConfiguracion.nudProCalidadMinGps.Value * 10)

            '14 llena hasta 15
            X += 1
            ' The fields before this fill indexes 0 to 11, so the displacement pair lands at 12
            ' and 13 and auto sleep at 14 and 15.
            mvarTramaEscritura4(X) = CType(fConfiguracion.nudProMaxDesplazamientoMetros.Value, Int64) \ 256
            X += 1
            mvarTramaEscritura4(X) = fConfiguracion.nudProMaxDesplazamientoMetros.Value Mod 256

            '16 llena hasta 17
            X += 1
            mvarTramaEscritura4(X) = CType(fConfiguracion.nudProTiempoAutoSleep.Value, Int64) \ 256
            X += 1
            mvarTramaEscritura4(X) = fConfiguracion.nudProTiempoAutoSleep.Value Mod 256

            Dim mvarTramaEscritura_Auxi As Byte()
            Dim mvarConfAlarmaBateriaOFF As Single = 0

            '18 llena hasta 21
            mvarConfAlarmaBateriaOFF = Convert.ToSingle(fConfiguracion.nudProAlarmaBateriaOFF.Value)

            ' The OFF and ON battery alarms take four bytes each, at 16 to 19 and 20 to 23. A
            ' Nothing from FloatToBytes discards every frame built so far.
            mvarTramaEscritura_Auxi = FloatToBytes(mvarConfAlarmaBateriaOFF)
            If Not IsNothing(mvarTramaEscritura_Auxi) Then
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(0)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(1)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(2)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(3)
            Else
                Return Nothing
            End If

            Dim mvarConfAlarmaBateriaON As Single = 0

            '22 llena hasta 25
            mvarConfAlarmaBateriaON = Convert.ToSingle(fConfiguracion.nudProAlarmaBateriaON.Value)

            mvarTramaEscritura_Auxi = FloatToBytes(mvarConfAlarmaBateriaON)
            If Not IsNothing(mvarTramaEscritura_Auxi) Then
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(0)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(1)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(2)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(3)
            Else
                Return Nothing
            End If

            '26 - CAMBIO PROTOCOLO 1.7 - CORRECCIÓN
            Dim mvarConfNsBaliza As Byte() = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtProNsBaliza.Text)

            ' ReDim Preserve forces exactly 8 bytes: a shorter serial is padded with zero bytes
            ' and a longer one is cut to its first 8 characters. The serial therefore always fills
            ' indexes 24 to 31.
            ReDim Preserve mvarConfNsBaliza(7)

            If Not IsNothing(mvarConfNsBaliza) Then
                For i As Integer = 0 To 7
                    X += 1
                    mvarTramaEscritura4(X) = mvarConfNsBaliza(i)

                Next
            Else
                Return Nothing
            End If

            '34 llena hasta 37
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' Indexes 32 and 33 hold the solar panel alarm pair on B360 and the Bluetooth and
                ' GPS enable flags on MF20.
                X += 1
                mvarTramaEscritura4(X) = CType(fConfiguracion.nudProAlPanelSolar.Value, Int64) \ 256
                X += 1
                mvarTramaEscritura4(X) = fConfiguracion.nudProAlPanelSolar.Value Mod 256
            Else
                X += 1
                mvarTramaEscritura4(X) = CByte(IIf(fConfiguracion.chkMF20_ActivadoBT.Checked = True, 1, 0))
                X += 1
                mvarTramaEscritura4(X) = CByte(IIf(fConfiguracion.chkMF20_ActivadoGPS.Checked = True, 1, 0))
            End If

            '38 llena hasta 41
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' Indexes 34 to 37 hold a float on B360. MF20 instead sends the Io maxima text
                ' there as a 32-bit unsigned value.
                mvarTramaEscritura_Auxi = FloatToBytes(fConfiguracion.nudProPanelSolarActivado.Value)
                If Not IsNothing(mvarTramaEscritura_Auxi) Then
                    X += 1
                    mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(0)
                    X += 1
                    mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(1)
                    X += 1
                    mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(2)
                    X += 1
                    mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(3)
                Else
                    Return Nothing
                End If
            Else
                mvarTramaEscritura_Auxi = Uint32ToBytes(fConfiguracion.lblIoMaxima.Text)
                If Not IsNothing(mvarTramaEscritura_Auxi) Then
                    X += 1
                    mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(0)
                    X += 1
                    mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(1)
                    X += 1
                    mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(2)
                    X += 1
                    mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(3)
                Else
                    Return Nothing
                End If
            End If

            ' The panel-off float fills 38 to 41, so X ends at 41, matching the 42-byte array.
            ' Adding a field means enlarging the array, or the extra store throws and ends in the
            ' Catch.
            mvarTramaEscritura_Auxi = FloatToBytes(fConfiguracion.nudProPanelSolarDesactivado.Value)
            If Not IsNothing(mvarTramaEscritura_Auxi) Then
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(0)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(1)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(2)
                X += 1
                mvarTramaEscritura4(X) = mvarTramaEscritura_Auxi(3)
            Else
                Return Nothing
            End If

            ' Revision_Size_Trama receives the finished payload and the last index written, plus a
            ' number that differs per block (25 here; 14, 13 and 18 below).
            Revision_Size_Trama(mvarTramaEscritura4, X, 25)

            Dim mvarTramaEscritura_48 As Byte()
            ' Block 0 and the later common blocks pass 1 as the second argument, while blocks 44,
            ' 76 and 228 pass 9.
            mvarTramaEscritura_48 = MontarTrama_EscrituraDispositivo_General(1, 1, mvarTramaEscritura4, 0)
            ListaTramas.Add(ArrayCopy(mvarTramaEscritura_48))

            '*********************************************************************************************************************************************
            'MONTAR EL TERCER BLOQUE (BLOQUE 48)

            'ACTUALIZACION DE MF20 PANEL SOLAR
            Dim mvarTramaEscritura6(26) As Byte
            ' Block 48 payload is 27 bytes, indexes 0 to 26.
            X = -1

            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' On MF20 these controls are overwritten before being read. MF20 therefore always
                ' sends 1 for orientation, 0 for Vmpp and 0.8 for the ageing factor, and the
                ' screen shows those values afterwards. lblProPotenciaSolar is reset but not read
                ' on MF20, since MF20 fills bytes 0 to 3 from Io minima.
                fConfiguracion.lblProPotenciaSolar.Text = 0
                fConfiguracion.lblProOrientacion.Text = 1
                fConfiguracion.lblProVmpp.Text = 0
                fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(0.8)
            End If

            '0 - 3 PANEL SOLAR (Pros) LEMA (Pico)
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ' Bytes 0 to 3 are written only for B360 (solar power float) and MF20 (Io minima
                ' as a 32-bit unsigned value).
                mvarTramaEscritura_Auxi = FloatToBytes(fConfiguracion.lblProPotenciaSolar.Text)
                If Not IsNothing(mvarTramaEscritura_Auxi) Then
                    X += 1
                    mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(0)
                    X += 1
                    mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(1)
                    X += 1
                    mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(2)
                    X += 1
                    mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(3)
                Else
                    Return Nothing
                End If

            Else
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    mvarTramaEscritura_Auxi = Uint32ToBytes(fConfiguracion.lblIoMinima.Text)
                    If Not IsNothing(mvarTramaEscritura_Auxi) Then
                        X += 1
                        mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(0)
                        X += 1
                        mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(1)
                        X += 1
                        mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(2)
                        X += 1
                        mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(3)
                    Else
                        Return Nothing
                    End If
                End If
            End If


            '4 - 7 PANEL SOLAR (Pros) LEMA (Volts)
            mvarTramaEscritura_Auxi = FloatToBytes(fConfiguracion.lblProOrientacion.Text)
            ' Orientation, Vmpp, tension, LED power and ageing factor follow in four-byte slots at
            ' 4, 8, 12, 16 and 20.
            If Not IsNothing(mvarTramaEscritura_Auxi) Then
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(0)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(1)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(2)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(3)
            Else
                Return Nothing
            End If


            '8 - 11 PANEL SOLAR (Pros) LEMA (Ah)
            mvarTramaEscritura_Auxi = FloatToBytes(fConfiguracion.lblProVmpp.Text)
            If Not IsNothing(mvarTramaEscritura_Auxi) Then
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(0)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(1)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(2)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(3)
            Else
                Return Nothing
            End If

            'No existe el apartado 12 - 15
            If IsNumeric(fConfiguracion.lblProTensionBaliza.Text) Then
                ' Tension is sent only when the label holds a number.
                mvarTramaEscritura_Auxi = FloatToBytes(fConfiguracion.lblProTensionBaliza.Text)
                If Not IsNothing(mvarTramaEscritura_Auxi) Then
                    X += 1
                    mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(0)
                    X += 1
                    mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(1)
                    X += 1
                    mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(2)
                    X += 1
                    mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(3)
                Else
                    Return Nothing
                End If
            Else
                ' Skipping four positions leaves bytes 12 to 15 at zero, because the array was
                ' just created, and keeps the later fields at their fixed offsets.
                X += 4
            End If

            '16 - 19
            mvarTramaEscritura_Auxi = FloatToBytes(fConfiguracion.lblProPotenciaLed.Text)
            If Not IsNothing(mvarTramaEscritura_Auxi) Then
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(0)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(1)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(2)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(3)
            Else
                Return Nothing
            End If

            'SON DOS LEMAS JUNTOS
            '20 - 23
            mvarTramaEscritura_Auxi = FloatToBytes(fConfiguracion.nudProFenvejecimiento.Text)
            If Not IsNothing(mvarTramaEscritura_Auxi) Then
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(0)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(1)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(2)
                X += 1
                mvarTramaEscritura6(X) = mvarTramaEscritura_Auxi(3)
            Else
                Return Nothing
            End If

            'No existe el apartado 24

            '25
            X += 1
            ' Index 24 holds the LED hardware selection; a SelectedIndex of -1 cannot be stored in
            ' the Byte and ends in the Catch.
            mvarTramaEscritura6(X) = fConfiguracion.cmbConfProHwLed.SelectedIndex

            X += 1
            ' Fpwm is sent times 100, high byte first. For example 5 gives 500, which is sent as 1
            ' and 244.
            mvarTramaEscritura6(X) = (fConfiguracion.nudConfProFpwm.Value * 100) \ 256
            X += 1
            ' Mod binds more loosely than *, so this is (Value * 100) Mod 256, the low byte of the
            ' same product used above.
            mvarTramaEscritura6(X) = fConfiguracion.nudConfProFpwm.Value * 100 Mod 256


            ' X is 26 here, the last index of the 27-byte payload.
            Revision_Size_Trama(mvarTramaEscritura6, X, 14)

            Dim mvarTramaEscritura_0 As Byte()
            mvarTramaEscritura_0 = MontarTrama_EscrituraDispositivo_General(1, 1, mvarTramaEscritura6, 48)
            ListaTramas.Add(ArrayCopy(mvarTramaEscritura_0))

            '*********************************************************************************************************************************************
            'MONTAR PART NUMBER (20 BYTES)
            Dim mvarTramaEscritura_7(19) As Byte
            X = -1

            mvarConfNsBaliza = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtProPartNumber.Text)

            ' The part number is padded with zero bytes or cut to exactly 20 bytes, the same way
            ' as the 8-byte serial, and goes to address 260.
            ReDim Preserve mvarConfNsBaliza(19)

            If Not IsNothing(mvarConfNsBaliza) Then
                For i As Integer = 0 To 19
                    X += 1
                    mvarTramaEscritura_7(X) = mvarConfNsBaliza(i)
                Next
            Else
                Return Nothing
            End If

            Revision_Size_Trama(mvarTramaEscritura_7, X, 13)

            Dim mvarTramaEscritura_PART_NUMBER As Byte()
            mvarTramaEscritura_PART_NUMBER = MontarTrama_EscrituraDispositivo_General(1, 1, mvarTramaEscritura_7, 260)
            ListaTramas.Add(ArrayCopy(mvarTramaEscritura_PART_NUMBER))

            '*********************************************************************************************************************************************
            '*********************************************************************************************************************************************
            'Montar Tipo Panel
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                Dim mvarTramaEscritura_360_ As Byte() = New Byte(19) {}
                X = -1

                ' MF20 only: the text of the selected panel item becomes 20 bytes, handled like
                ' the part number.
                mvarConfNsBaliza = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.cmbConfProPanelesSolares.SelectedItem)

                ReDim Preserve mvarConfNsBaliza(19)

                If Not IsNothing(mvarConfNsBaliza) Then
                    For i As Integer = 0 To 19
                        X += 1
                        mvarTramaEscritura_360_(X) = mvarConfNsBaliza(i)
                    Next
                Else
                    Return Nothing
                End If

                Revision_Size_Trama(mvarTramaEscritura_360_, X, 18)

                Dim mvarTramaEscritura_PART_NUMBER_360 As Byte()
                ' Block 20993 is the final frame for MF20; B360 lists end with the part number.
                mvarTramaEscritura_PART_NUMBER_360 = MontarTrama_EscrituraDispositivo_General(1, 1, mvarTramaEscritura_360_, 20993)
                ListaTramas.Add(ArrayCopy(mvarTramaEscritura_PART_NUMBER_360))
            End If

            ' The list holds the type-specific frames, then the optional sectors frame, block 0,
            ' block 48, the part number and, on MF20, the panel type.
            Return ListaTramas

        Catch ex As Exception
            ' Any exception, including the byte overflows and failed text conversions above, shows
            ' translated message 554 as a critical box. It then returns Nothing, so no partially
            ' built list reaches the caller.
            MsgBoxOni(mvarCadenaTraduccion(554), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

#End Region

End Module
