Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFileListsAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.buttonflipimagecw.ToolTipText = "Rotate Image."
        Me.buttonflipimagecw.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'buttonviewdetailoptions1
        '
        Me.buttonviewdetailoptions1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttonviewdetailoptions1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SizeToolStripMenuItem, Me.DateToolStripMenuItem, Me.ModifiedDateToolStripMenuItem1, Me.ReadOnlyToolStripMenuItem, Me.HiddenToolStripMenuItem, Me.SystemToolStripMenuItem})
        Me.buttonviewdetailoptions1.Image = CType(resources.GetObject("buttonviewdetailoptions1.Image"), System.Drawing.Image)
        Me.buttonviewdetailoptions1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonviewdetailoptions1.Name = "buttonviewdetailoptions1"
        Me.buttonviewdetailoptions1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.buttonviewdetailoptions1.Size = New System.Drawing.Size(77, 22)
        Me.buttonviewdetailoptions1.Text = "Detail Views"
        '
        'SizeToolStripMenuItem
        '
        Me.SizeToolStripMenuItem.Name = "SizeToolStripMenuItem"
        Me.SizeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SizeToolStripMenuItem.Text = "Size"
        '
        'DateToolStripMenuItem
        '
        Me.DateToolStripMenuItem.Name = "DateToolStripMenuItem"
        Me.DateToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DateToolStripMenuItem.Text = "Creation Date"
        '
        'ModifiedDateToolStripMenuItem1
        '
        Me.ModifiedDateToolStripMenuItem1.Name = "ModifiedDateToolStripMenuItem1"
        Me.ModifiedDateToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ModifiedDateToolStripMenuItem1.Text = "Modified Date"
        '
        'ReadOnlyToolStripMenuItem
        '
        Me.ReadOnlyToolStripMenuItem.Name = "ReadOnlyToolStripMenuItem"
        Me.ReadOnlyToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ReadOnlyToolStripMenuItem.Text = "ReadOnly"
        '
        'HiddenToolStripMenuItem
        '
        Me.HiddenToolStripMenuItem.Name = "HiddenToolStripMenuItem"
        Me.HiddenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.HiddenToolStripMenuItem.Text = "Hidden"
        '
        'SystemToolStripMenuItem
        '
        Me.SystemToolStripMenuItem.Name = "SystemToolStripMenuItem"
        Me.SystemToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SystemToolStripMenuItem.Text = "System"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'buttonexploresourcedir
        '
        Me.buttonexploresourcedir.Image = CType(resources.GetObject("buttonexploresourcedir.Image"), System.Drawing.Image)
        Me.buttonexploresourcedir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonexploresourcedir.Name = "buttonexploresourcedir"
        Me.buttonexploresourcedir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.buttonexploresourcedir.Size = New System.Drawing.Size(63, 22)
        Me.buttonexploresourcedir.Text = "Explore"
        Me.buttonexploresourcedir.ToolTipText = "Explore source directory"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'buttonrefreshsourcefiles
        '
        Me.buttonrefreshsourcefiles.Image = CType(resources.GetObject("buttonrefreshsourcefiles.Image"), System.Drawing.Image)
        Me.buttonrefreshsourcefiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonrefreshsourcefiles.Name = "buttonrefreshsourcefiles"
        Me.buttonrefreshsourcefiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.buttonrefreshsourcefiles.Size = New System.Drawing.Size(107, 22)
        Me.buttonrefreshsourcefiles.Text = "Load source files"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Listview1status})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 346)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip2.Size = New System.Drawing.Size(413, 22)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 3
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'Listview1status
        '
        Me.Listview1status.Name = "Listview1status"
        Me.Listview1status.Size = New System.Drawing.Size(64, 17)
        Me.Listview1status.Text = "Source Files"
        '
        'MenuStrip3
        '
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.button_sourcedirup, Me.ComboBox_Source_Dir, Me.ComboBox_SourceDir_Wildcard})
        Me.MenuStrip3.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip3.Size = New System.Drawing.Size(413, 25)
        Me.MenuStrip3.TabIndex = 0
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'button_sourcedirup
        '
        Me.button_sourcedirup.Name = "button_sourcedirup"
        Me.button_sourcedirup.Size = New System.Drawing.Size(27, 21)
        Me.button_sourcedirup.Text = "^"
        Me.button_sourcedirup.ToolTipText = "UP one directory."
        '
        'ComboBox_Source_Dir
        '
        Me.ComboBox_Source_Dir.DropDownHeight = 300
        Me.ComboBox_Source_Dir.DropDownWidth = 500
        Me.ComboBox_Source_Dir.IntegralHeight = False
        Me.ComboBox_Source_Dir.MaxDropDownItems = 10
        Me.ComboBox_Source_Dir.Name = "ComboBox_Source_Dir"
        Me.ComboBox_Source_Dir.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ComboBox_Source_Dir.Size = New System.Drawing.Size(114, 21)
        Me.ComboBox_Source_Dir.ToolTipText = "Where the files are that your renaming."
        '
        'ComboBox_SourceDir_Wildcard
        '
        Me.ComboBox_SourceDir_Wildcard.Name = "ComboBox_SourceDir_Wildcard"
        Me.ComboBox_SourceDir_Wildcard.Size = New System.Drawing.Size(76, 21)
        Me.ComboBox_SourceDir_Wildcard.Text = "*.*"
        '
        'ListView2
        '
        Me.ListView2.AllowColumnReorder = True
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Filenameheader2, Me.filesizeheader2, Me.filecreatedheader2, Me.filedateheader2, Me.filereadonlyheader2, Me.filehiddenheader2, Me.filesystemheader2})
        Me.ListView2.ContextMenuStrip = Me.ContextMenuStrip_listbox2
        Me.ListView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.ForeColor = System.Drawing.Color.BlueViolet
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.HelpProvider1.SetHelpString(Me.ListView2, resources.GetString("ListView2.HelpString"))
        Me.ListView2.HideSelection = False
        Me.ListView2.LargeImageList = Me.ImageListfiles1
        Me.ListView2.Location = New System.Drawing.Point(0, 50)
        Me.ListView2.Name = "ListView2"
        Me.HelpProvider1.SetShowHelp(Me.ListView2, True)
        Me.ListView2.Size = New System.Drawing.Size(339, 274)
        Me.ListView2.TabIndex = 5
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'Filenameheader2
        '
        Me.Filenameheader2.Text = "File Name"
        Me.Filenameheader2.Width = 200
        '
        'filesizeheader2
        '
        Me.filesizeheader2.Text = "Size"
        Me.filesizeheader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.filesizeheader2.Width = 100
        '
        'filecreatedheader2
        '
        Me.filecreatedheader2.Text = "Created"
        Me.filecreatedheader2.Width = 100
        '
        'filedateheader2
        '
        Me.filedateheader2.Text = "Modified"
        Me.filedateheader2.Width = 100
        '
        'filereadonlyheader2
        '
        Me.filereadonlyheader2.Text = "ReadOnly"
        Me.filereadonlyheader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.filereadonlyheader2.Width = 175
        '
        'filehiddenheader2
        '
        Me.filehiddenheader2.Text = "Hidden"
        Me.filehiddenheader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.filehiddenheader2.Width = 100
        '
        'filesystemheader2
        '
        Me.filesystemheader2.Text = "System"
        Me.filesystemheader2.Width = 100
        '
        'ContextMenuStrip_listbox2
        '
        Me.ContextMenuStrip_listbox2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip_listbox2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeDestinationDirectoryToolStripMenuItem, Me.ExploreDestinationDirectoryToolStripMenuItem1, Me.ToolStripMenuItem4, Me.RefreshDestinationFilesToolStripMenuItem, Me.ToolStripSeparator6, Me.RemoveSelectedFilesToolStripMenuItem, Me.KeepSelectedFilesremoveAllOthersToolStripMenuItem1})
        Me.ContextMenuStrip_listbox2.Name = "ContextMenuStrip_listbox2"
        Me.ContextMenuStrip_listbox2.Size = New System.Drawing.Size(363, 126)
        '
        'ChangeDestinationDirectoryToolStripMenuItem
        '
        Me.ChangeDestinationDirectoryToolStripMenuItem.Name = "ChangeDestinationDirectoryToolStripMenuItem"
        Me.ChangeDestinationDirectoryToolStripMenuItem.Size = New System.Drawing.Size(362, 22)
        Me.ChangeDestinationDirectoryToolStripMenuItem.Text = "Change destination directory"
        '
        'ExploreDestinationDirectoryToolStripMenuItem1
        '
        Me.ExploreDestinationDirectoryToolStripMenuItem1.Name = "ExploreDestinationDirectoryToolStripMenuItem1"
        Me.ExploreDestinationDirectoryToolStripMenuItem1.Size = New System.Drawing.Size(362, 22)
        Me.ExploreDestinationDirectoryToolStripMenuItem1.Text = "Explore destination directory (Windows Explorer)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(359, 6)
        '
        'RefreshDestinationFilesToolStripMenuItem
        '
        Me.RefreshDestinationFilesToolStripMenuItem.Name = "RefreshDestinationFilesToolStripMenuItem"
        Me.RefreshDestinationFilesToolStripMenuItem.Size = New System.Drawing.Size(362, 22)
        Me.RefreshDestinationFilesToolStripMenuItem.Text = "Process / Test Renamer"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(359, 6)
        '
        'RemoveSelectedFilesToolStripMenuItem
        '
        Me.RemoveSelectedFilesToolStripMenuItem.Enabled = False
        Me.RemoveSelectedFilesToolStripMenuItem.Name = "RemoveSelectedFilesToolStripMenuItem"
        Me.RemoveSelectedFilesToolStripMenuItem.Size = New System.Drawing.Size(362, 22)
        Me.RemoveSelectedFilesToolStripMenuItem.Text = "Remove selected items from list"
        '
        'KeepSelectedFilesremoveAllOthersToolStripMenuItem1
        '
        Me.KeepSelectedFilesremoveAllOthersToolStripMenuItem1.Enabled = False
        Me.KeepSelectedFilesremoveAllOthersToolStripMenuItem1.Name = "KeepSelectedFilesremoveAllOthersToolStripMenuItem1"
        Me.KeepSelectedFilesremoveAllOthersToolStripMenuItem1.Size = New System.Drawing.Size(362, 22)
        Me.KeepSelectedFilesremoveAllOthersToolStripMenuItem1.Text = "Keep selected items (Remove all others)"
        '
        'StatusStrip5
        '
        Me.StatusStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NillSpacer})
        Me.StatusStrip5.Location = New System.Drawing.Point(0, 324)
        Me.StatusStrip5.Name = "StatusStrip5"
        Me.StatusStrip5.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip5.Size = New System.Drawing.Size(339, 22)
        Me.StatusStrip5.SizingGrip = False
        Me.StatusStrip5.TabIndex = 6
        Me.StatusStrip5.Text = "StatusStrip5"
        '
        'NillSpacer
        '
        Me.NillSpacer.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.NillSpacer.Name = "NillSpacer"
        Me.NillSpacer.Size = New System.Drawing.Size(14, 17)
        Me.NillSpacer.Text = " "
        '
        'ToolStrip6
        '
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Buttonremoveitemsfromlistview2, Me.ToolStripSeparator14, Me.buttonexploredestinationdir2, Me.ToolStripSeparator27, Me.buttonviewdetailoptions2, Me.ToolStripSeparator33, Me.buttonlistview2testrenamer, Me.ToolStripSeparator34})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip6.Size = New System.Drawing.Size(339, 25)
        Me.ToolStrip6.TabIndex = 4
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'Buttonremoveitemsfromlistview2
        '
        Me.Buttonremoveitemsfromlistview2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Buttonremoveitemsfromlistview2.Enabled = False
        Me.Buttonremoveitemsfromlistview2.Image = CType(resources.GetObject("Buttonremoveitemsfromlistview2.Image"), System.Drawing.Image)
        Me.Buttonremoveitemsfromlistview2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Buttonremoveitemsfromlistview2.Name = "Buttonremoveitemsfromlistview2"
        Me.Buttonremoveitemsfromlistview2.Size = New System.Drawing.Size(23, 22)
        Me.Buttonremoveitemsfromlistview2.Text = "ToolStripButton3"
        Me.Buttonremoveitemsfromlistview2.ToolTipText = "Remove selected items."
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'buttonexploredestinationdir2
        '
        Me.buttonexploredestinationdir2.Image = CType(resources.GetObject("buttonexploredestinationdir2.Image"), System.Drawing.Image)
        Me.buttonexploredestinationdir2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonexploredestinationdir2.Name = "buttonexploredestinationdir2"
        Me.buttonexploredestinationdir2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.buttonexploredestinationdir2.Size = New System.Drawing.Size(63, 22)
        Me.buttonexploredestinationdir2.Text = "Explore"
        Me.buttonexploredestinationdir2.ToolTipText = "Explore destination directory"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 25)
        '
        'buttonviewdetailoptions2
        '
        Me.buttonviewdetailoptions2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttonviewdetailoptions2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SizeToolStripMenuItem2, Me.DateToolStripMenuItem2, Me.ModifiedDateToolStripMenuItem, Me.ReadonlyToolStripMenuItem2, Me.HiddenToolStripMenuItem2, Me.SystemToolStripMenuItem1})
        Me.buttonviewdetailoptions2.Image = CType(resources.GetObject("buttonviewdetailoptions2.Image"), System.Drawing.Image)
        Me.buttonviewdetailoptions2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonviewdetailoptions2.Name = "buttonviewdetailoptions2"
        Me.buttonviewdetailoptions2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.buttonviewdetailoptions2.Size = New System.Drawing.Size(77, 22)
        Me.buttonviewdetailoptions2.Text = "Detail Views"
        '
        'SizeToolStripMenuItem2
        '
        Me.SizeToolStripMenuItem2.Name = "SizeToolStripMenuItem2"
        Me.SizeToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.SizeToolStripMenuItem2.Text = "Size"
        '
        'DateToolStripMenuItem2
        '
        Me.DateToolStripMenuItem2.Name = "DateToolStripMenuItem2"
        Me.DateToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.DateToolStripMenuItem2.Text = "Creation Date"
        '
        'ModifiedDateToolStripMenuItem
        '
        Me.ModifiedDateToolStripMenuItem.Name = "ModifiedDateToolStripMenuItem"
        Me.ModifiedDateToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ModifiedDateToolStripMenuItem.Text = "Modified Date"
        '
        'ReadonlyToolStripMenuItem2
        '
        Me.ReadonlyToolStripMenuItem2.Name = "ReadonlyToolStripMenuItem2"
        Me.ReadonlyToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.ReadonlyToolStripMenuItem2.Text = "ReadOnly"
        '
        'HiddenToolStripMenuItem2
        '
        Me.HiddenToolStripMenuItem2.Name = "HiddenToolStripMenuItem2"
        Me.HiddenToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.HiddenToolStripMenuItem2.Text = "Hidden"
        '
        'SystemToolStripMenuItem1
        '
        Me.SystemToolStripMenuItem1.Name = "SystemToolStripMenuItem1"
        Me.SystemToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.SystemToolStripMenuItem1.Text = "System"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(6, 25)
        '
        'buttonlistview2testrenamer
        '
        Me.buttonlistview2testrenamer.Image = CType(resources.GetObject("buttonlistview2testrenamer.Image"), System.Drawing.Image)
        Me.buttonlistview2testrenamer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonlistview2testrenamer.Name = "buttonlistview2testrenamer"
        Me.buttonlistview2testrenamer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.buttonlistview2testrenamer.Size = New System.Drawing.Size(141, 22)
        Me.buttonlistview2testrenamer.Text = "Process / Test Renamer"
        Me.buttonlistview2testrenamer.ToolTipText = "Generate Sample Filenames"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Listview2status})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 346)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip3.Size = New System.Drawing.Size(339, 22)
        Me.StatusStrip3.SizingGrip = False
        Me.StatusStrip3.TabIndex = 3
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'Listview2status
        '
        Me.Listview2status.Name = "Listview2status"
        Me.Listview2status.Size = New System.Drawing.Size(85, 17)
        Me.Listview2status.Text = "Destination Files"
        '
        'MenuStrip4
        '
        Me.MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.button_destinationdirup, Me.buttoncopyormove, Me.ComboBox_Destination_dir})
        Me.MenuStrip4.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip4.Name = "MenuStrip4"
        Me.MenuStrip4.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MenuStrip4.Size = New System.Drawing.Size(339, 25)
        Me.MenuStrip4.TabIndex = 0
        Me.MenuStrip4.Text = "MenuStrip4"
        '
        'button_destinationdirup
        '
        Me.button_destinationdirup.Name = "button_destinationdirup"
        Me.button_destinationdirup.Size = New System.Drawing.Size(27, 21)
        Me.button_destinationdirup.Text = "^"
        Me.button_destinationdirup.ToolTipText = "UP one directory."
        '
        'buttoncopyormove
        '
        Me.buttoncopyormove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttoncopyormove.Name = "buttoncopyormove"
        Me.buttoncopyormove.Size = New System.Drawing.Size(65, 21)
        Me.buttoncopyormove.Text = "Copy to:"
        Me.buttoncopyormove.ToolTipText = "Select to toggle Move OR Copy."
        Me.buttoncopyormove.Visible = False
        '
        'ComboBox_Destination_dir
        '
        Me.ComboBox_Destination_dir.DropDownWidth = 100
        Me.ComboBox_Destination_dir.IntegralHeight = False
        Me.ComboBox_Destination_dir.MaxDropDownItems = 10
        Me.ComboBox_Destination_dir.Name = "ComboBox_Destination_dir"
        Me.ComboBox_Destination_dir.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ComboBox_Destination_dir.Size = New System.Drawing.Size(114, 21)
        Me.ComboBox_Destination_dir.Sorted = True
        Me.ComboBox_Destination_dir.ToolTipText = "Where files are to be renamed to."
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttonopentreeview, Me.ToolStripSeparator9, Me.Button_filerenamemode, Me.Button_Folderrenamemode, Me.ToolStripSeparator23, Me.Labelviewtype1, Me.comboboxlistviewtype, Me.ToolStripSeparator10, Me.LabelImagesize1, Me.combobox_fileimagesize, Me.ToolStripSeparator11})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(762, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'buttonopentreeview
        '
        Me.buttonopentreeview.Image = CType(resources.GetObject("buttonopentreeview.Image"), System.Drawing.Image)
        Me.buttonopentreeview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonopentreeview.Name = "buttonopentreeview"
        Me.buttonopentreeview.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.buttonopentreeview.Size = New System.Drawing.Size(53, 22)
        Me.buttonopentreeview.Text = "Show"
        Me.buttonopentreeview.ToolTipText = "Show Directory Tree"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Button_filerenamemode
        '
        Me.Button_filerenamemode.Checked = True
        Me.Button_filerenamemode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Button_filerenamemode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_filerenamemode.Enabled = False
        Me.Button_filerenamemode.Image = CType(resources.GetObject("Button_filerenamemode.Image"), System.Drawing.Image)
        Me.Button_filerenamemode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_filerenamemode.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.Button_filerenamemode.Name = "Button_filerenamemode"
        Me.Button_filerenamemode.Size = New System.Drawing.Size(74, 22)
        Me.Button_filerenamemode.Text = "Rename Files"
        Me.Button_filerenamemode.Visible = False
        '
        'Button_Folderrenamemode
        '
        Me.Button_Folderrenamemode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_Folderrenamemode.Enabled = False
        Me.Button_Folderrenamemode.Image = CType(resources.GetObject("Button_Folderrenamemode.Image"), System.Drawing.Image)
        Me.Button_Folderrenamemode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_Folderrenamemode.Name = "Button_Folderrenamemode"
        Me.Button_Folderrenamemode.Size = New System.Drawing.Size(88, 22)
        Me.Button_Folderrenamemode.Text = "Rename Folders"
        Me.Button_Folderrenamemode.ToolTipText = "Rename Folders (Not Available)"
        Me.Button_Folderrenamemode.Visible = False
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator23.Visible = False
        '
        'Labelviewtype1
        '
        Me.Labelviewtype1.Margin = New System.Windows.Forms.Padding(25, 1, 0, 2)
        Me.Labelviewtype1.Name = "Labelviewtype1"
        Me.Labelviewtype1.Size = New System.Drawing.Size(70, 22)
        Me.Labelviewtype1.Text = "File Viewtype"
        '
        'comboboxlistviewtype
        '
        Me.comboboxlistviewtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboboxlistviewtype.Items.AddRange(New Object() {"Images", "Details"})
        Me.comboboxlistviewtype.Name = "comboboxlistviewtype"
        Me.comboboxlistviewtype.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'LabelImagesize1
        '
        Me.LabelImagesize1.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.LabelImagesize1.Name = "LabelImagesize1"
        Me.LabelImagesize1.Size = New System.Drawing.Size(78, 22)
        Me.LabelImagesize1.Text = "File Image Size"
        '
        'combobox_fileimagesize
        '
        Me.combobox_fileimagesize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combobox_fileimagesize.Items.AddRange(New Object() {"64x64", "128x128"})
        Me.combobox_fileimagesize.Name = "combobox_fileimagesize"
        Me.combobox_fileimagesize.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.CheckPathExists = False
        Me.SaveFileDialog2.DefaultExt = "log"
        Me.SaveFileDialog2.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        Me.SaveFileDialog2.SupportMultiDottedExtensions = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "ini"
        Me.OpenFileDialog1.Filter = "INI files (*.ini)|*.ini|Text files (*.txt)|*.txt|All files (*.*)|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "ini"
        Me.SaveFileDialog1.Filter = "INI files (*.ini)|*.ini|Text files (*.txt)|*.txt|All files (*.*)|*.*"
        Me.SaveFileDialog1.SupportMultiDottedExtensions = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'Timerblink
        '
        Me.Timerblink.Interval = 1000
        '
        'CheckBox_fileattributehidedeleteme
        '
        Me.CheckBox_fileattributehidedeleteme.AutoSize = True
        Me.CheckBox_fileattributehidedeleteme.Location = New System.Drawing.Point(5, 49)
        Me.CheckBox_fileattributehidedeleteme.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_fileattributehidedeleteme.Name = "CheckBox_fileattributehidedeleteme"
        Me.CheckBox_fileattributehidedeleteme.Size = New System.Drawing.Size(69, 19)
        Me.CheckBox_fileattributehidedeleteme.TabIndex = 0
        Me.CheckBox_fileattributehidedeleteme.Text = "Hidden"
        Me.CheckBox_fileattributehidedeleteme.UseVisualStyleBackColor = True
        '
        'CheckBox_fileattributereadonlydeleteme
        '
        Me.CheckBox_fileattributereadonlydeleteme.AutoSize = True
        Me.CheckBox_fileattributereadonlydeleteme.Location = New System.Drawing.Point(5, 23)
        Me.CheckBox_fileattributereadonlydeleteme.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_fileattributereadonlydeleteme.Name = "CheckBox_fileattributereadonlydeleteme"
        Me.CheckBox_fileattributereadonlydeleteme.Size = New System.Drawing.Size(86, 19)
        Me.CheckBox_fileattributereadonlydeleteme.TabIndex = 0
        Me.CheckBox_fileattributereadonlydeleteme.Text = "Read Only"
        Me.CheckBox_fileattributereadonlydeleteme.UseVisualStyleBackColor = True
        '
        'ImageListfiles2
        '
        Me.ImageListfiles2.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ImageListfiles2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListfiles2.TransparentColor = System.Drawing.Color.Transparent
        '
        'AutoContextMenuStrip
        '
        Me.AutoContextMenuStrip.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetFolderAsSourceDirectoryToolStripMenuItem, Me.SetFolderAsDestinaitionDirectoryToolStripMenuItem})
        Me.AutoContextMenuStrip.Name = "AutoContextMenuStrip"
        Me.AutoContextMenuStrip.Size = New System.Drawing.Size(243, 48)
        '
        'SetFolderAsSourceDirectoryToolStripMenuItem
        '
        Me.SetFolderAsSourceDirectoryToolStripMenuItem.Name = "SetFolderAsSourceDirectoryToolStripMenuItem"
        Me.SetFolderAsSourceDirectoryToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.SetFolderAsSourceDirectoryToolStripMenuItem.Text = "Set  as source directory"
        '
        'SetFolderAsDestinaitionDirectoryToolStripMenuItem
        '
        Me.SetFolderAsDestinaitionDirectoryToolStripMenuItem.Name = "SetFolderAsDestinaitionDirectoryToolStripMenuItem"
        Me.SetFolderAsDestinaitionDirectoryToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.SetFolderAsDestinaitionDirectoryToolStripMenuItem.Text = "Set as destination directory"
        '
        'ContextMenuStripUNDO
        '
        Me.ContextMenuStripUNDO.Name = "ContextMenuStripUNDO"
        Me.ContextMenuStripUNDO.Size = New System.Drawing.Size(61, 4)
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 780)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "Personal Renamer"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip_advancedmenu.ResumeLayout(False)
        Me.ToolStrip_advancedmenu.PerformLayout()
        Me.ToolStrip_Quickrename.ResumeLayout(False)
        Me.ToolStrip_Quickrename.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox_String_Rename.ResumeLayout(False)
        Me.GroupBox_String_Rename.PerformLayout()
        Me.GroupBox_filenamerighttrim.ResumeLayout(False)
        Me.GroupBox_filenamerighttrim.PerformLayout()
        CType(Me.NumericUpDown_trimstart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_trimright, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_filenamelefttrim.ResumeLayout(False)
        Me.GroupBox_filenamelefttrim.PerformLayout()
        CType(Me.NumericUpDown_trimstart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_trimleft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_replaceextension.ResumeLayout(False)
        Me.GroupBox_replaceextension.PerformLayout()
        Me.GroupBox_replacecharacters.ResumeLayout(False)
        Me.GroupBox_replacecharacters.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox_endstring.ResumeLayout(False)
        Me.GroupBox_endstring.PerformLayout()
        Me.GroupBox_endingstring2.ResumeLayout(False)
        Me.GroupBox_endingstring2.PerformLayout()
        CType(Me.NumericUpDown_beginconsecwithnum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_padendingnums, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_beginningstring.ResumeLayout(False)
        Me.GroupBox_beginningstring.PerformLayout()
        Me.GroupBox_beginningstring2.ResumeLayout(False)
        Me.GroupBox_beginningstring2.PerformLayout()
        CType(Me.NumericUpDown_beginconsecwithnum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_padbeginningnums, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox_filedates.ResumeLayout(False)
        Me.GroupBox_filedates.PerformLayout()
        Me.GroupBox_applyattributes.ResumeLayout(False)
        Me.GroupBox_applyattributes.PerformLayout()
        Me.GroupBox_fileattributes.ResumeLayout(False)
        Me.GroupBox_fileattributes.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ContextMenuStrip_listbox_log.ResumeLayout(False)
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.treeviewstatusStrip.ResumeLayout(False)
        Me.treeviewstatusStrip.PerformLayout()
        Me.Panel_bottomtreeview.ResumeLayout(False)
        Me.Panel_bottomtreeview.PerformLayout()
        Me.ContextMenuStrip_treeview1.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ContextMenuStrip_listbox1.ResumeLayout(False)
        Me.Panel_QUICKRENAME.ResumeLayout(False)
        Me.Panel_QUICKRENAME.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.StatusStrip4.ResumeLayout(False)
        Me.StatusStrip4.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.ContextMenuStrip_listbox2.ResumeLayout(False)
        Me.StatusStrip5.ResumeLayout(False)
        Me.StatusStrip5.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.MenuStrip4.ResumeLayout(False)
        Me.MenuStrip4.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.AutoContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
