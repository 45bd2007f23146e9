' Writes the current rename setup to a text file as simple key=value lines grouped under bracketed
' section headers, which closes with an [EndForm1] marker. The filter and the source directory
' come first. If the user agrees, each source list entry follows, then the destination directory.
' Next come the rename options, the two replacement lists and the file attribute and date options.
' The mode shown on the move/copy button and a timer interval held on Form2 are saved too, so a
' loader can rebuild both forms from one file. Unless the expert setting is on, the user is told
' once the file is closed.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub saveallrenamesettings(ByVal savefilename As String)
        ' Passing False for append means an existing file at this path is overwritten rather than
        ' extended. The writer is held as Object, so every writeline call below is late-bound and
        ' resolved at run time.
        Dim savedata As Object = My.Computer.FileSystem.OpenTextFileWriter(savefilename, False)
        savedata.writeline("[PRSAVEDATA]")
        savedata.writeline("")
        savedata.writeline("")
        savedata.writeline("")
        savedata.writeline("[Filter]")
        ' Each value is the control's raw text after the key's equals sign, so a reader must split
        ' on the first equals sign only.
        savedata.writeline("FText=" & ComboBox_SourceDir_Wildcard.Text)
        savedata.writeline("[Source Directory]")
        savedata.writeline("SD=" & ComboBox_Source_Dir.Text)
        ' The prompt is skipped entirely when the list is empty, so no file entries are written
        ' and the user is not asked.
        If ListView1.Items.Count > 0 Then
            If MsgBox("Would you like to save source file list.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                For Each ListBoxItem2 In ListView1.Items
                    ' Entries sit between the SD line and the destination header, and each is
                    ' marked with "=Existing" so it has the same key=value shape as the other
                    ' lines.
                    savedata.writeline(ListBoxItem2.text & "=Existing")
                Next
            End If
        End If
        savedata.writeline("[Destination Directory]")
        savedata.writeline("DD=" & ComboBox_Destination_dir.Text)
        savedata.writeline("[FORM1SETTINGS]")
        ' The move-or-copy choice is kept as the button's current caption, not as a flag.
        savedata.writeline("MOVEORCOPY=" & buttoncopyormove.Text)
        ' Reads the interval from Form2's default instance, so that form's current control value
        ' is saved even when it is not shown.
        savedata.writeline("NumericUpDownmonitorsourcedirtick=" & Form2.NumericUpDownmonitorsourcedirtick.Value)
        ' Boolean.ToString gives "True" or "False", which Boolean.Parse can read back.
        savedata.writeline("CheckBox_filenamelowercase=" & CheckBox_filenamelowercase.Checked.ToString())
        savedata.writeline("CheckBox_filenameuppercase=" & CheckBox_filenameuppercase.Checked.ToString())
        savedata.writeline("CheckBox_replaceentirefilename=" & CheckBox_replaceentirefilename.Checked.ToString())
        savedata.writeline("CheckBox_removeallletters=" & CheckBox_removeallletters.Checked.ToString())
        savedata.writeline("CheckBox_removeallnumbers=" & CheckBox_removeallnumbers.Checked.ToString())
        savedata.writeline("CheckBox_removeallspaces=" & CheckBox_removeallspaces.Checked.ToString())
        savedata.writeline("CheckBox_removeallsymbols=" & CheckBox_removeallsymbols.Checked.ToString())
        savedata.writeline("CheckBox_conslettercase=" & CheckBox_conslettercase.Checked.ToString())
        savedata.writeline("CheckBox_conslettercase2=" & CheckBox_conslettercase2.Checked.ToString())
        savedata.writeline("CheckBox_addspace1=" & CheckBox_addspace1.Checked.ToString())
        savedata.writeline("CheckBox_addspace2=" & CheckBox_addspace2.Checked.ToString())
        savedata.writeline("Checkbox_filetrimleft=" & Checkbox_filetrimleft.Checked.ToString())
        savedata.writeline("Checkbox_filetrimleft2=" & Checkbox_filetrimleft2.Checked.ToString())
        savedata.writeline("Checkbox_filetrimright=" & Checkbox_filetrimright.Checked.ToString())
        savedata.writeline("Checkbox_filetrimright2=" & Checkbox_filetrimright2.Checked.ToString())
        savedata.writeline("NumericUpDown_trimleft=" & NumericUpDown_trimleft.Value)
        savedata.writeline("NumericUpDown_trimright=" & NumericUpDown_trimright.Value)
        savedata.writeline("CheckBox_custombeginningstring=" & CheckBox_custombeginningstring.Checked.ToString())
        savedata.writeline("TextBox_Beginning_String=" & TextBox_Beginning_String.Text)
        savedata.writeline("CheckBox_useconsnumsb4file=" & CheckBox_useconsnumsb4file.Checked.ToString())
        savedata.writeline("CheckBox_useconslettersb4file=" & CheckBox_useconslettersb4file.Checked.ToString())
        savedata.writeline("NumericUpDown_beginconsecwithnum1=" & NumericUpDown_beginconsecwithnum1.Value)
        savedata.writeline("NumericUpDown_padbeginningnums=" & NumericUpDown_padbeginningnums.Value)
        savedata.writeline("CheckBox_customendstring=" & CheckBox_customendstring.Checked.ToString())
        savedata.writeline("TextBox_End_String=" & TextBox_End_String.Text)
        savedata.writeline("CheckBox_useconsnumsafterfile=" & CheckBox_useconsnumsafterfile.Checked.ToString())
        savedata.writeline("CheckBox_useconslettersafterfile=" & CheckBox_useconslettersafterfile.Checked.ToString())
        savedata.writeline("NumericUpDown_beginconsecwithnum2=" & NumericUpDown_beginconsecwithnum2.Value)
        savedata.writeline("NumericUpDown_padendingnums=" & NumericUpDown_padendingnums.Value)
        ' Start and end markers are written only when the list has items, so an empty list leaves
        ' no section at all, not an empty one.
        If ListBox_Replacechars1.Items.Count > 0 Then
            savedata.writeline("[LISTBOXREPLACE1]")
            For Each ListBoxItem In ListBox_Replacechars1.Items
                ' Each item takes one line of its own, and the end marker tells a reader where the
                ' list stops.
                savedata.writeline(ListBoxItem)
            Next
            savedata.writeline("[ENDLISTBOXREPLACE1]")
        End If
        If ListBox_replacementextensions.Items.Count > 0 Then
            savedata.writeline("[LISTBOXREPLACE2]")
            For Each ListBoxItem2 In ListBox_replacementextensions.Items
                savedata.writeline(ListBoxItem2)
            Next
            savedata.writeline("[ENDLISTBOXREPLACE2]")
        End If
        savedata.writeline("Checkbox_filetrimleft=" & Checkbox_filetrimleft.Checked.ToString())
        savedata.writeline("Checkbox_filetrimleft2=" & Checkbox_filetrimleft2.Checked.ToString())
        savedata.writeline("Checkbox_filetrimright=" & Checkbox_filetrimright.Checked.ToString())
        savedata.writeline("Checkbox_filetrimright2=" & Checkbox_filetrimright2.Checked.ToString())
        savedata.writeline("NumericUpDown_trimleft=" & NumericUpDown_trimleft.Value)
        savedata.writeline("NumericUpDown_trimright=" & NumericUpDown_trimright.Value)
        ' The trim start positions are saved only here, after the list sections.
        savedata.writeline("NumericUpDown_trimstart=" & NumericUpDown_trimstart.Value)
        savedata.writeline("NumericUpDown_trimstart2=" & NumericUpDown_trimstart2.Value)
        savedata.writeline("CheckBox_applyfileattributes=" & CheckBox_applyfileattributes.Checked.ToString())
        savedata.writeline("CheckBox_fileattributereadonly=" & CheckBox_fileattributereadonly.Checked.ToString())
        savedata.writeline("CheckBox_fileattributehide=" & CheckBox_fileattributehide.Checked.ToString())
        ' Concatenating a DateTime formats it with the current culture, so reading it back relies
        ' on the same culture settings.
        savedata.writeline("DateTimePicker_filecreated=" & DateTimePicker_filecreated.Value)
        savedata.writeline("DateTimePicker_filemodified=" & DateTimePicker_filemodified.Value)
        savedata.writeline("CheckBox_filecreateddate=" & CheckBox_filecreateddate.Checked.ToString())
        savedata.writeline("CheckBox_filemodifieddate=" & CheckBox_filemodifieddate.Checked.ToString())
        savedata.writeline("[EndForm1]")
        ' Closing the writer flushes the buffered lines to disk; the success message below comes
        ' only after this step.
        savedata.close()
        ' Users with the expert setting turned on get no confirmation message after a save.
        If My.Settings.IMANEXPERT = False Then
            Alert("Success", savefilename & vbCr & "Has been successfuly saved.")
        End If
    End Sub

End Class
