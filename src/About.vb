''' <summary>
''' Shows a small window whose title label copies the main EC10Diagnostics form's caption when it
''' loads, and closes when its button is clicked.
''' </summary>
Public Class About

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub About_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lblTitle.Text = EC10Diagnostics.Text
    End Sub

End Class
