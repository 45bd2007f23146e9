' Fills the source list view, ListView1, from the folder typed in ComboBox_Source_Dir, with either
' its files or (when My.Settings.FOLDERMODE is set) its subfolders, and formats byte counts for
' the detail columns. Populate_listbox1 is the entry point; in folder mode it hands off to
' Populate_listbox1_foldermode. Both follow the same path: normalise the path, save history,
' remember the names now listed, clear the list, probe access, then add each entry that passes the
' name filter and the hidden/system settings. The shared usefilesinlistview1 flag lets a caller
' limit a reload to names already listed; both methods read it and clear it on every way out, so
' it must be set again before each restricted reload. Afterwards each method updates the status
' strip and, when the destination panel is shown, rebuilds ListView2 through its own populate
' method.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Picks the unit by comparing against powers of 1000 (decimal, not 1024) and rounds to two
    ''' places, so 1536 gives 1.54 KB and 2500000 gives 2.5 MB. Zero or negative input returns the
    ''' bare number with no unit, and anything from 10^18 up returns an empty string. Every branch
    ''' returns a String despite the Object return type.
    ''' </summary>
    Public Function roundandreturnfilesize(ByVal size As Double) As Object '(Returns the size with the most appropriate units.)
        Select Case size

            Case Is < 1000
                If size > 0 Then
                    Return Math.Round(size, 2).ToString & " B"
                Else
                    Return Math.Round(size, 2).ToString & ""
                End If

            Case Is < 1000000
                Return Math.Round(size / 1000, 2).ToString & " KB"

            Case Is < 1000000000
                Return Math.Round(size / 1000000, 2).ToString & " MB"

            Case Is < 1000000000000
                Return Math.Round(size / 1000000000, 2).ToString & " GB"

            Case Is < 1000000000000000
                Return Math.Round(size / 1000000000000, 2).ToString & " TB"

            Case Is < 1000000000000000000
                Return Math.Round(size / 1000000000000000, 2).ToString & " PB"

            Case Else
                Return ""

        End Select

    End Function

    Public Sub Populate_listbox1()

        ' Folder mode is handled entirely by the other method, which also clears
        ' usefilesinlistview1, so leaving here skips nothing this method would reset.
        If My.Settings.FOLDERMODE = True Then
            Populate_listbox1_foldermode()
            Exit Sub
        End If

        Dim lsvi1 As ListViewItem
        StatusLabel.DisplayStyle = ToolStripItemDisplayStyle.Text
        ComboBox_Source_Dir.BackColor = Color.FromKnownColor(KnownColor.Window)
        ComboBox_SourceDir_Wildcard.BackColor = Color.FromKnownColor(KnownColor.Window)
        ' The existence check runs on the untrimmed text; trimming and adding the trailing
        ' separator happen only after it passes.
        If ComboBox_Source_Dir.Text <> Nothing And My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text) = True Then

            ComboBox_Destination_dir.Enabled = True
            ComboBox_Source_Dir.Text = LTrim(ComboBox_Source_Dir.Text)
            ComboBox_Source_Dir.Text = RTrim(ComboBox_Source_Dir.Text)
            ' A trailing separator is needed because later code builds paths by plain
            ' concatenation of this text and an item name. Backslash wins when both kinds appear,
            ' and text with neither is left unchanged. Example: C:\Photos becomes C:\Photos\.
            If InStr(ComboBox_Source_Dir.Text, "\") <> 0 Then
                If InStrRev(ComboBox_Source_Dir.Text, "\") <> Len(ComboBox_Source_Dir.Text) Then
                    ComboBox_Source_Dir.Text = ComboBox_Source_Dir.Text + "\"
                End If
            ElseIf InStr(ComboBox_Source_Dir.Text, "/") <> 0 Then
                If InStrRev(ComboBox_Source_Dir.Text, "/") <> Len(ComboBox_Source_Dir.Text) Then
                    ComboBox_Source_Dir.Text = ComboBox_Source_Dir.Text + "/"
                End If
            End If
            Source_dir_location_save()
            filter_history_save()
            ListView1.Focus()
            ' Names are gathered before the list is cleared below, since the clear would lose
            ' them. Only names whose file still exists at source path plus name are kept, so
            ' renamed or deleted items drop out of a restricted reload.
            Dim filenames_list_wout_fullpath As New List(Of String)
            If ListView1.Items.Count > 0 Then

                For Each item In ListView1.Items
                    If My.Computer.FileSystem.FileExists(ComboBox_Source_Dir.Text & item.text) Then
                        filenames_list_wout_fullpath.Add(item.text)
                    End If
                Next
            End If

            StatusLabel.Image = Nothing
            ListView1.Items.Clear()
            Listview1status.Text = "0 Files."
            ImageListfiles1.Images.Clear()
            ImageListfiles1.ImageSize = My.Settings.fileimagesize
            Try
                ' Only an access probe: the result is discarded and the folder is listed again
                ' below. If it throws, the load ends with the list already cleared and the rename
                ' start disabled.
                My.Computer.FileSystem.GetFiles(ComboBox_Source_Dir.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                DisableRenameStart("Access to """ & ComboBox_Source_Dir.Text & """ was denied.")
                ' The list is already cleared, so the next call must list the whole folder.
                usefilesinlistview1 = False
                Exit Sub
            End Try
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Visible = True
            ' A restricted reload still walks the whole folder, but only the remembered names
            ' count toward the bar maximum.
            If usefilesinlistview1 = True Then
                ToolStripProgressBar1.Maximum = filenames_list_wout_fullpath.Count
            Else
                ToolStripProgressBar1.Maximum = My.Computer.FileSystem.GetFiles(ComboBox_Source_Dir.Text).Count
            End If
            For Each FileName As String In My.Computer.FileSystem.GetFiles(ComboBox_Source_Dir.Text)
                ' With the flag set, any file not among the remembered names is skipped before any
                ' filtering.
                If usefilesinlistview1 = True And filenames_list_wout_fullpath.Contains(My.Computer.FileSystem.GetName(FileName)) = False Then
                    Continue For
                End If
                Dim info As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(FileName)
                ' A name passes if it matches the selected filter item as is, or matches the combo
                ' text with both sides upper-cased, so a typed *.JPG also accepts photo.jpg.
                If My.Computer.FileSystem.GetName(FileName) Like ComboBox_SourceDir_Wildcard.SelectedItem Or UCase(My.Computer.FileSystem.GetName(FileName)) Like UCase(ComboBox_SourceDir_Wildcard.Text) Then

                    ' Attributes.ToString yields flag names such as "Hidden, Archive"; lowercasing
                    ' and a substring match detect each flag. Continue For here also skips the
                    ' progress increment at the end of the loop.
                    If LCase(info.Attributes.ToString) Like "*system*" And My.Settings.showsystemitems = False Then 'Checks for system files. 1st condition.
                        Continue For
                    End If
                    If LCase(info.Attributes.ToString) Like "*hidden*" And My.Settings.showhiddenitems = False Then 'Checks for hidden files. 2nd condition.
                        Continue For
                    End If 'Put both conditions together to see if the file should be shown.
                    StatusLabel.Text = "Loading < " & My.Computer.FileSystem.GetName(FileName) & " >"
                    StatusStrip1.Refresh()

                    Dim itemhover As Object = Nothing
                    ' Thumbnails are built only in view index 0 while Timer2 is off; otherwise no
                    ' image is added and itemhover stays Nothing, so the item gets no tooltip.
                    If comboboxlistviewtype.SelectedIndex = 0 And Timer2.Enabled = False Then
                        Dim cb As New Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
                        Dim imsize As Size = My.Settings.fileimagesize
                        Try
                            ' Any file that is not a loadable image throws here, and the catch
                            ' stores the Question resource under the same key, so each listed file
                            ' in this view still gets an icon, but without a tooltip.
                            Dim bmpimage As New Bitmap(FileName)

                            Dim displayimage As Image = bmpimage.GetThumbnailImage(imsize.Width, imsize.Height, cb, IntPtr.Zero)
                            ' Images are keyed by the bare file name, the same value used as
                            ' ImageKey below; since the image list was cleared at the start of
                            ' this load, each key comes from one file of this folder.
                            ImageListfiles1.Images.Add(My.Computer.FileSystem.GetName(FileName), displayimage)

                            ' Size here is bytes divided by 1000 and rounded to two places, e.g.
                            ' 204800 bytes reads 204.8KB.
                            itemhover = ("File size = " & Math.Round(info.Length / 1000, 2).ToString & "KB" & vbCr & vbCr &
                                         "Image Properties:" & vbCr & "Width = " & bmpimage.Width.ToString & vbCr &
                                        "Height = " & bmpimage.Height.ToString & vbCr &
                                        "Horizontal Resolution = " & bmpimage.HorizontalResolution.ToString & " dpi" & vbCr &
                                        "Vertical" & "l Resolution = " & bmpimage.VerticalResolution.ToString & " dpi" & vbCr)
                            ' Disposing releases the file that the Bitmap keeps open from
                            ' construction.
                            bmpimage.Dispose()
                        Catch

                            ImageListfiles1.Images.Add(My.Computer.FileSystem.GetName(FileName), My.Resources.Question)


                        End Try
                    End If
                    ' Text, key and ImageKey are all the bare name, which ties each item to its
                    ' thumbnail in ImageListfiles1.
                    ListView1.Items.Add(My.Computer.FileSystem.GetName(FileName), My.Computer.FileSystem.GetName(FileName)).ImageKey = My.Computer.FileSystem.GetName(FileName)
                    '(Since last item added was the last item above, get its index)

                    lsvi1 = ListView1.Items(ListView1.Items.Count - 1)

                    lsvi1.ToolTipText = itemhover

                    ' In details view (index 1) one subitem is appended per column whose header
                    ' text matches a case below, in column order; a header that matches no case
                    ' adds nothing.
                    If comboboxlistviewtype.SelectedIndex = 1 Then
                        Dim col As ColumnHeader = Nothing
                        For Each col In ListView1.Columns
                            'Alternative to If...ElseIf statements. Below.
                            Select Case col.Text
                                Case "Size"
                                    lsvi1.SubItems.Add(roundandreturnfilesize(info.Length))
                                Case "Created"
                                    lsvi1.SubItems.Add(info.CreationTime.ToString)
                                Case "Modified"
                                    lsvi1.SubItems.Add(info.LastWriteTime.ToString)
                                Case "ReadOnly"
                                    If info.IsReadOnly = True Then
                                        lsvi1.SubItems.Add("Yes")
                                    Else
                                        lsvi1.SubItems.Add("No")
                                    End If
                                Case "Hidden"
                                    If LCase(info.Attributes.ToString) Like "*hidden*" Then
                                        lsvi1.SubItems.Add("Yes")
                                    Else
                                        lsvi1.SubItems.Add("No")
                                    End If
                                Case "System"
                                    If LCase(info.Attributes.ToString) Like "*system*" Then
                                        lsvi1.SubItems.Add("Yes")
                                    Else
                                        lsvi1.SubItems.Add("No")
                                    End If
                            End Select

                        Next col
                    End If

                End If
                ' Repainting on every entry keeps the list and progress bar visible during a long
                ' load. Files that fail the name filter still reach the increment; entries dropped
                ' by Continue For do not.
                ListView1.Refresh()
                ToolStripProgressBar1.Increment(1)
            Next

            StatusLabel.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            ' The folder is listed again for the summary, so this counts every file, including
            ' those the filters left out.
            Dim filescount As Integer = My.Computer.FileSystem.GetFiles(ComboBox_Source_Dir.Text).Count
            If ListView1.Items.Count > 0 Then
                If ListView1.Items.Count > 1 Then
                    StatusLabel.Text = ListView1.Items.Count & " Files loaded."
                Else
                    StatusLabel.Text = ListView1.Items.Count & " File loaded." 'If there's only one item.
                End If
            ElseIf filescount > 0 Then
                ' Reached only when nothing was loaded but the folder has files; the message then
                ' appends a hint for each setting that can hide entries.
                Dim statuslabeltext As String = Nothing
                statuslabeltext = ("0 out of " & filescount.ToString & " Files loaded")

                If Not String.Compare(ComboBox_SourceDir_Wildcard.Text, 0, "*.*", 0, 3, True) = 0 Or Not String.Compare(ComboBox_SourceDir_Wildcard.Text, 0, "*", 0, 0, True) = 0 Then
                    statuslabeltext += (", Check Source filter")
                End If
                If My.Settings.showhiddenitems = False Then
                    statuslabeltext += (", Hidden files not shown")
                End If
                If My.Settings.showsystemitems = False Then
                    statuslabeltext += (", System files not shown")
                End If
                StatusLabel.Text = statuslabeltext
            ElseIf filescount = 0 Then
                ' Only an existing but empty folder reaches this branch.
                StatusLabel.Text = "0 files in """ & ComboBox_Source_Dir.Text & """"
            End If
            ' The destination list is rebuilt only after ListView1 and its status are final.
            If My.Settings.showdestinationpanel = True Then
                Populate_listbox2()
            End If

            listview1statusupdate()
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Visible = False


        Else
            ' A blank or missing source path clears both lists and disables the destination box
            ' instead of loading anything.
            ComboBox_Destination_dir.Enabled = False
            ListView1.Items.Clear()
            ListView2.Items.Clear()
            DisableRenameStart("Source directory does not exist.")

        End If
        ' The access-denied exit clears the flag itself before leaving, so the flag never lasts
        ' beyond one call.
        usefilesinlistview1 = False
    End Sub

    ''' <summary>
    ''' Folder-mode counterpart of Populate_listbox1: same steps and status handling, but it lists
    ''' subfolders, adds no thumbnails or tooltips, and in details view reports a folder size.
    ''' </summary>
    Public Sub Populate_listbox1_foldermode()
        StatusLabel.DisplayStyle = ToolStripItemDisplayStyle.Text
        ComboBox_Source_Dir.BackColor = Color.FromKnownColor(KnownColor.Window)
        ComboBox_SourceDir_Wildcard.BackColor = Color.FromKnownColor(KnownColor.Window)
        If ComboBox_Source_Dir.Text <> Nothing And My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text) = True Then

            ComboBox_Destination_dir.Enabled = True
            ComboBox_Source_Dir.Text = LTrim(ComboBox_Source_Dir.Text)
            ComboBox_Source_Dir.Text = RTrim(ComboBox_Source_Dir.Text)
            If InStr(ComboBox_Source_Dir.Text, "\") <> 0 Then
                If InStrRev(ComboBox_Source_Dir.Text, "\") <> Len(ComboBox_Source_Dir.Text) Then
                    ComboBox_Source_Dir.Text = ComboBox_Source_Dir.Text + "\"
                End If
            ElseIf InStr(ComboBox_Source_Dir.Text, "/") <> 0 Then
                If InStrRev(ComboBox_Source_Dir.Text, "/") <> Len(ComboBox_Source_Dir.Text) Then
                    ComboBox_Source_Dir.Text = ComboBox_Source_Dir.Text + "/"
                End If
            End If
            Source_dir_location_save()
            filter_history_save()
            ListView1.Focus()
            Dim filenames_list_wout_fullpath As New List(Of String)
            If ListView1.Items.Count > 0 Then

                For Each item In ListView1.Items
                    ' Here a remembered name is kept only if it still exists as a folder under the
                    ' source path.
                    If My.Computer.FileSystem.DirectoryExists(ComboBox_Source_Dir.Text & item.text) Then
                        filenames_list_wout_fullpath.Add(item.text)
                    End If
                Next
            End If
            StatusLabel.Image = Nothing
            ListView1.Items.Clear()
            Listview1status.Text = "0 Folders."
            Dim newitem1 As ListViewItem = Nothing
            Try
                ' Same access probe as in file mode, using GetDirectories; the list is already
                ' cleared if it fails.
                My.Computer.FileSystem.GetDirectories(ComboBox_Source_Dir.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                DisableRenameStart("Access to """ & ComboBox_Source_Dir.Text & """ was denied.")
                usefilesinlistview1 = False
                Exit Sub
            End Try
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Visible = True


            If usefilesinlistview1 = True Then
                ToolStripProgressBar1.Maximum = filenames_list_wout_fullpath.Count
            Else
                ToolStripProgressBar1.Maximum = My.Computer.FileSystem.GetDirectories(ComboBox_Source_Dir.Text).Count
            End If

            For Each FolderName In My.Computer.FileSystem.GetDirectories(ComboBox_Source_Dir.Text)
                ' FolderName is the full path; the filter below is matched against di2.Name, the
                ' name the list shows.
                Dim di2 As System.IO.DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(FolderName)

                ' As in file mode, a restricted reload skips any folder not among the remembered
                ' names.
                If usefilesinlistview1 = True And filenames_list_wout_fullpath.Contains(di2.Name) = False Then
                    Continue For
                End If

                '_____________________________________________________________
                If di2.Name Like ComboBox_SourceDir_Wildcard.SelectedItem Or UCase(di2.Name) Like UCase(ComboBox_SourceDir_Wildcard.Text) Then
                    ' Same attribute-name matching as in file mode, applied to the DirectoryInfo
                    ' attributes.
                    If LCase(di2.Attributes.ToString) Like "*system*" And My.Settings.showsystemitems = False Then 'Checks for system files. 1st condition.
                        Continue For
                    End If
                    If LCase(di2.Attributes.ToString) Like "*hidden*" And My.Settings.showhiddenitems = False Then 'Checks for hidden files. 2nd condition.
                        Continue For
                    End If 'Put both conditions together to see if the file should be shown.
                    ' Unlike file mode, the status shows the full folder path rather than the bare
                    ' name.
                    StatusLabel.Text = "Loading < " & FolderName & " >"
                    StatusStrip1.Refresh()

                    ' No image key is set, since folder mode never fills ImageListfiles1.
                    ListView1.Items.Add(di2.Name)
                    newitem1 = ListView1.Items(ListView1.Items.Count - 1)
                    If comboboxlistviewtype.SelectedIndex = 1 Then '"details view"
                        Dim col As ColumnHeader = Nothing
                        ' Assigning Nothing to a Double gives 0. The sum covers only files
                        ' directly inside the folder, since GetFiles without a search option does
                        ' not recurse; if listing fails, the empty catch keeps whatever was summed
                        ' so far, and a folder with no readable files shows 0 with no unit.
                        Dim totalfoldersize As Double = Nothing
                        Try
                            For Each File In My.Computer.FileSystem.GetFiles(FolderName)

                                Dim info As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(File)
                                totalfoldersize += info.Length
                            Next
                        Catch ex As Exception

                        End Try
                        For Each col In ListView1.Columns
                            'Alternative to If...ElseIf statements. Below.
                            Select Case col.Text
                                Case "Size"
                                    newitem1.SubItems.Add(roundandreturnfilesize(totalfoldersize))
                                Case "Created"
                                    newitem1.SubItems.Add(di2.CreationTime.ToString)

                                Case "Modified"
                                    newitem1.SubItems.Add(di2.LastWriteTime.ToString)
                                Case "ReadOnly"
                                    ' Read-only is taken from the attribute names, the same way as
                                    ' hidden and system below.
                                    If LCase(di2.Attributes.ToString) Like "*readonly*" Then
                                        newitem1.SubItems.Add("Yes")
                                    Else
                                        newitem1.SubItems.Add("No")
                                    End If
                                Case "Hidden"
                                    If LCase(di2.Attributes.ToString) Like "*hidden*" Then
                                        newitem1.SubItems.Add("Yes")
                                    Else
                                        newitem1.SubItems.Add("No")
                                    End If

                                Case "System"
                                    If LCase(di2.Attributes.ToString) Like "*system*" Then
                                        newitem1.SubItems.Add("Yes")
                                    Else
                                        newitem1.SubItems.Add("No")
                                    End If

                            End Select
                        Next col
                    End If

                End If
                '_____________________________________________________________
                ListView1.Refresh()
                ' Entries dropped by Continue For above skip this increment, just as in file mode.
                ToolStripProgressBar1.Increment(1)
            Next

            StatusLabel.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            ' Counts all subfolders, filtered or not, for the summary below.
            Dim filescount As Integer = My.Computer.FileSystem.GetDirectories(ComboBox_Source_Dir.Text).Count
            If ListView1.Items.Count > 0 Then
                If ListView1.Items.Count > 1 Then
                    StatusLabel.Text = ListView1.Items.Count & " Folders loaded."
                Else
                    StatusLabel.Text = ListView1.Items.Count & " Folder loaded." 'If there's only one item.
                End If
            ElseIf filescount > 0 Then
                Dim statuslabeltext As String = Nothing
                statuslabeltext = ("0 out of " & filescount.ToString & " Folders loaded")

                If Not String.Compare(ComboBox_SourceDir_Wildcard.Text, 0, "*.*", 0, 3, True) = 0 Or Not String.Compare(ComboBox_SourceDir_Wildcard.Text, 0, "*", 0, 0, True) = 0 Then
                    statuslabeltext += (", Check Source filter")
                End If
                If My.Settings.showhiddenitems = False Then
                    statuslabeltext += (", Hidden folders not shown")
                End If
                If My.Settings.showsystemitems = False Then
                    statuslabeltext += (", System folders not shown")
                End If
                StatusLabel.Text = statuslabeltext
            ElseIf filescount = 0 Then
                StatusLabel.Text = "0 folders in """ & ComboBox_Source_Dir.Text & """"
            End If
            If My.Settings.showdestinationpanel = True Then
                ' Folder mode rebuilds the destination list through its own folder-mode populate
                ' method.
                Populate_listbox2_foldermode()
            End If

            listview1statusupdate()
            ToolStripProgressBar1.Value = 0
            ToolStripProgressBar1.Visible = False


        Else
            ComboBox_Destination_dir.Enabled = False
            ListView1.Items.Clear()
            ListView2.Items.Clear()
            DisableRenameStart("Source directory does not exist.")

        End If
        ' Cleared here on the normal path; the access-denied exit clears it before leaving.
        usefilesinlistview1 = False
    End Sub
End Class
