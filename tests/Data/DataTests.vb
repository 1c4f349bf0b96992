Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' The console parts on a database, each run as the README starts it, on fresh databases made from
''' the scripts in data/ in a data folder of the test's own.
''' </summary>
Public Class DataTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this folder and its databases belong to one
    ''' test only; Dispose deletes the folder recursively.
    ''' </summary>
    Private ReadOnly _folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName

    Public Sub New()
        ' Each script becomes a database named after it: CD.sql gives CD.sqlite, which the part's
        ' connections find by that name in the folder given in DATABASE_FOLDER.
        For Each script As String In Directory.GetFiles(Path.Combine(Root(), "data"), "*.sql")
            Execute(Path.GetFileNameWithoutExtension(script), File.ReadAllText(script))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>Runs a part with the data folder set (or another folder), pressing Enter at each wait.</summary>
    Private Function Start(ByVal folder As String, ByVal name As String, Optional ByVal dataFolder As String = Nothing) As String
        ' Twelve line feeds answer up to twelve waits for Enter, and dataFolder swaps in another
        ' folder for the open-error test.
        Dim r = Run(Exe(folder, name), input:=String.Concat(Enumerable.Repeat(vbLf, 12)),
                    environment:=New Dictionary(Of String, String) From {{"DATABASE_FOLDER", If(dataFolder, _folder)}})
        ' Every part must end with code 0, even in the tests where it prints a database error.
        Assert.Equal(0, r.ExitCode)
        Return r.Output
    End Function

    Private Sub Execute(ByVal database As String, ByVal sql As String)
        ' Without FailIfMissing the connection creates the file when it is missing, so the first
        ' script for a name makes its database.
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(_folder, database & ".sqlite"))
            connection.Open()
            ' The whole script is a single command text, so all its statements run in this one
            ' call.
            Call New SqliteCommand(sql, connection).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows a query gives, one line each, columns parted by "|".</summary>
    Private Function Rows(ByVal database As String, ByVal sql As String) As String
        Dim text As New Text.StringBuilder()
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(_folder, database & ".sqlite"))
            connection.Open()
            Using reader = New SqliteCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    ' AppendLine ends each row with the system line end, a line feed on Linux,
                    ' which matches the vbLf in the expected texts; a NULL column prints as empty
                    ' text.
                    text.AppendLine(String.Join("|", Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader(i))))
                End While
            End Using
        End Using
        Return text.ToString()
    End Function

    <Fact>
    Public Sub Example10PrintsTheJoinedRowsAndTheTwoAddedInMemory()
        Dim output = Start("002_Example10", "Example10")
        ' Only the start and end are checked: the header with column types and the first joined
        ' row, then the last rows, ending with the two that were not read from the database.
        Assert.StartsWith("ArtistID:Int32 ArtistName:String CDTitle:String " & vbLf & "1 Nora Lind Morning Light " & vbLf, output)
        Assert.EndsWith("9 Clara Voss Cold Harbour " & vbLf & "10 Sting Dream of Blue Turtles " & vbLf & "3 George Orwell Party like it's 1984 " & vbLf, output)
    End Sub

    <Theory>
    <InlineData("007_Example3", "Example3")>
    <InlineData("018_Example5", "Example5")>
    <InlineData("024_Example4", "Example4")>
    Public Sub InsertsCategory7AfterEnter(ByVal folder As String, ByVal name As String)
        Dim output = Start(folder, name)
        ' The whole output must be the prompt and the statement; (Query|SQL) and the optional
        ' space let one pattern fit all three parts.
        Assert.Matches("^Press Return to Execute (Query|SQL): INSERT INTO CATEGORY \(CategoryID, Category\) ?VALUES \(7, 'Electronic'\)$", output)
        ' The inserted row is read back from the test's own CD database.
        Assert.Equal("7|Electronic" & vbLf, Rows("CD", "SELECT * FROM Category WHERE CategoryID = 7"))
    End Sub

    <Theory>
    <InlineData("007_Example3", "Example3")>
    <InlineData("018_Example5", "Example5")>
    <InlineData("024_Example4", "Example4")>
    Public Sub InsertingCategory7AgainPrintsTheKeyError(ByVal folder As String, ByVal name As String)
        ' Storing category 7 first makes the part's insert break the primary key.
        Execute("CD", "INSERT INTO Category VALUES (7, 'Techno')")
        ' The part prints SQLite's constraint message and still exits with 0, and the earlier row
        ' stays as it was.
        Assert.Contains("UNIQUE constraint failed: Category.CategoryID", Start(folder, name))
        Assert.Equal("7|Techno" & vbLf, Rows("CD", "SELECT * FROM Category WHERE CategoryID = 7"))
    End Sub

    <Fact>
    Public Sub Example13bViewsListsArtistsThenSortedAndFilteredThroughAView()
        ' The table lists the artists in ID order; the view's list is in name order and leaves out
        ' 9 Clara Voss.
        Assert.Equal("Through Table" & vbLf & "1 Nora Lind" & vbLf & "2 The Lanterns" & vbLf & "3 Tomas Berg" & vbLf & "5 Ada Quill" & vbLf & "7 Ben Harlow" & vbLf & "9 Clara Voss" & vbLf &
                     "Through DataView" & vbLf & "5 Ada Quill" & vbLf & "7 Ben Harlow" & vbLf & "1 Nora Lind" & vbLf & "2 The Lanterns" & vbLf & "3 Tomas Berg" & vbLf,
                     Start("009_Example13bViews", "Example13bViews"))
    End Sub

    <Fact>
    Public Sub Example7CountsTheJoinedRows()
        ' Six rows, one for each disc joined to its artist.
        Assert.Equal("6 Rows" & vbLf, Start("012_Example7", "Example7"))
    End Sub

    <Theory>
    <InlineData("014_Example1", "Module1")>
    <InlineData("029_Example2", "Example2")>
    Public Sub OpensTheCDDatabaseSilently(ByVal folder As String, ByVal name As String)
        ' For these parts, success is empty output with exit code 0; the open-error theory below
        ' shows the same parts do print when the open fails.
        Assert.Equal("", Start(folder, name))
    End Sub

    <Fact>
    Public Sub Example6ReadsTheJoinedRowsThroughADataReader()
        Dim output = Start("016_Example6", "Example6")
        ' The Enter fed at the prompt is not echoed, so the first row follows the prompt's SQL on
        ' the same line.
        Assert.StartsWith("Press Return to Execute SQL: SELECT Artist.ArtistID, Artist.ArtistName, Disc.CDTitle FROM Artist INNER JOIN Disc ON Artist.ArtistID = Disc.ArtistID;1 Nora Lind - Morning Light" & vbLf, output)
        Assert.Contains("3 Tomas Berg - Late Trains" & vbLf & "7 Ben Harlow - Open Windows" & vbLf & "9 Clara Voss - Cold Harbour" & vbLf, output)
    End Sub

    <Fact>
    Public Sub Example8PrintsTheTitlesTwiceThenTheColumnsAndTheRowCount()
        Dim titles = "Morning Light" & vbLf & "Desert Roads" & vbLf & "Paper Boats" & vbLf & "Late Trains" & vbLf & "Open Windows" & vbLf & "Cold Harbour" & vbLf
        ' The exact output is the titles printed twice, then each column's name and .NET type,
        ' then the row count.
        Assert.Equal(titles & titles & "Column Name: ArtistID Data Type: System.Int32" & vbLf & "Column Name: ArtistName Data Type: System.String" & vbLf &
                     "Column Name: CDTitle Data Type: System.String" & vbLf & "6 Rows" & vbLf, Start("023_Example8", "Example8"))
    End Sub

    <Fact>
    Public Sub TestDBPrintsTheTitlesByArtist()
        Dim lines = Start("025_part", "App").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        ' Desert Roads and Late Trains are both artist 3's discs, and their order between them is
        ' not fixed, so those two lines are compared sorted while the rest are checked by
        ' position.
        Assert.Equal({"Morning Light", "Paper Boats", "Open Windows", "Cold Harbour"}, {lines(0), lines(1), lines(4), lines(5)})
        Assert.Equal({"Desert Roads", "Late Trains"}, lines.Skip(2).Take(2).OrderBy(Function(title) title))
    End Sub

    <Fact>
    Public Sub DLExampleRenamesTheAuthorThroughTheCommandBuilder()
        ' A silent run means the rename went through: author 427-17-2319 is stored as Exciting,
        ' and the other two authors are unchanged.
        Assert.Equal("", Start("033_DLExample", "DLExample"))
        Assert.Equal("123-45-6789|Marsh" & vbLf & "427-17-2319|Exciting" & vbLf & "555-66-7777|Okafor" & vbLf, Rows("pubs", "SELECT * FROM Authors ORDER BY au_id"))
    End Sub

    <Fact>
    Public Sub DLExamplePrintsTheErrorWhenTheAuthorIsMissing()
        Execute("pubs", "DELETE FROM Authors WHERE au_id = '427-17-2319'")
        ' Without that author the part's lookup finds no row, so it prints the null reference
        ' message, and the remaining authors stay untouched.
        Assert.Equal("Object reference not set to an instance of an object" & vbLf, Start("033_DLExample", "DLExample"))
        Assert.Equal("123-45-6789|Marsh" & vbLf & "555-66-7777|Okafor" & vbLf, Rows("pubs", "SELECT * FROM Authors ORDER BY au_id"))
    End Sub

    <Fact>
    Public Sub Example13aRelationshipsListsEachArtistWithItsDiscs()
        ' Each artist's discs follow it, indented by four spaces; artist 5 has none, so Ada Quill
        ' stands alone.
        Assert.Equal("1 Nora Lind" & vbLf & "    Morning Light" & vbLf & "2 The Lanterns" & vbLf & "    Paper Boats" & vbLf &
                     "3 Tomas Berg" & vbLf & "    Desert Roads" & vbLf & "    Late Trains" & vbLf & "5 Ada Quill" & vbLf &
                     "7 Ben Harlow" & vbLf & "    Open Windows" & vbLf & "9 Clara Voss" & vbLf & "    Cold Harbour" & vbLf,
                     Start("034_Example13aRelationships", "Example13aRelationships"))
    End Sub

    <Fact>
    Public Sub Example11DeleteMarksTheDiscsOfArtist3DeletedInMemoryOnly()
        ' Only the text after the prompt is checked: the listing with each row's state, where
        ' artist 3's two discs are Deleted and the rest are Unchanged.
        Dim after = Start("042_Example11Delete", "Example11Delete").Split({"press return to view results"}, StringSplitOptions.None)(1)
        Assert.Equal("ArtistID:Int32 DiscID:Int32 CDTitle:String " & vbLf & "[Unchanged] 1 1 Morning Light " & vbLf & "[Deleted]   3 2 Desert Roads " & vbLf &
                     "[Unchanged] 2 3 Paper Boats " & vbLf & "[Deleted]   3 4 Late Trains " & vbLf & "[Unchanged] 7 5 Open Windows " & vbLf &
                     "[Unchanged] 9 6 Cold Harbour " & vbLf, after)
    End Sub

    <Fact>
    Public Sub Example12UpdateSavesItsDeleteInsertAndUpdateWithItsOwnCommands()
        Dim output = Start("043_Example12Update", "Example12Update")
        ' States are padded to one width, so [New] is followed by spaces that line it up with
        ' [Unchanged].
        Assert.Contains("[Deleted]   11 Weird Al Yankovich " & vbLf & "[New]       40 Mary Major " & vbLf & "Press Return to End.", output)
        Assert.Contains("[Modified]  7 John Doe ", output)
        ' The stored rows show all three changes saved: 7 renamed, 40 added and 11 gone.
        Assert.Equal("7|John Doe" & vbLf & "40|Mary Major" & vbLf, Rows("CD", "SELECT ArtistID, ArtistName FROM Artist WHERE ArtistID IN (7, 11, 40) ORDER BY ArtistID"))
    End Sub

    <Fact>
    Public Sub Example12UpdatePrintsTheKeyErrorsAndGoesOnOrStops()
        ' Artist 11 already stored: the first insert's error is printed and the run goes on to save.
        Execute("CD", "INSERT INTO Artist (ArtistID, ArtistName) VALUES (11, 'Someone')")
        ' The ^ puts the error at the very start of the output, before the ArtistID listing, and
        ' \s+ allows any line ends between the parts.
        Assert.Matches("^Abort due to constraint violation\s+UNIQUE constraint failed: Artist.ArtistID\s+ArtistID:", Start("043_Example12Update", "Example12Update"))
        ' The artist 11 stored beforehand is gone, so the first run's save still deleted it.
        Assert.Equal("", Rows("CD", "SELECT * FROM Artist WHERE ArtistID = 11"))
        ' A second run: artist 40 is in the table now, Rows.Add refuses it and nothing is saved.
        Assert.Contains("Value '40' is already present.", Start("043_Example12Update", "Example12Update"))
        ' Artist 11 is stored again as Weird Al Yankovich, so the second run's own insert of 11
        ' reached the table before Rows.Add failed.
        Assert.Equal("11|Weird Al Yankovich" & vbLf, Rows("CD", "SELECT ArtistID, ArtistName FROM Artist WHERE ArtistID = 11"))
    End Sub

    <Fact>
    Public Sub Example12bCommandBuilderRenamesArtist7()
        Assert.Contains("[Modified]  7 Morgan Ellery " & vbLf, Start("044_Example12bCommandBuilder", "Example12bCommandBuilder"))
        ' The stored name confirms that the command builder's update saved the change shown as
        ' Modified.
        Assert.Equal("Morgan Ellery" & vbLf, Rows("CD", "SELECT ArtistName FROM Artist WHERE ArtistID = 7"))
    End Sub

    <Fact>
    Public Sub Example12bCommandBuilderPrintsTheErrorWhenArtist7IsMissing()
        Execute("CD", "DELETE FROM Artist WHERE ArtistID = 7")
        ' Without artist 7 the part's lookup finds no row, so the error message follows start! on
        ' the same line, and then the closing prompt.
        Assert.Contains("start!Object reference not set to an instance of an object" & vbLf & "Press Return to End.", Start("044_Example12bCommandBuilder", "Example12bCommandBuilder"))
    End Sub

    <Fact>
    Public Sub TimeTrialsPrintsTheOrderIDsAndTheElapsedTicks()
        ' The output is order ID 10001 twice, then 10002 and 10003, then a tick count and a space;
        ' the count changes from run to run, so only its digits are matched.
        Assert.Matches("^10001\n10001\n10002\n10003\nEnd Time: \d+ \n$", Start("050_TimeTrials", "TimeTrials"))
    End Sub

    <Theory>
    <InlineData("002_Example10", "Example10")>
    <InlineData("007_Example3", "Example3")>
    <InlineData("012_Example7", "Example7")>
    <InlineData("014_Example1", "Module1")>
    <InlineData("016_Example6", "Example6")>
    <InlineData("018_Example5", "Example5")>
    <InlineData("023_Example8", "Example8")>
    <InlineData("024_Example4", "Example4")>
    <InlineData("029_Example2", "Example2")>
    <InlineData("033_DLExample", "DLExample")>
    <InlineData("042_Example11Delete", "Example11Delete")>
    <InlineData("043_Example12Update", "Example12Update")>
    <InlineData("044_Example12bCommandBuilder", "Example12bCommandBuilder")>
    <InlineData("050_TimeTrials", "TimeTrials")>
    Public Sub PrintsTheOpenErrorWithoutItsDatabase(ByVal folder As String, ByVal name As String)
        ' This empty subfolder holds no .sqlite file, so with FailIfMissing the open fails; it
        ' sits inside the test folder and is deleted with it on Dispose.
        Dim empty = Directory.CreateDirectory(Path.Combine(_folder, "empty")).FullName
        ' Each part prints SQLite's open error as its first line and, as Start requires, still
        ' exits with 0.
        Assert.StartsWith("Unable to open the database file" & vbLf, Start(folder, name, empty))
    End Sub

End Class
