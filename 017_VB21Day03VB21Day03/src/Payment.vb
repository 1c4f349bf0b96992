Module Payment
	' These class level variables are available to all code in this
	' module, subject to scoping rules of class, function, sub, etc.
	Private dblAnnualInterest As Double = 0.0
	Private iYears As Integer = 0
	Private decLoanAmount As Decimal = 0.0
	Private decMonthlyDeposit As Decimal = 0.0

	Sub Main()
		' Gather the user's input, using functions.
		GetInputValues()
		' Do the business calculation, again using a function.
		Dim decPayment As Decimal = CalculatePayment(decLoanAmount, dblAnnualInterest, iYears)
		' DisplayResults reads the module fields, so it must run after GetInputValues.
		DisplayResults(decPayment)
	End Sub

	''' <summary>
	''' The annual percentage is divided by 1200 to get a monthly fraction, so 6 becomes 0.005.
	''' </summary>
	Private Function CalculatePayment(LoanAmount As Decimal, AnnualInterest As Double, Years As Integer) As Decimal
		' Have you ever wondered how banks calculate your payment?
		' Here's the formula:
		Dim decInterestRate As Decimal = AnnualInterest / 1200.0
		' Math.Pow works only in Double, so the value is converted there and back.
		Dim decPayment, decPow As Decimal
		Dim iPeriods As Integer = Years * 12
		' One easy way to compute powers, instead of looping:
		decPow = CType(Math.Pow(Convert.ToDouble(1 + decInterestRate), iPeriods), Decimal)
		' With no growth over the term the loan is simply split across the periods.
		If decPow = 1 Then
			If iPeriods = 0 Then Return LoanAmount
			Return LoanAmount / iPeriods
		End If
		' Standard amortisation formula, P * r * (1 + r)^n / ((1 + r)^n - 1). For 1000 at 12%
		' over 1 year, r = 0.01 and n = 12, giving about 88.85.
		decPayment = LoanAmount * ((decInterestRate * decPow) / (decPow - 1))
		Return decPayment
	End Function
	Private Sub GetInputValues()
		' Get the input and convert it to the desired type.
		' Decimal type:
		Console.WriteLine()
		' CType throws if the typed text is not a number.
		decLoanAmount = CType(GetValue("Loan Amount: "), Decimal)
		' Double:
		dblAnnualInterest = CType(GetValue("Annual Interest (e.g. for 5%, enter 5): "), Double)
		' Integer:
		iYears = CType(GetValue("Years of loan: "), Integer)
		Console.WriteLine()
	End Sub
	Private Function GetValue(Prompt As String) As String
		' Console.Write() is sort of like "print" without a new line
		Console.Write(Prompt)
		Return Console.ReadLine()
	End Function
	Private Sub DisplayResults(Result As Decimal)
		Console.WriteLine()
		Console.WriteLine("If you borrow {0:c}, ", decLoanAmount)
		Console.WriteLine("           at {0}% interest.", dblAnnualInterest)
		Console.WriteLine("          for {0} years", iYears)
		Console.WriteLine()
		Console.WriteLine("Your monthly payment would be: {0:c}", Result)
	End Sub
End Module
