' Turns the values entered on the configuration, communication, photocell, GPS, rhythm,
' information and Iridium forms into fixed-layout byte blocks. Each block is wrapped by
' MontarTrama_EscrituraDispositivo_General and added to a local list. A running index i starts at
' -1 and is incremented before every write, so the order of statements is the order of bytes in
' the block. Branches on mvarTipoBaliza either write model-specific fields or step i past zero
' bytes, so that later fields keep the same offsets. Up to five blocks are built: 115 general
' bytes, 131 GPS/rhythm/power bytes, 84 MF20_AIS input/output bytes, 16 Iridium password bytes,
' and an Iridium extension of 14, 18 or 20 bytes. If a helper returns Nothing, or any exception is
' raised, the function returns Nothing; exceptions are also reported as SBD Error 17.
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Syncfusion.SfLocalizationProvider
Imports uPLibrary.Networking.M2Mqtt

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Eventos"

#Region "Iridium"

#Region "Control rele"

    ''' <summary>
    ''' Builds the blocks in a fixed order and appends each finished one to arrTrama, so the order
    ''' of the Add calls is the order of the blocks in that list. An early exit from a failed
    ''' FloatToBytes or Uint32ToBytes conversion abandons every block already built, because
    ''' arrTrama is local.
    ''' </summary>
    Private Function Exportar_Trama_General_paraIridium_Parte1() As Byte()

        ' A single Try covers the whole export. A text box that is not numeric, a combo with no
        ' selection, or a value that does not fit in a Byte aborts everything through the catch at
        ' the end.
        Try
            'agrupo todas las tramas
            Dim arrTrama As New List(Of Byte())

            'creo los buffers de auxiliares
            Dim b4(3) As Byte
            ' First general block. Both MINI_100 and MF20_AIS fill indices 0 through 114 exactly.
            ' New zero-fills the array, so bytes that are skipped with i += n are sent as 0. A
            ' write past index 114 throws IndexOutOfRangeException and ends in the catch.
            Dim bRitmoParaIridium(115 - 1) As Byte
            Dim i As Integer

            ' Reused for the Iridium blocks and redimensioned for each one, so its size at the
            ' MontarTrama_EscrituraDispositivo_General call sets that block's length.
            Dim b2_64() As Byte

            ' i always holds the index of the last byte written. Starting at -1 and incrementing
            ' before each write puts the first field at 0. After a block, i equals its last used
            ' index, which is what Revision_Size_Trama receives.
            i = -1
            '*****INFORMACION DE CONFIGURACION*****
            i += 1 'PanelesSolares
            ' Combo boxes are sent as their SelectedIndex, so the item order in each combo is part
            ' of the block format. An index of -1 (nothing selected) cannot be stored in a Byte
            ' and throws.
            bRitmoParaIridium(i) = ModConstantes.fConfiguracion.cmbConfProPanelesSolares.SelectedIndex

            i += 1 'Color
            bRitmoParaIridium(i) = ModConstantes.fConfiguracion.cmbConfProColor.SelectedIndex
            ' Bytes 2 to 5 depend on the model. MINI_100 sends the divergence index, a 16-bit Io
            ' value and the power bank flag. Every other model sends the divergence in tenths, a
            ' 16-bit thermal limit and Freg in hundredths. Both branches use exactly four bytes,
            ' so byte 6 sits at the same position for all models.
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then

                i += 1 'Conf.Pro.Divergencia
                bRitmoParaIridium(i) = fConfiguracion.cmbConfProDivergencia.SelectedIndex

                i += 1 'Ioactiva
                ' The label text is converted to a number implicitly. Integer division and Mod by
                ' 256 give the high and low byte, high first: 1000 becomes 3 and 232. Non-numeric
                ' text throws and is caught.
                bRitmoParaIridium(i) = fConfiguracion.lblIoMaxima.Text \ 256
                i += 1
                bRitmoParaIridium(i) = fConfiguracion.lblIoMaxima.Text Mod 256

                i += 1 'Conector Power Bank
                bRitmoParaIridium(i) = IIf(fConfiguracion.chkConfConectorPowerBank.Checked = True, 1, 0)
            Else
                Dim angulo As Integer
                ' The combo text goes through CorreccionDecimal and is then scaled by ten, so 2.5
                ' is sent as 25. Results above 255 overflow the Byte.
                angulo = (CorreccionDecimal(fConfiguracion.cmbConfProDivergencia.Text)) * 10

                i += 1 'Conf.Pro.Divergencia
                bRitmoParaIridium(i) = angulo

                i += 1 'limite termico
                bRitmoParaIridium(i) = fConfiguracion.txtProMF20_lim_termico.Text \ 256
                i += 1
                bRitmoParaIridium(i) = fConfiguracion.txtProMF20_lim_termico.Text Mod 256

                i += 1
                ' Freg is sent in hundredths in one byte, so 1.5 becomes 150 and anything above
                ' 2.55 overflows. Fractional hundredths are rounded by the Byte conversion.
                bRitmoParaIridium(i) = fConfiguracion.nudConfProFreg.Value * 100
            End If


            i += 1 'Timeout Efemerides
            bRitmoParaIridium(i) = fConfiguracion.nudProTimeoutEfemerides.Value
            'SOLO PARA 1.3 (MF20)

            If mvarTipoBaliza = TiposBaliza.MF20_AIS Then

                ' On MF20_AIS byte 7 carries the ESD level; all other models put the manual
                ' wake-up value in the same position.
                i += 1 'Nivel ESD
                bRitmoParaIridium(i) = fConfiguracion.nudConfNivel.Value
            Else

                i += 1 'profroto -> a WakeUp Manual
                bRitmoParaIridium(i) = fConfiguracion.nudProIrdaWakeUpMando.Value
            End If

            i += 1 'Minutos Sleep
            bRitmoParaIridium(i) = fConfiguracion.nudProMinutosSleepGps.Value

            i += 1
            bRitmoParaIridium(i) = fConfiguracion.nudProMinutosWakeUpGps.Value

            i += 1 'Satélites minimos para la sincro
            bRitmoParaIridium(i) = fConfiguracion.nudProMinSatelitesSincroGps.Value

            i += 1 'calidad mínima GPS
            ' Minimum GPS quality is sent in tenths, so 2.5 becomes 25.
            bRitmoParaIridium(i) = fConfiguracion.nudProCalidadMinGps.Value * 10

            i += 1
            ' Maximum displacement as a 16-bit value, high byte first: 300 becomes 1 and 44. A
            ' value of 65536 or more overflows the high byte.
            bRitmoParaIridium(i) = fConfiguracion.nudProMaxDesplazamientoMetros.Value \ 256
            i += 1
            bRitmoParaIridium(i) = fConfiguracion.nudProMaxDesplazamientoMetros.Value Mod 256

            i += 1
            bRitmoParaIridium(i) = fConfiguracion.nudProTiempoAutoSleep.Value \ 256
            i += 1
            bRitmoParaIridium(i) = fConfiguracion.nudProTiempoAutoSleep.Value Mod 256

            'alarma bateria
            b4 = FloatToBytes(fConfiguracion.nudProAlarmaBateriaOFF.Value)
            ' A Nothing result from FloatToBytes counts as a conversion failure: the function
            ' returns Nothing and no block is kept. The four bytes are copied in the order
            ' FloatToBytes returns them. The same pattern repeats for every float and 32-bit field
            ' below.
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            b4 = FloatToBytes(fConfiguracion.nudProAlarmaBateriaON.Value)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            'numero de serie de la baliza, 8 caracteres
            Dim aux() As Byte
            ' The serial number takes exactly 8 bytes (24 to 31). ReDim Preserve truncates longer
            ' text and pads shorter text with zero bytes, so an empty box sends eight zeros.
            ' Encoding.ASCII turns non-ASCII characters into '?'.
            aux = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtProNsBaliza.Text)
            ReDim Preserve aux(7)
            If Not IsNothing(aux) Then
                For index As Integer = 0 To 7
                    i += 1
                    bRitmoParaIridium(i) = aux(index)
                Next
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If


            ' Bytes 32 and 33: MINI_100 sends a 16-bit solar panel alarm value, while the other
            ' models send two flags for Bluetooth and GPS enable.
            If mvarTipoBaliza = TiposBaliza.MINI_100 Then
                i += 1 'fConfiguracion.AlPanelSolar Activado
                bRitmoParaIridium(i) = fConfiguracion.nudProAlPanelSolar.Value \ 256
                i += 1
                bRitmoParaIridium(i) = fConfiguracion.nudProAlPanelSolar.Value Mod 256
            Else  'TAMBIEN PAENL SOLAR
                i += 1
                bRitmoParaIridium(i) = IIf(fConfiguracion.chkMF20_ActivadoBT.Checked = True, 1, 0)

                i += 1
                bRitmoParaIridium(i) = IIf(fConfiguracion.chkMF20_ActivadoGPS.Checked = True, 1, 0)
            End If

            ' Bytes 34 to 37 hold a float from FloatToBytes on MINI_100 but a 32-bit value from
            ' Uint32ToBytes of lblIoMaxima on the other models, so the receiver has to read them
            ' according to the model.
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then

                'panel solar activado
                b4 = FloatToBytes(fConfiguracion.nudProPanelSolarActivado.Value)
                If Not IsNothing(b4) Then
                    i += 1
                    bRitmoParaIridium(i) = b4(0)
                    i += 1
                    bRitmoParaIridium(i) = b4(1)
                    i += 1
                    bRitmoParaIridium(i) = b4(2)
                    i += 1
                    bRitmoParaIridium(i) = b4(3)
                Else
                    'error
                    Exportar_Trama_General_paraIridium_Parte1 = Nothing
                    Exit Function
                End If
            Else
                b4 = Uint32ToBytes(fConfiguracion.lblIoMaxima.Text)

                If Not IsNothing(b4) Then
                    i += 1
                    bRitmoParaIridium(i) = b4(0)
                    i += 1
                    bRitmoParaIridium(i) = b4(1)
                    i += 1
                    bRitmoParaIridium(i) = b4(2)
                    i += 1
                    bRitmoParaIridium(i) = b4(3)
                Else
                    'error
                    Exportar_Trama_General_paraIridium_Parte1 = Nothing
                    Exit Function

                End If
            End If
            'fConfiguracion AlPanelSolar Desactivado
            b4 = FloatToBytes(fConfiguracion.nudProPanelSolarDesactivado.Value)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If


            Dim valor As Integer
            Dim valorAux As Integer

            ' Byte 42 holds the AIS battery value in tenths (3.6 becomes 36), and byte 43 holds
            ' the impact sensor flag.
            valor = CInt(fComunicacion.nudProBateriaAIS.Value * 10)

            valorAux = IIf(fComunicacion.chkComSensores_Impacto.Checked = True, 1, 0)

            i += 1 '*****INFORMACION DE COMUNICACIONES
            bRitmoParaIridium(i) = valor

            i += 1 '*****INFORMACION DE COMUNICACIONES
            bRitmoParaIridium(i) = valorAux


            '-*RE-*- Datos solo para el mini-100 y para la italiana

            'bldbl Orientación Display (el light este escondido MINI 100 Italiana): si activada es bit 1 -> 3

            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then

                ' Bytes 44 to 47 are model specific and padded to four bytes in both branches.
                ' MINI_100 writes one flag and skips three zero bytes; MF20_AIS writes three
                ' values and skips one.
                i += 1 'Orientación Display
                bRitmoParaIridium(i) = IIf(fConfiguracion.chkRotarDisplay.Checked = True, 1, 0)

                i += 3
            ElseIf (mvarTipoBaliza = TiposBaliza.MF20_AIS) Then

                Dim valor1 As Integer
                ' LED control is 0 only when the text is exactly "In"; any other text, including
                ' empty, sends 1. The PWM count is parsed with CInt, so non-numeric text throws.
                valor = IIf((fConfiguracion.txtProMF20ControlLED.Text = "In"), 0, 1)
                valor1 = CInt(fConfiguracion.txtProMF20_num_pwms.Text)
                valorAux = fConfiguracion.cmbVersionFotodiodo.SelectedIndex

                i += 1
                bRitmoParaIridium(i) = valor
                i += 1
                bRitmoParaIridium(i) = valor1
                i += 1
                bRitmoParaIridium(i) = valorAux
                i += 1
            End If


            If mvarTipoBaliza = TiposBaliza.MF20_AIS Then 'mf20 no dispone de estos datos entonces los igualo a cero
                ' For MF20_AIS these controls are overwritten with fixed values before they are
                ' serialized below. The block therefore carries 0, 1, 0 and the corrected 0.8
                ' factor, and the form keeps these values afterwards. Moving this after the
                ' serialization would change the bytes that are sent.
                fConfiguracion.lblProPotenciaSolar.Text = 0
                fConfiguracion.lblProOrientacion.Text = 1
                fConfiguracion.lblProVmpp.Text = 0
                fConfiguracion.nudProFenvejecimiento.Text = CorreccionDecimal(0.8)
            End If


            ' Bytes 48 to 51 hold solar power as a float on MINI_100 and the lblIoMinima value as
            ' 32 bits on MF20_AIS.
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then
                'lblPotencia Solar
                b4 = FloatToBytes(fConfiguracion.lblProPotenciaSolar.Text)
                If Not IsNothing(b4) Then
                    i += 1
                    bRitmoParaIridium(i) = b4(0)
                    i += 1
                    bRitmoParaIridium(i) = b4(1)
                    i += 1
                    bRitmoParaIridium(i) = b4(2)
                    i += 1
                    bRitmoParaIridium(i) = b4(3)
                Else
                    'error
                    Exportar_Trama_General_paraIridium_Parte1 = Nothing
                    Exit Function
                End If
            ElseIf mvarTipoBaliza = TiposBaliza.MF20_AIS Then
                'Ioactiva.actual
                b4 = Uint32ToBytes(fConfiguracion.lblIoMinima.Text)
                If Not IsNothing(b4) Then
                    i += 1
                    bRitmoParaIridium(i) = b4(0)
                    i += 1
                    bRitmoParaIridium(i) = b4(1)
                    i += 1
                    bRitmoParaIridium(i) = b4(2)
                    i += 1
                    bRitmoParaIridium(i) = b4(3)
                Else
                    'error
                    Exportar_Trama_General_paraIridium_Parte1 = Nothing
                    Exit Function
                End If

            End If

            b4 = FloatToBytes(fConfiguracion.lblProOrientacion.Text)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            'lblVmpp
            b4 = FloatToBytes(fConfiguracion.lblProVmpp.Text)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            'TENSSION BALIZA
            If (IsNumeric((fConfiguracion.lblProTensionBaliza.Text)) = True) Then

                b4 = FloatToBytes(fConfiguracion.lblProTensionBaliza.Text)
                If Not IsNothing(b4) Then
                    i += 1
                    bRitmoParaIridium(i) = b4(0)
                    i += 1
                    bRitmoParaIridium(i) = b4(1)
                    i += 1
                    bRitmoParaIridium(i) = b4(2)
                    i += 1
                    bRitmoParaIridium(i) = b4(3)
                Else
                    'error
                    Exportar_Trama_General_paraIridium_Parte1 = Nothing
                    Exit Function
                End If
            Else
                ' Voltage text that is not numeric leaves bytes 60 to 63 at zero instead of
                ' failing the export, and the later offsets stay fixed.
                i += 4
            End If

            'lblPotencia Led
            b4 = FloatToBytes(fConfiguracion.lblProPotenciaLed.Text)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            'Ei factor de Envejeciminto
            b4 = FloatToBytes(fConfiguracion.nudProFenvejecimiento.Text)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            i += 1 'Info.Pro.HwLed
            bRitmoParaIridium(i) = fConfiguracion.cmbConfProHwLed.SelectedIndex
            i += 1
            ' PWM frequency is scaled by 100 and split over two bytes. Multiplication binds
            ' tighter than integer division, so 2.5 becomes 250, sent as 0 and 250.
            bRitmoParaIridium(i) = fConfiguracion.nudConfProFpwm.Value * 100 \ 256

            i += 1
            bRitmoParaIridium(i) = (fConfiguracion.nudConfProFpwm.Value * 100) Mod 256


            i += 1
            ' Byte 75 is always sent as zero.
            bRitmoParaIridium(i) = 0

            'RE* DATOS EN COMUN ENTRE EL MINI Y LA ITALIANA
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then
                'i=AlDIA tambien hay para radio borneo y velocidad de la luz
                i += 5

            ElseIf (mvarTipoBaliza = TiposBaliza.MF20_AIS) Then

                'Agregar potencia Nominal led AIS
                b4 = FloatToBytes(fConfiguracion.nudProPotenciaNominal.Text)
                ' MF20_AIS writes the nominal LED power in bytes 76 to 79 and skips byte 80. This
                ' matches the five bytes MINI_100 skips, so the photocell data starts at byte 81
                ' for both models.
                If Not IsNothing(b4) Then
                    i += 1
                    bRitmoParaIridium(i) = b4(0)

                    i += 1
                    bRitmoParaIridium(i) = b4(1)

                    i += 1
                    bRitmoParaIridium(i) = b4(2)

                    i += 1
                    bRitmoParaIridium(i) = b4(3)
                Else
                    'error
                    Exportar_Trama_General_paraIridium_Parte1 = Nothing
                    Exit Function
                End If

                i += 1
            End If

            '---Ponemos toda la informacion de la fotocelula---
            i += 1 'fotocelula modo funcionamiento
            bRitmoParaIridium(i) = fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex

            ' On MINI_100 the night and day thresholds are sent raw, one byte each. MF20_AIS sends
            ' the standby flag and a zero byte here instead, and sends its thresholds later as
            ' 16-bit values through vLuxToDato.
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then
                i += 1 'Umbral Noche
                bRitmoParaIridium(i) = fFotocelula.nudFotoUmbralNoche.Value

                i += 1 'Umbral Dia 
                bRitmoParaIridium(i) = fFotocelula.nudFotoUmbralDia.Value

            ElseIf (mvarTipoBaliza = TiposBaliza.MF20_AIS) Then
                i += 1 'MF20 bit standby
                bRitmoParaIridium(i) = IIf(fFotocelula.chkMF20_Standby.Checked = True, 1, 0)

                i += 1
            End If
            i += 1 'Retardo Fotocelula
            bRitmoParaIridium(i) = fFotocelula.nudFotoRetardoFotocelula.Value

            i += 1
            bRitmoParaIridium(i) = IIf(fFotocelula.chkFotoHibernacion.Checked = True, 1, 0)

            i += 1
            ' Hibernation start and end are sent as month and day only; no year byte is sent.
            bRitmoParaIridium(i) = fFotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Month
            i += 1
            bRitmoParaIridium(i) = fFotocelula.dtpFotoHibernacion_FechaIni.Value.Value.Day
            i += 1
            bRitmoParaIridium(i) = fFotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Month
            i += 1
            bRitmoParaIridium(i) = fFotocelula.dtpFotoHibernacion_FechaFin.Value.Value.Day

            ' Byte 90 is the astronomical clock slot. MINI_100 fills it with a flag and MF20_AIS
            ' with a mode index; any other model leaves it zero.
            i += 1 'Reloj astronomico
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then
                bRitmoParaIridium(i) = IIf(fFotocelula.chkFotoRelojAstronomico.Checked = True, 1, 0)
            ElseIf (mvarTipoBaliza = TiposBaliza.MF20_AIS) Then
                bRitmoParaIridium(i) = fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex
            End If

            'restricciones de Noche y Día - solo italiana
            i += 1 'offer seguridad
            ' Bytes 91 and 92 hold the safety offset and the attenuation, each as a plain byte
            ' value.
            bRitmoParaIridium(i) = fFotocelula.nudFotoOffsetSeguridad.Value

            i += 1
            'atenuacion
            bRitmoParaIridium(i) = fFotocelula.nudFotoAtenuacion.Value

            ' Sunrise and sunset times are sent only when MF20_AIS uses astronomical clock mode 2.
            ' Each is written as minutes since midnight in two bytes: 07:30 is 450, sent as 1 and
            ' 194. Otherwise bytes 93 to 96 stay zero.
            If (mvarTipoBaliza = TiposBaliza.MF20_AIS AndAlso fFotocelula.cmbFotoMf20RelojAstronomico.SelectedIndex = 2) Then


                'MF20 hora orto/ocaso
                Dim tam As Integer = 0
                tam = ((fFotocelula.dtpFotoMf20_Orto.Value.Value.Hour * 60) + fFotocelula.dtpFotoMf20_Orto.Value.Value.Minute)
                i += 1
                bRitmoParaIridium(i) = tam \ 256
                i += 1
                bRitmoParaIridium(i) = tam Mod 256
                'hacemos lo mismo para el ocaso
                tam = ((fFotocelula.dtpFotoMf20_Ocaso.Value.Value.Hour * 60) + fFotocelula.dtpFotoMf20_Ocaso.Value.Value.Minute)
                i += 1
                bRitmoParaIridium(i) = tam \ 256
                i += 1
                bRitmoParaIridium(i) = tam Mod 256

            Else
                i += 4
            End If

            If (mvarTipoBaliza = TiposBaliza.MF20_AIS) Then


                Dim valorLuxparaDatoFoto As Integer 'si es italia
                ' vLuxToDato turns each lux threshold into an integer that is sent as two bytes,
                ' high first, in bytes 97 to 100. The other models leave these bytes zero.
                valorLuxparaDatoFoto = vLuxToDato(fFotocelula.nudFotoUmbralNoche.Value)
                i += 1
                bRitmoParaIridium(i) = valorLuxparaDatoFoto \ 256
                i += 1
                bRitmoParaIridium(i) = valorLuxparaDatoFoto Mod 256

                valorLuxparaDatoFoto = vLuxToDato(fFotocelula.nudFotoUmbralDia.Value)
                i += 1
                bRitmoParaIridium(i) = valorLuxparaDatoFoto \ 256
                i += 1
                bRitmoParaIridium(i) = valorLuxparaDatoFoto Mod 256


            Else 'si es el mini
                i += 4
            End If
            i += 1  'Bluetooth
            bRitmoParaIridium(i) = IIf(fComunicacion.chkComBluetoothActivo.Checked = True, 1, 0)

            ' The Bluetooth password is split into two bytes only when it is numeric and below
            ' 65535: 1234 becomes 4 and 210. Otherwise 255 and 255 are sent. The comparison with
            ' 65535 relies on implicit numeric conversion of the text.
            If (IsNumeric(fComunicacion.txtComBluetoothPass.Text) = True) AndAlso (fComunicacion.txtComBluetoothPass.Text < 65535) Then

                i += 1 'pass Bluetooth
                bRitmoParaIridium(i) = CLng(fComunicacion.txtComBluetoothPass.Text) \ 256
                i += 1
                bRitmoParaIridium(i) = fComunicacion.txtComBluetoothPass.Text Mod 256
            Else
                i += 1 'pass Bluetooth
                bRitmoParaIridium(i) = 255
                i += 1
                bRitmoParaIridium(i) = 255
            End If

            i += 1 'tiempo wakeup
            bRitmoParaIridium(i) = fComunicacion.nudComBluetoothTiempoWakeUp.Value
            i += 1 'tiempo sleep 
            bRitmoParaIridium(i) = fComunicacion.nudComBluetoothTiempoSleep.Value

            i += 1 'pass irda
            ' The IrDA password is written without the Bluetooth check. Non-numeric text throws in
            ' CLng, and a value of 65536 or more overflows the high byte; both end in the catch.
            bRitmoParaIridium(i) = CLng(fComunicacion.txtComIrdaPass.Text) \ 256

            i += 1
            bRitmoParaIridium(i) = fComunicacion.txtComIrdaPass.Text Mod 256

            i += 1 'activarDisplay
            bRitmoParaIridium(i) = IIf(fComunicacion.chkComDisplayActivo.Checked = True, 1, 0)

            i += 1 'idioma display
            bRitmoParaIridium(i) = fComunicacion.cmbComDisplayIdioma.SelectedIndex


            i += 1 'puerto telemando
            bRitmoParaIridium(i) = fComunicacion.cmbComPuertoTelemando.SelectedIndex


            ' Bytes 111 to 114 carry Modbus settings on MF20_AIS only. With the remote-control
            ' port combo at index 7, the first byte is 0 and the serial settings come from the LAN
            ' form. Otherwise the Modbus id and settings come from the communication form.
            If (mvarTipoBaliza = TiposBaliza.MF20_AIS) Then

                If fComunicacion.cmbComPuertoTelemando.SelectedIndex = 7 Then
                    i += 1 'activarModBus
                    bRitmoParaIridium(i) = 0

                    i += 1 'baud rate modbus
                    bRitmoParaIridium(i) = fLAN.cmbLanModBus_Baudios.SelectedIndex

                    i += 1 'paridad modbus
                    bRitmoParaIridium(i) = fLAN.cmbLanModBus_Paridad.SelectedIndex

                    i += 1 '   bits stop modbus
                    bRitmoParaIridium(i) = fLAN.cmbLanModBus_StopBits.SelectedIndex
                Else
                    i += 1 'id modbus
                    bRitmoParaIridium(i) = fComunicacion.nudComIdModbus.Value
                    i += 1 'baud rate modbus
                    bRitmoParaIridium(i) = fComunicacion.cmbComModBus_Baudios.SelectedIndex
                    i += 1 'paridad modbus
                    bRitmoParaIridium(i) = fComunicacion.cmbComModBus_Paridad.SelectedIndex
                    i += 1 '   bits stop modbus
                    bRitmoParaIridium(i) = fComunicacion.cmbComModBus_StopBits.SelectedIndex
                End If


            Else

                i += 4

            End If

            'revisamos tam trama
            Call Revision_Size_Trama(bRitmoParaIridium, i, 101)

            ' Before this, Revision_Size_Trama received the block and its last index (114 for both
            ' models) with tag 101. The block is then wrapped with 1, 9 and 0, and the variable is
            ' replaced by the result before it is appended.
            bRitmoParaIridium = MontarTrama_EscrituraDispositivo_General(1, 9, bRitmoParaIridium, 0)
            arrTrama.Add(ArrayCopy(bRitmoParaIridium))

            '*****INFORMACION DE CONFIGURACION*****
            'creamos un buffer de 131
            ReDim bRitmoParaIridium(131 - 1)
            ' Second block. Both models end at index 93 with the installation name, so bytes 94 to
            ' 130 of this 131-byte buffer stay zero.
            i = -1

            i += 1 'gpx activar Sync
            bRitmoParaIridium(i) = IIf(fGPS.chkGpsActivarSincro.Checked = True, 1, 0)

            i += 1 'Gps activar mont
            bRitmoParaIridium(i) = IIf(fGPS.chkGpsActivarMonitoreo.Checked = True, 1, 0)

            i += 1 'gps OFFSET SINCROMIZACION
            ' The sync offset is sent in tenths in one byte, so 1.2 becomes 12. A negative value
            ' cannot be stored; the MF20 offset further down is encoded differently.
            bRitmoParaIridium(i) = fGPS.nudGpsOffsetSincronismo.Value * 10

            i += 1 'zona Horaria
            ' The time zone is cut from fixed positions in the combo text. Characters 5 to 7 are
            ' parsed as signed hours and shifted by 12 so that negative zones fit in a byte;
            ' characters 9 and 10 are parsed as minutes. If those positions read -05 and 30, the
            ' bytes are 7 and 30. Text that is shorter or laid out differently throws.
            bRitmoParaIridium(i) = CInt(fGPS.cmbGpsZonasHorarias.Text.Substring(5, 3)) + 12

            'la hora se traslada a +12 para compararlo mejor
            i += 1
            bRitmoParaIridium(i) = CInt(fGPS.cmbGpsZonasHorarias.Text.Substring(9, 2))
            i += 1
            bRitmoParaIridium(i) = fGPS.nudGpsHorarioVeranoMesIni.Value
            i += 1
            bRitmoParaIridium(i) = fGPS.nudGpsHorarioVeranoMesFin.Value

            i += 1 'dato en metros
            bRitmoParaIridium(i) = fGPS.nudGpsRadioBorneoMaximo.Value \ 256

            i += 1
            bRitmoParaIridium(i) = fGPS.nudGpsRadioBorneoMaximo.Value Mod 256

            Dim auxCoordenadas() As Byte
            Dim auxCoordenadas1() As Byte
            ' Each call must return at least five bytes. They are copied as they are: latitude to
            ' bytes 9 to 13 and longitude to bytes 14 to 18. A Nothing result fails when indexed
            ' and is caught.
            auxCoordenadas = CoordenadasGeograficasToBytes(fGPS.mskGpsLatTeoricaGrados.Text, fGPS.mskGpsLatTeoricaMinutos.Text, fGPS.cmbGpsLatTeorica.Text)
            auxCoordenadas1 = CoordenadasGeograficasToBytes(fGPS.mskGpsLonTeoricaGrados.Text, fGPS.mskGpsLonTeoricaMinutos.Text, fGPS.cmbGpsLonTeorica.Text)

            i += 1
            bRitmoParaIridium(i) = auxCoordenadas(0)
            i += 1
            bRitmoParaIridium(i) = auxCoordenadas(1)
            i += 1
            bRitmoParaIridium(i) = auxCoordenadas(2)
            i += 1
            bRitmoParaIridium(i) = auxCoordenadas(3)
            i += 1
            bRitmoParaIridium(i) = auxCoordenadas(4)

            i += 1
            bRitmoParaIridium(i) = auxCoordenadas1(0)
            i += 1
            bRitmoParaIridium(i) = auxCoordenadas1(1)
            i += 1
            bRitmoParaIridium(i) = auxCoordenadas1(2)
            i += 1
            bRitmoParaIridium(i) = auxCoordenadas1(3)
            i += 1
            bRitmoParaIridium(i) = auxCoordenadas1(4)

            'caso de la italiana: cmb gps posicion a cero
            If mvarTipoBaliza = TiposBaliza.MF20_AIS AndAlso ((fConfiguracion.cmbConfProColor.SelectedIndex = 4) Or (fConfiguracion.cmbConfProColor.SelectedIndex = 5)) Then
                ' For MF20_AIS with colour index 4 or 5, the position combo on the form itself is
                ' reset to 0 before it is read, so the change remains after the export.
                fGPS.cmbGpsPosicion.SelectedIndex = 0
            End If
            i += 1
            bRitmoParaIridium(i) = fGPS.cmbGpsPosicion.SelectedIndex


            ' Bytes 20 to 27 carry the daytime range only on models other than MINI_100: three
            ' zero bytes, miles in one byte, then candelas as a 32-bit value. MINI_100 skips all
            ' eight.
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then 'Cuando no hay fiesta solo DIURNO la italiana solo dispone de un ritmo

                'RE-*- Datos que solo necesito en nocturno
                'Alcance Millas y Candelas de DIA
                i += 8
            Else
                i += 3
                i += 1 'nudhAlcanceMillas
                bRitmoParaIridium(i) = fRitmos.nudRitmoAlcanceMillas_diurno.Value
                b4 = Uint32ToBytes(fRitmos.nudRitmoAlcanceCandelas_diurno.Text)
                If Not IsNothing(b4) Then
                    i += 1
                    bRitmoParaIridium(i) = b4(0)
                    i += 1
                    bRitmoParaIridium(i) = b4(1)

                    i += 1
                    bRitmoParaIridium(i) = b4(2)

                    i += 1
                    bRitmoParaIridium(i) = b4(3)
                Else
                    'error
                    Exportar_Trama_General_paraIridium_Parte1 = Nothing
                    Exit Function
                End If
            End If

            i += 1 'nudhAlcanceMillas
            ' The night range (miles in one byte, candelas as 32 bits) goes in bytes 28 to 32 for
            ' every model.
            bRitmoParaIridium(i) = fRitmos.nudRitmoAlcanceMillas.Value

            b4 = Uint32ToBytes(fRitmos.nudRitmoAlcanceCandelas.Text)

            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)

                i += 1
                bRitmoParaIridium(i) = b4(2)

                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            'trama y programa sincronizados

            i += 1
            ' The selected rhythm number is sent as a 16-bit value, high byte first.
            bRitmoParaIridium(i) = fRitmos.nudRitmoSeleccionado.Value \ 256
            i += 1
            bRitmoParaIridium(i) = fRitmos.nudRitmoSeleccionado.Value Mod 256


            'control del ritmo

            'tiempo minimo entre Horas de Punta (1 a 12 horas)

            i += 1
            ' The minimum peak-hours interval is sent in tenths in one byte.
            bRitmoParaIridium(i) = fRitmos.nudRitmoHorasPico.Value * 10

            i += 1
            bRitmoParaIridium(i) = fRitmos.nudRitmosLatitud.Value

            i += 1 'Lunar max. Solo lo deben ver los programadores
            ' Byte 37 is always zero.
            bRitmoParaIridium(i) = 0

            i += 1 'bloque auxiliar /solo lo ven los desarrolladores
            bRitmoParaIridium(i) = fRitmos.cmbLatitud.SelectedIndex 'Dato aux. en Rdio Latitud

            ' Bytes 39 to 46 hold the sync input, offset, output, idle state, edge and output time
            ' on models other than MINI_100. MINI_100 leaves all eight zero.
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then

                'se ajusta al tamaño del mini 100

                i += 8

            Else
                i += 1
                bRitmoParaIridium(i) = fGPS.cmbMF20_SincroIn.SelectedIndex
                '*****************************************
                Dim ValorOffset As Integer
                ' The offset is taken in tenths. A negative result is replaced by its absolute
                ' value plus DBT_DEVICEARRIVAL, then split into two bytes, so -1.5 becomes 15 plus
                ' that constant. The sum must fit in 16 bits.
                ValorOffset = fGPS.nudMF20OffsetSincronismo.Value * 10
                If ValorOffset < 0 Then
                    ValorOffset = Math.Abs(ValorOffset) + DBT_DEVICEARRIVAL
                End If

                i += 1
                bRitmoParaIridium(i) = ValorOffset \ 256
                i += 1
                bRitmoParaIridium(i) = ValorOffset Mod 256


                i += 1
                bRitmoParaIridium(i) = fGPS.cmbMF20_SincroOut.SelectedIndex


                i += 1
                bRitmoParaIridium(i) = fGPS.cmbMF20_Sincro_estado_reposo.SelectedIndex

                i += 1
                bRitmoParaIridium(i) = fGPS.cmbMF20_Sincro_flanco.SelectedIndex
                i += 1
                bRitmoParaIridium(i) = fGPS.nudMF20SalidaSincronismo.Value \ 256
                i += 1
                bRitmoParaIridium(i) = fGPS.nudMF20SalidaSincronismo.Value Mod 256

            End If


            i += 1

            ' The power section starts at byte 47 with the power bank type. Four floats follow:
            ' power bank power, maximum and minimum LED consumption, and the temperature alarm.
            bRitmoParaIridium(i) = fRitmos.cmbPowerTipoPowerBank.SelectedIndex 'tipo de power bank

            b4 = FloatToBytes(fRitmos.lblPowerPotenciaPowerBank.Text)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            b4 = FloatToBytes(fRitmos.nudPowerMaxConsumoLeds.Value)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            b4 = FloatToBytes(fRitmos.nudPowerMinConsumoLeds.Value)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If


            b4 = FloatToBytes(fRitmos.nudPowerAlarmaTemperatura.Value)
            If Not IsNothing(b4) Then
                i += 1
                bRitmoParaIridium(i) = b4(0)
                i += 1
                bRitmoParaIridium(i) = b4(1)
                i += 1
                bRitmoParaIridium(i) = b4(2)
                i += 1
                bRitmoParaIridium(i) = b4(3)
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            i += 1
            ' Bytes 64 and 65 hold the attenuation applied on the temperature alarm and on the
            ' battery alarm.
            bRitmoParaIridium(i) = fRitmos.nudPowerAlTemp_Atenuacion.Value

            i += 1
            bRitmoParaIridium(i) = fRitmos.nudPowerAlBat_Atenuacion.Value


            i += 1

            ' Bytes 66 to 69 hold the four battery alarm flags for Bluetooth, GPS, display and
            ' communications.
            bRitmoParaIridium(i) = IIf(fRitmos.chkPowerAlBat_BT.Checked = True, 1, 0) 'MF20 BLUETOOTH
            i += 1

            bRitmoParaIridium(i) = IIf(fRitmos.chkPowerAlBat_GPS.Checked = True, 1, 0) 'MF20 GPS
            i += 1
            bRitmoParaIridium(i) = IIf(fRitmos.chkPowerAlBat_Display.Checked = True, 1, 0) 'MF20 display
            i += 1
            bRitmoParaIridium(i) = IIf(fRitmos.chkPowerAlBat_Comunicaciones.Checked = True, 1, 0) 'MF20 COM
            ' Bytes 70 to 76: MINI_100 leaves them zero. The other models send the DC input,
            ' battery and supply type indices, the secondary rhythm flag and its 16-bit value, and
            ' the alarm threshold.
            If (mvarTipoBaliza = TiposBaliza.MINI_100) Then
                i += 7

            Else
                i += 1
                bRitmoParaIridium(i) = fRitmos.cmbMF20_NominalDCinput.SelectedIndex

                i += 1
                bRitmoParaIridium(i) = fRitmos.cmbMF20_TipoBateria.SelectedIndex
                i += 1
                bRitmoParaIridium(i) = fRitmos.cmbMF20_TipoAlimentacion.SelectedIndex

                'ritmo secundario
                i += 1
                bRitmoParaIridium(i) = IIf(fRitmos.chkPowerRitmoSecundario.Checked = True, 1, 0)
                i += 1
                bRitmoParaIridium(i) = fRitmos.nudPowerRitmoSecundario.Value \ 256
                i += 1
                bRitmoParaIridium(i) = fRitmos.nudPowerRitmoSecundario.Value Mod 256

                i += 1
                bRitmoParaIridium(i) = fRitmos.nudPowerUmbralAlarma.Value

            End If

            '----EN TRAMA DE ESCRITURA O LECTURA
            'Here documenta nudaExportar (I29 I30)
            i += 1
            ' The installation number goes in bytes 77 and 78 as 16 bits, followed by a 15-byte
            ' zero-padded ASCII name in bytes 79 to 93.
            bRitmoParaIridium(i) = fConfiguracion.nudProNumInstalacion.Value \ 256
            i += 1
            bRitmoParaIridium(i) = fConfiguracion.nudProNumInstalacion.Value Mod 256


            'Here ComboBox (D42, D43), ComboboxList (D44, D45), Textbox (E42, E43, E44, E45)
            'Nombre de instalacion

            aux = System.Text.Encoding.ASCII.GetBytes(fInformacion.txtInfoNombre.Text)
            ReDim Preserve aux(14)
            If Not IsNothing(aux) Then
                For index As Integer = 0 To 14
                    i += 1
                    bRitmoParaIridium(i) = aux(index)
                Next
            Else
                'error
                Exportar_Trama_General_paraIridium_Parte1 = Nothing
                Exit Function
            End If

            ' The size check uses tag 102. This block is wrapped with 1, 0 and 151, not the 1, 9
            ' and 0 used for the first block.
            Call Revision_Size_Trama(bRitmoParaIridium, i, 102)
            bRitmoParaIridium = MontarTrama_EscrituraDispositivo_General(1, 0, bRitmoParaIridium, 151)
            arrTrama.Add(ArrayCopy(bRitmoParaIridium))

            '*****INFORMACION DE TRAMA 0 PARTE 1

            If mvarTipoBaliza = TiposBaliza.MF20_AIS Then
                ' MF20_AIS only: an 84-byte block for two inputs of 22 bytes and two outputs of 20
                ' bytes, which fills indices 0 to 83 exactly.
                i = -1
                'AQUI sólo se envian un conjunto de entradas/salidas, para hacer las configuraciones más dinamicas, habría que 
                'sobrecargar la trama
                'una trama por cada elemento
                Dim data(84 - 1) As Byte

                i += 1
                data(i) = fComunicacion.cmbMF20In1_Tipo.SelectedIndex
                i += 1
                data(i) = fComunicacion.cmbMF20In1_Modo.SelectedIndex
                i += 1
                ' Input temperature is sent in tenths over two bytes: 25.5 becomes 255, sent as 0
                ' and 255. A negative temperature gives a negative remainder, which cannot be
                ' stored in a Byte.
                data(i) = (fComunicacion.nudMF20In1_Temp.Value * 10) \ 256
                i += 1
                data(i) = (fComunicacion.nudMF20In1_Temp.Value * 10) Mod 256
                i += 1
                data(i) = fComunicacion.nudMF20In1_Remanencia.Value
                'copiamos nombre
                'ya esta definido el formato cualdo informacion
                aux = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtMF20In1_Nombre.Text)
                ' The name is padded or truncated to 17 bytes, but only the first 16 are copied,
                ' so names are cut at 16 characters.
                ReDim Preserve aux(17 - 1)
                If Not IsNothing(aux) Then
                    For index As Integer = 0 To 15
                        i += 1
                        data(i) = aux(index)
                    Next
                End If
                i += 1
                data(i) = fComunicacion.cmbMF20In1_Funcionalidad.SelectedIndex

                'segundo elemento de las entradas
                i += 1
                data(i) = fComunicacion.cmbMF20In2_Tipo.SelectedIndex
                i += 1
                data(i) = fComunicacion.cmbMF20In2_Modo.SelectedIndex
                i += 1
                data(i) = (fComunicacion.nudMF20In2_Temp.Value * 10) \ 256
                i += 1
                data(i) = (fComunicacion.nudMF20In2_Temp.Value * 10) Mod 256
                i += 1
                data(i) = fComunicacion.nudMF20In2_Remanencia.Value
                'copiamos nombre
                'ya esta definido el formato cualdo informacion
                aux = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtMF20In2_Nombre.Text)
                ReDim Preserve aux(17 - 1)
                If Not IsNothing(aux) Then
                    For index As Integer = 0 To 15
                        i += 1
                        data(i) = aux(index)
                    Next
                End If
                i += 1
                data(i) = fComunicacion.cmbMF20In2_Funcionalidad.SelectedIndex


                '**************************************************************
                'las salidas
                i += 1
                data(i) = fComunicacion.cmbMF20Out1_Modo.SelectedIndex
                i += 1
                ' Each output has two bytes sent as zero between its mode and its functionality.
                data(i) = 0
                i += 1
                data(i) = 0
                i += 1
                data(i) = fComunicacion.cmbMF20Out1_Funcionalidad.SelectedIndex
                aux = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtMF20Out1_Nombre.Text)
                ReDim Preserve aux(17 - 1)
                If Not IsNothing(aux) Then
                    For index As Integer = 0 To 15
                        i += 1
                        data(i) = aux(index)
                    Next
                End If

                i += 1
                data(i) = fComunicacion.cmbMF20Out2_Modo.SelectedIndex
                i += 1
                data(i) = 0
                i += 1
                data(i) = 0
                i += 1
                data(i) = fComunicacion.cmbMF20Out2_Funcionalidad.SelectedIndex
                aux = System.Text.Encoding.ASCII.GetBytes(fComunicacion.txtMF20Out2_Nombre.Text)
                ReDim Preserve aux(17 - 1)
                If Not IsNothing(aux) Then
                    For index As Integer = 0 To 15
                        i += 1
                        data(i) = aux(index)
                    Next
                End If
                'revisamos el tamaño
                Call Revision_Size_Trama(data, i, 91)
                ' After the size check tagged 91, this block is wrapped with 1, 9 and 20309.
                data = MontarTrama_EscrituraDispositivo_General(1, 9, data, 20309)
                arrTrama.Add(ArrayCopy(data))


            End If

            '*****INFORMACION DE TRAMA 12
            'creamos los buffers
            'por partes para segunda parte se realiza despues del envio de las de ritmo.
            ReDim b2_64(40 - 1)
            i = -1

            i += 1
            b2_64(i) = fIridium.cmbIridiumHardwardPeriferico.SelectedIndex
            i += 1
            b2_64(i) = fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex
            i += 1
            b2_64(i) = fIridium.nudIridiumCantidadSbdDia.Value


            '---Trama de 16 bytes---
            i = -1
            ReDim b2_64(16 - 1)

            ' The remote-control password becomes a 16-byte block wrapped with 1, 9 and 19344.
            ' Longer passwords are cut to 16 characters and shorter ones are padded with zeros.
            aux = System.Text.Encoding.ASCII.GetBytes(fIridium.txtIridiumPassTelemando.Text)
            ReDim Preserve aux(17 - 1)

            If Not IsNothing(aux) Then
                For index As Integer = 0 To 15
                    i += 1
                    b2_64(i) = aux(index)
                Next
            End If

            bRitmoParaIridium = MontarTrama_EscrituraDispositivo_General(1, 9, b2_64, 19344)
            arrTrama.Add(ArrayCopy(bRitmoParaIridium))


            i = -1
            ' Iridium extension block: three external channels of four bytes each (functionality,
            ' mode, and temperature in tenths as two bytes), then the 16-bit station number,
            ' ending at index 13.
            ReDim b2_64(14 - 1)

            '*****IRIDIUM EXT*****
            i += 1
            b2_64(i) = fIridium.cmbIridiumExt1_Funcionalidad.SelectedIndex
            i += 1
            b2_64(i) = fIridium.cmbIridiumExt1_Modo.SelectedIndex
            i += 1
            b2_64(i) = (fIridium.nudIridiumExt1_Temp.Value * 10) \ 256
            i += 1
            b2_64(i) = ((fIridium.nudIridiumExt1_Temp.Value * 10) Mod 256)


            i += 1
            b2_64(i) = fIridium.cmbIridiumExt2_Funcionalidad.SelectedIndex
            i += 1
            b2_64(i) = fIridium.cmbIridiumExt2_Modo.SelectedIndex
            i += 1
            b2_64(i) = (fIridium.nudIridiumExt2_Temp.Value * 10) \ 256
            i += 1
            b2_64(i) = (fIridium.nudIridiumExt2_Temp.Value * 10) Mod 256


            i += 1
            b2_64(i) = fIridium.cmbIridiumExt3_Funcionalidad.SelectedIndex

            i += 1
            b2_64(i) = fIridium.cmbIridiumExt3_Modo.SelectedIndex

            i += 1
            b2_64(i) = (fIridium.nudIridiumExt3_Temp.Value * 10) \ 256
            i += 1
            b2_64(i) = (fIridium.nudIridiumExt3_Temp.Value * 10) Mod 256


            i += 1
            b2_64(i) = fIridium.nudIridiumNumEstacion.Value \ 256

            i += 1
            b2_64(i) = fIridium.nudIridiumNumEstacion.Value Mod 256

            ' The size check tagged 92 runs on the 14-byte base, before any MSM extension.
            Call Revision_Size_Trama(b2_64, i, 92)
            'AÑADIEMOS dos
            If mvarModoUsuario = MODO_USUARIO.MSM Then

                ' In MSM user mode the block grows to 18 bytes with the SBD frequency index and
                ' the service end date. The date is sent as year minus 2000, month and day, so the
                ' year must lie between 2000 and 2255 to fit in a byte.
                ReDim Preserve b2_64(18 - 1)
                i += 1
                b2_64(i) = fIridium.cmbIridiumFrecuenciaSbdDia.SelectedIndex
                i += 1
                b2_64(i) = fIridium.dtpIridium_FechaFinServicio.Value.Value.Year - 2000


                i += 1
                b2_64(i) = fIridium.dtpIridium_FechaFinServicio.Value.Value.Month
                i += 1
                b2_64(i) = fIridium.dtpIridium_FechaFinServicio.Value.Value.Day

                Call Revision_Size_Trama(b2_64, i, 94)

                If fIridium.cmbIridiumMonitoreoTelecontrol.SelectedIndex = 1 Then

                    ' When the monitoring/telecontrol combo is at index 1, two more bytes carry
                    ' the ON and OFF values, making 20 bytes. This is reached only inside MSM
                    ' mode.
                    ReDim Preserve b2_64(20 - 1)
                    i += 1
                    b2_64(i) = fIridium.nudIridiumON.Value
                    i += 1
                    b2_64(i) = fIridium.nudIridiumOFF.Value

                    Call Revision_Size_Trama(b2_64, i, 19)

                End If

            End If


            ' The block is sent as 14, 18 or 20 bytes depending on the two conditions above, and
            ' is wrapped with 1, 0 and 19360.
            bRitmoParaIridium = MontarTrama_EscrituraDispositivo_General(1, 0, b2_64, 19360)
            arrTrama.Add(ArrayCopy(bRitmoParaIridium))

        Catch ex As Exception
            'Si se genera un error lo visualizo
            Call MsgBoxOni("SBD Error 17: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            ' Any exception shows SBD Error 17 with its message and returns Nothing, dropping
            ' every block collected so far.
            Return Nothing
        End Try
    End Function

#End Region

#End Region


#End Region

End Class
