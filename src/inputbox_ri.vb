''' <summary>
''' Dialog that asks for one or two refractive indices and passes the typed text back through the
''' shared uitkomst field, which the caller reads after ShowDialog returns. OK or Enter stores the
''' text, while Cancel leaves it empty.
''' </summary>
Public Class inputbox_ri
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        uitkomst = TextBox1.Text
        ' Disposing the form closes the modal dialog, so the caller's ShowDialog returns.
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Dispose()
        ' Setting the field after Dispose still works because uitkomst belongs to the module, not
        ' to the form.
        uitkomst = ""
    End Sub

    Private Sub inputbox_ri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim message As String


        Me.Text = "Input van de brekingsindex"

        message = "Voer de brekingsindex in en druk op OK"

        message = message + vbCrLf + vbCrLf + "Er zijn verschillende mogelijkheden voor de invoer"

        message = message + vbCrLf + vbCrLf + "*  een enkele brekingsindex, bv. 1.541"

        message = message + vbCrLf + vbCrLf + "*  twee brekingsindices, van laag naar hoog" & vbCrLf & "    en gescheiden door een komma, bv. 1.541,1.553"

        message = message + vbCrLf + vbCrLf + "*  als de steen boven de limiet van de refractometer" & vbCrLf & "   ligt dan >1.81 of >1.78, of 1.62,>1.81"

        Label1.Text = message
        ' Clearing on every load stops a value from an earlier dialog from being returned if this
        ' one is closed without OK.
        uitkomst = ""
        TextBox1.Clear()
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            uitkomst = TextBox1.Text
            Me.Dispose()
            ' Unlike the OK button, the Enter path also shows Form1 again.
            Form1.Show()
        End If
    End Sub
End Class
