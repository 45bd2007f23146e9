' Sets up the main form when it loads, switches the rename and quick-rename controls between a
' ready state and an error state, applies timestamps and read-only, hidden and system attributes
' to one file, and refreshes the selected source-list entries from disk. Form1_Load runs the
' history, cache and preference loaders before assigning images, starting the explorer, sizing
' columns and checking the service. DisableRenameStart and EnableRenameStart share the status
' label and the start controls; one sets the error look and the other restores it.
' applyattributestofile changes dates inside its own error handler first, then calls the three
' attribute helpers. The attribute helpers log through logitem only when LOGATTRIBUTECHANGES is
' on.
Imports System.Drawing
Imports System.Drawing.Image
Imports System
Imports Microsoft.VisualBasic.ControlChars
Imports System.IO
Imports System.String
Imports System.Security.Permissions
Imports System.Threading
Imports System.Windows.Forms.ToolTip

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigns embedded resource images to toolbar buttons and menu items. It also reaches into
    ''' Form2's default instance, so Form2's pause and resume buttons get their images whenever
    ''' Form1 loads.
    ''' </summary>
    Private Sub addimagesandicons()
        Me.Icon = My.Resources.Mainicon
        Buttonremoveitemsfromlistview1.Image = My.Resources._Erase
        Buttonremoveitemsfromlistview2.Image = My.Resources._Erase
        buttonclosetreeview.DisplayStyle = ToolStripItemDisplayStyle.Image
        buttonclosetreeview.Image = My.Resources.Close
        buttonopentreeview.DisplayStyle = ToolStripItemDisplayStyle.Image
        buttonopentreeview.Image = My.Resources.Right
        buttonsavelogtofile.Image = My.Resources.Save
        SaveCurrentSettingsToolStripMenuItem.Image = My.Resources.Save
        buttonexploresourcedir.Image = My.Resources.folder_explorer_icon
        buttonexploredestinationdir2.Image = My.Resources.folder_explorer_icon
        buttonrefreshsourcefiles.Image = My.Resources.Refresh
        buttonlistview2testrenamer.Image = My.Resources.Refresh
        ToolStripButton1.Image = My.Resources.Refresh
        TestRenameToolStripMenuItem.Image = My.Resources.Refresh
        RefreshDestinationFilesToolStripMenuItem.Image = My.Resources.Refresh
        buttonexploretreenode.Image = My.Resources.folder_explorer_icon
        button_toggletabcontrol.Image = My.Resources.tabs_48
        SplitButton_consnumbers1.Image = My.Resources.Apply
        Button_browselogfile.Image = My.Resources.Apply
        SplitButton_consletters1.Image = My.Resources.Apply
        UcaseToolStripMenuItem.Image = My.Resources.Apply
        LcaseToolStripMenuItem.Image = My.Resources.Apply
        buttonquickrename.Image = My.Resources.clock_48
        QuickRenameToolStripMenuItem.Image = My.Resources.clock_48
        QuickRenameAllItemsToolStripMenuItem.Image = My.Resources.clock_48
        RefresFileToolStripMenuItem.Image = My.Resources.Refresh
        RemoveSelectedItemsToolStripMenuItem.Image = My.Resources._Erase
        RemoveSelectedFilesToolStripMenuItem.Image = My.Resources._Erase
        ButtonUndo.Image = My.Resources.Undo
        buttonclearlogfilename.Image = My.Resources.No
        Form2.Button_pauseservicemonitor.Image = My.Resources.Pause
        Form2.Button_resumeservicemonitor.Image = My.Resources.Play
    End Sub

    ''' <summary>
    ''' Clears UNDOLIST and saves settings as the form is disposed, so no undo list is carried into
    ''' the next session.
    ''' </summary>
    Private Sub Form1_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        My.Settings.UNDOLIST = Nothing
        My.Settings.Save()

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString
        filter_history_load()
        Source_dir_cache_locations_load()
        Destination_dir_cache_locations_load()
        loadpreferences()
        addimagesandicons()
        beginexplorer()
        ' col is declared without a type, so the width assignment below is late-bound and the
        ' Double result of the division is converted on assignment.
        Dim col
        ' Every column gets a third of the control's width, whatever the column count; for
        ' example, a 300-pixel-wide control gives each column 100 pixels.
        For Each col In filenamestringorder.Columns
            col.width = Me.filenamestringorder.Size.Width / 3
        Next
        checkservicestatus()
    End Sub

    Private Sub checkservicestatus()
        ' This only ever shows the stop button while the controller's status is anything other
        ' than Stopped; nothing here hides it again.
        If Form2.ServiceController1.Status <> ServiceProcess.ServiceControllerStatus.Stopped Then
            Button_form1stopservicemonitor.Visible = True
        End If
    End Sub

    'INTERFACE TASKS SUB ROUTINES
    'Sub routine to disable all quickrename buttons / menu items
    Private Sub disablequickrename()
        ' All three quick-rename entry points are disabled together, so none of them can be used
        ' while the label shows the error.
        QuickRenameToolStripMenuItem.Enabled = False
        QuickRenameAllItemsToolStripMenuItem.Enabled = False
        buttonquickrename.Enabled = False
        'Set label text
        Label_quickrenamesample.ForeColor = My.Settings.ERRORCOLOR
        Label_quickrenamesample.Text = "[Invalid Character used]"
    End Sub

    Private Sub enablequickrename()
        QuickRenameToolStripMenuItem.Enabled = True
        QuickRenameAllItemsToolStripMenuItem.Enabled = True
        buttonquickrename.Enabled = True
        Label_quickrenamesample.ForeColor = Color.BlueViolet
        ' Rebuilds the sample text that disablequickrename replaced with the error message.
        createquickrenamelabel()
    End Sub
    'INTERFACE TASKS SUB ROUTINES
    'Sub routine to disable rename start button
    Public Sub DisableRenameStart(reasonfordisable As String)
        ' The reason text is shown as-is and is also matched below, so callers control which input
        ' gets highlighted through their wording.
        StatusLabel.Image = My.Resources._Error
        StatusLabel.ForeColor = My.Settings.ERRORCOLOR
        StatusLabel.Text = reasonfordisable
        StartRenameToolStripMenuItem.Enabled = False
        StartRenameToolStripMenuItem.Image = My.Resources.Bad_mark
        buttonstartrename.Enabled = False
        buttonstartrename.Image = My.Resources.Bad_mark
        StartRenameToolStripMenuItem.Text = "Start error:"
        'Disable directory monitor
        Button_opendirectorymonitor.Enabled = False
        DirectoryMonitorToolStripMenuItem.Enabled = False

        ' The Like patterns pick which combo box to colour from the reason text. For example,
        ' "Source directory does not exist" matches "Source*not*xist*" and colours the source
        ' directory box. A reason that matches none of the patterns colours nothing.
        If StatusLabel.Text Like "Source*not*xist*" Then
            ComboBox_Source_Dir.BackColor = My.Settings.ERRORCOLOR
        End If

        If StatusLabel.Text Like "*source*filter*" Then
            ComboBox_SourceDir_Wildcard.BackColor = My.Settings.ERRORCOLOR
        End If

        If StatusLabel.Text Like "Destination*not*xist*" Then
            ComboBox_Destination_dir.BackColor = My.Settings.ERRORCOLOR
        End If
    End Sub
    'INTERFACE TASKS SUB ROUTINE
    'Sub routing to enable rename start button
    Public Sub EnableRenameStart()
        ' When ismonitoron() returns True the whole routine is skipped, so any error look set
        ' earlier by DisableRenameStart stays in place.
        If Not ismonitoron() Then
            StatusLabel.Image = Nothing
            StatusLabel.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            'Enable directory monitor
            Button_opendirectorymonitor.Enabled = True
            DirectoryMonitorToolStripMenuItem.Enabled = True
            'Enable rename button
            StatusLabel.BorderSides = ToolStripStatusLabelBorderSides.None
            StatusLabel.Text = "Ready"
            StartRenameToolStripMenuItem.Enabled = True
            StartRenameToolStripMenuItem.Image = My.Resources.Good_mark
            buttonstartrename.Enabled = True
            buttonstartrename.Image = My.Resources.Good_mark
            StartRenameToolStripMenuItem.Text = "Start"
        End If
    End Sub
    ''' <summary>
    ''' Sets or clears only the read-only bit. The attribute flags are turned into text with
    ''' ToString, lower-cased and searched for "readonly"; that check guarantees the bit is absent
    ''' before adding vbReadOnly and present before subtracting it. For example, an Archive-only
    ''' file (32) becomes 33.
    ''' </summary>
    Private Sub filereadonly(fname As String, trueorfalse As Boolean)
        '- Normal file: &H0
        '- Read-only file: &H1
        If My.Computer.FileSystem.FileExists(fname) Then
            Dim myInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(fname)
            If trueorfalse Then
                If LCase(myInfo.Attributes.ToString) Like "*readonly*" Then
                    'Do nothing
                Else
                    ' Plain addition is correct here only because the check above shows the bit is
                    ' not already set.
                    SetAttr(fname, GetAttr(fname) + vbReadOnly)
                    If My.Settings.LOGATTRIBUTECHANGES Then
                        logitem("Read-Only attribute applied: [" & fname & "]")
                    End If
                End If
            Else
                If LCase(myInfo.Attributes.ToString) Like "*readonly*" Then
                    SetAttr(fname, GetAttr(fname) - vbReadOnly)
                    If My.Settings.LOGATTRIBUTECHANGES Then
                        logitem("Read-Only attribute removed: [" & fname & "]")
                    End If
                Else
                    'Do nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as filereadonly for the hidden bit (vbHidden). For example, an attribute value
    ''' of 34 (Archive + Hidden) drops to 32 when the bit is cleared.
    ''' </summary>
    Private Sub filehidden(fname As String, trueorfalse As Boolean)
        'Hidden file: &H2
        If My.Computer.FileSystem.FileExists(fname) Then
            Dim myInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(fname)
            If trueorfalse Then
                If LCase(myInfo.Attributes.ToString) Like "*hidden*" Then
                    'Do nothing
                Else
                    ' Plain addition is correct here only because the check above shows the hidden
                    ' bit is not already set.
                    SetAttr(fname, GetAttr(fname) + vbHidden)
                    If My.Settings.LOGATTRIBUTECHANGES Then
                        logitem("Hidden attribute applied: [" & fname & "]")
                    End If
                End If
            Else
                If LCase(myInfo.Attributes.ToString) Like "*hidden*" Then
                    SetAttr(fname, GetAttr(fname) - vbHidden)
                    If My.Settings.LOGATTRIBUTECHANGES Then
                        logitem("Hidden attribute removed: [" & fname & "]")
                    End If
                Else
                    'Do nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as filereadonly for the system bit (vbSystem). The search for "system" matches
    ''' only the System flag name among the FileAttributes names.
    ''' </summary>
    Private Sub filesystem(fname As String, trueorfalse As Boolean)
        'System file: &H4
        If My.Computer.FileSystem.FileExists(fname) Then
            Dim myInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(fname)
            If trueorfalse Then
                If LCase(myInfo.Attributes.ToString) Like "*system*" Then
                    'Do nothing
                Else
                    ' Plain addition is correct here only because the check above shows the system
                    ' bit is not already set.
                    SetAttr(fname, GetAttr(fname) + vbSystem)
                    If My.Settings.LOGATTRIBUTECHANGES Then
                        logitem("System attribute applied: [" & fname & "]")
                    End If
                End If
            Else
                If LCase(myInfo.Attributes.ToString) Like "*system*" Then
                    SetAttr(fname, GetAttr(fname) - vbSystem)
                    If My.Settings.LOGATTRIBUTECHANGES Then
                        logitem("System attribute removed: [" & fname & "]")
                    End If
                Else
                    'Do nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing if the file does not exist. The date changes run inside their own Try, so a
    ''' failure there is logged (when LOGFILEERRORS is on) and the attribute step below still runs.
    ''' </summary>
    Private Sub applyattributestofile(filepath As String)
        Dim myInfo As FileInfo = Nothing
        If My.Computer.FileSystem.FileExists(filepath) Then
            myInfo = My.Computer.FileSystem.GetFileInfo(filepath)
            'Change file created date
            Try
                Dim currentfilecreateddate As String
                Dim currentfilemodifeddate As String
                ' The old value is captured as text before it is overwritten, so the log line can
                ' show both the old and the new time.
                If CheckBox_filecreateddate.Checked Then
                    currentfilecreateddate = myInfo.CreationTime.ToString
                    myInfo.CreationTime = DateTimePicker_filecreated.Value
                    If My.Settings.LOGATTRIBUTECHANGES Then
                        logitem("File Creation time changed: [" & filepath & "] [" & currentfilecreateddate & "] to [" & DateTimePicker_filecreated.Value & "]")
                    End If
                End If

                If CheckBox_filemodifieddate.Checked Then
                    currentfilemodifeddate = myInfo.LastWriteTime.ToString
                    myInfo.LastWriteTime = DateTimePicker_filemodified.Value
                    If My.Settings.LOGATTRIBUTECHANGES Then
                        logitem("File Write time changed: [" & filepath & "] [" & currentfilemodifeddate & "] to [" & DateTimePicker_filemodified.Value & "]")
                    End If
                End If
            Catch ex As Exception
                ' The setting is read by string key, so the comparison is late-bound.
                If My.Settings("LOGFILEERRORS") = True Then
                    logitem("Error: Unable to apply attributes  [" & filepath & "]    " & ex.Message)
                End If
            End Try

            ' When the master box is checked, each attribute is forced to match its own checkbox,
            ' so an unchecked box actively removes that attribute from the file.
            If CheckBox_applyfileattributes.Checked Then
                If CheckBox_fileattributereadonly.Checked Then
                    filereadonly(filepath, True)
                Else
                    filereadonly(filepath, False)
                End If
                If CheckBox_fileattributehide.Checked Then
                    filehidden(filepath, True)
                Else
                    filehidden(filepath, False)
                End If
                If CheckBox_fileattributesystem.Checked Then
                    filesystem(filepath, True)
                Else
                    filesystem(filepath, False)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Re-reads each selected ListView1 entry from disk. The full path is built by plain
    ''' concatenation, so it relies on the source directory text already ending with a path
    ''' separator.
    ''' </summary>
    Private Sub reloadlistview1selectedfiles()
        Dim myInfo As FileInfo
        'Reload selected items into listview1
        Dim laststatusbartext As String = StatusLabel.Text
        For Each item As ListViewItem In ListView1.SelectedItems
            myInfo = My.Computer.FileSystem.GetFileInfo(ComboBox_Source_Dir.Text & item.Text)
            If My.Computer.FileSystem.FileExists(ComboBox_Source_Dir.Text & item.Text) Then
                ' The system check runs first, so a file that is both system and hidden is removed
                ' whenever showsystemitems is off, regardless of showhiddenitems.
                If LCase(myInfo.Attributes.ToString) Like "*system*" And Not My.Settings.showsystemitems Then
                    'remove file from list if is system file
                    ListView1.Items.Remove(item)
                ElseIf LCase(myInfo.Attributes.ToString) Like "*hidden*" And Not My.Settings.showhiddenitems Then
                    'remove file from list if is hidden file
                    ListView1.Items.Remove(item)
                Else
                    'OR change status label to loading... 
                    StatusLabel.Text = "Loading < " & My.Computer.FileSystem.GetName(myInfo.Name) & " >"
                    ' Forces the status strip to repaint so each "Loading" message is visible
                    ' while the loop is still running.
                    StatusStrip1.Refresh()
                    Dim itemhover As String = Nothing
                    ' Thumbnails are built only in the first view type (index 0) and only while
                    ' Timer2 is disabled.
                    If comboboxlistviewtype.SelectedIndex = 0 And Timer2.Enabled = False Then
                        Dim myCallback As New System.Drawing.Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
                        Dim mythumbnailsize As Size = My.Settings.fileimagesize
                        Try
                            'Show large icon
                            Dim mybmp As New Bitmap(myInfo.FullName)
                            ' The thumbnail size comes from the fileimagesize setting and is
                            ' requested through the ThumbnailCallback abort delegate.
                            Dim myImage As Image = mybmp.GetThumbnailImage(mythumbnailsize.Width, mythumbnailsize.Height, myCallback, IntPtr.Zero)
                            ' The thumbnail is stored in the image list under the file's name as
                            ' its key.
                            ImageListfiles1.Images.Add(My.Computer.FileSystem.GetName(myInfo.Name), myImage)
                            ' Size is shown as bytes divided by 1000 and rounded to two decimals;
                            ' for example, 123456 bytes shows as 123.46KB. The tooltip lines are
                            ' separated by vbCr.
                            itemhover = "File size = " & Math.Round(myInfo.Length / 1000, 2).ToString & "KB" & vbCr & vbCr & "Image Properties:" & vbCr & "Width = " & mybmp.Width.ToString & vbCr & "Height = " & mybmp.Height.ToString & vbCr & "Horizontal Resolution = " & mybmp.HorizontalResolution.ToString & " dpi" & vbCr & "Verticall Resolution = " & mybmp.VerticalResolution.ToString & " dpi" & vbCr
                            ' Releases the image file, which the Bitmap keeps open while alive.
                            mybmp.Dispose()
                        Catch
                            'Show Question Icon (For no thumbnail)
                            ImageListfiles1.Images.Add(item.ImageKey, My.Resources.Question)
                        End Try
                        ' If creating the bitmap failed, itemhover is still Nothing, so the
                        ' tooltip is cleared rather than left showing stale data.
                        item.ToolTipText = itemhover
                    ElseIf comboboxlistviewtype.SelectedIndex = 1 Then
                        ' In the second view type, each column header's text decides which
                        ' sub-item is filled in. Columns with any other header text are left
                        ' untouched, and every matched column index must already exist in the
                        ' item's SubItems.
                        Dim myColHeader As ColumnHeader = Nothing
                        For Each myColHeader In ListView1.Columns
                            Select Case myColHeader.Text
                                Case "Size"
                                    item.SubItems(myColHeader.Index).Text = Math.Round(myInfo.Length / 1000, 2).ToString & " KB"
                                Case "Created"
                                    item.SubItems(myColHeader.Index).Text = myInfo.CreationTime.ToString
                                Case "Modified"
                                    item.SubItems(myColHeader.Index).Text = myInfo.LastWriteTime.ToString
                                Case "ReadOnly"
                                    ' ReadOnly uses FileInfo.IsReadOnly, while Hidden and System
                                    ' below search the attribute text.
                                    If myInfo.IsReadOnly Then
                                        item.SubItems(myColHeader.Index).Text = "Yes"
                                    Else
                                        item.SubItems(myColHeader.Index).Text = "No"
                                    End If
                                Case "Hidden"
                                    If LCase(myInfo.Attributes.ToString) Like "*hidden*" Then
                                        item.SubItems(myColHeader.Index).Text = "Yes"
                                    Else
                                        item.SubItems(myColHeader.Index).Text = "No"
                                    End If
                                Case "System"
                                    If LCase(myInfo.Attributes.ToString) Like "*system*" Then
                                        item.SubItems(myColHeader.Index).Text = "Yes"
                                    Else
                                        item.SubItems(myColHeader.Index).Text = "No"
                                    End If
                            End Select
                        Next
                        ' Clears the tooltip, because details view shows this data in columns
                        ' instead.
                        item.ToolTipText = ""
                    End If
                End If
            End If
            ListView1.Refresh()
            ' Advances the progress bar by one for every selected item, including files that no
            ' longer exist and items that were removed above.
            ToolStripProgressBar1.Increment(1)
        Next
        StatusLabel.Text = laststatusbartext
    End Sub
    'INTERFACE TASKS SUB ROUTINES
    'Sub routine to refresh listview2 if showdestination panel is checked
    Private Sub refreshlistview2()
        ' ListView2 is repopulated only when the destination panel setting is on and the list
        ' already has items, so an empty ListView2 stays empty.
        If My.Settings.showdestinationpanel And ListView2.Items.Count > 0 Then
            Populate_listbox2()
        End If
    End Sub
End Class
