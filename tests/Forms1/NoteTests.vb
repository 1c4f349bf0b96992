Imports System.IO
Imports Note

''' <summary>021: a text editor with File, Edit and Help menus.</summary>
Public Class NoteTests

    ''' <summary>Clicks through the menu by captions: a menu opens (its Popup event), an item is clicked.</summary>
    Private Shared Sub Click(f As Form, ParamArray path As String())
        ' The search starts at the main menu bar and goes down one level per caption.
        Dim items = f.Menu.MenuItems
        For Each caption In path
            ' Captions are compared with their & access-key markers removed, so "Open..." matches
            ' "&Open...".
            Dim item = items.Cast(Of MenuItem)().First(Function(m) m.Text.Replace("&", "") = caption)
            If item.IsParent Then
                ' A parent is opened by invoking its non-public OnPopup. This raises Popup as a
                ' real opening would, so the form can update the child items before one is
                ' clicked.
                GetType(MenuItem).GetMethod("OnPopup", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(item, {EventArgs.Empty})
            Else
                item.PerformClick()
            End If
            items = item.MenuItems
        Next
    End Sub

    Private Shared Function Editor(f As Form) As TextBox
        ' The form must hold exactly one TextBox; Single throws otherwise.
        Return f.Controls.OfType(Of TextBox)().Single()
    End Function

    <Fact>
    Public Sub SaveAsSaveNewAndOpenKeepTheFileAndTheTitle()
        ' A fresh random folder ensures the saved file does not exist beforehand.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim file = Path.Combine(folder, "letter.txt")
        Dim titles As New List(Of String)
        Dim ui As New Ui()
        ' Setting the text marks the document changed, so the title gains "*".
        ui.When("Note - Untitled",
            Sub(f)
                Editor(f).Text = "Dear Sir,"
                titles.Add(f.Text)
                ' Save on an untitled document goes through the Save As dialog.
                Click(f, "File", "Save")
            End Sub)
        ui.When("Save As", Sub(d) Ui.Choose(d, file))
        ' After the first save, the title is the full path without "*". Appending marks it changed
        ' again. The next Save writes to the same file with no dialog, since no Save As step
        ' follows.
        ui.When("Note - " & file,
            Sub(f)
                titles.Add(f.Text)
                Editor(f).AppendText(" hello")
                titles.Add(f.Text)
                Click(f, "File", "Save")
                titles.Add(f.Text)
                ' New on saved text asks nothing, because no question step is queued, and returns
                ' to an empty Untitled document.
                Click(f, "File", "New")
                titles.Add(f.Text & "|" & Editor(f).Text)
                Click(f, "File", "Open...")
            End Sub)
        ui.When("Open", Sub(d) Ui.Choose(d, file))
        ' This second step with the same title still runs. Ui skips only the window it last acted
        ' on, and the Open dialog has been acted on since.
        ui.When("Note - " & file,
            Sub(f)
                titles.Add(f.Text & "|" & Editor(f).Text)
                Click(f, "File", "Exit")
            End Sub)
        ui.Run(AddressOf frmNote.Main)
        Assert.Equal({"Note - Untitled*", "Note - " & file, "Note - " & file & "*", "Note - " & file,
                      "Note - Untitled|", "Note - " & file & "|Dear Sir, hello"}, titles)
        ' The file must hold exactly the editor's text, with nothing added.
        Assert.Equal("Dear Sir, hello", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub OpenThatFailsKeepsTheNameOfTheShownText()
        Dim file = Path.GetTempFileName()
        ' Holding the file with FileShare.None makes the program's open fail while the lock lasts.
        Using lock As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.None)
            Dim ui As New Ui()
            ui.When("Note - Untitled", Sub(f) Click(f, "File", "Open..."))
            ui.When("Open", Sub(d) Ui.Choose(d, file))
            ui.When("Error Opening File", Sub(box) Ui.Press(box, "OK"))
            ' After the error the title is still Untitled, because nothing was loaded.
            ui.When("Note - Untitled", Sub(f) f.Close())
            ui.Run(AddressOf frmNote.Main)
        End Using
    End Sub

    ''' <summary>Answers the unsaved-changes question.</summary>
    Private Shared Function Answer(reply As String) As Action(Of Form)
        Return Sub(box)
                   ' The question's text is checked before the reply is given.
                   Assert.Equal("You have made changes to the file that will be lost. Continue?", Ui.Message(box))
                   Ui.Press(box, reply)
               End Sub
    End Function

    <Fact>
    Public Sub NewAndClosingAskBeforeDroppingChanges()
        Dim text As String = Nothing
        Dim ui As New Ui()
        ui.When("Note - Untitled",
            Sub(f)
                ' With changed text, New asks first. The first No keeps "draft"; the second New,
                ' answered Yes, clears the text and the title.
                Editor(f).Text = "draft"
                Click(f, "File", "New")
                text = Editor(f).Text
                Click(f, "File", "New")
                text &= "|" & Editor(f).Text & "|" & f.Text
                Editor(f).Text = "second draft"
                ' Exit with changes asks too, and No keeps the form open. Close then asks a fourth
                ' time, and Yes lets it close.
                Click(f, "File", "Exit")
                Assert.True(f.Visible)
                f.Close()
            End Sub)
        ui.When("New File", Answer("No"))
        ui.When("New File", Answer("Yes"))
        ui.When("New File", Answer("No"))
        ui.When("New File", Answer("Yes"))
        ui.Run(AddressOf frmNote.Main)
        Assert.Equal("draft||Note - Untitled", text)
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteGoThroughTheClipboardAndTheEditMenuFollowsSelection()
        Dim ui As New Ui()
        ui.When("Note - Untitled",
            Sub(f)
                Dim box = Editor(f)
                ' Edit is the second top-level menu. Its item at index 2 is Paste.
                Dim edit = f.Menu.MenuItems(1)
                box.Text = "one two"
                ' An empty clipboard means the early paste below changes nothing.
                Clipboard.Clear()
                box.Select(0, 0)
                ' Ctrl+V before the Edit menu first opens, while Paste is still enabled: nothing to paste.
                edit.MenuItems(2).PerformClick()
                Assert.Equal("one two", box.Text)
                ' With no selection and an empty clipboard, opening Edit disables all three items.
                Click(f, "Edit")
                Assert.Equal({False, False, False}, edit.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Enabled))
                ' Selects "one " (four characters from index 0).
                box.Select(0, 4)
                Click(f, "Edit", "Copy")
                Click(f, "Edit")
                ' With text selected and text on the clipboard, all three items are enabled.
                Assert.Equal({True, True, True}, edit.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Enabled))
                box.Select(7, 0)
                Click(f, "Edit", "Paste")
                ' Pasting "one " at index 7, the end, gives "one twoone ".
                Assert.Equal("one twoone ", box.Text)
                box.Select(4, 3)
                ' Cutting "two" (three characters from index 4) leaves "one one " and puts "two"
                ' on the clipboard.
                Click(f, "Edit", "Cut")
                Assert.Equal("one one ", box.Text)
                box.Select(0, 0)
                Click(f, "Edit", "Paste")
                Assert.Equal("twoone one ", box.Text)
                f.Close()
            End Sub)
        ' Closing with changed text asks the question, and Yes lets the form close.
        ui.When("New File", Sub(box) Ui.Press(box, "Yes"))
        ui.Run(AddressOf frmNote.Main)
    End Sub

    <Fact>
    Public Sub AboutTellsWhatTheProgramIs()
        Dim ui As New Ui()
        ui.When("Note - Untitled", Sub(f) Click(f, "Help", "About"))
        ui.When("Note",
            Sub(box)
                ' Only the start of the About text is checked.
                Assert.StartsWith("Note -- a simple text editor" & vbCrLf, Ui.Message(box))
                Ui.Press(box, "OK")
            End Sub)
        ui.When("Note - Untitled", Sub(f) f.Close())
        ui.Run(AddressOf frmNote.Main)
    End Sub
End Class
