' A Windows service that renames or moves files on a timer. Each tick, startservicerename lists
' the files in the source folder that match a wildcard. Each matching name goes through
' Rename_File_string (case changes, character stripping, trimming, pair replacements, custom text)
' and then consRename (consecutive numbers or letters). The file is then renamed in place, or
' moved when the destination folder differs, and dates and attributes are applied to the result.
' OnStart loads every option from "key>value" start arguments into msettings, and findsetting
' reads them from there, so OnStart must run before any other member uses a setting.
Option Explicit On
Imports System.IO
Imports System.Timers
Imports System.ServiceProcess
Imports System.Text.RegularExpressions


Public Class PRMonitorService

    ''' <summary>
    ''' Created in OnStart, stopped and started by pause and continue, and disposed in OnStop.
    ''' </summary>
    Private Shared aTimer As System.Timers.Timer
    ''' <summary>
    ''' Source and destination folders are joined to file names by plain concatenation, so they must
    ''' end with a directory separator. When the two are equal, files are renamed in place;
    ''' otherwise they are moved.
    ''' </summary>
    Private msettingsSD As String = ""
    Private msettingsDD As String = ""
    ''' <summary>
    ''' Matched with Like against the upper-cased file name. OnStart replaces this default with the
    ''' WILDCARD setting.
    ''' </summary>
    Private msettingsFiltertext As String = "*.*"
    ''' <summary>
    ''' The raw service start arguments, each of the form "key&gt;value". findsetting scans this
    ''' array on every lookup.
    ''' </summary>
    Private msettings() As String
    ''' <summary>
    ''' Arrays of "old | new" pairs built in OnStart from REPLACECHARS and REPLACEEXTENSIONS, or
    ''' Nothing when that setting is absent.
    ''' </summary>
    Private msettingsnamereplace, msettingsextensionreplace
    ''' <summary>
    ''' Counters for text added before and after the name. They are set only in OnStart and advance
    ''' once per matching file, so numbering carries on across scans until the service restarts.
    ''' </summary>
    Private numberbeginning As Object = 1
    Private numberend As Object = 1
    ''' <summary>
    ''' Full path of the log file, taken from the LOGFILE setting.
    ''' </summary>
    Private logfile As Object = String.Empty

    ''' <summary>
    ''' Elapsed handler for aTimer. System.Timers.Timer raises it on a thread-pool thread, which is
    ''' why the Monitor guard below is needed.
    ''' </summary>
    Public Sub OnTimedEvent(ByVal source As Object, ByVal e As ElapsedEventArgs)
        ' A tick that comes while a scan still runs is skipped, so scans never overlap.
        If Not Threading.Monitor.TryEnter(Me) Then Exit Sub
        Try
            logitem("Timer Starting Rename Process")
            startservicerename()
        Finally
            ' Releasing in Finally means a scan that throws still frees the lock; otherwise every
            ' later tick would be skipped.
            Threading.Monitor.Exit(Me)
        End Try
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Entry point that hands one instance of the service to the service control manager.
    ''' </summary>
    Public Shared Sub main(ByVal args() As String)
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New PRMonitorService}
        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    ''' <summary>
    ''' The folder part is found by cutting the file name's length off the end of the path, so
    ''' "C:\logs\pr.log" gives "C:\logs\". The file is opened in append mode and closed on every
    ''' call. When that folder does not exist, the message is dropped.
    ''' </summary>
    Private Sub logitem(ByVal itemtolog As String)
        If My.Computer.FileSystem.DirectoryExists(Left(Me.logfile, Len(Me.logfile) - Len(My.Computer.FileSystem.GetName(Me.logfile)))) = True Then
            Dim writer = My.Computer.FileSystem.OpenTextFileWriter(Me.logfile, True)
            writer.writeline(itemtolog)
            writer.Close()
        End If
    End Sub


    ''' <summary>
    ''' Attributes.ToString yields names such as "ReadOnly, Archive". The bit is added or subtracted
    ''' only when its current state differs, so the arithmetic never counts it twice: Archive (32)
    ''' plus ReadOnly (1) gives 33.
    ''' </summary>
    Private Sub filereadonly(ByVal fname As String, ByVal trueorfalse As Boolean)
        If My.Computer.FileSystem.FileExists(fname) = True Then
            Dim info As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fname)

            If (trueorfalse = True) Then
                If Not (LCase(info.Attributes.ToString) Like LCase("*readonly*")) = True Then
                    SetAttr(fname, GetAttr(fname) + vbReadOnly)
                End If
            Else
                If (LCase(info.Attributes.ToString) Like LCase("*readonly*")) = True Then
                    SetAttr(fname, GetAttr(fname) - vbReadOnly)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as filereadonly, for the Hidden bit.
    ''' </summary>
    Private Sub filehidden(ByVal fname As String, ByVal trueorfalse As Boolean)
        If My.Computer.FileSystem.FileExists(fname) = True Then
            Dim info As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fname)
            If (trueorfalse = True) Then
                If Not (LCase(info.Attributes.ToString) Like LCase("*hidden*")) = True Then
                    SetAttr(fname, GetAttr(fname) + vbHidden)
                End If
            Else
                If (LCase(info.Attributes.ToString) Like LCase("*hidden*")) = True Then
                    SetAttr(fname, GetAttr(fname) - vbHidden)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as filereadonly, for the System bit.
    ''' </summary>
    Private Sub filesystem(ByVal fname As String, ByVal trueorfalse As Boolean)
        If My.Computer.FileSystem.FileExists(fname) = True Then
            Dim info As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fname)
            If (trueorfalse = True) Then
                If Not (LCase(info.Attributes.ToString) Like LCase("*system*")) = True Then
                    SetAttr(fname, GetAttr(fname) + vbSystem)
                End If
            Else
                If (LCase(info.Attributes.ToString) Like LCase("*system*")) = True Then
                    SetAttr(fname, GetAttr(fname) - vbSystem)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Date settings are converted implicitly from their text; a failure is logged, and attributes
    ''' are still applied. When CheckBox_applyfileattributes is on, each of the three bits is forced
    ''' on or off to match its own checkbox, so an unchecked box clears a bit the file already had.
    ''' </summary>
    Private Sub applyattributestofile(ByVal filepath As String)
        Dim info As System.IO.FileInfo = Nothing

        If My.Computer.FileSystem.FileExists(filepath) = True Then
            info = My.Computer.FileSystem.GetFileInfo(filepath)
            Try
                If findsetting("CheckBox_filecreateddate") = "True" Then
                    info.CreationTime = findsetting("DateTimePicker_filecreated")
                End If
                If findsetting("CheckBox_filemodifieddate") = "True" Then
                    info.LastWriteTime = findsetting("DateTimePicker_filemodified")
                End If
            Catch ex As Exception
                logitem("Cannot set file dates: " & ex.Message)
            End Try
            If findsetting("CheckBox_applyfileattributes") = "True" Then
                '***** FILE ATTRIBUTES
                If findsetting("CheckBox_fileattributereadonly") = "True" Then
                    filereadonly(filepath, True)
                Else
                    filereadonly(filepath, False)
                End If
                If findsetting("CheckBox_fileattributehide") = "True" Then
                    filehidden(filepath, True)
                Else
                    filehidden(filepath, False)
                End If
                If findsetting("CheckBox_fileattributesystem") = "True" Then
                    filesystem(filepath, True)
                Else
                    filesystem(filepath, False)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each of these helpers returns "" for empty input and otherwise removes one class of
    ''' characters with a regex. For example, removing numbers turns "ab12 c" into "ab c".
    ''' </summary>
    Private Function remove_all_numbers(ByVal string_in As String)
        If string_in <> String.Empty Then
            Return Regex.Replace(string_in, "[0-9]", "")
        Else : Return ""
        End If
    End Function
    Private Function remove_all_letters(ByVal string_in As String)
        If string_in <> String.Empty Then
            Return Regex.Replace(string_in, "[A-Za-z]", "")
        Else : Return ""
        End If
    End Function
    Private Function remove_all_spaces(ByVal string_in As String)
        If string_in <> String.Empty Then
            Return Regex.Replace(string_in, " ", "")
        Else : Return ""
        End If
    End Function
    Private Function remove_all_symbols(ByVal string_in As String)
        If string_in <> String.Empty Then
            ' The class keeps ASCII letters, digits and spaces; everything else, including
            ' accented letters, is removed.
            Return Regex.Replace(string_in, "[^A-Za-z0-9 ]", "")
        Else : Return ""
        End If
    End Function

    ''' <summary>
    ''' Converts a positive integer to spreadsheet-style letters: 1 to A, 26 to Z, 27 to AA, 52 to
    ''' AZ, 702 to ZZ. Dividing by slightly more than 26 makes exact multiples fall to the lower
    ''' quotient. For 52, the quotient is 1 (giving A) and the remainder is 26 (giving Z), rather
    ''' than rolling over to BA. Zero or negative input gives "".
    ''' </summary>
    Function itl(ByVal inttt As Integer)
        'itl used with startrename
        If inttt > 0 And inttt < 27 Then
            Return Chr(inttt + 64)
        ElseIf inttt > 26 Then
            Return itl(Fix(inttt / 26.0000009)) & itl(Fix(inttt - Fix(inttt / 26.0000009) * 26))
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Every entry is checked, so when a key appears twice the last one wins. The value is the text
    ''' between the first and second '&gt;'. Because an empty string equals Nothing in VB, both a
    ''' missing key and an empty value return Nothing, and callers testing for "True" treat either
    ''' as off.
    ''' </summary>
    Function findsetting(ByVal settingtofind As String) As Object
        Dim stringout As String = Nothing
        For Each setitem As String In Me.msettings
            If setitem Like settingtofind & ">*" Then
                stringout = Split(setitem, ">")(1)
            End If
        Next
        If stringout <> Nothing Then
            Return stringout
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Builds the new name without touching the disk, except for reading the extension. Nothing or
    ''' empty input is returned unchanged.
    ''' </summary>
    Function Rename_File_string(ByVal stringtorename As String) As String

        If stringtorename <> Nothing Then
            Dim stringout As String
            Dim fileextension As Object
            Dim firststring As Object
            Dim trimmedstring As Object

            logitem("Rename File: " & stringtorename)


            ' Only in file mode, and only when the name has a dot, is the extension split off; the
            ' .NET Extension includes the dot. So "Report 2.txt" yields the extension ".txt" and
            ' leaves "Report 2" as the name to edit.
            If InStr(stringtorename, ".") > 0 And My.Settings.FILEMODE = True Then 'not my.settings.filemode, means foldder mode
                fileextension = My.Computer.FileSystem.GetFileInfo(stringtorename).Extension
            Else : fileextension = ""
            End If
            firststring = Left(stringtorename, Len(stringtorename) - Len(fileextension))


            'IF USED REPLACING ENTIRE FILENAME
            If findsetting("CheckBox_replaceentirefilename") = "True" Then
                firststring = ""
            Else
                'EXISTING FILENAME OPTIONS

                'lowercase first string
                If findsetting("CheckBox_filenamelowercase") = "True" Then
                    firststring = LCase(firststring)
                ElseIf findsetting("CheckBox_filenameuppercase") = "True" Then
                    firststring = UCase(firststring)
                End If
                If findsetting("CheckBox_removeallnumbers") = "True" Then
                    firststring = remove_all_numbers(firststring)
                End If
                If findsetting("CheckBox_removeallletters") = "True" Then
                    firststring = remove_all_letters(firststring)
                End If
                If findsetting("CheckBox_removeallspaces") = "True" Then
                    firststring = remove_all_spaces(firststring)
                End If
                If findsetting("CheckBox_removeallsymbols") = "True" Then
                    firststring = remove_all_symbols(firststring)
                End If

                trimmedstring = Nothing
                ' trimstart protects a prefix from left trimming. For "ABCDEFG" with trimstart 2,
                ' trimleft 3 and filetrimleft, "AB" is held aside and "CDEFG" loses three
                ' characters to become "FG". Rejoining gives "ABFG".
                If findsetting("Checkbox_filetrimleft") = "True" Or _
                findsetting("Checkbox_filetrimleft2") = "True" Or _
                findsetting("Checkbox_filetrimright") = "True" Or _
                findsetting("Checkbox_filetrimright2") = "True" Then
                    If findsetting("NumericUpDown_trimleft") > 0 Then
                        If findsetting("NumericUpDown_trimstart") > 0 Then
                            'Step 1 remove the first [trimstartumeric up down] characters
                            trimmedstring = Mid(firststring, 1, findsetting("NumericUpDown_trimstart"))
                            firststring = Mid(firststring, findsetting("NumericUpDown_trimstart") + 1)
                        End If
                        If findsetting("Checkbox_filetrimleft") = "True" Then
                            'Delete the first [trimleft] characters leaving the rest of theremaining text
                            firststring = Mid(firststring, findsetting("NumericUpDown_trimleft") + 1)
                        ElseIf findsetting("Checkbox_filetrimleft2") = "True" Then
                            ' With rest "CDEFG" and trimleft 3 this keeps "CDE". Strings of
                            ' trimleft characters or fewer are left unchanged.
                            If Len(firststring) > findsetting("NumericUpDown_trimleft") Then
                                'Delete all charectors except the last [trimleft] from the end of the string
                                firststring = StrReverse(Mid(StrReverse(firststring), Len(firststring) - findsetting("NumericUpDown_trimleft") + 1))
                            End If
                        End If
                        ' trimmedstring is cleared so that the right-side block starts clean.
                        If Not trimmedstring = Nothing Then
                            firststring = trimmedstring & firststring
                            trimmedstring = Nothing
                        End If
                    End If

                    'trim left


                    If findsetting("NumericUpDown_trimright") > 0 Then
                        ' The right side mirrors the left by working on the reversed string. For
                        ' "ABCDEFG" with trimstart2 2 and trimright 3, "FG" is held aside and
                        ' "ABCDE" loses three characters from its end to become "AB". Rejoining
                        ' gives "ABFG".
                        If findsetting("NumericUpDown_trimstart2") > 0 Then
                            'Step 1 remove the first [trimstartumeric up down] characters from the end
                            trimmedstring = StrReverse(Mid(StrReverse(firststring), 1, findsetting("NumericUpDown_trimstart2")))
                            firststring = StrReverse(Mid(StrReverse(firststring), findsetting("NumericUpDown_trimstart2") + 1))
                        End If
                        If findsetting("Checkbox_filetrimright") = "True" Then
                            'Delete the first [trimright] characters leaving the rest of theremaining text
                            firststring = StrReverse(Mid(StrReverse(firststring), findsetting("NumericUpDown_trimright") + 1))
                        ElseIf findsetting("Checkbox_filetrimright2") = "True" Then
                            ' This keeps only the last trimright characters, so "ABCDE" with 2
                            ' becomes "DE". Strings of that length or shorter are left unchanged.
                            If Len(firststring) > findsetting("NumericUpDown_trimright") Then
                                'Delete all charectors except the last [trimright] from the end of the string
                                firststring = Mid(firststring, Len(firststring) - findsetting("NumericUpDown_trimright") + 1)
                            End If
                        End If

                        If Not trimmedstring = Nothing Then
                            firststring = firststring & trimmedstring
                            trimmedstring = Nothing
                        End If
                    End If
                End If
                'trim right

                If findsetting("CheckBox_replaceentirefilename") = "True" Then
                    firststring = "" 'replace entire filename option selected. Strip it all out. Only custom strings to add will be preserved.
                ElseIf Not findsetting("CheckBox_replaceentirefilename") = "True" Then 'keep the filename
                End If
                ' Pairs are applied in their listed order over the whole name, so later pairs see
                ' earlier results: "a | b" followed by "b | c" turns "a" into "c".
                If Me.msettingsnamereplace IsNot Nothing Then
                    For Each itmtoreplace As Object In Me.msettingsnamereplace
                        Dim replacespl = Split(itmtoreplace, " | ")
                        ' An entry without the bar, such as the empty one after a trailing '?', is skipped.
                        If UBound(replacespl) > 0 Then firststring = Replace(firststring, replacespl(0), replacespl(1))
                    Next
                End If
                If Me.msettingsextensionreplace IsNot Nothing Then
                    For Each itmtoreplace As Object In Me.msettingsextensionreplace
                        Dim replacespl = Split(itmtoreplace, " | ")
                        ' Replacements work on the extension including its dot, so a pair must
                        ' match ".txt" rather than "txt" when the dot matters.
                        If UBound(replacespl) > 0 Then fileextension = Replace(fileextension, replacespl(0), replacespl(1))
                    Next
                End If
            End If
            stringout = firststring & fileextension
            ' Custom text wraps only the name part and always stays in front of the extension.
            ' With both options on, "x" becomes Begin & "x" & End & ".txt".
            If findsetting("CheckBox_custombeginningstring") = "True" Or findsetting("CheckBox_customendstring") = "True" Then
                If findsetting("CheckBox_custombeginningstring") = "True" And findsetting("CheckBox_customendstring") = "True" Then
                    stringout = findsetting("TextBox_Beginning_String") & firststring & findsetting("TextBox_End_String") & fileextension
                ElseIf findsetting("CheckBox_custombeginningstring") = "True" And Not findsetting("CheckBox_customendstring") = "True" Then
                    stringout = findsetting("TextBox_Beginning_String") & firststring & fileextension
                ElseIf findsetting("CheckBox_customendstring") = "True" And Not findsetting("CheckBox_custombeginningstring") = "True" Then
                    stringout = firststring & findsetting("TextBox_End_String") & fileextension
                End If
            End If
                logitem("Sringout from rename file = " & stringout)
                Return stringout
        Else
            Return stringtorename
        End If
    End Function
    ''' <summary>
    ''' Adds counter text around a name that already has its extension. The extension is read again
    ''' here whatever the mode, and any failure leaves it empty. With a number before the name,
    ''' padding 3, counter 7 and the space option on, "Photo.jpg" becomes "007 Photo.jpg" and the
    ''' counter becomes 8.
    ''' </summary>
    Private Function consRename(ByVal newfilename As String)
        Dim addspace1 As String = String.Empty
        Dim addspace2 As String = String.Empty
        Dim fileextension As Object
        Dim firstcons As Object
        If findsetting("CheckBox_addspace1") = "True" Then
            addspace1 = " "
        Else : addspace1 = ""
        End If
        If findsetting("CheckBox_addspace2") = "True" Then
            addspace2 = " "
        Else : addspace2 = ""
        End If
        Dim padbnum As Object = findsetting("NumericUpDown_padbeginningnums")
        Dim padendnum As Object = findsetting("NumericUpDown_padendingnums")

        Try
            fileextension = My.Computer.FileSystem.GetFileInfo(newfilename).Extension
        Catch ex As Exception
            fileextension = ""
        End Try
        firstcons = Left(newfilename, Len(newfilename) - Len(fileextension))
        Dim appendstring As String

        If findsetting("CheckBox_useconsnumsb4file") = "True" Then
            logitem("Consecutive number before file selected")
            ' Zeros are added only up to the padding width. Numbers already that long or longer
            ' are written as they are.
            If padbnum > Len(Me.numberbeginning.ToString) Then
                appendstring = New String("0", padbnum - Len(Me.numberbeginning.ToString))
                firstcons = appendstring & Me.numberbeginning.ToString & addspace1 & firstcons
            Else
                firstcons = Me.numberbeginning.ToString & addspace1 & firstcons
            End If
            Me.numberbeginning += 1
        ElseIf findsetting("CheckBox_useconslettersb4file") = "True" Then
            logitem("Consecutive letter before file selected")
            If Not findsetting("CheckBox_conslettercase") = "True" Then
                ' Letter mode uses the same counter through itl, so counter 28 gives "AB", or "ab"
                ' with the case option.
                firstcons = itl(Me.numberbeginning) & addspace1 & firstcons
            Else
                firstcons = LCase(itl(Me.numberbeginning)) & addspace1 & firstcons
            End If
            Me.numberbeginning += 1
        End If
        ' Text after the name is independent of text before it and uses its own counter,
        ' numberend.
        If findsetting("CheckBox_useconsnumsafterfile") = "True" Then
            logitem("Consecutive number after file selected")
            If padendnum > Len(Me.numberend.ToString) Then
                appendstring = New String("0", padendnum - Len(Me.numberend.ToString))
                firstcons = firstcons & addspace2 & appendstring & Me.numberend.ToString
            Else
                firstcons = firstcons & addspace2 & Me.numberend.ToString
            End If
            Me.numberend += 1

        ElseIf findsetting("CheckBox_useconslettersafterfile") = "True" Then
            logitem("Consecutive letter after file selected")
            If Not findsetting("CheckBox_conslettercase2") = "True" Then
                firstcons = firstcons & addspace2 & itl(Me.numberend)
            Else
                firstcons = firstcons & addspace2 & LCase(itl(Me.numberend))
            End If
            Me.numberend += 1
        End If
        Return firstcons & fileextension

    End Function
    Protected Sub countdown()
    End Sub
    ''' <summary>
    ''' Both branches compute names the same way; they differ in whether the file is renamed in
    ''' place or moved, and in the checks around that.
    ''' </summary>
    Public Sub startservicerename()
        logitem("RENAME SCAN STARTED:")
        Dim filename As String
        Dim newfilnm As String

        If Me.msettingsSD = Me.msettingsDD Then
            logitem("Source Dir: " & Me.msettingsSD)
            logitem("Destination Dir: " & Me.msettingsDD)
            logitem("Filter: " & UCase(Me.msettingsFiltertext))
            For Each file As String In My.Computer.FileSystem.GetFiles(Me.msettingsSD)
                filename = My.Computer.FileSystem.GetName(file)
                If UCase(filename) Like UCase(Me.msettingsFiltertext) Then
                    logitem("Original filename with path: " & Me.msettingsSD & filename)
                    ' Counters advance here for every matching file, even when the rename below is
                    ' skipped or fails.
                    filename = consRename(Rename_File_string(filename))
                    newfilnm = Me.msettingsDD & filename
                    logitem("New filename with path: " & newfilnm)
                    ' The file is renamed only when its name changes and no file already holds the
                    ' target, so an existing file is never overwritten.
                    If My.Computer.FileSystem.GetName(file) <> filename And Not My.Computer.FileSystem.FileExists(newfilnm) = True Then
                        Try
                            ' RenameFile takes a bare new name, not a path.
                            My.Computer.FileSystem.RenameFile(file, filename)
                            logitem("Rename: " & file & " --> " & filename)
                        Catch ex As Exception
                            logitem("Cannot rename file: " & ex.Message)
                        End Try
                    Else
                        logitem("Cannot rename file already exists: " & file & " --> " & filename)
                    End If
                    ' Dates and attributes go to the file at the target path only when this pass
                    ' renamed the file there or its name stays as it was, never to another file.
                    If My.Computer.FileSystem.GetName(file) = filename Or Not My.Computer.FileSystem.FileExists(file) Then applyattributestofile(newfilnm)
                End If
            Next file
            GC.Collect()
            logitem("Rename Scan complete")
        Else
            logitem("Source Dir: " & Me.msettingsSD)
            logitem("Destination Dir: " & Me.msettingsDD)
            logitem("Filter: " & UCase(Me.msettingsFiltertext))
            ' Move mode: each matching file goes to the destination folder under its computed
            ' name.
            For Each file As String In My.Computer.FileSystem.GetFiles(Me.msettingsSD)
                filename = My.Computer.FileSystem.GetName(file)
                If UCase(filename) Like UCase(Me.msettingsFiltertext) Then
                    logitem("Original filename with path: " & Me.msettingsSD & filename)
                    filename = consRename(Rename_File_string(filename))
                    newfilnm = Me.msettingsDD & filename
                    logitem("New filename with path: " & newfilnm)
                    ' A file whose name stays as it was is moved too.
                    If Not My.Computer.FileSystem.FileExists(newfilnm) = True Then
                        Try
                            My.Computer.FileSystem.MoveFile(file, newfilnm)
                            logitem("Move: " & file & " --> " & newfilnm)
                        Catch ex As Exception
                            logitem("Cannot rename file: " & ex.Message)
                        End Try
                    Else
                        logitem("Cannot rename file already exists: " & file & " --> " & newfilnm)
                    End If
                    ' The source being gone shows that the move succeeded, so attributes are
                    ' applied only to the file just moved.
                    If Not My.Computer.FileSystem.FileExists(file) Then applyattributestofile(newfilnm)
                End If
            Next file
        End If
        GC.Collect()

        logitem("Rename Scan complete")
    End Sub


    ''' <summary>
    ''' The timer is built with a 10000 ms interval, which the TIMER setting then replaces; the
    ''' value is in milliseconds. args must be stored before the first findsetting call, because
    ''' findsetting reads msettings.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)
        Me.PRSnotify.Visible = True
        aTimer = New System.Timers.Timer(10000)

        ' Hook up the Elapsed event for the timer.  
        AddHandler aTimer.Elapsed, AddressOf OnTimedEvent
        Me.msettings = args
        aTimer.Interval = findsetting("TIMER")
        
        aTimer.Enabled = True
        Me.msettingsSD = findsetting("SOURCEDIR")
        Me.msettingsDD = findsetting("DESTDIR")
        Me.msettingsFiltertext = UCase(findsetting("WILDCARD"))

        Me.logfile = findsetting("LOGFILE")
        ' A missing or empty LOGFILE setting ends up as an empty path.
        If Me.logfile = String.Empty Or Me.logfile = Nothing Then
            Me.logfile = String.Empty
        End If
        ' Counters restart from these settings each time the service starts.
        Me.numberbeginning = findsetting("NumericUpDown_beginconsecwithnum1")
        Me.numberend = findsetting("NumericUpDown_beginconsecwithnum2")

        If Not findsetting("REPLACECHARS") = Nothing Then
            ' Each pair follows a '?', for example "?a | b?c | d"; Mid drops the leading '?'.
            Me.msettingsnamereplace = Split(Mid(findsetting("REPLACECHARS"), 2), "?")
        Else
            Me.msettingsnamereplace = Nothing
        End If

        ' Parsed the same way as REPLACECHARS.
        If Not findsetting("REPLACEEXTENSIONS") = Nothing Then
            Me.msettingsextensionreplace = Split(Mid(findsetting("REPLACEEXTENSIONS"), 2), "?")
        Else
            Me.msettingsextensionreplace = Nothing
        End If
    End Sub

    Protected Overrides Sub OnStop()
        ' Disposing stops further ticks; a scan already running is not waited for.
        aTimer.Dispose()
        Me.ExitCode = 0
    End Sub
    Protected Overrides Sub OnShutdown()
        ' Asks the service control manager for 4000 ms more before shutdown.
        Me.RequestAdditionalTime(4000)
        Me.ExitCode = 0
    End Sub
    Protected Overrides Sub OnPause()
        ' Stopping the timer prevents new scans, but a scan already in progress runs to its end.
        aTimer.Stop()
    End Sub 'OnPause
    Protected Overrides Sub OnContinue()
        aTimer.Start()
    End Sub
    Private Sub Toolstrip_ExitServicemonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toolstrip_ExitServicemonitor.Click
        Me.PRSnotify.Visible = False
        ' ServiceBase.Stop goes through the normal stop path, so OnStop runs and the timer is
        ' disposed.
        Me.Stop()
    End Sub

    ''' <summary>
    ''' OnPause is called directly, so only the timer stops and the service control manager is not
    ''' told of any pause.
    ''' </summary>
    Private Sub Toolstrip_PauseServicemonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toolstrip_PauseServicemonitor.Click
        Me.ToolStripMenuItem_ResumeServicemonitor.Visible = True
        OnPause()
    End Sub

    ''' <summary>
    ''' Resuming shows the menu item again later by hiding this one and restarting the timer through
    ''' OnContinue.
    ''' </summary>
    Private Sub ToolStripMenuItem_ResumeServicemonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_ResumeServicemonitor.Click
        Me.ToolStripMenuItem_ResumeServicemonitor.Visible = False
        OnContinue()
    End Sub

    ''' <summary>
    ''' Clicking the notification-area icon opens the tray menu that holds the pause, resume and
    ''' exit items.
    ''' </summary>
    Private Sub PRSnotify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRSnotify.Click
        Me.Traymenu.Show()
    End Sub
End Class
