' Stand-in for one member of Visual Basic's runtime that fails here: under Mono,
' My.Computer.Network.DownloadFile with showUI throws NullReferenceException while it builds its
' progress dialog. This partial My.MyComputer shadows Network with a class that holds just the
' overload Form2 calls, and does the real download with the given credentials and timeout.
' A destination that begins with a drive letter is saved where Mono starts it from (C:\temp\X as
' /temp/X), and a saved .exe is made runnable, as it is on Windows.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Network As MyNetwork
            Get
                Return New MyNetwork()
            End Get
        End Property
    End Class

    Friend Class MyNetwork

        Public Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            If destinationFileName Like "[A-Za-z]:\*" Then destinationFileName = Mid(destinationFileName, 3).Replace("\", "/")
            If System.IO.File.Exists(destinationFileName) And Not overwrite Then
                Throw New System.IO.IOException("The destination file already exists: " & destinationFileName)
            End If
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(destinationFileName)))
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(address)
            request.Credentials = New System.Net.NetworkCredential(userName, password)
            request.Timeout = connectionTimeout
            Using response As System.Net.WebResponse = request.GetResponse()
                Using target As System.IO.FileStream = System.IO.File.Create(destinationFileName)
                    response.GetResponseStream().CopyTo(target)
                End Using
            End Using
            If destinationFileName.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
                Process.Start("chmod", "+x """ & destinationFileName & """").WaitForExit()
            End If
        End Sub
    End Class
End Namespace
