Partial Module ModControles

#Region "Tramas de escritura"

    ' Filas y checksum de la última tabla de ritmos montada (subcomando 3); los escribe el subcomando 11
    Private mvarExtrasTablaRitmos As Byte()

    ''' <summary>
    ''' Trama de escritura con la cabecera de MontarTrama_SolicitudGeneral: @, cabecera (3), longitud
    ''' total, comando, subcomando, dirección (3 bytes, alto primero), número de datos; después los
    ''' datos y el CRC16. Devuelve Nothing si no cabe en 255 bytes.
    ''' </summary>
    Public Function MontarTrama_EscrituraDispositivo_General(Comando As Integer, Subcomando As Integer, Datos As Byte(), PosIni As Integer) As Byte()
        Try
            If IsNothing(Datos) Then Datos = New Byte() {}
            Dim Trama(12 + Datos.Length) As Byte
            Trama(0) = 64
            For i = 1 To 3
                Trama(i) = Asc(mvarCabeceraTramaRespuesta(i))
            Next
            Trama(4) = Trama.Length
            Trama(5) = Comando
            Trama(6) = Subcomando
            Dim aux() As Byte = Uint32ToBytes(PosIni)
            Trama(7) = aux(2)
            Trama(8) = aux(1)
            Trama(9) = aux(0)
            Trama(10) = Datos.Length
            Array.Copy(Datos, 0, Trama, 11, Datos.Length)
            CalcularCRC16(Trama, Trama.Length - 3, True)
            If mvarConectadoxRADIO Then Trama = Generar_Trama_Radio(Trama)
            Return Trama
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Avisa si el último índice rellenado no es el último de la trama definida.
    ''' </summary>
    Public Function Revision_Size_Trama(Trama As Byte(), Contador As Integer, Identificador As String) As Boolean
        If Not IsNothing(Trama) AndAlso Contador = Trama.Length - 1 Then Return True
        MsgBoxOni("Tamaño de trama erróneo (" & Identificador & "): " & (Contador + 1) & " / " & If(IsNothing(Trama), 0, Trama.Length), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Return False
    End Function

    ''' <summary>
    ''' Tramas para EnviarConfiguracion_Baliza: 0 básica, 1 PRO, 6 nota, 2 ritmos personales del
    ''' fichero, 4 versión de la tabla de ritmos, 3 sus filas, 11 número de filas y checksum.
    ''' </summary>
    Public Function MontarGrupoTramas_EscrituraDispositivo(Subcomando As Integer, RutaFichero As String) As List(Of Byte())
        Try
            Dim Lista As New List(Of Byte())
            Select Case Subcomando
                Case 0 : Return MontarTramaEscrituraDispositivo_BASICA()
                Case 1 : Return MontarTramaEscrituraDispositivo_PRO()
                Case 6 : Return MontarTramaEscrituraDispositivo_NOTA()
                Case 11
                    If Not IsNothing(mvarExtrasTablaRitmos) Then Lista.Add(MontarTrama_EscrituraDispositivo_General(1, 24, mvarExtrasTablaRitmos, &H4980))
                Case 2, 3, 4
                    Dim Lineas() As String = System.IO.File.ReadAllLines(RutaFichero, System.Text.Encoding.UTF8)
                    If Subcomando = 4 Then
                        Lista.Add(MontarTrama_EscrituraDispositivo_General(1, 8, {CByte(Lineas(0).Trim)}, &H17F))
                        Return Lista
                    End If
                    Dim Fila As Integer = If(Subcomando = 2, 1, 7)
                    Dim Crc As UShort = &HFFFF
                    For Each Linea In Lineas
                        Dim Campos() As String = Split(Linea.Replace(",", "."), vbTab)
                        If Campos.Length <> 29 OrElse Not IsNumeric(Campos(0)) Then Continue For
                        If Fila > If(Subcomando = 2, 6, 256) Then Exit For
                        Dim Datos(71) As Byte
                        PonerEntero16(Datos, 0, Fila)
                        Dim Nombre() As Byte = System.Text.Encoding.ASCII.GetBytes(Campos(1))
                        Array.Copy(Nombre, 0, Datos, 2, Math.Min(16, Nombre.Length))
                        PonerEntero16(Datos, 18, Val(Campos(2)) * 20)
                        Datos(20) = Val(Campos(3))
                        ' La fila 256 de la tabla versión 1 es el ritmo MQTT: su periodo va sin escalar
                        PonerEntero16(Datos, 21, Val(Campos(4)) * If(Fila = 256 AndAlso Val(Lineas(0)) = 1, 1, 20))
                        For p = 0 To 23
                            If Campos(5 + p).Trim = "" Then Exit For
                            Datos(23) = p + 1
                            PonerEntero16(Datos, 24 + 2 * p, Val(Campos(5 + p)) * 20)
                        Next
                        Dim Copia(84) As Byte
                        Array.Copy(Datos, 0, Copia, 11, 72)
                        CalcularCRC16_ParaTablaRitmos(Copia, Crc)
                        Lista.Add(MontarTrama_EscrituraDispositivo_General(1, If(Subcomando = 2, 6, 7), Datos, &H180 + (Fila - 1) * 72))
                        Fila += 1
                    Next
                    If Subcomando = 3 Then
                        mvarExtrasTablaRitmos = New Byte(3) {}
                        PonerEntero16(mvarExtrasTablaRitmos, 0, Fila - 7)
                        PonerEntero16(mvarExtrasTablaRitmos, 2, Crc)
                    End If
                Case Else
                    Lista.Add(MontarTrama_EscrituraDispositivo_General(1, Subcomando, Nothing, 0))
            End Select
            If Lista.Contains(Nothing) Then Return Nothing
            Return Lista
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub PonerEntero16(Trama() As Byte, Posicion As Integer, Valor As Integer)
        Trama(Posicion) = Valor \ 256
        Trama(Posicion + 1) = Valor Mod 256
    End Sub

#End Region

#Region "Ficheros de configuración"

    Private Function FormularioDeSeccion(Seccion As String) As Form
        Select Case Seccion
            Case "Comunicacion", "Ais", "IR" : Return fComunicacion
            Case "Fotocelula" : Return fFotocelula
            Case "GPS", "EstGPSp1", "EstGPSp2", "EstGPSp3", "EstGPSp4" : Return fGPS
            Case "Ritmos", "Power1", "Power2", "Power3", "VtblRitmos" : Return fRitmos
            Case "NomBaliza", "vSist", "Alarmas_Info" : Return fInformacion
            Case "ConfigPro", "Calculos", "Rtm23" : Return fConfiguracion
            Case "Test", "Alarmas_Test" : Return fTelemandos
            Case "Iridium" : Return fIridium
            Case "GSM" : Return fGSM
            Case "Radio" : Return fRadio
            Case "ModBus" : Return fModbus
            Case "IOT" : Return fIOT
            Case "LAN" : Return fLAN
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Añade al texto una línea "Seccion}#{Nombre;;Valor@@Nombre;;Valor" con los controles que
    ''' GetListaControles da para la sección.
    ''' </summary>
    Public Sub RecopilarDatosForm_FILE(Seccion As String, ByRef Texto As String)
        Try
            Dim Formulario As Form = FormularioDeSeccion(Seccion)
            If IsNothing(Formulario) Then Exit Sub
            Dim Entradas As New List(Of String)
            For Each Nombre In GetListaControles(Seccion).Keys
                Dim Ctrl() As Control = Formulario.Controls.Find(Nombre, True)
                If Ctrl.Length > 0 Then Entradas.Add(Nombre & ";;" & ValorControl(Ctrl(0)))
            Next
            If Entradas.Count > 0 Then Texto &= Seccion & "}#{" & String.Join("@@", Entradas) & vbCrLf
        Catch ex As Exception
            Console.WriteLine("RecopilarDatosForm_FILE " & Seccion & ": " & ex.Message)
        End Try
    End Sub

    ' Claves del bloque Pro que escribe frmMain.RecopiarDatos_TodasTabs y su control en fConfiguracion
    Private Const CLAVES_BLOQUE_PRO As String = "ConfPowerBank=chkConfConectorPowerBank|ProBT=chkMF20_ActivadoBT|ProGPS=chkMF20_ActivadoGPS|RotDisplay=chkRotarDisplay|" &
        "ConfProColor=cmbConfProColor|ConfProDivergencia=cmbConfProDivergencia|HwPanel=cmbConfProHwLed|ConfProPanelesSolares=cmbConfProPanelesSolares|" &
        "MF20vFotodiodo=cmbVersionFotodiodo|IoMax=lblIoMaxima|MF20IoMin=lblIoMinima|NumInstalacion=lblProNumInstalacion|Orientacion=lblProOrientacion|" &
        "PotenciaLed=lblProPotenciaLed|PotenciaSolar=lblProPotenciaSolar|Ritmo23Activo=lblProRitmo23Activo|Ritmo23Alcance=lblProRitmo23Alcance|" &
        "Ritmo23Iefectiva=lblProRitmo23Iefectiva|TensionBaliza=lblProTensionBaliza|Vmpp=lblProVmpp|TipoBalizaB360=lblTipoBaliza|TipoBateriaB360=lblTipoBateria|" &
        "MF20Nivel=nudConfNivel|Fpwm=nudConfProFpwm|Freg=nudConfProFreg|AlBateriaOFF=nudProAlarmaBateriaOFF|AlBateriaON=nudProAlarmaBateriaON|" &
        "AlPanelSolar=nudProAlPanelSolar|CalidadMinGps=nudProCalidadMinGps|fEnvejecimiento=nudProFenvejecimiento|WakeUpMando=nudProIrdaWakeUpMando|" &
        "MaxDespMetros=nudProMaxDesplazamientoMetros|MinSatelitesSincroGps=nudProMinSatelitesSincroGps|SleepGps=nudProMinutosSleepGps|" &
        "WakeUpGps=nudProMinutosWakeUpGps|NumInstPasarela=nudProNumInstalacion|pSolarActivo=nudProPanelSolarActivado|pSolarDesactivado=nudProPanelSolarDesactivado|" &
        "PotenciaNominal=nudProPotenciaNominal|TiempoAutoSleep=nudProTiempoAutoSleep|TimeoutEfemerides=nudProTimeoutEfemerides|MF20LimTermico=txtProMF20_lim_termico|" &
        "MF20nPWMs=txtProMF20_num_pwms|ControlLEDs=txtProMF20ControlLED|nsBaliza=txtProNsBaliza|pnBaliza=txtProPartNumber|MF20Autodeteccion24v=nudProPanelSolarDesactivado"

    ''' <summary>
    ''' Inversa de RecopilarDatosForm_FILE y del bloque Pro: rellena los controles de cada sección
    ''' (todas si Seccion es ""). False si el texto no se puede leer.
    ''' </summary>
    Public Function Rellenar_Controles(Texto As String, Seccion As String) As Boolean
        Try
            Dim Leidos As Integer = 0
            Dim ClavesPro As New Dictionary(Of String, String)
            For Each Par In CLAVES_BLOQUE_PRO.Split("|"c)
                ClavesPro(Par.Split("="c)(0)) = Par.Split("="c)(1)
            Next
            For Each Linea In Split(Texto, vbCrLf)
                If Linea.Trim = "" Then Continue For
                Dim Nombre As String = "Pro", Cuerpo As String = Linea
                If InStr(Linea, "}#{") > 0 Then
                    Nombre = Split(Linea, "}#{")(0)
                    Cuerpo = Mid(Linea, Nombre.Length + 4)
                    If Nombre = "FIRMWARE_EXPORT" Then Continue For
                End If
                Dim Formulario As Form = If(Nombre = "Pro", fConfiguracion, FormularioDeSeccion(Nombre))
                If IsNothing(Formulario) Then Return False
                If Seccion <> "" AndAlso Seccion <> Nombre Then Continue For
                For Each Entrada In Split(Cuerpo, "@@")
                    Dim Partes() As String = Split(Entrada, ";;")
                    If Partes.Length <> 2 Then Return False
                    Dim Clave As String = Partes(0)
                    If Nombre = "Pro" Then
                        If Not ClavesPro.ContainsKey(Clave) Then Return False
                        Clave = ClavesPro(Clave)
                    End If
                    Dim Ctrl() As Control = Formulario.Controls.Find(Clave, True)
                    If Ctrl.Length = 0 Then Continue For
                    FijarValorControl(Ctrl(0), Partes(1), Nombre = "Pro")
                    Leidos += 1
                Next
            Next
            Return Leidos > 0
        Catch ex As Exception
            Console.WriteLine("Rellenar_Controles: " & ex.Message)
            Return False
        End Try
    End Function

    Private Function ValorControl(Ctrl As Control) As String
        Dim o As Object = Ctrl
        If TypeOf Ctrl Is CheckBox OrElse TypeOf Ctrl Is RadioButton Then Return CStr(o.Checked)
        If TypeOf Ctrl Is ComboBox OrElse TypeOf Ctrl Is Syncfusion.WinForms.ListView.SfComboBox Then Return CStr(o.SelectedIndex)
        If TypeOf Ctrl Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
            Dim Fecha As Date? = CType(Ctrl, Syncfusion.WinForms.Input.SfDateTimeEdit).Value
            Return If(Fecha.HasValue, Fecha.Value.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture), "")
        End If
        If TypeOf Ctrl Is NumericUpDown OrElse TypeOf Ctrl Is TrackBar OrElse TypeOf Ctrl Is Syncfusion.WinForms.Input.SfNumericTextBox Then
            Return Convert.ToString(o.Value, System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return Ctrl.Text
    End Function

    Private Sub FijarValorControl(Ctrl As Control, Valor As String, PorTexto As Boolean)
        Dim o As Object = Ctrl
        If TypeOf Ctrl Is CheckBox OrElse TypeOf Ctrl Is RadioButton Then
            o.Checked = CBool(Valor)
        ElseIf TypeOf Ctrl Is ComboBox OrElse TypeOf Ctrl Is Syncfusion.WinForms.ListView.SfComboBox Then
            If PorTexto Then o.Text = Valor Else o.SelectedIndex = Verificar_Limites_Control(CInt(Valor), Ctrl)
        ElseIf TypeOf Ctrl Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
            If Valor <> "" Then CType(Ctrl, Syncfusion.WinForms.Input.SfDateTimeEdit).Value = Date.ParseExact(Valor, "yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ElseIf TypeOf Ctrl Is Syncfusion.WinForms.Input.SfNumericTextBox Then
            CType(Ctrl, Syncfusion.WinForms.Input.SfNumericTextBox).Value = If(Valor = "", New Double?, Val(Valor.Replace(",", ".")))
        ElseIf TypeOf Ctrl Is NumericUpDown OrElse TypeOf Ctrl Is TrackBar Then
            o.Value = Verificar_Limites_Control(Val(Valor.Replace(",", ".")), Ctrl)
        Else
            Ctrl.Text = Valor
        End If
    End Sub

#End Region

#Region "Controles"

    ''' <summary>
    ''' Devuelve el valor dentro de los límites del control (Minimum/Maximum, o índice de la lista
    ''' en un combo). Con Avisar, un valor corregido se anota en la consola.
    ''' </summary>
    Public Function Verificar_Limites_Control(Valor As Double, Ctrl As Object, Optional Avisar As Boolean = False) As Double
        Dim Minimo As Double = Valor, Maximo As Double = Valor
        If TypeOf Ctrl Is Syncfusion.WinForms.ListView.SfComboBox Then
            Minimo = -1
            Maximo = CType(Ctrl, Syncfusion.WinForms.ListView.SfComboBox).DropDownListView.View.Items.Count - 1
        ElseIf TypeOf Ctrl Is ComboBox Then
            Minimo = -1
            Maximo = CType(Ctrl, ComboBox).Items.Count - 1
        ElseIf TypeOf Ctrl Is NumericUpDown OrElse TypeOf Ctrl Is TrackBar Then
            Minimo = Ctrl.Minimum
            Maximo = Ctrl.Maximum
        End If
        Dim Resultado As Double = Math.Min(Math.Max(Valor, Minimo), Maximo)
        If Avisar AndAlso Resultado <> Valor Then MostrarTextoConsola(Ctrl.Name & ": " & Valor & " -> " & Resultado, 2)
        Return Resultado
    End Function

    ''' <summary>
    ''' Fecha válida más cercana a año/mes/día, sin pasar de la máxima del control.
    ''' </summary>
    Public Function Verificar_Limites_Control_Fecha(Anio As Integer, Mes As Integer, Dia As Integer, Ctrl As Syncfusion.WinForms.Input.SfDateTimeEdit) As Date
        Anio = Math.Min(Math.Max(Anio, 1), 9999)
        Mes = Math.Min(Math.Max(Mes, 1), 12)
        Dim Fecha As New Date(Anio, Mes, Math.Min(Math.Max(Dia, 1), Date.DaysInMonth(Anio, Mes)))
        If Fecha > Ctrl.MaxDateTime Then Fecha = Ctrl.MaxDateTime
        Return Fecha
    End Function

    ' Fotocélula: el dato de 16 bits llega a fondo de escala (65535) con 800 lux ("800+")
    Public Function DatoToLux(Dato As Double) As Double
        Return Math.Round(Dato * 800 / 65535, 1)
    End Function

    Public Function vLuxToDato(Lux As Double) As Integer
        Return CInt(Math.Min(Math.Round(Lux * 65535 / 800), 65535))
    End Function

    ''' <summary>
    ''' Tras cargar la comunicación, los controles que dependen de una casilla quedan como ella,
    ''' aunque su valor no haya cambiado y su manejador no se haya disparado.
    ''' </summary>
    Public Sub ModificarFormato_ControlesCasosEspeciales()
        Try
            With fComunicacion
                .lblComDisplay.Enabled = .chkComDisplayActivo.Checked
                .cmbComDisplayIdioma.Enabled = .chkComDisplayActivo.Checked
                .lblTipo.Enabled = .chkComMsg6.Checked
                .cmbComAisTipoMsg6s.Enabled = .chkComMsg6.Checked
            End With
        Catch ex As Exception
            Console.WriteLine("ModificarFormato_ControlesCasosEspeciales: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Carga una lista de textos traducidos: al recargarla (cambio de idioma) conserva la posición
    ''' seleccionada.
    ''' </summary>
    Public Sub AddItems_To_Combo_List(Combo As Syncfusion.WinForms.ListView.SfComboBox, Lista As List(Of String))
        Dim Indice As Integer = Combo.SelectedIndex
        Combo.DropDownListView.ItemHeight = 23
        Combo.DataSource = Lista
        Combo.SelectedIndex = Math.Min(Math.Max(Indice, 0), Lista.Count - 1)
    End Sub

    ''' <summary>
    ''' Carga una lista de valores fijos: conserva el valor seleccionado por su texto.
    ''' </summary>
    Public Sub AddItems_To_Combo_Sin_Translate_List(Combo As Syncfusion.WinForms.ListView.SfComboBox, Lista As List(Of String))
        Dim Texto As String = Combo.Text
        Combo.DropDownListView.ItemHeight = 23
        Combo.DataSource = Lista
        Combo.SelectedIndex = Math.Max(Lista.IndexOf(Texto), Math.Min(0, Lista.Count - 1))
    End Sub

    ' Modo de las entradas externas del GSM/4G
    Public Sub ListaModo4G()
        Dim Lista As New List(Of String)({mvarCadenaTraduccion(613), mvarCadenaTraduccion(614)})
        AddItems_To_Combo_List(fGSM.cmbGsmExt1_Modo, Lista)
        AddItems_To_Combo_List(fGSM.cmbGsmExt2_Modo, Lista)
        AddItems_To_Combo_List(fGSM.cmbGsmExt3_Modo, Lista)
    End Sub

    Public Sub DarFormato_BordeBotones(Boton As Syncfusion.WinForms.Controls.SfButton)
        Boton.Style.Border = New Pen(COLOR_AZUL_TELSAREX, 1.0!)
        Boton.Style.HoverBorder = New Pen(COLOR_AZUL_TELSAREX, 1.0!)
        Boton.Style.FocusedBorder = New Pen(COLOR_AZUL_TELSAREX, 1.0!)
        Boton.Style.PressedBorder = New Pen(COLOR_TELSAREX_NARANJA, 1.0!)
    End Sub

    ''' <summary>
    ''' Comprobaciones antes de escribir en la baliza (o guardar, EsFichero) de lo que las tramas no
    ''' pueden llevar. Al guardar un fichero el usuario puede seguir de todos modos.
    ''' Two rules are checked here: the GPS page's theoretical position (VerificarFormato_CoordenadasGeograficas,
    ''' text 823, latitude first, as each call turns the four boxes black again) and the photocell rule, with its
    ''' own text (410, the gap put for its "5" as frmFotocelula does): names are cut to their field by the frame
    ''' builders and the Bluetooth password has its own checks (1047/1038) on its page.
    ''' </summary>
    Public Function RevisionPreviaDeDatos(EsFichero As Boolean, Pestana As CTE_TAB) As Boolean
        If (Pestana = CTE_TAB.TODOS Or Pestana = CTE_TAB.GPS) AndAlso Not (VerificarFormato_CoordenadasGeograficas(fGPS.mskGpsLatTeoricaGrados.Text, fGPS.mskGpsLatTeoricaMinutos.Text, 0) AndAlso
                VerificarFormato_CoordenadasGeograficas(fGPS.mskGpsLonTeoricaGrados.Text, fGPS.mskGpsLonTeoricaMinutos.Text, 1)) Then
            If Not SeguirTrasAviso(EsFichero, mvarCadenaTraduccion(823)) Then Return False
        End If
        If Pestana <> CTE_TAB.TODOS And Pestana <> CTE_TAB.FOTOCELULA Then Return True
        If fFotocelula.nudFotoUmbralNoche.Value + mvarSaltoUmbralesNocheDia <= fFotocelula.nudFotoUmbralDia.Value Then Return True
        Return SeguirTrasAviso(EsFichero, mvarCadenaTraduccion(410).Replace("5", mvarSaltoUmbralesNocheDia))
    End Function

    ' On a write the warning stops it; on a file save the user is asked (621) whether to go on.
    Private Function SeguirTrasAviso(EsFichero As Boolean, Mensaje As String) As Boolean
        If EsFichero Then Return MsgBoxOni(Mensaje & vbCrLf & vbCrLf & mvarCadenaTraduccion(621), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.Yes
        MsgBoxOni(Mensaje, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Return False
    End Function

    ''' <summary>
    ''' Telecontroles que admite el firmware conectado (mismos límites que AvisoTelecontrol_SegunFirmware).
    ''' </summary>
    Public Sub ActualizarTelecontrolesDisponibles(Firmware As Double)
        Dim Permite As Func(Of Boolean, Boolean) = Function(Define) Not mvarDefinePermite OrElse Define
        mTeleAis = True : mTeleIridium = True : mTeleGsm2G = True : mTeleRadio = True : mTeleGsm4G = True
        mTeleIot4G = True : mTeleModbus = True : mTeleLan = True : mTeleIr = True
        If mvarTipoBaliza = TIPO_BALIZA.B360 Then
            mTeleAis = Firmware >= 8 : mTeleIridium = Firmware >= 9 : mTeleGsm2G = Firmware >= 10 : mTeleRadio = Firmware >= 11
            mTeleGsm4G = Firmware >= 14 : mTeleIot4G = Firmware >= 17.4 : mTeleModbus = Firmware >= 16.2 : mTeleLan = mTeleModbus
        ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
            mTeleAis = Firmware >= 6 AndAlso Permite(mvarDefinePermiteAIS)
            mTeleIridium = Firmware >= 3 AndAlso Permite(mvarDefinePermiteIRIDIUM)
            mTeleGsm2G = Firmware >= 1000
            mTeleRadio = Firmware >= 1000 AndAlso Permite(mvarDefinePermiteRADIO)
            mTeleGsm4G = Firmware >= 7 AndAlso Permite(mvarDefinePermiteGSM_4G)
            mTeleIot4G = Firmware >= 5 AndAlso Permite(mvarDefinePermiteIOT)
            mTeleLan = Firmware >= 2 AndAlso Permite(mvarDefinePermiteLAN) : mTeleModbus = mTeleLan
            mTeleIr = Firmware >= 0 AndAlso Permite(mvarDefinePermiteIR)
        End If
    End Sub

    Public Sub DoEvents()
        Application.DoEvents()
    End Sub

#End Region

End Module
