Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRenameOptionTabs()
        Me.Checkbox_filetrimright2.UseVisualStyleBackColor = True
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(121, 63)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "right characters"
        Me.NumericUpDown_trimright.Location = New System.Drawing.Point(7, 39)
        Me.NumericUpDown_trimright.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_trimright.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.NumericUpDown_trimright.Name = "NumericUpDown_trimright"
        Me.NumericUpDown_trimright.Size = New System.Drawing.Size(32, 19)
        Me.NumericUpDown_trimright.TabIndex = 0
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 63)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Ignore the first"
        Me.Label_rtrim.AutoSize = True
        Me.Label_rtrim.Location = New System.Drawing.Point(44, 41)
        Me.Label_rtrim.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_rtrim.Name = "Label_rtrim"
        Me.Label_rtrim.Size = New System.Drawing.Size(138, 13)
        Me.Label_rtrim.TabIndex = 3
        Me.Label_rtrim.Text = "Characters  right of filename"
        Me.GroupBox_filenamelefttrim.Controls.Add(Me.NumericUpDown_trimstart)
        Me.GroupBox_filenamelefttrim.Controls.Add(Me.Checkbox_filetrimleft2)
        Me.GroupBox_filenamelefttrim.Controls.Add(Me.Checkbox_filetrimleft)
        Me.GroupBox_filenamelefttrim.Controls.Add(Me.Label2)
        Me.GroupBox_filenamelefttrim.Controls.Add(Me.Label1)
        Me.GroupBox_filenamelefttrim.Controls.Add(Me.Label_ltrim)
        Me.GroupBox_filenamelefttrim.Controls.Add(Me.NumericUpDown_trimleft)
        Me.GroupBox_filenamelefttrim.Location = New System.Drawing.Point(748, 15)
        Me.GroupBox_filenamelefttrim.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_filenamelefttrim.Name = "GroupBox_filenamelefttrim"
        Me.GroupBox_filenamelefttrim.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_filenamelefttrim.Size = New System.Drawing.Size(225, 93)
        Me.GroupBox_filenamelefttrim.TabIndex = 67
        Me.GroupBox_filenamelefttrim.TabStop = False
        Me.GroupBox_filenamelefttrim.Text = "Filename Left Trim"
        Me.NumericUpDown_trimstart.Location = New System.Drawing.Point(83, 58)
        Me.NumericUpDown_trimstart.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_trimstart.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.NumericUpDown_trimstart.Name = "NumericUpDown_trimstart"
        Me.NumericUpDown_trimstart.Size = New System.Drawing.Size(32, 19)
        Me.NumericUpDown_trimstart.TabIndex = 70
        Me.Checkbox_filetrimleft2.AutoSize = True
        Me.Checkbox_filetrimleft2.Location = New System.Drawing.Point(77, 17)
        Me.Checkbox_filetrimleft2.Name = "Checkbox_filetrimleft2"
        Me.Checkbox_filetrimleft2.Size = New System.Drawing.Size(51, 17)
        Me.Checkbox_filetrimleft2.TabIndex = 6
        Me.Checkbox_filetrimleft2.Text = "Keep"
        Me.Checkbox_filetrimleft2.UseVisualStyleBackColor = True
        Me.Checkbox_filetrimleft.AutoSize = True
        Me.Checkbox_filetrimleft.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Checkbox_filetrimleft.Location = New System.Drawing.Point(5, 17)
        Me.Checkbox_filetrimleft.Name = "Checkbox_filetrimleft"
        Me.Checkbox_filetrimleft.Size = New System.Drawing.Size(66, 17)
        Me.Checkbox_filetrimleft.TabIndex = 4
        Me.Checkbox_filetrimleft.Text = "Replace"
        Me.Checkbox_filetrimleft.UseVisualStyleBackColor = True
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(120, 60)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "left characters"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 60)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Ignore the first"
        Me.Label_ltrim.AutoSize = True
        Me.Label_ltrim.Location = New System.Drawing.Point(44, 38)
        Me.Label_ltrim.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_ltrim.Name = "Label_ltrim"
        Me.Label_ltrim.Size = New System.Drawing.Size(129, 13)
        Me.Label_ltrim.TabIndex = 3
        Me.Label_ltrim.Text = "Characters left of filename"
        Me.NumericUpDown_trimleft.Location = New System.Drawing.Point(4, 37)
        Me.NumericUpDown_trimleft.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_trimleft.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.NumericUpDown_trimleft.Name = "NumericUpDown_trimleft"
        Me.NumericUpDown_trimleft.Size = New System.Drawing.Size(35, 19)
        Me.NumericUpDown_trimleft.TabIndex = 0
        Me.GroupBox_replaceextension.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_replaceextension.Controls.Add(Me.Button_removereplacementextensions)
        Me.GroupBox_replaceextension.Controls.Add(Me.Button_addreplacementextensions)
        Me.GroupBox_replaceextension.Controls.Add(Me.ListBox_replacementextensions)
        Me.GroupBox_replaceextension.Controls.Add(Me.Label_replacewith2)
        Me.GroupBox_replaceextension.Controls.Add(Me.Label_replacestring2)
        Me.GroupBox_replaceextension.Controls.Add(Me.TextBox_replace_string2)
        Me.GroupBox_replaceextension.Controls.Add(Me.TextBox_replace_string_with2)
        Me.GroupBox_replaceextension.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_replaceextension.Location = New System.Drawing.Point(452, 108)
        Me.GroupBox_replaceextension.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_replaceextension.Name = "GroupBox_replaceextension"
        Me.GroupBox_replaceextension.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_replaceextension.Size = New System.Drawing.Size(290, 109)
        Me.GroupBox_replaceextension.TabIndex = 66
        Me.GroupBox_replaceextension.TabStop = False
        Me.GroupBox_replaceextension.Text = "Replace file extension (.txt .exe .jpg)"
        Me.Button_removereplacementextensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_removereplacementextensions.Location = New System.Drawing.Point(264, 20)
        Me.Button_removereplacementextensions.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_removereplacementextensions.Name = "Button_removereplacementextensions"
        Me.Button_removereplacementextensions.Size = New System.Drawing.Size(18, 79)
        Me.Button_removereplacementextensions.TabIndex = 10
        Me.Button_removereplacementextensions.Text = "X"
        Me.Button_removereplacementextensions.UseVisualStyleBackColor = True
        Me.Button_removereplacementextensions.Visible = False
        Me.Button_addreplacementextensions.Location = New System.Drawing.Point(55, 64)
        Me.Button_addreplacementextensions.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_addreplacementextensions.Name = "Button_addreplacementextensions"
        Me.Button_addreplacementextensions.Size = New System.Drawing.Size(53, 20)
        Me.Button_addreplacementextensions.TabIndex = 9
        Me.Button_addreplacementextensions.Text = "Add ->"
        Me.Button_addreplacementextensions.UseVisualStyleBackColor = True
        Me.ListBox_replacementextensions.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ListBox_replacementextensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_replacementextensions.FormattingEnabled = True
        Me.ListBox_replacementextensions.Location = New System.Drawing.Point(111, 20)
        Me.ListBox_replacementextensions.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox_replacementextensions.Name = "ListBox_replacementextensions"
        Me.ListBox_replacementextensions.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox_replacementextensions.Size = New System.Drawing.Size(148, 69)
        Me.ListBox_replacementextensions.TabIndex = 8
        Me.Label_replacewith2.AutoSize = True
        Me.Label_replacewith2.Font = New System.Drawing.Font("Trebuchet MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_replacewith2.Location = New System.Drawing.Point(28, 42)
        Me.Label_replacewith2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_replacewith2.Name = "Label_replacewith2"
        Me.Label_replacewith2.Size = New System.Drawing.Size(26, 16)
        Me.Label_replacewith2.TabIndex = 7
        Me.Label_replacewith2.Text = "TO:"
        Me.Label_replacestring2.AutoSize = True
        Me.Label_replacestring2.Font = New System.Drawing.Font("Trebuchet MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_replacestring2.Location = New System.Drawing.Point(6, 20)
        Me.Label_replacestring2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_replacestring2.Name = "Label_replacestring2"
        Me.Label_replacestring2.Size = New System.Drawing.Size(49, 16)
        Me.Label_replacestring2.TabIndex = 2
        Me.Label_replacestring2.Text = "Change:"
        Me.TextBox_replace_string2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_replace_string2.Location = New System.Drawing.Point(55, 20)
        Me.TextBox_replace_string2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_replace_string2.Name = "TextBox_replace_string2"
        Me.TextBox_replace_string2.Size = New System.Drawing.Size(53, 19)
        Me.TextBox_replace_string2.TabIndex = 4
        Me.TextBox_replace_string_with2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_replace_string_with2.Location = New System.Drawing.Point(55, 42)
        Me.TextBox_replace_string_with2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_replace_string_with2.Name = "TextBox_replace_string_with2"
        Me.TextBox_replace_string_with2.Size = New System.Drawing.Size(53, 19)
        Me.TextBox_replace_string_with2.TabIndex = 5
        Me.CheckBox_filenameuppercase.AutoSize = True
        Me.CheckBox_filenameuppercase.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_filenameuppercase.Location = New System.Drawing.Point(4, 55)
        Me.CheckBox_filenameuppercase.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_filenameuppercase.Name = "CheckBox_filenameuppercase"
        Me.CheckBox_filenameuppercase.Size = New System.Drawing.Size(170, 17)
        Me.CheckBox_filenameuppercase.TabIndex = 64
        Me.CheckBox_filenameuppercase.Text = "Change filename to uppercase"
        Me.CheckBox_filenameuppercase.UseVisualStyleBackColor = True
        Me.CheckBox_removeallspaces.AutoSize = True
        Me.CheckBox_removeallspaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_removeallspaces.Location = New System.Drawing.Point(310, 37)
        Me.CheckBox_removeallspaces.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_removeallspaces.Name = "CheckBox_removeallspaces"
        Me.CheckBox_removeallspaces.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox_removeallspaces.TabIndex = 38
        Me.CheckBox_removeallspaces.Text = "Remove all Spaces"
        Me.CheckBox_removeallspaces.UseVisualStyleBackColor = True
        Me.CheckBox_removeallletters.AutoSize = True
        Me.CheckBox_removeallletters.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_removeallletters.Location = New System.Drawing.Point(178, 55)
        Me.CheckBox_removeallletters.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_removeallletters.Name = "CheckBox_removeallletters"
        Me.CheckBox_removeallletters.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox_removeallletters.TabIndex = 37
        Me.CheckBox_removeallletters.Text = "Remove all Letters"
        Me.CheckBox_removeallletters.UseVisualStyleBackColor = True
        Me.CheckBox_filenamelowercase.AutoSize = True
        Me.CheckBox_filenamelowercase.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_filenamelowercase.Location = New System.Drawing.Point(4, 37)
        Me.CheckBox_filenamelowercase.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_filenamelowercase.Name = "CheckBox_filenamelowercase"
        Me.CheckBox_filenamelowercase.Size = New System.Drawing.Size(168, 17)
        Me.CheckBox_filenamelowercase.TabIndex = 65
        Me.CheckBox_filenamelowercase.Text = "Change filename to lowercase"
        Me.CheckBox_filenamelowercase.UseVisualStyleBackColor = True
        Me.CheckBox_removeallnumbers.AutoSize = True
        Me.CheckBox_removeallnumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_removeallnumbers.Location = New System.Drawing.Point(178, 37)
        Me.CheckBox_removeallnumbers.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_removeallnumbers.Name = "CheckBox_removeallnumbers"
        Me.CheckBox_removeallnumbers.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox_removeallnumbers.TabIndex = 36
        Me.CheckBox_removeallnumbers.Text = "Remove all Numbers"
        Me.CheckBox_removeallnumbers.UseVisualStyleBackColor = True
        Me.GroupBox_replacecharacters.Controls.Add(Me.Button_addreplacementchars)
        Me.GroupBox_replacecharacters.Controls.Add(Me.Button_removereplacementchars)
        Me.GroupBox_replacecharacters.Controls.Add(Me.ListBox_Replacechars1)
        Me.GroupBox_replacecharacters.Controls.Add(Me.TextBox_replace_string)
        Me.GroupBox_replacecharacters.Controls.Add(Me.TextBox_replace_string_with)
        Me.GroupBox_replacecharacters.Controls.Add(Me.Label_replacewith)
        Me.GroupBox_replacecharacters.Controls.Add(Me.Label_replacestring)
        Me.GroupBox_replacecharacters.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_replacecharacters.Location = New System.Drawing.Point(4, 111)
        Me.GroupBox_replacecharacters.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_replacecharacters.Name = "GroupBox_replacecharacters"
        Me.GroupBox_replacecharacters.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_replacecharacters.Size = New System.Drawing.Size(443, 109)
        Me.GroupBox_replacecharacters.TabIndex = 35
        Me.GroupBox_replacecharacters.TabStop = False
        Me.GroupBox_replacecharacters.Text = "Replace filename characters "
        Me.Button_addreplacementchars.Location = New System.Drawing.Point(112, 64)
        Me.Button_addreplacementchars.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_addreplacementchars.Name = "Button_addreplacementchars"
        Me.Button_addreplacementchars.Size = New System.Drawing.Size(56, 20)
        Me.Button_addreplacementchars.TabIndex = 36
        Me.Button_addreplacementchars.Text = "Add ->"
        Me.Button_addreplacementchars.UseVisualStyleBackColor = True
        Me.Button_removereplacementchars.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_removereplacementchars.Location = New System.Drawing.Point(421, 20)
        Me.Button_removereplacementchars.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_removereplacementchars.Name = "Button_removereplacementchars"
        Me.Button_removereplacementchars.Size = New System.Drawing.Size(18, 76)
        Me.Button_removereplacementchars.TabIndex = 36
        Me.Button_removereplacementchars.Text = "X"
        Me.Button_removereplacementchars.UseVisualStyleBackColor = True
        Me.Button_removereplacementchars.Visible = False
        Me.ListBox_Replacechars1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_Replacechars1.FormattingEnabled = True
        Me.ListBox_Replacechars1.Location = New System.Drawing.Point(171, 20)
        Me.ListBox_Replacechars1.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox_Replacechars1.Name = "ListBox_Replacechars1"
        Me.ListBox_Replacechars1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox_Replacechars1.Size = New System.Drawing.Size(243, 69)
        Me.ListBox_Replacechars1.TabIndex = 35
        Me.TextBox_replace_string.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_replace_string.Location = New System.Drawing.Point(55, 20)
        Me.TextBox_replace_string.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_replace_string.Name = "TextBox_replace_string"
        Me.TextBox_replace_string.Size = New System.Drawing.Size(113, 19)
        Me.TextBox_replace_string.TabIndex = 2
        Me.TextBox_replace_string_with.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_replace_string_with.Location = New System.Drawing.Point(55, 42)
        Me.TextBox_replace_string_with.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_replace_string_with.Name = "TextBox_replace_string_with"
        Me.TextBox_replace_string_with.Size = New System.Drawing.Size(113, 19)
        Me.TextBox_replace_string_with.TabIndex = 3
        Me.Label_replacewith.AutoSize = True
        Me.Label_replacewith.Font = New System.Drawing.Font("Trebuchet MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_replacewith.Location = New System.Drawing.Point(29, 42)
        Me.Label_replacewith.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_replacewith.Name = "Label_replacewith"
        Me.Label_replacewith.Size = New System.Drawing.Size(26, 16)
        Me.Label_replacewith.TabIndex = 33
        Me.Label_replacewith.Text = "TO:"
        Me.Label_replacestring.AutoSize = True
        Me.Label_replacestring.Font = New System.Drawing.Font("Trebuchet MS", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_replacestring.Location = New System.Drawing.Point(6, 20)
        Me.Label_replacestring.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_replacestring.Name = "Label_replacestring"
        Me.Label_replacestring.Size = New System.Drawing.Size(49, 16)
        Me.Label_replacestring.TabIndex = 34
        Me.Label_replacestring.Text = "Change:"
        Me.CheckBox_replaceentirefilename.AutoSize = True
        Me.CheckBox_replaceentirefilename.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_replaceentirefilename.Location = New System.Drawing.Point(4, 16)
        Me.CheckBox_replaceentirefilename.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_replaceentirefilename.Name = "CheckBox_replaceentirefilename"
        Me.CheckBox_replaceentirefilename.Size = New System.Drawing.Size(298, 17)
        Me.CheckBox_replaceentirefilename.TabIndex = 1
        Me.CheckBox_replaceentirefilename.Text = "Replace entire name   (For Consecutive Numbers/Letters)"
        Me.CheckBox_replaceentirefilename.UseVisualStyleBackColor = True
        Me.TabPage2.Controls.Add(Me.filenamestringorder)
        Me.TabPage2.Controls.Add(Me.GroupBox_endstring)
        Me.TabPage2.Controls.Add(Me.GroupBox_beginningstring)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(955, 226)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Consecutive Numbering/Lettering"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.filenamestringorder.AllowColumnReorder = True
        Me.filenamestringorder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.filenamestringorder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Filename, Me.Number, Me.Customcharacters})
        Me.filenamestringorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filenamestringorder.Location = New System.Drawing.Point(10, 182)
        Me.filenamestringorder.Margin = New System.Windows.Forms.Padding(2)
        Me.filenamestringorder.Name = "filenamestringorder"
        Me.filenamestringorder.Scrollable = False
        Me.filenamestringorder.Size = New System.Drawing.Size(731, 25)
        Me.filenamestringorder.TabIndex = 30
        Me.filenamestringorder.TabStop = False
        Me.filenamestringorder.UseCompatibleStateImageBehavior = False
        Me.filenamestringorder.View = System.Windows.Forms.View.Details
        Me.filenamestringorder.Visible = False
        Me.Filename.Text = "Current Filename"
        Me.Filename.Width = 280
        Me.Number.Text = "Consecutive Number/Letter"
        Me.Number.Width = 280
        Me.Customcharacters.Text = "Custom Characters"
        Me.Customcharacters.Width = 280
        Me.GroupBox_endstring.Controls.Add(Me.GroupBox_endingstring2)
        Me.GroupBox_endstring.Controls.Add(Me.CheckBox_customendstring)
        Me.GroupBox_endstring.Controls.Add(Me.TextBox_End_String)
        Me.GroupBox_endstring.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_endstring.Location = New System.Drawing.Point(370, 3)
        Me.GroupBox_endstring.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_endstring.Name = "GroupBox_endstring"
        Me.GroupBox_endstring.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_endstring.Size = New System.Drawing.Size(360, 162)
        Me.GroupBox_endstring.TabIndex = 29
        Me.GroupBox_endstring.TabStop = False
        Me.GroupBox_endstring.Text = "Characters after filename"
        Me.GroupBox_endingstring2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_endingstring2.Controls.Add(Me.CheckBox_addspace2)
        Me.GroupBox_endingstring2.Controls.Add(Me.CheckBox_conslettercase2)
        Me.GroupBox_endingstring2.Controls.Add(Me.NumericUpDown_beginconsecwithnum2)
        Me.GroupBox_endingstring2.Controls.Add(Me.TextBox_itlpreview2)
        Me.GroupBox_endingstring2.Controls.Add(Me.CheckBox_useconslettersafterfile)
        Me.GroupBox_endingstring2.Controls.Add(Me.CheckBox_useconsnumsafterfile)
        Me.GroupBox_endingstring2.Controls.Add(Me.Label_consecutivenumsendingstring)
        Me.GroupBox_endingstring2.Controls.Add(Me.Label_padendingnums)
        Me.GroupBox_endingstring2.Controls.Add(Me.NumericUpDown_padendingnums)
        Me.GroupBox_endingstring2.Location = New System.Drawing.Point(4, 41)
        Me.GroupBox_endingstring2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_endingstring2.Name = "GroupBox_endingstring2"
        Me.GroupBox_endingstring2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_endingstring2.Size = New System.Drawing.Size(352, 118)
        Me.GroupBox_endingstring2.TabIndex = 13
        Me.GroupBox_endingstring2.TabStop = False
        Me.GroupBox_endingstring2.Text = "Consecutive Numbers/Letters (After filename)"
        Me.CheckBox_addspace2.AutoSize = True
        Me.CheckBox_addspace2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_addspace2.Location = New System.Drawing.Point(8, 89)
        Me.CheckBox_addspace2.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_addspace2.Name = "CheckBox_addspace2"
        Me.CheckBox_addspace2.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox_addspace2.TabIndex = 51
        Me.CheckBox_addspace2.Text = "Add a space."
        Me.CheckBox_addspace2.UseVisualStyleBackColor = True
        Me.CheckBox_conslettercase2.AutoSize = True
        Me.CheckBox_conslettercase2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckBox_conslettercase2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.CheckBox_conslettercase2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.CheckBox_conslettercase2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox_conslettercase2.Location = New System.Drawing.Point(236, 49)
        Me.CheckBox_conslettercase2.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_conslettercase2.Name = "CheckBox_conslettercase2"
        Me.CheckBox_conslettercase2.Size = New System.Drawing.Size(88, 18)
        Me.CheckBox_conslettercase2.TabIndex = 50
        Me.CheckBox_conslettercase2.Text = "Lower Case"
        Me.CheckBox_conslettercase2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_conslettercase2.UseVisualStyleBackColor = True
        Me.NumericUpDown_beginconsecwithnum2.Location = New System.Drawing.Point(82, 49)
        Me.NumericUpDown_beginconsecwithnum2.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_beginconsecwithnum2.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumericUpDown_beginconsecwithnum2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_beginconsecwithnum2.Name = "NumericUpDown_beginconsecwithnum2"
        Me.NumericUpDown_beginconsecwithnum2.Size = New System.Drawing.Size(49, 19)
        Me.NumericUpDown_beginconsecwithnum2.TabIndex = 49
        Me.NumericUpDown_beginconsecwithnum2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextBox_itlpreview2.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_itlpreview2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_itlpreview2.Location = New System.Drawing.Point(169, 49)
        Me.TextBox_itlpreview2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_itlpreview2.Name = "TextBox_itlpreview2"
        Me.TextBox_itlpreview2.ReadOnly = True
        Me.TextBox_itlpreview2.Size = New System.Drawing.Size(62, 18)
        Me.TextBox_itlpreview2.TabIndex = 4
        Me.CheckBox_useconslettersafterfile.AutoSize = True
        Me.CheckBox_useconslettersafterfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_useconslettersafterfile.Location = New System.Drawing.Point(169, 16)
        Me.CheckBox_useconslettersafterfile.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_useconslettersafterfile.Name = "CheckBox_useconslettersafterfile"
        Me.CheckBox_useconslettersafterfile.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox_useconslettersafterfile.TabIndex = 3
        Me.CheckBox_useconslettersafterfile.Text = "( filename A.ext )"
        Me.CheckBox_useconslettersafterfile.UseVisualStyleBackColor = True
        Me.CheckBox_useconsnumsafterfile.AutoSize = True
        Me.CheckBox_useconsnumsafterfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_useconsnumsafterfile.Location = New System.Drawing.Point(9, 16)
        Me.CheckBox_useconsnumsafterfile.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_useconsnumsafterfile.Name = "CheckBox_useconsnumsafterfile"
        Me.CheckBox_useconsnumsafterfile.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox_useconsnumsafterfile.TabIndex = 0
        Me.CheckBox_useconsnumsafterfile.Text = "( filename 1.ext )"
        Me.CheckBox_useconsnumsafterfile.UseVisualStyleBackColor = True
        Me.Label_consecutivenumsendingstring.AutoSize = True
        Me.Label_consecutivenumsendingstring.Location = New System.Drawing.Point(8, 49)
        Me.Label_consecutivenumsendingstring.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_consecutivenumsendingstring.Name = "Label_consecutivenumsendingstring"
        Me.Label_consecutivenumsendingstring.Size = New System.Drawing.Size(71, 13)
        Me.Label_consecutivenumsendingstring.TabIndex = 45
        Me.Label_consecutivenumsendingstring.Text = "Begining num"
        Me.Label_padendingnums.AutoSize = True
        Me.Label_padendingnums.Location = New System.Drawing.Point(8, 69)
        Me.Label_padendingnums.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_padendingnums.Name = "Label_padendingnums"
        Me.Label_padendingnums.Size = New System.Drawing.Size(58, 13)
        Me.Label_padendingnums.TabIndex = 47
        Me.Label_padendingnums.Text = "Pad. w/0's"
        Me.NumericUpDown_padendingnums.Location = New System.Drawing.Point(82, 69)
        Me.NumericUpDown_padendingnums.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_padendingnums.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_padendingnums.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_padendingnums.Name = "NumericUpDown_padendingnums"
        Me.NumericUpDown_padendingnums.Size = New System.Drawing.Size(50, 19)
        Me.NumericUpDown_padendingnums.TabIndex = 2
        Me.NumericUpDown_padendingnums.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CheckBox_customendstring.AutoSize = True
        Me.CheckBox_customendstring.Location = New System.Drawing.Point(19, 16)
        Me.CheckBox_customendstring.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_customendstring.Name = "CheckBox_customendstring"
        Me.CheckBox_customendstring.Size = New System.Drawing.Size(96, 17)
        Me.CheckBox_customendstring.TabIndex = 0
        Me.CheckBox_customendstring.Text = "Custom ending"
        Me.CheckBox_customendstring.UseVisualStyleBackColor = True
        Me.TextBox_End_String.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox_End_String.Location = New System.Drawing.Point(120, 16)
        Me.TextBox_End_String.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_End_String.Name = "TextBox_End_String"
        Me.TextBox_End_String.Size = New System.Drawing.Size(195, 19)
        Me.TextBox_End_String.TabIndex = 1
        Me.GroupBox_beginningstring.Controls.Add(Me.GroupBox_beginningstring2)
        Me.GroupBox_beginningstring.Controls.Add(Me.CheckBox_custombeginningstring)
        Me.GroupBox_beginningstring.Controls.Add(Me.TextBox_Beginning_String)
        Me.GroupBox_beginningstring.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_beginningstring.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox_beginningstring.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_beginningstring.Name = "GroupBox_beginningstring"
        Me.GroupBox_beginningstring.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_beginningstring.Size = New System.Drawing.Size(360, 162)
        Me.GroupBox_beginningstring.TabIndex = 28
        Me.GroupBox_beginningstring.TabStop = False
        Me.GroupBox_beginningstring.Text = "Characters before filename"
        Me.GroupBox_beginningstring2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_beginningstring2.Controls.Add(Me.CheckBox_addspace1)
        Me.GroupBox_beginningstring2.Controls.Add(Me.CheckBox_conslettercase)
        Me.GroupBox_beginningstring2.Controls.Add(Me.NumericUpDown_beginconsecwithnum1)
        Me.GroupBox_beginningstring2.Controls.Add(Me.TextBox_itlpreview1)
        Me.GroupBox_beginningstring2.Controls.Add(Me.CheckBox_useconslettersb4file)
        Me.GroupBox_beginningstring2.Controls.Add(Me.Label_consecutivenums_beginningstring)
        Me.GroupBox_beginningstring2.Controls.Add(Me.CheckBox_useconsnumsb4file)
        Me.GroupBox_beginningstring2.Controls.Add(Me.Label_padbegginingnums)
        Me.GroupBox_beginningstring2.Controls.Add(Me.NumericUpDown_padbeginningnums)
        Me.GroupBox_beginningstring2.Location = New System.Drawing.Point(4, 41)
        Me.GroupBox_beginningstring2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox_beginningstring2.Name = "GroupBox_beginningstring2"
        Me.GroupBox_beginningstring2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox_beginningstring2.Size = New System.Drawing.Size(352, 118)
        Me.GroupBox_beginningstring2.TabIndex = 13
        Me.GroupBox_beginningstring2.TabStop = False
        Me.GroupBox_beginningstring2.Text = "Consecutive Numbers/Letters (Before filename)"
        Me.CheckBox_addspace1.AutoSize = True
        Me.CheckBox_addspace1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_addspace1.Location = New System.Drawing.Point(8, 89)
        Me.CheckBox_addspace1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_addspace1.Name = "CheckBox_addspace1"
        Me.CheckBox_addspace1.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox_addspace1.TabIndex = 51
        Me.CheckBox_addspace1.Text = "Add a space."
        Me.CheckBox_addspace1.UseVisualStyleBackColor = True
        Me.CheckBox_conslettercase.AutoSize = True
        Me.CheckBox_conslettercase.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox_conslettercase.Location = New System.Drawing.Point(236, 49)
        Me.CheckBox_conslettercase.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_conslettercase.Name = "CheckBox_conslettercase"
        Me.CheckBox_conslettercase.Size = New System.Drawing.Size(88, 18)
        Me.CheckBox_conslettercase.TabIndex = 50
        Me.CheckBox_conslettercase.Text = "Lower Case"
        Me.CheckBox_conslettercase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_conslettercase.UseVisualStyleBackColor = True
        Me.NumericUpDown_beginconsecwithnum1.Location = New System.Drawing.Point(82, 49)
        Me.NumericUpDown_beginconsecwithnum1.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_beginconsecwithnum1.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumericUpDown_beginconsecwithnum1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_beginconsecwithnum1.Name = "NumericUpDown_beginconsecwithnum1"
        Me.NumericUpDown_beginconsecwithnum1.Size = New System.Drawing.Size(49, 19)
        Me.NumericUpDown_beginconsecwithnum1.TabIndex = 49
        Me.NumericUpDown_beginconsecwithnum1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextBox_itlpreview1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_itlpreview1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_itlpreview1.Location = New System.Drawing.Point(169, 49)
        Me.TextBox_itlpreview1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_itlpreview1.Name = "TextBox_itlpreview1"
        Me.TextBox_itlpreview1.ReadOnly = True
        Me.TextBox_itlpreview1.Size = New System.Drawing.Size(62, 18)
        Me.TextBox_itlpreview1.TabIndex = 4
        Me.CheckBox_useconslettersb4file.AutoSize = True
        Me.CheckBox_useconslettersb4file.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_useconslettersb4file.Location = New System.Drawing.Point(169, 16)
        Me.CheckBox_useconslettersb4file.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_useconslettersb4file.Name = "CheckBox_useconslettersb4file"
        Me.CheckBox_useconslettersb4file.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox_useconslettersb4file.TabIndex = 3
        Me.CheckBox_useconslettersb4file.Text = "( A filename.ext )"
        Me.CheckBox_useconslettersb4file.UseVisualStyleBackColor = True
        Me.Label_consecutivenums_beginningstring.AutoSize = True
        Me.Label_consecutivenums_beginningstring.Location = New System.Drawing.Point(8, 49)
        Me.Label_consecutivenums_beginningstring.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_consecutivenums_beginningstring.Name = "Label_consecutivenums_beginningstring"
        Me.Label_consecutivenums_beginningstring.Size = New System.Drawing.Size(71, 13)
        Me.Label_consecutivenums_beginningstring.TabIndex = 9
        Me.Label_consecutivenums_beginningstring.Text = "Begining num"
        Me.CheckBox_useconsnumsb4file.AutoSize = True
        Me.CheckBox_useconsnumsb4file.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_useconsnumsb4file.Location = New System.Drawing.Point(9, 16)
        Me.CheckBox_useconsnumsb4file.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_useconsnumsb4file.Name = "CheckBox_useconsnumsb4file"
        Me.CheckBox_useconsnumsb4file.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox_useconsnumsb4file.TabIndex = 0
        Me.CheckBox_useconsnumsb4file.Text = "( 1 filename.ext )"
        Me.CheckBox_useconsnumsb4file.UseVisualStyleBackColor = True
        Me.Label_padbegginingnums.AutoSize = True
        Me.Label_padbegginingnums.Location = New System.Drawing.Point(8, 69)
        Me.Label_padbegginingnums.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_padbegginingnums.Name = "Label_padbegginingnums"
        Me.Label_padbegginingnums.Size = New System.Drawing.Size(58, 13)
        Me.Label_padbegginingnums.TabIndex = 4
        Me.Label_padbegginingnums.Text = "Pad. w/0's"
        Me.NumericUpDown_padbeginningnums.Location = New System.Drawing.Point(82, 69)
        Me.NumericUpDown_padbeginningnums.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_padbeginningnums.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_padbeginningnums.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_padbeginningnums.Name = "NumericUpDown_padbeginningnums"
        Me.NumericUpDown_padbeginningnums.Size = New System.Drawing.Size(49, 19)
        Me.NumericUpDown_padbeginningnums.TabIndex = 2
        Me.NumericUpDown_padbeginningnums.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CheckBox_custombeginningstring.AutoSize = True
        Me.CheckBox_custombeginningstring.Location = New System.Drawing.Point(19, 16)
        Me.CheckBox_custombeginningstring.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_custombeginningstring.Name = "CheckBox_custombeginningstring"
        Me.CheckBox_custombeginningstring.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox_custombeginningstring.TabIndex = 0
        Me.CheckBox_custombeginningstring.Text = "Custom beginning"
        Me.CheckBox_custombeginningstring.UseVisualStyleBackColor = True
        Me.TextBox_Beginning_String.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox_Beginning_String.Location = New System.Drawing.Point(131, 16)
        Me.TextBox_Beginning_String.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_Beginning_String.Name = "TextBox_Beginning_String"
        Me.TextBox_Beginning_String.Size = New System.Drawing.Size(188, 19)
        Me.TextBox_Beginning_String.TabIndex = 1
        Me.TabPage3.Controls.Add(Me.Button_applyattributestosrcfiles)
        Me.TabPage3.Controls.Add(Me.GroupBox_filedates)
        Me.TabPage3.Controls.Add(Me.GroupBox_applyattributes)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(955, 226)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "File Attributes & Dates"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.Button_applyattributestosrcfiles.Location = New System.Drawing.Point(169, 195)
        Me.Button_applyattributestosrcfiles.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_applyattributestosrcfiles.Name = "Button_applyattributestosrcfiles"
        Me.Button_applyattributestosrcfiles.Size = New System.Drawing.Size(431, 26)
        Me.Button_applyattributestosrcfiles.TabIndex = 73
        Me.Button_applyattributestosrcfiles.Text = "Apply selected Attribues/Dates to all source files. (No advanced rename)"
        Me.Button_applyattributestosrcfiles.UseVisualStyleBackColor = True
        Me.GroupBox_filedates.Controls.Add(Me.CheckBox_filemodifieddate)
        Me.GroupBox_filedates.Controls.Add(Me.CheckBox_filecreateddate)
        Me.GroupBox_filedates.Controls.Add(Me.DateTimePicker_filecreated)
        Me.GroupBox_filedates.Controls.Add(Me.DateTimePicker_filemodified)
        Me.GroupBox_filedates.Location = New System.Drawing.Point(163, 9)
        Me.GroupBox_filedates.Name = "GroupBox_filedates"
        Me.GroupBox_filedates.Size = New System.Drawing.Size(437, 84)
        Me.GroupBox_filedates.TabIndex = 72
        Me.GroupBox_filedates.TabStop = False
        Me.GroupBox_filedates.Text = "File Date/Time settings"
        Me.CheckBox_filemodifieddate.AutoSize = True
        Me.CheckBox_filemodifieddate.Location = New System.Drawing.Point(286, 52)
        Me.CheckBox_filemodifieddate.Name = "CheckBox_filemodifieddate"
        Me.CheckBox_filemodifieddate.Size = New System.Drawing.Size(121, 17)
        Me.CheckBox_filemodifieddate.TabIndex = 72
        Me.CheckBox_filemodifieddate.Text = "Apply Modified Date"
        Me.CheckBox_filemodifieddate.UseVisualStyleBackColor = True
        Me.CheckBox_filecreateddate.AutoSize = True
        Me.CheckBox_filecreateddate.Location = New System.Drawing.Point(286, 26)
        Me.CheckBox_filecreateddate.Name = "CheckBox_filecreateddate"
        Me.CheckBox_filecreateddate.Size = New System.Drawing.Size(120, 17)
        Me.CheckBox_filecreateddate.TabIndex = 72
        Me.CheckBox_filecreateddate.Text = "Apply Creation Date"
    End Sub

End Class
