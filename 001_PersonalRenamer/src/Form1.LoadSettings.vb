' Restores a saved renaming session from a sectioned text file into Form1's controls and into the
' shared Form2 instance. The reader walks the file top to bottom in one pass. In order, it takes a
' header check, the wildcard filter, the source directory and its saved file names, the
' destination directory, and two fixed-position lines. Then comes a key=value block that runs
' until an EndForm1 marker. Every exit path ends in one cleanup block, which closes the reader,
' turns list auto-population back on and refreshes both lists.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the settings file at filenametoopen. Order matters because each section is found by
    ''' scanning forward from the last line read, so sections must appear in the order this method
    ''' reads them.
    ''' </summary>
    Private Sub loadallrenamsettings(ByVal filenametoopen As String)
        Dim thesourcedir1 As String
        ' Collects the saved file names that still exist under the restored source directory. They
        ' are offered to the user before anything is put into ListView1.
        Dim savedfilenames As New List(Of String)
        ' Starts as Nothing so the cleanup block can tell whether the file was ever opened before
        ' it calls close.
        Dim settingsreader As Object = Nothing

        ' From here on, any runtime error jumps to endsub1. Examples are a matched key whose line
        ' has no "=", or a value a control rejects. Settings applied before the error stay
        ' applied, the lines after it are not loaded, and the error is shown.
        On Error GoTo endsub1
        ' A missing file skips all parsing and clearing, so the current settings stay as they are
        ' and only the message and cleanup run.
        If My.Computer.FileSystem.FileExists(filenametoopen) Then
            ' The lists and directory boxes are emptied before reading, so a file that stops
            ' partway leaves them empty instead of mixing old and new entries.
            ListView1.Items.Clear()
            ListView2.Items.Clear()
            ListBox_Replacechars1.Items.Clear()
            ListBox_replacementextensions.Items.Clear()
            ' Stays False for the whole load and is set back to True in the cleanup block on every
            ' path.
            autopopulatelistbox2 = False
            ComboBox_Source_Dir.Text = String.Empty
            ComboBox_Destination_dir.Text = String.Empty
            ' Held as Object, so ReadLine and Close are bound at run time. ReadLine returns
            ' Nothing at end of file, which ends each search loop below.
            settingsreader = My.Computer.FileSystem.OpenTextFileReader(filenametoopen)
            Dim currentline As Object = settingsreader.readline
            ' The first line must contain PRSAVEDATA somewhere in it. Any other first line is
            ' rejected before any setting is read.
            If currentline Like "*PRSAVEDATA*" Then
                'To Read a section
                While currentline Like "*Filter*" = False And currentline IsNot Nothing
                    currentline = settingsreader.readline
                End While
                ' The filter value is taken from the line right after the one containing "Filter",
                ' and only if it begins with "FText=". Otherwise the wildcard box keeps its
                ' current text, and this same line becomes the starting point of the Source Dir
                ' search.
                currentline = settingsreader.readline
                If currentline Like "FText=*" Then
                    ComboBox_SourceDir_Wildcard.Text = Split(currentline, "=")(1)
                End If
                ' If the line read just above already contains "Source Dir", this loop does not
                ' run and that line is treated as the header.
                While Not currentline Like "*Source Dir*" And currentline IsNot Nothing
                    currentline = settingsreader.readline
                End While
                'Get the source directory
                currentline = settingsreader.readline
                thesourcedir1 = Split(currentline, "=")(1)
                ' Set provisionally here. Every branch of the file-list prompt below assigns it
                ' again before Populate_listbox1 is called.
                usefilesinlistview1 = True
                ComboBox_Source_Dir.Text = thesourcedir1
                ' The scan starts on the source directory line itself and runs up to the
                ' Destination Dir header. Each line's text before "=" is treated as a file name
                ' relative to the source directory.
                While currentline Like "*Destination Dir*" = False And currentline IsNot Nothing
                    ' The key is appended to the directory with no separator added. For example,
                    ' source "C:\pics\" and line "a.jpg=x" check "C:\pics\a.jpg", so a directory
                    ' saved without a trailing backslash matches nothing. Blank lines and names
                    ' not found on disk are dropped.
                    If currentline <> Nothing And currentline <> String.Empty And My.Computer.FileSystem.FileExists(thesourcedir1 & Split(currentline, "=")(0)) Then
                        savedfilenames.Add(Split(currentline, "=")(0))
                    End If
                    currentline = settingsreader.readline
                End While
                ' The prompt only appears when at least one saved name still exists on disk. With
                ' none, the load goes straight to the directory-based listing.
                If savedfilenames.Count() > 0 Then
                    If MsgBox("Would you like to load saved file list.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListView1.Items.Clear()
                        For Each savedfilename As String In savedfilenames
                            ' The file name is passed as both the item text and the image key.
                            ListView1.Items.Add(savedfilename, savedfilename)
                        Next
                        usefilesinlistview1 = True
                        ' Populate_listbox1 runs only after usefilesinlistview1 has its final
                        ' value, in each of the three branches.
                        Populate_listbox1()
                    Else
                        usefilesinlistview1 = False
                        Populate_listbox1()
                    End If
                Else
                    usefilesinlistview1 = False
                    Populate_listbox1()
                End If
                ' The destination value is the line right after the Destination Dir header. If
                ' that header was never found, the reader is already at end of file, Split yields
                ' a single empty element, and index 1 sends control to endsub1.
                currentline = settingsreader.readline
                Dim thedestinationdir As String = Split(currentline, "=")(1)
                ComboBox_Destination_dir.Text = thedestinationdir
                ' A missing FORM1SETTINGS header is not an error. The form settings are skipped,
                ' and the load still completes with both directories restored.
                currentline = settingsreader.readline
                If currentline Like "*FORM1SETTINGS*" Then
                    ' The first two lines of this section are read by position, not by key. Their
                    ' text before "=" is ignored, and only the values are used.
                    currentline = settingsreader.readline
                    buttoncopyormove.Text = Split(currentline, "=")(1)
                    'Autotimer Tick Marks
                    currentline = settingsreader.readline
                    ' The text is converted to the NumericUpDown's Decimal value on assignment. A
                    ' non-numeric value, or one outside the control's range, raises an error that
                    ' lands in endsub1.
                    Form2.NumericUpDownmonitorsourcedirtick.Value = Split(currentline, "=")(1)
                    'everything else on form1
                    currentline = settingsreader.readline
                    ' Computed once here for the first key line, and again at the bottom of the
                    ' loop for each following line.
                    Dim linekey As Object = Split(currentline, "=")(0)
                    While currentline Like "*EndForm1*" = False And currentline IsNot Nothing
                        ' Keys that match no Case are skipped silently, so unknown or misspelled
                        ' keys neither fail nor change anything.
                        Select Case linekey
                            Case "CheckBox_filenamelowercase"
                                ' Only the exact text "True" checks the box. Any other value, such
                                ' as "true" or "1", unchecks it.
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_filenamelowercase.Checked = True
                                Else
                                    CheckBox_filenamelowercase.Checked = False
                                End If
                            Case "CheckBox_filenameuppercase"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_filenameuppercase.Checked = True
                                Else
                                    CheckBox_filenameuppercase.Checked = False
                                End If
                            Case "CheckBox_removeallletters"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_removeallletters.Checked = True
                                Else
                                    CheckBox_removeallletters.Checked = False
                                End If
                            Case "CheckBox_removeallnumbers"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_removeallnumbers.Checked = True
                                Else
                                    CheckBox_removeallnumbers.Checked = False
                                End If
                            Case "CheckBox_removeallspaces"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_removeallspaces.Checked = True
                                Else
                                    CheckBox_removeallspaces.Checked = False
                                End If
                            Case "CheckBox_removeallsymbols"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_removeallsymbols.Checked = True
                                Else
                                    CheckBox_removeallsymbols.Checked = False
                                End If
                            Case "Checkbox_filetrimleft"
                                If Split(currentline, "=")(1) = "True" Then
                                    Checkbox_filetrimleft.Checked = True
                                Else
                                    Checkbox_filetrimleft.Checked = False
                                End If
                            Case "Checkbox_filetrimleft2"
                                If Split(currentline, "=")(1) = "True" Then
                                    Checkbox_filetrimleft2.Checked = True
                                Else
                                    Checkbox_filetrimleft2.Checked = False
                                End If
                            Case "Checkbox_filetrimright"
                                If Split(currentline, "=")(1) = "True" Then
                                    Checkbox_filetrimright.Checked = True
                                Else
                                    Checkbox_filetrimright.Checked = False
                                End If
                            Case "Checkbox_filetrimright2"
                                If Split(currentline, "=")(1) = "True" Then
                                    Checkbox_filetrimright2.Checked = True
                                Else
                                    Checkbox_filetrimright2.Checked = False
                                End If
                            Case "NumericUpDown_trimleft"
                                ' Only the text between the first and second "=" is used. For
                                ' example, "NumericUpDown_trimleft=5" sets "5".
                                NumericUpDown_trimleft.Text = Split(currentline, "=")(1)
                            Case "NumericUpDown_trimright"
                                NumericUpDown_trimright.Text = Split(currentline, "=")(1)
                            Case "CheckBox_conslettercase"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_conslettercase.Checked = True
                                Else
                                    CheckBox_conslettercase.Checked = False
                                End If
                            Case "CheckBox_conslettercase2"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_conslettercase2.Checked = True
                                Else
                                    CheckBox_conslettercase2.Checked = False
                                End If
                            Case "CheckBox_addspace1"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_addspace1.Checked = True
                                Else
                                    CheckBox_addspace1.Checked = False
                                End If
                            Case "CheckBox_addspace2"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_addspace2.Checked = True
                                Else
                                    CheckBox_addspace2.Checked = False
                                End If
                            Case "CheckBox_custombeginningstring"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_custombeginningstring.Checked = True
                                Else
                                    CheckBox_custombeginningstring.Checked = False
                                End If
                            Case "TextBox_Beginning_String"
                                ' A value that itself contains "=" keeps only its first part. For
                                ' example, "TextBox_Beginning_String=a=b" sets "a".
                                TextBox_Beginning_String.Text = Split(currentline, "=")(1)
                            Case "CheckBox_useconsnumsb4file"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_useconsnumsb4file.Checked = True
                                Else
                                    CheckBox_useconsnumsb4file.Checked = False
                                End If
                            Case "CheckBox_useconslettersb4file"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_useconslettersb4file.Checked = True
                                Else
                                    CheckBox_useconslettersb4file.Checked = False
                                End If
                            Case "NumericUpDown_beginconsecwithnum1"
                                NumericUpDown_beginconsecwithnum1.Text = Split(currentline, "=")(1)
                            Case "NumericUpDown_padbeginningnums"
                                NumericUpDown_padbeginningnums.Text = Split(currentline, "=")(1)
                            Case "CheckBox_customendstring"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_customendstring.Checked = True
                                Else
                                    CheckBox_customendstring.Checked = False
                                End If
                            Case "TextBox_End_String"
                                TextBox_End_String.Text = Split(currentline, "=")(1)
                            Case "CheckBox_useconsnumsafterfile"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_useconsnumsafterfile.Checked = True
                                Else
                                    CheckBox_useconsnumsafterfile.Checked = False
                                End If
                            Case "CheckBox_useconslettersafterfile"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_useconslettersafterfile.Checked = True
                                Else
                                    CheckBox_useconslettersafterfile.Checked = False
                                End If
                            Case "NumericUpDown_beginconsecwithnum2"
                                NumericUpDown_beginconsecwithnum2.Text = Split(currentline, "=")(1)
                            Case "NumericUpDown_padendingnums"
                                NumericUpDown_padendingnums.Text = Split(currentline, "=")(1)
                            Case "CheckBox_replaceentirefilename"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_replaceentirefilename.Checked = True
                                Else
                                    CheckBox_replaceentirefilename.Checked = False
                                End If
                            ' Section marker lines have no "=", so the whole line is the key. The
                            ' lines below are read raw, "=" included, until one containing
                            ' ENDLISTBOXREPLACE1.
                            Case "[LISTBOXREPLACE1]"
                                Dim replacecharsline As String = settingsreader.readline
                                ' The end-marker line is consumed here and not added. The outer
                                ' loop's next read therefore starts on the line after it.
                                While Not replacecharsline Like "*ENDLISTBOXREPLACE1*"
                                    ListBox_Replacechars1.Items.Add(replacecharsline)
                                    replacecharsline = settingsreader.readline
                                End While
                            Case "[LISTBOXREPLACE2]"
                                ' Works the same way as the first replace list, for the second
                                ' list ending at ENDLISTBOXREPLACE2.
                                Dim replaceextensionline As String = settingsreader.readline
                                While Not replaceextensionline Like "*ENDLISTBOXREPLACE2*"
                                    ListBox_replacementextensions.Items.Add(replaceextensionline)
                                    replaceextensionline = settingsreader.readline
                                End While
                            Case "Checkbox_filetrimleft"
                                If Split(currentline, "=")(1) = "True" Then
                                    Checkbox_filetrimleft.Checked = True
                                Else
                                    Checkbox_filetrimleft.Checked = False
                                End If
                            Case "Checkbox_filetrimleft2"
                                If Split(currentline, "=")(1) = "True" Then
                                    Checkbox_filetrimleft2.Checked = True
                                Else
                                    Checkbox_filetrimleft2.Checked = False
                                End If
                            Case "Checkbox_filetrimright"
                                If Split(currentline, "=")(1) = "True" Then
                                    Checkbox_filetrimright.Checked = True
                                Else
                                    Checkbox_filetrimright.Checked = False
                                End If
                            Case "Checkbox_filetrimright2"
                                If Split(currentline, "=")(1) = "True" Then
                                    Checkbox_filetrimright2.Checked = True
                                Else
                                    Checkbox_filetrimright2.Checked = False
                                End If
                            Case "NumericUpDown_trimleft"
                                NumericUpDown_trimleft.Text = Split(currentline, "=")(1)
                            Case "NumericUpDown_trimright"
                                NumericUpDown_trimright.Text = Split(currentline, "=")(1)
                            Case "NumericUpDown_trimstart"
                                ' These two keys appear only in this later group of cases, unlike
                                ' the trim checkboxes and counts handled above.
                                NumericUpDown_trimstart.Text = Split(currentline, "=")(1)
                            Case "NumericUpDown_trimstart2"
                                NumericUpDown_trimstart2.Text = Split(currentline, "=")(1)
                            Case "CheckBox_applyfileattributes"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_applyfileattributes.Checked = True
                                Else
                                    CheckBox_applyfileattributes.Checked = False
                                End If
                            Case "CheckBox_fileattributehide"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_fileattributehide.Checked = True
                                Else
                                    CheckBox_fileattributehide.Checked = False
                                End If
                            Case "CheckBox_fileattributereadonly"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_fileattributereadonly.Checked = True
                                Else
                                    CheckBox_fileattributereadonly.Checked = False
                                End If
                            Case "DateTimePicker_filecreated"
                                ' The text is converted to a Date on assignment. An unparseable
                                ' value, or one outside the picker's MinDate to MaxDate range,
                                ' goes to endsub1.
                                DateTimePicker_filecreated.Value = Split(currentline, "=")(1)
                            Case "DateTimePicker_filemodified"
                                DateTimePicker_filemodified.Value = Split(currentline, "=")(1)
                            Case "CheckBox_filecreateddate"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_filecreateddate.Checked = True
                                Else
                                    CheckBox_filecreateddate.Checked = False
                                End If
                            Case "CheckBox_filemodifieddate"
                                If Split(currentline, "=")(1) = "True" Then
                                    CheckBox_filemodifieddate.Checked = True
                                Else
                                    CheckBox_filemodifieddate.Checked = False
                                End If
                        End Select
                        ' The key is recomputed for every new line. The loop ends at a line
                        ' containing "EndForm1", or at the end of the file.
                        currentline = settingsreader.readline
                        ' At end of file, currentline is Nothing, and Split returns a single empty
                        ' element. Index 0 therefore does not fail, and the While test then ends
                        ' the loop.
                        linekey = Split(currentline, "=")(0)
                    End While
                End If
            Else
                ' The reader is closed before the jump, and Err.Number is still zero. The cleanup
                ' block therefore shows no second message for this case.
                settingsreader.close()
                MsgBox("File Format is incorrect Renamer Cannot read this file." & vbCr & filenametoopen, MsgBoxStyle.Critical)
                ' The jump goes to the shared cleanup instead of the success steps below, so
                ' ListView1 does not get focus.
                GoTo messiness
            End If
            settingsreader.close()
            ' On success, the code then falls through into the cleanup block, which closes the
            ' reader again and calls Populate_listbox2 once more.
            ListView1.Focus()
            Populate_listbox2()
        Else
            ' settingsreader is still Nothing on this path, so the cleanup below only restores the
            ' flag and refreshes the lists.
            MsgBox("File not found." & vbCr & filenametoopen, MsgBoxStyle.Critical)
        End If
' Both labels mark the same cleanup block. It is reached on success, on a missing file, on a bad
' header and through On Error, which closes the file and tells the user.
endsub1:
messiness:
        ' This guard covers the paths where the file was never opened. It also covers an error
        ' thrown before or during opening.
        If settingsreader IsNot Nothing Then settingsreader.close()
        ' Err.Number is non-zero only when control arrived through On Error. The second message,
        ' with the error's description, therefore appears only for failures partway through the
        ' file.
        If Err.Number <> 0 Then MsgBox("File Format is incorrect Renamer Cannot read this file." & vbCr & filenametoopen & vbCr & Err.Description, MsgBoxStyle.Critical)
        ' Re-enables the flag cleared at the start, whether the load succeeded, was rejected or
        ' failed partway.
        autopopulatelistbox2 = True
        If ListView1.Items.Count < 0 Then
            Populate_listbox1()
        End If
        ' Runs on every path, so the second list is refreshed even when the file was missing or
        ' rejected.
        Populate_listbox2()
    End Sub

End Class
