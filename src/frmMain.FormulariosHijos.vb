Partial Public Class frmMain

    ''' <summary>
    ''' Muestra en pnlContenedorFormularios la página elegida (el orden de Opciones_Controles) y
    ''' oculta las demás; el panel de ajustes MQTT, que vive en el mismo contenedor, queda encima.
    ''' </summary>
    Private Sub OpenChildForm(Opcion As Opciones_Controles)
        Dim Paginas() As Form = {fInformacion, fComunicacion, fTest, fRitmos, fTelemandos, fConfiguracion, fFotocelula, fGPS}
        currentChildForm = Paginas(Opcion)
        For Each Pagina In Paginas
            If Not Pagina Is currentChildForm Then Pagina.Visible = False
        Next
        currentChildForm.Visible = True
        currentChildForm.BringToFront()
        pnlMQTTconf.BringToFront()
        ActualizarAutoScroll_EscalaDPI()
    End Sub

    ''' <summary>
    ''' Marca el botón de menú pulsado: fondo azul, texto blanco y una franja naranja a su izquierda.
    ''' </summary>
    Private Sub ActivateButton(sender As Object)
        If Not TypeOf sender Is Syncfusion.WinForms.Controls.SfButton Then Exit Sub
        DisableButton()
        currentBtn = sender
        ColorearBotonMenu(currentBtn, COLOR_AZUL_TELSAREX, Color.White)
        If IsNothing(leftBorderBtn) Then leftBorderBtn = New Panel With {.BackColor = COLOR_TELSAREX_NARANJA}
        leftBorderBtn.Parent = currentBtn.Parent
        leftBorderBtn.Bounds = New Rectangle(currentBtn.Left - 6, currentBtn.Top, 6, currentBtn.Height)
        leftBorderBtn.Visible = True
        leftBorderBtn.BringToFront()
    End Sub

    Private Sub DisableButton()
        If IsNothing(currentBtn) Then Exit Sub
        ColorearBotonMenu(currentBtn, Color.White, COLOR_AZUL_TELSAREX)
        If Not IsNothing(leftBorderBtn) Then leftBorderBtn.Visible = False
        currentBtn = Nothing
    End Sub

    Private Sub ColorearBotonMenu(Boton As Syncfusion.WinForms.Controls.SfButton, Fondo As Color, Texto As Color)
        Boton.BackColor = Fondo
        Boton.ForeColor = Texto
        With Boton.Style
            .BackColor = Fondo : .FocusedBackColor = Fondo : .HoverBackColor = Fondo : .PressedBackColor = Fondo
            .ForeColor = Texto : .FocusedForeColor = Texto : .HoverForeColor = Texto : .PressedForeColor = Texto
        End With
    End Sub

    ''' <summary>
    ''' Vuelve a preparar la aplicación para el tipo de baliza actual (rutas, páginas y controles
    ''' propios del modelo); con Reiniciar también se reinician las páginas.
    ''' </summary>
    Public Sub Cargar_Parametros_Segun_TipoBaliza(Reiniciar As Boolean)
        Try
            Modificar_Rutas_Ficheros()
            If Reiniciar Then
                Cargar_Baliza_360()
                Inicializar_Controles()
            End If
            MostrarControles_SegunTipoBaliza()
            Cargar_idioma_Formularios()
            VolverAlUltimo_FormularioSeleccionado()
        Catch ex As Exception
            Console.WriteLine("Cargar_Parametros_Segun_TipoBaliza: " & ex.Message)
        End Try
    End Sub

End Class
