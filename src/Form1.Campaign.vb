' Holds the form's shared state, its link-check timer and the call-back campaign loading. The
' constructor allocates every shared table before InitializeComponent, and LinkCheck_Tick pings a
' standby target and calls reconnect every tenth tick or on demand. Call-back entries reach the
' shared CFtable/CFBool slots by two paths: WebStrgDecode parses an HTML listing and requests each
' numbered file, while OutbReadFile loads a text file into outbTMP that OutLoadField moves into
' the table, at most ten lines per call, through Outbound_normalize. Both paths share the wrapping
' sequence counter in CFtable(0,0), and DeleteCampaign discards table and counter together.
' ResetButt_Click and HistTimer clear or snapshot the statistics text fields.
Imports System.Data.OleDb
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.IO
Imports System.Runtime.InteropServices
#Const WithWebSrv = 1
#Const WithEmail = 1
#Const withFS = 1
#Const create_vb = 1

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts True and is set True again in LinkCheck_Tick when the standby ping succeeds.
    ''' </summary>
    Dim pbxbroken As Boolean = True
    Friend pollActive As Integer = 0

    Public Sub New()
        ' VB array sizes are upper bounds, so (101, 100) gives 102 by 101 elements; the same holds
        ' for every allocation below.
        AGsend = New String(101, 100) {}
        QueueGroup = New String(9) {}
        ConfGroup = New String(9) {}
        DynaSearch = New String(9) {}
        emailBuffer = New String(10, 1) {}
        AgSprache = New String(70) {}
        client = New TcpClient()
        nick = "unknown"
        ' The listener thread is only created here, not started.
        mainthread = New Thread(New ThreadStart(AddressOf ListenToNewConnection))
        list = New List(Of Connection)()
        client_ipendpoint = New IPEndPoint(IPAddress.Any, IPport)
        Agent = New String(99, 48) {}
        Q_list_Name = New String(5, 2) {}
        Q_list_Call = New Integer(5, 50, 1) {}
        Q_list_Cnt = New Integer(5, 1) {}
        SupCalls = New Integer(5) {}
        Ccnt = New Long(5) {}
        Supervisor = False
        Cbridge = New String(30, 6) {}
        arInfo = New Array(5) {}
        thisThread = Thread.CurrentThread
        originalCulture = thisThread.CurrentCulture
        Fe164 = New String(99, 2) {}
        myName = ""
        Masterclient = New TcpClient()
        ' Five threads share the same Listen entry point; none is started in this constructor.
        Mastert = New Thread(New ThreadStart(AddressOf Listen))
        Mastert2 = New Thread(New ThreadStart(AddressOf Listen))
        Mastert3 = New Thread(New ThreadStart(AddressOf Listen))
        Mastert4 = New Thread(New ThreadStart(AddressOf Listen))
        Mastert5 = New Thread(New ThreadStart(AddressOf Listen))
        MasteriQM = False
        NoCntDereg = False
        MinutenRefresh = 0
        TestBoolean = False
        agentGoodDatat = False
        Warning = 100
        OneAgentIn = False
        CallHandle = New String(100, 3) {}
        LdapGefunden = False
        LdapName = New String(20, 1) {}
        AgentRelaod = False
        GetCalls = False
        RRinIVR = False
        Version13 = False
        Outbound = False
        outbTMP = New String(10000) {}
        Note2File = New String(10) {}
        Dumpkey = False
        TMPsuper = New String(5, 2) {}
        myDay = New String(100) {}
        oldDay = New String(100) {}
        M15di = New String(3, 13) {}
        MisC = New Object(20, 5) {}
        RegText = New String(999, 1) {}
        ' CFtable row 0 column 0 holds the global call-back sequence counter; rows 1 to 99 are
        ' slots whose columns 1 to 6 hold number, name, timestamp, wav file, five-digit reference
        ' and extra data.
        CFtable = New String(100, 6) {}
        ' Column 0 marks a CFtable slot as reserved; a slot counts as free for WebStrgDecode only
        ' when both columns are False.
        CFBool = New Boolean(100, 1) {}
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The signature matches the threadentry delegate so LinkCheck_Tick can Invoke it; the work is
    ''' done by reconnect on this form.
    ''' </summary>
    Public Sub callReconnect(ByRef f As iQM.Form1)
        reconnect()
    End Sub
    Private Sub LinkCheck_Tick(sender As Object, e As EventArgs) Handles LinkCheck.Tick

        Try
            ' tTick counts ticks since the last reconnect; it is reset only in the block below.
            tTick += 1

            If WorkonSTBY Then
                ' The standby ping is attempted on every tenth tick while WorkonSTBY stays set,
                ' with an 800 ms timeout.
                WorkSTBcnt += 1
                If WorkSTBcnt > 9 Then
                    WorkSTBcnt = 0
                    If StandbyPBX Then
                        If My.Computer.Network.Ping(PingPBX, 800) Then
                            TCPid.Text = "Active PBX ping o.k. " & pbxhanl
                            ' A successful ping ends standby polling; a failed ping leaves
                            ' WorkonSTBY set so the next tenth tick tries again.
                            WorkonSTBY = False
                            pbxbroken = True
                        End If
                    End If
                End If
            End If

            ' Reconnect runs when the counter passes 9 or when Synch requests it early; only the
            ' counter case raises Echocheck, and both cases restart the ten-tick count.
            If tTick > 9 Or Synch Then
                If tTick > 9 Then
                    Echocheck = True
                End If
                tTick = 0

                If Synch Then
                    Synch = False
                End If

                Dim myThreadDelegate As New threadentry(AddressOf callReconnect)
                ' Exceptions from the ping or reconnect are swallowed, so the timer keeps ticking
                ' after a failure.
                Me.Invoke(myThreadDelegate, New Object() {Me})

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ResetButt_Click(sender As Object, e As EventArgs) Handles ResetButt.Click 'Testbutton to reset HI Table
        Try
            ' SaveReset runs before the daily fields are blanked.
            SaveReset()
            ' Val returns 0 for empty or non-numeric text, which shows the dashes; otherwise the
            ' count is zero-padded, e.g. "42" becomes "000042".
            If Val(CW01.Text) = 0 Then
                AH02TC.Text = "-------" 'Daily HI total Calls
            Else
                AH02TC.Text = Val(CW01.Text).ToString("000000")
            End If

            AH02TWH.Text = "--" 'Daily HI total Work hours
            AH02TWS.Text = "--" 'Daily HI total Work seconds
            AH02TWD.Text = "----"
            AH02TWM.Text = "--" 'Daily HI total Work minutes

            AH02TA.Text = "------" 'Daily HI total Answer acc.

            AH02PC.Text = "---" 'Daily HI Process Calls
            AH02PWM.Text = "--" 'Daily HI total process Work minutes
            AH02PWS.Text = "--"
            AH02PA.Text = "---" 'Daily HI total process answer acc.

            AH02AC.Text = "---" 'Daily HI Answered Calls
            AH02AC.Tag = "" 'running mean of the waiting calls starts again
            AH02PC.Tag = ""
            AH02AWM.Text = "--" 'Daily HI total Answered Work minutes
            AH02AWS.Text = "--"
            AH02AA.Text = "--" 'Daily HI total Answered answer acc.

            AH02PWS.Tag = "" 'Final Process Seconds to be preserverd
            AH02PWM.Tag = "" 'Final Process Minutes to be preserverd

            AH02AAM.Text = "--" 'Average group Answer seconds Minutes
            AH02AAS.Text = "--" 'Average group Answer seconds Seconds
            AH02AAS.Tag = ""
            ' Records the moment the daily statistics were reset.
            FromReset.Text = Now()
            SuperVisorNews = True 'Inform all Supervisors about Reset of the statistic
        Catch ex As Exception

        End Try
    End Sub 'ResetButt_Click

    Private Sub HistTimer() 'every hour a History record will be written
        Try
            ' Concatenates sixteen fields of the AH03 group in a fixed order; the same order
            ' repeats for AH04 and AH05, so changing it changes the record layout.
            HICNTall = AH03TWD.Text & AH03TWH.Text & AH03TWM.Text & AH03TWS.Text & AH03PWM.Text & AH03PWS.Text & AH03AWM.Text & AH03AWS.Text & AH03TC.Text _
                                        & AH03PC.Text & AH03AC.Text & AH03TA.Text & AH03PA.Text & AH03AA.Text & AH03AAM.Text & AH03AAS.Text

            HICNTall = HICNTall & AH04TWD.Text & AH04TWH.Text & AH04TWM.Text & AH04TWS.Text & AH04PWM.Text & AH04PWS.Text & AH04AWM.Text & AH04AWS.Text & AH04TC.Text _
                                        & AH04PC.Text & AH04AC.Text & AH04TA.Text & AH04PA.Text & AH04AA.Text & AH04AAM.Text & AH04AAS.Text

            HICNTall = HICNTall & AH05TWD.Text & AH05TWH.Text & AH05TWM.Text & AH05TWS.Text & AH05PWM.Text & AH05PWS.Text & AH05AWM.Text & AH05AWS.Text & AH05TC.Text _
                                        & AH05PC.Text & AH05AC.Text & AH05TA.Text & AH05PA.Text & AH05AA.Text & AH05AAM.Text & AH05AAS.Text

            ' "&#" terminates the record, and HistFL flags it as ready for whoever writes it out.
            HICNTall = HICNTall & "&#"
            HistFL = True
        Catch ex As Exception
        End Try
    End Sub 'HistTimer

    Public Sub WarteCF()
        Try
            ' DateAndTime.Timer counts seconds since midnight.
            Dim sec As Double = DateAndTime.Timer
            Do
                ' DoEvents lets queued UI messages, including timer ticks, run during the wait.
                Application.DoEvents()
            Loop Until (DateAndTime.Timer - sec + 86400) Mod 86400 > 1 ' Timer starts again at 0 at midnight
        Catch ex As Exception
            Meldung("Error in Waiting for CF " & Err.Number.ToString)
        End Try
    End Sub

    Public Sub WebStrgDecode(ByVal mystring)
        Dim x, mypos As Integer
        Dim newfile, newfolder, test As String
        Dim poscnt As Integer

        Try
            ' Each pass handles one table row ending in "</tr>"; the remainder is cut after it and
            ' the loop stops when no "</tr>" is left.
            Do 'Http String
                x = InStr(mystring, "</tr>")
                ' Takes x characters starting at position 6 of the remaining text as the current
                ' row.
                newfile = Mid(mystring, 6, x)

                mypos = InStr(newfile, "href=")
                If mypos > 0 Then
                    ' Skips the six characters of href=" so the text starts at the link target.
                    newfolder = Mid(newfile, mypos + 6, 32000)
                    mypos = InStr(newfolder, myCFpath + "DATA")
                    If mypos > 0 Then
                        ' Removes any leading path up to myCFpath & "DATA/" so only the file name
                        ' remains.
                        newfolder = Mid(newfolder, mypos + Len(myCFpath + "DATA/"), 32000)
                    End If
                    mypos = InStr(newfolder, ">") ' find File name end pos
                    If mypos > 2 Then 'in front of > there is other chars than " only
                        ' Drops the closing quote before ">"; e.g. 0301234-Name"> keeps the first
                        ' 12 characters, 0301234-Name.
                        newfolder = Mid(newfolder, 1, mypos - 2) 'extract new file name
                        test = Mid(newfolder, 1, 1)
                        ' Only names starting with a digit 0 to 9 are taken as call-back files.
                        If Asc(test) > 47 And Asc(test) < 58 Then
                            poscnt = 0
                            Dim act_pos As Integer = 0
                            Dim newCF As Integer = 0
                            Dim newCFno As Integer = 0
                            For act_pos = 1 To 99
                                ' Takes the first slot from 1 to 99 with both flags clear; newCF
                                ' stops further matches.
                                If CFBool(act_pos, 0) = False AndAlso CFBool(act_pos, 1) = False AndAlso newCF = 0 Then

                                    newCF = act_pos
                                    newCFno = Val(CFtable(0, 0)) + 1
                                    ' The shared sequence counter wraps from 32000 back to 1.
                                    If newCFno > 32000 Then
                                        newCFno = 1
                                    End If
                                    Dim tmppos As Integer = InStr(newfolder, "-")
                                    Dim tmpstring1, tmpstring2 As String

                                    ' Splits at the first "-": 0301234-Name gives number 0301234
                                    ' and name Name; without "-" the whole name is the number and
                                    ' the name is empty.
                                    If tmppos = 0 Then
                                        tmpstring1 = newfolder
                                        tmpstring2 = ""
                                    Else
                                        tmpstring1 = Mid(newfolder, 1, tmppos - 1)
                                        tmpstring2 = Mid(newfolder, tmppos + 1, 30)
                                    End If
                                    CFtable(act_pos, 1) = tmpstring1 'CF-Phone Number stored in Col 1
                                    CFtable(act_pos, 2) = tmpstring2 'Full Name stored in col 2
                                    CFtable(act_pos, 3) = Now 'Time Stamp
                                    CFtable(act_pos, 4) = "" 'no Wav File yet
                                    ' Str adds a leading space, which Val ignores when the counter
                                    ' is next read.
                                    CFtable(0, 0) = Str(newCFno)
                                    CFtable(act_pos, 5) = newCFno.ToString("00000") 'CF ref no to be downloaded from the webserver
                                    CFBool(act_pos, 0) = True ' Table entry reserved by Call-Me process
                                    Try
                                        Dim mian As New DigestAuthFixer(NetzwerkPfad, My.Forms.setup.CFuser.Text, My.Forms.setup.CFpass.Text)
                                        ' Requests the file with digest authentication; the
                                        ' following one-second WarteCF pause runs before the log
                                        ' entry is written.
                                        test = mian.GrabResponse(myCFpath + "DATA/" & newfolder, NetzwerkPfad, True, False, My.Forms.setup.CFuser.Text, My.Forms.setup.CFpass.Text, False, "")
                                        WarteCF()
                                        'Call Me File 'file has been downloaded and will be deleted on the Webserver
                                        IVRlogSave("CB", "NEW", "", tmpstring1, "", "", "")

                                    Catch ex As Exception
                                        ' A failed request is only reported; the slot stays
                                        ' reserved and the counters below still increase.
                                        Meldung("Error in http file delete " & Err.Number.ToString)

                                    End Try
                                    poscnt += 1
                                    IVRSCNT.Text = CLng(Val(IVRSCNT.Text) + 1).ToString("000000")
                                    CFCNT.Text = CInt(Val(CFCNT.Text) + 1).ToString("00")
                                    Exit For
                                End If

                            Next
                            If newCF = 0 Then 'no space left for new CF
                                ' When no free slot exists the remaining rows are left
                                ' unprocessed.
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                ' Advances past the current "</tr>" (five characters).
                mystring = Mid(mystring, x + 5, 32000)
            Loop Until InStr(mystring, "</tr>") = 0
        Catch ex As Exception
            Meldung("Error in http decode " & Err.Number.ToString)
        End Try
    End Sub 'WebStrgDecode

    Public Sub OutbReadFile(ByVal myfile As String)
        Dim myLine As String
        Dim x As Integer

        Try
            x = 1
            ' A fresh array discards any earlier file; index 0 is kept for the read position used
            ' by OutLoadField.
            outbTMP = New String(10000) {}
            'reset Array
            Const fnr As Integer = 44
            FileOpen(44, myfile, OpenMode.Input)
            Do
                ' Lines are trimmed and blank lines skipped, so entries are stored without gaps
                ' from index 1 up.
                myLine = LTrim(RTrim(LineInput(fnr)))
                If myLine <> "" Then
                    ' More than 10000 non-blank lines would exceed the array bound and end in the
                    ' Catch with OutbPP set to 2.
                    outbTMP(x) = myLine
                    x += 1
                End If
            Loop Until EOF(fnr)
            FileClose(fnr)
            If x > 0 Then
                ' Sets the read position to the first entry, and OutbPP 1 marks a loaded file.
                outbTMP(0) = 1
                OutbPP = 1
                myOBfile = Path.GetFileNameWithoutExtension(myfile)
            Else
                OutbPP = 2
            End If

        Catch ex As Exception
            ' Closes file number 44 even when the error happened during reading.
            FileClose(44)
            Meldung("Error in Read Outbound Files " & Err.Number.ToString)
            OutbPP = 2
        End Try

    End Sub

    Public Function Outbound_normalize(ByVal NormNumber As String)
        Dim clean As Boolean
        Dim x As Integer
        Dim myCCC, myCCC1, myext As String

        Try
            NormNumber = LTrim(RTrim(NormNumber))
            If NormNumber = "" Then
                Return ""
            End If
            If (Mid(NormNumber, 1, 1)) = "+" Then
                ' A leading "+" becomes "00", e.g. "+0061" handling below treats both forms alike.
                NormNumber = "00" & Mid(NormNumber, 2, 80)
            End If
            NormNumber = UCase(NormNumber)
            NormNumber = NormNumber.Replace(".", "")
            NormNumber = NormNumber.Replace(" ", "")
            NormNumber = NormNumber.Replace("*", "")
            NormNumber = NormNumber.Replace("#", "")
            myCCC = ""
            ' A leading "00" plus the next two characters is split off into myCCC and put back in
            ' front at the end.
            If Mid(NormNumber, 1, 2) = "00" Then
                myCCC = Mid(NormNumber, 1, 4)
                NormNumber = Mid(NormNumber, 5, 80)
            End If
            '############################################EXT
            myext = Mid(NormNumber, 9, 80)
            ' First pass: only digits are kept in the first eight characters, so "0301234-56"
            ' becomes "0301234" followed by the characters from position 9, "56", giving
            ' "030123456".
            myCCC1 = Mid(NormNumber, 1, 8)
            For x = 1 To Len(myCCC1)
                If Asc(Mid(myCCC1, x, 1)) < 48 Or Asc(Mid(myCCC1, x, 1)) > 57 Then
                    Mid(myCCC1, x) = " "
                End If
            Next
            myCCC1 = myCCC1.Replace(" ", "")

            NormNumber = myCCC1 & myext
            '############################################

            myext = Mid(NormNumber, 9, 80)

            ' Second pass on the shortened number repeats the same digit-only filtering for a new
            ' first eight characters and a new remainder.
            myCCC1 = Mid(NormNumber, 1, 8)
            For x = 1 To Len(myCCC1)
                If Asc(Mid(myCCC1, x, 1)) < 48 Or Asc(Mid(myCCC1, x, 1)) > 57 Then
                    Mid(myCCC1, x) = " "
                End If
            Next
            myCCC1 = myCCC1.Replace(" ", "")

            If Len(myext) Then
                For x = 1 To Len(myext)
                    ' A "-" in the remainder is removed with up to four characters after it kept,
                    ' e.g. "12345678-99" keeps "99" and yields "1234567899"; if five or more
                    ' characters follow, the "-" stays and the filtering below cuts the remainder
                    ' at it.
                    If Asc(Mid(myext, x, 1)) = 45 Then
                        If Len(Mid(myext, x + 1, 80)) >= 5 Then
                            Exit For
                        End If
                        If x > 1 Then
                            myext = LTrim(RTrim(Mid(myext, 1, x - 1) & Mid(myext, x + 1, 4)))
                        Else
                            myext = Mid(myext, x + 1, 4)
                        End If
                        Exit For
                    End If
                Next x
            End If

            If Len(myext) Then 'neue 4 Stellen nach -
                clean = False
                ' Only the leading run of digits of the remainder is kept; with "-12345" nothing
                ' is kept and the result is the first eight digits alone.
                For x = 1 To Len(myext)
                    If Asc(Mid(myext, x, 1)) < 48 Or Asc(Mid(myext, x, 1)) > 57 Then
                        clean = True

                        Exit For
                    End If
                Next
                If clean = True Then
                    NormNumber = myCCC1 & Mid(myext, 1, x - 1)

                Else
                    NormNumber = myCCC1 & myext

                End If
            Else
                NormNumber = myCCC1

            End If

            NormNumber = myCCC & NormNumber

            ' Results shorter than three characters, such as "12", are rejected as empty.
            If Len(NormNumber) < 3 Then
                NormNumber = ""
            ElseIf My.Forms.setup.Nprefix.Text <> "" Then '################################ Add Prefix
                ' The prefix is added only to numbers that do not start with "00", "1" or "8".
                If Not Mid(NormNumber, 1, 2) = "00" And Not Mid(NormNumber, 1, 1) = "1" And Not Mid(NormNumber, 1, 1) = "8" Then
                    If Mid(My.Forms.setup.Nprefix.Text, 1, 1) = "+" Then
                        ' This rewrites the setup field itself, so later calls see the 00 form.
                        My.Forms.setup.Nprefix.Text = "00" & Mid(My.Forms.setup.Nprefix.Text, 2)

                    End If
                    NormNumber = My.Forms.setup.Nprefix.Text & NormNumber
                End If
            End If
            ' A number beginning with "0000" is rejected.
            If Mid(NormNumber, 1, 4) = "0000" Then
                NormNumber = ""
            End If

            ' nbane is the number of code digits after "00"; it is 2 unless the rules below raise
            ' it to 3.
            Dim nbane As Integer
            nbane = 2
            ' For the listed two- and three-digit codes the number is left unchanged here.
            Select Case Mid(NormNumber, 3, 2)
                Case "33"
                Case "45"
                Case "47"
                Case "32"
                Case "41"
                Case "30"
                Case "48"
                Case "34"
                Case "39"
                Case Else
                    Select Case Mid(NormNumber, 3, 3)
                        Case "351"
                        Case "420"
                        Case "359"
                        Case "372"
                        Case Else
                            ' For other numbers starting with "00", a single "0" after the code is
                            ' dropped, e.g. "0061 0123456" becomes "00610123456" and then
                            ' "0061123456".
                            If Mid(NormNumber, 1, 2) = "00" Then
                                If Mid(NormNumber, 3, 1) = "2" Then
                                    nbane = 3
                                End If
                                Select Case Mid(NormNumber, 3, 2)
                                    Case "35"
                                        nbane = 3
                                    Case "37"
                                        nbane = 3
                                    Case "38"
                                        nbane = 3
                                    Case "42"
                                        nbane = 3
                                    Case "50"
                                        nbane = 3
                                    Case "59"
                                        nbane = 3
                                    Case "67"
                                        nbane = 3
                                    Case "68"
                                        nbane = 3
                                    Case "69"
                                        nbane = 3
                                    Case "85"
                                        nbane = 3
                                    Case "87"
                                        nbane = 3
                                    Case "88"
                                        nbane = 3
                                End Select
                                If Mid(NormNumber, nbane + 3, 1) = "0" Then
                                    NormNumber = Mid(NormNumber, 1, nbane + 2) & Mid(NormNumber, nbane + 4, 80)
                                End If
                            End If
                    End Select
            End Select
            ' The outbound trunk text is prepended to every result, including an empty one.
            NormNumber = My.Forms.setup.Outb_Trunk.Text & NormNumber
            Return NormNumber
        Catch
            ' Any exception yields an empty number, which callers treat as rejected.
            Return ""
        End Try

    End Function 'Outbound_normalize
    Public Sub OutLoadField()
        Dim x As Integer
        Dim outbstring, cfno, Name As String
        Dim isNum As Boolean
        Dim rev, action As Integer

        Try
            ' outbTMP(0) holds the next line to load; at most ten lines are handled per call.
            x = Val(outbTMP(0))
            For action = 1 To 10
                outbstring = outbTMP(x)
                cfno = ""
                Name = ""
                isNum = False

                ' A blank entry marks the end of the loaded lines, so the campaign input is reset
                ' and OutbPP set to 2.
                If outbstring = "" Then
                    OutbPP = 2
                    outbTMP = New String(10000) {}
                    'reset Array
                    Exit Sub
                End If

                ' Line format is number;data;rest: "0301234;A;B;C" gives number "0301234", data
                ' "A" and rest "B;C".
                rev = InStr(outbstring, ";")
                If rev > 0 Then
                    cfno = Mid(outbstring, 1, rev - 1) 'Extract Phone Number
                Else
                    cfno = outbstring
                End If

                ' FrCFpos, read after FreieCFpos, is the slot to fill; 0 stops this batch.
                If FreieCFpos(cfno) = False Then 'Number does not exist in Call-Me dataset
                    If FrCFpos = 0 Then 'No more free slot left
                        ' Leaving before x is advanced means the same line is tried again on the
                        ' next call.
                        Exit For
                    End If
                    If rev = 0 Then
                        outbstring = ""
                        Name = ""
                    Else
                        outbstring = Mid(outbstring, rev + 1, 1000)
                        rev = InStr(outbstring, ";") 'Remove Phone Number from outbstring
                        If rev = 0 Then
                            Name = ""
                        Else
                            Name = Mid(outbstring, rev + 1, 1000) 'extract AddData
                            outbstring = Mid(outbstring, 1, rev - 1)
                        End If
                    End If
                    'store Phone Number in Call-Me Dataset at position FrCFpos

                    CFtable(FrCFpos, 1) = Outbound_normalize(cfno)
                    ' A number rejected by Outbound_normalize leaves the slot unreserved and
                    ' FrCFpos unchanged, and the line is skipped.
                    If CFtable(FrCFpos, 1) <> "" Then 'Phone number ok
                        CFtable(FrCFpos, 2) = "" 'Not in this field
                        CFtable(FrCFpos, 3) = Now 'TimeStamp
                        CFtable(FrCFpos, 4) = "" 'WavFile will be written after dailing
                        ' Same wrapping counter as WebStrgDecode: after 32000 the next reference
                        ' is "00001".
                        rev = Val(CFtable(0, 0)) + 1
                        If rev > 32000 Then
                            rev = 1
                        End If
                        CFtable(0, 0) = rev.ToString 'Global sequence number is CFtable(0,0)
                        CFtable(FrCFpos, 5) = rev.ToString("00000") 'generate sequence number for actual record
                        'Add optional data from outbound record to CF record
                        CFtable(FrCFpos, 6) = outbstring + ";" + Name
                        CFBool(FrCFpos, 0) = True ' Table entry reserved by Call-Me process
                        IVRSCNT.Text = (Val(IVRSCNT.Text) + 1).ToString("000000") 'Increase IVR-Countert for overall counters
                        CFCNT.Text = (Val(CFCNT.Text) + 1).ToString("00")
                        IVRlogSave("MC", "NEW", "", CFtable(FrCFpos, 1), "", "", CFtable(FrCFpos, 6))
                        ' Clearing FrCFpos makes the next line depend on FreieCFpos again.
                        FrCFpos = 0
                    End If
                End If

                x += 1
            Next

            ' Saves the position so the next call continues with the following line.
            outbTMP(0) = x.ToString

        Catch ex As Exception
            Meldung("Error in Load Outbound Files " & Err.Number.ToString)
            OutbPP = 2
        End Try
    End Sub 'OutLoadField

    Private Sub ClearCamp_Click(sender As Object, e As EventArgs) Handles ClearCamp.Click

        DeleteCampaign()
    End Sub

    Public Sub DeleteCampaign()

        Try
            ' Reallocating also clears CFtable(0,0), so the next reference number starts again at
            ' 00001.
            CFtable = New String(100, 6) {}
            CFBool = New Boolean(100, 1) {}
            CFCNT.Text = "00"
            DeleteIVRFile()
        Catch ex As Exception
            Meldung("Error in Delete Campaign " & Err.Number.ToString)
        End Try
    End Sub
End Class
