Partial Public Class frmTest
  Inherits System.Windows.Forms.Form

  Friend WithEvents optDOM As System.Windows.Forms.RadioButton
  Friend WithEvents cboColor As System.Windows.Forms.ComboBox
  Friend WithEvents lblColor As System.Windows.Forms.Label
  Friend WithEvents fraStrategy As System.Windows.Forms.GroupBox
  Friend WithEvents optReaderWriter As System.Windows.Forms.RadioButton
  Private components As System.ComponentModel.Container

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.fraStrategy = New System.Windows.Forms.GroupBox()
    Me.optDOM = New System.Windows.Forms.RadioButton()
    Me.optReaderWriter = New System.Windows.Forms.RadioButton()
    Me.lblColor = New System.Windows.Forms.Label()
    Me.cboColor = New System.Windows.Forms.ComboBox()
    Me.fraStrategy.SuspendLayout()
    Me.SuspendLayout()
    ' 
    ' fraStrategy
    ' 
    Me.fraStrategy.Controls.AddRange(New System.Windows.Forms.Control() {Me.optReaderWriter, Me.optDOM})
    Me.fraStrategy.Location = New System.Drawing.Point(16, 16)
    Me.fraStrategy.Name = "fraStrategy"
    Me.fraStrategy.Size = New System.Drawing.Size(128, 88)
    Me.fraStrategy.TabIndex = 0
    Me.fraStrategy.TabStop = False
    Me.fraStrategy.Text = "Store with"
    ' 
    ' optDOM
    ' 
    Me.optDOM.Checked = True
    Me.optDOM.Location = New System.Drawing.Point(8, 16)
    Me.optDOM.Name = "optDOM"
    Me.optDOM.Size = New System.Drawing.Size(96, 16)
    Me.optDOM.TabIndex = 0
    Me.optDOM.TabStop = True
    Me.optDOM.Text = "&DOM"
    ' 
    ' optReaderWriter
    ' 
    Me.optReaderWriter.Location = New System.Drawing.Point(8, 48)
    Me.optReaderWriter.Name = "optReaderWriter"
    Me.optReaderWriter.Size = New System.Drawing.Size(104, 16)
    Me.optReaderWriter.TabIndex = 0
    Me.optReaderWriter.Text = "&Reader/Writer"
    ' 
    ' lblColor
    ' 
    Me.lblColor.Location = New System.Drawing.Point(16, 112)
    Me.lblColor.Name = "lblColor"
    Me.lblColor.Size = New System.Drawing.Size(144, 16)
    Me.lblColor.TabIndex = 1
    Me.lblColor.Text = "&Pick a color:"
    ' 
    ' cboColor
    ' 
    Me.cboColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboColor.DropDownWidth = 160
    Me.cboColor.Items.AddRange(New Object() {"Red", "Green", "Blue", "Yellow", "Magenta", "Cyan", "Lime", "Black", "White"})
    Me.cboColor.Location = New System.Drawing.Point(16, 128)
    Me.cboColor.Name = "cboColor"
    Me.cboColor.Size = New System.Drawing.Size(160, 21)
    Me.cboColor.TabIndex = 2
    ' 
    ' frmTest
    ' 
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(292, 273)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cboColor, Me.lblColor, Me.fraStrategy})
    Me.Name = "frmTest"
    Me.Text = "Test Settings"
    Me.fraStrategy.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
