Imports System.Drawing

''' <summary>
''' Preview (Process / Test Renamer) and Start Advanced Rename through Form1's own handlers, on
''' real files in temporary folders.
''' </summary>
Public Class RenameTests

    ' Lists the folder as source by the "Load source files" button; the preview follows, into the
    ' same folder unless another destination is given.
    Private Shared Sub Load(ByVal form As Form1, ByVal folder As String, Optional ByVal destination As String = Nothing)
        ' A destination of Nothing falls back to the source folder, but an empty string is passed
        ' through unchanged, which is how a caller asks for no destination at all.
        form.ComboBox_Source_Dir.Text = folder
        form.ComboBox_Destination_dir.Text = If(destination, folder)
        Run(form, "buttonrefreshsourcefiles_Click", Nothing, EventArgs.Empty)
    End Sub

    ' The preview as "old -> new" pairs, in list order.
    Private Shared Function Pairs(ByVal form As Form1) As String()
        ' Each ListView1 item is paired with the ListView2 item at the same index, and the pairs
        ' are then sorted by text rather than kept in list order; every test that uses this loads
        ' only one file, so the sort changes nothing there.
        Return form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " -> " & form.ListView2.Items(i.Index).Text).OrderBy(Function(p) p).ToArray()
    End Function

    ''' <summary>
    ''' Runs the test-renamer step, after which the tests read the preview colours, the status text
    ''' and whether Start is enabled.
    ''' </summary>
    Private Shared Sub Test(ByVal form As Form1)
        Run(form, "buttonlistview2testrenamer_Click", Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub PreviewAppliesCaseRulesFromAFreshStart()
        ' The preview is read straight after each checkbox change with no refresh call, so the
        ' form recomputes it as options change; the extension ".Txt" is never re-cased.
        Dim form As Form1 = OpenMain()
        Load(form, TempFolder("Mixed Name.Txt"))
        Dim before As String() = Pairs(form)
        form.CheckBox_filenameuppercase.Checked = True
        Dim upper As String() = Pairs(form)
        form.CheckBox_filenamelowercase.Checked = True
        ' The assertions expect that checking lowercase clears uppercase, so the two case rules
        ' never apply together.
        Dim lower As String() = Pairs(form), upperstill As Boolean = form.CheckBox_filenameuppercase.Checked
        CloseMain(form)
        Assert.Equal({"Mixed Name.Txt -> Mixed Name.Txt"}, before)
        Assert.Equal({"Mixed Name.Txt -> MIXED NAME.Txt"}, upper)
        Assert.Equal({"Mixed Name.Txt -> mixed name.Txt"}, lower)
        Assert.False(upperstill)
    End Sub

    <Fact>
    Public Sub PreviewAppliesRemovals()
        Dim form As Form1 = OpenMain()
        Load(form, TempFolder("ab 12-cd.txt"))
        ' Worked example: "ab 12-cd" loses its digits to give "ab -cd"; adding space and symbol
        ' removal gives "abcd"; then, with numbers off but spaces and symbols still on, removing
        ' letters leaves "12".
        form.CheckBox_removeallnumbers.Checked = True
        Dim numbers As String() = Pairs(form)
        form.CheckBox_removeallspaces.Checked = True
        form.CheckBox_removeallsymbols.Checked = True
        Dim all As String() = Pairs(form)
        form.CheckBox_removeallnumbers.Checked = False
        form.CheckBox_removeallletters.Checked = True
        Dim letters As String() = Pairs(form)
        CloseMain(form)
        Assert.Equal({"ab 12-cd.txt -> ab -cd.txt"}, numbers)
        Assert.Equal({"ab 12-cd.txt -> abcd.txt"}, all)
        Assert.Equal({"ab 12-cd.txt -> 12.txt"}, letters)
    End Sub

    <Fact>
    Public Sub PreviewAppliesLeftAndRightTrims()
        Dim form As Form1 = OpenMain()
        Load(form, TempFolder("abcdefgh.txt"))
        Dim results As New List(Of String)
        ' Each step adds one sorted pair, and results are compared in the order they were added: a
        ' left trim of 3 gives "defgh"; a start offset of 2 instead removes "cde" to give "abfgh";
        ' the second left option keeps the first 3, "abc".
        form.NumericUpDown_trimleft.Value = 3
        form.Checkbox_filetrimleft.Checked = True
        results.AddRange(Pairs(form))
        form.NumericUpDown_trimstart.Value = 2
        results.AddRange(Pairs(form))
        form.NumericUpDown_trimstart.Value = 0
        form.Checkbox_filetrimleft2.Checked = True
        results.AddRange(Pairs(form))
        form.Checkbox_filetrimleft2.Checked = False
        ' The expected "abcde" shows no left trim is in effect once the right trim of 3 is
        ' checked; the second right option then keeps only the last 3, "fgh".
        form.NumericUpDown_trimright.Value = 3
        form.Checkbox_filetrimright.Checked = True
        results.AddRange(Pairs(form))
        form.Checkbox_filetrimright2.Checked = True
        results.AddRange(Pairs(form))
        CloseMain(form)
        Assert.Equal({"abcdefgh.txt -> defgh.txt", "abcdefgh.txt -> abfgh.txt", "abcdefgh.txt -> abc.txt",
                      "abcdefgh.txt -> abcde.txt", "abcdefgh.txt -> fgh.txt"}, results)
    End Sub

    <Fact>
    Public Sub PreviewAppliesNameAndExtensionReplacementPairs()
        Dim form As Form1 = OpenMain()
        Load(form, TempFolder("aXa.txt"))
        ' The name pair turns every "a" into "b" and the extension pair ".txt" into ".log", giving
        ' "bXb.log".
        form.TextBox_replace_string.Text = "a"
        form.TextBox_replace_string_with.Text = "b"
        form.Button_addreplacementchars.PerformClick()
        form.TextBox_replace_string2.Text = ".txt"
        form.TextBox_replace_string_with2.Text = ".log"
        form.Button_addreplacementextensions.PerformClick()
        Dim replaced As String() = Pairs(form)
        ' Removing the only name pair leaves just the extension pair active, so the preview
        ' becomes "aXa.log".
        form.ListBox_Replacechars1.SelectedIndex = 0
        Run(form, "Button_removereplacementchars_Click", Nothing, EventArgs.Empty)
        Dim removed As String() = Pairs(form)
        ' several selected pairs go at once, in either list
        For Each list As ListBox In {form.ListBox_Replacechars1, form.ListBox_replacementextensions}
            ' The name list is empty here, but the extension list still holds the ".txt" pair at
            ' index 0. So selecting 0 and 2 removes "p | q" and "t | u" from the first list and
            ' the ".txt" pair and "r | s" from the second, leaving "r | s", "p | q", "t | u".
            list.Items.AddRange({"p | q", "r | s", "t | u"})
            list.SetSelected(0, True) : list.SetSelected(2, True)
        Next
        Run(form, "Button_removereplacementchars_Click", Nothing, EventArgs.Empty)
        Run(form, "Button_removereplacementextensions_Click", Nothing, EventArgs.Empty)
        Dim left As String() = form.ListBox_Replacechars1.Items.Cast(Of String).Concat(form.ListBox_replacementextensions.Items.Cast(Of String)).ToArray()
        CloseMain(form)
        Assert.Equal({"aXa.txt -> bXb.log"}, replaced)
        Assert.Equal({"aXa.txt -> aXa.log"}, removed)
        Assert.Equal({"r | s", "p | q", "t | u"}, left)
    End Sub

    <Fact>
    Public Sub PreviewAddsCustomBeginningAndEndText()
        Dim form As Form1 = OpenMain()
        Load(form, TempFolder("name.txt"))
        ' The end text goes in before the extension, not after it.
        form.TextBox_Beginning_String.Text = "x_"
        form.TextBox_End_String.Text = "_y"
        form.CheckBox_custombeginningstring.Checked = True
        Dim begin As String() = Pairs(form)
        form.CheckBox_customendstring.Checked = True
        Dim both As String() = Pairs(form)
        form.CheckBox_custombeginningstring.Checked = False
        Dim ending As String() = Pairs(form)
        CloseMain(form)
        Assert.Equal({"name.txt -> x_name.txt"}, begin)
        Assert.Equal({"name.txt -> x_name_y.txt"}, both)
        Assert.Equal({"name.txt -> name_y.txt"}, ending)
    End Sub

    <Fact>
    Public Sub PreviewAddsPaddedConsecutiveNumbersAndLetters()
        Dim form As Form1 = OpenMain()
        Load(form, TempFolder("a.txt", "b.txt", "c.txt"))
        ' Worked example: 9 padded to 3 digits gives 009, 010 and 011, with a space after each.
        ' Letter count 26 gives Z, then AA and AB.
        form.NumericUpDown_padbeginningnums.Value = 3
        form.NumericUpDown_beginconsecwithnum1.Value = 9
        form.CheckBox_addspace1.Checked = True
        form.CheckBox_useconsnumsb4file.Checked = True
        form.NumericUpDown_beginconsecwithnum2.Value = 26
        form.CheckBox_useconslettersafterfile.Checked = True
        ' Names are compared in listing order, unsorted, so each expected name is built from the
        ' first letter of the source at the same index rather than assuming a file order.
        Dim names As String() = form.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
        Dim sources As String() = form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text.Substring(0, 1)).ToArray()
        CloseMain(form)
        Assert.Equal({"009 " & sources(0) & "Z.txt", "010 " & sources(1) & "AA.txt", "011 " & sources(2) & "AB.txt"}, names)
    End Sub

    <Fact>
    Public Sub StartRenamesInPlaceWithNoDestinationChosenAndWritesUndoEntries()
        Dim folder As String = TempFolder("one.txt", "two.txt")
        Dim form As Form1 = OpenMain()
        ' With an empty destination the form fills the destination box with the source folder, and
        ' startenabled checks both that and that Start is usable without a test step.
        Load(form, folder, "")
        form.CheckBox_filenameuppercase.Checked = True
        Dim startenabled As Boolean = form.buttonstartrename.Enabled And form.ComboBox_Destination_dir.Text = folder
        form.buttonstartrename.PerformClick()
        ' Undo entries are read back as "R>new path>old path"; the folder path already ends in a
        ' separator, so the names are appended directly.
        Dim undo As String = Personal_Renamer.My.MySettings.Default.UNDOLIST
        Dim log As String = String.Join("|", form.ListBox_log.Items.Cast(Of String))
        CloseMain(form)
        Assert.True(startenabled)
        Assert.Equal({"ONE.txt", "TWO.txt"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray())
        Assert.Contains("R>" & folder & "ONE.txt>" & folder & "one.txt", undo)
        Assert.Contains("R>" & folder & "TWO.txt>" & folder & "two.txt", undo)
        Assert.Contains("Renamed File [" & folder & "one.txt]", log)
    End Sub

    <Fact>
    Public Sub StartCopiesOrMovesToTheDestinationAndSkipsExistingTargets()
        Dim source As String = TempFolder("a.txt", "b.txt"), destination As String = TempFolder()
        Dim form As Form1 = OpenMain()
        Load(form, source, destination)
        form.CheckBox_filenameuppercase.Checked = True
        ' The copy/move button must be visible and lie wholly to the left of the destination box.
        Dim copyshown As Boolean = form.buttoncopyormove.Visible And form.buttoncopyormove.Bounds.Right <= form.ComboBox_Destination_dir.Bounds.Left
        form.buttonstartrename.PerformClick()
        Dim copied As String() = Directory.GetFiles(destination).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray()
        Dim copyundo As String = Personal_Renamer.My.MySettings.Default.UNDOLIST
        ' After this click the expectations are move semantics: a.txt leaves the source and the
        ' new undo entry begins with "M>".
        Run(form, "buttoncopyormove_Click", Nothing, EventArgs.Empty)
        form.CheckBox_filenameuppercase.Checked = False
        form.TextBox_End_String.Text = "_m"
        form.CheckBox_customendstring.Checked = True
        Load(form, source, destination)
        ' A target that appears after the test step is never overwritten: that file is skipped.
        File.WriteAllText(destination & "b_m.txt", "keep")
        form.buttonstartrename.PerformClick()
        Dim undo As String = Personal_Renamer.My.MySettings.Default.UNDOLIST
        Dim log As String = String.Join("|", form.ListBox_log.Items.Cast(Of String))
        CloseMain(form)
        Assert.True(copyshown)
        Assert.Equal({"A.txt", "B.txt"}, copied)
        Assert.Contains("C>" & destination & "A.txt>" & source & "a.txt", copyundo)
        Assert.Equal({"b.txt"}, Directory.GetFiles(source).Select(Function(f) Path.GetFileName(f)).ToArray())
        Assert.Equal("a.txt", File.ReadAllText(destination & "a_m.txt"))
        Assert.Equal("keep", File.ReadAllText(destination & "b_m.txt"))
        ' The move entry comes first, followed by "?" and the earlier copy entry, so each new
        ' entry is added in front of the undo list.
        Assert.StartsWith("M>" & destination & "a_m.txt>" & source & "a.txt?C>", undo)
        Assert.Contains("**Skipped File [" & source & "b.txt]", log)
    End Sub

    <Fact>
    Public Sub TestStepColoursExistingDuplicateAndEmptyNamesAndKeepsStartDisabled()
        Dim folder As String = TempFolder("a1.txt", "a2.txt", "b.txt", "12.x", "c5.txt")
        Dim form As Form1 = OpenMain()
        Load(form, folder)
        ' With numbers removed, a1 and a2 both become a.txt (2 the same), and b.txt maps to
        ' itself, which already exists (1). The ".x" pair has no replacement text, so "12.x"
        ' becomes empty (1). Only c5.txt, now c.txt, passes.
        form.CheckBox_removeallnumbers.Checked = True
        form.TextBox_replace_string2.Text = ".x"
        form.Button_addreplacementextensions.PerformClick()
        Test(form)
        Dim flagged As String() = form.ListView2.Items.Cast(Of ListViewItem).Where(Function(i) i.BackColor = Personal_Renamer.My.MySettings.Default.ERRORCOLOR).Select(Function(i) form.ListView1.Items(i.Index).Text).OrderBy(Function(n) n).ToArray()
        Dim status As String = form.StatusLabel.Text, startenabled As Boolean = form.buttonstartrename.Enabled
        form.CheckBox_removeallnumbers.Checked = False
        Load(form, TempFolder("x.txt"))
        form.TextBox_End_String.Text = "_y"
        form.CheckBox_customendstring.Checked = True
        ' A clean preview enables Start without running the test step; the later "?" end text only
        ' disables it once Test runs.
        Dim cleanstart As Boolean = form.buttonstartrename.Enabled
        form.TextBox_End_String.Text = "?"
        Test(form)
        Dim invalidstart As Boolean = form.buttonstartrename.Enabled, invalidstatus As String = form.StatusLabel.Text
        CloseMain(form)
        Assert.Equal({"12.x", "a1.txt", "a2.txt", "b.txt"}, flagged)
        Assert.Equal("1 names already exist, 2 names are the same, 1 names are empty", status)
        Assert.False(startenabled)
        Assert.True(cleanstart)
        Assert.False(invalidstart)
        Assert.Equal("Invalid Characters Used in Filename.", invalidstatus)
    End Sub

    <Fact>
    Public Sub FolderModeRenamesUndoesAndCopiesFolders()
        Dim source As String = TempFolder(), destination As String = TempFolder()
        Directory.CreateDirectory(source & "one")
        Directory.CreateDirectory(source & "two")
        File.WriteAllText(source & "one/inside.txt", "x")
        Dim form As Form1 = OpenMain()
        Run(form, "Button_Folderrenamemode_Click", Nothing, EventArgs.Empty)
        ' the filter matches the folder's own name
        form.ComboBox_SourceDir_Wildcard.Text = "t*"
        Load(form, source)
        Dim filtered As String() = Names(form.ListView1)
        form.ComboBox_SourceDir_Wildcard.Text = "*"
        Load(form, source)
        form.CheckBox_filenameuppercase.Checked = True
        form.buttonstartrename.PerformClick()
        Dim renamed As String() = Directory.GetDirectories(source).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(n) n).ToArray()
        Dim undo As String = Personal_Renamer.My.MySettings.Default.UNDOLIST
        ' After undo, exactly one folder is expected to be back in lowercase.
        form.ButtonUndo.PerformClick()
        Dim undone As Integer = Directory.GetDirectories(source).Count(Function(d) Path.GetFileName(d) = Path.GetFileName(d).ToLower())
        ' With a destination set and the copy/move button untouched, the folders are copied with
        ' their contents, and both folders remain in the source.
        Load(form, source, destination)
        form.CheckBox_filenamelowercase.Checked = True
        form.buttonstartrename.PerformClick()
        Dim copied As String() = Directory.GetDirectories(destination).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(n) n).ToArray()
        CloseMain(form)
        Assert.Equal({"two"}, filtered)
        Assert.Equal({"ONE", "TWO"}, renamed)
        Assert.Contains("R>" & source & "ONE>" & source & "one", undo)
        Assert.Equal(1, undone)
        Assert.Equal({"one", "two"}, copied)
        Assert.True(File.Exists(destination & "one/inside.txt"))
        Assert.Equal(2, Directory.GetDirectories(source).Length)
    End Sub

    <Fact>
    Public Sub ThumbnailViewKeysThePlaceholderIconAndReloadsImagesByFullPath()
        Dim folder As String = TempFolder("note.txt")
        Using picture As New Bitmap(4, 3)
            picture.Save(folder & "pic.png", Imaging.ImageFormat.Png)
        End Using
        Dim form As Form1 = OpenMain()
        ' Index 0 of the view-type box is what this test treats as the thumbnail view.
        form.comboboxlistviewtype.SelectedIndex = 0
        Load(form, folder)
        ' A non-image file's placeholder icon is keyed by the file name.
        Dim keyed As Boolean = form.ImageListfiles1.Images.ContainsKey("note.txt")
        For Each item As ListViewItem In form.ListView1.Items
            item.Selected = True
        Next
        ' After the read-only handler reloads the selected items, "note.txt" is expected twice
        ' among the image-list keys, and pic.png's tooltip reports its 4-pixel width.
        Run(form, "SelectedFilesReadOnlyONToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim keys As String() = form.ImageListfiles1.Images.Keys.Cast(Of String).ToArray()
        Dim tip As String = form.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "pic.png").ToolTipText
        CloseMain(form)
        For Each name As String In Directory.GetFiles(folder)
            ' The handler leaves the files read-only, and File.Delete refuses read-only files, so
            ' normal attributes are restored before the folder is removed.
            File.SetAttributes(name, FileAttributes.Normal)
        Next
        Assert.True(keyed)
        Assert.Equal(2, keys.Count(Function(k) k = "note.txt"))
        Assert.Contains("Width = 4", tip)
    End Sub

End Class
