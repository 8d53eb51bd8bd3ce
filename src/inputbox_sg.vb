''' <summary>
''' Dialog for entering the specific gravity. It works like the refractive-index dialog: it returns
''' the text through uitkomst, and that field is left empty when the dialog is cancelled.
''' </summary>
Public Class inputbox_sg

    Private Sub inputbox_sg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The field is reset on each load, so closing the window without OK returns an empty
        ' string.
        uitkomst = ""
        TextBox1.Clear()
        Label1.Text = "Voer de soortelijke massa in en druk op OK"
        Me.Text = "Invoer van de SM"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        uitkomst = TextBox1.Text
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Dispose()
        uitkomst = ""
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter has the same effect as OK, but it also shows Form1 again.
            uitkomst = TextBox1.Text
            Me.Dispose()
            Form1.Show()
        End If
    End Sub
End Class
