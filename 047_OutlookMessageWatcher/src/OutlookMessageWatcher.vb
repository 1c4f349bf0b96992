Option Strict On
Option Explicit On


'This is a MAJOR kludge - but the purpose is to demo how to handle
'new messages arriving in the Inbox.

Public Class OutlookMessageWatcher

    Public Event EmailArrived(ByVal From As String, _
    ByVal Subject As String, ByVal Message As Outlook.MailItem)

    Private objOutlook As Outlook.Application

    ''' <summary>
    ''' WithEvents ties ItemAdd to whichever Items object this field holds.
    ''' </summary>
    Private WithEvents objInboxItems As Outlook.Items

    Public Sub New()
        objOutlook = New Outlook.Application

        With objOutlook.Session
            .Logon()
            objInboxItems = .GetDefaultFolder(Outlook.OlDefaultFolders.olFolderInbox).Items
        End With
    End Sub

    Private Sub objInboxItems_ItemAdd(ByVal Item As Object) Handles objInboxItems.ItemAdd
        Try
            ' Inbox items that are not mail items fail this cast, and the exception is caught
            ' below, so EmailArrived is not raised for them.
            Dim MailItem As Outlook.MailItem = CType(Item, Outlook.MailItem)

            RaiseEvent EmailArrived( _
                MailItem.SenderName, MailItem.Subject, MailItem)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
