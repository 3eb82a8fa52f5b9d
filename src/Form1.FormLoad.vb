#Region "Imports"


Imports System.Globalization

Imports System.Math
Imports System.IO
Imports System.IO.Ports
Imports System.Security.Principal
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net
Imports System.Text
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO
Imports System.Threading
Imports System.Security.Cryptography

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Excel"
    ''' <summary>
    ''' Checks whether Excel can be started through COM and sets the dump buttons and the
    ''' NoExcelInstalled flag from that. If the object cannot be created, the catch hides DumpStat,
    ''' DumpWQ and both picture boxes.
    ''' </summary>
    Private Sub Check_Excel()
        Try
            ErrorLog(CStr(Now) & "Try to create a Excel Object")
            ' Late-bound CreateObject raises when no "Excel.Application" COM class is registered,
            ' so control jumps straight to the catch.
            Dim MyExcelObjekt = CreateObject("Excel.Application")
            ' File number 99 is opened, written and closed right away, so it is free again for the
            ' next caller.
            FileOpen(99, Pfad + "iQM_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
            PrintLine(99, CStr(Now) & "Create Excel Object o.k.")
            FileClose(99)
            ErrorLog(CStr(Now) & "Try to load Excel Version")
            Dim savedCulture As CultureInfo = thisThread.CurrentCulture
            ' The previous culture is kept in savedCulture and restored at the assignment further
            ' down, before either early exit.
            thisThread.CurrentCulture = New CultureInfo("en-US")
            ErrorLog(CStr(Now) & "Switch US Culture")
            Dim Version_enu As String = ""
            Dim Version As String = MyExcelObjekt.Version
            ErrorLog(CStr(Now) & "Detect Version " & Version)
            ' Val reads the leading number of the version string, so "16.0" gives 16 and falls
            ' into the last case. The cases are tested in order, so 12, 13 and 14 match their own
            ' branches first.
            Select Case Val(Version)
                Case 14
                    Version_enu = "14 - Office 2010"
                Case 13
                    Version_enu = "13 - Office 2007"
                Case 12
                    Version_enu = "12 - Office 2007"
                Case Is < (12)
                    Version_enu = "Office 2003 or older - not supportet!"
                Case Is > (14)
                    Version_enu = "Office 2010 or higher"
            End Select
            ErrorLog(CStr(Now) & "Info: Found installed Excel Version " + Version_enu)

            thisThread.CurrentCulture = savedCulture

            ' Below 12 the sub ends while NoExcelInstalled still holds whatever it had before,
            ' which Form1_Load sets to True.
            If Val(Version) < (12) Then
                Exit Sub
            End If

            NoExcelInstalled = False

            ' Excel is treated as present only when AgentLog is also checked. Otherwise the flag
            ' goes back to True and the dump buttons keep their current visibility.
            If setup.AgentLog.Checked = False Then
                NoExcelInstalled = True
                Exit Sub
            End If
            DumpStat.Visible = True
            DumpWQ.Visible = True

        Catch ex As Exception
            ErrorLog(CStr(Now) & "Error: No Excel installed! " & Str(Err.Number))
            DumpStat.Visible = False
            DumpWQ.Visible = False
            PictureBox2.Visible = False
            PictureBox5.Visible = False
            thisThread.CurrentCulture = originalCulture
        End Try
    End Sub

    ''' <summary>
    ''' Sets SchirmMaxX and SchirmMaxY, which Form1_Load uses to clamp the saved window position.
    ''' </summary>
    Sub BildschirmErmitteln()
        ' Array für den Prozess
        On Error Resume Next
        Dim MyScreens() As Screen
        ' Feststellen, wieviele Screens
        MyScreens = Screen.AllScreens
        ' UBound is the screen count minus one, so i is 0 for one screen and 1 for two.
        Dim i As Integer = UBound(MyScreens)
        'Bereich für die Koordinaten
        Dim Width1, Width2 As Integer
        Dim Height1, Height2 As Integer

        ' erster Screen
        Width1 = MyScreens(0).Bounds.Size.Width
        Height1 = MyScreens(0).Bounds.Size.Height
        ' wenn vorhanden, zweiter Screen
        If i = 1 Then
            Width2 = MyScreens(1).Bounds.Size.Width
            Height2 = MyScreens(0).Bounds.Size.Height
        End If

        ' The second width is added only when there are exactly two screens. With 1366 and 1920
        ' wide screens SchirmMaxX is 3286; with three or more screens only the first width counts.
        SchirmMaxX = Width1 + Width2
        SchirmMaxY = Height1
    End Sub

