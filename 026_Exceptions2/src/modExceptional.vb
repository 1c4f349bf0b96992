''' <summary>
''' Divides 5 by a zero Decimal inside Try, reports the caught exception as a division-by-zero
''' message, then waits for Enter.
''' </summary>
Module modExceptional
    Sub Main()
        Dim curDividend As Decimal = 5
        Dim curDivisor As Decimal = 0
        Dim curResult As Decimal = 0

        Try
            ' Decimal division by zero throws instead of returning infinity, so curResult keeps
            ' its initial 0.
            curResult = curDividend / curDivisor
        Catch Exp As Exception
            Console.WriteLine("A division by zero error has occurred.")
            Console.WriteLine("Please check the divisor.")
        End Try

        ' Keeps the console window open until Enter is pressed.
        Console.ReadLine()
    End Sub
End Module
