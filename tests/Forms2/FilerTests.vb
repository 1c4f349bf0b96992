Imports System.IO
Imports System.Reflection

Public Class FilerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own folder, which Dispose
    ''' removes.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly source As String = Path.Combine(folder, "source.txt")
    Private ReadOnly destination As String = Path.Combine(folder, "destination.txt")

    Public Sub New()
        ' source.txt exists at every test's start. The destination exists only when a test writes
        ' it.
        File.WriteAllText(source, "source")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>frmFiler's own program (the compiler's start), with both paths filled in.</summary>
    Private Function StartFiler() As FormRun
        ' The assembly is loaded by name and its entry point is run. The constructor returns once
        ' the program's first form is visible.
        Dim run As New FormRun(Assembly.Load("frmFiler"))
        ' The paths are set on the form's thread and waited for before the run is returned.
        run.Do(Sub()
                   run.Find(Of TextBox)("txtSource").Text = source
                   run.Find(Of TextBox)("txtDestination").Text = destination
               End Sub)
        Return run
    End Function

    ''' <summary>Clicks a button of the form and answers its message boxes in turn; gives their messages.</summary>
    Private Function Click(ByVal run As FormRun, ByVal button As String, ByVal ParamArray answers As String()) As String()
        ' The click is started without waiting, since it blocks inside modal boxes. Each Answer
        ' waits for the next box, collects its text and clicks it. Finish then waits for the click
        ' handler to return.
        Dim started = run.Start(Sub() run.Find(Of Button)(button).PerformClick())
        ' ToArray answers every box now, before Finish. A lazy Select would leave the boxes open
        ' and Finish would time out.
        Dim messages = answers.Select(Function(answer) run.Answer(answer)).ToArray()
        run.Finish(started)
        Return messages
    End Function

    <Fact>
    Public Sub RadioButtonsShowsTheCheckedButton()
        Using run As New FormRun(GetType(Filer.RadioButtons).Assembly)
            run.Do(Sub() run.Find(Of RadioButton)("RadioButton3").Checked = True)
            ' The test button names the checked radio button in a single box.
            Assert.Equal({"RadioButton3"}, Click(run, "btnTest", "OK"))
        End Using
    End Sub

    <Fact>
    Public Sub CopyCopiesAfterConfirmingAndShowsTheErrorWhenTheDestinationExists()
        Using run = StartFiler()
            ' Copy first shows "CopyClick", then asks for confirmation. Yes copies the file.
            Assert.Equal({"CopyClick", String.Format("Are you sure you wish to copy {0} to {1}?", source, destination)}, Click(run, "btnCopy", "OK", "Yes"))
            Assert.Equal("source", File.ReadAllText(destination))
            File.WriteAllText(destination, "older")
            ' With the destination present, a third box shows the error naming it, and the old
            ' content stays.
            Assert.Contains("destination.txt", Click(run, "btnCopy", "OK", "Yes", "OK")(2))
            Assert.Equal("older", File.ReadAllText(destination))
        End Using
    End Sub

    <Fact>
    Public Sub MoveReplacesTheDestinationOnlyWithOverwrite()
        File.WriteAllText(destination, "older")
        Using run = StartFiler()
            ' Without Overwrite, a confirmed move onto an existing file is refused with a second
            ' box, and the source remains.
            Assert.Equal({String.Format("Are you sure you wish to move {0} to {1}?", source, destination), "Move aborted, destination exists"},
                         Click(run, "btnMove", "Yes", "OK"))
            Assert.True(File.Exists(source))
            ' With Overwrite checked, the confirmed move replaces the destination and removes the
            ' source, with no further box.
            run.Do(Sub() run.Find(Of CheckBox)("chkOverwrite").Checked = True)
            Click(run, "btnMove", "Yes")
            Assert.False(File.Exists(source))
            Assert.Equal("source", File.ReadAllText(destination))
        End Using
    End Sub

    <Fact>
    Public Sub MoveAndDeleteShowTheErrorWhenTheyFail()
        Using run = StartFiler()
            ' A destination box left empty: the move fails and the source stays.
            run.Do(Sub() run.Find(Of TextBox)("txtDestination").Text = "")
            ' The move is confirmed, and the error box that follows is answered.
            Click(run, "btnMove", "Yes", "OK")
            Assert.True(File.Exists(source))
            ' A file that may not be deleted.
            run.Do(Sub() run.Find(Of TextBox)("txtSource").Text = "/proc/version")
            ' The confirmation is the first box and the error the second, which names the path.
            Assert.Contains("/proc/version", Click(run, "btnDelete", "Yes", "OK")(1))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteDeletesOnlyWhenConfirmed()
        Using run = StartFiler()
            ' Answering No leaves the file. Yes deletes it with no further box.
            Assert.Equal({String.Format("Are you sure you want to delete {0}?", source)}, Click(run, "btnDelete", "No"))
            Assert.True(File.Exists(source))
            Click(run, "btnDelete", "Yes")
            Assert.False(File.Exists(source))
        End Using
    End Sub
End Class
