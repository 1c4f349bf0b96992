''' <summary>
''' Builds a Person, sets both names, and prints its combined display name.
''' </summary>
Module Main

    Sub Main ()

        Dim p As New Person
        p.FirstName = "Alex"
        p.LastName = "Sample"
        Console.WriteLine (p.DisplayName)

    End Sub


End Module
