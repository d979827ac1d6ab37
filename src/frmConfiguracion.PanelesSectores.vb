' Keeps the sector-related parts of several forms in step with the beacon type, colour, solar
' panel and LED power choices on the configuration form. Actualizar_Paneles_Sectores first decides
' whether sector mode applies. It then enables up to three night and three day subsector panels,
' records each colour's sector position in mvarSectorBlanco, mvarSectorVerde and mvarSectorRojo,
' and lays out the rhythm grid with its row of controls. Next it calls
' InicializarControles_pnlRitmoSectores, which zeroes the fields of every subsector panel left
' disabled, so the enable states must be settled before that call. Last it shows or hides the GPS
' position selector.
Partial Public Class frmConfiguracion
  Inherits System.Windows.Forms.Form

  'ACTUALIZA LOS PANELES SOLARES, COLOR Y SECTORES, EN BASE A CONDICIONES
  Public Sub Actualizar_Paneles_Sectores()
    ' Any exception ends the method with no message, so the controls keep whatever changes were
    ' already made.
    Try
      ' Set only when the beacon type, the colour index and the solar panel index all match below;
      ' it picks the sector layout at the later test instead of the plain rhythm layout.
      Dim mostrar_pnlRitmosSectores As Boolean = False

      If mvarTipoBaliza = TIPO_BALIZA.MF20 And (cmbConfProColor.SelectedIndex = 4 Or cmbConfProColor.SelectedIndex = 5) Then 'COLOR ROJO/RB ó BLANCO/VB
        ' Only solar panel indexes 10 through 16 turn on sector mode; any other index with this
        ' type and colour gets the same hidden state as the outer Else.
        If cmbConfProPanelesSolares.SelectedIndex >= 10 And cmbConfProPanelesSolares.SelectedIndex <= 16 Then
          'SECTORES / SEG-PP2000
          fConfiguracion.pnlProSectores.Visible = True

          'Selecciona PESTANA PRINCIPAL
          fRitmos.pnlRitmosSectores.Parent = fRitmos.tabRitmosPrincipal
          ' Puts the sectors panel 12 pixels above the top of the rhythm grid on the main tab; the
          ' colour-specific layout below may move the grid beside it or hide the panel again.
          fRitmos.pnlRitmosSectores.Location = New Point(0, fRitmos.dgvRitmos.Top - 12)
          fRitmos.pnlRitmoSubSector1.Visible = True
          fRitmos.pnlRitmosSectores.Visible = True
          mostrar_pnlRitmosSectores = True
          fRitmos.gboxSolar3.Enabled = False
          ' Index 10 leaves the three LED power fields editable, while 11 to 16 lock them; their
          ' current values still drive the sector count chosen below.
          If cmbConfProPanelesSolares.SelectedIndex >= 11 And cmbConfProPanelesSolares.SelectedIndex <= 16 Then
            'A partir de la 411
            fConfiguracion.nudSecPotenciaLedBlanco.Enabled = False
            fConfiguracion.nudSecPotenciaLedVerde.Enabled = False
            fConfiguracion.nudSecPotenciaLedRojo.Enabled = False
          Else
            fConfiguracion.nudSecPotenciaLedBlanco.Enabled = True
            fConfiguracion.nudSecPotenciaLedVerde.Enabled = True
            fConfiguracion.nudSecPotenciaLedRojo.Enabled = True
          End If
        Else
          ' With sector mode off, the sector panels are hidden and the solar group box is usable
          ' again; the sectors panel keeps whatever parent it was given earlier.
          fConfiguracion.pnlProSectores.Visible = False
          fRitmos.pnlRitmoSubSector1.Visible = False
          fRitmos.pnlRitmosSectores.Visible = False
          fRitmos.gboxSolar3.Enabled = True
        End If
      Else
        fConfiguracion.pnlProSectores.Visible = False
        fRitmos.pnlRitmoSubSector1.Visible = False
        fRitmos.pnlRitmosSectores.Visible = False
        fRitmos.gboxSolar3.Enabled = True
      End If

      ' The sectors group box is shown in every case, whether or not sector mode applies.
      fRitmos.gboxSectores.Visible = True

      If mostrar_pnlRitmosSectores Then 'SECTORES

        ' As long as no power value is negative, exactly one of the four branches runs, chosen by
        ' how many of the three LED powers are non-zero: none, three, two or one.
        If nudSecPotenciaLedBlanco.Value = 0 And nudSecPotenciaLedVerde.Value = 0 And nudSecPotenciaLedRojo.Value = 0 Then
          'CONFIGURACION POR DEFECTO
          fRitmos.pnlRitmoSubSector1.Enabled = False
          fRitmos.pnlRitmoSubSector1_diurno.Enabled = False
          fRitmos.pnlRitmoSubSector2.Enabled = False
          fRitmos.pnlRitmoSubSector2_diurno.Enabled = False
          fRitmos.pnlRitmoSubSector3.Enabled = False
          fRitmos.pnlRitmoSubSector3_diurno.Enabled = False


          ' With all powers at zero, all six subsector panels are disabled but the panel is still
          ' sized for three rows, and the labels and positions use the default white, green, red
          ' order of 1, 2 and 3.
          fRitmos.pnlRitmosSectores.Height = fRitmos.pnlRitmoSubSector3.Top + fRitmos.pnlRitmoSubSector3.Height + 5 + 48
          fRitmos.lblSectorColor1.Text = UCase(mvarCadenaTraduccion(283))
          fRitmos.lblSectorColor2.Text = UCase(mvarCadenaTraduccion(284))
          fRitmos.lblSectorColor3.Text = UCase(mvarCadenaTraduccion(285))
          mvarSectorBlanco = 1
          mvarSectorVerde = 2
          mvarSectorRojo = 3
        ElseIf nudSecPotenciaLedBlanco.Value > 0 And nudSecPotenciaLedVerde.Value > 0 And nudSecPotenciaLedRojo.Value > 0 Then
          'BLANCO - VERDE - ROJO; 3 sectores y 3 subsectores
          fRitmos.pnlRitmoSubSector1.Enabled = True
          fRitmos.pnlRitmoSubSector1_diurno.Enabled = True
          fRitmos.pnlRitmoSubSector2.Enabled = True
          fRitmos.pnlRitmoSubSector2_diurno.Enabled = True
          fRitmos.pnlRitmoSubSector3.Enabled = True
          fRitmos.pnlRitmoSubSector3_diurno.Enabled = True

          ' Panel height runs to the bottom of the last used subsector plus 5 and 48 pixels. For
          ' example, a third subsector at Top 120 with Height 40 gives 120 + 40 + 53 = 213.
          fRitmos.pnlRitmosSectores.Height = fRitmos.pnlRitmoSubSector3.Top + fRitmos.pnlRitmoSubSector3.Height + 5 + 48
          fRitmos.lblSectorColor1.Text = UCase(mvarCadenaTraduccion(283))
          fRitmos.lblSectorColor2.Text = UCase(mvarCadenaTraduccion(284))
          fRitmos.lblSectorColor3.Text = UCase(mvarCadenaTraduccion(285))
          mvarSectorBlanco = 1
          mvarSectorVerde = 2
          mvarSectorRojo = 3

        ElseIf (nudSecPotenciaLedRojo.Value > 0 And nudSecPotenciaLedBlanco.Value > 0 And nudSecPotenciaLedVerde.Value = 0) Or
               (nudSecPotenciaLedRojo.Value > 0 And nudSecPotenciaLedBlanco.Value = 0 And nudSecPotenciaLedVerde.Value > 0) Or
               (nudSecPotenciaLedRojo.Value = 0 And nudSecPotenciaLedBlanco.Value > 0 And nudSecPotenciaLedVerde.Value > 0) Then
          'BICOLOR: 2 sectores y 2 subsectores

          fRitmos.pnlRitmoSubSector1.Enabled = True
          fRitmos.pnlRitmoSubSector1_diurno.Enabled = True
          fRitmos.pnlRitmoSubSector2.Enabled = True
          fRitmos.pnlRitmoSubSector2_diurno.Enabled = True
          fRitmos.pnlRitmoSubSector3.Enabled = False
          fRitmos.pnlRitmoSubSector3_diurno.Enabled = False

          fRitmos.pnlRitmosSectores.Height = fRitmos.pnlRitmoSubSector2.Top + fRitmos.pnlRitmoSubSector2.Height + 5 + 48
          ' Sector numbers are assigned in fixed white, green, red order, skipping the zero
          ' colour, which gets 0. For instance, white 0 with green and red above 0 gives green 1
          ' and red 2, labelled with entries 284 and 285.
          If nudSecPotenciaLedBlanco.Value = 0 Then 'VERDE - ROJO
            fRitmos.lblSectorColor1.Text = UCase(mvarCadenaTraduccion(284))
            fRitmos.lblSectorColor2.Text = UCase(mvarCadenaTraduccion(285))
            mvarSectorBlanco = 0
            mvarSectorVerde = 1
            mvarSectorRojo = 2
          ElseIf nudSecPotenciaLedVerde.Value = 0 Then 'BLANCO - ROJO
            fRitmos.lblSectorColor1.Text = UCase(mvarCadenaTraduccion(283))
            fRitmos.lblSectorColor2.Text = UCase(mvarCadenaTraduccion(285))
            mvarSectorBlanco = 1
            mvarSectorVerde = 0
            mvarSectorRojo = 2
          ElseIf nudSecPotenciaLedRojo.Value = 0 Then 'BLANCO - VERDE
            fRitmos.lblSectorColor1.Text = UCase(mvarCadenaTraduccion(283))
            fRitmos.lblSectorColor2.Text = UCase(mvarCadenaTraduccion(284))
            mvarSectorBlanco = 1
            mvarSectorVerde = 2
            mvarSectorRojo = 0
          End If

        ElseIf (nudSecPotenciaLedRojo.Value > 0 And nudSecPotenciaLedBlanco.Value = 0 And nudSecPotenciaLedVerde.Value = 0) Or
        (nudSecPotenciaLedRojo.Value = 0 And nudSecPotenciaLedBlanco.Value = 0 And nudSecPotenciaLedVerde.Value > 0) Or
        (nudSecPotenciaLedRojo.Value = 0 And nudSecPotenciaLedBlanco.Value > 0 And nudSecPotenciaLedVerde.Value = 0) Then 'UN SECTOR

          fRitmos.pnlRitmoSubSector1.Enabled = True
          fRitmos.pnlRitmoSubSector1_diurno.Enabled = True
          fRitmos.pnlRitmoSubSector2.Enabled = False
          fRitmos.pnlRitmoSubSector2_diurno.Enabled = False
          fRitmos.pnlRitmoSubSector3.Enabled = False
          fRitmos.pnlRitmoSubSector3_diurno.Enabled = False

          ' A single colour uses only the first subsector, so the height stops below it, and that
          ' colour takes position 1 while the other two take 0.
          fRitmos.pnlRitmosSectores.Height = fRitmos.pnlRitmoSubSector1.Top + fRitmos.pnlRitmoSubSector1.Height + 5 + 48
          If nudSecPotenciaLedBlanco.Value > 0 Then 'BLANCO
            fRitmos.lblSectorColor1.Text = UCase(mvarCadenaTraduccion(283))
            mvarSectorBlanco = 1
            mvarSectorVerde = 0
            mvarSectorRojo = 0
          ElseIf nudSecPotenciaLedVerde.Value > 0 Then 'VERDE
            fRitmos.lblSectorColor1.Text = UCase(mvarCadenaTraduccion(284))
            mvarSectorBlanco = 0
            mvarSectorVerde = 1
            mvarSectorRojo = 0
          ElseIf nudSecPotenciaLedRojo.Value > 0 Then 'ROJO
            fRitmos.lblSectorColor1.Text = UCase(mvarCadenaTraduccion(285))
            mvarSectorBlanco = 0
            mvarSectorVerde = 0
            mvarSectorRojo = 1
          End If
        End If

        ' Day subsector panels show only in photocell mode index 1. In every other mode they are
        ' hidden and disabled, which makes InicializarControles_pnlRitmoSectores zero their
        ' values.
        If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
          fRitmos.pnlRitmoSubSector1_diurno.Visible = True
          fRitmos.pnlRitmoSubSector2_diurno.Visible = True
          fRitmos.pnlRitmoSubSector3_diurno.Visible = True
        Else
          fRitmos.pnlRitmoSubSector1_diurno.Visible = False
          fRitmos.pnlRitmoSubSector2_diurno.Visible = False
          fRitmos.pnlRitmoSubSector3_diurno.Visible = False
          fRitmos.pnlRitmoSubSector1_diurno.Enabled = False
          fRitmos.pnlRitmoSubSector2_diurno.Enabled = False
          fRitmos.pnlRitmoSubSector3_diurno.Enabled = False
        End If

        ' Base Top for the row of rhythm controls below; the colour branches may replace it.
        Dim posicion_ctr_ritmo_principal As Integer = fRitmos.pnlRitmosSectores.Bottom
        If cmbConfProColor.SelectedIndex = 4 Then ' COLOR ROJO/RB

          ' The anchor is cleared before the bounds change and set again afterwards, so the grid
          ' keeps the new left margin and width as the tab resizes. Here the grid starts at the
          ' sectors panel's right edge and leaves 20 pixels at the right.
          fRitmos.dgvRitmos.Anchor = AnchorStyles.None
          fRitmos.dgvRitmos.Left = fRitmos.pnlRitmosSectores.Width
          fRitmos.dgvRitmos.Width = fRitmos.tabRitmosPrincipal.Width - fRitmos.pnlRitmosSectores.Width - 20
          fRitmos.dgvRitmos.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
          fRitmos.pnlRitmoSubSector1.BorderStyle = BorderStyle.FixedSingle
          fRitmos.pnlRitmoSubSector1.Location = New Point(3, 13)
          ' Moving the first subsector into pnlRitmosSectores2 at (3, 13) with a border sets it
          ' apart from the main sectors panel.
          fRitmos.pnlRitmoSubSector1.Parent = fRitmos.pnlRitmosSectores2

          fRitmos.lblSectorColor1.BringToFront()
          posicion_ctr_ritmo_principal = fRitmos.pnlRitmosSectores.Bottom

        ElseIf cmbConfProColor.SelectedIndex = 5 Then  ' COLOR BLANCO/VB


          ' The grid goes back to a 20-pixel margin on each side of the tab, the same as the
          ' non-sector layout.
          fRitmos.dgvRitmos.Anchor = AnchorStyles.None
          fRitmos.dgvRitmos.Left = 20
          fRitmos.dgvRitmos.Width = fRitmos.tabRitmosPrincipal.Width - 40
          fRitmos.dgvRitmos.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

          fRitmos.pnlRitmoSubSector1.BorderStyle = BorderStyle.None
          fRitmos.pnlRitmoSubSector1.Location = New Point(0, 0)
          ' The first subsector moves onto the tab itself at the origin and the sectors panel is
          ' hidden, so the control row is placed 10 pixels below that subsector rather than below
          ' the hidden panel.
          fRitmos.pnlRitmoSubSector1.Parent = fRitmos.tabRitmosPrincipal
          fRitmos.pnlRitmosSectores.Visible = False

          posicion_ctr_ritmo_principal = fRitmos.pnlRitmoSubSector1.Bottom + 10
        End If

        ' PROGRAMA TLC
        fRitmos.nudRitmoSeleccionado.Top = posicion_ctr_ritmo_principal
        ' Centres each control vertically on the selected-rhythm spinner: Top = base - (height -
        ' spinner height) / 2. A 32-pixel picture beside a 20-pixel spinner at base 100 gets Top
        ' 94; a half-pixel result is rounded when assigned to the Integer Top.
        fRitmos.picRitmoAviso.Top = posicion_ctr_ritmo_principal - ((fRitmos.picRitmoAviso.Height - fRitmos.nudRitmoSeleccionado.Height) / 2)
        fRitmos.picRitmoInfo.Top = posicion_ctr_ritmo_principal - ((fRitmos.picRitmoInfo.Height - fRitmos.nudRitmoSeleccionado.Height) / 2)
        fRitmos.Label19.Top = posicion_ctr_ritmo_principal - ((fRitmos.Label19.Height - fRitmos.nudRitmoSeleccionado.Height) / 2)
        fRitmos.btnRitmosVerificar.Top = posicion_ctr_ritmo_principal - ((fRitmos.btnRitmosVerificar.Height - fRitmos.nudRitmoSeleccionado.Height) / 2)

        ' Sector mode hides the range fields, the day panel and both filter buttons; the Else
        ' branch shows most of them again.
        fRitmos.lblNocturno.Visible = False
        fRitmos.Label12.Visible = False
        fRitmos.nudRitmoAlcanceMillas.Visible = False
        fRitmos.Label1.Visible = False
        fRitmos.pnlRitmosMF20_Diurno.Visible = False
        fRitmos.nudRitmoAlcanceCandelas.Visible = False
        fRitmos.btnRitmosFiltrarDestellos.Visible = False
        fRitmos.btnRitmosMostrarTodosRitmos.Visible = False

      Else
        fRitmos.dgvRitmos.Anchor = AnchorStyles.None
        fRitmos.dgvRitmos.Left = 20
        fRitmos.dgvRitmos.Width = fRitmos.tabRitmosPrincipal.Width - 40
        fRitmos.dgvRitmos.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' Without sectors, the control row sits 15 pixels below the candela range field, centred
        ' the same way as above.
        fRitmos.nudRitmoSeleccionado.Top = fRitmos.nudRitmoAlcanceCandelas.Bottom + 15
        fRitmos.picRitmoAviso.Top = fRitmos.nudRitmoAlcanceCandelas.Bottom + 15 - ((fRitmos.picRitmoAviso.Height - fRitmos.nudRitmoSeleccionado.Height) / 2)
        fRitmos.picRitmoInfo.Top = fRitmos.nudRitmoAlcanceCandelas.Bottom + 15 - ((fRitmos.picRitmoInfo.Height - fRitmos.nudRitmoSeleccionado.Height) / 2)
        fRitmos.Label19.Top = fRitmos.nudRitmoAlcanceCandelas.Bottom + 15 - ((fRitmos.Label19.Height - fRitmos.nudRitmoSeleccionado.Height) / 2)
        fRitmos.btnRitmosVerificar.Top = fRitmos.nudRitmoAlcanceCandelas.Bottom + 15 - ((fRitmos.btnRitmosVerificar.Height - fRitmos.nudRitmoSeleccionado.Height) / 2)


        fRitmos.lblNocturno.Visible = True
        fRitmos.Label12.Visible = True
        fRitmos.nudRitmoAlcanceMillas.Visible = True
        fRitmos.Label1.Visible = True
        fRitmos.nudRitmoAlcanceCandelas.Visible = True
        fRitmos.btnRitmosFiltrarDestellos.Visible = True
        ' Day subsectors stay disabled outside photocell mode index 1, so their values are cleared
        ' by the call that follows.
        If fFotocelula.cmbFotoModoFuncionamiento.SelectedIndex = 1 Then
          fRitmos.pnlRitmosMF20_Diurno.Visible = True
        Else
          fRitmos.pnlRitmosMF20_Diurno.Visible = False
          fRitmos.pnlRitmoSubSector1_diurno.Enabled = False
          fRitmos.pnlRitmoSubSector2_diurno.Enabled = False
          fRitmos.pnlRitmoSubSector3_diurno.Enabled = False
        End If
      End If

      ' PROGRAMA TLC
      InicializarControles_pnlRitmoSectores()

      ' The GPS position selector is hidden for this type and colour pair whatever the solar panel
      ' index, unlike the sector panels, which also depend on that index.
      If mvarTipoBaliza = TIPO_BALIZA.MF20 AndAlso (fConfiguracion.cmbConfProColor.SelectedIndex = 4 Or fConfiguracion.cmbConfProColor.SelectedIndex = 5) Then
        fGPS.cmbGpsPosicion.Visible = False
        fGPS.Label24.Visible = False
      Else
        fGPS.cmbGpsPosicion.Visible = True
        fGPS.Label24.Visible = True
      End If

    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Clears the two numeric fields of each night and day subsector whose panel is disabled, so
  ''' values from unused sectors are not kept. It depends only on the Enabled states set just before
  ''' it is called.
  ''' </summary>
  Private Sub InicializarControles_pnlRitmoSectores() 'PROGRAMA TLC
    ' Setting Value to 0 raises an exception if 0 is outside a spinner's Minimum..Maximum range;
    ' the Catch then skips the remaining resets.
    Try

      If fRitmos.pnlRitmoSubSector1.Enabled = False Then
        fRitmos.nudSecMn1_Nocturno.Value = 0
        fRitmos.nudSecCd1_Nocturno.Value = 0
      End If
      If fRitmos.pnlRitmoSubSector2.Enabled = False Then
        fRitmos.nudSecMn2_Nocturno.Value = 0
        fRitmos.nudSecCd2_Nocturno.Value = 0
      End If
      If fRitmos.pnlRitmoSubSector3.Enabled = False Then
        fRitmos.nudSecMn3_Nocturno.Value = 0
        fRitmos.nudSecCd3_Nocturno.Value = 0
      End If

      ' Day panels are tested separately from night ones because photocell mode can disable them
      ' even while the matching night subsector stays enabled.
      If fRitmos.pnlRitmoSubSector1_diurno.Enabled = False Then
        fRitmos.nudSecMn1_Diurno.Value = 0
        fRitmos.nudSecCd1_Diurno.Value = 0
      End If
      If fRitmos.pnlRitmoSubSector2_diurno.Enabled = False Then
        fRitmos.nudSecMn2_Diurno.Value = 0
        fRitmos.nudSecCd2_Diurno.Value = 0
      End If
      If fRitmos.pnlRitmoSubSector3_diurno.Enabled = False Then
        fRitmos.nudSecMn3_Diurno.Value = 0
        fRitmos.nudSecCd3_Diurno.Value = 0
      End If
    Catch ex As Exception
    End Try
  End Sub

End Class
