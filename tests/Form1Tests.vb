<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' All tests share the default Form1 and the plot fields that Zoek fills, so parallel test runs are
''' switched off for the assembly.
''' </summary>
Public Class Form1Tests

    ' Het hoofdvenster zoals het programma het gebruikt: de standaardinstantie van My.Forms.
    Private ReadOnly venster As Form1 = Global.GemSearch.My.MyProject.Forms.Form1

    <Fact>
    Public Sub ZoekenToontDeGedeeldeStenenGesorteerdEnGenummerd()
        ' Zoek sorts the hits by name and right-aligns their numbers to three characters, so the
        ' whole first line can be matched exactly.
        venster.Zoek("1.545", "2.65", "")
        Assert.Contains("  1  Cordieriet   RI 1.522 - 1.578   SM 2.53 - 2.78   BIF 0.018", venster.TextBox1.Text)
        Assert.Contains("  2  Kwarts", venster.TextBox1.Text)
        ' No third numbered line means exactly two stones fit.
        Assert.DoesNotContain("  3  ", venster.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ZoekenKentDeRiVormenEnDeBifRegel()
        ' With a leading ">" a stone passes only when its upper RI lies above the reading.
        venster.Zoek(">1.81", "4.0", "")
        Assert.Contains("Almandien", venster.TextBox1.Text)
        Assert.Contains("Zirkoon", venster.TextBox1.Text)
        Assert.DoesNotContain("Korund", venster.TextBox1.Text)

        ' Every reading in the list must fit, so adding 1.76 narrows the hits.
        venster.Zoek("1.76,>1.81", "4.0", "")
        Assert.Contains("Almandien", venster.TextBox1.Text)
        Assert.DoesNotContain("Zirkoon", venster.TextBox1.Text)

        ' Stones whose BIF field is below the given value are dropped.
        venster.Zoek("1.545", "2.65", "0.010")
        Assert.Contains("Cordieriet", venster.TextBox1.Text)
        Assert.DoesNotContain("Kwarts", venster.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ZoekenZonderTrefferZegtDat()
        venster.Zoek("1.2", "5", "")
        Assert.Contains("geen edelsteen gevonden", venster.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub PlotSchaaltBalkenEnInvoerBinnenHetViewport()
        ' Checks the world-to-viewport mapping on its own, before a search sets a new window.
        window(1.5, 2.0, 2.5, 4.5)
        Assert.Equal(250, scaleconstant_x + scalefactor_x * 1.5, 2)
        Assert.Equal(600, scaleconstant_x + scalefactor_x * 2.0, 2)

        venster.Zoek("2.418", "3.51", "")
        For Each ri As Single In {graph_ri_low(0), graph_ri_high(0), graph_input_ri}
            ' The margin Zoek adds keeps the bar ends and the input strictly inside the viewport.
            Assert.InRange(scaleconstant_x + scalefactor_x * ri, Xlinks + 1, Xrechts - 1)
        Next
        For Each sg As Single In {graph_sg_low(0), graph_sg_high(0), graph_input_sg}
            Assert.InRange(scaleconstant_y + scalefactor_y * sg, Yboven + 1, Yonder - 1)
        Next
    End Sub

    <Fact>
    Public Sub AfdrukkenVerdeeltLangeTekstOverPaginasEnBegintElkeTaakOpnieuw()
        Dim paginas As Integer
        AddHandler venster.PrintDocument1.PrintPage, Sub(s, e) paginas += 1
        venster.TextBox1.Text = String.Join(vbCrLf, Enumerable.Repeat("Kwarts  RI 1.544 - 1.553", 150))

        venster.PrintDocument1.Print()
        Dim eerste As Integer = paginas
        paginas = 0
        ' A second print job must give the same page count as the first.
        venster.PrintDocument1.Print()

        Assert.True(eerste > 1)
        Assert.Equal(eerste, paginas)
    End Sub
End Class
