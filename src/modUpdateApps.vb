Imports System.Net
Imports System.Text
Imports System.IO

Module modUpdateApps
    ''' <summary>
    ''' Compares the running version with the entries of a remote changelog. It returns the file
    ''' name of the first newer entry, "VERSION_ACTUALIZADA_OK" when no entry is newer, or
    ''' "ERROR_CHANGELOG" on any failure. When EsRevisionAutomaticaIn is True it shows no dialogs
    ''' and leaves frmDownload's text box untouched.
    ''' </summary>
    Public Function BuscarActualizaciones(ByVal URI As String, ByVal AppVersionActual As String, ByVal EsRevisionAutomaticaIn As Boolean) As String

        Try

            'sacamos los dígitos de la version actual
            Dim vermainActual As Integer
            Dim vernumericActual As Integer
            ' The third and fourth parts stay 0 when the current version has only two parts, so
            ' "3.1" compares as 3.1.0.0.
            Dim verstringMainActual As Integer = 0
            Dim verstringNumeroActual As Integer = 0

            Dim partes() As String = Split(AppVersionActual, ".")


            ' The string parts are converted implicitly to Integer. A version without a dot makes
            ' partes(1) throw, and a non-numeric part fails the conversion; both end in the outer
            ' Catch with "ERROR_CHANGELOG".
            vermainActual = partes(0)
            vernumericActual = partes(1)
            If partes.Length > 2 Then verstringMainActual = partes(2)
            If partes.Length > 3 Then verstringNumeroActual = partes(3)


            ' Se crea un objeto WebRequest
            Dim request As WebRequest
            Dim response As WebResponse = Nothing
            Dim reader As StreamReader

            'Solicitamos el fichero de changelog
            Try
                ' Any failure of this first request, not only a web error, triggers exactly one
                ' retry with ".log" replaced by ".txt" in the URI.
                request = WebRequest.Create(URI)
                request.Credentials = CredentialCache.DefaultCredentials

                response = Nothing
                response = request.GetResponse()
            Catch ex As Exception
                URI = URI.Replace(".log", ".txt")
                request = WebRequest.Create(URI)
                request.Credentials = CredentialCache.DefaultCredentials

                response = Nothing
                Try
                    response = request.GetResponse()
                Catch ex2 As System.Net.WebException
                    ' Only the retry's failure is reported. The dialog depends on whether the
                    ' server answered 403, the host name did not resolve, or another protocol
                    ' error occurred, with the raw message as the last resort.
                    If EsRevisionAutomaticaIn = False Then


                        If TypeOf ex2.Response Is HttpWebResponse AndAlso CType(ex2.Response, HttpWebResponse).StatusCode = HttpStatusCode.Forbidden Then
                            MsgBoxOni(mvarCadenaTraduccion(886), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        ElseIf ex2.Status = WebExceptionStatus.NameResolutionFailure Then
                            MsgBoxOni(mvarCadenaTraduccion(830), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        ElseIf ex2.Status = WebExceptionStatus.ProtocolError Then
                            MsgBoxOni(mvarCadenaTraduccion(588), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        Else
                            MsgBox(ex2.Message, MsgBoxStyle.Exclamation)
                        End If
                    End If
                    ' The selection form's internet warning is shown only for a name-resolution
                    ' failure and is hidden for every other web error, whether or not the check is
                    ' automatic.
                    If frmSeleccion.Visible Then
                        If ex2.Status = WebExceptionStatus.NameResolutionFailure Then
                            frmSeleccion.lblAvisoConInternet.Text = "  " & mvarCadenaTraduccion(830)
                            frmSeleccion.pnlAvisoConexionInternet.Visible = True
                            frmSeleccion.tmrInternet.Enabled = True
                        Else
                            frmSeleccion.pnlAvisoConexionInternet.Visible = False
                            frmSeleccion.tmrInternet.Enabled = False
                        End If
                    End If

                    Return "ERROR_CHANGELOG"
                End Try
            End Try

            ' Saca el estatus de la request
            Console.WriteLine(CType(response, HttpWebResponse).StatusDescription)
            ' The response is cast to HttpWebResponse, so a non-HTTP URI throws here and lands in
            ' the outer Catch. Any status description other than "OK", after trimming, counts as a
            ' failed download.
            If Trim(CType(response, HttpWebResponse).StatusDescription) <> "OK" Then
                If EsRevisionAutomaticaIn = False Then  'Si es revision automtica no mostramos avisos
                    MsgBoxOni(mvarCadenaTraduccion(590), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                response.Close()
                Return "ERROR_CHANGELOG"
            End If


            'Leemos el contenido del fichero de actualizaciones online.
            Dim dataStream As Stream = response.GetResponseStream()
            Dim Lineas As String
            ' The body is read as UTF-8 without byte-order-mark detection. Reader and response are
            ' closed before parsing, so the rest works only on the in-memory text in Lineas.
            reader = New StreamReader(dataStream, System.Text.Encoding.UTF8, False)
            Lineas = reader.ReadToEnd()
            Console.WriteLine(Lineas)
 
            ' Limpia la strig de las respuesta y cierra la respuesta
            reader.Close()
            response.Close()

            'separamos las lienas por cada Version 
            Dim lineslist() As String = Split(Lineas, "* Version:")  'Se especifica para evitar el *VersionMainX
            Dim linesversionslist() As String
            Dim verString As String = ""
            Dim partes_fwnumeric() As String = New String() {}
            Dim ficheroNuevaVersion As String = ""
            ' Entries are checked in file order and the loop stops at the first newer one. The
            ' chosen entry is therefore the first newer entry in the file, not necessarily the
            ' highest version listed.
            For I_version = 0 To lineslist.Length - 1
                If Trim(lineslist(I_version)) <> "" Then
                    linesversionslist = Split(lineslist(I_version), vbCrLf) 'separamos líneas de la version
                    verString = Trim(linesversionslist(0))
                    verString = Trim(ModComun.RevisarFw_Numeric(verString))
                    partes_fwnumeric = Split(verString, ".")
                    ' Two- and three-part versions are padded with zeros to four parts, so "4.2"
                    ' becomes 4,2,0,0 and "4.2.7" becomes 4,2,7,0. A one-part version keeps length
                    ' 1 and is skipped by the check below.
                    If partes_fwnumeric.Length = 2 Then
                        ReDim Preserve partes_fwnumeric(3)
                        partes_fwnumeric(2) = 0
                        partes_fwnumeric(3) = 0
                    ElseIf partes_fwnumeric.Length = 3 Then
                        ReDim Preserve partes_fwnumeric(3)
                        partes_fwnumeric(3) = 0
                    End If
                    ' VERSION_NUEVA is cleared for every non-blank entry. After the loop it holds
                    ' the matched version only when the loop exited on a match, and "" otherwise.
                    frmDownload.VERSION_NUEVA = ""
                    If partes_fwnumeric.Length >= 3 Then
                        'Primera subida: Main
                        If partes_fwnumeric(0) > vermainActual Then
                            frmDownload.VERSION_NUEVA = verString
                            ' The file name comes from the entry's second line, with every "*" and
                            ' "File:" removed and then trimmed. An entry with only one line makes
                            ' this index throw into the outer Catch.
                            ficheroNuevaVersion = Trim(linesversionslist(1).Replace("*", "").Replace("File:", ""))
                            Exit For
                        ElseIf partes_fwnumeric(0) = vermainActual And partes_fwnumeric(1) > vernumericActual Then 'subida Numeric
                            frmDownload.VERSION_NUEVA = verString
                            ficheroNuevaVersion = Trim(linesversionslist(1).Replace("*", "").Replace("File:", ""))
                            Exit For
                        ElseIf partes_fwnumeric(0) = vermainActual And partes_fwnumeric(1) = vernumericActual And partes_fwnumeric(2) > verstringMainActual Then  'Subida Main2
                            frmDownload.VERSION_NUEVA = verString
                            ficheroNuevaVersion = Trim(linesversionslist(1).Replace("*", "").Replace("File:", ""))
                            Exit For
                        ElseIf partes_fwnumeric(0) = vermainActual And partes_fwnumeric(1) = vernumericActual And partes_fwnumeric(2) = verstringMainActual And partes_fwnumeric(3) > verstringNumeroActual Then  'Subida Numero
                            frmDownload.VERSION_NUEVA = verString
                            ficheroNuevaVersion = Trim(linesversionslist(1).Replace("*", "").Replace("File:", ""))
                            Exit For
                        End If
                    End If
                End If
            Next I_version

            ' An empty file name means no entry was newer, which is reported as up to date rather
            ' than as an error.
            If ficheroNuevaVersion = "" Then
                If EsRevisionAutomaticaIn = False Then
                    MsgBoxOni(mvarCadenaTraduccion(589), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
                Return "VERSION_ACTUALIZADA_OK"
            End If

            'Ha encontrado una nueva version superior a la actual.
            If EsRevisionAutomaticaIn = True Then
                ' Automatic checks return the file name here without writing to frmDownload's text
                ' box or showing any dialog.
                Return ficheroNuevaVersion
            End If

            'Volcamos en el RichTextBox todos los cambios de la nueva.
            For I_version = 0 To lineslist.Length - 1
                If lineslist(I_version) <> "" Then
                    linesversionslist = Split(lineslist(I_version), vbCrLf) 'separamos líneas de la version
                    'Titulo de la Version:
                    frmDownload.RichTextBox1.AppendText(vbCrLf)
                    ' Moving SelectionStart to the end before setting SelectionColor and
                    ' SelectionFont makes those styles apply to the text appended next. Titles get
                    ' bold dark blue, and body lines get the regular font in black.
                    frmDownload.RichTextBox1.SelectionStart = frmDownload.RichTextBox1.TextLength
                    frmDownload.RichTextBox1.SelectionColor = Color.FromArgb(255, 0, 74, 112)
                    frmDownload.RichTextBox1.SelectionFont = New Font(frmDownload.RichTextBox1.Font, FontStyle.Bold)
                    frmDownload.RichTextBox1.AppendText("  Version: " & linesversionslist(0) & vbCrLf)
                    frmDownload.RichTextBox1.AppendText(vbCrLf)
                    'Descripcion de la Version:
                    For I_Line_version = 1 To linesversionslist.Length - 1
                        ' Empty lines and lines containing "Log:" or "File:" are left out of the
                        ' description, so only the change notes of each entry are shown.
                        If linesversionslist(I_Line_version) <> "" AndAlso InStr(linesversionslist(I_Line_version), "Log:") = 0 AndAlso InStr(linesversionslist(I_Line_version), "File:") = 0 Then
                            frmDownload.RichTextBox1.SelectionStart = frmDownload.RichTextBox1.TextLength
                            frmDownload.RichTextBox1.SelectionFont = frmDownload.RichTextBox1.Font
                            frmDownload.RichTextBox1.SelectionColor = Color.FromArgb(255, 0, 0, 0)
                            frmDownload.RichTextBox1.AppendText(linesversionslist(I_Line_version) & vbCrLf)
                        End If
                    Next I_Line_version
                End If
            Next I_version


            ' verString still holds the matched version here, because the search loop exited right
            ' after setting it.
            MsgBoxOni(mvarCadenaTraduccion(585) & ": " & verString & vbCrLf, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)

            Return ficheroNuevaVersion

        Catch ex As Exception
            ' Any unexpected exception, including bad version parts or missing entry lines, is
            ' shown only in interactive checks; every path through this Catch returns
            ' "ERROR_CHANGELOG".
            If EsRevisionAutomaticaIn = False Then  'Si es revision automtica no mostramos avisos
                MsgBoxOni("Error changelog: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            Return "ERROR_CHANGELOG"
        End Try

    End Function
    ''' <summary>
    ''' Returns the first element from posinicio onward that contains Tag and leaves posinicio at
    ''' that index, not past it. Returns "" when nothing matches or when indexing throws, for
    ''' example with a negative posinicio.
    ''' </summary>
    Private Function BuscarStrVector(ByVal partes() As String, ByVal Tag As String, ByRef posinicio As Integer) As String
        Try
            For I = posinicio To partes.Length - 1
                If InStr(partes(I), Tag) > 0 Then
                    posinicio = I
                    Return partes(I)
                End If
            Next I
            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function


    Public Function DescargarFicheroWeb(ByVal URI As String, ByVal destino As String, ByVal overwrite As Boolean) As Boolean

        Try
            ' The download shows the standard progress dialog (showUI True) and uses a 100000 ms
            ' timeout; overwrite decides whether an existing destino may be replaced. Any
            ' exception, including the user cancelling that dialog, is shown and gives False.
            My.Computer.Network.DownloadFile(New Uri(URI), destino, CredentialCache.DefaultCredentials, True, 100000, overwrite)

            Return True
        Catch ex2 As Exception
            MsgBoxOni("Error: " & ex2.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try

    End Function

    Public Function Revision_ConexionInternet() As Boolean
        Try
            ' The warning panel and tmrInternet are disabled at the start, and every return path
            ' sets the panel's Enabled back to True.
            frmSeleccion.pnlAvisoConexionInternet.Enabled = False
            frmSeleccion.tmrInternet.Enabled = False
            Mi_Sleep(1000)
            ' A failed ping returns False only when the selection form is visible; otherwise
            ' execution continues to the HTTP check, which can still report success. An empty or
            ' invalid address makes Ping throw into the outer Catch.
            If My.Computer.Network.Ping(Trim(MySettings.DireccionPing)) = False Then
                If frmSeleccion.Visible = True Then
                    frmSeleccion.lblAvisoConInternet.Text = "  " & mvarCadenaTraduccion(830)
                    frmSeleccion.pnlAvisoConexionInternet.Visible = True
                    frmSeleccion.pnlAvisoConexionInternet.Enabled = True
                    frmSeleccion.tmrInternet.Enabled = True
                    Return False
                End If
            End If

            ' Se crea un objeto WebRequest
            Dim request As WebRequest
            Dim response As WebResponse = Nothing
            Dim Ruta As String
            Dim file As String

            'Solicitamos el fichero de changelog
            Ruta = MySettings.RutaActualizaciones
            ' The check requests a fixed changelog file under RutaActualizaciones and closes the
            ' response at once, so only reachability matters, not the file's content.
            file = "smartcom_360.log"
            request = WebRequest.Create(Ruta & file)
            request.Credentials = CredentialCache.DefaultCredentials
            Try
                response = request.GetResponse()
                response.Close()
            Catch ex2 As System.Net.WebException
                ' Only a name-resolution failure with the form visible returns False. Any other
                ' web error, such as a 404, falls through and the connection is reported as
                ' available, while non-web exceptions reach the outer Catch.
                If frmSeleccion.Visible = True Then
                    If ex2.Status = WebExceptionStatus.NameResolutionFailure Then
                        frmSeleccion.lblAvisoConInternet.Text = "  " & mvarCadenaTraduccion(830)
                        frmSeleccion.pnlAvisoConexionInternet.Visible = True
                        frmSeleccion.pnlAvisoConexionInternet.Enabled = True
                        frmSeleccion.tmrInternet.Enabled = True
                        Return False
                    End If
                End If
            End Try

            ' On success the warning panel is hidden, and tmrInternet stays disabled from the
            ' start of the method.
            frmSeleccion.pnlAvisoConexionInternet.Visible = False
            frmSeleccion.pnlAvisoConexionInternet.Enabled = True
            Return True
        Catch ex As Exception
            frmSeleccion.pnlAvisoConexionInternet.Enabled = True
            Return False
        End Try
    End Function

End Module
