Imports System.Reflection

Public Class FileOptionsTests

    ''' <summary>
    ''' The list must be filled by Populate_listbox1 before Selecting can mark any items.
    ''' </summary>
    Private Function OpenOn(ByVal folder As String, ParamArray selected() As String) As Form1
        Dim form As Form1 = OpenMain()
        form.ComboBox_Source_Dir.Text = folder
        form.Populate_listbox1()
        Selecting(form, selected)
        Return form
    End Function

    Private Sub Selecting(ByVal form As Form1, ParamArray selected() As String)
        For Each item As ListViewItem In form.ListView1.Items
            ' Every item's selection is set, so items that are not named are deselected rather
            ' than left as they were.
            item.Selected = selected.Contains(item.Text)
        Next
    End Sub

    Private Function Names(ByVal folder As String) As String()
        ' Sorted so that the asserts do not depend on the file system's listing order.
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray()
    End Function

    ' Whether the last input box's prompt label had room for the whole prompt, wrapped.
    Private wholeprompt As Boolean

    ' Answers the VB InputBox (a plain Form with a TextBox) with the given text.
    Private Function Typer(ByVal text As String) As Timer
        ' The timer ticks on the UI thread while the modal input box runs its message loop, so it
        ' can reach the box that the click opened; it keeps ticking until the caller disposes it.
        Dim t As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler t.Tick, Sub()
                               ' An open form whose type is exactly Form is the input box, which
                               ' excludes Form1 and other derived forms; ToArray copies the list
                               ' before any box is closed.
                               For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType() Is GetType(Form)).ToArray()
                                   Dim prompt As Label = box.Controls.OfType(Of Label)().First()
                                   ' Measures the prompt wrapped at the label's width; a label at
                                   ' least that tall shows the whole prompt.
                                   wholeprompt = prompt.Height >= TextRenderer.MeasureText(prompt.Text, prompt.Font, New Drawing.Size(prompt.Width, 0), TextFormatFlags.WordBreak).Height
                                   box.Controls.OfType(Of TextBox)().First().Text = text
                                   ' Setting DialogResult closes the modal box, which then returns
                                   ' the text typed into it.
                                   box.DialogResult = DialogResult.OK
                               Next
                           End Sub
        Return t
    End Function

    ' Fills the program's open or save file dialog with a file name and presses its button.
    Private Function Picker(ByVal dialog As FileDialog, ByVal filename As String) As Timer
        Dim t As New Timer With {.Interval = 300, .Enabled = True}
        AddHandler t.Tick, Sub()
                               Dim button As Button = GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog)
                               ' Until the dialog is shown its button is missing or hidden, so
                               ' earlier ticks do nothing.
                               If button Is Nothing OrElse Not button.Visible Then Return
                               ' The dialog's file name box and its button are private FileDialog
                               ' fields, read by reflection.
                               CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), ComboBox).Text = filename
                               button.PerformClick()
                           End Sub
        Return t
    End Function

    <Fact>
    Public Sub AttributesAndDatesApplyToSelectedOrAllSourceFiles()
        Dim folder As String = TempFolder("a.txt", "b.txt")
        Dim form As Form1 = OpenOn(folder, "a.txt")
        Dim day As New Date(2001, 2, 3, 4, 5, 6)
        form.DateTimePicker_filemodified.Value = day
        ' the detailed preview shows the chosen date in local time, as the source list shows dates
        Environment.SetEnvironmentVariable("TZ", "Asia/Tokyo") : TimeZoneInfo.ClearCachedData()
        ' Index 1 switches to the detailed view, whose Modified column is read below.
        form.comboboxlistviewtype.SelectedIndex = 1
        form.CheckBox_filemodifieddate.Checked = True
        ' The column is found by its header text, not by a fixed index.
        Dim previewed As String = form.ListView2.Items(0).SubItems(form.ListView2.Columns.Cast(Of ColumnHeader).First(Function(c) c.Text = "Modified").Index).Text
        Environment.SetEnvironmentVariable("TZ", Nothing) : TimeZoneInfo.ClearCachedData()
        Selecting(form, "a.txt")
        form.ApplyAttributeSettingsToSourceFilesToolStripMenuItem.PerformClick()
        ' The menu item applies the date only to selected files, so a.txt gets it and b.txt keeps
        ' its own time.
        Dim selectedonly As Boolean = File.GetLastWriteTime(folder & "a.txt") = day And File.GetLastWriteTime(folder & "b.txt") <> day
        form.CheckBox_applyfileattributes.Checked = True
        form.CheckBox_fileattributereadonly.Checked = True
        form.TabControl1.SelectedTab = form.TabPage3
        ' The button applies to every source file although only a.txt is selected: afterwards
        ' b.txt has the date too, and both files are read-only.
        form.Button_applyattributestosrcfiles.PerformClick()
        ' Results are captured first and the form is closed before any assert, so a failing assert
        ' does not leave it open.
        CloseMain(form)
        Assert.Equal(day.ToString, previewed)
        Assert.True(selectedonly)
        Assert.Equal(day, File.GetLastWriteTime(folder & "b.txt"))
        Assert.True(New FileInfo(folder & "a.txt").IsReadOnly And New FileInfo(folder & "b.txt").IsReadOnly)
    End Sub

    <Fact>
    Public Sub SelectedFilesReadOnlyHiddenSystemAndCase()
        Dim folder As String = TempFolder("Photo.Jpg", "other.txt")
        Dim form As Form1 = OpenOn(folder, "Photo.Jpg")
        form.SelectedFilesReadOnlyONToolStripMenuItem.PerformClick()
        Dim readonlyon As Boolean = New FileInfo(folder & "Photo.Jpg").IsReadOnly
        form.SelectedFilesReadOnlyOFFToolStripMenuItem.PerformClick()
        Dim readonlyoff As Boolean = New FileInfo(folder & "Photo.Jpg").IsReadOnly
        ' hidden is asked about while hidden items are not shown; No changes nothing
        Answer = DialogResult.No
        form.SelectedFilesHiddenONToolStripMenuItem.PerformClick()
        ' Exactly one message after the No answer shows that the question was asked once.
        Dim asked As Integer = Messages.Count
        Answer = DialogResult.Yes
        form.SelectedFilesHiddenONToolStripMenuItem.PerformClick()
        form.SelectedFilesSystemONToolStripMenuItem.PerformClick()
        form.SelectedFilesSystemOFFToolStripMenuItem.PerformClick()
        form.SelectedFilesHiddenOFFToolStripMenuItem.PerformClick()
        Selecting(form, "Photo.Jpg")
        form.ChangeSelectedSourceFilesToUppercaseToolStripMenuItem.PerformClick()
        Dim upper As String() = Names(folder)
        form.ChangeSelectedSourceFilesToLowercaseToolStripMenuItem.PerformClick()
        Dim listed As String = form.ListView1.SelectedItems(0).Text
        CloseMain(form)
        Assert.True(readonlyon)
        Assert.False(readonlyoff)
        Assert.Equal(1, asked)
        ' Only the selected file changes case; other.txt keeps its name.
        Assert.Equal({"other.txt", "PHOTO.JPG"}, upper)
        Assert.Equal({"other.txt", "photo.jpg"}, Names(folder))
        Assert.Equal("photo.jpg", listed)
    End Sub

    <Fact>
    Public Sub DeleteSelectedFilesAsksThenDeletesOnlyThose()
        Dim folder As String = TempFolder("a.txt", "b.txt", "c.txt")
        Dim form As Form1 = OpenOn(folder, "a.txt", "b.txt")
        Dim typing As Timer = Typer("no")
        form.DeleteSelectedFilesFromMyComputerToolStripMenuItem.PerformClick()
        ' wholeprompt is copied at once, because the next Typer overwrites it; answering 'no' must
        ' keep all three files.
        Dim kept As Integer = Names(folder).Length, whole As Boolean = wholeprompt
        typing.Dispose()
        ' Typing 'delete' confirms, and a.txt and b.txt go from disk and from the list.
        typing = Typer("delete")
        form.DeleteSelectedFilesFromMyComputerToolStripMenuItem.PerformClick()
        typing.Dispose()
        Dim listed As String() = form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
        ' expert mode asks Yes/No instead
        Personal_Renamer.My.MySettings.Default.IMANEXPERT = True
        Answer = DialogResult.Yes
        Selecting(form, "c.txt")
        form.DeleteSelectedFilesFromMyComputerToolStripMenuItem.PerformClick()
        CloseMain(form)
        Assert.True(whole)
        Assert.Equal(3, kept)
        Assert.Equal({"c.txt"}, listed)
        Assert.Empty(Names(folder))
    End Sub

    <Fact>
    Public Sub RenameSettingsSaveAndLoadThroughTheFileMenu()
        Dim folder As String = TempFolder("a.txt", "b.txt")
        Dim settingsfile As String = folder & "saved.ini"
        Dim form As Form1 = OpenOn(folder)
        form.ComboBox_SourceDir_Wildcard.Text = "*.txt"
        form.CheckBox_filenameuppercase.Checked = True
        form.TextBox_End_String.Text = "_end"
        form.ListBox_Replacechars1.Items.Add("a | b")
        Answer = DialogResult.Yes
        ' The picker answers the save dialog once it appears and is disposed after the click, so
        ' it cannot also answer the later open dialog.
        Dim picking As Timer = Picker(form.SaveFileDialog1, settingsfile)
        form.SaveCurrentSettingsToolStripMenuItem.PerformClick()
        picking.Dispose()
        ' b.txt is deleted so that the reloaded list shows the source folder being read again on
        ' load.
        File.Delete(folder & "b.txt")
        form.CheckBox_filenameuppercase.Checked = False
        form.TextBox_End_String.Text = ""
        form.ListBox_Replacechars1.Items.Clear()
        ' Every saved value, the source folder included, is cleared so that each value checked
        ' afterwards must come from the file.
        form.ComboBox_Source_Dir.Text = ""
        picking = Picker(form.OpenFileDialog1, settingsfile)
        form.LoadToolStripMenuItem.PerformClick()
        picking.Dispose()
        Dim loaded As String() = {form.ComboBox_Source_Dir.Text, form.ComboBox_SourceDir_Wildcard.Text, form.CheckBox_filenameuppercase.Checked.ToString, form.TextBox_End_String.Text, String.Join("|", form.ListBox_Replacechars1.Items.Cast(Of String)), String.Join("|", form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))}
        ' a file without the header, and a missing file, are refused
        File.WriteAllText(folder & "bad.ini", "nothing here")
        Run(form, "loadallrenamsettings", folder & "bad.ini")
        Run(form, "loadallrenamsettings", folder & "none.ini")
        ' a file cut off before its Filter, Destination Dir or EndForm1 line ends the load
        Dim lines As String() = File.ReadAllLines(settingsfile)
        ' Each cut file ends just before one marker line; the checkbox is reset before every load.
        For Each cut As String In {"[Filter]", "[Destination Directory]", "EndForm1"}
            form.CheckBox_filenameuppercase.Checked = False
            File.WriteAllLines(folder & "cut.ini", lines.TakeWhile(Function(l) Not l.Contains(cut)))
            Run(form, "loadallrenamsettings", folder & "cut.ini")
        Next
        ' The last cut stops before EndForm1, yet the upper-case option, which comes earlier in
        ' the file, was still applied.
        Dim cutloaded As Boolean = form.CheckBox_filenameuppercase.Checked
        CloseMain(form)
        Assert.True(cutloaded)
        Assert.Equal({folder, "*.txt", "True", "_end", "a | b", "a.txt"}, loaded)
        Assert.Contains(settingsfile & vbCr & "Has been successfuly saved.", Messages)
        Assert.Contains(Messages, Function(m) m.StartsWith("File Format is incorrect"))
        Assert.Contains("File not found." & vbCr & folder & "none.ini", Messages)
    End Sub

    <Fact>
    Public Sub ExpertModeTipsPanelsAndExit()
        Dim form As Form1 = OpenMain()
        form.ExpertModeToolStripMenuItem.PerformClick()
        Dim expert As Boolean = Personal_Renamer.My.MySettings.Default.IMANEXPERT And form.ExpertModeToolStripMenuItem.Checked
        ' After one run of the tips handler, both the setting and the menu check are expected off.
        Run(form, "ShowTipsOnStartToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Dim tips As Boolean = Personal_Renamer.My.MySettings.Default.showtips Or form.ShowTipsOnStartToolStripMenuItem.Checked
        ' The toggle hides the options panel: PANEL1ON off, the menu item unchecked and Panel2
        ' collapsed; the menu item then reverses all three.
        form.button_toggletabcontrol.PerformClick()
        Dim hidden As Boolean() = {Personal_Renamer.My.MySettings.Default.PANEL1ON, form.RenameOptionsMenuToolStripMenuItem.Checked, form.SplitContainer2.Panel2Collapsed}
        form.RenameOptionsMenuToolStripMenuItem.PerformClick()
        Dim shown As Boolean() = {Personal_Renamer.My.MySettings.Default.PANEL1ON, form.RenameOptionsMenuToolStripMenuItem.Checked, form.SplitContainer2.Panel2Collapsed}
        ' Exit disposes the form; CloseMain is still called on it afterwards.
        form.ExitToolStripMenuItem.PerformClick()
        Dim closed As Boolean = form.IsDisposed
        CloseMain(form)
        Assert.True(expert)
        Assert.False(tips)
        Assert.Equal({False, False, True}, hidden)
        Assert.Equal({True, True, False}, shown)
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub HelperRulesLettersSizesAndMinutes()
        Dim form As Form1 = OpenMain()
        ' Letters count like spreadsheet columns: 27 is AA, 52 is AZ, 702 is ZZ, and 703 = 26 × 27
        ' + 1 is AAA; 0 gives an empty string.
        Dim letters As String() = {1, 26, 27, 52, 53, 702, 703, 0}.Select(Function(n) CStr(form.itl(n))).ToArray()
        ' Sizes step by 1000 and round to two places: 1536 / 1000 = 1.536 becomes 1.54 KB, and
        ' 3000000000 becomes 3 GB; 1.0E+18 gives an empty string, and the expected numbers use the
        ' current culture's format.
        Dim sizes As String() = {0, 999, 1536, 2500000, 3000000000.0, 1.0E+18}.Select(Function(n) CStr(form.roundandreturnfilesize(n))).ToArray()
        Dim monitor As New Form2
        ' Seconds become two-digit minutes and seconds: 125 is 2 min 5 s, so '02:05'.
        Dim minutes As String() = {5, 59, 61, 125, 600, 1800}.Select(Function(n) CStr(monitor.secondstominstring(n))).ToArray()
        ' The letter string must not be all one letter, and a digit string of length 0 is empty.
        Dim randomletters As String = form.rstring(12)
        Dim randomdigits As String() = {form.rstr(0), form.rstr(12)}
        monitor.Dispose()
        CloseMain(form)
        Assert.Equal({"A", "Z", "AA", "AZ", "BA", "ZZ", "AAA", ""}, letters)
        Assert.Equal({"0", "999 B", (1.54).ToString & " KB", (2.5).ToString & " MB", "3 GB", ""}, sizes)
        Assert.Equal({"00:05", "00:59", "01:01", "02:05", "10:00", "30:00"}, minutes)
        Assert.Matches("^[A-Z]{12}$", randomletters)
        Assert.True(randomletters.Distinct().Count() > 1, randomletters)
        Assert.Equal("", randomdigits(0))
        Assert.Matches("^[0-9]{12}$", randomdigits(1))
    End Sub

End Class
