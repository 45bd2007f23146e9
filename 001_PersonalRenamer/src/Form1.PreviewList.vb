' Builds the preview of new file names in ListView2 from the files listed in ListView1, or hands
' off to the folder-mode routine when that setting is on. Populate_listbox2 first checks that the
' source and destination directories exist, then tidies and saves the destination path. It then
' walks ListView1 in order, passes each name through Rename_File_string and wraps the result with
' optional counters before and after the name. Each ListView2 row is built from the ListView1 row
' at the same index, so icons and detail columns are copied by index. When ListView1 is empty, the
' routine instead reports on the status bar why no files were loaded.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unless autopopulatelistbox2 is True, only the folder-mode hand-off and the destination
    ''' placeholder swap run.
    ''' </summary>
    Sub Populate_listbox2()
        'populates listbox 2


        If My.Settings.FOLDERMODE = True Then
            ' Folder mode takes its own path entirely, and none of the file-based steps below run.
            Populate_listbox2_foldermode()
            Exit Sub
        End If

        ' When the destination box still holds the configured placeholder text, it becomes the
        ' source path, so source and destination are the same directory. This swap runs even when
        ' autopopulatelistbox2 is False.
        If ComboBox_Destination_dir.Text = My.Settings.copysourcedirtextstring Then ComboBox_Destination_dir.Text = ComboBox_Source_Dir.Text

        If autopopulatelistbox2 = True Then
            ComboBox_Destination_dir.BackColor = System.Drawing.Color.FromKnownColor _
             (System.Drawing.KnownColor.Window)

            ' A missing source also disables the destination box and empties ListView1, while the
            ' destination check below only empties ListView2.
            If My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text) = False Then
                ComboBox_Destination_dir.Enabled = False
                ListView1.Items.Clear()
                DisableRenameStart("Source directory does not exist.")
                Exit Sub
            Else
            End If

            If My.Computer.FileSystem.DirectoryExists(ComboBox_Destination_dir.Text) = False Then
                ListView2.Items.Clear()
                DisableRenameStart("Destination Directory does not exist.")
                Exit Sub
            Else
            End If

            'show destination panel on form load is destination dir exists
            If My.Settings.showdestinationpanel = False Then showdestinationpanel()

            ' Trimming comes before the separator check, so a trailing blank cannot hide a
            ' separator that is already at the end.
            ComboBox_Destination_dir.Text = LTrim(ComboBox_Destination_dir.Text)
            ComboBox_Destination_dir.Text = RTrim(ComboBox_Destination_dir.Text)
            'add backslash to path end if not there
            If InStr(ComboBox_Destination_dir.Text, "\") Then
                ' The appended separator matches the one the path already uses: C:\Photos becomes
                ' C:\Photos\ and /home/x becomes /home/x/. A backslash takes precedence if both
                ' kinds occur, and a path with neither is left unchanged.
                If InStrRev(ComboBox_Destination_dir.Text, "\") <> Len(ComboBox_Destination_dir.Text) Then
                    ComboBox_Destination_dir.Text = ComboBox_Destination_dir.Text + "\"
                End If
            ElseIf InStr(ComboBox_Destination_dir.Text, "/") Then
                If InStrRev(ComboBox_Destination_dir.Text, "/") <> Len(ComboBox_Destination_dir.Text) Then
                    ComboBox_Destination_dir.Text = ComboBox_Destination_dir.Text + "/"
                End If
            End If

            ' The path is saved only after trimming and the separator step, so the stored value is
            ' the tidied one.
            Destination_dir_location_save()

            ListView2.Focus()

            Dim strbeginspace As String
            Dim strendingspace As String
            ' Each flag adds one optional space between a counter and the name.
            If CheckBox_addspace1.Checked = True Then strbeginspace = " " Else strbeginspace = ""
            If CheckBox_addspace2.Checked = True Then strendingspace = " " Else strendingspace = ""

            ' Pad widths are minimum digit counts, and shorter counters are filled with leading
            ' zeros.
            Dim ipadbeginning As Integer = Convert.ToInt32(NumericUpDown_padbeginningnums.Value)
            Dim ipadending As Integer = Convert.ToInt32(NumericUpDown_padendingnums.Value)

            ' The counters keep the NumericUpDown values as Object, so they can be incremented and
            ' turned to text below. Each one advances once per file for each counter kind that
            ' uses it.
            Dim beginconsecwithnum1 As Object = NumericUpDown_beginconsecwithnum1.Value
            Dim beginconsecwithnum2 As Object = NumericUpDown_beginconsecwithnum2.Value
            If beginconsecwithnum1 = Nothing Then beginconsecwithnum1 = 0
            If beginconsecwithnum2 = Nothing Then beginconsecwithnum2 = 0

            ' This test repeats the existence checks and also rejects empty text; any failure
            ' falls to the DisableRenameStart branch at the end.
            If Not ComboBox_Source_Dir.Text = Nothing And Not ComboBox_Destination_dir.Text = Nothing And My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text) And My.Computer.FileSystem.DirectoryExists(ComboBox_Destination_dir.Text) Then
                ' The copy/move button is shown only when the two directories differ.
                If Not aresourceanddestinationequal() Then
                    buttoncopyormove.Visible = True
                ElseIf aresourceanddestinationequal() Then
                    buttoncopyormove.Visible = False
                End If
                ' Mono raises no VisibleChanged for this change, so the destination box is fitted here.
                MenuStrip4_SizeChanged(buttoncopyormove, EventArgs.Empty)
                StatusLabel.Image = Nothing
                ' ListView2 must be empty before the loop. Rows are added one per ListView1 row,
                ' so each new row's Index equals the index of its source row.
                ListView2.Items.Clear()
                Listview2status.Text = "0 Items."

                If ListView1.Items.Count > 0 Then
                    ToolStripProgressBar1.Value = 0

                    ToolStripProgressBar1.Visible = True
                    ' The bar advances one step per source row.
                    ToolStripProgressBar1.Maximum = ListView1.Items.Count

                    '^'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    For Each objitmListview1 In ListView1.Items
                        StatusLabel.Text = "Generating sample filenames < " & objitmListview1.text & " >"
                        ' The status strip is refreshed so the label repaints while this loop
                        ' keeps the UI thread busy.
                        StatusStrip1.Refresh()

                        ' The counters are added around this name below, always before the
                        ' extension.
                        Dim strnewfilename As Object = Rename_File_string(objitmListview1.text)


                        Dim strextension As Object
                        'CALC file EXTENSION
                        Try
                            ' If GetFileInfo throws, the whole name is treated as having no
                            ' extension; photo.jpg gives .jpg.
                            strextension = My.Computer.FileSystem.GetFileInfo(strnewfilename).Extension
                        Catch ex As Exception
                            strextension = ""
                        End Try

                        ' This is the name without its extension, e.g. photo; the counters wrap
                        ' this part and the extension is put back when the row is added.
                        Dim strfileex As Object = Microsoft.VisualBasic.Left(strnewfilename, Len(strnewfilename) - Len(strextension))
                        If CheckBox_useconsnumsb4file.Checked = True Or CheckBox_useconslettersb4file.Checked = True Then
                            If CheckBox_useconsnumsb4file.Checked = True Then
                                ' With pad 3, counter 7 and the space on, the result is 007 photo;
                                ' a counter as long as the pad or longer, e.g. 123 with pad 3, is
                                ' used as is.
                                If ipadbeginning > Len(beginconsecwithnum1.ToString) Then
                                    strfileex = StrDup(ipadbeginning - Len(beginconsecwithnum1.ToString), "0") & beginconsecwithnum1.ToString & strbeginspace & strfileex
                                Else
                                    strfileex = beginconsecwithnum1.ToString & strbeginspace & strfileex

                                End If
                                ' The counter advances per file, so the numbers follow ListView1
                                ' order.
                                beginconsecwithnum1 += 1

                            End If
                            ' Letters share beginconsecwithnum1 with the number prefix. With both
                            ' on and the counter at 1, the file becomes itl(2), a space, then 1
                            ' photo, and the counter ends at 3, so it moves by two per file.
                            If CheckBox_useconslettersb4file.Checked = True Then
                                ' A letter counter of 0 is raised to 1 before itl is called.
                                If beginconsecwithnum1 = 0 Then
                                    beginconsecwithnum1 = 1
                                End If
                                ' An unticked case box keeps itl's output unchanged; a ticked one
                                ' lowers it with LCase.
                                If CheckBox_conslettercase.Checked = False Then
                                    strfileex = itl(beginconsecwithnum1) & strbeginspace & strfileex
                                Else
                                    strfileex = LCase(itl(beginconsecwithnum1)) & strbeginspace & strfileex
                                End If
                                beginconsecwithnum1 += 1

                            End If
                        End If

                        'CheckBox_useconslettersafterfile checkbox
                        'NumericUpDown_beginconsecwithnum2 Updown begin characters after filename with
                        If CheckBox_useconsnumsafterfile.Checked = True Or CheckBox_useconslettersafterfile.Checked = True Then
                            If CheckBox_useconsnumsafterfile.Checked = True Then
                                ' The same scheme applies after the name: pad 2, counter 5 and the
                                ' space on give photo 05.
                                If ipadending > Len(beginconsecwithnum2.ToString) Then
                                    strfileex = strfileex & strendingspace & StrDup(ipadending - Len(beginconsecwithnum2.ToString), "0") & beginconsecwithnum2.ToString
                                Else
                                    strfileex = strfileex & strendingspace & beginconsecwithnum2.ToString
                                End If

                                beginconsecwithnum2 += 1
                            End If
                            ' Letters after the name share beginconsecwithnum2 with the number
                            ' suffix, so with both on the letters follow the digits and the
                            ' counter moves by two per file.
                            If CheckBox_useconslettersafterfile.Checked = True Then
                                If beginconsecwithnum2 = 0 Then
                                    beginconsecwithnum2 = 1
                                End If
                                If CheckBox_conslettercase2.Checked = False Then
                                    strfileex = strfileex & strendingspace & itl(beginconsecwithnum2)
                                Else
                                    strfileex = strfileex & strendingspace & LCase(itl(beginconsecwithnum2))
                                End If
                                beginconsecwithnum2 += 1
                            End If
                        End If
                        ' The extension is put back last, e.g. 007 photo 05.jpg.
                        ListView2.Items.Add(strfileex & strextension)


                        ' This is the row just added, and its Index is used to read the matching
                        ' ListView1 row.
                        Dim holderlistview2itm As ListViewItem = ListView2.Items(ListView2.Items.Count - 1)
                        holderlistview2itm.ImageKey = ListView1.Items(holderlistview2itm.Index).ImageKey


                        ' Detail columns are filled only when the view choice is at index 1.
                        ' Columns are matched by header text, and ListView1 must have a column at
                        ' the same Index, since sub-items are read from it by that index.
                        If comboboxlistviewtype.SelectedIndex = 1 Then
                            For Each items As ColumnHeader In ListView2.Columns
                                Select Case items.Text
                                    Case "Size"
                                        ' Size is copied unchanged from the source row.
                                        holderlistview2itm.SubItems.Add(ListView1.Items(holderlistview2itm.Index).SubItems(items.Index).Text)
                                    Case "Created"
                                        ' A ticked created-date box shows the picker's value for
                                        ' every row; otherwise the source text is copied.
                                        If CheckBox_filecreateddate.Checked = True Then
                                            ' A chosen date is shown in local time, like ListView1.
                                            ' Dates that are not overridden are copied as its text.
                                            holderlistview2itm.SubItems.Add(DateTimePicker_filecreated.Value.ToString)
                                        Else
                                            holderlistview2itm.SubItems.Add(ListView1.Items(holderlistview2itm.Index).SubItems(items.Index).Text)
                                        End If
                                    Case "Modified"
                                        ' The modified date follows the same rule as the created
                                        ' date.
                                        If CheckBox_filemodifieddate.Checked = True Then
                                            holderlistview2itm.SubItems.Add(DateTimePicker_filemodified.Value.ToString)
                                        Else
                                            holderlistview2itm.SubItems.Add(ListView1.Items(holderlistview2itm.Index).SubItems(items.Index).Text)
                                        End If
                                    Case "ReadOnly"
                                        ' Attribute columns show a planned Yes or No only when
                                        ' applying attributes is ticked; otherwise the source
                                        ' row's text is copied.
                                        If CheckBox_applyfileattributes.Checked = True Then 'applyfile attributes readonly
                                            If CheckBox_fileattributereadonly.Checked = True Then
                                                holderlistview2itm.SubItems.Add("Yes")
                                            Else
                                                holderlistview2itm.SubItems.Add("No")
                                            End If
                                        Else
                                            holderlistview2itm.SubItems.Add(ListView1.Items(holderlistview2itm.Index).SubItems(items.Index).Text)
                                        End If
                                    Case "Hidden"
                                        If CheckBox_applyfileattributes.Checked = True Then
                                            If CheckBox_fileattributehide.Checked = True Then
                                                holderlistview2itm.SubItems.Add("Yes")
                                            Else
                                                holderlistview2itm.SubItems.Add("No")
                                            End If
                                        Else
                                            holderlistview2itm.SubItems.Add(ListView1.Items(holderlistview2itm.Index).SubItems(items.Index).Text)
                                        End If
                                    Case "System"
                                        If CheckBox_applyfileattributes.Checked = True Then
                                            If CheckBox_fileattributesystem.Checked = True Then
                                                holderlistview2itm.SubItems.Add("Yes")
                                            Else
                                                holderlistview2itm.SubItems.Add("No")
                                            End If
                                        Else
                                            holderlistview2itm.SubItems.Add(ListView1.Items(holderlistview2itm.Index).SubItems(items.Index).Text)
                                        End If
                                End Select
                            Next
                        End If
                        ' The bar moves one step after each row is finished, including its detail
                        ' columns.
                        ToolStripProgressBar1.Increment(1)
                    Next
                    '^'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ToolStripProgressBar1.Value = 0
                    ToolStripProgressBar1.Visible = False

                    ' Status and rename checks run only after the whole preview is built.
                    listview2statusupdate()
                    testrenamer()
                ElseIf ListView1.Items.Count = 0 Then
                    ' With no source rows, testrenamer still runs, and the attribute button is
                    ' enabled if any attribute or date change is ticked.
                    testrenamer()
                    If CheckBox_applyfileattributes.Checked = True Or CheckBox_filecreateddate.Checked = True Or CheckBox_filemodifieddate.Checked = True Then
                        button_applyfileattribues.Enabled = True
                    Else
                        button_applyfileattribues.Enabled = False
                    End If



                    StatusLabel.ForeColor = System.Drawing.Color.FromKnownColor _
                         (System.Drawing.KnownColor.ControlText)

                    ' This counts every file in the source directory, regardless of the wildcard
                    ' or the hidden and system settings, so the message sets that total against
                    ' the 0 files loaded.
                    Dim filesinsourcefoldercount As Integer = My.Computer.FileSystem.GetFiles(ComboBox_Source_Dir.Text).Count
                    If filesinsourcefoldercount > 0 Then

                        Dim filesloadedfiltersstringmsgstatusstrip As String
                        filesloadedfiltersstringmsgstatusstrip = "0 out of " & filesinsourcefoldercount.ToString & " Files loaded"
                        ' The second comparison has length zero and always returns 0, so only the
                        ' first one decides: *.jpg adds the filter hint, while anything starting
                        ' with *.* does not.
                        If Not String.Compare(ComboBox_SourceDir_Wildcard.Text, 0, "*.*", 0, 3, True) = 0 Or Not String.Compare(ComboBox_SourceDir_Wildcard.Text, 0, "*", 0, 0, True) = 0 Then
                            filesloadedfiltersstringmsgstatusstrip = filesloadedfiltersstringmsgstatusstrip & ", Check Source filter"
                        End If


                        ' Each hint is added only when the matching setting hides those items.
                        If My.Settings.showhiddenitems = False Then filesloadedfiltersstringmsgstatusstrip = filesloadedfiltersstringmsgstatusstrip & ", Hidden files not shown"
                        If My.Settings.showsystemitems = False Then filesloadedfiltersstringmsgstatusstrip = filesloadedfiltersstringmsgstatusstrip & ", System files not shown"
                        StatusLabel.Text = filesloadedfiltersstringmsgstatusstrip
                    ElseIf filesinsourcefoldercount = 0 Then
                        ' An empty source directory gets its own message naming the quoted path.
                        StatusLabel.Text = "0 files in " & ControlChars.Quote & ComboBox_Source_Dir.Text & ControlChars.Quote
                    End If



                End If
            Else
                ' This branch also catches empty source or destination text, which the earlier
                ' existence checks do not stop.
                DisableRenameStart("Source or destination does not exist.")

            End If
            ' The cancel label is hidden on every path that reaches here, but the early exits
            ' above skip this step.
            LabelCancel1.Visible = False

            'begin new garbage collector code for listview clear
            GC.Collect()
        End If
    End Sub
End Class
