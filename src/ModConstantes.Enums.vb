''' <summary>
''' Enumerados del programa. Los nombres de tipo de baliza y de modo de usuario que usan las
''' distintas partes apuntan a los mismos valores: familia 360 = 1, familia MF20 = 4; modo básico = 0,
''' TELSAREX (técnico) = 1.
''' </summary>
Partial Module ModConstantes

    ' Byte 5 de la trama
    Public Enum COMANDO
        LECTURA = 0
        ESCRITURA = 1
        TELEMANDO = 2
        MODO_PC = 3
    End Enum

    ' Byte 6 de la trama de lectura (el mismo número que devuelve la respuesta)
    Public Enum SUBCOMANDO_LECTURA
        CONFIGURACION = 0
        ESTADO_EXTRAS = 2
        PARAM_TEST = 3
        RITMOS_PERSONALES = 6
        RITMOS = 7
        TABLA_RITMOS = 7
        VERSION_TABLA_RITMOS = 8
        NOTA_PRO = 9
        ESTADO_AIS = 10
        LECTURA_PERIFERICO = 11
        TELEMANDO = 12
        TIPO_BATERIA = 41
    End Enum

    ' Byte 6 de la trama de escritura (comando 1): 0 memoria básica, 1 general, y la memoria de cada periférico
    Public Enum SUBCOMANDO_ESCRITURA
        CONFIGURACION_BASICA = 0
        CONF_GSM_GENERAL = 1
        CONF_GSM = 12
        PERIFERICOSRF = 13
        CONF_IOT_RED = 23
    End Enum

    ' Byte 6 de la trama de telemando (comando 2); el 14 es la fecha de mantenimiento
    Public Enum SUBCOMANDO_TELEMANDO
        RESET = 0
        FORZAR_DIA = 1
        FORZAR_NOCHE = 2
        FOTOCELULA = 3
        EMERGENCIA = 4
        AUTO_POSICION = 5
        INICIALIZAR_EEPROM_BALIZA = 6
        CREAR_RESPALDO = 7
        RECUPERAR_RESPALDO = 8
        SUSTITUIR_RITMO_PERSONAL = 9
        TEST_LUMINOSO_CONFIG = 10
        TEST_LUMINOSO_PWM = 11
        RECARGAR_CONFIG = 12
        ESCRITURA_HORA_LOCAL = 13
        MODO_DEBUG_MF20 = 15
    End Enum

    ' Índice de cmbComPuertoTelemando. Enum.GetName da el nombre de la tabla de consumos, así que
    ' cada alias va declarado antes de su nombre principal (el que devuelve GetName).
    Public Enum CTE_TELEMANDO
        NINGUNO = 0
        AIS_AUTODETECT = 1
        AIS = 1
        GSM = 2
        Direct = 3
        IRIDIUM = 3
        RADIO = 4
        G4 = 5
        G4_IOT = 6
        MODBUS = 7
        IR = 8
    End Enum

    ' The SBD group index frmMain passes to Exportar_Trama_Periferico ("Case 7 ... IRIDIUM")
    Public Enum PERIFERICOS
        IRIDIUM = 7
    End Enum

    Public Enum MODO_TRANSMISION
        Iridium = CTE_TELEMANDO.IRIDIUM
    End Enum

    Public Enum CTE_EQUIPAMIENTO
        CONSOLA = 1
        BLUETOOTH
        IRDA
        GPS
        AIS
        GSM
        IRIDIUM
        RADIO
        MODBUS
    End Enum

    Public Enum CTE_TAB
        TODOS = 0
        INFO
        COMUNICACION
        FOTOCELULA
        GPS
        RITMOS
        POWER
        IRIDIUM
        PROTOCOLO_MF20_V6
    End Enum

    Public Enum CTE_AJUSTE_RITMO
        NOCTURNO = 0
        DIURNO = 1
    End Enum

    Public Enum Tipo_Ajuste_Ritmo
        Nocturno = CTE_AJUSTE_RITMO.NOCTURNO
        Diurno = CTE_AJUSTE_RITMO.DIURNO
    End Enum

    Public Enum Mvar_ModoConfiguracion
        Ritmos = CTE_AJUSTE_RITMO.NOCTURNO
    End Enum

    ' Índice de cmbFotoModoFuncionamiento: 0 fotocélula, 1 reloj astronómico / control externo
    Public Enum Tipo_ModoFoto
        Mixto = 0
        FncDiurno = 1
    End Enum

    Public Enum Mvar_ModoFuncionamiento
        Intensidad_Efectiva = Tipo_ModoFoto.Mixto
        Intensidad_Circuito_Cerrado = Tipo_ModoFoto.FncDiurno
    End Enum

    Public Enum MF20_FOTOCELULA
        NOCTURNO_ROTATIVO = 1
    End Enum

    Public Enum CTE_SECTOR
        BLANCO = 0
        VERDE = 1
        ROJO = 2
    End Enum

    ' Valores de mvarModoUsuario y de MySettings.TipoUsuario
    Public Enum MODO_USUARIO
        BASICO = 0
        USUARIO = 0
        INSTALACION = 0
        TELSAREX = 1
        TECNICO = 1
        ' Los campos técnicos de GSM e IoT se muestran con MSM y se escriben con TELSAREX: un solo modo PRO
        MSM = 1
        TELLELIO = 3
    End Enum

    Public Enum CTE_MODO_USUARIO
        USUARIO_LLANO = MODO_USUARIO.BASICO
    End Enum

    Public Enum TIPO_USUARIO
        Msmtsunami = MODO_USUARIO.TELSAREX
    End Enum

    Public Enum ModoUsuario
        Oni = MODO_USUARIO.BASICO
    End Enum

    Public Enum eModoUsuario
        Básico = MODO_USUARIO.BASICO
        jerarquia1 = MODO_USUARIO.BASICO
    End Enum

    ' Valores de mvarTipoBaliza
    Public Enum TIPO_DE_BALIZA
        BALIZA_360 = 1
        BALIZA_MBL120 = 2
        BALIZA_MRL = 3
        BALIZA_MCL100 = 4
        BALIZA_MCL360XS = 5
    End Enum

    Public Enum TIPO_BALIZA
        B360 = TIPO_DE_BALIZA.BALIZA_360
        RADAR = B360
        TIPO_LH = B360
        MF20 = TIPO_DE_BALIZA.BALIZA_MCL100
        SOLAR = MF20
        TIPO_NS = MF20
    End Enum

    Public Enum TIPO_MODELO
        MF10 = TIPO_BALIZA.B360
        MF20 = TIPO_BALIZA.MF20
    End Enum

    Public Enum BALIZA_TIPO
        BALIZA_B360 = TIPO_BALIZA.B360
        BALIZA_MFX20SNHA = TIPO_BALIZA.MF20
    End Enum

    Public Enum TiposBaliza
        Mareografo = TIPO_BALIZA.B360
        MINI_100 = TIPO_BALIZA.B360
        Beacon = TIPO_BALIZA.MF20
        MF20_AIS = TIPO_BALIZA.MF20
        BalizaMf20SinBat = TIPO_BALIZA.MF20
        BalizaMf20Exterior = TIPO_BALIZA.MF20
    End Enum

    Public Enum eTipoBaliza
        BalizaSolar = TIPO_BALIZA.B360
        GEM = TIPO_BALIZA.B360
        Smart_VDR = TIPO_BALIZA.B360
        BalizaSolarMf20 = TIPO_BALIZA.MF20
        GES = TIPO_BALIZA.MF20
        smart_tensel = TIPO_BALIZA.MF20
    End Enum

    Public Enum eTIPO_BALIZA_AIS
        ION = TIPO_BALIZA.B360
        MF20 = TIPO_BALIZA.MF20
    End Enum

    Public Class TABLA_BALIZAS
        Public Enum TIPOS
            Movil_401 = TIPO_BALIZA.B360
            Fija_450 = TIPO_BALIZA.MF20
        End Enum
        Public Enum TIPOS_EFECTOS_LED
            Tipo_255_Automatic = 255
        End Enum
    End Class

    ' Valores de mvarTipoComunicacion y MySettings.TipoComunicacion
    Public Enum TIPO_DE_COMUNICACION
        COM = 0
        BLUETOOTH = 1
        GPRS = 2
        IP = 3
        RADIO = 4
        MQTT = 5
    End Enum

    ' mvarTipoGsmSegunFirmware: 0 con controles (B360 fw 10 a 18.11), 1 sin ellos. Sin ellos la escritura manda un
    ' solo estado (1 a 12) en lugar de la máscara, y la lectura lo toma así con TipoGsm.IM10: son el mismo modo.
    Public Enum TIPO_GSM
        CON_CONTROLES = 0
        SX_SIN_GSM = 1
        IM10 = SX_SIN_GSM
    End Enum

    Public Enum TipoGsm
        IM10 = TIPO_GSM.IM10
    End Enum

    ' Byte leído en &HFFFC
    Public Enum TIPO_BATERIA_HW
        LB58 = 0
        LB_LITIO_FERROSO_SIN_SENSOR = 1
        LB_ACIDO_PLOMO_SIN_SENSOR = 2
    End Enum

    Public Enum TAM_POWER_BANK
        SIN_POWER_BANK = 0
        ' Índices 1-3 de cmbPowerTipoPowerBank ("S+", "M", "L"); el nombre es la columna 0 de la tabla de power banks
        S_PLUS = 1
        M = 2
        L = 3
        NO_DISPONIBLE = 255
    End Enum

    ' Índice de cmbConfProPanelesSolares; el nombre es la columna 5 de la tabla de intensidades
    Public Enum TAM_PANELES
        S
        S_PLUS
        M
        L
        MBL360
        S_PLUS_LI_12
        M_LI_12
        M_LI_30
        L_LI_30
    End Enum

    ' Orden de frmConfiguracion.Inicializacion.vb
    Public Enum MF20_MODELOS
        MBL160
        MBL400C
        MBL400T
        MBL500
        MRL_D
        MRL_M
        MRL_30
        MRL_30_HI
        MBL360
        MCL400P
        MBL400S
        MEL250L
        MEL250L_HI
        MEL500L_3
        MEL500L_7
        MEL500L_10
        MEL500L_15
    End Enum

    ' Índice de cmbConfProColor; el nombre es la columna 0 de la tabla de intensidades
    ' (el orden de Actualizar_ImagenColor); el 5 del 360 es el blanco del modo naufragio
    Public Enum COLOR_DESTELLADOR
        BLANCO
        VERDE
        ROJO
        AMARILLO
        AZUL
        BLANCO_NAUFRAGIO
    End Enum

    Public Enum COLOR_DESTELLADOR_MF20
        BLANCO
        VERDE
        ROJO
        AMARILLO
        SECTORES
        PEL
    End Enum

    ' Columnas de la tabla de intensidades MF20 (GetTabla_MF20)
    Public Enum Interfaz_Tabla_MF20
        _POTENCIA_MAXIMA = 6
        _MAX_VALOR_INTENSIDAD = 7
        _MIN_VALOR_INTENSIDAD = 9
        _MAX_DC = 12
        _DIVISOR_LAMPARAS_SIMULTANEAS = 14
    End Enum

    Public Enum TablasListaTablas_MF20
        KTablaPotenciaMaxPorFocos = Interfaz_Tabla_MF20._POTENCIA_MAXIMA
        KTablaIeMaxima = Interfaz_Tabla_MF20._MAX_VALOR_INTENSIDAD
        KTablaIeMinima = Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD
        KTablaCalorMaximoSoportado = Interfaz_Tabla_MF20._MAX_DC
        KTablaMotores = Interfaz_Tabla_MF20._DIVISOR_LAMPARAS_SIMULTANEAS
    End Enum

    Public Enum frmRitmosTablaColumnas
        Potencia = Interfaz_Tabla_MF20._POTENCIA_MAXIMA
        IMax = Interfaz_Tabla_MF20._MAX_VALOR_INTENSIDAD
        IMin = Interfaz_Tabla_MF20._MIN_VALOR_INTENSIDAD
    End Enum

    ' Destino y dirección de la trama SBD de configuración PRO
    Public Enum OrigenTrama
        AInterfaz = COMANDO.ESCRITURA
    End Enum

    Public Enum Protocolo
        configuracion_pro = 0
    End Enum

End Module

''' <summary>Enumerados de las partes que los nombran como Enumerados.X (o TipoBaliza sin calificar).</summary>
Public Module Enumerados

    Public Enum TipoBaliza
        B360 = ModConstantes.TIPO_BALIZA.B360
        MODELO_500F = ModConstantes.TIPO_BALIZA.B360
        IoT_Mf3 = ModConstantes.TIPO_BALIZA.MF20
        MODELO_BTV5 = ModConstantes.TIPO_BALIZA.MF20
    End Enum

    ' Índices de mvarCadenaTraduccion (línea del fichero de idioma menos uno)
    Public Enum CadenaTraduccion
        Conexion_Traducir = 1049
        ErrorConexionCanal = 1050
        PassErrorComunicaciones_Traducir = 1051
        ConexionNoEstablecida_Traducir = 1052
        RespuestaErronea_Traducir = 1053
        ErrorVersionSwTraducir = 1054
        Control0_Traducir = 1055
        Control1_Traducir = 1056
        Luces_Traducir = 1057
        Intermitencia_Traducir = 1058
    End Enum

End Module
