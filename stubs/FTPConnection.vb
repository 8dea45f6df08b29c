' Stand-in for edtFTPnet's EnterpriseDT.Net.Ftp.FTPConnection (not served by NuGet): the members
' updateWizard calls, doing real FTP through the framework's FtpWebRequest. ServerAddress may
' carry a port ("host:port").
Namespace EnterpriseDT.Net.Ftp

    Public Class FTPConnection
        Public Property ServerAddress As String
        Public Property UserName As String
        Public Property Password As String
        Private workingDirectory As String = "/"

        Private Function Request(remotePath As String, method As String) As FtpWebResponse
            Dim ftp = CType(WebRequest.Create("ftp://" & ServerAddress & remotePath), FtpWebRequest)
            ftp.Method = method
            ftp.Credentials = New NetworkCredential(UserName, Password)
            ftp.UsePassive = True
            Return CType(ftp.GetResponse(), FtpWebResponse)
        End Function

        ''' <summary>Logs in and lists the root folder, so a wrong address or login fails here.</summary>
        Public Sub Connect()
            Request("/", WebRequestMethods.Ftp.ListDirectory).Close()
        End Sub

        Public Sub ChangeWorkingDirectory(directory As String)
            workingDirectory &= directory.TrimEnd("/"c) & "/"
        End Sub

        Public Sub DownloadFile(localPath As String, remoteFile As String)
            Using response = Request(workingDirectory & remoteFile, WebRequestMethods.Ftp.DownloadFile),
                  output = File.Create(localPath)
                response.GetResponseStream().CopyTo(output)
            End Using
        End Sub
    End Class

End Namespace
