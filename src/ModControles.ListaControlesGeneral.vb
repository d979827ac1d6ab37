' Builds the shared control-name lookup lstCtrlGeneral by merging, panel by panel, the
' control-to-translation lists returned by GetListaControles, and then adds four fixed entries for
' the status panel. Where a control name appears more than once, the first entry seen is kept. Any
' failure is reported in a critical message box that names the panel and the index being
' processed.
Partial Module ModControles

#Region "VARIABLES"
    '****************************************************************************************************
    '*************************************** DICCIONARIOS DE CONTROLES
    '****************************************************************************************************

    'Lista de controles generales y sus traducciones (GENERAL)
    Private lstCtrlGeneral As SortedList(Of String, String())

#End Region


    ''' <summary>
    ''' Fills lstCtrlGeneral without clearing it first, so any entries already in the list stay and
    ''' win over new ones with the same name.
    ''' </summary>
    Public Sub CargarListaControlesGeneral()

        Dim Panel As String = ""
        ' Starts at -1 so that an error raised before the inner loop runs reports -1 as the index.
        Dim i As Integer = -1
        Dim strControles() As String

        Try

            ' The order matters: when two panels list the same control name, the earlier panel's
            ' translations are the ones kept.
            strControles = {"Comunicacion", "Ais", "AisSb", "Iridium", "IridiumSb", "GSM", "GSMSb", "Radio", "RadioSb", "Fotocelula", "Ritmos", "Power1",
                            "Power2", "Power3", "GPS", "EstGPSp1", "EstGPSp2", "EstGPSp3", "EstGPSp4", "ConfigPro", "Calculos", "Rtm23",
                            "NomBaliza", "VtblRitmos", "vSist", "Test", "Alarmas_Test", "Alarmas_Info"}

            Dim lstCtrlGeneralTmp As SortedList(Of String, String()) = New SortedList(Of String, String())

            For Each Panel In strControles

                lstCtrlGeneralTmp = GetListaControles(Panel)

                For i = 0 To lstCtrlGeneralTmp.Count - 1

                    Try

                        ' Skips names already present, so a repeated control never raises a
                        ' duplicate-key error.
                        If Not lstCtrlGeneral.ContainsKey(lstCtrlGeneralTmp.Keys(i)) Then
                            lstCtrlGeneral.Add(lstCtrlGeneralTmp.Keys(i), lstCtrlGeneralTmp.Values(i))
                        End If

                    Catch ex As Exception
                        ' This catch covers a single entry, so one bad entry is reported and the
                        ' loop moves on to the next.
                        MsgBoxOni(ex.Message & " " & Panel & " " & CStr(i), MsgBoxStyle.Critical)
                    End Try

                Next

            Next

            '**************************
            '**  PANEL "ESTADO" 
            '**************************
            Panel = "Estado"
            ' Add throws if the key already exists, and the outer catch then skips the remaining
            ' fixed entries. The colon is stripped from each translated caption.
            lstCtrlGeneral.Add("lblEmergencia", {mvarCadenaTraduccion(160).Replace(":", "")})
            lstCtrlGeneral.Add("txtMainModoFotocelula", {mvarCadenaTraduccion(155).Replace(":", "")})
            lstCtrlGeneral.Add("txtMainGpsActivo", {mvarCadenaTraduccion(154).Replace(":", "")})
            lstCtrlGeneral.Add("txtMainVbat", {"Vbat"})

        Catch ex As Exception
            MsgBoxOni(ex.Message & " " & Panel & " " & CStr(i), MsgBoxStyle.Critical)
        End Try

    End Sub

End Module
