Imports System.Net

Module modDDNS

    ''' <summary>
    ''' Queries the service of the setting DireccionIPPublica (127.0.0.1 as shipped) up to three
    ''' times, five seconds each, and returns the first reply that parses as an address, or "" if
    ''' none does. On Error Resume Next lets a failed request fall through to the next try.
    ''' </summary>
    Public Function WhatsmyIP() As String
        On Error Resume Next
        Dim myip As String = ""

        Dim request As HttpWebRequest = DirectCast(WebRequest.Create(MySettings.DireccionIPPublica), HttpWebRequest)
        request.Timeout = 5000
        Dim response As HttpWebResponse
        response = DirectCast(request.GetResponse(), HttpWebResponse)
        Dim srStreamR As New System.IO.StreamReader(response.GetResponseStream)
        myip = srStreamR.ReadToEnd
        If ValidarIP(myip) Then Return myip


        request = DirectCast(WebRequest.Create(MySettings.DireccionIPPublica), HttpWebRequest)
        request.Timeout = 5000
        response = DirectCast(request.GetResponse(), HttpWebResponse)
        srStreamR = New System.IO.StreamReader(response.GetResponseStream)
        myip = srStreamR.ReadToEnd
        If ValidarIP(myip) Then Return myip


        request = DirectCast(WebRequest.Create(MySettings.DireccionIPPublica), HttpWebRequest)
        request.Timeout = 5000
        response = DirectCast(request.GetResponse(), HttpWebResponse)
        srStreamR = New System.IO.StreamReader(response.GetResponseStream)
        myip = srStreamR.ReadToEnd
        If ValidarIP(myip) Then Return myip


        Return ""

    End Function

    ''' <summary>
    ''' Accepts whatever IPAddress.Parse accepts, IPv4 or IPv6. Nothing or unparsable text gives
    ''' False.
    ''' </summary>
    Public Function ValidarIP(ByVal myip As String) As Boolean
        Try
            System.Net.IPAddress.Parse(myip)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
