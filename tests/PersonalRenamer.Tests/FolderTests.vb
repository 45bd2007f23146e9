Imports System.Reflection

''' <summary>Answers the next modal input box or file dialog from a timer while it is shown.</summary>
Module Dialogs

    ''' <summary>
    ''' The box is found by its title, and the timer disposes itself on the first match, so exactly
    ''' one input box is answered.
    ''' </summary>
    Sub AnswerInputBox(ByVal title As String, ByVal text As String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = title).ToArray()
                                   t.Dispose()
                                   box.Controls.OfType(Of TextBox)().First().Text = text
                                   box.DialogResult = DialogResult.OK
                               Next
                           End Sub
        ' The timer starts only after its handler is attached, before the caller opens the modal
        ' box.
        t.Start()
    End Sub

    Sub AnswerFileDialog(ByVal dialog As FileDialog, ByVal filename As String)
        Dim t As New Timer With {.Interval = 200}
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        AddHandler t.Tick, Sub()
                               Dim ok As Button = GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog)
                               ' FindForm is Nothing until the dialog's form exists and is not
                               ' visible until it is shown, so earlier ticks just return.
                               If ok Is Nothing OrElse ok.FindForm() Is Nothing OrElse Not ok.FindForm().Visible Then Exit Sub
                               ' Disposed before clicking, so the same name is never typed into a
                               ' later dialog.
                               t.Dispose()
                               CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = filename
                               ok.PerformClick()
                           End Sub
        t.Start()
    End Sub

    Function Names(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>
    ''' Runs the handler named after the box plus '_KeyPress' with a carriage return, as pressing
    ''' Enter in the box would.
    ''' </summary>
    Sub Enter(ByVal form As Form1, ByVal box As ToolStripComboBox, ByVal text As String)
        box.Text = text
        Run(form, box.Name & "_KeyPress", box, New KeyPressEventArgs(ControlChars.Cr))
    End Sub

End Module

