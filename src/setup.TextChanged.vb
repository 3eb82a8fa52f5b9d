' Raises the shared ReqReset flag whenever text changes in any of the six queue-name boxes or the
' serial port, IP adapter number, queue password or client password box, and no code here ever
' sets it back to False.
Partial Public Class setup
    Inherits Form

    ''' <summary>
    ''' Shared, so every setup instance sees one flag, which starts False; assigning Text from code
    ''' also raises TextChanged, so filling these boxes programmatically sets it too.
    ''' </summary>
    Public Shared ReqReset As Boolean

    Private Sub _1QueueName_TextChanged(sender As Object, e As EventArgs) Handles _1QueueName.TextChanged
        ReqReset = True
    End Sub

    Private Sub _2QueueName_TextChanged(sender As Object, e As EventArgs) Handles _2QueueName.TextChanged
        ReqReset = True
    End Sub

    Private Sub _3QueueName_TextChanged(sender As Object, e As EventArgs) Handles _3QueueName.TextChanged
        ReqReset = True
    End Sub

    Private Sub _4QueueName_TextChanged(sender As Object, e As EventArgs) Handles _4QueueName.TextChanged
        ReqReset = True
    End Sub

    Private Sub _5QueueName_TextChanged(sender As Object, e As EventArgs) Handles _5QueueName.TextChanged
        ReqReset = True
    End Sub

    Private Sub _6QueueName_TextChanged(sender As Object, e As EventArgs) Handles _6QueueName.TextChanged
        ReqReset = True
    End Sub

    Private Sub SerPort_TextChanged(sender As Object, e As EventArgs) Handles SerPort.TextChanged
        ReqReset = True
    End Sub

    Private Sub IPadapterNr_TextChanged(sender As Object, e As EventArgs) Handles IPadapterNr.TextChanged
        ReqReset = True
    End Sub

    Private Sub QueuePass_TextChanged(sender As Object, e As EventArgs) Handles QueuePass.TextChanged
        ReqReset = True
    End Sub

    Private Sub Clientpw_TextChanged(sender As Object, e As EventArgs) Handles Clientpw.TextChanged
        ReqReset = True
    End Sub

End Class
