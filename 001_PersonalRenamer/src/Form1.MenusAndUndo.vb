' Handles Form1's menu, toolbar, layout and directory-tree events, mostly passing work on to the
' form's rename, list and settings routines, and keeps an undo history of file operations. The
' history lives in My.Settings.UNDOLIST as one string: entries are joined by '?', and each entry
' is a type letter (R, C or M), the new path and the original path joined by '>'.
' SAVERENAMETOUNDOLIST puts new entries at the front and enables the undo controls. UNDOARENAME
' takes an entry out by index, reverses it on disk, logs it through logitem and reloads the source
' list. Several option controls re-run Populate_listbox2 when a setting it uses changes, and the
' tree's context commands act on the node that the right-click handler selects.
Imports System.IO




Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Misc"

    ''' <summary>
    ''' Asks for a target file and hands its path to saveallrenamesettings; the dialog itself asks
    ''' before overwriting an existing file, and nothing is saved when the dialog is cancelled.
    ''' </summary>
    Private Sub SaveCurrentSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCurrentSettingsToolStripMenuItem.Click
        SaveFileDialog1.Filter = "INI files (*.ini)|*.ini|Text files (*.txt)|*.txt|All files (*.*)|*.*"
        SaveFileDialog1.OverwritePrompt = True
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim strFileSave As String = SaveFileDialog1.FileName
            ' In VB a Nothing string compares equal to String.Empty, so both tests reject the same
            ' values; either way no empty path reaches the save routine.
            If strFileSave <> String.Empty And strFileSave <> Nothing Then
                saveallrenamesettings(strFileSave)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the chosen file's path, held as Object, to loadallrenamsettings; a cancelled dialog
    ''' loads nothing.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim strFileLoad As Object = OpenFileDialog1.FileName
            loadallrenamsettings(strFileLoad)
        End If

    End Sub

    ''' <summary>
    ''' Writes one log line to up to three places: the form's log list, the file named in
    ''' Textbox_logfilename, and Form2's monitor list only while ismonitoron() returns True.
    ''' UNDOARENAME reports each undo through here.
    ''' </summary>
    Sub logitem(ByVal stringtolog As String)
        Me.ListBox_log.Items.Add(stringtolog)
        logitemtofile(stringtolog, Me.Textbox_logfilename.Text)
        If ismonitoron() Then Form2.ListBox_monitorlog.Items.Add(stringtolog)
    End Sub

    ''' <summary>
    ''' Records one file operation as "type&gt;destination&gt;source" at the front of
    ''' My.Settings.UNDOLIST. The parameters are untyped and joined as text, so the type must be one
    ''' of the letters UNDOARENAME handles: R, C or M. When UNDOLIST is Nothing, nothing is recorded
    ''' and the undo controls are left as they are.
    ''' </summary>
    Sub SAVERENAMETOUNDOLIST(ByVal Typeofrename, ByVal sourcestring, ByVal destinationstring)
        If My.Settings.UNDOLIST IsNot Nothing Then
            Dim newUNDOLIST As String
            Dim UNDOLIST() As String
            ' Split on a non-Nothing string returns at least one element, even for an empty
            ' string, so the Count test holds; an empty stored list gives one empty piece, which
            ' is appended after the new entry and later skipped by UNDOARENAME.
            UNDOLIST = Split(My.Settings.UNDOLIST, "?")
            ' The new entry is put in front of the newest 20 others; an older copy of the same entry
            ' is dropped. For example, "R>b>a" plus a copy from c to d gives "C>d>c?R>b>a".
            If UNDOLIST.Count >= 1 Then
                newUNDOLIST = Typeofrename & ">" & destinationstring & ">" & sourcestring
                ' Where runs before Take, so a dropped duplicate does not use up one of the 20
                ' kept slots.
                For Each item In UNDOLIST.Where(Function(u) u <> Typeofrename & ">" & destinationstring & ">" & sourcestring).Take(20)
                    newUNDOLIST = newUNDOLIST & "?" & item
                Next
            Else
                newUNDOLIST = Typeofrename & ">" & destinationstring & ">" & sourcestring 'where source = the original file name
            End If
            My.Settings.UNDOLIST = newUNDOLIST
            ' Any recorded operation turns the undo button and menu on; UNDOARENAME turns them off
            ' again once the stored list is too short to hold an entry.
            Me.ButtonUndo.Enabled = True
            MenuUndo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reverses the entry at index number of the '?'-split list, where 0 is the most recent
    ''' operation because SAVERENAMETOUNDOLIST adds at the front. The index must exist: it is read
    ''' outside the Try, so an out-of-range number raises an error to the caller. The entry is taken
    ''' out of the stored list before the disk change is tried, so a failed undo, or a cancelled
    ''' copy undo, still drops it.
    ''' </summary>
    Sub UNDOARENAME(ByVal number As Integer) ' - number represents the item in the list that will be undone
        'R = rename
        'C = copy
        'M = move
        If My.Settings.UNDOLIST <> String.Empty Then
            Dim newUndolist As String = String.Empty
            Dim splititem() As String
            Dim UNDOLIST() As String

            UNDOLIST = Split(My.Settings.UNDOLIST, "?")
            Dim str As String = UNDOLIST(number)
            splititem = Split(UNDOLIST(number), ">")
            ' Rebuilds the list without every entry equal to the chosen one and without empty
            ' pieces, keeping the order. For example, "C>d>c?R>b>a" with number 0 leaves "R>b>a".
            For Each item In UNDOLIST
                If str <> item And item <> String.Empty Then
                    If newUndolist <> String.Empty Then
                        newUndolist = newUndolist & "?" & item
                    Else
                        newUndolist = item
                    End If
                End If
            Next
            My.Settings.UNDOLIST = newUndolist
            ' Only copies ask first, because undoing one deletes files; the prompt is skipped when
            ' IMANEXPERT is True. Cancel exits at once, so the list is not reloaded and the undo
            ' controls are not updated.
            If splititem(0) = "C" And My.Settings.IMANEXPERT = False Then
                If MsgBox("The item you have selected to UNDO is a COPY" & vbCr & "In this situation the copy will be deleted from your computer", MsgBoxStyle.OkCancel, "Confirm Delete") = MsgBoxResult.Cancel Then Exit Sub
            End If

            Try
                Select Case splititem(0) 'Where [0]=type of rename, [1]=new file path, [2]=original file path
                    Case "R" 'items if this was a RENAME action
                        ' RenameFile and RenameDirectory take only a new name, not a path, so
                        ' GetName strips the folder from the original path and the item is renamed
                        ' where it is. For "R>C:\x\new.txt>C:\x\old.txt", new.txt in C:\x becomes
                        ' old.txt.
                        If My.Computer.FileSystem.DirectoryExists(splititem(1)) Then My.Computer.FileSystem.RenameDirectory(splititem(1), My.Computer.FileSystem.GetName(splititem(2))) Else My.Computer.FileSystem.RenameFile(splititem(1), My.Computer.FileSystem.GetName(splititem(2))) 'change the file name back to original name
                        logitem("UNDO a Rename: [" & splititem(1) & "]  -  [" & My.Computer.FileSystem.GetName(splititem(2)) & "] Renamed")
                    Case "C" 'items if this was a COPY action
                        ' A copied folder is removed together with everything inside it, and a
                        ' copied file is deleted; the original at splititem(2) is not touched.
                        If My.Computer.FileSystem.DirectoryExists(splititem(1)) Then My.Computer.FileSystem.DeleteDirectory(splititem(1), FileIO.DeleteDirectoryOption.DeleteAllContents) Else My.Computer.FileSystem.DeleteFile(splititem(1)) 'delete the copied file with the new name since the copy is a duplicate file of the original
                        logitem("UNDO a Copy: [" & splititem(1) & "] Deleted")
                    Case "M" 'items if this was a MOVE action
                        ' Unlike a rename, a move goes back to the full original path, folder
                        ' included.
                        If My.Computer.FileSystem.DirectoryExists(splititem(1)) Then My.Computer.FileSystem.MoveDirectory(splititem(1), splititem(2)) Else My.Computer.FileSystem.MoveFile(splititem(1), splititem(2)) 'move the file back to the original location
                        logitem("UNDO a Move: [" & splititem(1) & "]  -  [" & splititem(2) & "] Moved")
                End Select
            Catch ex As Exception
                ' Disk errors are shown to the user and not rethrown; by this point the entry is
                ' already gone from the history.
                MsgBox("Sorry, Personal Renamer was unable to Undo - " & ex.Message)
            End Try


            ' Reloads the source list so it shows names and locations as they are after the undo.
            Populate_listbox1()
        Else 'this is when the undolist is nothing, either because it was all clear or undone completely
            MsgBox("Nothing was found to undo.")
            ButtonUndo.Enabled = False
            MenuUndo.Enabled = False
        End If
        ' A string shorter than 4 characters cannot hold an entry with a type letter, two '>'
        ' separators and a path, so the undo controls are switched off; this check runs after
        ' either branch above.
        If Len(My.Settings.UNDOLIST) < 4 Then
            ButtonUndo.Enabled = False
            MenuUndo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Flips showtips and keeps the menu item's check mark in step with the setting.
    ''' </summary>
    Private Sub ShowTipsOnStartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTipsOnStartToolStripMenuItem.Click
        If My.Settings.showtips = True Then
            My.Settings.showtips = False
            ShowTipsOnStartToolStripMenuItem.Checked = False
        Else
            My.Settings.showtips = True
            ShowTipsOnStartToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub tooltipgo()

    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub HelpToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem2.Click
        Helpform.Show()
    End Sub

    ''' <summary>
    ''' The Boolean passed to QuickRename picks the scope: True for all items, False for the
    ''' selected ones, as the handlers below also use it.
    ''' </summary>
    Private Sub buttonquickrenameselected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        QuickRename(False)
    End Sub

    Private Sub buttonquickrenameall_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        QuickRename(True)
    End Sub

    Private Sub buttonstartrename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonstartrename.Click
        Start_Rename_Process()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Populate_listbox2()
    End Sub

    Private Sub QuickRenameAllItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickRenameAllItemsToolStripMenuItem.Click
        QuickRename(True)
    End Sub

    ''' <summary>
    ''' Runs QuickRename with whichever default is checked in the drop-down. When neither is
    ''' checked, all files becomes the saved default and the rename runs on all items.
    ''' </summary>
    Private Sub buttonquickrename_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonquickrename.ButtonClick
        If AllFilesToolStripMenuItem.Checked = True Then
            QuickRename(True)
        ElseIf SelectedFilesToolStripMenuItem.Checked = True Then
            QuickRename(False)
        Else
            MsgBox("No default quickrename action has been assigned.")
            My.Settings.quickrenameallfilesdefault = True
            AllFilesToolStripMenuItem.Checked = True
            My.Settings.quickrenameselectedfilesdefault = False
            QuickRename(True)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the two quick-rename defaults exclusive: clicking a checked entry unchecks it and
    ''' checks the other, clicking an unchecked one checks it and unchecks the other, so exactly one
    ''' is checked afterwards and the settings match the check marks.
    ''' </summary>
    Private Sub SelectedFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedFilesToolStripMenuItem.Click
        If SelectedFilesToolStripMenuItem.Checked = True Then
            My.Settings.quickrenameselectedfilesdefault = False
            SelectedFilesToolStripMenuItem.Checked = False
            My.Settings.quickrenameallfilesdefault = True
            AllFilesToolStripMenuItem.Checked = True
        Else
            My.Settings.quickrenameselectedfilesdefault = True
            SelectedFilesToolStripMenuItem.Checked = True
            My.Settings.quickrenameallfilesdefault = False
            AllFilesToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror image of SelectedFilesToolStripMenuItem_Click, keeping the same two settings and
    ''' check marks in step.
    ''' </summary>
    Private Sub AllFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllFilesToolStripMenuItem.Click
        If AllFilesToolStripMenuItem.Checked = True Then
            My.Settings.quickrenameallfilesdefault = False
            AllFilesToolStripMenuItem.Checked = False
            My.Settings.quickrenameselectedfilesdefault = True
            SelectedFilesToolStripMenuItem.Checked = True
        Else
            My.Settings.quickrenameallfilesdefault = True
            AllFilesToolStripMenuItem.Checked = True
            My.Settings.quickrenameselectedfilesdefault = False
            SelectedFilesToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub TestRenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestRenameToolStripMenuItem.Click
        Populate_listbox2()
    End Sub

    ''' <summary>
    ''' Stretches the source folder box to the strip's width less the wildcard box, the folder-up
    ''' button and a margin of 12; Form1_SizeChanged uses the same formula with a margin of 24.
    ''' </summary>
    Private Sub MenuStrip3_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuStrip3.SizeChanged
        ComboBox_Source_Dir.Size = New Size(MenuStrip3.Size.Width - ComboBox_SourceDir_Wildcard.Size.Width - button_sourcedirup.Width - 12, ComboBox_Source_Dir.Size.Height)
    End Sub

    ''' <summary>
    ''' Same width rule as MenuStrip4_SizeChanged: the destination box takes ToolStrip6's width less
    ''' 60, and also less the copy/move button's width while that button is visible.
    ''' </summary>
    Private Sub MenuStrip4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuStrip4.MouseEnter
        If buttoncopyormove.Visible = True Then
            ComboBox_Destination_dir.Size = New Size(ToolStrip6.Size.Width - buttoncopyormove.Width - 60, ComboBox_Destination_dir.Size.Height)
        Else
            ComboBox_Destination_dir.Size = New Size(ToolStrip6.Size.Width - 60, ComboBox_Destination_dir.Size.Height)
        End If
    End Sub

    ''' <summary>
    ''' Also handles the destination box's TextUpdate and the copy/move button's VisibleChanged, so
    ''' the box is resized whenever the button appears or disappears.
    ''' </summary>
    Private Sub MenuStrip4_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuStrip4.SizeChanged, ComboBox_Destination_dir.TextUpdate, buttoncopyormove.VisibleChanged
        If buttoncopyormove.Visible = True Then
            ComboBox_Destination_dir.Size = New Size(ToolStrip6.Size.Width - buttoncopyormove.Width - 60, ComboBox_Destination_dir.Size.Height)
        Else
            ComboBox_Destination_dir.Size = New Size(ToolStrip6.Size.Width - 60, ComboBox_Destination_dir.Size.Height)
        End If
    End Sub

    ''' <summary>
    ''' Moving the splitter changes both strips' widths, so both folder boxes are resized with the
    ''' same formulas as the single-strip handlers.
    ''' </summary>
    Private Sub SplitContainer2_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer2.SplitterMoved
        ComboBox_Source_Dir.Size = New Size(MenuStrip3.Size.Width - ComboBox_SourceDir_Wildcard.Size.Width - button_sourcedirup.Width - 12, ComboBox_Source_Dir.Size.Height)
        If buttoncopyormove.Visible = True Then
            ComboBox_Destination_dir.Size = New Size((ToolStrip6.Size.Width - buttoncopyormove.Width - 60), ComboBox_Destination_dir.Size.Height)
        Else
            ComboBox_Destination_dir.Size = New Size(ToolStrip6.Size.Width - 60, ComboBox_Destination_dir.Size.Height)
        End If
    End Sub

    Private Sub TreeView1_NodeMouseHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseHoverEventArgs) Handles TreeView1.NodeMouseHover
        treeviewstatusupdate(e.Node)
    End Sub

    ''' <summary>
    ''' Clears and hides the info panel that treeviewstatusupdate fills on hover; TreeView1_Leave
    ''' does the same when focus leaves the tree.
    ''' </summary>
    Private Sub TreeView1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView1.MouseLeave
        TextBox_treeviewinfo.Clear()
        Panel_bottomtreeview.Visible = False
    End Sub

    Private Sub buttoncollapsetreeview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttoncollapsetreeview.Click
        TreeView1.CollapseAll()
    End Sub

    Private Sub SetFolderAsSourceDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFolderAsSourceDirectoryToolStripMenuItem.Click
        treeview1setsourcedir()
    End Sub

#End Region


#Region "FileAttributeChanges"

    ''' <summary>
    ''' Updates the source-attribute button's state, then refreshes the Populate_listbox2 list, the
    ''' same refresh the test-rename commands run.
    ''' </summary>
    Private Sub CheckBox_filecreateddate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_filecreateddate.CheckedChanged
        disable_enable_sourceattributebutton()
        Populate_listbox2()
    End Sub

    Private Sub CheckBox_filemodifieddate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_filemodifieddate.CheckedChanged
        disable_enable_sourceattributebutton()
        Populate_listbox2()
    End Sub

    ''' <summary>
    ''' A new date only matters while its checkbox is on, so the list is refreshed just then.
    ''' </summary>
    Private Sub DateTimePicker_filecreated_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker_filecreated.ValueChanged
        If CheckBox_filecreateddate.Checked = True Then Populate_listbox2()
    End Sub

    Private Sub DateTimePicker_filemodified_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker_filemodified.ValueChanged
        If CheckBox_filemodifieddate.Checked = True Then Populate_listbox2()
    End Sub

    ''' <summary>
    ''' Attribute checkboxes refresh the list only while applying attributes is switched on.
    ''' </summary>
    Private Sub CheckBox_fileattributereadonly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_fileattributereadonly.CheckedChanged
        If CheckBox_applyfileattributes.Checked Then Populate_listbox2()

    End Sub

    Private Sub CheckBox_fileattributehide_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_fileattributehide.CheckedChanged
        If CheckBox_applyfileattributes.Checked Then Populate_listbox2()
    End Sub

    Private Sub CheckBox_fileattributesystem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_fileattributesystem.CheckedChanged
        If CheckBox_applyfileattributes.Checked Then Populate_listbox2()
    End Sub

    ''' <summary>
    ''' Each trim amount is shared by two checkboxes, so the list is refreshed when either of them
    ''' is on.
    ''' </summary>
    Private Sub NumericUpDown_trimstart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown_trimstart.ValueChanged
        If Checkbox_filetrimleft.Checked = True Or Checkbox_filetrimleft2.Checked = True Then Populate_listbox2()
    End Sub

    Private Sub NumericUpDown_trimstart2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown_trimstart2.ValueChanged
        If Checkbox_filetrimright.Checked = True Or Checkbox_filetrimright2.Checked = True Then Populate_listbox2()
    End Sub

    ''' <summary>
    ''' Serves two buttons. Applies the attribute settings to every item in ListView1, building each
    ''' path by joining the source folder text and the item text directly, so the folder text must
    ''' end with a separator. Afterwards the source list is reloaded with usefilesinlistview1 set,
    ''' and ListView2 is emptied.
    ''' </summary>
    Private Sub button_applyfileattribues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_applyfileattribues.Click, Button_applyattributestosrcfiles.Click
        Dim item As Object
        If ListView1.Items.Count > 0 Or CheckBox_applyfileattributes.Checked = True Or CheckBox_filecreateddate.Checked = True Or CheckBox_filemodifieddate.Checked = True Then
            For Each item In ListView1.Items
                applyattributestofile(ComboBox_Source_Dir.Text & item.text)
            Next
            usefilesinlistview1 = True
            Populate_listbox1()
            ListView2.Items.Clear()
        End If
    End Sub


    ''' <summary>
    ''' Same steps and guard as button_applyfileattribues_Click, but the attributes are applied only
    ''' to the selected items of ListView1.
    ''' </summary>
    Private Sub ApplyAttributeSettingsToSourceFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyAttributeSettingsToSourceFilesToolStripMenuItem.Click
        Dim item As Object
        If ListView1.Items.Count > 0 Or CheckBox_applyfileattributes.Checked = True Or CheckBox_filecreateddate.Checked = True Or CheckBox_filemodifieddate.Checked = True Then
            For Each item In ListView1.SelectedItems
                applyattributestofile(ComboBox_Source_Dir.Text & item.text)
            Next
            usefilesinlistview1 = True
            Populate_listbox1()
            ListView2.Items.Clear()
        End If
    End Sub
#End Region


#Region "Other Various Toolstrip Buttons"

    Private Sub CollapseAllFoldersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseAllFoldersToolStripMenuItem.Click
        TreeView1.CollapseAll()
    End Sub

    Private Sub ListView1_ColumnReordered(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnReorderedEventArgs) Handles ListView1.ColumnReordered

    End Sub

    Private Sub ListView2_ColumnReordered(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnReorderedEventArgs) Handles ListView2.ColumnReordered

    End Sub

    ''' <summary>
    ''' Opens the settings form, brings it forward and shows its second tab (index 1).
    ''' </summary>
    Private Sub ColorsAndTransparencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form3.Show()
        Form3.Focus()
        Form3.TabControl1.SelectedIndex = 1

    End Sub

    Private Sub StartRenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartRenameToolStripMenuItem.Click

        Start_Rename_Process()
    End Sub

    Private Sub CloseDirectoryTreeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseDirectoryTreeToolStripMenuItem.Click
        hidetreeview()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Form3.Show()
        Form3.Focus()
    End Sub

    ''' <summary>
    ''' Recomputes both folder box widths as the strip handlers do, then fits the replace-characters
    ''' and replace-extensions lists, and their remove buttons, to 20 pixels less than their group
    ''' boxes' heights.
    ''' </summary>
    Private Sub Form1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ComboBox_Source_Dir.Size = New Size(MenuStrip3.Size.Width - ComboBox_SourceDir_Wildcard.Size.Width - button_sourcedirup.Width - 24, ComboBox_Source_Dir.Size.Height)
        If buttoncopyormove.Visible = True Then
            ComboBox_Destination_dir.Size = New Size((ToolStrip6.Size.Width - buttoncopyormove.Width - 60), ComboBox_Destination_dir.Size.Height)
        Else
            ComboBox_Destination_dir.Size = New Size(ToolStrip6.Size.Width - 60, ComboBox_Destination_dir.Size.Height)
        End If
        ListBox_Replacechars1.Height = (GroupBox_replacecharacters.Height - 20)
        Button_removereplacementchars.Height = ListBox_Replacechars1.Height
        ListBox_replacementextensions.Height = (GroupBox_replaceextension.Height - 20)
        Button_removereplacementextensions.Height = ListBox_replacementextensions.Height
    End Sub

#End Region


#Region "Directory Treeview Right Mouse Commands"

    Private Sub CreateNewFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewFolderToolStripMenuItem.Click
        Dim foldername As String
        Dim newfolderpath As Object


        'add new subfolder here
        Dim curnode As TreeNode = TreeView1.SelectedNode
        ' The selected node's Tag holds its folder path; no selection, or a node without a Tag,
        ' gets the error alert instead.
        If curnode IsNot Nothing AndAlso Not curnode.Tag = Nothing Then
            curnode.Expand()
            ' InputBox returns an empty string on Cancel as well as on empty input, so both end in
            ' the cancel branch.
            foldername = InputBox("Please enter folder name", "Create New Folder")
            If foldername <> String.Empty Then
                ' Backslashes and slashes are removed so the name cannot reach into other folders;
                ' "a\b" becomes folder "ab" under the node. The new node shows the name as typed,
                ' but its Tag holds the cleaned path.
                newfolderpath = (curnode.Tag & "\" & Replace(Replace(foldername, "\", ""), "/", ""))
                If My.Computer.FileSystem.DirectoryExists(newfolderpath) = False Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(newfolderpath)
                        ' Tag gets the full path so the tree's create and delete commands can act
                        ' on the new node later.
                        curnode.Nodes.Add(foldername).Tag = newfolderpath
                        curnode.Expand()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Else
                    MsgBox("This folder already exists:" & vbCr & (Replace(Replace(foldername, "\", ""), "/", "")))
                End If
            Else
                If My.Settings.IMANEXPERT = False Then MsgBox("Create New Folder canceled")
            End If
        Else
            Alert("Selection Error.", "NO folder selection found.")
        End If

    End Sub

    ''' <summary>
    ''' Right-click selects the node under the pointer so the create and delete commands, which read
    ''' SelectedNode, act on that node; clicking empty space leaves no node selected.
    ''' </summary>
    Private Sub TreeView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Get the node under the mouse cursor.
            TreeView1.SelectedNode = TreeView1.GetNodeAt(e.Location)
        End If

    End Sub

    Private Sub TreeView1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView1.Leave
        TextBox_treeviewinfo.Clear()
        Panel_bottomtreeview.Visible = False
    End Sub

    Private Sub DeleteThisFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteThisFolderToolStripMenuItem.Click
        Dim curnode As TreeNode = TreeView1.SelectedNode
        Dim childnode As TreeNode
        Dim msg As String
        ' Deletes the selected node's folder with all its contents after confirmation, then takes
        ' the node out of the tree.
        If curnode IsNot Nothing AndAlso Not curnode.Tag = Nothing Then  'checks to see if a node is selected
            Dim somePath As String = curnode.Tag
            Dim dirInfo As DirectoryInfo
            dirInfo = My.Computer.FileSystem.GetDirectoryInfo(somePath)


            msg = "Are you sure you want to delete the directory:  " & dirInfo.Name & vbCr & "This can not be undone!"
            ' GetDirectories and GetFiles list only the folder's direct children, so nested items
            ' are not counted in the warning.
            If dirInfo.GetDirectories.Count > 0 Then
                msg = msg & vbCr & dirInfo.GetDirectories.Count.ToString & " Subfolder(s) will also be deleted."
            End If
            If dirInfo.GetFiles.Count > 0 Then
                msg = msg & vbCr & dirInfo.GetFiles.Count.ToString & " File(s) in this folder will also be deleted."
            End If
            ' Expert mode needs only Yes; otherwise the user must type a reply containing DELETE.
            If My.Settings.IMANEXPERT = True Then
                If MsgBox(msg, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Try
                        ' A copy of the collection is walked, as removing changes the collection itself.
                        For Each childnode In curnode.Nodes.Cast(Of TreeNode).ToArray()
                            childnode.Remove()
                        Next
                        ' Children leave the tree first, then the folder and everything in it is
                        ' deleted from disk, and only after that is the node itself removed.
                        My.Computer.FileSystem.DeleteDirectory(somePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        curnode.Remove()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            Else
                msg = msg & vbCr & "Type DELETE to continue."
                ' UCase plus the Like pattern accepts any reply containing DELETE in any case,
                ' such as "delete it"; Cancel returns an empty string and deletes nothing.
                If UCase(InputBox(msg, "Confirm Folder Delete!")) Like "*DELETE*" Then
                    Try
                        ' A copy of the collection is walked, as removing changes the collection itself.
                        For Each childnode In curnode.Nodes.Cast(Of TreeNode).ToArray()
                            childnode.Remove()
                        Next
                        My.Computer.FileSystem.DeleteDirectory(somePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        curnode.Remove()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub

#End Region



End Class
