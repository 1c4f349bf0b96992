''' <summary>The web parts through the running sites (bash sites.sh, which test.sh starts).</summary>
Public Class WebTests

    ''' <summary>
    ''' Both pages are on sites running on localhost, each on its own port.
    ''' </summary>
    Private Const Registration As String = "http://localhost:8004/WebForm1.aspx"
    Private Const Madlib As String = "http://localhost:8037/MadLib.aspx"

    <Fact>
    Public Sub RegisterWelcomesTheAliasHtmlEncoded()
        Dim page As New PageSession(Registration)
        ' cmdRegister=Register counts as the Register click. The alias contains "&" to check the
        ' encoding.
        page.Post("txtName=Ann", "txtAlias=Tom & Jerry", "txtPassword1=secret", "txtPassword2=secret", "cmdRegister=Register")
        Assert.Equal("Welcome, Tom &amp; Jerry", page.Span("lblSummary"))
        ' A later post that registers no one (no button sent) clears the summary on Load.
        page.Post("txtName=Ann", "txtAlias=Tom & Jerry")
        ' This post sends the same fields without the button. The summary must then be empty, not
        ' left over from the previous answer.
        Assert.Equal("", page.Span("lblSummary"))
    End Sub

    <Fact>
    Public Sub RegisterShowsTheValidatorsMessages()
        Dim page As New PageSession(Registration)
        ' Each post leaves exactly one field wrong, so only that validator's span is checked.
        page.Post("txtName=", "txtAlias=Tom", "txtPassword1=secret", "txtPassword2=secret", "cmdRegister=Register")
        Assert.Equal("Enter your name.", page.Span("reqName"))
        page.Post("txtName=Ann", "txtAlias=", "txtPassword1=secret", "txtPassword2=secret", "cmdRegister=Register")
        Assert.Equal("Enter an alias.", page.Span("reqAlias"))
        page.Post("txtName=Ann", "txtAlias=Tom", "txtPassword1=", "txtPassword2=", "cmdRegister=Register")
        Assert.Equal("Enter a password.", page.Span("reqPassword"))
        page.Post("txtName=Ann", "txtAlias=Tom", "txtPassword1=secret", "txtPassword2=other", "cmdRegister=Register")
        Assert.Equal("The passwords do not match.", page.Span("cmpPassword"))
        ' No post with an invalid field may produce a welcome.
        Assert.Equal("", page.Span("lblSummary"))
    End Sub

    <Fact>
    Public Sub WriteBuildsTheDiaryAndClearEmptiesTheFields()
        Dim page As New PageSession(Madlib)
        page.Post("txtName=Ann & Bo", "txtDate=May 1", "rlstEmotion=excited", "txtVerb=juggle", "txtNumber=12",
                  "cboFruit=Banana", "txtOccupation=pilot", "cmdWrite=Write")
        ' The date part is the test machine's DateTime.Today in the current culture, which must
        ' match what the server on the same host prints.
        Assert.Equal("Diary of Ann &amp; Bo for " & DateTime.Today.ToString() & "<br>On May 1 I started to program in Visual Basic.NET. " &
                     "I'm excited! I think I'm going to go out and juggle my new 12 PicoHertz Banana and become a pilot.", page.Span("lblResult"))
        page.Post("txtName=Ann", "txtDate=May 1", "rlstEmotion=excited", "txtVerb=juggle", "txtNumber=12",
                  "cboFruit=Banana", "txtOccupation=pilot", "cmdClear=Clear")
        Assert.Equal("", page.Span("lblResult"))
        ' Value gives "" when a text box renders no value attribute.
        For Each box In {"txtName", "txtDate", "txtVerb", "txtNumber", "txtOccupation"}
            Assert.Equal("", page.Value(box))
        Next
    End Sub

    <Fact>
    Public Sub MathClientAddsThroughTheService()
        Using form As New MathClient.frmTest()
            ' Show makes the button visible, and PerformClick does nothing on a button that cannot
            ' be selected.
            form.Show()
            form.txtX.Text = "123"
            form.txtY.Text = "456"
            form.cmdAdd.PerformClick()
            ' 123 plus 456 is 579, computed by the service and shown in the label.
            Assert.Equal("579", form.lblResult.Text)
        End Using
    End Sub

End Class
