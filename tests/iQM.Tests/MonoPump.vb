Imports System.Reflection

''' <summary>
''' Mono's WindowsFormsSynchronizationContext posts every completion (the program's async Poll
''' included) to one static control, made on the first window thread of the process. After a
''' ProgramHost.Stop that thread has ended, so the polls of the next program started in the same
''' process are never delivered. Ensure binds that control to a thread of its own that pumps
''' messages as long as the test process lives (the completion handler then invokes the window).
''' </summary>
Public Class MonoPump
    Private Shared bound As Boolean

    Public Shared Sub Ensure()
        If bound Then Return
        Dim fi As FieldInfo = GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.Static Or BindingFlags.NonPublic)
        If fi Is Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Dim c As New Control()
                                c.CreateControl()
                                fi.SetValue(Nothing, c)
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ' Best effort: a test that is the first window of the process does not need it.
        bound = ready.WaitOne(10000)
    End Sub
End Class
