Imports System.Reflection
Imports System.Windows.Forms

''' <summary>The main window's controls, exit and restore.</summary>
Public Class WindowTests
    Implements IDisposable

    ''' <summary>
    ''' This runs before each test's Start. This class's Dispose does not clear DienstMode.
    ''' </summary>
    Public Sub New()
        ' Started as a service does (IQMPATH sets DienstMode): no modal box on a failed SOAP link.
        iQM.Form1.DienstMode = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ProgramHost.Stop()
    End Sub

    Private Shared Function StartMain() As iQM.Form1
        Return ProgramHost.Start(ProgramHost.NewDataDir(
            "<COMMUNICATION Ip_Address=""127.0.0.1:18301"" ServerPort=""18302"" />" & vbLf &
            "<QUEUE Queue_Name=""Queue1"" />" & vbLf &
            "<LAYOUT Language=""English"" />"))
    End Function

    <Fact>
    Public Sub FiguresSavedAtExitComeBackAtTheNextStart()
        Dim f As iQM.Form1 = StartMain()
        ProgramHost.OnUi(Sub()
                             f.AH02TC.Text = "0000042"
                             f.THWAset.Text = "45"
                             f.THWarm.PerformClick()
                             f.Location = New Drawing.Point(120, 80)
                             ' The save of Form1's closing (Close would end the process).
                             GetType(iQM.Form1).GetMethod("DatenSpeichern", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                         End Sub)
        ' iQMPos.txt holds the window's left and top on two lines. They are trimmed before the
        ' comparison.
        Assert.Equal({"120", "80"}, File.ReadAllLines(ProgramHost.DataDir & "iQMPos.txt").Select(Function(l) l.Trim()).ToArray())

        ProgramHost.Stop()
        ' The new start uses the same folder, so it reads the files the save wrote.
        f = ProgramHost.Start(ProgramHost.DataDir)
        Assert.Equal("0000042", ProgramHost.OnUi(Function() f.AH02TC.Text))
        ' The threshold comes back padded to three digits. Tag "1" and the disabled field show it
        ' is still armed.
        Assert.Equal("045", ProgramHost.OnUi(Function() f.THWAset.Text))
        Assert.Equal("1", ProgramHost.OnUi(Function() CStr(f.THWarm.Tag)))
        Assert.False(ProgramHost.OnUi(Function() f.THWAset.Enabled))
        Assert.Equal(New Drawing.Point(120, 80), ProgramHost.OnUi(Function() f.Location))
    End Sub

    <Fact>
    Public Sub MaxMinCollapsesAndRestoresTheWindow()
        Dim f As iQM.Form1 = StartMain()
        Dim full As Integer = ProgramHost.OnUi(Function() f.Width)
        ' MaxMin is found by name among Form1's controls.
        Dim maxMin As Button = ProgramHost.OnUi(Function() CType(f.Controls("MaxMin"), Button))
        ProgramHost.OnUi(Sub() maxMin.PerformClick())
        ' Collapsed, the window ends where Panel80 begins. A second click restores the width read
        ' before.
        Assert.Equal(ProgramHost.OnUi(Function() f.Panel80.Left), ProgramHost.OnUi(Function() f.Width))
        ProgramHost.OnUi(Sub() maxMin.PerformClick())
        Assert.Equal(full, ProgramHost.OnUi(Function() f.Width))
    End Sub

    <Fact>
    Public Sub ErrorResetHidesTheSignAndClearsTheError()
        Dim f As iQM.Form1 = StartMain()
        ' Nothing answers on the PBX address: the start leaves a warning and the sign.
        Assert.True(ProgramHost.OnUi(Function() f.Achtung.Visible))
        Assert.NotEqual("", ProgramHost.OnUi(Function() f.TCPerror.Text))
        ' Clicking the sign both hides it and clears the error text.
        ProgramHost.OnUi(Sub() f.Achtung.PerformClick())
        Assert.False(ProgramHost.OnUi(Function() f.Achtung.Visible))
        Assert.Equal("", ProgramHost.OnUi(Function() f.TCPerror.Text))
    End Sub
End Class
