Imports System.Net.Mail
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "e-mail send"

    ''' <summary>
    ''' Sends what eMail queued in emailBuffer, in order: row 0 holds the count (column 0) and the
    ''' read pointer (column 1). With setup's emailServer or emailDomain set the mail goes by SMTP,
    ''' with both empty through Outlook (myOutlook). Once all are sent the buffer starts again at row 1.
    ''' </summary>
    Public Sub SendEmails()
        Dim Lesepointer As Integer
        Try
            Do While Val(emailBuffer(0, 1)) < Val(emailBuffer(0, 0))
                Lesepointer = CInt(Val(emailBuffer(0, 1))) + 1
                ' The pointer moves before the send, so a mail that fails is logged and dropped.
                emailBuffer(0, 1) = Str(Lesepointer)
                If setup.emailDomain.Text = "" And setup.emailServer.Text = "" Then
                    ' A file named in column 1 goes as attachment (myOutlook adds it), not as text.
                    If File.Exists(emailBuffer(Lesepointer, 1)) Then
                        myOutlook(emailBuffer(Lesepointer, 0), "", Lesepointer)
                    Else
                        myOutlook(emailBuffer(Lesepointer, 0), emailBuffer(Lesepointer, 1), Lesepointer)
                    End If
                Else
                    SMTPmail(Lesepointer)
                End If
                If setup.TraceEmail.Checked Then ErrorLog(Now & " e-mail sent: " & emailBuffer(Lesepointer, 0))
            Loop
            emailBuffer(0, 0) = "0"
            emailBuffer(0, 1) = "0"
        Catch ex As Exception
            ErrorLog(Now & " Event:" & Str(Err.Number) & " <error in sending e-mail " & Lesepointer.ToString & " (" & ex.Message & ")")
            TCPerror.Text = " Event:" & Str(Err.Number) & " error in sending e-mail (" & ex.Message & ")"
        End Try
    End Sub

    ''' <summary>
    ''' One mail of emailBuffer row Lesepointer to setup.emailAccount through setup.emailServer:
    ''' column 1 is attached when it names an existing file, else it is the text.
    ''' </summary>
    Private Sub SMTPmail(Lesepointer As Integer)
        Dim Absender As String = setup.FromEmail.Text
        ' Without FromEmail: iqm@domain, or iQM-<iQM_ID>@domain (setup's tooltips).
        If Absender = "" Then
            If setup.iQMid.Text = "" Then
                Absender = "iqm@" & setup.emailDomain.Text
            Else
                Absender = "iQM-" & setup.iQMid.Text & "@" & setup.emailDomain.Text
            End If
        End If
        Using Nachricht As New MailMessage(Absender, setup.emailAccount.Text)
            Nachricht.Subject = emailBuffer(Lesepointer, 0)
            If File.Exists(emailBuffer(Lesepointer, 1)) Then
                ' An empty text, not none: Mono's SmtpClient fails on a mail with attachment and no body.
                Nachricht.Body = ""
                Nachricht.Attachments.Add(New Attachment(emailBuffer(Lesepointer, 1)))
            Else
                Nachricht.Body = emailBuffer(Lesepointer, 1)
            End If
            Using Server As New SmtpClient(setup.emailServer.Text)
                ' mailPort empty: port 25 (setup's tooltip)
                If Val(setup.mailPort.Text) > 0 Then Server.Port = CInt(Val(setup.mailPort.Text))
                Server.EnableSsl = setup.SSLmail.Checked
                If setup.emailUser.Text <> "" Then
                    Server.Credentials = New Net.NetworkCredential(setup.emailUser.Text, setup.emailPassword.Text)
                End If
                Server.Send(Nachricht)
            End Using
        End Using
    End Sub

#End Region

    Private Sub LstHour_Click(sender As Object, e As EventArgs) Handles LstHour.Click
        HourEmail("AH03")
    End Sub

    Private Sub DumpStat_Click(sender As Object, e As EventArgs) Handles DumpStat.Click
        ManAGdump()
    End Sub

    Private Sub DumpWQ_Click(sender As Object, e As EventArgs) Handles DumpWQ.Click
        ManWQdump()
    End Sub

End Class
