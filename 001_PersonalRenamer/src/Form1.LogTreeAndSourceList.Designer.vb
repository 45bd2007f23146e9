Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLogTreeAndSourceList()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        CheckBox_filecreateddate.UseVisualStyleBackColor = True
        '
        'DateTimePicker_filecreated
        '
        Me.DateTimePicker_filecreated.CustomFormat = "dddd, MMMM dd, yyyy  - h:mm:ss tt"
        Me.DateTimePicker_filecreated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker_filecreated.Location = New System.Drawing.Point(6, 24)
        Me.DateTimePicker_filecreated.Name = "DateTimePicker_filecreated"
        Me.DateTimePicker_filecreated.ShowUpDown = True
        Me.DateTimePicker_filecreated.Size = New System.Drawing.Size(276, 20)
        Me.DateTimePicker_filecreated.TabIndex = 71
        Me.DateTimePicker_filecreated.Value = New Date(2010, 7, 4, 15, 0, 0, 0)
        '
        'DateTimePicker_filemodified
        '
        Me.DateTimePicker_filemodified.CustomFormat = "dddd, MMMM dd, yyyy  - h:mm:ss tt"
        Me.DateTimePicker_filemodified.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker_filemodified.Location = New System.Drawing.Point(6, 50)
        Me.DateTimePicker_filemodified.Name = "DateTimePicker_filemodified"
        Me.DateTimePicker_filemodified.ShowUpDown = True
        Me.DateTimePicker_filemodified.Size = New System.Drawing.Size(276, 20)
        Me.DateTimePicker_filemodified.TabIndex = 71
        Me.DateTimePicker_filemodified.Value = New Date(2010, 7, 4, 15, 0, 0, 0)
        '
        'GroupBox_applyattributes
        '
        Me.GroupBox_applyattributes.Controls.Add(Me.CheckBox_applyfileattributes)
        Me.GroupBox_applyattributes.Controls.Add(Me.GroupBox_fileattributes)
        Me.GroupBox_applyattributes.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox_applyattributes.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_applyattributes.Name = "GroupBox_applyattributes"
        Me.GroupBox_applyattributes.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_applyattributes.Size = New System.Drawing.Size(152, 212)
        Me.GroupBox_applyattributes.TabIndex = 70
        Me.GroupBox_applyattributes.TabStop = False
        Me.GroupBox_applyattributes.Text = "File Attributes"
        '
        'CheckBox_applyfileattributes
        '
        Me.CheckBox_applyfileattributes.AutoSize = True
        Me.CheckBox_applyfileattributes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_applyfileattributes.Location = New System.Drawing.Point(9, 24)
        Me.CheckBox_applyfileattributes.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_applyfileattributes.Name = "CheckBox_applyfileattributes"
        Me.CheckBox_applyfileattributes.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox_applyfileattributes.TabIndex = 67
        Me.CheckBox_applyfileattributes.Text = "Apply Attributes"
        Me.CheckBox_applyfileattributes.UseVisualStyleBackColor = True
        '
        'GroupBox_fileattributes
        '
        Me.GroupBox_fileattributes.Controls.Add(Me.CheckBox_fileattributesystem)
        Me.GroupBox_fileattributes.Controls.Add(Me.CheckBox_fileattributehide)
        Me.GroupBox_fileattributes.Controls.Add(Me.CheckBox_fileattributereadonly)
        Me.GroupBox_fileattributes.Enabled = False
        Me.GroupBox_fileattributes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_fileattributes.Location = New System.Drawing.Point(4, 57)
        Me.GroupBox_fileattributes.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_fileattributes.Name = "GroupBox_fileattributes"
        Me.GroupBox_fileattributes.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_fileattributes.Size = New System.Drawing.Size(144, 151)
        Me.GroupBox_fileattributes.TabIndex = 68
        Me.GroupBox_fileattributes.TabStop = False
        Me.GroupBox_fileattributes.Text = "File Attributes"
        '
        'CheckBox_fileattributesystem
        '
        Me.CheckBox_fileattributesystem.AutoSize = True
        Me.CheckBox_fileattributesystem.Location = New System.Drawing.Point(4, 62)
        Me.CheckBox_fileattributesystem.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_fileattributesystem.Name = "CheckBox_fileattributesystem"
        Me.CheckBox_fileattributesystem.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox_fileattributesystem.TabIndex = 1
        Me.CheckBox_fileattributesystem.Text = "System - No/Yes"
        Me.CheckBox_fileattributesystem.UseVisualStyleBackColor = True
        '
        'CheckBox_fileattributehide
        '
        Me.CheckBox_fileattributehide.AutoSize = True
        Me.CheckBox_fileattributehide.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_fileattributehide.Location = New System.Drawing.Point(4, 41)
        Me.CheckBox_fileattributehide.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_fileattributehide.Name = "CheckBox_fileattributehide"
        Me.CheckBox_fileattributehide.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox_fileattributehide.TabIndex = 0
        Me.CheckBox_fileattributehide.Text = "Hidden - No/Yes"
        Me.CheckBox_fileattributehide.UseVisualStyleBackColor = True
        '
        'CheckBox_fileattributereadonly
        '
        Me.CheckBox_fileattributereadonly.AutoSize = True
        Me.CheckBox_fileattributereadonly.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_fileattributereadonly.Location = New System.Drawing.Point(4, 20)
        Me.CheckBox_fileattributereadonly.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_fileattributereadonly.Name = "CheckBox_fileattributereadonly"
        Me.CheckBox_fileattributereadonly.Size = New System.Drawing.Size(122, 17)
        Me.CheckBox_fileattributereadonly.TabIndex = 0
        Me.CheckBox_fileattributereadonly.Text = "Read Only - No/Yes"
        Me.CheckBox_fileattributereadonly.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ToolStripContainer1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(955, 226)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Log"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.BottomToolStripPanel
        '
        Me.ToolStripContainer1.BottomToolStripPanel.Controls.Add(Me.ToolStrip4)
        Me.ToolStripContainer1.BottomToolStripPanel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ListBox_log)
        Me.ToolStripContainer1.ContentPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(955, 176)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(955, 226)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip5)
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_browselogfile, Me.Textbox_logfilename, Me.buttonclearlogfilename})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStrip4.Size = New System.Drawing.Size(955, 25)
        Me.ToolStrip4.Stretch = True
        Me.ToolStrip4.TabIndex = 0
        '
        'Button_browselogfile
        '
        Me.Button_browselogfile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_browselogfile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_browselogfile.Name = "Button_browselogfile"
        Me.Button_browselogfile.Size = New System.Drawing.Size(60, 22)
        Me.Button_browselogfile.Text = "Log to File"
        '
        'Textbox_logfilename
        '
        Me.Textbox_logfilename.Enabled = False
        Me.Textbox_logfilename.Name = "Textbox_logfilename"
        Me.Textbox_logfilename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Textbox_logfilename.Size = New System.Drawing.Size(500, 25)
        '
        'buttonclearlogfilename
        '
        Me.buttonclearlogfilename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttonclearlogfilename.Image = CType(resources.GetObject("buttonclearlogfilename.Image"), System.Drawing.Image)
        Me.buttonclearlogfilename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonclearlogfilename.Name = "buttonclearlogfilename"
        Me.buttonclearlogfilename.Size = New System.Drawing.Size(107, 22)
        Me.buttonclearlogfilename.Text = "Stop Logging to file."
        '
        'ListBox_log
        '
        Me.ListBox_log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox_log.ContextMenuStrip = Me.ContextMenuStrip_listbox_log
        Me.ListBox_log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_log.FormattingEnabled = True
        Me.ListBox_log.Location = New System.Drawing.Point(0, 0)
        Me.ListBox_log.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox_log.Name = "ListBox_log"
        Me.ListBox_log.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListBox_log.Size = New System.Drawing.Size(955, 171)
        Me.ListBox_log.TabIndex = 1
        '
        'ContextMenuStrip_listbox_log
        '
        Me.ContextMenuStrip_listbox_log.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip_listbox_log.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendToSeparateLogFileToolStripMenuItem, Me.ClearLogFileToolStripMenuItem})
        Me.ContextMenuStrip_listbox_log.Name = "ContextMenuStrip_listbox_log"
        Me.ContextMenuStrip_listbox_log.Size = New System.Drawing.Size(223, 48)
        '
        'SendToSeparateLogFileToolStripMenuItem
        '
        Me.SendToSeparateLogFileToolStripMenuItem.Name = "SendToSeparateLogFileToolStripMenuItem"
        Me.SendToSeparateLogFileToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.SendToSeparateLogFileToolStripMenuItem.Text = "Send to separate log file"
        '
        'ClearLogFileToolStripMenuItem
        '
        Me.ClearLogFileToolStripMenuItem.Name = "ClearLogFileToolStripMenuItem"
        Me.ClearLogFileToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ClearLogFileToolStripMenuItem.Text = "Clear log"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.labelstatuslistboxlog, Me.ToolStripSeparator17, Me.buttonclearlog, Me.ToolStripSeparator8, Me.buttonsavelogtofile})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(955, 25)
        Me.ToolStrip5.Stretch = True
        Me.ToolStrip5.TabIndex = 0
        '
        'labelstatuslistboxlog
        '
        Me.labelstatuslistboxlog.Name = "labelstatuslistboxlog"
        Me.labelstatuslistboxlog.Size = New System.Drawing.Size(89, 22)
        Me.labelstatuslistboxlog.Text = "0 Files Processed"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'buttonclearlog
        '
        Me.buttonclearlog.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttonclearlog.Image = CType(resources.GetObject("buttonclearlog.Image"), System.Drawing.Image)
        Me.buttonclearlog.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonclearlog.Name = "buttonclearlog"
        Me.buttonclearlog.Size = New System.Drawing.Size(56, 22)
        Me.buttonclearlog.Text = "Clear Log"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'buttonsavelogtofile
        '
        Me.buttonsavelogtofile.Image = CType(resources.GetObject("buttonsavelogtofile.Image"), System.Drawing.Image)
        Me.buttonsavelogtofile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonsavelogtofile.Name = "buttonsavelogtofile"
        Me.buttonsavelogtofile.Size = New System.Drawing.Size(143, 22)
        Me.buttonsavelogtofile.Text = "Save log to specified file"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 49)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.treeviewstatusStrip)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_bottomtreeview)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MenuStrip2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Size = New System.Drawing.Size(963, 397)
        Me.SplitContainer1.SplitterDistance = 198
        Me.SplitContainer1.SplitterWidth = 3
        Me.SplitContainer1.TabIndex = 62
        '
        'treeviewstatusStrip
        '
        Me.treeviewstatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.treeviewstatuslabel})
        Me.treeviewstatusStrip.Location = New System.Drawing.Point(0, 351)
        Me.treeviewstatusStrip.Name = "treeviewstatusStrip"
        Me.treeviewstatusStrip.Size = New System.Drawing.Size(194, 22)
        Me.treeviewstatusStrip.SizingGrip = False
        Me.treeviewstatusStrip.TabIndex = 2
        Me.treeviewstatusStrip.Text = "StatusStrip4"
        '
        'treeviewstatuslabel
        '
        Me.treeviewstatuslabel.Name = "treeviewstatuslabel"
        Me.treeviewstatuslabel.Size = New System.Drawing.Size(76, 17)
        Me.treeviewstatuslabel.Text = "Directory Tree"
        '
        'Panel_bottomtreeview
        '
        Me.Panel_bottomtreeview.Controls.Add(Me.TextBox_treeviewinfo)
        Me.Panel_bottomtreeview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_bottomtreeview.Location = New System.Drawing.Point(0, 373)
        Me.Panel_bottomtreeview.Name = "Panel_bottomtreeview"
        Me.Panel_bottomtreeview.Size = New System.Drawing.Size(194, 20)
        Me.Panel_bottomtreeview.TabIndex = 4
        Me.Panel_bottomtreeview.Visible = False
        '
        'TextBox_treeviewinfo
        '
        Me.TextBox_treeviewinfo.BackColor = System.Drawing.Color.PaleTurquoise
        Me.TextBox_treeviewinfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_treeviewinfo.Font = New System.Drawing.Font("Trebuchet MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_treeviewinfo.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_treeviewinfo.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_treeviewinfo.Multiline = True
        Me.TextBox_treeviewinfo.Name = "TextBox_treeviewinfo"
        Me.TextBox_treeviewinfo.ReadOnly = True
        Me.TextBox_treeviewinfo.Size = New System.Drawing.Size(194, 20)
        Me.TextBox_treeviewinfo.TabIndex = 3
        '
        'TreeView1
        '
        Me.TreeView1.ContextMenuStrip = Me.ContextMenuStrip_treeview1
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider1.SetHelpString(Me.TreeView1, resources.GetString("TreeView1.HelpString"))
        Me.TreeView1.HideSelection = False
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.imagelisttreeview
        Me.TreeView1.Location = New System.Drawing.Point(0, 24)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(2)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 1
        Me.HelpProvider1.SetShowHelp(Me.TreeView1, True)
        Me.TreeView1.Size = New System.Drawing.Size(194, 369)
        Me.TreeView1.TabIndex = 0
        '
        'ContextMenuStrip_treeview1
        '
        Me.ContextMenuStrip_treeview1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip_treeview1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetCurrentSelectionAsSourceFolderToolStripMenuItem, Me.SetCurrentSelectionAsDestinationFolderToolStripMenuItem, Me.ToolStripMenuItem3, Me.ExploreCurrentSelectionToolStripMenuItem, Me.CreateNewFolderToolStripMenuItem, Me.DeleteThisFolderToolStripMenuItem, Me.ToolStripSeparator7, Me.CollapseAllFoldersToolStripMenuItem, Me.CloseDirectoryTreeToolStripMenuItem})
        Me.ContextMenuStrip_treeview1.Name = "ContextMenuStrip_treeview1"
        Me.ContextMenuStrip_treeview1.Size = New System.Drawing.Size(343, 170)
        '
        'SetCurrentSelectionAsSourceFolderToolStripMenuItem
        '
        Me.SetCurrentSelectionAsSourceFolderToolStripMenuItem.Name = "SetCurrentSelectionAsSourceFolderToolStripMenuItem"
        Me.SetCurrentSelectionAsSourceFolderToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.SetCurrentSelectionAsSourceFolderToolStripMenuItem.Text = "Set current selection as Source directory"
        '
        'SetCurrentSelectionAsDestinationFolderToolStripMenuItem
        '
        Me.SetCurrentSelectionAsDestinationFolderToolStripMenuItem.Name = "SetCurrentSelectionAsDestinationFolderToolStripMenuItem"
        Me.SetCurrentSelectionAsDestinationFolderToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.SetCurrentSelectionAsDestinationFolderToolStripMenuItem.Text = "Set current selection as Destination directory"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(339, 6)
        '
        'ExploreCurrentSelectionToolStripMenuItem
        '
        Me.ExploreCurrentSelectionToolStripMenuItem.Name = "ExploreCurrentSelectionToolStripMenuItem"
        Me.ExploreCurrentSelectionToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.ExploreCurrentSelectionToolStripMenuItem.Text = "Explore current selection (Windows Explorer)"
        '
        'CreateNewFolderToolStripMenuItem
        '
        Me.CreateNewFolderToolStripMenuItem.Name = "CreateNewFolderToolStripMenuItem"
        Me.CreateNewFolderToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.CreateNewFolderToolStripMenuItem.Text = "Create New Folder"
        '
        'DeleteThisFolderToolStripMenuItem
        '
        Me.DeleteThisFolderToolStripMenuItem.Name = "DeleteThisFolderToolStripMenuItem"
        Me.DeleteThisFolderToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.DeleteThisFolderToolStripMenuItem.Text = "Delete this folder from my computer"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(339, 6)
        '
        'CollapseAllFoldersToolStripMenuItem
        '
        Me.CollapseAllFoldersToolStripMenuItem.Name = "CollapseAllFoldersToolStripMenuItem"
        Me.CollapseAllFoldersToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.CollapseAllFoldersToolStripMenuItem.Text = "Collapse all folders"
        '
        'CloseDirectoryTreeToolStripMenuItem
        '
        Me.CloseDirectoryTreeToolStripMenuItem.Name = "CloseDirectoryTreeToolStripMenuItem"
        Me.CloseDirectoryTreeToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.CloseDirectoryTreeToolStripMenuItem.Text = "Close Directory Tree"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttonclosetreeview, Me.buttoncollapsetreeview, Me.buttonexploretreenode})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MenuStrip2.Size = New System.Drawing.Size(194, 24)
        Me.MenuStrip2.TabIndex = 1
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'buttonclosetreeview
        '
        Me.buttonclosetreeview.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonclosetreeview.Name = "buttonclosetreeview"
        Me.buttonclosetreeview.Size = New System.Drawing.Size(26, 20)
        Me.buttonclosetreeview.Text = "X"
        Me.buttonclosetreeview.ToolTipText = "Hide Directory Tree"
        '
        'buttoncollapsetreeview
        '
        Me.buttoncollapsetreeview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttoncollapsetreeview.Name = "buttoncollapsetreeview"
        Me.buttoncollapsetreeview.Size = New System.Drawing.Size(73, 20)
        Me.buttoncollapsetreeview.Text = "Collapse All"
        '
        'buttonexploretreenode
        '
        Me.buttonexploretreenode.Name = "buttonexploretreenode"
        Me.buttonexploretreenode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.buttonexploretreenode.Size = New System.Drawing.Size(55, 20)
        Me.buttonexploretreenode.Text = "Explore"
        Me.buttonexploretreenode.ToolTipText = "Explore Highlited folder  using Windows Explorer"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(2)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer2.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel_QUICKRENAME)
        Me.SplitContainer2.Panel1.Controls.Add(Me.StatusStrip4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ToolStrip3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.StatusStrip2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.MenuStrip3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.ListView2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.StatusStrip5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ToolStrip6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.StatusStrip3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.MenuStrip4)
        Me.SplitContainer2.Size = New System.Drawing.Size(762, 372)
        Me.SplitContainer2.SplitterDistance = 417
        Me.SplitContainer2.SplitterWidth = 2
        Me.SplitContainer2.TabIndex = 1
        '
        'ListView1
        '
        Me.ListView1.AllowColumnReorder = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.filenameheader, Me.fileSizeheader, Me.filecreatedheader, Me.filedateheader, Me.filereadonlyheader, Me.filehiddenheader, Me.filesystemheader})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip_listbox1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.HelpProvider1.SetHelpKeyword(Me.ListView1, "")
        Me.HelpProvider1.SetHelpString(Me.ListView1, resources.GetString("ListView1.HelpString"))
        Me.ListView1.HideSelection = False
        Me.ListView1.LabelEdit = True
        Me.ListView1.LabelWrap = False
        Me.ListView1.LargeImageList = Me.ImageListfiles1
        Me.ListView1.Location = New System.Drawing.Point(0, 50)
        Me.ListView1.Name = "ListView1"
        Me.HelpProvider1.SetShowHelp(Me.ListView1, True)
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(413, 229)
        Me.ListView1.TabIndex = 5
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'filenameheader
        '
        Me.filenameheader.Text = "File Name"
        Me.filenameheader.Width = 200
        '
        'fileSizeheader
        '
        Me.fileSizeheader.Text = "Size"
        Me.fileSizeheader.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fileSizeheader.Width = 100
        '
        'filecreatedheader
        '
        Me.filecreatedheader.Text = "Created"
        Me.filecreatedheader.Width = 100
        '
        'filedateheader
        '
        Me.filedateheader.Text = "Modified"
        Me.filedateheader.Width = 100
        '
        'filereadonlyheader
        '
        Me.filereadonlyheader.Text = "ReadOnly"
        Me.filereadonlyheader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.filereadonlyheader.Width = 175
        '
        'filehiddenheader
        '
        Me.filehiddenheader.Text = "Hidden"
        Me.filehiddenheader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.filehiddenheader.Width = 100
        '
        'filesystemheader
        '
        Me.filesystemheader.Text = "System"
        Me.filesystemheader.Width = 100
        '
        'ContextMenuStrip_listbox1
        '
        Me.ContextMenuStrip_listbox1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip_listbox1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuickRenameToolStripMenuItem, Me.QuickRenameAllItemsToolStripMenuItem, Me.ToolStripSeparator26, Me.SelectSourceDirectoryToolStripMenuItem, Me.RefresFileToolStripMenuItem, Me.ToolStripSeparator28, Me.ExploreSourceDirectoryToolStripMenuItem, Me.DeleteSelectedFilesFromMyComputerToolStripMenuItem, Me.ToolStripMenuItem1, Me.RemoveSelectedItemsToolStripMenuItem, Me.KeepSelectedFilesRemoveAllOthersToolStripMenuItem, Me.AdvancedSourceFileOptionsToolStripMenuItem})
        Me.ContextMenuStrip_listbox1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip_listbox1.Size = New System.Drawing.Size(343, 220)
        '
        'QuickRenameToolStripMenuItem
        '
        Me.QuickRenameToolStripMenuItem.Enabled = False
        Me.QuickRenameToolStripMenuItem.Name = "QuickRenameToolStripMenuItem"
        Me.QuickRenameToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.QuickRenameToolStripMenuItem.Text = "Quick Rename selected items"
        '
        'QuickRenameAllItemsToolStripMenuItem
        '
        Me.QuickRenameAllItemsToolStripMenuItem.Name = "QuickRenameAllItemsToolStripMenuItem"
        Me.QuickRenameAllItemsToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.QuickRenameAllItemsToolStripMenuItem.Text = "Quick Rename all items"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(339, 6)
        '
        'SelectSourceDirectoryToolStripMenuItem
        '
        Me.SelectSourceDirectoryToolStripMenuItem.Name = "SelectSourceDirectoryToolStripMenuItem"
        Me.SelectSourceDirectoryToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.SelectSourceDirectoryToolStripMenuItem.Text = "Change source directory"
        '
        'RefresFileToolStripMenuItem
        '
        Me.RefresFileToolStripMenuItem.Name = "RefresFileToolStripMenuItem"
        Me.RefresFileToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.RefresFileToolStripMenuItem.Text = "Refresh/Re-populate Source files"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(339, 6)
        '
        'ExploreSourceDirectoryToolStripMenuItem
        '
        Me.ExploreSourceDirectoryToolStripMenuItem.Name = "ExploreSourceDirectoryToolStripMenuItem"
        Me.ExploreSourceDirectoryToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.ExploreSourceDirectoryToolStripMenuItem.Text = "Explore Source directory (Windows Explorer)"
        '
        'DeleteSelectedFilesFromMyComputerToolStripMenuItem
        '
        Me.DeleteSelectedFilesFromMyComputerToolStripMenuItem.Enabled = False
        Me.DeleteSelectedFilesFromMyComputerToolStripMenuItem.Name = "DeleteSelectedFilesFromMyComputerToolStripMenuItem"
        Me.DeleteSelectedFilesFromMyComputerToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.DeleteSelectedFilesFromMyComputerToolStripMenuItem.Text = "Delete selected files from my computer"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(339, 6)
        '
        'RemoveSelectedItemsToolStripMenuItem
        '
        Me.RemoveSelectedItemsToolStripMenuItem.Enabled = False
        Me.RemoveSelectedItemsToolStripMenuItem.Name = "RemoveSelectedItemsToolStripMenuItem"
        Me.RemoveSelectedItemsToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.RemoveSelectedItemsToolStripMenuItem.Text = "Remove selected files from list"
        '
        'KeepSelectedFilesRemoveAllOthersToolStripMenuItem
        '
        Me.KeepSelectedFilesRemoveAllOthersToolStripMenuItem.Enabled = False
        Me.KeepSelectedFilesRemoveAllOthersToolStripMenuItem.Name = "KeepSelectedFilesRemoveAllOthersToolStripMenuItem"
        Me.KeepSelectedFilesRemoveAllOthersToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.KeepSelectedFilesRemoveAllOthersToolStripMenuItem.Text = "Keep selected files in list  (Remove all others)"
        '
        'AdvancedSourceFileOptionsToolStripMenuItem
        '
        Me.AdvancedSourceFileOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeSelectedSourceFilesToUppercaseToolStripMenuItem, Me.ChangeSelectedSourceFilesToLowercaseToolStripMenuItem, Me.ToolStripMenuItem7, Me.ApplyAttributeSettingsToSourceFilesToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectedFilesReadOnlyONToolStripMenuItem, Me.SelectedFilesReadOnlyOFFToolStripMenuItem, Me.ToolStripSeparator15, Me.SelectedFilesHiddenONToolStripMenuItem, Me.SelectedFilesHiddenOFFToolStripMenuItem, Me.ToolStripSeparator29, Me.SelectedFilesSystemONToolStripMenuItem, Me.SelectedFilesSystemOFFToolStripMenuItem})
        Me.AdvancedSourceFileOptionsToolStripMenuItem.Enabled = False
        Me.AdvancedSourceFileOptionsToolStripMenuItem.Name = "AdvancedSourceFileOptionsToolStripMenuItem"
        Me.AdvancedSourceFileOptionsToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.AdvancedSourceFileOptionsToolStripMenuItem.Text = "Advanced Source file Options"
        '
        'ChangeSelectedSourceFilesToUppercaseToolStripMenuItem
        '
        Me.ChangeSelectedSourceFilesToUppercaseToolStripMenuItem.Name = "ChangeSelectedSourceFilesToUppercaseToolStripMenuItem"
        Me.ChangeSelectedSourceFilesToUppercaseToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.ChangeSelectedSourceFilesToUppercaseToolStripMenuItem.Text = "Change selected source files to uppercase"
        '
        'ChangeSelectedSourceFilesToLowercaseToolStripMenuItem
        '
        Me.ChangeSelectedSourceFilesToLowercaseToolStripMenuItem.Name = "ChangeSelectedSourceFilesToLowercaseToolStripMenuItem"
        Me.ChangeSelectedSourceFilesToLowercaseToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.ChangeSelectedSourceFilesToLowercaseToolStripMenuItem.Text = "Change selected source files to lowercase"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(370, 6)
        '
        'ApplyAttributeSettingsToSourceFilesToolStripMenuItem
        '
        Me.ApplyAttributeSettingsToSourceFilesToolStripMenuItem.Enabled = False
        Me.ApplyAttributeSettingsToSourceFilesToolStripMenuItem.Name = "ApplyAttributeSettingsToSourceFilesToolStripMenuItem"
        Me.ApplyAttributeSettingsToSourceFilesToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.ApplyAttributeSettingsToSourceFilesToolStripMenuItem.Text = "Apply advanced attribute settings to selected  files"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(370, 6)
        '
        'SelectedFilesReadOnlyONToolStripMenuItem
        '
        Me.SelectedFilesReadOnlyONToolStripMenuItem.Name = "SelectedFilesReadOnlyONToolStripMenuItem"
        Me.SelectedFilesReadOnlyONToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.SelectedFilesReadOnlyONToolStripMenuItem.Text = "Apply ""Read Only"" Attribute"
        '
        'SelectedFilesReadOnlyOFFToolStripMenuItem
        '
        Me.SelectedFilesReadOnlyOFFToolStripMenuItem.Name = "SelectedFilesReadOnlyOFFToolStripMenuItem"
        Me.SelectedFilesReadOnlyOFFToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.SelectedFilesReadOnlyOFFToolStripMenuItem.Text = "Remove ""Read Only"" Attribute"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(370, 6)
        '
        'SelectedFilesHiddenONToolStripMenuItem
        '
        Me.SelectedFilesHiddenONToolStripMenuItem.Name = "SelectedFilesHiddenONToolStripMenuItem"
        Me.SelectedFilesHiddenONToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.SelectedFilesHiddenONToolStripMenuItem.Text = "Apply ""Hidden"" Attribute"
        '
        'SelectedFilesHiddenOFFToolStripMenuItem
        '
        Me.SelectedFilesHiddenOFFToolStripMenuItem.Name = "SelectedFilesHiddenOFFToolStripMenuItem"
        Me.SelectedFilesHiddenOFFToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.SelectedFilesHiddenOFFToolStripMenuItem.Text = "Remove ""Hidden"" Attribute"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(370, 6)
        '
        'SelectedFilesSystemONToolStripMenuItem
        '
        Me.SelectedFilesSystemONToolStripMenuItem.Name = "SelectedFilesSystemONToolStripMenuItem"
        Me.SelectedFilesSystemONToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.SelectedFilesSystemONToolStripMenuItem.Text = "Apply ""System"" Attribute"
        '
        'SelectedFilesSystemOFFToolStripMenuItem
        '
        Me.SelectedFilesSystemOFFToolStripMenuItem.Name = "SelectedFilesSystemOFFToolStripMenuItem"
        Me.SelectedFilesSystemOFFToolStripMenuItem.Size = New System.Drawing.Size(373, 22)
        Me.SelectedFilesSystemOFFToolStripMenuItem.Text = "Remove ""System""  Attribute"
        '
        'ImageListfiles1
        '
        Me.ImageListfiles1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImageListfiles1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListfiles1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel_QUICKRENAME
        '
        Me.Panel_QUICKRENAME.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_QUICKRENAME.Controls.Add(Me.ToolStrip8)
        Me.Panel_QUICKRENAME.Controls.Add(Me.ToolStrip7)
        Me.Panel_QUICKRENAME.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_QUICKRENAME.Location = New System.Drawing.Point(0, 279)
        Me.Panel_QUICKRENAME.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel_QUICKRENAME.Name = "Panel_QUICKRENAME"
        Me.Panel_QUICKRENAME.Size = New System.Drawing.Size(413, 45)
        Me.Panel_QUICKRENAME.TabIndex = 8
        '
        'ToolStrip8
        '
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.button_quickreplacefilename, Me.ToolStripSeparator22, Me.SplitButton_consnumbers1, Me.ToolStripSeparator36, Me.textboxquickrenamepadding, Me.ToolStripSeparator35, Me.SplitButton_consletters1, Me.ToolStripSeparator20, Me.Buttonquickrenamelcase, Me.ToolStripSeparator4, Me.Buttonquickrenameucase})
        Me.ToolStrip8.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(409, 25)
        Me.ToolStrip8.TabIndex = 7
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'button_quickreplacefilename
        '
        Me.button_quickreplacefilename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.button_quickreplacefilename.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_quickreplacefilename.Image = CType(resources.GetObject("button_quickreplacefilename.Image"), System.Drawing.Image)
        Me.button_quickreplacefilename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.button_quickreplacefilename.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.button_quickreplacefilename.Name = "button_quickreplacefilename"
        Me.button_quickreplacefilename.Size = New System.Drawing.Size(53, 22)
        Me.button_quickreplacefilename.Text = "Filename"
        Me.button_quickreplacefilename.ToolTipText = "Replace filename (not extension)"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'SplitButton_consnumbers1
        '
        Me.SplitButton_consnumbers1.Image = CType(resources.GetObject("SplitButton_consnumbers1.Image"), System.Drawing.Image)
        Me.SplitButton_consnumbers1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SplitButton_consnumbers1.Name = "SplitButton_consnumbers1"
        Me.SplitButton_consnumbers1.Size = New System.Drawing.Size(45, 22)
        Me.SplitButton_consnumbers1.Text = "123"
        Me.SplitButton_consnumbers1.ToolTipText = "Use consecutive numbers."
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(6, 25)
        '
        'textboxquickrenamepadding
        '
        Me.textboxquickrenamepadding.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxquickrenamepadding.MaxLength = 2
        Me.textboxquickrenamepadding.Name = "textboxquickrenamepadding"
        Me.textboxquickrenamepadding.ReadOnly = True
        Me.textboxquickrenamepadding.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.textboxquickrenamepadding.ShortcutsEnabled = False
        Me.textboxquickrenamepadding.Size = New System.Drawing.Size(24, 25)
        Me.textboxquickrenamepadding.Text = "1"
        Me.textboxquickrenamepadding.ToolTipText = "Number Padding (009,010)  Left click to increase, Right click to decrease."
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(6, 25)
        '
        'SplitButton_consletters1
        '
        Me.SplitButton_consletters1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SplitButton_consletters1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UcaseToolStripMenuItem, Me.LcaseToolStripMenuItem})
        Me.SplitButton_consletters1.Image = CType(resources.GetObject("SplitButton_consletters1.Image"), System.Drawing.Image)
        Me.SplitButton_consletters1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SplitButton_consletters1.Name = "SplitButton_consletters1"
        Me.SplitButton_consletters1.Size = New System.Drawing.Size(43, 22)
        Me.SplitButton_consletters1.Text = "ABC"
        Me.SplitButton_consletters1.ToolTipText = "Use consecutive letters"
        '
        'UcaseToolStripMenuItem
        '
        Me.UcaseToolStripMenuItem.Checked = True
        Me.UcaseToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UcaseToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.UcaseToolStripMenuItem.Name = "UcaseToolStripMenuItem"
        Me.UcaseToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.UcaseToolStripMenuItem.Text = "Ucase A"
        Me.UcaseToolStripMenuItem.ToolTipText = "Uppercase consecutive letters"
        '
        'LcaseToolStripMenuItem
        '
        Me.LcaseToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LcaseToolStripMenuItem.Name = "LcaseToolStripMenuItem"
        Me.LcaseToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.LcaseToolStripMenuItem.Text = "Lcase a"
        Me.LcaseToolStripMenuItem.ToolTipText = "Lowercase consecutive letters"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'Buttonquickrenamelcase
        '
        Me.Buttonquickrenamelcase.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Buttonquickrenamelcase.Image = CType(resources.GetObject("Buttonquickrenamelcase.Image"), System.Drawing.Image)
        Me.Buttonquickrenamelcase.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Buttonquickrenamelcase.Name = "Buttonquickrenamelcase"
        Me.Buttonquickrenamelcase.Size = New System.Drawing.Size(86, 22)
        Me.Buttonquickrenamelcase.Text = "Fname to Lcase"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'Buttonquickrenameucase
        '
        Me.Buttonquickrenameucase.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Buttonquickrenameucase.Image = CType(resources.GetObject("Buttonquickrenameucase.Image"), System.Drawing.Image)
        Me.Buttonquickrenameucase.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Buttonquickrenameucase.Name = "Buttonquickrenameucase"
        Me.Buttonquickrenameucase.Size = New System.Drawing.Size(88, 22)
        Me.Buttonquickrenameucase.Text = "Fname to Ucase"
        '
        'ToolStrip7
        '
        Me.ToolStrip7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttonquickrenameCustomstring, Me.textboxquickrename})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, 16)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(409, 25)
        Me.ToolStrip7.TabIndex = 6
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'buttonquickrenameCustomstring
        '
        Me.buttonquickrenameCustomstring.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttonquickrenameCustomstring.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfterExistingFilenameToolStripMenuItem, Me.BeforeFilenameToolStripMenuItem})
        Me.buttonquickrenameCustomstring.Image = CType(resources.GetObject("buttonquickrenameCustomstring.Image"), System.Drawing.Image)
        Me.buttonquickrenameCustomstring.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonquickrenameCustomstring.Name = "buttonquickrenameCustomstring"
        Me.buttonquickrenameCustomstring.Size = New System.Drawing.Size(84, 22)
        Me.buttonquickrenameCustomstring.Text = "Custom Text"
        Me.buttonquickrenameCustomstring.ToolTipText = "Use this to Set the custom name, and also to put the new custom name before or af" & _
            "ter the existing filename."
        '
        'AfterExistingFilenameToolStripMenuItem
        '
        Me.AfterExistingFilenameToolStripMenuItem.Checked = True
        Me.AfterExistingFilenameToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AfterExistingFilenameToolStripMenuItem.Name = "AfterExistingFilenameToolStripMenuItem"
        Me.AfterExistingFilenameToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AfterExistingFilenameToolStripMenuItem.Text = "After Existing Filename"
        '
        'BeforeFilenameToolStripMenuItem
        '
        Me.BeforeFilenameToolStripMenuItem.Name = "BeforeFilenameToolStripMenuItem"
        Me.BeforeFilenameToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.BeforeFilenameToolStripMenuItem.Text = "Before Existing Filename"
        '
        'textboxquickrename
        '
        Me.textboxquickrename.Name = "textboxquickrename"
        Me.textboxquickrename.Size = New System.Drawing.Size(151, 25)
        Me.textboxquickrename.Control.MinimumSize = New System.Drawing.Size(151, 0)
        Me.textboxquickrename.ToolTipText = "Name to give renamed files"
        '
        'StatusStrip4
        '
        Me.StatusStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttonquickrename, Me.Label_quickrenamesample, Me.Button_showquickrenameoptions})
        Me.StatusStrip4.Location = New System.Drawing.Point(0, 324)
        Me.StatusStrip4.Name = "StatusStrip4"
        Me.StatusStrip4.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip4.Size = New System.Drawing.Size(413, 22)
        Me.StatusStrip4.SizingGrip = False
        Me.StatusStrip4.TabIndex = 9
        Me.StatusStrip4.Text = "StatusStrip4"
        '
        'buttonquickrename
        '
        Me.buttonquickrename.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllFilesToolStripMenuItem, Me.SelectedFilesToolStripMenuItem})
        Me.buttonquickrename.Image = CType(resources.GetObject("buttonquickrename.Image"), System.Drawing.Image)
        Me.buttonquickrename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonquickrename.Name = "buttonquickrename"
        Me.buttonquickrename.Size = New System.Drawing.Size(104, 20)
        Me.buttonquickrename.Text = "QuickRename"
        Me.buttonquickrename.ToolTipText = "Quickly Rename files now, by the current settings.   This button will ALWAYS ren" & _
            "ame source files without question."
        '
        'AllFilesToolStripMenuItem
        '
        Me.AllFilesToolStripMenuItem.Checked = True
        Me.AllFilesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AllFilesToolStripMenuItem.Name = "AllFilesToolStripMenuItem"
        Me.AllFilesToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.AllFilesToolStripMenuItem.Text = "All files in source list"
        Me.AllFilesToolStripMenuItem.ToolTipText = "Set this to always  Quick Rename all files in source directory list"
        '
        'SelectedFilesToolStripMenuItem
        '
        Me.SelectedFilesToolStripMenuItem.Name = "SelectedFilesToolStripMenuItem"
        Me.SelectedFilesToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SelectedFilesToolStripMenuItem.Text = "Selected files in source list"
        Me.SelectedFilesToolStripMenuItem.ToolTipText = "Set this to always  Quick Rename selected files in source directory list"
        '
        'Label_quickrenamesample
        '
        Me.Label_quickrenamesample.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_quickrenamesample.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label_quickrenamesample.Margin = New System.Windows.Forms.Padding(10, 2, 0, 0)
        Me.Label_quickrenamesample.Name = "Label_quickrenamesample"
        Me.Label_quickrenamesample.Size = New System.Drawing.Size(90, 20)
        Me.Label_quickrenamesample.Tag = "1"
        Me.Label_quickrenamesample.Text = "[Filename.ext]"
        Me.Label_quickrenamesample.ToolTipText = "Sample of Quick filerename settings."
        '
        'Button_showquickrenameoptions
        '
        Me.Button_showquickrenameoptions.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.Button_showquickrenameoptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_showquickrenameoptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_showquickrenameoptions.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.Button_showquickrenameoptions.Name = "Button_showquickrenameoptions"
        Me.Button_showquickrenameoptions.Size = New System.Drawing.Size(23, 17)
        Me.Button_showquickrenameoptions.Text = " ^"
        Me.Button_showquickrenameoptions.ToolTipText = "Quick Rename Settings."
        '
        'ToolStrip3
        '
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Buttonremoveitemsfromlistview1, Me.buttonflipimageccw, Me.buttonflipimagecw, Me.ToolStripSeparator2, Me.buttonviewdetailoptions1, Me.ToolStripSeparator13, Me.buttonexploresourcedir, Me.ToolStripSeparator16, Me.buttonrefreshsourcefiles, Me.ToolStripSeparator32})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip3.Size = New System.Drawing.Size(413, 25)
        Me.ToolStrip3.TabIndex = 4
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'Buttonremoveitemsfromlistview1
        '
        Me.Buttonremoveitemsfromlistview1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Buttonremoveitemsfromlistview1.Enabled = False
        Me.Buttonremoveitemsfromlistview1.Image = CType(resources.GetObject("Buttonremoveitemsfromlistview1.Image"), System.Drawing.Image)
        Me.Buttonremoveitemsfromlistview1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Buttonremoveitemsfromlistview1.Name = "Buttonremoveitemsfromlistview1"
        Me.Buttonremoveitemsfromlistview1.Size = New System.Drawing.Size(23, 22)
        Me.Buttonremoveitemsfromlistview1.Text = "ToolStripButton3"
        Me.Buttonremoveitemsfromlistview1.ToolTipText = "Remove selected items."
        '
        'buttonflipimageccw
        '
        Me.buttonflipimageccw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.buttonflipimageccw.Image = CType(resources.GetObject("buttonflipimageccw.Image"), System.Drawing.Image)
        Me.buttonflipimageccw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonflipimageccw.Name = "buttonflipimageccw"
        Me.buttonflipimageccw.Size = New System.Drawing.Size(23, 22)
        Me.buttonflipimageccw.Text = "ToolStripButton3"
        Me.buttonflipimageccw.ToolTipText = "Rotate Image."
        Me.buttonflipimageccw.Visible = False
        '
        'buttonflipimagecw
        '
        Me.buttonflipimagecw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.buttonflipimagecw.Image = CType(resources.GetObject("buttonflipimagecw.Image"), System.Drawing.Image)
        Me.buttonflipimagecw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonflipimagecw.Name = "buttonflipimagecw"
        Me.buttonflipimagecw.Size = New System.Drawing.Size(23, 22)
        Me.buttonflipimagecw.Text = "ToolStripButton3"
    End Sub
End Class
