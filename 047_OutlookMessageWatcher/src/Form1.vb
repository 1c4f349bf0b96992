Option Strict On
Option Explicit On 

Imports System.Windows.Forms

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private WithEvents objOMW As OutlookMessageWatcher

    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Creating the watcher starts Outlook and subscribes to the inbox, so messages that arrive
        ' before the form loads are not reported.
        objOMW = New OutlookMessageWatcher
    End Sub

    Private Sub objOMW_EmailArrived(ByVal From As String, ByVal Subject As String, ByVal Message As Outlook.MailItem) Handles objOMW.EmailArrived
        lbMailItems.Items.Add(Subject)
    End Sub

End Class
