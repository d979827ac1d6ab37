' Computes a beacon's daily energy balance in amp-hours and checks its thermal limit.
' Calculos_FASE_2 derives the generated energy from peak sun hours, solar plus power bank power, a
' loss factor, orientation and Vmmp. Calculos_FASE_3 derives the consumed energy from LED power
' scaled by PWM and duty over the night hours, then adds the constant daily consumption.
' GetPotenciaConsumoContinuoDiario sums that constant part from the tab-separated table in
' mvarTablaConsumosConstantes, which ExtraerConsumoTabla searches by key. Each calculation writes
' its inputs and formula through AddLogRitmos, and most failures come back as False or -1 instead
' of being thrown.
Imports System.IO
Imports elnevo.ModConstantes
Imports elnevo.ModComun

Partial Public Class frmRitmos
    Inherits Form


    ''' <summary>
    ''' B360 check: Pmax and the limit come from GetTabla_B360 entries 6 and 8. Example: Pmax 10 and
    ''' PWM 50 give Pled 5, and Duty 30 then gives Pmedia 1.5, which is compared against the limit.
    ''' </summary>
    Public Function Verificacion_LimiteTermico_B360(Duty As Double, PWM As Double) As Boolean

        Try

            ' Reset on every call so an earlier failure does not stick; only the over-limit branch
            ' clears it, and an exception returns False while leaving it True.
            mvarAjusteLimiteTermico_Valido = True

            AddLogRitmos("** Verficación Limite Térmico ** " & vbNewLine & vbNewLine, Color.Brown, True)

            ' -- Perdida termica por divergencia
            Dim mPmaxStr As String = GetTabla_B360(6)
            ' CDbl follows the current culture, so the decimal separator in the table text must
            ' match it.
            Dim mPmax As Double = CDbl(mPmaxStr)
            Dim Pled As Double = mPmax * PWM / 100
            AddLogRitmos("Pled = PWM(%) x Pmax = " & PWM & "(%) x " & mPmaxStr & " = " & Pled & vbNewLine + vbNewLine, True)

            ' CInt rounds to the nearest integer with halves going to even, so a table value of
            ' 2.5 becomes a limit of 2.
            Dim LimiteTermico As Integer = CInt(GetTabla_B360(8))
            Dim Pmedia As Double = Pled * Duty * 0.01
            ' Truncates rather than rounds to two decimals: 1.239 becomes 123.9, then 123, then
            ' 1.23.
            Pmedia = Math.Floor(Pmedia * 100) / 100
            AddLogRitmos("Pmedia = Pled x Duty(%) = " & Pled & " x " & Duty & "(%) = " & Pmedia & vbNewLine + vbNewLine, True)
            AddLogRitmos("Limite térmico = " & LimiteTermico & vbNewLine + vbNewLine, True)

            ' The test is strictly greater, so a Pmedia equal to the limit passes.
            If Pmedia > LimiteTermico Then
                AddLogRitmos("pMedia > Limite Termico => ERROR" & vbNewLine + vbNewLine, True)
                mvarAjusteLimiteTermico_Valido = False
                Return False
            Else
                AddLogRitmos("pMedia <= Limite Termico => OK" & vbNewLine + vbNewLine, True)
            End If

            Return True

        Catch ex As Exception
            AddLogRitmos("Error verificando LimiteTermico: " & ex.Message, True)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same check for MF20, but Pmax and the limit are passed in as Doubles, so the limit is not
    ''' rounded to an integer.
    ''' </summary>
    Public Function Verificacion_LimiteTermico_MF20(Duty As Double, PWM As Double, pMax As Double, LimTermico As Double) As Boolean

        Try

            mvarAjusteLimiteTermico_Valido = True

            AddLogRitmos("** Verficación Limite Térmico ** " & vbNewLine & vbNewLine, Color.Brown, True)

            ' *** Perdida termica por divergencia
            Dim Pled_Per As Double = pMax * PWM / 100
            AddLogRitmos("Pled = PWM(%) x Pmax = " & PWM & "(%) x " & pMax & " = " & Pled_Per & vbNewLine + vbNewLine, True)

            Dim Pmedia_Per As Double = Pled_Per * Duty * 0.01
            ' The average power goes through cortar2dec before the comparison and the log, so both
            ' see the same value.
            Pmedia_Per = cortar2dec(Pmedia_Per)
            AddLogRitmos("Pmedia = Pled x Duty(%) = " & Pled_Per & " x " & Duty & "(%) = " & Pmedia_Per & vbNewLine + vbNewLine, True)

            AddLogRitmos("Limite térmico = " & LimTermico & vbNewLine + vbNewLine, True)

            If Pmedia_Per > LimTermico Then
                AddLogRitmos("pMedia > Limite Termico => ERROR" & vbNewLine + vbNewLine, True)
                mvarAjusteLimiteTermico_Valido = False
                Return False
            Else
                AddLogRitmos("pMedia <= Limite Termico => OK" & vbNewLine + vbNewLine, True)
            End If

            Return True

        Catch ex As Exception
            AddLogRitmos("Error verificando LimiteTermico: " & ex.Message, True)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Generated energy: with 4 peak hours, 20 of total power, factor 0.75, orientation 0.9 and
    ''' Vmmp 12, the result is 4*20*0.75*0.9/12 = 4.5.
    ''' </summary>
    Public Function Calculos_FASE_2(ByRef EnergiaGeneradaOut As Double) As Boolean

        Try

            Dim mPotenciaPanelesSolares As Double = 0
            Dim mOrientacion As Double = 0
            Dim mVmmp As Double = 0
            ' Declared Single, so the Double product loses precision before it reaches the Double
            ' out parameter.
            Dim EnergiaGenerada As Single


            AddLogRitmos(vbNewLine & "    *******    FASE 2  :  Energía generada     *********" & vbNewLine + vbNewLine, Color.Brown, True)

            ' *** Generación Fotovoltaica
            Dim PanelIn As Integer = fConfiguracion.cmbConfProPanelesSolares.SelectedIndex

            ' Potencia total de los paneles solares (placas y cuerpo)
            If GetValores_SegunCuerpo(PanelIn, mPotenciaPanelesSolares, mOrientacion, mVmmp) = False Then
                ' The message box depends on mvarMostrarMsgBox, but the log line below is written
                ' either way.
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(502), vbExclamation, vbOKCancel, "", Nothing)
                AddLogRitmos(mvarCadenaTraduccion(502) & vbNewLine + vbNewLine, Color.Brown, True)
                Return False
            End If

            ' Defaults to the general peak-hours control and a 0.75 factor; solar MF20 beacons
            ' override both with their own control and 0.8.
            Dim HorasPico As Double = CDbl(nudRitmoHorasPico.Value)
            Dim AjusteEperdida As Double = 0.75
            If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso EsBalizaTipoSolar() Then
                HorasPico = CDbl(nudMF20Solar_HorasPico.Value)
                AjusteEperdida = 0.8
            End If

            ' *** Capacidad Power Bank
            Dim PotenciaPowerBank As Double = GetPotenciaPowerBank(fRitmos.cmbPowerTipoPowerBank.SelectedIndex)

            ' *** Total Potencia Util
            Dim PotenciaTotal As Double = mPotenciaPanelesSolares + PotenciaPowerBank

            ' *** Cálculo:
            EnergiaGenerada = HorasPico * PotenciaTotal * AjusteEperdida * mOrientacion / mVmmp

            Dim cadena As String = GetName_Modelo(PanelIn)

            ' If GetValores_SegunCuerpo left Vmmp at 0, the Double division gives Infinity rather
            ' than an exception, and that value is logged and returned.
            AddLogRitmos(" *** Datos básicos ***" & vbNewLine + vbNewLine, Color.DarkBlue, True)
            AddLogRitmos("Horas pico: " & HorasPico & vbNewLine, Color.Blue, True)
            AddLogRitmos("Potencia solar: " & mPotenciaPanelesSolares & vbNewLine, Color.Blue, True)
            AddLogRitmos("Potencia power bank: " & PotenciaPowerBank & vbNewLine, Color.Blue, True)
            AddLogRitmos("Orientación: " & mOrientacion & vbNewLine, Color.Blue, True)
            AddLogRitmos("Vmmp: " & mVmmp & vbNewLine + vbNewLine, Color.Blue, True)
            AddLogRitmos("Egenerada(Ah) = HorasPicoSol * PotenciaTotal * " & AjusteEperdida & " * Orientacion / Vmmp = " & EnergiaGenerada & vbNewLine + vbNewLine, True)

            ' Written only on success, so the caller's variable stays unchanged when False is
            ' returned.
            EnergiaGeneradaOut = EnergiaGenerada

            Return True

        Catch ex As Exception

            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Maps the panel combo index to an enum member name, using MF20_MODELOS or TAM_PANELES by
    ''' beacon type; Enum.GetName returns Nothing when no member has that value, such as index -1.
    ''' </summary>
    Public Function GetName_Modelo(PanelIn As Integer) As String

        Dim mModelo As String = ""

        Try

            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                mModelo = System.Enum.GetName(GetType(ModConstantes.MF20_MODELOS), PanelIn)
            Else
                mModelo = System.Enum.GetName(GetType(ModConstantes.TAM_PANELES), PanelIn)
            End If

            Return mModelo

        Catch ex As Exception
            Return mModelo
        End Try

    End Function

    ''' <summary>
    ''' Consumed energy: with LED power 10, PWM 50, Duty 30, 12 night hours and 12 V, the LED part
    ''' is 10*0.5*0.3*12/12 = 1.5, and the constant daily consumption is added to it.
    ''' </summary>
    Public Function Calculos_FASE_3(DutyIn As Double, PWMIn As Double, ByRef EnergiaConsumidaOut As Double) As Boolean

        Try

            Dim PerdidasTotales As Single

            AddLogRitmos(vbNewLine & "    *******    FASE 3  :  Energía consumida    *********" & vbNewLine + vbNewLine, Color.Brown, True)

            Dim PanelIn As Integer = fConfiguracion.cmbConfProPanelesSolares.SelectedIndex


            ' The colour index feeds both GetPotenciaLED and the night/day test below, so both
            ' read the same combo.
            Dim ColorLED_Index As Integer = fConfiguracion.cmbConfProColor.SelectedIndex

            ' *** Potencia de los LEDs multicolor según el color seleccionado por el Cliente
            Dim potenciaLED As String = GetPotenciaLED(PanelIn, ColorLED_Index, fConfiguracion.cmbConfProDivergencia.Text, -1)

            ' HORAS NOCHE
            Dim HorasNoche As Single = GetHorasNoche(CInt(fRitmos.nudRitmosLatitud.Value))
            ' HORAS NOCHE 
            If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso EsBalizaTipoSolar() Then
                ' Solar MF20 beacons take night hours from their own latitude control rather than
                ' the general one.
                HorasNoche = GetHorasNoche(CInt(fRitmos.nudMF20Solar_Latitud.Value))
            End If

            ' Tensión baliza:
            Dim TensionBaliza As Single = GetTensionBaliza(PanelIn)

            ' *** No se ha definido, salir
            If HorasNoche = 0 Or potenciaLED = -1 Or TensionBaliza = -1 Then
                ' Reached when there are zero night hours, or when LED power or voltage came back
                ' as -1; potenciaLED is a String, so a non-numeric value throws in the comparison
                ' and ends in the Catch instead.
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(503), vbExclamation, vbOKCancel, "", Nothing)
                Return False
            End If


            ' ********************** ENERGÍA CONSUMIDA ********************

            Dim Calculo_ConsumoLeds_Diario As Single = (potenciaLED * PWMIn * 0.01 * DutyIn * 0.01) * HorasNoche / TensionBaliza

            ' Si activamos el color noche, la potencia que se ha calculado es la de funcionamiento NOCHE
            Dim ConsumoPerfilesSimulador As Double = 0
            ' In the night/day colour modes, the average night power already stored in stSectores
            ' replaces the PWM and duty formula. Example: 2 * 12 h / 12 V = 2.
            If fConfiguracion.cmbConfProColor.SelectedIndex = Sectores.Noche_dia Or fConfiguracion.cmbConfProColor.SelectedIndex = Sectores.Noche_dia_Multicolor Then
                ConsumoPerfilesSimulador = stSectores.pMedia_Total_Nocturno
                Calculo_ConsumoLeds_Diario = ConsumoPerfilesSimulador * HorasNoche / TensionBaliza
            End If


            ' The Double result is narrowed to Single; -1 still compares exactly below.
            Dim Calculo_ConsumoContinuo_Diario As Single = GetPotenciaConsumoContinuoDiario()

            ' *** No se han definido el resto de consumos, salir
            If Calculo_ConsumoContinuo_Diario = -1 Then
                ' -1 is the failure sentinel from GetPotenciaConsumoContinuoDiario, which may
                ' already have shown its own message.
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(504), vbExclamation, vbOKCancel, "", Nothing)
                Return False
            End If


            ' Despite its name, this holds the total consumption returned as Econsumida.
            PerdidasTotales = Calculo_ConsumoLeds_Diario + Calculo_ConsumoContinuo_Diario

            Dim cadena As String = GetName_Modelo(PanelIn)


            AddLogRitmos(" *** Datos básicos ***" & vbNewLine + vbNewLine, Color.DarkBlue, True)
            AddLogRitmos("potenciaLED: " & potenciaLED & vbNewLine, Color.Blue, True)
            AddLogRitmos("PWM: " & PWMIn & vbNewLine, Color.Blue, True)
            AddLogRitmos("Duty: " & DutyIn & vbNewLine, Color.Blue, True)
            AddLogRitmos("HorasNoche: " & HorasNoche & vbNewLine, Color.Blue, True)
            AddLogRitmos("TensionBaliza: " & TensionBaliza & vbNewLine + vbNewLine, Color.Blue, True)

            ' Repeats the condition at the night/day branch so the log shows the formula that was
            ' actually used.
            If fConfiguracion.cmbConfProColor.SelectedIndex = Sectores.Noche_dia Or fConfiguracion.cmbConfProColor.SelectedIndex = Sectores.Noche_dia_Multicolor Then
                AddLogRitmos("Calculo_ConsumoLeds_Diario_Nocturno = pMedia_Total_Nocturno * HorasNoche / TensionBaliza = " & Calculo_ConsumoLeds_Diario & vbNewLine + vbNewLine, Color.Black, True)
            Else
                AddLogRitmos("Calculo_ConsumoLeds_Diario = ((potenciaLED * PWMIn * 0.01) * DutyIn * 0.01) * HorasNoche / TensionBaliza = " & Calculo_ConsumoLeds_Diario & vbNewLine + vbNewLine, Color.Black, True)
            End If
            AddLogRitmos("Calculo_ConsumoContinuo_Diario = " & Calculo_ConsumoContinuo_Diario & vbNewLine + vbNewLine, Color.Black, True)

            AddLogRitmos("Econsumida(Ah) = " & PerdidasTotales & vbNewLine, True)

            EnergiaConsumidaOut = PerdidasTotales

            Return True

        Catch ex As Exception

            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Table rows 1 and 2 hold the day and night constant consumption, and rows from 3 onward are
    ''' searched for the remote-control port. Each value is divided by 1000, multiplied by hours and
    ''' divided by beacon voltage; the total is returned and also stored in
    ''' mvarConsumosConstantesDiarios.
    ''' </summary>
    Private Function GetPotenciaConsumoContinuoDiario() As Double

        Try

            ' The table must already be loaded; here the message is suppressed only in read mode,
            ' not by mvarMostrarMsgBox.
            If IsNothing(mvarTablaConsumosConstantes) OrElse mvarTablaConsumosConstantes.Length = 0 Then
                If mvarModoLecturaBaliza = False Then MsgBoxOni(mvarCadenaTraduccion(450), vbExclamation, vbOKCancel, "", Nothing)
                Return -1
            End If

            ' Night hours here come only from nudRitmosLatitud, even for solar MF20, where
            ' Calculos_FASE_3 uses the MF20 latitude, so the two figures can differ.
            Dim ConsumoTotalDiario As Double = 0
            AddLogRitmos(" *** Datos básicos del cálculo del consumo constante diario  ***" & vbNewLine + vbNewLine, Color.Brown, True)

            ' Horas de noche:
            Dim HorasNoche As Double = GetHorasNoche(CInt(fRitmos.nudRitmosLatitud.Value))

            ' Tensión baliza:
            Dim TensionBaliza As Double = GetTensionBaliza(fConfiguracion.cmbConfProPanelesSolares.SelectedIndex)
            ' -1 is GetTensionBaliza's sentinel; checking it first keeps it out of the divisions
            ' below.
            If TensionBaliza = -1 Then
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(505), vbExclamation, vbOKCancel, "", Nothing)
                Return -1
            End If

            ' Cargamos la tabla de consumos constantes:
            mvarTablaConsumosConstantes = File.ReadAllLines(mvarRutaDatos & mvarFileNameTabla_Consumos, System.Text.Encoding.UTF8)

            ' The shared table was just re-read from disk, replacing the checked copy; a missing
            ' file throws and ends as -1 in the Catch.
            Dim ConsEqui As Double = 0
            Dim ConsNoche As Double = 0
            Dim ConsDia As Double = 0

            ' Zero night hours returns -1 without a message.
            If HorasNoche = 0 Then
                Return -1
            Else

                ' Horas de día 
                AddLogRitmos(vbNewLine & "TIPO DE CONSUMO: " & mvarTablaConsumosConstantes(1) & vbNewLine, Color.Green, True)
                AddLogRitmos("Horas día: " & 24 - HorasNoche & vbNewLine, Color.Black, True)
                AddLogRitmos("Tensión baliza: " & TensionBaliza & vbNewLine, Color.Black, True)

                ' The second tab field of row 1, divided by 1000. Example: 40 gives 0.04, and with
                ' 14 night hours at 12 V the day consumption is 0.04*10/12 ≈ 0.033.
                ConsEqui = CDbl(Split(mvarTablaConsumosConstantes(1), vbTab)(1)) / 1000

                ConsDia = ((24 - HorasNoche) * ConsEqui) / TensionBaliza

                AddLogRitmos("Consumo día = (24 - HorasNoche) * Consumo / TensionBaliza = " & ConsDia & vbNewLine, Color.Blue, True)


                ' Horas de noche 
                AddLogRitmos(vbNewLine & "TIPO DE CONSUMO: " & mvarTablaConsumosConstantes(2) & vbNewLine, Color.Green, True)
                AddLogRitmos("Horas noche: " & HorasNoche & vbNewLine, Color.Black, True)
                AddLogRitmos("Tensión baliza: " & TensionBaliza & vbNewLine, Color.Black, True)

                ' Row 2 is read the same way but multiplied by the night hours.
                ConsEqui = CDbl(Split(mvarTablaConsumosConstantes(2), vbTab)(1)) / 1000

                ConsNoche = HorasNoche * ConsEqui / TensionBaliza

                AddLogRitmos("Consumo noche = HorasNoche * Consumo / TensionBaliza = " & ConsNoche & vbNewLine + vbNewLine, Color.Blue, True)

            End If


            ' Otros consumos: 
            Dim SumaOtrosConsumos As Double = 0

            ' Reused for each optional consumer; each result is added to SumaOtrosConsumos right
            ' after it is computed.
            Dim ConsumoOtro_Continuo As Double = 0

            AddLogRitmos("------------------------------------------------------------------------------------------------" & vbNewLine, Color.Green, True)
            AddLogRitmos("    Suma de otros consumos: " & vbNewLine, Color.Blue, True)

            ' GPS - Consumo
            If (fGPS.chkGpsActivarSincro.Checked And mvarTipoBaliza = TIPO_BALIZA.B360) Or (fConfiguracion.chkMF20_ActivadoGPS.Checked And mvarTipoBaliza = TIPO_BALIZA.MF20) Then
                ' GPS sync is charged for night hours only, unless the branch below adds the day
                ' hours as well.
                ConsumoOtro_Continuo = ExtraerConsumoTabla("SYNC") / 1000 * HorasNoche / TensionBaliza
                SumaOtrosConsumos += ConsumoOtro_Continuo
                AddLogRitmos("Consumo Sync = HorasNoche * Consumo / TensionBaliza = " & ConsumoOtro_Continuo & vbNewLine, Color.Blue, True)

                If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = MF20_FOTOCELULA.NOCTURNO_ROTATIVO Then

                    ' In the MF20 rotating nocturnal photocell mode, sync also runs by day, so
                    ' both parts together cover 24 hours.
                    ConsumoOtro_Continuo = ExtraerConsumoTabla("SYNC") / 1000 * (24 - HorasNoche) / TensionBaliza
                    SumaOtrosConsumos += ConsumoOtro_Continuo
                    AddLogRitmos("Consumo Sync (DIA) = HorasDia * Consumo / TensionBaliza = " & ConsumoOtro_Continuo & vbNewLine, Color.Blue, True)

                End If


                ' Location monitoring is charged only inside the GPS block, and for the full 24
                ' hours.
                If fGPS.chkGpsActivarMonitoreo.Checked() Then
                    ConsumoOtro_Continuo = ExtraerConsumoTabla("LOC") / 1000 * 24 / TensionBaliza
                    SumaOtrosConsumos += ConsumoOtro_Continuo
                    AddLogRitmos("Consumo Sync Loc = 24 * Consumo / TensionBaliza = " & ConsumoOtro_Continuo & vbNewLine, Color.Blue, True)
                End If

            End If

            ' Bluetooth - Consumo
            If (fComunicacion.chkComBluetoothActivo.Checked And mvarTipoBaliza = TIPO_BALIZA.B360) Or (fConfiguracion.chkMF20_ActivadoBT.Checked And mvarTipoBaliza = TIPO_BALIZA.MF20) Then
                ' Bluetooth is charged for 24 hours, using the B360 or MF20 checkbox according to
                ' beacon type.
                ConsumoOtro_Continuo = ExtraerConsumoTabla("BT") / 1000 * 24 / TensionBaliza
                SumaOtrosConsumos += ConsumoOtro_Continuo
                AddLogRitmos("Consumo Bluetooth = 24 * Consumo / TensionBaliza = " & ConsumoOtro_Continuo & vbNewLine, Color.Blue, True)
            End If

            ' Sensores de impacto:
            If fComunicacion.chkComSensores_Impacto.Checked And fComunicacion.cmbComPuertoTelemando.SelectedIndex > 0 Then
                ' Impact sensors also need a remote-control port index above 0.
                ConsumoOtro_Continuo = ExtraerConsumoTabla("PDG1001") / 1000 * 24 / TensionBaliza

                Dim mDefault As String = ""
                ' ExtraerConsumoTabla returns 0 when the key is missing or not numeric, so the
                ' constant CTE_CONSUMO_SENSOR_IMPACTO is used and the log marks it.
                If ConsumoOtro_Continuo = 0 Then
                    mDefault = "   (DEFAULT VALUE)  OJO!!!"
                    ConsumoOtro_Continuo = ((ModConstantes.CTE_CONSUMO_SENSOR_IMPACTO / 1000) * 24 / TensionBaliza)
                End If

                SumaOtrosConsumos += ConsumoOtro_Continuo
                AddLogRitmos("Consumo Impacto = 24 * Consumo / TensionBaliza = " & ConsumoOtro_Continuo & mDefault & vbNewLine, Color.Blue, True)
            End If


            ' Logged only when positive, although the sum always enters the total.
            If SumaOtrosConsumos > 0 Then
                AddLogRitmos("------------------------------------------------------------------------------------------------" & vbNewLine, Color.Green, True)
                AddLogRitmos("SumaOtrosConsumos [GPS, BT] = " & SumaOtrosConsumos & vbNewLine, Color.Blue, True)
            End If


            ' These stay at -1, "" and 0 when no port is chosen or none matches, so valor adds
            ' nothing to the total.
            Dim _Indice_Puerto_A_Leer As Integer = -1
            Dim _Nombre_Puerto_A_Leer As String = ""
            Dim mDelegar As String = ""
            Dim valor As Double = 0


            ' *** Consumo adicional Telemando: ****************************************************************************************
            If Not fComunicacion.cmbComPuertoTelemando.Text = "" Then
                _Indice_Puerto_A_Leer = fComunicacion.cmbComPuertoTelemando.SelectedIndex
                ' The port's enum name is the key compared against the first word of each table
                ' row.
                _Nombre_Puerto_A_Leer = [Enum].GetName(GetType(CTE_TELEMANDO), fComunicacion.cmbComPuertoTelemando.SelectedIndex)
                ' Starts at row 3 because rows 1 and 2 are the day and night constants.
                For k As Integer = 3 To mvarTablaConsumosConstantes.Length - 1
                    If Not Trim(mvarTablaConsumosConstantes(k)) = "" Then
                        Split(mvarTablaConsumosConstantes(k), vbTab)
                        ' Kept raw here; the division by 1000 happens where valor is computed.
                        ConsEqui = CDbl(Split(mvarTablaConsumosConstantes(k), vbTab)(1))
                        mDelegar = Split(Split(mvarTablaConsumosConstantes(k), vbTab)(0), " ")(0)

                        ' Most ports need an exact uppercase match; AIS autodetect and Direct
                        ' match when their enum name appears inside the row key.
                        If UCase(mDelegar) = _Nombre_Puerto_A_Leer Or (_Indice_Puerto_A_Leer = CTE_TELEMANDO.AIS_AUTODETECT And InStr(mDelegar, _Nombre_Puerto_A_Leer) > 0) Or (_Indice_Puerto_A_Leer = CTE_TELEMANDO.Direct And InStr(mDelegar, _Nombre_Puerto_A_Leer) > 0) Then

                            ' For AIS autodetect, the value comes from the AIS type key instead of
                            ' the matched row; indices 3 and above and unknown indices all use
                            ' AIS_T3_RAT.
                            If _Indice_Puerto_A_Leer = CTE_TELEMANDO.AIS_AUTODETECT And InStr(mDelegar, _Nombre_Puerto_A_Leer) > 0 Then
                                Select Case fComunicacion.cmbComAisTipoAIS_ReadOnly.SelectedIndex
                                    Case 1
                                        ConsEqui = ExtraerConsumoTabla("AIS_T1")
                                    Case 2
                                        ConsEqui = ExtraerConsumoTabla("AIS_T3_FAT")
                                    Case 3
                                        ConsEqui = ExtraerConsumoTabla("AIS_T3_RAT")
                                    Case Else
                                        ConsEqui = ExtraerConsumoTabla("AIS_T3_RAT")
                                End Select
                                mDelegar = fComunicacion.cmbComAisTipoAIS_ReadOnly.Text
                            End If

                            If _Indice_Puerto_A_Leer = CTE_TELEMANDO.Direct And InStr(mDelegar, _Nombre_Puerto_A_Leer) > 0 Then
                                ' El consumo puede estar en la siguiente línea de la tabla de consumos, variará según el tipo de conexión IRIDIUM
                                ' Si es una sub-conexión, el consumo está en la siguiente línea, si es la principal, en esa misma línea:
                                If fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex = 0 Then
                                    Split(mvarTablaConsumosConstantes(k + 1), vbTab)
                                    ConsEqui = CDbl(Split(mvarTablaConsumosConstantes(k + 1), vbTab)(1))
                                    mDelegar = Split(Split(mvarTablaConsumosConstantes(k + 1), vbTab)(0), " ")(0)
                                End If
                            End If

                            AddLogRitmos(vbNewLine & "TIPO DE CONSUMO: " & mDelegar & " = " & ConsEqui & vbNewLine, Color.Green, True)
                            AddLogRitmos("Tensión baliza: " & TensionBaliza & vbNewLine, Color.Black, True)

                            ' Example: a value of 100 at 12 V gives 24*100/1000/12 = 0.2.
                            valor = 24 * ConsEqui / 1000 / TensionBaliza

                            AddLogRitmos("Consumo = 24 * Consumo / TensionBaliza = " & valor & vbNewLine, Color.Blue, True)

                            ' Only the first matching row counts.
                            Exit For
                        End If
                    End If
                Next
            End If


            ' Example: day 0.033, night 0.05, others 0.1 and port 0.2 give about 0.383.
            ConsumoTotalDiario = ConsDia + ConsNoche + SumaOtrosConsumos + valor

            mvarConsumosConstantesDiarios = ConsumoTotalDiario

            Return ConsumoTotalDiario


        Catch ex As Exception
            If mvarMostrarMsgBox Then MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Returns the numeric second field of the first row whose first field equals the uppercased
    ''' key, or 0 when nothing matches, the field is not numeric, or the lookup throws. Row keys are
    ''' not uppercased, so they must already be uppercase in the file.
    ''' </summary>
    Private Function ExtraerConsumoTabla(CampoIn As String) As Double

        Try

            ' The integer 0 becomes the string "0"; the result is reassigned on a match.
            Dim ContenidoTabla As String = 0

            For i = 0 To mvarTablaConsumosConstantes.Count - 1
                ' A row with no tab splits into one element, so reading field 1 after a match
                ' throws and the Catch returns 0.
                If CampoIn.ToUpper = Split(mvarTablaConsumosConstantes(i), vbTab)(0) Then
                    ContenidoTabla = Split(mvarTablaConsumosConstantes(i), vbTab)(1)
                    If IsNumeric(ContenidoTabla) Then
                        Return CDbl(ContenidoTabla)
                    Else
                        Return 0
                    End If
                End If
            Next

            Return 0

        Catch ex As Exception
            Return 0
        End Try

    End Function

End Class
