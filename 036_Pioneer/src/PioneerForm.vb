Public Class PioneerForm

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' FullPath joins the node texts with this system's own path separator; after the drive "/"
        ' that makes "//", which Mono reads as a network path, so the paths read drop it.
        tvwFolders.PathSeparator = System.IO.Path.DirectorySeparatorChar

    End Sub

    <STAThread()> _
    Shared Sub Main()
        Application.Run(New PioneerForm)
    End Sub

    Private Sub PioneerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim drives As String() = System.IO.Directory.GetLogicalDrives()
        Dim drive As String
        Dim Node As TreeNode
        For Each drive In drives
            Node = tvwFolders.Nodes.Add(drive)
            ' The placeholder child makes the expand arrow appear; BeforeExpand swaps it for the
            ' real subfolders on first open.
            Node.Nodes.Add("dummy")
        Next
    End Sub

    Private Sub tvwFolders_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvwFolders.BeforeExpand
        Dim node As TreeNode = e.Node
        ' The placeholder still being there means this node's subfolders have not been loaded yet,
        ' so each node is loaded only once.
        If node.Nodes(0).Text = "dummy" Then
            node.Nodes(0).Remove()
            GetChildren(node)
        End If
    End Sub

    Private Sub tvwFolders_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFolders.AfterSelect
        Dim files As String() ' We use String() because GetFiles returns a string array
        Dim file As String ' We use String because it's a single file path

        Try
            ' If this fails, for example on a denied folder or an empty drive, files stays Nothing
            ' and the list is left empty.
            files = System.IO.Directory.GetFiles(tvwFolders.SelectedNode.FullPath.Replace("//", "/"))
        Catch

        End Try

        Dim item As ListViewItem
        lvwFiles.Items.Clear()

        If Not files Is Nothing Then
            For Each file In files
                item = lvwFiles.Items.Add(StripPath(file))

                If lvwFiles.Items.Count > 0 Then
                    item.SubItems.Add(GetAttributeString(file))
                    item.SubItems.Add(CStr(System.IO.File.GetLastWriteTime(file)))
                End If
            Next
        End If
    End Sub

    Private Sub GetChildren(ByVal node As TreeNode)
        Dim dirs As String()
        Dim dir As String

        Try
            ' FullPath joins the node texts, which is why the nodes hold only the last path
            ' segment. If this fails, dirs stays Nothing and the node has no children.
            dirs = System.IO.Directory.GetDirectories(node.FullPath.Replace("//", "/"))
        Catch
            ' Here, we catch any exceptions.
        End Try

        Dim newNode As TreeNode
        If Not dirs Is Nothing Then
            For Each dir In dirs
                newNode = node.Nodes.Add(StripPath(dir))
                newNode.Nodes.Add("dummy")
            Next
        End If
    End Sub

    Private Function GetAttributeString(ByVal fileName As String) As String
        Dim attributes As System.IO.FileAttributes
        attributes = System.IO.File.GetAttributes(fileName)

        System.Diagnostics.Debug.WriteLineIf(Not attributes = System.IO.FileAttributes.Normal, _
           fileName & ": " & CStr(attributes))

        Dim result As String
        ' Each flag is tested on its own, giving three characters; ReadOnly plus Hidden gives
        ' "RH-".
        If (attributes And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
            result = "R"
        Else
            result = "-"
        End If

        If (attributes And System.IO.FileAttributes.Hidden) = System.IO.FileAttributes.Hidden Then
            result &= "H"
        Else
            result &= "-"
        End If

        If (attributes And System.IO.FileAttributes.System) = System.IO.FileAttributes.System Then
            result &= "S"
        Else
            result &= "-"
        End If

        Return result
    End Function

    Private Function StripPath(ByVal path As String) As String
        Dim index As Integer

        index = path.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
        ' For "C:\Windows\notepad.exe" this gives "notepad.exe". With no separator, index is -1
        ' and the whole string is returned.
        Return path.Substring(index + 1)
    End Function
End Class
