''' <summary>
''' Prints the command-line arguments, without the program path, one per line in sorted order.
''' </summary>
Module modMain

    Public Sub Main()
        Dim list As New ArrayList(Environment.GetCommandLineArgs)

        With list
            ' Element 0 is the executable path; with no arguments, nothing is printed.
            .RemoveAt(0)
            ' Sorting uses the default comparer, so strings follow current-culture order.
            .Sort()

            Dim i As Integer

            For i = 0 To .Count - 1
                Console.WriteLine(.Item(i))
            Next i

        End With
    End Sub

End Module
