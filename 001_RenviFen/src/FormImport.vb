' Lets the user browse shell folders through ExpTree1, lists the chosen folder's subfolders and
' files in Lv1, and loads their icons on a worker thread. The shared Event1 is reset before the
' icon loader starts and set when it ends, and each new node selection waits on it, so the list is
' not rebuilt while the loader still walks it. The dump menu item and button pass the selected
' item's CShItem tag to ImportToPC. ImportToPC expands folders in the tree; a file that
' VerificaFile classes as 1 is checked, copied into the working folder and handed to
' MDIParent1.SaveDataToMySQL.
Imports System.Threading
Imports System.IO
Imports ExpTreeLib
Public Class FormImport
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Equal to DateTime.MinValue; an item whose LastWriteTime matches it gets an empty date column
    ''' instead of that placeholder date.
    ''' </summary>
    Dim testTime As New DateTime(1, 1, 1, 0, 0, 0)
    ''' <summary>
    ''' Shared, so all instances use one event; it starts signalled, so the first node selection
    ''' does not block.
    ''' </summary>
    Private Shared Event1 As New ManualResetEvent(True)
    ''' <summary>
    ''' Items the icon loader works through, taken on the UI thread before it starts.
    ''' </summary>
    Private loaderItems As ArrayList


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ToolStripStatusLabel6.Text = ""
    End Sub

    Private Sub ExitToolStripButton_Click(sender As Object, e As EventArgs) Handles ExitToolStripButton.Click

        ' Elimino la finestra
        MDIParent1.RefreshExplorer()
        Me.Close()

    End Sub

    Private Sub AfterNodeSelect(ByVal pathName As String, ByVal CSI As CShItem) Handles ExpTree1.ExpTreeNodeSelected

        Dim DirList As New ArrayList
        Dim FileList As New ArrayList

        ' For My Computer only directories are read, so FileList stays empty and just the drives
        ' and folders are shown.
        If CSI.DisplayName.Equals(CShItem.StrMyComputer) Then
            DirList = CSI.GetDirectories()
        Else
            DirList = CSI.GetDirectories()
            FileList = CSI.GetFiles()
        End If

        'Aspetta se il Loader sta lavorando
        Event1.WaitOne()

        Dim length As Integer = DirList.Count + FileList.Count
        If length > 0 Then
            ' Sorts the arraylists before assigning them to the DirList list
            DirList.Sort()
            FileList.Sort()
            ' Directories come first and files after, each group sorted on its own.
            Dim list As ArrayList = New ArrayList(length)
            list.AddRange(DirList)
            list.AddRange(FileList)
            Lv1.BeginUpdate()
            Lv1.Items.Clear()
            Lv1.Refresh()
            ' Can't call SetWindowTheme, surprisingly, unless the ListView has a controlStyle of Large Icon (really weird)
            Lv1.View = View.LargeIcon
            Lv1.View = View.Details
            Dim item As CShItem
            For Each item In list
                ' Don't bother loading up the icon yet
                Dim lvi As ListViewItem = New ListViewItem(item.DisplayName)
                With lvi
                    ' If file size > 1 kb then in kb units else in bytes

                    If Not item.IsDisk And item.IsFileSystem And Not item.IsFolder Then
                        ' Example: 2048 bytes gives 2048 / 1024 = 2, shown as "2 KB"; exactly 1024
                        ' fails the strict test and shows as "1024 Bytes".
                        If item.Length > 1024 Then
                            .SubItems.Add(Format(item.Length / 1024, "#,### KB"))
                        Else
                            .SubItems.Add(Format(item.Length, "##0 Bytes"))
                        End If

                    Else
                        .SubItems.Add("")
                    End If

                    ' file type
                    .SubItems.Add(item.TypeName)

                    ' file last modified datetime

                    If item.IsDisk Then
                        .SubItems.Add("")
                    Else
                        If item.LastWriteTime = testTime Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(CStr(item.LastWriteTime))
                        End If

                    End If

                    ' The CShItem kept here is what the icon loader, the click handler and
                    ' ImportToPC read back.
                    .Tag = item
                End With
                Lv1.Items.Add(lvi)
            Next item
            Lv1.EndUpdate()

            ' Now do icons
            LoadLV1Images()

        Else

            ' No loader is started on this path, so Event1 stays set for the next selection.
            Lv1.Items.Clear()

        End If

    End Sub

    Private Sub LoadLV1Images()
        ' The worker runs in STA apartment state.
        Dim ts As New ThreadStart(AddressOf DoLoadLv)
        Dim t As New Thread(ts)
        t.ApartmentState = ApartmentState.STA
        'Segnalo che il Loader sta formattando per il Thread principale
        Event1.Reset()
        ' The snapshot is taken on the UI thread, so the worker never enumerates Lv1.Items itself.
        loaderItems = New ArrayList(Lv1.Items)
        t.Start()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: for each item it asks for the system image list index and posts
    ''' the ImageIndex change back to the UI thread.
    ''' </summary>
    Private Sub DoLoadLv()
        Control.CheckForIllegalCrossThreadCalls = False

        Try
            Dim item As ListViewItem
            For Each item In loaderItems
                Dim index As Integer = SystemImageListManager.GetIconIndex(CType(item.Tag,  _
                                                                CShItem), False, False)
                ' The loop variable is declared outside the loop, so each lambda captures this
                ' fresh local to get its own item.
                Dim target As ListViewItem = item
                ' BeginInvoke raises InvalidOperationException once the list view's handle is
                ' gone; the catch ends the loop, and Finally still releases waiting selections.
                Lv1.BeginInvoke(New MethodInvoker(Sub() target.ImageIndex = index))
            Next item
        Catch ex As InvalidOperationException
            ' The list view is gone; nothing left to update.
        Finally
            'Segnalo che il Loader ha terminato
            Event1.Set()
        End Try

    End Sub

    Private Sub FormImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = StringaTesto(569)
        TSM_Dump.Text = StringaTesto(4)
        TSB_Dump.Text = StringaTesto(4)

        SystemImageListManager.SetListViewImageList(Lv1, False, False)
        SystemImageListManager.SetListViewImageList(Lv1, True, False)
        ' Lv1 is given a ListViewColumnSorter as its item sorter.
        lvwColumnSorter = New ListViewColumnSorter()
        Me.Lv1.ListViewItemSorter = lvwColumnSorter
        Me.Lv1.View = View.Details

    End Sub

    ''' <summary>
    ''' Handles the TSM_Dump menu item despite its name; with no selection it does nothing,
    ''' otherwise the first selected item is imported.
    ''' </summary>
    Private Sub Lv1_Click(sender As Object, e As EventArgs) Handles TSM_Dump.Click
        If Lv1.SelectedItems.Count = 0 Then Exit Sub
        ImportToPC(Lv1.SelectedItems(0).Tag)

    End Sub

    Private Sub Lv1_Click_1(sender As Object, e As EventArgs) Handles Lv1.Click

        Dim Lv1_selectedItem As CShItem
        Try
            ' With nothing selected, SelectedItems(0) throws and the click is ignored.
            Lv1_selectedItem = CType(Lv1.SelectedItems(0).Tag, CShItem)
        Catch ex As Exception
            Exit Sub
        End Try
        If Lv1_selectedItem.IsFolder Then
            ExpTree1.ExpandANode(Lv1_selectedItem, True)
        End If

    End Sub

    Private Sub ImportToPC(ByVal Lv1_selectedItem As Object)
        Dim selectedItem As CShItem
        Try
            ' A tag that cannot be cast to CShItem ends the import silently.
            selectedItem = CType(Lv1_selectedItem, CShItem)
        Catch ex As Exception
            Exit Sub
        End Try
        If selectedItem.IsFolder Then
            ExpTree1.ExpandANode(selectedItem, True)
        Else
            Try
                Dim PathTabellaDati As String
                TipoFile = MDIParent1.VerificaFile(selectedItem.Path)
                csiPathFile = selectedItem.Path
                csiNameFile = selectedItem.GetFileName()
                'Pongo il path e il filename nella BarraStato
                ToolStripStatusLabel6.Text = csiPathFile
                'Pongo il path e il filename nella BarraStato di MDIParent1
                MDIParent1.TSSL_filePath.Text = csiPathFile
                ' Only type 1 does any work; type 10 and other values fall through with nothing
                ' done.
                Select Case TipoFile

                    Case 10   ' un archivio zippato di files RenviFen

                    Case 1  ' una tabella dati di RenviFen
                        ' A file that fails the integrity check is reported and neither copied nor
                        ' saved.
                        If ControlloIntegritaFile(selectedItem.Path) = False Then
                            Dim messaggio As String = String.Format("{0} {1}", selectedItem.Path, StringaTesto(3261))
                            MessageBox.Show(messaggio, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        CorreggoErroreIntestazioneTabellaDati(selectedItem.Path)
                        ' The parent folder's name becomes the subfolder inside CartellaDiLavoro,
                        ' created if missing; the copy overwrites an existing file.
                        PathTabellaDati = selectedItem.Parent.Name

                        If Directory.Exists(CartellaDiLavoro & "\" & PathTabellaDati) = False Then Directory.CreateDirectory(CartellaDiLavoro & "\" & PathTabellaDati)
                        File.Copy(csiPathFile, CartellaDiLavoro & "\" & PathTabellaDati & "\" & csiNameFile, True)

                        ' Spaces and dots become underscores after trimming: parent "My data.v1"
                        ' and name "tab 1.txt" give "data_My_data_v1_tab_1_txt".
                        Name_DataFileDB = String.Format("data_{0}_{1}", selectedItem.Parent.Name.Trim.Replace(" ", "_").Replace(".", "_"), selectedItem.Name.Trim.Replace(" ", "_").Replace(".", "_"))
                        MDIParent1.SaveDataToMySQL(Name_DataFileDB, csiPathFile, False)


                End Select

            Catch ex As Exception
                ' Any failure while copying or saving is shown in a message box, not passed on to
                ' the caller.
                MsgBox(ex.Message, , "Error in starting application")
            End Try

        End If

    End Sub

    Private Sub TSB_Dump_Click(sender As Object, e As EventArgs) Handles TSB_Dump.Click
        If Lv1.SelectedItems.Count = 0 Then Exit Sub
        ImportToPC(Lv1.SelectedItems(0).Tag)
    End Sub

    Private Sub FormImport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' TopMost is cleared once the form has been shown.
        Me.TopMost = False
    End Sub
End Class
