' Decodes configuration read frames from the device and pushes the values into the GSM, MODBUS,
' LAN and IR form controls. Every Rellenar_Controles function takes the 24-bit big-endian start
' address from bytes 7 to 9 and the data from byte 11 onward, and the address decides which block
' of fields is read. The GSM reader is the only one that keeps state between calls: it gathers
' eight frames into the shared buffer mvarTramGlobalLecturaGsm, placing each by its address offset
' from 19341, and decodes only once all of them are in. Decoding errors are caught and shown as a
' translated message box. Estado_Actual_Fotocelula turns a numeric photocell state into translated
' text.
Partial Module ModControles


    ''' <summary>
    ''' Returns False when the frame is Nothing, and otherwise Nothing, because no other Return
    ''' exists. It must be called once per received frame. A frame with start address 19341 must
    ''' come first, because it resets the buffer and the frame counter.
    ''' </summary>
    Public Function Rellenar_Controles_CONF_GSM(TramaIn() As Byte) As Object

        Try
            'Se realiza la descomposicion dela trama para sacar los diferentes parametros
            'Y se disribuyen los controles para visualizar
            If IsNothing(TramaIn) Then Return False
            ' Start address as a 24-bit big-endian number. For example, bytes 7 to 9 of 0, 75, 141
            ' give 0*65536 + 75*256 + 141 = 19341, which is the first GSM block.
            Dim mvarPosVarIniGlobal As Integer = TramaIn(7) * 65536 + TramaIn(8) * 256 + TramaIn(9)
            ' The frame at 19341 opens a new read: the buffer is recreated with 1001 zeroed bytes
            ' and the count restarts at 1, so data from an earlier read cannot mix in.
            If mvarPosVarIniGlobal = 19341 Then
                ReDim mvarTramGlobalLecturaGsm(1000)
                mvarContadorTramasLecturaGsmRecibidas = 1
            Else
                ' Any other address just adds to the count. The code does not check the address,
                ' so a repeated frame also counts toward the eight.
                mvarContadorTramasLecturaGsmRecibidas += 1
            End If

            ' Copies the data, skipping bytes 0 to 10 and the last two bytes (Length − 13 bytes),
            ' to buffer offset address − 19341. For example, a frame at 19441 lands at index 100.
            ' If a copy would run past index 1000, Array.Copy throws and the Catch shows the
            ' error.
            Array.Copy(TramaIn, 11, mvarTramGlobalLecturaGsm, mvarPosVarIniGlobal - 19341, TramaIn.Length - 13)
            ' Decoding runs only when the eighth frame of the current read has arrived. The fields
            ' below are read at fixed offsets from the assembled buffer, so their order must match
            ' the device layout exactly.
            If mvarContadorTramasLecturaGsmRecibidas = 8 Then
                Dim datos(mvarTramGlobalLecturaGsm.Length - 1) As Byte
                Array.Copy(mvarTramGlobalLecturaGsm, 0, datos, 0, datos.Length)
                ' mvarPos starts at -1 so that the first increment points it at byte 0. After
                ' that, each field advances it by its own width.
                Dim mvarPos As Integer = -1

                mvarPos += 1
                fGSM.cmbGsmHardwardPeriferico.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fGSM.cmbGsmHardwardPeriferico, True)
                mvarPos += 1 'Se salta estado del modulo
                mvarPos += 1
                fGSM.nudGsmCantidadSmsDia.Value = Verificar_Limites_Control(datos(mvarPos), fGSM.nudGsmCantidadSmsDia, True)
                mvarPos += 1
                ' The password is a 16-byte text field at offsets 3 to 18.
                fGSM.txtGsmPass.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16


                fGSM.cmbGsmExt1_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fGSM.cmbGsmExt1_Funcionalidad, True)
                mvarPos += 1
                fGSM.cmbGsmExt1_Modo.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fGSM.cmbGsmExt1_Modo, True)
                mvarPos += 1
                ' Temperatures are stored big-endian in tenths. For example, bytes 1 and 44 give
                ' 1*256 + 44 = 300, which shows as 30.0.
                fGSM.nudGsmExt1_Temp.Value = Verificar_Limites_Control((datos(mvarPos) * 256 + datos(mvarPos + 1)) / 10, fGSM.nudGsmExt1_Temp, True)
                mvarPos += 2
                fGSM.cmbGsmExt2_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fGSM.cmbGsmExt2_Funcionalidad, True)
                mvarPos += 1
                fGSM.cmbGsmExt2_Modo.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fGSM.cmbGsmExt2_Modo, True)
                mvarPos += 1
                fGSM.nudGsmExt2_Temp.Value = Verificar_Limites_Control((datos(mvarPos) * 256 + datos(mvarPos + 1)) / 10, fGSM.nudGsmExt2_Temp, True)
                mvarPos += 2
                fGSM.cmbGsmExt3_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fGSM.cmbGsmExt3_Funcionalidad, True)
                mvarPos += 1
                fGSM.cmbGsmExt3_Modo.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fGSM.cmbGsmExt3_Modo, True)
                mvarPos += 1
                fGSM.nudGsmExt3_Temp.Value = Verificar_Limites_Control((datos(mvarPos) * 256 + datos(mvarPos + 1)) / 10, fGSM.nudGsmExt3_Temp, True)
                mvarPos += 2
                fGSM.nudGsmNumEstacion.Value = Verificar_Limites_Control(datos(mvarPos) * 256 + datos(mvarPos + 1), fGSM.nudGsmNumEstacion, True)
                mvarPos += 2
                fGSM.cmbGsmFrecuenciaSmsDia.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fGSM.cmbGsmFrecuenciaSmsDia, True)
                Dim mvarDato As Integer
                Dim mvarStr As String

                ' With IM10 firmware, offsets 34 to 36 hold nothing read here. Other firmware has
                ' a 16-bit state mask at 34 and 35. Either way, mvarPos reaches 37 after the
                ' increment below.
                If mvarTipoGsmSegunFirmware = TipoGsm.IM10 Then
                    mvarPos += 1

                Else
                    mvarPos += 1
                    Dim mvarStrDigitales As String
                    ' The mask is read big-endian and written as 16 binary digits. Reversing them
                    ' puts bit 0 at character 0, so bits 0 to 9 map to chkGsmEstado1 to 10. For
                    ' example, a value of 5 ticks boxes 1 and 3.
                    mvarStrDigitales = Convert.ToString(datos(mvarPos) * 256 + datos(mvarPos + 1), 2).PadLeft(16, "0")
                    mvarStrDigitales = StrReverse(mvarStrDigitales)

                    Dim k As Integer
                    For k = 1 To 10
                        ' Only set bits tick a box. Boxes whose bit is 0 are never cleared here,
                        ' so they keep whatever state they had before.
                        If mvarStrDigitales.Substring(k - 1, 1) = 1 Then
                            Dim [cont] As CheckBox
                            [cont] = frmMain.Controls.Find("chkGsmEstado" & k, True)(0)
                            [cont].Checked = True
                        End If
                    Next

                End If

                mvarPos += 3
                fGSM.nudGsmON.Value = Verificar_Limites_Control(datos(mvarPos), fGSM.nudGsmON, True)
                mvarPos += 1
                fGSM.nudGsmOFF.Value = Verificar_Limites_Control(datos(mvarPos), fGSM.nudGsmOFF, True)
                mvarPos += 1
                fGSM.cmbGsmExt1_Nombre.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                fGSM.cmbGsmExt2_Nombre.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                fGSM.cmbGsmExt3_Nombre.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                ' The PIN is read as a 16-bit big-endian number and shown as its decimal text.
                fGSM.txtGsmPIN.Text = datos(mvarPos) * 256 + datos(mvarPos + 1)
                mvarPos += 2
                fGSM.txtGsmPUK.Text = BytesToUint32(datos, mvarPos, 4)
                mvarPos += 4
                ' The ten destinations are stored as three consecutive blocks: all names, then all
                ' descriptions, then all numbers. They are not stored record by record.
                For i = 1 To 10
                    frmMain.Controls.Find("txtGsmDestNombre" & i, True)(0).Text = BytesToString(datos, mvarPos, LEN_GSM_NOMBRES)
                    mvarPos += LEN_GSM_NOMBRES
                Next
                For i = 1 To 10
                    frmMain.Controls.Find("txtGsmDestDesc" & i, True)(0).Text = BytesToString(datos, mvarPos, LEN_GSM_DESCRIPCION)
                    mvarPos += LEN_GSM_DESCRIPCION
                Next
                For i = 1 To 10
                    ' Each number slot is LEN_GSM_NUMEROS + 1 bytes long. Its first byte is
                    ' skipped, and the text is read from the byte after it.
                    frmMain.Controls.Find("txtGsmDestNum" & i, True)(0).Text = BytesToString(datos, mvarPos + 1, LEN_GSM_NUMEROS)
                    mvarPos += LEN_GSM_NUMEROS + 1
                Next
                ' Unlike the other numbers here, this 3-byte value is little-endian: the first
                ' byte is the lowest.
                mvarDato = datos(mvarPos) + datos(mvarPos + 1) * 256 + datos(mvarPos + 2) * 256 * 256
                mvarPos += 3
                mvarStr = Convert.ToString(mvarDato, 2).PadLeft(24, "0")

                ' The 24-bit value is split into six 4-bit groups, starting from the most
                ' significant one. Each non-zero group is a destination number whose checkbox gets
                ' ticked. For example, bytes 33, 0, 0 give groups 0,0,0,0,2,1, which tick
                ' chkGsmDest2 and chkGsmDest1.
                For i = 0 To 23 Step 4
                    Dim mvarTest As Byte
                    mvarTest = Convert.ToByte(mvarStr.Substring(i, 4), 2)
                    If mvarTest > 0 Then
                        Dim [cont] As CheckBox
                        [cont] = frmMain.Controls.Find("chkGsmDest" & mvarTest, True)(0)
                        [cont].Checked = True
                    End If

                Next
                For i = 1 To 2
                    frmMain.Controls.Find("txtGsmControlNombre" & i, True)(0).Text = BytesToString(datos, mvarPos, LEN_GSM_NOMBRES)
                    mvarPos += LEN_GSM_NOMBRES
                Next
                For i = 1 To 2
                    frmMain.Controls.Find("txtGsmControlDest" & i, True)(0).Text = BytesToString(datos, mvarPos, LEN_GSM_DESCRIPCION)
                    mvarPos += LEN_GSM_DESCRIPCION
                Next
                For i = 1 To 2
                    frmMain.Controls.Find("txtGsmControlNum" & i, True)(0).Text = BytesToString(datos, mvarPos + 1, LEN_GSM_NUMEROS)
                    mvarPos += LEN_GSM_NUMEROS + 1
                Next
                mvarDato = datos(mvarPos)
                mvarPos += 1
                mvarStr = Convert.ToString(mvarDato, 2).PadLeft(8, "0")
                ' The same group rule applies to one byte holding two control destinations. For
                ' example, 0x12 ticks chkGsmControl1 and chkGsmControl2.
                For i = 0 To 7 Step 4
                    Dim mvarTest As Byte
                    mvarTest = Convert.ToByte(mvarStr.Substring(i, 4), 2)
                    If mvarTest > 0 Then
                        Dim [cont] As CheckBox
                        [cont] = frmMain.Controls.Find("chkGsmControl" & mvarTest, True)(0)
                        [cont].Checked = True
                    End If

                Next

                ' For IM10, the single state appears here as one value from 1 to 12 instead of the
                ' earlier bit mask. Other firmware ignores this byte, but the increment below
                ' skips it in both cases.
                If mvarTipoGsmSegunFirmware = TipoGsm.IM10 Then
                    mvarDato = datos(mvarPos)
                    If mvarDato > 0 And mvarDato <= 12 Then
                        Dim [cont] As CheckBox
                        [cont] = frmMain.Controls.Find("chkGsmEstado" & mvarDato, True)(0)
                        [cont].Checked = True
                    End If

                End If
                mvarPos += 1

                fGSM.txtGsmAPN.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                fGSM.txtGsmUsuarioGPRS.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                fGSM.txtGsmPassGPRS.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                ' The server address is a 28-byte text field, and any commas in it are shown as
                ' dots.
                fGSM.txtGsmIPservidorGPRS.Text = BytesToString(datos, mvarPos, 28).Replace(",", ".")
                mvarPos += 28
                fGSM.nudGsmPuertoGprs.Value = Verificar_Limites_Control(datos(mvarPos) * 256 + datos(mvarPos + 1), fGSM.nudGsmPuertoGprs, True)

            End If
        Catch ex As Exception
            ' Any exception from a bad frame or a missing control ends up here, and the fields
            ' decoded before it stay filled.
            MsgBoxOni(mvarCadenaTraduccion(642), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Handles one frame at a time with no shared state. Only the start addresses 19360, 19380 and
    ''' 20293 fill controls, and other addresses are ignored. Returns False only for Nothing.
    ''' </summary>
    Public Function Rellenar_Controles_CONF_MODBUS(datos() As Byte) As Object
        Try
            If IsNothing(datos) Then Return False
            Dim mvarPosVarIni As Integer = datos(7) * 65536 + datos(8) * 256 + datos(9)

            ' Starting at 10 with a pre-increment makes the first field byte 11, the same data
            ' start as in the GSM frames.
            Dim mvarPos As Integer = 10
            If mvarPosVarIni = 19360 Then

                ' The 19360 block holds functionality, mode and a big-endian temperature in tenths
                ' for the three external inputs, in that order.
                mvarPos += 1
                fModbus.cmbModbusExt1_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModbusExt1_Funcionalidad, True)
                mvarPos += 1
                fModbus.cmbModbusExt1_Modo.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModbusExt1_Modo, True)
                mvarPos += 1
                fModbus.nudModbusExt1_Temp.Value = Verificar_Limites_Control((datos(mvarPos) * 256 + datos(mvarPos + 1)) / 10, fModbus.nudModbusExt1_Temp, True)
                mvarPos += 2
                fModbus.cmbModbusExt2_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModbusExt2_Funcionalidad, True)
                mvarPos += 1
                fModbus.cmbModbusExt2_Modo.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModbusExt2_Modo, True)
                mvarPos += 1
                fModbus.nudModbusExt2_Temp.Value = Verificar_Limites_Control((datos(mvarPos) * 256 + datos(mvarPos + 1)) / 10, fModbus.nudModbusExt2_Temp, True)
                mvarPos += 2
                fModbus.cmbModbusExt3_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModbusExt3_Funcionalidad, True)
                mvarPos += 1
                fModbus.cmbModbusExt3_Modo.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModbusExt3_Modo, True)
                mvarPos += 1
                fModbus.nudModbusExt3_Temp.Value = Verificar_Limites_Control((datos(mvarPos) * 256 + datos(mvarPos + 1)) / 10, fModbus.nudModbusExt3_Temp, True)

            ElseIf mvarPosVarIni = 19380 Then
                ' The 19380 block holds the three 16-byte external names back to back.
                mvarPos += 1
                fModbus.txtModbusExt1_Nombre.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                fModbus.txtModbusExt2_Nombre.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                fModbus.txtModbusExt3_Nombre.Text = BytesToString(datos, mvarPos, 16)

            ElseIf mvarPosVarIni = 20293 Then
                ' The 20293 block holds the slave id, then the indices for baud rate, parity and
                ' stop bits, at bytes 11 to 14.
                mvarPos += 1
                fModbus.nudIdModbus.Value = Verificar_Limites_Control(datos(mvarPos), fModbus.nudIdModbus, True)
                mvarPos += 1
                fModbus.cmbModBus_Baudios.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModBus_Baudios, True)
                mvarPos += 1
                fModbus.cmbModBus_Paridad.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModBus_Paridad, True)
                mvarPos += 1
                fModbus.cmbModbus_StopBits.SelectedIndex = Verificar_Limites_Control(datos(mvarPos), fModbus.cmbModbus_StopBits, True)
            End If
        Catch ex As Exception
            ' Reuses translated message 711, with the word RADIO replaced by MODBUS.
            MsgBoxOni(mvarCadenaTraduccion(711).Replace("RADIO", "MODBUS"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Decodes the LAN network block at address 19372 or the status, password and keep-alive block
    ''' at 19343. Other addresses are ignored.
    ''' </summary>
    Public Function Rellenar_Controles_CONF_LAN(datos() As Byte) As Object
        Try
            If IsNothing(datos) Then Return False
            Dim mvarPosVarIni As Integer = datos(7) * 65536 + datos(8) * 256 + datos(9)
            Dim mvarPos As Integer = 10
            If mvarPosVarIni = 19372 Then

                ' Both port boxes are reset to 1 first. Only the one for the selected client or
                ' server mode is filled later, so the other one does not keep an old value.
                fLAN.nudLanServidorPuerto.Value = 1
                fLAN.nudLanClientePuerto.Value = 1

                Dim strLanServidorIP, strLanServidor_Mascara, strLanServidor_Gateway, strLanServidor_Dns As String
                Dim strLanModulo_IP, strLanModulo_Mascara, strLanModulo_Gateway, strLanModulo_Dns As String
                Dim bolClienteLanTCP, bollanModuloConfig As Integer

                Dim uintPuertoServidor, uintNumEstacion As Integer


                mvarPos += 1
                bolClienteLanTCP = datos(mvarPos)
                mvarPos += 1
                strLanServidorIP = datos(mvarPos).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 1).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 2).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 3).ToString.PadLeft(3, " ")
                mvarPos += 4

                ' The remote port and the station number are 16-bit big-endian values at bytes 16
                ' to 17 and 18 to 19.
                uintPuertoServidor = datos(mvarPos) * 256 + datos(mvarPos + 1)
                mvarPos += 2
                uintNumEstacion = datos(mvarPos) * 256 + datos(mvarPos + 1)
                mvarPos += 2
                bollanModuloConfig = datos(mvarPos)
                mvarPos += 1
                strLanModulo_IP = datos(mvarPos).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 1).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 2).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 3).ToString.PadLeft(3, " ")
                mvarPos += 4
                strLanModulo_Mascara = datos(mvarPos).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 1).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 2).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 3).ToString.PadLeft(3, " ")
                mvarPos += 4


                strLanModulo_Gateway = datos(mvarPos).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 1).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 2).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 3).ToString.PadLeft(3, " ")
                mvarPos += 4
                strLanModulo_Dns = datos(mvarPos).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 1).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 2).ToString.PadLeft(3, " ") & "." & datos(mvarPos + 3).ToString.PadLeft(3, " ")

                ' Byte 20 is the DHCP/static flag, followed by four 4-byte addresses (IP, mask,
                ' gateway, DNS) at bytes 21 to 36. All of them are decoded before any branch is
                ' taken.
                fLAN.nudLanNumEstacion.Value = uintNumEstacion

                ' Byte 11 chooses which of the two sets of controls gets the remote IP and port: 0
                ' selects one, and any other value selects the other.
                If bolClienteLanTCP = 0 Then
                    'Funciona como SERVIDOR TCP
                    fLAN.rbtnLanServidorTCP.Checked = True
                    fLAN.txtLanServidorIP.Text = strLanServidorIP
                    fLAN.nudLanServidorPuerto.Value = uintPuertoServidor
                Else
                    'Funciona como Cliente TCP
                    fLAN.rbtnLanClienteTCP.Checked = True
                    fLAN.txtLanClienteIP.Text = strLanServidorIP
                    fLAN.nudLanClientePuerto.Value = uintPuertoServidor
                End If

                ' When DHCP is chosen, the static address boxes are left as they were. They are
                ' filled only when the flag is non-zero.
                If bollanModuloConfig = 0 Then
                    'Si el modulo es DHCP
                    fLAN.rbtnLanDHCP.Checked = True

                Else
                    'Estatica
                    fLAN.rbtnLanIpEstatica.Checked = True
                    fLAN.txtLanModulo_IP.Text = strLanModulo_IP
                    fLAN.txtLanModulo_Mascara.Text = strLanModulo_Mascara
                    fLAN.txtLanModulo_Gateway.Text = strLanModulo_Gateway
                    fLAN.txtLanModulo_Dns.Text = strLanModulo_Dns
                End If
                'REalizada la configuracion y sacar todos los valores de la trama

            ElseIf mvarPosVarIni = 19343 Then

                mvarPos += 1
                fLAN.nudLanFrecuenciaTXstatus.Value = Verificar_Limites_Control(datos(mvarPos), fLAN.nudLanFrecuenciaTXstatus, True)

                mvarPos += 1
                ' The 16-byte password occupies bytes 12 to 27, which puts the keep-alive value at
                ' byte 28.
                fLAN.txtLanPass.Text = BytesToString(datos, mvarPos, 16)
                mvarPos += 16
                fLAN.nudLanKeepAlive.Value = Verificar_Limites_Control(datos(mvarPos), fLAN.nudLanKeepAlive, True)

            End If
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(711).Replace("RADIO", "LAN"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Only the frame at address 19361 fills the IR wake-up value and password. Returns False only
    ''' for Nothing.
    ''' </summary>
    Public Function Rellenar_Controles_CONF_IR(datos() As Byte) As Object
        Try
            If IsNothing(datos) Then Return False

            Dim mvarPosVarIni As Integer = datos(7) * 65536 + datos(8) * 256 + datos(9)
            Dim mvarPos As Integer = 10
            If mvarPosVarIni = 19361 Then
                mvarPos += 1
                fComunicacion.nudComIrWakeUpMF20.Value = Verificar_Limites_Control(datos(mvarPos), fComunicacion.nudComIrWakeUpMF20, True)
                mvarPos += 1
                ' The password is read as a 16-bit big-endian number and shown as decimal text.
                fComunicacion.txtComIrPassMF20.Text = datos(mvarPos) * 256 + datos(mvarPos + 1)
            End If
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(711).Replace("RADIO", "IR"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Maps the states 0 to 6 to translated strings.
    ''' </summary>
    Public Function Estado_Actual_Fotocelula(valor As Integer) As String
        Try
            Dim mvarCadenaResultado As String = ""
            Select Case valor
                Case 0
                    mvarCadenaResultado = mvarCadenaTraduccion(367) '"Desactivada"
                Case 1
                    mvarCadenaResultado = mvarCadenaTraduccion(368) '"Iniciando"
                Case 2
                    mvarCadenaResultado = mvarCadenaTraduccion(369) '"Esperando"
                Case 3
                    mvarCadenaResultado = mvarCadenaTraduccion(370) '"Noche"
                Case 4
                    mvarCadenaResultado = mvarCadenaTraduccion(371) '"Esperando día"
                Case 5
                    mvarCadenaResultado = mvarCadenaTraduccion(372) '"Día"
                Case 6
                    mvarCadenaResultado = mvarCadenaTraduccion(671) '"Sin datos"
                ' Any value outside 0 to 6 gives " - ".
                Case Else
                    mvarCadenaResultado = " - "
            End Select

            Return mvarCadenaResultado
        Catch ex As Exception
            ' Returns an empty string if looking up the translation throws.
            Return ""
        End Try
    End Function

End Module
