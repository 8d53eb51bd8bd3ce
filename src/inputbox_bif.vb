''' <summary>
''' Dialog that collects the birefringence text into uitkomst: Button1 or the Return key copy the
''' typed text, while Button2 and each new load leave it empty, so an empty uitkomst means no input.
''' </summary>
Public Class inputbox_bif

    Private Sub inputbox_bif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        uitkomst = ""
        TextBox1.Clear()
        Label1.Text = "Voer de birefringence in en druk op OK"
        Me.Text = "Invoer van de BIF"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        uitkomst = TextBox1.Text
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Dispose()
        uitkomst = ""
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Return Then
            uitkomst = TextBox1.Text
            Me.Dispose()
            ' Unlike Button1, the Return key also shows Form1 again.
            Form1.Show()
        End If
    End Sub

End Class
