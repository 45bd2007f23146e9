<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_quickrename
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_quickrename))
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
        Me.buttonquickrenameCustomstring = New System.Windows.Forms.ToolStripSplitButton
        Me.AfterExistingFilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeforeFilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.textboxquickrename = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip
        Me.Label_quickrenamesample = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.buttonquickrename = New System.Windows.Forms.ToolStripSplitButton
        Me.AllFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectedFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip8.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip8
        '
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.button_quickreplacefilename, Me.ToolStripSeparator22, Me.SplitButton_consnumbers1, Me.ToolStripSeparator36, Me.textboxquickrenamepadding, Me.ToolStripSeparator35, Me.SplitButton_consletters1, Me.ToolStripSeparator20, Me.buttonquickrenameCustomstring, Me.textboxquickrename})
        Me.ToolStrip8.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(501, 25)
        Me.ToolStrip8.TabIndex = 9
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'button_quickreplacefilename
        '
        Me.button_quickreplacefilename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.button_quickreplacefilename.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button_quickreplacefilename.Image = CType(resources.GetObject("button_quickreplacefilename.Image"), System.Drawing.Image)
        Me.button_quickreplacefilename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.button_quickreplacefilename.Name = "button_quickreplacefilename"
        Me.button_quickreplacefilename.Size = New System.Drawing.Size(64, 22)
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
        Me.SplitButton_consnumbers1.Size = New System.Drawing.Size(52, 22)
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
        Me.textboxquickrenamepadding.Size = New System.Drawing.Size(32, 25)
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
        Me.SplitButton_consletters1.Size = New System.Drawing.Size(51, 22)
        Me.SplitButton_consletters1.Text = "ABC"
        Me.SplitButton_consletters1.ToolTipText = "Use consecutive letters"
        '
        'UcaseToolStripMenuItem
        '
        Me.UcaseToolStripMenuItem.Checked = True
        Me.UcaseToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UcaseToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.UcaseToolStripMenuItem.Name = "UcaseToolStripMenuItem"
        Me.UcaseToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.UcaseToolStripMenuItem.Text = "Ucase A"
        Me.UcaseToolStripMenuItem.ToolTipText = "Uppercase consecutive letters"
        '
        'LcaseToolStripMenuItem
        '
        Me.LcaseToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LcaseToolStripMenuItem.Name = "LcaseToolStripMenuItem"
        Me.LcaseToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.LcaseToolStripMenuItem.Text = "Lcase a"
        Me.LcaseToolStripMenuItem.ToolTipText = "Lowercase consecutive letters"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'buttonquickrenameCustomstring
        '
        Me.buttonquickrenameCustomstring.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttonquickrenameCustomstring.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AfterExistingFilenameToolStripMenuItem, Me.BeforeFilenameToolStripMenuItem})
        Me.buttonquickrenameCustomstring.Image = CType(resources.GetObject("buttonquickrenameCustomstring.Image"), System.Drawing.Image)
        Me.buttonquickrenameCustomstring.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonquickrenameCustomstring.Name = "buttonquickrenameCustomstring"
        Me.buttonquickrenameCustomstring.Size = New System.Drawing.Size(118, 22)
        Me.buttonquickrenameCustomstring.Text = "Custom Name"
        Me.buttonquickrenameCustomstring.ToolTipText = "Use this to Set the custom name, and also to put the new custom name before or a" & _
            "fter the existing filename."
        '
        'AfterExistingFilenameToolStripMenuItem
        '
        Me.AfterExistingFilenameToolStripMenuItem.Checked = True
        Me.AfterExistingFilenameToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AfterExistingFilenameToolStripMenuItem.Name = "AfterExistingFilenameToolStripMenuItem"
        Me.AfterExistingFilenameToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.AfterExistingFilenameToolStripMenuItem.Text = "After Existing Filename"
        '
        'BeforeFilenameToolStripMenuItem
        '
        Me.BeforeFilenameToolStripMenuItem.Name = "BeforeFilenameToolStripMenuItem"
        Me.BeforeFilenameToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.BeforeFilenameToolStripMenuItem.Text = "Before Existing Filename"
        '
        'textboxquickrename
        '
        Me.textboxquickrename.Name = "textboxquickrename"
        Me.textboxquickrename.Size = New System.Drawing.Size(100, 25)
        Me.textboxquickrename.ToolTipText = "Name to give renamed files"
        '
        'ToolStrip7
        '
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label_quickrenamesample, Me.ToolStripSeparator4, Me.buttonquickrename})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(501, 25)
        Me.ToolStrip7.TabIndex = 8
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'Label_quickrenamesample
        '
        Me.Label_quickrenamesample.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_quickrenamesample.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label_quickrenamesample.Name = "Label_quickrenamesample"
        Me.Label_quickrenamesample.Size = New System.Drawing.Size(115, 22)
        Me.Label_quickrenamesample.Tag = "1"
        Me.Label_quickrenamesample.Text = "[Filename1.ext]"
        Me.Label_quickrenamesample.ToolTipText = "Sample of Quick filerename settings."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'buttonquickrename
        '
        Me.buttonquickrename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttonquickrename.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllFilesToolStripMenuItem, Me.SelectedFilesToolStripMenuItem})
        Me.buttonquickrename.Image = CType(resources.GetObject("buttonquickrename.Image"), System.Drawing.Image)
        Me.buttonquickrename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttonquickrename.Name = "buttonquickrename"
        Me.buttonquickrename.Size = New System.Drawing.Size(164, 22)
        Me.buttonquickrename.Text = "Start - Quick Rename"
        Me.buttonquickrename.ToolTipText = "Applies changes on this toolbar to files in left list ""Source files list""  This" & _
            " button will Always work."
        '
        'AllFilesToolStripMenuItem
        '
        Me.AllFilesToolStripMenuItem.Checked = True
        Me.AllFilesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AllFilesToolStripMenuItem.Name = "AllFilesToolStripMenuItem"
        Me.AllFilesToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.AllFilesToolStripMenuItem.Text = "All files in source list"
        Me.AllFilesToolStripMenuItem.ToolTipText = "Set this to always  Quick Rename all files in source directory list"
        '
        'SelectedFilesToolStripMenuItem
        '
        Me.SelectedFilesToolStripMenuItem.Name = "SelectedFilesToolStripMenuItem"
        Me.SelectedFilesToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.SelectedFilesToolStripMenuItem.Text = "Selected files in source list"
        Me.SelectedFilesToolStripMenuItem.ToolTipText = "Set this to always  Quick Rename selected files in source directory list"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(57, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Label1"
        '
        'Form_quickrename
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 499)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip8)
        Me.Controls.Add(Me.ToolStrip7)
        Me.Name = "Form_quickrename"
        Me.Text = "Form_quickrename"
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents button_quickreplacefilename As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitButton_consnumbers1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents textboxquickrenamepadding As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitButton_consletters1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents UcaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LcaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buttonquickrenameCustomstring As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AfterExistingFilenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeforeFilenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textboxquickrename As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents Label_quickrenamesample As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buttonquickrename As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AllFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
