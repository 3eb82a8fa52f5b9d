' TODO scaffold: members still to be written by the issue work (must not stay).
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Private Sub Listen()
    End Sub
    Sub LadeWQcsvTag(Optional ByVal jahrMonat As String = "", Optional ByVal tag As String = "")
    End Sub
    Sub TagsUpdate()
    End Sub
    Sub Nachfuehren()
    End Sub
    Sub HourCounterCheck()
    End Sub
    Sub BerechneGestern()
    End Sub
    Sub OpenMyPBX()
    End Sub
End Class
Public Class DigestAuthFixer
    Sub New(ByVal host As String, ByVal user As String, ByVal pass As String)
    End Sub
    Function GrabResponse(ByVal dir As String, ByVal host As String, ByVal delete As Boolean, ByVal p4 As Boolean, ByVal user As String, ByVal pass As String, ByVal p7 As Boolean, ByVal p8 As String) As String
        Return ""
    End Function
End Class
