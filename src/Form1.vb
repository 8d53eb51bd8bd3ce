Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ri As String
        Dim sg As String

        ' Een lege RI of SM (Annuleren of dialoog gesloten) stopt de zoektocht.
        input_ri()
        ri = uitkomst
        If ri = "" Then Exit Sub
        input_sg()
        sg = uitkomst
        If sg = "" Then Exit Sub
        input_bif()
        Zoek(ri, sg, uitkomst)
    End Sub

    ''' <summary>
    ''' Lists the gems of GEMDATA.DAT that fit ri (the forms that inputbox_ri lists), sg and bif (empty
    ''' leaves BIF out), sorted by name, and plots the first nine of them.
    ''' </summary>
    Sub Zoek(ByVal ri As String, ByVal sg As String, ByVal bif As String)
        Dim lezingen() As String = Split(ri, ",")
        Dim gevonden(1000) As String
        Dim aantal_gevonden As Short = 0
        Dim regel As String
        Dim veld() As String
        Dim lezing As Double
        Dim past As Boolean
        Dim tekst As String
        Dim marge As Single
        Dim i As Short

        FileOpen(1, "GEMDATA.DAT", OpenMode.Input)
        Do Until EOF(1)
            regel = LineInput(1)
            veld = Split(regel, ",")
            past = Val(veld(3)) <= Val(sg) And Val(sg) <= Val(veld(4))
            If bif <> "" And Val(bif) > Val(veld(5)) Then past = False
            For Each invoer As String In lezingen
                lezing = Val(Replace(invoer, ">", ""))
                ' Boven de limiet van de refractometer: de hoogste RI van de steen ligt erboven.
                If InStr(invoer, ">") > 0 Then
                    If Val(veld(2)) <= lezing Then past = False
                ElseIf lezing < Val(veld(1)) Or lezing > Val(veld(2)) Then
                    past = False
                End If
            Next
            If past Then
                aantal_gevonden += 1
                gevonden(aantal_gevonden) = regel
            End If
        Loop
        FileClose(1)

        tekst = "Invoer:  RI " & ri & "   SM " & sg & "   BIF " & IIf(bif = "", "-", bif) & vbCrLf & vbCrLf
        If aantal_gevonden = 0 Then
            TextBox1.Text = tekst & "Er is geen edelsteen gevonden die bij deze invoer past."
            Me.Invalidate()   ' Wist de plot van een vorige zoektocht
            Exit Sub
        End If

        ShellSort(gevonden, aantal_gevonden)
        ReDim x(Math.Min(aantal_gevonden, 9) - 1)
        ReDim y(UBound(x))
        For i = 1 To aantal_gevonden
            veld = Split(gevonden(i), ",")
            tekst = tekst & CStr(i).PadLeft(3) & "  " & veld(0).PadRight(13) & "RI " & veld(1) & " - " & veld(2) & "   SM " & veld(3) & " - " & veld(4) & "   BIF " & veld(5) & vbCrLf
            If i <= 9 Then
                graph_ri_low(i - 1) = Val(veld(1))
                graph_ri_high(i - 1) = Val(veld(2))
                graph_sg_low(i - 1) = Val(veld(3))
                graph_sg_high(i - 1) = Val(veld(4))
                x(i - 1) = (graph_ri_low(i - 1) + graph_ri_high(i - 1)) / 2
                y(i - 1) = (graph_sg_low(i - 1) + graph_sg_high(i - 1)) / 2
                geen_plot(i - 1) = False
            End If
        Next
        TextBox1.Text = tekst

        ' De invoer: de eerste en de laatste lezing (bij ">" de limiet) en de SM.
        input_ri_low = Val(Replace(lezingen(0), ">", ""))
        input_ri_high = Val(Replace(lezingen(UBound(lezingen)), ">", ""))
        graph_input_ri_low = input_ri_low
        graph_input_ri_high = input_ri_high
        graph_input_ri = (input_ri_low + input_ri_high) / 2
        graph_input_sg = Val(sg)

        ' Het window omvat alle balken en de invoer, met een marge zodat het nooit nul breed of hoog is.
        window_links = graph_input_ri_low
        window_rechts = graph_input_ri_high
        window_onder = graph_input_sg
        window_boven = graph_input_sg
        For i = 0 To UBound(x)
            window_links = Math.Min(window_links, graph_ri_low(i))
            window_rechts = Math.Max(window_rechts, graph_ri_high(i))
            window_onder = Math.Min(window_onder, graph_sg_low(i))
            window_boven = Math.Max(window_boven, graph_sg_high(i))
        Next
        marge = (window_rechts - window_links) / 10 + 0.005
        window_links -= marge
        window_rechts += marge
        marge = (window_boven - window_onder) / 10 + 0.02
        window_onder -= marge
        window_boven += marge

        Elementen(x, y)
        window(window_links, window_rechts, window_onder, window_boven)
        GraphicsOn(x, y)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        dialoog()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Printing.print(TextBox1.Text, e)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Binnen een Form is Update de methode Control.Update, daarom het dialoog via My.Forms.
        My.Forms.Update.ShowDialog()
    End Sub
End Class
