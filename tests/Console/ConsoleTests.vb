Imports System.IO

''' <summary>
''' Each test runs one built console part through the shared Run and Exe helpers and checks what it
''' printed; the expected texts join lines with a bare line feed.
''' </summary>
Public Class ConsoleTests

    <Fact>
    Public Sub BuiltInPrintsConversionsStringFunctionsAndDates()
        Dim r = Run(Exe("001_BuiltInVB21Day03", "BuiltInVB21Day03"), input:=vbLf)
        Assert.Equal(0, r.ExitCode)
        Assert.Contains("Convert to a Long: 27878400", r.Output)
        Assert.Contains("Date now holds 07/15/1215 00:00:00", r.Output)
        Assert.Contains("(Mid(sHello, 4, 5)): lo Wo", r.Output)
        Assert.Contains("(Instr(1, sHello, 'World')) : 7", r.Output)
        ' The expected date comes from the test machine's own clock in month/day/year form.
        Assert.Contains("Current date: " & Today.ToString("MM/dd/yyyy"), r.Output)
    End Sub

    <Fact>
    Public Sub MortgagePrintsStandardAndAcceleratedPayments()
        Dim r = Run(Exe("005_Mortgage", "Mortgage"), input:=vbLf)
        ' Empty entries are dropped, so lines(0) and lines(1) are the first two printed lines,
        ' whatever blank lines come between.
        Dim lines = r.Output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.EndsWith("989.49", lines(0))
        Assert.EndsWith("456.42", lines(1))
    End Sub

    <Fact>
    Public Sub MortgageTablePrintsPaymentsByRateAndYears()
        ' The amount answers the first prompt, and the second line feed answers the closing Press
        ' ENTER wait.
        Dim r = Run(Exe("005_Mortgage", "modMain"), input:="100000" & vbLf & vbLf)
        Assert.Equal(0, r.ExitCode)
        ' Each figure is the monthly payment on 100000 at 5.00% over 10, 15, 20, 25 and 30 years;
        ' for example, 10 years is 120 months at 5/1200 a month, which gives 1060.66.
        Assert.Contains("5.00" & vbTab & vbTab & "1060.66" & vbTab & "790.79" & vbTab & "659.96" & vbTab & "584.59" & vbTab & "536.82", r.Output)
        ' The 10.00% row starts with 1321.51, the 10-year payment at that rate.
        Assert.Contains("10.00" & vbTab & vbTab & "1321.51", r.Output)
        Assert.Contains("Press ENTER to continue", r.Output)
    End Sub

    <Fact>
    Public Sub MortgageTableRefusesANonNumericAmount()
        Dim r = Run(Exe("005_Mortgage", "modMain"), input:="abc" & vbLf)
        ' A non-numeric amount ends the part with an unhandled cast error, so a nonzero exit is
        ' expected and the table header never appears.
        Assert.NotEqual(0, r.ExitCode)
        Assert.Contains("InvalidCastException", r.Output)
        Assert.DoesNotContain("Interest", r.Output)
    End Sub

    <Fact>
    Public Sub PaymentAsksAndPrintsTheMonthlyPayment()
        ' The three lines answer the amount, rate and years prompts in that order; the prompts
        ' have no line ends, so they run together in the output.
        Dim r = Run(Exe("017_VB21Day03VB21Day03", "VB21Day03VB21Day03"), input:="1000" & vbLf & "12" & vbLf & "1" & vbLf)
        Assert.Contains("Loan Amount: Annual Interest (e.g. for 5%, enter 5): Years of loan: ", r.Output)
        Assert.Contains("at 12% interest.", r.Output)
        Assert.Contains("Your monthly payment would be: ", r.Output)
        ' 88.85 is 1000 paid off over 12 months at 1% a month: 1000 × 0.01 / (1 − 1.01^−12) = 10 /
        ' 0.11255 ≈ 88.85.
        Assert.Contains("88.85", r.Output)
        ' With no interest the loan is split evenly over the months.
        Assert.Contains("100.00", Run(Exe("017_VB21Day03VB21Day03", "VB21Day03VB21Day03"), input:="1200" & vbLf & "0" & vbLf & "1" & vbLf).Output)
    End Sub

    <Fact>
    Public Sub Exceptions2CatchesTheDivisionByZero()
        Dim r = Run(Exe("026_Exceptions2", "Exceptions2"), input:=vbLf)
        Assert.Equal(0, r.ExitCode)
        ' Because the comparison covers the whole output, the caught division must print exactly
        ' these two lines and nothing more.
        Assert.Equal("A division by zero error has occurred." & vbLf & "Please check the divisor." & vbLf, r.Output)
    End Sub

    <Fact>
    Public Sub ExceptionsLeavesTheDivisionByZeroUnhandled()
        Dim r = Run(Exe("027_Exceptions", "Exceptions"), input:=vbLf)
        ' When the exception is unhandled, the process ends with a nonzero code, and the
        ' exception's full type name is expected in the output.
        Assert.NotEqual(0, r.ExitCode)
        Assert.Contains("System.DivideByZeroException", r.Output)
    End Sub

    <Fact>
    Public Sub SortedArgsPrintsItsArgumentsSorted()
        ' The arguments go in as one space-separated string, and the expected order is plain
        ' alphabetical.
        Dim r = Run(Exe("030_SortedArgs", "SortedArgs"), "pear apple fig")
        Assert.Equal("apple" & vbLf & "fig" & vbLf & "pear" & vbLf, r.Output)
    End Sub

    <Fact>
    Public Sub ConsoleApplication1PrintsTheNameAndLogsToTheFallbackFile()
        ' There is no folder "C:\" here, so the log goes to the default file, a name in the working folder.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim r = Run(Exe("032_ConsoleApplication1", "ConsoleApplication1"), workDir:=dir)
        Assert.Equal("Alex Sample" & vbLf, r.Output)
        ' On Linux "C:\LogFile.txt" is not a rooted path, so Path.Combine gives a file literally
        ' named C:\LogFile.txt inside the temporary working folder, the name the part writes to.
        Dim log = File.ReadAllText(Path.Combine(dir, "C:\LogFile.txt"))
        Assert.Contains("Started Up" & vbLf & "From Person (\\buildhost.example\bigproject\Source\Person.vb) by Alex Sample", log)
        Assert.Contains("DisplayName called, Alex Sample output", log)
        Assert.Contains("Description: The Person is designed to represent a customer or employee", log)
    End Sub

    <Fact>
    Public Sub ConsoleApplication1AppendsToTheGivenFileWhenItExists()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        ' Making C:\test.txt first, as a file name in the working folder, sends the part down its
        ' append branch instead of to the fallback log.
        File.WriteAllText(Path.Combine(dir, "C:\test.txt"), "earlier entries" & vbLf)
        Dim r = Run(Exe("032_ConsoleApplication1", "ConsoleApplication1"), workDir:=dir)
        Assert.Equal("Alex Sample" & vbLf, r.Output)
        Dim log = File.ReadAllText(Path.Combine(dir, "C:\test.txt"))
        ' The old text is kept, and this run's entries are framed by a dashed separator line
        ' before and after.
        Assert.StartsWith("earlier entries" & vbLf & "-----------------------------" & vbLf & "Started Up" & vbLf, log)
        Assert.EndsWith("DisplayName called, Alex Sample output" & vbLf & "From Person (\\buildhost.example\bigproject\Source\Person.vb) by Alex Sample" & vbLf &
                        "Description: The Person is designed to represent a customer or employee" & vbLf & "-----------------------------" & vbLf, log)
        ' When the given file exists, the fallback file is never made.
        Assert.False(File.Exists(Path.Combine(dir, "C:\LogFile.txt")))
    End Sub

    <Fact>
    Public Sub GetUrlPrintsThePageAtTheUrl()
        ' The server answers one request with this body and keeps the request line the part sent.
        Using server As New LoopbackServer("<html>a page</html>")
            Dim r = Run(Exe("040_part", "App"), server.Url & "page.html")
            Assert.Equal("<html>a page</html>", r.Output)
            ' Request waits for the server's worker, which has answered by now, so this is the
            ' part's GET for the path taken from its argument.
            Assert.StartsWith("GET /page.html HTTP/1.1", server.Request)
        End Using
    End Sub

    <Fact>
    Public Sub GetUrlPrintsUsageWithoutAnArgumentOrWithSlashQuestion()
        ' The usage text ends without a line feed, and both no argument and /? must give exactly
        ' this text.
        Dim usage = "   Usage: Get <URL>" & vbLf & "      example: GET http://www.microsoft.com"
        Assert.Equal(usage, Run(Exe("040_part", "App")).Output)
        Assert.Equal(usage, Run(Exe("040_part", "App"), "/?").Output)
    End Sub

    <Fact>
    Public Sub GetUrlReportsABadUrlAndAFailedRequest()
        ' ht!tp:/x cannot be parsed as a URI, so the part prints the URL in brackets followed by
        ' the parser's message.
        Assert.StartsWith("Error in URL Format: [ht!tp:/x]" & vbLf & "Invalid URI", Run(Exe("040_part", "App"), "ht!tp:/x").Output)
        Dim port As Integer
        Using server As New LoopbackServer("")
            ' The server is disposed as soon as its port is known, so nothing listens there and
            ' the request below is refused.
            port = New Uri(server.Url).Port
        End Using
        ' Only the start is compared, because the error text after the line feed comes from the
        ' networking library.
        Assert.StartsWith("Error With Web Request: " & vbLf, Run(Exe("040_part", "App"), "http://127.0.0.1:" & port & "/").Output)
    End Sub

    <Fact>
    Public Sub DalvaVoPrintsItsSiteThroughTheProxySetting()
        Using server As New LoopbackServer("the site's page")
            ' With http_proxy pointing at the loopback server, the part's request goes there
            ' instead of to the real site.
            Dim r = Run(Exe("048_DalvaVo", "DalvaVo"), input:=vbLf,
                        environment:=New Dictionary(Of String, String) From {{"http_proxy", server.Url}})
            Assert.Equal("the site's page", r.Output)
            ' A request sent to a proxy names the absolute URL in its request line, which shows
            ' the proxy setting was used.
            Assert.StartsWith("GET http://msdn.microsoft.com/ HTTP/1.1", server.Request)
        End Using
    End Sub

    <Fact>
    Public Sub VariablesPrintsArrayAndMonthValues()
        Dim r = Run(Exe("051_VariablesVB21Day03", "VariablesVB21Day03"))
        ' The output opens with an empty line, and the date prints in month/day/year form with a
        ' midnight time.
        Assert.Equal(vbLf & "Second value in iValues = 2" & vbLf & "Third date in dtDates = 07/20/1969 00:00:00" & vbLf &
                     "Eleventh month of the year = Nov" & vbLf, r.Output)
    End Sub

End Class
