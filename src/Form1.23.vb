' TODO scaffold (issue "Periodic statistics"): these members must get their real behaviour.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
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
End Class
