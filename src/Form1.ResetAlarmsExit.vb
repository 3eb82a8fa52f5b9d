Imports System.Net.Mail
Imports System.IO

Partial Public Class Form1
    Inherits Form

    ''' <summary>Mails the figures of the panel von ("AH01" actual hour at the hour end, "AH03" last hour from its Mail button) under the "last hour" title.</summary>
    Private Sub HourEmail(ByVal von As String)
        '#############################################################################################################
        ' Agent part
        '#############################################################################################################
        Dim vorlauftext As String
        ' Looks up a control anywhere in the form's control tree whose name is the panel prefix
        ' plus a suffix, so "AH01" and "TWD" read AH01TWD; when no control matches, indexing the
        ' empty result throws, and the Catch below logs it.
        Dim Feld = Function(name As String) Controls.Find(von & name, True)(0).Text
        Try

            vorlauftext = ""

            ' When neither mail domain nor server is set, each line ending also gets "<br>" so the
            ' body still breaks into lines when rendered as HTML.
            If setup.emailDomain.Text = "" And setup.emailServer.Text = "" Then
                vorlauftext = "<br>"
            End If

            'setting vars and making formatting
            ActualRec = Mid(Label75.Text & Space(14), 1, 14) & vbTab & Now & vbCrLf & vorlauftext
            ' Total waiting time is joined as day.hour:minute:second from four separate controls
            ' of the panel.
            ActualRec = ActualRec & Mid(Label_WT.Text & Space(14), 1, 14) & vbTab & Feld("TWD") & "." & Feld("TWH") & ":" & Feld("TWM") & ":" & Feld("TWS") & vbCrLf & vorlauftext
            ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & Feld("PWM") & ":" & Feld("PWS") & vbCrLf & vorlauftext
            ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & Feld("AWM") & ":" & Feld("AWS") & vbCrLf & vorlauftext

            ' The calls block reuses the Peak and Average captions from the waiting block, so the
            ' body holds repeated captions told apart only by their order.
            ActualRec = ActualRec & Mid(Label_calls.Text & Space(14), 1, 14) & vbTab & Feld("TC") & vbCrLf & vorlauftext
            ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & Feld("PC") & vbCrLf & vorlauftext
            ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & Feld("AC") & vbCrLf & vorlauftext

            ActualRec = ActualRec & Mid(Label_aban.Text & Space(14), 1, 14) & vbTab & Feld("TA") & vbCrLf & vorlauftext
            ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & Feld("PA") & vbCrLf & vorlauftext
            ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & Feld("AA") & " %" & vbCrLf & vorlauftext
            ' A second Average line, in minutes:seconds, follows the percentage line.
            ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & Feld("AAM") & ":" & Feld("AAS") & vbCrLf & vorlauftext 'WT Agent average

            ' The subject is always the text of AH03, whatever panel von names.
            eMail(AH03.Text, ActualRec)
        Catch ex As Exception
            ' Only the error number reaches the log, not the exception message.
            If (Err.Number) <> 0 Then
                ErrorLog(Now & " Event:" & Str(Err.Number) & " <error in Mailing Hour Data Routine")
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Appends the day's AH02 figures as one separated record to a yearly file, then optionally
    ''' mails the same figures in the layout HourEmail uses.
    ''' </summary>
    Private Sub SaveReset()
        'save data for day reset
        '#############################################################################################################
        ' Agent part
        '#############################################################################################################
        Dim vorlauftext As String
        Try
            ' Str puts a leading space before a positive number, so the file name carries a space
            ' before the year. Append mode creates the file on first use, so one file gathers
            ' every reset of that year.
            FileOpen(66, Pfad & "iQMResetData" & Str(Now.Year) & ".txt", OpenMode.Append, OpenAccess.ReadWrite)

            ' The record holds 11 fields in a fixed order: timestamp, total wait, peak wait,
            ' average wait, total, peak and average calls, total, peak and average abandoned, then
            ' the abandoned average as minutes:seconds. There is no trailing separator, and
            ' anything reading the file depends on this order.
            ActualRec = Now & ChrSep & AH02TWD.Text & "." & AH02TWH.Text & ":" & AH02TWM.Text & ":" & AH02TWS.Text & ChrSep
            ActualRec = ActualRec & AH02PWM.Text & ":" & AH02PWS.Text & ChrSep
            ActualRec = ActualRec & AH02AWM.Text & ":" & AH02AWS.Text & ChrSep
            ActualRec = ActualRec & AH02TC.Text & ChrSep
            ActualRec = ActualRec & AH02PC.Text & ChrSep
            ActualRec = ActualRec & AH02AC.Text & ChrSep
            ActualRec = ActualRec & AH02TA.Text & ChrSep
            ActualRec = ActualRec & AH02PA.Text & ChrSep
            ActualRec = ActualRec & AH02AA.Text & ChrSep
            ActualRec = ActualRec & AH02AAM.Text & ":" & AH02AAS.Text
            PrintLine(66, ActualRec)
            FileClose(66)

            'setting vars and making formatting

            vorlauftext = ""

            If setup.emailDomain.Text = "" And setup.emailServer.Text = "" Then
                vorlauftext = "<br>"
            End If

            ' The file record is written on every call; mailing happens only when this setup
            ' option is checked.
            If setup.emailR.Checked = True Then
                ActualRec = Mid(Label75.Text & Space(14), 1, 14) & vbTab & Now & vbCrLf & vorlauftext
                ActualRec = ActualRec & Mid(Label_WT.Text & Space(14), 1, 14) & vbTab & AH02TWD.Text & "." & AH02TWH.Text & ":" & AH02TWM.Text & ":" & AH02TWS.Text & vbCrLf & vorlauftext
                ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH02PWM.Text & ":" & AH02PWS.Text & vbCrLf & vorlauftext
                ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH02AWM.Text & ":" & AH02AWS.Text & vbCrLf & vorlauftext

                ActualRec = ActualRec & Mid(Label_calls.Text & Space(14), 1, 14) & vbTab & AH02TC.Text & vbCrLf & vorlauftext
                ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH02PC.Text & vbCrLf & vorlauftext
                ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH02AC.Text & vbCrLf & vorlauftext

                ActualRec = ActualRec & Mid(Label_aban.Text & Space(14), 1, 14) & vbTab & AH02TA.Text & vbCrLf & vorlauftext
                ActualRec = ActualRec & Mid(Label_Peak.Text & Space(14), 1, 14) & vbTab & AH02PA.Text & vbCrLf & vorlauftext
                ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH02AA.Text & " %" & vbCrLf & vorlauftext
                ActualRec = ActualRec & Mid(Label_average.Text & Space(14), 1, 14) & vbTab & AH02AAM.Text & ":" & AH02AAS.Text & vbCrLf & vorlauftext 'WT Agent average

                ' The subject joins the AH02 caption and the FromReset text with a space.
                eMail(AH02.Text & " " & FromReset.Text, ActualRec)
            End If

        Catch ex As Exception
            If (Err.Number) <> 0 Then
                ErrorLog(Now & " Event:" & Str(Err.Number) & " <error in Saving Daily Data Routine")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The button cycles through states kept in its Tag: "1" means armed and a click disarms; "2"
    ''' re-arms without touching counters; anything else, including the empty Tag, where Val gives
    ''' 0, arms afresh and resets the counter and last-alarm text.
    ''' </summary>
    Private Sub THWarm_Click(sender As System.Object, e As System.EventArgs) Handles THWarm.Click
        Try
            Select Case Val(THWarm.Tag)
                Case 1
                    THWarm.Text = ArmDummy.Text
                    THWarm.Tag = ""
                    THWarm.BackColor = Color.DimGray
                    ToolTip1.SetToolTip(THWarm, TToff.Text & DateTime.Now.ToString)
                    THWWSet.Enabled = True
                    THWAset.Enabled = True
                    THWarm.ForeColor = Color.Black

                Case 2
                    THWarm.Text = SetDummy.Text
                    THWarm.Tag = "1"
                    THWarm.BackColor = Color.OrangeRed
                    THWarm.ForeColor = Color.White

                Case Else
                    THWarm.Text = SetDummy.Text
                    THWarm.Tag = "1"
                    THWarm.BackColor = Color.OrangeRed
                    THWarm.ForeColor = Color.White
                    THWAC.Text = "0000"
                    THWlast.Text = ""
                    ToolTip1.SetToolTip(THWarm, TTDummy.Text & System.DateTime.Now)
                    ' A zero or non-numeric threshold becomes 999, then both are shown as at least
                    ' three digits, so "5" becomes "005"; a value above 999 keeps all its digits.
                    If Val(THWWSet.Text) = 0 Then THWWSet.Text = "999"
                    If Val(THWAset.Text) = 0 Then THWAset.Text = "999"
                    THWWSet.Text = Val(THWWSet.Text).ToString("000")
                    THWAset.Text = Val(THWAset.Text).ToString("000")
                    THWWSet.Enabled = False
                    THWAset.Enabled = False

            End Select
            ' Here the working thresholds are refreshed after every branch, so they follow the
            ' text boxes whether the click armed, re-armed or disarmed.
            THWWs = CInt(Val(THWWSet.Text))
            THWAs = CInt(Val(THWAset.Text))
            ' Every click silences any playing alarm sound, hides Mute and clears THWAC.Tag.
            My.Computer.Audio.Stop()
            Mute.Visible = False
            THWAC.Tag = ""
        Catch ex As Exception
            ErrorLog(Now & " Error in Arm Waiting Thresholds" & Err.Number.ToString & " " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same three-state arming as THWarm_Click, but for the call thresholds, with two-digit fields
    ''' and 99 as the default for zero or non-numeric input.
    ''' </summary>
    Private Sub THCarm_Click(sender As System.Object, e As System.EventArgs) Handles THCarm.Click
        Try
            Select Case Val(THCarm.Tag)
                Case 1
                    THCarm.Text = ArmDummy.Text
                    THCarm.Tag = ""
                    THCarm.BackColor = Color.DimGray
                    ToolTip1.SetToolTip(THCarm, TToff.Text & DateTime.Now.ToString)
                    THWCSet.Enabled = True
                    THCASet.Enabled = True
                    THCarm.ForeColor = Color.Black
                Case 2
                    THCarm.Text = SetDummy.Text
                    THCarm.Tag = "1"
                    THCarm.BackColor = Color.OrangeRed
                    THCarm.ForeColor = Color.White
                Case Else
                    THCarm.Text = SetDummy.Text
                    THCarm.Tag = "1"
                    THCarm.BackColor = Color.OrangeRed
                    THCarm.ForeColor = Color.White
                    THCAC.Text = "0000"
                    THClast.Text = ""
                    ToolTip1.SetToolTip(THCarm, TTDummy.Text & System.DateTime.Now)
                    If Val(THWCSet.Text) = 0 Then THWCSet.Text = "99"
                    If Val(THCASet.Text) = 0 Then THCASet.Text = "99"
                    THWCSet.Text = Val(THWCSet.Text).ToString("00")
                    THCASet.Text = Val(THCASet.Text).ToString("00")
                    THWCSet.Enabled = False
                    THCASet.Enabled = False
                    ' Only a fresh arm updates THCWs and THCAs; disarming or the Tag "2" path
                    ' keeps their previous values.
                    THCWs = CInt(Val(THWCSet.Text))
                    THCAs = CInt(Val(THCASet.Text))

            End Select
            My.Computer.Audio.Stop()
            Mute.Visible = False
            THCAC.Tag = ""
        Catch ex As Exception
            ErrorLog(Now & " Error in Arm Calls Thresholds" & Err.Number.ToString & " " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same three-state arming for the abandon thresholds, with two-digit fields and a default of
    ''' 99.
    ''' </summary>
    Private Sub THAarm_Click(sender As System.Object, e As System.EventArgs) Handles THAarm.Click
        Try
            Select Case Val(THAarm.Tag)
                Case 1
                    THAarm.Text = ArmDummy.Text
                    THAarm.Tag = ""
                    THAarm.BackColor = Color.DimGray
                    ToolTip1.SetToolTip(THAarm, TToff.Text & DateTime.Now.ToString)
                    THAWSet.Enabled = True
                    THAASet.Enabled = True
                    THAarm.ForeColor = Color.Black
                Case 2
                    THAarm.Text = SetDummy.Text
                    THAarm.Tag = "1"
                    THAarm.BackColor = Color.OrangeRed
                    THAarm.ForeColor = Color.White
                Case Else
                    THAarm.Text = SetDummy.Text
                    THAarm.Tag = "1"
                    THAarm.BackColor = Color.OrangeRed
                    THAarm.ForeColor = Color.White
                    THAAC.Text = "0000"
                    THAlast.Text = ""
                    ToolTip1.SetToolTip(THAarm, TTDummy.Text & System.DateTime.Now)
                    If Val(THAWSet.Text) = 0 Then THAWSet.Text = "99"
                    If Val(THAASet.Text) = 0 Then THAASet.Text = "99"
                    THAWSet.Text = Val(THAWSet.Text).ToString("00")
                    THAASet.Text = Val(THAASet.Text).ToString("00")
                    THAWSet.Enabled = False
                    THAASet.Enabled = False
                    ' As with the call thresholds, THAWs and THAAs change only on a fresh arm.
                    THAWs = CInt(Val(THAWSet.Text))
                    THAAs = CInt(Val(THAASet.Text))
            End Select
            My.Computer.Audio.Stop()
            Mute.Visible = False
            THAAC.Tag = ""
        Catch ex As Exception
            ErrorLog(Now & " Error in Arm Abandone Thresholds" & Err.Number.ToString & " " & ex.Message)
        End Try
    End Sub


    Private Sub QMexit_Click(sender As Object, e As System.EventArgs) Handles QMexit.Click
        'Exit Controlfile
        Dim erg As MsgBoxResult
        ' The prompt text comes from the CloseDummy control; only a Yes answer starts the
        ' shutdown.
        erg = MsgBox(CloseDummy.Text, vbYesNo, "pelvovo Queue Monitor")
        If erg = vbYes Then
            Beenden("Manual on iQM Server")
        End If
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets each shutdown step run even if an earlier one fails, in this
    ''' order: end the exchange session, log who asked, save agent data if CSV logging is on, close
    ''' the form.
    ''' </summary>
    Private Sub Beenden(user As String)
        On Error Resume Next
        '#############################################################################################################
        ' Shutdown
        '#############################################################################################################
        pbxTimer.End(pbxSession)
        ErrorLog(Now & " Shut-down Request by: " & user)
        If CSVlog = True Then
            myAcsvSave()
        End If

        Close()

    End Sub


    ''' <summary>
    ''' Writes one tab-separated row per agent to a day-named file, despite the .csv extension, then
    ''' copies it to a second file with a random suffix.
    ''' </summary>
    Private Sub myAcsvSave()
        'save agent data as comma separated values file

        Dim erg As Int32
        Dim Feedback, filenames, filename As String
        Dim ym, yr, dy As String
        filenames = "-"
        Try
            yr = Now.Year.ToString("0000")
            ym = Now.Month.ToString("00")
            dy = Now.Day.ToString("00")
            ' Any existing file for the same day is deleted first, so the file holds only the
            ' current snapshot rather than appended runs.
            filenames = Pfad & "iQMagTmp" & yr & ym & dy & ".csv"
            If My.Computer.FileSystem.FileExists(filenames) Then
                My.Computer.FileSystem.DeleteFile(filenames)
            End If

            ' Releases file number 12 in case it is still open, since FileOpen on a number already
            ' in use fails.
            FileClose(12)
            FileOpen(12, filenames, OpenMode.Append, OpenAccess.ReadWrite)

            ' Agents are indexed from 1 to AgentCNT; when AgentCNT is below 1 the loop does not
            ' run and an empty file is left behind.
            For erg = 1 To AgentCNT

                Feedback = ""
                ' Each row takes 10 columns of the Agent array in the order 1, 23, 24, 21, 22, 26,
                ' 27, 28, 30, 33, not in index order.
                Feedback = Agent(erg, 1) & vbTab & Agent(erg, 23) & vbTab & Agent(erg, 24) & vbTab & Agent(erg, 21) & vbTab & Agent(erg, 22) & vbTab & Agent(erg, 26) & vbTab & Agent(erg, 27) & vbTab & Agent(erg, 28) & vbTab & Agent(erg, 30) & vbTab & Agent(erg, 33)
                PrintLine(12, Feedback)

            Next erg
            FileClose(12)
            Randomize()

            ' Randomize seeds from the timer, and Int(Rnd() * 10000) gives a suffix from 0 to
            ' 9999. CopyFile without overwrite throws if that name already exists, and the Catch
            ' then logs an error even though the temporary file was written.
            filename = Pfad & "iQMagSEK" & yr & ym & dy & Int((Rnd() * 10000)).ToString & ".csv"
            My.Computer.FileSystem.CopyFile(filenames, filename)
            ErrorLog(Now & " Saved temporary Agent Call data in file " & filenames)
            ErrorLog(Now & " Security copy to file " & filename)
            Exit Sub
        Catch ex As Exception
            ' filenames still holds "-" when the failure came before the path was built.
            ErrorLog(Now & " Error in Saving temporary Agent Call data " & Err.Number.ToString & "file: " & filenames)
        End Try
    End Sub


End Class
