' Stand-in for Microsoft Outlook (a Windows host program that cannot be had here), compiled into
' iQM. myOutlook (Form1.MailQueue.vb) reaches it through CreateObject("Outlook.application"), which finds
' this class by its ProgId. It has only what myOutlook calls: CreateItem(0), and on the mail item
' Subject, To, HTMLBody, Attachments.Add and Send.
' Send writes the message as a text file (headers, a blank line, the body) into the folder that the
' environment variable IQM_OUTLOOK names, or else into the "Outlook" folder of the user's home.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Outlook.Application")>
Public Class OutlookApplication
    Public Function CreateItem(itemType As Integer) As OutlookMailItem
        ' 0 = olMailItem, the only item type iQM creates.
        If itemType <> 0 Then Throw New ArgumentException("only mail items (0) are known")
        Return New OutlookMailItem()
    End Function
End Class

Public Class OutlookMailItem
    Public Subject As String = ""
    Public [To] As String = ""
    Public HTMLBody As String = ""
    Public ReadOnly Attachments As New OutlookAttachments()

    Public Sub Send()
        Dim folder As String = Environment.GetEnvironmentVariable("IQM_OUTLOOK")
        If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Outlook")
        Directory.CreateDirectory(folder)
        Dim text As String = "To: " & [To] & vbLf & "Subject: " & Subject & vbLf
        For Each a As String In Attachments.Files
            text &= "Attachment: " & a & vbLf
        Next
        File.WriteAllText(Path.Combine(folder, DateTime.Now.ToString("yyyyMMdd_HHmmss_fffffff") & ".txt"), text & vbLf & HTMLBody)
    End Sub
End Class

Public Class OutlookAttachments
    Public ReadOnly Files As New List(Of String)

    Public Sub Add(source As String)
        If Not File.Exists(source) Then Throw New FileNotFoundException("attachment not found", source)
        Files.Add(source)
    End Sub
End Class
