Option Strict On

''' <summary>
''' This uses the base formula with PaymentsInYear in place of the fixed 12, so the default of 12
''' gives the base result.
''' </summary>
Public Class AccelMortgage
    Inherits Mortgage

    REM Number of payments per year for an accelerated mortgage
    Dim m_iNumberOfPaymentsInYear As Integer = 12

    Public Property PaymentsInYear() As Integer
        Get
            Return m_iNumberOfPaymentsInYear
        End Get
        Set(ByVal Value As Integer)
            ' Zero makes the periodic rate infinite and the factor NaN, so PaymentAmount throws in
            ' CDec.
            m_iNumberOfPaymentsInYear = Value
        End Set
    End Property

    REM Override the basic payment calculation with
    REM a variable number of payments per year
    Public Overrides Function PaymentAmount() As Decimal

        REM Total number of payments
        Dim iTotalNumberOfPayments As Integer = _
                    (NumberOfYears * PaymentsInYear)

        REM Periodic interest rate
        Dim dblPeriodicInterestRate As Double = _
                            (AnnualInterestRate / PaymentsInYear)

        REM The payment factor
        Return CDec(CDbl(Principal) * _
                ((1 - (1 + dblPeriodicInterestRate)) / _
                   (1 - ((1 + dblPeriodicInterestRate) ^ _
                   iTotalNumberOfPayments)) + dblPeriodicInterestRate))

    End Function

End Class
