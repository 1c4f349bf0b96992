Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' One program's windows at a time: the steps look at all open windows.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a form program's own Main on a single-threaded apartment thread, in the program's own message
''' loop, and takes the test's steps there: a timer waits until the newest window shown has the next
''' step's title (and is not the window of the step before), then posts the step to that window, so
''' that a modal dialog the step opens runs its own loop while the timer goes on.
''' </summary>
Public Class Ui
    Private ReadOnly steps As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private done As Integer
    Private last As Form
    Private pending As Boolean
    Private failure As Exception

    ''' <summary>Adds a step: once the newest window has this title, act on it.</summary>
    Public Function [When](title As String, act As Action(Of Form)) As Ui
        steps.Add(New KeyValuePair(Of String, Action(Of Form))(title, act))
        Return Me
    End Function

    ''' <summary>Runs main with the steps; throws a step's failure, or fails if a step's window never came.</summary>
    Public Sub Run(main As Action)
        Dim deadline = Date.Now.AddSeconds(30)
        Dim thread As New Thread(
            Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 20}
                AddHandler timer.Tick, Sub() Tick(deadline)
                timer.Start()
                Try
                    main()
                Catch ex As Exception
                    If failure Is Nothing Then failure = ex
                End Try
                timer.Dispose()
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Assert.True(thread.Join(60000), "The program did not end.")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.Equal(steps.Count, done)
    End Sub

    Private Sub Tick(deadline As Date)
        Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
        If pending OrElse top Is Nothing Then Return
        If failure Is Nothing AndAlso Date.Now > deadline Then
            failure = New TimeoutException("Step " & done & " never came; """ & top.Text & """ is open.")
        End If
        Dim act As Action(Of Form)
        If failure IsNot Nothing Then
            act = Sub(f) If f.Modal Then f.DialogResult = DialogResult.Cancel Else f.Close()
        ElseIf done < steps.Count AndAlso top IsNot last AndAlso top.Text = steps(done).Key Then
            act = steps(done).Value
            done += 1
            last = top
        Else
            Return
        End If
        pending = True
        top.BeginInvoke(New Action(
            Sub()
                pending = False
                Try
                    act(top)
                Catch ex As Exception
                    If failure Is Nothing Then failure = ex
                End Try
            End Sub))
    End Sub

    ''' <summary>The text of a message box (Mono's MessageBox form keeps it in a field).</summary>
    Public Shared Function Message(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
    End Function

    ''' <summary>Runs the message loop until the condition holds (ten seconds at most).</summary>
    Public Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = Date.Now.AddSeconds(10)
        Do Until condition()
            Assert.True(Date.Now < deadline, "Waited in vain.")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Clicks the button of a window that has this caption.</summary>
    Public Shared Sub Press(window As Form, caption As String)
        window.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = caption).PerformClick()
    End Sub

    ''' <summary>Types a path into a file dialog's name box and presses its Open or Save button.</summary>
    Public Shared Sub Choose(dialog As Form, path As String)
        Dim label = dialog.Controls.OfType(Of Label)().First(Function(l) l.Text = "File name:")
        dialog.Controls.OfType(Of ComboBox)().OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First().Text = path
        Press(dialog, If(dialog.Text = "Open", "Open", "Save"))
    End Sub
End Class