Public Class FolderTests

    <Fact>
    Public Sub TypedFoldersAreListedAndTheUpButtonsGoToTheParent()
        Dim folder As String = TempFolder("a.txt", "b.jpg")
        ' A subfolder holding its own file makes the change of folder visible in the list.
        Directory.CreateDirectory(folder & "sub")
        File.WriteAllText(folder & "sub/c.txt", "c")
        Dim form As Form1 = OpenMain()
        ' Entered without a trailing '/'; the box is expected to show it with one added.
        Enter(form, form.ComboBox_Source_Dir, folder & "sub")
        Dim sub1 As String = form.ComboBox_Source_Dir.Text, listed1 As String() = Names(form.ListView1)
        ' Up lists the parent's two files; the 'sub' folder is not expected among the list items.
        Run(form, "button_sourcedirup_Click", Nothing, EventArgs.Empty)
        Dim up As String = form.ComboBox_Source_Dir.Text, listed2 As String() = Names(form.ListView1)
        Enter(form, form.ComboBox_Destination_dir, folder & "sub/")
        Run(form, "button_destinationdirup_Click", Nothing, EventArgs.Empty)
        Dim destup As String = form.ComboBox_Destination_dir.Text
        CloseMain(form)
        Assert.Equal(folder & "sub/", sub1)
        Assert.Equal(New String() {"c.txt"}, listed1)
        Assert.Equal(folder, up)
        Assert.Equal(New String() {"a.txt", "b.jpg"}, listed2)
        ' Only the destination comparison trims slashes, because the destination box may or may
        ' not keep a trailing one.
        Assert.Equal(folder.TrimEnd("/"c), destup.TrimEnd("/"c))
    End Sub

    <Fact>
    Public Sub HistoriesKeepNewestFirstWithoutRepeatsShowDirHLLinesAndCanBePicked()
        Dim f1 As String = TempFolder("1.txt"), f2 As String = TempFolder("2.txt"), f3 As String = TempFolder("3.txt", "3.jpg")
        Dim form As Form1 = OpenMain()
        ' DirHL set to 2 limits the source history that the dropdown shows to two folders.
        Personal_Renamer.My.MySettings.Default.DirHL = 2
        Enter(form, form.ComboBox_Source_Dir, f1)
        Enter(form, form.ComboBox_Source_Dir, f3)
        Enter(form, form.ComboBox_Source_Dir, f2)
        ' f3 is entered twice but must appear only once in the history.
        Enter(form, form.ComboBox_Source_Dir, f3)
        ' *.jpg narrows the f3 listing to 3.jpg.
        Enter(form, form.ComboBox_SourceDir_Wildcard, "*.jpg")
        Dim filtered As String() = Names(form.ListView1)
        Enter(form, form.ComboBox_SourceDir_Wildcard, "*.txt")
        Run(form, "ComboBox_Source_Dir_DropDown", Nothing, EventArgs.Empty)
        Run(form, "ComboBox_SourceDir_Wildcard_DropDown", Nothing, EventArgs.Empty)
        Dim history As String() = form.ComboBox_Source_Dir.Items.Cast(Of String).ToArray()
        Dim filters As String() = form.ComboBox_SourceDir_Wildcard.Items.Cast(Of String).ToArray()
        ' Index 0 is f2, so picking it must reload the list with 2.txt.
        form.ComboBox_Source_Dir.SelectedIndex = 0
        Dim picked As String() = Names(form.ListView1)
        CloseMain(form)
        Assert.Equal(New String() {"3.jpg"}, filtered)
        Assert.Equal(New String() {f2, f3}, history)
        Assert.Equal(New String() {"*.txt", "*.jpg"}, filters)
        ' The saved filter history is a single '?'-separated string that still ends in *.*,
        ' although the dropdown shows only the two typed filters.
        Assert.Equal("*.txt?*.jpg?*.*", Personal_Renamer.My.MySettings.Default.FILTERHISTORY)
        Assert.Equal(New String() {"2.txt"}, picked)
    End Sub

    <Fact>
    Public Sub HiddenItemsAreListedOnlyWhenShowHiddenIsOn()
        ' The dot-prefixed file and folder are the items expected to stay out of the listings
        ' until showhiddenitems is on.
        Dim folder As String = TempFolder("a.txt", ".b.txt")
        Directory.CreateDirectory(folder & "sub")
        Directory.CreateDirectory(folder & ".hid")
        Dim form As Form1 = OpenMain()
        Enter(form, form.ComboBox_Source_Dir, folder)
        Dim shown1 As String() = Names(form.ListView1)
        ' A node tagged with the folder path and carrying a 'Loading...' child; expanding it is
        ' expected to replace that child with the real subfolders.
        Dim node As TreeNode = form.TreeView1.Nodes.Add("x")
        node.Tag = folder
        node.Nodes.Add("Loading...")
        node.Expand()
        Dim tree1 As String() = node.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
        Personal_Renamer.My.MySettings.Default.showhiddenitems = True
        ' The setting is changed directly, so the list and the tree are refreshed by hand to pick
        ' it up.
        Run(form, "buttonrefreshsourcefiles_Click", Nothing, EventArgs.Empty)
        Dim shown2 As String() = Names(form.ListView1)
        node.Nodes.Clear()
        ' The node is already expanded, so AddAllFolders is called directly on the cleared node
        ' instead of expanding it again.
        Run(form, "AddAllFolders", node, folder)
        Dim tree2 As String() = node.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(n) n).ToArray()
        CloseMain(form)
        Assert.Equal(New String() {"a.txt"}, shown1)
        Assert.Equal(New String() {"sub"}, tree1)
        Assert.Equal(New String() {".b.txt", "a.txt"}, shown2)
        Assert.Equal(New String() {".hid", "sub"}, tree2)
    End Sub

    <Fact>
    Public Sub TreeSetsSourceAndDestinationCreatesDeletesCollapsesAndRefreshes()
        Dim folder As String = TempFolder("a.txt")
        Directory.CreateDirectory(folder & "old/inner")
        Dim form As Form1 = OpenMain()
        Dim node As TreeNode = form.TreeView1.Nodes.Add("x")
        ' The tag has no trailing '/', yet the source box is expected to show the folder with one.
        node.Tag = folder.TrimEnd("/"c)
        node.Nodes.Add("Loading...")
        form.TreeView1.SelectedNode = node
        ' The answer is armed first, because the handler blocks in its modal input box until the
        ' timer fills it.
        AnswerInputBox("Create New Folder", "new")
        Run(form, "CreateNewFolderToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim created As Boolean = Directory.Exists(folder & "new")
        Dim children As String() = node.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(n) n).ToArray()
        Run(form, "SetCurrentSelectionAsSourceFolderToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Run(form, "SetCurrentSelectionAsDestinationFolderToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim source As String = form.ComboBox_Source_Dir.Text, dest As String = form.ComboBox_Destination_dir.Text
        Dim listed As String() = Names(form.ListView1)
        Dim old As TreeNode = node.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "old")
        ' old is expanded and selected, so the delete acts on a node whose children are loaded.
        old.Expand()
        form.TreeView1.SelectedNode = old
        ' The delete asks for the word 'delete' under this title, and the folder goes together
        ' with its inner subfolder.
        AnswerInputBox("Confirm Folder Delete!", "delete")
        Run(form, "DeleteThisFolderToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim deleted As Boolean = Not Directory.Exists(folder & "old") And Not node.Nodes.Contains(old)
        Run(form, "buttoncollapsetreeview_Click", Nothing, EventArgs.Empty)
        Dim collapsed As Boolean = Not node.IsExpanded
        Run(form, "RefreshToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        ' Refresh rebuilds the roots: the hand-made node is gone and new root nodes are present.
        Dim refreshed As Boolean = Not form.TreeView1.Nodes.Contains(node) And form.TreeView1.Nodes.Count > 0
        CloseMain(form)
        Assert.True(created)
        Assert.Equal(New String() {"new", "old"}, children)
        Assert.Equal(folder, source)
        Assert.Equal(folder.TrimEnd("/"c), dest.TrimEnd("/"c))
        Assert.Equal(New String() {"a.txt"}, listed)
        Assert.True(deleted)
        Assert.True(collapsed)
        Assert.True(refreshed)
        ' None of these steps may show a message.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ViewTypeImageSizeColumnsAndRowRemovalFollowTheUser()
        Dim folder As String = TempFolder("a.txt", "b.txt", "c.txt", "d.txt")
        Dim form As Form1 = OpenMain()
        ' As on a first start: no saved settings; the first save is then read back.
        For Each saved As String In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).Where(Function(f) f.Contains("PersonalRenamer.Tests"))
            File.Delete(saved)
        Next
        ' Reload drops any settings already held in memory, so defaults apply until something is
        ' saved.
        Personal_Renamer.My.MySettings.Default.Reload()
        Enter(form, form.ComboBox_Source_Dir, folder)
        Personal_Renamer.My.MySettings.Default.Reload()
        form.comboboxlistviewtype.SelectedIndex = 0
        ' Index 1 is 128 × 128, and that size is also written to the fileimagesize setting.
        form.combobox_fileimagesize.SelectedIndex = 1
        Dim view As View = form.ListView1.View, imagesize As Drawing.Size = form.ImageListfiles1.ImageSize
        ' One image for each of the four listed files.
        Dim images As Integer = form.ImageListfiles1.Images.Count
        form.comboboxlistviewtype.SelectedIndex = 1
        ' Each run toggles the Size column, to width 0 and unchecked, then back.
        Run(form, "SizeToolStripMenuItem_Click", form.SizeToolStripMenuItem, EventArgs.Empty)
        Dim sizehidden As Boolean = form.ListView1.Columns(1).Width = 0 And Not form.SizeToolStripMenuItem.Checked
        Run(form, "SizeToolStripMenuItem_Click", form.SizeToolStripMenuItem, EventArgs.Empty)
        Dim sizeshown As Boolean = form.ListView1.Columns(1).Width > 0 And form.SizeToolStripMenuItem.Checked
        ' with every column hidden, a column can still be shown again
        For Each column As ToolStripMenuItem In form.buttonviewdetailoptions1.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(c) c.Checked).ToArray()
            column.PerformClick()
        Next
        Run(form, "SizeToolStripMenuItem_Click", form.SizeToolStripMenuItem, EventArgs.Empty)
        Dim reshown As Boolean = form.ListView1.Columns(1).Width > 0 And form.SizeToolStripMenuItem.Checked
        form.ListView1.Items(0).Selected = True
        Dim first As String = form.ListView1.Items(0).Text
        ' Removes only the selected first item, leaving three.
        Run(form, "Buttonremoveitemsfromlistview1_Click", Nothing, EventArgs.Empty)
        Dim afterremove As String() = Names(form.ListView1)
        form.ListView1.Items(0).Selected = True
        form.ListView1.Items(2).Selected = True
        Dim kept As String() = {form.ListView1.Items(0).Text, form.ListView1.Items(2).Text}
        ' Keeps the two selected items, the first and the third, and removes the rest.
        Run(form, "KeepSelectedFilesRemoveAllOthersToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim afterkeep As String() = Names(form.ListView1)
        CloseMain(form)
        Assert.Equal(View.LargeIcon, view)
        Assert.Equal(New Drawing.Size(128, 128), imagesize)
        Assert.Equal(New Drawing.Size(128, 128), Personal_Renamer.My.MySettings.Default.fileimagesize)
        Assert.Equal(4, images)
        Assert.True(sizehidden)
        Assert.True(sizeshown)
        Assert.True(reshown)
        Assert.Equal(3, afterremove.Length)
        Assert.DoesNotContain(first, afterremove)
        Assert.Equal(kept.OrderBy(Function(n) n).ToArray(), afterkeep)
    End Sub

End Class
