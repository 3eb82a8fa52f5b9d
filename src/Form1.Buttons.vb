Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the PBX's myPBX page as the queue user in WebBrowser1, whose HTML Namen_in_Tabelle
    ''' reads for the callers' names. The page lies beside user.soap of the active PBX (pbxUrl).
    ''' </summary>
    Sub OpenMyPBX()
        Try
            Dim Anmeldung As String = "Authorization: Basic " & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(QueueUser & ":" & QueuePass)) & vbCrLf
            WebBrowser1.Navigate(Replace(pbxUrl, "user.soap", "APPS/myPBX/"), "", Nothing, Anmeldung)
            WebbrLDAP.Visible = True
        Catch ex As Exception
            ErrorLog(Now() + " Event:" + Str(Err.Number) + "<error in opening myPBX of the queue> " + ex.Message)
        End Try
    End Sub

    Private Sub WebbrLDAP_Click(sender As Object, e As EventArgs) Handles WebbrLDAP.Click
        WebBrowser1.Visible = Not WebBrowser1.Visible
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Achtung_Click(sender As Object, e As EventArgs) Handles Achtung.Click
        Achtung.Visible = False
        TCPerror.Text = ""
    End Sub
End Class
