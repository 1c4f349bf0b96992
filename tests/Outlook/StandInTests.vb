Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>020 and 047 with Outlook's stand-in (stubs/Outlook), joined as the README starts them.</summary>
Public Class StandInTests

    ''' <summary>The stand-in's assembly, which the setting OUTLOOK_SERVER names.</summary>
    Private Shared ReadOnly Server As String = Path.Combine(Root(), "stubs", "Outlook", "bin",
        New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)).Parent.Name, "net48", "OutlookStandIn.dll")

    ''' <summary>What 020 prints, without Mono's note on the COM classes' constructors.</summary>
    Private Shared Function PersonPrints(ByVal addressBook As String) As String()
        Dim settings As New Dictionary(Of String, String) From {{"OUTLOOK_SERVER", Server}}
        If addressBook IsNot Nothing Then settings("OUTLOOK_ADDRESS_BOOK") = addressBook
        Dim r = Run(Exe("020_Person", "Person"), input:=vbLf, environment:=settings)
        Return r.Output.Split(CChar(vbLf)).Where(Function(line) Not line.StartsWith("cant resolve internal call")).Take(2).ToArray()
    End Function

    <Fact>
    Public Sub PersonPrintsTheAddressOfTheNameOrAnEmptyLineWhenTheAddressBookLacksIt()
        Assert.Equal({"jane Doe", "SMTP:jane.doe@example.com"}, PersonPrints(Nothing))
        Dim otherBook = Path.GetTempFileName()
        File.WriteAllText(otherBook, "John Doe" & vbTab & "SMTP" & vbTab & "john.doe@example.com" & vbLf)
        Assert.Equal({"jane Doe", ""}, PersonPrints(otherBook))
        File.Delete(otherBook)
    End Sub

    <Fact>
    Public Sub TheWatcherListsTheSubjectOfEachMailThatArrivesInTheInbox()
        Dim inbox = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Environment.SetEnvironmentVariable("OUTLOOK_SERVER", Server)
        Environment.SetEnvironmentVariable("OUTLOOK_INBOX", inbox)
        Dim program As New Thread(AddressOf OutlookMessageWatcher.Form1.Main)
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        Dim form = Until(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault())
        ' Form1's Load makes the watcher (WithEvents objOMW), which subscribes to the inbox's items.
        Dim watcherField = GetType(OutlookMessageWatcher.Form1).GetField("_objOMW", BindingFlags.Instance Or BindingFlags.NonPublic)
        Until(Function() watcherField.GetValue(form))
        Dim list = CType(form.Controls.Find("lbMailItems", True)(0), ListBox)
        Dim subjects = Function() CType(form.Invoke(Function() list.Items.Cast(Of String)().ToArray()), String())

        Arrive(inbox, "1.eml", "From: Jane Doe <jane.doe@example.com>" & vbLf & "Subject: Lunch on Friday" & vbLf & vbLf & "Shall we?")
        Until(Function() If(subjects().Length = 1, subjects(), Nothing))
        Arrive(inbox, "2.eml", "From: john.smith@example.com" & vbLf & "Subject: Minutes" & vbLf)
        Assert.Equal({"Lunch on Friday", "Minutes"}, Until(Function() If(subjects().Length = 2, subjects(), Nothing)))

        ' An item that is no mail fails the watcher's cast, and its Catch shows the message.
        Arrive(inbox, "notes.txt", "Subject: not a mail")
        Dim box = Until(Function() CType(form.Invoke(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)), Form))
        Assert.Equal(New InvalidCastException().Message, box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
        box.Invoke(New Action(AddressOf box.AcceptButton.PerformClick))
        Until(Function() If(box.IsHandleCreated, Nothing, box)) ' its modal loop has ended
        Assert.Equal(2, subjects().Length)

        form.Invoke(New Action(AddressOf form.Close))
        Assert.True(program.Join(30000))
        Directory.Delete(inbox, True)
    End Sub

    ''' <summary>Puts a file into the inbox whole: written beside it, then moved in.</summary>
    Private Shared Sub Arrive(ByVal inbox As String, ByVal name As String, ByVal text As String)
        Dim written = Path.GetTempFileName()
        File.WriteAllText(written, text)
        File.Move(written, Path.Combine(inbox, name))
    End Sub

    ''' <summary>Waits until find gives something, and gives it.</summary>
    Private Shared Function Until(Of T As Class)(ByVal find As Func(Of T)) As T
        Dim limit = Date.Now.AddSeconds(30)
        Do
            Dim found = find()
            If found IsNot Nothing Then Return found
            If Date.Now > limit Then Throw New TimeoutException("Nothing came")
            Thread.Sleep(50)
        Loop
    End Function

End Class
