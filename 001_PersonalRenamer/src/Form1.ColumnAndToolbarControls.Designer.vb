Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents buttonflipimageccw As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttonflipimagecw As System.Windows.Forms.ToolStripButton
    Friend WithEvents filenameheader As System.Windows.Forms.ColumnHeader
    Friend WithEvents filedateheader As System.Windows.Forms.ColumnHeader
    Friend WithEvents fileSizeheader As System.Windows.Forms.ColumnHeader
    Friend WithEvents Filenameheader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents filereadonlyheader As System.Windows.Forms.ColumnHeader
    Friend WithEvents filehiddenheader As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttonviewdetailoptions1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiddenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buttonviewdetailoptions2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SizeToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadonlyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiddenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents filesizeheader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents filedateheader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents filereadonlyheader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents filehiddenheader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttonexploredestinationdir2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttonexploresourcedir As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox_fileattributehidedeleteme As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_fileattributereadonlydeleteme As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_applyattributes As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_applyfileattributes As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_fileattributes As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_fileattributehide As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_fileattributereadonly As System.Windows.Forms.CheckBox
    Friend WithEvents ImageListfiles2 As System.Windows.Forms.ImageList
    Friend WithEvents button_sourcedirup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents button_destinationdirup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Quickrename As System.Windows.Forms.ToolStrip
    Friend WithEvents button_toggletabcontrol As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuickRenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RenameOptionsMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelCancel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents buttonexploretreenode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buttonlistview2testrenamer As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttonrefreshsourcefiles As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buttonclearlog As System.Windows.Forms.ToolStripButton

End Class
