' Builds the byte payloads that are written to a beacon device: the name, photocell, communication
' and extra Bluetooth settings, the Iridium peripheral and GPS. Each Exportar_Trama_* method reads
' the current values from one settings form, writes them one byte at a time into a fixed-size
' array using the running index cont, and checks the final index with Revision_Size_Trama. It then
' hands the array to MontarTrama_EscrituraDispositivo_General and returns what that call builds.
' Several layouts depend on the shared fields mvarTipoBaliza, mvarFirmwareBaliza and
' mvarModoUsuario. Any exception is shown through MsgBoxOni with a numbered "SBD Error" text, and
' the method returns Nothing.
Imports CapaDatos

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Packs the beacon name typed in fInformacion into a fixed 15-byte payload, so shorter names
    ''' are zero-padded and longer ones are cut to 15 bytes.
    ''' </summary>
    Private Function Exportar_Trama_NombreBaliza() As Byte()

        Try

            Dim Size As Integer = 15
            Dim cont As Integer = -1    'Indica el numero de Bytes en la trama
            Dim Trama(Size - 1) As Byte

            ' ASCII encoding turns each non-ASCII character into "?" (63); for example "AB" gives
            ' 65, 66.
            Dim vBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(fInformacion.txtInfoNombre.Text)
            ' Resizing to 15 elements truncates a long name or pads a short one with zero bytes,
            ' so the loop below always has 15 bytes to copy.
            ReDim Preserve vBytes(14)
            If Not IsNothing(vBytes) Then
                For k As Integer = 0 To 14
                    cont = cont + 1
                    Trama(cont) = vBytes(k)
                Next k
            Else
                Return Nothing
            End If

            ' cont is the index of the last byte written (14 here), not a count.
            Revision_Size_Trama(Trama, cont, 3)       'Revision del size calculado con el de la definicion de la trama escritura
            Exportar_Trama_NombreBaliza = MontarTrama_EscrituraDispositivo_General(1, 0, Trama, 230)

        Catch ex As Exception

            ' Any failure, including a sizing failure raised from the calls above, ends here and
            ' returns Nothing instead of a payload.
            MsgBoxOni("SBD Error 4: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try

    End Function
    ''' <summary>
    ''' Builds the photocell payload, which has two layouts: 20 bytes for MF20 beacons and 12 bytes
    ''' for every other model.
    ''' </summary>
    Private Function Exportar_Trama_Fotocelula() As Byte()

        Try

            Dim Size As Integer = 12

            If mvarTipoBaliza = TIPO_MODELO.MF20 Then Size = 20
            Dim cont As Integer = -1    'Indica el numero de Bytes en la trama
            Dim Trama(Size - 1) As Byte

            If mvarTipoBaliza = TIPO_MODELO.MF20 Then
                cont = cont + 1
                Trama(cont) = fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex
                cont = cont + 1
                Trama(cont) = IIf(fFotocelula.chkMF20_Standby.Checked, 1, 0)
                ' Byte 2 of the MF20 layout is skipped and stays zero.
                cont = cont + 1
                cont = cont + 1
                ' Numeric-control values are converted implicitly to Byte, so a value above 255
                ' raises an exception that lands in the Catch below.
                Trama(cont) = fFotocelula.nudFotoRetardoFotocelula.Value

                cont = cont + 1
                Trama(cont) = IIf(fFotocelula.chkFotoHibernacion.Checked, 1, 0)

                cont = cont + 1
                ' Hibernation start and end are stored as month and day only, one byte each, in
                ' bytes 5 to 8.
                Trama(cont) = fFotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Month

                cont = cont + 1
                Trama(cont) = fFotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Day

                cont = cont + 1
                Trama(cont) = fFotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Month
                cont = cont + 1
                Trama(cont) = fFotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Day
                cont = cont + 1

                Trama(cont) = fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex
                cont = cont + 1
                Trama(cont) = fFotocelula.nudFotoOffsetSeguridad.Value
                cont = cont + 1
                Trama(cont) = fFotocelula.nudFotoAtenuacion.Value

                ' Sunrise and sunset times are written only when astronomical-clock option index 2
                ' is selected; otherwise their four bytes are left as zeros.
                If mvarTipoBaliza = TIPO_MODELO.MF20 AndAlso fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 2 Then
                    ' Each time is sent as minutes since midnight in two bytes, high byte first,
                    ' e.g. 07:30 gives 450, which is sent as 1 and 194.
                    Dim Minutos As Integer = 0

                    'Programacion Orto
                    Minutos = fFotocelula.dtpFotoMf20_Orto.Value.Value.Hour * 60 + fFotocelula.dtpFotoMf20_Orto.Value.Value.Minute
                    cont = cont + 1
                    Trama(cont) = Minutos \ 256
                    cont = cont + 1
                    Trama(cont) = Minutos Mod 256

                    Minutos = fFotocelula.dtpFotoMf20_Ocaso.Value.Value.Hour * 60 + fFotocelula.dtpFotoMf20_Ocaso.Value.Value.Minute
                    cont = cont + 1
                    Trama(cont) = Minutos \ 256

                    cont = cont + 1
                    Trama(cont) = Minutos Mod 256

                Else
                    ' Skipping four bytes keeps the threshold fields at bytes 16 to 19 whether or
                    ' not the times were written.
                    cont = cont + 4
                End If
                If mvarTipoBaliza = TIPO_MODELO.MF20 Then
                    Dim Dato As Integer
                    ' The night and day lux thresholds go through vLuxToDato and are each stored
                    ' as two bytes, high byte first, filling the array up to index 19.
                    Dato = vLuxToDato(fFotocelula.nudFotoUmbralNoche.Value)

                    cont = cont + 1
                    Trama(cont) = Dato \ 256

                    cont = cont + 1
                    Trama(cont) = Dato Mod 256

                    Dato = vLuxToDato(fFotocelula.nudFotoUmbralDia.Value)

                    cont = cont + 1
                    Trama(cont) = Dato \ 256
                    cont = cont + 1
                    Trama(cont) = Dato Mod 256

                Else
                    cont = cont + 4
                End If
            Else
                ' The non-MF20 layout sends the thresholds as single raw bytes without vLuxToDato,
                ' has no standby byte, and ends at index 11.
                cont = cont + 1
                Trama(cont) = fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex
                cont = cont + 1
                Trama(cont) = fFotocelula.nudFotoUmbralNoche.Value
                cont = cont + 1
                Trama(cont) = fFotocelula.nudFotoUmbralDia.Value
                cont = cont + 1
                Trama(cont) = fFotocelula.nudFotoRetardoFotocelula.Value
                cont = cont + 1
                Trama(cont) = IIf(fFotocelula.chkFotoHibernacion.Checked, 1, 0)

                cont = cont + 1
                Trama(cont) = fFotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Month
                cont = cont + 1
                Trama(cont) = fFotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Day
                cont = cont + 1
                Trama(cont) = fFotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Month
                cont = cont + 1
                Trama(cont) = fFotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Day
                cont = cont + 1

                ' In this layout the astronomical clock is an on/off checkbox rather than the
                ' combo index used for MF20.
                Trama(cont) = IIf(fFotocelula.chkFotoRelojAstronomico.Checked, 1, 0)

                cont = cont + 1
                Trama(cont) = fFotocelula.nudFotoOffsetSeguridad.Value
                cont = cont + 1
                Trama(cont) = fFotocelula.nudFotoAtenuacion.Value
            End If

            ' cont is 19 for MF20 and 11 otherwise, matching the two array sizes.
            Revision_Size_Trama(Trama, cont, 4)       'Revision del size calculado con el de la definicion de la trama escritura
            Exportar_Trama_Fotocelula = MontarTrama_EscrituraDispositivo_General(1, 0, Trama, 81)

        Catch ex As Exception

            MsgBoxOni("SBD Error 5: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try

    End Function
    ''' <summary>
    ''' Builds the 14-byte communication payload: the Bluetooth, IrDA, display, remote-control port
    ''' and Modbus settings.
    ''' </summary>
    Private Function Exportar_Trama_Comunicacion() As Byte()

        Try


            Dim Size As Integer = 14
            Dim cont As Integer = -1    'Indica el numero de Bytes en la trama
            Dim Trama(Size - 1) As Byte

            cont = cont + 1
            Trama(cont) = IIf(fComunicacion.chkComBluetoothActivo.Checked, 1, 0)

            ' A numeric Bluetooth password below 65535 is sent as two bytes, high byte first; for
            ' example "1234" gives 4 and 210.
            If IsNumeric(fComunicacion.txtComBluetoothPass.Text) AndAlso CDbl(fComunicacion.txtComBluetoothPass.Text) < 65535 Then
                cont = cont + 1
                Trama(cont) = CLng(fComunicacion.txtComBluetoothPass.Text) \ 256
                cont = cont + 1
                Trama(cont) = CDbl(fComunicacion.txtComBluetoothPass.Text) Mod 256
            Else
                ' A non-numeric or too-large password is sent as 255, 255 instead.
                cont = cont + 1
                Trama(cont) = 255
                cont = cont + 1
                Trama(cont) = 255
            End If
            cont = cont + 1
            Trama(cont) = fComunicacion.nudComBluetoothTiempoWakeUp.Value
            cont = cont + 1
            Trama(cont) = fComunicacion.nudComBluetoothTiempoSleep.Value

            cont = cont + 1
            ' The IrDA password has no such check, so non-numeric text makes the conversion throw,
            ' and the Catch below handles it.
            Trama(cont) = CLng(fComunicacion.txtComIrdaPass.Text) \ 256
            cont = cont + 1
            Trama(cont) = CDbl(fComunicacion.txtComIrdaPass.Text) Mod 256

            cont = cont + 1
            Trama(cont) = IIf(fComunicacion.chkComDisplayActivo.Checked, 1, 0)

            cont = cont + 1
            ' Combo boxes are sent by SelectedIndex, so the device sees the position in the list,
            ' not the displayed text.
            Trama(cont) = fComunicacion.cmbComDisplayIdioma.SelectedIndex

            cont = cont + 1
            Trama(cont) = fComunicacion.cmbComPuertoTelemando.SelectedIndex

            cont = cont + 1
            Trama(cont) = fComunicacion.nudComIdModbus.Value

            cont = cont + 1
            Trama(cont) = fComunicacion.cmbComModBus_Baudios.SelectedIndex
            cont = cont + 1
            Trama(cont) = fComunicacion.cmbComModBus_Paridad.SelectedIndex
            cont = cont + 1
            Trama(cont) = fComunicacion.cmbComModBus_StopBits.SelectedIndex

            ' All 14 positions (indexes 0 to 13) are filled, so cont ends at 13.
            Revision_Size_Trama(Trama, cont, 5)       'Revision del size calculado con el de la definicion de la trama escritura
            Exportar_Trama_Comunicacion = MontarTrama_EscrituraDispositivo_General(1, 0, Trama, 101)

        Catch ex As Exception

            MsgBoxOni("SBD Error 6: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try

    End Function
    ''' <summary>
    ''' Builds an extra 7-byte Bluetooth payload, but only when the firmware version is numeric and
    ''' new enough for the model. Otherwise it returns Nothing without showing an error.
    ''' </summary>
    Private Function Exportar_Trama_Comunicacion_2() As Byte()

        Try

            'parametros añadidos a partir del firmware
            'MF10-> 1.00
            'MF20-> 8.00
            If (mvarTipoBaliza = TIPO_MODELO.MF20 AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) >= 8) Or (mvarTipoBaliza = TIPO_MODELO.MF10 AndAlso IsNumeric(mvarFirmwareBaliza) AndAlso CDbl(mvarFirmwareBaliza) >= 1000) Then

                ' This payload is built only for MF20 with firmware of at least 8, or MF10 with a
                ' firmware value of at least 1000.
                Dim size As Integer = 7
                Dim cont As Integer = -1  'Indica el numero de Bytes en la trama
                Dim Trama(size - 1) As Byte
                'Potencia Bluetooth
                cont += 1
                Trama(cont) = fComunicacion.cmbComPotenciaBluetooth.SelectedIndex
                'Password Bluetooth
                Dim vBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtComBluetoothPass.Text)
                ' The password is sent here as ASCII text, not as the number used in
                ' Exportar_Trama_Comunicacion. The buffer is resized to 7 elements, but only the
                ' first six bytes are copied, into bytes 1 to 6.
                ReDim Preserve vBytes(6)
                If Not IsNothing(vBytes) Then
                    For k As Integer = 0 To 6 - 1
                        cont += 1
                        Trama(cont) = vBytes(k)
                    Next
                Else
                    Return Nothing
                End If

                ' cont ends at 6: one power byte plus six password bytes.
                Revision_Size_Trama(Trama, cont, 156)       'Revision del size calculado con el de la definicion de la trama escritura

                ' The two models pass different last arguments to the builder; both use 9 as the
                ' second argument.
                If mvarTipoBaliza = TIPO_MODELO.MF20 Then
                    Exportar_Trama_Comunicacion_2 = MontarTrama_EscrituraDispositivo_General(1, 9, Trama, 21165)
                ElseIf mvarTipoBaliza = TIPO_MODELO.MF10 Then
                    Exportar_Trama_Comunicacion_2 = MontarTrama_EscrituraDispositivo_General(1, 9, Trama, 20943)
                End If
            End If

        Catch ex As Exception

            MsgBoxOni("SBD Error 6_2: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try

    End Function
    ''' <summary>
    ''' Builds the peripheral payload. Only PERIFERICOS.IRIDIUM is handled, and any other value
    ''' returns Nothing.
    ''' </summary>
    Private Function Exportar_Trama_Periferico(ByVal PerifericoIn As Integer) As Byte()
        Try


            Dim cont As Integer = -1
            ' The base Iridium layout is 33 bytes. It can grow to 37 bytes in MSM mode, and to 39
            ' bytes when monitoring index 1 is also selected.
            If PerifericoIn = PERIFERICOS.IRIDIUM Then
                Dim Trama(33 - 1) As Byte
                cont = cont + 1
                Trama(cont) = fIridium.cmbIridiumHardwardPeriferico.SelectedIndex
                cont = cont + 1
                Trama(cont) = fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex
                cont = cont + 1
                Trama(cont) = fIridium.nudIridiumCantidadSbdDia.Value
                ' The remote-control password takes bytes 3 to 18. It is zero-padded or truncated,
                ' and only the first 16 bytes are copied even though the buffer holds 17.
                Dim vBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(fIridium.txtIridiumPassTelemando.Text)
                ReDim Preserve vBytes(16)
                If Not IsNothing(vBytes) Then
                    For k As Integer = 0 To 15
                        cont += 1
                        Trama(cont) = vBytes(k)
                    Next
                End If

                cont = cont + 1
                Trama(cont) = fIridium.cmbIridiumExt1_Funcionalidad.SelectedIndex
                cont = cont + 1
                Trama(cont) = fIridium.cmbIridiumExt1_Modo.SelectedIndex

                cont = cont + 1
                ' Each external temperature is scaled by 10 and split into two bytes, high byte
                ' first; e.g. 25.5 becomes 255, which is sent as 0 and 255.
                Trama(cont) = (fIridium.nudIridiumExt1_Temp.Value * 10) \ 256
                cont = cont + 1
                Trama(cont) = (fIridium.nudIridiumExt1_Temp.Value * 10) Mod 256

                cont = cont + 1
                Trama(cont) = fIridium.cmbIridiumExt2_Funcionalidad.SelectedIndex
                cont = cont + 1
                Trama(cont) = fIridium.cmbIridiumExt2_Modo.SelectedIndex

                cont = cont + 1
                Trama(cont) = (fIridium.nudIridiumExt2_Temp.Value * 10) \ 256
                cont = cont + 1
                Trama(cont) = (fIridium.nudIridiumExt2_Temp.Value * 10) Mod 256

                cont = cont + 1
                Trama(cont) = fIridium.cmbIridiumExt3_Funcionalidad.SelectedIndex
                cont = cont + 1
                Trama(cont) = fIridium.cmbIridiumExt3_Modo.SelectedIndex

                cont = cont + 1
                Trama(cont) = (fIridium.nudIridiumExt3_Temp.Value * 10) \ 256
                cont = cont + 1
                Trama(cont) = (fIridium.nudIridiumExt3_Temp.Value * 10) Mod 256

                cont = cont + 1
                ' The station number fills bytes 31 and 32, high byte first; e.g. 1000 gives 3 and
                ' 232.
                Trama(cont) = CLng(fIridium.nudIridiumNumEstacion.Value) \ 256
                cont = cont + 1
                Trama(cont) = fIridium.nudIridiumNumEstacion.Value Mod 256

                Revision_Size_Trama(Trama, cont, 6)       'Revision del size calculado con el de la definicion de la trama escritura

                ' In MSM user mode, ReDim Preserve keeps the 33 bytes already written and adds
                ' four more: the SBD frequency index and the service end date.
                If mvarModoUsuario = MODO_USUARIO.MSM Then
                    ReDim Preserve Trama(37 - 1)
                    cont = cont + 1
                    Trama(cont) = fIridium.cmbIridiumFrecuenciaSbdDia.SelectedIndex
                    cont = cont + 1
                    ' The year is stored in one byte as its offset from 2000.
                    Trama(cont) = CInt(fIridium.dtpIridium_FechaFinServicio.Value.Value.Year) - 2000
                    cont = cont + 1
                    Trama(cont) = fIridium.dtpIridium_FechaFinServicio.Value.Value.Month
                    cont = cont + 1
                    Trama(cont) = fIridium.dtpIridium_FechaFinServicio.Value.Value.Day

                    Revision_Size_Trama(Trama, cont, 7)       'Revision del size calculado con el de la definicion de la trama escritura

                    ' With monitoring option index 1, two more bytes carry the ON and OFF values,
                    ' and each size stage is checked with its own Revision_Size_Trama id (6, 7,
                    ' 8).
                    If fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex = 1 Then
                        ReDim Preserve Trama(39 - 1)
                        cont = cont + 1
                        Trama(cont) = fIridium.nudIridiumON.Value
                        cont = cont + 1
                        Trama(cont) = fIridium.nudIridiumOFF.Value

                        Revision_Size_Trama(Trama, cont, 8)       'Revision del size calculado con el de la definicion de la trama escritura
                    End If
                End If

                ' The same builder arguments are used for all three Iridium lengths.
                Exportar_Trama_Periferico = MontarTrama_EscrituraDispositivo_General(1, 0, Trama, 19341)

            Else
                Return Nothing
            End If

        Catch ex As Exception

            MsgBoxOni("SBD Error 7: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try


    End Function
    ''' <summary>
    ''' Builds the GPS payload: 19 bytes, plus one more byte for MF20 beacons.
    ''' </summary>
    Private Function Exportar_Trama_GPS() As Byte()

        Try

            Dim Size As Integer = 19


            Dim cont As Integer = -1    'Indica el numero de Bytes en la trama
            Dim Trama(Size - 1) As Byte

            cont = cont + 1
            Trama(cont) = IIf(fGPS.chkGpsActivarSincro.Checked, 1, 0)

            cont = cont + 1
            Trama(cont) = IIf(fGPS.chkGpsActivarMonitoreo.Checked, 1, 0)

            cont = cont + 1
            ' The sync offset is scaled by 10 into one byte, e.g. 1.5 becomes 15.
            Trama(cont) = fGPS.nudGpsOffsetSincronismo.Value * 10

            cont = cont + 1
            ' The time-zone text is parsed by position: characters 5 to 7 hold the signed hours,
            ' shifted by 12, and characters 9 and 10 hold the minutes. For example "-03" and "30"
            ' give 9 and 30.
            Trama(cont) = CInt(fGPS.cmbGpsZonasHorarias.Text.Substring(5, 3)) + 12

            cont = cont + 1
            Trama(cont) = CInt(fGPS.cmbGpsZonasHorarias.Text.Substring(9, 2))
            cont = cont + 1
            Trama(cont) = fGPS.nudGpsHorarioVeranoMesIni.Value
            cont = cont + 1
            Trama(cont) = fGPS.nudGpsHorarioVeranoMesFin.Value
            cont = cont + 1
            ' The maximum swing radius is sent as two bytes, high byte first, in bytes 7 and 8.
            Trama(cont) = CLng(fGPS.nudGpsRadioBorneoMaximo.Value) \ 256
            cont = cont + 1
            Trama(cont) = fGPS.nudGpsRadioBorneoMaximo.Value Mod 256

            ' Latitude and longitude each take five bytes (9 to 13 and 14 to 18), read from
            ' whatever array CoordenadasGeograficasToBytes returns.
            Dim Bytes_Lat() As Byte = CoordenadasGeograficasToBytes(fGPS.mskGpsLatTeoricaGrados.Text, fGPS.mskGpsLatTeoricaMinutos.Text, fGPS.cmbGpsLatTeorica.Text)
            Dim Bytes_Lon() As Byte = CoordenadasGeograficasToBytes(fGPS.mskGpsLonTeoricaGrados.Text, fGPS.mskGpsLonTeoricaMinutos.Text, fGPS.cmbGpsLonTeorica.Text)

            cont = cont + 1
            Trama(cont) = Bytes_Lat(0)
            cont = cont + 1
            Trama(cont) = Bytes_Lat(1)
            cont = cont + 1
            Trama(cont) = Bytes_Lat(2)
            cont = cont + 1
            Trama(cont) = Bytes_Lat(3)
            cont = cont + 1
            Trama(cont) = Bytes_Lat(4)

            cont = cont + 1
            Trama(cont) = Bytes_Lon(0)
            cont = cont + 1
            Trama(cont) = Bytes_Lon(1)
            cont = cont + 1
            Trama(cont) = Bytes_Lon(2)
            cont = cont + 1
            Trama(cont) = Bytes_Lon(3)
            cont = cont + 1
            Trama(cont) = Bytes_Lon(4)

            If mvarTipoBaliza = TIPO_MODELO.MF20 Then

                ' ReDim Preserve to upper bound Size grows the array to 20 elements, keeping bytes
                ' 0 to 18, so the MF20 sync output goes in byte 19.
                ReDim Preserve Trama(Size)
                cont = cont + 1
                Trama(cont) = fGPS.nudMF20SalidaSincronismo.Value

            End If

            ' cont is 19 for MF20 and 18 otherwise.
            Revision_Size_Trama(Trama, cont, 9)


            Exportar_Trama_GPS = MontarTrama_EscrituraDispositivo_General(1, 0, Trama, 151)


        Catch ex As Exception

            ' A malformed time-zone string, a short coordinate array or an out-of-range value all
            ' end here.
            MsgBoxOni("SBD Error 8: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing

        End Try


    End Function

End Class
