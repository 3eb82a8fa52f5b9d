' Code in this part of the form saves counter values to an XML file, runs a few toggle buttons,
' queues e-mail entries and sends mail through Outlook automation. Toggle buttons keep their
' on/off state in their Tag string, where an empty Tag means off. eMail stores entries in the
' shared emailBuffer array, using row 0 as the count. myOutlook takes a row index into that same
' array to pick the attachment path. The wrap-up handlers share GenWRUP, GenOVR and WrapStat with
' the rest of the form.
Imports System.Text
Imports System.Xml
Imports System.Xml.XPath

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

' Sheet version information

    'Provide e-mail envelop daring a loop and do senmd within the incoming event


#Region " Save "
    ''' <summary>
    ''' Writes the values shown in the AH01 to AH08 text boxes to Pfad &amp; "iQMAH.xml", replacing
    ''' the file each time. Each block becomes one element with the same sixteen attributes. Every
    ''' value is written as the control's raw text, unchecked, so anything reading the file must
    ''' parse it itself.
    ''' </summary>
    Private Sub Save_AHx()
        Try

            ' UnicodeEncoding makes the file UTF-16, and the writer records that encoding in the
            ' XML declaration.
            Dim nsrUnicode As New UnicodeEncoding
            ' Pfad is put straight in front of the file name, so it must already end with a path
            ' separator.
            Dim nsrTextWriter As New XmlTextWriter(Pfad & "iQMAH.xml", nsrUnicode)

            With nsrTextWriter
                .Formatting = Formatting.Indented
                .Indentation = 4
                .WriteStartDocument()
                ' AH-CNT is the single root element, and it stays open until the matching
                ' WriteEndElement after the IVR element.
                .WriteStartElement("AH-CNT")

                ' AH01
                .WriteStartElement("AH01")
                .WriteAttributeString("Wsec", AH01TWS.Text)
                .WriteAttributeString("Wmin", AH01TWM.Text)
                .WriteAttributeString("Whr", AH01TWH.Text)
                .WriteAttributeString("Wday", AH01TWD.Text)
                .WriteAttributeString("Wpeaksec", AH01PWS.Text)
                .WriteAttributeString("Wpeakmin", AH01PWM.Text)

                .WriteAttributeString("Wavsec", AH01AWS.Text)
                .WriteAttributeString("Wavmin", AH01AWM.Text)
                .WriteAttributeString("Abasec", AH01AAS.Text)
                .WriteAttributeString("Abamin", AH01AAM.Text)

                ' The two-letter attribute names are kept exactly as written, because any reader
                ' of this file looks them up by those names.
                .WriteAttributeString("TC", AH01TC.Text)
                .WriteAttributeString("PC", AH01PC.Text)
                .WriteAttributeString("AC", AH01AC.Text)
                .WriteAttributeString("TA", AH01TA.Text)
                .WriteAttributeString("PA", AH01PA.Text)
                .WriteAttributeString("AA", AH01AA.Text)
                .WriteEndElement()


                ' AH02
                .WriteStartElement("AH02")
                .WriteAttributeString("Wsec", AH02TWS.Text)
                .WriteAttributeString("Wmin", AH02TWM.Text)
                .WriteAttributeString("Whr", AH02TWH.Text)
                .WriteAttributeString("Wday", AH02TWD.Text)
                .WriteAttributeString("Wpeaksec", AH02PWS.Text)
                .WriteAttributeString("Wpeakmin", AH02PWM.Text)

                .WriteAttributeString("Wavsec", AH02AWS.Text)
                .WriteAttributeString("Wavmin", AH02AWM.Text)
                .WriteAttributeString("Abasec", AH02AAS.Text)
                .WriteAttributeString("Abamin", AH02AAM.Text)

                .WriteAttributeString("TC", AH02TC.Text)
                .WriteAttributeString("PC", AH02PC.Text)
                .WriteAttributeString("AC", AH02AC.Text)
                .WriteAttributeString("TA", AH02TA.Text)
                .WriteAttributeString("PA", AH02PA.Text)
                .WriteAttributeString("AA", AH02AA.Text)
                ' Only AH02 carries the extra XX attribute, taken from FromReset, so a reader must
                ' not expect XX on the other elements.
                .WriteAttributeString("XX", FromReset.Text)
                .WriteEndElement()


                ' AH03
                .WriteStartElement("AH03")
                .WriteAttributeString("Wsec", AH03TWS.Text)
                .WriteAttributeString("Wmin", AH03TWM.Text)
                .WriteAttributeString("Whr", AH03TWH.Text)
                .WriteAttributeString("Wday", AH03TWD.Text)
                .WriteAttributeString("Wpeaksec", AH03PWS.Text)
                .WriteAttributeString("Wpeakmin", AH03PWM.Text)

                .WriteAttributeString("Wavsec", AH03AWS.Text)
                .WriteAttributeString("Wavmin", AH03AWM.Text)
                .WriteAttributeString("Abasec", AH03AAS.Text)
                .WriteAttributeString("Abamin", AH03AAM.Text)

                .WriteAttributeString("TC", AH03TC.Text)
                .WriteAttributeString("PC", AH03PC.Text)
                .WriteAttributeString("AC", AH03AC.Text)
                .WriteAttributeString("TA", AH03TA.Text)
                .WriteAttributeString("PA", AH03PA.Text)
                .WriteAttributeString("AA", AH03AA.Text)
                .WriteEndElement()


                ' AH04
                .WriteStartElement("AH04")
                .WriteAttributeString("Wsec", AH04TWS.Text)
                .WriteAttributeString("Wmin", AH04TWM.Text)
                .WriteAttributeString("Whr", AH04TWH.Text)
                .WriteAttributeString("Wday", AH04TWD.Text)
                .WriteAttributeString("Wpeaksec", AH04PWS.Text)
                .WriteAttributeString("Wpeakmin", AH04PWM.Text)

                .WriteAttributeString("Wavsec", AH04AWS.Text)
                .WriteAttributeString("Wavmin", AH04AWM.Text)
                .WriteAttributeString("Abasec", AH04AAS.Text)
                .WriteAttributeString("Abamin", AH04AAM.Text)

                .WriteAttributeString("TC", AH04TC.Text)
                .WriteAttributeString("PC", AH04PC.Text)
                .WriteAttributeString("AC", AH04AC.Text)
                .WriteAttributeString("TA", AH04TA.Text)
                .WriteAttributeString("PA", AH04PA.Text)
                .WriteAttributeString("AA", AH04AA.Text)
                .WriteEndElement()

                ' AH05
                .WriteStartElement("AH05")
                .WriteAttributeString("Wsec", AH05TWS.Text)
                .WriteAttributeString("Wmin", AH05TWM.Text)
                .WriteAttributeString("Whr", AH05TWH.Text)
                .WriteAttributeString("Wday", AH05TWD.Text)
                .WriteAttributeString("Wpeaksec", AH05PWS.Text)
                .WriteAttributeString("Wpeakmin", AH05PWM.Text)

                .WriteAttributeString("Wavsec", AH05AWS.Text)
                .WriteAttributeString("Wavmin", AH05AWM.Text)
                .WriteAttributeString("Abasec", AH05AAS.Text)
                .WriteAttributeString("Abamin", AH05AAM.Text)

                .WriteAttributeString("TC", AH05TC.Text)
                .WriteAttributeString("PC", AH05PC.Text)
                .WriteAttributeString("AC", AH05AC.Text)
                .WriteAttributeString("TA", AH05TA.Text)
                .WriteAttributeString("PA", AH05PA.Text)
                .WriteAttributeString("AA", AH05AA.Text)
                .WriteEndElement()


                ' AH06
                .WriteStartElement("AH06")
                .WriteAttributeString("Wsec", AH06TWS.Text)
                .WriteAttributeString("Wmin", AH06TWM.Text)
                .WriteAttributeString("Whr", AH06TWH.Text)
                .WriteAttributeString("Wday", AH06TWD.Text)
                .WriteAttributeString("Wpeaksec", AH06PWS.Text)
                .WriteAttributeString("Wpeakmin", AH06PWM.Text)

                .WriteAttributeString("Wavsec", AH06AWS.Text)
                .WriteAttributeString("Wavmin", AH06AWM.Text)
                .WriteAttributeString("Abasec", AH06AAS.Text)
                .WriteAttributeString("Abamin", AH06AAM.Text)

                .WriteAttributeString("TC", AH06TC.Text)
                .WriteAttributeString("PC", AH06PC.Text)
                .WriteAttributeString("AC", AH06AC.Text)
                .WriteAttributeString("TA", AH06TA.Text)
                .WriteAttributeString("PA", AH06PA.Text)
                .WriteAttributeString("AA", AH06AA.Text)
                .WriteEndElement()

                ' AH07
                .WriteStartElement("AH07")
                .WriteAttributeString("Wsec", AH07TWS.Text)
                .WriteAttributeString("Wmin", AH07TWM.Text)
                .WriteAttributeString("Whr", AH07TWH.Text)
                .WriteAttributeString("Wday", AH07TWD.Text)
                .WriteAttributeString("Wpeaksec", AH07PWS.Text)
                .WriteAttributeString("Wpeakmin", AH07PWM.Text)

                .WriteAttributeString("Wavsec", AH07AWS.Text)
                .WriteAttributeString("Wavmin", AH07AWM.Text)
                .WriteAttributeString("Abasec", AH07AAS.Text)
                .WriteAttributeString("Abamin", AH07AAM.Text)

                .WriteAttributeString("TC", AH07TC.Text)
                .WriteAttributeString("PC", AH07PC.Text)
                .WriteAttributeString("AC", AH07AC.Text)
                .WriteAttributeString("TA", AH07TA.Text)
                .WriteAttributeString("PA", AH07PA.Text)
                .WriteAttributeString("AA", AH07AA.Text)
                .WriteEndElement()

                ' AH08
                .WriteStartElement("AH08")
                .WriteAttributeString("Wsec", AH08TWS.Text)
                .WriteAttributeString("Wmin", AH08TWM.Text)
                .WriteAttributeString("Whr", AH08TWH.Text)
                .WriteAttributeString("Wday", AH08TWD.Text)
                .WriteAttributeString("Wpeaksec", AH08PWS.Text)
                .WriteAttributeString("Wpeakmin", AH08PWM.Text)

                .WriteAttributeString("Wavsec", AH08AWS.Text)
                .WriteAttributeString("Wavmin", AH08AWM.Text)
                .WriteAttributeString("Abasec", AH08AAS.Text)
                .WriteAttributeString("Abamin", AH08AAM.Text)

                .WriteAttributeString("TC", AH08TC.Text)
                .WriteAttributeString("PC", AH08PC.Text)
                .WriteAttributeString("AC", AH08AC.Text)
                .WriteAttributeString("TA", AH08TA.Text)
                .WriteAttributeString("PA", AH08PA.Text)
                .WriteAttributeString("AA", AH08AA.Text)

                .WriteEndElement()

                ' IVR sits beside AH01 to AH08 under the root and holds just the Jobs count from
                ' IVRSCNT.
                .WriteStartElement("IVR") 'iqm30
                .WriteAttributeString("Jobs", IVRSCNT.Text)
                .WriteEndElement()

                ' Closes the AH-CNT root. It must come after every child element, or the document
                ' is not well formed.
                .WriteEndElement()

                ' Close flushes the buffered output to disk and releases the file, so the file's
                ' content is only complete after this call.
                .Close()
            End With

        Catch ex As Exception
            ' Inside a Catch block Err is filled from the caught exception, so in practice this
            ' logs the error number.
            If Err.Number <> 0 Then
                ErrorLog(Now & " Event:" & Str(Err.Number) & " <error in Saving AH01")
            End If
        End Try
    End Sub


