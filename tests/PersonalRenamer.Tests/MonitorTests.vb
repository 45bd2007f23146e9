''' <summary>
''' The Directory Monitor window (Form2): the in-app monitor on Form1's timers, and the service tab,
''' which starts the real PRService1 under mono-service through the service manager stand-in.
''' </summary>
Public Class MonitorTests

    ''' <summary>
    ''' Reads the default Form2 instance on every call, so after a Form2 is disposed it returns the
    ''' new default one; a kept reference would still point to the disposed form.
    ''' </summary>
    Private Function F2() As Form2
        Return Personal_Renamer.My.MyProject.Forms.Form2
    End Function

    ' Opens Form1 on a source and destination folder as typed by the user (Enter in each box).
    Private Function OpenOn(ByVal source As String, ByVal destination As String) As Form1
        Dim form As Form1 = OpenMain()
        form.ComboBox_Source_Dir.Text = source
        ' A KeyPress carrying a carriage return stands for Enter, with the combo box passed as
        ' sender.
        Run(form, "ComboBox_Source_Dir_KeyPress", form.ComboBox_Source_Dir, New KeyPressEventArgs(ControlChars.Cr))
        form.ComboBox_Destination_dir.Text = destination
        Run(form, "ComboBox_Destination_dir_KeyPress", form.ComboBox_Destination_dir, New KeyPressEventArgs(ControlChars.Cr))
        Return form
    End Function

    ''' <summary>
    ''' Tab 0 holds the in-app monitor and tab 1 the service controls; DoEvents lets the form handle
    ''' the tab change before the test uses it.
    ''' </summary>
    Private Function OpenMonitor(ByVal form As Form1, ByVal tab As Integer) As Form2
        Run(form, "Button_opendirectorymonitor_Click", Nothing, EventArgs.Empty)
        F2.TabControl1.SelectedIndex = tab
        Application.DoEvents()
        Return F2()
    End Function

    Private Sub CloseAll(ByVal form As Form1)
        ' Late bound: the tests do not reference System.ServiceProcess. No service is left running.
        Dim service As Object = F2.ServiceController1
        ' Stop is sent only when the service is not already stopped, and the wait then allows up
        ' to 20 seconds for it to report Stopped.
        If service.Status.ToString() <> "Stopped" Then service.Stop()
        Assert.True(WaitUntil(Function() service.Status.ToString() = "Stopped"))
        F2.Close()
        ' Form2's Disposed handler (through Form1.stopmonitor) and Form1's VisibleChanged each make a new
        ' default Form2; unhooked for the last ones so that no form is left undisposed.
        Dim last As Form2 = F2()
        ' CreateDelegate builds a handler for the same method on the same instance, which compares
        ' equal to the subscribed one, so RemoveHandler detaches it.
        RemoveHandler last.Disposed, CType([Delegate].CreateDelegate(GetType(EventHandler), last, "Form2_Disposed"), EventHandler)
        last.Dispose()
        RemoveHandler form.VisibleChanged, CType([Delegate].CreateDelegate(GetType(EventHandler), form, "Form1_VisibleChanged"), EventHandler)
        CloseMain(form)
    End Sub

    ''' <summary>
    ''' Polls every 100 ms while pumping messages, so form timers and handlers keep running, and
    ''' gives up once more than 20000 ms of TickCount have passed; the last check is returned, so a
    ''' condition met right at the deadline still counts.
    ''' </summary>
    Private Function WaitUntil(ByVal condition As Func(Of Boolean)) As Boolean
        Dim start As Integer = Environment.TickCount
        Do Until condition() OrElse Environment.TickCount - start > 20000
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop
        Return condition()
    End Function

    Private Function Names(ByVal folder As String) As String()
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>
    ''' The lock file in the temp folder holds the running service's process id; surrounding
    ''' whitespace is trimmed before conversion.
    ''' </summary>
    Private Function ServicePid() As Integer
        Return CInt(File.ReadAllText(Path.Combine(Path.GetTempPath(), "PRMonitorService.lock")).Trim())
    End Function

    ''' <summary>
    ''' GetProcessById throws ArgumentException when no process has that id, which counts as not
    ''' alive.
    ''' </summary>
    Private Function Alive(ByVal pid As Integer) As Boolean
        Try
            Return Not Process.GetProcessById(pid).HasExited
        Catch ex As ArgumentException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub InAppMonitorRenamesOnTimer1TickCountsDownAndLogs()
        Dim folder As String = TempFolder("one.txt", "two.txt")
        Dim form As Form1 = OpenOn(folder, folder)
        Try
            form.CheckBox_filenameuppercase.Checked = True
            Dim f2 As Form2 = OpenMonitor(form, 0)
            ' 30 seconds becomes a Timer1 interval of 30000 ms, checked below.
            f2.NumericUpDownmonitorsourcedirtick.Value = 30
            Run(f2, "buttonmonitorcontrol_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Monitor is ON", f2.Label_Form2Status.Text)
            Assert.Equal("Stop Monitor", f2.buttonmonitorcontrol.Text)
            Assert.Equal(30000, form.Timer1.Interval)
            Assert.True(form.Timer1.Enabled And form.Timer2.Enabled)
            ' Form1 hides while the in-app monitor runs.
            Assert.False(form.Visible)
            ' One countdown tick takes the title from 00:30 to 00:29.
            Run(form, "Timer2_Tick", Nothing, EventArgs.Empty)
            Assert.Equal("< 00:29 > Monitoring ''" & folder & "''", f2.Text)

            ' A Timer1 tick renames every file in the source with the upper-case option, leaving
            ' extensions as they are, and puts the countdown back to 00:30.
            Run(form, "Timer1_Tick", Nothing, EventArgs.Empty)
            Assert.Equal(New String() {"ONE.txt", "TWO.txt"}, Names(folder))
            Assert.Equal("< 00:30 > Monitoring ''" & folder & "''", f2.Text)
            Assert.Contains("Renamed File [" & folder & "one.txt]      -      [" & folder & "ONE.txt]", f2.ListBox_monitorlog.Items.Cast(Of String))
            Assert.Equal("2 Files Processed", f2.labelmonitorlog.Text)
            Assert.Equal(New String() {"ONE.txt", "TWO.txt"}, f2.ListBox_src.Items.Cast(Of String).OrderBy(Function(n) n).ToArray())

            ' The same button toggles, so the second click turns both timers off.
            Run(f2, "buttonmonitorcontrol_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Monitor is OFF", f2.Label_Form2Status.Text)
            Assert.False(form.Timer1.Enabled Or form.Timer2.Enabled)
        Finally
            CloseAll(form)
        End Try
    End Sub

    <Fact>
    Public Sub InAppMonitorMovesAfterTheWarningAndStopsItselfWhenNothingCanBeRenamed()
        ' A source and destination that differ make the monitor move files, which is what brings
        ' up the warning.
        Dim source As String = TempFolder("a.txt"), destination As String = TempFolder()
        Dim form As Form1 = OpenOn(source, destination)
        Try
            Dim f2 As Form2 = OpenMonitor(form, 0)
            ' Cancel on the move warning leaves the monitor off and the warning to come again.
            Answer = DialogResult.Cancel
            Run(f2, "buttonmonitorcontrol_Click", Nothing, EventArgs.Empty)
            Assert.Contains("move (not copy)", Messages.Last())
            Assert.False(form.Timer1.Enabled)
            Assert.Equal("Monitor is OFF", f2.Label_Form2Status.Text)
            Answer = DialogResult.OK
            Run(f2, "buttonmonitorcontrol_Click", Nothing, EventArgs.Empty)
            Assert.True(form.Timer1.Enabled)
            ' OK on the warning turns the monitor on and records in the settings that the user has
            ' seen it.
            Assert.True(Personal_Renamer.My.MySettings.Default.userknowsaboutdirectorymonitor)

            ' With no rename option set, the tick moves a.txt unchanged to the destination and
            ' lists it there.
            Run(form, "Timer1_Tick", Nothing, EventArgs.Empty)
            Assert.Empty(Names(source))
            Assert.Equal(New String() {"a.txt"}, Names(destination))
            Assert.Equal(New String() {"a.txt"}, f2.ListBox_dest.Items.Cast(Of String).ToArray())

            ' A new a.txt cannot be moved onto the one there: the monitor stops, Form2 closes, Form1 comes back.
            File.WriteAllText(source & "a.txt", "")
            Run(form, "Timer1_Tick", Nothing, EventArgs.Empty)
            Assert.Equal(New String() {"a.txt"}, Names(source))
            Assert.False(form.Timer1.Enabled)
            Assert.True(f2.IsDisposed)
            Assert.True(form.Visible And form.Enabled)
        Finally
            CloseAll(form)
        End Try
    End Sub

    <Fact>
    Public Sub ServiceStartRenamesPauseResumeFollowStatusAndForm1ButtonStopsIt()
        Dim folder As String = TempFolder("one.txt")
        Dim form As Form1 = OpenOn(folder, folder)
        Try
            form.CheckBox_filenameuppercase.Checked = True
            Dim f2 As Form2 = OpenMonitor(form, 1)
            ' A 5 second service tick keeps the waits below short.
            f2.NumericUpDown_ServiceTick.Value = 5
            Assert.Equal("Service Monitor is Stopped", f2.Label_Form2Status.Text)
            Run(f2, "Button_StartMonitorService_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Service Monitor is Running", f2.Label_Form2Status.Text)
            Assert.Equal("Stop Service Monitor", f2.Button_StartMonitorService.Text)
            Assert.True(f2.Button_pauseservicemonitor.Enabled)
            ' Renaming is done by the separate service process, so the result is polled for rather
            ' than checked at once.
            Assert.True(WaitUntil(Function() File.Exists(folder & "ONE.txt")))

            Run(f2, "Button_pauseservicemonitor_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Service Monitor is Paused", f2.Label_Form2Status.Text)
            Assert.True(f2.Button_resumeservicemonitor.Enabled And Not f2.Button_pauseservicemonitor.Enabled)
            File.WriteAllText(folder & "two.txt", "")
            ' Six seconds is longer than one 5 second tick, so a running service would already
            ' have renamed two.txt.
            Threading.Thread.Sleep(6000)
            Assert.True(File.Exists(folder & "two.txt"))
            Run(f2, "Button_resumeservicemonitor_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Service Monitor is Running", f2.Label_Form2Status.Text)
            ' After resuming, the waiting file is renamed on a later tick.
            Assert.True(WaitUntil(Function() File.Exists(folder & "TWO.txt")))

            ' Closing the monitor brings Form1 back with its stop button, which stops the service.
            Dim pid As Integer = ServicePid()
            ' The process id is read while the service runs, so its exit can be checked after the
            ' stop.
            Assert.True(Alive(pid))
            f2.Close()
            Assert.True(form.Button_form1stopservicemonitor.Visible)
            Run(form, "Button_form1stopservicemonitor_Click", Nothing, EventArgs.Empty)
            Assert.False(form.Button_form1stopservicemonitor.Visible)
            ' CObj makes the access late bound, reading Status without a reference to
            ' System.ServiceProcess.
            Assert.Equal("Stopped", CObj(F2.ServiceController1).Status.ToString())
            ' The service process itself must exit, not only report Stopped.
            Assert.True(WaitUntil(Function() Not Alive(pid)))
        Finally
            CloseAll(form)
        End Try
    End Sub

    <Fact>
    Public Sub ServiceThatEndsBeforeItRunsShowsTheMessageAndStaysStopped()
        Dim folder As String = TempFolder("one.txt")
        Dim form As Form1 = OpenOn(folder, folder)
        ' The current DISPLAY is kept so it can be put back both right after the start and in
        ' Finally.
        Dim display As String = Environment.GetEnvironmentVariable("DISPLAY")
        Try
            Dim f2 As Form2 = OpenMonitor(form, 1)
            ' Without a display the service's tray icon cannot show, so mono-service ends at once.
            Environment.SetEnvironmentVariable("DISPLAY", Nothing)
            Run(f2, "Button_StartMonitorService_Click", Nothing, EventArgs.Empty)
            Environment.SetEnvironmentVariable("DISPLAY", display)
            ' A failed start gives two messages in order: the general one, then the reason the
            ' process ended.
            Assert.Equal("Could not start the Personal Renamer Monitor service.", Messages(0))
            Assert.Contains("ended before it started", Messages(1))
            Assert.Equal("Service Monitor is Stopped", f2.Label_Form2Status.Text)
            Assert.Equal("Start Service Monitor", f2.Button_StartMonitorService.Text)
        Finally
            Environment.SetEnvironmentVariable("DISPLAY", display)
            CloseAll(form)
        End Try
    End Sub

    <Fact>
    Public Sub ServiceStartedFromTheMonitorRenamesAsThePreviewShows()
        ' Traced through the options below, "xyHel lo W#o-rld" loses its spaces and symbols to
        ' "xyHelloWorld" and its first 2 characters to "HelloWorld", each o becomes 0 giving
        ' "Hell0W0rld", then "_end" and the letter "a" from the consecutive-letters option are
        ' added, keeping ".txt".
        Dim folder As String = TempFolder("xyHel lo W#o-rld.txt")
        Dim form As Form1 = OpenMain()
        Try
            form.ComboBox_Source_Dir.Text = folder
            Run(form, "ComboBox_Source_Dir_KeyPress", form.ComboBox_Source_Dir, New KeyPressEventArgs(ControlChars.Cr))
            form.ComboBox_Destination_dir.Text = folder
            form.CheckBox_removeallspaces.Checked = True
            form.CheckBox_removeallsymbols.Checked = True
            form.Checkbox_filetrimleft.Checked = True
            form.NumericUpDown_trimleft.Value = 2
            form.CheckBox_customendstring.Checked = True
            form.TextBox_End_String.Text = "_end"
            form.TextBox_replace_string.Text = "o"
            form.TextBox_replace_string_with.Text = "0"
            ' This handler adds the o to 0 pair to the replacement list.
            Run(form, "Button_addreplacementchars_Click", Nothing, EventArgs.Empty)
            form.CheckBox_useconslettersafterfile.Checked = True
            form.CheckBox_conslettercase2.Checked = True
            form.CheckBox_fileattributesystem.Checked = True
            ' The preview fills ListView2 with the new names, which the service's result is later
            ' compared with.
            Run(form, "buttonlistview2testrenamer_Click", Nothing, EventArgs.Empty)
            Dim preview As String() = form.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
            Assert.Equal(New String() {"Hell0W0rld_enda.txt"}, preview)

            Dim f2 As Form2 = OpenMonitor(form, 1)
            f2.NumericUpDown_ServiceTick.Value = 5
            Run(f2, "Button_StartMonitorService_Click", Nothing, EventArgs.Empty)
            ' The service got the window's settings list whole, one argument each.
            Dim cmdline As String() = File.ReadAllText("/proc/" & ServicePid() & "/cmdline").TrimEnd(ChrW(0)).Split(ChrW(0))
            Dim sent As String() = form.buildrenamesettingslist()
            ' Everything after the PRService1.exe argument must equal buildrenamesettingslist's
            ' output, one "name>value" item per argument.
            Assert.Equal(sent, cmdline.Skip(Array.IndexOf(cmdline, "PRService1.exe") + 1).ToArray())
            Assert.Contains("CheckBox_fileattributesystem>True", sent)
            ' The service must produce the same name the preview showed, and no other file.
            Assert.True(WaitUntil(Function() File.Exists(folder & preview(0))))
            Assert.Equal(preview, Names(folder))

            ' A second click on the start button stops the service and resets the label and
            ' button.
            Run(f2, "Button_StartMonitorService_Click", Nothing, EventArgs.Empty)
            Assert.Equal("Service Monitor is Stopped", f2.Label_Form2Status.Text)
            Assert.Equal("Start Service Monitor", f2.Button_StartMonitorService.Text)
        Finally
            CloseAll(form)
        End Try
    End Sub

End Class
