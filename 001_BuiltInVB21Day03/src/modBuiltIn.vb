' Prints a console tour of Visual Basic conversion functions and built-in string and date
' functions, all from one Main. Each step converts or computes a value and writes it out, then
' Main waits for Enter before exiting.
Option Strict On
Option Explicit On

Module modBuiltIn
    Sub Main()

        Console.WriteLine()
        Console.WriteLine("***Conversion functions***")
        Console.WriteLine("***Numbers***")

        Dim iPoints As Integer = 5280
        Dim dtShipped As Date
        Dim sDate As String

        Dim l As Long
        Dim s As Single
        Dim d As Double
        Dim c As Decimal

        Dim i As Integer

        Dim ub As Byte

        Dim b As Boolean
        Dim odat As Date

        '--Widening
        Console.WriteLine("Convert to a Long: {0}", CLng(iPoints) * CLng(iPoints))

        ' The literal 3.4 is a Double, so the Single from CSng is widened again and the quotient
        ' is a Double.
        Console.WriteLine("Convert to a Single: {0}", CSng(iPoints) / 3.4)

        ' Integer divided by a Double literal gives a Double with no explicit conversion, even
        ' under Option Strict.
        Console.WriteLine("Convert to a Double: {0}", iPoints / 6.123)

        '--decimal use a fixed decimal point.
        Console.WriteLine("Convert to a Decimal: {0}", CDec(iPoints) / 34D)

        Console.WriteLine()

        Console.WriteLine("***Strings***")
        '**integer -> string
        '--Implicit
        Console.WriteLine("Implicit conversion of an integer to a string: {0}", iPoints)

        '--Explicit
        Console.WriteLine("Explicit conversion of an integer to a string: {0}", CStr(iPoints))

        Console.WriteLine()

        Console.WriteLine("***Boolean***")
        i = -1
        ' CBool maps any nonzero number to True and only 0 to False.
        b = CBool(i)
        Console.WriteLine("Boolean of {0} is {1}", i, b)

        b = CBool(0)
        Console.WriteLine("Boolean of 0 is {0}", b)

        Console.WriteLine()

        Console.WriteLine("***Dates***")
        ' CDate parses with the current culture, so "8/1/86" can mean August 1 or January 8
        ' depending on the machine.
        sDate = "8/1/86"
        dtShipped = CDate(sDate)
        Console.WriteLine("Date now holds {0}", dtShipped)

        sDate = "Tuesday, September 16, 1845 6:45pm"
        dtShipped = CDate(sDate)
        Console.WriteLine("Date now holds {0}", dtShipped)

        ' A string CDate cannot parse throws InvalidCastException and stops Main.
        sDate = "15 July, 1215"
        dtShipped = CDate(sDate)
        Console.WriteLine("Date now holds {0}", dtShipped)

        Console.WriteLine()

        Console.WriteLine("***Built-in functions***")
        Console.WriteLine()

        Console.WriteLine("***String handling functions***")
        Dim sHello As String = "Hello World"
        Console.WriteLine("Original string: {0}", sHello)
        Console.WriteLine("Length of string (Len(sHello)): {0}", Len(sHello))
        Console.WriteLine("Leftmost two characters (Left(sHello, 2)): {0}", Left(sHello, 2))
        Console.WriteLine("Rightmost four characters (Right(sHello, 4)): {0}", Right(sHello, 4))
        ' Positions are 1-based: in "Hello World", Mid(4, 5) yields "lo Wo" and Mid(7) yields
        ' "World".
        Console.WriteLine("From middle of string (Mid(sHello, 4, 5)): {0}", Mid(sHello, 4, 5))
        Console.WriteLine("Starting with character (Mid(sHello, 7)): {0}", Mid(sHello, 7))
        ' InStr returns a 1-based position: 3 for the first "l" and 7 for "World". It returns 0
        ' when there is no match.
        Console.WriteLine("Find character (Instr(1, sHello, 'l')) : {0}", InStr(1, sHello, "l"))
        Console.WriteLine("Find substring (Instr(1, sHello, 'World')) : {0}", InStr(1, sHello, "World"))
        Console.WriteLine("Lowercase (LCase(sHello)) : {0}", LCase(sHello))
        Console.WriteLine("Uppercase (UCase(sHello)) : {0}", UCase(sHello))

        Console.WriteLine()

        Console.WriteLine("***Miscellaneous functions***")
        odat = Now
        Console.WriteLine("Current date & time: {0}", odat)
        ' Today carries a midnight time, unlike Now.
        odat = Today
        Console.WriteLine("Current date: {0}", odat)

        ' Holds the console window open until Enter is pressed.
        Console.ReadLine()

    End Sub

End Module
