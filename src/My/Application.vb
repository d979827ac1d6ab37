Namespace My

    ''' <summary>
    ''' Start of the program: the settings file, the language texts and the start-up selector,
    ''' then the main window, which builds its pages when it loads.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            ModSettings.Establecer_Fichero_Configuracion()
            Cargar_Lista_Idiomas_General(System.Windows.Forms.Application.StartupPath & "\lng\" & ModSettings.MySettings.Idioma & ".lng")
            mvarIdiomaActual = ModSettings.MySettings.Idioma

            Forms.frmSeleccion.ShowDialog()
            Me.MainForm = Forms.frmMain
        End Sub

    End Class

End Namespace
