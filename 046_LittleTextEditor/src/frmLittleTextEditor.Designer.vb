Partial Public Class frmLittleTextEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rtfContents As System.Windows.Forms.RichTextBox
    Friend WithEvents dlgFont As System.Windows.Forms.FontDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents dlgColor As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnOpen = New System.Windows.Forms.Button
        Me.dlgColor = New System.Windows.Forms.ColorDialog
        Me.dlgFont = New System.Windows.Forms.FontDialog
        Me.btnFont = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnColor = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.rtfContents = New System.Windows.Forms.RichTextBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(8, 8)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.Text = "Open"
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(8, 72)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.TabIndex = 2
        Me.btnFont.Text = "Font..."
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnColor, Me.btnFont, Me.btnSave, Me.btnOpen})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(352, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 317)
        Me.Panel1.TabIndex = 1
        '
        'btnColor
        '
        Me.btnColor.Location = New System.Drawing.Point(8, 104)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.TabIndex = 2
        Me.btnColor.Text = "Color..."
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(8, 40)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        '
        'dlgSave
        '
        Me.dlgSave.FileName = "doc1"
        '
        'rtfContents
        '
        Me.rtfContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfContents.Name = "rtfContents"
        Me.rtfContents.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfContents.Size = New System.Drawing.Size(352, 317)
        Me.rtfContents.TabIndex = 0
        Me.rtfContents.Text = ""
        '
        'frmLittleTextEditor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 317)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtfContents, Me.Panel1})
        Me.Name = "frmLittleTextEditor"
        Me.Text = "Little Text Editor"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
