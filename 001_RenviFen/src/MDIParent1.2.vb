' Fills the icons of the Lv1 list view from a background thread and handles menu and toolbar
' commands for exiting, showing or hiding bars, and arranging MDI child windows. LoadLV1Images
' copies the current items, clears Event1 and starts DoLoadLv. DoLoadLv looks up each item's
' system icon index from its Tag and passes it back to the UI thread, then sets Event1 again.
Imports System.Threading

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts signaled. It is cleared while an icon-loading thread runs and set when that thread
    ''' finishes. Being Shared, it is one flag for every instance of the form.
    ''' </summary>
    Private Shared Event1 As New Threading.ManualResetEvent(True)
    Private loaderItems As ArrayList
    Private Sub LoadLV1Images()
        Dim i As ThreadStart = New ThreadStart(AddressOf DoLoadLv)
        Dim t As Thread = New Thread(i)
        t.SetApartmentState(ApartmentState.STA)
        Event1.Reset()
        ' Copying the items gives the worker thread a fixed list to walk, even if Lv1.Items
        ' changes during the load.
        loaderItems = New ArrayList(Lv1.Items)
        t.Start()
    End Sub
    Private Sub DoLoadLv()
        Control.CheckForIllegalCrossThreadCalls = False
        For Each li As ListViewItem In loaderItems
            Dim idx As Integer = ExpTreeLib.SystemImageListManager.GetIconIndex(li.Tag, False, False)
            ' Once the form has a window handle, the index is applied on the UI thread through
            ' BeginInvoke. Before that, it is assigned directly.
            If Me.IsHandleCreated Then Me.BeginInvoke(New Action(Of ListViewItem, Integer)(AddressOf SetLv1ImageIndex), li, idx) Else li.ImageIndex = idx
        Next
        Event1.Set()
    End Sub
    Private Sub SetLv1ImageIndex(ByVal li As ListViewItem, ByVal idx As Integer)
        li.ImageIndex = idx
    End Sub
    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Application.Exit closes every open form, not just this window.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, TSB_Exit.Click

        Application.Exit()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip1.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' LayoutMdi moves only this form's MDI child windows.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

End Class
