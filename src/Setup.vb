' Settings dialog that collects connection, queue, logging, layout, agent-logging and IVR options
' and, on save, writes them as attributes of one iQM_Setup.xml file in the log directory, copying
' several of them straight into fields on Form1. The save handler trims inputs, records the log
' directory in a separate text file, writes the XML section by section, then updates Form1's
' runtime values. Any exception stops the save, is logged to the event log and is shown to the
' user. Many change handlers only set the shared ReqReset flag, which the save handler later turns
' into a restart notice. Other handlers recompute a derived restore path, toggle password masking,
' pick files or folders, open help, or store the main window position.
Imports System.Text
Imports System.Xml

Partial Public Class setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to them; CAS_Click writes Oldemail and
    ''' Achtzehn into LOGGING, and CSVlog into AGENTLOGGING and also into Form1.CSVlog.
    ''' </summary>
    Friend WithEvents Oldemail As System.Windows.Forms.CheckBox
    Friend WithEvents CSVlog As System.Windows.Forms.CheckBox
    Friend WithEvents Achtzehn As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Takes the base creation parameters and ORs one extra window-class style bit into ClassStyle;
    ''' the property is read when the window handle is created, so the bit applies from creation
    ''' onward.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Hides the dialog without writing iQM_Setup.xml or changing Form1's other runtime settings;
    ''' only myPBX.myDBGon follows the MyDBGon box, so edits in the other controls stay in the
    ''' controls but are not persisted.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        If MyDBGon.Checked Then
            myPBX.myDBGon = True
        Else
            myPBX.myDBGon = False ' nur der erste Start zulässig wegen Auto-create from DB 
        End If


        Form1.NurSetup = False

    End Sub

    ''' <summary>
    ''' Saves the dialog in a fixed order: sync myPBX.myDBGon, trim inputs, persist the log
    ''' directory, write the full XML setup, then copy thresholds, the banner and the CSV separator
    ''' into Form1.
    ''' </summary>
    Private Sub CAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAS.Click

        If MyDBGon.Checked Then
            myPBX.myDBGon = True
        Else
            myPBX.myDBGon = False ' nur der erste Start zulässig wegen Auto-create from DB 
        End If

        ' Steps apply in order, so a failure partway leaves Form1 partly updated: Pfad, the
        ' heading and flags set while writing (BeSlave, IgnPres, NoCntDereg, OneAgentIn, CSVlog,
        ' SendeJedenTag) keep any new values reached before the error, while later ones keep their
        ' old values.
        Try
            ' RTrim removes trailing spaces only, and leading spaces are written as typed. If
            ' trimming shortens a box that has a TextChanged handler here (PBXtcpip, AuthUser,
            ' AuthPass, PBXObj, QueueName), that handler runs and sets ReqReset, so the restart
            ' notice appears.
            PBXtcpip.Text = RTrim(PBXtcpip.Text)
            AuthUser.Text = RTrim(AuthUser.Text)
            AuthPass.Text = RTrim(AuthPass.Text)
            PBXObj.Text = RTrim(PBXObj.Text)
            QueueName.Text = RTrim(QueueName.Text)
            LogDir.Text = RTrim(LogDir.Text)

            ' Ensures a trailing backslash so that file names can be appended directly: "D:\Logs"
            ' becomes "D:\Logs\", and Form1.Pfad + "iQM_Setup.xml" then gives
            ' "D:\Logs\iQM_Setup.xml". The empty check comes first because Mid with start Len("")
            ' = 0 would throw.
            If LogDir.Text <> "" Then
                If Mid(LogDir.Text, Len(LogDir.Text), 1) <> "\" Then LogDir.Text = LogDir.Text & "\"
            End If

            ' Only a non-empty LogDir replaces the stored directory; with LogDir blank,
            ' iQM_Logdir.txt is left as is and Form1.Pfad keeps its current value, so the XML goes
            ' to the previous directory.
            If LogDir.Text <> "" Then 'neuer Pfad gegeben
                ' FileOpen fails on a file number that is already open, so number 88 is closed
                ' first; closing an unused number does nothing. The file name is relative, so
                ' iQM_Logdir.txt lands in the process's current directory, not in LogDir.
                FileClose(88)
                FileOpen(88, "iQM_Logdir.txt", OpenMode.Output)
                PrintLine(88, LogDir.Text)
                FileClose(88)

                ' Pfad is updated before the XML is written, so both the setup file and any
                ' error-log entry from the Catch below go to the new directory.
                Form1.Pfad = LogDir.Text
            End If

            ' The heading falls back to the trimmed queue name when no monitor label is given.
            If iQMname.Text <> "" Then 'neue Bezeichnung gegeben
                Form1.Ueberschrift.Text = iQMname.Text
            Else
                Form1.Ueberschrift.Text = QueueName.Text
            End If


            '*************************************************************

            Dim encoding As New UnicodeEncoding()
            ' Creating the writer creates or overwrites iQM_Setup.xml immediately; UnicodeEncoding
            ' makes it UTF-16 with a byte-order mark, and the declaration written by
            ' WriteStartDocument names that encoding.
            Dim writer As New XmlTextWriter(Form1.Pfad + "iQM_Setup.xml", encoding)

            ' Every setting is an attribute, grouped into one element per section under the Setup
            ' root, in the order COMMUNICATION, SOAP, QUEUE, LOGGING, LAYOUT, AGENTLOGGING, IVR,
            ' CONFERENCE as written below.
            With writer

                '*** formatting
                .Formatting = Formatting.Indented
                .Indentation = 4

                '*** common document structure

                .WriteStartDocument()


                '*** main content
                .WriteStartElement("Setup")

                'Sub content #1:
                .WriteStartElement("COMMUNICATION")
                .WriteAttributeString("iQM-Version", Form1.Version)

                .WriteAttributeString("Ip_Address", PBXtcpip.Text)
                ' Namens-Verschlüsselung
                .WriteAttributeString("Admin_User", Form1.AESver(AuthUser.Text))
                ' Only values wrapped in Form1.AESver go through it: AuthUser, AuthPass,
                ' StbAuthUser, StbAuthPass, Clientpw, emailPassword, SetupPW and CFpass; every
                ' other field is written as its text stands.
                .WriteAttributeString("Admin_PW", Form1.AESver(AuthPass.Text))
                .WriteAttributeString("ServerPort", SerPort.Text)
                .WriteAttributeString("Dyna_PBX", DynaPBX.Text)

                ' Each checkbox becomes an attribute holding the literal ON or OFF, and every
                ' checkbox in this save follows that pattern.
                If httpsSupport.Checked Then
                    .WriteAttributeString("HTTPS", "ON")
                Else
                    .WriteAttributeString("HTTPS", "OFF")
                End If
                ' Standby host settings mirror the primary ones above under an Stb prefix, with
                ' their own HTTPS flag.
                .WriteAttributeString("StbIp_Address", StbPBXtcpip.Text)
                ' Namens-Verschlüsselung
                .WriteAttributeString("StbAdmin_User", Form1.AESver(StbAuthUser.Text))
                .WriteAttributeString("StbAdmin_PW", Form1.AESver(StbAuthPass.Text))

                If StbhttpsSupport.Checked Then
                    .WriteAttributeString("StbHTTPS", "ON")
                Else
                    .WriteAttributeString("StbHTTPS", "OFF")
                End If
                If NoUnRegWarn.Checked Then
                    .WriteAttributeString("NoUnRegWarn", "ON")
                Else
                    .WriteAttributeString("NoUnRegWarn", "OFF")
                End If

                If BeSlave.Checked Then
                    .WriteAttributeString("BeSlave", "ON")
                    Form1.BeSlave = True
                Else
                    .WriteAttributeString("BeSlave", "OFF")
                    Form1.BeSlave = False
                End If
                ' The displayed text of IPadapterNr is stored, not its selected index.
                .WriteAttributeString("IPadapter", IPadapterNr.Text)
                .WriteAttributeString("Client_PW", Form1.AESver(Clientpw.Text))

                If Supervisor_CheckBox.Checked Then
                    .WriteAttributeString("Supervisor_CheckBox", "ON")
                    ' This block runs after the BeSlave block. A checked Supervisor_CheckBox also
                    ' sets Form1.BeSlave; otherwise the BeSlave choice stays.
                    Form1.BeSlave = True
                Else
                    .WriteAttributeString("Supervisor_CheckBox", "OFF")
                    Form1.BeSlave = BeSlave.Checked
                End If

                .WriteEndElement()
                '********************

                'Sub content #2:
                .WriteStartElement("SOAP")
                ' The SOAP element carries only PBXObj, saved as SOAP_user.
                .WriteAttributeString("SOAP_user", PBXObj.Text)

                .WriteEndElement()
                '********************

                'Sub content #3:
                .WriteStartElement("QUEUE")
                ' QueueName was trimmed above; Group and the other queue fields below are written
                ' untrimmed.
                .WriteAttributeString("Queue_Name", QueueName.Text)
                .WriteAttributeString("Group_Name", Group.Text)
                If PCsound.Checked Then
                    .WriteAttributeString("PCsound", "ON")
                Else
                    .WriteAttributeString("PCsound", "OFF")
                End If

                ' WaveFile holds the path picked in Button3_Click or typed by hand, stored as is
                ' without checking that the file exists.
                .WriteAttributeString("Wavefile", WaveFile.Text)
                ' IgnorePres, NoDegCNT and OneAGin both persist and update Form1 at once, whereas
                ' PCsound, AllowForking, GetCalls and DelAbCalls are only written to the file.
                If IgnorePres.Checked Then
                    .WriteAttributeString("IgnorePres", "ON")
                    Form1.IgnPres = True
                Else
                    .WriteAttributeString("IgnorePres", "OFF")
                    Form1.IgnPres = False
                End If

                If NoDegCNT.Checked Then
                    .WriteAttributeString("NoDegCNT", "ON")
                    Form1.NoCntDereg = True
                Else
                    .WriteAttributeString("NoDegCNT", "OFF")
                    Form1.NoCntDereg = False
                End If

                If OneAGin.Checked Then
                    .WriteAttributeString("OneAGin", "ON")
                    Form1.OneAgentIn = True
                Else
                    .WriteAttributeString("OneAGin", "OFF")
                    Form1.OneAgentIn = False
                End If

                If AllowForking.Checked Then
                    .WriteAttributeString("AllowForking", "ON")
                Else
                    .WriteAttributeString("AllowForking", "OFF")
                End If
                ' MinDuration is written as raw text and converted only at the end of the save, so
                ' "abc" is stored as typed yet becomes 0 in Form1.MinDurTH.
                .WriteAttributeString("MinDuration", MinDuration.Text)
                .WriteAttributeString("SWQName", SWQQueueName.Text)
                .WriteAttributeString("AutoManual", TAutoManual.Text)
                .WriteAttributeString("LessCalls", TLessCalls.Text)
                .WriteAttributeString("SWQGroup", SWQGroup.Text)
                .WriteAttributeString("QueuePass", QueuePass.Text)

                .WriteAttributeString("GrLabel2", GrLabel2.Text) ' Voice Queue
                .WriteAttributeString("GrLabel1", GrLabel1.Text) ' Mail Queue

                ' Eigene Entwicklung (Ende Feb. 2015):
                If GetCalls.Checked Then
                    .WriteAttributeString("GetCalls", "ON")
                Else
                    .WriteAttributeString("GetCalls", "OFF")
                End If
                If DelAbCalls.Checked Then
                    .WriteAttributeString("DelAbCalls", "ON")
                Else
                    .WriteAttributeString("DelAbCalls", "OFF")
                End If
                .WriteEndElement()
                '********************

                ' Logging
                .WriteStartElement("LOGGING")
                .WriteAttributeString("CSV", ChrSep.Text)
                .WriteAttributeString("LogDir", LogDir.Text)
                .WriteAttributeString("AlarmAutoReset", AlarmAutoReset.Text)
                .WriteAttributeString("emailAccount", emailAccount.Text)
                .WriteAttributeString("emailServer", emailServer.Text)
                .WriteAttributeString("emailDomain", emailDomain.Text)
                .WriteAttributeString("FromEmail", FromEmail.Text)
                .WriteAttributeString("emailUser", emailUser.Text)
                ' Namens-Verschlüsselung
                .WriteAttributeString("emailPassword", Form1.AESver(emailPassword.Text))
                If TraceEmail.Checked Then
                    .WriteAttributeString("TraceEmail", "ON")
                Else
                    .WriteAttributeString("TraceEmail", "OFF")
                End If

                If SSLmail.Checked Then
                    .WriteAttributeString("SSLmail", "ON")
                Else
                    .WriteAttributeString("SSLmail", "OFF")
                End If

                If Oldemail.Checked Then
                    .WriteAttributeString("Oldemail", "ON")
                Else
                    .WriteAttributeString("Oldemail", "OFF")
                End If
                .WriteAttributeString("mailPort", mailPort.Text)
                ' emailH, emailD, emailA and emailR map in that order to emailhour, emailday,
                ' emailmonth and emailreset.
                .WriteAttributeString("iQM_ID", iQMid.Text)
                If emailH.Checked Then
                    .WriteAttributeString("emailhour", "ON")
                Else
                    .WriteAttributeString("emailhour", "OFF")
                End If
                If emailD.Checked Then
                    .WriteAttributeString("emailday", "ON")
                Else
                    .WriteAttributeString("emailday", "OFF")
                End If
                If emailA.Checked Then
                    .WriteAttributeString("emailmonth", "ON")
                Else
                    .WriteAttributeString("emailmonth", "OFF")
                End If
                If emailR.Checked Then
                    .WriteAttributeString("emailreset", "ON")
                Else
                    .WriteAttributeString("emailreset", "OFF")
                End If
                If Achtzehn.Checked Then
                    .WriteAttributeString("Achtzehn", "ON")
                Else
                    .WriteAttributeString("Achtzehn", "OFF")
                End If
                .WriteEndElement()
                '********************

                ' LAYOUT
                .WriteStartElement("LAYOUT")
                ' iQMname is saved as MonitorLabel; the same text drives the heading above and the
                ' picture box banner after the writer closes.
                .WriteAttributeString("MonitorLabel", iQMname.Text)
                .WriteAttributeString("Language", Sprache.Text)
                .WriteAttributeString("Layout", LayoutX.Text)
                If AlwaysFG.Checked Then
                    .WriteAttributeString("Foreground", "ON")
                Else
                    .WriteAttributeString("Foreground", "OFF")
                End If

                ' SetupPW is stored under the plain name Password in LAYOUT.
                .WriteAttributeString("Password", Form1.AESver(SetupPW.Text))
                .WriteAttributeString("ShwoIdleStat", ShwoIdleStat.Text)

                ' Six fixed attributes, one per queue-name box; empty boxes are still written as
                ' empty attributes, so the element always carries all six.
                .WriteAttributeString("_1QueueName", _1QueueName.Text)
                .WriteAttributeString("_2QueueName", _2QueueName.Text)
                .WriteAttributeString("_3QueueName", _3QueueName.Text)
                .WriteAttributeString("_4QueueName", _4QueueName.Text)
                .WriteAttributeString("_5QueueName", _5QueueName.Text)
                .WriteAttributeString("_6QueueName", _6QueueName.Text)

                .WriteEndElement()
                '********************

                ' Agent-Logging
                .WriteStartElement("AGENTLOGGING")
                If CSVlog.Checked Then
                    .WriteAttributeString("CSVlog", "ON")
                    Form1.CSVlog = True
                Else
                    .WriteAttributeString("CSVlog", "OFF")
                    Form1.CSVlog = False
                End If
                If AgentLog.Checked Then
                    .WriteAttributeString("AgentLog", "ON")
                Else
                    .WriteAttributeString("AgentLog", "OFF")
                End If

                ' MyDBGon is read twice per save, at the top of CAS_Click into myPBX.myDBGon and
                ' here into the file, both from the same checkbox state.
                If MyDBGon.Checked Then
                    .WriteAttributeString("MyDBGon", "ON")
                Else
                    .WriteAttributeString("MyDBGon", "OFF")
                End If

                If SendEachDay.Checked Then
                    .WriteAttributeString("SendEachDay", "ON")
                    Form1.SendeJedenTag = True
                Else
                    .WriteAttributeString("SendEachDay", "OFF")
                    Form1.SendeJedenTag = False
                End If

                If SendAgent.Checked Then
                    .WriteAttributeString("SendAgent", "ON")
                Else
                    .WriteAttributeString("SendAgent", "OFF")
                End If

                If SendWQ.Checked Then
                    .WriteAttributeString("SendWQ", "ON")
                Else
                    .WriteAttributeString("SendWQ", "OFF")
                End If


                ' Attribute names differ from control names in places: THDagents is stored as
                ' THDSeconds, IPadapterNr as IPadapter, ChrSep as CSV. Both thresholds are also
                ' converted into Form1.SWsek and Form1.SWque right after the writer closes.
                .WriteAttributeString("THDSeconds", THDagents.Text)
                .WriteAttributeString("THDqueue", THDqueue.Text)

                If WQeachHour.Checked Then
                    .WriteAttributeString("WQeachHour", "ON")
                Else
                    .WriteAttributeString("WQeachHour", "OFF")
                End If

                If WQskip.Checked Then
                    .WriteAttributeString("WQskip", "ON")
                Else
                    .WriteAttributeString("WQskip", "OFF")
                End If

                If Carryover.Checked Then
                    .WriteAttributeString("Carryover", "ON")
                Else
                    .WriteAttributeString("Carryover", "OFF")
                End If
                If NurFromWQ.Checked Then
                    .WriteAttributeString("NurFromWQ", "ON")
                Else
                    .WriteAttributeString("NurFromWQ", "OFF")
                End If

                .WriteEndElement()
                '********************

                ' IVR
                .WriteStartElement("IVR")
                ' IPAddr is saved even while IVRrr has its box disabled, so the last typed address
                ' is kept.
                .WriteAttributeString("IPAddr", IPAddr.Text)
                .WriteAttributeString("CFuser", CFuser.Text)
                .WriteAttributeString("CFpass", Form1.AESver(CFpass.Text))
                .WriteAttributeString("CFpath", CFpath.Text)
                .WriteAttributeString("myOBpath", myOBpath.Text)

                If IVRrr.Checked Then
                    .WriteAttributeString("IVRrr", "ON")
                Else
                    .WriteAttributeString("IVRrr", "OFF")
                End If

                If Outbound.Checked Then
                    .WriteAttributeString("Outbound", "ON")
                Else
                    .WriteAttributeString("Outbound", "OFF")
                End If
                .WriteAttributeString("Nprefix", Nprefix.Text)
                .WriteAttributeString("Outb_Trunk", Outb_Trunk.Text)
                If StbyPCAP.Checked Then
                    .WriteAttributeString("StbyPCAP", "ON")
                Else : .WriteAttributeString("StbyPCAP", "OFF")
                End If
                ' The IVR element has its own HTTPS attribute, taken from the HTTPS checkbox and
                ' separate from COMMUNICATION's HTTPS taken from httpsSupport; the same attribute
                ' name appears in two elements.
                If HTTPS.Checked Then
                    .WriteAttributeString("HTTPS", "ON")
                Else : .WriteAttributeString("HTTPS", "OFF")
                End If
                .WriteEndElement()
                '********************

                ' CONFERENCE
                .WriteStartElement("CONFERENCE")

                ' Opened and closed with no attributes, so the file holds an empty CONFERENCE
                ' element.
                .WriteEndElement()


                .WriteEndElement()

                ' Close flushes the buffered output and releases the file; iQM_Setup.xml is
                ' complete only after this call.
                .Close()

                ' Val reads only the leading number and returns 0 for non-numeric text. For
                ' example, "30s" gives 30 and "abc" gives 0. CInt rounds to even, so "2.5" gives
                ' 2. A value outside the Integer range makes CInt throw, which lands in the Catch
                ' below after the writer is closed.
                Form1.SWsek = CInt(Val(THDagents.Text))
                Form1.SWque = CInt(Val(THDqueue.Text))
            End With


            ' The banner is reset to a default on every save and replaced only when a monitor
            ' label is given; the picture box Text is then set from its Tag.
            Form1.PictureBox1.Tag = "  pelvovo Queue Monitor  "
            If iQMname.Text <> "" Then
                Form1.PictureBox1.Tag = Form1.Tag + "  " + iQMname.Text
            End If
            Form1.PictureBox1.Text = Form1.PictureBox1.Tag

            '*********************************************************

            Form1.PBXopening = False

            ' With Val and CInt as above, an empty MinDuration or TLessCalls gives 0.
            Form1.MinDurTH = CInt(Val(MinDuration.Text))
            Form1.LessCalls = CInt(Val(TLessCalls.Text))
            Form1.ChrSep = ChrSep.Text
            ' Form1.ChrSep is never left empty at runtime: an empty separator box becomes a single
            ' space here, while the XML keeps the empty value.
            If Form1.ChrSep = "" Then Form1.ChrSep = " "

        Catch ex As Exception
            ' Any exception skips every step after it, including the Form1 updates at the end.
            ' The error is logged and shown, and the dialog stays open.
            If Err.Number <> 0 Then
                ' Appends to iQM_Event_Log.txt in Form1.Pfad, which is already the new directory
                ' if the failure came after LogDir was applied. Str puts a leading space before a
                ' non-negative number, so the entry reads "Warning: 5 <error...".
                FileClose(99)
                FileOpen(99, Form1.Pfad + "iQM_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite) ' Logge 
                PrintLine(99, Now() & " Warning:" & Str(Err.Number) & " <error in Saving Setup: " & ex.Message)
                FileClose(99)
            End If
            MsgBox("Error in saving setup: " & ex.Message, MsgBoxStyle.Critical, "Setup")
            ' Returning here skips the restart notice, the Hide and the NurSetup reset, so
            ' Form1.NurSetup stays as it was.
            Exit Sub
        End Try

        ' ReqReset is set by the change handlers below. The notice depends only on that flag and
        ' appears once the save has finished.
        If ReqReset = True Then
            ' Shown only after a successful save. This handler does not clear ReqReset afterwards,
            ' so the flag stays set.
            MsgBox("Please start the application again to become changes effective!", MsgBoxStyle.Information, "Saved! Setup Note")
            ' Makes Vorsicht visible on Form1 as a marker on the main window that a restart is
            ' pending.
            Form1.Vorsicht.Visible = True
        End If

        ' Hiding rather than closing keeps the form instance and its control values.
        Me.Hide()
        Form1.NurSetup = False
    End Sub

    ''' <summary>
    ''' Lets the user pick the log directory and applies it to Form1.Pfad at once, before any save,
    ''' using the same trailing-backslash rule as CAS_Click. A root such as "C:\" already ends with
    ''' a backslash and is left as is, and cancelling changes nothing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim XX As DialogResult

        XX = FolderBrowserDialog1.ShowDialog()
        If XX = DialogResult.OK Then
            LogDir.Text = FolderBrowserDialog1.SelectedPath
            If Mid(LogDir.Text, Len(LogDir.Text), 1) <> "\" Then LogDir.Text = LogDir.Text & "\"
            Form1.Pfad = LogDir.Text
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the derived ResPath. The handlers for HTTPS, IPAddr and CFpath share identical
    ''' logic, so any change must be made in all three. A non-empty REStorePath is used as a prefix
    ''' with no slash added; otherwise IPAddr and CFpath are joined directly and a trailing slash is
    ''' ensured, e.g. "srv/" and "conf" give "srv/conf/". The HTTPS state itself is not read.
    ''' </summary>
    Private Sub HTTPS_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTTPS.CheckedChanged

        If REStorePath.Text <> "" Then
            ResPath.Text = REStorePath.Text + CFpath.Text
        Else
            ResPath.Text = IPAddr.Text + "" + CFpath.Text
            ' When IPAddr and CFpath are both empty, ResPath stays empty; the check is needed
            ' because Mid would throw on start 0.
            If ResPath.Text <> "" Then
                If Mid(ResPath.Text, Len(ResPath.Text), 1) <> "/" Then ResPath.Text = ResPath.Text & "/"
            End If
        End If
        ReqReset = True
    End Sub

    ''' <summary>
    ''' Same derivation as the HTTPS handler. It fires on every Text change, including changes made
    ''' from code, and each one sets ReqReset.
    ''' </summary>
    Private Sub IPAddr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPAddr.TextChanged

        If REStorePath.Text <> "" Then
            ResPath.Text = REStorePath.Text + CFpath.Text
        Else
            ResPath.Text = IPAddr.Text + "" + CFpath.Text
            If ResPath.Text <> "" Then
                If Mid(ResPath.Text, Len(ResPath.Text), 1) <> "/" Then ResPath.Text = ResPath.Text & "/"
            End If
        End If
        ReqReset = True
    End Sub

    Private Sub CFpath_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFpath.TextChanged

        If REStorePath.Text <> "" Then
            ResPath.Text = REStorePath.Text + CFpath.Text
        Else
            ResPath.Text = IPAddr.Text + "" + CFpath.Text
            If ResPath.Text <> "" Then
                If Mid(ResPath.Text, Len(ResPath.Text), 1) <> "/" Then ResPath.Text = ResPath.Text & "/"
            End If
        End If

        ReqReset = True
    End Sub


    Private Sub SoAgGroup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReqReset = True
    End Sub

    ''' <summary>
    ''' Like many handlers below, this only sets ReqReset, which CAS_Click reads once after a
    ''' successful save. Fields whose handlers don't set it, such as emailServer or LogDir, are
    ''' saved without a restart notice.
    ''' </summary>
    Private Sub QueueName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueueName.TextChanged
        ReqReset = True
    End Sub

    Private Sub PBXObj_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBXObj.TextChanged
        ReqReset = True
    End Sub

    Private Sub AuthPass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuthPass.TextChanged
        ReqReset = True
    End Sub

    Private Sub AuthUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuthUser.TextChanged
        ReqReset = True
    End Sub

    Private Sub PBXtcpip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBXtcpip.TextChanged
        ReqReset = True
    End Sub

    ''' <summary>
    ''' Cancelling the file dialog leaves WaveFile unchanged.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            WaveFile.Text = OpenFileDialog1.FileName
        End If

    End Sub


    Private Sub Sprache_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sprache.SelectedIndexChanged
        ReqReset = True
    End Sub

    ''' <summary>
    ''' Shows the hilfe form modelessly, so the setup dialog stays usable while it is open.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        hilfe.Show()
    End Sub

    ''' <summary>
    ''' On Error Resume Next means a failure to launch the help page is ignored silently.
    ''' </summary>
    Private Sub Help01_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Help01.Click
        On Error Resume Next

        System.Diagnostics.Process.Start("http://wiki.example/index.php?title=Reference9:IQM Server_Setup")
    End Sub

    Private Sub DynaPBX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DynaPBX.TextChanged
        ReqReset = True
    End Sub

    Private Sub ConfUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReqReset = True
    End Sub


    Private Sub httpsSupport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles httpsSupport.CheckedChanged
        ReqReset = True
    End Sub

    Private Sub SWQQueueName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SWQQueueName.TextChanged
        ReqReset = True
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SWQGroup.TextChanged
        ReqReset = True
    End Sub

    Private Sub Group_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Group.TextChanged
        ReqReset = True
    End Sub

    Private Sub emailH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailH.CheckedChanged

    End Sub

    Private Sub AgentLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgentLog.CheckedChanged
        ReqReset = True
    End Sub


    Private Sub StbPBXtcpip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StbPBXtcpip.TextChanged
        ReqReset = True
    End Sub

    Private Sub StbAuthUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StbAuthUser.TextChanged
        ReqReset = True
    End Sub

    Private Sub StbAuthPass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StbAuthPass.TextChanged
        ReqReset = True
    End Sub

    Private Sub StbhttpsSupport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StbhttpsSupport.CheckedChanged
        ReqReset = True
    End Sub

    Private Sub AllowForking_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllowForking.CheckedChanged
        ReqReset = True
    End Sub

    ''' <summary>
    ''' Opens Explorer on DefPath, or on the user's ApplicationData folder when DefPath is empty.
    ''' The path is wrapped in double quotes so that spaces survive, Shell does not wait, and On
    ''' Error Resume Next swallows a failed launch.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        On Error Resume Next

        Dim fnam As String = ""
        If DefPath.Text <> "" Then
            fnam = DefPath.Text
        Else : fnam = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        End If

        Shell("Explorer """ & fnam & """", AppWinStyle.NormalFocus, False)

    End Sub

    ''' <summary>
    ''' Flips the mask by testing the current PasswordChar instead of CheckBox1.Checked, so the tick
    ''' and the mask stay in step only if they start in step. The same toggle is used for CFpass and
    ''' Clientpw below.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If AuthPass.PasswordChar = "*" Then
            AuthPass.PasswordChar = ""
        Else : AuthPass.PasswordChar = "*"
        End If

    End Sub

    ''' <summary>
    ''' Shows Form1, moves it to 1,1 and writes that position to iQMPos.txt in Form1.Pfad as two
    ''' lines, X then Y, overwriting the file. The minimized check reads this dialog's own Location,
    ''' not Form1's, and focus then returns to the dialog.
    ''' </summary>
    Private Sub ResPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResPosition.Click
        Form1.Show()
        Form1.Location = New Point(1, 1)
        If Location.X <> -32000 Then ' nicht minimized
            FileClose(88)
            FileOpen(88, Form1.Pfad + "iQMPos.txt", OpenMode.Output)
            PrintLine(88, Form1.Location.X)
            PrintLine(88, Form1.Location.Y)
            FileClose(88)
        End If
        Me.Focus()

    End Sub

    Private Sub Shwpc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shwpc.CheckedChanged
        If CFpass.PasswordChar = "*" Then
            CFpass.PasswordChar = ""
        Else : CFpass.PasswordChar = "*"
        End If

    End Sub

    Private Sub GroupBox8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox8.Enter


    End Sub

    Private Sub CFuser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFuser.TextChanged
        ReqReset = True

    End Sub

    Private Sub CFpass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFpass.TextChanged
        ReqReset = True
    End Sub

    Private Sub NurFromWQ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NurFromWQ.CheckedChanged
        ReqReset = True
    End Sub

    Private Sub IPMasterAdd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReqReset = True
    End Sub

    Private Sub IPMasterPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReqReset = True
    End Sub


    Private Sub GrLabel1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrLabel1.TextChanged
        ReqReset = True
    End Sub

    Private Sub GrLabel2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrLabel2.TextChanged
        ReqReset = True
    End Sub

    Private Sub ShwoIdleStat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShwoIdleStat.TextChanged
        ReqReset = True
    End Sub

    Private Sub BeSlave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeSlave.CheckedChanged
        ReqReset = True
    End Sub

    Private Sub IPadapterNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReqReset = True
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Clientpw.PasswordChar = "*" Then
            Clientpw.PasswordChar = ""
        Else : Clientpw.PasswordChar = "*"
        End If
    End Sub

    Private Sub SendEachDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendEachDay.CheckedChanged
        ReqReset = True
    End Sub

    Private Sub TAutoManual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAutoManual.TextChanged
        ReqReset = True
    End Sub

    ''' <summary>
    ''' Checking IVRrr disables the IPAddr box, although its value is still saved; unchecking
    ''' enables it again.
    ''' </summary>
    Private Sub IVRrr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IVRrr.CheckedChanged
        If IVRrr.Checked Then
            IPAddr.Enabled = False
        Else : IPAddr.Enabled = True
        End If
        ReqReset = True
    End Sub

    ''' <summary>
    ''' Any change of Outbound, on or off, clears IVRrr; if IVRrr was checked, this raises its
    ''' CheckedChanged, which re-enables IPAddr.
    ''' </summary>
    Private Sub Outbound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Outbound.CheckedChanged
        IVRrr.Checked = False
        ReqReset = True
    End Sub

    Private Sub emailServer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailServer.TextChanged

    End Sub

    ''' <summary>
    ''' Only sets ReqReset; how this box affects Form1.BeSlave is decided at save time in CAS_Click.
    ''' </summary>
    Private Sub Supervisor_CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Supervisor_CheckBox.CheckedChanged
        ReqReset = True
    End Sub

End Class
