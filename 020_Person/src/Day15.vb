' Builds a Person named jane Doe, prints its display name and its Outlook lookup result, then
' waits for Enter.
Option Explicit On
Option Strict On

Module Day15

    Sub Main()

        Dim p As Person
        p = New Person

        p.FirstName = "jane"
        p.LastName = "Doe"

        Console.WriteLine(p.DisplayName)
        Console.WriteLine(p.LookUpInOutlook)

        Console.ReadLine()

    End Sub

End Module
