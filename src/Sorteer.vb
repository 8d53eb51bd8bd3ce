''' <summary>
''' Sorts strings in place with a Shell sort, halving the gap each pass.
''' </summary>
Module Sorteer

    Sub ShellSort(ByRef sort() As String, ByVal numOfElements As Short)

        Dim span As Short
        Dim i As Short
        Dim j As Short
        Dim temp As String

        span = numOfElements \ 2

        Do While span > 0
            For i = span To numOfElements - 1
                ' The array is treated as 1-based: elements 1 to numOfElements are sorted and
                ' index 0 is never touched.
                For j = i - span + 1 To 1 Step -span
                    If sort(j) <= sort(j + span) Then Exit For
                    temp = sort(j)
                    sort(j) = sort(j + span)
                    sort(j + span) = temp
                Next j
            Next i
            span = span \ 2
        Loop

    End Sub
End Module
