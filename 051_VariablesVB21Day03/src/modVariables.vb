Option Explicit On
Option Strict On

Module modVariables
  Enum DaysOfWeek
    ''' <summary>
    ''' Later members count up from this value, so dowSunday is 7.
    ''' </summary>
    dowMonday = 1
    dowTuesday
    dowWednesday
    dowThursday
    dowFriday
    dowSaturday
    dowSunday
  End Enum

  Public iTest As Integer
  Private sValue As String

  Sub Main()
    Dim dtCurrentDate As Date = #6/15/1215#
    Dim bEnabled As Boolean
    Dim cSalary As Decimal

    ' Long is needed because 6000000000 exceeds the Integer range.
    Dim lDistance As Long
    ' The 3 is the upper index, giving four elements; the loop fills only indexes 0 to 2, so index
    ' 3 stays 0.
    Dim iValues(3) As Integer
    Dim dtDates(4) As Date

    Dim sMonths() As String


    ' Declare some variables and initialize them
    lDistance = 6000000000

    For intSub As Integer = 1 To 3
      ' Subtracting 1 maps the counter values 1 to 3 onto the zero-based indexes 0 to 2.
      iValues(intSub - 1) = intSub
    Next intSub

    dtDates(0) = #6/15/1215#
    dtDates(1) = #8/28/1963#
    dtDates(2) = #7/20/1969#
    dtDates(3) = #2/14/1946#

    sMonths = New String() {"Jan", _
                            "Feb", _
                            "Mar", _
                            "Apr", _
                            "May", _
                            "Jun", _
                            "Jul", _
                            "Aug", _
                            "Sep", _
                            "Oct", _
                            "Nov", _
                            "Dec"}

    System.Console.WriteLine("")
    ' Prints 2, since index 1 holds the second value.
    System.Console.WriteLine("Second value in iValues = {0}", iValues(1))
    System.Console.WriteLine("Third date in dtDates = {0}", dtDates(2))
    ' Zero-based index 10 selects "Nov".
    System.Console.WriteLine("Eleventh month of the year = {0}", sMonths(10))
  End Sub
End Module
