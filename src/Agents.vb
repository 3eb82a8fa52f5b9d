' A movable tool window that the user drags by its title label and hides with an exit control,
' listing entries whose third column holds a status. Pressing the title records the cursor's
' offset from the form's corner, and moving with the left button held keeps that offset while the
' form follows the cursor. Double-clicking a row's status column sends an "IN" or "OU" command
' through Form1.MasterItem, built from the row's second column and Form1.GroupName, then marks the
' row "WAIT".
Partial Public Class Agents
    Private mouseoffset As Point
    '
    Public Sub New()
        InitializeComponent()
        AddHandler Ueberschrift.MouseDown, AddressOf Ueberschrift_MouseDown
    End Sub
    '
    Private Sub QMexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QMexit.Click
        ' Hiding instead of closing keeps this instance and its list contents.
        Me.Hide()
    End Sub
    '
    Private Sub Ueberschrift_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ueberschrift.MouseMove
        Try
            If e.Button = MouseButtons.Left Then 'only drag on left click
                Dim mousepos As Point = System.Windows.Forms.Control.MousePosition  'mouse cursor
                ' Example: label at (10,5), press at (20,8) gives offset (-30,-13), so cursor
                ' (500,300) places the form at (470,287).
                mousepos.Offset(mouseoffset.X, mouseoffset.Y)
                Me.Location = mousepos
            End If
        Catch ex As Exception
        End Try
    End Sub
    '
    Private Sub Ueberschrift_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The offset from the cursor to the form's corner, kept while the title is dragged.
        mouseoffset = New Point(-e.X - Ueberschrift.Left, -e.Y - Ueberschrift.Top)
    End Sub
    '
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        On Error Resume Next
        Dim pointxy As Integer
        ' Determine whether a listview item is selected. 
        If sender.SelectedIndices.Count > 0 Then
            Dim availPoint As Point
            availPoint = Me.PointToClient(Control.MousePosition())
            Dim offsetSize As New Size(sender.Left, sender.Top)
            ' Cursor position relative to the list's own top-left corner.
            Dim availRelPoint As Point = Point.Subtract(availPoint, offsetSize)
            Dim indexx As Integer
            indexx = sender.SelectedIndices(0)
            Dim loopxx As Integer
            For loopxx = 0 To sender.Columns.Count - 1
                ' Columns are hit-tested by summing widths; with widths 100, 80, 60 and X=190,
                ' column 2 (180–240) matches, while an X exactly on a boundary matches none.
                If availRelPoint.X > pointxy And availRelPoint.X < pointxy + sender.Columns(loopxx).Width Then
                    If loopxx = 2 Then
                        ' A status starting with "N" sends "IN"; any other status sends "OU".
                        If Mid(sender.Items(indexx).SubItems(2).Text, 1, 1) = "N" Then
                            Form1.MasterItem("IN" + sender.Items(indexx).SubItems(1).Text + "&#" + Form1.GroupName)
                            ListView1.Items(indexx).SubItems(2).Text = "WAIT"
                        Else
                            Form1.MasterItem("OU" + sender.Items(indexx).SubItems(1).Text + "&#" + Form1.GroupName)
                            ListView1.Items(indexx).SubItems(2).Text = "WAIT"
                        End If
                    End If
                    Exit For
                End If
                pointxy = pointxy + sender.Columns(loopxx).Width
            Next loopxx
        End If

    End Sub
End Class
