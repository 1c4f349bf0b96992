' Reads a loan amount and prints monthly payments for annual rates from 5% to 10% in quarter-point
' steps against terms of 10 to 30 years. Main passes the amount to OutputMortgageTable, which
' calls Payment for each cell.
Option Strict On

Module modMain

    Sub Main()
        Dim Principal As Double

        Console.Write("Enter loan amount:")
        Principal = CDbl(Console.ReadLine())          ' Convert user input string to double
        OutputMortgageTable(Principal)

        Console.Write("Press ENTER to continue")
        Console.ReadLine()              ' Get input from user
    End Sub

    Private Sub OutputMortgageTable(ByVal Principal As Double)
        Dim Interest, AnnualInterest As Double
        Dim Years As Integer

        Console.WriteLine(vbTab & "Years" & vbTab & "10" & vbTab & "15" & vbTab & "20" & vbTab & "25" & vbTab & "30")
        Console.WriteLine("Interest")
        ' An integer counter in hundredths avoids floating-point drift and yields 21 rows, 5.00
        ' through 10.00.
        For hundreths As Integer = 500 To 1000 Step 25         ' Outer loop for rates
            AnnualInterest = hundreths / 100
            Console.Write(Format(AnnualInterest, "0.#0") & vbTab & vbTab)
            For Years = 10 To 30 Step 5         ' Inner loop for periods
                ' Terms are given in months, so 30 years becomes 360 periods.
                Console.Write(Format(Payment(Principal, AnnualInterest, Years * 12), "0.00") & vbTab)
            Next Years
            Console.WriteLine()                 ' Next line
        Next hundreths
    End Sub

    Public Function Payment(ByVal Principal As Double, ByVal AnnualInterest As Double, ByVal Periods As Integer) As Double
        ' Converts annual interest to monthly
        Dim MonthlyInterest As Double = AnnualInterest / 1200

        ' This is the amortized payment P·r(1+r)^n/((1+r)^n−1); for example, 100000 at 6% over 360
        ' months gives about 599.55.
        Payment = Principal * (MonthlyInterest * (1 + MonthlyInterest) ^ Periods / ((1 + MonthlyInterest) ^ Periods - 1))

    End Function

End Module
