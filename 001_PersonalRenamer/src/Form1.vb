' Declares the controls and two public flags of a Windows Forms window, one piece of a partial
' class. Each control field is Friend WithEvents, so in Visual Basic a handler in the class with a
' Handles clause naming the field is attached when a control is assigned to it and detached when
' the field is reassigned; until then the field is Nothing. Being Public, the two Boolean flags
' can be read and set from outside the form as well as inside it.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    'WARNING------ NO NOT CHANGE ANY OF THIS WITHOUT RENEMBERING AND LOOKING UP ALL OF THE FUNCTIONS IN THE OTHER FILES THAT REFERENCE THEM.
    Private components As System.ComponentModel.IContainer


    Friend WithEvents SendToSeparateLogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True, so its
    ''' handlers can touch these controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip_listbox1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectSourceDirectoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExploreSourceDirectoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite its name this field is typed as a separator, not a menu item, so it has no Checked
    ''' state or DropDownItems.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RefresFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveSelectedItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The Color property only holds a user choice when ShowDialog returned DialogResult.OK; on
    ''' Cancel it keeps its previous value.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' Like Timer1, this timer ticks on the UI thread, so any handler runs between other UI events
    ''' rather than alongside them.
    ''' </summary>
    Friend WithEvents Timerblink As System.Windows.Forms.Timer
    ''' <summary>
    ''' ListBox items are stored as Object and shown through ToString, so strings added here appear
    ''' as written.
    ''' </summary>
    Friend WithEvents ListBox_log As System.Windows.Forms.ListBox
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents Button_browselogfile As System.Windows.Forms.ToolStripButton
    Friend WithEvents Textbox_logfilename As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ImageListfiles1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Setting Value outside the Minimum to Maximum range throws ArgumentOutOfRangeException, so
    ''' any step count must be clamped or the Maximum raised first.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents Buttonremoveitemsfromlistview1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents Listview1status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip3 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' A ToolStripComboBox's Text can differ from its SelectedItem when typed into, so code reading
    ''' a directory from it must choose which one it uses.
    ''' </summary>
    Friend WithEvents ComboBox_Source_Dir As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ComboBox_SourceDir_Wildcard As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents Buttonremoveitemsfromlistview2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Friend WithEvents Listview2status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip4 As System.Windows.Forms.MenuStrip
    Friend WithEvents ComboBox_Destination_dir As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents buttonopentreeview As System.Windows.Forms.ToolStripButton
    Friend WithEvents comboboxlistviewtype As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents combobox_fileimagesize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Labelviewtype1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LabelImagesize1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buttoncopyormove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator

    Friend WithEvents SelectedFilesSystemOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProgramLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick for its main face and DropDownItemClicked for its
    ''' list, not a plain Click for either, so handlers must name the right event.
    ''' </summary>
    Friend WithEvents SplitButton_consletters1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents UcaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LcaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Despite the SplitButton name this is a plain ToolStripButton, so it has no drop-down and
    ''' handlers use Click, not ButtonClick.
    ''' </summary>
    Friend WithEvents SplitButton_consnumbers1 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The text box holds a String, so any numeric padding must be parsed from Text and an empty or
    ''' non-numeric entry handled.
    ''' </summary>
    Friend WithEvents textboxquickrenamepadding As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents button_quickreplacefilename As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_QUICKRENAME As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip4 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label_quickrenamesample As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Though named as a button, this is a status label, so it raises Click but shows no pressed
    ''' state and takes no keyboard focus.
    ''' </summary>
    Friend WithEvents Button_showquickrenameoptions As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' As a split button, clicking the face and choosing one of its menu items raise separate
    ''' events.
    ''' </summary>
    Friend WithEvents buttonquickrenameCustomstring As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AfterExistingFilenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeforeFilenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textboxquickrename As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' Same split-button event rule as buttonquickrenameCustomstring: ButtonClick for the face,
    ''' DropDownItemClicked for the list.
    ''' </summary>
    Friend WithEvents buttonquickrename As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AllFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip5 As System.Windows.Forms.StatusStrip
    Friend WithEvents NillSpacer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Buttonquickrenamelcase As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Buttonquickrenameucase As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_filerenamemode As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button_Folderrenamemode As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_form1stopservicemonitor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuStripUNDO As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' ButtonUndo and MenuUndo are separate items, so each needs its own Handles entry or a shared
    ''' handler listing both.
    ''' </summary>
    Friend WithEvents ButtonUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator

#Region "Global Variables"
    ''' <summary>
    ''' Starts as True, so the preview fills from the start; loading a settings file turns it off
    ''' while the file is read.
    ''' </summary>
    Public autopopulatelistbox2 As Boolean = True                               'This is a global variable that is used to automatically populate the listbox2 with preview files
    ''' <summary>
    ''' With no initializer this starts False, which under the rule beside it selects the listview2
    ''' source files until a quick rename on listview1 sets it True.
    ''' </summary>
    Public usefilesinlistview1 As Boolean 'This is set to true or false when using the quickrename of one of the listviews. If it Is true then the quickrename applies To the files In listview1 that are selected. If false then the quickrename applies to the source files listed in listview2.


#End Region

End Class
