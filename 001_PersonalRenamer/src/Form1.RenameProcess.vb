' Turns a batch of listed names into renamed, moved or copied files or folders, and builds new
' names from the form's options. Start_Rename_Process walks ListView1, whose entries are names
' under the source directory, and pairs each one with the ListView2 entry at the same index as its
' new name. Rename_File_string derives a new name from a single name using the checkboxes, trim
' counters, replacement lists and custom strings. Each completed operation is recorded through
' SAVERENAMETOUNDOLIST with a one-letter kind, optionally logged, and counted on the status
' labels. My.Settings FOLDERMODE picks directory or file operations throughout, and both lists are
' cleared after a batch.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing when ListView1 is empty. ListView2 must hold an entry at every index ListView1
    ''' has, since each new name is looked up by the source item's index. Paths are built by plain
    ''' concatenation, so both directory texts must already end with a separator.
    ''' </summary>
    Private Sub Start_Rename_Process()
        If ListView1.Items.Count > 0 Then
            ToolStripProgressBar1.Visible = True
            ' Maximum is ListView2's count while the loop steps once per ListView1 item, so the
            ' bar fills only when both lists are the same length.
            ToolStripProgressBar1.Maximum = ListView2.Items.Count
            Dim NEWFILENAMEORNAME As String
            Dim RENAMEDFILEORNAME As String
            ' Kept for the numbering advance after the loops; it counts every listed item, skipped
            ' or failed ones included.
            Dim totalitemscount As Integer = ListView2.Items.Count
            'Main copy rename move function ************************************************
            If aresourceanddestinationequal() Then
                ' In-place branch: each item keeps its folder and only its name changes.
                For Each item In ListView1.Items
                    NEWFILENAMEORNAME = ListView2.Items(ListView1.Items.IndexOf(item)).Text
                    RENAMEDFILEORNAME = ComboBox_Destination_dir.Text & NEWFILENAMEORNAME
                    ' Renames only when the new name differs from the old and nothing of the same
                    ' kind already sits at the target path. The existence check uses the
                    ' destination directory text, while the rename itself happens in the source
                    ' directory.
                    If Not item.Text = ListView2.Items(ListView1.Items.IndexOf(item)).Text And Not If(My.Settings.FOLDERMODE, My.Computer.FileSystem.DirectoryExists(RENAMEDFILEORNAME), My.Computer.FileSystem.FileExists(RENAMEDFILEORNAME)) Then
                        Try
                            ' RenameFile and RenameDirectory take a bare new name, not a path, so
                            ' the item stays where it is; a failure jumps to the Catch and skips
                            ' both the undo entry and the success log.
                            If My.Settings.FOLDERMODE Then My.Computer.FileSystem.RenameDirectory(ComboBox_Source_Dir.Text & item.Text, ListView2.Items(ListView1.Items.IndexOf(item)).Text) Else My.Computer.FileSystem.RenameFile(ComboBox_Source_Dir.Text & item.Text, ListView2.Items(ListView1.Items.IndexOf(item)).Text)
                            ' Undo entries carry a kind letter: R here, M for moves and C for
                            ' copies further down.
                            SAVERENAMETOUNDOLIST("R", ComboBox_Source_Dir.Text & item.Text, ComboBox_Destination_dir.Text & ListView2.Items(ListView1.Items.IndexOf(item)).Text)
                            If My.Settings("LOGFILERENAMES") = True Then
                                logitem("Renamed File [" & ComboBox_Source_Dir.Text & item.Text & "]      -      [" & ComboBox_Destination_dir.Text & ListView2.Items(ListView1.Items.IndexOf(item)).Text & "]")
                            End If
                        Catch ex As Exception
                            If My.Settings.LOGFILEERRORS = True Then
                                logitem("Error: Cannot rename [" & ComboBox_Source_Dir.Text & item.Text & "] to [" & RENAMEDFILEORNAME & "] ->>" & ex.Message)
                            End If
                        End Try
                        ' The status line updates after the attempt whether it succeeded or
                        ' failed.
                        StatusLabel.Text = "Renaming < " & item.Text & " >"
                        StatusStrip1.Refresh()
                    Else
                        If My.Settings("LOGFILEERRORS") = True Then
                            logitem("**Skip file rename [" & ComboBox_Source_Dir.Text & item.Text & "] (No changes to filename)")
                        End If
                    End If
                    ' Dates and attributes go to the renamed file, or to the file itself when its name
                    ' stays as it was, never to another file already holding the new name.
                    If item.Text = NEWFILENAMEORNAME Or Not My.Computer.FileSystem.FileExists(ComboBox_Source_Dir.Text & item.Text) Then applyattributestofile(RENAMEDFILEORNAME)
                    ToolStripProgressBar1.Increment(1)
                    ' The counter is read back from the label itself: the first space-separated
                    ' word is parsed and incremented, e.g. "4 Files Processed" becomes "5 Files
                    ' Processed", so the label must always start with a number and a space.
                    labelstatuslistboxlog.Text = CDbl(Split(labelstatuslistboxlog.Text, " ")(0)) + 1 & " Files Processed"
                    ' Form2's counter is only kept in step while Timer2 runs.
                    If Timer2.Enabled = True Then
                        Form2.labelmonitorlog.Text = CDbl(Split(Form2.labelmonitorlog.Text, " ")(0)) + 1 & " Files Processed"
                    End If
                Next
            Else
                ' Move-or-copy branch: the item goes to the destination directory under its new
                ' name.
                For Each item In ListView1.Items
                    NEWFILENAMEORNAME = ListView2.Items(ListView1.Items.IndexOf(item)).Text
                    RENAMEDFILEORNAME = ComboBox_Destination_dir.Text & NEWFILENAMEORNAME
                    ' Proceeds only when the source item exists and the target path is free, both
                    ' checked as directories or as files according to FOLDERMODE.
                    If If(My.Settings.FOLDERMODE, My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text & item.Text) And Not My.Computer.FileSystem.DirectoryExists(RENAMEDFILEORNAME), My.Computer.FileSystem.FileExists(ComboBox_Source_Dir.Text & item.Text) And Not My.Computer.FileSystem.FileExists(RENAMEDFILEORNAME)) Then
                        ' A running Timer2 forces a move whatever the button says; otherwise a
                        ' caption starting with Move chooses move over copy.
                        If buttoncopyormove.Text Like "Move*" Or Timer2.Enabled = True Then
                            StatusLabel.Text = "Moving & Renaming < " & item.Text & " >"
                            StatusStrip1.Refresh()
                            Try
                                If My.Settings.FOLDERMODE Then My.Computer.FileSystem.MoveDirectory(ComboBox_Source_Dir.Text & item.Text, RENAMEDFILEORNAME) Else My.Computer.FileSystem.MoveFile(ComboBox_Source_Dir.Text & item.Text, RENAMEDFILEORNAME)
                                SAVERENAMETOUNDOLIST("M", ComboBox_Source_Dir.Text & item.Text, RENAMEDFILEORNAME)
                                If My.Settings("LOGFILERENAMES") = True Then
                                    logitem("Moved File [" & ComboBox_Source_Dir.Text & item.Text & "]      -      [" & RENAMEDFILEORNAME & "]")
                                End If
                            Catch ex As Exception
                                If My.Settings.LOGFILEERRORS = True Then
                                    logitem("Error: Cannot rename [" & ComboBox_Source_Dir.Text & item.Text & "] to [" & RENAMEDFILEORNAME & "] ->>" & ex.Message)
                                End If
                            End Try
                        Else
                            StatusLabel.Text = "Copying & Renaming < " & item.Text & " >"
                            StatusStrip1.Refresh()
                            Try
                                If My.Settings.FOLDERMODE Then My.Computer.FileSystem.CopyDirectory(ComboBox_Source_Dir.Text & item.Text, RENAMEDFILEORNAME) Else My.Computer.FileSystem.CopyFile(ComboBox_Source_Dir.Text & item.Text, RENAMEDFILEORNAME)
                                SAVERENAMETOUNDOLIST("C", ComboBox_Source_Dir.Text & item.Text, RENAMEDFILEORNAME)
                                If My.Settings("LOGFILERENAMES") = True Then
                                    logitem("Copied File [" & ComboBox_Source_Dir.Text & item.Text & "]      -      [" & RENAMEDFILEORNAME & "]")
                                End If
                            Catch ex As Exception
                                If My.Settings.LOGFILEERRORS = True Then
                                    logitem("Error: Cannot rename [" & ComboBox_Source_Dir.Text & item.Text & "] to [" & RENAMEDFILEORNAME & "] ->>" & ex.Message)
                                End If
                            End Try
                        End If
                        ' Only a file this batch moved or copied gets the dates and attributes.
                        applyattributestofile(RENAMEDFILEORNAME)
                    Else
                        If My.Settings("LOGFILEERRORS") = True Then
                            logitem("**Skipped File [" & ComboBox_Source_Dir.Text & item.Text & "] (Destination file already exists or / Source File does not exist)")
                        End If
                    End If
                    ' Advances for skipped items too, so the bar and counters track items visited,
                    ' not items changed.
                    ToolStripProgressBar1.Increment(1)
                    labelstatuslistboxlog.Text = CDbl(Split(labelstatuslistboxlog.Text, " ")(0)) + 1 & " Files Processed"
                    If Timer2.Enabled = True Then
                        Form2.labelmonitorlog.Text = CDbl(Split(Form2.labelmonitorlog.Text, " ")(0)) + 1 & " Files Processed"
                    End If
                Next
            End If
            ' While Form2's monitor button offers Stop, the consecutive-number start values move
            ' past this batch, e.g. a start of 1 with 5 items becomes 6, so the next batch
            ' continues the sequence instead of reusing numbers.
            If Form2.buttonmonitorcontrol.Text Like "*Stop*" Then
                If CheckBox_useconsnumsb4file.Checked = True Or CheckBox_useconslettersb4file.Checked = True Then
                    NumericUpDown_beginconsecwithnum1.Value = NumericUpDown_beginconsecwithnum1.Value + totalitemscount
                End If
                If CheckBox_useconsnumsafterfile.Checked = True Or CheckBox_useconslettersafterfile.Checked = True Then
                    NumericUpDown_beginconsecwithnum2.Value = NumericUpDown_beginconsecwithnum2.Value + totalitemscount
                End If
            End If
            ' Clearing both lists ends the batch; a second call then returns at the Count check
            ' until names are loaded again.
            ListView1.Items.Clear()
            ListView2.Items.Clear()
            GC.Collect()
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Visible = False
            StatusLabel.Text = "Rename Finished."
        End If
    End Sub
    ''' <summary>
    ''' Builds a new name by applying the options in a fixed order: split off the extension, then
    ''' case, removals, trims and replacement pairs, then custom beginning and end text.
    ''' </summary>
    Function Rename_File_string(ByVal stringtorename As String) As String
        ' In Visual Basic an empty string compares equal to Nothing here, so both empty and
        ' Nothing come back unchanged.
        If stringtorename <> Nothing Then
            Dim FILEEXT
            ' The extension is split off only in FILEMODE and when a dot is present.
            ' FileInfo.Extension includes the dot, e.g. "My Photo.JPG" gives ".JPG" and leaves "My
            ' Photo" as the name part.
            If InStr(stringtorename, ".") > 0 And My.Settings.FILEMODE = True Then
                FILEEXT = My.Computer.FileSystem.GetFileInfo(stringtorename).Extension
            Else
                FILEEXT = ""
            End If
            Dim filenamestring = Microsoft.VisualBasic.Left(stringtorename, Len(stringtorename) - Len(FILEEXT))

            ' Replacing the whole name empties the name part and skips every later name and
            ' extension edit, leaving only the extension and any custom text, e.g. "a.txt" with
            ' beginning string "X" becomes "X.txt".
            If CheckBox_replaceentirefilename.Checked = True Then
                filenamestring = ""
            ElseIf CheckBox_replaceentirefilename.Checked = False Then
                ' Lowercase wins when both case boxes are ticked.
                If CheckBox_filenamelowercase.Checked = True Then
                    filenamestring = LCase(filenamestring)
                ElseIf CheckBox_filenameuppercase.Checked = True Then
                    filenamestring = UCase(filenamestring)
                End If
                ' Removals run in this order: numbers, letters, spaces, symbols.
                If CheckBox_removeallnumbers.Checked = True Then
                    filenamestring = remove_all_numbers(filenamestring)
                End If
                If CheckBox_removeallletters.Checked = True Then
                    filenamestring = remove_all_letters(filenamestring)
                End If
                If CheckBox_removeallspaces.Checked = True Then
                    filenamestring = remove_all_spaces(filenamestring)
                End If
                If CheckBox_removeallsymbols.Checked = True Then
                    filenamestring = remove_all_symbols(filenamestring)
                End If
                Dim trimmedstring = Nothing
                ' The left trim and then the right trim each run only when its count is above
                ' zero. A start count first holds that many characters aside at the protected end
                ' and rejoins them after the trim.
                If Checkbox_filetrimleft.Checked = True Or Checkbox_filetrimleft2.Checked = True Or Checkbox_filetrimright.Checked = True Or Checkbox_filetrimright2.Checked = True Then
                    If NumericUpDown_trimleft.Value > 0 Then
                        If NumericUpDown_trimstart.Value > 0 Then
                            trimmedstring = Mid(filenamestring, 1, NumericUpDown_trimstart.Value)
                            filenamestring = Mid(filenamestring, NumericUpDown_trimstart.Value + 1)
                        End If
                        If Checkbox_filetrimleft.Checked = True Then
                            ' Drops the first n characters: "abcdefgh" with n = 3 gives "defgh".
                            ' With a start count of 2, "ab" is held aside, "cdefgh" loses "cde",
                            ' and rejoining gives "abfgh".
                            filenamestring = Mid(filenamestring, NumericUpDown_trimleft.Value + 1)
                        ElseIf Checkbox_filetrimleft2.Checked = True Then
                            If Len(filenamestring) > NumericUpDown_trimleft.Value Then
                                ' This keeps only the first n characters, e.g. "abcdefgh" with n =
                                ' 3 gives "abc"; names no longer than n stay unchanged.
                                filenamestring = StrReverse(Mid(StrReverse(filenamestring), Len(filenamestring) - NumericUpDown_trimleft.Value + 1))
                            End If
                        End If
                        If Not trimmedstring = Nothing Then
                            ' trimmedstring is reset so the right trim starts without a held
                            ' part.
                            filenamestring = trimmedstring & filenamestring : trimmedstring = Nothing
                        End If
                    End If
                    If NumericUpDown_trimright.Value > 0 Then
                        If NumericUpDown_trimstart2.Value > 0 Then
                            ' Holds the last m characters aside, e.g. "abcdefgh" with m = 2 holds
                            ' "gh" and leaves "abcdef".
                            trimmedstring = StrReverse(Mid(StrReverse(filenamestring), 1, NumericUpDown_trimstart2.Value))
                            filenamestring = StrReverse(Mid(StrReverse(filenamestring), NumericUpDown_trimstart2.Value + 1))
                        End If
                        If Checkbox_filetrimright.Checked = True Then
                            ' Drops the last n characters by trimming the reversed string:
                            ' "abcdefgh" with n = 3 gives "abcde".
                            filenamestring = StrReverse(Mid(StrReverse(filenamestring), NumericUpDown_trimright.Value + 1))
                        ElseIf Checkbox_filetrimright2.Checked = True Then
                            If Len(filenamestring) > NumericUpDown_trimright.Value Then
                                ' Keeps only the last n characters: "abcdefgh" with n = 3 gives
                                ' "fgh"; names no longer than n stay unchanged.
                                filenamestring = Mid(filenamestring, Len(filenamestring) - NumericUpDown_trimright.Value + 1)
                            End If
                        End If
                        If Not trimmedstring = Nothing Then
                            filenamestring = filenamestring & trimmedstring : trimmedstring = Nothing
                        End If
                    End If
                End If
                ' Each entry reads old | new and is split on " | ", so every entry must contain
                ' that separator. Pairs apply in list order, so a later pair sees the output of
                ' earlier ones.
                For Each item In ListBox_Replacechars1.Items
                    Dim itemsplit = Split(item, " | ")
                    filenamestring = Replace(filenamestring, itemsplit(0), itemsplit(1))
                Next
                ' The same pair format edits the extension with its dot, so a pair can match
                ' ".JPG" as a whole.
                For Each item In ListBox_replacementextensions.Items
                    Dim itemsplit = Split(item, " | ")
                    FILEEXT = Replace(FILEEXT, itemsplit(0), itemsplit(1))
                Next
            End If
            ' The result is the name part plus the extension unless custom text is ticked.
            Rename_File_string = filenamestring & FILEEXT
            If CheckBox_custombeginningstring.Checked = True Or CheckBox_customendstring.Checked = True Then
                If CheckBox_custombeginningstring.Checked = True And CheckBox_customendstring.Checked = True Then
                    ' Beginning text goes before the name and end text between name and extension:
                    ' "abc" with ".txt", "X_" and "_v2" gives "X_abc_v2.txt".
                    Rename_File_string = TextBox_Beginning_String.Text & filenamestring & TextBox_End_String.Text & FILEEXT
                ElseIf CheckBox_custombeginningstring.Checked = True And CheckBox_customendstring.Checked = False Then
                    Rename_File_string = TextBox_Beginning_String.Text & filenamestring & FILEEXT
                ElseIf CheckBox_customendstring.Checked = True And CheckBox_custombeginningstring.Checked = False Then
                    Rename_File_string = filenamestring & TextBox_End_String.Text & FILEEXT
                End If
            End If
        Else : Return stringtorename
        End If
    End Function
End Class
