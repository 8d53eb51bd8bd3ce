Module Module_inputbox

    ''' <summary>
    ''' Shared result of the input dialogs. It stays empty when the user cancels or closes without
    ''' confirming.
    ''' </summary>
    Public uitkomst As String = ""

    Sub input_ri()
        inputbox_ri.ShowDialog()
    End Sub
    Sub input_sg()
        inputbox_sg.ShowDialog()
    End Sub
    Sub input_bif()
        inputbox_bif.ShowDialog()
    End Sub
End Module
