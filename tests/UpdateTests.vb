''' <summary>
''' Checks that the Update dialog's text gives the assembly's three-part version and counts each
''' line of GEMDATA.DAT as one gem.
''' </summary>
Public Class UpdateTests

    <Fact>
    Public Sub UpdateNoemtVersieEnAantalEdelstenen()
        Dim dialoog As New Update()
        dialoog.Show()
        Dim versie As Version = GetType(Update).Assembly.GetName().Version
        Assert.Contains("versie " & versie.ToString(3), dialoog.TextBox1.Text)
        Assert.Contains("Datafile met " & IO.File.ReadAllLines("GEMDATA.DAT").Length & " edelstenen", dialoog.TextBox1.Text)
        dialoog.Close()
    End Sub
End Class
