' Form that restores its position, size, color choice and save strategy from Settings when it
' loads and writes them back when it closes. The Settings field is built with the default file
' name, which already loads the file through the DOM path, so the saved "strategy" value is known
' before the form picks which loader re-reads the file. At close, the checked option picks the
' saver and is stored as the strategy for the next run.
Imports System.ComponentModel

Partial Public Class frmTest
  Inherits System.Windows.Forms.Form

  <STAThread()> _
  Public Shared Sub Main()
    Application.Run(New frmTest())
  End Sub

  Private oSettings As New Settings()

  Public Sub New()
    InitializeComponent()
  End Sub

  Private Sub frmTest_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    With oSettings
      'Read the persistent data
      If .Items("strategy") = "DOM" Then
        optDOM.Checked = True
        .LoadDOM()
      Else
        optReaderWriter.Checked = True
        .LoadReader()
      End If

      ' A missing key converts to 0, so the designed bounds are kept when no size was saved.
      If CInt(.Items("width")) > 0 AndAlso CInt(.Items("height")) > 0 Then
        Me.Left = CInt(.Items("left"))
        Me.Top = CInt(.Items("top"))
        Me.Height = CInt(.Items("height"))
        Me.Width = CInt(.Items("width"))
      End If
      ' A missing color converts to 0 and selects the first entry, which also raises
      ' SelectedIndexChanged so the restored color shows.
      cboColor.SelectedIndex = CInt(.Items("color"))
    End With
  End Sub

  Private Sub frmTest_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
    With oSettings
      ' Values are stored as Integers, and the savers turn them into text with CStr.
      .Items("left") = Me.Left
      .Items("top") = Me.Top
      .Items("height") = Me.Height
      .Items("width") = Me.Width
      .Items("color") = cboColor.SelectedIndex
      If optDOM.Checked Then
        .Items("strategy") = "DOM"
        .SaveDOM()
      Else
        .Items("strategy") = "ReaderWriter"
        .SaveWriter()
      End If
    End With
  End Sub

  Private Sub cboColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboColor.SelectedIndexChanged
    ' The combo's text is used as a known color name.
    Me.BackColor = Color.FromName(cboColor.Text)
  End Sub

End Class
