' Helper routines for the main form fill the directory tree with ready drives and their folders,
' generate random digit and letter strings and spreadsheet-style letter counters, strip characters
' and split paths and file names, build the quick-rename preview, switch panels, keep directory
' histories and append lines to log files. The tree builders give each folder node a placeholder
' child rather than reading deeper levels. rstring draws its digits from rint, the history savers
' use the match functions, and savelogtofile passes its lines to logitems. Panel visibility and
' directory histories are kept in My.Settings, so every show or hide call and every history save
' also writes a setting.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "New"

#Region "private subs"

    ''' <summary>
    ''' Any exception while enumerating ends the whole loop and is shown once in a message box, so
    ''' drives after the failing one are not added.
    ''' </summary>
    Private Sub beginexplorer()
        'populates drives in the treeview 

        Try
            For Each drives In My.Computer.FileSystem.Drives
                If drives.IsReady Then
                    ' A drive named "C:\" shows as "(C:)" after its label, because
                    ' remove_all_symbols drops the colon and backslash. The Tag keeps "C:\" as the
                    ' real path. Drives that are not ready are skipped, since reading their volume
                    ' label would throw.
                    Dim drive As TreeNode = TreeView1.Nodes.Add(drives.VolumeLabel & " (" & remove_all_symbols(drives.Name) & ":)")
                    drive.Tag = drives.Name
                    AddAllFolders(drive, drives.Name)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Adds one level of subfolders under TNode, each child showing the last path segment and
    ''' keeping the full path in its Tag. A failure such as an access-denied folder ends the loop
    ''' with a message, leaving the nodes already added.
    ''' </summary>
    Private Sub AddAllFolders(ByVal TNode As TreeNode, ByVal FolderPath As String)
        'populates directories in the treeview 
        Try
            For Each folder As String In My.Computer.FileSystem.GetDirectories(FolderPath)
                Dim dirInfo As DirectoryInfo = My.Computer.FileSystem.GetDirectoryInfo(folder)

                ' Attributes.ToString lists set flags by name, such as "Hidden, System,
                ' Directory", so the lower-cased Like test finds a flag anywhere in it. When
                ' system items are off, matching folders fall into the empty branch and are
                ' skipped.
                If My.Settings.showsystemitems = False And LCase(dirInfo.Attributes.ToString) Like "*system*" Then
                Else

                    If My.Settings.showhiddenitems = False And LCase(dirInfo.Attributes.ToString) Like "*hidden*" Then
                        Continue For
                    End If

                    Dim childFolder As TreeNode = TNode.Nodes.Add(folder.Substring(folder.LastIndexOf(Path.DirectorySeparatorChar) + 1))
                    childFolder.Tag = folder
                    TNode.ImageIndex = 0
                    ' A child node makes the TreeView draw an expand marker without reading the
                    ' subfolder's own contents now.
                    childFolder.Nodes.Add("Loading...")
                    ' The dummy node is added as the child TreeNode 
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "public subs"

    ''' <summary>
    ''' Opens a new Explorer window on an existing folder. A missing folder only produces an
    ''' information message.
    ''' </summary>
    Public Sub Open_Explorer(ByVal stFolder As String)
        'needed for openining explorer
        If My.Computer.FileSystem.DirectoryExists(stFolder) Then
            Shell("Explorer.exe /n," & stFolder, vbNormalFocus)
        Else
            MsgBox("Directory not found:" & vbNewLine & stFolder, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Matches the shape of Image.GetThumbnailImageAbort, and returning False tells a thumbnail
    ''' call not to abort.
    ''' </summary>
    Public Function ThumbnailCallback() As Boolean
        Return (False)
    End Function

    ''' <summary>
    ''' Returns exactly intt random digits, with intt below 1 counting as 1. Each pass appends the
    ''' second character of the middle byte's decimal text: byte 137 adds "3", byte 42 adds "2", and
    ''' byte 7 adds nothing because Mid finds no second character.
    ''' </summary>
    Public Function rint(ByVal intt As Integer) As String
        'random integer 
        Dim ran As Random
        Dim random() As Byte
        Dim stringitem As Object = ""
        If intt < 1 Then intt = 1


        ran = New Random()
        random = New Byte(2) {}
        ran.NextBytes(random)
        While Len(stringitem) <> intt
            ran.NextBytes(random)
            stringitem = stringitem & Mid(random(1).ToString, 2, 1)
        End While

        Return (stringitem.ToString)
    End Function

    ''' <summary>
    ''' Returns inttt random uppercase letters, with inttt below 1 counting as 1. Each letter comes
    ''' from a six-digit rint draw whose third and fourth digits form a number from 1 to 26.
    ''' </summary>
    Public Function rstring(ByVal inttt As Integer) As String
        'random string
        Dim stringitem As Object = ""
        Dim qq As Object
        If inttt < 1 Then inttt = 1
        qq = rint(6)
        While Len(stringitem) <> inttt

            ' Characters 3 and 4 of the six digits are read as a number, and values outside 1 to
            ' 26 are redrawn so that adding 64 lands on a letter, with 1 giving A and 26 giving Z.
            While Mid(qq, 3, 2) > 26 Or Mid(qq, 3, 2) < 1
                qq = rint(6)
            End While


            ' Under late binding the two-digit text converts to a number, so the draw "482031"
            ' gives "20", then 84, then "T".
            stringitem = stringitem & Chr(Mid(qq, 3, 2) + 64)
            ' Fresh digits for the next character.
            qq = rint(6)


        End While
        Return (stringitem.ToString)
    End Function

    ''' <summary>
    ''' Each appended digit is the third character of the current millisecond count, so 457 gives
    ''' "7". While the count is below 100 Mid returns nothing and the loop keeps spinning. Passes
    ''' within one millisecond append the same digit, and intt of zero or less returns an empty
    ''' string.
    ''' </summary>
    Public Function rstr(ByVal intt As Integer) As String
        Dim wordold As Object
        Dim wordnew As Object = ""
        If intt > 0 Then
            Do Until Len(wordnew.ToString) = intt
                wordold = Mid(DateTime.Now.Millisecond, 3, 1)
                wordnew = wordnew & wordold
            Loop

        End If

        Return (wordnew.ToString)
    End Function

    ''' <summary>
    ''' The remove functions share one pattern: empty input returns an empty string without touching
    ''' Regex, and anything else returns the input with every match of one character class deleted.
    ''' </summary>
    Private Function remove_all_numbers(ByVal string_in As String)
        'removes numbers
        If Not string_in = String.Empty Then
            Return Regex.Replace(string_in, "[0-9]", "")
        Else
            Return ""
        End If

    End Function

    Private Function remove_all_letters(ByVal string_in As String)
        'removes letters
        If Not string_in = String.Empty Then
            ' Only ASCII letters match, so accented letters such as "é" remain.
            Return Regex.Replace(string_in, "[A-Za-z]", "")
        Else
            Return ""
        End If
    End Function

    Private Function remove_all_spaces(ByVal string_in As String)
        'removes spaces
        If Not string_in = String.Empty Then
            ' Only the space character is removed, and tabs and other whitespace remain.
            Return Regex.Replace(string_in, " ", "")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Accented letters, underscores and punctuation are all dropped, so "C:\" becomes "C".
    ''' </summary>
    Private Function remove_all_symbols(ByVal string_in As String)
        'removes non letters non numbers non spaces
        If Not string_in = String.Empty Then
            ' Only letters, digits and spaces are kept.
            Return Regex.Replace(string_in, "[^A-Za-z0-9 ]", "")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Converts a positive number to spreadsheet-column letters: 1 to 26 map to A to Z, and larger
    ''' values recurse on quotient and remainder. Zero or negative input returns an empty string.
    ''' </summary>
    Public Function itl(ByVal inttt As Integer)
        'integer to letter or letters
        If inttt > 0 And inttt < 27 Then
            Return Chr(inttt + 64)
        ElseIf inttt > 26 Then
            ' Dividing by slightly more than 26 makes exact multiples of 26 give a quotient one
            ' lower, so the remainder is 26 (Z) rather than 0. Thus 27 gives "AA", 52 gives
            ' 1.9999999, which becomes 1 with remainder 26 for "AZ", and 703 gives 27 ("AA") with
            ' remainder 1 for "AAA".
            Return itl(Fix(inttt / 26.0000009)) & itl(Fix(inttt - Fix(inttt / 26.0000009) * 26))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns the folder with its trailing backslash and the file name, or Nothing when the shape
    ''' test fails, the folder is missing or the name has no dot. The file itself need not exist.
    ''' </summary>
    Public Function split_path(ByVal pathname As String)
        'checks to see if it is a valid path and returns a array list
        'arraylistitem(0)=directory and arraylistitem(1)=filename
        Dim cpath As New List(Of String)
        pathname = Replace(pathname, "/", "\")
        ' After forward slashes become backslashes, the text needs a colon, a first backslash past
        ' position one and a first dot at position five or later. For example, "C:\Docs\a.txt"
        ' passes and splits into "C:\Docs\" and "a.txt".
        If InStr(pathname, ":", CompareMethod.Text) > 0 And InStr(pathname, "\", CompareMethod.Text) > 1 And InStr(pathname, ".", CompareMethod.Text) > 4 Then
            cpath.Add(Microsoft.VisualBasic.Left(pathname, Len(pathname) - Len(My.Computer.FileSystem.GetName(pathname))))
            cpath.Add(My.Computer.FileSystem.GetName(pathname))
            If My.Computer.FileSystem.DirectoryExists(cpath(0)) And cpath(1) Like "*.*" Then

                Return (cpath)
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Only the last dot starts the extension, which keeps that dot, so "report.final.docx" gives
    ''' "report.final" and ".docx". Empty input returns a list with no items, so callers need to
    ''' check its count before indexing.
    ''' </summary>
    Private Function split_filename(ByVal filenamein)
        'splits file into a list
        '.item(0) = filename
        '.item(1) = .extension
        Dim mainname As String = ""
        Dim extensionname As String = ""

        Dim filelongname As New List(Of String)
        If Not filenamein = String.Empty Then

            If InStr(filenamein, ".") > 0 Then
                ' FileInfo.Extension works from the name text, so the file need not exist.
                extensionname = My.Computer.FileSystem.GetFileInfo(filenamein).Extension
            Else
                extensionname = ""
            End If

            mainname = Strings.Left(filenamein, Len(filenamein) - Len(extensionname))
            filelongname.Add(mainname)
            filelongname.Add(extensionname)
        End If

        Return (filelongname)
    End Function

    ''' <summary>
    ''' Returns True when any entry equals the source box text, ignoring case, and False for an
    ''' empty list.
    ''' </summary>
    Public Function matchesSourcetext(ByVal listtomatch As List(Of String))
        'based on listtomatch the subfunction will see if it matches
        Dim matches As Boolean
        For Each lstitem As String In listtomatch
            If UCase(lstitem) = UCase(ComboBox_Source_Dir.Text) Then
                matches = True
            End If
        Next
        If matches = True Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

    ''' <summary>
    ''' Applies the same test against the destination box text.
    ''' </summary>
    Public Function matchesDestinationtext(ByVal listtomatch As List(Of String))
        'based on listtomatch the subfunction will see if it matches
        Dim matches As Boolean
        For Each lstitem As String In listtomatch
            If UCase(lstitem) = UCase(ComboBox_Destination_dir.Text) Then
                matches = True
            End If
        Next
        If matches = True Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

    Public Function aresourceanddestinationequal()
        ' Case is ignored, but "C:\a" and "C:\a\" still count as different.
        If UCase(ComboBox_Source_Dir.Text) = UCase(ComboBox_Destination_dir.Text) Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

    ''' <summary>
    ''' Builds the bracketed preview of a quick rename. With text "IMG_" placed before the name,
    ''' uppercase on and numbering with padding 3, the preview is "[IMG_FILENAME001.ext]". If
    ''' neither the before nor the after item is checked, the typed text is left out.
    ''' </summary>
    Private Function createquickrenamelabel()
        Dim filenname As String = ""
        Dim extensionn As String = ".ext"
        'figures out label
        If button_quickreplacefilename.Checked = True Then
            filenname = ""
        Else
            filenname = "Filename"
            If Buttonquickrenamelcase.Checked = True Then
                filenname = "filename"
            ElseIf Buttonquickrenameucase.Checked = True Then
                filenname = "FILENAME"
            End If
        End If
        If Not textboxquickrename.Text = String.Empty Then
            'beforefilename
            If AfterExistingFilenameToolStripMenuItem.Checked Then
                filenname = filenname & textboxquickrename.Text
            ElseIf BeforeFilenameToolStripMenuItem.Checked Then
                filenname = textboxquickrename.Text & filenname
            End If
        End If

        ' A split button showing image and text marks the active counter type. If neither is
        ' active, ".ext" stays on its own.
        If SplitButton_consnumbers1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then
            ' The padding text must be a number of at least 1, since it sets the total digit
            ' count: padding 3 gives two zeros before the 1.
            Dim zerocount As Integer = CDbl(textboxquickrenamepadding.Text) - 1
            extensionn = StrDup(zerocount, "0") & "1.ext"
        ElseIf SplitButton_consletters1.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText Then


            ' With letters active but neither case item checked, the preview still ends in ".ext".
            If UcaseToolStripMenuItem.Checked = True Then
                extensionn = "A.ext"
            ElseIf LcaseToolStripMenuItem.Checked = True Then
                extensionn = "a.ext"
            End If
        End If


        Return ("[" & filenname & extensionn & "]")
    End Function

    Public Sub Alert(ByVal titlestring As String, ByVal alertstring As String)
        ' Message boxes are suppressed while IMANEXPERT is True.
        If Not My.Settings.IMANEXPERT = True Then
            MsgBox(alertstring, , titlestring)
        End If
    End Sub

    ''' <summary>
    ''' Stores the choice, then collapses the destination pane and hides both of its toolbar buttons
    ''' and the separator. showdestinationpanel reverses each of these steps.
    ''' </summary>
    Private Sub hidedestinationpanel()
        My.Settings.showdestinationpanel = False
        SplitContainer2.Panel2Collapsed = True
        MenuToolStripButtonselectdestinationdir.Visible = False
        ToolStripButtonselectdestinationdir.Visible = False
        ToolStripSeparator5.Visible = False
    End Sub

    Private Sub showdestinationpanel()
        My.Settings.showdestinationpanel = True
        SplitContainer2.Panel2Collapsed = False
        MenuToolStripButtonselectdestinationdir.Visible = True
        ToolStripButtonselectdestinationdir.Visible = True
        ToolStripSeparator5.Visible = True
    End Sub

    ''' <summary>
    ''' Showing the tree hides buttonopentreeview, which hidetreeview shows again as the way back.
    ''' Both methods store the choice in TREEVIEWON.
    ''' </summary>
    Private Sub showtreeview()
        ShowDirectoryTreeToolStripMenuItem.Checked = True
        SplitContainer1.Panel1Collapsed = False

        My.Settings.TREEVIEWON = True
        ShowDirectoryTreeToolStripMenuItem.Checked = True
        buttonopentreeview.Visible = False

    End Sub

    Private Sub hidetreeview()
        ShowDirectoryTreeToolStripMenuItem.Checked = False
        SplitContainer1.Panel1Collapsed = True

        My.Settings.TREEVIEWON = False
        ShowDirectoryTreeToolStripMenuItem.Checked = False
        buttonopentreeview.Visible = True
    End Sub

    ''' <summary>
    ''' Grows Panel1 to fit the tab control plus both toolbars and turns on the destination panel.
    ''' hidepanel1 shrinks Panel1 to the quick-rename toolbar and turns that panel off, so the two
    ''' visibilities change together.
    ''' </summary>
    Private Sub showpanel1()
        Panel1.Size = New System.Drawing.Size(Panel1.Width, (TabControl1.Height + ToolStrip_Quickrename.Height + ToolStrip_advancedmenu.Height))
        button_toggletabcontrol.Text = "Hide Advanced Menu"
        RenameOptionsMenuToolStripMenuItem.Checked = True
        My.Settings.PANEL1ON = True
        If My.Settings.showdestinationpanel = False Then
            showdestinationpanel()
        End If
    End Sub

    Private Sub hidepanel1()
        Panel1.Size = New System.Drawing.Size(Panel1.Width, (ToolStrip_Quickrename.Height))
        button_toggletabcontrol.Text = "Show Advanced Menu"
        RenameOptionsMenuToolStripMenuItem.Checked = False
        My.Settings.PANEL1ON = False
        If My.Settings.showdestinationpanel = True Then
            hidedestinationpanel()
        End If
    End Sub

    ''' <summary>
    ''' SDHISTORY holds entries joined by "?", a character Windows paths cannot contain. A new
    ''' directory goes in front, while one already present in any letter case leaves the string
    ''' unchanged. For example, "D:\b?C:\a" with text "E:\c" becomes "E:\c?D:\b?C:\a", but with
    ''' "c:\A" it stays the same.
    ''' </summary>
    Private Sub Source_dir_location_save()
        Dim histlist As New List(Of String)

        Dim histstr As String = My.Settings.SDHISTORY
        ' VB compares a Nothing string as equal to an empty string, so an unset history starts
        ' with the current text alone.
        If histstr = String.Empty Or histstr = Nothing Then
            histstr = ComboBox_Source_Dir.Text

        Else
            For Each tempsstr As String In Split(histstr, "?")
                histlist.Add(tempsstr)
            Next

            If Not matchesSourcetext(histlist) Then

                histstr = ComboBox_Source_Dir.Text & "?" & histstr

            Else
                histstr = histstr

            End If


            If histlist.Count + 1 > My.Settings.DirHL Then
                histlist.RemoveAt(histlist.Count - 1)
            End If


        End If
        My.Settings.SDHISTORY = histstr

    End Sub

    ''' <summary>
    ''' Keeps DDHISTORY for the destination box in the same way.
    ''' </summary>
    Private Sub Destination_dir_location_save()
        Dim histlist As New List(Of String)
        Dim histstr As String = My.Settings.DDHISTORY
        If histstr = String.Empty Or histstr = Nothing Then
            histstr = ComboBox_Destination_dir.Text

        Else
            For Each tempsstr As String In Split(histstr, "?")
                histlist.Add(tempsstr)
            Next

            If Not matchesDestinationtext(histlist) Then
                histstr = ComboBox_Destination_dir.Text & "?" & histstr
            Else
                histstr = histstr
            End If
            If histlist.Count + 1 > My.Settings.DirHL Then
                histlist.RemoveAt(histlist.Count - 1)
            End If
        End If
        My.Settings.DDHISTORY = histstr

    End Sub

    ''' <summary>
    ''' Appends one line only when MAINTAINLOGFILE is on and the file's folder exists, and otherwise
    ''' does nothing. A new file first gets a header with month/day/year and hour:minute:second
    ''' without zero padding, followed by a dashed rule.
    ''' </summary>
    Private Sub logitemtofile(ByVal stringtolog As String, ByVal filename As String)
        If My.Settings.MAINTAINLOGFILE = True And Not filename = String.Empty Then
            ' Cutting the last path segment off the full name leaves the folder with its trailing
            ' separator.
            If My.Computer.FileSystem.DirectoryExists(Microsoft.VisualBasic.Left(filename, Len(filename) - Len(My.Computer.FileSystem.GetName(filename)))) Then
                Dim prestring As String = ""
                Dim sw As Object
                If My.Computer.FileSystem.FileExists(filename) Then
                    'pass
                Else
                    prestring = "[Personal Renamer] Log Created {" & Date.Now.Month & "/" & Date.Now.Day & "/" & Date.Now.Year & " - " & Date.Now.Hour & ":" & Date.Now.Minute & ":" & Date.Now.Second & "}"
                End If
                sw = Nothing
                Try
                    ' The writer opens in append mode; if opening fails, the error is shown and
                    ' nothing is written. sw is declared Object, so its WriteLine and Close calls
                    ' bind at run time.
                    sw = My.Computer.FileSystem.OpenTextFileWriter(filename, True)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
                If Not prestring = String.Empty Then
                    sw.writeline(prestring)
                    sw.writeline("-----------------------------------------------------------")
                End If
                sw.writeline(stringtolog)
                sw.close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same header and append steps as logitemtofile but writes a whole list, ignores
    ''' MAINTAINLOGFILE and shows a Directory Error message when the folder is missing.
    ''' </summary>
    Private Sub logitems(ByVal stringlist As List(Of String), ByVal filename As String)
        If Not filename = String.Empty Then
            If My.Computer.FileSystem.DirectoryExists(Microsoft.VisualBasic.Left(filename, Len(filename) - Len(My.Computer.FileSystem.GetName(filename)))) Then
                Dim prestring As String = ""
                Dim sw As Object
                If My.Computer.FileSystem.FileExists(filename) Then
                    'pass
                Else
                    prestring = "[Personal Renamer] Log Created {" & Date.Now.Month & "/" & Date.Now.Day & "/" & Date.Now.Year & " - " & Date.Now.Hour & ":" & Date.Now.Minute & ":" & Date.Now.Second & "}"
                End If
                sw = Nothing
                Try
                    sw = My.Computer.FileSystem.OpenTextFileWriter(filename, True)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
                If Not prestring = String.Empty Then
                    sw.writeline(prestring)
                    sw.writeline("-----------------------------------------------------------")
                End If
                For Each stringstr As String In stringlist
                    sw.writeline(stringstr)
                Next
                sw.close()
            Else
                MsgBox("Directory for log file does not exist:" & vbNewLine & Microsoft.VisualBasic.Left(filename, Len(filename) - Len(My.Computer.FileSystem.GetName(filename))), , "Directory Error")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks for a target file and copies every ListBox_log entry to it as text.
    ''' </summary>
    Private Sub savelogtofile()
        Dim textretrieved As String
        Dim stringlist As New List(Of String)
        If SaveFileDialog2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            textretrieved = SaveFileDialog2.FileName
            If Not textretrieved = String.Empty And Not textretrieved = Nothing Then
                If My.Computer.FileSystem.FileExists(textretrieved) Then
                    ' Yes appends to the existing file. No deletes it first, so logitems finds no
                    ' file and writes a fresh header.
                    If MsgBox("File Exists, Continue logging on log file? (Yes), Replace log info(No)", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.No Then
                        My.Computer.FileSystem.DeleteFile(textretrieved)
                    End If
                End If
                For Each itemlog In ListBox_log.Items
                    stringlist.Add(CStr(itemlog))
                Next
                ' Written whether or not MAINTAINLOGFILE is on: the user asked for this file.
                logitems(stringlist, textretrieved)
            End If
        End If
    End Sub

#End Region

#End Region


End Class
