Partial Class frmFiler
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
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtDestination As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents chkOverwrite As System.Windows.Forms.CheckBox
    Friend WithEvents btnMove As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents lblDestination As System.Windows.Forms.Label
    Friend WithEvents lblSource As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnCopy = New System.Windows.Forms.Button
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.lblDestination = New System.Windows.Forms.Label
        Me.txtDestination = New System.Windows.Forms.TextBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.lblSource = New System.Windows.Forms.Label
        Me.btnMove = New System.Windows.Forms.Button
        Me.chkOverwrite = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(48, 56)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.TabIndex = 4
        Me.btnCopy.Text = "Copy"
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(48, 8)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(232, 20)
        Me.txtSource.TabIndex = 2
        Me.txtSource.Text = ""
        '
        'lblDestination
        '
        Me.lblDestination.AutoSize = True
        Me.lblDestination.Location = New System.Drawing.Point(8, 36)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(31, 13)
        Me.lblDestination.TabIndex = 1
        Me.lblDestination.Text = "Dest:"
        '
        'txtDestination
        '
        Me.txtDestination.Location = New System.Drawing.Point(48, 32)
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.Size = New System.Drawing.Size(232, 20)
        Me.txtDestination.TabIndex = 3
        Me.txtDestination.Text = ""
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(204, 56)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "Delete"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Location = New System.Drawing.Point(8, 12)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(43, 13)
        Me.lblSource.TabIndex = 0
        Me.lblSource.Text = "Source:"
        '
        'btnMove
        '
        Me.btnMove.Location = New System.Drawing.Point(126, 56)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.TabIndex = 5
        Me.btnMove.Text = "Move"
        '
        'chkOverwrite
        '
        Me.chkOverwrite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkOverwrite.Location = New System.Drawing.Point(112, 88)
        Me.chkOverwrite.Name = "chkOverwrite"
        Me.chkOverwrite.TabIndex = 8
        Me.chkOverwrite.Text = "Overwrite"
        '
        'frmFiler
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 117)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkOverwrite, Me.btnDelete, Me.btnMove, Me.btnCopy, Me.txtDestination, Me.txtSource, Me.lblDestination, Me.lblSource})
        Me.Name = "frmFiler"
        Me.Text = "Filer"
        Me.ResumeLayout(False)

    End Sub

End Class
