Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The periodic work, about once a second: the quarter, hour, day and month ends of the
    ''' statistics, then the jobs that run on every tick.
    ''' </summary>
    Private Sub BKGTimer_Tick(sender As Object, e As EventArgs) Handles BKGTimer.Tick
        Dim Beginn As Double = DateAndTime.Timer
        Dim q As Integer = Now.Minute \ 15
        Dim heute As String = Now.Day.ToString("00") & "." & Now.Month.ToString("00") & "." & Now.Year.ToString
        ' The designer starts the timer: a tick before LoadCNT (which sets AH08.Tag) has no figures.
        ' BKGFlag keeps a tick that pumps messages (mail, log) from starting another one.
        If BKGFlag Or AH08.Tag Is Nothing Then Exit Sub
        BKGFlag = True
        BKGToadd = 0
        Try
            ' The first tick only stores the quarter.
            If Quarter = -1 Then
                Quarter = q
            ElseIf q <> Quarter Then
                Quarter = q
                QuarterWQ(q)
                M15CI.Text = "0000"
                M15CO.Text = "0000"
                M15CA.Text = "0000"
                M15WA.Text = "0000"
                M15WP.Text = "0000"
                M15TH.Text = "0000"
                M15sek.Text = "000000"
                M15AO.Text = "0000"
                M15AL.Text = "00"
            End If
            ' AH01.Tag holds the hour of "actual hour"; HourEmail("AH01") (in SaveHour) mails it before the move.
            If Val(AH01.Tag) <> Now.Hour Then
                My15send()
                SaveHour()
                Verschieben("AH01", "AH03")
                AH01.Tag = Now.Hour
            End If
            If LastSave.Tag <> heute Then
                SaveDay()
                LastSave.Tag = heute
                Verschieben("AH07", "AH04")
            End If
            ' SaveDay mails "actual month" while AH08.Tag still holds the month before.
            If Val(AH08.Tag) <> Now.Month Then
                Verschieben("AH08", "AH05")
                AH08.Tag = Str(Now.Month)
                If InStr(AH08.Text, "= ") > 0 Then AH08.Text = Mid(AH08.Text, 1, InStr(AH08.Text, "= ") - 1) & "= " & Str(Now.Month) & "." & Now.Year.ToString
            End If
            If Outbound Then CheckOutboundFiles()
            ' As in CFstatus, the web folder is left alone while its address is only "http://" (outbound only).
            If CFok And Not RRinIVR And NetzwerkPfad <> "http://" Then CFreadFiles()
            SendEmails()
            ' The names of the waiting callers are read from the myPBX page once a minute.
            If LdapQ Then
                MinutenRefresh += 1
                If MinutenRefresh >= 60 Then
                    MinutenRefresh = 0
                    Namen_in_Tabelle()
                End If
            End If
        Catch ex As Exception
            ErrorLog(Now & " Error in background timer " & Err.Number.ToString & " " & ex.Message)
        End Try
        ' Whole seconds this tick held the window thread, which the uptime in SekTimer_Tick missed.
        If DateAndTime.Timer - Beginn >= 1 Then BKGToadd = Fix(DateAndTime.Timer - Beginn)
        BKGFlag = False
    End Sub

    ''' <summary>
    ''' Moves the figures of one panel (AH01 actual hour, AH07 today, AH08 actual month) into its
    ''' "last" panel and starts it empty, with the running-mean and peak tags cleared.
    ''' </summary>
    Private Sub Verschieben(ByVal von As String, ByVal nach As String)
        For Each Feld As String In New String() {"TWS", "TWM", "TWH", "TWD", "PWS", "PWM", "AWS", "AWM", "AAS", "AAM", "TC", "PC", "AC", "TA", "PA", "AA"}
            Dim Quelle As Control = Controls.Find(von & Feld, True)(0)
            Controls.Find(nach & Feld, True)(0).Text = Quelle.Text
            Quelle.Text = New String("0"c, Len(Quelle.Text))
            Quelle.Tag = ""
        Next
    End Sub

    ''' <summary>
    ''' Loads the lines of one day from iQM_WQ_name_yyyy_MM.csv: without arguments today's into
    ''' myDay, else the day tag of jahrMonat (yyyy_MM) into oldDay. Entry 0 is the count.
    ''' </summary>
    Sub LadeWQcsvTag(Optional ByVal jahrMonat As String = "", Optional ByVal tag As String = "")
        Dim Heute As Boolean = (jahrMonat = "")
        Dim Datei As String = ""
        Dim Zeilen(100) As String
        Dim Zeile As String
        Dim n As Integer = 0
        Try
            If Heute Then
                jahrMonat = Now.Year.ToString("0000") & "_" & Now.Month.ToString("00")
                tag = Now.Day.ToString("00")
            End If
            Datei = Pfad & "iQM_WQ_" & CleariQMName & "_" & jahrMonat & ".csv"
            If My.Computer.FileSystem.FileExists(Datei) Then
                ' Client threads read while the window thread may append: no VB file number here.
                Using sr As New StreamReader(New FileStream(Datei, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                    sr.ReadLine()
                    sr.ReadLine()
                    Zeile = sr.ReadLine()
                    Do While Zeile IsNot Nothing And n < 96
                        If Val(Mid(Zeile, 1, 2)) = Val(tag) Then
                            n += 1
                            Zeilen(n) = Zeile
                        End If
                        Zeile = sr.ReadLine()
                    Loop
                End Using
            End If
        Catch ex As Exception
            ErrorLog(Now & " Error in loading WQ day " & Err.Number.ToString & " in file: " & Datei)
        End Try
        Zeilen(0) = n.ToString
        If Heute Then myDay = Zeilen Else oldDay = Zeilen
    End Sub

    ''' <summary>
    ''' Rebuilds from the loaded figures the tags that myPBX keeps for its running means: AC.Tag
    ''' the samples (one per new call), PC.Tag their sum, AAS.Tag the mean abandon wait in seconds.
    ''' </summary>
    Sub TagsUpdate()
        MittelTags(AH01TC, AH01AC, AH01PC, AH01AAM, AH01AAS, 999)
        MittelTags(AH02TC, AH02AC, AH02PC, AH02AAM, AH02AAS, 999)
        MittelTags(AH06TC, AH06AC, AH06PC, AH06AAM, AH06AAS, 999)
        MittelTags(AH07TC, AH07AC, AH07PC, AH07AAM, AH07AAS, 999)
        MittelTags(AH08TC, AH08AC, AH08PC, AH08AAM, AH08AAS, Long.MaxValue)
    End Sub

    Private Sub MittelTags(TC As Control, AC As Control, PC As Control, AAM As Control, AAS As Control, ByVal Grenze As Long)
        Dim Proben As Long = Math.Min(CLng(Val(TC.Text)), Grenze)
        AC.Tag = Str(Proben)
        PC.Tag = Str(Proben * Val(AC.Text))
        AAS.Tag = (Val(AAM.Text) * 60 + Val(AAS.Text)).ToString
    End Sub

    ''' <summary>
    ''' iQMAH.xml holds the figures of its last save: after a stop across an hour, day or month
    ''' end they move as the periodic work would have moved them; across more than one, the
    ''' "last" panel had no figures and stays empty.
    ''' </summary>
    Sub Nachfuehren()
        Try
            If Not My.Computer.FileSystem.FileExists(Pfad & "iQMAH.xml") Then Exit Sub
            Dim Stand As Date = FileDateTime(Pfad & "iQMAH.xml")
            Dim i As Long
            For i = 1 To Math.Min(DateDiff(DateInterval.Hour, Stand.Date.AddHours(Stand.Hour), Now.Date.AddHours(Now.Hour)), 2)
                Verschieben("AH01", "AH03")
            Next
            For i = 1 To Math.Min(DateDiff(DateInterval.Day, Stand.Date, Now.Date), 2)
                Verschieben("AH07", "AH04")
            Next
            For i = 1 To Math.Min(DateDiff(DateInterval.Month, Stand, Now), 2)
                Verschieben("AH08", "AH05")
            Next
        Catch ex As Exception
            ErrorLog(Now & " Error in bringing the figures up to date " & Err.Number.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The hour's total wait grows every second, its averages only with a new call: they are
    ''' finished here for the hour's record, as myPBX works them out.
    ''' </summary>
    Sub HourCounterCheck()
        Dim Wert As Long
        If Val(AH01TC.Text) = 0 Then Exit Sub
        Wert = (Val(AH01TWD.Text) * 86400 + Val(AH01TWH.Text) * 3600 + Val(AH01TWM.Text) * 60 + Val(AH01TWS.Text)) / Val(AH01TC.Text)
        AH01AWM.Text = Math.Min(Wert \ 60, 99).ToString("00")
        AH01AWS.Text = (Wert Mod 60).ToString("00")
        If Wert > Val(AH01PWS.Tag) Then
            AH01PWS.Tag = Wert.ToString
            AH01PWM.Text = AH01AWM.Text
            AH01PWS.Text = AH01AWS.Text
        End If
        AH01AA.Text = Math.Min(CLng(Val(AH01TA.Text) / Val(AH01TC.Text) * 100), 99).ToString("00")
    End Sub

    ''' <summary>
    ''' Yesterday as a date only (dd.MM.yyyy, like LastSave.Tag), the hour before (HH) and the
    ''' month before (yyyy_MM, like the monthly file names).
    ''' </summary>
    Sub BerechneGestern()
        GesternStr = Now.AddDays(-1).ToString("dd.MM.yyyy")
        VorStunde = Now.AddHours(-1).Hour.ToString("00")
        VorMonat = Now.AddMonths(-1).ToString("yyyy_MM")
    End Sub
End Class
