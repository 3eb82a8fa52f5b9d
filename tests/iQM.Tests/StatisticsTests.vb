''' <summary>
''' The periodic statistics: quarter, hour and day ends as the background timer works them, the
''' figures brought up to date at a start, RESET and alarms.
''' Nothing listens on the PBX address, so the program runs without a PBX; it is started as a
''' service start does (DienstMode), which logs a failed SOAP initialize instead of asking.
''' </summary>
Public Class StatisticsTests
    Implements IDisposable

    ''' <summary>
    ''' Shared by every test here. The CSV separator ";" is the one the quarter lines checked below
    ''' are split by.
    ''' </summary>
    Private Const Setup As String =
        "<COMMUNICATION Ip_Address=""127.0.0.1:18101"" ServerPort=""18102"" IPadapter=""127.0.0.1"" />" & vbLf &
        "<SOAP SOAP_user=""SOAP"" />" & vbLf &
        "<QUEUE Queue_Name=""Queue1"" />" & vbLf &
        "<LOGGING CSV="";"" />" & vbLf &
        "<LAYOUT MonitorLabel=""Hotline"" Language=""English"" />"

    ''' <summary>
    ''' GabbageCTR and DienstMode are Shared, so they are reset here, or they would carry into the
    ''' next test of the process.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        iQM.myPBX.GabbageCTR = 0
        iQM.Form1.DienstMode = False
        ProgramHost.Stop()
    End Sub

    ''' <summary>
    ''' prepare gets the new folder before the program starts, so files it writes there are what the
    ''' start reads. Waiting for Quarter &lt;&gt; -1 makes sure the first tick has stored the
    ''' quarter before a test moves it.
    ''' </summary>
    Private Shared Function Start(Optional prepare As Action(Of String) = Nothing) As iQM.Form1
        Dim dir As String = ProgramHost.NewDataDir(Setup)
        If prepare IsNot Nothing Then prepare(dir)
        iQM.Form1.DienstMode = True
        Dim f As iQM.Form1 = ProgramHost.Start(dir)
        ' The first tick of the background timer only stores the quarter.
        Assert.True(ProgramHost.WaitFor(Function() f.Quarter <> -1), "the background timer does not tick")
        Return f
    End Function

    ''' <summary>
    ''' A missing file gives an empty array, so counts and Assert.Empty work before the program has
    ''' written anything.
    ''' </summary>
    Private Shared Function Lines(name As String) As String()
        Dim file As String = ProgramHost.DataDir & name
        If Not IO.File.Exists(file) Then Return New String() {}
        Return IO.File.ReadAllLines(file)
    End Function

    <Fact>
    Public Sub QuarterChangeWritesTheQuarterLineAndZeroesTheQuarter()
        Dim f As iQM.Form1 = Start()
        ProgramHost.OnUi(Sub()
                             f.M15CI.Text = "0012" : f.M15CA.Text = "0010" : f.M15CO.Text = "0003" : f.M15AL.Text = "03"
                             f.M15WA.Text = "0020" : f.M15WP.Text = "0045" : f.M15TH.Text = "0002" : f.M15sek.Text = "000240" : f.M15AO.Text = "0001"
                             ' Moving Quarter one step on, kept in 0..3 by Mod 4, makes the next
                             ' tick see a quarter change.
                             f.Quarter = (f.Quarter + 1) Mod 4
                         End Sub)
        Dim t As DateTime = DateTime.Now
        Assert.True(ProgramHost.WaitFor(Function() f.M15CI.Text = "0000"), "no quarter change")
        ' The quarter ending at 00:00 is 24:00 of the day before.
        Dim q As Integer = t.Minute \ 15
        Dim day As DateTime = If(t.Hour = 0 And q = 0, t.AddDays(-1), t)
        Dim hhmm As String = If(t.Hour = 0 And q = 0, "24;00", t.Hour.ToString("00") & ";" & (q * 15).ToString("00"))
        Dim csv As String() = Lines("iQM_WQ_Queue1_" & day.ToString("yyyy_MM") & ".csv")
        Assert.Equal(3, csv.Length)
        Assert.StartsWith("DD;MM;hh;mm;", csv(0))
        ' The quarter line is the third line of the file. From 0012 in and 0010 answered: 2/12
        ' gives 16.7 and 10/12 gives 83.3. The remaining fields follow in the order M15sek, M15AL,
        ' M15CO, M15WP, M15WA, M15TH, M15AO.
        Assert.Equal(day.ToString("dd") & ";" & day.ToString("MM") & ";" & hhmm & ";0012;0010;16.7;83.3;000240;03;0003;0045;0020;0002;0001", csv(2))
        Assert.Equal("0000", ProgramHost.OnUi(Function() f.M15CA.Text))
        Assert.Equal("000000", ProgramHost.OnUi(Function() f.M15sek.Text))
        ' The line is today's figure for the clients too.
        Assert.Equal("1", ProgramHost.OnUi(Function() f.myDay(0)))
    End Sub

    <Fact>
    Public Sub HourChangeSavesActualHourAndMovesItToLastHour()
        Dim f As iQM.Form1 = Start()
        ProgramHost.OnUi(Sub()
                             f.AH01TWM.Text = "03" : f.AH01TWS.Text = "30" : f.AH01TC.Text = "000007" : f.AH01TA.Text = "00002"
                             f.AH01PWM.Text = "01" : f.AH01PWS.Text = "10" : f.AH01PWS.Tag = "70"
                             f.AH01PC.Text = "003" : f.AH01AC.Text = "002" : f.AH01PA.Text = "001" : f.AH01AAS.Text = "40"
                             ' An hour tag one hour back, (h + 23) Mod 24, makes the next tick see
                             ' an hour change. At 00:xx the tag is 23.
                             f.AH01.Tag = (DateTime.Now.Hour + 23) Mod 24
                         End Sub)
        Assert.True(ProgramHost.WaitFor(Function() f.AH03TC.Text = "000007"), "actual hour did not move")
        ' 210 s of waiting over 7 calls is a 30 s average, 2 of 7 abandoned 29 %.
        Dim saved As String() = Lines("iQMHourData " & DateTime.Now.Year & ".txt")
        Assert.Single(saved)
        ' The total wait of 03:30 is written as 0000.00:03:30. The 00:40 at the end is AH01AAS.
        Assert.EndsWith(";0000.00:03:30;01:10;00:30;000007;003;002;00002;001;29;00:40", saved(0))
        Assert.Equal("00:30", ProgramHost.OnUi(Function() f.AH03AWM.Text & ":" & f.AH03AWS.Text))
        ' After the move the actual hour is zeroed and AH01PWS.Tag is emptied.
        Assert.Equal("000000|00000|00|", ProgramHost.OnUi(Function() f.AH01TC.Text & "|" & f.AH01TA.Text & "|" & f.AH01TWS.Text & "|" & f.AH01PWS.Tag))
        ' The tag now holds this hour, so the next tick does not move the hour again.
        Assert.Equal(DateTime.Now.Hour, CInt(ProgramHost.OnUi(Function() f.AH01.Tag)))
    End Sub

    <Fact>
    Public Sub DayChangeSavesTodayAndMovesItToLastDay()
        Dim f As iQM.Form1 = Start()
        ProgramHost.OnUi(Sub()
                             f.AH07TC.Text = "000042" : f.AH07TA.Text = "00005" : f.AH07TWH.Text = "01"
                             ' A past date in LastSave.Tag makes the next tick see a day end. The
                             ' old date then moves to LastSave.Text, and the tag takes today as
                             ' dd.MM.yyyy.
                             f.LastSave.Tag = "01.01.2000"
                         End Sub)
        Assert.True(ProgramHost.WaitFor(Function() f.AH04TC.Text = "000042"), "today did not move")
        Assert.Equal("00005|01|000000|01.01.2000", ProgramHost.OnUi(Function() f.AH04TA.Text & "|" & f.AH04TWH.Text & "|" & f.AH07TC.Text & "|" & f.LastSave.Text))
        Assert.Equal(DateTime.Now.ToString("dd.MM.yyyy"), ProgramHost.OnUi(Function() CStr(f.LastSave.Tag)))
        Dim saved As String() = Lines("iQMDayData " & DateTime.Now.Year & ".txt")
        Assert.Single(saved)
        ' AH07TWH "01" is one hour of waiting, saved as 0000.01:00:00.
        Assert.Contains(";0000.01:00:00;", saved(0))
        Assert.Contains(";000042;", saved(0))
    End Sub

    <Fact>
    Public Sub StartAfterADayEndMovesTheSavedFiguresAndRebuildsTheMeans()
        Dim f As iQM.Form1 = Start(Sub(dir)
                                       File.WriteAllText(dir & "iQMAH.xml", "<?xml version=""1.0""?><AH-CNT>" &
                                           "<AH01 TC=""5"" TA=""1"" /><AH02 TC=""4"" AC=""2"" Abamin=""1"" Abasec=""5"" />" &
                                           "<AH07 TC=""9"" TA=""3"" Wmin=""7"" /></AH-CNT>")
                                       ' Dating the file a day back makes the start take its AH07
                                       ' as last day: TC 9, TA 3, Wmin 7 give 000009|00003|07.
                                       File.SetLastWriteTime(dir & "iQMAH.xml", DateTime.Now.AddDays(-1))
                                   End Sub)
        ' Today's figures of the day before are "last day"; the hour before this one had none.
        Assert.Equal("000009|00003|07", ProgramHost.OnUi(Function() f.AH04TC.Text & "|" & f.AH04TA.Text & "|" & f.AH04TWM.Text))
        ' AH01 held TC 5 in the file but starts at zero, since the hour it belongs to has passed.
        ' Abamin 1 and Abasec 5 give the 65 s checked next.
        Assert.Equal("000000|000000|000000", ProgramHost.OnUi(Function() f.AH07TC.Text & "|" & f.AH01TC.Text & "|" & f.AH03TC.Text))
        ' "from reset" stays: 4 samples of mean 2 sum to 8, the mean abandon wait is 65 s.
        Assert.Equal("4|8|65", ProgramHost.OnUi(Function() Trim(f.AH02AC.Tag) & "|" & Trim(f.AH02PC.Tag) & "|" & f.AH02AAS.Tag))
    End Sub

    <Fact>
    Public Sub StartLoadsTodaysQuarterLines()
        Dim today As DateTime = DateTime.Now
        ' A day number other than today's, so the 24;00 line in the file belongs to another day.
        Dim other As String = If(today.Day = 1, "02", "01")
        Dim line1 As String = today.ToString("dd;MM") & ";00;15;0001;0001;00.0;100.0;000010;00;0000;0010;0010;0000;0000"
        Dim line2 As String = today.ToString("dd;MM") & ";00;30;0002;0001;50.0;50.0;000020;00;0000;0010;0010;0000;0000"
        ' Two header lines, one line of another day, and two of today. myDay(0) counts only
        ' today's two lines, and line1 and line2 keep their order.
        Dim f As iQM.Form1 = Start(Sub(dir) File.WriteAllLines(dir & "iQM_WQ_Queue1_" & today.ToString("yyyy_MM") & ".csv",
                                       {"DD;MM;hh;mm;x", ";;;;x", line1, other & today.ToString(";MM") & ";24;00;0009;0009;00.0;100.0;000010;00;0000;0010;0010;0000;0000", line2}))
        Assert.Equal("2", ProgramHost.OnUi(Function() f.myDay(0)))
        Assert.Equal(line1, ProgramHost.OnUi(Function() f.myDay(1)))
        Assert.Equal(line2, ProgramHost.OnUi(Function() f.myDay(2)))
    End Sub

    <Fact>
    Public Sub StartCopiesAQueueFileOfTheOldNameToTheQueuesName()
        ' The old file name has nothing between the underscores. The start copies it to the name
        ' with Queue1 in it.
        Start(Sub(dir) File.WriteAllText(dir & "iQM_WQ__2020_01.csv", "DD;MM;hh;mm;x"))
        Assert.True(File.Exists(ProgramHost.DataDir & "iQM_WQ_Queue1_2020_01.csv"))
    End Sub

    <Fact>
    Public Sub ResetSavesFromResetAndStartsItAgain()
        Dim f As iQM.Form1 = Start()
        ProgramHost.OnUi(Sub()
                             f.AH02TC.Text = "0000050" : f.AH02TA.Text = "000004" : f.AH02AC.Text = "003"
                             ' The from-reset tags have a leading space, as the program keeps them
                             ' and as the reload test reads them back with Trim.
                             f.AH02AC.Tag = " 50" : f.AH02PC.Tag = " 150"
                             f.ResetButt.PerformClick()
                         End Sub)
        Dim saved As String() = Lines("iQMResetData " & DateTime.Now.Year & ".txt")
        Assert.Single(saved)
        Assert.Contains(";0000050;", saved(0))
        Assert.Contains(";003;000004;", saved(0))
        ' After RESET, from-reset shows dashes in each field's width and both tags are empty.
        Assert.Equal("-------|------|---||", ProgramHost.OnUi(Function() f.AH02TC.Text & "|" & f.AH02TA.Text & "|" & f.AH02AC.Text & "|" & f.AH02AC.Tag & "|" & f.AH02PC.Tag))
        Assert.InRange(CDate(ProgramHost.OnUi(Function() f.FromReset.Text)), DateTime.Now.AddMinutes(-1), DateTime.Now.AddMinutes(1))
    End Sub

    <Fact>
    Public Sub WaitingPastAnArmedThresholdWritesTheAlarm()
        Dim f As iQM.Form1 = Start()
        ProgramHost.OnUi(Sub()
                             ' Clicking THWarm arms the threshold of 3. One waiting call at 05
                             ' seconds is already past it.
                             f.THWAset.Text = "3"
                             f.THWarm.PerformClick()
                             f.CW01.Text = "01" : f.TC01S.Text = "05"
                             iQM.myPBX.GabbageCTR = 1
                         End Sub)
        Assert.True(ProgramHost.WaitFor(Function() Lines("iQMAlarm.txt").Length > 0), "no alarm written")
        Assert.EndsWith(";alarm:time;cnt:0001;thshld:003;val:01", Lines("iQMAlarm.txt")(0))
        ' THWAC counts the alarms written, here the first.
        Assert.Equal("0001", ProgramHost.OnUi(Function() f.THWAC.Text))
    End Sub

    <Fact>
    Public Sub WaitingPastAThresholdNotArmedWritesNoAlarm()
        Dim f As iQM.Form1 = Start()
        ProgramHost.OnUi(Sub()
                             f.THWAset.Text = "3"
                             ' Here the threshold is set directly on THWAs, without the THWarm
                             ' click, so the value is there but not armed.
                             iQM.Form1.THWAs = 3
                             f.CW01.Text = "01" : f.TC01S.Text = "05"
                             iQM.myPBX.GabbageCTR = 1
                         End Sub)
        ' Waiting until the seconds reach 8 proves the timer ran with the threshold passed. Only
        ' then is the empty alarm file meaningful.
        Assert.True(ProgramHost.WaitFor(Function() Val(f.TC01S.Text) >= 8), "the seconds do not run")
        Assert.Empty(Lines("iQMAlarm.txt"))
    End Sub
End Class
