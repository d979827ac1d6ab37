Imports Syncfusion.Windows.Forms.Tools

Partial Public Class frmComunicacion
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

#End Region

    ''' <summary>
    ''' This applies to the whole window, so it covers every sub-screen hosted in the communication
    ''' panels.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams

            ' With composited painting, Windows double-buffers this window and all of its
            ' descendants together. This cuts the flicker of redrawing six embedded forms and the
            ' IR box at once.
            cp.ExStyle = cp.ExStyle Or &H2000000 ' Turn on WS_EX_COMPOSITED

            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Procedimiento de inicialización del formulario
    ''' </summary>
    Sub Inicializar_Formulario()

        ' All sub-screens share this one Try block. If any step fails, every step after it is
        ' skipped, those panels stay empty, and the error only reaches the console.
        Try
            'asignación de los distintos textos
            Inicializar_Textos_Formulario()

            'Formulario de Comunicaciones IOT
            fIOT.TopLevel = False
            fIOT.TopMost = False
            ' Without the border and title bar, the sub-screen sits flush inside the panel instead
            ' of looking like a separate window.
            fIOT.FormBorderStyle = FormBorderStyle.None
            fIOT.Location = New Point(0, 0)
            ' A form that is no longer top-level stays hidden inside its panel until it is made
            ' visible.
            fIOT.Visible = True
            ' A form added to another control's Controls collection must not be top-level, or
            ' Controls.Add throws. TopLevel = False therefore has to stay ahead of this call.
            fComunicacion.pnlComIOT.Controls.Add(fIOT)
            ' AnchorStyles.None is 0, so Not gives -1 with every bit set. That includes Top (1),
            ' Bottom (2), Left (4) and Right (8), so the sub-screen stretches with its panel on
            ' every side.
            fIOT.Anchor = Not AnchorStyles.None
            ' Each sub-screen is initialised only after it has been placed in its panel. The same
            ' order is kept for GSM, Iridium, radio, Modbus and LAN.
            fIOT.Inicializar_Formulario()

            'Formulario de Comunicaciones GSM
            fGSM.TopLevel = False
            fGSM.TopMost = False
            fGSM.FormBorderStyle = FormBorderStyle.None
            fGSM.Location = New Point(0, 0)
            fGSM.Visible = True
            fComunicacion.pnlComGSM.Controls.Add(fGSM)
            fGSM.Anchor = Not AnchorStyles.None
            fGSM.Inicializar_Formulario()

            'Formulario de Comunicaciones IRIDIUM
            fIridium.TopLevel = False
            fIridium.TopMost = False
            fIridium.FormBorderStyle = FormBorderStyle.None
            fIridium.Location = New Point(0, 0)
            fIridium.Visible = True
            fComunicacion.pnlComIRIDIUM.Controls.Add(fIridium)
            fIridium.Anchor = Not AnchorStyles.None
            fIridium.Inicializar_Formulario()

            'Formulario de Comunicaciones RADIO
            fRadio.TopLevel = False
            fRadio.TopMost = False
            fRadio.FormBorderStyle = FormBorderStyle.None
            fRadio.Location = New Point(0, 0)
            fRadio.Visible = True
            fComunicacion.pnlComRADIO.Controls.Add(fRadio)
            fRadio.Anchor = Not AnchorStyles.None
            fRadio.Inicializar_Formulario()

            'Formulario de Comunicaciones Modbus
            fModbus.TopLevel = False
            fModbus.TopMost = False
            fModbus.FormBorderStyle = FormBorderStyle.None
            fModbus.Location = New Point(0, 0)
            fModbus.Visible = True
            fComunicacion.pnlComMODBUS.Controls.Add(fModbus)
            fModbus.Anchor = Not AnchorStyles.None
            fModbus.Inicializar_Formulario()

            'Formulario de Comunicaciones LAN
            fLAN.TopLevel = False
            fLAN.TopMost = False
            fLAN.FormBorderStyle = FormBorderStyle.None
            fLAN.Location = New Point(0, 0)
            fLAN.Visible = True
            fComunicacion.pnlComLAN.Controls.Add(fLAN)
            fLAN.Anchor = Not AnchorStyles.None
            fLAN.Inicializar_Formulario()

            gboxIR.Visible = True
            fComunicacion.pnlComIR.Controls.Add(gboxIR)
            gboxIR.Size = New Point(pnlComIR.Width, pnlComIR.Height - 50)
            gboxIR.Anchor = Not AnchorStyles.None
            AddTitleGbox(gboxIR, "IR", 200)


            Me.KeyPreview = True 'activamos que el formulario reciba primero los eventos del teclado antes que los controles
            ' This stays last so the embedded sub-screens and the IR box already belong to this
            ' form's control tree when it runs.
            ModComun.DetectarCambioDeContenido(Me) 'Revisar si en el formulario actual hay controles en el que se desea detectar si su valor es modificado antes de salir del formulario

        Catch ex As Exception
            Console.WriteLine("IniForm_Comunicacion: " & ex.Message)
        End Try

    End Sub


End Class
