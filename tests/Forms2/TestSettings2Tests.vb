Imports System.Drawing
Imports System.IO

''' <summary>
''' The constructor and Dispose both delete the settings file, so each run starts from defaults and
''' leaves nothing behind for the next test.
''' </summary>
Public Class TestSettings2Tests
    Implements IDisposable

    ' Settings keeps its file beside the program that runs it: here, this test's own.
    Private ReadOnly settingsFile As String = AppDomain.CurrentDomain.BaseDirectory & AppDomain.CurrentDomain.FriendlyName & ".cfg"

    Public Sub New()
        File.Delete(settingsFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(settingsFile)
    End Sub

    ''' <summary>Chooses a strategy, place, size and colour, closes the form (which saves them), and starts it again.</summary>
    <Theory>
    <InlineData("optDOM", "DOM")>
    <InlineData("optReaderWriter", "ReaderWriter")>
    Public Sub StrategySavesAndRestoresPlaceSizeAndColour(ByVal button As String, ByVal strategy As String)
        ' The first run only sets values. Leaving the Using block closes the form, which writes
        ' the file that the second run reads.
        Using run As New FormRun(GetType(TestSettings2.frmTest).Assembly)
            run.Do(Sub()
                       run.Find(Of RadioButton)(button).Checked = True
                       run.Find(Of ComboBox)("cboColor").SelectedIndex = 2
                       run.Main.Bounds = New Rectangle(30, 40, 350, 260)
                   End Sub)
        End Using
        ' The chosen radio button decides how the file is written, and the strategy's name is
        ' stored as an element's text.
        Assert.Contains("<strategy>" & strategy & "</strategy>", File.ReadAllText(settingsFile))
        Using run As New FormRun(GetType(TestSettings2.frmTest).Assembly)
            Assert.True(run.Value(Function() run.Find(Of RadioButton)(button).Checked))
            Assert.Equal(New Rectangle(30, 40, 350, 260), run.Value(Function() run.Main.Bounds))
            Assert.Equal(2, run.Value(Function() run.Find(Of ComboBox)("cboColor").SelectedIndex))
            Assert.Equal(Color.Blue.ToArgb(), run.Value(Function() run.Main.BackColor.ToArgb()))
        End Using
    End Sub
End Class
