''' <summary>
''' Runs the person program with a newline as its input and checks the first line it prints, then
''' checks that its people order by last name and then first name, and that comparing a person with
''' a string throws.
''' </summary>
Public Class OutlookTests

    <Fact>
    Public Sub PersonPrintsTheDisplayNameFirst()
        ' The Outlook lookup that follows the name needs the Outlook stand-in.
        Dim r = Run(Exe("020_Person", "Person"), input:=vbLf)
        Assert.StartsWith("jane Doe" & vbLf, r.Output)
    End Sub

    <Fact>
    Public Sub PeopleSortByLastNameThenFirstName()
        Dim people = {Named("jane", "Doe"), Named("adam", "Smith"), Named("john", "Doe"), Named("zoe", "Adams")}
        ' Array.Sort goes through CompareTo, so the two "Doe" entries are ordered by first name.
        Array.Sort(people)
        Assert.Equal({"zoe Adams", "jane Doe", "john Doe", "adam Smith"}, people.Select(Function(p) p.DisplayName))
        Assert.Equal(0, Named("jane", "Doe").CompareTo(Named("jane", "Doe")))
    End Sub

    <Fact>
    Public Sub ComparingWithSomethingElseThanAPersonThrows()
        Assert.Throws(Of InvalidCastException)(Function() Named("jane", "Doe").CompareTo("Doe"))
    End Sub

    Private Shared Function Named(ByVal first As String, ByVal last As String) As Person.Person
        Return New Person.Person With {.FirstName = first, .LastName = last}
    End Function

End Class
