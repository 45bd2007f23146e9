' Renames files in the source directory using the quick-rename controls, and keeps the form's many
' rename options consistent with each other. QuickRename builds each new name from the item text,
' the custom text and one shared counter. It then renames the file, passes the change to
' SAVERENAMETOUNDOLIST and updates the list item, retrying or logging when the name is already
' taken. Most option handlers switch off conflicting check boxes and then call populate_listbox2
' so the destination preview shows the new settings. Setting Checked from code raises the other
' box's handler too, so one click can rebuild the preview several times. The remaining handlers
' toggle detail columns, open directories in Explorer and load cached directory lists.
Imports System.Drawing.Printing
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Works on the selected rows of ListView1 and renames each file inside the source directory
    ''' without moving it. When all is True, every row is selected first, so the same selection loop
    ''' covers the whole list. A file is renamed only when its new name is free, unless the
    ''' never-give-up setting makes the method keep bumping the counter until a free name turns up.
    ''' </summary>
    Private Sub QuickRename(ByVal all As Boolean)
        Dim sourcestring = Replace(Replace(createquickrenamelabel(), "[", ""), "]", "")
        Dim item As Object
        If all Then
            ' Selecting rows here is what makes them count; the loop below reads only
            ' SelectedItems.
            For Each item In ListView1.Items
                item.Selected = True
            Next
        End If
        If ListView1.SelectedItems.Count > 0 Then
            Dim nameparts As New List(Of String)
            Dim errors = 0
            Dim eventfired As Boolean = False
            Dim newname As String
            ' The prompt appears only when the whole filename is being dropped, no custom text is
            ' set and the expert setting is off. In that case each new name would otherwise
            ' consist of numbering and the kept part alone.
            If textboxquickrename.Text = String.Empty And button_quickreplacefilename.Checked And Not My.Settings.IMANEXPERT Then
                Dim introaction As String = InputBox("You have removed the filename and have no custom/common new name, this is fine but if you meant to have one you may do so here.", "Name for new files")
                ' An empty reply leaves the text box empty, and the run continues with numbering
                ' and the kept part only. A non-empty reply is stored in the text box and the
                ' sample label is rebuilt from it.
                If introaction <> String.Empty Then
                    textboxquickrename.Text = introaction
                    Label_quickrenamesample.Text = createquickrenamelabel()
                End If
            End If
            ToolStripProgressBar1.Visible = True
            ' The maximum equals the number of selected rows, and each row increments the bar once
            ' whatever its outcome.
            ToolStripProgressBar1.Maximum = ListView1.SelectedItems.Count
            Dim max As Integer = ListView1.SelectedItems.Count
            ' counter serves numbers, letters and conflict suffixes alike. It starts at 1, advances
            ' once per item, and also advances on each conflict retry. Later items therefore
            ' continue from the bumped value.
            Dim counter As Integer = 1
            For Each item In ListView1.SelectedItems
