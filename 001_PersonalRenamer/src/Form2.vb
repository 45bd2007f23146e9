' Runs a directory-monitor window that hides and disables Form1 while it is shown, and drives two
' kinds of monitoring: an in-process monitor run by Form1's timers (tab 0) and a Windows service
' reached through ServiceController1 (tab 1). Intervals, log-file choice, window size and panel
' visibility are kept in My.Settings and read back when the form is shown. Status updates chain
' together: UpdateServiceStatus refreshes the controller and sets the buttons, then calls
' UpdateForm2Status, which sets the status label, starts or stops the info timer and refills the
' folder lists through UpdateMonitorFoldersStatus. Closing stops Form1's monitor and gives Form1
' back to the user.
Imports System.IO
Imports System.ServiceProcess

Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Copies saved settings into the controls. Assigning the NumericUpDown values raises their
    ''' ValueChanged handlers, so a running monitor has its timers restarted with the loaded
    ''' interval.
    ''' </summary>
    Private Sub form2loadpreferences()

        NumericUpDownmonitorsourcedirtick.Value = My.Settings.currentmonitorseconds
        NumericUpDown_ServiceTick.Value = My.Settings.Serviceticktimervalue

        TextBox_servicelogfile.Text = My.Settings.servicelogfilename

        ' The box is ticked only when logging is on and a file name is saved. Ticking it raises
        ' CheckedChanged, which checks again that the log directory exists and may untick it with
        ' a message.
        If My.Settings.logserviceinfotofile = True And My.Settings.servicelogfilename <> String.Empty Then
            CheckBox_logservicemontitor.Checked = True
        Else
            CheckBox_logservicemontitor.Checked = False
        End If

        Label_MonitorMin.Text = secondstominstring(Convert.ToInt32(NumericUpDownmonitorsourcedirtick.Value), False)
        Label_SMonitorMin.Text = secondstominstring(Convert.ToInt32(NumericUpDown_ServiceTick.Value), False)

    End Sub
    ''' <summary>
    ''' Converts seconds to minutes rounded to two decimals, e.g. 90 gives 1.5 and 100 gives 1.67.
    ''' With no As clause the return type is Object.
    ''' </summary>
    Public Function Monitorsectomin(ByVal seconds As Integer)
        Return Math.Round(seconds / 60, 2)
    End Function
    ''' <summary>
    ''' Formats seconds as "mm:ss" by recursion. Minutes come from the integer part of seconds/60,
    ''' and the remaining fraction times 60 becomes the seconds passed to a second call with
    ''' minwasfound True, which drops the "00" prefix and returns only ":ss". Trace for 125: minconv
    ''' 2.0833333333, min "2", newseconds 4.999999998 rounds to 5, min padded to "02", and the inner
    ''' call returns ":05", giving "02:05". 600 gives "10:00", 45 gives "00:45", and 0 or a negative
    ''' value gives "00:00". Minutes are never split into hours, so 3600 gives "60:00".
    ''' </summary>
    Public Function secondstominstring(ByVal seconds As Integer, ByVal Optional minwasfound As Boolean = False)
        Dim min As String = "00"
        If minwasfound = True Then
            min = ""
        End If

        If seconds > 59 Then
            Dim minconv As Double = Math.Round(seconds / 60, 10)
            ' Invariant culture makes "." the decimal separator for the Split. A whole number such
            ' as 10 has no ".", and Split returns the whole string.
            min = Split(minconv.ToString(Globalization.CultureInfo.InvariantCulture), ".")(0)
            ' min is a String here, and it is converted back to a number for the subtraction and
            ' for the "< 10" test below.
            Dim newseconds As Double = Math.Round((minconv - min), 10) * 60
            ' Rounding clears the floating error left by the division, so 4.999999998 becomes 5
            ' rather than being cut to 4.
            seconds = Math.Round(newseconds, MidpointRounding.ToEven)
            If min < 10 Then min = "0" + min
            Return min & secondstominstring(seconds, True)
        Else
            If seconds > 9 Then
                Return min & ":" & seconds.ToString
            ElseIf seconds > 0 Then
                Return min & ":" & "0" & seconds.ToString
            Else
                Return min & ":" & "00"
            End If
        End If
    End Function

    ''' <summary>
    ''' Saves the interval only when the control loses focus after validation, not on every change.
    ''' </summary>
    Private Sub NumericUpDownmonitorsourcedirtick_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownmonitorsourcedirtick.Validated
        My.Settings.currentmonitorseconds = NumericUpDownmonitorsourcedirtick.Value
    End Sub
    ''' <summary>
    ''' Applies a new interval at once only while the monitor runs, which the button shows by
    ''' containing "Stop". Both of Form1's timers are stopped, Timer1 gets the value in milliseconds
    ''' (90 becomes 90000), and both restart. The minutes label is updated in either case.
    ''' </summary>
    Private Sub NumericUpDownmonitorsourcedirtick_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownmonitorsourcedirtick.ValueChanged
        If buttonmonitorcontrol.Text Like "*Stop*" Then
            Form1.Timer1.Stop()
            Form1.Timer2.Stop()

            Form1.Timer1.Interval = CInt(NumericUpDownmonitorsourcedirtick.Value * 1000)
            ' The Decimal value is converted implicitly to the Integer parameter.
            Me.Text = "< " & secondstominstring(NumericUpDownmonitorsourcedirtick.Value) & " > Monitoring ''" & Form1.ComboBox_Source_Dir.Text & "''"
            NumericUpDownmonitorsourcedirtick.Tag = NumericUpDownmonitorsourcedirtick.Value
            Form1.Timer1.Start()
            Form1.Timer2.Start()
        End If

        Label_MonitorMin.Text = secondstominstring(Convert.ToInt32(NumericUpDownmonitorsourcedirtick.Value), False)
    End Sub

    ''' <summary>
    ''' The button text holds the state. "Start Monitor" has no wildcards, so it must match exactly.
    ''' When source and destination differ, files are moved, so a warning is shown unless the expert
    ''' setting is on or the user has already confirmed it. Cancel leaves the monitor off, and the
    ''' acknowledgement is saved only on OK. Any other text stops the monitor. UpdateForm2Status
    ''' then refreshes the label and the timer.
    ''' </summary>
    Private Sub buttonmonitorcontrol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonmonitorcontrol.Click
        If buttonmonitorcontrol.Text Like "Start Monitor" Then
            If Form1.aresourceanddestinationequal() = True Then
                Form1.startmonitor()
            Else
                If My.Settings("IMANEXPERT") = False And Not My.Settings.userknowsaboutdirectorymonitor Then
                    If MsgBox("When monitoring folder, If source directory and destination directory are different" _
                              & vbLf + "''Monitor'' will automatically move (not copy) source directory files into the" _
                              & vbLf + "desination directory.", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then

                        Form1.startmonitor()
                        My.Settings.userknowsaboutdirectorymonitor = True
                    End If
                Else
                    Form1.startmonitor()
                End If

            End If

        Else
            Form1.stopmonitor()
            Me.Text = "Directory Monitor"

        End If

        UpdateForm2Status()
    End Sub

    ''' <summary>
    ''' Runs when the form is disposed. Like FormClosed, it stops Form1's monitor and makes Form1
    ''' usable again, so both calls to stopmonitor can happen during one close.
    ''' </summary>
    Private Sub Form2_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        Form1.stopmonitor()
        Timer_Servicemonitorinfoupdate.Stop()


        Form1.Enabled = True
        Form1.Visible = True
    End Sub
    ''' <summary>
    ''' When the folder lists are hidden, the form is still at its compact fixed height, so it is
    ''' enlarged to 660, made sizable and unlocked, with the folder panel kept collapsed. The log
    ''' area then shows the monitor log (Panel1) on tab 0 or the service status list (Panel2) on tab
    ''' 1.
    ''' </summary>
    Private Sub showmonitorlog()
        If My.Settings.showmonitorfolderlists = False Then

            Me.Size = New Size(Me.Width, 660)
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            My.Settings.form2sizelocked = False
            SplitContainer_foldersandlogs.Panel1Collapsed = True

        End If
        My.Settings.showmonitorlog = True
        Me.Button_togglelistboxmonitor.Checked = True
        Me.HideLogToolStripMenuItem.Checked = True
        SplitContainer_foldersandlogs.Panel2Collapsed = False

        If TabControl1.SelectedIndex = 0 Then
            SplitContainer_logs.Panel2Collapsed = True
            SplitContainer_logs.Panel1Collapsed = False

        Else
            SplitContainer_logs.Panel1Collapsed = True
            SplitContainer_logs.Panel2Collapsed = False
        End If


    End Sub
    ''' <summary>
    ''' Collapses the log panel. If the folder lists are hidden too, nothing is left below the tabs,
    ''' so the form shrinks to the summed heights of the menu, tab control, tool strip and status
    ''' strip, gets a fixed border and is saved as locked.
    ''' </summary>
    Private Sub hidemonitorlog()

        My.Settings.showmonitorlog = False
        Me.Button_togglelistboxmonitor.Checked = False
        Me.HideLogToolStripMenuItem.Checked = False
        SplitContainer_foldersandlogs.Panel2Collapsed = True

        If My.Settings.showmonitorfolderlists = False Then
            Me.Size = New Size(Me.Width, MenuStrip1.Height + TabControl1.Height + ToolStrip2.Height + StatusStrip_Form2.Height)
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            My.Settings.form2sizelocked = True
        End If


    End Sub
    ''' <summary>
    ''' Mirrors showmonitorlog. The form is enlarged only if the log was hidden, because otherwise
    ''' it is already full height.
    ''' </summary>
    Private Sub showfolderlists()
        If My.Settings.showmonitorlog = False Then
            Me.Size = New Size(Me.Width, 660)
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            My.Settings.form2sizelocked = False
            SplitContainer_foldersandlogs.Panel2Collapsed = True

        End If
        My.Settings.showmonitorfolderlists = True
        Me.Button_showfolderlists.Checked = True
        Me.FolderStatusToolStripMenuItem.Checked = True
        SplitContainer_foldersandlogs.Panel1Collapsed = False

    End Sub
    ''' <summary>
    ''' Mirrors hidemonitorlog. The form is compacted only when the log is hidden as well.
    ''' </summary>
    Private Sub hidefolderlists()

        My.Settings.showmonitorfolderlists = False
        Me.Button_showfolderlists.Checked = False
        Me.FolderStatusToolStripMenuItem.Checked = False
        SplitContainer_foldersandlogs.Panel1Collapsed = True

        If My.Settings.showmonitorlog = False Then
            Me.Size = New Size(Me.Width, MenuStrip1.Height + TabControl1.Height + ToolStrip2.Height + StatusStrip_Form2.Height)
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            My.Settings.form2sizelocked = True

        End If


    End Sub

    ''' <summary>
    ''' Restores the saved size and border first, then applies the panel settings. When both panels
    ''' are shown, neither show method resizes, so the saved size stands. When both are hidden, the
    ''' hide methods shrink the form. Preferences and service status are loaded last, so the labels
    ''' and buttons match the final layout.
    ''' </summary>
    Private Sub Form2_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Form1.Enabled = False
        Form1.Visible = False

        Me.Size = My.Settings.formsize
        If My.Settings.form2sizelocked Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        End If

        If My.Settings.showmonitorlog = True Then
            showmonitorlog()
        Else

            hidemonitorlog()
        End If


        If My.Settings.showmonitorfolderlists = True Then
            showfolderlists()
        Else
            hidefolderlists()
        End If

        form2loadpreferences()
        Button_pauseservicemonitor.Image = My.Resources.Pause
        Button_resumeservicemonitor.Image = My.Resources.Play

        UpdateServiceStatus()
    End Sub

    Private Sub Button_closeform2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Stops the monitor only while it is running. FormClosed and Disposed also call
        ' stopmonitor.
        If buttonmonitorcontrol.Text Like "Stop*" Then
            Form1.stopmonitor()
        End If
        Me.Close()
        ' Forces a garbage collection after the close.
        GC.Collect()

    End Sub

    ''' <summary>
    ''' The toolbar button and the menu item share this toggle, and the saved setting decides the
    ''' direction.
    ''' </summary>
    Private Sub Button_togglelistboxmonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_togglelistboxmonitor.Click, HideLogToolStripMenuItem.Click
        If My.Settings.showmonitorlog = False Then
            showmonitorlog()
        Else
            hidemonitorlog()
        End If
    End Sub

    ''' <summary>
    ''' Gives Form1 back to the user, because Form2_Shown disabled and hid it.
    ''' </summary>
    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Form1.stopmonitor()
        Form1.Enabled = True
        Form1.Visible = True
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the size before closing so that Form2_Shown can restore it. Stopping the timer
        ' prevents a tick from updating controls during the close.
        My.Settings.formsize = Me.Size
        Timer_Servicemonitorinfoupdate.Stop()
    End Sub

    Private Sub Button_clearmonitorlog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_clearmonitorlog.ButtonClick
        ListBox_monitorlog.Items.Clear()
    End Sub

    Private Sub Button_startmonitorasservice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_StartMonitorService.Click


    End Sub
    ''' <summary>
    ''' Each tick runs a full refresh chain, and that chain also refills the folder lists when they
    ''' are shown.
    ''' </summary>
    Private Sub Timer_Servicemonitorinfoupdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Servicemonitorinfoupdate.Tick
        UpdateServiceStatus()
    End Sub
    Private Sub NumericUpDown_ServiceTick_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown_ServiceTick.Validated
        ' Saves the service interval and updates its minutes label. ValueChanged updates only the
        ' label.
        My.Settings.Serviceticktimervalue = NumericUpDown_ServiceTick.Value
        Label_SMonitorMin.Text = secondstominstring(Convert.ToInt32(NumericUpDown_ServiceTick.Value), False)
    End Sub

    ''' <summary>
    ''' Fills the source and destination file lists. Tab 0 uses Form1's combo boxes while the
    ''' monitor is on. Tab 1 uses the directories recorded when the service was started, but only
    ''' while the service is Running, not Paused. Otherwise both paths stay Nothing, the lists are
    ''' left cleared and the labels keep their default text.
    ''' </summary>
    Public Sub UpdateMonitorFoldersStatus()

        Dim path As String = Nothing
        Dim path2 As String = Nothing

        ListBox_src.Items.Clear()
        ListBox_dest.Items.Clear()

        Dim F As FileInfo
        Label_sourcefiles.Text = "Source Folder Status."
        Label_destinationfiles.Text = "Destination Folder Status."

        If TabControl1.SelectedIndex = 0 And Form1.ismonitoron() Then
            path = Form1.ComboBox_Source_Dir.Text
            path2 = Form1.ComboBox_Destination_dir.Text
        ElseIf TabControl1.SelectedIndex = 1 And ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then
            path = My.Settings.sourcedirsenttoservice
            path2 = My.Settings.destinationdirsenttoservice
        End If


        ' In VB, a Nothing string compares equal to String.Empty, so these checks mean both paths
        ' are non-empty.
        If path <> Nothing And path <> String.Empty And path2 <> Nothing And path2 <> String.Empty Then
            ' When source and destination are the same folder, only the source list is filled and
            ' the destination label is blanked.
            If path <> path2 Then
                Label_sourcefiles.Text = path
                Label_destinationfiles.Text = path2

                ' GetFiles lists only the top level of the directory, not its subfolders.
                For Each thefile As String In My.Computer.FileSystem.GetFiles(path)
                    F = My.Computer.FileSystem.GetFileInfo(thefile)
                    ' Attributes.ToString gives comma-separated flag names such as "Hidden,
                    ' System, Archive". Lower-casing them lets the Like patterns find a flag
                    ' anywhere in that text. System and hidden files are skipped unless the
                    ' matching setting is on.
                    If LCase(F.Attributes.ToString) Like "*system*" And My.Settings.showsystemitems = False Then Continue For
                    If LCase(F.Attributes.ToString) Like "*hidden*" And My.Settings.showhiddenitems = False Then Continue For
                    ListBox_src.Items.Add(My.Computer.FileSystem.GetName(thefile))
                Next

                For Each thefile2 As String In My.Computer.FileSystem.GetFiles(path2)
                    F = My.Computer.FileSystem.GetFileInfo(thefile2)
                    If LCase(F.Attributes.ToString) Like "*system*" And My.Settings.showsystemitems = False Then Continue For
                    If LCase(F.Attributes.ToString) Like "*hidden*" And My.Settings.showhiddenitems = False Then Continue For
                    ListBox_dest.Items.Add(My.Computer.FileSystem.GetName(thefile2))
                Next
            Else
                Label_sourcefiles.Text = path
                Label_destinationfiles.Text = ""
                For Each thefile As String In My.Computer.FileSystem.GetFiles(path)
                    F = My.Computer.FileSystem.GetFileInfo(thefile)
                    If LCase(F.Attributes.ToString) Like "*system*" And My.Settings.showsystemitems = False Then Continue For
                    If LCase(F.Attributes.ToString) Like "*hidden*" And My.Settings.showhiddenitems = False Then Continue For
                    ListBox_src.Items.Add(My.Computer.FileSystem.GetName(thefile))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables Pause only while the service is Running and Resume only while it is Paused. The main
    ''' button reads Stop in both of those states. Pending states leave the buttons as they were.
    ''' The status list is cleared here and refilled by UpdateForm2Status.
    ''' </summary>
    Private Sub UpdateServiceStatus()
        ListBox_ServiceMonitorStatus.Items.Clear()
        ' The controller keeps the status it last read until it is refreshed.
        ServiceController1.Refresh()

        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
            Button_StartMonitorService.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            Button_StartMonitorService.Text = "Start Service Monitor"
            Button_pauseservicemonitor.Enabled = False
            Button_resumeservicemonitor.Enabled = False

        ElseIf ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then
            Button_StartMonitorService.ForeColor = Color.OrangeRed
            Button_StartMonitorService.Text = "Stop Service Monitor"
            Button_resumeservicemonitor.Enabled = False
            Button_pauseservicemonitor.Enabled = True

        ElseIf ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
            Button_StartMonitorService.ForeColor = Color.OrangeRed
            Button_StartMonitorService.Text = "Stop Service Monitor"
            Button_pauseservicemonitor.Enabled = False
            Button_resumeservicemonitor.Enabled = True

        End If


        UpdateForm2Status()
    End Sub
    ''' <summary>
    ''' Tab 0 reports the in-process monitor and shows the monitor log pane. Tab 1 reports the
    ''' service and shows the service status pane. The info timer runs only while the mode of the
    ''' current tab is active, so switching to an idle tab stops it. The folder lists are refreshed
    ''' last when they are visible.
    ''' </summary>
    Public Sub UpdateForm2Status()


        Dim isrunning As Boolean = False
        Dim issserviceon As Boolean = False
        If TabControl1.SelectedIndex = 0 Then

            If SplitContainer_foldersandlogs.Panel2Collapsed = True Then
                SplitContainer_logs.Panel2Collapsed = True
                SplitContainer_logs.Panel1Collapsed = False
            End If

            If Form1.ismonitoron() Then
                Label_Form2Status.Text = "Monitor is ON"
                isrunning = True
            Else
                Label_Form2Status.Text = "Monitor is OFF"
            End If

            labelmonitorlog.Visible = True
            Button_clearmonitorlog.Visible = True

            SplitContainer_logs.Panel2Collapsed = True
            SplitContainer_logs.Panel1Collapsed = False

        ElseIf TabControl1.SelectedIndex = 1 Then
            If SplitContainer_foldersandlogs.Panel2Collapsed = True Then
                SplitContainer_logs.Panel1Collapsed = True
                SplitContainer_logs.Panel2Collapsed = False
            End If

            If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then
                Label_Form2Status.Text = "Service Monitor is Running"
                issserviceon = True

            ElseIf ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                Label_Form2Status.Text = "Service Monitor is Stopped"
            ElseIf ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                Label_Form2Status.Text = "Service Monitor is Paused"
            End If

            ' Status lines are added only when the log panel is shown. UpdateServiceStatus has
            ' already cleared the list.
            If My.Settings.showmonitorlog = True Then
                ListBox_ServiceMonitorStatus.Items.Add("Service Monitor is " & ServiceController1.Status.ToString)
                ListBox_ServiceMonitorStatus.Items.Add("Service Name: " & ServiceController1.ServiceName)
            End If

            labelmonitorlog.Visible = False
            Button_clearmonitorlog.Visible = False

            SplitContainer_logs.Panel1Collapsed = True
            SplitContainer_logs.Panel2Collapsed = False

        End If

        If isrunning Or issserviceon Then
            Timer_Servicemonitorinfoupdate.Start()
        Else
            Timer_Servicemonitorinfoupdate.Stop()
        End If

        If My.Settings.showmonitorfolderlists = True Then
            UpdateMonitorFoldersStatus()
        End If

    End Sub

    Private Sub CheckBox_copytimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Switching tabs reruns the whole status chain, so the log pane, status label and timer follow
    ''' the newly selected mode.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        UpdateServiceStatus()

    End Sub

    ''' <summary>
    ''' The button and the menu item share this toggle. Showing the lists fills them at once instead
    ''' of waiting for the next timer tick.
    ''' </summary>
    Private Sub Button_showfolderlists_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_showfolderlists.Click, FolderStatusToolStripMenuItem.Click

        If My.Settings.showmonitorfolderlists = True Then
            hidefolderlists()

        Else
            showfolderlists()
            UpdateMonitorFoldersStatus()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        form2loadpreferences()
    End Sub

    ''' <summary>
    ''' Starts only when the button reads Start and the controller's cached status is Stopped. The
    ''' rename settings from Form1 are built before the start and passed as the start arguments.
    ''' </summary>
    Private Sub Button_StartMonitorService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_StartMonitorService.Click
        If Button_StartMonitorService.Text Like "Start*" And ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then

            Dim argumentsenttoservice() As String = Form1.buildrenamesettingslist()
            ServiceController1.MachineName = My.Computer.Name


            If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                Try
                    ' The rename settings list goes to the service as start arguments.
                    ' WaitForStatus waits at most 30 seconds for Running; a service that does not get
                    ' there, or stops again, ends in the Catch.
                    ServiceController1.Start(argumentsenttoservice)
                    ServiceController1.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromSeconds(30))
                    ' The directories are recorded only after the service reaches Running, so a
                    ' failed start keeps the earlier values that UpdateMonitorFoldersStatus reads
                    ' on tab 1.
                    My.Settings.sourcedirsenttoservice = Form1.ComboBox_Source_Dir.Text
                    My.Settings.destinationdirsenttoservice = Form1.ComboBox_Destination_dir.Text
                Catch ex As Exception
                    MsgBox("Could not start the Personal Renamer Monitor service.")
                    MsgBox(ex.Message)
                End Try

            ElseIf ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then
                MsgBox("Personal Renamer Monitor Service is already running.")

            End If

        ElseIf Button_StartMonitorService.Text Like "Stop*" Then
            ' Stopping is allowed from Running or Paused. A timeout or a controller error ends in
            ' the Catch with its message shown.
            If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Or ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
                Try
                    ServiceController1.Stop()
                    ServiceController1.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(30))
                Catch ex As Exception
                    MsgBox("Could not stop the Personal Renamer Monitor service: " & ex.Message)
                End Try


            ElseIf ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                MsgBox("Personal Renamer Monitor Service is not running.")
            End If

        End If


        ' Refreshes the status whatever the outcome, so the buttons match the service's actual
        ' state.
        UpdateServiceStatus()

    End Sub

    Private Sub Button_resumeservicemonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_resumeservicemonitor.Click
        ' Resume is attempted only from Paused, the one state in which UpdateServiceStatus enables
        ' this button.
        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Paused Then
            Try
                ServiceController1.Continue()
                ServiceController1.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromSeconds(30))

            Catch ex As Exception
                MsgBox(ex.Message)

            End Try

        End If
        UpdateServiceStatus()

    End Sub

    Private Sub Button_pauseservicemonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_pauseservicemonitor.Click
        ' Pause is attempted only from Running, and the form then waits up to 30 seconds for
        ' Paused.
        If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then
            Try
                ServiceController1.Pause()
                ServiceController1.WaitForStatus(ServiceProcess.ServiceControllerStatus.Paused, TimeSpan.FromSeconds(30))

            Catch ex As Exception
                MsgBox(ex.Message)

            End Try

        End If
        UpdateServiceStatus()
    End Sub

    ''' <summary>
    ''' Borrows Form1's save dialog. With OverwritePrompt off, picking an existing file asks no
    ''' question. The Filter and OverwritePrompt changes stay on that shared dialog afterwards.
    ''' </summary>
    Private Sub Button_browseforservicelogfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_browseforservicelogfile.Click

        Form1.SaveFileDialog1.Filter = "LOG files (*.log)|*.log|Text files (*.txt)|*.txt|All files (*.*)|*.*"
        Form1.SaveFileDialog1.OverwritePrompt = False
        If Form1.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox_servicelogfile.Text = Form1.SaveFileDialog1.FileName
            My.Settings.servicelogfilename = TextBox_servicelogfile.Text
        End If

    End Sub

    ''' <summary>
    ''' Accepts the tick only if a file name is set and its directory exists. The directory is the
    ''' text with the file name cut off the end: "C:\logs\svc.log" has 15 characters, and removing
    ''' "svc.log" (7) leaves "C:\logs\". Unticking from inside this handler raises it again, and
    ''' that second run clears the setting through the Else branch.
    ''' </summary>
    Private Sub CheckBox_logservicemontitor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_logservicemontitor.CheckedChanged
        If (CheckBox_logservicemontitor.Checked) Then
            If TextBox_servicelogfile.Text = String.Empty Then
                CheckBox_logservicemontitor.Checked = False
                MsgBox("Please set log filename before choosing this option.")
            ElseIf My.Computer.FileSystem.DirectoryExists(Microsoft.VisualBasic.Left(TextBox_servicelogfile.Text, Len(TextBox_servicelogfile.Text) - Len(My.Computer.FileSystem.GetName(TextBox_servicelogfile.Text)))) Then
                My.Settings.logserviceinfotofile = True
            Else
                CheckBox_logservicemontitor.Checked = False
                MsgBox("The directory in logfile does not exist.")
            End If
        Else
            My.Settings.logserviceinfotofile = False
        End If
    End Sub

    Private Sub NumericUpDown_ServiceTick_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_ServiceTick.ValueChanged
        ' Updates the label as the value changes. The setting itself is saved only in the
        ' Validated handler.
        Label_SMonitorMin.Text = secondstominstring(Convert.ToInt32(NumericUpDown_ServiceTick.Value), False)
    End Sub
End Class
