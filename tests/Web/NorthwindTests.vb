Imports System.Net
Imports System.Text.RegularExpressions
Imports NWClient.localhost

''' <summary>013 Northwind's service through 019's own proxy, and 019's page, on the running sites
''' (bash sites.sh serves both, on a Northwind database it makes from data/Northwind.sql).</summary>
Public Class NorthwindTests

    Private Const Client As String = "http://localhost:8019/WebForm1.aspx"
    ''' <summary>
    ''' Only the first four names are compared, since the insert tests add categories to the same
    ''' database.
    ''' </summary>
    Private ReadOnly Categories As String() = {"Beverages", "Condiments", "Confections", "Produce"}
    ''' <summary>Longer than the 15 characters of CategoryName: the database refuses it.</summary>
    Private Const TooLong As String = "Sixteen letters!"

    ''' <summary>The first group of each match in the page.</summary>
    Private Shared Function All(ByVal html As String, ByVal pattern As String) As String()
        ' Gives an empty array when nothing matches, so a missing grid fails the comparison rather
        ' than throwing.
        Return Regex.Matches(html, pattern).Cast(Of Match)().Select(Function(found) found.Groups(1).Value).ToArray()
    End Function

    ''' <summary>The product names of the grid's rows (the column after ProductID).</summary>
    Private Shared Function Products(ByVal html As String) As String()
        ' Matches a row whose first cell is a number. For example, "<tr><td>7</td><td>Chili
        ' Paste</td>" gives "Chili Paste".
        Return All(html, "<tr>\s*<td>\d+</td><td>([^<]*)</td>")
    End Function

    Private Shared Function NewName() As String
        ' Six characters plus eight hex digits make 14, which fits the 15-character limit. The "&"
        ' checks HTML encoding on the page, and the random part keeps repeated runs from
        ' colliding.
        Return "N & S " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    <Fact>
    Public Sub GetCategoriesListsTheCategories()
        Assert.Equal(Categories, New ProductManager().GetCategories().Take(4))
    End Sub

    <Fact>
    Public Sub GetProductsGivesTheActiveProductsOfTheCategoriesThatStartSo()
        Dim rows = New ProductManager().GetProducts("Con").Tables(0).Rows.Cast(Of DataRow)()
        ' "Con" matches both Condiments and Confections. The names are sorted because the
        ' service's row order is not part of the check.
        Assert.Equal({"Almond Cake", "Chili Paste", "Honey Drops"}, rows.Select(Function(row) CStr(row("ProductName"))).OrderBy(Function(name) name))
    End Sub

    <Fact>
    Public Sub InsertCategoryAddsTheRow()
        Dim service As New ProductManager()
        Dim name = NewName()
        Assert.True(service.InsertCategory(name, "Shelled"))
        Assert.Contains(name, service.GetCategories())
    End Sub

    <Fact>
    Public Sub InsertCategoryReturnsFalseOnAFailure()
        Dim service As New ProductManager()
        ' The database refuses the 16 characters, and the service reports this as False instead of
        ' throwing.
        Assert.False(service.InsertCategory(TooLong, "Refused"))
        Assert.DoesNotContain(TooLong, service.GetCategories())
    End Sub

    <Fact>
    Public Sub FirstRequestListsTheCategoriesAndTheFirstOnesProducts()
        Dim page As New PageSession(Client)
        Assert.Equal(Categories, All(page.Html, "<option[^>]*>([^<]*)</option>").Take(4))
        Assert.Equal({"Mountain Tea", "Lime Cordial"}, Products(page.Html))
    End Sub

    <Fact>
    Public Sub ChoosingACategoryShowsItsProducts()
        Dim page As New PageSession(Client)
        ' __EVENTTARGET names the drop-down as the control that caused the postback, which is what
        ' its change script would send in a browser.
        page.Post("__EVENTTARGET=cboCategory", "cboCategory=Confections")
        Assert.Equal({"Honey Drops", "Almond Cake"}, Products(page.Html))
    End Sub

    <Fact>
    Public Sub AddShowsTheNewCategoryOrTheFailure()
        Dim page As New PageSession(Client)
        Dim name = NewName()
        ' Sending the button's name and value is how the page sees a click on Add.
        page.Post("cboCategory=Beverages", "txtName=" & name, "txtDescription=Shelled", "cmdAdd=Add")
        ' The label carries the name HTML-encoded, so "&" arrives as "&amp;".
        Assert.Equal("New category added: " & WebUtility.HtmlEncode(name), page.Span("lblResult"))
        page.Post("cboCategory=Beverages", "txtName=" & TooLong, "txtDescription=Refused", "cmdAdd=Add")
        Assert.Equal("Failed to add new category", page.Span("lblResult"))
    End Sub

End Class
