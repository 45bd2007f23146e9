<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.NumericUpDown_directoryhistorylines = New System.Windows.Forms.NumericUpDown
        Me.Label_directoryhistorylines = New System.Windows.Forms.Label
        Me.GroupBox_Notify = New System.Windows.Forms.GroupBox
        Me.CheckBox_log_attributechanges = New System.Windows.Forms.CheckBox
        Me.CheckBox_log_filerenamerrors = New System.Windows.Forms.CheckBox
        Me.CheckBox_log_Dragdrop = New System.Windows.Forms.CheckBox
        Me.CheckBox_log_renames = New System.Windows.Forms.CheckBox
        Me.GroupBox_folderoptions = New System.Windows.Forms.GroupBox
        Me.Button_clearhistory = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox_savesettings = New System.Windows.Forms.GroupBox
        Me.CheckBox_loadsettingsfileatstartup = New System.Windows.Forms.CheckBox
        Me.CheckBox_loadsettingsatstartup = New System.Windows.Forms.CheckBox
        Me.CheckBox_savesettinstofileatshutdown = New System.Windows.Forms.CheckBox
        Me.TextBox_loadsettingsfileatstartup = New System.Windows.Forms.TextBox
        Me.Button_browsesettingsfileatstartup = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox_listviewoptions = New System.Windows.Forms.GroupBox
        Me.CheckBox_showgridlines = New System.Windows.Forms.CheckBox
        Me.Button_resetfilenamefont = New System.Windows.Forms.Button
        Me.Button_fonts = New System.Windows.Forms.Button
        Me.GroupBox_colors = New System.Windows.Forms.GroupBox
        Me.ButtonRestoredefaultcolors = New System.Windows.Forms.Button
        Me.Button_colorpreview = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button_restorecurrentcolor = New System.Windows.Forms.Button
        Me.ButtonEditColor = New System.Windows.Forms.Button
        Me.GroupBox_opacity = New System.Windows.Forms.GroupBox
        Me.Label_Opacity = New System.Windows.Forms.Label
        Me.HScrollBar_Form1Opacity = New System.Windows.Forms.HScrollBar
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button_restorefactorysettings = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox_showsystemitems = New System.Windows.Forms.CheckBox
        Me.CheckBox_showhiddenitems = New System.Windows.Forms.CheckBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        CType(Me.NumericUpDown_directoryhistorylines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Notify.SuspendLayout()
        Me.GroupBox_folderoptions.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox_savesettings.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox_listviewoptions.SuspendLayout()
        Me.GroupBox_colors.SuspendLayout()
        Me.GroupBox_opacity.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown_directoryhistorylines
        '
        Me.NumericUpDown_directoryhistorylines.Location = New System.Drawing.Point(20, 27)
        Me.NumericUpDown_directoryhistorylines.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.NumericUpDown_directoryhistorylines.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown_directoryhistorylines.Name = "NumericUpDown_directoryhistorylines"
        Me.NumericUpDown_directoryhistorylines.Size = New System.Drawing.Size(53, 22)
        Me.NumericUpDown_directoryhistorylines.TabIndex = 0
        Me.NumericUpDown_directoryhistorylines.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label_directoryhistorylines
        '
        Me.Label_directoryhistorylines.AutoSize = True
        Me.Label_directoryhistorylines.Location = New System.Drawing.Point(79, 30)
        Me.Label_directoryhistorylines.Name = "Label_directoryhistorylines"
        Me.Label_directoryhistorylines.Size = New System.Drawing.Size(241, 17)
        Me.Label_directoryhistorylines.TabIndex = 1
        Me.Label_directoryhistorylines.Text = "Number of recent directory's to save."
        '
        'GroupBox_Notify
        '
        Me.GroupBox_Notify.Controls.Add(Me.CheckBox_log_attributechanges)
        Me.GroupBox_Notify.Controls.Add(Me.CheckBox_log_filerenamerrors)
        Me.GroupBox_Notify.Controls.Add(Me.CheckBox_log_Dragdrop)
        Me.GroupBox_Notify.Controls.Add(Me.CheckBox_log_renames)
        Me.GroupBox_Notify.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox_Notify.Location = New System.Drawing.Point(3, 284)
        Me.GroupBox_Notify.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_Notify.Name = "GroupBox_Notify"
        Me.GroupBox_Notify.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_Notify.Size = New System.Drawing.Size(431, 159)
        Me.GroupBox_Notify.TabIndex = 6
        Me.GroupBox_Notify.TabStop = False
        Me.GroupBox_Notify.Text = "Log options"
        '
        'CheckBox_log_attributechanges
        '
        Me.CheckBox_log_attributechanges.AutoSize = True
        Me.CheckBox_log_attributechanges.Location = New System.Drawing.Point(20, 114)
        Me.CheckBox_log_attributechanges.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_log_attributechanges.Name = "CheckBox_log_attributechanges"
        Me.CheckBox_log_attributechanges.Size = New System.Drawing.Size(169, 21)
        Me.CheckBox_log_attributechanges.TabIndex = 4
        Me.CheckBox_log_attributechanges.Text = "Log Attribute changes"
        Me.CheckBox_log_attributechanges.UseVisualStyleBackColor = True
        '
        'CheckBox_log_filerenamerrors
        '
        Me.CheckBox_log_filerenamerrors.AutoSize = True
        Me.CheckBox_log_filerenamerrors.Location = New System.Drawing.Point(20, 59)
        Me.CheckBox_log_filerenamerrors.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_log_filerenamerrors.Name = "CheckBox_log_filerenamerrors"
        Me.CheckBox_log_filerenamerrors.Size = New System.Drawing.Size(180, 21)
        Me.CheckBox_log_filerenamerrors.TabIndex = 3
        Me.CheckBox_log_filerenamerrors.Text = "Log File Rename Errors"
        Me.CheckBox_log_filerenamerrors.UseVisualStyleBackColor = True
        '
        'CheckBox_log_Dragdrop
        '
        Me.CheckBox_log_Dragdrop.AutoSize = True
        Me.CheckBox_log_Dragdrop.Location = New System.Drawing.Point(20, 87)
        Me.CheckBox_log_Dragdrop.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_log_Dragdrop.Name = "CheckBox_log_Dragdrop"
        Me.CheckBox_log_Dragdrop.Size = New System.Drawing.Size(124, 21)
        Me.CheckBox_log_Dragdrop.TabIndex = 2
        Me.CheckBox_log_Dragdrop.Text = "Log Drag/Drop"
        Me.CheckBox_log_Dragdrop.UseVisualStyleBackColor = True
        '
        'CheckBox_log_renames
        '
        Me.CheckBox_log_renames.AutoSize = True
        Me.CheckBox_log_renames.Location = New System.Drawing.Point(20, 31)
        Me.CheckBox_log_renames.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_log_renames.Name = "CheckBox_log_renames"
        Me.CheckBox_log_renames.Size = New System.Drawing.Size(152, 21)
        Me.CheckBox_log_renames.TabIndex = 1
        Me.CheckBox_log_renames.Text = "Log Renamed Files"
        Me.CheckBox_log_renames.UseVisualStyleBackColor = True
        '
        'GroupBox_folderoptions
        '
        Me.GroupBox_folderoptions.Controls.Add(Me.Button_clearhistory)
        Me.GroupBox_folderoptions.Controls.Add(Me.NumericUpDown_directoryhistorylines)
        Me.GroupBox_folderoptions.Controls.Add(Me.Label_directoryhistorylines)
        Me.GroupBox_folderoptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_folderoptions.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox_folderoptions.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_folderoptions.Name = "GroupBox_folderoptions"
        Me.GroupBox_folderoptions.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_folderoptions.Size = New System.Drawing.Size(431, 103)
        Me.GroupBox_folderoptions.TabIndex = 5
        Me.GroupBox_folderoptions.TabStop = False
        Me.GroupBox_folderoptions.Text = "History Folder Options"
        '
        'Button_clearhistory
        '
        Me.Button_clearhistory.Location = New System.Drawing.Point(20, 64)
        Me.Button_clearhistory.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_clearhistory.Name = "Button_clearhistory"
        Me.Button_clearhistory.Size = New System.Drawing.Size(300, 25)
        Me.Button_clearhistory.TabIndex = 2
        Me.Button_clearhistory.Text = "Clear folder history"
        Me.Button_clearhistory.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(445, 474)
        Me.TabControl1.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox_savesettings)
        Me.TabPage1.Controls.Add(Me.GroupBox_folderoptions)
        Me.TabPage1.Controls.Add(Me.GroupBox_Notify)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Size = New System.Drawing.Size(437, 445)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox_savesettings
        '
        Me.GroupBox_savesettings.Controls.Add(Me.CheckBox_loadsettingsfileatstartup)
        Me.GroupBox_savesettings.Controls.Add(Me.CheckBox_loadsettingsatstartup)
        Me.GroupBox_savesettings.Controls.Add(Me.CheckBox_savesettinstofileatshutdown)
        Me.GroupBox_savesettings.Controls.Add(Me.TextBox_loadsettingsfileatstartup)
        Me.GroupBox_savesettings.Controls.Add(Me.Button_browsesettingsfileatstartup)
        Me.GroupBox_savesettings.Location = New System.Drawing.Point(3, 112)
        Me.GroupBox_savesettings.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox_savesettings.Name = "GroupBox_savesettings"
        Me.GroupBox_savesettings.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox_savesettings.Size = New System.Drawing.Size(429, 138)
        Me.GroupBox_savesettings.TabIndex = 12
        Me.GroupBox_savesettings.TabStop = False
        Me.GroupBox_savesettings.Text = "Save Rename Settings"
        '
        'CheckBox_loadsettingsfileatstartup
        '
        Me.CheckBox_loadsettingsfileatstartup.AutoSize = True
        Me.CheckBox_loadsettingsfileatstartup.Location = New System.Drawing.Point(7, 53)
        Me.CheckBox_loadsettingsfileatstartup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_loadsettingsfileatstartup.Name = "CheckBox_loadsettingsfileatstartup"
        Me.CheckBox_loadsettingsfileatstartup.Size = New System.Drawing.Size(227, 21)
        Me.CheckBox_loadsettingsfileatstartup.TabIndex = 8
        Me.CheckBox_loadsettingsfileatstartup.Text = "Load this settings file at startup"
        Me.CheckBox_loadsettingsfileatstartup.UseVisualStyleBackColor = True
        '
        'CheckBox_loadsettingsatstartup
        '
        Me.CheckBox_loadsettingsatstartup.AutoSize = True
        Me.CheckBox_loadsettingsatstartup.Location = New System.Drawing.Point(7, 27)
        Me.CheckBox_loadsettingsatstartup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_loadsettingsatstartup.Name = "CheckBox_loadsettingsatstartup"
        Me.CheckBox_loadsettingsatstartup.Size = New System.Drawing.Size(288, 21)
        Me.CheckBox_loadsettingsatstartup.TabIndex = 7
        Me.CheckBox_loadsettingsatstartup.Text = "Remember settings and reload at startup"
        Me.CheckBox_loadsettingsatstartup.UseVisualStyleBackColor = True
        Me.CheckBox_loadsettingsatstartup.Visible = False
        '
        'CheckBox_savesettinstofileatshutdown
        '
        Me.CheckBox_savesettinstofileatshutdown.AutoSize = True
        Me.CheckBox_savesettinstofileatshutdown.Location = New System.Drawing.Point(20, 103)
        Me.CheckBox_savesettinstofileatshutdown.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_savesettinstofileatshutdown.Name = "CheckBox_savesettinstofileatshutdown"
        Me.CheckBox_savesettinstofileatshutdown.Size = New System.Drawing.Size(263, 21)
        Me.CheckBox_savesettinstofileatshutdown.TabIndex = 11
        Me.CheckBox_savesettinstofileatshutdown.Text = "Save settings to this file on shutdown"
        Me.CheckBox_savesettinstofileatshutdown.UseVisualStyleBackColor = True
        '
        'TextBox_loadsettingsfileatstartup
        '
        Me.TextBox_loadsettingsfileatstartup.Location = New System.Drawing.Point(3, 75)
        Me.TextBox_loadsettingsfileatstartup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox_loadsettingsfileatstartup.Name = "TextBox_loadsettingsfileatstartup"
        Me.TextBox_loadsettingsfileatstartup.Size = New System.Drawing.Size(300, 22)
        Me.TextBox_loadsettingsfileatstartup.TabIndex = 9
        '
        'Button_browsesettingsfileatstartup
        '
        Me.Button_browsesettingsfileatstartup.Location = New System.Drawing.Point(309, 71)
        Me.Button_browsesettingsfileatstartup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_browsesettingsfileatstartup.Name = "Button_browsesettingsfileatstartup"
        Me.Button_browsesettingsfileatstartup.Size = New System.Drawing.Size(109, 26)
        Me.Button_browsesettingsfileatstartup.TabIndex = 10
        Me.Button_browsesettingsfileatstartup.Text = "Browse..."
        Me.Button_browsesettingsfileatstartup.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox_listviewoptions)
        Me.TabPage2.Controls.Add(Me.GroupBox_colors)
        Me.TabPage2.Controls.Add(Me.GroupBox_opacity)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Size = New System.Drawing.Size(437, 445)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Display"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox_listviewoptions
        '
        Me.GroupBox_listviewoptions.Controls.Add(Me.CheckBox_showgridlines)
        Me.GroupBox_listviewoptions.Controls.Add(Me.Button_resetfilenamefont)
        Me.GroupBox_listviewoptions.Controls.Add(Me.Button_fonts)
        Me.GroupBox_listviewoptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_listviewoptions.Location = New System.Drawing.Point(3, 241)
        Me.GroupBox_listviewoptions.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_listviewoptions.Name = "GroupBox_listviewoptions"
        Me.GroupBox_listviewoptions.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_listviewoptions.Size = New System.Drawing.Size(431, 122)
        Me.GroupBox_listviewoptions.TabIndex = 12
        Me.GroupBox_listviewoptions.TabStop = False
        Me.GroupBox_listviewoptions.Text = "File list settings"
        '
        'CheckBox_showgridlines
        '
        Me.CheckBox_showgridlines.AutoSize = True
        Me.CheckBox_showgridlines.Location = New System.Drawing.Point(16, 52)
        Me.CheckBox_showgridlines.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox_showgridlines.Name = "CheckBox_showgridlines"
        Me.CheckBox_showgridlines.Size = New System.Drawing.Size(242, 21)
        Me.CheckBox_showgridlines.TabIndex = 9
        Me.CheckBox_showgridlines.Text = "Show gridlines when in detail view"
        Me.CheckBox_showgridlines.UseVisualStyleBackColor = True
        '
        'Button_resetfilenamefont
        '
        Me.Button_resetfilenamefont.Location = New System.Drawing.Point(212, 21)
        Me.Button_resetfilenamefont.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_resetfilenamefont.Name = "Button_resetfilenamefont"
        Me.Button_resetfilenamefont.Size = New System.Drawing.Size(188, 25)
        Me.Button_resetfilenamefont.TabIndex = 8
        Me.Button_resetfilenamefont.Text = "Restore Default Font"
        Me.Button_resetfilenamefont.UseVisualStyleBackColor = True
        '
        'Button_fonts
        '
        Me.Button_fonts.Location = New System.Drawing.Point(16, 21)
        Me.Button_fonts.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_fonts.Name = "Button_fonts"
        Me.Button_fonts.Size = New System.Drawing.Size(189, 25)
        Me.Button_fonts.TabIndex = 7
        Me.Button_fonts.Text = "Choose Font"
        Me.Button_fonts.UseVisualStyleBackColor = True
        '
        'GroupBox_colors
        '
        Me.GroupBox_colors.Controls.Add(Me.ButtonRestoredefaultcolors)
        Me.GroupBox_colors.Controls.Add(Me.Button_colorpreview)
        Me.GroupBox_colors.Controls.Add(Me.ListBox1)
        Me.GroupBox_colors.Controls.Add(Me.Button_restorecurrentcolor)
        Me.GroupBox_colors.Controls.Add(Me.ButtonEditColor)
        Me.GroupBox_colors.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_colors.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox_colors.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_colors.Name = "GroupBox_colors"
        Me.GroupBox_colors.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_colors.Size = New System.Drawing.Size(431, 239)
        Me.GroupBox_colors.TabIndex = 11
        Me.GroupBox_colors.TabStop = False
        Me.GroupBox_colors.Text = "Colors"
        '
        'ButtonRestoredefaultcolors
        '
        Me.ButtonRestoredefaultcolors.Location = New System.Drawing.Point(212, 186)
        Me.ButtonRestoredefaultcolors.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ButtonRestoredefaultcolors.Name = "ButtonRestoredefaultcolors"
        Me.ButtonRestoredefaultcolors.Size = New System.Drawing.Size(201, 31)
        Me.ButtonRestoredefaultcolors.TabIndex = 3
        Me.ButtonRestoredefaultcolors.Text = "Restore all default colors"
        Me.ButtonRestoredefaultcolors.UseVisualStyleBackColor = True
        '
        'Button_colorpreview
        '
        Me.Button_colorpreview.Enabled = False
        Me.Button_colorpreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_colorpreview.ForeColor = System.Drawing.Color.White
        Me.Button_colorpreview.Location = New System.Drawing.Point(212, 21)
        Me.Button_colorpreview.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_colorpreview.Name = "Button_colorpreview"
        Me.Button_colorpreview.Size = New System.Drawing.Size(201, 33)
        Me.Button_colorpreview.TabIndex = 6
        Me.Button_colorpreview.TabStop = False
        Me.Button_colorpreview.Text = "CURRENT COLOR"
        Me.Button_colorpreview.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Items.AddRange(New Object() {"Source File TEXT color", "Destination File TEXT color", "Errors Color"})
        Me.ListBox1.Location = New System.Drawing.Point(5, 21)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(200, 196)
        Me.ListBox1.TabIndex = 0
        '
        'Button_restorecurrentcolor
        '
        Me.Button_restorecurrentcolor.Enabled = False
        Me.Button_restorecurrentcolor.Location = New System.Drawing.Point(212, 94)
        Me.Button_restorecurrentcolor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_restorecurrentcolor.Name = "Button_restorecurrentcolor"
        Me.Button_restorecurrentcolor.Size = New System.Drawing.Size(201, 28)
        Me.Button_restorecurrentcolor.TabIndex = 2
        Me.Button_restorecurrentcolor.Text = "Use default color"
        Me.Button_restorecurrentcolor.UseVisualStyleBackColor = True
        '
        'ButtonEditColor
        '
        Me.ButtonEditColor.Enabled = False
        Me.ButtonEditColor.Location = New System.Drawing.Point(212, 60)
        Me.ButtonEditColor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ButtonEditColor.Name = "ButtonEditColor"
        Me.ButtonEditColor.Size = New System.Drawing.Size(201, 28)
        Me.ButtonEditColor.TabIndex = 1
        Me.ButtonEditColor.Text = "Change color"
        Me.ButtonEditColor.UseVisualStyleBackColor = True
        '
        'GroupBox_opacity
        '
        Me.GroupBox_opacity.Controls.Add(Me.Label_Opacity)
        Me.GroupBox_opacity.Controls.Add(Me.HScrollBar_Form1Opacity)
        Me.GroupBox_opacity.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox_opacity.Location = New System.Drawing.Point(3, 372)
        Me.GroupBox_opacity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_opacity.Name = "GroupBox_opacity"
        Me.GroupBox_opacity.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox_opacity.Size = New System.Drawing.Size(431, 71)
        Me.GroupBox_opacity.TabIndex = 10
        Me.GroupBox_opacity.TabStop = False
        Me.GroupBox_opacity.Text = "Transparency (30% minimum)"
        '
        'Label_Opacity
        '
        Me.Label_Opacity.AutoSize = True
        Me.Label_Opacity.Location = New System.Drawing.Point(369, 34)
        Me.Label_Opacity.Name = "Label_Opacity"
        Me.Label_Opacity.Size = New System.Drawing.Size(33, 17)
        Me.Label_Opacity.TabIndex = 5
        Me.Label_Opacity.Text = "-----"
        '
        'HScrollBar_Form1Opacity
        '
        Me.HScrollBar_Form1Opacity.LargeChange = 1
        Me.HScrollBar_Form1Opacity.Location = New System.Drawing.Point(16, 31)
        Me.HScrollBar_Form1Opacity.Minimum = 30
        Me.HScrollBar_Form1Opacity.Name = "HScrollBar_Form1Opacity"
        Me.HScrollBar_Form1Opacity.Size = New System.Drawing.Size(335, 20)
        Me.HScrollBar_Form1Opacity.TabIndex = 4
        Me.HScrollBar_Form1Opacity.Value = 100
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button_restorefactorysettings)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(437, 445)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Advanced"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button_restorefactorysettings
        '
        Me.Button_restorefactorysettings.Location = New System.Drawing.Point(8, 409)
        Me.Button_restorefactorysettings.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_restorefactorysettings.Name = "Button_restorefactorysettings"
        Me.Button_restorefactorysettings.Size = New System.Drawing.Size(421, 30)
        Me.Button_restorefactorysettings.TabIndex = 9
        Me.Button_restorefactorysettings.Text = "**Restore all original settings**"
        Me.Button_restorefactorysettings.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox_showsystemitems)
        Me.GroupBox1.Controls.Add(Me.CheckBox_showhiddenitems)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(421, 92)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Show/Hide files"
        '
        'CheckBox_showsystemitems
        '
        Me.CheckBox_showsystemitems.AutoSize = True
        Me.CheckBox_showsystemitems.Location = New System.Drawing.Point(5, 48)
        Me.CheckBox_showsystemitems.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_showsystemitems.Name = "CheckBox_showsystemitems"
        Me.CheckBox_showsystemitems.Size = New System.Drawing.Size(143, 21)
        Me.CheckBox_showsystemitems.TabIndex = 1
        Me.CheckBox_showsystemitems.Text = "Show System files"
        Me.CheckBox_showsystemitems.UseVisualStyleBackColor = True
        '
        'CheckBox_showhiddenitems
        '
        Me.CheckBox_showhiddenitems.AutoSize = True
        Me.CheckBox_showhiddenitems.Location = New System.Drawing.Point(5, 21)
        Me.CheckBox_showhiddenitems.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox_showhiddenitems.Name = "CheckBox_showhiddenitems"
        Me.CheckBox_showhiddenitems.Size = New System.Drawing.Size(142, 21)
        Me.CheckBox_showhiddenitems.TabIndex = 0
        Me.CheckBox_showhiddenitems.Text = "Show Hidden files"
        Me.CheckBox_showhiddenitems.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 474)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Renamer Settings"
        CType(Me.NumericUpDown_directoryhistorylines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Notify.ResumeLayout(False)
        Me.GroupBox_Notify.PerformLayout()
        Me.GroupBox_folderoptions.ResumeLayout(False)
        Me.GroupBox_folderoptions.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox_savesettings.ResumeLayout(False)
        Me.GroupBox_savesettings.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox_listviewoptions.ResumeLayout(False)
        Me.GroupBox_listviewoptions.PerformLayout()
        Me.GroupBox_colors.ResumeLayout(False)
        Me.GroupBox_opacity.ResumeLayout(False)
        Me.GroupBox_opacity.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NumericUpDown_directoryhistorylines As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_directoryhistorylines As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Notify As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_folderoptions As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_log_Dragdrop As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_log_renames As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_log_filerenamerrors As System.Windows.Forms.CheckBox
    Friend WithEvents Button_clearhistory As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox_listviewoptions As System.Windows.Forms.GroupBox
    Friend WithEvents Button_resetfilenamefont As System.Windows.Forms.Button
    Friend WithEvents Button_fonts As System.Windows.Forms.Button
    Friend WithEvents GroupBox_colors As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonRestoredefaultcolors As System.Windows.Forms.Button
    Friend WithEvents Button_colorpreview As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button_restorecurrentcolor As System.Windows.Forms.Button
    Friend WithEvents ButtonEditColor As System.Windows.Forms.Button
    Friend WithEvents GroupBox_opacity As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Opacity As System.Windows.Forms.Label
    Friend WithEvents HScrollBar_Form1Opacity As System.Windows.Forms.HScrollBar
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_showsystemitems As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_showhiddenitems As System.Windows.Forms.CheckBox
    Friend WithEvents Button_restorefactorysettings As System.Windows.Forms.Button
    Friend WithEvents CheckBox_log_attributechanges As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_showgridlines As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_loadsettingsatstartup As System.Windows.Forms.CheckBox
    Friend WithEvents Button_browsesettingsfileatstartup As System.Windows.Forms.Button
    Friend WithEvents TextBox_loadsettingsfileatstartup As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_loadsettingsfileatstartup As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_savesettings As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_savesettinstofileatshutdown As System.Windows.Forms.CheckBox
End Class
