Imports System.IO
Imports System.Net

''' <summary>
''' Reads (GET) or deletes (DELETE) a file or folder listing on the call-flow web server with HTTP
''' digest credentials. Errors come back as WebException; a wrong user or password gives "(401)"
''' in its message.
''' </summary>
Public Class DigestAuthFixer
    Private ReadOnly credentials As New CredentialCache()

    Sub New(ByVal host As String, ByVal user As String, ByVal pass As String)
        credentials.Add(New Uri(host), "Digest", New NetworkCredential(user, pass))
    End Sub

    ''' <summary>
    ''' Requests host + dir with the credentials given to New (every caller passes the same user and
    ''' pass here again) and returns the body. delete sends DELETE instead of GET. The fourth,
    ''' seventh and eighth arguments are False, False and "" in every call and are not used.
    ''' </summary>
    Function GrabResponse(ByVal dir As String, ByVal host As String, ByVal delete As Boolean, ByVal p4 As Boolean, ByVal user As String, ByVal pass As String, ByVal p7 As Boolean, ByVal p8 As String) As String
        Dim request As HttpWebRequest = WebRequest.Create(host + dir)
        request.Credentials = credentials
        If delete Then request.Method = "DELETE"
        Using response As WebResponse = request.GetResponse()
            Using reader As New StreamReader(response.GetResponseStream())
                Return reader.ReadToEnd()
            End Using
        End Using
    End Function
End Class
