' Builds a preview of new folder names in ListView2 from the entries listed in ListView1, then
' checks that preview before a rename can start. Populate_listbox2_foldermode validates both
' directories and normalizes the destination path. It then passes each source name through
' Rename_File_string, adds counters and copies or overrides the column values, and finishes by
' calling testrenamer. testrenamer runs three checks that each return row indexes, colours the
' rows those checks flag, and enables or disables Start. checkforinvalidchars runs last. Every
' pass reuses ToolStripProgressBar1 and StatusLabel, and the preview relies on ListView2 rows
' matching ListView1 rows index for index.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.ServiceProcess

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub Populate_listbox2_foldermode()
        ' When the destination box still holds the stored placeholder text from settings, it takes
        ' the source path, so the preview targets the source folder.
        If ComboBox_Destination_dir.Text = My.Settings.copysourcedirtextstring Then ComboBox_Destination_dir.Text = ComboBox_Source_Dir.Text

        ' Nothing below runs unless autopopulatelistbox2 is set, so the preview is only rebuilt
        ' when that flag allows it.
        If autopopulatelistbox2 Then

            ComboBox_Destination_dir.BackColor = Color.FromKnownColor(KnownColor.Window)
            'check if source directory exists
            If My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text) = False Then
                'if source does not exist
                ComboBox_Destination_dir.Enabled = False
                ' With no source folder there is nothing to preview, so the source list is emptied
                ' and the destination box is locked until a valid source is chosen.
                ListView1.Items.Clear()
                DisableRenameStart("Source directory does not exist.")
                Return
            End If

            'check if destination directory does not exist
            If My.Computer.FileSystem.DirectoryExists(ComboBox_Destination_dir.Text) = False Then
                ListView2.Items.Clear()
                DisableRenameStart("Destination Directory does not exist.")
                Return
            End If

            ' The destination panel is shown whenever a valid pair of folders is reached, so the
            ' preview list is visible.
            If My.Settings.showdestinationpanel = False Then showdestinationpanel()


            ComboBox_Destination_dir.Text = LTrim(ComboBox_Destination_dir.Text)
            ComboBox_Destination_dir.Text = RTrim(ComboBox_Destination_dir.Text)
            ' Only a path that already contains a separator gets one appended, using the same kind
            ' it contains; for example "D:\out" becomes "D:\out\". A path with no separator is
            ' left unchanged.
            If InStr(ComboBox_Destination_dir.Text, "\") Then
                If InStrRev(ComboBox_Destination_dir.Text, "\") <> Len(ComboBox_Destination_dir.Text) Then ComboBox_Destination_dir.Text = ComboBox_Destination_dir.Text & "\"
            ElseIf InStr(ComboBox_Destination_dir.Text, "/") Then
                If InStrRev(ComboBox_Destination_dir.Text, "/") <> Len(ComboBox_Destination_dir.Text) Then ComboBox_Destination_dir.Text = ComboBox_Destination_dir.Text & "/"
            End If


            ''''' This calls save for the destination dir
            Destination_dir_location_save()

            ListView2.Focus()
            '###############################################
            '#############################################

            Dim spacechar As String
            ' Each space flag adds one space between a counter and the name, on its own side of
            ' the name.
            Dim spacechar2 As String
            If CheckBox_addspace1.Checked = True Then
                spacechar = " "
            Else
                spacechar = ""
            End If
            If CheckBox_addspace2.Checked = True Then
                spacechar2 = " "
            Else
                spacechar2 = ""
            End If

            ' The pad values give the minimum digit count; a shorter counter is left-filled with
            ' zeros.
            Dim beginnumpadd As Integer = Convert.ToInt32(NumericUpDown_padbeginningnums.Value)
            Dim endingnumpadd As Integer = Convert.ToInt32(NumericUpDown_padendingnums.Value)

            ' The counters are Objects, so the arithmetic and comparisons below are late-bound on
            ' whatever the up-down values hold.
            Dim counter As Object = NumericUpDown_beginconsecwithnum1.Value
            Dim counter2 As Object = NumericUpDown_beginconsecwithnum2.Value

            ' A counter that compares equal to Nothing starts from 0 instead.
            If counter = Nothing Then counter = 0
            If counter2 = Nothing Then counter2 = 0

            If ComboBox_Source_Dir.Text <> "" And ComboBox_Destination_dir.Text <> "" And My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text) = True And My.Computer.FileSystem.DirectoryExists(ComboBox_Destination_dir.Text) Then

                ' The copy-or-move button only makes sense when the two folders differ, so it is
                ' hidden when they are the same.
                If Not aresourceanddestinationequal() Then
                    buttoncopyormove.Visible = True
                ElseIf aresourceanddestinationequal() Then
                    buttoncopyormove.Visible = False
                End If
                ' Mono raises no VisibleChanged for this change, so the destination box is fitted here.
                MenuStrip4_SizeChanged(buttoncopyormove, EventArgs.Empty)
                ' The preview is rebuilt from scratch, so the rows added below line up with
                ' ListView1 by index.
                StatusLabel.Image = Nothing
                ListView2.Items.Clear()
                Listview2status.Text = "0 Items."
                If ListView1.Items.Count > 0 Then
                    ToolStripProgressBar1.Value = 0
                    ToolStripProgressBar1.Visible = True
                    ToolStripProgressBar1.Maximum = ListView1.Items.Count
                    ' Each source entry yields exactly one preview row, which keeps ListView2 and
                    ' ListView1 indexes equal for the column copying below.
                    For Each item In ListView1.Items
                        StatusLabel.Text = "Generating sample foldernames < " & item.text & " >"
                        StatusStrip1.Refresh()
                        ' Rename_File_string supplies the renamed base name, and the counters are
                        ' added around that result.
                        Dim foldername As Object = Rename_File_string(item.text)
                        'PAD CONS NUMS BEGINING ##############################################################
                        If (CheckBox_useconsnumsb4file.Checked = True) Or (CheckBox_useconslettersb4file.Checked = True) Then
                            If CheckBox_useconsnumsb4file.Checked = True Then
                                ' Example: pad 3 and counter 7 give "007" plus the space and the
                                ' name. With counter 1234 and pad 3 no zeros are added, giving
                                ' "1234".
                                If beginnumpadd > Len(counter.ToString) Then
                                    foldername = StrDup(beginnumpadd - Len(counter.ToString), "0") & counter.ToString & spacechar & foldername
                                Else
                                    foldername = counter.ToString & spacechar & foldername
                                End If
                                counter = counter + 1
                            End If

                            ' Numbers and letters share one counter. With both checked and counter
                            ' 1, "1 name" is built first, the counter becomes 2, and itl(2) is
                            ' then put in front, so the letter ends up leftmost.
                            If CheckBox_useconslettersb4file.Checked = True Then
                                ' A letter is never generated from a 0 counter; the counter is
                                ' lifted to 1 first.
                                If counter = 0 Then
                                    counter = 1
                                End If
                                If CheckBox_conslettercase.Checked = False Then
                                    foldername = itl(counter) & spacechar & foldername
                                Else
                                    foldername = LCase$(itl(counter)) & spacechar & foldername
                                End If
                                counter = counter + 1
                            End If
                        End If
                        '##################################################################

                        'PAD CONS NUMS after  ##############################################################
                        If (CheckBox_useconsnumsafterfile.Checked = True) Or (CheckBox_useconslettersafterfile.Checked = True) Then
                            If CheckBox_useconsnumsafterfile.Checked = True Then
                                ' Example: ending pad 2, counter2 5 and the second space flag give
                                ' "name 05". Letters, when enabled, are appended after the number
                                ' using the same counter2.
                                If endingnumpadd > Len(counter2.ToString) Then
                                    foldername = foldername & spacechar2 & StrDup(endingnumpadd - Len(counter2.ToString), "0") & counter2.ToString
                                Else
                                    foldername = foldername & spacechar2 & counter2.ToString
                                End If
                                counter2 = counter2 + 1
                            End If

                            If CheckBox_useconslettersafterfile.Checked = True Then
                                ' As with the leading counter, letters start from at least 1.
                                If counter2 = 0 Then
                                    counter2 = 1
                                End If
                                If CheckBox_conslettercase2.Checked = False Then
                                    foldername = foldername & spacechar2 & itl(counter2)
                                Else
                                    foldername = foldername & spacechar2 & LCase$(itl(counter2))
                                End If
                                counter2 = counter2 + 1
                            End If
                        End If
                        '##################################################################

                        ListView2.Items.Add(foldername)

                        ' The row just added is the last one, and its Index is also the position
                        ' of its source row in ListView1.
                        Dim addedentry As ListViewItem = ListView2.Items(ListView2.Items.Count - 1)
                        addedentry.ImageKey = ListView1.Items(addedentry.Index).ImageKey


                        ' Extra columns are only filled when the view type combo is at index 1.
                        ' Subitems are added in column order, and columns with other header texts
                        ' add nothing.
                        If comboboxlistviewtype.SelectedIndex = 1 Then

                            For Each colm As ColumnHeader In ListView2.Columns

                                Select Case colm.Text
                                    Case "Size"
                                        ' colm.Index is used to read the source row, so ListView1
                                        ' must have the same column layout as ListView2.
                                        addedentry.SubItems.Add(ListView1.Items(addedentry.Index).SubItems(colm.Index).Text)
                                    Case "Created"
                                        If CheckBox_filecreateddate.Checked = True Then
                                            ' A planned date replaces the source value, in local
                                            ' time like the source list.
                                            addedentry.SubItems.Add(DateTimePicker_filecreated.Value.ToString)
                                        Else
                                            addedentry.SubItems.Add(ListView1.Items(addedentry.Index).SubItems(colm.Index).Text)
                                        End If
                                    Case "Modified"
                                        If CheckBox_filemodifieddate.Checked = True Then
                                            ' A planned modified date replaces the source value,
                                            ' the same way as the created date above.
                                            addedentry.SubItems.Add(DateTimePicker_filemodified.Value.ToString)
                                        Else
                                            addedentry.SubItems.Add(ListView1.Items(addedentry.Index).SubItems(colm.Index).Text)
                                        End If
                                    Case "ReadOnly"
                                        ' When attributes are to be applied, the preview shows the
                                        ' planned Yes/No state. Otherwise it repeats the source
                                        ' folder's current value.
                                        If CheckBox_applyfileattributes.Checked = True Then
                                            If CheckBox_fileattributereadonly.Checked = True Then
                                                addedentry.SubItems.Add("Yes")
                                            Else
                                                addedentry.SubItems.Add("No")
                                            End If
                                        Else
                                            addedentry.SubItems.Add(ListView1.Items(addedentry.Index).SubItems(colm.Index).Text)
                                        End If

                                    Case "Hidden"
                                        If CheckBox_applyfileattributes.Checked = True Then
                                            If CheckBox_fileattributehide.Checked = True Then
                                                addedentry.SubItems.Add("Yes")
                                            Else
                                                addedentry.SubItems.Add("No")
                                            End If
                                        Else
                                            addedentry.SubItems.Add(ListView1.Items(addedentry.Index).SubItems(colm.Index).Text)
                                        End If
                                    Case "System"
                                        If CheckBox_applyfileattributes.Checked = True Then
                                            If CheckBox_fileattributesystem.Checked = True Then
                                                addedentry.SubItems.Add("Yes")
                                            Else
                                                addedentry.SubItems.Add("No")
                                            End If
                                        Else
                                            addedentry.SubItems.Add(ListView1.Items(addedentry.Index).SubItems(colm.Index).Text)
                                        End If
                                End Select

                            Next
                        End If


                        ToolStripProgressBar1.Increment(1)

                    Next

                    ' The progress bar is reset and hidden here because each test in testrenamer
                    ' shows and resets it again.
                    ToolStripProgressBar1.Value = 0
                    ToolStripProgressBar1.Visible = False
                    listview2statusupdate()
                    ' Validation always follows a rebuild, so Start reflects the current preview.
                    testrenamer()
                ElseIf ListView1.Items.Count = 0 Then
                    ' The tests still run on an empty list so Start is updated, and the attribute
                    ' button can be used whenever any attribute or date option is checked.
                    testrenamer()
                    If CheckBox_applyfileattributes.Checked = True Or CheckBox_filecreateddate.Checked = True Or CheckBox_filemodifieddate.Checked = True Then
                        button_applyfileattribues.Enabled = True
                    Else
                        button_applyfileattribues.Enabled = False
                    End If

                    StatusLabel.ForeColor = Color.FromKnownColor(KnownColor.ControlText)

                    ' The folders actually present are counted, so the status can explain why the
                    ' list is empty.
                    Dim foldercounter As Integer = My.Computer.FileSystem.GetDirectories(ComboBox_Source_Dir.Text).Count
                    If foldercounter > 0 Then
                        Dim statuslabeltest As String = "0 out of " & foldercounter.ToString & " Folders loaded"
                        ' The filter hint is added when the first three characters of the filter
                        ' are not "*.*", ignoring case. The second comparison uses a length of 0,
                        ' which always compares equal, so it never adds the hint.
                        If (String.Compare(ComboBox_SourceDir_Wildcard.Text, 0, "*.*", 0, 3, True) <> 0) Or (String.Compare(ComboBox_SourceDir_Wildcard.Text, 0, "*", 0, 0, True) <> 0) Then statuslabeltest = statuslabeltest & ", Check Source filter"
                        If My.Settings.showhiddenitems = False Then statuslabeltest = statuslabeltest & ", Hidden folders not shown"
                        If My.Settings.showsystemitems = False Then statuslabeltest = statuslabeltest & ", System folders not shown"
                        StatusLabel.Text = statuslabeltest
                    ElseIf foldercounter = 0 Then
                        ' A source folder with no subfolders at all gets its own message naming
                        ' that folder.
                        StatusLabel.Text = "0 folders in """ & ComboBox_Source_Dir.Text & """"
                    End If


                End If
            Else
                ' Reached when either path is blank or a folder vanished after the earlier
                ' existence checks.
                DisableRenameStart("Source or destination does not exist.")
            End If


            LabelCancel1.Visible = False
            ' A full collection is forced after building a possibly large preview list.
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Validates the preview in ListView2, colours the problem rows and sets Start accordingly.
    ''' errordependent starts False and is set by any failed check.
    ''' </summary>
    Public Sub testrenamer()

        StatusLabel.Text = "Testing..."
        StatusStrip1.Refresh()

        Dim errordependent As Boolean

        ' A missing folder clears the matching list and disables Start. The name tests below still
        ' run on whatever ListView2 then holds.
        If My.Computer.FileSystem.DirectoryExists(ComboBox_Destination_dir.Text) = False Then
            errordependent = True
            ListView2.Items.Clear()
            DisableRenameStart("Destination directory does not exist.")
        End If

        If My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text) = False Then
            errordependent = True
            ListView1.Items.Clear()
            DisableRenameStart("Source directory does not exist.")
        End If

        ' The selection is cleared so selection highlighting does not hide the error colours set
        ' below.
        ListView2.SelectedItems.Clear()


        ' Each test returns a list of row indexes into ListView2. Each also drives the progress
        ' bar and status text, so they run one after another.
        Dim listviewexistingfiles As Object = testforexistingfilenames() 'listview object
        Dim listviewsamefiles As Object = testforsamefilenames() 'listview object
        Dim listviewemptyfiles As Object = testforemptyfilenames() 'listview object

        Dim statusmessage As String = ""
        ' Every flagged row gets the error colour. Each count is added to the status message, so
        ' several problems can be reported at once.
        If listviewexistingfiles.count > 0 Then
            errordependent = True
            'set background color for problems
            For Each areresult As Object In listviewexistingfiles
                ListView2.Items.Item(areresult).BackColor = My.Settings.ERRORCOLOR
            Next
            statusmessage = statusmessage & listviewexistingfiles.count.ToString & " names already exist, "
        End If

        If listviewsamefiles.count > 0 Then
            errordependent = True
            'set background color for problems
            For Each areresult As Object In listviewsamefiles
                ListView2.Items.Item(areresult).BackColor = My.Settings.ERRORCOLOR
            Next
            statusmessage = statusmessage & listviewsamefiles.count.ToString & " names are the same, "
        End If
        If listviewemptyfiles.count > 0 Then
            errordependent = True
            'set background color for problems
            For Each areresult As Object In listviewemptyfiles
                ListView2.Items.Item(areresult).BackColor = My.Settings.ERRORCOLOR
            Next
            ' This last part has no trailing comma because it is the final possible part of the
            ' message.
            statusmessage = statusmessage & listviewemptyfiles.count.ToString & " names are empty"
        End If

        If errordependent = False Then
            EnableRenameStart()
        ElseIf statusmessage <> String.Empty Then
            ' A missing folder alone keeps its own message from above.
            DisableRenameStart(statusmessage)
        End If
        ' Checked last, so invalid characters keep Start disabled whatever the name tests found.
        Call checkforinvalidchars()

    End Sub


    ''' <summary>
    ''' Scans the four prefix, suffix and replacement boxes for characters not allowed in names
    ''' (quote, slashes, colon, asterisk, question mark, pipe, equals and angle brackets).
    ''' </summary>
    Public Sub checkforinvalidchars()
        Dim errorcausingitem As Object = Nothing
        Dim errorcaught As Boolean = False
        If (TextBox_replace_string_with.Text.Contains("""")) Or (TextBox_replace_string_with.Text.Contains("\")) Or (TextBox_replace_string_with.Text.Contains("/")) Or (TextBox_replace_string_with.Text.Contains(":")) Or (TextBox_replace_string_with.Text.Contains("*")) Or (TextBox_replace_string_with.Text.Contains("?")) Or (TextBox_replace_string_with.Text.Contains("|")) Or (TextBox_replace_string_with.Text.Contains("=")) Or (TextBox_replace_string_with.Text.Contains(">")) Or (TextBox_replace_string_with.Text.Contains("<")) Then
            ' Later boxes overwrite errorcausingitem, so only the last offending box, in the order
            ' replace, replace 2, beginning, end, gets the error colour.
            errorcausingitem = TextBox_replace_string_with
            errorcaught = True
        End If

        If (TextBox_replace_string_with2.Text.Contains("""")) Or (TextBox_replace_string_with2.Text.Contains("\")) Or (TextBox_replace_string_with2.Text.Contains("/")) Or (TextBox_replace_string_with2.Text.Contains(":")) Or (TextBox_replace_string_with2.Text.Contains("*")) Or (TextBox_replace_string_with2.Text.Contains("?")) Or (TextBox_replace_string_with2.Text.Contains("|")) Or (TextBox_replace_string_with2.Text.Contains("=")) Or (TextBox_replace_string_with2.Text.Contains(">")) Or (TextBox_replace_string_with2.Text.Contains("<")) Then
            errorcausingitem = TextBox_replace_string_with2
            errorcaught = True
        End If

        If (TextBox_Beginning_String.Text.Contains("""")) Or (TextBox_Beginning_String.Text.Contains("\")) Or (TextBox_Beginning_String.Text.Contains("/")) Or (TextBox_Beginning_String.Text.Contains(":")) Or (TextBox_Beginning_String.Text.Contains("*")) Or (TextBox_Beginning_String.Text.Contains("?")) Or (TextBox_Beginning_String.Text.Contains("|")) Or (TextBox_Beginning_String.Text.Contains("=")) Or (TextBox_Beginning_String.Text.Contains(">")) Or (TextBox_Beginning_String.Text.Contains("<")) Then
            errorcausingitem = TextBox_Beginning_String
            errorcaught = True
        End If

        If (TextBox_End_String.Text.Contains("""")) Or (TextBox_End_String.Text.Contains("\")) Or (TextBox_End_String.Text.Contains("/")) Or (TextBox_End_String.Text.Contains(":")) Or (TextBox_End_String.Text.Contains("*")) Or (TextBox_End_String.Text.Contains("?")) Or (TextBox_End_String.Text.Contains("|")) Or (TextBox_End_String.Text.Contains("=")) Or (TextBox_End_String.Text.Contains(">")) Or (TextBox_End_String.Text.Contains("<")) Then
            errorcausingitem = TextBox_End_String
            errorcaught = True
        End If

        ' On error, Start and both add-replacement buttons are disabled, so the bad text cannot be
        ' turned into replacement entries.
        If errorcaught = True Then
            DisableRenameStart("Invalid Characters Used in Filename.")
            errorcausingitem.BackColor = My.Settings.ERRORCOLOR
            Button_addreplacementchars.Enabled = False
            Button_addreplacementextensions.Enabled = False
        Else
            'reset back to normal
            TextBox_replace_string_with.BackColor = TextBox_replace_string.BackColor
            ' The colour of TextBox_replace_string serves as the normal colour; the quick-rename
            ' box is reset along with the four checked boxes.
            TextBox_replace_string_with2.BackColor = TextBox_replace_string.BackColor
            TextBox_Beginning_String.BackColor = TextBox_replace_string.BackColor
            TextBox_End_String.BackColor = TextBox_replace_string.BackColor
            textboxquickrename.BackColor = TextBox_replace_string.BackColor
            Button_addreplacementchars.Enabled = True
            Button_addreplacementextensions.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Flags preview rows whose name already exists in the destination. The folder check applies
    ''' only when FILEMODE is False and FOLDERMODE is True, so nothing is flagged when both are
    ''' False.
    ''' </summary>
    Public Function testforexistingfilenames() As Object
        Dim problemrows As New List(Of Integer)
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = True
        ToolStripProgressBar1.Maximum = ListView2.Items.Count
        StatusLabel.Text = "Testing for existing names."
        StatusStrip1.Refresh()
        For Each row As Object In ListView2.Items
            If My.Settings.FILEMODE = True Then
                ' The destination text usually already ends in a separator after
                ' Populate_listbox2_foldermode, so this join can produce a doubled separator.
                If My.Computer.FileSystem.FileExists(ComboBox_Destination_dir.Text & "\" & row.text) = True Then
                    problemrows.Add(ListView2.Items.IndexOf(row))
                End If
            ElseIf My.Settings.FOLDERMODE = True Then
                If My.Computer.FileSystem.DirectoryExists(ComboBox_Destination_dir.Text & "\" & row.text) = True Then
                    problemrows.Add(ListView2.Items.IndexOf(row))
                End If
            End If
            ToolStripProgressBar1.Increment(1)
        Next
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = False
        ' An empty list means no conflicts; testrenamer only reads Count and the indexes.
        Return problemrows
    End Function

    ''' <summary>
    ''' Flags every row whose name repeats an earlier one, including the first occurrence.
    ''' </summary>
    Public Function testforsamefilenames() As Object
        Dim problemrows As New List(Of Integer)
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = True
        ToolStripProgressBar1.Maximum = ListView2.Items.Count
        StatusLabel.Text = "Testing for same filenames."
        StatusStrip1.Refresh()
        ' seennames holds each name the first time it is seen, and seenrows holds that row's index
        ' at the same position.
        Dim seennames As New List(Of String)
        Dim seenrows As New List(Of Integer)
        Dim row As ListViewItem
        For Each row In ListView2.Items
            ' Empty names are skipped here because testforemptyfilenames reports them.
            If row.Text <> String.Empty Then
                ' The match is exact and case-sensitive, so "A" and "a" are not duplicates here.
                If seennames.Contains(row.Text) = False Then
                    seennames.Add(row.Text)
                    seenrows.Add(row.Index)
                Else
                    ' Both the first occurrence and the current row are flagged, each only once.
                    ' Example: names A, B, A, A give [0, 2] at row 2, then row 3 adds 3, giving
                    ' [0, 2, 3].
                    If problemrows.Contains(seenrows(seennames.IndexOf(row.Text))) = False Then problemrows.Add(seenrows(seennames.IndexOf(row.Text)))
                    If problemrows.Contains(row.Index) = False Then problemrows.Add(row.Index)
                End If
            End If
            ToolStripProgressBar1.Increment(1)
        Next
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = False
        Return problemrows
    End Function

    ''' <summary>
    ''' Flags rows whose name is exactly empty; a name of only spaces passes this test.
    ''' </summary>
    Public Function testforemptyfilenames() As Object
        Dim problemrows As New List(Of Integer)
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = True
        ToolStripProgressBar1.Maximum = ListView2.Items.Count
        StatusLabel.Text = "Testing for empty names."
        StatusStrip1.Refresh()
        For Each row As Object In ListView2.Items
            ' IndexOf returns each row's position, which matches the index that testrenamer uses
            ' to colour it.
            If row.text = String.Empty Then
                problemrows.Add(ListView2.Items.IndexOf(row))
            End If
            ToolStripProgressBar1.Increment(1)
        Next
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = False
        Return problemrows
    End Function


End Class
