Public Class Update

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Het GD is nu alleen een filenaam, het dient de hoedanigheid van globale variabele
        Dim ProgVersion As Integer
        Dim ProgMinor As Integer
        Dim ProgBuild As Integer
        Const GD As String = "GEMDATA.DAT"
        Dim Q As Short
        Dim NrRec As Short
        ' Indices 1 to NrRec hold the records; index 0 is never filled.
        Dim Edelstenen(1000) As String
        Dim File As System.IO.FileInfo
        Dim LastWrite As String
        Dim DateOfRun As String
        Dim DataVerzameling As String

        NrRec = 1000

        ' This open is outside the Try, so a missing file is not caught here.
        FileOpen(1, GD, OpenMode.Input)

        Try

            For Q = 1 To NrRec
                Edelstenen(Q) = LineInput(1)
            Next Q

            ' Beveiliging op faalknop D :-)
            ' Als te veel records gelezen worden dan staan we in de exception
            ' handler. We kunnen er dan zonder enige angst van uit gaan dat de bovengrens
            ' ingestelt op 1000 correct is.
        Catch Exc As Exception

            ' End of file at index Q means Q - 1 lines were stored; any other error leaves NrRec
            ' at 1000.
            If TypeOf Exc Is System.IO.EndOfStreamException Then NrRec = Q - 1
            ' Err.Number is 62 (Input Past End Of File) on .NET Framework, but 5 under Mono.

        End Try

        ' Closing after the Try releases file number 1 whether reading stopped at 1000 lines or at
        ' end of file.
        FileClose(1)

        File = My.Computer.FileSystem.GetFileInfo(GD)
        LastWrite = File.LastWriteTime
        ' Keeps only the text before the first space of the culture-formatted timestamp, that is,
        ' the date part.
        Q = LastWrite.IndexOf(" ")
        DateOfRun = LastWrite.Substring(0, Q)


        ProgVersion = My.Application.Info.Version.Major
        ProgMinor = My.Application.Info.Version.Minor
        ProgBuild = My.Application.Info.Version.Build


        DataVerzameling = " U werkt op het ogenblik met:" & vbCrLf & vbCrLf
        DataVerzameling = DataVerzameling & " GemSearch versie " & ProgVersion & "." & ProgMinor & "." & ProgBuild & vbCrLf
        DataVerzameling = DataVerzameling & " Datafile met " & CStr(NrRec) & " edelstenen" & vbCrLf
        DataVerzameling = DataVerzameling & " (created on: " & DateOfRun & ")"


        TextBox1.Text = DataVerzameling
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