' A conflict retry jumps back here for the same item and rebuilds the whole name with the next
' counter.
nextname:
                ' The directory text and the item text are joined directly, so the directory text
                ' must already end with a path separator for this to form a valid full path.
                Dim oldfilename As String = ComboBox_Source_Dir.Text & item.text
                ' Index 0 of the returned list is used as the changeable base name and index 1 as
                ' the ending. The ending is kept, and numbering or a suffix goes in front of it.
                nameparts = split_filename(item.text)
                Dim ending As String = nameparts.Item(1)
                ' Replacing the filename starts the new name empty. Otherwise the base name is
                ' kept, optionally lowercased or uppercased by the checked case button.
                If button_quickreplacefilename.Checked Then
                    newname = ""
                Else
                    newname = nameparts.Item(0)
                    If Buttonquickrenamelcase.Checked Then
                        newname = LCase(nameparts.Item(0))
                    ElseIf Buttonquickrenameucase.Checked Then
                        newname = UCase(nameparts.Item(0))
                    End If
                End If
                ' Custom text is added where the checked menu item places it. When the filename is
                ' replaced, newname is empty, so either placement gives the text alone.
                If textboxquickrename.Text <> String.Empty Then
                    ' If neither placement item is checked, the custom text is silently left out.
                    If AfterExistingFilenameToolStripMenuItem.Checked Then
                        newname = newname & textboxquickrename.Text
                    ElseIf BeforeFilenameToolStripMenuItem.Checked Then
                        newname = textboxquickrename.Text & newname
                    End If
                End If
                ' A split button counts as active when its DisplayStyle is ImageAndText. Numbers
                ' are tested first, so they win if both buttons were active.
                If SplitButton_consnumbers1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
                    ' The padding text is converted implicitly to an Integer, so the box must hold
                    ' a whole number for the loop to proceed.
                    Dim pad As Integer = textboxquickrenamepadding.Text
                    ' Zeros are added only up to the requested width. With pad 3 and counter 7
                    ' the prefix is "007". With pad 2 and counter 123 it stays "123".
                    If pad > Len(counter.ToString) Then
                        ending = StrDup(pad - Len(counter.ToString), "0") & counter.ToString & ending
                    Else
                        ending = counter.ToString & ending
                    End If
                ElseIf SplitButton_consletters1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
                    ' Letters come from itl applied to the counter. If neither case item is
                    ' checked, nothing is added, so the ending stays unchanged.
                    If UcaseToolStripMenuItem.Checked Then
                        ending = UCase(itl(counter)) & ending
                    ElseIf LcaseToolStripMenuItem.Checked Then
                        ending = LCase(itl(counter)) & ending
                    End If
                Else
                    ' With no numbering mode active, a suffix is added only when the plain name
                    ' already exists. For counter 2 the suffix is " (2) ", followed by the kept
                    ' part.
                    If My.Computer.FileSystem.FileExists(ComboBox_Source_Dir.Text & newname & ending) Then
                        ending = " (" & counter.ToString & ") " & ending
                    End If
                End If
                ' The full new name is the base or custom text plus whatever now sits in ending,
                ' for example "photo" + "007" + the kept part.
                newname = newname & ending
