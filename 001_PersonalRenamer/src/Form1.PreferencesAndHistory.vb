' Handles the form's preferences and history. Dialogs set the log file and the source and
' destination folders, histories of filters and folders are kept in My.Settings as "?"-delimited
' strings, list view columns can be shown or hidden, files or folders can be dropped onto the
' form, and saved settings are applied to the controls at startup. Column visibility is stored as
' a string of column-index digits in listview1shownheaders and listview2shownheaders; the toggle
' methods rewrite it and loadpreferences reads it back. Each history loader fills its combo box
' with at most My.Settings.DirHL entries. Drops are refused while Timer2 is enabled.
Imports System.Runtime.InteropServices
Imports System.ServiceProcess
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Public Sub setlogfilename()
        ' If the dialog is cancelled, the textbox, the setting and both buttons stay as they were.
        ' My.Settings.Save is not called here, so the new name is saved only when settings are
        ' saved elsewhere.
        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            'set the global variable logfilename, and put the path to settings.

            Me.Textbox_logfilename.Text = SaveFileDialog2.FileName

            'put the logfilename in my.settings also.
            My.Settings.LOGFILENAME = SaveFileDialog2.FileName

            ' Once a log file is chosen, both log buttons show their text next to the image.
            Me.Button_browselogfile.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Me.buttonclearlogfilename.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        End If
    End Sub


    Private Sub setsourcedir()
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The path is set before Populate_listbox1 runs, so the list is refilled for the newly
            ' chosen folder.
            ComboBox_Source_Dir.Text = FolderBrowserDialog1.SelectedPath

            Populate_listbox1()
        End If
    End Sub
    Private Sub setdestinationdir()
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ComboBox_Destination_dir.Text = FolderBrowserDialog1.SelectedPath
            ' Tag keeps its own copy of the chosen path, separate from Text, which the user can
            ' later edit in the combo box.
            ComboBox_Destination_dir.Tag = ComboBox_Destination_dir.Text
            Populate_listbox2()
        End If
    End Sub


    ''' <summary>
    ''' Adds the current wildcard text to the front of the "?"-delimited filter history unless it is
    ''' already there. For example, a history of "*.jpg?*.png" and text "*.txt" becomes
    ''' "*.txt?*.jpg?*.png", so the newest filter comes first.
    ''' </summary>
    Private Sub filter_history_save()
        'will save delimitied by "?"
        Dim newitems As Boolean = True
        Dim s As Object, t As Object

        'make sure there are no duplicates in settings.
        If My.Settings.FILTERHISTORY = String.Empty Then
            ' An empty history just becomes the current text, with no delimiter, so there is
            ' nothing to prepend afterwards.
            newitems = False
            My.Settings.FILTERHISTORY = ComboBox_SourceDir_Wildcard.Text
        Else
            ' The history is scanned entry by entry. An exact match with the text clears newitems,
            ' so the history is left unchanged.
            t = Split(My.Settings.FILTERHISTORY, "?")
            For Each s In t
                If s = ComboBox_SourceDir_Wildcard.Text Then
                    newitems = False
                End If
            Next
        End If

        ' Settings are saved on every call, even when nothing was added.
        If newitems = True Then
            My.Settings.FILTERHISTORY = ComboBox_SourceDir_Wildcard.Text & "?" & My.Settings.FILTERHISTORY
        End If

        'save
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Refills the wildcard combo box from the filter history. If the setting is empty, the
    ''' existing items are not cleared.
    ''' </summary>
    Private Sub filter_history_load()
        Dim filterlist As List(Of String)
        Dim s As String
        Dim tempstring As String
        Dim linedelimiter As String = "?"
        Dim thelines() As String

        'reads from my.settings, and loads into combobox.
        If My.Settings.FILTERHISTORY = String.Empty Then
        Else

            filterlist = New List(Of String)

            'authoritative source, load it first.
            thelines = Split(My.Settings.FILTERHISTORY, linedelimiter)
            For Each tempstring In thelines
                filterlist.Add(tempstring)
            Next

            ComboBox_SourceDir_Wildcard.Items.Clear()

            ' Only entries whose list position is below My.Settings.DirHL are added. For example,
            ' with DirHL = 5, entries at positions 0 to 4 are kept and the rest are skipped. When
            ' filter_history_save wrote the history, these are the newest filters.
            For Each s In filterlist
                'this keeps down the ammount of items.
                If filterlist.IndexOf(s) < My.Settings.DirHL Then
                    ComboBox_SourceDir_Wildcard.Items.Add(s)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as filter_history_load, but for the source folder history in SDHISTORY, with
    ''' the same DirHL cap and no change to the items when the setting is empty.
    ''' </summary>
    Private Sub Source_dir_cache_locations_load()
        Dim sourcedirlist As List(Of String)
        Dim s As String
        Dim tempstring As String
        Dim linedelimiter As String = "?"
        Dim thelines() As String


        If My.Settings.SDHISTORY = String.Empty Then
        Else

            sourcedirlist = New List(Of String)

            'authoritative source, load it first.
            thelines = Split(My.Settings.SDHISTORY, linedelimiter)
            For Each tempstring In thelines
                sourcedirlist.Add(tempstring)
            Next

            ComboBox_Source_Dir.Items.Clear()

            For Each s In sourcedirlist
                If sourcedirlist.IndexOf(s) < My.Settings.DirHL Then
                    ComboBox_Source_Dir.Items.Add(s)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for the destination folder history in DDHISTORY. It shares the DirHL cap with
    ''' the other two histories.
    ''' </summary>
    Private Sub Destination_dir_cache_locations_load()
        Dim Destdirlist As List(Of String)
        Dim s As String
        Dim tempstring As String
        Dim linedelimiter As String = "?"
        Dim thelines() As String

        If My.Settings.DDHISTORY = String.Empty Then
        Else

            Destdirlist = New List(Of String)

            'authoritative source, load it first.
            thelines = Split(My.Settings.DDHISTORY, linedelimiter)
            For Each tempstring In thelines
                Destdirlist.Add(tempstring)
            Next

            ComboBox_Destination_dir.Items.Clear()

            For Each s In Destdirlist
                If Destdirlist.IndexOf(s) < My.Settings.DirHL Then
                    ComboBox_Destination_dir.Items.Add(s)
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Shows or hides one ListView1 column by adding or removing its index digit in the settings
    ''' string, and keeps the menu item's check mark in step. For example, with "0345", option 4
    ''' gives "035" and width 0; option 2 gives "03452" and width 100.
    ''' </summary>
    Private Sub togglelistview1details(ByVal detailoption As Integer, ByVal sender As ToolStripMenuItem)
        'width 0 = off
        'width 100 = on

        'load from settings, the current view options listed by numbers like '0345678'
        Dim tempstring As String
        ' When the setting is Nothing, nothing is toggled, including the menu check mark. An empty
        ' setting, with every column hidden, still toggles.
        If My.Settings.listview1shownheaders IsNot Nothing Then
            tempstring = My.Settings.listview1shownheaders

            'check if passed detailoption is shown, if so, hide it, save settings, if not, show it, and save settings.
            If InStr(tempstring, detailoption.ToString, CompareMethod.Text) Then
                'toggle off
                tempstring = Replace(tempstring, detailoption.ToString, "")
                ' Replace removes every copy of the digit, so a duplicated digit cannot leave the
                ' column marked as shown.
                My.Settings.listview1shownheaders = tempstring
                ListView1.Columns(detailoption).Width = 0
                sender.Checked = False
            Else
                'toggle on
                tempstring = tempstring & detailoption.ToString
                My.Settings.listview1shownheaders = tempstring
                ' A column switched on here gets width 100, while loadpreferences gives shown
                ' columns width 75 at startup.
                ListView1.Columns(detailoption).Width = 100
                sender.Checked = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Works the same way as togglelistview1details, but for ListView2 and listview2shownheaders.
    ''' </summary>
    Private Sub togglelistview2details(ByVal detailoption As Integer, ByVal sender As ToolStripMenuItem)
        'width 0 = off
        'width 100 = on

        'load from settings, the current view options listed by numbers like '0345678'
        Dim tempstring As String


        If My.Settings.listview2shownheaders IsNot Nothing Then

            tempstring = My.Settings.listview2shownheaders

            'check if passed detailoption is shown, if so, hide it, save settings, if not, show it, and save settings.
            If InStr(tempstring, detailoption.ToString, CompareMethod.Text) Then
                'toggle off
                tempstring = Replace(tempstring, detailoption.ToString, "")
                My.Settings.listview2shownheaders = tempstring
                ListView2.Columns(detailoption).Width = 0
                sender.Checked = False
            Else
                'toggle on
                tempstring = tempstring & detailoption.ToString
                My.Settings.listview2shownheaders = tempstring
                ListView2.Columns(detailoption).Width = 100
                sender.Checked = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only file-drop data gets an effect here. For any other data the effect is left unchanged,
    ''' and the drop is not accepted.
    ''' </summary>
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Verify that dropped item is list of files. 
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            ' Allow drop items to be processed. 
            e.Effect = DragDropEffects.All

        End If
    End Sub


    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Setting TopMost on and then off brings the window to the front without keeping it above
        ' other windows.
        Me.Show()
        Me.TopMost = True
        Me.TopMost = False
        Me.Focus()
        ' While Timer2 is enabled, the source folder is being monitored. The drop is then refused
        ' with the message at the end.
        If Timer2.Enabled = False Then
            ' Make sure item is file list.
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then

                Dim FirstFile As Object = Nothing, SourcefolderName As Object = Nothing

                Dim dtype As Boolean = True

                Dim dobj As Object = e.Data.GetData(DataFormats.FileDrop)

                ' Only the first dropped item decides the source folder and whether this is a file
                ' drop or a folder drop.
                If My.Computer.FileSystem.FileExists(dobj(0)) Then

                    FirstFile = My.Computer.FileSystem.GetName(dobj(0))


                    ' The folder is the path minus the file name. For example, "C:\Pics\a.jpg"
                    ' minus "a.jpg" gives "C:\Pics\".
                    SourcefolderName = Microsoft.VisualBasic.Left(dobj(0), Len(dobj(0)) - Len(FirstFile))

                    dtype = False

                ElseIf My.Computer.FileSystem.DirectoryExists(dobj(0)) Then

                    SourcefolderName = dobj(0)

                    dtype = True

                End If

                ' A trailing separator is added so that joining the folder and a file name gives a
                ' full path, and so the comparison below matches. For example, "C:\Pics" becomes
                ' "C:\Pics\".
                If Not InStrRev(SourcefolderName, Path.DirectorySeparatorChar) = Len(SourcefolderName) Then
                    SourcefolderName = SourcefolderName & Path.DirectorySeparatorChar
                End If

                ' The comparison ignores case. Only a real change of folder clears the list, sets
                ' the new source and calls Source_dir_location_save.
                If Not UCase(ComboBox_Source_Dir.Text) = UCase(SourcefolderName) Then
                    ListView1.Items.Clear()   '"refresh"
                    usefilesinlistview1 = True
                    ComboBox_Source_Dir.Text = SourcefolderName
                    Source_dir_location_save()
                End If

                If My.Computer.FileSystem.DirectoryExists(SourcefolderName) Then
                    If My.Settings("LOGDRAGDROP") = True Then
                        logitem("Directory Drop: [" & SourcefolderName & "]")
                    End If

                    ' Each dropped name is joined to the folder of the first item. Items dropped
                    ' from other folders are added only if a file with the same name exists in
                    ' that folder.
                    For Each FileWithPath As Object In dobj
                        FirstFile = My.Computer.FileSystem.GetName(FileWithPath)

                        If My.Computer.FileSystem.FileExists(SourcefolderName & FirstFile) And Not ListView1.Items.ContainsKey(FirstFile) Then
                            ListView1.Items.Add(FirstFile)
                            If My.Settings("LOGDRAGDROP") = True Then
                                logitem("File Drop Success: [" & FirstFile & "]")
                            End If
                        End If
                    Next


                    ' Both kinds of drop repopulate the list. A folder drop lists all its files; a
                    ' file drop sets usefilesinlistview1 again just before doing so.
                    If dtype = True Then
                        usefilesinlistview1 = False
                        Populate_listbox1()
                    Else
                        usefilesinlistview1 = True
                        Populate_listbox1()

                    End If
                Else
                    'Source directory doesnot exist!
                    DisableRenameStart("Drop Error: Source directory does not exist.")
                End If

                ' The destination list is refreshed only when its panel is shown, for either kind
                ' of drop.
                If My.Settings.showdestinationpanel Then
                    Populate_listbox2()
                End If

            Else
                MsgBox("Sorry there was a file drop error.", MsgBoxStyle.Critical)
            End If

        Else
            MsgBox("Personal Renamer is currently monitoring " & ComboBox_Source_Dir.Text & vbLf & "Drag/Drop is disabled. You must stop the monitor to change the source directory or add files.")
        End If
    End Sub

    Public Sub loadfonts()
        ' Both list views get the same saved font.
        ListView1.Font = My.Settings.listviewfont
        ListView2.Font = My.Settings.listviewfont
    End Sub

    Public Sub loadallcolors()
        ListView1.ForeColor = My.Settings.Listview1forecolor
        ListView2.ForeColor = My.Settings.Listview2forecolor
        ' Opacity is stored as a percentage. For example, 80 gives 0.8.
        Me.Opacity = My.Settings("RenamerOpacity") / 100
    End Sub

    ''' <summary>
    ''' Applies the saved settings to the form at startup. Fonts and colors come first, then the
    ''' panels, modes, sizes and columns, and finally the optional settings file and the log file
    ''' name.
    ''' </summary>
    Public Sub loadpreferences()

        'fixes listview font to be viewable. makes a lot of changes now for the choice of colors.
        loadfonts()

        'fixes listview colors to bethe ones saved in the personal settings.
        loadallcolors()

        If My.Settings("IMANEXPERT") Then
            ExpertModeToolStripMenuItem.Checked = True
        Else : ExpertModeToolStripMenuItem.Checked = False
        End If

        If My.Settings.TREEVIEWON Then
            showtreeview()
        Else
            hidetreeview()
        End If

        If My.Settings.PANEL1ON Then
            showpanel1()
        Else
            hidepanel1()
        End If

        If My.Settings.showdestinationpanel Then

            showdestinationpanel()

        Else
            hidedestinationpanel()
        End If

        ' If both quick-rename defaults are set, "all files" wins. If neither is set, "all files"
        ' is switched on and written back to the setting.
        If My.Settings.quickrenameallfilesdefault Then
            AllFilesToolStripMenuItem.Checked = True
            SelectedFilesToolStripMenuItem.Checked = False
        ElseIf My.Settings.quickrenameselectedfilesdefault Then
            SelectedFilesToolStripMenuItem.Checked = True
            AllFilesToolStripMenuItem.Checked = False
        Else
            My.Settings.quickrenameallfilesdefault = True
            AllFilesToolStripMenuItem.Checked = True
            SelectedFilesToolStripMenuItem.Checked = False
        End If

        If Not My.Settings.showquickrenameoptions Then
            hidequickrenameoptions()
        Else
            showquickrenameoptions()
        End If

        If My.Settings.showfilelistgridlines Then
            ListView1.GridLines = True
            ListView2.GridLines = True
        Else
            ListView1.GridLines = False
            ListView2.GridLines = False
        End If


        ' The list view type combo always starts at index 1, whatever was saved.
        Me.comboboxlistviewtype.SelectedIndex = 1


        ' FILEMODE takes precedence over FOLDERMODE. If neither is set, no mode method is called.
        If My.Settings.FILEMODE Then
            filemodeon()
        ElseIf My.Settings.FOLDERMODE Then
            foldermodeon()
        End If

        'setting listview file imagesize.
        If My.Settings.fileimagesize.ToString Like "*64*" Then
            Me.combobox_fileimagesize.SelectedIndex = 0
        Else
            Me.combobox_fileimagesize.SelectedIndex = 1
        End If

        'adjust splitter for left panel
        Me.SplitContainer1.SplitterDistance = My.Settings.SPLITTER1DISTANCE

        ' Check formsetting.vb, sub toggle tips.. if you want to change the setting, these must be synched.
        If My.Settings.showtips Then
            ' This only sets the check mark. When showtips is off, the designer's state is kept.
            ShowTipsOnStartToolStripMenuItem.Checked = True
        End If

        '***************************************
        'enable listview detail options...
        If Not My.Settings.listview1shownheaders = String.Empty Then
            Dim tempstring As String, i As Object
            tempstring = My.Settings.listview1shownheaders
            For Each i In ListView1.Columns
                ' Column 0 is skipped, so it is never hidden here. Drop-down item i.index - 1
                ' belongs to column i.index, which means the menu items are listed in column order
                ' starting at column 1.
                If i.index > 0 Then
                    If InStr(tempstring, i.index.ToString, CompareMethod.Text) Then
                        i.Width = 75
                        Me.buttonviewdetailoptions1.DropDownItems.Item(i.index - 1).checked = True
                    Else
                        i.width = 0
                        Me.buttonviewdetailoptions1.DropDownItems.Item(i.index - 1).checked = False
                    End If
                End If
            Next
        End If

        ' An empty string skips the loop, so the ListView2 columns keep their designer widths. The
        ' same holds for ListView1 above.
        If Not My.Settings.listview2shownheaders = String.Empty Then
            Dim tempstring As String, i As Object
            tempstring = My.Settings.listview2shownheaders
            For Each i In ListView2.Columns
                If i.index > 0 Then
                    If InStr(tempstring, i.index.ToString, CompareMethod.Text) Then
                        i.Width = 75
                        Me.buttonviewdetailoptions2.DropDownItems.Item(i.index - 1).checked = True
                    Else
                        i.width = 0
                        Me.buttonviewdetailoptions2.DropDownItems.Item(i.index - 1).checked = False
                    End If
                End If
            Next
        End If
        '******************

        If My.Settings.autosavecurrentsettings Then
            'do nothing here...
        ElseIf My.Settings.loadsettingsfileatstartup And My.Computer.FileSystem.FileExists(My.Settings.settingsfiletoloadatstartup) Then
            'load settings from file
            loadallrenamsettings(My.Settings.settingsfiletoloadatstartup)
        End If

        ' In Visual Basic, comparing a string with Nothing treats it as empty, so both tests
        ' agree. The textbox is filled only when a log file name is stored.
        If Not My.Settings("LOGFILENAME") = String.Empty Or Not My.Settings("LOGFILENAME") = Nothing Then
            Me.Textbox_logfilename.Text = My.Settings("LOGFILENAME")
        End If

    End Sub

End Class
