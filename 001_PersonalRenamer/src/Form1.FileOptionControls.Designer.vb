Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox_filemodifieddate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_filecreateddate As System.Windows.Forms.CheckBox
    Friend WithEvents filecreatedheader As System.Windows.Forms.ColumnHeader
    Friend WithEvents filecreatedheader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ModifiedDateToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifiedDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DirectoryMonitorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericUpDown_trimstart As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_trimstart2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents button_applyfileattribues As System.Windows.Forms.ToolStripButton
    Friend WithEvents filenamestringorder As System.Windows.Forms.ListView
    Friend WithEvents Filename As ColumnHeader
    Friend WithEvents Number As ColumnHeader
    Friend WithEvents Customcharacters As ColumnHeader
    Friend WithEvents CheckBox_fileattributesystem As System.Windows.Forms.CheckBox
    Friend WithEvents filesystemheader As System.Windows.Forms.ColumnHeader
    Friend WithEvents filesystemheader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button_applyattributestosrcfiles As System.Windows.Forms.Button
    Friend WithEvents ClearLogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox_treeviewinfo As System.Windows.Forms.TextBox
    Friend WithEvents Panel_bottomtreeview As System.Windows.Forms.Panel
    Friend WithEvents DeleteThisFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteSelectedFilesFromMyComputerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedSourceFileOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeSelectedSourceFilesToUppercaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeSelectedSourceFilesToLowercaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApplyAttributeSettingsToSourceFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedFilesReadOnlyONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedFilesReadOnlyOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedFilesHiddenONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedFilesHiddenOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedFilesSystemONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
