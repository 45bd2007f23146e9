''' <summary>
''' Checks the main window's log list and log file and the preferences window (Form3), running
''' private handlers by name through Run and answering message boxes through Answer, whose texts are
''' gathered in Messages. Each test opens Form1 on reset settings with OpenMain, reads every value
''' it needs into locals, closes the form with CloseMain and only then asserts, so a failed
''' assertion never skips the closing. Values are read straight from My.MySettings.Default, which
''' the handlers and the tests share.
''' </summary>
Public Class LogAndPreferencesTests

    <Fact>
    Public Sub LogGoesToTheListAndThePickedFileIsSavedSeparatelyAndCleared()
        Dim folder As String = TempFolder()
        Dim form As Form1 = OpenMain()
        ' The save dialog is answered with run.log, which the test then expects both in the text
        ' box and in the LOGFILENAME setting.
        AnswerFileDialog(form.SaveFileDialog2, folder & "run.log")
        Run(form, "Button_browselogfile_Click", Nothing, EventArgs.Empty)
        Dim picked As String = form.Textbox_logfilename.Text, saved As String = Personal_Renamer.My.MySettings.Default.LOGFILENAME
        ' While a log file is set, an entry goes to the list and to run.log, which ends with three
        ' lines: one starting "[Personal Renamer] Log Created", one more, then "first".
        form.logitem("first")
        ' Clearing the file name empties both the text box and the setting, so "second" below
        ' reaches only the list.
        Run(form, "buttonclearlogfilename_Click", Nothing, EventArgs.Empty)
        form.logitem("second")
        Dim cleared As String = form.Textbox_logfilename.Text & Personal_Renamer.My.MySettings.Default.LOGFILENAME
        AnswerFileDialog(form.SaveFileDialog2, folder & "copy.log")
        ' copy.log does not exist yet, so this save writes the two header lines followed by both
        ' listed entries.
        Run(form, "buttonsavelogtofile_Click", Nothing, EventArgs.Empty)
        ' The next save finds copy.log and asks "File Exists"; Yes appends just the entries, so
        ' past the header the file reads first, second, first, second.
        Answer = DialogResult.Yes
        AnswerFileDialog(form.SaveFileDialog2, folder & "copy.log")
        Run(form, "buttonsavelogtofile_Click", Nothing, EventArgs.Empty)
        Dim listed As Integer = form.ListBox_log.Items.Count
        ' Skip(2) drops the two header lines written when the file was created.
        Dim appended As String() = File.ReadAllLines(folder & "copy.log").Skip(2).ToArray()
        ' saving asked for by the user is done even with the log file setting off
        Personal_Renamer.My.MySettings.Default.MAINTAINLOGFILE = False
        ' No on the same prompt replaces the file, leaving the header and the two entries once.
        Answer = DialogResult.No
        AnswerFileDialog(form.SaveFileDialog2, folder & "copy.log")
        Run(form, "buttonsavelogtofile_Click", Nothing, EventArgs.Empty)
        Dim replaced As String() = File.ReadAllLines(folder & "copy.log").Skip(2).ToArray()
        ' Clearing the log empties the list, which held both entries whether or not a log file was
        ' set.
        Run(form, "buttonclearlog_Click", Nothing, EventArgs.Empty)
        Dim afterclear As Integer = form.ListBox_log.Items.Count
        CloseMain(form)
        Assert.Equal(folder & "run.log", picked)
        Assert.Equal(picked, saved)
        Assert.Equal("", cleared)
        Dim runlog As String() = File.ReadAllLines(folder & "run.log")
        Assert.Equal(3, runlog.Length)
        Assert.StartsWith("[Personal Renamer] Log Created", runlog(0))
        Assert.Equal("first", runlog(2))
        Assert.Equal(New String() {"first", "second", "first", "second"}, appended)
        Assert.Equal(New String() {"first", "second"}, replaced)
        Assert.Contains(Messages, Function(m) m.StartsWith("File Exists"))
        Assert.Equal(2, listed)
        Assert.Equal(0, afterclear)
    End Sub

    <Fact>
    Public Sub LogFileNeedsItsFolderAndMaintainLogFile()
        Dim folder As String = TempFolder()
        Dim form As Form1 = OpenMain()
        form.logitem("x")
        ' A log path whose folder is missing is reported, and Assert.Single below expects no
        ' second message from logitems on the same folder; neither call creates the folder.
        Run(form, "logitemtofile", "y", folder & "gone/a.log")
        Run(form, "logitems", New List(Of String) From {"z"}, folder & "gone/a.log")
        Personal_Renamer.My.MySettings.Default.MAINTAINLOGFILE = False
        ' With MAINTAINLOGFILE off, an entry is not written to a file, so b.log never appears even
        ' though its folder exists.
        Run(form, "logitemtofile", "z", folder & "b.log")
        CloseMain(form)
        Assert.Equal("Directory for log file does not exist:" & vbNewLine & folder & "gone/", Assert.Single(Messages))
        Assert.False(Directory.Exists(folder & "gone"))
        Assert.False(File.Exists(folder & "b.log"))
    End Sub

    <Fact>
    Public Sub PreferencesSetLoggingHiddenGridLinesHistoryOpacityColoursAndFonts()
        ' The dot-prefixed file is hidden unless the show-hidden-items preference, ticked below,
        ' is on; the listing then expects both names.
        Dim folder As String = TempFolder("a.txt", ".b.txt")
        Dim form As Form1 = OpenMain()
        Dim prefs As Form3 = Personal_Renamer.My.MyProject.Forms.Form3
        Run(form, "SettingsToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        prefs.CheckBox_log_Dragdrop.Checked = True
        prefs.CheckBox_showhiddenitems.Checked = True
        prefs.CheckBox_showgridlines.Checked = True
        prefs.NumericUpDown_directoryhistorylines.Value = 3
        ' The history length is stored when the box is validated, and setting Value by code does
        ' not raise Validated, so the handler is run by hand.
        Run(prefs, "NumericUpDown_directoryhistorylines_Validated", Nothing, EventArgs.Empty)
        ' Dropping a file is logged as a drop of its folder, "Directory Drop: [folder]", once
        ' LOGDRAGDROP is on.
        Run(form, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {folder & "a.txt"}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
        Run(form, "buttonrefreshsourcefiles_Click", Nothing, EventArgs.Empty)
        Dim listed As String() = form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
        Dim logged As Boolean = form.ListBox_log.Items.Contains("Directory Drop: [" & folder & "]")
        prefs.HScrollBar_Form1Opacity.Value = 60
        ' A scroll value of 60 ends up as a form opacity of 0.6 and as the text "60" in
        ' RenamerOpacity.
        Run(prefs, "HScrollBar_Form1Opacity_Scroll", Nothing, New ScrollEventArgs(ScrollEventType.ThumbPosition, 60))
        Dim opacity As Double = form.Opacity
        Personal_Renamer.My.MySettings.Default.Listview1forecolor = Drawing.Color.Green
        Personal_Renamer.My.MySettings.Default.listviewfont = New Drawing.Font("Arial", 14)
        prefs.ListBox1.SelectedIndex = 0
        ' Restoring the colour of ListBox1's first entry brings ListView1's text colour back to
        ' WindowText although the setting was just made Green.
        Run(prefs, "Button_restorecurrentcolor_Click", Nothing, EventArgs.Empty)
        ' Cancel in the font dialog keeps the font
        Dim cancelling As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler cancelling.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "Font").ToArray()
                                            box.DialogResult = DialogResult.Cancel
                                        Next
                                    End Sub
        Run(prefs, "Button_fonts_Click", Nothing, EventArgs.Empty)
        cancelling.Dispose()
        Dim keptsize As Single = Personal_Renamer.My.MySettings.Default.listviewfont.Size
        ' Resetting the file name font gives ListView1 8.25 points, the WinForms default size.
        Run(prefs, "Button_resetfilenamefont_Click", Nothing, EventArgs.Empty)
        Dim colour As Drawing.Color = form.ListView1.ForeColor, fontsize As Single = form.ListView1.Font.Size
        Dim s As Personal_Renamer.My.MySettings = Personal_Renamer.My.MySettings.Default
        ' Booleans and numbers in a String() initializer convert to their text, so the checks
        ' compare "True", "3" and "60".
        Dim settings As String() = {s.LOGDRAGDROP, s.showhiddenitems, s.showfilelistgridlines, s.DirHL, s.RenamerOpacity}
        Dim grid As Boolean = form.ListView1.GridLines And form.ListView2.GridLines
        prefs.Dispose()
        CloseMain(form)
        Assert.Equal(New String() {"True", "True", "True", "3", "60"}, settings)
        Assert.Equal(New String() {".b.txt", "a.txt"}, listed)
        Assert.True(logged)
        Assert.True(grid)
        Assert.Equal(0.6, opacity, 2)
        Assert.Equal(Drawing.Color.FromKnownColor(Drawing.KnownColor.WindowText), colour)
        Assert.Equal(14.0F, keptsize)
        Assert.Equal(8.25F, fontsize)
    End Sub

    <Fact>
    Public Sub PreferencesClearHistoryRestoreFactorySettingsAndSetTheSettingsFile()
        Dim folder As String = TempFolder("a.txt")
        Dim form As Form1 = OpenMain()
        Enter(form, form.ComboBox_Source_Dir, folder)
        ' Opening the drop-down after entering the folder gives the source history something for
        ' the clear below to remove.
        Run(form, "ComboBox_Source_Dir_DropDown", Nothing, EventArgs.Empty)
        Dim prefs As Form3 = Personal_Renamer.My.MyProject.Forms.Form3
        prefs.Show()
        Answer = DialogResult.Yes
        ' Yes confirms the clear; joining the empty SDHISTORY text with the combo's item count 0
        ' gives "0".
        Run(prefs, "Button_clearhistory_Click", Nothing, EventArgs.Empty)
        Dim history As String = Personal_Renamer.My.MySettings.Default.SDHISTORY & form.ComboBox_Source_Dir.Items.Count
        ' With no file name set, the tick is undone at once and the message "Please set filename
        ' before choosing this option." is shown.
        prefs.CheckBox_loadsettingsfileatstartup.Checked = True
        Dim refused As Boolean = Not prefs.CheckBox_loadsettingsfileatstartup.Checked
        prefs.TextBox_loadsettingsfileatstartup.Text = folder & "my.ini"
        prefs.CheckBox_savesettinstofileatshutdown.Checked = True
        ' With a name entered, the second tick stays, and the name and both flags are stored in
        ' the settings.
        prefs.CheckBox_loadsettingsfileatstartup.Checked = True
        Dim s As Personal_Renamer.My.MySettings = Personal_Renamer.My.MySettings.Default
        Dim settingsfile As String() = {s.settingsfiletoloadatstartup, s.loadsettingsfileatstartup, s.savesettingstofileonshutdown}
        s.showfilelistgridlines = True
        s.DirHL = 4
        ' Factory restore puts DirHL back from 4 to 10, unticks load-at-startup and turns
        ' ListView1's grid lines off.
        Run(prefs, "Button_restorefactorysettings_Click", Nothing, EventArgs.Empty)
        Dim restored As String() = {s.DirHL, s.loadsettingsfileatstartup, form.ListView1.GridLines}
        prefs.Dispose()
        CloseMain(form)
        Assert.Equal("0", history)
        Assert.True(refused)
        Assert.Equal(New String() {folder & "my.ini", "True", "True"}, settingsfile)
        Assert.Equal(New String() {"10", "False", "False"}, restored)
        Assert.Contains("Please set filename before choosing this option.", Messages)
    End Sub

End Class
