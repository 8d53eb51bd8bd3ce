Module Module_inputbox

    ''' <summary>
    ''' Shared result of the input dialogs. It stays empty when the user cancels or closes without
    ''' confirming.
    ''' </summary>
    Public uitkomst As String = ""

    Sub input_ri()
        inputbox_ri.ShowDialog()
        ' Mono zet Form1 pas bij FormClosed weer aan, en het Dispose van de dialogen sluit ze niet.
        Form1.Enabled = True
    End Sub
    Sub input_sg()
        inputbox_sg.ShowDialog()
        Form1.Enabled = True
    End Sub
    Sub input_bif()
        inputbox_bif.ShowDialog()
        Form1.Enabled = True
    End Sub
End Module
