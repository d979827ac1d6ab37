Imports Microsoft.Win32
Imports Syncfusion.WinForms.Controls

''' <summary>
''' Holds the loaded text table and fills tooltips and control texts from it by fixed index. Every
''' member here is shared module state.
''' </summary>
Module ModToolTip

    Public mvarIdiomaActual As String

    ''' <summary>
    ''' These defaults apply until Cargar_idioma_Formularios replaces them with texts 314, 304, 273
    ''' and 319.
    ''' </summary>
    Public mvarMsgBoxButton_OK As String = "OK"
    Public mvarMsgBoxButton_SI As String = "SI"
    Public mvarMsgBoxButton_NO As String = "NO"
    Public mvarMsgBoxButton_ACEPTAR As String = "ACEPTAR"
    ''' <summary>
    ''' 1 means 100 %, the same fallback GetEscala returns when no DPI is found.
    ''' </summary>
    Public mvarEscalaDPI As Single = 1
    Sub Cargar_ToolTips()
        Try

            ' Like in AddNewToolTip, the shadow setting is on the shared component and applies to
            ' all tooltips.
            frmMain.SfToolTip1.ShadowVisible = False
            Dim ListaControles As List(Of Control)
            ListaControles = Lista_Controles()
            Dim ListaTextoControles As List(Of String)
            ListaTextoControles = Lista_Cadenas()

            Dim Info As ToolTipInfo
            Dim ItemF As ToolTipItem

            ' The two lists are paired only by position: string i becomes the tooltip of control
            ' i. Any entry added to or removed from Lista_Controles needs the same change at the
            ' same place in Lista_Cadenas.
            For Indice As Integer = 0 To ListaControles.Count - 1
                ' A new ToolTipItem and ToolTipInfo are built for each control, so no two controls
                ' share one tooltip object.
                ItemF = New ToolTipItem()
                ItemF.Text = ListaTextoControles(Indice)
                Info = New ToolTipInfo()
                Info.BorderColor = COLOR_TELSAREX_NARANJA
                Info.BorderThickness = 2
                Info.Items.Add(ItemF)
                frmMain.SfToolTip1.SetToolTipInfo(ListaControles.Item(Indice), Info)
            Next

        Catch ex As Exception
            ' Errors are only written to the console. A short or Nothing list ends the loop here:
            ' controls already handled keep their new tooltip and the rest get none.
            Console.WriteLine("Cargar_ToolTips: " & ex.Message)
        End Try


    End Sub

    Sub AddNewToolTip(ByVal ControlIn As Control, ByVal TextoIn As String)
        Try
            ' Removing first ensures the control is left with only the new ToolTipInfo.
            frmMain.SfToolTip1.RemoveToolTip(ControlIn)
            ' ShadowVisible belongs to the shared SfToolTip1 component, so it applies to every
            ' tooltip on it, not just this control.
            frmMain.SfToolTip1.ShadowVisible = False

            Dim ItemF As ToolTipItem
            Dim Info As ToolTipInfo
            ItemF = New ToolTipItem()
            ItemF.Text = TextoIn
            Info = New ToolTipInfo()
            Info.BorderColor = COLOR_TELSAREX_NARANJA
            Info.BorderThickness = 2
            Info.Items.Add(ItemF)

            ' Every exception in this routine is swallowed without logging; on failure the control
            ' may be left with no tooltip.
            frmMain.SfToolTip1.SetToolTipInfo(ControlIn, Info)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The order here is the contract with Lista_Cadenas; both lists must keep the same length and
    ''' sequence.
    ''' </summary>
    Private Function Lista_Controles() As List(Of Control)

        Try


            Return New List(Of Control) From {
                frmMain.btnLeerFichero,
                frmMain.btnEscribirFichero,
                frmMain.btnLeerBaliza,
                frmMain.btnEscribirBaliza,
                frmMain.btnAyuda,
                fRitmos.btnRitmosFiltrarDestellos,
                fRitmos.btnRitmosMostrarTodosRitmos,
                fRitmos.btnRitmoAjusteAlcance,
                fRitmos.btnRitmosVerificar,
                fRitmos.btnRitmosVerificarSolar,
                fRitmos.picRitmoInfo, 'Button icono
                fRitmos.picRitmoInfo2, 'Button icono
                fRitmos.btnRitmosPersonalesEscribirEnDispositivo,
                fRitmos.btnRitmosPersonalesLeerDeDispositivo,
                fRitmos.btnRitmosEscribirRitimosEnDispositivo,
                fRitmos.btnRitmosLeerRitmosDeDispositivo,
                fRitmos.btnRitmosPersonalesGuardarEnFichero,
                fRitmos.btnRitmosPersonalesAbrirDeFichero,
                fFotocelula.picFotoModoFotoInfo, 'Button icono
                fFotocelula.picFotoHibernacionFechasInfo, 'Button icono
                fFotocelula.picFotoOrtoOcasoMinutosOffset, 'Button icono
                fConfiguracion.picRitmo23Info, 'Button icono
                fConfiguracion.picExisteNota, 'Button icono
                fInformacion.txtInfoNombre, 'Text Box
                fIridium.txtIridiumPassTelemando, 'Text Box
                fGSM.txtGsmPass, 'Text Box
                fModbus.picComIdModbus, 'Button icono
                fIOT.picIOT, 'Button icono
                fRitmos.picRitmoAviso, 'Button icono
                fTelemandos.picTeleInfo, 'Button icono
                fRitmos.picBoxInfoSolar,
                fRitmos.picBoxInfoPowerType,
                fRitmos.picBoxInfoSolarBoton
            }

        Catch ex As Exception
            Console.WriteLine("Lista_Controles: " & ex.Message)
            ' Nothing makes ListaControles.Count throw in Cargar_ToolTips, which is caught there,
            ' so no tooltip is set.
            Return Nothing
        End Try
    End Function

    ' Returns Text for Tooltips
    Private Function Lista_Cadenas() As List(Of String)
        ' On any exception this returns Nothing. Cargar_ToolTips then fails on the first string
        ' index, and no tooltips are set.
        Try
            Dim ListaCadenasIn As New List(Of String)

            ' Entries follow Lista_Controles one for one, from btnLeerFichero onward.
            ListaCadenasIn.Add(mvarCadenaTraduccion(373)) 'Leer fichero
            ListaCadenasIn.Add(mvarCadenaTraduccion(374)) 'Escribir fichero
            ListaCadenasIn.Add(mvarCadenaTraduccion(375)) 'Leer baliza
            ListaCadenasIn.Add(mvarCadenaTraduccion(376)) 'Escribir baliza
            ListaCadenasIn.Add(mvarCadenaTraduccion(377)) 'Info fichero
            ListaCadenasIn.Add(mvarCadenaTraduccion(378)) 'Info ritmos
            ListaCadenasIn.Add(mvarCadenaTraduccion(379)) 'Filtrar destellos
            ListaCadenasIn.Add(mvarCadenaTraduccion(380)) 'Listar Todos los Ritmos
            ListaCadenasIn.Add(mvarCadenaTraduccion(381)) 'Ajuste de alcance
            ListaCadenasIn.Add(mvarCadenaTraduccion(381)) 'Verificador de ritmos personales

            ' AVISO QUE RECALCULA TODO EL RITMO POR SI PASA ALGO EN TRANSICIONES DE HORA / DIA EN EL FICHERO
            mvarFraseAtencionRecalcularRitmo = mvarCadenaTraduccion(382) & vbCrLf & vbCrLf & mvarCadenaTraduccion(383) & vbCrLf

            ' Cadena01 is placed between texts 387 and 388 in both entries below, surrounded by
            ' single spaces.
            Dim Cadena01 As String
            Cadena01 = mvarCadenaTraduccion(384)
            ' Reads the visibility of cmbPowerTipoPowerBank when the tooltips are built. A later
            ' visibility change does not alter these texts until Cargar_ToolTips runs again.
            If fRitmos.cmbPowerTipoPowerBank.Visible Then
                Cadena01 = Cadena01 & ", " & mvarCadenaTraduccion(385)
            End If

            ' The write and read buttons share the same text, built from 386, a line break, 387,
            ' Cadena01 and 388.
            ListaCadenasIn.Add(mvarCadenaTraduccion(386) & vbCrLf & mvarCadenaTraduccion(387) & " " & Cadena01 & " " & mvarCadenaTraduccion(388)) 'Escribir
            ListaCadenasIn.Add(mvarCadenaTraduccion(386) & vbCrLf & mvarCadenaTraduccion(387) & " " & Cadena01 & " " & mvarCadenaTraduccion(388)) 'Leer
            ListaCadenasIn.Add(mvarCadenaTraduccion(389)) 'Guardar en fichero ritmos personalizados
            ListaCadenasIn.Add(mvarCadenaTraduccion(390)) 'Abrir de fichero ritmos personalizados
            ' These two entries are fixed literals and read the same in every language.
            ListaCadenasIn.Add("Escribir ritmos en dispositivo (PRO).") 'Escribir en baliza ritmos personalizados
            ListaCadenasIn.Add("Leer ritmos del dispositivo (PRO).") 'Leer en baliza ritmos personalizados
            ListaCadenasIn.Add(mvarCadenaTraduccion(391)) 'Hibernación en fotocelula
            ListaCadenasIn.Add(mvarCadenaTraduccion(392)) 'Reloj Astronomico


            ' This global, like mvarFraseAtencionRecalcularRitmo above, is assigned only here. It
            ' holds text 393 only after Lista_Cadenas has run.
            mvarFraseAtencionModoFotocelula = mvarCadenaTraduccion(393)

            ListaCadenasIn.Add(mvarFraseAtencionModoFotocelula) 'Reloj Astronomico

            ListaCadenasIn.Add(mvarCadenaTraduccion(394) & vbCrLf & vbCrLf & mvarCadenaTraduccion(575)) '5 Minutos Offset + apagado defecto 2h.
            ListaCadenasIn.Add(mvarCadenaTraduccion(74)) ' NOTA DE SERVICIO
            ListaCadenasIn.Add(mvarCadenaTraduccion(770)) ' AÑADIR NOTA
            ListaCadenasIn.Add(mvarCadenaTraduccion(771)) ' VER NOTAS
            ' Appends the fixed characters after every colon in text 395. The three identical
            ' entries feed three consecutive controls.
            ListaCadenasIn.Add(mvarCadenaTraduccion(395).Replace(":", ":×÷£€¿¡")) 'Tipo baliza
            ListaCadenasIn.Add(mvarCadenaTraduccion(395).Replace(":", ":×÷£€¿¡")) 'Tipo baliza
            ListaCadenasIn.Add(mvarCadenaTraduccion(395).Replace(":", ":×÷£€¿¡")) 'Tipo baliza
            ListaCadenasIn.Add(mvarCadenaTraduccion(582)) 'Id Baliza
            ListaCadenasIn.Add(mvarCadenaTraduccion(843)) 'Fecha Actual PC

            ' Types 1 and 4 add their own entry here and other types add an empty one, so the list
            ' always ends with 33 entries, one per control in Lista_Controles.
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                ListaCadenasIn.Add(mvarCadenaTraduccion(718) & mvarCadenaTraduccion(719))      'ASIGNACIÓN DE PERFILES DE INTENSIDAD
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ListaCadenasIn.Add(mvarCadenaTraduccion(962))                                  'NO ARRIBA BALIZA DE 7 ENTRADAS
            Else
                ListaCadenasIn.Add("")
            End If

            ' mvarCadenaAlarmasInformativa is read as it is at this moment; a later change to it
            ' does not reach the tooltip.
            ListaCadenasIn.Add(mvarCadenaAlarmasInformativa)  ' "barra informativa de avisos en h principal (arriba)"
            ListaCadenasIn.Add(mvarCadenaTraduccion(1022))
            ListaCadenasIn.Add(mvarCadenaTraduccion(1024))
            ListaCadenasIn.Add(mvarCadenaTraduccion(1028))

            Return ListaCadenasIn
        Catch ex As Exception
            Console.WriteLine("Lista_Cadenas: " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Cargamos lista de cadenas de texto de idioma general
    ''' </summary>
    ''' <param name="RutaIn"></param>
    ''' <remarks></remarks>
    Sub Cargar_Lista_Idiomas_General(ByVal RutaIn As String)
        Try

            ' One text per line; the zero-based line number is the index used everywhere as
            ' mvarCadenaTraduccion(n). Inserting or deleting a line in the file shifts every later
            ' text.
            mvarCadenaTraduccion = System.IO.File.ReadAllLines(RutaIn, System.Text.Encoding.UTF8)
            Dim LongitudBD As Integer = mvarCadenaTraduccion.Length

            ' ReDim Preserve (1100) gives 1101 slots, 0 to 1100. Every index this module reads is
            ' then valid even when the file is short. Files with 1100 or more lines are kept
            ' exactly as read.
            If mvarCadenaTraduccion.Length < 1100 Then
                ReDim Preserve mvarCadenaTraduccion(1100)
            End If
            ' Borramos lo que no hay
            ' la ultima linea de texto el util +1
            For i As Integer = LongitudBD To mvarCadenaTraduccion.Length - 1
                ' New slots from ReDim Preserve are Nothing. Setting them to "" lets callers
                ' concatenate or call .Replace on any index up to 1100 without a
                ' NullReferenceException. Example: a 1050-line file leaves indices 1050 to 1100
                ' empty, so those labels go blank.
                mvarCadenaTraduccion(i) = ""
            Next

        Catch ex As Exception
            ' A failed read leaves the previous array in place. This only pads it to 1001 slots,
            ' and those new slots stay Nothing rather than "".
            If mvarCadenaTraduccion.Length < 1000 Then
                ReDim Preserve mvarCadenaTraduccion(1000)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Leemos nueva traducción y la asignamos a cada formulario (controles)
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Cargar_idioma_Formularios()

        ' On Error Resume Next makes every statement below independent: a failing assignment is
        ' skipped and the next one still runs. It also runs before the MsgBox button texts, which
        ' keep their "OK", "SI", "NO" and "ACEPTAR" defaults until this point.
        On Error Resume Next

        ' OK
        mvarMsgBoxButton_OK = mvarCadenaTraduccion(314)
        ' SI
        mvarMsgBoxButton_SI = mvarCadenaTraduccion(304)
        ' NO
        mvarMsgBoxButton_NO = mvarCadenaTraduccion(273)
        ' ACEPTAR
        mvarMsgBoxButton_ACEPTAR = mvarCadenaTraduccion(319)

        ' Texts 0 to 6 go to the about form in file order.
        With frmAcercaDe
            .lblTitulo.Text = mvarCadenaTraduccion(0)
            .lnkCondicionesUso.Text = mvarCadenaTraduccion(1)
            .Label4.Text = mvarCadenaTraduccion(2)
            .lblVersionSw.Text = mvarCadenaTraduccion(3)
            .Label3.Text = mvarCadenaTraduccion(4)
            .Label2.Text = mvarCadenaTraduccion(5)
            .Label1.Text = mvarCadenaTraduccion(6)
        End With

        ''' COMUNICACION '''
        With fComunicacion
            .lblTitulo.Text = mvarCadenaTraduccion(7) ' Título
            .Label1.Text = mvarCadenaTraduccion(8) ' COMUNICACIÓN EMISIÓN ALARMAS
            .Label54.Text = mvarCadenaTraduccion(8) ' COMUNICACIÓN EMISIÓN ALARMAS
            .Label11.Text = mvarCadenaTraduccion(10) ' Repeticiones de aviso
            .Label56.Text = mvarCadenaTraduccion(54) & " (s)"
            .chkAISactivado.Text = "AIS " & LCase(mvarCadenaTraduccion(889))
            .chkComMsg6.Text = mvarCadenaTraduccion(14)
            .chkComMsg21.Text = mvarCadenaTraduccion(15) ' Aviso Alarma No Activada
            ' Balizaje luminico
            .chkComZonaBalizaje.Text = mvarCadenaTraduccion(777) ' ZONA BALIZAJE LUMÍNICO
            ' Unit suffixes such as " (min)" and " (s)" are added in code, so the language file
            ' holds only the bare word.
            .Label23.Text = mvarCadenaTraduccion(814) & " (min)" ' Timeout
            .Label15.Text = mvarCadenaTraduccion(596) & " (s)" ' Periodo
            .Label21.Text = mvarCadenaTraduccion(597) ' Repeticiones
            .Label22.Text = mvarCadenaTraduccion(598) ' Delay
            .Label24.Text = mvarCadenaTraduccion(814) & " (min)" ' Timeout
            .Label26.Text = mvarCadenaTraduccion(596) & " (s)" ' Periodo
            .Label27.Text = mvarCadenaTraduccion(597) ' Repeticiones
            .Label29.Text = mvarCadenaTraduccion(598) ' Delay
            .Label30.Text = mvarCadenaTraduccion(814) & " (min)" ' Timeout
            .Label32.Text = mvarCadenaTraduccion(596) & " (s)" ' Periodo
            .Label33.Text = mvarCadenaTraduccion(597) ' Repeticiones
            .Label34.Text = mvarCadenaTraduccion(598) ' Delay
            .Label25.Text = mvarCadenaTraduccion(657) ' NO
            .Label28.Text = mvarCadenaTraduccion(657) ' NO
            .Label31.Text = mvarCadenaTraduccion(657) ' NO
            .chkComSensores_Impacto.Text = mvarCadenaTraduccion(812) ' Sensor impacto
            .Label18.Text = mvarCadenaTraduccion(598) ' Delay
            .Label39.Text = mvarCadenaTraduccion(598) ' Delay
            .Label46.Text = mvarCadenaTraduccion(598) ' Delay
            .Label51.Text = mvarCadenaTraduccion(598) ' Delay
            .Label17.Text = mvarCadenaTraduccion(597) ' Repeticiones
            .Label38.Text = mvarCadenaTraduccion(597) ' Repeticiones
            .Label47.Text = mvarCadenaTraduccion(597) ' Repeticiones
            .Label50.Text = mvarCadenaTraduccion(597) ' Repeticiones
            .Label20.Text = mvarCadenaTraduccion(596) & " (s)" ' Periodo 
            .Label37.Text = mvarCadenaTraduccion(596) & " (s)" ' Periodo 
            .Label45.Text = mvarCadenaTraduccion(596) & " (s)" ' Periodo 
            .Label49.Text = mvarCadenaTraduccion(596) & " (s)" ' Periodo 
            .Label19.Text = mvarCadenaTraduccion(657) ' NO
            .Label16.Text = mvarCadenaTraduccion(657) ' NO
            .Label44.Text = mvarCadenaTraduccion(657) ' NO
            .Label48.Text = mvarCadenaTraduccion(657) ' NO

            ' COMENTARIOS REMANENCIAS
            .lblmf20Remanence2.Text = mvarCadenaTraduccion(814) & " (min)" ' (min) Time Out
            .lblmf20remanence1.Text = mvarCadenaTraduccion(814) & " (min)" ' (min) Time Out
            .tabMf20entradas.Text = mvarCadenaTraduccion(906)
            .tabMf20salidas.Text = mvarCadenaTraduccion(907)

            .Label57.Text = mvarCadenaTraduccion(133)
            .Label58.Text = mvarCadenaTraduccion(133)
            .Label21.Text = mvarCadenaTraduccion(597) '' Repeticiones
            .Label10.Text = mvarCadenaTraduccion(16) ' ADJUNTOS COMUNICACIÓN (Texto)
            .Label9.Text = mvarCadenaTraduccion(17) ' LISTADO DE ADJUNTOS
            .btnComAbrirAdjunto.Text = mvarCadenaTraduccion(18) ' Abrir
            .btnComGuardarAdjunto.Text = mvarCadenaTraduccion(19) ' Guardar
            .Label2.Text = mvarCadenaTraduccion(20) ' EMISIÓN PROTOCOLO
            .chkComBluetoothActivo.Text = mvarCadenaTraduccion(21) ' Activar bluetooth
            .Label6.Text = mvarCadenaTraduccion(22) ' PROTOCOLO TELEMANDO
            .btnComTelemando.Text = mvarCadenaTraduccion(23) ' Telemando
            .chkComDisplayActivo.Text = mvarCadenaTraduccion(24) ' Activar Display Digits
            .lblComDisplay.Text = mvarCadenaTraduccion(25) ' Activar Display Digits
            .tabComPrincipal.Text = mvarCadenaTraduccion(26) ' Principal
            .tabComExtra.Text = mvarCadenaTraduccion(27) ' Extra
            .Label3.Text = mvarCadenaTraduccion(28) '  Tipo protocolos
            .lblTipo.Text = mvarCadenaTraduccion(29) ' Tipo
            .Label52.Text = mvarCadenaTraduccion(782) ' PROTOCOLO
            .Label8.Text = mvarCadenaTraduccion(783) ' INTERVALO ENTRE MENSAJES
            ' Replace is case-sensitive, so only "led", "Led" and "LED" are changed. Other casings
            ' of the word stay as translated.
            .Label41.Text = mvarCadenaTraduccion(39).Replace("led", "bluetooth").Replace("Led", "Bluetooth").Replace("LED", "Bluetooth") 'Modo "FOTO-FACIL"
        End With

        ''' CONFIGURACION '''
        With fConfiguracion
            .lblTitulo.Text = mvarCadenaTraduccion(30) ' Título
            .lblSubiendoArchivos.Text = mvarCadenaTraduccion(31) 'Subiendo archivos al dispositivo... espere...
            .btnShowConsola.Text = mvarCadenaTraduccion(32) ' Consola
            .Label19.Text = mvarCadenaTraduccion(33) ''LUMINIC'
            .Label25.Text = mvarCadenaTraduccion(34) ' Los valores se almacenan permanentemente en la baliza, no lose deben modificar si no es necesario
            .Label26.Text = mvarCadenaTraduccion(35) ' Conviene no modificar el valor del nivel de tensión final o inicial de hibernación de la baliza
            .Label29.Text = mvarCadenaTraduccion(36) ' Nivel de Tensión de Alarma
            .Label12.Text = mvarCadenaTraduccion(37) ' Porcentaje de intensidad en el periodo diurno
            .Label20.Text = mvarCadenaTraduccion(38) ' INTENSIDADES
            .Label11.Text = mvarCadenaTraduccion(39) ' Percentagem solar en alto (Modo bluetooth)
            .Label10.Text = mvarCadenaTraduccion(40) ' Litiu
            fRitmos.Label31.Text = mvarCadenaTraduccion(40) & " (V)" ' Litiu
            .Label9.Text = mvarCadenaTraduccion(41) ' Max Current % (Litium)
            .Label8.Text = mvarCadenaTraduccion(42) ' Max Current % (Percentagem)
            .Label6.Text = mvarCadenaTraduccion(43) ' Nivel de Tensión Batería
            fRitmos.Label28.Text = mvarCadenaTraduccion(43) ''Nivel de Tensión Batería
            .btnConfGrabarFicheros.Text = mvarCadenaTraduccion(44) ' LEER TODOS LOS FICHEROS DEL DISPOSITIVO EN PC
            .btnConfigProEscribirBaliza.Text = mvarCadenaTraduccion(45) ' ESCRIBIR CONFIGURACIÓN PRO
            .Label5.Text = mvarCadenaTraduccion(46) ' UMBRALES BATERÍA
            .Label3.Text = mvarCadenaTraduccion(135) ' Temperatura
            .Label22.Text = mvarCadenaTraduccion(124) ' DATA LOGGER
            .Label18.Text = mvarCadenaTraduccion(48) 'CONFIGURACION GPS
            .Label14.Text = mvarCadenaTraduccion(49) ' TARGET LATITUD
            .Label13.Text = mvarCadenaTraduccion(50) ' TARGET LONGITUD
            .Label15.Text = mvarCadenaTraduccion(51) ' ELEVACIÓN DEL SOL
            .Label16.Text = mvarCadenaTraduccion(52) ' AZIMUT LUZ SOLAR REFERENCIA
            .Label2.Text = mvarCadenaTraduccion(53) ' COMUNICIÓN RF
            .Label4.Text = mvarCadenaTraduccion(54) ' PERIODO
            .Label23.Text = mvarCadenaTraduccion(55) ' DURACION
            .Label24.Text = mvarCadenaTraduccion(56) ' CANAL
            .Label21.Text = mvarCadenaTraduccion(57) ' FOTOCELULA
            .Label1.Text = mvarCadenaTraduccion(58) 'MODOS DE TELEMANDO
            .Label17.Text = mvarCadenaTraduccion(59) ' UMBRALES TELEMANDO
            .Label7.Text = mvarCadenaTraduccion(60) ' BANDAS NAVEGACIÓN
            ' Only the exact substring " S, S+, M, L", with its leading space, is removed. A
            ' translation without it keeps its full text.
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then .Label7.Text = mvarCadenaTraduccion(60).Replace(" S, S+, M, L", "") ' MF20 BALIZA 7 LEDS
            .chkConfConectorPowerBank.Text = mvarCadenaTraduccion(61) ' PowerBank
            .btnLeerFicheroPro.Text = mvarCadenaTraduccion(373) ' Leer de baliza
            .btnEscribirFicheroPro.Text = mvarCadenaTraduccion(374) ' Escribir en baliza
            .Label31.Text = mvarCadenaTraduccion(574) & " (lx)" ' Nivel de fotocelula 
            .rbtLeer.Text = mvarCadenaTraduccion(218) ' Leer
            .Label36.Text = mvarCadenaTraduccion(952) ' Numero ciclos OFF aplicados al entrar en hibernacion OFF
            .Label32.Text = mvarCadenaTraduccion(733) ' Descarga de información en carpeta local (incluye SQLite)
            .btnExportarSBD.Text = mvarCadenaTraduccion(737) ' Descargar / Exportar
            .btnConfLeerNota.Text = mvarCadenaTraduccion(734) ' Leer nota almacenada
            ' Titulo formulario
            .lblConfNotaTitulo.Text = UCase(mvarCadenaTraduccion(734)) ' Leer nota almacenada (Principio)
            .btnConfNotaInfo.Text = mvarCadenaTraduccion(734) ' Leer nota almacenada
            .Label28.Text = mvarCadenaTraduccion(739) '  Titulo nota (no editable)
            .Label30.Text = mvarCadenaTraduccion(740) ' Cuerpo nota
            .btnConfGrabarNota.Text = mvarCadenaTraduccion(736) ' Grabar nota
            .Label27.Text = mvarCadenaTraduccion(735) ' NOTA GUARDADA EN BALIZA
            .rbtEscribir.Text = mvarCadenaTraduccion(738) ' Escribir
            fTelemandos.btnTelemandoBorrarMemoriaDispositivo.Text = mvarCadenaTraduccion(729) ' Borrar todos los datos del dispositivo
            fTelemandos.btnTelemandoCrearRespaldo.Text = mvarCadenaTraduccion(731) ' Salvar respaldo de Identificacion en PC
            fTelemandos.btnTelemandoRecuperarRespaldo.Text = mvarCadenaTraduccion(732) ' Recuperar respaldo de Identificacion en PC
            .Label12.Text = mvarCadenaTraduccion(624) ' SEGURIDAD DE EQUIPAMIENTO
        End With

        ''' FOTOCELULA '''
        With fFotocelula
            .lblTitulo.Text = mvarCadenaTraduccion(144) ' APAGADO
            .Label16.Text = mvarCadenaTraduccion(65) 'RETARDO APAGADO:"
            .Label13.Text = mvarCadenaTraduccion(66) ' INTENSIDAD MÍNIMA DURANTE PERIODO APAGADO"
            .Label12.Text = mvarCadenaTraduccion(67) ' INTENSIDAD ENTRE RITMOS
            .Label2.Text = mvarCadenaTraduccion(68) ' Modo de funcionamiento"
            .Label3.Text = mvarCadenaTraduccion(69) ' Delta Lux Histéresis
            .Label4.Text = mvarCadenaTraduccion(70) ' Retardo Fotocelula (dbms)
            .chkFotoHibernacion.Text = mvarCadenaTraduccion(71) ' Hibernació
            .Label1.Text = mvarCadenaTraduccion(72) ' Fechas Hibernación
            .Label11.Text = mvarCadenaTraduccion(73) ' Minutos Offset
            .Label9.Text = mvarCadenaTraduccion(570) ' Apagado defecto
            .chkFotoRelojAstronomico.Text = mvarCadenaTraduccion(75) ' Modo reloj astronómico
            .btnTestOn.Text = mvarCadenaTraduccion(76) ' Esperar encu/apa
            .Label7.Text = mvarCadenaTraduccion(77) ' INTERVALO HORARIO PARA TEST DE ENCENDIDO/APAGADO OPTICO
            .Label14.Text = mvarCadenaTraduccion(828) ' Comm 30 = NO --> Cambiar fecha hora local + action phase
            .lblFotoOrto.Text = mvarCadenaTraduccion(935) ' Sunrise
            .lblFotoOcaso.Text = mvarCadenaTraduccion(934) ' Sunset
            .chkMF20_Standby.Text = mvarCadenaTraduccion(940) ' MF20 default type after cycle end return to this state  
        End With

        ''' GPS '''
        With fGPS
            .lblTitulo.Text = mvarCadenaTraduccion(78) ' GPS
            .Label8.Text = mvarCadenaTraduccion(79) ' Estado módulo
            .Label9.Text = mvarCadenaTraduccion(80) ' Últimas coordenadas
            .Label1.Text = mvarCadenaTraduccion(81) ' Latitud
            .Label2.Text = mvarCadenaTraduccion(82) ' Longitud
            .Label3.Text = mvarCadenaTraduccion(83) ' Elevación del sol
            .Label4.Text = mvarCadenaTraduccion(84) ' Última fecha actualización
            .RatingControlGPS.Text = mvarCadenaTraduccion(85) ' SI tiene GPS, CALIFICAMOS
            .lblGpsSincronismoOffset.Text = mvarCadenaTraduccion(86) ' método de sincronización, OFFSET
            .Label17.Text = mvarCadenaTraduccion(86) ' método de sincronización, OFFSET
            .lblGpsSincronismoSalida.Text = mvarCadenaTraduccion(872) ' método de sincronización, SALIDA
            ' The " IN" and " OUT" suffixes are fixed and not translated; text 912 is shared by
            ' both labels.
            .Label15.Text = mvarCadenaTraduccion(912) & " IN" ' Baliza que habrá que sincronizar (ENTRADA)
            .Label16.Text = mvarCadenaTraduccion(912) & " OUT" ' Baliza que actuará de master (SALIDA)
            .Label18.Text = mvarCadenaTraduccion(597) ' Repeticiones
            .Label26.Text = mvarCadenaTraduccion(932) ' 0 = No local Sync
            .Label5.Text = mvarCadenaTraduccion(87) ' Activar ajuste horario OFF
            .Label6.Text = mvarCadenaTraduccion(88) ' Activar ajuste horario ON
            .chkGpsConZonaVerano.Text = mvarCadenaTraduccion(89) ' Con zona horaria de verano
            .Label10.Text = mvarCadenaTraduccion(90) ' Ajuste decimas de ritmo (tolerancia de precisión por baliza)
            .chkGpsActivarMonitoreo.Text = mvarCadenaTraduccion(91) ' Activar monitoreo
            .chkGpsActivarSincro.Text = mvarCadenaTraduccion(92) ' Activar sincronización
            .Label12.Text = mvarCadenaTraduccion(93) '"Radio"

            .Label22.Text = mvarCadenaTraduccion(94) ' Radio sincronismo
            .Label23.Text = mvarCadenaTraduccion(95) ' Monitoreo
            .Label24.Text = mvarCadenaTraduccion(96) ' Sincronía
            .lblConfiguracionRadioBorneoMaximo.Text = mvarCadenaTraduccion(97) ' Maximo
            .Label25.Text = mvarCadenaTraduccion(98) ' Borneo máximo
            .Label19.Text = mvarCadenaTraduccion(99) ' SINCRONISMO
            .Label20.Text = mvarCadenaTraduccion(100) ' Intervalo ajuste
            .Label21.Text = mvarCadenaTraduccion(101) ' Hora última modificación
            .btnGPSAutoposicion.Text = mvarCadenaTraduccion(235) ' Autoposicion
            .lblGpsAzimut.Text = mvarCadenaTraduccion(976) ' Azimut Eje Radiacion Solar

        End With

        ''' INFORMACION '''
        With fInformacion
            .lblTitulo.Text = mvarCadenaTraduccion(102) ' INFORMACIÓN
            .lblInfoModelo.Text = mvarCadenaTraduccion(103) ' Modelo
            .Label22.Text = mvarCadenaTraduccion(111) ' TIPO BANDAS
            .Label23.Text = mvarCadenaTraduccion(112) ' Versión Firmware
            .Label9.Text = mvarCadenaTraduccion(113) ' Versión HardWare
            .Label19.Text = mvarCadenaTraduccion(114) ' Versión algoritmo gráfico
            .Label20.Text = mvarCadenaTraduccion(115) ' Fecha sw
            .Label21.Text = mvarCadenaTraduccion(116) ' Fecha algoritmo gráfico
            .lblInfoVersionTablaRitmos.Text = mvarCadenaTraduccion(117) ' Versión tabla ritmos
            .Label5.Text = mvarCadenaTraduccion(118) ''"Código de fecha"
            .Label4.Text = mvarCadenaTraduccion(119) ' Típo
            .lblInfoVersion.Text = mvarCadenaTraduccion(120) ' MobilFar 300 Bluetooth
            .Label18.Text = mvarCadenaTraduccion(121) ' A definir...
            .Label17.Text = mvarCadenaTraduccion(123) ' ID
            .Label10.Text = mvarCadenaTraduccion(124) ' ID
            .Label16.Text = mvarCadenaTraduccion(125) ' Nombre
            .Label14.Text = mvarCadenaTraduccion(126) ' Nombre
            .Label12.Text = mvarCadenaTraduccion(128) ' GPS-SYNC
            .txtInfoModoFotocelula.Text = mvarCadenaTraduccion(297) ' Modo Fotocelula
            .Label11.Text = mvarCadenaTraduccion(130) ' Rangos intensidad
            .Label1.Text = mvarCadenaTraduccion(131) ' IntensidadDiurna
            .Label7.Text = mvarCadenaTraduccion(133) ' Ritmos
            .Label6.Text = mvarCadenaTraduccion(9) '- Modo
            .Label3.Text = mvarCadenaTraduccion(135) ' Temperatura
            .Label2.Text = mvarCadenaTraduccion(136) ' Tensión
            .Label31.Text = mvarCadenaTraduccion(137) ' Corriente
            .Label33.Text = mvarCadenaTraduccion(138) ' Salidas
            .Label40.Text = mvarCadenaTraduccion(623) ' Copia de Seguridad de la baliza
            .Label8.Text = mvarCadenaTraduccion(974) ' AZIMUT RADIACION SOLAR FRONTAL REFERENCIA
            .Label13.Text = mvarCadenaTraduccion(813) ' CONFIGURACIÓN
            .lblInformacionAlarmas.Text = mvarCadenaTraduccion(318)
        End With

        ''' Messagebox Formulario '''
        With frmMsgbox
            .btnUno.Text = mvarCadenaTraduccion(167) 'OK
        End With

        ''' RITMOS '''
        With fRitmos
            .lblTitulo.Text = mvarCadenaTraduccion(168) ' Título
            .tabRitmosPrincipal.Text = mvarCadenaTraduccion(169) ' Principal
            .Label2.Text = mvarCadenaTraduccion(170) ' Ritmo:
            .lblTituloEdicionRitmos.Text = mvarCadenaTraduccion(172) ' Verificador de personales
            .btnRitmosPersonalesAbrirDeFichero.Text = mvarCadenaTraduccion(171) ' Abrir
            .btnRitmosPersonalesGuardarEnFichero.Text = mvarCadenaTraduccion(173) ' Guardar
            .btnRitmosPersonalesLeerDeDispositivo.Text = mvarCadenaTraduccion(174) ' Leer
            .btnRitmosPersonalesEscribirEnDispositivo.Text = mvarCadenaTraduccion(175) ' Escribir
            ' This disables the first child control of the numeric box. It is not a translation,
            ' but it runs again on every language load.
            .nudRitmoCeroActivado.Controls(0).Enabled = False
            .Label24.Text = mvarCadenaTraduccion(210) & " (" & mvarCadenaTraduccion(766) & ")" ' Latitud Reloj Astronómico (NO GPS)
            .btnRitmosVerificar.Text = mvarCadenaTraduccion(176) ' Verificador
            .btnRitmosVerificarSolar.Text = mvarCadenaTraduccion(1025) ' Verificador Solar
            .Label6.Text = mvarCadenaTraduccion(177) ' Aviso
            .btnCancelarDescargaRitmos.Text = mvarCadenaTraduccion(178) ' Cancelar
            .lblAvisoRecalcular.Text = mvarCadenaTraduccion(179) ' AVISO PARA RECALCULAR RITMO:
            .lblAvisoMensaje.Text = mvarCadenaTraduccion(180)

            .Label23.Text = mvarCadenaTraduccion(181) ' Paso 
            .btnPopUpCancelar.Text = mvarCadenaTraduccion(182) ' Cancelar
            .btnPopUp_PasoSiguiente.Text = mvarCadenaTraduccion(183) ' Si, recalcular y actualizar tabla
            .Label22.Text = mvarCadenaTraduccion(184) ' Si, recalcular y actualizar tabla
            .rbtCalcularAlcance.Text = mvarCadenaTraduccion(185) ' Calcular alcance
            .rbtCerrar.Text = mvarCadenaTraduccion(186) ' Cerrar
            .lblPopUpCadenaConfiguracion.Text = mvarCadenaTraduccion(187) ' Cadena de ritmo
            '' PANEL DE IDS
            .lblTituloPanel.Text = mvarCadenaTraduccion(188) ' Panel solar + barra ID's
            .Label8.Text = mvarCadenaTraduccion(189) ' PWM Radiación solar
            .lblMF20Solar_RadiacionSolar.Text = mvarCadenaTraduccion(189) ' PWM Radiación solar
            .Label3.Text = mvarCadenaTraduccion(190) ' Porcentaje de luminosidad durante el periodo diurno
            .Label26.Text = mvarCadenaTraduccion(190) ' Porcentaje de luminosidad durante el periodo diurno
            .Label17.Text = mvarCadenaTraduccion(191) ' Porcentaje de luminosidad durante el periodo crepuscular
            .Label34.Text = mvarCadenaTraduccion(192) 'Porcentaje intensidad en el periodo crepuscular 1 
            .Label19.Text = mvarCadenaTraduccion(193) 'Porcentaje de duración en el periodo de mayor intensidad
            .Label29.Text = mvarCadenaTraduccion(193) 'Porcentaje de duración en el periodo de mayor intensidad
            .lblColor.Text = mvarCadenaTraduccion(194) ' Color
            .Label1.Text = mvarCadenaTraduccion(192) 'Porcentaje intensidad en el periodo crepuscular 1 
            .Label12.Text = mvarCadenaTraduccion(195) '  Porcentaje intensidad en el periodo de mayor intensidad
            .Label33.Text = mvarCadenaTraduccion(195) '  Porcentaje intensidad en el periodo de mayor intensidad
            .Label32.Text = mvarCadenaTraduccion(192) 'Porcentaje intensidad en el periodo crepuscular 1 
            .Label41.Text = mvarCadenaTraduccion(195) ' Porcentaje intensidad en el periodo de mayor intensidad
            .Label42.Text = mvarCadenaTraduccion(192) 'Porcentaje intensidad en el periodo crepuscular 1 
            .Label45.Text = mvarCadenaTraduccion(195) ' Porcentaje intensidad en el periodo de mayor intensidad
            .Label46.Text = mvarCadenaTraduccion(192) 'Porcentaje intensidad en el periodo crepuscular 1 
            .Label30.Text = UCase(mvarCadenaTraduccion(916)) ' POSICION
            .Label37.Text = UCase(mvarCadenaTraduccion(916)) ' POSICION
            .Label43.Text = UCase(mvarCadenaTraduccion(916)) ' POSICION
            .Label36.Text = UCase(mvarCadenaTraduccion(915)) ' POSICION
            .Label47.Text = UCase(mvarCadenaTraduccion(915)) ' POSICION
            .Label48.Text = UCase(mvarCadenaTraduccion(915)) ' POSICION
            .Label35.Text = mvarCadenaTraduccion(195) ' Porcentaje intensidad en el periodo de mayor intensidad
            .txtRitmosVersionTabla.Text = mvarCadenaTraduccion(196) ' versión tabla:
            .btnRitmosPersonalesEdicion.Text = mvarCadenaTraduccion(197) ' Edición Manual de Ritmo
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            .tabRitmosPower.Text = mvarCadenaTraduccion(198) ' TAB de consumo
            .Label11.Text = mvarCadenaTraduccion(199) ' Solar
            .Label10.Text = mvarCadenaTraduccion(200) ' Litiu
            .lblTipoBateria.Text = mvarCadenaTraduccion(921) ' Tipo bateria
            .Label7.Text = mvarCadenaTraduccion(920) ' Tipo Alimentación
            ' Width and Left must be captured before the text at 532 changes, because the
            ' comparison at 541 measures how the new translation resized the check box.
            Dim Ancho_original As Integer = .chkPowerAlTemp_Atenuacion.Width
            Dim izquierda_original As Integer = .chkPowerAlTemp_Atenuacion.Left

            .chkPowerAlTemp_Atenuacion.Text = mvarCadenaTraduccion(208) ' Activar atenuación
            .chkPowerRitmoSecundario.Text = mvarCadenaTraduccion(946) ' Ritmo secundario
            .Label5.Text = mvarCadenaTraduccion(1015) & " (V)" ' Nivel Tensión FINAL Power
            .lblNocturno2.Text = UCase(mvarCadenaTraduccion(916)) ' FOTOCELULA NOCTURNO
            .lblDiurno2.Text = UCase(mvarCadenaTraduccion(915)) ' FOTOCELULA DIURNO
            .lblNocturno.Text = UCase(mvarCadenaTraduccion(916)) ' FOTOCELULA NOCTURNO
            .lblDiurno.Text = UCase(mvarCadenaTraduccion(915)) ' FOTOCELULA DIURNO
            ' Keeps only the first sentence of text 421 and adds the dot back. Example: "A. B."
            ' gives "A.". A text with no dot gets one appended.
            .lblWarningPowerInfo0.Text = Split(mvarCadenaTraduccion(421), ".")(0) & "." ' INFORMACION DE VENTANA ATENUACION TEMPERATURA
            .lblWarningPowerInfo3.Text = mvarCadenaTraduccion(1023) ' La información mostrada en pantalla, se obtiene de la ultima descarga del valor de la baliza
            ' A wider text is wrapped instead: AutoSize off, moved 45 px right, 40 px narrower
            ' than before and 60 px tall. Example: Left 100 and Width 200 become Left 145, Width
            ' 160, Height 60.
            If .chkPowerAlTemp_Atenuacion.Width > Ancho_original Then
                .chkPowerAlTemp_Atenuacion.AutoSize = False
                .chkPowerAlTemp_Atenuacion.Left = izquierda_original + 45
                .chkPowerAlTemp_Atenuacion.Width = Ancho_original - 40
                .chkPowerAlTemp_Atenuacion.Height = 60
            Else
                ' A text that is not wider moves the box right by the width it lost, so its right
                ' edge stays put. Example: 200 px shrinking to 150 px adds 50 to Left.
                .chkPowerAlTemp_Atenuacion.Left = .chkPowerAlTemp_Atenuacion.Left + Math.Abs(Ancho_original - .chkPowerAlTemp_Atenuacion.Width)
            End If

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '   Power Clases !
            ' Temperatura y bateria
            .Label13.Text = mvarCadenaTraduccion(203) ' 2) Temperatura y batería
            .chkPowerAlBat_Comunicaciones.Text = mvarCadenaTraduccion(204) ' Comunicaciones
            .chkPowerAlBat_Display.Text = mvarCadenaTraduccion(205) ' Display
            .chkPowerAlBat_GPS.Text = mvarCadenaTraduccion(206) '  GPS
            .chkPowerAlBat_BT.Text = mvarCadenaTraduccion(207) ' Bluetooth
            .chkPowerAlBat_Atenuacion.Text = mvarCadenaTraduccion(201) ' Atenuar luminosidad
            ' Places the numeric box 10 px after the check box's right edge as it is after the
            ' text at 558. This line has to stay after that assignment.
            .nudPowerAlBat_Atenuacion.Left = .chkPowerAlBat_Atenuacion.Right + 10
            .Label15.Text = mvarCadenaTraduccion(209) ' EN % DE INTENSIDAD APLICADA
            .Label4.Text = mvarCadenaTraduccion(211) ' Capacidad batería
            .Label27.Text = mvarCadenaTraduccion(211) & " (Ah)" ' Capacidad batería en Ah
            .Label18.Text = mvarCadenaTraduccion(212) ' Energía media 
            .Label9.Text = mvarCadenaTraduccion(213) ' Potencia de panel
            .lblPotenciaPowerBank.Text = mvarCadenaTraduccion(214) ' Potencia panel Power Bank
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            .tabRitmosLog.Text = mvarCadenaTraduccion(215) ' LOG
            .TabPageAdv3.Text = mvarCadenaTraduccion(216) ' Timers del tipo
            .Label16.Text = mvarCadenaTraduccion(39) ' Bluetooth
            .Label14.Text = mvarCadenaTraduccion(943) ' Tolerancia de integracion - destellos periodo diurno
            .Label40.Text = mvarCadenaTraduccion(944) ' Tolerancia de integracion - destellos periodo nocturno
            .Label7.Text = mvarCadenaTraduccion(945) ' Tolerancia de integracion - destellos funciones especiales
            .lblTipoAlimentacion.Text = mvarCadenaTraduccion(920) ' Tipo de alimentación
            .lblTipoBateria.Text = mvarCadenaTraduccion(921) ' Tipo Bateria
            .Label39.Text = "+/- " & mvarCadenaTraduccion(1004) & " (%)" ' 3 ritmos + cercanos
        End With

        ''' TELEMANDOS '''
        With fTelemandos
            .lblTitulo.Text = mvarCadenaTraduccion(217) ' TELEMANDOS PARA EL TÉCNICO
            .btnTestLecturaParametros.Text = mvarCadenaTraduccion(218) ' Leer parámetros
            .Label20.Text = mvarCadenaTraduccion(219) ''TENSIÓN BATERÍA'
            ' Colons are stripped from text 155 before the " (lx)" unit is added.
            .Label21.Text = mvarCadenaTraduccion(155).Replace(":", "") & " (lx)" ''NIVEL FOTOCÉLULA (Lx)"
            .Label22.Text = mvarCadenaTraduccion(221) ''CORRIENTE LEDs (mA)"
            .Label23.Text = mvarCadenaTraduccion(222) ''CORRIENTE PANEL SOLAR (mA)"
            .lblFechaUltimaConfig.Text = mvarCadenaTraduccion(973) ' Ultima modificación
            ' Aligns the value boxes 10 px right of Label23's right edge as it stands after its
            ' text at 586. Moving these lines above 586 would align them to the previous
            ' language's width.
            .txtTestTensionBateria.Left = .Label23.Right + 10 'TELEMANDO TEST - TENSIÓN BATERÍA
            .txtTestCorrienteLeds.Left = .Label23.Right + 10 'TELEMANDO TEST - CORRIENTE LEDs
            .txtTestCorrientePanelSolar.Left = .Label23.Right + 10 ' TELEMANDO TEST - CORRIENTE PANEL SOLAR
            .txtTestCorrienteAcumuladaAh.Left = .Label23.Right + 10 ' TELEMANDO TEST - CORRIENTE ACUMULADA (Ah)
            .txtTestTemperatura.Left = .Label23.Right + 10 ' TELEMANDO TEST --> TEMPERATURA
            .txtTestFotocelulaLux.Left = .Label23.Right + 10 ' TELEMANDO TEST - NIVEL FOTOCÉLULA (Lx)
            .txtPWMAplicadoLeds.Left = .Label23.Right + 10 ' TELEMANDO TEST --> PWM APLICADO A LOS LEDS
            .Label24.Text = mvarCadenaTraduccion(223) ''DEBE DE REALIZARSE A LA NOCHE (?)"
            .Label13.Text = mvarCadenaTraduccion(224) ''LECTURA DE PARÁMETROS"
            .Label25.Text = mvarCadenaTraduccion(225) ''AYUDA"
            .Label26.Text = mvarCadenaTraduccion(226) ''TEST ELECTRÓNICO"
            ' Text 766 is shown inside parentheses added in code.
            .Label1.Text = "(" & mvarCadenaTraduccion(766) & ")" 'Hora
            .btnTelemandoAutoposicion.Text = mvarCadenaTraduccion(235) ' Autoposicion
            .lblTelePWMtest.Text = mvarCadenaTraduccion(236) ' EQUIPO ENCENDIDO Y APAGADO FORZADO
            .btnTeleTestOpticoPorcentaje.Text = mvarCadenaTraduccion(237) ' Test de Encendido / Apagado óptico %
            .btnTelemandoDesactivarEmergencia.Text = mvarCadenaTraduccion(238) ' Cambiar modo funcionamiento
            .btnTelemandoActivarEmergencia.Text = mvarCadenaTraduccion(239) ' Cambiar modo funcionamiento
            .btnTelemandoReset.Text = mvarCadenaTraduccion(240) ' Reset baliza
            .btnTeleTestOpticoConfig.Text = mvarCadenaTraduccion(241) ' Configuración Test Control Optico
            .btnTelemandoFotocelula.Text = mvarCadenaTraduccion(242) ' retorna al modo funcionamiento definido en configuración
            .btnTelemandoForzarEncendido.Text = mvarCadenaTraduccion(243) '  Forzar encendido
            .btnTelemandoForzarApagado.Text = mvarCadenaTraduccion(244) '  Forzar apagado
            .btnTelemandoFechaMantenimiento.Text = mvarCadenaTraduccion(764) '  Ajuste fecha hora local
            .btnTeleTestOpticoConfig_Dia.Text = mvarCadenaTraduccion(1045) ' EVENTO DIURNO (SOLO HOY)
            .btnTeleTestOpticoConfig_Noche.Text = mvarCadenaTraduccion(1046) ' EVENTO NOCTURNO (DESDE AHORA)

            .btnMf20ActualizarFecha.Text = mvarCadenaTraduccion(960) ' Actualizar fecha / hora
            .lblTiempoHoras.Text = mvarCadenaTraduccion(596) & " (h)" ' Tiempo h
            .lblMf20DebugInfo.Text = mvarCadenaTraduccion(728) ' Info Debug Programa

            ' Mf20 - Algunos botones de modos de funcionamiento son más anchos que los otros
            .btnTelemandoForzarApagado.Width = .btnTelemandoForzarEncendido.Width
            .btnTelemandoFotocelula.Width = .btnTelemandoForzarEncendido.Width
            .btnTelemandoReset.Width = .btnTelemandoForzarEncendido.Width
            .btnTelemandoAutoposicion.Width = .btnTelemandoForzarEncendido.Width

        End With

        ''' Test '''
        With fTest
            .lblTitulo.Text = mvarCadenaTraduccion(252) ' Título
            .btnTestAjusteAnalogicas.Text = mvarCadenaTraduccion(253) ' Ajuste analógicas del dispositivo
            .Label1.Text = mvarCadenaTraduccion(254) ' LOG BALIZA
            .btnBorrarLog.Text = mvarCadenaTraduccion(255) ' Borrar Log
            .btnDescargarLog.Text = mvarCadenaTraduccion(256) ' Descargar Log
            .btnTestFabricacion.Text = mvarCadenaTraduccion(257) ' Fabricación
            .btnTestProduccion.Text = mvarCadenaTraduccion(258) ' Producción
            .btnTestCliente.Text = mvarCadenaTraduccion(259) ' Cliente
        End With

        ''' IRIDIUM '''
        With fIridium
            ' "PRINCIPAL"
            .Label23.Text = mvarCadenaTraduccion(593)
            ' "MONITOREO"
            .Label22.Text = mvarCadenaTraduccion(594)
            ' "ALARMAS"
            .Label21.Text = mvarCadenaTraduccion(595)
            ' "Periodo"
            .Label6.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label8.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label9.Text = mvarCadenaTraduccion(598)
            ' "COMANDOS DEL GESTOR"
            .Label1.Text = mvarCadenaTraduccion(599)
            ' "Monitoreo"
            .Label20.Text = mvarCadenaTraduccion(600)
            ' "Periodo"
            .Label11.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label16.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label17.Text = mvarCadenaTraduccion(598)
            ' "Periodo"
            .Label13.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label12.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label2.Text = mvarCadenaTraduccion(598)
            ' "Bornero"
            .Label5.Text = mvarCadenaTraduccion(624)
            ' "SERVICIO"
            .Label4.Text = mvarCadenaTraduccion(763)
        End With

        ''' GSM '''
        With fGSM
            ' "Periodo"
            .Label13.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label14.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label15.Text = mvarCadenaTraduccion(598)
            ' "Periodo"
            .Label16.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label17.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label18.Text = mvarCadenaTraduccion(598)
            ' "Periodo"
            .Label19.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label24.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label25.Text = mvarCadenaTraduccion(598)
            ' "MONITOREO"
            .Label20.Text = mvarCadenaTraduccion(600)
            ' "Contraseña"
            .Label23.Text = mvarCadenaTraduccion(643)
            ' "Monitoreo"
            .Label21.Text = mvarCadenaTraduccion(644)
            ' "Consulta"
            .Label22.Text = mvarCadenaTraduccion(645)
            ' "BORNERO"
            .Label12.Text = mvarCadenaTraduccion(624)
            ' "PIN"
            .Label3.Text = mvarCadenaTraduccion(646)
            ' "PUK"
            .Label4.Text = mvarCadenaTraduccion(647)
            ' "APN"
            .Label5.Text = mvarCadenaTraduccion(648)
            ' "Recarga GPRS"
            .Label6.Text = mvarCadenaTraduccion(649)
            ' "APN para Recarga"
            .Label7.Text = mvarCadenaTraduccion(650)
            ' "Recarga 3G/4G/LTE"
            .Label9.Text = mvarCadenaTraduccion(651)
            ' "APN"
            .Label11.Text = mvarCadenaTraduccion(652)
            ' "IP servidor GPRS"
            .Label7.Text = mvarCadenaTraduccion(653)
            ' "Gestor"
            .Label10.Text = mvarCadenaTraduccion(654)
            ' "Número 1"
            .Label31.Text = mvarCadenaTraduccion(655) & " 1"
            ' "Número 2"
            .Label32.Text = mvarCadenaTraduccion(655) & " 2"
            ' "Número 3"
            .Label33.Text = mvarCadenaTraduccion(655) & " 3"
            ' "Número 4"
            .Label34.Text = mvarCadenaTraduccion(655) & " 4"
            ' "Número 5"
            .Label35.Text = mvarCadenaTraduccion(655) & " 5"
            ' "Número 6"
            .Label36.Text = mvarCadenaTraduccion(655) & " 6"
            ' "Número 7"
            .Label37.Text = mvarCadenaTraduccion(655) & " 7"
            ' "Número 8"
            .Label38.Text = mvarCadenaTraduccion(655) & " 8"
            ' "Número 9"
            .Label39.Text = mvarCadenaTraduccion(655) & " 9"
            ' "Número 10"
            .Label40.Text = mvarCadenaTraduccion(655) & " 10"
            ' "E-mail 1"
            .Label41.Text = mvarCadenaTraduccion(656) & " 1"
            ' "E-mail 2"
            .Label42.Text = mvarCadenaTraduccion(656) & " 2"
            ' "NO"
            .Label30.Text = mvarCadenaTraduccion(657)
            ' "Longitud SMS"
            .Label27.Text = mvarCadenaTraduccion(658)
            ' "Caracteres"
            .Label29.Text = mvarCadenaTraduccion(659)
            ' "ALARMAS"
            .Label2.Text = mvarCadenaTraduccion(318)
            ' "EMISIÓN PROTOCOLO"
            .Label1.Text = mvarCadenaTraduccion(129)
            ' "NO"
            .Label28.Text = mvarCadenaTraduccion(657)
            ' "NO"
            .Label43.Text = mvarCadenaTraduccion(657)
            ' "NO"
            .Label44.Text = mvarCadenaTraduccion(657)
        End With

        ''' RADIO '''
        With fRadio
            ' "Periodo"
            .Label13.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label12.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label2.Text = mvarCadenaTraduccion(598)
            ' "Periodo"
            .Label9.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label8.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label6.Text = mvarCadenaTraduccion(598)
            ' "Periodo"
            .Label17.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label16.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label11.Text = mvarCadenaTraduccion(598)
            ' "NO"
            .Label28.Text = mvarCadenaTraduccion(657)
            ' "NO"
            .Label43.Text = mvarCadenaTraduccion(657)
            ' "NO"
            .Label44.Text = mvarCadenaTraduccion(657)
            ' "BORNERO"
            .Label19.Text = mvarCadenaTraduccion(603)
            ' "Frecuencia"
            .Label15.Text = mvarCadenaTraduccion(722)
            ' "Modulación"
            .Label10.Text = mvarCadenaTraduccion(712)
            ' "SDR Protocol"
            .Label1.Text = mvarCadenaTraduccion(713)
            ' "Potencia (mW)"
            .Label21.Text = mvarCadenaTraduccion(714) & " (mW)"
            ' "Periodo (min)"
            .Label22.Text = mvarCadenaTraduccion(715) & " (min)"
            '  "SENSOR DOSEL"
            .Label5.Text = mvarCadenaTraduccion(716)
            ' "Monitoreo"
            .Label20.Text = mvarCadenaTraduccion(600)
            ' "SALIDAS"
            .Label23.Text = mvarCadenaTraduccion(717)
            ' ===================================================================================
            ' La Fecha ultima modificacion
            .Label14.Text = mvarCadenaTraduccion(727) ' Config Valida De Fecha 	
            ' Text 728 also labels lblMf20DebugInfo on fTelemandos, so changing it in the file
            ' affects both.
            .Label18.Text = mvarCadenaTraduccion(728) ' Info	
            ' ===================================================================================
        End With

        ''' Telemandos - modbus 485 '''
        With fModbus
            ' Text 9 is also used for fInformacion.Label6; the two labels always show the same
            ' word.
            .Label7.Text = mvarCadenaTraduccion(9) '- Modo
            ' PROTOCOLO
            .Label10.Text = mvarCadenaTraduccion(782)
            ' INTERVALO ENTRE MENSAJES
            .Label5.Text = mvarCadenaTraduccion(783)

            .Label13.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label12.Text = mvarCadenaTraduccion(597)
            .Label2.Text = mvarCadenaTraduccion(598)
            .Label6.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label8.Text = mvarCadenaTraduccion(597)
            .Label9.Text = mvarCadenaTraduccion(598)
            .Label11.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label16.Text = mvarCadenaTraduccion(597)
            .Label17.Text = mvarCadenaTraduccion(598)
            .Label28.Text = mvarCadenaTraduccion(657)
            .Label3.Text = mvarCadenaTraduccion(657)
            .Label4.Text = mvarCadenaTraduccion(657)

        End With

        ''' IOT '''
        With fIOT
            ' "Periodo"
            .Label13.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label14.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label15.Text = mvarCadenaTraduccion(598)
            ' "Periodo"
            .Label16.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label17.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label18.Text = mvarCadenaTraduccion(598)
            ' "Periodo"
            .Label19.Text = mvarCadenaTraduccion(596) & " (s)"
            ' "Repeticiones"
            .Label24.Text = mvarCadenaTraduccion(597)
            ' "Delay"
            .Label25.Text = mvarCadenaTraduccion(598)
            ' "MONITOREO"
            .Label20.Text = mvarCadenaTraduccion(600)
            ' "Contraseña"
            .Label23.Text = mvarCadenaTraduccion(643)
            ' "Tiempo de reset Iot"
            .Label21.Text = mvarCadenaTraduccion(834) & "(min)"
            ' "Consulta"
            .Label22.Text = mvarCadenaTraduccion(645)
            ' "BORNERO"
            .Label12.Text = mvarCadenaTraduccion(624)
            ' "PIN"
            .Label3.Text = mvarCadenaTraduccion(646)
            ' "PUK"
            .Label4.Text = mvarCadenaTraduccion(647)
            ' "APN"
            .Label5.Text = mvarCadenaTraduccion(648)
            ' "Recarga GPRS"
            .Label6.Text = mvarCadenaTraduccion(649).Replace("GPRS", "APN")
            ' "APN para Recarga"
            .Label8.Text = mvarCadenaTraduccion(650).Replace("GPRS", "APN").Replace("-", " ")
            ' "Recarga 3G/4G/LTE"
            .Label9.Text = mvarCadenaTraduccion(651).Replace("GSM", "LTE")
            ' "APN"
            .Label11.Text = mvarCadenaTraduccion(652).Replace("GSM", "LTE")
            ' "NO"
            .Label28.Text = mvarCadenaTraduccion(657)
            ' "NO"
            .Label43.Text = mvarCadenaTraduccion(657)
            ' "NO"
            .Label44.Text = mvarCadenaTraduccion(657)
            ' "ENVIOS Ritmo (positivo / negativo)"
            .Label1.Text = mvarCadenaTraduccion(835)
            ' "ENVIOS NO Ritmo (positivo / negativo)"
            .Label7.Text = mvarCadenaTraduccion(836)
            ' "Restos e información"
            .Label10.Text = mvarCadenaTraduccion(837)
            ' "Telemandos"
            .Label2.Text = mvarCadenaTraduccion(838)
            ''' ===================================================================
            ' ADVANCED MODE
            .Label27.Text = mvarCadenaTraduccion(839)         'Telemandos = RECONFIGURAR
            .Label29.Text = mvarCadenaTraduccion(840)         'Telemandos = CLOUD
            .Label30.Text = mvarCadenaTraduccion(841)         'INFORMACION ADVANCED MODE
            .Label31.Text = mvarCadenaTraduccion(842)         'Valor complementario (Clase power IoT)

            .rbtnIoT_Auto.Text = mvarCadenaTraduccion(847)   'Automático
            .rbtnIoT_Off.Text = mvarCadenaTraduccion(845)    'OFF
            ' The colon is added in code, so text 846 must not end with one.
            .Label32.Text = mvarCadenaTraduccion(846) & ":"      ' Modo funcionamiento (conf tcp/udp):

        End With

        ''' LAN '''
        With fLAN
            .rbtnLanClienteTCP.Text = mvarCadenaTraduccion(894)
            .rbtnLanServidorTCP.Text = mvarCadenaTraduccion(895)
            .Label23.Text = mvarCadenaTraduccion(896)
            ' "Dirección IP:"
            .Label1.Text = mvarCadenaTraduccion(897)
            ' "Puerto:"
            .Label4.Text = mvarCadenaTraduccion(899)
            ' "Puerto HTTP:"
            .Label3.Text = mvarCadenaTraduccion(898)
            ' "IP estática"
            .rbtnLanIpEstatica.Text = mvarCadenaTraduccion(905)

            ' "Dirección IP:"
            .Label5.Text = mvarCadenaTraduccion(900)
            ' "Máscara SubRed:"
            .Label6.Text = mvarCadenaTraduccion(901)
            ' "Puerta enlace:"
            .Label8.Text = mvarCadenaTraduccion(902)
            ' "DNS:"
            .Label7.Text = mvarCadenaTraduccion(903)

            ' "PROTOCOLO"
            .Label52.Text = mvarCadenaTraduccion(782)
            ' "INTERVALO ENTRE MENSAJES"
            .Label2.Text = mvarCadenaTraduccion(783)
            ' "IDS EN PANEL"
            .Label10.Text = mvarCadenaTraduccion(643)
            ' "BORNERO"
            .Label12.Text = mvarCadenaTraduccion(624)
            ' "Tiempo de reset Iot"
            .Label21.Text = mvarCadenaTraduccion(834) & "(min)"

        End With

        ' "NO"
        With fIridium
            .Label28.Text = mvarCadenaTraduccion(657)
        End With

        ' "NO"
        With fIridium
            .Label25.Text = mvarCadenaTraduccion(657)
        End With

        ' "NO"
        With fIridium
            .Label31.Text = mvarCadenaTraduccion(657)
        End With

        ' "TimeOut"
        With fIridium
            .Label10.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fIridium
            .Label14.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fIridium
            .Label30.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fGSM
            .Label45.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fGSM
            .Label46.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fGSM
            .Label47.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fRadio
            .Label25.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fRadio
            .Label26.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fRadio
            .Label30.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fIOT
            .Label36.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fIOT
            .Label37.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fIOT
            .Label38.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fModbus
            .Label36.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

        ' "TimeOut"
        With fModbus
            .Label37.Text = mvarCadenaTraduccion(814) & " (min)"
        End With

    End Sub

    Public Function GetEscala() As Single
        Dim EscalaActual As Single
        Try

            ' AppliedDPI under this key holds the current user's display DPI; 96 corresponds to a
            ' scale of 1.
            Using RegKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop\WindowMetrics")
                If RegKey IsNot Nothing Then
                    Dim VarValue As Object = RegKey.GetValue("AppliedDPI")
                    If VarValue IsNot Nothing Then
                        ' Scale is DPI divided by 96 as a Double, then narrowed to Single.
                        ' Example: 144 gives 1.5 and 120 gives 1.25.
                        EscalaActual = CSng(CInt(VarValue) / 96.0)
                        Return EscalaActual
                    End If

                End If

            End Using
            ' A missing key or value falls back to 1, meaning no scaling.
            EscalaActual = 1
            Return EscalaActual

        Catch ex As Exception
            ' A value that CInt cannot convert also falls back to 1.
            EscalaActual = 1
        End Try
        ' Reached only after the Catch; the other paths return earlier.
        Return EscalaActual
    End Function

    ''' <summary>
    ''' The languages the program ships: the names of the files in lng/.
    ''' </summary>
    Function ListaIdiomas() As List(Of String)
        Return IO.Directory.GetFiles(Application.StartupPath & "\lng", "*.lng").Select(Function(f) IO.Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n).ToList()
    End Function
End Module
