Imports System.Drawing
Imports System.IO
Imports System.Reflection

Public Class LittleTextEditorTests
    Implements IDisposable

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly run As FormRun
    Private ReadOnly editor As RichTextBox

    Public Sub New()
        ' Mono's file dialogs open in the folder they last used (kept in ~/.mono for every program), else on the desktop,
        ' and refuse every name while that folder is missing, as the desktop is on a new machine.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        run = New FormRun(GetType(LittleTextEditor.frmLittleTextEditor).Assembly)
        editor = run.Find(Of RichTextBox)("rtfContents")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        run.Dispose()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Clicks a button of the editor and answers its dialogs in turn, each with a button and what to fill in first.</summary>
    Private Sub Click(ByVal button As String, ByVal ParamArray answers As Tuple(Of String, Action(Of Form))())
        Dim started = run.Start(Sub() run.Find(Of Button)(button).PerformClick())
        For Each answer In answers
            run.Answer(answer.Item1, answer.Item2)
        Next
        run.Finish(started)
    End Sub

    ''' <summary>Answers a dialog with a button, after typing a file's path into the dialog's name box when one is given.</summary>
    Private Shared Function Reply(ByVal button As String, Optional ByVal fileName As String = Nothing) As Tuple(Of String, Action(Of Form))
        Return Tuple.Create(Of String, Action(Of Form))(button, Sub(dialog)
                                                                    If fileName IsNot Nothing Then FormRun.All(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                                                End Sub)
    End Function

    <Fact>
    Public Sub OpenLoadsTheFileAndSaveWritesUnderTheRememberedOrTheChosenName()
        Dim opened = Path.Combine(folder, "opened.txt")
        Dim chosen = Path.Combine(folder, "chosen.txt")
        File.WriteAllText(opened, "opened text")
        Click("btnOpen", Reply("Open", opened))
        Assert.Equal("opened text", run.Value(Function() editor.Text))
        run.Do(Sub() editor.Text = "edited text")
        Click("btnSave", Reply("Yes"), Reply("Save"), Reply("OK"))
        Assert.Equal("edited text", File.ReadAllText(opened))
        Click("btnSave", Reply("Yes"), Reply("Save", chosen))
        Assert.Equal("edited text", File.ReadAllText(chosen))
        run.Do(Sub() editor.Text = "edited again")
        Click("btnSave", Reply("No"))
        Assert.Equal("edited again", File.ReadAllText(chosen))
    End Sub

    <Fact>
    Public Sub FontSetsTheEditorFont()
        Click("btnFont", Tuple.Create(Of String, Action(Of Form))("OK", Sub(dialog) FormRun.All(dialog).OfType(Of ListBox)().First(Function(l) l.Items.Contains("12")).SelectedItem = "12"))
        Assert.Equal(12, run.Value(Function() editor.Font.Size))
    End Sub

    <Fact>
    Public Sub ColorSetsTheEditorTextColour()
        Dim chosen As Color
        ' A click on the first of the dialog's base colours chooses it.
        Click("btnColor", Tuple.Create(Of String, Action(Of Form))("OK", Sub(dialog)
                                                                            Dim swatch = FormRun.All(dialog).First(Function(c) c.GetType().Name = "SmallColorControl")
                                                                            swatch.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(swatch, {EventArgs.Empty})
                                                                            chosen = FormRun.All(dialog).First(Function(c) c.GetType().Name = "Panel").BackColor
                                                                        End Sub))
        Assert.NotEqual(Color.Black.ToArgb(), chosen.ToArgb())
        Assert.Equal(chosen.ToArgb(), run.Value(Function() editor.ForeColor).ToArgb())
    End Sub
End Class
