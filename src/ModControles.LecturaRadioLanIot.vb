' Decodes reply frames from the beacon's radio, LAN and IoT modules and copies their fields onto
' forms: a text summary in fTelemandos.txtTeleInfo, the static LAN address fields in fLAN and the
' IoT settings in fIOT. Each method walks the byte array with a running offset, indice, that
' starts past the frame header and grows by each field's width, so the order of reads must match
' the device layout byte for byte. Multi-byte numbers are read big-endian, and text goes through
' BytesToString. Exceptions, such as reading past a short frame, end in a translated MsgBoxOni
' warning; the RADIO and LAN warnings also show the offset reached.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports System.Reflection
Imports Syncfusion.SfSkinManager
Imports Syncfusion.WinForms.ListView
Imports System.Security.Cryptography

Partial Module ModControles

    ''' <summary>
    ''' Rebuilds txtTeleInfo from scratch with the selected telecontrol port, a 20-byte software
    ''' version at offsets 11 to 30 and a 16-byte serial number at 31 to 46, then appends the
    ''' optional error and last-transmission fields when the frame is long enough.
    ''' </summary>
    Public Function Rellenar_Controles_INFO_RADIO(ByVal datos() As Byte)

        Dim indice As Integer = 11  'despues de los 2 datos del comando
        Try
            Dim intRes2 As Integer = 0

            Dim strVersSW As String = BytesToString(datos, indice, 20) : indice += 20
            Dim strVersSN As String = BytesToString(datos, indice, 16)
            fTelemandos.txtTeleInfo.Text = fComunicacion.Label11.Text & ": " & fComunicacion.cmbComPuertoTelemando.SelectedItem & vbCrLf &
                                           mvarCadenaTraduccion(603) & ": " & strVersSW & vbCrLf &
                                           "SN: " & strVersSN & vbCrLf
            ' The inner Try swallows failures in the optional tail, so the port, version and
            ' serial lines already written stay visible and no warning is raised for them.
            Try
                indice += 16
                ' The tail needs three bytes at offsets 47, 48 and 49, so this passes only for
                ' frames of 50 bytes or more; the error word is big-endian, e.g. bytes 1 and 44
                ' give 1*256+44 = 300.
                If indice + 2 < datos.Length Then
                    ' Error
                    Dim w As Integer = datos(indice) * 256 + datos(indice + 1) : indice += 2
                    ' Ultimo TX
                    intRes2 = datos(indice)
                    fTelemandos.txtTeleInfo.Text &= mvarCadenaTraduccion(797) & ": " & w & vbCrLf
                    ' Only last-transmission values 0 and 1 pick a translated text; any other
                    ' value adds no line.
                    If intRes2 = 0 Or intRes2 = 1 Then
                        Dim resstr As String : resstr = IIf(intRes2 = 1, mvarCadenaTraduccion(304), mvarCadenaTraduccion(273))
                        fTelemandos.txtTeleInfo.Text &= mvarCadenaTraduccion(879) & ": " & resstr
                    End If
                End If
            Catch ex As Exception
            End Try

        Catch ex As Exception
            ' The offset shown tells which field was being read; 11 means the failure happened
            ' before any field was read.
            MsgBoxOni(mvarCadenaTraduccion(592) & " (RADIO): " & indice, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Clears txtTeleInfo and lists the LAN module settings. The fields sit at fixed offsets: DHCP
    ''' flag 11, IP 12-15, port 16-17, DHCP-active flag 18, mask 19-22, gateway 23-26, DNS 27-30,
    ''' mode 31, remote port 32-33 and MAC characters 34-45, so a full frame has at least 46 bytes.
    ''' </summary>
    Public Function Rellenar_Controles_INFO_LAN(ByVal datos() As Byte)

        Dim indice As Integer = 11  'despues de los 2 datos del comando; Login y Comando Solicitado
        Try

            fTelemandos.txtTeleInfo.Text = ""
            ' Puts the LED current already shown in txtTestCorrienteActualLeds in front of the LAN
            ' text, only for MF20 beacons whose firmware string is numeric and at least 2.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso (IsNumeric(mvarFirmwareBaliza)) AndAlso (CDbl(mvarFirmwareBaliza) >= 2) Then
                fTelemandos.txtTeleInfo.Text = mvarCadenaTraduccion(972) & ": " & fTelemandos.txtTestCorrienteActualLeds.Text & vbCrLf & vbCrLf
            End If

            ' A 13-byte frame carries only the header and the two command bytes, so a single
            ' translated LAN line is written in place of the field list.
            If datos.Length = 13 Then
                'Algun modulo de AAA500.v2 no tienen LAN y no hace la pregunta.
                fTelemandos.txtTeleInfo.Text &= "LAN: " & mvarCadenaTraduccion(990)
            Else

                Dim strDHCP As String = mvarCadenaTraduccion(977) & ": " & IIf(datos(indice) = 0, mvarCadenaTraduccion(895), mvarCadenaTraduccion(894)) & vbCrLf : indice += 1
                Dim strIP As String = mvarCadenaTraduccion(978) & ": " & datos(indice) & "." & datos(indice + 1) & "." & datos(indice + 2) & "." & datos(indice + 3) & vbCrLf
                Dim strIP_txt As String = datos(indice).ToString.PadLeft(3, " ") & "." &
                                          datos(indice + 1).ToString.PadLeft(3, " ") & "." &
                                          datos(indice + 2).ToString.PadLeft(3, " ") & "." &
                                          datos(indice + 3).ToString.PadLeft(3, " ")
                indice += 4
                ' The port is big-endian, e.g. bytes 31 and 144 give 31*256+144 = 8080.
                Dim strPuerto As String = mvarCadenaTraduccion(979) & ": " & (datos(indice) * 256 + datos(indice + 1)) & vbCrLf : indice += 2
                Dim strDHCPactiva As String = mvarCadenaTraduccion(980) & ": " & IIf(datos(indice) = 0, mvarCadenaTraduccion(981), mvarCadenaTraduccion(982)) & vbCrLf
                Dim byDHCPactiva As Byte = datos(indice) : indice += 1
                Dim strMascara As String = mvarCadenaTraduccion(899) & ": " & datos(indice) & "." & datos(indice + 1) & "." & datos(indice + 2) & "." & datos(indice + 3) & vbCrLf
                Dim strMascara_txt As String = datos(indice).ToString.PadLeft(3, " ") & "." &
                                               datos(indice + 1).ToString.PadLeft(3, " ") & "." &
                                               datos(indice + 2).ToString.PadLeft(3, " ") & "." &
                                               datos(indice + 3).ToString.PadLeft(3, " ")
                indice += 4
                Dim strGateway As String = mvarCadenaTraduccion(983) & ": " & datos(indice) & "." & datos(indice + 1) & "." & datos(indice + 2) & "." & datos(indice + 3) & vbCrLf
                Dim strGateway_txt As String = datos(indice).ToString.PadLeft(3, " ") & "." &
                                               datos(indice + 1).ToString.PadLeft(3, " ") & "." &
                                               datos(indice + 2).ToString.PadLeft(3, " ") & "." &
                                               datos(indice + 3).ToString.PadLeft(3, " ")
                indice += 4
                Dim strDns1 As String = mvarCadenaTraduccion(984) & ": " & datos(indice) & "." & datos(indice + 1) & "." & datos(indice + 2) & "." & datos(indice + 3) & vbCrLf
                Dim strDns1_txt As String = datos(indice).ToString.PadLeft(3, " ") & "." &
                                            datos(indice + 1).ToString.PadLeft(3, " ") & "." &
                                            datos(indice + 2).ToString.PadLeft(3, " ") & "." &
                                            datos(indice + 3).ToString.PadLeft(3, " ")

                indice += 4
                Dim strModoComunicacion As String = mvarCadenaTraduccion(985) & ": "
                ' Mode values other than 0, 1 and 2 leave only the label, with no line break, so
                ' the MAC line then follows on the same line.
                Select Case datos(indice)
                    Case 0
                        strModoComunicacion &= mvarCadenaTraduccion(986) & vbCrLf
                    Case 1
                        strModoComunicacion &= mvarCadenaTraduccion(987) & vbCrLf
                    Case 2
                        strModoComunicacion &= mvarCadenaTraduccion(988) & vbCrLf
                End Select
                indice += 1
                Dim strPuertoRemoto As String = mvarCadenaTraduccion(989) & ": " & (datos(indice) * 256 + datos(indice + 1)) & vbCrLf
                Dim strMac As String = "MAC: "
                indice += 2

                ' The MAC arrives as twelve bytes that are each shown as one character, two per
                ' group, giving six colon-separated pairs with no colon after the last pair.
                strMac &= BytesToString(datos, indice, 1) & BytesToString(datos, indice + 1, 1) & ":" : indice += 2
                strMac &= BytesToString(datos, indice, 1) & BytesToString(datos, indice + 1, 1) & ":" : indice += 2
                strMac &= BytesToString(datos, indice, 1) & BytesToString(datos, indice + 1, 1) & ":" : indice += 2
                strMac &= BytesToString(datos, indice, 1) & BytesToString(datos, indice + 1, 1) & ":" : indice += 2
                strMac &= BytesToString(datos, indice, 1) & BytesToString(datos, indice + 1, 1) & ":" : indice += 2
                strMac &= BytesToString(datos, indice, 1) & BytesToString(datos, indice + 1, 1) & vbCrLf

                fTelemandos.txtTeleInfo.Text &= "LAN: " & vbCrLf
                fTelemandos.txtTeleInfo.Text &= "  " & strModoComunicacion
                fTelemandos.txtTeleInfo.Text &= "  " & strMac
                fTelemandos.txtTeleInfo.Text &= "  " & strDHCP
                fTelemandos.txtTeleInfo.Text &= "  " & strIP
                fTelemandos.txtTeleInfo.Text &= "  " & strPuerto
                fTelemandos.txtTeleInfo.Text &= "  " & strDHCPactiva
                fTelemandos.txtTeleInfo.Text &= "  " & strMascara
                fTelemandos.txtTeleInfo.Text &= "  " & strGateway
                fTelemandos.txtTeleInfo.Text &= "  " & strDns1
                fTelemandos.txtTeleInfo.Text &= "  " & strPuertoRemoto

                ' Copies the padded addresses into fLAN only when the DHCP-active byte is 0; with
                ' any other value, fLAN keeps its previous text.
                If byDHCPactiva = 0 Then
                    fLAN.txtLanModulo_IP.Text = strIP_txt
                    fLAN.txtLanModulo_Mascara.Text = strMascara_txt
                    fLAN.txtLanModulo_Gateway.Text = strGateway_txt
                End If
            End If
        Catch ex As Exception
            ' Unlike the RADIO case, no inner handler exists here, so a frame shorter than the
            ' layout stops the whole listing and leaves only the text added before the failure.
            MsgBoxOni(mvarCadenaTraduccion(592) & " (LAN): " & indice, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Fills part of fIOT from one reply. The three bytes at 7, 8 and 9 form a big-endian selector,
    ''' e.g. 1, 2, 3 give 65536+512+3 = 66051, and that value decides which block of settings starts
    ''' at offset 11. A selector that matches no branch changes nothing.
    ''' </summary>
    Public Function Rellenar_Controles_CONF_IOT(ByVal datos() As Byte)
        Try
            ' Only this path returns a value explicitly.
            If IsNothing(datos) Then Return False
            Dim resultado7Ints As Integer = datos(7) * 65536 + datos(8) * 256 + datos(9)
            Dim indice As Integer = 10 'despues de los 2 datos del comando; Login y Comando Solicitado
            indice += 1
            If resultado7Ints = 19341 Then
                'configuracion de modulo
                fIOT.cmbGsmHardwardPeriferico.SelectedIndex = Verificar_Limites_Control(datos(indice), fIOT.cmbGsmHardwardPeriferico, True) : indice += 1
                'GSM_HardwardPeriferico 1b - Sim800
                indice += 1    'reservado 1b
                indice += 1    'reservado 1b
                ' Offsets 12 and 13 are skipped as reserved, so the 16-byte password starts at 14.
                fIOT.txtGsmPass.Text = BytesToString(datos, indice, 16) : indice += 16
                fIOT.cmbGsmExt1_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(indice), fIOT.cmbGsmExt1_Funcionalidad, True) : indice += 1
                fIOT.cmbGsmExt1_Modo.SelectedIndex = Verificar_Limites_Control(datos(indice), fIOT.cmbGsmExt1_Modo, True) : indice += 1
                ' Temperatures are big-endian tenths, e.g. bytes 0 and 235 give 235/10 = 23.5,
                ' checked against the control by Verificar_Limites_Control before they are
                ' assigned.
                fIOT.nudGsmExt1_Temp.Value = Verificar_Limites_Control((CInt(datos(indice)) * 256 + CInt(datos(indice + 1))) / 10, fIOT.nudGsmExt1_Temp, True) : indice += 2
                fIOT.cmbGsmExt2_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(indice), fIOT.cmbGsmExt2_Funcionalidad, True) : indice += 1
                fIOT.cmbGsmExt2_Modo.SelectedIndex = Verificar_Limites_Control(datos(indice), fIOT.cmbGsmExt2_Modo, True) : indice += 1
                fIOT.nudGsmExt2_Temp.Value = Verificar_Limites_Control((CInt(datos(indice)) * 256 + CInt(datos(indice + 1))) / 10, fIOT.nudGsmExt2_Temp, True) : indice += 2
                fIOT.cmbGsmExt3_Funcionalidad.SelectedIndex = Verificar_Limites_Control(datos(indice), fIOT.cmbGsmExt3_Funcionalidad, True) : indice += 1
                fIOT.cmbGsmExt3_Modo.SelectedIndex = Verificar_Limites_Control(datos(indice), fIOT.cmbGsmExt3_Modo, True) : indice += 1
                fIOT.nudGsmExt3_Temp.Value = Verificar_Limites_Control((CInt(datos(indice)) * 256 + CInt(datos(indice + 1))) / 10, fIOT.nudGsmExt3_Temp, True) : indice += 2
                fIOT.nudGsmNumEstacion.Value = Verificar_Limites_Control(CInt(datos(indice)) * 256 + CInt(datos(indice + 1)), fIOT.nudGsmNumEstacion, True) : indice += 2
                fIOT.nudGsmFrecuenciaTXstatus.Value = Verificar_Limites_Control(datos(indice), fIOT.nudGsmFrecuenciaTXstatus, True) : indice += 1
                ' The checkbox is set only for value 1; the offset then jumps three bytes, past
                ' the SSL byte and two more, to reach the ON time.
                fIOT.chkIotSSL.Checked = IIf(datos(indice) = 1, True, False) : indice += 3
                fIOT.nudGsmON.Value = Verificar_Limites_Control(datos(indice), fIOT.nudGsmON, True) : indice += 1
                fIOT.nudGsmOFF.Value = Verificar_Limites_Control(datos(indice), fIOT.nudGsmOFF, True) : indice += 1
                fIOT.cmbGsmExt1_Nombre.Text = BytesToString(datos, indice, 16) : indice += 16
                fIOT.cmbGsmExt2_Nombre.Text = BytesToString(datos, indice, 16) : indice += 16
                fIOT.cmbGsmExt3_Nombre.Text = BytesToString(datos, indice, 16) : indice += 16
                ' The PIN is a big-endian 16-bit number shown as decimal text, so leading zeros
                ' are not kept.
                fIOT.txtGsmPIN.Text = CInt(datos(indice)) * 256 + CInt(datos(indice + 1)) : indice += 2
                fIOT.txtGsmPUK.Text = BytesToUint32(datos, indice, 4)
            ElseIf resultado7Ints = 20393 Then
                fIOT.txtGsmAPN.Text = BytesToString(datos, indice, 48)
            ElseIf resultado7Ints = 20461 Then
                fIOT.txtGsmUsuarioGPRS.Text = BytesToString(datos, indice, 32)
            ElseIf resultado7Ints = 20513 Then
                fIOT.txtGsmPassGPRS.Text = BytesToString(datos, indice, 32)
            ElseIf resultado7Ints = 20565 Then
                fIOT.cmbGsmAutenticarAPN.SelectedIndex = Verificar_Limites_Control(datos(indice), fIOT.cmbGsmAutenticarAPN, True)
            ElseIf resultado7Ints = 20566 Then
                fIOT.txtGsmServ_Direccion.Text = BytesToString(datos, indice, 64)
            ElseIf resultado7Ints = 20650 Then
                ' The server port and user share one block: two port bytes at 11 and 12, then the
                ' 32-byte user from 13.
                fIOT.nudGsmServ_Puerto.Value = CInt(datos(indice)) * 256 + CInt(datos(indice + 1)) : indice += 2
                fIOT.txtGsmServ_Usuario.Text = BytesToString(datos, indice, 32)
            ElseIf resultado7Ints = 20704 Then
                fIOT.txtGsmServ_Password.Text = BytesToString(datos, indice, 32)
            ElseIf resultado7Ints = 20756 Then
                ' The MQTT route comes in two replies: this one replaces the text with the first
                ' 28 bytes, and the next appends 100 more, so they must arrive in this order or
                ' the text doubles or loses its start.
                fIOT.txtGsmServ_RutaMQTT.Text = BytesToString(datos, indice, 28)
            ElseIf resultado7Ints = 20784 Then
                fIOT.txtGsmServ_RutaMQTT.Text &= BytesToString(datos, indice, 100)
            ElseIf resultado7Ints = 20904 Then
                'Configuracion
                If datos(indice) = 0 Then
                    ' Mode values other than 0 and 1 leave both radio buttons as they were.
                    fIOT.rbtnIoT_Off.Checked = True
                ElseIf datos(indice) = 1 Then
                    fIOT.rbtnIoT_Auto.Checked = True
                End If
                ' For each of the three timer bytes, 255 selects index 0 for off; any other value
                ' n selects index n+1, e.g. 3 selects index 4.
                If datos(indice + 1) = 255 Then
                    'off
                    fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex = 0
                Else
                    fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex = datos(indice + 1) + 1
                End If
                If datos(indice + 2) = 255 Then
                    'off
                    fIOT.cmbIOTtiempoPag_IOT.SelectedIndex = 0
                Else
                    fIOT.cmbIOTtiempoPag_IOT.SelectedIndex = datos(indice + 2) + 1
                End If
                If datos(indice + 3) = 255 Then
                    'off
                    fIOT.cmbIOTtiempoDRX.SelectedIndex = 0
                Else
                    fIOT.cmbIOTtiempoDRX.SelectedIndex = datos(indice + 3) + 1
                End If
                ' The 15-byte MQTT id follows the mode byte and the three timer bytes, so it is
                ' read from offset 15.
                fIOT.txtIdMQTT.Text = BytesToString(datos, indice + 4, 15)
            End If
        Catch ex As Exception
            ' Reuses a translated GSM warning, with "GSM" replaced by "IOT" in the text.
            MsgBoxOni(mvarCadenaTraduccion(642).Replace("GSM", "IOT"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function

End Module
