Public Class HelpDialog

    Private Sub imgClose_Click(sender As Object, e As EventArgs) Handles imgClose.Click
        Me.Close()
    End Sub

End Class
