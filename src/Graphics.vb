''' <summary>
''' Maps data values to form pixels as scaleconstant + scalefactor * value. All state is shared, and
''' only window sets the factors, so window must run before plaatje.
''' </summary>
Module Graphics
    'Let op: de code gaat uit van een window met orientatie:
    ' De Ymin links-onder op Ystart staat
    ' De Ymax links-boven op Yend staat

    Public Xlinks As Single = 250    'x-coordinaten viewport
    ''' <summary>
    ''' The viewport is 350 pixels wide, from 250 to 600. Yonder (200) is the bottom edge and Yboven
    ''' (100) the top, because screen y grows downward.
    ''' </summary>
    Public Xrechts As Single = 600
    Public Yonder As Single = 200    'y-coordinaten viewport
    Public Yboven As Single = 100

    Public Xstart As Single = 10   'x-coordinaat begin (links) van het window in het grafische scherm
    Public Xend As Single = 60     'x-coordinaat einde (rechts) van het window 
    Public Ystart As Single = 60   'y-coordinaat begin  (onder) van het window
    Public Yend As Single = 10     'y-coordinaat einde (boven) van het window
    '***************************************************************************************
    'Berekening van grafieken van de oplossingen
    '****************************************************************************
    Public graph_ri_low(999) As Single
    Public graph_ri_high(999) As Single
    Public graph_sg_low(999) As Single
    Public graph_sg_high(999) As Single

    ''' <summary>
    ''' Nine entries, so plaatje can handle at most nine points (indices 0 to 8).
    ''' </summary>
    Public geen_plot(8) As Boolean   ' = True wanneer er geen plot moet gebeuren, False wel

    Public Xmin As Single
    Public Xmax As Single
    Public Ymin As Single
    Public Ymax As Single
    Public Xwindow_min As Single
    Public Xwindow_max As Single
    Public Ywindow_min As Single
    Public Ywindow_max As Single
    Public aantal As Short
    Public Dx As Single
    Public Dy As Single
    Public scalefactor_x As Single
    Public scalefactor_y As Single
    Public scaleconstant_x As Single
    Public scaleconstant_y As Single
    Public Vierkant As RectangleF  'het grafisches window waar alles in zit.
    Public grafiek As System.Drawing.Graphics
    Public graph_input_ri_low As Single
    Public graph_input_ri_high As Single
    Public graph_input_sg As Single
    Public graph_input_ri As Single
    Public window_links As Single
    Public window_rechts As Single
    Public window_onder As Single
    Public window_boven As Single
    Public input_ri_low As Single
    Public input_ri_high As Single
    Public x As Single()
    Public y As Single()

    ''' <summary>
    ''' x and y are indexed in parallel and need at least one element, since x(0) and x(aantal) are
    ''' always read. The parameters hide the module arrays x and y.
    ''' </summary>
    Sub Elementen(ByVal x As Object, ByVal y As Object)
        'bepaalt de max- en min-waarden van de array x en y
        'aantal is de hoogste index van de elementen
        Xmax = Single.MinValue
        Xmin = Single.MaxValue
        Ymax = Single.MinValue
        Ymin = Single.MaxValue
        aantal = UBound(x)
        'Hieronder wordt bepaald wat de max en min waarden zijn van x en y.
        For i As Integer = 0 To aantal
            If x(i) > Xmax Then Xmax = x(i)
            If x(i) < Xmin Then Xmin = x(i)
            If y(i) > Ymax Then Ymax = y(i)
            If y(i) < Ymin Then Ymin = y(i)
        Next
        'De verschillende ranges worden berekend
        Dx = Xmax - Xmin
        ' Negated to match the downward screen y-axis.
        Dy = -(Ymax - Ymin)

        'Hieronder wordt bepaald welke waarden voor de min en max worden gebruikt.
        'De grafiek gaat van y(0) tot  y(aantal).

        Xstart = x(0)
        Xend = x(aantal)
        Ystart = y(0)
        Yend = y(aantal)
        viewport(Xlinks, Xrechts, Yboven, Yonder)
    End Sub

    ''' <summary>
    ''' Sets Vierkant to the viewport with room for the axis labels that plaatje draws around it.
    ''' </summary>
    Sub viewport(ByVal links As Single, ByVal rechts As Single, ByVal boven As Single, ByVal onder As Single)
        Vierkant = New RectangleF(links - 30, boven - 10, rechts - links + 60, onder - boven + 35)
    End Sub

    ''' <summary>
    ''' The parameters hide the module fields of the same name. Xend must differ from Xstart and
    ''' Ymin from Ymax, or the factors divide by zero. Example: Xstart 1.5 and Xend 2.0 give
    ''' scalefactor_x 700 and scaleconstant_x -800, so 1.5 maps to 250 and 2.0 to 600.
    ''' </summary>
    Sub window(ByRef Xstart, ByRef Xend, ByRef Ymin, ByRef Ymax)
        'Dit bepaalt de scalefactor en de scaleconstante zodat X-Xmin en Y-Ystart op de juiste plaats in het viewport belandt.
        scalefactor_x = (Xrechts - Xlinks) / (Xend - Xstart)
        ' This is negative when Ymin < Ymax. Ymin 2.5 and Ymax 4.5 give -50 and a constant of 325,
        ' so 2.5 lands on 200 and 4.5 on 100.
        scalefactor_y = (Yonder - Yboven) / (Ymin - Ymax)    'Let op: de Y-as gaat in PC's naar onder!
        scaleconstant_x = Xlinks - scalefactor_x * Xstart
        scaleconstant_y = Yonder - scalefactor_y * Ymin
        'De waarden van het window worden bewaard   
        Xwindow_min = Xstart
        Xwindow_max = Xend
        Ywindow_min = Ymin
        Ywindow_max = Ymax
    End Sub


    Sub GraphicsOn(ByVal x As Object, ByVal y As Object)
        Form1.Visible = False     ' Tijdelijk Form 1 uit de lucht halen, want anders blijft flikkeren
        Form1.Visible = True
        Application.DoEvents()   ' De herschildering van het aan- en uitzetten eerst afhandelen

        ' Drawing through CreateGraphics is not kept, and the next repaint of Form1 erases it.
        If grafiek IsNot Nothing Then grafiek.Dispose()   ' De vorige grafiek eerst vrijgeven
        grafiek = Form1.CreateGraphics()
        grafiek.FillRectangle(Brushes.White, Vierkant)  'Zorgt ervoor dat het scherm dat eerst tevoorschijn komt wit is.
        plaatje(x, y)
    End Sub


    Sub plaatje(ByVal x As Object, ByVal y As Object)
        Dim i As Short

        Dim font_normal As New Font("Times Roman", 10, FontStyle.Regular)
        Dim font_large As New Font("Times Roman", 14, FontStyle.Regular)
        ' Het plaatsen van de punten vind plaats na het controleren
        ' of er wel geplot moet worden.

        For i = 0 To UBound(x)
            If geen_plot(i) = False Then
                ' The -6 and -8 offsets center the large star on the point. The label shows the
                ' 1-based point number.
                grafiek.DrawString("*", font_large, Brushes.Black, scaleconstant_x + scalefactor_x * x(i) - 6, scaleconstant_y + scalefactor_y * y(i) - 8)
                grafiek.DrawString(CStr(i + 1), font_normal, Brushes.Black, scaleconstant_x + scalefactor_x * x(i), scaleconstant_y + scalefactor_y * y(i))
            End If
        Next
        '                    Hier wordt de grafiek geplot.

        For i = 0 To UBound(x)
            If geen_plot(i) = False Then
                ' Vertical bar at the point's RI, spanning its SG range.
                grafiek.DrawLine(Pens.Black, scaleconstant_x + scalefactor_x * x(i), scaleconstant_y + scalefactor_y * graph_sg_low(i), scaleconstant_x + scalefactor_x * x(i), scaleconstant_y + scalefactor_y * graph_sg_high(i))
            End If
        Next

        For i = 0 To UBound(x)
            If geen_plot(i) = False Then
                ' Horizontal bar at the point's SG, spanning its RI range.
                grafiek.DrawLine(Pens.Black, scaleconstant_x + scalefactor_x * graph_ri_low(i), scaleconstant_y + scalefactor_y * y(i), scaleconstant_x + scalefactor_x * graph_ri_high(i), scaleconstant_y + scalefactor_y * y(i))
            End If
        Next


        'assen en assenstelsel tekenen

        grafiek.DrawString(Format(Xwindow_min, "0.00"), font_normal, Brushes.Black, Xlinks - 8, Yonder + 10)
        grafiek.DrawString(Format(Xwindow_max, "0.00"), font_normal, Brushes.Black, Xrechts - 8, Yonder + 10)
        grafiek.DrawString(Format(Ywindow_min, "0.00"), font_normal, Brushes.Black, Xlinks - 30, Yonder - 10)
        grafiek.DrawString(Format(Ywindow_max, "0.00"), font_normal, Brushes.Black, Xlinks - 30, Yboven - 10)
        grafiek.DrawString("RI", font_normal, Brushes.Black, (Xlinks + Xrechts) / 2, Yonder + 10)
        grafiek.DrawString("SM", font_normal, Brushes.Black, Xlinks - 30, (Yonder + Yboven) / 2)


        'Alsof de invoerwaarden de hoogheid over de plot heeft wordt deze zichtbaar gemaakt.

        If graph_input_ri_high - graph_input_ri_low > 0.0001 Then grafiek.DrawLine(Pens.Red, scaleconstant_x + scalefactor_x * graph_input_ri_low, scaleconstant_y + scalefactor_y * graph_input_sg, scaleconstant_x + scalefactor_x * graph_input_ri_high, scaleconstant_y + scalefactor_y * graph_input_sg)
        grafiek.DrawString("*", font_large, Brushes.Red, scaleconstant_x + scalefactor_x * graph_input_ri - 6, scaleconstant_y + scalefactor_y * graph_input_sg - 8)
        font_normal.Dispose()
        font_large.Dispose()

    End Sub


End Module
