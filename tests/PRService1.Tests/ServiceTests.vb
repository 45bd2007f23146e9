''' <summary>
''' Starts the monitor service in process with key&gt;value arguments and checks on fresh temp
''' folders that it moves and renames matching files on its timer, pauses and resumes from its tray
''' menu items, renames in place, and sets attributes only on files it moved. StartService is the
''' single entry point; each test then works on files it created and, in a Finally, pauses the
''' service, disposes it and deletes the folders, so the timer is stopped even when an assert fails.
''' The tests that call startservicerename directly pass a long TIMER value, so no timer pass runs
''' while they check the result.
''' </summary>
Public Class ServiceTests
    ' Starts the service as mono-service does: New, then OnStart(args).
    Private Function StartService(ByVal args() As String) As PRService1.PRMonitorService
        Dim svc As New PRService1.PRMonitorService
        ' OnStart is non-public, so it is found by reflection; the string array is wrapped in an
        ' Object array so it arrives as OnStart's one parameter rather than being spread over
        ' several parameters.
        svc.GetType().GetMethod("OnStart", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(svc, New Object() {args})
        Return svc
    End Function

    Private Function NewFolder() As String
        ' GetRandomFileName gives a new name under the temp path, so repeated or parallel runs
        ' never share a folder.
        Dim d = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(d)
        ' The trailing '/' lets tests build file paths by plain concatenation, and the log text
        ' asserted below contains those same concatenated paths.
        Return d & "/"
    End Function

    Private Sub WaitFor(ByVal f As String)
        Dim t = Environment.TickCount
        ' Polls every 50 ms for up to about 10 seconds and returns silently on timeout, leaving
        ' the Assert that follows to report the failure.
        While Not File.Exists(f) And Environment.TickCount - t < 10000
            Thread.Sleep(50)
        End While
    End Sub

    <Fact>
    Public Sub TimerMovesRenamedFilesAndTrayMenuPausesAndResumes()
        Dim src = NewFolder(), dst = NewFolder()
        File.WriteAllText(src & "a.txt", "") : File.WriteAllText(src & "b.dat", "")
        ' Only *.txt matches, so b.dat must stay put. Upper-case names plus a number after the
        ' name that starts at 1 and is padded to 2 digits turn a.txt into A01.txt.
        Dim svc = StartService(New String() {"TIMER>200", "SOURCEDIR>" & src, "DESTDIR>" & dst, "WILDCARD>*.txt", "LOGFILE>" & dst & "log.txt",
            "CheckBox_filenameuppercase>True", "CheckBox_useconsnumsafterfile>True", "NumericUpDown_beginconsecwithnum2>1", "NumericUpDown_padendingnums>2"})
        Try
            WaitFor(dst & "A01.txt")
            Assert.True(File.Exists(dst & "A01.txt"))
            Assert.True(File.Exists(src & "b.dat"))
            ' Each move is logged with the full source and destination paths joined by ' --> '.
            Assert.Contains("Move: " & src & "a.txt --> " & dst & "A01.txt", File.ReadAllText(dst & "log.txt"))
            svc.Toolstrip_PauseServicemonitor.PerformClick()
            ' The pause lets any pass already running finish before c.txt is written, so that pass
            ' cannot pick it up.
            Thread.Sleep(300)
            File.WriteAllText(src & "c.txt", "")
            ' A full second is five timer periods, so c.txt still being in the source shows the
            ' timer really is paused.
            Thread.Sleep(1000)
            Assert.True(File.Exists(src & "c.txt"))
            svc.ToolStripMenuItem_ResumeServicemonitor.PerformClick()
            ' The numbering is not reset by pausing and resuming, so the second file moved gets 02
            ' and becomes C02.txt.
            WaitFor(dst & "C02.txt")
            Assert.True(File.Exists(dst & "C02.txt"))
        Finally
            svc.Toolstrip_PauseServicemonitor.PerformClick()
            svc.Dispose()
            Directory.Delete(src, True) : Directory.Delete(dst, True)
        End Try
    End Sub

    <Fact>
    Public Sub RenamesInPlaceAsTheWindowRulesWithItsArguments()
        Dim d = NewFolder()
        ' other.dat does not match the wildcard and must keep its name; the .txt name carries
        ' spaces, symbols and two leading letters for the left trim.
        File.WriteAllText(d & "xyHel lo W#o-rld.txt", "") : File.WriteAllText(d & "other.dat", "")
        ' Every key, in the form Form1.buildrenamesettingslist writes it.
        Dim svc = StartService(New String() {"TIMER>600000", "LOGFILE> ", "SOURCEDIR>" & d, "WILDCARD>*.txt", "DESTDIR>" & d, "MOVEORCOPY>MOVE",
            "CheckBox_filenamelowercase>False", "CheckBox_filenameuppercase>False", "CheckBox_replaceentirefilename>False",
            "CheckBox_removeallletters>False", "CheckBox_removeallnumbers>False", "CheckBox_removeallspaces>True", "CheckBox_removeallsymbols>True",
            "CheckBox_conslettercase>False", "CheckBox_conslettercase2>True", "CheckBox_addspace1>False", "CheckBox_addspace2>False",
            "Checkbox_filetrimleft>True", "Checkbox_filetrimleft2>False", "Checkbox_filetrimright>False", "Checkbox_filetrimright2>False",
            "NumericUpDown_trimleft>2", "NumericUpDown_trimright>0", "CheckBox_custombeginningstring>False", "TextBox_Beginning_String>pre",
            "CheckBox_useconsnumsb4file>False", "CheckBox_useconslettersb4file>False", "NumericUpDown_beginconsecwithnum1>1",
            "NumericUpDown_padbeginningnums>0", "Label_conslettercase1>False", "CheckBox_customendstring>True", "TextBox_End_String>_end",
            "CheckBox_useconsnumsafterfile>False", "CheckBox_useconslettersafterfile>True", "NumericUpDown_beginconsecwithnum2>2",
            "NumericUpDown_padendingnums>0", "Label_conslettercase2>True", "REPLACECHARS>?o | 0?W | V?", "REPLACEEXTENSIONS>?.txt | .md",
            "Checkbox_filetrimleft>True", "Checkbox_filetrimleft2>False", "Checkbox_filetrimright>False", "Checkbox_filetrimright2>False",
            "NumericUpDown_trimleft>2", "NumericUpDown_trimright>0", "NumericUpDown_trimstart>0", "NumericUpDown_trimstart2>0",
            "CheckBox_applyfileattributes>False", "CheckBox_fileattributereadonly>False", "CheckBox_fileattributehide>False",
            "DateTimePicker_filecreated>" & Now.ToString, "DateTimePicker_filemodified>" & Now.ToString,
            "CheckBox_filecreateddate>False", "CheckBox_filemodifieddate>False"})
        Try
            ' Runs one rename pass synchronously instead of waiting for the timer; DESTDIR equals
            ' SOURCEDIR, so the file is renamed inside its own folder.
            svc.startservicerename()
            ' Spaces and symbols out, 2 trimmed on the left, o->0 then W->V (the empty entry after the last '?' skipped), .txt->.md, end text, then lower-case letter b.
            Assert.Equal(New String() {"Hell0V0rld_endb.md", "other.dat"}, Array.ConvertAll(Directory.GetFiles(d), Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
        Finally
            svc.Toolstrip_PauseServicemonitor.PerformClick()
            svc.Dispose()
            Directory.Delete(d, True)
        End Try
    End Sub

    <Fact>
    Public Sub MovesFilesWithUnchangedNamesAndSetsAttributesOnlyOnFilesItMoved()
        Dim src = NewFolder(), dst = NewFolder()
        File.WriteAllText(src & "a.txt", "new") : File.WriteAllText(src & "b.txt", "")
        ' a.txt already exists in the destination with other content, so its move must be skipped;
        ' b.txt has no clash.
        File.WriteAllText(dst & "a.txt", "other")
        ' No rename options are given, so names stay unchanged and only the read-only attribute is
        ' requested.
        Dim svc = StartService(New String() {"TIMER>600000", "SOURCEDIR>" & src, "DESTDIR>" & dst, "WILDCARD>*.txt",
            "CheckBox_applyfileattributes>True", "CheckBox_fileattributereadonly>True"})
        Try
            svc.startservicerename()
            ' Only a.txt, the file that clashed, may remain in the source.
            Assert.Equal(New String() {"a.txt"}, Array.ConvertAll(Directory.GetFiles(src), Function(f) Path.GetFileName(f)))
            Assert.True(New FileInfo(dst & "b.txt").IsReadOnly)
            ' The destination a.txt was not put there by this pass, so it must not be made
            ' read-only, and its content must stay as written.
            Assert.False(New FileInfo(dst & "a.txt").IsReadOnly)
            Assert.Equal("other", File.ReadAllText(dst & "a.txt"))
        Finally
            svc.Toolstrip_PauseServicemonitor.PerformClick()
            svc.Dispose()
            Directory.Delete(src, True) : Directory.Delete(dst, True)
        End Try
    End Sub
End Class
