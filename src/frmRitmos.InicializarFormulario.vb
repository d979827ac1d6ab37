' Sets up the rhythms form and lets the user drag its pop-up panels. A create-params override adds
' an extended window style bit. Two title-label handlers turn a mouse press into a window move.
' The Shown handler checks the calculation tables and picks a default rhythm table version.
' Inicializar_Formulario fills texts, styles, combo lists, the grid, the data folders and the
' version combo, and wraps all of it in one error handler.
Option Explicit On

Imports System.IO
Imports System.Collections.Generic
Imports System.ComponentModel

Partial Public Class frmRitmos
   Inherits System.Windows.Forms.Form

   'Para poder mover un formulario sin bordes

   Protected Overrides ReadOnly Property CreateParams As CreateParams
      Get
         ' Adds the Win32 WS_EX_COMPOSITED extended style (&H2000000) to the base parameters, so
         ' the form and its children are painted composited (double-buffered), which cuts flicker.
         Dim cp As CreateParams = MyBase.CreateParams
         cp.ExStyle = (cp.ExStyle Or &H2000000)
         Return cp
      End Get
   End Property

   Private Sub lblTituloPanel_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloPanel.MouseDown
      ' Releasing the mouse capture first lets the system-command message below start a drag as
      ' though the panel's caption had been pressed.
      ReleaseCapture()
      ' Sends WM_SYSCOMMAND (&H112) with the move-by-caption code (&HF012) to the panel, so
      ' Windows moves pnlPopUp while the button is held.
      SendMessage(pnlPopUp.Handle, &H112, &HF012, 0)
   End Sub

   Private Sub lblTituloEdicionRitmos_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloEdicionRitmos.MouseDown
      ReleaseCapture()
      ' Same drag technique, applied to the rhythm edition panel.
      SendMessage(pnlRitmosEdicion.Handle, &H112, &HF012, 0)
   End Sub

   Private Sub frmRitmos_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
      Try
         Call frmMain.Refresh()
         Call ComprobarExistenciaTablasCalculosRitmos(True)
         ' OrElse short-circuits, so .count is only read when a data source exists.
         If IsNothing(cmbRitmoVersionTabla.DataSource) OrElse cmbRitmoVersionTabla.DataSource.count = 0 Then
            ' The message is shown only while the main form's read button is enabled.
            If frmMain.btnLeerBaliza.Enabled Then
               Call MsgBoxOni(mvarCadenaTraduccion(447), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
         Else
            ' Inicializar_Formulario empties this text box, and IsNumeric returns False for empty
            ' text. The saved version is 1-based, so a stored version of 3 selects combo index 2.
            If IsNumeric(txtRitmosVersionTabla.Text) = False Then
               ' Si no disponemos de los ritmos recibidos del sistema, se cargan los predeterminados
               cmbRitmoVersionTabla.SelectedIndex = MySettings.versionTablaRitmos - 1
            End If
         End If

         ' Only set when every step above completes; any exception leaves the flag unchanged and
         ' is shown to the user.
         mvarSettingsRecargada = True

      Catch ex As Exception
         ' Any failure is reported to the user, and mvarSettingsRecargada keeps its previous
         ' value.
         MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
      End Try


   End Sub

   Public Sub Inicializar_Formulario()
      Dim mlistado As List(Of String)

      Try
         ' The tables are read first: the power-bank combo filled with the texts already looks one up.
         Call Actualizar_Tablas_Calculos_Segun_HwLed()
         Call Inicializar_Textos_Formulario()

         tabControl.BorderVisible = True
         tabControl.BorderStyle = BorderStyle.FixedSingle
         tabControl.BorderWidth = 3
         tabControl.FixedSingleBorderColor = COLOR_AZUL_TELSAREX

         tabControl.ActiveTabForeColor = Color.White
         tabControl.ActiveTabColor = COLOR_AZUL_TELSAREX
         tabControl.InActiveTabForeColor = COLOR_AZUL_TELSAREX
         tabControl.InactiveTabColor = Color.White

         tabControl.ThemeStyle.BorderColor = COLOR_AZUL_TELSAREX
         tabControl.ThemeStyle.BorderFillColor = COLOR_AZUL_TELSAREX

         Me.txtRitmosVersionTabla.Text = ""

         Call DarFormato_BordeBotones(btnRitmosPersonalesEscribirEnDispositivo)
         Call DarFormato_BordeBotones(btnRitmosPersonalesLeerDeDispositivo)
         Call DarFormato_BordeBotones(btnRitmosPersonalesGuardarEnFichero)
         Call DarFormato_BordeBotones(btnPopUp_PasoSiguiente)
         Call DarFormato_BordeBotones(btnPopUpCancelar)
         Call DarFormato_BordeBotones(btnCancelarDescargaRitmos)
         Call DarFormato_BordeBotones(btnRitmosPersonalesAbrirDeFichero)
         Call DarFormato_BordeBotones(btnRitmosPersonalesEdicion)

         ' Cambiar colores del botón verificar'
         Me.btnRitmosVerificar.Style.FocusedBorder.Color = Color.White
         Me.btnRitmosVerificar.Style.HoverBorder.Color = COLOR_AZUL_TELSAREX

         ' Until verification, both verify buttons get a red background and a red border one pixel
         ' wide.
         Me.btnRitmosVerificar.Style.Border = New Pen(Color.FromArgb(255, 255, 0, 0), 1.0!)
         ' This replaces the hover pen whose color was set two lines above. ARGB (255, 0, 74, 108)
         ' is an opaque color.
         Me.btnRitmosVerificar.Style.HoverBorder = New System.Drawing.Pen(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer)), 1.0!)
         Me.btnRitmosVerificar.BackColor = System.Drawing.Color.Red
         Me.btnRitmosVerificar.Style.PressedBorder = New Pen(COLOR_TELSAREX_NARANJA, 1.0!)
         ' The final focused border color wins over the white set earlier.
         Me.btnRitmosVerificar.Style.FocusedBorder.Color = COLOR_AZUL_TELSAREX

         Me.btnRitmosVerificarSolar.Style.FocusedBorder.Color = Color.White
         Me.btnRitmosVerificarSolar.Style.HoverBorder.Color = COLOR_AZUL_TELSAREX

         Me.btnRitmosVerificarSolar.Style.Border = New Pen(Color.FromArgb(255, 255, 0, 0), 1.0!)
         Me.btnRitmosVerificarSolar.Style.HoverBorder = New System.Drawing.Pen(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer)), 1.0!)
         Me.btnRitmosVerificarSolar.BackColor = System.Drawing.Color.Red
         Me.btnRitmosVerificarSolar.Style.PressedBorder = New Pen(COLOR_TELSAREX_NARANJA, 1.0!)
         Me.btnRitmosVerificarSolar.Style.FocusedBorder.Color = COLOR_AZUL_TELSAREX

         ' Each list is a new object, so earlier combos keep the lists they were bound to.
         mlistado = New List(Of String)
         mlistado.Add("-")
         mlistado.Add("12")
         mlistado.Add("24")

         cmbMF20Solar_TensionBateria.DropDownListView.ItemHeight = 23
         cmbMF20Solar_TensionBateria.DataSource = mlistado
         ' Index 0 shows "-" until a battery voltage is chosen.
         cmbMF20Solar_TensionBateria.SelectedIndex = 0

         ' LATITUD '
         mlistado = New List(Of String)
         mlistado.Add("N")
         mlistado.Add("S")

         cmbLatitud.DropDownListView.ItemHeight = 23
         cmbLatitud.DataSource = mlistado
         cmbLatitud.SelectedIndex = 0

         cmbMF20_Latitud.DropDownListView.ItemHeight = 23
         ' This combo is bound to the same list object as cmbLatitud, and both start on "N".
         cmbMF20_Latitud.DataSource = mlistado
         cmbMF20_Latitud.SelectedIndex = 0

         mlistado = New List(Of String)
         mlistado.Add("12-24V")
         mlistado.Add("12V")
         mlistado.Add("24V")

         cmbMF20_NominalDCinput.DropDownListView.ItemHeight = 23
         cmbMF20_NominalDCinput.DataSource = mlistado
         ' An index of -1 leaves the combo empty, with no item chosen.
         cmbMF20_NominalDCinput.SelectedIndex = -1

         mlistado = New List(Of String)
         mlistado.Add("SOLAR")
         mlistado.Add("AC")
         mlistado.Add("UPS Hybrid")

         cmbMF20_TipoAlimentacion.DropDownListView.ItemHeight = 23
         cmbMF20_TipoAlimentacion.DataSource = mlistado
         cmbMF20_TipoAlimentacion.SelectedIndex = -1

         mlistado = New List(Of String)
         mlistado.Add("GEL")
         mlistado.Add("AGM")
         mlistado.Add("Lithium")
         mlistado.Add("NiCad")

         cmbMF20_TipoBateria.DropDownListView.ItemHeight = 23
         cmbMF20_TipoBateria.DataSource = mlistado
         cmbMF20_TipoBateria.SelectedIndex = -1

         Call InicializarGrid(dgvRitmos)

         ' Nos aseguramos de tener todas las carpetas necesarias
         If Not System.IO.Directory.Exists(mvarRutaDatos) Then
            ' CreateDirectory also creates any missing parent folders.
            System.IO.Directory.CreateDirectory(mvarRutaDatos)
         End If
         If Not System.IO.Directory.Exists(mvarRutaRitmos) Then
            System.IO.Directory.CreateDirectory(mvarRutaRitmos)
         End If

         ' This runs only after both folders are guaranteed to exist.
         Call RecargarCombo_VersionesTablasRitmos_Disponibles()

         Call RellenarGridRitmos_ConFormateo("", "")


         ' Called after every control has been filled and styled.
         Call DetectarCambioDeContenido(Me)

         ' With KeyPreview set, the form receives key events before the focused control.
         Me.KeyPreview = True

      Catch ex As System.Exception
         ' Failures are written to the console and shown to the user.
         System.Console.WriteLine("IniForm_Ritmos: " & ex.Message)
         ' The same prefixed message that went to the console is shown to the user, and the
         ' remaining initialization steps are skipped.
         MsgBoxOni("IniForm_Ritmos: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
      End Try

   End Sub

End Class
