' Stand-in for ExpTreeLib (Explorer-style folder tree): ExpTree is a TreeView over the local file system,
' CShItem one file or folder, SystemImageListManager a folder/file icon list. Only the members RenviFen calls.
Namespace ExpTreeLib

    Public Class CShItem
        Implements IComparable, IDisposable

        Public Const StrMyComputer As String = "My Computer"
        Private ReadOnly m_info As FileSystemInfo

        Private Sub New(info As FileSystemInfo)
            m_info = info
        End Sub

        ''' <summary>The item for an existing file or folder; Nothing when the path does not exist.</summary>
        Public Shared Function GetCShItem(path As String) As CShItem
            path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Directory.Exists(path) Then Return New CShItem(New DirectoryInfo(path))
            If File.Exists(path) Then Return New CShItem(New FileInfo(path))
            Return Nothing
        End Function

        Public ReadOnly Property Path As String
            Get
                Return m_info.FullName
            End Get
        End Property

        Public ReadOnly Property IsFolder As Boolean
            Get
                Return TypeOf m_info Is DirectoryInfo
            End Get
        End Property

        Public ReadOnly Property IsDisk As Boolean
            Get
                Return IsFolder AndAlso DirectCast(m_info, DirectoryInfo).Parent Is Nothing
            End Get
        End Property

        Public ReadOnly Property IsFileSystem As Boolean
            Get
                ' Every item here is a file or folder on disk, so this is always True, while in
                ' ExpTreeLib virtual shell items such as Control Panel give False.
                Return True
            End Get
        End Property

        Public ReadOnly Property DisplayName As String
            Get
                ' The shell's display names can hide known extensions and label drives by volume
                ' name, but here a drive root shows its full path and everything else its name on
                ' disk.
                Return If(IsDisk, m_info.FullName, m_info.Name)
            End Get
        End Property

        Public Function GetFileName() As String
            Return m_info.Name
        End Function

        ''' <summary>The name on disk, extension included.</summary>
        Public ReadOnly Property Name As String
            Get
                Return m_info.Name
            End Get
        End Property

        ''' <summary>The folder holding this item; Nothing for a root.</summary>
        Public ReadOnly Property Parent As CShItem
            Get
                Dim dir As DirectoryInfo = If(IsFolder, DirectCast(m_info, DirectoryInfo).Parent, DirectCast(m_info, FileInfo).Directory)
                Return If(dir Is Nothing, Nothing, New CShItem(dir))
            End Get
        End Property

        Public ReadOnly Property Length As Long
            Get
                Return If(IsFolder, 0, DirectCast(m_info, FileInfo).Length)
            End Get
        End Property

        ''' <summary>Explorer's fallback names: "File Folder", or the extension in capitals and " File".</summary>
        Public ReadOnly Property TypeName As String
            Get
                If IsFolder Then Return "File Folder"
                Dim ext As String = m_info.Extension.TrimStart("."c).ToUpperInvariant()
                Return If(ext = "", "File", ext & " File")
            End Get
        End Property

        Public ReadOnly Property LastWriteTime As DateTime
            Get
                Return m_info.LastWriteTime
            End Get
        End Property

        Public Function GetDirectories() As ArrayList
            Dim list As New ArrayList
            If IsFolder Then
                For Each d As DirectoryInfo In DirectCast(m_info, DirectoryInfo).GetDirectories()
                    list.Add(New CShItem(d))
                Next
            End If
            Return list
        End Function

        Public Function GetFiles() As ArrayList
            Dim list As New ArrayList
            If IsFolder Then
                For Each f As FileInfo In DirectCast(m_info, DirectoryInfo).GetFiles()
                    list.Add(New CShItem(f))
                Next
            End If
            Return list
        End Function

        ''' <summary>Folders before files, then by name without regard to case.</summary>
        Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
            Dim other As CShItem = DirectCast(obj, CShItem)
            If IsFolder <> other.IsFolder Then Return If(IsFolder, -1, 1)
            Return String.Compare(DisplayName, other.DisplayName, StringComparison.CurrentCultureIgnoreCase)
        End Function

        ' The item holds no shell object, so there is nothing to release.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class SystemImageListManager
        Private Shared ReadOnly Lists(1) As ImageList

        ' Index 0 is a folder, index 1 a file.
        Private Shared Function GetList(large As Boolean) As ImageList
            Dim i As Integer = If(large, 1, 0)
            If Lists(i) Is Nothing Then
                Dim n As Integer = If(large, 32, 16)
                Dim il As New ImageList With {.ImageSize = New Size(n, n), .ColorDepth = ColorDepth.Depth32Bit}
                For Each folder As Boolean In {True, False}
                    Dim bmp As New Bitmap(n, n)
                    Using g As Graphics = Graphics.FromImage(bmp)
                        If folder Then
                            Dim r As New Rectangle(1, n \ 4, n - 3, n * 5 \ 8)
                            g.FillRectangle(Brushes.Gold, r)
                            g.FillRectangle(Brushes.Gold, 1, n \ 8, n \ 3, n \ 8)
                            g.DrawRectangle(Pens.DarkGoldenrod, r)
                        Else
                            Dim r As New Rectangle(n \ 5, 1, n * 3 \ 5, n - 3)
                            g.FillRectangle(Brushes.White, r)
                            g.DrawRectangle(Pens.Gray, r)
                        End If
                    End Using
                    il.Images.Add(bmp)
                Next
                Lists(i) = il
            End If
            Return Lists(i)
        End Function

        ''' <summary>
        ''' This gives 0 for any folder and 1 for any file and ignores both flags, while ExpTreeLib
        ''' reads the system image list, where file types have their own icons and the flags select
        ''' open or selected variants.
        ''' </summary>
        Public Shared Function GetIconIndex(item As CShItem, getOpenIcon As Boolean, getSelectedIcon As Boolean) As Integer
            Return If(item.IsFolder, 0, 1)
        End Function

        ''' <summary>
        ''' forceReset is ignored here, and the list set is one of the two drawn by GetList rather
        ''' than the system image list.
        ''' </summary>
        Public Shared Sub SetListViewImageList(listView As ListView, forLargeIcons As Boolean, forceReset As Boolean)
            If forLargeIcons Then
                listView.LargeImageList = GetList(True)
            Else
                listView.SmallImageList = GetList(False)
            End If
        End Sub

        Friend Shared Sub SetTreeViewImageList(treeView As TreeView)
            treeView.ImageList = GetList(False)
        End Sub
    End Class

    Public Class ExpTree
        Inherits UserControl

        ''' <summary>
        ''' Only Desktop exists here, while ExpTreeLib's enumeration also names other special
        ''' folders to start from.
        ''' </summary>
        Public Enum StartDir
            Desktop
        End Enum

        Public Event ExpTreeNodeSelected(SelPath As String, Item As CShItem)

        Private WithEvents Tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}
        Private m_startDir As StartDir
        Private m_loaded As Boolean

        Public Sub New()
            SystemImageListManager.SetTreeViewImageList(Tree)
            Controls.Add(Tree)
        End Sub

        ' Folders are never renamed from the tree.
        Public Property AllowFolderRename As Boolean

        Public Property ShowRootLines As Boolean
            Get
                Return Tree.ShowRootLines
            End Get
            Set(value As Boolean)
                Tree.ShowRootLines = value
            End Set
        End Property

        ''' <summary>Desktop roots the tree at the user's desktop folder, or at the home folder when there is none.
        ''' Set before the control is loaded, it applies at load unless a RootItem was given by then.</summary>
        Public Property StartUpDirectory As StartDir
            Get
                Return m_startDir
            End Get
            Set(value As StartDir)
                m_startDir = value
                If m_loaded Then ShowStartDir()
            End Set
        End Property

        Private Sub ShowStartDir()
            ' ExpTreeLib's Desktop is the shell namespace root with My Computer and its drives
            ' under it, but here it is the desktop directory on disk, so ExpandANode returns False
            ' for folders outside it, such as other drives.
            Dim dir As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            If Not Directory.Exists(dir) Then dir = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
            RootItem = CShItem.GetCShItem(dir)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            m_loaded = Not DesignMode
            If m_loaded AndAlso Tree.Nodes.Count = 0 Then ShowStartDir()
        End Sub

        ''' <summary>Setting it shows that folder as the only root and selects it.</summary>
        Public Property RootItem As CShItem
            Get
                Return If(Tree.Nodes.Count = 0, Nothing, DirectCast(Tree.Nodes(0).Tag, CShItem))
            End Get
            Set(value As CShItem)
                Tree.Nodes.Clear()
                If value Is Nothing Then Return
                Dim root As TreeNode = NewNode(value)
                Tree.Nodes.Add(root)
                root.Expand()
                Tree.SelectedNode = root
            End Set
        End Property

        Public ReadOnly Property SelectedItem As CShItem
            Get
                Return If(Tree.SelectedNode Is Nothing, Nothing, DirectCast(Tree.SelectedNode.Tag, CShItem))
            End Get
        End Property

        ''' <summary>Opens the tree down to a folder under the root; False when it is not under the root.</summary>
        Public Function ExpandANode(newItem As CShItem, selectIt As Boolean) As Boolean
            If Tree.Nodes.Count = 0 OrElse newItem Is Nothing Then Return False
            Dim node As TreeNode = Tree.Nodes(0)
            Dim rootPath As String = DirectCast(node.Tag, CShItem).Path.TrimEnd(IO.Path.DirectorySeparatorChar)
            Dim target As String = newItem.Path.TrimEnd(IO.Path.DirectorySeparatorChar)
            If target <> rootPath AndAlso Not target.StartsWith(rootPath & IO.Path.DirectorySeparatorChar) Then Return False
            For Each part As String In target.Substring(rootPath.Length).Split({IO.Path.DirectorySeparatorChar}, StringSplitOptions.RemoveEmptyEntries)
                LoadChildren(node)
                node.Expand()
                Dim found As TreeNode = Nothing
                For Each child As TreeNode In node.Nodes
                    If DirectCast(child.Tag, CShItem).GetFileName() = part Then found = child
                Next
                If found Is Nothing Then Return False
                node = found
            Next
            node.Expand()
            If selectIt Then Tree.SelectedNode = node
            Return True
        End Function

        ''' <summary>Repaints after the tree's loaded folders are brought in line with the disk.</summary>
        Public Overrides Sub Refresh()
            For Each node As TreeNode In Tree.Nodes
                Resync(node)
            Next
            MyBase.Refresh()
        End Sub

        Private Sub Resync(node As TreeNode)
            If node.Tag Is Nothing OrElse Not Directory.Exists(DirectCast(node.Tag, CShItem).Path) Then Return
            If node.Nodes.Count = 1 AndAlso node.Nodes(0).Tag Is Nothing Then Return ' not loaded yet
            Dim dirs As ArrayList = DirectCast(node.Tag, CShItem).GetDirectories()
            dirs.Sort()
            Dim paths As New HashSet(Of String)(dirs.Cast(Of CShItem).Select(Function(d) d.Path))
            For i As Integer = node.Nodes.Count - 1 To 0 Step -1
                If Not paths.Contains(DirectCast(node.Nodes(i).Tag, CShItem).Path) Then node.Nodes.RemoveAt(i)
            Next
            Dim have As New HashSet(Of String)(node.Nodes.Cast(Of TreeNode).Select(Function(n) DirectCast(n.Tag, CShItem).Path))
            For i As Integer = 0 To dirs.Count - 1
                Dim d As CShItem = DirectCast(dirs(i), CShItem)
                If Not have.Contains(d.Path) Then node.Nodes.Insert(Math.Min(i, node.Nodes.Count), NewNode(d))
            Next
            For Each child As TreeNode In node.Nodes
                Resync(child)
            Next
        End Sub

        ' A folder node gets one empty placeholder child until it is first opened.
        Private Shared Function NewNode(item As CShItem) As TreeNode
            Dim node As New TreeNode(item.DisplayName, 0, 0) With {.Tag = item}
            Try
                If Directory.EnumerateDirectories(item.Path).Any() Then node.Nodes.Add(New TreeNode())
            Catch ex As UnauthorizedAccessException
            End Try
            Return node
        End Function

        Private Shared Sub LoadChildren(node As TreeNode)
            If Not (node.Nodes.Count = 1 AndAlso node.Nodes(0).Tag Is Nothing) Then Return
            node.Nodes.Clear()
            Dim dirs As ArrayList
            Try
                dirs = DirectCast(node.Tag, CShItem).GetDirectories()
            Catch ex As UnauthorizedAccessException
                Return
            End Try
            dirs.Sort()
            For Each d As CShItem In dirs
                node.Nodes.Add(NewNode(d))
            Next
        End Sub

        Private Sub Tree_BeforeExpand(sender As Object, e As TreeViewCancelEventArgs) Handles Tree.BeforeExpand
            LoadChildren(e.Node)
        End Sub

        Private Sub Tree_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles Tree.AfterSelect
            Dim item As CShItem = DirectCast(e.Node.Tag, CShItem)
            RaiseEvent ExpTreeNodeSelected(item.Path, item)
        End Sub

        ' The tree fills the control, so its clicks and keys are the control's own.
        Private Sub Tree_Click(sender As Object, e As EventArgs) Handles Tree.Click
            OnClick(e)
        End Sub

        Private Sub Tree_KeyDown(sender As Object, e As KeyEventArgs) Handles Tree.KeyDown
            OnKeyDown(e)
        End Sub
    End Class

End Namespace
