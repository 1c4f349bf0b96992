Partial Class frmTest
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    Friend WithEvents txtX As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtX = New System.Windows.Forms.TextBox()
        Me.txtY = New System.Windows.Forms.TextBox()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtX
        '
        Me.txtX.Location = New System.Drawing.Point(16, 24)
        Me.txtX.Name = "txtX"
        Me.txtX.TabIndex = 0
        Me.txtX.Text = "123"
        '
        'txtY
        '
        Me.txtY.Location = New System.Drawing.Point(16, 56)
        Me.txtY.Name = "txtY"
        Me.txtY.TabIndex = 0
        Me.txtY.Text = "456"
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(128, 56)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.TabIndex = 1
        Me.cmdAdd.Text = "&Add"
        '
        'lblResult
        '
        Me.lblResult.Location = New System.Drawing.Point(16, 88)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.TabIndex = 2
        Me.lblResult.Text = "0"
        '
        'frmTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(242, 135)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblResult, Me.cmdAdd, Me.txtY, Me.txtX})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmTest"
        Me.Text = "Test Math Service"
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents txtY As System.Windows.Forms.TextBox
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button

End Class
