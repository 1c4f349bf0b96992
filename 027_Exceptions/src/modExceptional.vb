''' <summary>
''' Divides a Decimal by zero, which throws DivideByZeroException before ReadLine runs.
''' </summary>
Module modExceptional
    Sub Main()
        Dim a As Decimal = 5
        Dim b As Decimal = 0
        Dim c As Decimal = 0

        c = a / b

        Console.ReadLine()
    End Sub
End Module
