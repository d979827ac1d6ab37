' Keeps the application settings in one shared structure, MySettings, backed by a config file that
' sits beside the executable. Establecer_Fichero_Configuracion must run first. It loads the
' defaults, opens the mapped file into sConfig, and calls Montar_Fichero_Configuracion. That
' routine walks the structure's fields by reflection: keys missing from the file are added with
' the current values, and keys already present overwrite the matching field. It then saves the
' file. Later changes are persisted with MySettings.Save, which depends on sConfig having been
' opened.
Imports System.Configuration

Module ModSettings

#Region "STRUCTURE"

    ''' <summary>
    ''' Stays Nothing until Establecer_Fichero_Configuracion has run. Until then, Save fails and
    ''' shows a config error.
    ''' </summary>
    Public sConfig As Configuration

    ''' <summary>
    ''' The name of the file placed in the executable's directory.
    ''' </summary>
    Private ConfigFileName As String = "quasato.config.exe"

    ''' <summary>
    ''' Each field name is also its config key, because Montar_Fichero_Configuracion reads the names
    ''' by reflection. A new field also needs a case in ReadSettings, WriteSettings and Save.
    ''' Without a ReadSettings case it is written to the file as an empty string. Without a
    ''' WriteSettings case the stored value is ignored.
    ''' </summary>
    Public Structure strSettings
        'Variables Generales De Configuracion
        Dim Idioma As String
        Dim TipoUsuario As Integer
        Dim PuertoCOM As String
        Dim ConexionIP_IP As String
        Dim ConexionIP_Puerto As String
        Dim ConexionGPRS_IP As String
        Dim ConexionGPRS_Puerto As String
        Dim ActualizacionAuto As Boolean
        Dim frmSeleccion_Modelo As String
        Dim TipoComunicacion As Integer
        Dim NombreBalizaBT As String
        Dim MacBalizaBT As String
        Dim ConexionMQTT_Direccion As String
        Dim ConexionMQTT_Puerto As String
        Dim ConexionMQTT_Usuario As String
        Dim ConexionMQTT_Pass As String
        Dim ConexionMQTT_Ssl As Integer
        Dim ConexionMQTT_Topic As String
        Dim paInt As String
        Dim TimeOut As Integer
        Dim panelBTmaxi As Boolean
        Dim versionTablaRitmos As Integer
        Dim DireccionPing As String
        Dim RutaActualizaciones As String
        Dim DireccionIPPublica As String

        ''' <summary>
        ''' Reads from the module-level MySettings, not from this instance, so calling Save on a
        ''' copy still writes the global values. Booleans and integers are stored in text form, such
        ''' as "True" or "1".
        ''' </summary>
        Sub Save()
            Try
                ' Indexing a key that is absent from the file returns Nothing, so the assignment
                ' throws and the catch below reports it.
                sConfig.AppSettings.Settings("Idioma").Value = MySettings.Idioma
                sConfig.AppSettings.Settings("TipoUsuario").Value = MySettings.TipoUsuario
                sConfig.AppSettings.Settings("PuertoCOM").Value = MySettings.PuertoCOM
                sConfig.AppSettings.Settings("ConexionIP_IP").Value = MySettings.ConexionIP_IP
                sConfig.AppSettings.Settings("ConexionIP_Puerto").Value = MySettings.ConexionIP_Puerto
                sConfig.AppSettings.Settings("ConexionGPRS_IP").Value = MySettings.ConexionGPRS_IP
                sConfig.AppSettings.Settings("ConexionGPRS_Puerto").Value = MySettings.ConexionGPRS_Puerto
                sConfig.AppSettings.Settings("ActualizacionAuto").Value = MySettings.ActualizacionAuto
                sConfig.AppSettings.Settings("frmSeleccion_Modelo").Value = MySettings.frmSeleccion_Modelo
                sConfig.AppSettings.Settings("TipoComunicacion").Value = MySettings.TipoComunicacion
                sConfig.AppSettings.Settings("NombreBalizaBT").Value = MySettings.NombreBalizaBT
                sConfig.AppSettings.Settings("MacBalizaBT").Value = MySettings.MacBalizaBT
                sConfig.AppSettings.Settings("ConexionMQTT_Direccion").Value = MySettings.ConexionMQTT_Direccion
                sConfig.AppSettings.Settings("ConexionMQTT_Puerto").Value = MySettings.ConexionMQTT_Puerto
                sConfig.AppSettings.Settings("ConexionMQTT_Usuario").Value = MySettings.ConexionMQTT_Usuario
                sConfig.AppSettings.Settings("ConexionMQTT_Pass").Value = MySettings.ConexionMQTT_Pass
                sConfig.AppSettings.Settings("ConexionMQTT_Ssl").Value = MySettings.ConexionMQTT_Ssl
                sConfig.AppSettings.Settings("ConexionMQTT_Topic").Value = MySettings.ConexionMQTT_Topic
                sConfig.AppSettings.Settings("paInt").Value = MySettings.paInt
                sConfig.AppSettings.Settings("TimeOut").Value = MySettings.TimeOut
                sConfig.AppSettings.Settings("panelBTmaxi").Value = MySettings.panelBTmaxi
                sConfig.AppSettings.Settings("versionTablaRitmos").Value = MySettings.versionTablaRitmos
                sConfig.AppSettings.Settings("DireccionPing").Value = MySettings.DireccionPing
                sConfig.AppSettings.Settings("RutaActualizaciones").Value = MySettings.RutaActualizaciones
                sConfig.AppSettings.Settings("DireccionIPPublica").Value = MySettings.DireccionIPPublica
                ' Full mode writes every setting, not only the ones that changed.
                sConfig.Save(ConfigurationSaveMode.Full)
            Catch ex As Exception
                ' A failure stops the remaining assignments and skips the save, so the file keeps
                ' its earlier contents.
                MsgBoxOni("Config Error [6]: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Sub

    End Structure

    ''' <summary>
    ''' The single shared settings instance used by the rest of the program.
    ''' </summary>
    Public MySettings As strSettings

#End Region

#Region "GENERAL INI"

    ''' <summary>
    ''' Sets the baseline values. It must run before Montar_Fichero_Configuracion so that keys
    ''' absent from the file are created with these values.
    ''' </summary>
    Private Function DefaultSettingsValues()
        Try
            MySettings.Idioma = "ENG"
            MySettings.TipoUsuario = 0
            MySettings.PuertoCOM = ""
            MySettings.ConexionIP_IP = ""
            MySettings.ConexionIP_Puerto = ""
            MySettings.ConexionGPRS_IP = ""
            MySettings.ConexionGPRS_Puerto = ""
            MySettings.ActualizacionAuto = True
            MySettings.frmSeleccion_Modelo = ""
            MySettings.TipoComunicacion = 0
            MySettings.NombreBalizaBT = ""
            MySettings.MacBalizaBT = ""
            MySettings.ConexionMQTT_Direccion = ""
            MySettings.ConexionMQTT_Puerto = ""
            MySettings.ConexionMQTT_Usuario = ""
            MySettings.ConexionMQTT_Pass = ""
            MySettings.ConexionMQTT_Ssl = 0
            MySettings.ConexionMQTT_Topic = ""
            MySettings.paInt = ""
            MySettings.TimeOut = 1
            MySettings.panelBTmaxi = False
            MySettings.versionTablaRitmos = 1
            MySettings.DireccionPing = "127.0.0.1"
            MySettings.RutaActualizaciones = "http://127.0.0.1:8765/B360/ESTABLE/"
            MySettings.DireccionIPPublica = "http://127.0.0.1:8766/ip"

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns the field whose name matches vbleIn, boxed as Object. An unknown name falls through
    ''' and returns Nothing, which CStr turns into an empty string.
    ''' </summary>
    Private Function ReadSettings(ByVal vbleIn As String)

        Try
            If vbleIn = "Idioma" Then : Return MySettings.Idioma : Exit Function
            ElseIf vbleIn = "TipoUsuario" Then : Return MySettings.TipoUsuario : Exit Function
            ElseIf vbleIn = "PuertoCOM" Then : Return MySettings.PuertoCOM : Exit Function
            ElseIf vbleIn = "ConexionIP_IP" Then : Return MySettings.ConexionIP_IP : Exit Function
            ElseIf vbleIn = "ConexionIP_Puerto" Then : Return MySettings.ConexionIP_Puerto : Exit Function
            ElseIf vbleIn = "ConexionGPRS_IP" Then : Return MySettings.ConexionGPRS_IP : Exit Function
            ElseIf vbleIn = "ConexionGPRS_Puerto" Then : Return MySettings.ConexionGPRS_Puerto : Exit Function
            ElseIf vbleIn = "ActualizacionAuto" Then : Return MySettings.ActualizacionAuto : Exit Function
            ElseIf vbleIn = "frmSeleccion_Modelo" Then : Return MySettings.frmSeleccion_Modelo : Exit Function
            ElseIf vbleIn = "TipoComunicacion" Then : Return MySettings.TipoComunicacion : Exit Function
            ElseIf vbleIn = "NombreBalizaBT" Then : Return MySettings.NombreBalizaBT : Exit Function
            ElseIf vbleIn = "MacBalizaBT" Then : Return MySettings.MacBalizaBT : Exit Function
            ElseIf vbleIn = "ConexionMQTT_Direccion" Then : Return MySettings.ConexionMQTT_Direccion : Exit Function
            ElseIf vbleIn = "ConexionMQTT_Puerto" Then : Return MySettings.ConexionMQTT_Puerto : Exit Function
            ElseIf vbleIn = "ConexionMQTT_Usuario" Then : Return MySettings.ConexionMQTT_Usuario : Exit Function
            ElseIf vbleIn = "ConexionMQTT_Pass" Then : Return MySettings.ConexionMQTT_Pass
            ElseIf vbleIn = "ConexionMQTT_Ssl" Then : Return MySettings.ConexionMQTT_Ssl : Exit Function
            ElseIf vbleIn = "ConexionMQTT_Topic" Then : Return MySettings.ConexionMQTT_Topic : Exit Function
            ElseIf vbleIn = "paInt" Then : Return MySettings.paInt : Exit Function
            ElseIf vbleIn = "TimeOut" Then : Return MySettings.TimeOut : Exit Function
            ElseIf vbleIn = "panelBTmaxi" Then : Return MySettings.panelBTmaxi : Exit Function
            ElseIf vbleIn = "versionTablaRitmos" Then : Return MySettings.versionTablaRitmos : Exit Function
            ElseIf vbleIn = "DireccionPing" Then : Return MySettings.DireccionPing : Exit Function
            ElseIf vbleIn = "RutaActualizaciones" Then : Return MySettings.RutaActualizaciones : Exit Function
            ElseIf vbleIn = "DireccionIPPublica" Then : Return MySettings.DireccionIPPublica : Exit Function
            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Assigns valueIn to the named field with late-bound conversion; for example, "True" becomes a
    ''' Boolean and "5" becomes an Integer. A value that cannot convert throws inside the Try and is
    ''' swallowed, so the field keeps its default value.
    ''' </summary>
    Private Sub WriteSettings(ByVal vbleIn As String, ByVal valueIn As Object)

        Try
            If vbleIn = "Idioma" Then : MySettings.Idioma = valueIn
            ElseIf vbleIn = "TipoUsuario" Then : MySettings.TipoUsuario = valueIn
            ElseIf vbleIn = "PuertoCOM" Then : MySettings.PuertoCOM = valueIn
            ElseIf vbleIn = "ConexionIP_IP" Then : MySettings.ConexionIP_IP = valueIn
            ElseIf vbleIn = "ConexionIP_Puerto" Then : MySettings.ConexionIP_Puerto = valueIn
            ElseIf vbleIn = "ConexionGPRS_IP" Then : MySettings.ConexionGPRS_IP = valueIn
            ElseIf vbleIn = "ConexionGPRS_Puerto" Then : MySettings.ConexionGPRS_Puerto = valueIn
            ElseIf vbleIn = "ActualizacionAuto" Then : MySettings.ActualizacionAuto = valueIn
            ElseIf vbleIn = "frmSeleccion_Modelo" Then : MySettings.frmSeleccion_Modelo = valueIn
            ElseIf vbleIn = "TipoComunicacion" Then : MySettings.TipoComunicacion = valueIn
            ElseIf vbleIn = "NombreBalizaBT" Then : MySettings.NombreBalizaBT = valueIn
            ElseIf vbleIn = "MacBalizaBT" Then : MySettings.MacBalizaBT = valueIn
            ElseIf vbleIn = "ConexionMQTT_Direccion" Then : MySettings.ConexionMQTT_Direccion = valueIn
            ElseIf vbleIn = "ConexionMQTT_Puerto" Then : MySettings.ConexionMQTT_Puerto = valueIn
            ElseIf vbleIn = "ConexionMQTT_Usuario" Then : MySettings.ConexionMQTT_Usuario = valueIn
            ElseIf vbleIn = "ConexionMQTT_Pass" Then : MySettings.ConexionMQTT_Pass = valueIn
            ElseIf vbleIn = "ConexionMQTT_Ssl" Then : MySettings.ConexionMQTT_Ssl = valueIn
            ElseIf vbleIn = "ConexionMQTT_Topic" Then : MySettings.ConexionMQTT_Topic = valueIn
            ElseIf vbleIn = "paInt" Then : MySettings.paInt = valueIn
            ElseIf vbleIn = "TimeOut" Then : MySettings.TimeOut = valueIn
            ElseIf vbleIn = "panelBTmaxi" Then : MySettings.panelBTmaxi = valueIn
            ElseIf vbleIn = "versionTablaRitmos" Then : MySettings.versionTablaRitmos = valueIn
            ElseIf vbleIn = "DireccionPing" Then : MySettings.DireccionPing = valueIn
            ElseIf vbleIn = "RutaActualizaciones" Then : MySettings.RutaActualizaciones = valueIn
            ElseIf vbleIn = "DireccionIPPublica" Then : MySettings.DireccionIPPublica = valueIn
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "MONTAR FICHERO CONFIGURACION APP"

    ''' <summary>
    ''' The entry point for the settings. The defaults are loaded before the file is read so that
    ''' every field has a value even when the file is new or incomplete.
    ''' </summary>
    Public Sub Establecer_Fichero_Configuracion()

        Try

            DefaultSettingsValues()

            ' Only the directory of the default exe config is used, so quasato.config.exe sits
            ' beside the executable.
            Dim nombreConfig As String = IO.Path.GetDirectoryName(System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.None).FilePath) & "\" & ConfigFileName

            Dim ConfigMap As New ExeConfigurationFileMap

            ConfigMap.ExeConfigFilename = nombreConfig

            ' A missing file gives a configuration with no app settings, so every key is added
            ' below and the save creates the file.
            sConfig = System.Configuration.ConfigurationManager.OpenMappedExeConfiguration(ConfigMap, ConfigurationUserLevel.None)

            Montar_Fichero_Configuracion()

        Catch ex As Exception
            MsgBoxOni("File Config Error [1]: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Reconciles the file with the structure. Afterwards, the file holds one key per field and
    ''' MySettings holds the file's values where they exist.
    ''' </summary>
    Private Sub Montar_Fichero_Configuracion()

        Try

            ' Takes the keys once, before any are added, so the membership test reflects only what
            ' the file held at the start.
            Dim clavesAppConfig() As String = sConfig.AppSettings.Settings.AllKeys

            Dim nombreVble As String = ""

            ' GetFields returns the public instance fields, and a Dim inside a Structure is
            ' public, so every setting is visited.
            For Each vble As Object In GetType(strSettings).GetFields

                nombreVble = CType(vble, System.Reflection.FieldInfo).Name

                If Not clavesAppConfig.Contains(nombreVble) Then
                    ' Writes the current value as text; for example, TimeOut 1 is stored as "1"
                    ' and ActualizacionAuto as "True".
                    sConfig.AppSettings.Settings.Add(nombreVble, CStr(ReadSettings(nombreVble)))
                Else
                    ' The stored text goes through WriteSettings, which converts it to the field's
                    ' type.
                    WriteSettings(nombreVble, sConfig.AppSettings.Settings.Item(nombreVble).Value)
                End If

            Next

            ' Saves so that the keys added above are written to disk.
            sConfig.Save(ConfigurationSaveMode.Full)

        Catch ex As Exception
            ' An error part way through leaves the fields already processed updated in memory and
            ' skips the save.
            MsgBoxOni("File Config Error [2]: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

#End Region

End Module
