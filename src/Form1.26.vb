' TODO scaffold (issue Mail reports)
Partial Public Class Form1
    Public Sub SendEmails() : End Sub
End Class
