' Sets up a Syncfusion-based radio settings form and filters what the user can type into it.
' Inicializar_Formulario titles the five group boxes from translated strings, fills every
' drop-down with a fixed or translated list and selects index 0. It then formats the date picker
' and passes the form to ModComun.DetectarCambioDeContenido. The key handlers restrict input to
' the PIN box and to the numeric up-down controls, and the PIN text is checked against the range 1
' to 65535 on each change.
Imports Syncfusion.Windows.Forms.Tools

Public Class frmRadioSb

    ''' <summary>
    ''' Public flag that starts False; nothing in this file changes it.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False

#Region "Mover Forms y FullScreen"
    ''' <summary>
    ''' Win32 imports used only by lblTitulo_MouseDown; SendMessage is declared as a Sub, so its
    ''' result is ignored.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()

    Private Declare Sub SendMessage Lib "user32.DLL" (
       ByVal hWnd As System.IntPtr,
       ByVal wMsg As Integer,
       ByVal wParam As Integer,
       ByVal lParam As Integer)


    ''' <summary>
    ''' Releases the mouse capture and then sends a message to the form's own handle, so Windows
    ''' takes over the press and the whole window follows the pointer.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs)
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

#End Region

    Public Sub Inicializar_Formulario()

        Try

            'TRADUCCION

            'Seteamos el Titulo del GroupBox (Titulo | Tamaño en Pixels) }
            ModComun.AddTitleGbox(gboxRadioConfig, mvarCadenaTraduccion(30), 200)

            'Seteamos el Titulo del GroupBox (Titulo | Tamaño en Pixels) }
            ModComun.AddTitleGbox(gboxRadioExt1, mvarCadenaTraduccion(604) & " 1", 200)
            ModComun.AddTitleGbox(gboxRadioExt2, mvarCadenaTraduccion(604) & " 2", 200)
            ModComun.AddTitleGbox(gboxRadioExt3, mvarCadenaTraduccion(604) & " 3", 200)

            'Seteamos el Titulo del GroupBox (Titulo | Tamaño en Pixels) }
            ModComun.AddTitleGbox(gboxRadioInfo, mvarCadenaTraduccion(102), 200)

            '---------------- Hw periférico -------------------------------
            'Creamos un diccionario que tendrá todas las opciones
            Dim diccionario_Hw_Periferico As New List(Of String)

            ' The blank first entry makes the default selection at index 0 an empty item.
            diccionario_Hw_Periferico.Add("")
            diccionario_Hw_Periferico.Add("hw 1")

            cmbRadioHardwardPeriferico_sBank.DropDownListView.ItemHeight = 23
            cmbRadioHardwardPeriferico_sBank.DataSource = diccionario_Hw_Periferico
            cmbRadioHardwardPeriferico_sBank.SelectedIndex = 0


            '-------------- Potencia radio -------------------------------------
            'Creamos un diccionario que tendrá todas las opciones
            Dim diccionario_Potencia As New List(Of String)

            ' List order fixes the index-to-power mapping: index 0 is "0 mW", index 3 is "315 mW"
            ' and index 4 is "500 mW".
            diccionario_Potencia.Add("0 mW")
            diccionario_Potencia.Add("10 mW")
            diccionario_Potencia.Add("25 mW")
            diccionario_Potencia.Add("315 mW")
            diccionario_Potencia.Add("500 mW")

            cmbRadioPotencia_sBank.DropDownListView.ItemHeight = 23
            cmbRadioPotencia_sBank.DataSource = diccionario_Potencia
            cmbRadioPotencia_sBank.SelectedIndex = 0

            '------------- Funcionalidad EXT ---------------------------------
            'Creamos un diccionario que tendrá todas las opciones
            Dim diccionario_Funcionalidad As New List(Of String)

            'Tipos de funcionamiento
            diccionario_Funcionalidad.Add(mvarCadenaTraduccion(610)) 'Off
            diccionario_Funcionalidad.Add(mvarCadenaTraduccion(611)) 'Tensión
            diccionario_Funcionalidad.Add(mvarCadenaTraduccion(612)) 'Temperatura 

            ' The same list instance is bound to all three EXT combos, so their items and indexes
            ' match: 0 is string 610, 1 is string 611 and 2 is string 612.
            cmbRadioExt1_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            cmbRadioExt1_Funcionalidad_sBank.DataSource = diccionario_Funcionalidad
            cmbRadioExt1_Funcionalidad_sBank.SelectedIndex = 0

            cmbRadioExt2_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            cmbRadioExt2_Funcionalidad_sBank.DataSource = diccionario_Funcionalidad
            cmbRadioExt2_Funcionalidad_sBank.SelectedIndex = 0

            cmbRadioExt3_Funcionalidad_sBank.DropDownListView.ItemHeight = 23
            cmbRadioExt3_Funcionalidad_sBank.DataSource = diccionario_Funcionalidad
            cmbRadioExt3_Funcionalidad_sBank.SelectedIndex = 0


            '------------- Modo EXT ---------------------------------
            'Creamos un diccionario que tendrá todas las Cadenas
            Dim diccionario_modo As New List(Of String)

            'Estado
            diccionario_modo.Add(mvarCadenaTraduccion(613)) 'Continuo
            diccionario_modo.Add(mvarCadenaTraduccion(614)) 'Alarma

            ' The mode combos share one list the same way: index 0 is string 613 and index 1 is
            ' string 614.
            cmbRadioExt1_Modo_sBank.DropDownListView.ItemHeight = 23
            cmbRadioExt1_Modo_sBank.DataSource = diccionario_modo
            cmbRadioExt1_Modo_sBank.SelectedIndex = 0

            cmbRadioExt2_Modo_sBank.DropDownListView.ItemHeight = 23
            cmbRadioExt2_Modo_sBank.DataSource = diccionario_modo
            cmbRadioExt2_Modo_sBank.SelectedIndex = 0

            cmbRadioExt3_Modo_sBank.DropDownListView.ItemHeight = 23
            cmbRadioExt3_Modo_sBank.DataSource = diccionario_modo
            cmbRadioExt3_Modo_sBank.SelectedIndex = 0


            'DateTimePicker
            ModComun.DarFormato_DateTimeEdit_General(dtpRadio_FechaFinServicio_sBank)

            'Control de formulario modificado
            ModComun.DetectarCambioDeContenido(Me)

        Catch ex As Exception

            ' A failure in any step shows a critical message, and every setup step after the
            ' failing one is skipped.
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs)

        Call Me.Dispose()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs before each typed character reaches the PIN box; setting e.Handled discards that key.
    ''' </summary>
    Private Sub txtRadioPIN_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRadioPIN_sBank.KeyPress

        Try

            ' When fComunicacion is Nothing the handler returns at once, so no key is blocked.
            If IsNothing(fComunicacion) Then
                Exit Sub
            End If

            ' Only digits and Backspace pass. Typing "a" or "-" is dropped, and message 396 is
            ' shown for each rejected key.
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then
                e.Handled = True
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(396), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If

        Catch ex As Exception

            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Fires on every change, including each keystroke, so partial entries are checked too.
    ''' </summary>
    Private Sub TxtRadioPIN_TextChanged(sender As Object, e As EventArgs) Handles txtRadioPIN_sBank.TextChanged

        Try

            Dim regex As String = ""

            ' The alternatives cover 1–9, 10–99, 100–999, 1000–9999, 10000–59999, 60000–64999,
            ' 65000–65499, 65500–65529 and 65530–65535, with no leading zeros. For example, typing
            ' "70000" passes at "7", "70", "700" and "7000", then fails at "70000". "0", "007" and
            ' empty text fail as well.
            regex = "^([1-9]|[1-9][0-9]|[1-9][0-9]{2}|[1-9][0-9]{3}|" +
                    "[1-5][0-9]{4}|[6][0-4][0-9]{3}|[6][5][0-4][0-9]{2}|" +
                    "[6][5][5][0-2][0-9]|[6][5][5][3][0-5]|65535)$"

            Dim rx As New System.Text.RegularExpressions.Regex(regex, System.Text.RegularExpressions.RegexOptions.Singleline)

            ' Reads the box through fRadioSb and warns only while that box is visible. The text is
            ' left as typed, so an out-of-range value stays in the box after the warning.
            If Not rx.Match(fRadioSb.txtRadioPIN_sBank.Text).Success And fRadioSb.txtRadioPIN_sBank.Visible Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(717) + " (RADIO) [SMARTBANK]" + vbNewLine + vbNewLine +
                               mvarCadenaTraduccion(710) + " 65535.", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The integer-only up-down controls share this handler, which discards decimal-mark keys.
    ''' </summary>
    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudRadioMinutosSinConexionCoord_sBank.KeyPress,
                                                                                                  nudRadioIdRadio_sBank.KeyPress,
                                                                                                  nudRadioIdRed_sBank.KeyPress,
                                                                                                  nudRadioNumEstacion_sBank.KeyPress,
                                                                                                  nudRadioTiempoReset_sBank.KeyPress

        Try

            ' When fRitmos is Nothing, no key is filtered.
            If IsNothing(fRitmos) Then
                Exit Sub
            End If

            ' Both mvarSimboloDecimalMalo and mvarSimboloDecimalBueno are blocked, so typing "1",
            ' "2", a decimal mark and "5" leaves "125".
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then e.Handled = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The three temperature controls accept decimals, but the decimal mark is normalised.
    ''' </summary>
    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudRadioExt1_Temp_sBank.KeyPress,
                                                                                     nudRadioExt2_Temp_sBank.KeyPress,
                                                                                     nudRadioExt3_Temp_sBank.KeyPress

        Try

            If IsNothing(fRitmos) Then
                Exit Sub
            End If

            ' The key is swapped in place, so the control only ever receives
            ' mvarSimboloDecimalBueno, whichever of the two symbols was pressed.
            If e.KeyChar = mvarSimboloDecimalMalo Then e.KeyChar = mvarSimboloDecimalBueno

        Catch ex As Exception

        End Try

    End Sub

End Class
