Imports System.ComponentModel
Imports System.Windows.Forms

Public Class frmNote
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        NewFile()


    End Sub

    ' Properties
#Region "Properties"
    ' What is the file name of the current document?
    Private m_sFileName As String
    Public Property FileName() As String
        Get
            Return m_sFileName
        End Get
        Set(ByVal Value As String)
            m_sFileName = Value
            Me.Text = "Note - " & m_sFileName
        End Set
    End Property

    ' Has the document been modified and not yet saved?
    Private m_bDirty As Boolean
    Public Property Dirty() As Boolean
        Get
            Return m_bDirty
        End Get
        Set(ByVal Value As Boolean)
            m_bDirty = Value
            ' The title shows the name, with a "*" while there are unsaved changes.
            If Value = True Then
                Me.Text = "Note - " & m_sFileName & "*"
            Else
                Me.Text = "Note - " & m_sFileName
            End If
        End Set
    End Property
#End Region


    Public Sub NewFile()
        ' Setup to edit a new document
        txtText.Text = ""
        ' Setting FileName rewrites the title without the "*", so this also removes the star left
        ' by the cleared text.
        FileName = "Untitled"
        ' Keep this after the text is cleared, because clearing the text fires TextChanged and
        ' sets Dirty back to True.
        Dirty = False
    End Sub

    Private Sub mnuFileNew_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles mnuFileNew.Click
        If Dirty = True Then
            If MessageBox.Show( _
                "You have made changes to the file that will be lost. Continue?", _
                "New File", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
                DialogResult.Yes Then
                NewFile()
            End If
        Else
            NewFile()
        End If
    End Sub

    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles mnuFileOpen.Click
        ' Both stay Nothing if the dialog or OpenRead fails, so the Finally block must test them
        ' before closing.
        Dim fStream As System.IO.FileStream
        Dim sReader As System.IO.StreamReader

        If dlgOpen.ShowDialog() = DialogResult.OK Then

            Try
                ' Open the File
                fStream = System.IO.File.OpenRead(dlgOpen.FileName)
                ' Create a StreamReader
                sReader = New System.IO.StreamReader(fStream)
                ' Read from the file and stuff it into
                ' the edit control
                txtText.Text = sReader.ReadToEnd
                ' Get the FileName from the Dialog Box, once its text is shown
                FileName = dlgOpen.FileName
                Dirty = False
            Catch exFIO As Exception
                MessageBox.Show(exFIO.Message, "Error Opening File", _
                  MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Close the file and the stream
                If sReader IsNot Nothing Then sReader.Close()
                If fStream IsNot Nothing Then fStream.Close()
            End Try
        End If

    End Sub

    Private Sub mnuFileSave_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles mnuFileSave.Click
        Dim fStream As System.IO.FileStream
        Dim sWriter As System.IO.StreamWriter

        ' "Untitled" marks a document that has never been given a path, so Save falls through to
        ' Save As.
        If FileName <> "Untitled" Then

            Try
                ' Open the File, replacing any previous contents
                fStream = System.IO.File.Create(FileName)
                ' Create a StreamWriter
                sWriter = New System.IO.StreamWriter(fStream)
                ' Write to the file
                sWriter.Write(txtText.Text)
                ' reset the Dirty flag
                Dirty = False
            Catch exFIO As Exception
                MessageBox.Show(exFIO.Message, "Error Saving File", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Close the file and the stream
                If sWriter IsNot Nothing Then sWriter.Close()
                ' The writer is closed first so its buffered text is flushed into the stream while
                ' that stream is still open.
                If fStream IsNot Nothing Then fStream.Close()
            End Try
        Else
            mnuFileSaveAs_Click(sender, e)
        End If

    End Sub


    Private Sub mnuFileSaveAs_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles mnuFileSaveAs.Click
        If dlgSave.ShowDialog() = DialogResult.OK Then
            FileName = dlgSave.FileName
            ' The dialog returns a full path, so this call writes the file instead of landing back
            ' in Save As.
            mnuFileSave_Click(sender, e)
        End If
    End Sub


    Private Sub mnuFileExit_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles mnuFileExit.Click
        ' Close raises Closing, so Exit gets the same unsaved-changes prompt as the window's close
        ' box.
        Me.Close()
    End Sub

    ' setting text compatible with Windows Standard
    Private Sub mnuEdit_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles mnuEdit.Popup
        ' enable copy and cut only if text is selected
        If txtText.SelectionLength > 0 Then
            ' This runs each time the Edit menu opens, so the enabled state follows the current
            ' selection and clipboard.
            mnuEditCut.Enabled = True
            mnuEditCopy.Enabled = True
        Else
            mnuEditCut.Enabled = False
            mnuEditCopy.Enabled = False
        End If

        ' enable paste only if clipboard contains text
        If System.Windows.Forms.Clipboard.ContainsText() Then
            mnuEditPaste.Enabled = True
        Else
            mnuEditPaste.Enabled = False
        End If

    End Sub

    Private Sub mnuEditCut_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles mnuEditCut.Click
        Clipboard.SetDataObject(txtText.SelectedText)
        ' The selection is copied before it is cleared; clearing it first would put an empty
        ' string on the clipboard.
        txtText.SelectedText = ""
    End Sub

    Private Sub mnuEditCopy_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles mnuEditCopy.Click
        Clipboard.SetDataObject(txtText.SelectedText)
    End Sub

    Private Sub mnuEditPaste_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles mnuEditPaste.Click
        txtText.SelectedText = _
            Clipboard.GetText()
    End Sub

    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles mnuHelpAbout.Click
        Dim strMsg As String
        strMsg = "Note -- a simple text editor" & Chr(13) & Chr(10) & _
                 "Original in Teach Yourself Visual Basic.NET in 21 Days." & _
                 Chr(13) & Chr(10) & _
                 "copyright 2001. Full rights to extend provided by the author."
        MessageBox.Show(strMsg, "Note", _
            MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub


    ' If the text changes, then just set the Dirty flag
    Private Sub txtText_TextChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles txtText.TextChanged
        ' This also fires when the code assigns Text, as NewFile and Open do.
        Dirty = True

    End Sub


    Private Sub frmNote_Closing(ByVal sender As Object, _
                                ByVal e As System.ComponentModel.CancelEventArgs) _
                                Handles MyBase.Closing
        ' Check to see if changes need to be saved before closing
        If Dirty = True Then
            ' Button2 makes No the default, so pressing Enter keeps the window open; setting
            ' e.Cancel stops the close.
            If MessageBox.Show( _
                "You have made changes to the file that will be lost. Continue?", _
                "New File", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) _
                = DialogResult.No Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The clipboard and the file dialogs need a single-threaded apartment on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmNote())
    End Sub

End Class
