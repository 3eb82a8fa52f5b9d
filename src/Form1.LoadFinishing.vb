' Copies the settings typed into the setup form into this form's fields and shared variables, and
' saves or restores the supervisor counters. It also loads a recall list and records alarms. The
' supervisor counters go to iQMsuper.txt with a date stamp, and LoadSupervisor keeps them only
' when that stamp matches today. The recall list is read from iQMRecall.xml into MisC, and alarms
' are appended to iQMAlarm.txt, with an optional email and a looping sound. Every file routine
' uses file number 88, so they share one handle and must not overlap. Errors are caught and passed
' to ErrorLog with Err.Number.
Imports System.IO
Imports System.Web.Services
Imports System.Xml.Serialization
Imports System.Security.Cryptography


Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoadRueckruf writes rows 1 to 20, columns 1 to 5, and puts the record count in (0,0), so the
    ''' array needs at least 21 rows and 6 columns; otherwise the index error is caught and logged.
    ''' </summary>
    Public Shared MisC(,) As Object
    Private WithEvents MaxMin As System.Windows.Forms.Button


    ''' <summary>
    ''' When the PBX address is blank, this opens the setup dialog, switches to demo mode, stops the
    ''' link check and master timer, hides the form and returns before any other setting is read.
    ''' </summary>
    Private Sub LoadFinishing()
        Try
            setup.ReqReset = False
            pbxhanl = setup.PBXtcpip.Text
            Stbpbxhanl = setup.StbPBXtcpip.Text
            If pbxhanl = "" Then
                setup.Visible = True
                DemoMode = True
                LinkCheck.Enabled = False
                Me.Hide()
                MasterTimer.Enabled = False
                Exit Sub
            End If
            httpUser = setup.AuthUser.Text
            httpPw = setup.AuthPass.Text
            StbhttpUser = setup.StbAuthUser.Text
            StbhttpPw = setup.StbAuthPass.Text
            ipbxUser = setup.PBXObj.Text
            QueueUser = setup.QueueName.Text
            SWQQueueUser = setup.SWQQueueName.Text
            AutoManual = setup.TAutoManual.Text
            ' Val yields 0 for blank or non-numeric text, so an empty threshold becomes 0 rather
            ' than an error.
            LessCalls = Val(setup.TLessCalls.Text)
            SWQGroup = setup.SWQGroup.Text
            MinDurTH = Val(setup.MinDuration.Text)
            iQMsite = setup.iQMname.Text
            ' The title falls back in order: iQMname, then GrLabel1, then QueueName.
            If iQMsite = "" Then
                iQMsite = setup.GrLabel1.Text
                If iQMsite = "" Then iQMsite = setup.QueueName.Text
            End If
            Me.Text = iQMsite
            Ueberschrift.Text = Me.Text
            ' In supervisor mode the single-queue counters show "--" and the per-agent panels and
            ' buttons are hidden.
            If Supervisor = True Then
                Ueberschrift.Text = Ueberschrift.Text + " - Supervisor mode"
                TC01M.Text = "--"
                TC01S.Text = "--"
                CW01.Text = "--"
                CA01.Text = "--"
                AH01.Visible = False
                AH07.Visible = False
                GroupBox1.Visible = False
                Panel1.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                MaxMin.Visible = False
                PartialQ.Visible = False
            End If
            ChrSep = setup.ChrSep.Text
            ' A blank separator falls back to a space so the fields that AlarmWrite joins stay
            ' apart.
            If ChrSep = "" Then ChrSep = " "
            LogDir = setup.LogDir.Text
            If LogDir <> "" Then
                ' A trailing backslash is added so file names can be appended directly, for
                ' example "C:\logs" becomes "C:\logs\".
                If Mid(LogDir, Len(LogDir), 1) <> "\" Then
                    LogDir = LogDir + "\"
                End If
            End If
            Dim tls As String
            If setup.HTTPS.Checked Then tls = "s" Else tls = ""
            NetzwerkPfad = "http" + tls + "://" + setup.IPAddr.Text
            ' After trimming, a trailing separator is added that matches the style the path
            ' already uses, so "share/dir" becomes "share/dir/". A path with neither kind of slash
            ' is left unchanged.
            setup.CFpath.Text = LTrim(RTrim(setup.CFpath.Text))
            If setup.CFpath.Text <> "" Then
                If InStr(setup.CFpath.Text, "/") > 0 Then
                    If Mid(setup.CFpath.Text, Len(setup.CFpath.Text), 1) <> "/" Then setup.CFpath.Text = setup.CFpath.Text + "/"
                End If
                If InStr(setup.CFpath.Text, "\") > 0 Then
                    If Mid(setup.CFpath.Text, Len(setup.CFpath.Text), 1) <> "\" Then setup.CFpath.Text = setup.CFpath.Text + "\"
                End If
            End If
            myCFpath = setup.CFpath.Text
            FlLaber = setup.GrLabel1.Text
            If FlLaber = "" Then FlLaber = setup.QueueName.Text
            SlLabel = setup.GrLabel2.Text
            If SlLabel = "" Then SlLabel = setup.SWQQueueName.Text
            ' An outbound path that is empty after trimming forces the Outbound option off.
            myOBpath = LTrim(RTrim(myOBpath))
            If myOBpath = "" Then
                setup.Outbound.Checked = False
            End If
            ' Each of the six supervisor rows gets its queue name in column 0, and columns 1 and 2
            ' are cleared.
            If Supervisor = True Then
                Q_list_Name(0, 0) = setup._1QueueName.Text
                Q_list_Name(0, 1) = ""
                Q_list_Name(0, 2) = ""
                Q_list_Name(1, 0) = setup._2QueueName.Text
                Q_list_Name(1, 1) = ""
                Q_list_Name(1, 2) = ""
                Q_list_Name(2, 0) = setup._3QueueName.Text
                Q_list_Name(2, 1) = ""
                Q_list_Name(2, 2) = ""
                Q_list_Name(3, 0) = setup._4QueueName.Text
                Q_list_Name(3, 1) = ""
                Q_list_Name(3, 2) = ""
                Q_list_Name(4, 0) = setup._5QueueName.Text
                Q_list_Name(4, 1) = ""
                Q_list_Name(4, 2) = ""
                Q_list_Name(5, 0) = setup._6QueueName.Text
                Q_list_Name(5, 1) = ""
                Q_list_Name(5, 2) = ""

            End If

        Catch ex As Exception
            ' Any assignment after the failing line is skipped, so later settings keep their
            ' previous values.
            ErrorLog(Now & " Error in Load Finishing " & Err.Number.ToString)
        End Try



    End Sub

    ''' <summary>
    ''' Each line starts with a one-character key that LoadSupervisor dispatches on: D, M and Y for
    ''' the date, 1 to 6 for the queue rows, and 7, 8, 9, 0, A and B for Ccnt(0) to Ccnt(5).
    ''' </summary>
    Public Sub SaveSupervisor()
        Try
            ' Closing 88 first releases a handle another routine may have left open, so the next
            ' FileOpen does not fail.
            FileClose(88)
            FileOpen(88, Pfad & "iQMsuper.txt", OpenMode.Output)
            PrintLine(88, "D" & (Now.Day).ToString)
            PrintLine(88, "M" & (Now.Month).ToString)
            PrintLine(88, "Y" & (Now.Year).ToString)
            ' An empty first queue name is replaced by "X" both in memory and in the file.
            If Q_list_Name(0, 0) = "" Then Q_list_Name(0, 0) = "X"
            ' For example, counts 12 and 3 with name "Sales" give "1000012000003Sales". The fixed
            ' columns LoadSupervisor reads only hold while each count stays below 1,000,000.
            PrintLine(88, "1" & Q_list_Cnt(0, 0).ToString("000000") + Q_list_Cnt(0, 1).ToString("000000") + Q_list_Name(0, 0))
            PrintLine(88, "2" & Q_list_Cnt(1, 0).ToString("000000") + Q_list_Cnt(1, 1).ToString("000000") + Q_list_Name(1, 0))
            PrintLine(88, "3" & Q_list_Cnt(2, 0).ToString("000000") + Q_list_Cnt(2, 1).ToString("000000") + Q_list_Name(2, 0))
            PrintLine(88, "4" & Q_list_Cnt(3, 0).ToString("000000") + Q_list_Cnt(3, 1).ToString("000000") + Q_list_Name(3, 0))
            PrintLine(88, "5" & Q_list_Cnt(4, 0).ToString("000000") + Q_list_Cnt(4, 1).ToString("000000") + Q_list_Name(4, 0))
            PrintLine(88, "6" & Q_list_Cnt(5, 0).ToString("000000") + Q_list_Cnt(5, 1).ToString("000000") + Q_list_Name(5, 0))
            PrintLine(88, "7" & Ccnt(0).ToString)
            PrintLine(88, "8" & Ccnt(1).ToString)
            PrintLine(88, "9" & Ccnt(2).ToString)
            PrintLine(88, "0" & Ccnt(3).ToString)
            PrintLine(88, "A" & Ccnt(4).ToString)
            PrintLine(88, "B" & Ccnt(5).ToString)
            FileClose(88)
        Catch ex As Exception
            ErrorLog(Now & " Error in Saving Supervisor Counter " & Err.Number.ToString)
            FileClose(88)
        End Try
    End Sub


    ''' <summary>
    ''' Fills TMPsuper from the file: characters 2 to 7 go to column 1, characters 8 to 13 to column
    ''' 2, and the name from character 14 to column 0. Ccnt is filled with Val.
    ''' </summary>
    Public Sub LoadSupervisor()
        Dim InpLn As String
        Dim SameDay As Boolean
        Try
            ' Clearing the array first means that a missing file leaves all six rows empty.
            ReDim TMPsuper(5, 2)
            If My.Computer.FileSystem.FileExists(Pfad & "iQMsuper.txt") = False Then Exit Sub
            FileClose(88)
            FileOpen(88, Pfad & "iQMsuper.txt", OpenMode.Input)
            ' SameDay starts true and any date field that differs clears it. For example, "D5"
            ' read on the 6th gives Mid "5", which is not 6.
            SameDay = True
            Do
                InpLn = LineInput(88)
                Select Case Mid(InpLn, 1, 1)
                    Case "D"
                        ' Non-numeric date text makes CDbl throw, and the Catch then logs the
                        ' error and closes the file.
                        If CDbl(Mid(InpLn, 2, 2)) <> Now.Day Then SameDay = False
                    Case "M"
                        If CDbl(Mid(InpLn, 2, 2)) <> Now.Month Then SameDay = False
                    Case "Y"
                        If CDbl(Mid(InpLn, 2, 4)) <> Now.Year Then SameDay = False
                    Case "1"
                        TMPsuper(0, 1) = Mid(InpLn, 2, 6)
                        TMPsuper(0, 2) = Mid(InpLn, 8, 6)
                        TMPsuper(0, 0) = Mid(InpLn, 14, 100)
                    Case "2"
                        TMPsuper(1, 1) = Mid(InpLn, 2, 6)
                        TMPsuper(1, 2) = Mid(InpLn, 8, 6)
                        TMPsuper(1, 0) = Mid(InpLn, 14, 100)
                    Case "3"
                        TMPsuper(2, 1) = Mid(InpLn, 2, 6)
                        TMPsuper(2, 2) = Mid(InpLn, 8, 6)
                        TMPsuper(2, 0) = Mid(InpLn, 14, 100)
                    Case "4"
                        TMPsuper(3, 1) = Mid(InpLn, 2, 6)
                        TMPsuper(3, 2) = Mid(InpLn, 8, 6)
                        TMPsuper(3, 0) = Mid(InpLn, 14, 100)
                    Case "5"
                        TMPsuper(4, 1) = Mid(InpLn, 2, 6)
                        TMPsuper(4, 2) = Mid(InpLn, 8, 6)
                        TMPsuper(4, 0) = Mid(InpLn, 14, 100)
                    Case "6"
                        TMPsuper(5, 1) = Mid(InpLn, 2, 6)
                        TMPsuper(5, 2) = Mid(InpLn, 8, 6)
                        TMPsuper(5, 0) = Mid(InpLn, 14, 100)
                    Case "7"
                        Ccnt(0) = Val(Mid(InpLn, 2, 20))
                    Case "8"
                        Ccnt(1) = Val(Mid(InpLn, 2, 20))
                    Case "9"
                        Ccnt(2) = Val(Mid(InpLn, 2, 20))
                    Case "0"
                        Ccnt(3) = Val(Mid(InpLn, 2, 20))
                    Case "A"
                        Ccnt(4) = Val(Mid(InpLn, 2, 20))
                    Case "B"
                        Ccnt(5) = Val(Mid(InpLn, 2, 20))

                End Select
            Loop Until EOF(88)
            FileClose(88)
            ' Data from another day is discarded by resizing both arrays, which zeroes the
            ' counters just read.
            If SameDay = False Then
                ReDim TMPsuper(5, 2)
                ReDim Ccnt(5)
            End If
        Catch ex As Exception
            ErrorLog(Now & " Error in Loading Supervisor Counter " & Err.Number.ToString)
            FileClose(88)
        End Try
    End Sub


    ''' <summary>
    ''' Reads plain text lines despite the .xml name. The first line must be "V111", or no records
    ''' are read and the count stays 0.
    ''' </summary>
    Public Sub LoadRueckruf()
        Dim b As Integer
        Dim i As Integer
        Try
            If My.Computer.FileSystem.FileExists(Pfad & "iQMRecall.xml") = False Then Exit Sub
            FileClose(88)
            FileOpen(88, Pfad & "iQMRecall.xml", OpenMode.Input)
            b = 0
            If LineInput(88) = "V111" Then 'new version
                i = 1 'Index Q_list
                Do
                    ' Each record is five lines, and each line drops its first three characters
                    ' and keeps up to 80. Only records whose first field is a nonzero number are
                    ' counted in b.
                    MisC(i, 1) = Mid(LineInput(88), 4, 80)
                    If Val(MisC(i, 1)) <> 0 Then b = b + 1
                    MisC(i, 2) = Mid(LineInput(88), 4, 80)
                    MisC(i, 3) = Mid(LineInput(88), 4, 80)
                    MisC(i, 4) = Mid(LineInput(88), 4, 80)
                    MisC(i, 5) = Mid(LineInput(88), 4, 80)
                    i = i + 1
                Loop Until i > 20
            End If
            ' Str gives a leading space for non-negative numbers, so 3 is stored as " 3".
            MisC(0, 0) = Str(b)
            FileClose(88)
        Catch ex As Exception
            ' Reading past the end of a short file throws, and i and b then show which record
            ' failed.
            ErrorLog(Now & " Error in Loading Recall list " & Err.Number.ToString & " Lcnt=" & i.ToString & " Elcnt=" & b.ToString)
            FileClose(88)
        End Try
    End Sub


    Public Sub AlarmWrite(ByVal alarm As String, ByVal cnt As String, ByVal thld As String, ByVal Dcnt As String)
        ' write alarm to iQMAlarm.txt in logfile format -> Subject Alarm
        Try
            FileOpen(88, Pfad & "iQMAlarm.txt", OpenMode.Append, OpenAccess.ReadWrite, OpenShare.Default)
            ' ActualRec is a shared field that keeps the last alarm. For example, with a space
            ' separator it reads "<time> alarm:X cnt:5 thshld:3 val:7".
            ActualRec = Now & ChrSep & "alarm:" & alarm & ChrSep & "cnt:" & cnt & ChrSep & "thshld:" & thld & ChrSep & "val:" & Dcnt
            ' The email uses the GroupBox1 caption as its subject and is sent before the line is
            ' written.
            If setup.emailA.Checked = True Then eMail(Me.GroupBox1.Text, ActualRec)
            PrintLine(88, ActualRec)
            FileClose(88)
            ' The sound starts only after the file is closed, so an audio failure cannot leave 88
            ' open.
            PlayAudio()

        Catch ex As Exception
            If Err().Number <> 0 Then
                ErrorLog(Now & " Event:" & Str(Err().Number) & " <error in Alarm Write Routine")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Mute.Visible doubles as a "sound already playing" flag, so repeated alarms do not restart
    ''' the loop. BackgroundLoop repeats until Stop is called.
    ''' </summary>
    Public Sub PlayAudio()
        Try
            If setup.PCsound.Checked = True Then
                If Mute.Visible = False Then
                    If setup.WaveFile.Text = "" Then
                        ' The built-in resource is used when no wave file is configured.
                        My.Computer.Audio.Play(My.Resources.innohip, AudioPlayMode.BackgroundLoop)
                    Else
                        My.Computer.Audio.Play(setup.WaveFile.Text, AudioPlayMode.BackgroundLoop)
                    End If
                    Mute.Visible = True
                End If
            End If
        Catch ex As Exception
            If Err().Number <> 0 Then
                ' The configured file name is logged so that a bad path can be found.
                ErrorLog(Now & " Event:" & Str(Err().Number) & " <Unable to play file:" & setup.WaveFile.Text)
            End If
        End Try


    End Sub


End Class
