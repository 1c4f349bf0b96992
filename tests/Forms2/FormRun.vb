Imports System.Reflection
Imports System.Threading

' Mono's Windows Forms runs one program's forms at a time here: the test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts a part's program in this process through its own entry point, on an STA thread that runs
''' its message loop, and drives its forms from the test's thread: modal dialogs are answered by clicking a button.</summary>
Public Class FormRun
    Implements IDisposable

    Private ReadOnly loopThread As Thread
    ' The windows of the dialogs answered: a dialog shown again gets a new one.
    Private ReadOnly answered As New List(Of IntPtr)
    Private failure As Exception
    ' The forms open before this program started: another run's, left open by a failed test.
    Private ReadOnly before As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
    ''' <summary>The first form the program opened.</summary>
    Public ReadOnly Main As Form

    Public Sub New(ByVal program As Assembly)
        loopThread = New Thread(
            Sub()
                AddHandler Application.ThreadException, Sub(s, e) failure = e.Exception
                Try
                    Dim entry = program.EntryPoint
                    entry.Invoke(Nothing, If(entry.GetParameters().Length = 0, Nothing, {New String() {}}))
                Catch ex As TargetInvocationException
                    failure = ex.InnerException
                End Try
            End Sub)
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.Start()
        Main = Poll(Function() Application.OpenForms.Cast(Of Form)().ToArray().FirstOrDefault(Function(f) f.Visible AndAlso Not before.Contains(f)))
    End Sub

    ''' <summary>Waits until find gives something, and gives it.</summary>
    Private Function Poll(Of T As Class)(ByVal find As Func(Of T)) As T
        Dim limit = Date.Now.AddSeconds(30)
        Do
            If failure IsNot Nothing Then Throw New Exception("The program failed", failure)
            Dim found As T = Nothing
            Try
                found = find()
            Catch ex As InvalidOperationException ' the form list changed while it was read
            End Try
            If found IsNot Nothing Then Return found
            If Date.Now > limit Then Throw New TimeoutException("Nothing appeared")
            Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>A control of the main form by its name.</summary>
    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Main.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Starts work on the form's thread without waiting, for work that opens modal dialogs.</summary>
    Public Function Start(ByVal work As Action) As IAsyncResult
        Return Main.BeginInvoke(work)
    End Function

    ''' <summary>Waits until started work has returned (its dialogs answered), and gives its result.</summary>
    Public Function Finish(ByVal started As IAsyncResult, Optional ByVal target As Control = Nothing) As Object
        If Not started.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("The form's thread did not answer")
        Return If(target, Main).EndInvoke(started)
    End Function

    ''' <summary>Runs work on the form's thread and waits for it.</summary>
    Public Sub [Do](ByVal work As Action)
        Finish(Main.BeginInvoke(work))
    End Sub

    ''' <summary>Reads a value on the form's thread.</summary>
    Public Function Value(Of T)(ByVal read As Func(Of T)) As T
        Return CType(Finish(Main.BeginInvoke(read)), T)
    End Function

    ''' <summary>Waits for the next modal dialog, lets fill set its controls, clicks its button of that text, and gives
    ''' the message it showed (its title, for a dialog that is no message box).</summary>
    Public Function Answer(ByVal button As String, Optional ByVal fill As Action(Of Form) = Nothing) As String
        Dim dialog = Poll(Function() Application.OpenForms.Cast(Of Form)().ToArray().FirstOrDefault(
                              Function(f) f.Modal AndAlso f.Visible AndAlso f.IsHandleCreated AndAlso Not answered.Contains(f.Handle) AndAlso Not before.Contains(f)))
        answered.Add(dialog.Handle)
        Dim message As String = Nothing
        Dim clicked As Button = Nothing
        ' The dialog's own loop runs this: while a file dialog is open, work sent to the main form waits.
        Finish(dialog.BeginInvoke(New Action(
            Sub()
                If fill IsNot Nothing Then fill(dialog)
                ' Mono's message box draws its text itself, from this field.
                Dim textField = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                message = If(textField Is Nothing, dialog.Text, CStr(textField.GetValue(dialog)))
                clicked = All(dialog).OfType(Of Button)().First(Function(b) b.Text = button)
            End Sub)), dialog)
        ' Not waited for: the click may open the next dialog.
        dialog.BeginInvoke(New Action(AddressOf clicked.PerformClick))
        Return message
    End Function

    ''' <summary>The controls of a form and of its containers.</summary>
    Public Shared Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    ''' <summary>Waits for the program's start to return, as it does once its main form has closed.</summary>
    Private Sub WaitForEnd()
        If Not loopThread.Join(30000) Then Throw New TimeoutException("The program did not end")
        If failure IsNot Nothing Then Throw New Exception("The program failed", failure)
    End Sub

    ''' <summary>Closes the dialogs a failed test left open, then the main form, and waits for the program to end.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each dialog In Application.OpenForms.Cast(Of Form)().ToArray().Where(Function(f) f.Modal AndAlso Not before.Contains(f)).Reverse()
            dialog.BeginInvoke(New Action(Sub() dialog.DialogResult = DialogResult.Cancel))
            SpinWait.SpinUntil(Function() Not dialog.Visible, 5000)
        Next
        If loopThread.IsAlive AndAlso Not Main.IsDisposed Then Main.BeginInvoke(New Action(AddressOf Main.Close))
        WaitForEnd()
    End Sub
End Class
