''' <summary>
''' Help dialog that explains how to use the program and closes on OK.
''' </summary>
Public Class UsingMonitor

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
