Imports System.Drawing

''' <summary>
''' Checks quick rename, renaming by editing a name in the list, and undo on Form1 over real files
''' in a temp folder; OpenOn lists the folder through Populate_listbox1 and selects items by text,
''' and results are checked against the names on disk.
''' </summary>
Public Class QuickRenameTests

    ' Opens Form1 on folder with its files listed, the named ones selected.
    Private Function OpenOn(ByVal folder As String, ParamArray selected() As String) As Form1
        Dim form As Form1 = OpenMain()
        form.ComboBox_Source_Dir.Text = folder
        form.Populate_listbox1()
        For Each item As ListViewItem In form.ListView1.Items
            ' Every item is set, so any name not given ends up deselected.
            item.Selected = selected.Contains(item.Text)
        Next
        Return form
    End Function

    ''' <summary>
    ''' File names are sorted so the expected arrays can be written in order.
    ''' </summary>
    Private Function Names(ByVal folder As String) As String()
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub QuickRenameButtonNumbersAllListedFiles()
        Dim folder As String = TempFolder("a.txt", "b.txt")
        Dim form As Form1 = OpenOn(folder)
        ' With nothing selected, every listed file is renamed with a counter; the listing order is
        ' not fixed, so either pairing of numbers is accepted.
        form.buttonquickrename.PerformButtonClick()
        Dim listed As String() = form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
        CloseMain(form)
        Dim found As String() = Names(folder)
        ' The list must show the new names, matching the folder.
        Assert.Equal(listed, found)
        Assert.True(found.SequenceEqual({"a1.txt", "b2.txt"}) Or found.SequenceEqual({"a2.txt", "b1.txt"}), String.Join(",", found))
    End Sub

    <Fact>
    Public Sub QuickRenameOptionsCaseLettersCustomTextReplaceAndClashes()
        Dim folder As String = TempFolder("x.txt", "x1.txt", "keep.txt")
        Dim form As Form1 = OpenOn(folder, "x.txt")
        ' never give up: x1.txt is taken, so the counter moves on to x2.txt
        Run(form, "QuickRename", False)
        Assert.True(File.Exists(folder & "x2.txt"))
        ' give up: the clash is logged and the file stays
        Personal_Renamer.My.MySettings.Default.quickrenamenevergiveup = False
        form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "keep.txt").Selected = True
        ' keep1.txt is created so keep.txt's first numbered name clashes, and x2.txt is deselected
        ' so only keep.txt is tried.
        File.WriteAllText(folder & "keep1.txt", "")
        form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "x2.txt").Selected = False
        Run(form, "QuickRename", False)
        Assert.True(File.Exists(folder & "keep.txt"))
        ' With give-up set, the clash leaves keep.txt as it was, reports one file not renamed in
        ' the status and logs "File Already exists!".
        Assert.StartsWith("1 File was not renamed", form.Listview1status.Text)
        Assert.Contains("File Already exists!", form.ListBox_log.Items.Cast(Of String))
        ' upper case, capital letters, custom text before the name
        form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "keep.txt").Selected = True
        form.Buttonquickrenameucase.PerformClick()
        form.SplitButton_consletters1.PerformButtonClick()
        Assert.True(form.textboxquickrename.Bounds.Width > 100, "the custom text box has no room to type in")
        form.textboxquickrename.Text = "new_"
        form.BeforeFilenameToolStripMenuItem.PerformClick()
        ' The sample label shows the pattern on placeholder names: custom text, upper-cased name,
        ' letter A and "ext".
        Assert.Equal("[new_FILENAMEA.ext]", form.Label_quickrenamesample.Text)
        Run(form, "QuickRename", False)
        ' keep.txt becomes "new_" plus "KEEP" plus "A", keeping its extension.
        Assert.True(File.Exists(folder & "new_KEEPA.txt"))
        ' replace the name: the custom text and lower-case letters make the whole new name
        form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "new_KEEPA.txt").Selected = True
        form.button_quickreplacefilename.PerformClick()
        form.LcaseToolStripMenuItem.PerformClick()
        ' Replacing the name drops FILENAME from the sample, leaving the custom text and the
        ' lower-case letter.
        Assert.Equal("[new_a.ext]", form.Label_quickrenamesample.Text)
        Run(form, "QuickRename", False)
        CloseMain(form)
        ' x1.txt and keep1.txt are never touched; keep.txt ends as new_a.txt after its two
        ' renames.
        Assert.Equal({"keep1.txt", "new_a.txt", "x1.txt", "x2.txt"}, Names(folder))
    End Sub

    <Fact>
    Public Sub EditingANameInTheListRenamesTheFile()
        Dim folder As String = TempFolder("old.txt", "other.txt")
        Dim form As Form1 = OpenOn(folder, "old.txt")
        Dim item As ListViewItem = form.ListView1.SelectedItems(0)
        form.ListView1.FocusedItem = item
        Dim e As New LabelEditEventArgs(item.Index, "new.txt")
        ' A new name renames the file on disk, updates the item, and records "R>new path>old path"
        ' at the front of UNDOLIST.
        Run(form, "ListView1_AfterLabelEdit", form.ListView1, e)
        Dim clash As New LabelEditEventArgs(item.Index, "other.txt")
        ' A name already in the folder cancels the edit and shows a message with that name in
        ' quotes.
        Run(form, "ListView1_AfterLabelEdit", form.ListView1, clash)
        Dim unchanged As New LabelEditEventArgs(item.Index, "new.txt")
        ' Entering the name the file already has cancels the edit without the exists message.
        Run(form, "ListView1_AfterLabelEdit", form.ListView1, unchanged)
        Dim undo As String = Personal_Renamer.My.MySettings.Default.UNDOLIST
        CloseMain(form)
        Assert.False(e.CancelEdit)
        Assert.Equal("new.txt", item.Text)
        Assert.Equal({"new.txt", "other.txt"}, Names(folder))
        Assert.StartsWith("R>" & folder & "new.txt>" & folder & "old.txt", undo)
        Assert.True(clash.CancelEdit)
        Assert.Contains("File ""other.txt"" Already Exists", Messages)
        Assert.True(unchanged.CancelEdit)
        Assert.DoesNotContain("File ""new.txt"" Already Exists", Messages)
    End Sub

    <Fact>
    Public Sub UndoButtonAndUndoMenuEntryRestoreNames()
        Dim folder As String = TempFolder("a.txt", "b.txt")
        Dim form As Form1 = OpenOn(folder, "a.txt")
        ' a.txt becomes a1.txt, then b.txt becomes b1.txt in a separate run, giving two undo
        ' entries.
        Run(form, "QuickRename", False)
        form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "b.txt").Selected = True
        form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "a1.txt").Selected = False
        Run(form, "QuickRename", False)
        Assert.Equal({"a1.txt", "b1.txt"}, Names(folder))
        ' The undo button reverses the newest entry, b1.txt back to b.txt.
        form.ButtonUndo.PerformClick()
        Assert.Equal({"a1.txt", "b.txt"}, Names(folder))
        ' The menu lists the entries left, each as "Renamed: old to new".
        form.MenuUndo.PerformClick()
        Dim entries As String() = form.ContextMenuStripUNDO.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
        Dim shown As Boolean = form.ContextMenuStripUNDO.Visible
        ' Clicking an entry undoes it and closes the menu; with the list empty, the undo button is
        ' disabled.
        Run(form, "ContextMenuStripUNDO_ItemClicked", form.ContextMenuStripUNDO, New ToolStripItemClickedEventArgs(form.ContextMenuStripUNDO.Items(0)))
        Dim closed As Boolean = shown And Not form.ContextMenuStripUNDO.Visible
        Dim enabled As Boolean = form.ButtonUndo.Enabled
        CloseMain(form)
        Assert.Equal({"Renamed: a.txt to a1.txt"}, entries)
        Assert.Equal({"a.txt", "b.txt"}, Names(folder))
        Assert.True(closed)
        Assert.False(enabled)
    End Sub

    <Fact>
    Public Sub UndoEntriesAreParsedAndReversedByType()
        ' copy.txt and sub/moved.txt exist as the results of the copy and move below, while the
        ' rename's files never exist.
        Dim folder As String = TempFolder("copy.txt")
        Directory.CreateDirectory(folder & "sub")
        File.WriteAllText(folder & "sub/moved.txt", "")
        Dim form As Form1 = OpenMain()
        Personal_Renamer.My.MySettings.Default.UNDOLIST = ""
        ' Entries are stored newest first as "type>new path>old path" joined by "?", so the three
        ' below read R, C, M, with an empty piece after the last "?".
        form.SAVERENAMETOUNDOLIST("M", folder & "moved.txt", folder & "sub/moved.txt")
        form.SAVERENAMETOUNDOLIST("C", folder & "orig.txt", folder & "copy.txt")
        form.SAVERENAMETOUNDOLIST("R", folder & "missing.txt", folder & "gone.txt")
        Dim entries As String() = Split(Personal_Renamer.My.MySettings.Default.UNDOLIST, "?")
        ' a missing file is reported and its entry dropped
        form.UNDOARENAME(0)
        Assert.Contains(Messages, Function(m) m.StartsWith("Sorry, Personal Renamer was unable to Undo"))
        ' a copy asks first; Cancel keeps the copy but drops the entry
        Answer = DialogResult.Cancel
        form.UNDOARENAME(0)
        Assert.True(File.Exists(folder & "copy.txt"))
        Answer = DialogResult.OK
        ' With the copy's entry dropped, index 0 is now the move, which puts sub/moved.txt back as
        ' moved.txt and leaves the list empty.
        form.UNDOARENAME(0)
        Dim left As String = Personal_Renamer.My.MySettings.Default.UNDOLIST
        ' An empty list gives "Nothing was found to undo."
        form.UNDOARENAME(0)
        ' the newest 21 entries are kept, and a repeated entry moves to the front
        For n As Integer = 1 To 25
            form.SAVERENAMETOUNDOLIST("R", folder & n & ".txt", folder & n & ".new")
        Next
        form.SAVERENAMETOUNDOLIST("R", folder & "20.txt", folder & "20.new")
        Dim kept As String() = Split(Personal_Renamer.My.MySettings.Default.UNDOLIST, "?")
        CloseMain(form)
        Assert.Equal(21, kept.Length)
        Assert.Equal({"R>" & folder & "20.new>" & folder & "20.txt", "R>" & folder & "25.new>" & folder & "25.txt"}, kept.Take(2))
        Assert.Equal("R>" & folder & "5.new>" & folder & "5.txt", kept.Last())
        Assert.Equal({"R>" & folder & "gone.txt>" & folder & "missing.txt", "C>" & folder & "copy.txt>" & folder & "orig.txt", "M>" & folder & "sub/moved.txt>" & folder & "moved.txt", ""}, entries)
        Assert.True(File.Exists(folder & "moved.txt"))
        Assert.False(File.Exists(folder & "sub/moved.txt"))
        Assert.Equal("", left)
        Assert.Contains("Nothing was found to undo.", Messages)
    End Sub

End Class
