' myPBX extends the pbx_wsdl.pbx web-service client and is bound to the Form1 instance passed to
' its constructor. startPolling starts an asynchronous poll of the form's PBX session and counts
' it in form.pollActive. pollCB receives the completed result, runs callPollResult on the form's
' UI thread and then releases that count. agent_Trace appends timestamped lines to a log file and
' uses a shared flag to make overlapping calls wait briefly. CntSet tallies agent states from the
' shared Form1.Agent table and writes the totals into the form's counter labels.
Imports System.Net.Sockets
Imports System.Threading
Imports System.Data
Imports System.Data.SqlClient
Imports iQM.pbx_wsdl

Partial Public Class myPBX
    Inherits pbx_wsdl.pbx

    Dim form As Form1
    ''' <summary>
    ''' VB declares upper bounds, so this array has 101 rows by 5 columns (indexes 0 to 100 and 0 to
    ''' 4), and the arrays below follow the same rule.
    ''' </summary>
    Public Shared Handl(100, 4) As String
    Public Shared SWQCReg(100, 2) As String
    Public Shared WQLa(100, 3) As String
    Public Shared KW As DataTable
    Public Shared row As DataRow
    Public Shared foundRows() As DataRow
    Public Shared Amt1, Amt2 As String
    Public Shared SpaltenName As String
    Dim Blatt As String
    Dim SpaltNummer As Integer

    Public Shared xmlPfad As String


    Public Shared LampC As Integer
    Public Shared ctrl As Control
    Public Shared ctrl2 As Control
    Public Shared TopH As Integer

    Public Shared FirstStart As Boolean

    Public Shared GabbageCTR As Integer
    Public Shared GrpP As Integer

    Public Shared CfwDummy As String
    Public Shared CfwDummy1 As String
    Public Shared CfwDummy2 As String
    Public CReg(100, 6) As String
    Public CRoom(10) As String
    Public Shared CRoomNr As String
    Public Shared Thold As String
    Public Shared Phold As String
    Public Shared MyConf As String
    Public Shared WQchange As Boolean
    Public Shared PBXchgOK As Boolean
    Public Shared Sekunden As Long

    Public ciInfo As Array

    Public swqflag As Boolean
    Public Zentmin As String
    Public ZentSek As String

    Public Shared webreq1 As Boolean
    Public Shared webreq2 As Boolean
    Public xag As Integer
    Public tResMess As String
    Public Shared tracerecur As Boolean
    Public Shared myDBGon As Boolean
    Public Kanal As Boolean
    Public AnrufNamen As String
    Public myLongPos As Long

    ''' <summary>
    ''' The stored form is used by every poll call and callback, so it must be set before
    ''' startPolling runs.
    ''' </summary>
    Sub New(ByRef form As Form1)
        Me.form = form
    End Sub

    ''' <summary>
    ''' Writes the timestamp followed by par1, par2 and par3 joined with no separator, as one line.
    ''' </summary>
    Public Sub agent_Trace(ByVal par1 As String, ByVal par2 As String, ByVal par3 As String)
        Dim myDBGstart As Double
        Try
            ' If another trace is still marked busy, this pumps messages for about 0.1 seconds of
            ' Timer time, then clears the flag and writes anyway.
            If tracerecur Then
                myDBGstart = DateAndTime.Timer
                Do
                    Application.DoEvents()
                    If Val(DateAndTime.Timer) - Val(myDBGstart) > 0.1 Then tracerecur = False
                Loop Until tracerecur = False
            End If
            tracerecur = True
            ' A message saved by an earlier failed call is written ahead of this call's text, so
            ' the failure is recorded on the next successful write.
            If tResMess <> "" Then
                par1 = tResMess & par1
            End If


            ' File number 99 is released before it is reopened, and closed again right after the
            ' write so each line is committed before returning.
            FileClose(99)
            FileOpen(99, My.Forms.Form1.Pfad & "iQMagents_Trace_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
            PrintLine(99, Now() & " " & par1 & par2 & par3)
            FileClose(99)
            tResMess = ""
            tracerecur = False
        Catch ex As Exception
            ' After the first failure the message is kept for the next call; a second failure in a
            ' row discards it, so recovery text never piles up.
            If tResMess = "" Then
                tResMess = "Trace RECOVER " & Err().Number.ToString & " " & par1 & par2 & par3
            Else
                tResMess = ""
            End If
            tracerecur = False
        End Try


    End Sub
    'Start polling
    Public Sub startPolling()

        Try
            ' The counter is raised before the call and lowered here only if the start throws;
            ' otherwise pollCB lowers it, so each started poll is counted once.
            form.pollActive += 1
            Me.PollAsync(form.pbxSession)
        Catch ex As Exception
            MsgBox("start poll failed: " & ex.Message & " / " & If(ex.InnerException IsNot Nothing, ex.InnerException.ToString, ""))
            form.pollActive -= 1

        End Try
    End Sub


    ''' <summary>
    ''' form.Invoke runs callPollResult synchronously on the form's thread, and Finally lowers
    ''' pollActive even if that call throws.
    ''' </summary>
    Private Sub pollCB(ByVal sender As Object, ByVal e As pbx_wsdl.PollCompletedEventArgs) Handles MyBase.PollCompleted
        Dim myPollDelegate As threadentry2
        Try
            myPollDelegate = New threadentry2(AddressOf callPollResult)
            form.Invoke(myPollDelegate, form, e)
        Catch ex As Exception
            Trace.WriteLine(Now() & " poll result failed: " & ex.Message)
        Finally
            form.pollActive -= 1
        End Try
    End Sub
    Public Sub CntSet()
        '*********************************************
        '*  online Agent Counter
        '*********************************************

        Dim Myreg As Integer = 0
        Dim Mypres As Integer = 0
        Dim MyACD As Integer = 0
        Dim Callsinq As Integer = 0
        Dim MyAct As Integer = 0
        Dim MyAux As Integer = 0
        Dim Mypresence As Boolean

        Try
            'Presence
            For i As Integer = 1 To Form1.AgentCNT
                Mypresence = False
                '      Presence PrioTable
                If Form1.Agent(i, 3) = "True" Then 'registered
                    ' In this mode presence counts whatever column 10 holds; in the other mode a
                    ' "True" in column 10 excludes the agent.
                    If Form1.IgnPres = True And Form1.PresPrio = False Then 'presence only limits available state on not ACD
                        If Form1.Agent(i, 4) = "True" AndAlso (Form1.Agent(i, 32) = "1" Or Form1.Agent(i, 35) = "1") Then
                            Mypres = Mypres + 1
                        End If
                        Mypresence = True
                    Else 'full PRESENCE PRIO Logon
                        If Form1.Agent(i, 10) <> "True" Then
                            If Form1.Agent(i, 4) = "True" AndAlso (Form1.Agent(i, 32) = "1" Or Form1.Agent(i, 35) = "1") Then
                                Mypres = Mypres + 1
                            End If
                            Mypresence = True
                        End If
                    End If
                Else
                    If Form1.PresPrio = False Then 'cfwcfu ÜBERPRÜFUNG OHNE PRES
                        If Form1.Agent(i, 6) = "-1" Then
                            ' And binds tighter than Or, so this reads GenWRUP <> 0 Or ((Not
                            ' GenOVR) And Val(column 5) > 0); any nonzero GenWRUP alone sets
                            ' presence.
                            If Not Form1.GenWRUP = 0 Or Not Form1.GenOVR And Val(Form1.Agent(i, 5)) > 0 Then ' Forwarding aktiv ->raw
                                Mypresence = True
                            End If
                        End If
                    End If
                End If
                'NO count when ACD is not active and NoCntDereg is set
                If Form1.Agent(i, 32) <> "1" And Form1.NoCntDereg = True Then
                Else
                    ' An agent with presence is counted as registered unless NoCntDereg is on and
                    ' column 32 is not "1".
                    If Mypresence = True Then
                        'Real
                        Myreg = Myreg + 1
                    End If
                End If
                ' Real Available Agents w/o ACD Calls
                If Form1.Agent(i, 7) = "True" Then 'Available
                    MyAct = MyAct + 1
                End If
                ' count calls in Q
                If Val(Form1.Agent(i, 6)) > 0 Then
                    ' This counts agents, not calls: an agent showing 3 adds 1, and "-1" or text
                    ' gives Val <= 0 and adds nothing.
                    Callsinq = Callsinq + 1
                End If
                'Available for AUX State
                If Form1.Agent(i, 4) <> "True" Then
                    MyAux = MyAux + 1
                End If
                ' Agent in ACD
                If Form1.Agent(i, 32) = "1" Then
                    MyACD = MyACD + 1
                End If
            Next
            If Form1.AgentCNT = 0 Then
                Mypres = 0
                Form1.AG03.Text = Mypres.ToString("00")
            End If
        Catch ex As Exception
            ' A failure in the loop is reported here, and the block below still shows whatever
            ' totals were reached.
            If Err().Number <> 0 Then
                Form1.TCPerror.Text = " Event:" & Str(Err().Number) & " <error in Presence checking "
                Form1.Achtung.Visible = True
                Form1.ErrorLog(Now() & Form1.TCPerror.Text)
            End If
            Err().Clear()
        End Try
        Try
            If Form1.NoWarnIfUnreg = False Then
                ' The warning label hides only when every agent is in ACD: with AgentCNT 5, MyACD
                ' 5 hides it and 4 shows it.
                If MyACD >= Form1.AgentCNT Then
                    Form1.AGPhoneNR.Visible = False
                Else
                    Form1.AGPhoneNR.Visible = True
                End If
            End If
            ' The "00" format pads to at least two digits, so 7 shows as "07" and 123 stays "123".
            Form1.AG02.Text = Myreg.ToString("00")
            Form1.AG03.Text = Mypres.ToString("00")
            Form1.AG04.Text = MyAct.ToString("00")
            Form1.AG05.Text = Callsinq.ToString("00")
            Form1.AG06.Text = MyAux.ToString("00")
        Catch ex As Exception
            If Err().Number <> 0 Then
                Form1.TCPerror.Text = " Event:" & Str(Err().Number) & " <error CNT online update "
                Form1.Achtung.Visible = True
                Form1.ErrorLog(Now() & Form1.TCPerror.Text)
            End If
            Err().Clear()
        End Try
    End Sub
End Class