checknewname:
                ' This second check covers the numbered and lettered modes, where no suffix was
                ' tried, and also a suffixed name that itself exists already. For example, if "a
                ' (2) " plus the kept part exists, the name is still taken here.
                If My.Computer.FileSystem.FileExists(ComboBox_Source_Dir.Text & newname) Then
                    ' On a retry, the counter moves past a taken number. Files "001" and "002"
                    ' existing would push the first item to counter 3, and the next item then
                    ' starts from 4.
                    If My.Settings.quickrenamenevergiveup Then
                        counter += 1
                        GoTo nextname
                    End If
                    ' Without retry, the row is colored with the error color, the pair is logged,
                    ' and the file keeps its old name. The loop then continues with the next row.
                    eventfired = True
                    errors += 1
                    item.backcolor = My.Settings.ERRORCOLOR
                    logitem("*Quick Rename Error:")
                    logitem("File Already exists!")
                    logitem("[" & oldfilename & "]      -      [" & newname & "]")
                    logitem("---------------------------------------------")
                Else
                    ' Any error color left from an earlier run is cleared before the rename is
                    ' attempted.
                    item.backcolor = Color.FromKnownColor(KnownColor.Window)
                    Try
                        ' RenameFile takes the full old path but only a bare new name, which is
                        ' why newname carries no directory here. The undo entry and the item text
                        ' are only updated if this call does not throw.
                        My.Computer.FileSystem.RenameFile(oldfilename, newname)
                        ' The undo record stores the kind "R", the full old path and the full new
                        ' path.
                        SAVERENAMETOUNDOLIST("R", oldfilename, ComboBox_Source_Dir.Text & newname)
                        ' The row now shows the new name, so a later run or a retry for this list
                        ' works from the renamed file.
                        item.text = newname
                        If My.Settings("LOGFILERENAMES") = True Then
                            logitem("QuickRename: [" & oldfilename & "]      -      [" & newname & "]")
                        End If
                        ' The first word of the status label is read as a number and incremented.
                        ' For example, "4 Files Processed" becomes "5 Files Processed".
                        labelstatuslistboxlog.Text = (Split(labelstatuslistboxlog.Text, " ")(0) + 1) & " Files Processed"
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                ' The counter advances for every row, renamed or not, so numbering stays in row
                ' order even when some rows fail.
                counter += 1
                ToolStripProgressBar1.Increment(1)
            Next
            ' When any row collided, the selection is cleared, and the status line reports the
            ' count with singular or plural wording.
            If eventfired Then
                ListView1.SelectedItems.Clear()
                If errors = 1 Then
                    Listview1status.Text = errors & " File was not renamed because filename already exists"
                Else
                    Listview1status.Text = errors & " Files were not renamed because filename already exists"
                End If
            End If
            ' The destination list is rebuilt only if its panel is shown and it already had items.
            ' When the panel is hidden, the list is emptied instead.
            If My.Settings.showdestinationpanel And ListView2.Items.Count > 0 Then
                Populate_listbox2()
            ElseIf Not My.Settings.showdestinationpanel Then
                ListView2.Items.Clear()
            End If
            GC.Collect()
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Visible = False
            StatusLabel.Text = "Quick Rename Finished."
        ElseIf Not My.Settings.IMANEXPERT Then
            If all Then
                MsgBox("No Files in source file list have been found.")
            Else
                MsgBox("No Files in source file list have been selected.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replacing the whole filename makes trimming, character replacement and the case or removal
    ''' options pointless. So their groups are disabled and their values are cleared or unchecked.
    ''' </summary>
    Private Sub CheckBox_replaceentirefilename_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_replaceentirefilename.CheckedChanged
        If CheckBox_replaceentirefilename.Checked Then
            GroupBox_replacecharacters.Enabled = False
            GroupBox_filenamelefttrim.Enabled = False
            GroupBox_filenamerighttrim.Enabled = False
            ' Each of these unchecks raises that box's own handler, which calls populate_listbox2
            ' again. Those handlers do not touch this box, because they react only when their box
            ' becomes checked.
            CheckBox_filenamelowercase.Checked = False
            CheckBox_filenameuppercase.Checked = False
            CheckBox_removeallnumbers.Checked = False
            CheckBox_removeallletters.Checked = False
            CheckBox_removeallspaces.Checked = False
            CheckBox_removeallsymbols.Checked = False
            TextBox_replace_string.Text = Nothing
            TextBox_replace_string_with.Text = Nothing
            TextBox_replace_string2.Text = Nothing
            TextBox_replace_string_with2.Text = Nothing
            ' The hint is shown once, and only while no consecutive number or letter option is on.
            ' Setting userknowsaboutreplacingfilename stops it from appearing again.
            If Not CheckBox_useconsnumsb4file.Checked And Not CheckBox_useconslettersb4file.Checked And Not CheckBox_useconsnumsafterfile.Checked And Not CheckBox_useconslettersafterfile.Checked And Not My.Settings.userknowsaboutreplacingfilename Then
                Alert("Replacing Entire Filename", "It is a good idea to use consecutive numbers and or letters" & vbLf & "when using the ''Replace Entire Filename'' setting.")
                My.Settings.userknowsaboutreplacingfilename = True
            End If
        Else
            GroupBox_filenamelefttrim.Enabled = True
            GroupBox_filenamerighttrim.Enabled = True
            GroupBox_replacecharacters.Enabled = True
        End If
        populate_listbox2()
    End Sub
    Private Sub CheckBox_filenamelowercase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filenamelowercase.CheckedChanged
        ' Lowercase and uppercase exclude each other, and either one cancels whole-name
        ' replacement. Unchecking that box runs its handler, which re-enables the disabled groups.
        If CheckBox_filenamelowercase.Checked Then
            CheckBox_filenameuppercase.Checked = False
            CheckBox_replaceentirefilename.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub CheckBox_filenameuppercase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_filenameuppercase.CheckedChanged
        If CheckBox_filenameuppercase.Checked Then
            CheckBox_filenamelowercase.Checked = False
            CheckBox_replaceentirefilename.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub CheckBox_removeallnumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_removeallnumbers.CheckedChanged
        ' Each removal option can be combined with the others, but it turns off whole-name
        ' replacement, since that would discard the result.
        If CheckBox_removeallnumbers.Checked Then
            CheckBox_replaceentirefilename.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub CheckBox_removeallletters_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_removeallletters.CheckedChanged
        If CheckBox_removeallletters.Checked Then
            CheckBox_replaceentirefilename.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub CheckBox_removeallspaces_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_removeallspaces.CheckedChanged
        If CheckBox_removeallspaces.Checked Then
            CheckBox_replaceentirefilename.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub CheckBox_removeallsymbols_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_removeallsymbols.CheckedChanged
        If CheckBox_removeallsymbols.Checked Then
            CheckBox_replaceentirefilename.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub SetFolderAsDestinaitionDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFolderAsDestinaitionDirectoryToolStripMenuItem.Click
        treeview1setdestinationdir()
    End Sub
    ''' <summary>
    ''' Both left-trim check boxes read this one value, so the preview is rebuilt only while one of
    ''' them is checked.
    ''' </summary>
    Private Sub NumericUpDown_trimleft_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_trimleft.ValueChanged
        If Checkbox_filetrimleft.Checked Or Checkbox_filetrimleft2.Checked Then
            populate_listbox2()
        End If
    End Sub
    ''' <summary>
    ''' Both right-trim check boxes share this value in the same way as the left-trim pair.
    ''' </summary>
    Private Sub NumericUpDown_trimright_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_trimright.ValueChanged
        If Checkbox_filetrimright.Checked Or Checkbox_filetrimright2.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub Checkbox_filetrimleft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox_filetrimleft.CheckedChanged
        ' The plain left and right trims may be combined with each other. Each second-variant box,
        ' in contrast, excludes all three others.
        If Checkbox_filetrimleft.Checked Then
            Checkbox_filetrimleft2.Checked = False
            Checkbox_filetrimright2.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub Checkbox_filetrimleft2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox_filetrimleft2.CheckedChanged
        ' Checking this second variant leaves it as the only trim option checked.
        If Checkbox_filetrimleft2.Checked Then
            Checkbox_filetrimleft.Checked = False
            Checkbox_filetrimright.Checked = False
            Checkbox_filetrimright2.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub Checkbox_filetrimright_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox_filetrimright.CheckedChanged
        If Checkbox_filetrimright.Checked Then
            Checkbox_filetrimleft2.Checked = False
            Checkbox_filetrimright2.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub Checkbox_filetrimright2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox_filetrimright2.CheckedChanged
        If Checkbox_filetrimright2.Checked Then
            Checkbox_filetrimleft.Checked = False
            Checkbox_filetrimleft2.Checked = False
            Checkbox_filetrimright.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub Button_addreplacementchars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_addreplacementchars.Click
        ' A pair is stored as one string "find | replacement". It is skipped when the find text is
        ' empty, when it equals its replacement (no change) or when the identical pair is already
        ' listed.
        If TextBox_replace_string.Text <> String.Empty And TextBox_replace_string.Text <> TextBox_replace_string_with.Text And Not ListBox_Replacechars1.Items.Contains(TextBox_replace_string.Text & " | " & TextBox_replace_string_with.Text) Then
            ListBox_Replacechars1.Items.Add(TextBox_replace_string.Text & " | " & TextBox_replace_string_with.Text)
            populate_listbox2()
        End If
    End Sub
    Private Sub Button_addreplacementextensions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_addreplacementextensions.Click
        ' Extension replacement pairs follow the same format and the same three skip rules as the
        ' character list above.
        If TextBox_replace_string2.Text <> String.Empty And TextBox_replace_string2.Text <> TextBox_replace_string_with2.Text And Not ListBox_replacementextensions.Items.Contains(TextBox_replace_string2.Text & " | " & TextBox_replace_string_with2.Text) Then
            ListBox_replacementextensions.Items.Add(TextBox_replace_string2.Text & " | " & TextBox_replace_string_with2.Text)
            populate_listbox2()
        End If
    End Sub
    Private Sub Button_removereplacementchars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_removereplacementchars.Click
        Dim madechanges As Boolean = False
        ' madechanges is set only when something was selected, so pressing the button with nothing
        ' selected does not rebuild the preview.
        If ListBox_Replacechars1.SelectedItems.Count > 0 Then
            ' Removing an item shifts the indices after it, so the last selected one goes first and
            ' the loop repeats until no index remains selected.
            While ListBox_Replacechars1.SelectedIndices.Count > 0
                ListBox_Replacechars1.Items.RemoveAt(ListBox_Replacechars1.SelectedIndices(ListBox_Replacechars1.SelectedIndices.Count - 1))
            End While
            madechanges = True
        End If
        If madechanges Then
            populate_listbox2()
        End If
    End Sub
    Private Sub Button_removereplacementextensions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_removereplacementextensions.Click
        Dim madechanges As Boolean = False
        If ListBox_replacementextensions.SelectedItems.Count > 0 Then
            ' The extension list is cleared of its selection using the same last-first removal as
            ' the character list.
            While ListBox_replacementextensions.SelectedIndices.Count > 0
                ListBox_replacementextensions.Items.RemoveAt(ListBox_replacementextensions.SelectedIndices(ListBox_replacementextensions.SelectedIndices.Count - 1))
            End While
            madechanges = True
        End If
        If madechanges Then
            populate_listbox2()
        End If
    End Sub
    Private Sub ListBox_Replacechars1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_Replacechars1.SelectedIndexChanged
        ' The remove button is visible only while at least one pair is selected.
        If ListBox_Replacechars1.SelectedIndices.Count > 0 Then
            Button_removereplacementchars.Visible = True
        Else
            Button_removereplacementchars.Visible = False
        End If
    End Sub
    Private Sub ListBox_replacementextensions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_replacementextensions.SelectedIndexChanged
        If ListBox_replacementextensions.SelectedIndices.Count > 0 Then
            Button_removereplacementextensions.Visible = True
        Else
            Button_removereplacementextensions.Visible = False
        End If
    End Sub
    Private Sub CheckBox_custombeginningstring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_custombeginningstring.CheckedChanged
        populate_listbox2()
    End Sub
    Private Sub CheckBox_useconsnumsb4file_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_useconsnumsb4file.CheckedChanged
        ' Numbers and letters before the filename exclude each other. Leaving both unchecked is
        ' allowed.
        If CheckBox_useconsnumsb4file.Checked Then
            CheckBox_useconslettersb4file.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub CheckBox_useconslettersb4file_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_useconslettersb4file.CheckedChanged
        If CheckBox_useconslettersb4file.Checked Then
            CheckBox_useconsnumsb4file.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub NumericUpDown_beginconsecwithnum1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_beginconsecwithnum1.ValueChanged
        ' The preview shows itl of the start value, lowercased when the case box is checked. The
        ' file preview is rebuilt only if a before-filename consecutive option uses this value.
        If Not CheckBox_conslettercase.Checked Then
            TextBox_itlpreview1.Text = itl(Convert.ToInt32(NumericUpDown_beginconsecwithnum1.Value))
        Else
            TextBox_itlpreview1.Text = LCase(itl(Convert.ToInt32(NumericUpDown_beginconsecwithnum1.Value)))
        End If
        If CheckBox_useconsnumsb4file.Checked Or CheckBox_useconslettersb4file.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub CheckBox_conslettercase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_conslettercase.CheckedChanged
        ' The existing preview text is recased directly rather than rebuilt from the start value.
        ' Only the letters option depends on case, so only it triggers a preview rebuild.
        If CheckBox_conslettercase.Checked Then
            TextBox_itlpreview1.Text = LCase(TextBox_itlpreview1.Text)
        Else
            TextBox_itlpreview1.Text = UCase(TextBox_itlpreview1.Text)
        End If
        If CheckBox_useconslettersb4file.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub NumericUpDown_padbeginningnums_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_padbeginningnums.ValueChanged
        ' A value of 1 grays the box, and any other value restores the normal window background.
        If NumericUpDown_padbeginningnums.Value = 1 Then
            NumericUpDown_padbeginningnums.BackColor = Color.Gray
        Else
            NumericUpDown_padbeginningnums.BackColor = Color.FromKnownColor(KnownColor.Window)
        End If
        If CheckBox_useconsnumsb4file.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub CheckBox_addspace1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_addspace1.CheckedChanged
        ' The space setting only affects names while a before-filename consecutive option is on.
        If CheckBox_useconsnumsb4file.Checked Or CheckBox_useconslettersb4file.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub CheckBox_customendstring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_customendstring.CheckedChanged
        populate_listbox2()
    End Sub
    Private Sub CheckBox_useconsnumsafterfile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_useconsnumsafterfile.CheckedChanged
        ' Numbers and letters after the filename exclude each other, in the same way as the
        ' before-filename pair.
        If CheckBox_useconsnumsafterfile.Checked Then
            CheckBox_useconslettersafterfile.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub CheckBox_useconslettersafterfile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_useconslettersafterfile.CheckedChanged
        If CheckBox_useconslettersafterfile.Checked Then
            CheckBox_useconsnumsafterfile.Checked = False
        End If
        populate_listbox2()
    End Sub
    Private Sub NumericUpDown_beginconsecwithnum2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_beginconsecwithnum2.ValueChanged
        ' This is the after-filename preview, built like the before-filename one but from the
        ' second start value and the second case box.
        If Not CheckBox_conslettercase2.Checked Then
            TextBox_itlpreview2.Text = itl(Convert.ToInt32(NumericUpDown_beginconsecwithnum2.Value))
        Else
            TextBox_itlpreview2.Text = LCase(itl(Convert.ToInt32(NumericUpDown_beginconsecwithnum2.Value)))
        End If
        If CheckBox_useconsnumsafterfile.Checked Or CheckBox_useconslettersafterfile.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub CheckBox_conslettercase2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_conslettercase2.CheckedChanged
        If CheckBox_conslettercase2.Checked Then
            TextBox_itlpreview2.Text = LCase(TextBox_itlpreview2.Text)
        Else
            TextBox_itlpreview2.Text = UCase(TextBox_itlpreview2.Text)
        End If
        If CheckBox_useconslettersafterfile.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub NumericUpDown_padendingnums_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_padendingnums.ValueChanged
        ' Unlike the beginning padding, here both 0 and 1 gray the box.
        If NumericUpDown_padendingnums.Value = 1 Or NumericUpDown_padendingnums.Value = 0 Then
            NumericUpDown_padendingnums.BackColor = Color.Gray
        Else
            NumericUpDown_padendingnums.BackColor = Color.FromKnownColor(KnownColor.Window)
        End If
        If CheckBox_useconsnumsafterfile.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub CheckBox_addspace2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_addspace2.CheckedChanged
        If CheckBox_useconsnumsafterfile.Checked Or CheckBox_useconslettersafterfile.Checked Then
            populate_listbox2()
        End If
    End Sub
    Private Sub buttonflipimageccw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonflipimageccw.Click
    End Sub
    Private Sub buttonflipimagecw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonflipimagecw.Click
    End Sub
    ''' <summary>
    ''' Changing the selection refreshes the status text for the source list.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        listview1statusupdate()
    End Sub
    ''' <summary>
    ''' Each menu item passes its own fixed index together with itself as sender. The indexes are 1
    ''' size, 2 date, 3 modified date, 4 read-only, 5 hidden and 6 system.
    ''' </summary>
    Private Sub SizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeToolStripMenuItem.Click
        togglelistview1details(1, sender)
    End Sub
    Private Sub DateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateToolStripMenuItem.Click
        togglelistview1details(2, sender)
    End Sub
    Private Sub ModifiedDateToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifiedDateToolStripMenuItem1.Click
        togglelistview1details(3, sender)
    End Sub
    Private Sub ReadOnlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadOnlyToolStripMenuItem.Click
        togglelistview1details(4, sender)
    End Sub
    Private Sub HiddenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenToolStripMenuItem.Click
        togglelistview1details(5, sender)
    End Sub
    Private Sub SystemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemToolStripMenuItem.Click
        togglelistview1details(6, sender)
    End Sub
    ''' <summary>
    ''' The handler names do not match the items they handle. The Handles clause shows this one
    ''' serves the second size item, and the handlers below pass the same indexes 1 to 6 for
    ''' ListView2.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeToolStripMenuItem2.Click
        togglelistview2details(1, sender)
    End Sub
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateToolStripMenuItem2.Click
        togglelistview2details(2, sender)
    End Sub
    Private Sub ModifiedDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifiedDateToolStripMenuItem.Click
        togglelistview2details(3, sender)
    End Sub
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadonlyToolStripMenuItem2.Click
        togglelistview2details(4, sender)
    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiddenToolStripMenuItem2.Click
        togglelistview2details(5, sender)
    End Sub
    Private Sub SystemToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemToolStripMenuItem1.Click
        togglelistview2details(6, sender)
    End Sub
    Private Sub CheckBox_applyfileattributes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_applyfileattributes.CheckedChanged
        ' The attribute button is updated before the group is enabled or disabled. The preview is
        ' then rebuilt so attribute changes appear or disappear.
        disable_enable_sourceattributebutton()
        If CheckBox_applyfileattributes.Checked Then
            GroupBox_fileattributes.Enabled = True
        Else
            GroupBox_fileattributes.Enabled = False
        End If
        populate_listbox2()
    End Sub
    Private Sub RefresFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefresFileToolStripMenuItem.Click
        populate_listbox1()
    End Sub
    Private Sub RefreshDestinationFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshDestinationFilesToolStripMenuItem.Click
        Populate_listbox2()
    End Sub
    ''' <summary>
    ''' The button and the menu item share this handler. An empty directory text opens nothing.
    ''' </summary>
    Private Sub buttonexploresourcedir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonexploresourcedir.Click, ExploreSourceDirectoryToolStripMenuItem.Click
        If ComboBox_Source_Dir.Text <> String.Empty Then
            Open_Explorer(ComboBox_Source_Dir.Text)
        End If
    End Sub
    Private Sub buttonexploredestinationdir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExploreDestinationDirectoryToolStripMenuItem1.Click, buttonexploredestinationdir2.Click
        If ComboBox_Destination_dir.Text <> String.Empty Then
            Open_Explorer(ComboBox_Destination_dir.Text)
        End If
    End Sub
    Private Sub ComboBox_Source_Dir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Source_Dir.Click
        ' The cached locations are loaded on every click, before the list is dropped down, so the
        ' list reflects the current cache.
        Source_dir_cache_locations_load()
        ComboBox_Source_Dir.DroppedDown = True
    End Sub
    Private Sub ComboBox_Destination_dir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Destination_dir.Click
        Destination_dir_cache_locations_load()
        ComboBox_Destination_dir.DroppedDown = True
    End Sub
    Private Sub ComboBox_Destination_dir_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Destination_dir.DropDownClosed
        ' After a pick, the background shows the error color when the chosen text is not an
        ' existing directory, and the normal window color otherwise.
        If My.Computer.FileSystem.DirectoryExists(ComboBox_Destination_dir.Text) Then
            ComboBox_Destination_dir.BackColor = Color.FromKnownColor(KnownColor.Window)
        Else
            ComboBox_Destination_dir.BackColor = My.Settings.ERRORCOLOR
        End If
    End Sub
    ''' <summary>
    ''' Reports whether Timer1 is running. No return type is declared, so the Boolean result comes
    ''' back as Object.
    ''' </summary>
    Function ismonitoron()
        If Timer1.Enabled Then
            Return True
        End If
        Return False
    End Function
End Class
