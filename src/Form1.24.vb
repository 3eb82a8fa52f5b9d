' TODO scaffold (issue "Main window controls"): OpenMyPBX must get its real behaviour.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Sub OpenMyPBX()
    End Sub
End Class
