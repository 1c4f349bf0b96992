' A small text editor form that loads a .txt file into a rich text box, lets the user change its
' font and text color through dialogs, and writes the text back out. The open and save handlers
' share sCurrentFile: opening or saving under a new name sets it, and a plain save writes to it.
Imports System.IO

Partial Public Class frmLittleTextEditor
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' btnOpen_Click has no Handles clause, so this line attaches it to the button's Click
        ' event.
        AddHandler btnOpen.Click, AddressOf btnOpen_Click
    End Sub

    ' The file last opened or saved; Save starts its dialog from it.
    Private sCurrentFile As String

    ''' <summary>
    ''' Runs the form's message loop until the form closes.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New frmLittleTextEditor)

    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dlgOpen
            .Filter = "Text files (*.txt)|*.txt"
            If .ShowDialog() = DialogResult.OK Then
                ' The whole file is read into the box at once, replacing any earlier text.
                Dim objFileReader As StreamReader = New StreamReader(.FileName)
                rtfContents.Text = objFileReader.ReadToEnd()
                objFileReader.Close()
                sCurrentFile = .FileName
            End If
        End With
    End Sub

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        ' Seeding the dialog with the current font lets it open on that font, and Cancel leaves
        ' the box unchanged.
        dlgFont.Font = rtfContents.Font
        Dim result As DialogResult = dlgFont.ShowDialog()
        If result = DialogResult.OK Then
            rtfContents.Font = dlgFont.Font
        End If
    End Sub

    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        ' As with the font, the dialog starts on the current text color.
        dlgColor.Color = rtfContents.ForeColor
        Dim result As DialogResult = dlgColor.ShowDialog()
        If result = DialogResult.OK Then
            rtfContents.ForeColor = dlgColor.Color
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sFileName As String = sCurrentFile
        'open a file save...
        Dim iYesOrNo As Integer = MessageBox.Show("Save As Different File Name?", "Save File", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' Button2 is the default, so pressing Enter picks No and does a plain save.
        If iYesOrNo = vbYes Then
            With dlgSave
                .FileName = sCurrentFile
                .CheckFileExists = False
                .CheckPathExists = True
                .DefaultExt = "txt"
                .Filter = "Text files (*.txt)|*.txt"
                .AddExtension = True
                .InitialDirectory = IO.Path.GetDirectoryName(sFileName)
                .OverwritePrompt = True
                .CreatePrompt = False
                Dim result As DialogResult = .ShowDialog()
                If result = DialogResult.OK Then
                    sFileName = .FileName
                    Dim objFileWriter As StreamWriter = New StreamWriter(sFileName)
                    objFileWriter.Write(rtfContents.Text)
                    objFileWriter.Close()
                    ' Later plain saves now go to the newly chosen name.
                    sCurrentFile = sFileName
                End If
            End With
        ElseIf sFileName <> "" Then
            ' Overwrites the current file without a dialog. When no file has been opened or saved
            ' yet, answering No writes nothing.
            Dim objFileWriter As StreamWriter = New StreamWriter(sFileName)
            objFileWriter.Write(rtfContents.Text)
            objFileWriter.Close()
        End If
    End Sub

End Class
