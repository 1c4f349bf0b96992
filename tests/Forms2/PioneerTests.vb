Imports System.IO

''' <summary>
''' Runs the folder browser form on a real temporary tree and checks the drive roots, that nodes are
''' not filled twice, and the file rows shown for the selected folder.
''' </summary>
Public Class PioneerTests

    <Fact>
    Public Sub TreeBrowsesFoldersOnceAndListsTheSelectedFolderFiles()
        ' The extra "inner" level gives the random folder a parent of its own, so the Finally
        ' block can delete that parent with everything below it.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "inner"))
        Try
            ' "deepest" is the only subfolder of inner, so after expanding, inner's node must hold
            ' exactly one child.
            folder.CreateSubdirectory("deepest")
            ' Every file gets this same write time, so each expected row ends with the same CStr
            ' text in the current culture.
            Dim written As New Date(2001, 2, 3, 4, 5, 6)
            For Each name In {"plain.txt", ".hidden", "readonly.txt"}
                File.WriteAllText(Path.Combine(folder.FullName, name), name)
                File.SetLastWriteTime(Path.Combine(folder.FullName, name), written)
            Next
            ' No Hidden attribute is set on ".hidden", so its expected "-H-" rests only on its
            ' leading dot.
            File.SetAttributes(Path.Combine(folder.FullName, "readonly.txt"), FileAttributes.ReadOnly)
            Using run As New FormRun(GetType(Pioneer.PioneerForm).Assembly)
                Dim tree = run.Find(Of TreeView)("tvwFolders")
                Dim node As TreeNode = Nothing
                Assert.Equal(Directory.GetLogicalDrives(), run.Value(Function() tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()))
                run.Do(Sub()
                           ' The root is the drive whose text begins the folder's full path.
                           node = tree.Nodes.Cast(Of TreeNode)().First(Function(n) folder.FullName.StartsWith(n.Text))
                           ' Each part of the path after the root is found among the children of
                           ' the node just expanded, and Single throws if a part is missing or
                           ' appears twice.
                           For Each part In folder.FullName.Substring(node.Text.Length).Split(Path.DirectorySeparatorChar)
                               node.Expand()
                               node = node.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = part)
                           Next
                           node.Expand()
                           node.Collapse()
                           node.Expand()
                           tree.SelectedNode = node
                       End Sub)
                Assert.Equal({"deepest"}, run.Value(Function() node.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()))
                ' Sorting the rows removes any dependence on the order in which the list view
                ' shows the files.
                Dim rows = run.Value(Function() run.Find(Of ListView)("lvwFiles").Items.Cast(Of ListViewItem)().
                    Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).OrderBy(Function(r) r).ToArray())
                Assert.Equal({".hidden|-H-|" & CStr(written), "plain.txt|---|" & CStr(written), "readonly.txt|R--|" & CStr(written)}, rows)
            End Using
        Finally
            folder.Parent.Delete(True)
        End Try
    End Sub
End Class
