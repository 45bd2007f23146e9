' Runs a timed directory monitor for the main renaming window, handles its toolbar and menu
' controls, and packs the current rename options into a list of text settings. Starting the
' monitor arms Timer1 for each rename cycle and Timer2 for the countdown shown in Form2's title.
' The seconds left are kept in the Tag of Form2's tick selector, which startmonitor, Timer1 and
' Timer2 all rewrite. Each Timer1 tick refreshes the source list and renames, or shuts the monitor
' down once renaming is no longer enabled. Toolbar handlers keep pairs of options mutually
' exclusive, and most end by rebuilding the quick-rename sample label.
Imports Microsoft.Win32
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Directory Monitor"

    ''' <summary>
    ''' Starts monitoring: Timer1 fires once per cycle and Timer2 drives the countdown shown in
    ''' Form2's title bar.
    ''' </summary>
    Public Sub startmonitor()

        ' Form2's button caption shows which action the button will take next, and stopmonitor
        ' sets it back.
        Form2.buttonmonitorcontrol.Text = "Stop Monitor"

        Timer1.Enabled = True
        ' The selector holds seconds and Interval takes milliseconds, so a value of 30 gives 30000
        ' ms between cycles.
        Timer1.Interval = Form2.NumericUpDownmonitorsourcedirtick.Value * 1000
        Timer1.Start()

        ' The title shows the remaining time through Form2.secondstominstring, followed by the
        ' source folder being watched.
        Form2.Text = "< " & Form2.secondstominstring(Form2.NumericUpDownmonitorsourcedirtick.Value, False) & " > Monitoring ''" & Me.ComboBox_Source_Dir.Text & "''"
        ' The Tag is the countdown counter that Timer2_Tick lowers by one. Seeding it with the
        ' full cycle length here makes the display start from the top.
        Form2.NumericUpDownmonitorsourcedirtick.Tag = Form2.NumericUpDownmonitorsourcedirtick.Value


        Timer2.Enabled = True
        Timer2.Start()

    End Sub
    ''' <summary>
    ''' Stops both timers, restores the window title and clears the Tags of the two
    ''' consecutive-number selectors, then calls testrenamer.
    ''' </summary>
    Public Sub stopmonitor()

        'Restore Current Status
        Me.Text = My.Settings.item("Name") & " " & My.Settings.item("Version")
        ' The consecutive-number selectors' Tags are reset to Nothing here, so they start out
        ' empty the next time anything reads them.
        Me.NumericUpDown_beginconsecwithnum1.Tag = Nothing
        Me.NumericUpDown_beginconsecwithnum2.Tag = Nothing

        Form2.buttonmonitorcontrol.Text = "Start Monitor"
        ' Both timers must be stopped; if only Timer1 stopped, Timer2 would keep lowering the
        ' countdown Tag and rewriting Form2's title.
        Timer1.Stop()
        Timer1.Enabled = False

        'Timer 2 Counts Down the time to the next monitor cycle, display the time to the user
        Timer2.Stop()
        Timer2.Enabled = False


        ' testrenamer runs only after the timers are off, so no monitor tick can interleave with
        ' it.
        testrenamer()

    End Sub
    ''' <summary>
    ''' Each cycle reloads the source file list first, so the rename check below sees the folder's
    ''' current contents.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Timer One is the time between Monitor Cycles

        Populate_listbox1()

        'rename if deemed neccessary
        If StartRenameToolStripMenuItem.Enabled Then

            ' StartRenameToolStripMenuItem being enabled is the only signal used to decide whether
            ' a rename pass should run this cycle.
            Start_Rename_Process()

            'after renaming continue the monitoring loop by resetting the timers
            Form2.Text = "< " & Form2.secondstominstring(Form2.NumericUpDownmonitorsourcedirtick.Value, False) & " > Monitoring ''" & Me.ComboBox_Source_Dir.Text & "''"
            ' Reseeding the Tag restarts Timer2's countdown from the full cycle length; without it
            ' the displayed time would keep falling below zero.
            Form2.NumericUpDownmonitorsourcedirtick.Tag = Form2.NumericUpDownmonitorsourcedirtick.Value
            Form2.UpdateMonitorFoldersStatus()
        Else
            'if the rename process stops stop the "Loop"
            stopmonitor()

            'If renaming gets stopped if Form2 is open then close it .. when Form 1 closes while Timer1 is stil active .. it tried to keep running.. 
            Form2.Close()

            'restore ui
            Me.Enabled = True
            ' Form1 is re-enabled and shown again because the monitor is ending and the window
            ' must be usable.
            Me.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' The same handler serves both the button and the menu item, and Focus brings Form2 forward
    ''' when it is already open.
    ''' </summary>
    Private Sub Button_opendirectorymonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_opendirectorymonitor.Click, DirectoryMonitorToolStripMenuItem.Click
        Form2.Show()
        Form2.Focus()

    End Sub
#End Region

    ''' <summary>
    ''' Uses the saved PANEL1ON setting, not a control's check state, to decide whether to hide or
    ''' show the panel.
    ''' </summary>
    Private Sub button_toggletabcontrol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_toggletabcontrol.Click


        If My.Settings.PANEL1ON Then
            'hide panel1
            hidepanel1()
        Else
            'place panel1 back  into view
            showpanel1()

        End If

    End Sub
    ''' <summary>
    ''' Fires whenever the quick-replace button's Checked value changes, including when the Click
    ''' handler below sets it. The Before/After position menu items are usable only while quick
    ''' replace is off.
    ''' </summary>
    Private Sub button_quickreplacefilename_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_quickreplacefilename.CheckedChanged

        If button_quickreplacefilename.Checked Then

            'Disable/gray-out Menustrip Options
            Me.AfterExistingFilenameToolStripMenuItem.Enabled = False
            Me.BeforeFilenameToolStripMenuItem.Enabled = False

        Else
            'Enable/ungray Menustrip Options
            Me.AfterExistingFilenameToolStripMenuItem.Enabled = True
            Me.BeforeFilenameToolStripMenuItem.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Toggles Checked by hand, which in turn raises the CheckedChanged handler above. Turning the
    ''' mode on also clears the case buttons and makes sure a counter is active.
    ''' </summary>
    Private Sub button_quickreplacefilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_quickreplacefilename.Click

        If button_quickreplacefilename.Checked Then
            'Turn On QuickReplace Mode

            'Turn Off [QuickRename] Mode
            button_quickreplacefilename.Checked = False

        Else
            'Turn On QuickRename Mode

            'Turn off [QuickReplace] Mode
            button_quickreplacefilename.Checked = True

            'Turn off ucase/lcase
            Buttonquickrenamelcase.Checked = False
            ' DisplayStyle ImageAndText marks a counter button as active and Text marks it as off.
            ' If both counters are off, numbers is switched on so the name always includes a
            ' counter.
            Buttonquickrenameucase.Checked = False

            'Make sure at least 1 cons numbers/letters is selected
            If SplitButton_consnumbers1.DisplayStyle = ToolStripItemDisplayStyle.Text _
                And SplitButton_consletters1.DisplayStyle = ToolStripItemDisplayStyle.Text _
                Then
                SplitButton_consnumbers1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End If

        End If

        ' The sample label is rebuilt after every change so it always shows a name that matches
        ' the current toolbar state.
        Label_quickrenamesample.Text = createquickrenamelabel()
    End Sub
    ''' <summary>
    ''' Toggles the numbers counter. Turning it on first turns letters off, so at most one counter
    ''' type is active at a time.
    ''' </summary>
    Private Sub SplitButton_consnumbers1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitButton_consnumbers1.Click

        If Me.SplitButton_consnumbers1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            Me.SplitButton_consnumbers1.DisplayStyle = ToolStripItemDisplayStyle.Text


        Else
            Me.SplitButton_consletters1.DisplayStyle = ToolStripItemDisplayStyle.Text
            Me.SplitButton_consnumbers1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText

        End If

        Label_quickrenamesample.Text = createquickrenamelabel()

    End Sub
    Private Sub SplitButton_consletters1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitButton_consletters1.ButtonClick

        ' This follows the same rule as the numbers button: at most one counter type is active.
        If Me.SplitButton_consletters1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            Me.SplitButton_consletters1.DisplayStyle = ToolStripItemDisplayStyle.Text

        Else
            Me.SplitButton_consnumbers1.DisplayStyle = ToolStripItemDisplayStyle.Text
            Me.SplitButton_consletters1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        End If

        ' Only the letters button sets autopopulatelistbox2; the numbers handler leaves that flag
        ' untouched.
        Me.autopopulatelistbox2 = True

        Label_quickrenamesample.Text = createquickrenamelabel()

    End Sub

    ''' <summary>
    ''' The empty branch leaves an already checked item as it is in this handler. Choosing Ucase
    ''' unchecks Lcase, so the two are never both checked.
    ''' </summary>
    Private Sub UcaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UcaseToolStripMenuItem.Click
        If UcaseToolStripMenuItem.Checked Then

        Else
            'Turn off LCase
            LcaseToolStripMenuItem.Checked = False

            'Switured Ucase On
            UcaseToolStripMenuItem.Checked = True

        End If

        Label_quickrenamesample.Text = createquickrenamelabel()

    End Sub
    ''' <summary>
    ''' This is the mirror of the Ucase handler: choosing Lcase unchecks Ucase, and an already
    ''' checked item is left alone.
    ''' </summary>
    Private Sub LcaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LcaseToolStripMenuItem.Click

        If LcaseToolStripMenuItem.Checked Then

        Else
            'Turn off Ucase
            UcaseToolStripMenuItem.Checked = False

            'Switured on Lcase
            LcaseToolStripMenuItem.Checked = True

        End If

        Label_quickrenamesample.Text = createquickrenamelabel()

    End Sub
    ''' <summary>
    ''' Runs a quick rename with the argument False.
    ''' </summary>
    Private Sub QuickRenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickRenameToolStripMenuItem.Click

        quickrename(False)

    End Sub
    ''' <summary>
    ''' Each tick lowers the seconds left by one; for example, a Tag of 30 becomes 29, and the title
    ''' is redrawn from the new value.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        'Timer Two Counts Down the time to the next monitor cycle
        Form2.NumericUpDownmonitorsourcedirtick.Tag = Form2.NumericUpDownmonitorsourcedirtick.Tag - 1
        ' The Tag is converted with CInt because it holds an Object, and secondstominstring takes
        ' the remaining seconds.
        Form2.Text = "< " & Form2.secondstominstring(CInt(Form2.NumericUpDownmonitorsourcedirtick.Tag), False) & " > Monitoring ''" & Me.ComboBox_Source_Dir.Text & "''"

    End Sub
    ''' <summary>
    ''' Flips the saved setting and the menu check mark together, so they stay in step.
    ''' </summary>
    Private Sub ExpertModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpertModeToolStripMenuItem.Click

        If Me.ExpertModeToolStripMenuItem.Checked = True Then
            My.Settings.IMANEXPERT = False
            Me.ExpertModeToolStripMenuItem.Checked = False
        Else
            My.Settings.IMANEXPERT = True
            Me.ExpertModeToolStripMenuItem.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Decides on the menu item's current check state whether to hide or show the options panel.
    ''' </summary>
    Private Sub RenameOptionsMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameOptionsMenuToolStripMenuItem.Click

        If RenameOptionsMenuToolStripMenuItem.Checked Then
            'hide panel1
            hidepanel1()
        Else
            'place panel1 back  into view
            showpanel1()

        End If

    End Sub
    ''' <summary>
    ''' The sample label is refreshed before validation, so it follows the typed text even when that
    ''' text is rejected.
    ''' </summary>
    Private Sub textboxquickrename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textboxquickrename.TextChanged

        Label_quickrenamesample.Text = createquickrenamelabel()

        ' Tests the text for each of ten characters given by their character codes. Finding any
        ' one of them marks the box with the error color and disables quick rename.
        If textboxquickrename.Text.Contains(ChrW(34)) Or textboxquickrename.Text.Contains(ChrW(92)) Or textboxquickrename.Text.Contains(ChrW(47)) Or textboxquickrename.Text.Contains(ChrW(58)) Or textboxquickrename.Text.Contains(ChrW(42)) Or textboxquickrename.Text.Contains(ChrW(63)) Or textboxquickrename.Text.Contains(ChrW(124)) Or textboxquickrename.Text.Contains(ChrW(61)) Or textboxquickrename.Text.Contains(ChrW(62)) Or textboxquickrename.Text.Contains(ChrW(60)) Then
            'Character issues
            textboxquickrename.BackColor = My.Settings.ERRORCOLOR
            disablequickrename()
        Else
            'No Issues
            textboxquickrename.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
            ' Valid text restores the default window background and re-enables quick rename,
            ' undoing the error state set above.
            enablequickrename()
        End If


    End Sub
    ''' <summary>
    ''' Choosing After unchecks Before, so only one position is selected; an already checked item is
    ''' not changed here.
    ''' </summary>
    Private Sub AfterExistingFilenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfterExistingFilenameToolStripMenuItem.Click

        If AfterExistingFilenameToolStripMenuItem.Checked Then

        Else
            'Turn off Before Filename
            BeforeFilenameToolStripMenuItem.Checked = False

            'Turn On After Filename
            AfterExistingFilenameToolStripMenuItem.Checked = True

        End If

        Label_quickrenamesample.Text = createquickrenamelabel()

    End Sub
    ''' <summary>
    ''' This is the mirror of the After handler: choosing Before unchecks After.
    ''' </summary>
    Private Sub BeforeFilenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeforeFilenameToolStripMenuItem.Click

        If BeforeFilenameToolStripMenuItem.Checked Then

        Else 'off act as toggle
            'Turn off After Filename
            AfterExistingFilenameToolStripMenuItem.Checked = False

            'Turn On Before Filename
            BeforeFilenameToolStripMenuItem.Checked = True

        End If

        Label_quickrenamesample.Text = createquickrenamelabel()

    End Sub
    Private Sub button_sourcedirup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_sourcedirup.Click
        ' A drive root such as "C:\" has 3 characters, so the length check stops before Parent
        ' would return Nothing at a root. For example, "C:\a" (4) moves up to "C:\", and then the
        ' button does nothing.
        If ComboBox_Source_Dir.Text <> String.Empty And Len(ComboBox_Source_Dir.Text) > 3 Then
            Dim info = My.Computer.FileSystem.GetDirectoryInfo(ComboBox_Source_Dir.Text)
            ComboBox_Source_Dir.Text = info.Parent.FullName

            Populate_listbox1()

        End If

    End Sub
    ''' <summary>
    ''' Works like the source-folder up button, but also does nothing while the destination box
    ''' holds My.Settings.copysourcedirtextstring, since that text has no parent folder to move to.
    ''' </summary>
    Private Sub button_destinationdirup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_destinationdirup.Click

        If ComboBox_Destination_dir.Text <> String.Empty And Len(ComboBox_Destination_dir.Text) > 3 And ComboBox_Destination_dir.Text <> My.Settings.copysourcedirtextstring Then
            Dim info = My.Computer.FileSystem.GetDirectoryInfo(ComboBox_Destination_dir.Text)
            ' Moving up changes the destination folder, so Populate_listbox2 refreshes the rename
            ' preview.
            ComboBox_Destination_dir.Text = info.Parent.FullName

            Populate_listbox2()

        End If

    End Sub
    ''' <summary>
    ''' Left click raises the padding and right click lowers it, wrapping at the ends. For example,
    ''' "10" goes to "1" on a left click, "1" goes to "10" on a right click, and "4" goes to "3" on
    ''' a right click.
    ''' </summary>
    Private Sub textboxquickrenamepadding_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles textboxquickrenamepadding.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If Me.textboxquickrenamepadding.Text = 10 Then
                Me.textboxquickrenamepadding.Text = 1
            Else
                ' The text is added to as a number and then turned back into text, which depends
                ' on Visual Basic's implicit conversion of the box's contents.
                Me.textboxquickrenamepadding.Text = (Me.textboxquickrenamepadding.Text + 1).ToString
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If Me.textboxquickrenamepadding.Text = 1 Then
                Me.textboxquickrenamepadding.Text = 10
            Else
                Me.textboxquickrenamepadding.Text = (Me.textboxquickrenamepadding.Text - 1).ToString
            End If

        End If

        Label_quickrenamesample.Text = createquickrenamelabel()

    End Sub
    ''' <summary>
    ''' Each replacement and prefix/suffix box runs the same invalid-character check on every
    ''' change.
    ''' </summary>
    Private Sub TextBox_replace_string_with_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_replace_string_with.TextChanged
        checkforinvalidchars()
    End Sub
    Private Sub TextBox_replace_string_with2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_replace_string_with2.TextChanged
        checkforinvalidchars()
    End Sub
    ''' <summary>
    ''' Pressing Enter refreshes the rename preview right away instead of waiting for another
    ''' refresh.
    ''' </summary>
    Private Sub TextBox_Beginning_String_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Beginning_String.KeyPress
        'Refresh the renaming list if Enter key is pressed
        If e.KeyChar = ChrW(Keys.Enter) Then
            Populate_listbox2()
        End If

    End Sub
    Private Sub TextBox_Beginning_String_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Beginning_String.TextChanged
        checkforinvalidchars()
    End Sub
    Private Sub TextBox_End_String_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_End_String.KeyPress
        'Refresh the renaming list if Enter key is pressed
        If e.KeyChar = ChrW(Keys.Enter) Then
            Populate_listbox2()
        End If

    End Sub
    Private Sub TextBox_End_String_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_End_String.TextChanged
        checkforinvalidchars()
    End Sub
    ''' <summary>
    ''' Saves the splitter position on every move, so the layout is restored the next time the
    ''' program starts.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved

        'save splitter positioning for relaunches of Personal Renamer
        My.Settings.SPLITTER1DISTANCE = SplitContainer1.SplitterDistance

    End Sub

    Private Sub buttonsavelogtofile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonsavelogtofile.Click, SendToSeparateLogFileToolStripMenuItem.Click
        savelogtofile()
    End Sub
    ''' <summary>
    ''' Clears the log and resets the processed count shown under it, so the two stay in agreement.
    ''' </summary>
    Private Sub buttonclearlog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonclearlog.Click, ClearLogFileToolStripMenuItem.Click
        Me.ListBox_log.Items.Clear()
        Me.labelstatuslistboxlog.Text = "0 Files Processed"
    End Sub
    ''' <summary>
    ''' The selected node's Tag holds a folder path. Explorer opens only when the path is non-empty
    ''' and the folder exists.
    ''' </summary>
    Private Sub buttonexploretreenode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonexploretreenode.Click
        If TreeView1.SelectedNode IsNot Nothing Then
            Dim targetdir As String = TreeView1.SelectedNode.Tag.ToString
            If targetdir <> String.Empty And My.Computer.FileSystem.DirectoryExists(targetdir) Then Open_Explorer(targetdir)
        End If
    End Sub
    Private Sub buttonlistview2testrenamer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonlistview2testrenamer.Click
        'refresh the renaming list
        Populate_listbox2()
    End Sub
    Private Sub buttonrefreshsourcefiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonrefreshsourcefiles.Click
        'refresh the list of the Source Files
        Populate_listbox1()
    End Sub
    ''' <summary>
    ''' Clears both the saved log file name and the box showing it, then sets the browse button to
    ''' text-only display.
    ''' </summary>
    Private Sub buttonclearlogfilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonclearlogfilename.Click
        My.Settings.LOGFILENAME = Nothing
        Textbox_logfilename.Text = Nothing
        Button_browselogfile.DisplayStyle = ToolStripItemDisplayStyle.Text
    End Sub

    ''' <summary>
    ''' Returns a string array of "KEY&gt;value" entries describing the monitor and rename options.
    ''' For example, a service tick of 5 becomes "TIMER&gt;5000".
    ''' </summary>
    Public Function buildrenamesettingslist() As Object
        Dim settingslist As New List(Of String)
        Dim replaceextensionsstring As String
        Dim replacecharsstring As String = "REPLACECHARS>"
        replaceextensionsstring = "REPLACEEXTENSIONS>"

        'service timer in milliseconds
        settingslist.Add("TIMER>" & Form2.NumericUpDown_ServiceTick.Value * 1000)

        'service log file, only when logging is on and its folder exists
        If Form2.TextBox_servicelogfile.Text <> String.Empty And My.Computer.FileSystem.DirectoryExists(Microsoft.VisualBasic.Left(Form2.TextBox_servicelogfile.Text, Len(Form2.TextBox_servicelogfile.Text) - Len(My.Computer.FileSystem.GetName(Form2.TextBox_servicelogfile.Text)))) And Form2.CheckBox_logservicemontitor.Checked And Form2.TextBox_servicelogfile.Text <> String.Empty Then
            settingslist.Add("LOGFILE>" & Form2.TextBox_servicelogfile.Text)
        Else
            ' When logging is off or the folder is missing, the value is a single space rather
            ' than being left out, so the LOGFILE key is always in the list.
            settingslist.Add("LOGFILE> ")
        End If

        settingslist.Add("SOURCEDIR>" & ComboBox_Source_Dir.Text)
        settingslist.Add("WILDCARD>" & ComboBox_SourceDir_Wildcard.Text)
        settingslist.Add("DESTDIR>" & ComboBox_Destination_dir.Text)

        ' Any button caption starting with "move", in any case, stores MOVE; every other caption
        ' stores COPY.
        If UCase(buttoncopyormove.Text) Like "MOVE*" Then
            settingslist.Add("MOVEORCOPY>MOVE")
        Else
            settingslist.Add("MOVEORCOPY>COPY")
        End If

        settingslist.Add("CheckBox_filenamelowercase>" & CheckBox_filenamelowercase.Checked.ToString)
        settingslist.Add("CheckBox_filenameuppercase>" & CheckBox_filenameuppercase.Checked.ToString)
        settingslist.Add("CheckBox_replaceentirefilename>" & CheckBox_replaceentirefilename.Checked.ToString)
        settingslist.Add("CheckBox_removeallletters>" & CheckBox_removeallletters.Checked.ToString)
        settingslist.Add("CheckBox_removeallnumbers>" & CheckBox_removeallnumbers.Checked.ToString)
        settingslist.Add("CheckBox_removeallspaces>" & CheckBox_removeallspaces.Checked.ToString)
        settingslist.Add("CheckBox_removeallsymbols>" & CheckBox_removeallsymbols.Checked.ToString)
        settingslist.Add("CheckBox_conslettercase>" & CheckBox_conslettercase.Checked.ToString)
        settingslist.Add("CheckBox_conslettercase2>" & CheckBox_conslettercase2.Checked.ToString)
        settingslist.Add("CheckBox_addspace1>" & CheckBox_addspace1.Checked.ToString)
        settingslist.Add("CheckBox_addspace2>" & CheckBox_addspace2.Checked.ToString)
        settingslist.Add("Checkbox_filetrimleft>" & Checkbox_filetrimleft.Checked.ToString)
        settingslist.Add("Checkbox_filetrimleft2>" & Checkbox_filetrimleft2.Checked.ToString)
        settingslist.Add("Checkbox_filetrimright>" & Checkbox_filetrimright.Checked.ToString)
        settingslist.Add("Checkbox_filetrimright2>" & Checkbox_filetrimright2.Checked.ToString)
        settingslist.Add("NumericUpDown_trimleft>" & NumericUpDown_trimleft.Value.ToString)
        settingslist.Add("NumericUpDown_trimright>" & NumericUpDown_trimright.Value.ToString)
        settingslist.Add("CheckBox_custombeginningstring>" & CheckBox_custombeginningstring.Checked.ToString)
        settingslist.Add("TextBox_Beginning_String>" & TextBox_Beginning_String.Text)
        settingslist.Add("CheckBox_useconsnumsb4file>" & CheckBox_useconsnumsb4file.Checked.ToString)
        settingslist.Add("CheckBox_useconslettersb4file>" & CheckBox_useconslettersb4file.Checked.ToString)
        settingslist.Add("NumericUpDown_beginconsecwithnum1>" & NumericUpDown_beginconsecwithnum1.Value.ToString)
        settingslist.Add("NumericUpDown_padbeginningnums>" & NumericUpDown_padbeginningnums.Value.ToString)
        settingslist.Add("Label_conslettercase1>" & CheckBox_conslettercase.Checked.ToString)
        settingslist.Add("CheckBox_customendstring>" & CheckBox_customendstring.Checked.ToString)
        settingslist.Add("TextBox_End_String>" & TextBox_End_String.Text)
        settingslist.Add("CheckBox_useconsnumsafterfile>" & CheckBox_useconsnumsafterfile.Checked.ToString)
        settingslist.Add("CheckBox_useconslettersafterfile>" & CheckBox_useconslettersafterfile.Checked.ToString)
        settingslist.Add("NumericUpDown_beginconsecwithnum2>" & NumericUpDown_beginconsecwithnum2.Value.ToString)
        settingslist.Add("NumericUpDown_padendingnums>" & NumericUpDown_padendingnums.Value.ToString)
        settingslist.Add("Label_conslettercase2>" & CheckBox_conslettercase2.Checked.ToString)

        ' Items are written as Object values and joined straight into the string, so each item's
        ' text form is what gets stored.
        Dim replacechar, replaceextension As Object

        'characters to replace, separated by ?
        If ListBox_Replacechars1.Items.Count > 0 Then
            For Each replacechar In ListBox_Replacechars1.Items
                ' Every item gets a "?" in front of it, so the items "a" and "b" give
                ' "REPLACECHARS>?a?b", and an empty list leaves just "REPLACECHARS>".
                replacecharsstring = replacecharsstring & "?" & replacechar
            Next
        End If
        settingslist.Add(replacecharsstring)

        'extensions to replace, separated by ?
        If ListBox_replacementextensions.Items.Count > 0 Then
            For Each replaceextension In ListBox_replacementextensions.Items
                ' Extensions are joined the same way, for example "REPLACEEXTENSIONS>?jpg?png".
                replaceextensionsstring = replaceextensionsstring & "?" & replaceextension
            Next
        End If
        settingslist.Add(replaceextensionsstring)

        settingslist.Add("Checkbox_filetrimleft>" & Checkbox_filetrimleft.Checked.ToString)
        settingslist.Add("Checkbox_filetrimleft2>" & Checkbox_filetrimleft2.Checked.ToString)
        settingslist.Add("Checkbox_filetrimright>" & Checkbox_filetrimright.Checked.ToString)
        settingslist.Add("Checkbox_filetrimright2>" & Checkbox_filetrimright2.Checked.ToString)
        settingslist.Add("NumericUpDown_trimleft>" & NumericUpDown_trimleft.Value.ToString)
        settingslist.Add("NumericUpDown_trimright>" & NumericUpDown_trimright.Value.ToString)
        settingslist.Add("NumericUpDown_trimstart>" & NumericUpDown_trimstart.Value.ToString)
        settingslist.Add("NumericUpDown_trimstart2>" & NumericUpDown_trimstart2.Value.ToString)
        settingslist.Add("CheckBox_applyfileattributes>" & CheckBox_applyfileattributes.Checked.ToString)
        settingslist.Add("CheckBox_fileattributereadonly>" & CheckBox_fileattributereadonly.Checked.ToString)
        settingslist.Add("CheckBox_fileattributehide>" & CheckBox_fileattributehide.Checked.ToString)
        settingslist.Add("CheckBox_fileattributesystem>" & CheckBox_fileattributesystem.Checked.ToString)
        ' Dates are turned into text with the current culture's default format, so the stored text
        ' depends on the machine's regional settings.
        settingslist.Add("DateTimePicker_filecreated>" & DateTimePicker_filecreated.Value.ToString)
        settingslist.Add("DateTimePicker_filemodified>" & DateTimePicker_filemodified.Value.ToString)
        settingslist.Add("CheckBox_filecreateddate>" & CheckBox_filecreateddate.Checked.ToString)
        settingslist.Add("CheckBox_filemodifieddate>" & CheckBox_filemodifieddate.Checked.ToString)

        Return settingslist.ToArray
    End Function

End Class
