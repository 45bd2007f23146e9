' Wires the main form's source list (ListView1), destination preview (ListView2), folder tree and
' directory/wildcard combo boxes to the routines that fill and trim them. A user action usually
' changes one list, refreshes that list's status text and enabled commands, and then rebuilds the
' list with Populate_listbox1 or Populate_listbox2. Each ListView2 row is treated as matching the
' ListView1 row at the same index, so removing preview rows also removes source rows, and the
' preview is rebuilt afterwards. Shared state lives in My.Settings (FILEMODE,
' showdestinationpanel, TREEVIEWON, ERRORCOLOR, LOGFILERENAMES), in the usefilesinlistview1 flag
' and in ImageListfiles1, whose images are keyed by each item's ImageKey.
Imports System.Collections.ObjectModel
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows either the total count or the selected count, with singular or plural wording (for
    ''' example "1 File." or "3 Files selected."). It disables the selection-dependent commands when
    ''' nothing is selected and enables them otherwise. The counts are held as Object, so the
    ''' comparisons and concatenations are late-bound on the boxed integers.
    ''' </summary>
    Private Sub listview1statusupdate()
        Dim selected As Object = Me.ListView1.SelectedIndices.Count
        Dim itemsfound As Object = Me.ListView1.Items.Count
        If Not selected > 0 Then
            If itemsfound = 1 Then
                Listview1status.Text = itemsfound & " File."
            Else
                Listview1status.Text = itemsfound & " Files."
            End If
            Me.RemoveSelectedItemsToolStripMenuItem.Enabled = False
            Me.QuickRenameToolStripMenuItem.Enabled = False
            Me.DeleteSelectedFilesFromMyComputerToolStripMenuItem.Enabled = False
            Me.KeepSelectedFilesRemoveAllOthersToolStripMenuItem.Enabled = False
            Me.RemoveSelectedItemsToolStripMenuItem.Enabled = False
            Me.Buttonremoveitemsfromlistview1.Enabled = False
            disable_enable_sourceattributebutton()
            Me.AdvancedSourceFileOptionsToolStripMenuItem.Enabled = False
        Else
            If selected = 1 Then
                Listview1status.Text = selected & " File selected."
            Else
                Listview1status.Text = selected & " Files selected."
            End If
            Me.RemoveSelectedItemsToolStripMenuItem.Enabled = True
            ' Quick rename is enabled only while its text box isn't showing the error color, so a
            ' selection alone doesn't turn it on.
            If Not Me.textboxquickrename.BackColor = My.Settings.ERRORCOLOR Then Me.QuickRenameToolStripMenuItem.Enabled = True

            Me.DeleteSelectedFilesFromMyComputerToolStripMenuItem.Enabled = True
            Me.KeepSelectedFilesRemoveAllOthersToolStripMenuItem.Enabled = True
            Me.RemoveSelectedItemsToolStripMenuItem.Enabled = True
            Me.Buttonremoveitemsfromlistview1.Enabled = True
            Me.AdvancedSourceFileOptionsToolStripMenuItem.Enabled = True
            disable_enable_sourceattributebutton()
        End If
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the source list, using "Item" wording and toggling only the
    ''' three commands that act on the destination list.
    ''' </summary>
    Private Sub listview2statusupdate()
        Dim selected As Object = Me.ListView2.SelectedIndices.Count
        Dim itemsfound As Object = Me.ListView2.Items.Count
        If Not selected > 0 Then
            If itemsfound = 1 Then
                Listview2status.Text = itemsfound & " Item."
            Else
                Listview2status.Text = itemsfound & " Items."
            End If
            Me.RemoveSelectedFilesToolStripMenuItem.Enabled = False
            Me.KeepSelectedFilesremoveAllOthersToolStripMenuItem1.Enabled = False
            Me.Buttonremoveitemsfromlistview2.Enabled = False
        Else
            If selected = 1 Then
                Listview2status.Text = selected & " Item selected."
            Else
                Listview2status.Text = selected & " Items selected."
            End If
            Me.RemoveSelectedFilesToolStripMenuItem.Enabled = True
            Me.KeepSelectedFilesremoveAllOthersToolStripMenuItem1.Enabled = True
            Me.Buttonremoveitemsfromlistview2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' With True it removes the selected items; with False it keeps them and removes every other
    ''' item. Nothing happens when no item is selected, so "keep selected" with an empty selection
    ''' leaves the list intact.
    ''' </summary>
    Public Sub removelistbox1selecteditems(ByVal selected As Boolean)
        If Me.ListView1.SelectedItems.Count > 0 Then
            If selected Then
                For Each file As ListViewItem In Me.ListView1.SelectedItems
                    file.Remove()
                    ' In view index 2 each item's image is also dropped from ImageListfiles1. The
                    ' removed item still carries its ImageKey, so the key can be read after
                    ' Remove.
                    If Me.comboboxlistviewtype.SelectedIndex = 2 Then Me.ImageListfiles1.Images.RemoveByKey(file.ImageKey)
                Next
            Else
                For Each file As ListViewItem In Me.ListView1.Items
                    If file.Selected = False Then
                        file.Remove()
                        If Me.comboboxlistviewtype.SelectedIndex = 2 Then Me.ImageListfiles1.Images.RemoveByKey(file.ImageKey)
                    End If
                Next
            End If
            listview1statusupdate()
        End If
    End Sub
    ''' <summary>
    ''' Removes destination rows and, with each one, the source row at the same index. This relies
    ''' on both lists staying in step, row for row. For example, selecting preview row 3 removes
    ''' source row 3 and then preview row 3.
    ''' </summary>
    Public Sub removelistbox2selecteditems(ByVal selected As Boolean)
        If Me.ListView2.SelectedItems.Count > 0 Then
            If selected Then
                For Each file As ListViewItem In Me.ListView2.SelectedItems
                    If Me.comboboxlistviewtype.SelectedIndex = 2 Then Me.ImageListfiles1.Images.RemoveByKey(file.ImageKey)
                    ' IndexOf has to run before file.Remove(), because once the item is removed it
                    ' is no longer in ListView2.Items and its position can't be looked up.
                    Me.ListView1.Items(Me.ListView2.Items.IndexOf(file)).Remove()

                    file.Remove()
                Next
            Else
                For Each file As ListViewItem In Me.ListView2.Items
                    If file.Selected = False Then
                        If Me.comboboxlistviewtype.SelectedIndex = 2 Then Me.ImageListfiles1.Images.RemoveByKey(file.ImageKey)
                        Me.ListView1.Items(Me.ListView2.Items.IndexOf(file)).Remove()

                        file.Remove()
                    End If
                Next
            End If

            ' Refreshes the source list's status, since source rows were removed as well.
            listview1statusupdate()
        End If
    End Sub

    Private Sub Button_browselogfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_browselogfile.Click
        setlogfilename()
    End Sub

    Private Sub buttonclosetreeview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonclosetreeview.Click
        hidetreeview()
    End Sub

    ''' <summary>
    ''' The TREEVIEWON setting decides which way the menu item toggles the tree.
    ''' </summary>
    Private Sub ShowDirectoryTreeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDirectoryTreeToolStripMenuItem.Click
        If My.Settings.TREEVIEWON Then
            hidetreeview()
        Else
            showtreeview()
        End If
    End Sub

    ''' <summary>
    ''' A node's Tag holds its folder path. A node without one produces an alert instead of opening
    ''' a folder.
    ''' </summary>
    Private Sub ExploreCurrentSelectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExploreCurrentSelectionToolStripMenuItem.Click
        Dim current As System.Windows.Forms.TreeNode = Me.TreeView1.SelectedNode
        If Not current.Tag = Nothing Then
            Open_Explorer(current.Tag)
        Else
            Alert("Selection Error.", "Sorry NO Item Selection found.")
        End If
    End Sub

    Private Sub buttonopentreeview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonopentreeview.Click
        showtreeview()
    End Sub

    ''' <summary>
    ''' Fills a node only on its first expansion, while it still holds the single placeholder child.
    ''' Later expansions find real children and leave them alone.
    ''' </summary>
    Private Sub TreeView1_BeforeExpand(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView1.BeforeExpand
        ' Is the one child we set up in AddAllFolders the "Loading..." one?
        If e.Node.Nodes.Count = 1 AndAlso e.Node.Nodes(0).Text = "Loading..." Then
            e.Node.Nodes.Clear()
            ' Add all the real child nodes now to ensure that there are 
            ' nodes to expand, so they will be expandable.
            AddAllFolders(e.Node, CStr(e.Node.Tag))
        End If
    End Sub

    ''' <summary>
    ''' Pops the context menu up 60 pixels to the right of the pointer, then refreshes the info
    ''' panel for the node just selected.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Me.AutoContextMenuStrip.Show()
        Me.AutoContextMenuStrip.SetBounds(MousePosition.X + 60, MousePosition.Y, Me.AutoContextMenuStrip.Width, Me.AutoContextMenuStrip.Height)
        treeviewstatusupdate(e.Node)
    End Sub

    ''' <summary>
    ''' Lists the node's folder twice, once for subfolders and once for files, each in its own Try
    ''' so one failing lookup doesn't stop the other. A lookup that fails leaves its collection
    ''' Nothing. The third block then stops at the first Count it reads from that collection, and
    ''' its empty Catch leaves the panel as it was.
    ''' </summary>
    Private Sub treeviewstatusupdate(ByVal nodeforinfo As System.Windows.Forms.TreeNode)
        Me.TextBox_treeviewinfo.Clear()
        If Not nodeforinfo.Tag = Nothing Then
            Dim nodepath As String = nodeforinfo.Tag
            Dim folders As ReadOnlyCollection(Of String) = Nothing
            Dim files As ReadOnlyCollection(Of String) = Nothing

            Try
                folders = My.Computer.FileSystem.GetDirectories(nodepath)
            Catch ex As Exception
            End Try
            Try
                files = My.Computer.FileSystem.GetFiles(nodepath)
                If files.Count > 0 Then
                    Me.treeviewstatuslabel.Text = files.Count & " Files found"
                Else
                    Me.treeviewstatuslabel.Text = "0 Files found"
                End If
            Catch ex As Exception
                ' The label tells why, rather than keeping the last folder's count.
                Me.treeviewstatuslabel.Text = ex.Message
            End Try

            ' The text box was cleared on entry, so it ends up with a folder line, a file line,
            ' both, or nothing.
            Try
                If folders.Count > 0 Then
                    Dim foldernames As String = ""
                    Dim curdir As DirectoryInfo
                    ' Only the first four names are shown, each followed by ", ", and the line
                    ' always ends with "....". For example, subfolders a and b give "Folders: a,
                    ' b, ....".
                    For Each item As String In folders.Take(4)
                        curdir = My.Computer.FileSystem.GetDirectoryInfo(item)
                        foldernames = foldernames & curdir.Name & ", "
                    Next
                    Me.TextBox_treeviewinfo.Text = "Folders: " & foldernames & "...."
                End If
                If files.Count > 0 Then
                    Dim filenames As String = ""
                    Dim curfile As FileInfo
                    For Each item As String In files.Take(4)
                        curfile = My.Computer.FileSystem.GetFileInfo(item)
                        filenames = filenames & curfile.Name & ", "
                    Next
                    ' The Like test checks whether a folder line was written, so the file line
                    ' goes under it on a new line; otherwise the file line starts the box.
                    If Me.TextBox_treeviewinfo.Text Like "Folders: *" Then
                        Me.TextBox_treeviewinfo.Text = Me.TextBox_treeviewinfo.Text & vbNewLine & "Files: " & filenames & "...."
                    Else
                        Me.TextBox_treeviewinfo.Text = Me.TextBox_treeviewinfo.Text & "Files: " & filenames & "...."
                    End If
                End If
                ' The panel is sized to four status-strip heights when there is anything to show,
                ' and hidden with the box cleared when the folder is empty.
                If folders.Count > 0 Or files.Count > 0 Then
                    Me.Panel_bottomtreeview.Visible = True
                    Me.Panel_bottomtreeview.Height = Me.treeviewstatusStrip.Height * 4
                Else
                    Me.TextBox_treeviewinfo.Clear()
                    Me.Panel_bottomtreeview.Visible = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the toolbar button, the menu toolbar button and the menu item alike.
    ''' </summary>
    Private Sub ToolStripButtonselectsourcedir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonselectsourcedir.Click, MenuToolStripButtonselectsourcedir.Click, SelectSourceDirectoryToolStripMenuItem.Click
        setsourcedir()
    End Sub

    Private Sub ToolStripselectdestinationdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonselectdestinationdir.Click, MenuToolStripButtonselectdestinationdir.Click, ChangeDestinationDirectoryToolStripMenuItem.Click
        setdestinationdir()
    End Sub

    ''' <summary>
    ''' Removing source items rebuilds the preview only when the destination panel is shown.
    ''' </summary>
    Private Sub Buttonremoveitemsfromlistview1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonremoveitemsfromlistview1.Click, RemoveSelectedItemsToolStripMenuItem.Click
        If Me.ListView1.SelectedIndices.Count > 0 Then
            removelistbox1selecteditems(True)
            If My.Settings.showdestinationpanel = True Then Populate_listbox2()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the plain remove, this always rebuilds the preview, whatever the panel setting.
    ''' </summary>
    Private Sub KeepSelectedFilesRemoveAllOthersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeepSelectedFilesRemoveAllOthersToolStripMenuItem.Click
        removelistbox1selecteditems(False)
        Populate_listbox2()
    End Sub

    ''' <summary>
    ''' Destination removal also removes the matching source rows, so the preview is rebuilt from
    ''' what remains.
    ''' </summary>
    Private Sub Buttonremoveitemsfromlistview2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonremoveitemsfromlistview2.Click, RemoveSelectedFilesToolStripMenuItem.Click
        If Me.ListView2.SelectedIndices.Count > 0 Then
            removelistbox2selecteditems(True)
            Populate_listbox2()
        End If
    End Sub

    Private Sub KeepSelectedFilesremoveAllOthersToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeepSelectedFilesremoveAllOthersToolStripMenuItem1.Click
        removelistbox2selecteditems(False)
        Populate_listbox2()
    End Sub

    ''' <summary>
    ''' The wildcard history is reloaded every time the list opens.
    ''' </summary>
    Private Sub ComboBox_SourceDir_Wildcard_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_SourceDir_Wildcard.DropDown
        filter_history_load()
    End Sub

    ''' <summary>
    ''' Pressing Enter applies a typed wildcard by reloading the source list, just as picking an
    ''' entry does.
    ''' </summary>
    Private Sub ComboBox_SourceDir_Wildcard_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_SourceDir_Wildcard.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Populate_listbox1()
        End If
    End Sub

    Private Sub ComboBox_SourceDir_Wildcard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_SourceDir_Wildcard.SelectedIndexChanged
        Populate_listbox1()
    End Sub

    ''' <summary>
    ''' In FILEMODE a file is renamed, otherwise a folder. The source combo text and the names are
    ''' joined by plain concatenation, so that text has to end with a path separator for the paths
    ''' to be valid. A target that already exists, or a rename that throws, cancels the edit, so the
    ''' item keeps its old text.
    ''' </summary>
    Private Sub ListView1_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles ListView1.AfterLabelEdit
        ' e.Label is Nothing when the edit ends without a change (under Mono it is the unchanged
        ' text). VB's = treats Nothing as an empty string, so the first two tests are the same, and
        ' only a non-empty, changed name gets through.
        If (Not e.Label = Nothing Or Not e.Label = String.Empty) And Not e.Label = sender.Items(e.Item).Text Then
            If My.Settings.FILEMODE Then
                If Not My.Computer.FileSystem.FileExists(Me.ComboBox_Source_Dir.Text & e.Label) Then
                    Try
                        ' RenameFile takes only the new name, not a full path, so e.Label is
                        ' passed alone while the old name is given with its folder.
                        My.Computer.FileSystem.RenameFile(Me.ComboBox_Source_Dir.Text & sender.focuseditem.text, e.Label)
                        ' The undo entry is written only after RenameFile returns, so a failed
                        ' rename leaves none behind. It records the old and new full paths.
                        SAVERENAMETOUNDOLIST("R", Me.ComboBox_Source_Dir.Text & sender.focuseditem.text, Me.ComboBox_Source_Dir.Text & e.Label)
                        If My.Settings.LOGFILERENAMES Then logitem("Manual Rename: [" & Me.ComboBox_Source_Dir.Text & sender.focuseditem.text & "] to [" & Me.ComboBox_Source_Dir.Text & e.Label)
                    Catch ex As Exception
                        e.CancelEdit = True
                        MsgBox(ex.Message)
                    End Try
                Else
                    e.CancelEdit = True
                    MsgBox("File """ & e.Label & """ Already Exists")
                End If
            Else
                If Not My.Computer.FileSystem.DirectoryExists(Me.ComboBox_Source_Dir.Text & e.Label) Then
                    Try
                        ' Folder renames are logged but get no undo entry.
                        My.Computer.FileSystem.RenameDirectory(Me.ComboBox_Source_Dir.Text & sender.focuseditem.text, e.Label)
                        If My.Settings.LOGFILERENAMES Then logitem("Manual Rename: [" & Me.ComboBox_Source_Dir.Text & sender.focuseditem.text & "] to [" & Me.ComboBox_Source_Dir.Text & e.Label)
                    Catch ex As Exception
                        e.CancelEdit = True
                        MsgBox(ex.Message)
                    End Try
                Else
                    e.CancelEdit = True
                    MsgBox("Folder """ & e.Label & """ Already Exists")
                End If
            End If
        Else
            e.CancelEdit = True
        End If

        ' The list item takes the new name only after a successful rename. The preview is then
        ' rebuilt if the panel is shown and already has items.
        If e.CancelEdit = False Then
            sender.focuseditem.text = e.Label
            If My.Settings.showdestinationpanel And ListView2.Items.Count > 0 Then Populate_listbox2()
        End If
    End Sub

    ''' <summary>
    ''' Marks the source combo with the error color when its text isn't an existing folder. Opening
    ''' the dropdown resets the color, so it reflects the latest choice.
    ''' </summary>
    Private Sub ComboBox_Source_Dir_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Source_Dir.DropDownClosed
        If My.Computer.FileSystem.DirectoryExists(Me.ComboBox_Source_Dir.Text) Then
            Me.ComboBox_Source_Dir.BackColor = Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        Else
            Me.ComboBox_Source_Dir.BackColor = My.Settings.ERRORCOLOR
        End If
    End Sub

    Private Sub ComboBox_Source_Dir_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_Source_Dir.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Populate_listbox1()
        End If
    End Sub

    Private Sub ComboBox_Source_Dir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Source_Dir.SelectedIndexChanged
        Populate_listbox1()
    End Sub

    ''' <summary>
    ''' Reloads the cached locations every time the list opens and clears any error color.
    ''' </summary>
    Private Sub ComboBox_Source_Dir_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Source_Dir.DropDown
        Source_dir_cache_locations_load()
        Me.ComboBox_Source_Dir.BackColor = Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
    End Sub

    ''' <summary>
    ''' Does the same for the destination combo: it reloads cached locations and clears the error
    ''' color.
    ''' </summary>
    Private Sub ComboBox_Destination_dir_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Destination_dir.DropDown
        Destination_dir_cache_locations_load()
        Me.ComboBox_Destination_dir.BackColor = Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
    End Sub

    ''' <summary>
    ''' Enter applies a typed destination folder by rebuilding the preview.
    ''' </summary>
    Private Sub ComboBox_Destination_dir_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_Destination_dir.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Populate_listbox2()
        End If
    End Sub

    Private Sub ComboBox_Destination_dir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Destination_dir.SelectedIndexChanged
        Populate_listbox2()
    End Sub

    ''' <summary>
    ''' The combo index is assigned straight to View, so the entries must follow the View enum order
    ''' (0 LargeIcon, 1 Details, 2 SmallIcon, 3 List, 4 Tile). Only indexes 0 and 1 change the size
    ''' label and the detail buttons; other indexes leave them as they were.
    ''' </summary>
    Private Sub comboboxlistviewtype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboboxlistviewtype.SelectedIndexChanged
        Me.ListView1.View = Me.comboboxlistviewtype.SelectedIndex
        Me.ListView2.View = Me.comboboxlistviewtype.SelectedIndex
        If Me.comboboxlistviewtype.SelectedIndex = 0 Then
            Me.LabelImagesize1.Enabled = True
            Me.buttonviewdetailoptions1.Enabled = False
            Me.buttonviewdetailoptions2.Enabled = False
        ElseIf Me.comboboxlistviewtype.SelectedIndex = 1 Then
            Me.LabelImagesize1.Enabled = False
            Me.buttonviewdetailoptions1.Enabled = True
            Me.buttonviewdetailoptions2.Enabled = True
        End If

        ' Both branches rebuild the source list. usefilesinlistview1 is set first only when more
        ' than one item is listed.
        If Me.ListView1.Items.Count > 1 Then
            usefilesinlistview1 = True
            Populate_listbox1()
        Else
            Populate_listbox1()
        End If
    End Sub

    ''' <summary>
    ''' Saves settings before closing so that changes made in this session persist.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        My.Settings.Save()
        GC.Collect()
        Me.Close()
    End Sub

    Private Sub SetCurrentSelectionAsSourceFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetCurrentSelectionAsSourceFolderToolStripMenuItem.Click
        treeview1setsourcedir()
    End Sub

    Private Sub SetCurrentSelectionAsDestinationFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetCurrentSelectionAsDestinationFolderToolStripMenuItem.Click
        treeview1setdestinationdir()
    End Sub

    Private Sub buttontreeview1setsourcefolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        treeview1setsourcedir()
    End Sub

    ''' <summary>
    ''' Accepts the selected node only when its path is non-empty and exists on disk, then reloads
    ''' the source list from it.
    ''' </summary>
    Public Sub treeview1setsourcedir()
        If Not Me.TreeView1.SelectedNode Is Nothing Then
            Dim toset As String = Me.TreeView1.SelectedNode.Tag.ToString
            If Not toset = String.Empty And My.Computer.FileSystem.DirectoryExists(toset) Then
                Me.ComboBox_Source_Dir.Text = Me.TreeView1.SelectedNode.Tag.ToString
                Populate_listbox1()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the source setter, this doesn't check that the folder exists. Instead it requires the
    ''' node text to be non-empty before it takes the Tag path.
    ''' </summary>
    Public Sub treeview1setdestinationdir()
        If Not Me.TreeView1.SelectedNode Is Nothing Then
            If Not Me.TreeView1.SelectedNode.Text = Nothing Then
                Dim toset As String = Me.TreeView1.SelectedNode.Tag.ToString
                If Not toset = String.Empty Then
                    Me.ComboBox_Destination_dir.Text = Me.TreeView1.SelectedNode.Tag.ToString
                    Populate_listbox2()
                End If
            End If
        End If
    End Sub

    Private Sub buttontreeview1setdestinationfolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        treeview1setdestinationdir()
    End Sub

    Private Sub StatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabel.Click
    End Sub

    ''' <summary>
    ''' Parses text of the form "WxH": "64x48" splits into "64" and "48", which are converted
    ''' late-bound to Width 64 and Height 48. The result is saved as the file image size. The list
    ''' is rebuilt only in view index 0, the only view where the size label is enabled.
    ''' </summary>
    Private Sub combobox_fileimagesize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combobox_fileimagesize.SelectedIndexChanged
        Dim widthheight As Size
        Dim splitter As Object = Split(Me.combobox_fileimagesize.Text, "x")
        widthheight.Width = splitter(0)
        widthheight.Height = splitter(1)
        My.Settings.fileimagesize = widthheight
        If Me.comboboxlistviewtype.SelectedIndex = 0 Then
            If Me.ListView1.Items.Count > 1 Then
                usefilesinlistview1 = True
                Populate_listbox1()
            Else
                Populate_listbox1()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving the list refreshes its status text and commands.
    ''' </summary>
    Private Sub ListView1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Leave
        listview1statusupdate()
    End Sub

    Private Sub ListView2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.Leave
        listview2statusupdate()
    End Sub

    ''' <summary>
    ''' A selection change in the preview updates its counts and commands at once.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        listview2statusupdate()
    End Sub

    ''' <summary>
    ''' The button's own text holds the mode: any text starting with "Copy" switches it to "Move
    ''' to:", and anything else switches it back to "Copy to:".
    ''' </summary>
    Private Sub buttoncopyormove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttoncopyormove.Click
        If Me.buttoncopyormove.Text Like "Copy*" Then
            Me.buttoncopyormove.Text = "Move to:"
        Else
            Me.buttoncopyormove.Text = "Copy to:"
        End If
    End Sub
End Class
