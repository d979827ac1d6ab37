' Refreshes the MF20 power summary on the rhythms form: it checks the beacon type and
' configuration, picks day or night from the tags of the two mode buttons, and fills the maximum
' power, LED power, duty, thermal limit, average power and percentage boxes. For colour choices 4
' and 5 the figures come from the configured sector LED powers and the stSectores totals.
' Otherwise they come from the MF20 table, the LED power boxes filled by CALCULO_RITMOS_MF20, and
' the duty returned by GetRitmo. On success it stores the maximum power and duty in form fields
' and returns True; each failed check returns False.
Imports FontAwesome.Sharp

Partial Public Class frmRitmos
	Inherits Form

#Region "Variables"

#End Region

#Region "Controles"

#End Region

	''' <summary>
	''' Passing ForzarCalculoRitmos as True reruns CALCULO_RITMOS_MF20 even when the LED power boxes
	''' already hold values; otherwise that calculation runs only when a box needed by the current
	''' photocell mode is empty.
	''' </summary>
	Public Function ActualizarInfoPower_MF20(Optional ByVal ForzarCalculoRitmos As Boolean = False) As Boolean
		Try
			If ModConstantes.mvarTipoBaliza <> TIPO_BALIZA.MF20 Then
				Return False
			End If
			' While a rhythm calculation is flagged as in progress, the method returns False
			' without touching the display.
			If mvarEstamosEnProcesoCalculoDeRitmos Then
				Return False
			End If

			' When day operation is allowed, photocell mode 1 is selected and the miles range is
			' zero, night mode is locked out: the night button is disabled, the tags are set so
			' the day branch is taken below, and the day button is drawn as selected.
			If ModConstantes.mvarDiaOnPermitido AndAlso (ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And ModConstantes.fRitmos.nudRitmoAlcanceMillas.Value = 0) Then
				btnRitmosNoche.Enabled = False
				btnRitmosNoche.Tag = 0
				btnRitmosDia.Tag = 1
				btnRitmosNoche.IconColor = ModConstantes.COLOR_AZUL_TELSAREX
				btnRitmosNoche.BackColor = Color.White
				btnRitmosDia.IconColor = ModConstantes.COLOR_TELSAREX_NARANJA
				btnRitmosDia.BackColor = ModConstantes.COLOR_AZUL_TELSAREX
			Else
				btnRitmosNoche.Enabled = True
			End If

			' If the solar panel, colour or divergence is left unset, the update stops with False.
			If ModConstantes.fConfiguracion.cmbConfProPanelesSolares.SelectedIndex = -1 Or ModConstantes.fConfiguracion.cmbConfProColor.SelectedIndex = -1 Or ModConstantes.fConfiguracion.cmbConfProDivergencia.Text = "" Then
				Return False
			End If

			' Colour indexes 4 and 5 skip the table path: the display is reset, filled from sector
			' values, and the method returns before the range checks below.
			If ModConstantes.fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or ModConstantes.fConfiguracion.cmbConfProColor.SelectedIndex = 5 Then
				mvarErrorPorBalanceEnergetico = False
				txtLedPowerDiurno.Text = ""
				txtLedPowerNocturno.Text = ""
				InicializarInfoPower()

				Dim dutyTotal As Double = 0
				Dim periodoTotal As Single = 0
				If Not GetRitmo(CInt(nudRitmoSeleccionado.Value), periodoTotal, dutyTotal, False) Then
					If mvarMostrarMsgBox Then
						ModMsgBox.MsgBoxOni(ModConstantes.mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
					End If
					Return False
				End If

				' Here the maximum power is the sum of the three configured sector LED powers; for
				' example, 3 + 0 + 2 gives 5.
				txtPowerMF20_1.Text = CStr(ModConstantes.fConfiguracion.nudSecPotenciaLedBlanco.Value + ModConstantes.fConfiguracion.nudSecPotenciaLedVerde.Value + ModConstantes.fConfiguracion.nudSecPotenciaLedRojo.Value)
				txtPowerMF20_2.Text = ""
				txtPowerMF20_3.Text = CStr(dutyTotal)
				txtPowerMF20_LimTermico.Text = ModConstantes.fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MAX_DC, -1)

				If btnRitmosNoche.Tag = 1 Then
					txtPowerMF20_4.Text = CStr(ModConstantes.stSectores.pLed_Blanco_Nocturno + ModConstantes.stSectores.pLed_Verde_Nocturno + ModConstantes.stSectores.pLed_Rojo_Nocturno)
					txtPowerMF20_5.Text = CStr(ModConstantes.stSectores.pMedia_Total_Nocturno)
					' VB evaluates And before Or, so this is three alternatives, each true only
					' when exactly one of the white, green and red sectors is 1 and the others are
					' 0. With several sectors active, the PWM box stays empty.
					If ModConstantes.mvarSectorBlanco = 1 And ModConstantes.mvarSectorVerde = 0 And ModConstantes.mvarSectorRojo = 0 Or ModConstantes.mvarSectorBlanco = 0 And ModConstantes.mvarSectorVerde = 1 And ModConstantes.mvarSectorRojo = 0 Or ModConstantes.mvarSectorBlanco = 0 And ModConstantes.mvarSectorVerde = 0 And ModConstantes.mvarSectorRojo = 1 Then
						txtPowerMF20_2.Text = CStr(ModConstantes.stSectores.PWM_Blanco_Nocturno + ModConstantes.stSectores.PWM_Verde_Nocturno + ModConstantes.stSectores.PWM_Rojo_Nocturno)
					End If
				ElseIf btnRitmosDia.Tag = 1 Then
					txtPowerMF20_4.Text = CStr(ModConstantes.stSectores.pLed_Blanco_Diurno + ModConstantes.stSectores.pLed_Verde_Diurno + ModConstantes.stSectores.pLed_Rojo_Diurno)
					txtPowerMF20_5.Text = CStr(ModConstantes.stSectores.pMedia_Total_Diurno)
					If ModConstantes.mvarSectorBlanco = 1 And ModConstantes.mvarSectorVerde = 0 And ModConstantes.mvarSectorRojo = 0 Or ModConstantes.mvarSectorBlanco = 0 And ModConstantes.mvarSectorVerde = 1 And ModConstantes.mvarSectorRojo = 0 Or ModConstantes.mvarSectorBlanco = 0 And ModConstantes.mvarSectorVerde = 0 And ModConstantes.mvarSectorRojo = 1 Then
						txtPowerMF20_2.Text = CStr(ModConstantes.stSectores.PWM_Blanco_Diurno + ModConstantes.stSectores.PWM_Verde_Diurno + ModConstantes.stSectores.PWM_Rojo_Diurno)
					End If
				End If

				mvarValorPotenciaMaximaMf20 = CDbl(txtPowerMF20_1.Text)
				mvarValorDutyMf20 = dutyTotal
				Return True
			End If

			' Because And binds tighter than Or, the update is refused in five cases: day not
			' allowed, mode 1 and either candela range zero; day allowed, mode 1 and the day
			' candela range zero; mode 0 and the night candela range zero; no rhythm selected; or
			' no table version chosen.
			If Not ModConstantes.mvarDiaOnPermitido And ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And (ModConstantes.fRitmos.nudRitmoAlcanceCandelas.Value = 0 Or ModConstantes.fRitmos.nudRitmoAlcanceCandelas_diurno.Value = 0) Or ModConstantes.mvarDiaOnPermitido And ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And ModConstantes.fRitmos.nudRitmoAlcanceCandelas_diurno.Value = 0 Or ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 0 And ModConstantes.fRitmos.nudRitmoAlcanceCandelas.Value = 0 Or nudRitmoSeleccionado.Value = 0 Or cmbRitmoVersionTabla.Text = "" Then
				Return False
			End If

			' The boxes and the night verification flag are cleared before recalculating, so stale
			' values are not reused.
			If ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And (txtLedPowerDiurno.Text = "" Or txtLedPowerNocturno.Text = "") Or ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 0 And txtLedPowerNocturno.Text = "" Or ForzarCalculoRitmos Then
				mvarErrorPorBalanceEnergetico = False
				txtLedPowerDiurno.Text = ""
				txtLedPowerNocturno.Text = ""
				InicializarInfoPower()
				mvarRitmoVerificado_Nocturno = False

				' On failure the warning panels are shown, but the method gives up only if a
				' required LED power box is still empty; otherwise it carries on with the values
				' present.
				If Not CALCULO_RITMOS_MF20(False, False, True) Then
					pnlWarningPowerInfo.Visible = True
					pnlWarningSolarAvisoOut.Visible = True
					lblWarningPowerInfo3.Width = pnlWarningSolarAvisoOut.Width - 2
					If ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 And (txtLedPowerDiurno.Text = "" Or txtLedPowerNocturno.Text = "") Then
						InicializarResultados_CalculoSolar_MF20()
						Return False
					End If
					If ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 0 And txtLedPowerNocturno.Text = "" Then
						InicializarResultados_CalculoSolar_MF20()
						Return False
					End If
				Else
					pnlWarningPowerInfo.Visible = False
					pnlWarningSolarAvisoOut.Visible = False
				End If
			End If

			Dim potenciaMaxima As String = GetTabla_MF20(Interfaz_Tabla_MF20._POTENCIA_MAXIMA, -1)
			txtPowerMF20_1.Text = potenciaMaxima

			Dim potenciaLed As Single = 0
			' The button tags decide which LED power box is read. If neither tag is 1, potenciaLed
			' stays 0 and the average power comes out as 0.
			If btnRitmosNoche.Tag = 1 Then
				If txtLedPowerNocturno.Text = "" Then
					Return False
				End If
				potenciaLed = CSng(txtLedPowerNocturno.Text)
				If ModConstantes.fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
					' In photocell mode 1 the night maximum is divided by the table's
					' simultaneous-lamp divisor. Box 1 already holds the undivided value, and that
					' is the value stored in mvarValorPotenciaMaximaMf20.
					Dim factorNocturno As String = GetTabla_MF20(Interfaz_Tabla_MF20._DIVISOR_LAMPARAS_SIMULTANEAS, -1)
					potenciaMaxima = CStr(CDbl(potenciaMaxima) / CDbl(factorNocturno))
				End If
			ElseIf btnRitmosDia.Tag = 1 Then
				If txtLedPowerDiurno.Text = "" Then
					Return False
				End If
				potenciaLed = CSng(txtLedPowerDiurno.Text)
			End If

			Dim duty As Double = 0
			Dim periodo As Single = 0
			If Not GetRitmo(CInt(nudRitmoSeleccionado.Value), periodo, duty, False) Then
				If mvarMostrarMsgBox Then
					ModMsgBox.MsgBoxOni(ModConstantes.mvarCadenaTraduccion(500), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
				End If
				Return False
			End If

			txtPowerMF20_2.Text = CStr(potenciaLed)
			txtPowerMF20_3.Text = CStr(duty)
			txtPowerMF20_LimTermico.Text = ModConstantes.fRitmos.GetTabla_MF20(Interfaz_Tabla_MF20._MAX_DC, -1)

			' LED power and duty are both percentages. With maximum 10, LED power 50 and duty 20,
			' the average is 10 × 0.5 × 0.2 = 1.0, and box 5 shows 0.5 × 0.2 × 100 = 10.0.
			Dim potenciaMedia As Double = CDbl(potenciaMaxima) * potenciaLed / 100 * duty / 100
			txtPowerMF20_4.Text = CStr(Math.Round(potenciaMedia, 1))
			txtPowerMF20_5.Text = CStr(Math.Round(potenciaLed / 100 * (duty / 100) * 100, 1))

			mvarValorPotenciaMaximaMf20 = CDbl(txtPowerMF20_1.Text)
			mvarValorDutyMf20 = duty
			Return True
		Catch ex As Exception
			' Any exception, such as converting non-numeric box text, shows one generic message
			' and returns False.
			ModMsgBox.MsgBoxOni("Error: power / info", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
			Return False
		End Try
	End Function

End Class
