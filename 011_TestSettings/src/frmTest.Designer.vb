Partial Public Class frmTest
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
	Friend WithEvents cmdChange As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cmdChange = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'cmdChange
		'
		Me.cmdChange.Location = New System.Drawing.Point(48, 48)
		Me.cmdChange.Name = "cmdChange"
		Me.cmdChange.Size = New System.Drawing.Size(128, 56)
		Me.cmdChange.TabIndex = 0
		Me.cmdChange.Text = "&Change Caption"
		'
		'frmTest
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(292, 223)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdChange})
		Me.Name = "frmTest"
		Me.Text = "Test Settings"
		Me.ResumeLayout(False)

	End Sub

End Class
