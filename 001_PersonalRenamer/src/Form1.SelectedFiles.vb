' Handles the form's actions on the items selected in the source list: deleting them after a
' confirmation, changing the case of their names, turning the read-only, hidden and system
' attributes on or off, and switching between file and folder rename modes. Each action builds a
' full path by joining the source directory box text with an item's text, then asks the
' list-filling methods to reload the views once the work is done. Deletion and case changes catch
' errors per file inside the loop, so one failing file shows a message and the rest are still
' processed. Persisted settings decide which prompts appear: the expert flag picks the style of
' delete confirmation, and the hidden and system view flags add a warning before those attributes
' are set. The quick-rename controls keep their state in My.Settings and in the checked state of
' toolbar buttons, and the preview label is rebuilt after each change.
Imports System.IO
Imports Microsoft.Win32
Imports System.ServiceProcess


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Deletion Section "

    ''' <summary>
    ''' The two flags collect results across the whole loop so each list is refilled at most once
    ''' per click, not once per file: any failure refills the source list, and any success refills
    ''' the second list.
    ''' </summary>
    Private Sub DeleteSelectedFilesFromMyComputerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSelectedFilesFromMyComputerToolStripMenuItem.Click
        Dim refreshlistview1onerror As Boolean = False
        Dim refreshlistview2noerror As Boolean = False

        If ListView1.SelectedItems.Count > 0 Then
            ' The expert setting only changes the confirmation. Experts get a Yes/No box, and
            ' everyone else must type a word. The deletion loop that follows is the same in both
            ' branches.
            If My.Settings.IMANEXPERT = True Then
                If MsgBox("Are you sure you want to delete the " + ListView1.SelectedItems.Count.ToString + " selected file(s)?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each itm In ListView1.SelectedItems
                        Try
                            ' The path is plain concatenation, so the directory text must already
                            ' end with a separator. For example, "C:\Pics\" & "a.jpg" gives a
                            ' valid path, but "C:\Pics" would give "C:\Picsa.jpg".
                            My.Computer.FileSystem.DeleteFile(ComboBox_Source_Dir.Text & itm.text)
                            removelistbox1selecteditems(True)
                            refreshlistview2noerror = True
                        Catch ex As Exception
                            MsgBox(ex.Message)
                            ' This flag is set before Populate_listbox1 runs after the loop, so
                            ' the refill that follows a failure sees it.
                            usefilesinlistview1 = True
                            refreshlistview1onerror = True
                        End Try
                    Next
                End If
            Else
                ' The answer is upper-cased and matched with Like "*DELETE*", so any text
                ' containing the word passes. For example, "please delete" becomes "PLEASE DELETE"
                ' and matches. Cancel or an empty box returns an empty string, which does not
                ' match, so nothing is deleted.
                If UCase(InputBox("Are you sure you want to delete the " + ListView1.SelectedItems.Count.ToString + " selected file(s)?" + vbCr + "Type DELETE to continue.")) Like "*DELETE*" Then
                    For Each itm In ListView1.SelectedItems
                        Try
                            My.Computer.FileSystem.DeleteFile(ComboBox_Source_Dir.Text & itm.text)
                            removelistbox1selecteditems(True)
                            refreshlistview2noerror = True
                        Catch ex As Exception
                            MsgBox(ex.Message)
                            usefilesinlistview1 = True
                            refreshlistview1onerror = True
                        End Try
                    Next
                End If
            End If

            ' The refreshes run after the loop has finished, so a mix of successes and failures
            ' refills both lists.
            If refreshlistview1onerror = True Then Populate_listbox1()
            If refreshlistview2noerror = True Then Populate_listbox2()
        End If
    End Sub

#End Region

#Region " Attribute Selected Files Section "

    Private Sub disable_enable_sourceattributebutton()

        ' And binds tighter than Or in VB, so the selection-count test is paired only with the
        ' modified-date box. Checking attributes or created date enables the button and menu item
        ' even when nothing is selected.
        If CheckBox_applyfileattributes.Checked = True Or CheckBox_filecreateddate.Checked = True Or CheckBox_filemodifieddate.Checked = True And ListView1.SelectedIndices.Count > 0 Then
            Button_applyattributestosrcfiles.Enabled = True
            ApplyAttributeSettingsToSourceFilesToolStripMenuItem.Enabled = True
        Else
            Button_applyattributestosrcfiles.Enabled = False
            ApplyAttributeSettingsToSourceFilesToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each selected name is renamed in two steps. First it goes to an intermediate name built from
    ''' split_filename's parts around "_RENAME_ERROR_", then to the lower-cased original text. This
    ''' makes the case change a real rename rather than a rename to a name the file system may treat
    ''' as equal.
    ''' </summary>
    Private Sub changeselectedsourcefilestolcase()
        Dim namesplit As Object
        Dim fname As Object
        Dim fext As Object

        If ListView1.SelectedItems.Count > 0 Then
            For Each itm In ListView1.SelectedItems
                namesplit = split_filename(itm.text)
                fname = namesplit(0)
                fext = namesplit(1)
                Try
                    ' RenameFile takes a full path for the file but only a bare name as the new
                    ' name. That is why the source directory is prefixed to the first argument and
                    ' not to the second.
                    My.Computer.FileSystem.RenameFile(ComboBox_Source_Dir.Text & itm.text, fname & "_RENAME_ERROR_" & fext)
                    '''' lower case
                    My.Computer.FileSystem.RenameFile(ComboBox_Source_Dir.Text & fname & "_RENAME_ERROR_" & fext, LCase(itm.text))
                    ' Runs only when both renames succeed. If the second rename fails, the file
                    ' keeps the "_RENAME_ERROR_" name on disk while the list item keeps its old
                    ' text, and the Catch shows the error.
                    itm.text = LCase(itm.text)
                Catch ex1 As Exception
                    MsgBox(ex1.Message)
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the lower-case routine step for step. The final name is UCase of the whole item
    ''' text, so the extension changes too: "Photo.jpg" becomes "PHOTO.JPG".
    ''' </summary>
    Private Sub changeselectedsourcefilestoucase()
        Dim namesplit As Object
        Dim fname As Object
        Dim fext As Object

        If ListView1.SelectedItems.Count > 0 Then
            For Each itm In ListView1.SelectedItems
                namesplit = split_filename(itm.text)
                fname = namesplit(0)
                fext = namesplit(1)
                Try
                    My.Computer.FileSystem.RenameFile(ComboBox_Source_Dir.Text & itm.text, fname & "_RENAME_ERROR_" & fext)
                    '''' Change to uppercase
                    My.Computer.FileSystem.RenameFile(ComboBox_Source_Dir.Text & fname & "_RENAME_ERROR_" & fext, UCase(itm.text))
                    ' Runs only when both renames succeed. A failed second rename leaves the
                    ' intermediate name on disk and the item text unchanged, and shows the error.
                    itm.text = UCase(itm.text)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Next
        End If
    End Sub

    '''''''' Change Filenames to Uppercase
    Private Sub ChangeSelectedSourceFilesToUppercaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeSelectedSourceFilesToUppercaseToolStripMenuItem.Click
        ' The menu handlers only delegate; the selection check happens inside the called routine.
        changeselectedsourcefilestoucase()
    End Sub

    '''''''' Change Filenames to LowerCase
    Private Sub ChangeSelectedSourceFilesToLowercaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeSelectedSourceFilesToLowercaseToolStripMenuItem.Click
        changeselectedsourcefilestolcase()
    End Sub

    '''''''''''''''''''' Read ONLY Filenames
    Private Sub SelectedFilesReadOnlyONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedFilesReadOnlyONToolStripMenuItem.Click

        ' The guard tests the whole list, not the selection. With items present but none selected,
        ' the loop does nothing, yet both views are still reloaded.
        If ListView1.Items.Count > 0 Then
            For Each itm In ListView1.SelectedItems
                filereadonly(ComboBox_Source_Dir.Text & itm.text, True)
            Next
            ' The reload runs once after every selected file has been changed, so the views show
            ' the new attribute state.
            reloadlistview1selectedfiles()
            refreshlistview2()
        End If
    End Sub
    '''''''''''' Remove Read ONLY Filenames
    Private Sub SelectedFilesReadOnlyOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedFilesReadOnlyOFFToolStripMenuItem.Click
        If ListView1.Items.Count > 0 Then
            For Each itm In ListView1.SelectedItems
                filereadonly(ComboBox_Source_Dir.Text & itm.text, False)
            Next
            reloadlistview1selectedfiles()
            refreshlistview2()
        End If
    End Sub

    '''''''''''''''''''' HIDDEN Filenames ON
    Private Sub SelectedFilesHiddenONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedFilesHiddenONToolStripMenuItem.Click
        If ListView1.Items.Count > 0 Then
            ' The extra question appears only when hidden items are not being shown, because the
            ' files will vanish from the view after the reload. Answering No exits before any file
            ' is touched.
            If My.Settings.showhiddenitems = False Then
                If MsgBox("Hidden file view is set to OFF in the advanced settings menu, these files will" & vbCr _
                & "no longer show up once you apply this setting would you like to continue?", MsgBoxStyle.YesNo) _
                <> MsgBoxResult.Yes Then Exit Sub
            End If
            For Each itm In ListView1.SelectedItems
                filehidden(ComboBox_Source_Dir.Text & itm.text, True)
            Next
            reloadlistview1selectedfiles()
            refreshlistview2()
        End If
    End Sub
    '''''''''''' HIDDEN Filenames OFF
    Private Sub SelectedFilesHiddenOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedFilesHiddenOFFToolStripMenuItem.Click
        ' Clearing the attribute can only make files visible, so no confirmation is asked here.
        If ListView1.Items.Count > 0 Then
            For Each itm In ListView1.SelectedItems
                filehidden(ComboBox_Source_Dir.Text & itm.text, False)
            Next
            reloadlistview1selectedfiles()
            refreshlistview2()
        End If
    End Sub

    '''''''''''''''''''' SYSTEM Filenames ON
    Private Sub SelectedFilesSystemONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedFilesSystemONToolStripMenuItem.Click
        If ListView1.Items.Count > 0 Then
            ' As with hidden files, a No answer leaves every selected file unchanged.
            If My.Settings.showsystemitems = False Then
                If MsgBox("System file view is set to OFF in the advanced settings menu, these files will" & vbCr _
                & "no longer show up once you apply this setting would you like to continue?", MsgBoxStyle.YesNo) _
                <> MsgBoxResult.Yes Then Exit Sub
            End If
            For Each itm In ListView1.SelectedItems
                filesystem(ComboBox_Source_Dir.Text & itm.text, True)
            Next
            reloadlistview1selectedfiles()
            refreshlistview2()
        End If
    End Sub

    '''''''''''' SYSTEM Filenames OFF
    Private Sub SelectedFilesSystemOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedFilesSystemOFFToolStripMenuItem.Click
        ' The system flag is cleared without a prompt, matching the other OFF handlers.
        If ListView1.Items.Count > 0 Then

            For Each itm In ListView1.SelectedItems
                filesystem(ComboBox_Source_Dir.Text & itm.text, False)
            Next
            reloadlistview1selectedfiles()
            refreshlistview2()
        End If
    End Sub

#End Region

    Private Sub LabelCancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCancel1.Click
        LabelCancel1.Visible = False
    End Sub

    Private Sub ProgramLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramLogToolStripMenuItem.Click
        ' The panel is shown first when its setting says it is off, so the tab change below is
        ' visible.
        If My.Settings.PANEL1ON = False Then
            showpanel1()
        End If

        TabControl1.SelectedIndex = 3
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        ' The tree is emptied before beginexplorer runs, so it starts from no nodes.
        TreeView1.Nodes.Clear()
        beginexplorer()
    End Sub

    ''' <summary>
    ''' The highlight previews which items a quick rename will touch: only the selected rows when
    ''' the selected-files scope is checked, or every row for the all-files scope. If neither scope
    ''' is checked, nothing is highlighted.
    ''' </summary>
    Private Sub buttonquickrename_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonquickrename.MouseHover
        If Me.SelectedFilesToolStripMenuItem.Checked = True Then
            For Each lvwItem As ListViewItem In ListView1.Items
                If lvwItem.Selected Then lvwItem.BackColor = Color.Orange
            Next
        ElseIf Me.AllFilesToolStripMenuItem.Checked = True Then
            For Each lvwItem As ListViewItem In ListView1.Items
                lvwItem.BackColor = Color.Orange
            Next
        End If


    End Sub

    Private Sub buttonquickrename_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonquickrename.MouseLeave
        ' Leaving the button resets every row to the window colour, whatever scope was highlighted
        ' on hover.
        For Each lvwItem As ListViewItem In ListView1.Items
            lvwItem.BackColor = Color.FromKnownColor(KnownColor.Window)
        Next
    End Sub

    ''' <summary>
    ''' A height of 55 reveals the options panel and 0 collapses it. The stored setting is what the
    ''' toggle handlers read to decide which of the two routines to call next.
    ''' </summary>
    Private Sub showquickrenameoptions()
        My.Settings.showquickrenameoptions = True
        Panel_QUICKRENAME.Height = 55
        Button_showquickrenameoptions.BorderStyle = Border3DStyle.Sunken
        Button_showquickrenameoptions.Text = "X"
    End Sub

    Private Sub hidequickrenameoptions()
        My.Settings.showquickrenameoptions = False
        Panel_QUICKRENAME.Height = 0
        Button_showquickrenameoptions.BorderStyle = Border3DStyle.Raised
        Button_showquickrenameoptions.Text = "^"
    End Sub

    Private Sub Button_showquickrenameoptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_showquickrenameoptions.Click
        ' Both this button and the sample label toggle through the same pair of routines, so their
        ' states cannot drift apart.
        If My.Settings.showquickrenameoptions = False Then
            showquickrenameoptions()
        Else
            hidequickrenameoptions()
        End If
    End Sub

    Private Sub Buttonquickrenamlcase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonquickrenamelcase.Click

        ' The lower- and upper-case buttons act as an exclusive pair. Clicking a checked one
        ' unchecks it. Clicking an unchecked one checks it and clears the other, but only while
        ' the replace-filename button is unchecked; otherwise the click changes nothing. The
        ' sample label is rebuilt in every case.
        If Buttonquickrenamelcase.Checked = True Then
            Buttonquickrenamelcase.Checked = False
        Else
            If button_quickreplacefilename.Checked = False Then
                Buttonquickrenameucase.Checked = False
                Buttonquickrenamelcase.Checked = True
            End If
        End If
        Label_quickrenamesample.Text = createquickrenamelabel()
    End Sub

    Private Sub Buttonquickrenameucase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonquickrenameucase.Click
        ' This has the same rule as the lower-case handler with the roles swapped. When
        ' replace-filename is checked, neither case button can be turned on.
        If Buttonquickrenameucase.Checked = True Then
            Buttonquickrenameucase.Checked = False
        Else
            If button_quickreplacefilename.Checked = False Then
                Buttonquickrenamelcase.Checked = False
                Buttonquickrenameucase.Checked = True
            End If
        End If
        Label_quickrenamesample.Text = createquickrenamelabel()
    End Sub

    Private Sub Label_quickrenamesample_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_quickrenamesample.MouseEnter
    End Sub

    Private Sub Label_quickrenamesample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_quickrenamesample.Click
        If My.Settings.showquickrenameoptions = False Then
            showquickrenameoptions()
        Else
            hidequickrenameoptions()
        End If
    End Sub

    Private Sub ToolStrip7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip7.MouseEnter
    End Sub

    Private Sub ToolStrip7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip7.MouseLeave
    End Sub

    Private Sub ToolStrip8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip8.MouseEnter
    End Sub

    Private Sub ToolStrip8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip8.MouseLeave
    End Sub

    Private Sub filemodeon()
        ' The two mode settings are always written as opposites, and the button checks follow
        ' them. The wildcard "*.*" is the file-mode pattern, while folder mode uses "*".
        My.Settings.FOLDERMODE = False
        My.Settings.FILEMODE = True
        Button_Folderrenamemode.Checked = False
        Button_filerenamemode.Checked = True
        ListView1.Columns(0).Text = "File Name"
        ListView2.Columns(0).Text = "File Name"
        ComboBox_SourceDir_Wildcard.Text = "*.*"
    End Sub

    Private Sub foldermodeon()
        My.Settings.FILEMODE = False
        My.Settings.FOLDERMODE = True
        Button_filerenamemode.Checked = False
        Button_Folderrenamemode.Checked = True
        ' Both lists relabel their first column, so the headers match the mode.
        ListView1.Columns(0).Text = "Folder Name"
        ListView2.Columns(0).Text = "Folder Name"
        ComboBox_SourceDir_Wildcard.Text = "*"
    End Sub

    Private Sub Button_filerenamemode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_filerenamemode.Click
        ' The mode is set before the list is refilled, so Populate_listbox1 reads the new settings
        ' and wildcard.
        filemodeon()
        Populate_listbox1()
    End Sub

    Private Sub Button_Folderrenamemode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Folderrenamemode.Click
        foldermodeon()
        Populate_listbox1()
    End Sub

    Private Sub Button_Undo_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUndo.Click
        ' Undo is delegated entirely, with 0 passed as the argument.
        UNDOARENAME(0)
    End Sub

End Class
