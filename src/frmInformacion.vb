' Shows device information on a form. On load it sets each status icon to its grey image, picks
' the Modbus icon by beacon type, clears the version labels and starts watching for edits. Several
' hidden labels act as triggers: whenever any of them gets new text, one combined version and
' serial line is rebuilt into lblInfoVersion. Editing the name box flags the form as modified, and
' two buttons send or clear text for an MQTT test exchange through the main form's client.
Imports Syncfusion.Windows.Forms.Tools
Imports FontAwesome.Sharp
Imports M2Mqtt
Imports Syncfusion.GridCalcEngine
Imports System.Text
Imports Syncfusion.DocIO.DLS
Imports Syncfusion.Windows.Forms

Public Class frmInformacion

#Region "Declaraciones públicas"
    ''' <summary>
    ''' Set to True when txtInfoNombre is edited; nothing in this form resets it to False.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False
#End Region

#Region "Declaraciones privadas"
    Dim mvarPulsadaClavePrimaria As Boolean = False
    Dim mvarPulsadaClaveSecundaria As Boolean = False
#End Region

#Region "Private Declarations"
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            'Levantamos el bit correspondiente del parámetro ExStyle
            Dim CP As CreateParams = MyBase.CreateParams
            ' Bit &H2000000 is WS_EX_COMPOSITED, which paints the form and all its child controls
            ' double-buffered to reduce flicker.
            CP.ExStyle = CP.ExStyle Or &H2000000
            Return CP
        End Get
    End Property
#End Region


    Private Sub frmInformacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Inicializar_Formulario()
    End Sub


    ''' <summary>
    ''' Public, so it can be called again to put the icons and version labels back to their initial
    ''' state.
    ''' </summary>
    Public Sub Inicializar_Formulario()

        Try

            Call Inicializar_Textos_Formulario()

            picInfoGps.Image = My.Resources.iGPS_Gris
            picInfoBluetooth.Image = My.Resources.iBT_Gris
            picInfoIrda.Image = My.Resources.iIR_Gris
            picInfoAis.Image = My.Resources.iAIS_Gris
            picInfoGSM.Image = My.Resources.iGSM_Gris
            picInfoRadio.Image = My.Resources.iUHF_Gris
            picInfoIridium.Image = My.Resources.iSAT_Gris
            picInfoPower.Image = My.Resources.iPWR_Gris

            ' Modbus
            If mvarTipoBaliza = TIPO_BALIZA.B360 Then
                picInfoModbus.Image = My.Resources.iBUS_Gris
            ElseIf mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                picInfoModbus.Image = My.Resources.iLAN_Gris
            End If


            ' ----------------------------------------
            ' Reset de los datos informativos
            ' ----------------------------------------
            lblInfoVersionHardware.Text = ""
            lblInfoVersionFirmware.Text = ""
            lblInfoNsDestellador.Text = ""

            ' ------------------------------------------
            ' Vigilancia para detectar cuando se escribe sobre cualquiera de las cajas de texto
            ' ------------------------------------------
            Call DetectarCambioDeContenido(Me)


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Sub Inicializar_Textos_Formulario()

        ' Any error while adding the title is skipped silently rather than stopping form setup.
        On Error Resume Next

        AddTitleGbox(gboxDestellador, mvarCadenaTraduccion(305), 250)

    End Sub

    ''' <summary>
    ''' Rebuilds the full line from scratch on every change. For example, hardware "2", LEDs "1",
    ''' firmware "3.10" and letter "b" give "&lt;text 306&gt;: 2-1     &lt;text 307&gt;: 3.10-b
    ''' ". If the LEDs label is empty, the hardware part still ends with "-".
    ''' </summary>
    Public Sub LblInfoVersionFirmware_TextChanged(sender As Object, e As EventArgs) Handles lblInfoVersionHwLeds.TextChanged, lblInfoVersionFirmware.TextChanged, lblInfoVersionHardware.TextChanged, lblInfoNsDestellador.TextChanged, lblInfoVersionFirmwareVigilante.TextChanged

        Try

            Dim mvarCadenaInfo As String = ""


            ' Exits when the global fInformacion instance is Nothing, so label changes made before
            ' it is assigned build no text.
            If IsNothing(fInformacion) Then Exit Sub

            If lblInfoVersionHardware.Text <> "" Then
                mvarCadenaInfo = mvarCadenaInfo & mvarCadenaTraduccion(306) & ": " & lblInfoVersionHardware.Text & "-" & lblInfoVersionHwLeds.Text & "     "
            End If


            If lblInfoVersionFirmware.Text <> "" Then
                mvarCadenaInfo = mvarCadenaInfo & mvarCadenaTraduccion(307) & ": " & lblInfoVersionFirmware.Text & IIf(mvarLetraDelFirmaware = "", "", "-") & mvarLetraDelFirmaware & "     "
            End If

            ' Solo para el Vigilante
            If mvarTipoBaliza = TIPO_BALIZA.MF20 Then
                ' The watchdog firmware is only added for MF20, and only when its label holds a
                ' real value and not the placeholders "-", "0.00" or an empty string.
                If lblInfoVersionFirmwareVigilante.Text <> "-" And
                   lblInfoVersionFirmwareVigilante.Text <> "0.00" AndAlso
                   lblInfoVersionFirmwareVigilante.Text <> "" Then
                    mvarCadenaInfo = mvarCadenaInfo & mvarCadenaTraduccion(966) & ": " & lblInfoVersionFirmwareVigilante.Text & "     "
                End If
            End If


            If lblInfoNsDestellador.Text <> "" Then
                mvarCadenaInfo = mvarCadenaInfo & "sn: " & lblInfoNsDestellador.Text & "  "
            End If

            lblInfoVersion.Text = mvarCadenaInfo

            ' -------------------------------------------
            ' PARA USAR LAS LABELS COMO MEMORIA QUE ACTUA COMO TRIGGERS
            ' -------------------------------------------
            lblInfoNsDestellador.Visible = False
            lblInfoVersionFirmware.Visible = False
            lblInfoVersionHardware.Visible = False
            lblInfoVersionHwLeds.Visible = False
            lblInfoVersionFirmwareVigilante.Visible = False

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub TxtInfoNombre_TextChanged(sender As Object, e As EventArgs) Handles txtInfoNombre.TextChanged

        Try
            ' Runs before the modified flag is set, so the flag is set even if the filter changes
            ' the text again.
            ImpedirCaracteresRaros(txtInfoNombre)
            Me.mvarFormularioModificado = True
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub lblInfoModeloInd_TextChanged(sender As Object, e As EventArgs) Handles lblInfoModeloInd.TextChanged

        Select Case lblInfoModeloInd.Text

            Case 0

            Case 1

            Case 2

            Case 3

            Case 4

            Case 5

            Case 6

            Case 7

        End Select

    End Sub

    Private Sub BtnPrPublish_Click(sender As Object, e As EventArgs) Handles btnPrPublish.Click
        Try
            ' Sends the UTF-8 bytes of the outgoing box, read through the fInformacion instance,
            ' to the topic in mvarMQTT_Topic_Publish. Any failure is shown in a plain message box.
            frmMain.ClienteMQTT.Publish(mvarMQTT_Topic_Publish, System.Text.Encoding.UTF8.GetBytes(fInformacion.txtPrPublishOut.Text))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub BtnPrPublishBorrar_Click(sender As Object, e As EventArgs) Handles btnPrPublishBorrar.Click
        ' Clears both the outgoing and incoming test boxes.
        fInformacion.txtPrPublishOut.Text = ""
        fInformacion.txtPrPublishIn.Text = ""
    End Sub
End Class
