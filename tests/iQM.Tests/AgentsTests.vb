''' <summary>The Agents window and agents logged in and out of the queue's group (MasterItem, MasterTimer).</summary>
<Collection("PbxProgram")>
Public Class AgentsTests
    ''' <summary>
    ''' The fixture shared by the whole collection, started once: its constructor has already waited
    ''' until AG02 shows two logged agents, and its Pbx records every command the program sends.
    ''' Tests therefore share program state, so a test that logs an agent out logs that agent back
    ''' in before it ends.
    ''' </summary>
    Private ReadOnly p As PbxProgram

    Public Sub New(p As PbxProgram)
        Me.p = p
    End Sub

    ''' <summary>The queue cell of the agent's row in the Agents window.</summary>
    Private Shared Function QueueCell(cn As String) As String
        ' Runs on the window's thread because the ListView belongs to it. Column 1 holds the
        ' agent's cn and column 2 the queue state ("YES" or "NO"); "(no row)" makes a missing
        ' agent readable in assertion messages.
        Return ProgramHost.OnUi(Function()
                                    For Each it As ListViewItem In iQM.My.MyProject.Forms.Agents.ListView1.Items
                                        If it.SubItems(1).Text = cn Then Return it.SubItems(2).Text
                                    Next
                                    Return "(no row)"
                                End Function)
    End Function

    <Fact>
    Public Sub DoubleClickItemLogsTheAgentOutAndIn()
        ' The scenario puts Alice in Hotline with "in", so she starts logged in.
        Assert.Equal("YES", QueueCell("Alice"))
        ' What ListView1_DoubleClick makes for a click in Alice's queue cell.
        ProgramHost.OnUi(Sub() ProgramHost.Form.MasterItem("OUAlice&#" & ProgramHost.Form.GroupName))
        Assert.True(p.WaitRecorded("Admin Alice group Hotline dyn=out"), "the log-out did not reach the PBX")
        Assert.True(ProgramHost.WaitFor(Function() QueueCell("Alice") = "NO"), "the window still shows " & QueueCell("Alice"))
        ' Alice and Bob are in and Carol is out, so the logged figure goes from 2 to 1.
        Assert.True(ProgramHost.WaitFor(Function() Val(ProgramHost.Form.AG02.Text) = 1), "the logged figure did not drop")
        ' Logging Alice back in restores the figure of 2 that the other tests in the collection
        ' expect.
        ProgramHost.OnUi(Sub() ProgramHost.Form.MasterItem("INAlice&#" & ProgramHost.Form.GroupName))
        Assert.True(ProgramHost.WaitFor(Function() QueueCell("Alice") = "YES"), "the window still shows " & QueueCell("Alice"))
        Assert.True(ProgramHost.WaitFor(Function() Val(ProgramHost.Form.AG02.Text) = 2), "the logged figure did not come back")
    End Sub

    <Fact>
    Public Sub ItemForAnUnknownAgentChangesNothing()
        ' The count is taken first so the test can show that no PBX command followed.
        Dim before As Integer = p.Pbx.Recorded.Count
        ProgramHost.OnUi(Sub() ProgramHost.Form.MasterItem("OUNobody&#" & ProgramHost.Form.GroupName))
        ' Both buffers being empty shows the item was taken and handled, not left waiting.
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.Form.MasterBuffer.Items.Count = 0 And ProgramHost.Form.MasterArbeitsbuffer.Items.Count = 0), "the item stays queued")
        Assert.True(ProgramHost.WaitFor(Function() ProgramHost.EventLog().Contains("agent Nobody has no dynamic group"), 5))
        Assert.Equal(before, p.Pbx.Recorded.Count)
        ' The figure stays at the 2 agents the scenario logs in.
        Assert.Equal(2, Val(ProgramHost.OnUi(Function() ProgramHost.Form.AG02.Text)))
    End Sub

    <Fact>
    Public Sub AgShowShowsTheAgentsWindow()
        ProgramHost.OnUi(Sub() ProgramHost.Form.AgShow.PerformClick())
        Assert.True(ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.Agents.Visible))
        ' Closing through QMexit only has to make the window not visible.
        ProgramHost.OnUi(Sub() iQM.My.MyProject.Forms.Agents.QMexit.PerformClick())
        Assert.False(ProgramHost.OnUi(Function() iQM.My.MyProject.Forms.Agents.Visible))
    End Sub
End Class
