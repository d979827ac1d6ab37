' Stand-in for Visual Basic's My.Computer.Network.DownloadFile when asked for its progress window
' (showUI True): Mono's Visual Basic run-time has no such window and the call fails there. This file is
' compiled into the program (src/elnevo.vbproj) as part of its own My.MyComputer, so My.Computer.Network
' is the run-time's Network with that one call downloading without the window; Ping and the rest of
' My.Computer stay the run-time's.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Network As New RedSinVentana

    End Class

    Friend Class RedSinVentana
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Shadows Sub DownloadFile(address As Uri, destinationFileName As String, networkCredentials As Net.ICredentials, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, networkCredentials, False, connectionTimeout, overwrite)
        End Sub

    End Class

End Namespace