#End Region
    ''' <summary>
    ''' Toggles the log button between two states held in its Tag: "" for off and "1" for on.
    ''' BerechneGestern runs on every click, before the toggle.
    ''' </summary>
    Private Sub LogONOFF_Click(sender As System.Object, e As System.EventArgs) Handles LogONOFF.Click 'iQM40

        BerechneGestern()

        ' From here on, any error is skipped and the next statement still runs, so a partly
        ' applied style change raises no message.
        On Error Resume Next
        If LogONOFF.Tag = "" Then
            LogONOFF.Tag = "1"
            LogONOFF.BackColor = Color.OrangeRed
            LogONOFF.ForeColor = Color.White
            ' The button caption comes from the text of LogoffDummy, and LogonDummy in the other
            ' branch, rather than a fixed string.
            LogONOFF.Text = LogoffDummy.Text
        Else
            LogONOFF.Tag = ""
            LogONOFF.BackColor = Color.DimGray
            LogONOFF.ForeColor = Color.Black
            LogONOFF.Text = LogonDummy.Text
        End If

    End Sub

    ''' <summary>
    ''' Shows an information box built from the Edition, Version and Build values and the assembly's
    ''' product version. The result of MsgBox is stored but not used afterward.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click 'INFO-blende
        On Error Resume Next
        Dim buttons As MsgBoxResult
        Dim help As String
        help = "PBX-QueueMonitor Server" + vbCrLf + "(c) pelvovo AG Musterstadt Germany " & vbCrLf & "Art.Nr. 02-00027-007" & vbCrLf & "Edition " & Edition & vbCrLf & "Version " & Version & vbCrLf & "Build " & Build & vbCrLf & "Assemblies " & Application.ProductVersion.ToString
        buttons = MsgBox(help, MsgBoxStyle.OkOnly, "Info - pelvovo Queue Monitor")
    End Sub
    ''' <summary>
    ''' Stops any sound playing through My.Computer.Audio, then hides the Mute button.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Mute.Click ' Wave Schluss
        On Error Resume Next
        My.Computer.Audio.Stop()
        Me.Mute.Visible = False 'iQM40
    End Sub
#Region " Wrap Up single "

    ''' <summary>
    ''' Turns the general wrap-up on or off, using Tag "ON" or "". Turning it on locks WP01set and
    ''' copies its number into GenWRUP. Val then CInt turn "45" into 45 and "abc" into 0.
    ''' </summary>
    Private Sub WP01BUGWR_Click(sender As System.Object, e As System.EventArgs) Handles WP01BUGWR.Click

        Try
            If WP01BUGWR.Tag = "" Then
                WP01BUGWR.Tag = "ON"
                WP01BUGWR.BackColor = Color.OrangeRed
                WP01BUGWR.Text = OnDummy.Text
                WP01set.Enabled = False
                GenWRUP = CInt(Val(WP01set.Text))
            Else
                WP01BUGWR.Tag = ""
                WP01BUGWR.BackColor = System.Drawing.Color.DimGray
                WP01BUGWR.Text = OffDummy.Text
                WP01set.Enabled = True
                GenWRUP = 0
                ' Switching the general wrap-up off also forces the inbound switch off.
                ' WP01INWRU_Click only allows that switch to be on while this one is on, and this
                ' step keeps that rule true.
                WP01INWRU.Tag = "" 'and set all inbound to off
                WP01INWRU.BackColor = Color.DimGray
                WP01INWRU.Text = OffDummy.Text
                GenOVR = False
            End If
            ' WrapStat is set in both branches, so every click marks the wrap-up state.
            WrapStat = True
        Catch ex As Exception
            ErrorLog(Now & " Error in Wrap up switch" & Err.Number.ToString & " " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the inbound wrap-up on only when WP01BUGWR.Tag is "ON". Otherwise a click that tries
    ''' to turn it on leaves everything as it was, though WrapStat is still set below.
    ''' </summary>
    Private Sub WP01INWRU_Click(sender As System.Object, e As System.EventArgs) Handles WP01INWRU.Click

        Try
            If WP01INWRU.Tag = "" Then
                If WP01BUGWR.Tag = "ON" Then
                    WP01INWRU.Tag = "ON"
                    WP01INWRU.BackColor = Color.OrangeRed
                    WP01INWRU.Text = OnDummy.Text
                    GenOVR = True
                End If
            Else
                WP01INWRU.Tag = ""
                WP01INWRU.BackColor = Color.DimGray
                WP01INWRU.Text = OffDummy.Text
                GenOVR = False
            End If
            WrapStat = True
        Catch ex As Exception
            ErrorLog(Now & " Error in individual Warp up switch" & Err.Number.ToString & " " & ex.Message)
        End Try

    End Sub
#End Region
#Region "e-mail"

    ''' <summary>
    ''' Queues one message by putting ah in column 0 and AR in column 1 of the next emailBuffer row.
    ''' Row 0, column 0 holds the count as text. Nothing is stored while emailReady is False, and
    ''' the call returns without any sign of it.
    ''' </summary>
    Private Sub eMail(ah As String, AR As String) 'iQM40

        Try

            If emailReady = False Then
                Exit Sub
            End If

            Dim help As Integer
            ' Val reads the count text, leading space from Str included. For example, " 3" becomes
            ' 3, so help is 4 and the entry goes into row 4. An empty count reads as 0, so the
            ' first entry lands in row 1.
            help = CInt(Val(emailBuffer(0, 0)) + 1)
            ' help only becomes 0 if the stored count was -1, and this step moves it to row 1
            ' instead.
            If help = 0 Then
                help = 1
            End If
            ' Rows stop at 10. Once the count is 10, each new call writes over row 10 and the
            ' count stays at 10.
            If help > 10 Then
                help = 10
            End If
            ' Str puts a leading space in front of positive numbers. The Val call above reads that
            ' space correctly.
            emailBuffer(0, 0) = Str(help)
            emailBuffer(help, 0) = ah
            ' myOutlook treats this column as an attachment path when it contains a backslash.
            emailBuffer(help, 1) = AR

        Catch ex As Exception
            If Err.Number <> 0 Then
                ErrorLog(Now & " Event:" & Str(Err.Number) & " <error in store e-mail in send buffer")
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Makes sure an Outlook instance exists. It first tries to attach to a running one with
    ''' GetObject and, if that fails, starts one with CreateObject. Then it drops its own reference.
    ''' All errors are suppressed.
    ''' </summary>
    Sub myOLTest() '<------ Identifiziert ob und wie Outlook auf dem Rechner installiert ist
        On Error Resume Next
        Dim oApp
        oApp = GetObject(, "Outlook.Application")
        If Err.Number <> 0 Then
            oApp = CreateObject("Outlook.Application")
        End If
        oApp = Nothing
    End Sub
    ''' <summary>
    ''' Sends a single HTML mail through Outlook. The subject is setup.FromEmail.Text followed by
    ''' EmailSubject, and the mail goes to setup.emailAccount.Text. Lesepointer must be a valid row
    ''' of emailBuffer, because that row's column 1 decides the attachment.
    ''' </summary>
    Sub myOutlook(ByVal EmailSubject As String, ByVal EmailBody As String, Lesepointer As Integer) '<---
        Dim OL, Msg

        Try

            myOLTest()
            OL = CreateObject("Outlook.application")
            ' Item type 0 in Outlook's CreateItem is a mail item.
            Msg = OL.createitem(0)
            With Msg
                .Subject = setup.FromEmail.Text & EmailSubject
                .To = setup.emailAccount.Text
                .HTMLbody = EmailBody
                ' The text is added as an attachment only if it contains a backslash, so a plain
                ' string stored by eMail is never treated as a file.
                If InStr(emailBuffer(Lesepointer, 1), "\") > 0 Then
                    .Attachments.Add(emailBuffer(Lesepointer, 1))
                End If
                .Send()
            End With
            Msg = Nothing
            OL = Nothing
        Catch ex As Exception
            ' A failure is shown in the TCPerror label, not written to the error log like the
            ' other handlers here, and the message is not retried.
            TCPerror.Text = " Event:" & Str(Err.Number) & " error in sending Outlook e-mail (" & Err.Description & ")" 'iQM40
        End Try

    End Sub

#End Region



End Class
