Option Strict On

''' <summary>
''' PaymentAmount works out to P*r/((1+r)^n - 1) + P*r, the level annuity payment. For example,
''' 140000 at 0.07 over 25 years gives r = 0.07/12 and n = 300, or about 989.49 a month.
''' </summary>
Public Class Mortgage
    REM Create properties for mortgage parameters
    REM Interest rate
    Public Property AnnualInterestRate() As Double
        Get
            Return m_dblInterestRate
        End Get
        Set(ByVal Value As Double)
            ' The rate is a fraction, so 0.07 means 7%. A zero rate makes the factor 0/0 = NaN,
            ' and CDec then throws OverflowException.
            m_dblInterestRate = Value
        End Set
    End Property

    REM Duration in years
    Public Property NumberOfYears() As Integer
        Get
            Return m_iDuration_Years
        End Get
        Set(ByVal Value As Integer)
            ' Zero years makes the denominator zero, so the result is infinite and CDec throws.
            m_iDuration_Years = Value
        End Set
    End Property

    REM Initial principal
    Public Property Principal() As Decimal
        Get
            Return m_curPrincipal
        End Get
        Set(ByVal Value As Decimal)
            m_curPrincipal = Value
        End Set
    End Property

    REM Calculate payments
    Public Overridable Function PaymentAmount() As Decimal
        REM Monthly payments
        Dim iNumberOfPaymentsInYear As Integer = 12

        REM Total number of payments
        Dim iTotalNumberOfPayments As Integer = _
                    (m_iDuration_Years * iNumberOfPaymentsInYear)

        REM Periodic interest rate
        Dim dblPeriodicInterestRate As Double = _
                            (m_dblInterestRate / iNumberOfPaymentsInYear)

        REM The payment factor
        Return CDec(CDbl(m_curPrincipal) * _
                ((1 - (1 + dblPeriodicInterestRate)) / _
                   (1 - ((1 + dblPeriodicInterestRate) ^ _
                   iTotalNumberOfPayments)) + dblPeriodicInterestRate))

    End Function


    REM Interest rate
    Dim m_dblInterestRate As Double

    REM Duration in years
    Dim m_iDuration_Years As Integer

    REM Initial principal
    Dim m_curPrincipal As Decimal


End Class


REM Module for testing the Mortgage class
Module Main
   Sub Main()

      REM Create instance of Mortgage object
      Dim objStandardMortgage As New Mortgage()

      REM Work with the object
      With objStandardMortgage
         .AnnualInterestRate = 0.07
         .NumberOfYears = 25
         .Principal = 140000

         REM Pop up the payment amount
         Console.WriteLine("{0:C}", .PaymentAmount())
      End With

      REM Create instance of Mortgage object
      Dim objAcceleratedMortgage As New AccelMortgage()

      REM Work with the object
      With objAcceleratedMortgage
         .AnnualInterestRate = 0.07
         .NumberOfYears = 25
         ' 26 payments a year gives a periodic rate of 0.07/26 and 650 payments, about 456 each.
         .PaymentsInYear = 26
         .Principal = 140000

         REM Pop up the payment amount
         Console.WriteLine("{0:C}", .PaymentAmount())
      End With


      ' Keeps the console open until Enter is pressed.
      Console.ReadLine()

   End Sub
End Module
