Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.LabelCancel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.imagelisttreeview = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveCurrentSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuToolStripButtonselectsourcedir = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuToolStripButtonselectdestinationdir = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowDirectoryTreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RenameOptionsMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgramLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExpertModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowTipsOnStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartRenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestRenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.DirectoryMonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonselectsourcedir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonselectdestinationdir = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip_advancedmenu = New System.Windows.Forms.ToolStrip
        Me.buttonstartrename = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.Button_opendirectorymonitor = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.Button_form1stopservicemonitor = New System.Windows.Forms.ToolStripButton
        Me.button_applyfileattribues = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip_Quickrename = New System.Windows.Forms.ToolStrip
        Me.button_toggletabcontrol = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.ButtonUndo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox_String_Rename = New System.Windows.Forms.GroupBox
        Me.CheckBox_removeallsymbols = New System.Windows.Forms.CheckBox
        Me.GroupBox_filenamerighttrim = New System.Windows.Forms.GroupBox
        Me.NumericUpDown_trimstart2 = New System.Windows.Forms.NumericUpDown
        Me.Checkbox_filetrimright = New System.Windows.Forms.CheckBox
        Me.Checkbox_filetrimright2 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.NumericUpDown_trimright = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label_rtrim = New System.Windows.Forms.Label
        Me.GroupBox_filenamelefttrim = New System.Windows.Forms.GroupBox
        Me.NumericUpDown_trimstart = New System.Windows.Forms.NumericUpDown
        Me.Checkbox_filetrimleft2 = New System.Windows.Forms.CheckBox
        Me.Checkbox_filetrimleft = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label_ltrim = New System.Windows.Forms.Label
        Me.NumericUpDown_trimleft = New System.Windows.Forms.NumericUpDown
        Me.GroupBox_replaceextension = New System.Windows.Forms.GroupBox
        Me.Button_removereplacementextensions = New System.Windows.Forms.Button
        Me.Button_addreplacementextensions = New System.Windows.Forms.Button
        Me.ListBox_replacementextensions = New System.Windows.Forms.ListBox
        Me.Label_replacewith2 = New System.Windows.Forms.Label
        Me.Label_replacestring2 = New System.Windows.Forms.Label
        Me.TextBox_replace_string2 = New System.Windows.Forms.TextBox
        Me.TextBox_replace_string_with2 = New System.Windows.Forms.TextBox
        Me.CheckBox_filenameuppercase = New System.Windows.Forms.CheckBox
        Me.CheckBox_removeallspaces = New System.Windows.Forms.CheckBox
        Me.CheckBox_removeallletters = New System.Windows.Forms.CheckBox
        Me.CheckBox_filenamelowercase = New System.Windows.Forms.CheckBox
        Me.CheckBox_removeallnumbers = New System.Windows.Forms.CheckBox
        Me.GroupBox_replacecharacters = New System.Windows.Forms.GroupBox
        Me.Button_addreplacementchars = New System.Windows.Forms.Button
        Me.Button_removereplacementchars = New System.Windows.Forms.Button
        Me.ListBox_Replacechars1 = New System.Windows.Forms.ListBox
        Me.TextBox_replace_string = New System.Windows.Forms.TextBox
        Me.TextBox_replace_string_with = New System.Windows.Forms.TextBox
        Me.Label_replacewith = New System.Windows.Forms.Label
        Me.Label_replacestring = New System.Windows.Forms.Label
        Me.CheckBox_replaceentirefilename = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.filenamestringorder = New System.Windows.Forms.ListView
        Me.Filename = New System.Windows.Forms.ColumnHeader
        Me.Number = New System.Windows.Forms.ColumnHeader
        Me.Customcharacters = New System.Windows.Forms.ColumnHeader
        Me.GroupBox_endstring = New System.Windows.Forms.GroupBox
        Me.GroupBox_endingstring2 = New System.Windows.Forms.GroupBox
        Me.CheckBox_addspace2 = New System.Windows.Forms.CheckBox
        Me.CheckBox_conslettercase2 = New System.Windows.Forms.CheckBox
        Me.NumericUpDown_beginconsecwithnum2 = New System.Windows.Forms.NumericUpDown
        Me.TextBox_itlpreview2 = New System.Windows.Forms.TextBox
        Me.CheckBox_useconslettersafterfile = New System.Windows.Forms.CheckBox
        Me.CheckBox_useconsnumsafterfile = New System.Windows.Forms.CheckBox
        Me.Label_consecutivenumsendingstring = New System.Windows.Forms.Label
        Me.Label_padendingnums = New System.Windows.Forms.Label
        Me.NumericUpDown_padendingnums = New System.Windows.Forms.NumericUpDown
        Me.CheckBox_customendstring = New System.Windows.Forms.CheckBox
        Me.TextBox_End_String = New System.Windows.Forms.TextBox
        Me.GroupBox_beginningstring = New System.Windows.Forms.GroupBox
        Me.GroupBox_beginningstring2 = New System.Windows.Forms.GroupBox
        Me.CheckBox_addspace1 = New System.Windows.Forms.CheckBox
        Me.CheckBox_conslettercase = New System.Windows.Forms.CheckBox
        Me.NumericUpDown_beginconsecwithnum1 = New System.Windows.Forms.NumericUpDown
        Me.TextBox_itlpreview1 = New System.Windows.Forms.TextBox
        Me.CheckBox_useconslettersb4file = New System.Windows.Forms.CheckBox
        Me.Label_consecutivenums_beginningstring = New System.Windows.Forms.Label
        Me.CheckBox_useconsnumsb4file = New System.Windows.Forms.CheckBox
        Me.Label_padbegginingnums = New System.Windows.Forms.Label
        Me.NumericUpDown_padbeginningnums = New System.Windows.Forms.NumericUpDown
        Me.CheckBox_custombeginningstring = New System.Windows.Forms.CheckBox
        Me.TextBox_Beginning_String = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button_applyattributestosrcfiles = New System.Windows.Forms.Button
        Me.GroupBox_filedates = New System.Windows.Forms.GroupBox
        Me.CheckBox_filemodifieddate = New System.Windows.Forms.CheckBox
        Me.CheckBox_filecreateddate = New System.Windows.Forms.CheckBox
        Me.DateTimePicker_filecreated = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker_filemodified = New System.Windows.Forms.DateTimePicker
        Me.GroupBox_applyattributes = New System.Windows.Forms.GroupBox
        Me.CheckBox_applyfileattributes = New System.Windows.Forms.CheckBox
        Me.GroupBox_fileattributes = New System.Windows.Forms.GroupBox
        Me.CheckBox_fileattributesystem = New System.Windows.Forms.CheckBox
        Me.CheckBox_fileattributehide = New System.Windows.Forms.CheckBox
        Me.CheckBox_fileattributereadonly = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.Button_browselogfile = New System.Windows.Forms.ToolStripButton
        Me.Textbox_logfilename = New System.Windows.Forms.ToolStripTextBox
        Me.buttonclearlogfilename = New System.Windows.Forms.ToolStripButton
        Me.ListBox_log = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip_listbox_log = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SendToSeparateLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip
        Me.labelstatuslistboxlog = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonclearlog = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonsavelogtofile = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.treeviewstatusStrip = New System.Windows.Forms.StatusStrip
        Me.treeviewstatuslabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel_bottomtreeview = New System.Windows.Forms.Panel
        Me.TextBox_treeviewinfo = New System.Windows.Forms.TextBox
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ContextMenuStrip_treeview1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetCurrentSelectionAsSourceFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetCurrentSelectionAsDestinationFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExploreCurrentSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateNewFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteThisFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.CollapseAllFoldersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseDirectoryTreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.buttonclosetreeview = New System.Windows.Forms.ToolStripMenuItem
        Me.buttoncollapsetreeview = New System.Windows.Forms.ToolStripMenuItem
        Me.buttonexploretreenode = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.filenameheader = New System.Windows.Forms.ColumnHeader
        Me.fileSizeheader = New System.Windows.Forms.ColumnHeader
        Me.filecreatedheader = New System.Windows.Forms.ColumnHeader
        Me.filedateheader = New System.Windows.Forms.ColumnHeader
        Me.filereadonlyheader = New System.Windows.Forms.ColumnHeader
        Me.filehiddenheader = New System.Windows.Forms.ColumnHeader
        Me.filesystemheader = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip_listbox1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.QuickRenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuickRenameAllItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectSourceDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefresFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.ExploreSourceDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteSelectedFilesFromMyComputerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveSelectedItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeepSelectedFilesRemoveAllOthersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdvancedSourceFileOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeSelectedSourceFilesToUppercaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeSelectedSourceFilesToLowercaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.ApplyAttributeSettingsToSourceFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectedFilesReadOnlyONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectedFilesReadOnlyOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectedFilesHiddenONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectedFilesHiddenOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectedFilesSystemONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectedFilesSystemOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageListfiles1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_QUICKRENAME = New System.Windows.Forms.Panel
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip
        Me.button_quickreplacefilename = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.SplitButton_consnumbers1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.textboxquickrenamepadding = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.SplitButton_consletters1 = New System.Windows.Forms.ToolStripSplitButton
        Me.UcaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LcaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.Buttonquickrenamelcase = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Buttonquickrenameucase = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip
        Me.buttonquickrenameCustomstring = New System.Windows.Forms.ToolStripSplitButton
        Me.AfterExistingFilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeforeFilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.textboxquickrename = New System.Windows.Forms.ToolStripTextBox
        Me.StatusStrip4 = New System.Windows.Forms.StatusStrip
        Me.buttonquickrename = New System.Windows.Forms.ToolStripSplitButton
        Me.AllFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectedFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label_quickrenamesample = New System.Windows.Forms.ToolStripLabel
        Me.Button_showquickrenameoptions = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.Buttonremoveitemsfromlistview1 = New System.Windows.Forms.ToolStripButton
        Me.buttonflipimageccw = New System.Windows.Forms.ToolStripButton
        Me.buttonflipimagecw = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonviewdetailoptions1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.SizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifiedDateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HiddenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonexploresourcedir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonrefreshsourcefiles = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.Listview1status = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip
        Me.button_sourcedirup = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboBox_Source_Dir = New System.Windows.Forms.ToolStripComboBox
        Me.ComboBox_SourceDir_Wildcard = New System.Windows.Forms.ToolStripComboBox
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.Filenameheader2 = New System.Windows.Forms.ColumnHeader
        Me.filesizeheader2 = New System.Windows.Forms.ColumnHeader
        Me.filecreatedheader2 = New System.Windows.Forms.ColumnHeader
        Me.filedateheader2 = New System.Windows.Forms.ColumnHeader
        Me.filereadonlyheader2 = New System.Windows.Forms.ColumnHeader
        Me.filehiddenheader2 = New System.Windows.Forms.ColumnHeader
        Me.filesystemheader2 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip_listbox2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ChangeDestinationDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExploreDestinationDirectoryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.RefreshDestinationFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveSelectedFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeepSelectedFilesremoveAllOthersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip5 = New System.Windows.Forms.StatusStrip
        Me.NillSpacer = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip
        Me.Buttonremoveitemsfromlistview2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonexploredestinationdir2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonviewdetailoptions2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.SizeToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DateToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifiedDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadonlyToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HiddenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonlistview2testrenamer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip
        Me.Listview2status = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip4 = New System.Windows.Forms.MenuStrip
        Me.button_destinationdirup = New System.Windows.Forms.ToolStripMenuItem
        Me.buttoncopyormove = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboBox_Destination_dir = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.buttonopentreeview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Button_filerenamemode = New System.Windows.Forms.ToolStripButton
        Me.Button_Folderrenamemode = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.Labelviewtype1 = New System.Windows.Forms.ToolStripLabel
        Me.comboboxlistviewtype = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.LabelImagesize1 = New System.Windows.Forms.ToolStripLabel
        Me.combobox_fileimagesize = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Timerblink = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox_fileattributehidedeleteme = New System.Windows.Forms.CheckBox
        Me.CheckBox_fileattributereadonlydeleteme = New System.Windows.Forms.CheckBox
        Me.ImageListfiles2 = New System.Windows.Forms.ImageList(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.AutoContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetFolderAsSourceDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetFolderAsDestinaitionDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStripUNDO = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip_advancedmenu.SuspendLayout()
        Me.ToolStrip_Quickrename.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox_String_Rename.SuspendLayout()
        Me.GroupBox_filenamerighttrim.SuspendLayout()
        CType(Me.NumericUpDown_trimstart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_trimright, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_filenamelefttrim.SuspendLayout()
        CType(Me.NumericUpDown_trimstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_trimleft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_replaceextension.SuspendLayout()
        Me.GroupBox_replacecharacters.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox_endstring.SuspendLayout()
        Me.GroupBox_endingstring2.SuspendLayout()
        CType(Me.NumericUpDown_beginconsecwithnum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_padendingnums, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_beginningstring.SuspendLayout()
        Me.GroupBox_beginningstring2.SuspendLayout()
        CType(Me.NumericUpDown_beginconsecwithnum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_padbeginningnums, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox_filedates.SuspendLayout()
        Me.GroupBox_applyattributes.SuspendLayout()
        Me.GroupBox_fileattributes.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.ToolStripContainer1.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ContextMenuStrip_listbox_log.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.treeviewstatusStrip.SuspendLayout()
        Me.Panel_bottomtreeview.SuspendLayout()
        Me.ContextMenuStrip_treeview1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.ContextMenuStrip_listbox1.SuspendLayout()
        Me.Panel_QUICKRENAME.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.StatusStrip4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.MenuStrip3.SuspendLayout()
        Me.ContextMenuStrip_listbox2.SuspendLayout()
        Me.StatusStrip5.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        Me.MenuStrip4.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.AutoContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.LabelCancel1, Me.StatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 756)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(963, 24)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(225, 18)
        Me.ToolStripProgressBar1.Visible = False
        '
        'LabelCancel1
        '
        Me.LabelCancel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.LabelCancel1.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.LabelCancel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCancel1.Name = "LabelCancel1"
        Me.LabelCancel1.Size = New System.Drawing.Size(48, 19)
        Me.LabelCancel1.Text = "Cancel"
        Me.LabelCancel1.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(66, 19)
        Me.StatusLabel.Text = "Status."
        '
        'imagelisttreeview
        '
        Me.imagelisttreeview.ImageStream = CType(resources.GetObject("imagelisttreeview.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imagelisttreeview.TransparentColor = System.Drawing.Color.Transparent
        Me.imagelisttreeview.Images.SetKeyName(0, "folderclosed.png")
        Me.imagelisttreeview.Images.SetKeyName(1, "folderopen.png")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Gainsboro
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.RunToolStripMenuItem, Me.MenuUndo, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(963, 24)
        Me.MenuStrip1.TabIndex = 47
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveCurrentSettingsToolStripMenuItem, Me.LoadToolStripMenuItem, Me.ToolStripMenuItem5, Me.MenuToolStripButtonselectsourcedir, Me.MenuToolStripButtonselectdestinationdir, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SaveCurrentSettingsToolStripMenuItem
        '
        Me.SaveCurrentSettingsToolStripMenuItem.Name = "SaveCurrentSettingsToolStripMenuItem"
        Me.SaveCurrentSettingsToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.SaveCurrentSettingsToolStripMenuItem.Text = "Sa&ve  Files and Rename Options"
        Me.SaveCurrentSettingsToolStripMenuItem.ToolTipText = "Save your renamer settings for later use."
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.LoadToolStripMenuItem.Text = "L&oad  Files and Rename Options"
        Me.LoadToolStripMenuItem.ToolTipText = "Load saved settings from a file."
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(266, 6)
        '
        'MenuToolStripButtonselectsourcedir
        '
        Me.MenuToolStripButtonselectsourcedir.Name = "MenuToolStripButtonselectsourcedir"
        Me.MenuToolStripButtonselectsourcedir.Size = New System.Drawing.Size(269, 22)
        Me.MenuToolStripButtonselectsourcedir.Text = "Browse for &Source Directory"
        '
        'MenuToolStripButtonselectdestinationdir
        '
        Me.MenuToolStripButtonselectdestinationdir.Name = "MenuToolStripButtonselectdestinationdir"
        Me.MenuToolStripButtonselectdestinationdir.Size = New System.Drawing.Size(269, 22)
        Me.MenuToolStripButtonselectdestinationdir.Text = "Browse for &Destination Directory"
        Me.MenuToolStripButtonselectdestinationdir.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(266, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        Me.ExitToolStripMenuItem.ToolTipText = "Exit Renamer."
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowDirectoryTreeToolStripMenuItem, Me.RenameOptionsMenuToolStripMenuItem, Me.ProgramLogToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'ShowDirectoryTreeToolStripMenuItem
        '
        Me.ShowDirectoryTreeToolStripMenuItem.Name = "ShowDirectoryTreeToolStripMenuItem"
        Me.ShowDirectoryTreeToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ShowDirectoryTreeToolStripMenuItem.Text = "Directory Tree"
        Me.ShowDirectoryTreeToolStripMenuItem.ToolTipText = "Show/Hide Directory Tree"
        '
        'RenameOptionsMenuToolStripMenuItem
        '
        Me.RenameOptionsMenuToolStripMenuItem.Name = "RenameOptionsMenuToolStripMenuItem"
        Me.RenameOptionsMenuToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RenameOptionsMenuToolStripMenuItem.Text = "Advanced Rename Menu"
        '
        'ProgramLogToolStripMenuItem
        '
        Me.ProgramLogToolStripMenuItem.Name = "ProgramLogToolStripMenuItem"
        Me.ProgramLogToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ProgramLogToolStripMenuItem.Text = "Program Log"
        Me.ProgramLogToolStripMenuItem.Visible = False
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExpertModeToolStripMenuItem, Me.ShowTipsOnStartToolStripMenuItem, Me.ToolStripSeparator30, Me.RefreshToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(211, 6)
        '
        'ExpertModeToolStripMenuItem
        '
        Me.ExpertModeToolStripMenuItem.Name = "ExpertModeToolStripMenuItem"
        Me.ExpertModeToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ExpertModeToolStripMenuItem.Text = "Expert Mode"
        Me.ExpertModeToolStripMenuItem.ToolTipText = "This indicates that you are familiar with how to use this program" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and you will r" & _
            "eceive less error alerts and alerts on how to use it." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ShowTipsOnStartToolStripMenuItem
        '
        Me.ShowTipsOnStartToolStripMenuItem.Name = "ShowTipsOnStartToolStripMenuItem"
        Me.ShowTipsOnStartToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ShowTipsOnStartToolStripMenuItem.Text = "Show tips on startup"
        Me.ShowTipsOnStartToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(211, 6)
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.RefreshToolStripMenuItem.Text = "Refresh Directory Tree"
        '
        'RunToolStripMenuItem
        '
        Me.RunToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartRenameToolStripMenuItem, Me.TestRenameToolStripMenuItem, Me.ToolStripMenuItem6, Me.DirectoryMonitorToolStripMenuItem})
        Me.RunToolStripMenuItem.Name = "RunToolStripMenuItem"
        Me.RunToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.RunToolStripMenuItem.Text = "&Run"
        '
        'StartRenameToolStripMenuItem
        '
        Me.StartRenameToolStripMenuItem.Name = "StartRenameToolStripMenuItem"
        Me.StartRenameToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.StartRenameToolStripMenuItem.Text = "&Start Advanced Rename"
        Me.StartRenameToolStripMenuItem.ToolTipText = "Start Renamer"
        '
        'TestRenameToolStripMenuItem
        '
        Me.TestRenameToolStripMenuItem.Name = "TestRenameToolStripMenuItem"
        Me.TestRenameToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.TestRenameToolStripMenuItem.Text = "&Process / Test Renamer"
        Me.TestRenameToolStripMenuItem.ToolTipText = "Re-test/Generate sample filenames"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(220, 6)
        '
        'DirectoryMonitorToolStripMenuItem
        '
        Me.DirectoryMonitorToolStripMenuItem.Name = "DirectoryMonitorToolStripMenuItem"
        Me.DirectoryMonitorToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.DirectoryMonitorToolStripMenuItem.Text = "Directory Monitor"
        '
        'MenuUndo
        '
        Me.MenuUndo.Enabled = False
        Me.MenuUndo.Name = "MenuUndo"
        Me.MenuUndo.Size = New System.Drawing.Size(48, 20)
        Me.MenuUndo.Text = "&Undo"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1, Me.HelpToolStripMenuItem2})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(119, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(119, 22)
        Me.HelpToolStripMenuItem2.Text = "Help"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonselectsourcedir, Me.ToolStripSeparator5, Me.ToolStripButtonselectdestinationdir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(963, 25)
        Me.ToolStrip1.TabIndex = 60
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonselectsourcedir
        '
        Me.ToolStripButtonselectsourcedir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonselectsourcedir.Image = CType(resources.GetObject("ToolStripButtonselectsourcedir.Image"), System.Drawing.Image)
        Me.ToolStripButtonselectsourcedir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonselectsourcedir.Name = "ToolStripButtonselectsourcedir"
        Me.ToolStripButtonselectsourcedir.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripButtonselectsourcedir.Text = "Browse for Source Directory"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator5.Visible = False
        '
        'ToolStripButtonselectdestinationdir
        '
        Me.ToolStripButtonselectdestinationdir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonselectdestinationdir.Image = CType(resources.GetObject("ToolStripButtonselectdestinationdir.Image"), System.Drawing.Image)
        Me.ToolStripButtonselectdestinationdir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonselectdestinationdir.Name = "ToolStripButtonselectdestinationdir"
        Me.ToolStripButtonselectdestinationdir.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripButtonselectdestinationdir.Text = "Browse for Destination Directory"
        Me.ToolStripButtonselectdestinationdir.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolStrip_advancedmenu)
        Me.Panel1.Controls.Add(Me.ToolStrip_Quickrename)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 446)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(963, 310)
        Me.Panel1.TabIndex = 61
        '
        'ToolStrip_advancedmenu
        '
        Me.ToolStrip_advancedmenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_advancedmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttonstartrename, Me.ToolStripSeparator18, Me.ToolStripButton1, Me.ToolStripSeparator19, Me.Button_opendirectorymonitor, Me.ToolStripSeparator12, Me.Button_form1stopservicemonitor, Me.button_applyfileattribues, Me.ToolStripSeparator25})
        Me.ToolStrip_advancedmenu.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip_advancedmenu.Name = "ToolStrip_advancedmenu"
        Me.ToolStrip_advancedmenu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip_advancedmenu.Size = New System.Drawing.Size(963, 25)
        Me.ToolStrip_advancedmenu.TabIndex = 64
        Me.ToolStrip_advancedmenu.Text = "ToolStrip7"
        '
        'buttonstartrename
        '
        Me.buttonstartrename.Image = CType(resources.GetObject("buttonstartrename.Image"), System.Drawing.Image)
        Me.buttonstartrename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonstartrename.Name = "buttonstartrename"
        Me.buttonstartrename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.buttonstartrename.Size = New System.Drawing.Size(144, 22)
        Me.buttonstartrename.Text = "Start Advanced Rename"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripButton1.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripButton1.Text = "Process / Test Renamer"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'Button_opendirectorymonitor
        '
        Me.Button_opendirectorymonitor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_opendirectorymonitor.Image = CType(resources.GetObject("Button_opendirectorymonitor.Image"), System.Drawing.Image)
        Me.Button_opendirectorymonitor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_opendirectorymonitor.Name = "Button_opendirectorymonitor"
        Me.Button_opendirectorymonitor.Size = New System.Drawing.Size(94, 22)
        Me.Button_opendirectorymonitor.Text = "Directory Monitor"
        Me.Button_opendirectorymonitor.ToolTipText = "Open Directory Monitor (Auto Rename with current advanced Settings)"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'Button_form1stopservicemonitor
        '
        Me.Button_form1stopservicemonitor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button_form1stopservicemonitor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_form1stopservicemonitor.ForeColor = System.Drawing.Color.OrangeRed
        Me.Button_form1stopservicemonitor.Image = CType(resources.GetObject("Button_form1stopservicemonitor.Image"), System.Drawing.Image)
        Me.Button_form1stopservicemonitor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_form1stopservicemonitor.Name = "Button_form1stopservicemonitor"
        Me.Button_form1stopservicemonitor.Size = New System.Drawing.Size(129, 22)
        Me.Button_form1stopservicemonitor.Text = "Stop Service Monitor"
        Me.Button_form1stopservicemonitor.Visible = False
        '
        'button_applyfileattribues
        '
        Me.button_applyfileattribues.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.button_applyfileattribues.Image = CType(resources.GetObject("button_applyfileattribues.Image"), System.Drawing.Image)
        Me.button_applyfileattribues.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.button_applyfileattribues.Name = "button_applyfileattribues"
        Me.button_applyfileattribues.Size = New System.Drawing.Size(253, 22)
        Me.button_applyfileattribues.Text = "Apply Attribues/Dates to source files (No Rename)"
        Me.button_applyfileattribues.ToolTipText = "Apply Attribues/Dates to source files (No Rename)"
        Me.button_applyfileattribues.Visible = False
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator25.Visible = False
        '
        'ToolStrip_Quickrename
        '
        Me.ToolStrip_Quickrename.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.button_toggletabcontrol, Me.ToolStripSeparator21, Me.ButtonUndo, Me.ToolStripSeparator24})
        Me.ToolStrip_Quickrename.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Quickrename.Name = "ToolStrip_Quickrename"
        Me.ToolStrip_Quickrename.Size = New System.Drawing.Size(963, 25)
        Me.ToolStrip_Quickrename.TabIndex = 63
        Me.ToolStrip_Quickrename.Text = "ToolStrip5"
        '
        'button_toggletabcontrol
        '
        Me.button_toggletabcontrol.Image = CType(resources.GetObject("button_toggletabcontrol.Image"), System.Drawing.Image)
        Me.button_toggletabcontrol.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.button_toggletabcontrol.Name = "button_toggletabcontrol"
        Me.button_toggletabcontrol.Size = New System.Drawing.Size(128, 22)
        Me.button_toggletabcontrol.Text = "Hide Advanced Menu"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'ButtonUndo
        '
        Me.ButtonUndo.Enabled = False
        Me.ButtonUndo.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUndo.Image = CType(resources.GetObject("ButtonUndo.Image"), System.Drawing.Image)
        Me.ButtonUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonUndo.Name = "ButtonUndo"
        Me.ButtonUndo.Size = New System.Drawing.Size(56, 22)
        Me.ButtonUndo.Text = "Undo"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 25)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Location = New System.Drawing.Point(0, 58)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(963, 252)
        Me.TabControl1.TabIndex = 62
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox_String_Rename)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(955, 226)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Filename Replacement"
        Me.TabPage1.ToolTipText = "A unique name to give each new filename."
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox_String_Rename
        '
        Me.GroupBox_String_Rename.Controls.Add(Me.CheckBox_removeallsymbols)
        Me.GroupBox_String_Rename.Controls.Add(Me.GroupBox_filenamerighttrim)
        Me.GroupBox_String_Rename.Controls.Add(Me.GroupBox_filenamelefttrim)
        Me.GroupBox_String_Rename.Controls.Add(Me.GroupBox_replaceextension)
        Me.GroupBox_String_Rename.Controls.Add(Me.CheckBox_filenameuppercase)
        Me.GroupBox_String_Rename.Controls.Add(Me.CheckBox_removeallspaces)
        Me.GroupBox_String_Rename.Controls.Add(Me.CheckBox_removeallletters)
        Me.GroupBox_String_Rename.Controls.Add(Me.CheckBox_filenamelowercase)
        Me.GroupBox_String_Rename.Controls.Add(Me.CheckBox_removeallnumbers)
        Me.GroupBox_String_Rename.Controls.Add(Me.GroupBox_replacecharacters)
        Me.GroupBox_String_Rename.Controls.Add(Me.CheckBox_replaceentirefilename)
        Me.GroupBox_String_Rename.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox_String_Rename.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_String_Rename.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox_String_Rename.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_String_Rename.Name = "GroupBox_String_Rename"
        Me.GroupBox_String_Rename.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_String_Rename.Size = New System.Drawing.Size(951, 222)
        Me.GroupBox_String_Rename.TabIndex = 63
        Me.GroupBox_String_Rename.TabStop = False
        Me.GroupBox_String_Rename.Text = "Replace Options"
        '
        'CheckBox_removeallsymbols
        '
        Me.CheckBox_removeallsymbols.AutoSize = True
        Me.CheckBox_removeallsymbols.Location = New System.Drawing.Point(310, 55)
        Me.CheckBox_removeallsymbols.Name = "CheckBox_removeallsymbols"
        Me.CheckBox_removeallsymbols.Size = New System.Drawing.Size(119, 17)
        Me.CheckBox_removeallsymbols.TabIndex = 69
        Me.CheckBox_removeallsymbols.Text = "Remove all symbols"
        Me.CheckBox_removeallsymbols.UseVisualStyleBackColor = True
        '
        'GroupBox_filenamerighttrim
        '
        Me.GroupBox_filenamerighttrim.Controls.Add(Me.NumericUpDown_trimstart2)
        Me.GroupBox_filenamerighttrim.Controls.Add(Me.Checkbox_filetrimright)
        Me.GroupBox_filenamerighttrim.Controls.Add(Me.Checkbox_filetrimright2)
        Me.GroupBox_filenamerighttrim.Controls.Add(Me.Label4)
        Me.GroupBox_filenamerighttrim.Controls.Add(Me.NumericUpDown_trimright)
        Me.GroupBox_filenamerighttrim.Controls.Add(Me.Label3)
        Me.GroupBox_filenamerighttrim.Controls.Add(Me.Label_rtrim)
        Me.GroupBox_filenamerighttrim.Location = New System.Drawing.Point(748, 114)
        Me.GroupBox_filenamerighttrim.Name = "GroupBox_filenamerighttrim"
        Me.GroupBox_filenamerighttrim.Size = New System.Drawing.Size(223, 106)
        Me.GroupBox_filenamerighttrim.TabIndex = 68
        Me.GroupBox_filenamerighttrim.TabStop = False
        Me.GroupBox_filenamerighttrim.Text = "Filename Right Trim"
        '
        'NumericUpDown_trimstart2
        '
        Me.NumericUpDown_trimstart2.Location = New System.Drawing.Point(84, 62)
        Me.NumericUpDown_trimstart2.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_trimstart2.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.NumericUpDown_trimstart2.Name = "NumericUpDown_trimstart2"
        Me.NumericUpDown_trimstart2.Size = New System.Drawing.Size(32, 19)
        Me.NumericUpDown_trimstart2.TabIndex = 70
        '
        'Checkbox_filetrimright
        '
        Me.Checkbox_filetrimright.AutoSize = True
        Me.Checkbox_filetrimright.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Checkbox_filetrimright.Location = New System.Drawing.Point(6, 18)
        Me.Checkbox_filetrimright.Name = "Checkbox_filetrimright"
        Me.Checkbox_filetrimright.Size = New System.Drawing.Size(66, 17)
        Me.Checkbox_filetrimright.TabIndex = 4
        Me.Checkbox_filetrimright.Text = "Replace"
        Me.Checkbox_filetrimright.UseVisualStyleBackColor = True
        '
        'Checkbox_filetrimright2
        '
        Me.Checkbox_filetrimright2.AutoSize = True
        Me.Checkbox_filetrimright2.Location = New System.Drawing.Point(78, 18)
        Me.Checkbox_filetrimright2.Name = "Checkbox_filetrimright2"
        Me.Checkbox_filetrimright2.Size = New System.Drawing.Size(51, 17)
        Me.Checkbox_filetrimright2.TabIndex = 7
        Me.Checkbox_filetrimright2.Text = "Keep"
        Me.InitializeRenameOptionTabs()
        Me.InitializeLogTreeAndSourceList()
        Me.InitializeFileListsAndForm()
    End Sub
End Class
