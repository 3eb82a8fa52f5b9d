Imports System.Windows.Forms
Imports Xunit.Abstractions

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: TestCollectionOrderer("iQM.Tests.PbxProgramFirst", "iQM.Tests")>

''' <summary>
''' The program keeps call and agent tables in Shared fields (myPBX.Handl, WQLa, Form1.AgentINI),
''' which a later start in the same test process inherits: the long-running program of the client
''' and agents tests starts first.
''' </summary>
Public Class PbxProgramFirst
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(testCollections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return testCollections.OrderBy(Function(c) If(c.DisplayName = "PbxProgram", 0, 1)).ToList()
    End Function
End Class

''' <summary>
''' Starts the program's main window as My.Application does (My.Forms.Form1, on a UI thread of its
''' own) with a data folder that the test fills, and runs code on that thread.
''' </summary>
Public Class ProgramHost
    Public Shared Form As iQM.Form1
    Public Shared DataDir As String
    ''' <summary>
    ''' A control made on the window thread of this start, through which code runs there (My.Forms is
    ''' per thread). Mono's synchronization context sends to the first window thread of the process,
    ''' which has ended after a Stop.
    ''' </summary>
    Private Shared UiControl As Control
    Private Shared started As Boolean

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Sub pthread_exit(value As IntPtr)
    End Sub

    ''' <summary>A new, empty data folder with an iQM_Setup.xml made of the given elements.</summary>
    Public Shared Function NewDataDir(setupElements As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "iqmtest_" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(dir)
        File.WriteAllText(dir & "iQM_Setup.xml", "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<Setup>" & vbLf & setupElements & vbLf & "</Setup>" & vbLf)
        Return dir
    End Function

    ''' <summary>
    ''' Starts the program on dataDir (the folder iQM_Logdir.txt names) and waits until its Load has
    ''' run. setupOnly starts as the SETUP argument does (NurSetup): Load then waits for setup to
    ''' close, and code runs on the messages its wait loop pumps.
    ''' </summary>
    Public Shared Function Start(dataDir As String, Optional setupOnly As Boolean = False) As iQM.Form1
        [Stop]()
        ' A later start in the process needs Mono's context pump (MonoPump); the first runs without it.
        If started Then MonoPump.Ensure()
        started = True
        ProgramHost.DataDir = dataDir
        Directory.SetCurrentDirectory(dataDir)
        File.WriteAllText(dataDir & "iQM_Logdir.txt", dataDir & vbLf)
        Dim ready As New ManualResetEvent(False)
        Dim uiThread As New Thread(Sub()
                                       Form = iQM.My.MyProject.Forms.Form1
                                       AddHandler Form.Load, Sub()
                                                                 UiControl = New Control()
                                                                 UiControl.Handle.ToString()
                                                                 ready.Set()
                                                             End Sub
                                       If setupOnly Then
                                           iQM.Form1.NurSetup = True
                                           UiControl = New Control()
                                           UiControl.Handle.ToString()
                                           ready.Set()
                                       End If
                                       Application.Run(Form)
                                   End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        Assert.True(ready.WaitOne(60000), "the main window did not open")
        OnUi(Sub() Application.DoEvents())
        Return Form
    End Function

    ''' <summary>
    ''' Ends the running window without its closing handler (which ends the whole process) and
    ''' drops the default instances of the program's forms, so the next Start is a new start.
    ''' </summary>
    Public Shared Sub [Stop]()
        If Form Is Nothing Then Return
        If iQM.Form1.NurSetup Then
            ' A SETUP start's wait loop ends the process when it ends, and Mono can't abort a thread
            ' inside its On Error Resume Next (nor then end the test process): the window thread
            ' ends where it stands, in a message of that loop.
            Dim ended As New ManualResetEvent(False)
            UiControl.BeginInvoke(New MethodInvoker(Sub()
                                                        iQM.My.MyProject.Forms.setup.Hide()
                                                        Form.Hide()
                                                        ended.Set()
                                                        pthread_exit(IntPtr.Zero)
                                                    End Sub))
            ended.WaitOne()
            iQM.Form1.NurSetup = False
            Form = Nothing
            Return
        End If
        OnUi(Sub()
                 iQM.My.MyProject.Forms.setup = Nothing
                 iQM.My.MyProject.Forms.Agents = Nothing
                 iQM.My.MyProject.Forms.Form1 = Nothing
             End Sub)
        Form = Nothing
    End Sub

    ''' <summary>Runs code on the window's thread; an exception there fails the test.</summary>
    Public Shared Sub OnUi(action As Action)
        Dim failure As Exception = Nothing
        UiControl.Invoke(New MethodInvoker(Sub()
                                               Try
                                                   action()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                           End Sub))
        If failure IsNot Nothing Then Throw New Exception("on the window's thread: " & failure.Message, failure)
    End Sub

    Public Shared Function OnUi(Of T)(func As Func(Of T)) As T
        Dim result As T
        OnUi(Sub() result = func())
        Return result
    End Function

    ''' <summary>Waits until the condition, read on the window's thread, holds.</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            If OnUi(condition) Then Return True
            Thread.Sleep(200)
        Loop While DateTime.Now < until
        Return False
    End Function

    ''' <summary>The program's event log of this run.</summary>
    Public Shared Function EventLog() As String
        Dim f As String = DataDir & "iQM_Event_Log.txt"
        If File.Exists(f) Then Return File.ReadAllText(f)
        Return ""
    End Function
End Class
