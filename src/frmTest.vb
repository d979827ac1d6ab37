''' <summary>
''' Form for running tests and adjusting analog inputs. Inicializar_Formulario sets the translated
''' group box title, then styles the borders of the six buttons. Changing the analog selection
''' switches the units label between mV and mA.
''' </summary>
Public Class frmTest
    Public mvarFormularioModificado As Boolean = False

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR-ing in the Win32 WS_EX_COMPOSITED extended style (&H2000000) paints the form and
            ' its child controls double-buffered together, which reduces flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Public Sub Inicializar_Formulario()
        Try

            Inicializar_Textos_Formulario()

            ' If any call throws, the buttons after it stay unstyled and the error goes only to
            ' the console.
            ModControles.DarFormato_BordeBotones(btnBorrarLog)
            ModControles.DarFormato_BordeBotones(btnDescargarLog)
            ModControles.DarFormato_BordeBotones(btnTestCliente)
            ModControles.DarFormato_BordeBotones(btnTestFabricacion)
            ModControles.DarFormato_BordeBotones(btnTestProduccion)
            ModControles.DarFormato_BordeBotones(btnTestAjusteAnalogicas)

        Catch ex As Exception
            Console.WriteLine("IniForm_Sensores: " + ex.Message)
        End Try

    End Sub

    Public Sub Inicializar_Textos_Formulario()

        ' Any error here, such as a failed translation lookup or title call, is skipped silently.
        On Error Resume Next

        AddTitleGbox(gboxTest, mvarCadenaTraduccion(296), 200)

    End Sub

    Private Sub cmbTestAjusteAnalogicas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTestAjusteAnalogicas.SelectedIndexChanged

        ' Index 0 shows mV. Every other index shows mA, including -1 when nothing is selected.
        If cmbTestAjusteAnalogicas.SelectedIndex = 0 Then
            lblTestUnidades.Text = "mV"
        Else
            lblTestUnidades.Text = "mA"
        End If

    End Sub
End Class
