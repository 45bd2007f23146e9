<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' These tests change MySettings.Default and open forms that RenameTests also uses; the assembly
''' attribute above disables parallel test runs, so those tests do not run alongside them.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ProgramStartOpensMainWindowWithTitleTreeAndPreferences()
        Personal_Renamer.My.MySettings.Default.Reset()
        Personal_Renamer.My.MySettings.Default.showfilelistgridlines = True
        Dim title As String = Nothing, treenodes As Integer, gridlines As Boolean
        ' Application.Run blocks until the main window closes, so a timer on the same UI thread
        ' reads the window after 500 ms and then closes it, letting Run return.
        Dim closer As New Timer With {.Interval = 500}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    Dim main As Form1 = Application.OpenForms("Form1")
                                    title = main.Text
                                    treenodes = main.TreeView1.Nodes.Count
                                    gridlines = main.ListView1.GridLines
                                    main.Close()
                                End Sub
        closer.Start()
        Personal_Renamer.My.MyProject.Application.Run(New String() {})
        closer.Dispose()
        Assert.StartsWith("Personal Renamer ", title)
        Assert.True(treenodes > 0)
        Assert.True(gridlines)
    End Sub

    <Fact>
    Public Sub SettingsFileIsSavedAtShutdownAndLoadedAtStartup()
        ' Shutdown with the save flag set must write the named file; the second start loads it
        ' back, with saving off, and must show uppercase checked.
        Dim settingsfile As String = TempFolder() & "rename.ini"
        Dim form As Form1 = OpenMain()
        Personal_Renamer.My.MySettings.Default.settingsfiletoloadatstartup = settingsfile
        Personal_Renamer.My.MySettings.Default.savesettingstofileonshutdown = True
        form.CheckBox_filenameuppercase.Checked = True
        CloseMain(form)
        Assert.True(File.Exists(settingsfile))

        Personal_Renamer.My.MySettings.Default.savesettingstofileonshutdown = False
        Personal_Renamer.My.MySettings.Default.loadsettingsfileatstartup = True
        form = OpenMain(keepsettings:=True)
        Dim loaded As Boolean = form.CheckBox_filenameuppercase.Checked
        CloseMain(form)
        Assert.True(loaded)
    End Sub

    <Fact>
    Public Sub DroppedFilesOfAFolderAreListedAsSource()
        Dim folder As String = TempFolder("a.txt", "b.txt", "c.txt")
        Dim form As Form1 = OpenMain()
        ' Dropping two of the folder's three files sets the source to their folder and lists only
        ' the dropped files, so c.txt is left out.
        Dim data As New DataObject(DataFormats.FileDrop, New String() {folder & "a.txt", folder & "b.txt"})
        Run(form, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
        Dim source As String = form.ComboBox_Source_Dir.Text
        Dim listed As String() = form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
        Dim other As String = TempFolder("d.txt", "e.txt")
        ' Dropping a folder path, with its trailing "/" trimmed, lists that folder's files
        ' instead.
        Run(form, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {other.TrimEnd("/"c)}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
        Dim dropped As String() = form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
        CloseMain(form)
        Assert.Equal(folder, source)
        Assert.Equal(New String() {"a.txt", "b.txt"}, listed)
        Assert.Equal(New String() {"d.txt", "e.txt"}, dropped)
    End Sub

    <Fact>
    Public Sub HelpMenuOpensTheAboutBoxAndTheHelpWindow()
        Dim form As Form1 = OpenMain()
        Dim about As String = Nothing
        ' The about box is modal and blocks the handler, so the timer polls every 300 ms until the
        ' box exists. It then reads the label and sets DialogResult to end the dialog.
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    Dim box As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().FirstOrDefault()
                                    If box Is Nothing Then Return
                                    closer.Stop()
                                    about = box.LabelInfo.Text
                                    box.DialogResult = DialogResult.OK
                                End Sub
        closer.Start()
        Run(form, "AboutToolStripMenuItem1_Click", Nothing, EventArgs.Empty)
        closer.Dispose()
        Run(form, "HelpToolStripMenuItem2_Click", Nothing, EventArgs.Empty)
        ' The help window is not modal: it is already open once the handler returns, so it is
        ' found in OpenForms and disposed directly.
        Dim help As Helpform = Application.OpenForms.OfType(Of Helpform)().First()
        Dim helptext As String = help.TextBoxHelp.Text
        help.Dispose()
        CloseMain(form)
        Assert.StartsWith("Personal Renamer" & vbCrLf & "Version 1.0.0.0", about)
        Assert.Contains("Start Advanced Rename", helptext)
    End Sub

    <Fact>
    Public Sub SavedPreferencesAndUntouchedDefaultsLoadBackAtTheNextStart()
        Dim settings = Personal_Renamer.My.MySettings.Default
        ' Deleting this test host's saved user.config files makes Reload fall back to the
        ' defaults; the save and reload that follow then check that the changed value persists
        ' while untouched defaults are unchanged.
        For Each saved As String In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).Where(Function(f) f.Contains("PersonalRenamer.Tests_"))
            File.Delete(saved)
        Next
        settings.Reload()
        Dim readatstart() As Object = {settings.ERRORCOLOR, settings.listview1shownheaders, settings.Name}
        settings.showfilelistgridlines = True
        settings.Save()
        settings.Reload()
        Assert.True(settings.showfilelistgridlines)
        Assert.Equal(Drawing.Color.PaleVioletRed, settings.ERRORCOLOR)
        Assert.Equal("123456", settings.listview1shownheaders)
        Assert.Equal("Personal Renamer", settings.Name)
    End Sub

End Class
