' Builds the byte frames that request data from a connected beacon, and decides whether to warn
' that the beacon firmware may not support the selected remote-control peripheral.
' MontarGrupoTramas_LecturaDispositivo chooses a fixed sequence of reads from the read subcommand,
' the peripheral and the beacon type. MontarTrama_SolicitudGeneral builds each read as a 13-byte
' frame, and ArrayCopy stores a copy of it in the list. When mvarConectadoxRADIO is set,
' Generar_Trama_Radio wraps every frame in a radio header carrying the station number.
' AvisoTelecontrol_SegunFirmware compares mvarFirmwareBaliza with per-peripheral thresholds and
' shows a message, and the user can cancel only when writing.
Imports Syncfusion.Windows.Forms.Tools.ListViewGrouping
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms

Partial Module ModControles
    ''' <summary>
    ''' Returns the read frames for one request, in the order they are added. Each frame is
    ''' MontarTrama_SolicitudGeneral(LECTURA, subcommand byte, start position, length). Any
    ''' exception makes the whole method return Nothing instead of a partial list.
    ''' </summary>
    Public Function MontarGrupoTramas_LecturaDispositivo(SubComando As ModConstantes.SUBCOMANDO_LECTURA, Periferico_B360 As ModConstantes.CTE_TELEMANDO) As List(Of Byte())
        Try
            Dim ListTramasBytes As New List(Of Byte())
            Dim TramaBytes As Byte()
            Dim PosIni As Integer = 0
            ' And evaluates both sides. This branch handles a configuration read with no
            ' peripheral selected, and its first frame depends on the beacon type.
            If SubComando = ModConstantes.SUBCOMANDO_LECTURA.CONFIGURACION And Periferico_B360 = ModConstantes.CTE_TELEMANDO.NINGUNO Then
                'Direccion de baliza
                If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                    ' The first read is one byte: at &HFFFC for B360 beacons and at &H4B82 for
                    ' every other type.
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &HFFFC, 1)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                Else
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H4B82, 1)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                End If

                ' The first three blocks are contiguous. &H0 plus 101 bytes ends at 100, &H65 is
                ' 101, and 101 plus 97 gives 198, which is &HC6. Together they cover positions 0
                ' to 229.
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H0, 101)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H65, 97)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &HC6, 32)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &HDD, 25)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &HFF, 30)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                ' 65510 is written in decimal and equals &HFFE6, so this block lies just below the
                ' &HFFFC byte read for B360.
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, 65510, 5)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H17C, 3)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                ' A nonzero subcommand with position 0 and length 0 asks for that subcommand's
                ' data block. Subcommands 15 and 16 are requested for every beacon type here.
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 15, 0, 0)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 16, 0, 0)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                ' MF20 adds subcommand 17 and five memory blocks, B360 adds one 9-byte block at
                ' &H51CF, and any other beacon type adds nothing more.
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 17, 0, 0)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H4F55, 84)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H5215, 36)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H527F, 36)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H5243, 30)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H52AD, 9)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                Else
                    If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H51CF, 9)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    End If
                End If
                Return ListTramasBytes
            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.CONFIGURACION And CInt(Periferico_B360) <> 0 Then
                If Periferico_B360 = ModConstantes.CTE_TELEMANDO.AIS Then
                    'Estado modulo
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H4B80, 6)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 10, 0, 0)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    'Configuracion
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H4BA0, 12)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H4BB4, 48)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    'Numero de la estacion GPS
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H8B, 3)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                ElseIf Periferico_B360 = ModConstantes.CTE_TELEMANDO.IRIDIUM Then

                    'Configuracion
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H4BB4, 48)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    'Numero de la estacion GPS
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H8B, 3)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H4B8D, 39)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    'Estado modulo
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 11, 0, 0)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                ElseIf Periferico_B360 = ModConstantes.CTE_TELEMANDO.G4_IOT Then

                    ' G4_IOT blocks all use subcommand 23. The 1-byte read at &H5055 ends exactly
                    ' where the 64-byte read at &H5056 starts.
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H4B8D, 93)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H4FA9, 48)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H4FED, 32)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H5021, 32)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H5055, 1)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H5056, 64)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H50AA, 34)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H50E0, 32)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H5114, 28)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H5130, 100)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 23, &H51A8, 19)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    'Numero de la estacion GPS
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H8B, 3)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    'Estado modulo
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 11, 0, 0)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                ElseIf Periferico_B360 = ModConstantes.CTE_TELEMANDO.GSM Or Periferico_B360 = ModConstantes.CTE_TELEMANDO.G4 Then
                    '9 trama si es GSM
                    'Configuracion
                    For i As Integer = 0 To 7
                        ' Eight back-to-back 124-byte reads: i = 0 starts at &H4B8D (19341), and i
                        ' = 7 starts at 19341 + 868 = 20209. Together they cover 992 bytes. With
                        ' the GPS station read this gives 9 frames for GSM, and G4 adds the status
                        ' read for 10.
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 12, &H4B8D + i * 124, 124)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    Next
                    'Numero de la estacion GPS
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H8B, 3)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    If Periferico_B360 = ModConstantes.CTE_TELEMANDO.G4 Then
                        'Estado modulo
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 11, 0, 0)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    End If

                ElseIf Periferico_B360 = ModConstantes.CTE_TELEMANDO.RADIO Then

                    'Solicita configuración general de radio
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H8B, 3)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))

                    ' Radio configuration reads use subcommand 13, and the module status uses
                    ' subcommand 14.
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 13, &H4B8D, 1)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 13, &H4BA0, 14)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 13, &H4BB4, 52)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 13, &H4F40, 5)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    'Estado modulo
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 14, 0, 0)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                ElseIf Periferico_B360 = ModConstantes.CTE_TELEMANDO.MODBUS Then
                    ' MODBUS reads use subcommand 40, but the blocks differ by beacon type. A B360
                    ' also reads the GPS station number first.
                    If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                        'Numero de la estacion GPS
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H8B, 3)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))

                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 40, &H4BA0, 14)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 40, &H4BB4, 52)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 40, &H4F45, 4)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        ' Lectura de parametros MODBUS
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 40, &H4BAC, 26)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 40, &H4B8F, 18)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))

                        ' AndAlso makes the comparison run only when the firmware value is
                        ' numeric. For example, 2.04 adds no subcommand 18 frame, while 2.05 adds
                        ' it.
                        If IsNumeric(mvarFirmwareBaliza) AndAlso mvarFirmwareBaliza >= 2.05 Then

                            TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 18, 0, 0)
                            ListTramasBytes.Add(ArrayCopy(TramaBytes))
                        End If
                    End If

                ElseIf Periferico_B360 = ModConstantes.CTE_TELEMANDO.IR Then
                    ' The IR peripheral produces a frame only on MF20 beacons. On other types the
                    ' list stays empty.
                    If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                        TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 50, &H4BA1, 3)
                        ListTramasBytes.Add(ArrayCopy(TramaBytes))
                    End If
                End If
                Return ListTramasBytes
            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.ESTADO_AIS And Periferico_B360 = ModConstantes.CTE_TELEMANDO.NINGUNO Then
                'Estado ais
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 10, 0, 0)
                ' This uses subcommand 10, the same status request that the AIS configuration
                ' branch sends after its first block.
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                Return ListTramasBytes
            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.RITMOS Then
                'Ritmos
                Dim numElementosLeer As Integer = 256
                ' The default 256 is the last slot index. A table version above 1 limits it to the
                ' row count plus the 6 personal slots, capped at 256.
                If fRitmos.mvarVersionTablaRitmos > 1 Then
                    numElementosLeer = Math.Min(fRitmos.mvarNumFilasTablaRitmos + 6, 256)
                End If

                ' Slot i starts at &H180 + (i - 1) * 72. Slot 7 is at 384 + 432 = 816, and slot
                ' 256 at 18744. If the row count is 0, numElementosLeer is 6, so the loop does not
                ' run and the list is empty.
                For i As Integer = 7 To numElementosLeer
                    PosIni = &H180 + (i - 1) * 72
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 7, PosIni, 72)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                Next
                Return ListTramasBytes
            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.RITMOS_PERSONALES Then
                'Ritmos personalizados
                For i As Integer = 1 To 6
                    ' The personal slots 1 to 6 use the same address formula as the standard ones,
                    ' at 384, 456, … 744, but with subcommand 6 instead of 7.
                    PosIni = &H180 + (i - 1) * 72
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 6, PosIni, 72)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                Next
                Return ListTramasBytes
            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.VERSION_TABLA_RITMOS Then
                'Version tabla de ritmos
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 8, &H17F, 1)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))

                ' 18816 equals 384 + 256 * 72, the address right after the last 72-byte slot that
                ' the RITMOS branch can read.
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 24, &H4980, 4)   '4980=18816
                ListTramasBytes.Add(ArrayCopy(TramaBytes))

                Return ListTramasBytes

            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.NOTA_PRO Then
                'Nota PRO
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, 280, 100)
                ' Reads 100 bytes from position 280 (decimal), so they end at 379, just before the
                ' &H17C block read in the configuration branch.
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                Return ListTramasBytes
            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.TIPO_BATERIA Then
                'Mirar que baliza es  
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &HFFFC, 1)
                ' Reads the same single byte at &HFFFC that the B360 configuration sequence reads
                ' first.
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                Return ListTramasBytes

            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.PARAM_TEST Then
                'test
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, SubComando, 0, 0)
                ' The SubComando enum value itself is sent as the subcommand byte, followed by a
                ' one-byte read at &H6E. MF20 beacons add subcommand 17.
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, &H6E, 1)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 17, 0, 0)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                End If

                Return ListTramasBytes

            ElseIf SubComando = ModConstantes.SUBCOMANDO_LECTURA.ESTADO_EXTRAS Then
                ' As in PARAM_TEST, the enum value is the subcommand byte, and MF20 beacons also
                ' get subcommand 17.
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, SubComando, 0, 0)
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                    TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 17, 0, 0)
                    ListTramasBytes.Add(ArrayCopy(TramaBytes))
                End If

                Return ListTramasBytes

            Else
                'El resto
                TramaBytes = MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, SubComando, 0, 0)
                ' Any other subcommand becomes a single frame whose subcommand byte is its enum
                ' value, with position and length 0.
                ListTramasBytes.Add(ArrayCopy(TramaBytes))
                Return ListTramasBytes
            End If

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns False only when writing and the user answers No to the warning. Every other path,
    ''' including exceptions, returns True. The check uses the beacon type and the telecontrol port
    ''' combo index.
    ''' </summary>
    Public Function AvisoTelecontrol_SegunFirmware(EsLectura As Boolean) As Boolean
        Try
            Dim fw As Decimal = 0
            If IsNumeric(fInformacion.lblInfoVersionFirmware.Text) Then
                fw = CorreccionDecimal(fInformacion.lblInfoVersionFirmware.Text)
            End If
            ' The comparisons below use mvarFirmwareBaliza, whatever value was taken from the
            ' information label.
            fw = mvarFirmwareBaliza

            ' A firmware value of 0 skips every check and allows the operation with no message.
            If fw = 0 Then Return True

            Dim msg As String = ""
            ' Only beacon types 1 and 4 are checked. Any other type leaves msg empty and returns
            ' True.
            Select Case mvarTipoBaliza
                Case 1
                    ' For type 1, each combo index has a minimum firmware, and below it msg names
                    ' the peripheral. Indexes 0 and 8, and any index not listed, give no message.
                    Select Case fComunicacion.cmbComPuertoTelemando.SelectedIndex
                        Case 8
                            Exit Select
                        Case 0
                            msg = ""
                        Case 1
                            If fw >= 8 Then Exit Select Else msg = "AIS"
                        Case 3
                            If fw >= 9 Then Exit Select Else msg = "Iridium"
                        Case 2
                            If fw >= 10 Then Exit Select Else msg = "GSM"
                        Case 4
                            If fw >= 11 Then Exit Select Else msg = "Radio"
                        Case 5
                            If fw >= 14 Then Exit Select Else msg = "4G"
                        Case 6
                            ' fw is a Decimal compared with 17.4. For example, 17.3 gives "4G
                            ' IOT", while 17.4 passes.
                            If fw >= 17.4 Then Exit Select Else msg = "4G IOT"
                        Case 7
                            If fw >= 16.2 Then Exit Select Else msg = "Modbus"
                    End Select
                Case 4
                    Select Case fComunicacion.cmbComPuertoTelemando.SelectedIndex
                        Case 0
                            msg = ""
                        Case 1  'AIS
                            ' For type 4, a warning is raised when fw is below the threshold, or
                            ' when mvarDefinePermite is set and the permit flag for that
                            ' peripheral is False.
                            If Not (fw < 6 Or (mvarDefinePermite AndAlso mvarDefinePermiteAIS = False)) Then
                                Exit Select
                            Else
                                msg = "AIS"
                            End If

                        Case 3  'Iridium
                            If Not (fw < 3.0 Or (mvarDefinePermite AndAlso mvarDefinePermiteIRIDIUM = False)) Then
                                Exit Select
                            Else
                                msg = "Iridium"
                            End If

                        Case 2  'GSM
                            ' GSM on type 4 needs fw of at least 1000, so any lower nonzero
                            ' firmware warns.
                            If fw >= 1000 Then Exit Select Else msg = "GSM"
                        Case 4  'Radio
                            ' Radio warns for fw below 1000, or when the radio permit flag is off
                            ' under mvarDefinePermite.
                            If fw < 1000 Or (mvarDefinePermite AndAlso mvarDefinePermiteRADIO = False) Then
                                msg = "Radio"
                            End If

                        Case 5
                            If Not (fw < 7.0 Or (mvarDefinePermite AndAlso mvarDefinePermiteGSM_4G = False)) Then
                                Exit Select
                            Else
                                msg = "4G"
                            End If

                        Case 6
                            If Not (fw < 5.0 Or (mvarDefinePermite AndAlso mvarDefinePermiteIOT = False)) Then
                                Exit Select
                            Else
                                msg = "4G IOT"
                            End If

                        ' Index 7 is checked against the LAN permit flag and puts "LAN" into the
                        ' message.
                        Case 7  ' Modbus
                            If Not (fw < 2 Or (mvarDefinePermite AndAlso mvarDefinePermiteLAN = False)) Then
                                Exit Select
                            Else
                                msg = "LAN"
                            End If

                        Case 8
                            ' fw is nonzero at this point, so IR warns only for a negative fw or
                            ' when the IR permit flag is off under mvarDefinePermite.
                            If fw < 0 Or (mvarDefinePermite AndAlso mvarDefinePermiteIR = False) Then
                                msg = "IR"
                            End If
                    End Select
            End Select

            If msg <> "" Then
                ' Translated text 831 contains the word "Modbus", which is replaced by the
                ' peripheral name chosen above.
                msg = mvarCadenaTraduccion(831).Replace("Modbus", msg)
                'Si estamos escribiendo
                If EsLectura = False Then
                    ' When writing, text 968 is appended and a Yes/No question is shown; the
                    ' result follows the answer.
                    msg &= vbNewLine & vbNewLine & mvarCadenaTraduccion(968)
                    If MsgBoxOni(msg, MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    ' When reading, the warning is only informative: True is returned whichever
                    ' button is pressed.
                    MsgBoxOni(msg, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Return True
                End If
            Else
                Return True
            End If


        Catch ex As Exception
            ' Any error, such as a form control not being available, lets the operation go ahead.
            Return True
        End Try

    End Function
    ''' <summary>
    ''' Builds one 13-byte request: '@', three header bytes, the value 13, command, subcommand, a
    ''' 3-byte position and a 1-byte length. Bytes 11 and 12 are never assigned here. Any conversion
    ''' or call failure returns Nothing.
    ''' </summary>
    Public Function MontarTrama_SolicitudGeneral(Comando As ModConstantes.COMANDO, Subcomando As Integer, PosIni As Integer, Longitud As Integer) As Byte()
        Try
            Dim Trama(12) As Byte
            Trama(0) = 64
            ' Bytes 1 to 3 are elements 1 to 3 of mvarCabeceraTramaRespuesta, converted with Asc.
            Trama(1) = Asc(mvarCabeceraTramaRespuesta(1))
            Trama(2) = Asc(mvarCabeceraTramaRespuesta(2))
            Trama(3) = Asc(mvarCabeceraTramaRespuesta(3))
            ' 13 equals the number of bytes in Trama.
            Trama(4) = 13
            Trama(5) = Comando
            ' Comando and Subcomando are narrowed to Byte, so a value above 255 throws
            ' OverflowException, and the method then returns Nothing.
            Trama(6) = Subcomando
            ' Only elements 2, 1 and 0 of the Uint32ToBytes result are sent, in that order, so the
            ' position is limited to three bytes.
            Dim aux() As Byte = Uint32ToBytes(PosIni)
            Trama(7) = aux(2)
            Trama(8) = aux(1)
            Trama(9) = aux(0)
            ' Longitud must fit in one byte. The largest length used in this module is 124.
            Trama(10) = Longitud

            ' CalcularCRC16 receives Trama.Length - 3, which is 10, and True. It runs before any
            ' radio wrapping, so the inner frame gets its own CRC step.
            CalcularCRC16(Trama, Trama.Length - 3, True)

            If mvarConectadoxRADIO Then
                ' The wrapped frame replaces the 13-byte one, so callers receive the longer radio
                ' frame.
                Trama = Generar_Trama_Radio(Trama)
            End If

            Return Trama


        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Prepends '@', 'R', '3', '6' and the station number, appends two zero bytes, then runs
    ''' CalcularCRC16 over the result. For a 13-byte input, the result is 5 + 13 + 2 = 20 bytes, and
    ''' the count passed is 17.
    ''' </summary>
    Public Function Generar_Trama_Radio(TramaIn() As Byte) As Byte()
        Try
            Dim RTrama(4) As Byte
            'Cabecera + Numero Estacion a telecontrolar
            RTrama(0) = 64      '@
            RTrama(1) = 82      'R
            RTrama(2) = 51      '3
            RTrama(3) = 54      '6
            ' Convert.ToByte throws for station values outside 0 to 255. The catch then returns
            ' TramaIn without any radio header.
            RTrama(4) = Convert.ToByte(frmMain.nudMainRadioNumEstacion.Value)

            ' When TramaIn is Nothing, only the header and the two trailing bytes remain, which
            ' makes 7 bytes.
            If Not IsNothing(TramaIn) Then
                RTrama = RTrama.Concat(TramaIn).ToArray
            End If

            Dim aux(1) As Byte
            RTrama = RTrama.Concat(aux).ToArray
            CalcularCRC16(RTrama, RTrama.Length - 3, True)

            Return RTrama

        Catch ex As Exception
            Return TramaIn
        End Try
    End Function

    ''' <summary>
    ''' Returns a new array with the same bytes, so each list entry holds its own buffer. A Nothing
    ''' input throws on Length, and Nothing is returned, so a frame that failed to build shows up as
    ''' a Nothing entry in the list.
    ''' </summary>
    Public Function ArrayCopy(tramaIn() As Byte) As Byte()
        Try
            Dim TramaSalida(tramaIn.Length - 1) As Byte
            Array.Copy(tramaIn, TramaSalida, tramaIn.Length)
            Return TramaSalida
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Module
