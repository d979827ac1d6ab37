Partial Public Class frmMain

    ''' <summary>
    ''' The pages held in ModConstantes exist before the designer's first events reach them. They
    ''' are the forms' default instances, so code that names a page by its class
    ''' (frmTelemandos.Test_Activar_Modo_PC, My.Forms.frmRitmos) reaches the one shown.
    ''' </summary>
    Public Sub New()
        fInformacion = frmInformacion
        fComunicacion = frmComunicacion
        fTest = frmTest
        fRitmos = frmRitmos
        fTelemandos = frmTelemandos
        fConfiguracion = frmConfiguracion
        fFotocelula = frmFotocelula
        fGPS = frmGPS
        fIOT = frmIOT
        fIridium = frmIridium
        fRadio = frmRadio
        fLAN = frmLAN
        fModbus = frmModbus
        fGSM = frmGSM
        fGSMSb = frmGSMSb
        fRadioSb = frmRadioSb

        InitializeComponent()
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Modificar_Rutas_Ficheros()
        Cargar_Baliza_360()
        SeleccionarMetodoDeComunicacion()
        LeerConfiguracion_Puerto()
        MostrarControles_SegunTipoBaliza()
        Cargar_idioma_Formularios()
        Cargar_ToolTips()
        lnkVersionSw.Text = mvarCadenaTraduccion(120) & " " & CTE_VERSION
        ' The MQTT settings panel's SSL list, in the order the connection reads it by position.
        AddItems_To_Combo_Sin_Translate_List(cmbConMQTT_Ssl, New List(Of String) From {"None", "SSLv3", "TLSv1.0", "TLSv1.1", "TLSv1.2"})

        ' As frmSeleccion fills its own: binding the list would select its first entry and save it.
        RemoveHandler cmbIdiomas.SelectedIndexChanged, AddressOf cmbIdiomas_SelectedIndexChanged
        cmbIdiomas.DataSource = ListaIdiomas()
        cmbIdiomas.Text = MySettings.Idioma
        AddHandler cmbIdiomas.SelectedIndexChanged, AddressOf cmbIdiomas_SelectedIndexChanged

        ' As Cargar_Parametros_Segun_TipoBaliza: the last page (INFORMACIÓN at first) is shown, and has loaded, before any read.
        VolverAlUltimo_FormularioSeleccionado()

        ' The saved configuration opened with the start-up selector's "Abrir fichero" (an empty path imports nothing).
        ImportarFichero(mvarRutaFicheroImportadoDesdeFrmSeleccion)
    End Sub

    ''' <summary>
    ''' The twin of frmSeleccion's: loads lng/name.lng, keeps it in the settings and applies the
    ''' texts to the pages at once.
    ''' </summary>
    Private Sub cmbIdiomas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIdiomas.SelectedIndexChanged
        Try
            Dim archivoIdioma As String = Application.StartupPath & "\lng\" & cmbIdiomas.Text & ".lng"
            If cmbIdiomas.Text = MySettings.Idioma OrElse Not IO.File.Exists(archivoIdioma) Then Exit Sub

            MySettings.Idioma = cmbIdiomas.Text
            MySettings.Save()

            Cargar_Lista_Idiomas_General(archivoIdioma)
            Cargar_idioma_Formularios()
            Cargar_ToolTips()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lnkPuertos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkPuertos.LinkClicked
        RellenarComboComs(cmbListaPuertos2)
        cmbListaPuertos2.Visible = True
    End Sub

End Class
