Partial Public Class frmTest

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	''' <summary>
	''' The main entry point for the application.
	''' </summary>
	<STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New frmTest())
	End Sub


	Private oSettings As Settings

	Private Sub frmTest_Load(ByVal sender As System.Object, _
							  ByVal e As System.EventArgs) _
		 Handles MyBase.Load
		' load form settings from config file
		oSettings = New Settings()
		' An empty table means no usable file, so the designer defaults stay. A key missing from a
		' non-empty table reads as Nothing and converts to 0 or an empty caption.
		If oSettings.Items.Count > 0 Then
			Height = CType(oSettings.Items("height"), Integer)
			Width = CType(oSettings.Items("width"), Integer)
			Left = CType(oSettings.Items("left"), Integer)
			Top = CType(oSettings.Items("top"), Integer)
			Text = CType(oSettings.Items("caption"), String)
		End If
	End Sub

	Private Sub cmdChange_Click(ByVal sender As System.Object, _
								 ByVal e As System.EventArgs) _
		Handles cmdChange.Click
		' InputBox returns an empty string on Cancel, which clears the caption.
		Text = InputBox("New form caption", , "Something")
	End Sub

	Private Sub frmTest_Closing(ByVal sender As System.Object, _
								  ByVal e As System.ComponentModel.CancelEventArgs) _
		Handles MyBase.Closing
		' persist form settings to config file
		With Me
			' Sizes are stored as numbers here but come back from the file as text, which CType in
			' the load handler parses.
			oSettings.Items("height") = .Height
			oSettings.Items("width") = .Width
			oSettings.Items("left") = .Left
			oSettings.Items("top") = .Top
			oSettings.Items("caption") = .Text
		End With
		' write settings to file
		oSettings.SaveWriter()
	End Sub
End Class
