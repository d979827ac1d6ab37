' Fits a sector light's white, green and red PWM percentages under a thermal limit, and keeps the
' linked step and candela controls in step with each other. The calculation reads the day or night
' PWM set from stSectores and each colour's LED power from fConfiguracion. It steps the PWM down
' until the power fits, then writes the PWM, power and maximum candela values back for that
' period. menor_valor_no_cero gives the stepping loops their stop value. The
' ValueChanged/TextChanged handlers map between a step number and the vCandelasEfectivasMin/Max
' ranges. They share mvarModificacionUsuario so that setting one linked control from code does not
' start its partner's handler again.
Imports System.Data.SqlClient
Imports FontAwesome.Sharp

Partial Public Class frmRitmos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when a PWM set that fits LimTermico was found and stored in stSectores for
    ''' TipoAjusteIn. Returns False when the rhythm is not found, when mvarCancelarCalculos is set,
    ''' when stepping stops above the limit, or on any exception. PotMed and PotLed are handed to
    ''' GetRitmo for the rhythm in nudRitmoSeleccionado and are used below as percentages.
    ''' </summary>
    Private Function Calculo_Ritmos_Mf20_Sectores_Ajuste_LimiteTermico(ByVal TipoAjusteIn As CTE_AJUSTE_RITMO, ByVal LimTermico As Double) As Boolean
        Try
            Dim PotLed As Double, PotMed As Double
            Dim RatioBv As Double, RatioBr As Double
            Dim sPotLed As Double, sPotMed As Double, i As Integer

            PotLed = 0 : PotMed = 0 : i = 0

            ' The message box appears only when mvarMostrarMsgBox is set, but the log entry is
            ' written either way.
            If GetRitmo(CInt(nudRitmoSeleccionado.Value), PotMed, PotLed, True) = False Then
                If mvarMostrarMsgBox Then MsgBoxOni(mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                AddLogRitmos(vbCrLf & "Ritmo no encontrado en la tabla o no válido. No es posible continuar" & vbCrLf, True)
                Return False
            End If

            Dim R6_STTV As Boolean = False
            Dim CW As Integer = Nothing, CV As Integer = Nothing, CR As Integer = Nothing

            ' Night and day keep separate PWM sets, and the same choice decides which stSectores
            ' fields are written at the end.
            If TipoAjusteIn = CTE_AJUSTE_RITMO.NOCTURNO Then
                CW = stSectores.PWM_Blanco_Nocturno
                CV = stSectores.PWM_Verde_Nocturno
                CR = stSectores.PWM_Rojo_Nocturno
            Else
                CW = stSectores.PWM_Blanco_Diurno
                CV = stSectores.PWM_Verde_Diurno
                CR = stSectores.PWM_Rojo_Diurno
            End If

            ' Power drawn at the starting PWM is each colour's configured LED power times its PWM
            ' percentage. Example: white 10 W at 80 % plus green 5 W at 40 % gives 8 + 2 = 10.
            sPotLed = ((CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value * CW) * 0.01) + (CDbl(fConfiguracion.nudSecPotenciaLedVerde.Value * CV) * 0.01) + (CDbl(fConfiguracion.nudSecPotenciaLedRojo.Value * CR) * 0.01))
            ' Largest allowed LED power is the limit divided by PotLed as a fraction, so that LED
            ' power times PotLed percent stays at or under LimTermico. Example: LimTermico 3 and
            ' PotLed 50 give 6.
            sPotMed = LimTermico / (PotLed * 0.01)

            ' minmax is the stop value for every stepping loop. A loop ends once the smallest
            ' non-zero PWM reaches 3 or less, even if the power still exceeds sPotMed. BN and BR
            ' stay at 1 when a colour is off.
            Dim minmax As Integer = 100
            Dim BN As Double = 1.0 : Dim BR As Double = 1.0

            ' The body runs once in practice: each pass either returns or sets R6_STTV to True,
            ' and the cancel flag is checked first.
            While R6_STTV = False

                If mvarCancelarCalculos Then Return False

                ' White-only case: only white is above zero, both in the configured LED powers and
                ' in the PWM set.
                If (fConfiguracion.nudSecPotenciaLedBlanco.Value > 0 And fConfiguracion.nudSecPotenciaLedVerde.Value = 0 And fConfiguracion.nudSecPotenciaLedRojo.Value = 0) And (CW > 0 And CV = 0 And CR = 0) Then

                    ' Jumps straight to the PWM that would draw exactly sPotMed, and the loop
                    ' below trims it if CInt rounded it up. Example: sPotMed 6 with a 10 W white
                    ' LED gives 6 / 0.1 = 60, which draws exactly 6, so no stepping follows.
                    CW = CInt(sPotMed / (CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value) * 0.01))
                    CV = 0
                    CR = 0
                    AddLogRitmos("Ajuste Limite Termico Iterando PWM(%). Blanco: " & CW & " - Verde: " & CV & " - Rojo: " & CR & vbCrLf & vbCrLf, Color.Blue, True)
                    sPotLed = CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value * CW) * 0.01

                    ' Each step removes 1 % of the white LED power, stopping at CW 3.
                    While sPotLed > sPotMed And minmax > 3
                        CW -= 1
                        minmax = CW
                        sPotLed = CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value * CW) * 0.01
                        AddLogRitmos("Ajuste Limite Termico Iterando PWM(%). Blanco: " & CW & " - Verde: " & CV & " - Rojo: " & CR & vbCrLf & vbCrLf, Color.Blue, True)
                    End While

                ElseIf CW > 0 Then

                    ' Ratios of white to the other colours are fixed before stepping, so green and
                    ' red shrink in proportion. Example: CW 100 and CV 50 give BN 2.
                    If CV > 0 Then BN = CDbl(CW / CV)
                    If CR > 0 Then BR = CDbl(CW / CR)

                    While sPotLed > sPotMed And minmax > 3

                        CW -= 1

                        ' Ceiling keeps a lit colour at 1 or more while white is above zero.
                        ' Example: with BN 2, CW 99 gives CV = Ceiling(49.5) = 50.
                        If CV > 0 Then CV = CInt(Math.Ceiling(CDbl(CW) / BN))
                        If CR > 0 Then CR = CInt(Math.Ceiling(CDbl(CW) / BR))

                        ' Stops once the weakest lit colour reaches 3 or less, so the proportions
                        ' are not driven to zero.
                        minmax = menor_valor_no_cero(CW, CV, CR)

                        sPotLed = ((CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value * CW) * 0.01) + (CDbl(fConfiguracion.nudSecPotenciaLedVerde.Value * CV) * 0.01) + (CDbl(fConfiguracion.nudSecPotenciaLedRojo.Value * CR) * 0.01))
                        AddLogRitmos("Ajuste Limite Termico Iterando PWM(%). Blanco: " & CW & " - Verde: " & CV & " - Rojo: " & CR & " - Calculo: " & sPotLed & vbCrLf & vbCrLf, Color.Blue, True)
                    End While

                ElseIf CW = 0 And CV > 0 Then

                    ' With white off, BN is reused as the green-to-red ratio, and green becomes
                    ' the stepped colour.
                    If CR > 0 Then BN = CDbl(CV / CR)

                    While sPotLed > sPotMed And minmax > 3

                        CW = 0
                        CV -= 1

                        If CR > 0 Then CR = CInt(Math.Ceiling(CDbl(CV) / BN))

                        minmax = menor_valor_no_cero(CW, CV, CR)

                        sPotLed = ((CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value * CW) * 0.01) + (CDbl(fConfiguracion.nudSecPotenciaLedVerde.Value * CV) * 0.01) + (CDbl(fConfiguracion.nudSecPotenciaLedRojo.Value * CR) * 0.01))
                        AddLogRitmos("Ajuste Limite Termico Iterando PWM(%). Blanco: " & CW & " - Verde: " & CV & " - Rojo: " & CR & " - Calculo: " & sPotLed & vbCrLf & vbCrLf, Color.Blue, True)
                    End While

                ElseIf CW = 0 And CV = 0 And CR > 0 Then

                    ' With red alone, red is stepped down by one until it fits or reaches 3.
                    While sPotLed > sPotMed And minmax > 3

                        CW = 0
                        CV = 0
                        CR -= 1
                        minmax = CR

                        sPotLed = ((CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value * CW) * 0.01) + (CDbl(fConfiguracion.nudSecPotenciaLedVerde.Value * CV) * 0.01) + (CDbl(fConfiguracion.nudSecPotenciaLedRojo.Value * CR) * 0.01))
                        AddLogRitmos("Ajuste Limite Termico Iterando PWM(%). Blanco: " & CW & " - Verde: " & CV & " - Rojo: " & CR & " - Calculo: " & sPotLed & vbCrLf & vbCrLf, Color.Blue, True)
                    End While

                End If

                ' If every PWM is zero, no branch runs, sPotLed is 0 and this check passes. On
                ' failure the flag is set on frmRitmosPanel so the panel can see the thermal
                ' error.
                If sPotLed > sPotMed Then
                    AddLogRitmos("ERROR: Superado Limite Termico (Con iteracion)" & vbCrLf, True)
                    frmRitmosPanel.mvarErrorPorLimiteTermico2 = True
                    Return False
                Else
                    frmRitmosPanel.mvarErrorPorLimiteTermico2 = False
                    R6_STTV = True
                    AddLogRitmos("Ajuste Limite Termico (Con iteraciones) OK" & vbCrLf, True)

                    ' Maximum intensity per colour from the MF20 table: column 0 is scaled by the
                    ' white PWM, column 1 by green and column 2 by red.
                    Dim vP As Double = CDbl(GetTabla_MF20(Interfaz_Tabla_MF20._MAX_VALOR_INTENSIDAD, 0))
                    Dim vB As Double = CDbl(GetTabla_MF20(Interfaz_Tabla_MF20._MAX_VALOR_INTENSIDAD, 1))
                    Dim vR As Double = CDbl(GetTabla_MF20(Interfaz_Tabla_MF20._MAX_VALOR_INTENSIDAD, 2))

                    vP = vP * CW * 0.01
                    vB = vB * CV * 0.01
                    vR = vR * CR * 0.01

                    ' Multiplies each value by PotMed / (PotMed + 0.1), which is just under 1, and
                    ' rounds up. Example: 600 with PotMed 10 gives 600 × 10 / 10.1 ≈ 594.06,
                    ' stored as 595. A PotMed of 0 gives 0.
                    Dim vBC As Double = Math.Ceiling((vP * PotMed) / (PotMed + 0.1))
                    Dim vVC As Double = Math.Ceiling((vB * PotMed) / (PotMed + 0.1))
                    Dim vRC As Double = Math.Ceiling((vR * PotMed) / (PotMed + 0.1))

                    ' Stores these maxima as the sector's candela values for the same day or night
                    ' period.
                    SetCandelasxSector(CTE_SECTOR.BLANCO, TipoAjusteIn, CInt(vBC), False)
                    SetCandelasxSector(CTE_SECTOR.VERDE, TipoAjusteIn, CInt(vVC), False)
                    SetCandelasxSector(CTE_SECTOR.ROJO, TipoAjusteIn, CInt(vRC), False)

                    If TipoAjusteIn = CTE_AJUSTE_RITMO.NOCTURNO Then

                        AddLogRitmos("IeMaxima_Blanco_Noche = " & vBC & vbCrLf, True)
                        AddLogRitmos("IeMaxima_Verde_Noche = " & vVC & vbCrLf, True)
                        AddLogRitmos("IeMaxima_Rojo_Noche = " & vRC & vbCrLf, True)

                        stSectores.PWM_Blanco_Nocturno = CW
                        stSectores.PWM_Verde_Nocturno = CV
                        stSectores.PWM_Rojo_Nocturno = CR

                        ' pLed is each colour's power at its final PWM, and pMedia scales it by
                        ' PotLed percent. Because the final sum fits sPotMed, pMedia_Total stays
                        ' at or under LimTermico. Example: 10 W white at 60 % with PotLed 50 gives
                        ' pLed 6 and pMedia 3.
                        stSectores.pLed_Blanco_Nocturno = CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value) * CW * 0.01
                        stSectores.pLed_Verde_Nocturno = CDbl(fConfiguracion.nudSecPotenciaLedVerde.Value) * CV * 0.01
                        stSectores.pLed_Rojo_Nocturno = CDbl(fConfiguracion.nudSecPotenciaLedRojo.Value) * CR * 0.01

                        stSectores.pMedia_Blanco_Nocturno = stSectores.pLed_Blanco_Nocturno * PotLed * 0.01
                        stSectores.pMedia_Verde_Nocturno = stSectores.pLed_Verde_Nocturno * PotLed * 0.01
                        stSectores.pMedia_Rojo_Nocturno = stSectores.pLed_Rojo_Nocturno * PotLed * 0.01

                        stSectores.pMedia_Total_Nocturno = stSectores.pMedia_Blanco_Nocturno + stSectores.pMedia_Verde_Nocturno + stSectores.pMedia_Rojo_Nocturno

                    Else

                        AddLogRitmos("IeMaxima_Blanco_Dia = " & vBC & vbCrLf, True)
                        AddLogRitmos("IeMaxima_Verde_Dia = " & vVC & vbCrLf, True)
                        AddLogRitmos("IeMaxima_Rojo_Dia = " & vRC & vbCrLf, True)

                        stSectores.PWM_Blanco_Diurno = CW
                        stSectores.PWM_Verde_Diurno = CV
                        stSectores.PWM_Rojo_Diurno = CR

                        ' Same derivation as the night branch, stored in the day fields.
                        stSectores.pLed_Blanco_Diurno = CDbl(fConfiguracion.nudSecPotenciaLedBlanco.Value) * CW * 0.01
                        stSectores.pLed_Verde_Diurno = CDbl(fConfiguracion.nudSecPotenciaLedVerde.Value) * CV * 0.01
                        stSectores.pLed_Rojo_Diurno = CDbl(fConfiguracion.nudSecPotenciaLedRojo.Value) * CR * 0.01

                        stSectores.pMedia_Blanco_Diurno = stSectores.pLed_Blanco_Diurno * PotLed * 0.01
                        stSectores.pMedia_Verde_Diurno = stSectores.pLed_Verde_Diurno * PotLed * 0.01
                        stSectores.pMedia_Rojo_Diurno = stSectores.pLed_Rojo_Diurno * PotLed * 0.01

                        stSectores.pMedia_Total_Diurno = stSectores.pMedia_Blanco_Diurno + stSectores.pMedia_Verde_Diurno + stSectores.pMedia_Rojo_Diurno

                    End If

                End If

            End While

            If R6_STTV Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any exception ends in False with no message or log entry.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the smallest of the three values that is not zero, or 101 when all three are zero.
    ''' Example: (0, 40, 7) gives 7. The parameters are Byte, so the caller's Integer PWM values are
    ''' narrowed at the call.
    ''' </summary>
    Private Function menor_valor_no_cero(ByVal a As Byte, ByVal b As Byte, ByVal c As Byte) As Byte
        Dim d As Integer = 101
        If a <> 0 Then
            If a < d Then d = a
        End If
        If b <> 0 Then
            If b < d Then d = b
        End If
        If c <> 0 Then
            If c < d Then d = c
        End If
        Return d
    End Function

    ''' <summary>
    ''' The step number in nudSecMn1_Nocturno selects an entry of vCandelasEfectivasMin (value N
    ''' reads index N − 1). That entry is copied to nudSecCd1_Nocturno and nudRitmoAlcanceCandelas2.
    ''' </summary>
    Private Sub nudSecMn1_Nocturno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecMn1_Nocturno.ValueChanged
        If IsNothing(fRitmos) Then Exit Sub
        Try
            ' Runs before the guard, so it also runs when the partner handler set the value.
            Actualizar_Alcance_Informacion()
            ' Guard shared with the other handlers: setting a linked control below raises its own
            ' event, which sees the flag and exits instead of writing back. Every exit path clears
            ' the flag, including the Catch.
            If mvarModificacionUsuario Then Exit Sub
            mvarModificacionUsuario = True
            ' No mapping is possible without the candela table. The warning is skipped in
            ' mvarModoLecturaBaliza.
            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Return
            End If
            ' Zero clears the linked candela value and both alcance fields.
            If nudSecMn1_Nocturno.Value = 0 Then
                nudSecCd1_Nocturno.Value = 0 : nudRitmoAlcanceMillas2.Value = 0 : nudRitmoAlcanceCandelas2.Value = 0
                mvarModificacionUsuario = False
                Exit Sub
            End If
            Dim iIndice As Integer = nudSecMn1_Nocturno.Value - 1
            nudSecCd1_Nocturno.Value = vCandelasEfectivasMin(iIndice)
            nudRitmoAlcanceCandelas2.Value = vCandelasEfectivasMin(iIndice)
            Call Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
            nudRitmoAlcanceMillas2.Value = nudSecMn1_Nocturno.Value
            ' The solar simulator is refreshed only when its tab is showing.
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Call Actualizar_Simulador_Solar_MF20(False)
            End If
            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of the step handler, hooked to TextChanged: it finds the step whose [Min, Max)
    ''' candela range holds the entered value.
    ''' </summary>
    Private Sub nudSecCd1_Nocturno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecCd1_Nocturno.TextChanged
        If IsNothing(fRitmos) Then Exit Sub
        Try
            Actualizar_Alcance_Informacion()
            If mvarModificacionUsuario Then Exit Sub
            mvarModificacionUsuario = True
            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Return
            End If
            ' Zero clears the step and both nudRitmoAlcanceMillas fields.
            If nudSecCd1_Nocturno.Value = 0 Then nudSecMn1_Nocturno.Value = 0 : nudRitmoAlcanceMillas.Value = 0 : nudRitmoAlcanceMillas2.Value = 0 : mvarModificacionUsuario = False : Exit Sub

            Dim CVB As Integer = nudSecCd1_Nocturno.Value

            ' Later indexes overwrite the step, so if ranges overlap the last match wins.
            For ijk As Integer = 0 To vCandelasEfectivasMin.Length - 1
                If vCandelasEfectivasMin(ijk) <= CVB And CVB < vCandelasEfectivasMax(ijk) Then nudSecMn1_Nocturno.Value = ijk + 1
            Next

            ' Values at or above the last maximum clamp to the top step, and values below the
            ' first minimum clamp to 0. Example: with Min {5, 20} and Max {20, 60}, 12 gives step
            ' 1, 25 and 60 give 2, and 3 gives 0.
            If CVB >= vCandelasEfectivasMax(vCandelasEfectivasMax.Length - 1) Then nudSecMn1_Nocturno.Value = vCandelasEfectivasMax.Length
            If CVB < vCandelasEfectivasMin(0) Then nudSecMn1_Nocturno.Value = 0

            Call Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
            ' Only this pair mirrors the candela value into nudRitmoAlcanceCandelas2.
            nudRitmoAlcanceCandelas2.Value = nudSecCd1_Nocturno.Value
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Call Actualizar_Simulador_Solar_MF20(False)
            End If
            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Second step control: same mapping into nudSecCd2_Nocturno, without the alcance fields or
    ''' Actualizar_Alcance_Informacion.
    ''' </summary>
    Private Sub nudSecMn2_Nocturno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecMn2_Nocturno.ValueChanged
        If IsNothing(fRitmos) Then Exit Sub
        Try
            If mvarModificacionUsuario Then Exit Sub
            mvarModificacionUsuario = True
            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Return
            End If
            If nudSecMn2_Nocturno.Value = 0 Then nudSecCd2_Nocturno.Value = 0 : mvarModificacionUsuario = False : Exit Sub
            Dim Ind As Integer = nudSecMn2_Nocturno.Value - 1
            nudSecCd2_Nocturno.Value = vCandelasEfectivasMin(Ind)
            Call Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
            If tabControl.SelectedTab.Name = tabSolar.Name Then Call Actualizar_Simulador_Solar_MF20(False)
            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Candela-to-step lookup for the second pair, with the same [Min, Max) search and clamping as
    ''' the first.
    ''' </summary>
    Private Sub nudSecCd2_Nocturno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecCd2_Nocturno.TextChanged
        If IsNothing(fRitmos) Then Exit Sub
        Try
            If mvarModificacionUsuario Then Exit Sub
            mvarModificacionUsuario = True
            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Return
            End If
            If nudSecCd2_Nocturno.Value = 0 Then nudSecMn2_Nocturno.Value = 0 : mvarModificacionUsuario = False : Exit Sub

            Dim CVB As Integer = nudSecCd2_Nocturno.Value

            For ijk As Integer = 0 To vCandelasEfectivasMin.Length - 1
                If vCandelasEfectivasMin(ijk) <= CVB And CVB < vCandelasEfectivasMax(ijk) Then nudSecMn2_Nocturno.Value = ijk + 1
            Next

            If CVB >= vCandelasEfectivasMax(vCandelasEfectivasMax.Length - 1) Then nudSecMn2_Nocturno.Value = vCandelasEfectivasMax.Length
            If CVB < vCandelasEfectivasMin(0) Then nudSecMn2_Nocturno.Value = 0

            Call Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
            If tabControl.SelectedTab.Name = tabSolar.Name Then Call Actualizar_Simulador_Solar_MF20(False)
            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Third step control, mapping into nudSecCd3_Nocturno the same way as the second.
    ''' </summary>
    Private Sub nudSecMn3_Nocturno_ValueChanged(sender As Object, e As EventArgs) Handles nudSecMn3_Nocturno.ValueChanged
        If IsNothing(fRitmos) Then Exit Sub
        Try
            If mvarModificacionUsuario Then Exit Sub
            mvarModificacionUsuario = True
            If IsNothing(vCandelasEfectivasMin) OrElse vCandelasEfectivasMin.Length = 0 Then
                If Not mvarModoLecturaBaliza Then MsgBoxOni(mvarCadenaTraduccion(450), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                mvarModificacionUsuario = False
                Return
            End If
            If nudSecMn3_Nocturno.Value = 0 Then nudSecCd3_Nocturno.Value = 0 : mvarModificacionUsuario = False : Exit Sub
            Dim Ind As Integer = nudSecMn3_Nocturno.Value - 1
            nudSecCd3_Nocturno.Value = vCandelasEfectivasMin(Ind)
            Call Color_Boton_btnVerificar(CTE_COLOR_ROJO, True, True, False)
            If tabControl.SelectedTab.Name = tabSolar.Name Then
                Call Actualizar_Simulador_Solar_MF20(False)
            End If
            mvarModificacionUsuario = False
        Catch ex As Exception
            mvarModificacionUsuario = False
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

End Class
