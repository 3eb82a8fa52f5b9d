' TODO scaffold (issue "Call-back requests"): must get its real behaviour.
Public Class DigestAuthFixer
    Sub New(ByVal host As String, ByVal user As String, ByVal pass As String)
    End Sub
    Function GrabResponse(ByVal dir As String, ByVal host As String, ByVal delete As Boolean, ByVal p4 As Boolean, ByVal user As String, ByVal pass As String, ByVal p7 As Boolean, ByVal p8 As String) As String
        Return ""
    End Function
End Class
