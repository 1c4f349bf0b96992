' Windows Forms window that copies, moves or deletes the file named in the source box, with the
' destination box as the target for copy and move. Each button handler reads both boxes on every
' click and does nothing when the source file does not exist. Every change needs a Yes to a
' confirmation. The Overwrite check box decides whether an existing destination is replaced, and
' errors from System.IO.File are shown in a message box.
Imports System.IO
Public Class frmFiler

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Also handles btnCopy.Click, so each click of that button shows this message as well as
    ''' running btnCopy_Click.
    ''' </summary>
    Private Sub CopyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        MessageBox.Show("CopyClick")
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim Src As String = txtSource.Text
        Dim Dest As String = txtDestination.Text
        Dim Question As String

        ' A missing source ends the click silently; Button2 as the default makes No the answer
        ' when Enter is pressed.
        If File.Exists(Src) Then
            Question = String.Format("Are you sure you wish to copy {0} to {1}?", Src, Dest)
            If MessageBox.Show(Question, _
                "Confirm Copy", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Try
                    ' The check box is the overwrite flag: copying a.txt onto an existing b.txt
                    ' with it cleared makes File.Copy throw, the error is shown and b.txt stays
                    ' unchanged.
                    File.Copy(Src, Dest, chkOverwrite.Checked)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If


    End Sub
    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        Dim Src As String = txtSource.Text
        Dim Dest As String = txtDestination.Text
        Dim Question As String

        If File.Exists(Src) Then
            Question = String.Format("Are you sure you wish to move {0} to {1}?", Src, Dest)
            If MessageBox.Show(Question, _
                "Confirm Move", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Try
                    ' File.Move will not replace an existing file, so with Overwrite checked the
                    ' source is copied over the destination and then deleted; a failed copy
                    ' leaves the destination as it was.
                    If File.Exists(Dest) Then
                        If chkOverwrite.Checked = True Then
                            File.Copy(Src, Dest, True)
                            File.Delete(Src)
                            Exit Sub
                        Else
                            ' The destination is checked only after the user confirms, so this
                            ' message follows a Yes.
                            MessageBox.Show("Move aborted, destination exists")
                            Exit Sub
                        End If
                    End If
                    ' Reached only when the destination did not exist at the check above.
                    File.Move(Src, Dest)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim Src As String = txtSource.Text
        Dim Question As String

        If File.Exists(Src) Then
            Question = String.Format("Are you sure you want to delete {0}?", Src)
            If MessageBox.Show(Question, _
                "Confirm Delete", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' The confirmation is the only guard; File.Delete removes the file directly
                ' rather than sending it to the Recycle Bin. A file that cannot be deleted
                ' shows the error.
                Try
                    File.Delete(Src)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub DoEverything(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The control's Name picks the operation, so renaming a button changes which case runs; a
        ' sender that is not a Control makes CType throw.
        Dim Button As String = CType(sender, Control).Name
        Dim Src As String = txtSource.Text
        Dim Dest As String = txtDestination.Text

        ' No existence check, confirmation or Try here: any exception goes to the caller, and
        ' other names reach Case Else and do nothing.
        Select Case Button
            Case "btnCopy"
                File.Copy(Src, Dest)
            Case "btnMove"
                File.Move(Src, Dest)
            Case "btnDelete"
                File.Delete(Src)
            Case Else
        End Select

    End Sub
End Class
