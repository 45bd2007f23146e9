<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.GroupBox_monitortime = New System.Windows.Forms.GroupBox
        Me.NumericUpDownmonitorsourcedirtick = New System.Windows.Forms.NumericUpDown
        Me.ListBox_monitorlog = New System.Windows.Forms.ListBox
        Me.statusstripmonitorlog = New System.Windows.Forms.StatusStrip
        Me.Button_clearmonitorlog = New System.Windows.Forms.ToolStripSplitButton
        Me.SplitContainer_folders = New System.Windows.Forms.SplitContainer
        Me.ListBox_src = New System.Windows.Forms.ListBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Label_sourcefiles = New System.Windows.Forms.ToolStripStatusLabel
        Me.ListBox_dest = New System.Windows.Forms.ListBox
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.Label_destinationfiles = New System.Windows.Forms.ToolStripStatusLabel
        Me.ServiceController1 = New ServiceController
        Me.SplitContainer_foldersandlogs = New System.Windows.Forms.SplitContainer
        Me.SplitContainer_logs = New System.Windows.Forms.SplitContainer
        Me.ListBox_ServiceMonitorStatus = New System.Windows.Forms.ListBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_view = New System.Windows.Forms.ToolStripMenuItem
        Me.HideLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FolderStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.Button_togglelistboxmonitor = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Button_showfolderlists = New System.Windows.Forms.ToolStripButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox_monitor = New System.Windows.Forms.GroupBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox_servicemonitor = New System.Windows.Forms.GroupBox
        Me.Button_browseforservicelogfile = New System.Windows.Forms.Button
        Me.TextBox_servicelogfile = New System.Windows.Forms.TextBox
        Me.CheckBox_logservicemontitor = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown_ServiceTick = New System.Windows.Forms.NumericUpDown
        Me.Timer_Servicemonitorinfoupdate = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip_Form2 = New System.Windows.Forms.StatusStrip
        Me.Label_Form2Status = New System.Windows.Forms.ToolStripStatusLabel
        Me.labelmonitorlog = New System.Windows.Forms.ToolStripStatusLabel
        Me.Timer_updatefolderlist = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.Label_MonitorMin = New System.Windows.Forms.ToolStripLabel
        Me.buttonmonitorcontrol = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Label_SMonitorMin = New System.Windows.Forms.ToolStripLabel
        Me.Button_StartMonitorService = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Button_pauseservicemonitor = New System.Windows.Forms.ToolStripButton
        Me.Button_resumeservicemonitor = New System.Windows.Forms.ToolStripButton
        Me.GroupBox_monitortime.SuspendLayout()
        CType(Me.NumericUpDownmonitorsourcedirtick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.statusstripmonitorlog.SuspendLayout()
        Me.SplitContainer_folders.Panel1.SuspendLayout()
        Me.SplitContainer_folders.Panel2.SuspendLayout()
        Me.SplitContainer_folders.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SplitContainer_foldersandlogs.Panel1.SuspendLayout()
        Me.SplitContainer_foldersandlogs.Panel2.SuspendLayout()
        Me.SplitContainer_foldersandlogs.SuspendLayout()
        Me.SplitContainer_logs.Panel1.SuspendLayout()
        Me.SplitContainer_logs.Panel2.SuspendLayout()
        Me.SplitContainer_logs.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox_monitor.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox_servicemonitor.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown_ServiceTick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip_Form2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_monitortime
        '
        Me.GroupBox_monitortime.Controls.Add(Me.NumericUpDownmonitorsourcedirtick)
        Me.GroupBox_monitortime.Location = New System.Drawing.Point(5, 18)
        Me.GroupBox_monitortime.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_monitortime.Name = "GroupBox_monitortime"
        Me.GroupBox_monitortime.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_monitortime.Size = New System.Drawing.Size(120, 50)
        Me.GroupBox_monitortime.TabIndex = 15
        Me.GroupBox_monitortime.TabStop = False
        Me.GroupBox_monitortime.Text = "Set Timer (Seconds)"
        '
        'NumericUpDownmonitorsourcedirtick
        '
        Me.NumericUpDownmonitorsourcedirtick.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownmonitorsourcedirtick.Location = New System.Drawing.Point(13, 20)
        Me.NumericUpDownmonitorsourcedirtick.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDownmonitorsourcedirtick.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.NumericUpDownmonitorsourcedirtick.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownmonitorsourcedirtick.Name = "NumericUpDownmonitorsourcedirtick"
        Me.NumericUpDownmonitorsourcedirtick.Size = New System.Drawing.Size(40, 19)
        Me.NumericUpDownmonitorsourcedirtick.TabIndex = 2
        Me.NumericUpDownmonitorsourcedirtick.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ListBox_monitorlog
        '
        Me.ListBox_monitorlog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_monitorlog.FormattingEnabled = True
        Me.ListBox_monitorlog.HorizontalScrollbar = True
        Me.ListBox_monitorlog.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_monitorlog.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox_monitorlog.Name = "ListBox_monitorlog"
        Me.ListBox_monitorlog.Size = New System.Drawing.Size(478, 212)
        Me.ListBox_monitorlog.TabIndex = 17
        '
        'statusstripmonitorlog
        '
        Me.statusstripmonitorlog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_clearmonitorlog})
        Me.statusstripmonitorlog.Location = New System.Drawing.Point(0, 216)
        Me.statusstripmonitorlog.Name = "statusstripmonitorlog"
        Me.statusstripmonitorlog.Size = New System.Drawing.Size(478, 22)
        Me.statusstripmonitorlog.SizingGrip = False
        Me.statusstripmonitorlog.TabIndex = 20
        Me.statusstripmonitorlog.Text = "StatusStrip1"
        '
        'Button_clearmonitorlog
        '
        Me.Button_clearmonitorlog.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_clearmonitorlog.Image = CType(resources.GetObject("Button_clearmonitorlog.Image"), System.Drawing.Image)
        Me.Button_clearmonitorlog.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_clearmonitorlog.Name = "Button_clearmonitorlog"
        Me.Button_clearmonitorlog.Size = New System.Drawing.Size(68, 20)
        Me.Button_clearmonitorlog.Text = "Clear Log"
        '
        'SplitContainer_folders
        '
        Me.SplitContainer_folders.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer_folders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_folders.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_folders.Margin = New System.Windows.Forms.Padding(2)
        Me.SplitContainer_folders.Name = "SplitContainer_folders"
        '
        'SplitContainer_folders.Panel1
        '
        Me.SplitContainer_folders.Panel1.Controls.Add(Me.ListBox_src)
        Me.SplitContainer_folders.Panel1.Controls.Add(Me.StatusStrip1)
        '
        'SplitContainer_folders.Panel2
        '
        Me.SplitContainer_folders.Panel2.Controls.Add(Me.ListBox_dest)
        Me.SplitContainer_folders.Panel2.Controls.Add(Me.StatusStrip2)
        Me.SplitContainer_folders.Size = New System.Drawing.Size(482, 168)
        Me.SplitContainer_folders.SplitterDistance = 221
        Me.SplitContainer_folders.SplitterWidth = 3
        Me.SplitContainer_folders.TabIndex = 0
        '
        'ListBox_src
        '
        Me.ListBox_src.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_src.FormattingEnabled = True
        Me.ListBox_src.Location = New System.Drawing.Point(0, 22)
        Me.ListBox_src.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox_src.Name = "ListBox_src"
        Me.ListBox_src.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListBox_src.Size = New System.Drawing.Size(217, 134)
        Me.ListBox_src.Sorted = True
        Me.ListBox_src.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label_sourcefiles})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(217, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 1
        '
        'Label_sourcefiles
        '
        Me.Label_sourcefiles.Name = "Label_sourcefiles"
        Me.Label_sourcefiles.Size = New System.Drawing.Size(111, 17)
        Me.Label_sourcefiles.Text = "Source Folder Status."
        '
        'ListBox_dest
        '
        Me.ListBox_dest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_dest.FormattingEnabled = True
        Me.ListBox_dest.Location = New System.Drawing.Point(0, 22)
        Me.ListBox_dest.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox_dest.Name = "ListBox_dest"
        Me.ListBox_dest.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListBox_dest.Size = New System.Drawing.Size(254, 134)
        Me.ListBox_dest.Sorted = True
        Me.ListBox_dest.TabIndex = 0
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label_destinationfiles})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip2.Size = New System.Drawing.Size(254, 22)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 1
        '
        'Label_destinationfiles
        '
        Me.Label_destinationfiles.Name = "Label_destinationfiles"
        Me.Label_destinationfiles.Size = New System.Drawing.Size(132, 17)
        Me.Label_destinationfiles.Text = "Destination Folder Status."
        '
        'ServiceController1
        '
        Me.ServiceController1.ServiceName = "PRMonitorService"
        '
        'SplitContainer_foldersandlogs
        '
        Me.SplitContainer_foldersandlogs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer_foldersandlogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_foldersandlogs.Location = New System.Drawing.Point(0, 195)
        Me.SplitContainer_foldersandlogs.Name = "SplitContainer_foldersandlogs"
        Me.SplitContainer_foldersandlogs.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer_foldersandlogs.Panel1
        '
        Me.SplitContainer_foldersandlogs.Panel1.Controls.Add(Me.SplitContainer_folders)
        '
        'SplitContainer_foldersandlogs.Panel2
        '
        Me.SplitContainer_foldersandlogs.Panel2.Controls.Add(Me.SplitContainer_logs)
        Me.SplitContainer_foldersandlogs.Panel2.Controls.Add(Me.statusstripmonitorlog)
        Me.SplitContainer_foldersandlogs.Size = New System.Drawing.Size(482, 420)
        Me.SplitContainer_foldersandlogs.SplitterDistance = 168
        Me.SplitContainer_foldersandlogs.SplitterWidth = 10
        Me.SplitContainer_foldersandlogs.TabIndex = 22
        '
        'SplitContainer_logs
        '
        Me.SplitContainer_logs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_logs.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_logs.Name = "SplitContainer_logs"
        Me.SplitContainer_logs.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer_logs.Panel1
        '
        Me.SplitContainer_logs.Panel1.Controls.Add(Me.ListBox_monitorlog)
        '
        'SplitContainer_logs.Panel2
        '
        Me.SplitContainer_logs.Panel2.Controls.Add(Me.ListBox_ServiceMonitorStatus)
        Me.SplitContainer_logs.Panel2Collapsed = True
        Me.SplitContainer_logs.Size = New System.Drawing.Size(478, 216)
        Me.SplitContainer_logs.SplitterDistance = 94
        Me.SplitContainer_logs.SplitterWidth = 1
        Me.SplitContainer_logs.TabIndex = 21
        '
        'ListBox_ServiceMonitorStatus
        '
        Me.ListBox_ServiceMonitorStatus.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.ListBox_ServiceMonitorStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox_ServiceMonitorStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_ServiceMonitorStatus.FormattingEnabled = True
        Me.ListBox_ServiceMonitorStatus.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_ServiceMonitorStatus.Name = "ListBox_ServiceMonitorStatus"
        Me.ListBox_ServiceMonitorStatus.Size = New System.Drawing.Size(150, 39)
        Me.ListBox_ServiceMonitorStatus.TabIndex = 25
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem_view})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(482, 24)
        Me.MenuStrip1.TabIndex = 23
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'ToolStripMenuItem_view
        '
        Me.ToolStripMenuItem_view.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HideLogToolStripMenuItem, Me.FolderStatusToolStripMenuItem})
        Me.ToolStripMenuItem_view.Name = "ToolStripMenuItem_view"
        Me.ToolStripMenuItem_view.Size = New System.Drawing.Size(41, 20)
        Me.ToolStripMenuItem_view.Text = "&View"
        '
        'HideLogToolStripMenuItem
        '
        Me.HideLogToolStripMenuItem.Name = "HideLogToolStripMenuItem"
        Me.HideLogToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.HideLogToolStripMenuItem.Text = "Monitor Log"
        '
        'FolderStatusToolStripMenuItem
        '
        Me.FolderStatusToolStripMenuItem.Name = "FolderStatusToolStripMenuItem"
        Me.FolderStatusToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.FolderStatusToolStripMenuItem.Text = "Folder Status"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.Button_togglelistboxmonitor, Me.ToolStripSeparator1, Me.Button_showfolderlists})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 170)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(482, 25)
        Me.ToolStrip2.TabIndex = 23
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel1.Text = "Display: "
        '
        'Button_togglelistboxmonitor
        '
        Me.Button_togglelistboxmonitor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_togglelistboxmonitor.Image = CType(resources.GetObject("Button_togglelistboxmonitor.Image"), System.Drawing.Image)
        Me.Button_togglelistboxmonitor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_togglelistboxmonitor.Name = "Button_togglelistboxmonitor"
        Me.Button_togglelistboxmonitor.Size = New System.Drawing.Size(28, 22)
        Me.Button_togglelistboxmonitor.Text = "Log"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Button_showfolderlists
        '
        Me.Button_showfolderlists.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_showfolderlists.Image = CType(resources.GetObject("Button_showfolderlists.Image"), System.Drawing.Image)
        Me.Button_showfolderlists.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_showfolderlists.Name = "Button_showfolderlists"
        Me.Button_showfolderlists.Size = New System.Drawing.Size(75, 22)
        Me.Button_showfolderlists.Text = "Folder Status"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 50)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(482, 120)
        Me.TabControl1.TabIndex = 25
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox_monitor)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(474, 94)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Monitor"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox_monitor
        '
        Me.GroupBox_monitor.AutoSize = True
        Me.GroupBox_monitor.Controls.Add(Me.GroupBox_monitortime)
        Me.GroupBox_monitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_monitor.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_monitor.Name = "GroupBox_monitor"
        Me.GroupBox_monitor.Size = New System.Drawing.Size(468, 88)
        Me.GroupBox_monitor.TabIndex = 24
        Me.GroupBox_monitor.TabStop = False
        Me.GroupBox_monitor.Text = "Monitor Settings"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox_servicemonitor)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(474, 94)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Service Monitor"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox_servicemonitor
        '
        Me.GroupBox_servicemonitor.AutoSize = True
        Me.GroupBox_servicemonitor.Controls.Add(Me.Button_browseforservicelogfile)
        Me.GroupBox_servicemonitor.Controls.Add(Me.TextBox_servicelogfile)
        Me.GroupBox_servicemonitor.Controls.Add(Me.CheckBox_logservicemontitor)
        Me.GroupBox_servicemonitor.Controls.Add(Me.GroupBox2)
        Me.GroupBox_servicemonitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_servicemonitor.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox_servicemonitor.Name = "GroupBox_servicemonitor"
        Me.GroupBox_servicemonitor.Size = New System.Drawing.Size(468, 88)
        Me.GroupBox_servicemonitor.TabIndex = 26
        Me.GroupBox_servicemonitor.TabStop = False
        Me.GroupBox_servicemonitor.Text = "Service Monitor Settings"
        '
        'Button_browseforservicelogfile
        '
        Me.Button_browseforservicelogfile.Location = New System.Drawing.Point(350, 46)
        Me.Button_browseforservicelogfile.Name = "Button_browseforservicelogfile"
        Me.Button_browseforservicelogfile.Size = New System.Drawing.Size(75, 20)
        Me.Button_browseforservicelogfile.TabIndex = 18
        Me.Button_browseforservicelogfile.Text = "Browse..."
        Me.Button_browseforservicelogfile.UseVisualStyleBackColor = True
        '
        'TextBox_servicelogfile
        '
        Me.TextBox_servicelogfile.Location = New System.Drawing.Point(140, 48)
        Me.TextBox_servicelogfile.Name = "TextBox_servicelogfile"
        Me.TextBox_servicelogfile.Size = New System.Drawing.Size(204, 20)
        Me.TextBox_servicelogfile.TabIndex = 17
        '
        'CheckBox_logservicemontitor
        '
        Me.CheckBox_logservicemontitor.AutoSize = True
        Me.CheckBox_logservicemontitor.Location = New System.Drawing.Point(140, 25)
        Me.CheckBox_logservicemontitor.Name = "CheckBox_logservicemontitor"
        Me.CheckBox_logservicemontitor.Size = New System.Drawing.Size(208, 17)
        Me.CheckBox_logservicemontitor.TabIndex = 16
        Me.CheckBox_logservicemontitor.Text = "Log Service actions to filename below."
        Me.CheckBox_logservicemontitor.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NumericUpDown_ServiceTick)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 18)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(120, 50)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Set Timer (Seconds)"
        '
        'NumericUpDown_ServiceTick
        '
        Me.NumericUpDown_ServiceTick.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown_ServiceTick.Location = New System.Drawing.Point(13, 20)
        Me.NumericUpDown_ServiceTick.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_ServiceTick.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.NumericUpDown_ServiceTick.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown_ServiceTick.Name = "NumericUpDown_ServiceTick"
        Me.NumericUpDown_ServiceTick.Size = New System.Drawing.Size(40, 19)
        Me.NumericUpDown_ServiceTick.TabIndex = 2
        Me.NumericUpDown_ServiceTick.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Timer_Servicemonitorinfoupdate
        '
        Me.Timer_Servicemonitorinfoupdate.Enabled = True
        Me.Timer_Servicemonitorinfoupdate.Interval = 10000
        '
        'StatusStrip_Form2
        '
        Me.StatusStrip_Form2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label_Form2Status, Me.labelmonitorlog})
        Me.StatusStrip_Form2.Location = New System.Drawing.Point(0, 615)
        Me.StatusStrip_Form2.Name = "StatusStrip_Form2"
        Me.StatusStrip_Form2.Size = New System.Drawing.Size(482, 22)
        Me.StatusStrip_Form2.TabIndex = 25
        Me.StatusStrip_Form2.Text = "StatusStrip4"
        '
        'Label_Form2Status
        '
        Me.Label_Form2Status.Name = "Label_Form2Status"
        Me.Label_Form2Status.Size = New System.Drawing.Size(38, 17)
        Me.Label_Form2Status.Text = "Status"
        '
        'labelmonitorlog
        '
        Me.labelmonitorlog.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.labelmonitorlog.Name = "labelmonitorlog"
        Me.labelmonitorlog.Size = New System.Drawing.Size(89, 17)
        Me.labelmonitorlog.Text = "0 Files Processed"
        '
        'Timer_updatefolderlist
        '
        Me.Timer_updatefolderlist.Enabled = True
        Me.Timer_updatefolderlist.Interval = 10000
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label_MonitorMin, Me.buttonmonitorcontrol, Me.ToolStripSeparator2, Me.Label_SMonitorMin, Me.Button_StartMonitorService, Me.ToolStripSeparator4, Me.Button_pauseservicemonitor, Me.Button_resumeservicemonitor})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(482, 26)
        Me.ToolStrip1.TabIndex = 26
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Label_MonitorMin
        '
        Me.Label_MonitorMin.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_MonitorMin.Name = "Label_MonitorMin"
        Me.Label_MonitorMin.Size = New System.Drawing.Size(65, 23)
        Me.Label_MonitorMin.Text = "01:00"
        '
        'buttonmonitorcontrol
        '
        Me.buttonmonitorcontrol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttonmonitorcontrol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonmonitorcontrol.Image = CType(resources.GetObject("buttonmonitorcontrol.Image"), System.Drawing.Image)
        Me.buttonmonitorcontrol.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonmonitorcontrol.Name = "buttonmonitorcontrol"
        Me.buttonmonitorcontrol.Size = New System.Drawing.Size(87, 23)
        Me.buttonmonitorcontrol.Text = "Start Monitor"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
        '
        'Label_SMonitorMin
        '
        Me.Label_SMonitorMin.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SMonitorMin.Name = "Label_SMonitorMin"
        Me.Label_SMonitorMin.Size = New System.Drawing.Size(65, 23)
        Me.Label_SMonitorMin.Text = "01:00"
        '
        'Button_StartMonitorService
        '
        Me.Button_StartMonitorService.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_StartMonitorService.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_StartMonitorService.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_StartMonitorService.Image = CType(resources.GetObject("Button_StartMonitorService.Image"), System.Drawing.Image)
        Me.Button_StartMonitorService.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_StartMonitorService.Name = "Button_StartMonitorService"
        Me.Button_StartMonitorService.Size = New System.Drawing.Size(132, 23)
        Me.Button_StartMonitorService.Text = "Start Service Monitor"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 26)
        '
        'Button_pauseservicemonitor
        '
        Me.Button_pauseservicemonitor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_pauseservicemonitor.Image = CType(resources.GetObject("Button_pauseservicemonitor.Image"), System.Drawing.Image)
        Me.Button_pauseservicemonitor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_pauseservicemonitor.Name = "Button_pauseservicemonitor"
        Me.Button_pauseservicemonitor.Size = New System.Drawing.Size(23, 23)
        Me.Button_pauseservicemonitor.Text = "Pause Service Monitor"
        '
        'Button_resumeservicemonitor
        '
        Me.Button_resumeservicemonitor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_resumeservicemonitor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_resumeservicemonitor.Image = CType(resources.GetObject("Button_resumeservicemonitor.Image"), System.Drawing.Image)
        Me.Button_resumeservicemonitor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_resumeservicemonitor.Name = "Button_resumeservicemonitor"
        Me.Button_resumeservicemonitor.Size = New System.Drawing.Size(23, 23)
        Me.Button_resumeservicemonitor.Text = "Resume Service Monitor"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 637)
        Me.Controls.Add(Me.SplitContainer_foldersandlogs)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip_Form2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(490, 246)
        Me.Name = "Form2"
        Me.Text = "Directory Monitor"
        Me.GroupBox_monitortime.ResumeLayout(False)
        CType(Me.NumericUpDownmonitorsourcedirtick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.statusstripmonitorlog.ResumeLayout(False)
        Me.statusstripmonitorlog.PerformLayout()
        Me.SplitContainer_folders.Panel1.ResumeLayout(False)
        Me.SplitContainer_folders.Panel1.PerformLayout()
        Me.SplitContainer_folders.Panel2.ResumeLayout(False)
        Me.SplitContainer_folders.Panel2.PerformLayout()
        Me.SplitContainer_folders.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.SplitContainer_foldersandlogs.Panel1.ResumeLayout(False)
        Me.SplitContainer_foldersandlogs.Panel2.ResumeLayout(False)
        Me.SplitContainer_foldersandlogs.Panel2.PerformLayout()
        Me.SplitContainer_foldersandlogs.ResumeLayout(False)
        Me.SplitContainer_logs.Panel1.ResumeLayout(False)
        Me.SplitContainer_logs.Panel2.ResumeLayout(False)
        Me.SplitContainer_logs.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox_monitor.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox_servicemonitor.ResumeLayout(False)
        Me.GroupBox_servicemonitor.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NumericUpDown_ServiceTick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip_Form2.ResumeLayout(False)
        Me.StatusStrip_Form2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox_monitortime As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownmonitorsourcedirtick As System.Windows.Forms.NumericUpDown
    Friend WithEvents ListBox_monitorlog As System.Windows.Forms.ListBox
    Friend WithEvents statusstripmonitorlog As System.Windows.Forms.StatusStrip
    Friend WithEvents SplitContainer_folders As System.Windows.Forms.SplitContainer
    Friend WithEvents ListBox_src As System.Windows.Forms.ListBox
    Friend WithEvents ListBox_dest As System.Windows.Forms.ListBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label_sourcefiles As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label_destinationfiles As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ServiceController1 As ServiceController
    Friend WithEvents SplitContainer_foldersandlogs As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem_view As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Button_togglelistboxmonitor As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button_clearmonitorlog As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button_showfolderlists As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox_monitor As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox_ServiceMonitorStatus As System.Windows.Forms.ListBox
    Friend WithEvents Timer_Servicemonitorinfoupdate As System.Windows.Forms.Timer
    Friend WithEvents GroupBox_servicemonitor As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown_ServiceTick As System.Windows.Forms.NumericUpDown
    Friend WithEvents StatusStrip_Form2 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label_Form2Status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer_updatefolderlist As System.Windows.Forms.Timer
    Friend WithEvents SplitContainer_logs As System.Windows.Forms.SplitContainer
    Friend WithEvents labelmonitorlog As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents buttonmonitorcontrol As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_StartMonitorService As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label_MonitorMin As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label_SMonitorMin As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Button_pauseservicemonitor As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_resumeservicemonitor As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox_logservicemontitor As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_servicelogfile As System.Windows.Forms.TextBox
    Friend WithEvents Button_browseforservicelogfile As System.Windows.Forms.Button
End Class
