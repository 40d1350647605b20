' Stand-in for My.Computer.Network.UploadFile: Mono's throws NullReferenceException when showUI is
' True, since its progress dialog never builds its controls. Compiled in only off Windows. It
' uploads the file to the ftp:// address for real through System.Net, shows no progress dialog,
' and throws when the upload fails, as the real one does.

Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly ftpNetwork As New FtpNetwork

        Public Shadows ReadOnly Property Network() As FtpNetwork
            Get
                Return ftpNetwork
            End Get
        End Property
    End Class

    Friend Class FtpNetwork

        Public Sub UploadFile(ByVal sourceFileName As String, ByVal address As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer, ByVal onUserCancel As FileIO.UICancelOption)
            Dim request As System.Net.FtpWebRequest = CType(System.Net.WebRequest.Create(address), System.Net.FtpWebRequest)
            request.Method = System.Net.WebRequestMethods.Ftp.UploadFile
            request.Credentials = New System.Net.NetworkCredential(userName, password)
            request.Timeout = connectionTimeout
            request.ReadWriteTimeout = connectionTimeout
            Dim data As Byte() = System.IO.File.ReadAllBytes(sourceFileName)
            Using stream As System.IO.Stream = request.GetRequestStream()
                stream.Write(data, 0, data.Length)
            End Using
            request.GetResponse().Close()
        End Sub
    End Class
End Namespace
