''' <summary>
''' Globales del programa: formularios de página, estado de la baliza leída, rutas y tablas de datos,
''' colores, constantes de trama y direcciones de escritura (EPD*). Los enumerados están en
''' ModConstantes.Enums.vb.
''' </summary>
Partial Module ModConstantes

#Region "Formularios de página (los crea frmMain al arrancar)"
    Public fInformacion As frmInformacion
    Public fComunicacion As frmComunicacion
    Public fTest As frmTest
    Public fRitmos As frmRitmos
    Public fTelemandos As frmTelemandos
    Public fConfiguracion As frmConfiguracion
    Public fFotocelula As frmFotocelula
    Public fGPS As frmGPS
    Public fIOT As frmIOT
    Public fIridium As frmIridium
    Public fRadio As frmRadio
    Public fLAN As frmLAN
    Public fModbus As frmModbus
    Public fGSM As frmGSM
    Public fGSMSb As frmGSMSb
    Public fRadioSb As frmRadioSb
#End Region

#Region "Versiones y constantes"
    Public Const CTE_VERSION As String = "3.21"
    Public Const CTE_FIRMWARE_MINIMO_VALIDO_MF20 As String = "1.00"
    Public Const CTE_FIRMWARE_MINIMO_VALIDO_B360 As String = "1.00"
    Public Const CTE_LIMITE_BATERIA_AIS_ACTIVO As Boolean = True
    Public Const CTE_PRUEBAS_ZONA_BANDA_ACTIVA As Boolean = False
    Public Const CTE_MQTT_PUBLISH As String = "/pub"
    Public Const CTE_MQTT_SUBSCRIBE As String = "/sub"
    ' Consumo del sensor de impacto en mA (se pasa a Ah/día en el cálculo de consumos)
    Public Const CTE_CONSUMO_SENSOR_IMPACTO As Double = 0.05
    ' Las tramas de respuesta llevan los datos a partir del byte 11
    Public Const InicioComando As Integer = 11
    ' Campos de la agenda GSM: 119 + 12 * (16 + 32 + 15) = 875 bytes
    Public Const LEN_GSM_NOMBRES As Integer = 16
    Public Const LEN_GSM_DESCRIPCION As Integer = 32
    Public Const LEN_GSM_NUMEROS As Integer = 15
    ' Estado del botón verificar (su .Tag)
    Public Const CTE_COLOR_ROJO As Integer = 0
    Public Const CTE_COLOR_VERDE As Integer = 1
    Public Const CTE_COLOR_AZUL As Integer = 2
    ' Sectores y tipo de sector de SetCandelasxSector
    Public Const COLOR_BLANCO As Integer = CTE_SECTOR.BLANCO
    Public Const COLOR_VERDE As Integer = CTE_SECTOR.VERDE
    Public Const COLOR_ROJO As Integer = CTE_SECTOR.ROJO
    Public Const SECTOR_NORMAL As Integer = CTE_AJUSTE_RITMO.NOCTURNO
    Public Const SECTOR_ESPECIAL As Integer = CTE_AJUSTE_RITMO.DIURNO
#End Region

#Region "Colores"
    Public ReadOnly COLOR_AZUL_TELSAREX As Color = Color.FromArgb(0, 84, 147)
    Public ReadOnly COLOR_TELSAREX_NARANJA As Color = Color.FromArgb(242, 140, 40)
    Public ReadOnly COLOR_TELSAREX_VERDE As Color = Color.FromArgb(60, 160, 70)
    Public ReadOnly COLOR_AZUL_MSM As Color = Color.FromArgb(0, 114, 188)
    Public ReadOnly COLOR_MSM_VERDE As Color = Color.FromArgb(0, 150, 110)
    Public ReadOnly COLOR_INHABILITADO_FONDO As Color = Color.FromArgb(230, 230, 230)
    Public ReadOnly COLOR_INHABILITADO_TEXTO As Color = Color.FromArgb(160, 160, 160)
#End Region

#Region "Direcciones de escritura en la memoria del dispositivo"
    ' Memoria principal (las mismas direcciones que leen los bloques 0, 101, 160, 221, 20309, 21013...)
    Public Const EPD_IR As Integer = 42                       ' batería AIS + sensor de impacto
    Public Const EPD_ANT_CONFPANTALLA As Integer = 81         ' fotocélula, comunicación y GPS (79)
    Public Const EPD2_EVENT_MSGINIRIT1 As Integer = 160       ' posición, alcances, ritmo, power (68)
    Public Const EPD2_VMF_SetUI As Integer = 230              ' nombre de la baliza
    Public Const EPD_INIT_MSG_OUTF2 As Integer = &H4F55       ' entradas y salidas MF20 (84)
    Public Const EPD_ANT_MODO As Integer = &H51CF             ' Bluetooth de la 360 (20943)
    Public Const EPD2_VMF_SetUI1 As Integer = &H5215          ' fecha de configuración y ATON (21013)
    Public Const EPD2_VMF20Solar_SetUI As Integer = &H5215 + 18 ' balance solar MF20
    Public Const EPD_ANT_MESSAGE As Integer = &H52AD          ' Bluetooth de la MF20 (21165)
    Public Const EPD_INIT_MSG_COM As Integer = &H52B6         ' texto del puerto de telemando (20)
    ' Periféricos: donde toman cada campo las lecturas (ModControles.11 y sus rellenos en ModControles, .5, .6 y .7)
    Public Const EPD2_CODE_TRACE_VHF As Integer = &H4BB4      ' nombres de las entradas (48) y lo que les sigue: PIN, PUK, bloque GSM (19380)
    Public Const EPD2_IPMach As Integer = &H4BB6              ' LAN: IP/máscara/puerta/DNS del módulo, tras los 10 de &H4BAC (19382)
    Public Const EPD2_CODE_TRACE_IR As Integer = &H4B80       ' AIS activo, mensaje 6 y tipo de AIS (19328)
    Public Const EPD_IRF0_IRIDIUM_INIT_MSG_MEDITERRANEO_HIGHLANDER As Integer = &H4B8F ' SBD al día; en la LAN frecuencia, clave y keep-alive (19343)
    Public Const EPD2_CODE_TRACE_GPRS As Integer = &H4B83     ' AIS: zona de balizaje (19331)
    Public Const EPD2_CODE_TRACE_UMTS As Integer = &H4B84     ' AIS: número de estación de la MF20 (19332)
    Public Const EPD_LOST_MARK As Integer = &H8B              ' minutos de las entradas externas (se leen en &H8B, ModControles.11)
    Public Const EPD_IRF0_CODECHECK_MEDITERRANEO_HIGHLANDER As Integer = &H4B8E ' Iridium: monitoreo/telecontrol (19342)
    Public Const EPD2_IPPUERTO As Integer = &H4BAC            ' LAN: modo, servidor y puerto (19372)
    Public Const EPD2_CODE_TRACE_SAT As Integer = &H4BA0      ' entradas externas (3 x 4) y número de estación (19360)
    Public Const EPD_IRF0_MAX_HORAS_POWEROFF_MEDITERRANEO_HIGHLANDER As Integer = &H4B90 ' Iridium: clave de telemando (19344)
    Public Const EPD_IRF0_STANDBY_MEDITERRANEO_HIGHLANDER As Integer = &H4B8D ' hardware del periférico; GSM/IoT: bloque de 39 (19341)
    Public Const EPD2_BALIZA_RADIO_EXTENSOR As Integer = &H4F40
    Public Const EPD2_CODE_TRACE2F_ANGLO As Integer = &H4F45  ' Modbus: id, baudios, paridad, stop
    Public Const EPD2_CODE_TRACE_FOLLA As Integer = &H4FA9    ' IoT (subcomando 23)
    Public Const EPD2_CODE_TRACE_CABEZAS_LARGA As Integer = &H4FED
    Public Const EPD2_CODE_TRACE_VULCANO As Integer = &H5021
    Public Const EPD2_CODE_TRACE_AWS As Integer = &H5055
    Public Const EPD2_CODE_TRACE_TIERRA As Integer = &H5056
    Public Const EPD2_CODE_TRACE_I As Integer = &H50AA
    Public Const EPD2_CODE_TRACE_NORTE As Integer = &H50E0
    Public Const EPD2_CODE_TRACE_SUR As Integer = &H5114      ' topic: 28 bytes aquí y 100 en &H5130
#End Region

#Region "Estado"
    Public mvarCadenaTraduccion As String()
    Public mvarTipoBaliza As Integer = -1
    Public mvarModoUsuario As MODO_USUARIO = MODO_USUARIO.BASICO
    Public mvarTipoComunicacion As Integer
    Public mvarFirmwareBaliza As String = "0.00"
    Public mvarHardwareBaliza As String = ""
    Public mvarLetraDelFirmaware As String = ""
    Public mvarEsFwSinWho As Boolean
    Public mvarTipoGsmSegunFirmware As Integer = TIPO_GSM.SX_SIN_GSM
    Public mvarCabeceraTramaRespuesta As String = "#360"
    Public mvarCadenaValidacionBt As String = ""
    Public mvarNumberDecimalSeparator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public PUERTO_COM_SELECCION_ACTUAL As String = ""
    Public PRIMER_INTENTO_DE_CONEXION As Boolean = True
    Public mvarModificandoUsuario As Boolean
    Public mvarTimeOutDuranteLecturaBaliza As Boolean
    Public mvarUltimoBotonPulsado As Integer
    Public mvarRespuestaPanelRitmosAux As Boolean
    Public mvarSaltoUmbralesNocheDia As Integer = 5
    Public mvarDiaOnPermitido As Boolean
    Public mvarCalculoSolar_PermitidoSegunFirmware As Boolean
    Public mvarBalanceSolarHabilitado_PorUsuario As Boolean
    Public mvarBalanceSolarHabilitado_DecisionUsuario As Boolean
    Public mvarLecturaCamposTellelioCorrectos As Boolean
    Public mvarMaximoComboSuperado_Divergencia, mvarMaximoComboSuperado_Color, mvarMaximoComboSuperado_Panel As Boolean
    Public mvarContadorTramasLecturaGsmRecibidas As Integer
    Public mvarTramGlobalLecturaGsm As Byte()
    Public mvarCadenaAlarmasInformativa As String = ""
    Public mvarFraseAtencionRecalcularRitmo As String = ""
    Public mvarFraseAtencionModoFotocelula As String = ""
    Public mvarTiposBatPlomo As String = ""
    Public mvarTiposBatLitioFerroso As String = ""
    Public mvarSectorBlanco As Integer = 1
    Public mvarSectorVerde As Integer = 2
    Public mvarSectorRojo As Integer = 3
    Public xRelativo, yRelativo As Integer
    ' Canales que permite el fichero de definición del dispositivo (mvarDefinePermite = hay fichero)
    Public mvarDefinePermite, mvarDefinePermiteLAN, mvarDefinePermiteIRIDIUM, mvarDefinePermiteIR, mvarDefinePermiteIOT As Boolean
    Public mvarDefinePermiteGSM_4G, mvarDefinePermiteAIS, mvarDefinePermiteSECTORES, mvarDefinePermiteRADIO As Boolean
    ' Telecontroles disponibles según el firmware (ActualizarTelecontrolesDisponibles)
    Public mTeleAis, mTeleIridium, mTeleGsm2G, mTeleRadio, mTeleGsm4G, mTeleIot4G, mTeleModbus, mTeleLan, mTeleIr As Boolean
    Public stSectores As Sectores
    Public mvarZonasHorarias As New List(Of String)
#End Region

#Region "Rutas y tablas de datos"
    Public mvarRutaDatosContenedorAux As String = Application.StartupPath & "\TablasDatos\"
    Public mvarRutaDatosAux As String = mvarRutaDatosContenedorAux
    Public mvarRutaRitmosAux As String = Application.StartupPath & "\TablasRitmos\"
    Public mvarRutaRitmosBaseAux As String = mvarRutaRitmosAux & "V360_VVV.rtm"
    Public mvarRutaRitmosPersonalesAux As String = mvarRutaRitmosAux & "RitmosPersonales.rtp"
    Public mvarRutaDatosContenedor As String = mvarRutaDatosContenedorAux
    Public mvarRutaDatos As String = mvarRutaDatosAux
    Public mvarRutaRitmos As String = mvarRutaRitmosAux
    Public mvarRutaRitmosBase As String = mvarRutaRitmosBaseAux
    Public mvarRutaRitmosPersonales As String = mvarRutaRitmosPersonalesAux
    Public mvarFileNameTabla_Alcances As String = "TablaAlcances.txt"
    Public mvarFileNameTabla_AlcancesDiurna As String = "TablaAlcancesDiurna.txt"
    Public mvarFileNameTabla_IntensidadesDest360 As String = "TablaIntensidadesDest360.txt"
    Public mvarFileNameTabla_Cuerpos As String = "TablaCuerpos.txt"
    Public mvarFileNameTabla_PowerBanks As String = "TablaPowerBanks.txt"
    Public mvarFileNameTabla_HorasNoche As String = "TablaHorasNoche.txt"
    Public mvarFileNameTabla_Consumos As String = "TablaConsumos.txt"
    Public mvarTablaAlcances, mvarTablaAlcancesDiurna, mvarTablaIntensidadesBaliza, mvarTablaCuerpos As String()
    Public mvarTablaPowerBanks, mvarTablaLatitudHorasNoche, mvarTablaConsumosConstantes As String()
    Public vCandelasEfectivasMin, vCandelasEfectivasMax, vCandelasEfectivasDiurnaMin, vCandelasEfectivasDiurnaMax As Integer()
    ' Cabecera del fichero de ritmos: número, nombre, periodo, nº de fases, periodo total y 24 fases
    Public mvarCadenaCabeceraRitmos As String = "N" & vbTab & "NOMBRE" & vbTab & "T" & vbTab & "DUTY" & vbTab & "TDEST" & vbTab &
        String.Join(vbTab, Enumerable.Range(1, 24).Select(Function(n) "F" & n)) & vbCrLf
#End Region

    ''' <summary>Potencias y PWM calculados por sector para el ajuste nocturno y diurno.</summary>
    Public Structure Sectores
        Public pLed_Blanco_Nocturno, pLed_Verde_Nocturno, pLed_Rojo_Nocturno As Double
        Public pLed_Blanco_Diurno, pLed_Verde_Diurno, pLed_Rojo_Diurno As Double
        Public pMedia_Blanco_Nocturno, pMedia_Verde_Nocturno, pMedia_Rojo_Nocturno, pMedia_Total_Nocturno As Double
        Public pMedia_Blanco_Diurno, pMedia_Verde_Diurno, pMedia_Rojo_Diurno, pMedia_Total_Diurno As Double
        Public PWM_Blanco_Nocturno, PWM_Verde_Nocturno, PWM_Rojo_Nocturno As Double
        Public PWM_Blanco_Diurno, PWM_Verde_Diurno, PWM_Rojo_Diurno As Double
        Public Const Noche_dia As Integer = 4
        Public Const Noche_dia_Multicolor As Integer = 5
        Public Sub Inicializar()
            stSectores = New Sectores
        End Sub
    End Structure

    ''' <summary>
    ''' Rellena mvarZonasHorarias con las zonas UTC en el formato que leen y escriben las tramas del
    ''' GPS: "(UTC +hh:mm)", con el signo en la posición 5 y los minutos en la 9.
    ''' </summary>
    Public Sub ListaZonasHorarias()
        mvarZonasHorarias.Clear()
        For Each z In {"-12:00", "-11:00", "-10:00", "-09:30", "-09:00", "-08:00", "-07:00", "-06:00", "-05:00", "-04:00", "-03:30",
                       "-03:00", "-02:00", "-01:00", "+00:00", "+01:00", "+02:00", "+03:00", "+03:30", "+04:00", "+04:30", "+05:00",
                       "+05:30", "+05:45", "+06:00", "+06:30", "+07:00", "+08:00", "+08:45", "+09:00", "+09:30", "+10:00", "+10:30",
                       "+11:00", "+12:00", "+12:45", "+13:00", "+14:00"}
            mvarZonasHorarias.Add("(UTC " & z & ")")
        Next
    End Sub

End Module
