''' <summary>
''' Prints a block of text one page at a time and starts the print job. print expects e to carry
''' Graphics and HasMorePages, as print-page event arguments do, and is called once per page: it
''' measures how much of the remaining text fits, draws it, and tells the print system whether
''' another page follows. The module-level offset links these per-page calls, and dialoog starts the
''' job that triggers them.
''' </summary>
Module Printing
    ''' <summary>
    ''' Offset of the next character to print, kept between page calls; it is zero before the first
    ''' page and is reset to zero after the last page.
    ''' </summary>
    Dim m_intCurrentChar As Integer
    Sub print(ByVal fileContents, ByVal e)
        Dim charsFitted As Integer
        Dim linesFilled As Integer
        Dim linesPerPage As Integer
        Dim MyFont As New Drawing.Font("Courier New", 10)
        Dim PrintingRectangle As Drawing.RectangleF
        Dim PrintingStringFormat As Drawing.StringFormat
        Dim PageSetup As Drawing.Printing.PageSettings
        PageSetup = Form1.PrintDocument1.DefaultPageSettings
        With PageSetup
            ' PageSettings margins and paper size are in hundredths of an inch, so these values
            ' set a narrow left and right margin and a one-inch top and bottom margin.
            .Margins.Left = 20
            .Margins.Right = 10
            .Margins.Top = 100
            .Margins.Bottom = 100
            Dim pageHeightMinusMargins As Integer
            Dim pageWidthMinusMargins As Integer
            Dim leftMargin As Integer
            Dim topMargin As Integer
            pageHeightMinusMargins = _
                .PaperSize.Height - .Margins.Top _
                - .Margins.Bottom
            pageWidthMinusMargins = _
                .PaperSize.Width - .Margins.Left _
                - .Margins.Right
            leftMargin = .Margins.Left
            topMargin = .Margins.Top
            linesPerPage = CInt( _
                pageHeightMinusMargins / MyFont.Height)
            PrintingRectangle = New Drawing.RectangleF(leftMargin, topMargin, pageWidthMinusMargins, pageHeightMinusMargins)
            PrintingStringFormat = New Drawing.StringFormat( _
                Drawing.StringFormatFlags.LineLimit)
            ' With LineLimit, only whole lines are counted, so charsFitted is the number of
            ' characters that fully fit in the area. Mid is 1-based, which is why the offset gets
            ' +1.
            e.Graphics.MeasureString(Mid(fileContents, m_intCurrentChar + 1), _
                MyFont, New Drawing.SizeF(pageWidthMinusMargins, _
                    pageHeightMinusMargins), _
                PrintingStringFormat, _
                charsFitted, linesFilled)
            e.Graphics.DrawString(Mid(fileContents, _
                m_intCurrentChar + 1), MyFont, _
                Brushes.Black, PrintingRectangle, _
                PrintingStringFormat)
            ' For example, with a 5000-character text of which 3000 fit on page one, the offset
            ' becomes 3000 and another page is requested. If page two fits 2000, the offset
            ' reaches 5000, printing stops, and the offset returns to 0 for the next job.
            m_intCurrentChar += charsFitted
            If m_intCurrentChar < fileContents.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                m_intCurrentChar = 0
            End If
        End With
        MyFont.Dispose()
    End Sub
    Sub dialoog()
        Form1.PrintDialog1.Document = Form1.PrintDocument1
        Form1.PrintDocument1.DefaultPageSettings.Landscape = False
        ' Printing only starts on OK, and Print then raises the page events that drive print.
        If Form1.PrintDialog1.ShowDialog() = DialogResult.OK Then
            Form1.PrintDocument1.Print()
        End If
    End Sub
End Module