#End Region


    ''' <summary>
    ''' Walks only the direct children of the given control, not nested ones. Picture boxes whose
    ''' tooltip is one of five fixed English keys get the matching label's text instead. Once
    ''' replaced, a tooltip no longer matches its key unless the label text equals it.
    ''' </summary>
    Private Sub TTbeschr(ByVal asdf As System.Windows.Forms.Control)
        On Error Resume Next
        Dim ctl As Control
        Dim lstr_objname As String
        For Each ctl In asdf.Controls
            If TypeOf ctl Is PictureBox Then
                lstr_objname = ToolTip1.GetToolTip(ctl)
                If ToolTip1.GetToolTip(ctl) = "WAITING TIME" Then
                    ToolTip1.SetToolTip(ctl, Label_WT.Text)
                End If
                If ToolTip1.GetToolTip(ctl) = "CALLS" Then
                    ToolTip1.SetToolTip(ctl, Label_calls.Text)
                End If
                If ToolTip1.GetToolTip(ctl) = "ABANDONED" Then
                    ToolTip1.SetToolTip(ctl, Label_aban.Text)
                End If
                If ToolTip1.GetToolTip(ctl) = "PEAK" Then
                    ToolTip1.SetToolTip(ctl, Label_Peak.Text)
                End If
                If ToolTip1.GetToolTip(ctl) = "AVERAGE" Then
                    ToolTip1.SetToolTip(ctl, Label_average.Text)
                End If
            End If
        Next
        ' Each Help_ label shows at most the first 9 characters of its source label.
        Help_WT.Text = Mid(Label_WT.Text, 1, 9)
        Help_Calls.Text = Mid(Label_calls.Text, 1, 9)
        Help_Aban.Text = Mid(Label_aban.Text, 1, 9)
        Help_Peak.Text = Mid(Label_Peak.Text, 1, 9)
        Help_Aver.Text = Mid(Label_average.Text, 1, 9)

    End Sub

    ''' <summary>
    ''' Saves data and logs the close reason before the form is disposed. The process is then ended
    ''' with End, so nothing after this handler runs.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim reasonForClosing As String = ""

        ' Close reasons not listed here, such as an owner form closing, leave reasonForClosing
        ' empty in the log line.
        Select Case e.CloseReason
            Case CloseReason.ApplicationExitCall
                reasonForClosing = "Application.exit"
            Case CloseReason.TaskManagerClosing
                reasonForClosing = "TaskManagerClosing"
            Case CloseReason.UserClosing
                reasonForClosing = "UserClosing"
            Case CloseReason.WindowsShutDown
                reasonForClosing = "WindowsShutDown"
        End Select

        ' DatenSpeichern must run before Dispose, while the form's controls and state are still
        ' available.
        DatenSpeichern()

        ErrorLog(CStr(Now) & " Shut-down Event - Close Reason: " & reasonForClosing)

        Me.Dispose()
        Application.DoEvents()

        ' WarteCF runs after the form is gone and before End stops the process.
        WarteCF()

        End
    End Sub
    ''' <summary>
    ''' Copies WQ files whose name has an empty part after "iQM_WQ_" to the current naming scheme.
    ''' For example, "iQM_WQ__YYYY_MM.csv" with CleariQMName "Sales" is copied to
    ''' "iQM_WQ_Sales_YYYY_MM.csv".
    ''' </summary>
    Private Sub RecoverOldWQfiles()
        Try
            Dim myFiles As String = "iQM_WQ_*.csv"
            Dim iQMRootDirWQ As New DirectoryInfo(Pfad)
            Dim AllWQfiles() As FileInfo = iQMRootDirWQ.GetFiles(myFiles)
            Dim hfile As String
            For ti As Integer = 0 To (AllWQfiles.Count - 1)
                ' Character 8 follows the 7-character "iQM_WQ_" prefix, so a "_" there means the
                ' name part is empty. Mid from 8 keeps the rest, including ".csv".
                If Mid(AllWQfiles(ti).Name, 8, 1) = "_" Then
                    hfile = "iQM_WQ_" & CleariQMName & Mid(AllWQfiles(ti).Name, 8, 30)
                    Dim FileTest As Boolean
                    FileTest = My.Computer.FileSystem.FileExists(Pfad & hfile)
                    ' An existing target is never overwritten, and the old file is left in place.
                    ' When CleariQMName is empty the target equals the source, so nothing is
                    ' copied.
                    If FileTest = False Then
                        My.Computer.FileSystem.CopyFile(Pfad & AllWQfiles(ti).Name, Pfad & hfile)
                        ErrorLog(CStr(Now) & "copy in new format file " & Pfad & AllWQfiles(ti).Name & " in " & Pfad & hfile)
                    End If
                End If
            Next

        Catch ex As Exception
            ErrorLog(CStr(Now) & "Error in Startup Converting " & Str(Err.Number))
        End Try
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With this off, controls can be touched from other threads without the usual cross-thread
        ' exception.
        Control.CheckForIllegalCrossThreadCalls = False
        ' From here on, any failing statement is skipped and the next one runs. For example, a
        ' missing iQMPos.txt leaves ApplicatonPos at 0 and the default location is used.
        On Error Resume Next

        LastSave.Tag = (Now.Day.ToString("00") & "." & Now.Month.ToString("00") & "." & Now.Year.ToString)
        ' First Fill with Defaults
        QtimeUM = Now.Minute.ToString("00")
        QtimeUH = Now.Hour.ToString("00")
        DemoCntDown = 1200
        NoExcelInstalled = True
        StandbyPBX = False
        ' load Notebook Resolution
        BildschirmErmitteln()
        ' Start Init
        Me.Show()
        System.Windows.Forms.Application.DoEvents()
        ' Need to load Mainversion first
        Edition = "111"
        Version = "11.0.00"
        Build = Application.ProductVersion
        Build = Mid(Build, 5, 3)
        If InStr(Build, ".") > 0 Then
            Build = Mid(Build, 1, InStr(Build, ".") - 1)
        End If
        Build = "[8." & (Val(Build)).ToString("0000") & "]"
        Call Setup_Load()
        Dim AccName = ""
        ' Drops the characters Windows forbids in file names, so CleariQMName can go into the CSV
        ' file names. "Sales/EU" becomes "SalesEU".
        For i As Integer = 1 To Len(setup.QueueName.Text)
            Select Case Mid(setup.QueueName.Text, i, 1)
                Case "\"
                Case Chr(34) ' = "
                Case "/"
                Case ":"
                Case "*"
                Case "?"
                Case "<"
                Case ">"
                Case "|"
                Case Else
                    AccName = AccName & Mid(setup.QueueName.Text, i, 1)
            End Select
        Next
        CleariQMName = AccName

        TTbeschr(AH01)
        TTbeschr(AH02)
        TTbeschr(AH03)
        TTbeschr(AH04)
        TTbeschr(AH05)
        TTbeschr(AH06)
        TTbeschr(AH07)
        TTbeschr(AH08)

        ' Controls
        Quarter = -1
        DemoMode = True
        SekTimer.Enabled = False
        LinkCheck.Enabled = False
        MasterTimer.Enabled = False
        BKGTimer.Enabled = False
        ' start (without a PBX address LoadFinishing has shown setup: it stays open)
        If setup.PBXtcpip.Text <> "" Then setup.Visible = False
        Me.UseWaitCursor = True
        'Startzeit in Anmeldung melden
        ErrorLog(CStr(Now) & " Event: Application start: iQM Version" + Version + " " + Build)
        Startup.Text = "Startup: " & (System.DateTime.Now & " " & Build)
        TCPerror.Text = ""

        Achtung.Visible = False
        'Test front.front Datei ob Schalter auf welchem Computer
        Dim ApplicatonPos As Long = FileLen(Pfad & "iQMPos.txt")
        Dim XLx As Integer 'Left von der Datei 1366 muss kleiner als SchirmMaxX sein
        Dim XLy As Integer 'Left von der Datei 235 muss kleiner als SchirmMaxy sein
        ' The file holds X on its first line and Y on its second. File number 88 is closed first
        ' so the FileOpen does not meet a number already in use.
        If ApplicatonPos <> 0 Then
            StartPosition = FormStartPosition.Manual
            FileClose(88)
            FileOpen(88, Pfad + "iQMPos.txt", OpenMode.Input)
            XLx = Val(LineInput(88))
            XLy = Val(LineInput(88))
            ' A position beyond the screen area is pulled back 100 pixels inside it, and a
            ' negative one becomes 1. With SchirmMaxX 3286, a saved X of 4000 becomes 3186.
            If XLx > SchirmMaxX Then XLx = (SchirmMaxX - 100)
            If XLy > SchirmMaxY Then XLy = (SchirmMaxY - 100)
            If XLx < 0 Then XLx = 1
            If XLy < 0 Then XLy = 1
            Me.Location = New Point(XLx, XLy)
            FileClose(88)
        Else
            StartPosition = FormStartPosition.WindowsDefaultLocation
        End If
        ' ManAGdump and ManWQdump write their timestamped copies into this CSV subfolder, so it
        ' must exist.
        If My.Computer.FileSystem.DirectoryExists(Pfad & "CSV") = False Then
            My.Computer.FileSystem.CreateDirectory(Pfad & "CSV")
        End If
        Me.Height = PictureBox61.Location.Y + PictureBox61.Height + 3
        Me.Width = Button1.Location.X + Button1.Width + 15

        If Supervisor = True Then
            LoadSupervisor()
        End If

        If setup.PBXtcpip.Text <> "" Then
            SekTimer.Tag = ""
            ' Leaving here also skips RecoverOldWQfiles and the supervisor width at the end of
            ' this sub.
            If pbxUrl = "" Then Exit Sub

            Call IPadapter()
            BKGTimer.Enabled = True
            Call CFstatus()

            My.Computer.Audio.Stop()

            CA01.Text = "00"
            CW01.Text = "00"
            TC01S.Text = "00"
            TC01M.Text = "00"
            ' CredentialStart sets credentials on the pbxTimer that this first TimerStart created.
            TimerStart()
            CredentialStart()
            TimerStart()
            reconnect()
            If LdapQ = True Then
                OpenMyPBX()
                System.Windows.Forms.Application.DoEvents()
            End If
            If Version13 = True Then
                WebbrLDAP.Visible = False
            End If

            LinkCheck.Enabled = True
            MasterTimer.Enabled = True


            Me.UseWaitCursor = False
            Agents.Text = setup.iQMname.Text

            ' A slave instance hides its write and set controls and shows "SLAVE" instead.
            If setup.BeSlave.Checked = True Then
                Label73.Visible = False
                WP01INWRU.Visible = False
                WP01set.Visible = False
                WP01BUGWR.Visible = False
                Label93.Text = "SLAVE"
                Panel84.Visible = False
                GroupBox2.Visible = False
            End If
            UPTs.Focus()
            ' Outbound mode is switched on only when it is checked and its folder myOBpath exists.
            If setup.Outbound.Checked = True Then
                If My.Computer.FileSystem.DirectoryExists(myOBpath) Then
                    Outbound = True
                    CFpicture.Visible = True
                    CFPanel.Visible = True
                    AGpannel.Visible = True
                    IVRpannel.Visible = True
                    CFok = True
                    ClearCamp.Visible = True
                    CFCNT.Text = "00"
                    AGCNT.Text = "00"
                End If
            End If

            emailBuffer(0, 0) = "0"
            emailBuffer(0, 1) = "0"

            LadeWQcsvTag("", "")
            mainthread.Start()
        End If
        ' Runs for every start that gets this far, whether or not a PBX address is set.
        RecoverOldWQfiles()
        If Supervisor = True Then
            ' The width is a fixed share of MyWith. For example, 1920 gives 648.96, which becomes
            ' 649 on assignment.
            Me.Width = MyWith * 0.338
        End If

    End Sub

    ''' <summary>
    ''' Builds the myPBX client used by the timer, with Url from pbxUrl, and enables SekTimer. A
    ''' failure is only logged, and SekTimer stays as it was.
    ''' </summary>
    Private Sub TimerStart()
        Try
            pbxTimer = New myPBX(Me)
            pbxTimer.ConnectionGroupName = "timer"
            pbxTimer.PreAuthenticate = True
            pbxTimer.Timeout = 2000
            pbxTimer.Url = pbxUrl
            SekTimer.Enabled = True
        Catch ex As Exception
            ErrorLog(CStr(Now) & " Event:" & Str(Err.Number) & "<Timer Start failed> ")
        End Try

    End Sub

    Private Sub CredentialStart()
        Try
            'Credential Handling /just needs 1 setting for all connections)
            Dim cert_override As New CertificateOverride

            ' ServicePointManager is process-wide, so this callback applies to every HTTPS
            ' connection the program opens, not only pbxTimer.
            System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf cert_override.RemoteCertificateValidationCallback

            ' The standby PBX user and password are used when WorkonSTBY is set; otherwise the
            ' main ones are used.
            If WorkonSTBY = True Then
                pbxTimer.Credentials = New NetworkCredential(StbhttpUser, StbhttpPw, "")
            Else
                pbxTimer.Credentials = New NetworkCredential(httpUser, httpPw, "")
            End If
        Catch ex As Exception
            ErrorLog(CStr(Now) & " Event:" & Str(Err.Number) & "<Bad Credential override failed> ")
        End Try
    End Sub
#Region "correct Text"
    ''' <summary>
    ''' Encrypts Text with AES. The key is the MD5 hash of the passphrase, which gives 16 bytes. The
    ''' result is Base64 of a random IV followed by the ciphertext, so the same input gives a
    ''' different output each time.
    ''' </summary>
    Function AESver(ByVal Text As String)

        Try
            Dim Algorithm = New RijndaelManaged()

            Dim password As String = "YOUR_AES_PASSPHRASE"

            Dim hash__1 As New MD5CryptoServiceProvider()
            Dim aesKey As Byte() = hash__1.ComputeHash(Encoding.UTF8.GetBytes(password))
            hash__1.Clear()

            Algorithm.Key = aesKey
            Algorithm.GenerateIV()
            Dim iv As Byte() = Algorithm.IV
            Dim Result As New IO.MemoryStream()
            ' The IV is written ahead of the ciphertext, and AESent reads it back from the first
            ' 16 bytes.
            Result.Write(iv, 0, iv.Length)
            Dim EnCryptor = New CryptoStream(Result, Algorithm.CreateEncryptor(), CryptoStreamMode.Write)
            Dim plainByte As Byte() = Encoding.UTF8.GetBytes(Text)
            EnCryptor.Write(plainByte, 0, plainByte.Length)
            EnCryptor.FlushFinalBlock()
            Dim encrypted As Byte() = Result.ToArray()
            Text = Convert.ToBase64String(encrypted)
            EnCryptor.Close()
            Algorithm.Clear()
            Return Text
        Catch ex As Exception
            ' On any failure the input comes back unchanged, unencrypted.
            Return Text
        End Try

    End Function


    ''' <summary>
    ''' Reverses AESver using the same passphrase and MD5 key derivation.
    ''' </summary>
    Function AESent(ByVal Text As String) 'decript
        Try
            Dim password As String = "YOUR_AES_PASSPHRASE"
            Dim Algorithm = New RijndaelManaged()
            Dim ivSize As Integer = 16
            Dim hash__1 As New MD5CryptoServiceProvider()
            Dim aesKey As Byte() = hash__1.ComputeHash(Encoding.UTF8.GetBytes(password))
            hash__1.Clear()
            ' Input that is not valid Base64 raises here, and the catch returns it as it was. A
            ' value stored in plain text therefore passes through unchanged.
            Dim encrypted As Byte() = Convert.FromBase64String(Text)
            Dim cipherStream As New IO.MemoryStream(encrypted)
            Dim iv As Byte() = New Byte(15) {}

            ' Get Initial Vector from beginning of ciphertext
            cipherStream.Read(iv, 0, ivSize)
            ' The 16 bytes read above are the IV that AESver put in front, and the stream is left
            ' positioned at the ciphertext.
            Algorithm.IV = iv
            Algorithm.Key = aesKey
            Dim DeCryptor = New CryptoStream(cipherStream, Algorithm.CreateDecryptor(), CryptoStreamMode.Read)
            ' VB arrays take an upper bound, so the buffer holds the ciphertext length plus one
            ' byte. That is always enough, because padding makes plaintext shorter than
            ' ciphertext.
            Dim Original As Byte() = New Byte(cipherStream.Length - ivSize) {}
            Dim size As Integer = DeCryptor.Read(Original, 0, Original.Length)
            Text = Encoding.UTF8.GetString(Original, 0, size)
            DeCryptor.Close()
            Algorithm.Clear()
            Return Text
        Catch ex As Exception
            Return Text
        End Try
    End Function
#End Region
#Region "CF Control"
    ''' <summary>
    ''' Turns on the CF panels and sets CFok. Any exception is ignored, so a failing request leaves
    ''' the panels as they were.
    ''' </summary>
    Sub CFstatus()
        Try
            If NetzwerkPfad = "http://" Then
                Exit Sub
            End If
            ' The digest-authenticated request is made only when RRinIVR is False; otherwise the
            ' panels are shown without contacting the server.
            If RRinIVR = False Then
                Dim Fix As New DigestAuthFixer(NetzwerkPfad, iQM.setup.CFuser.Text, iQM.setup.CFpass.Text)
                Dim infile As String = Fix.GrabResponse(myCFpath, NetzwerkPfad, False, False, iQM.setup.CFuser.Text, iQM.setup.CFpass.Text, False, "")
            End If
            CFpicture.Visible = True
            CFPanel.Visible = True
            AGpannel.Visible = True
            IVRpannel.Visible = True
            CFok = True

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Excel Stat List"

    ''' <summary>
    ''' Chooses today or yesterday as the reference day and derives the month length and the monthly
    ''' Excel file names from it.
    ''' </summary>
    Sub myExcelINIParameter()
        Try

            ' Load Excel Parameter
            If DoHeute = True Then
                yesterday = Now.AddDays(0)
            Else
                yesterday = Now.AddDays(-1)
            End If
            ' Counts the days from the first of the month to the first of the next month.
            ' DateSerial rolls month 13 into January of the next year, and a non-leap February
            ' gives 28.
            TageImMonat = DateDiff("d",
           DateSerial(yesterday.Year,
               yesterday.Month, 1),
           DateSerial(yesterday.Year,
             yesterday.Month + 1, 1)
          )

            ' Both names use the reference day's year and month, so on the first of a month with
            ' DoHeute off they point to the previous month.
            myExcelDatei = Pfad & "iQM_AGNT_" + yesterday.Year.ToString("0000") & "_" & yesterday.Month.ToString("00") & ".xlsx"
            myExcelStat = Pfad & "iQM_STAT_" + yesterday.Year.ToString("0000") & "_" & yesterday.Month.ToString("00") & ".xlsx"

            ExcelStart = XSA1 & " " & Now().ToString("dd.MM.yyyy")
            ExcelSend = XSA2 & " " & Now().ToString("dd.MM.yyyy")
        Catch ex As Exception
            ErrorLog(CStr(Now) & " Excel Error in Ini Parameter " & Err.Number.ToString() & " Yest=" & yesterday.ToString() & " myExcelDatei=" & myExcelDatei & " Yest =" & yesterday.ToString() & " myExcelStat=" & myExcelStat)
        End Try

    End Sub


#End Region

#Region "Setup"
    ''' <summary>
    ''' Opens setup directly when no setup password is set. Otherwise the first click shows the
    ''' password box, and the next click checks the entry.
    ''' </summary>
    Private Sub Csetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Csetup.Click
        On Error Resume Next
        If setup.Visible = False Then
            LoadConfig()
            If setup.SetupPW.Text = "" Then
                ErrorLog(CStr(Now) & " Event: Setup opened " & Version + " " + Build)
                setup.ReqReset = False
                setup.Visible = True
            Else
                If EnterPW.Visible Then
                    EnterPW.Visible = False
                    LabPW.Visible = False
                    ' A wrong password only hides the box again, with no message.
                    If EnterPW.Text = setup.SetupPW.Text Then
                        ErrorLog(CStr(Now) & " Event: Setup opened " & Version + " " + Build)
                        setup.ReqReset = False
                        setup.Visible = True
                    End If
                    EnterPW.Tag = ""
                Else
                    EnterPW.Visible = True
                    LabPW.Visible = True
                    EnterPW.Text = ""
                    EnterPW.Focus()
                    Exit Sub
                End If
            End If
        Else
            ' An already visible setup window is just brought to focus.
            setup.Focus()
        End If
    End Sub

#End Region

End Class
