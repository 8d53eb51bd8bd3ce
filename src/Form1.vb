Public Class Form1

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Binnen een Form is Update de methode Control.Update, daarom het dialoog via My.Forms.
        My.Forms.Update.ShowDialog()
    End Sub
End Class
