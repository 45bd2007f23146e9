''' <summary>
''' A preferences dialog that copies My.Settings values into its controls when it loads and writes
''' each later change straight back into My.Settings. Changes that show on screen (colors, fonts,
''' gridlines, opacity, directory history) are pushed onto Form1 at once, either by calling its
''' reload methods or by setting its controls directly. Both Form3_Load and Colors_Form_Load handle
''' the Load event: one fills the checkboxes and history count, the other fills the opacity bar.
''' Color list items are turned into setting names by their leading text through
''' stringtosettingname, and defaultcolor gives the reset value for the same prefixes.
''' My.Settings.Save is called only by the factory reset.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' Setting a box here to a value that differs from its designer state raises its CheckedChanged
    ''' handler, which writes the same value back, so loading leaves the stored settings as they
    ''' were.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        loadpreferences()
    End Sub

    ''' <summary>
    ''' Each checkbox is set from its setting, whether the setting is read through the string
    ''' indexer or through the typed property, since both read the same store.
    ''' </summary>
    Private Sub loadpreferences()
        'SET BOXES
        NumericUpDown_directoryhistorylines.Value = My.Settings.DirHL
        ' String keys must match a defined setting name exactly, or the indexer throws instead of
        ' returning a default.
        If My.Settings("LOGFILERENAMES") = True Then
            CheckBox_log_renames.Checked = True
        Else
            CheckBox_log_renames.Checked = False
        End If
        If My.Settings("LOGFILEERRORS") = True Then
            CheckBox_log_filerenamerrors.Checked = True
        Else
            CheckBox_log_filerenamerrors.Checked = False
        End If

        If My.Settings("LOGDRAGDROP") = True Then
            CheckBox_log_Dragdrop.Checked = True
        Else
            CheckBox_log_Dragdrop.Checked = False
        End If
        If My.Settings.LOGATTRIBUTECHANGES = True Then
            CheckBox_log_attributechanges.Checked = True
        Else
            CheckBox_log_attributechanges.Checked = False
        End If

        If My.Settings.showfilelistgridlines = True Then
            CheckBox_showgridlines.Checked = True
        Else
            CheckBox_showgridlines.Checked = False
        End If

        If My.Settings.showsystemitems = True Then
            CheckBox_showsystemitems.Checked = True
        Else
            CheckBox_showsystemitems.Checked = False
        End If

        If My.Settings.showhiddenitems = True Then
            CheckBox_showhiddenitems.Checked = True
        Else
            CheckBox_showhiddenitems.Checked = False
        End If
        ' The path is filled in before the two file checkboxes below, because their CheckedChanged
        ' handlers check this textbox. If the text were still empty, they would untick themselves
        ' and show a message during load.
        TextBox_loadsettingsfileatstartup.Text = My.Settings.settingsfiletoloadatstartup
        If My.Settings.loadsettingsfileatstartup = True Then
            CheckBox_loadsettingsfileatstartup.Checked = True
        Else
            CheckBox_loadsettingsfileatstartup.Checked = False
        End If
        If My.Settings.savesettingstofileonshutdown = True Then
            CheckBox_savesettinstofileatshutdown.Checked = True
        Else
            CheckBox_savesettinstofileatshutdown.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Reset returns every setting to its default and Save stores that. Only then are Form1's
    ''' preferences and colors reloaded, so they read the restored values.
    ''' </summary>
    Private Sub restorefactorysettings()
        My.Settings.Reset()
        My.Settings.Save()
        Form1.loadpreferences()
        Form1.loadallcolors()
        ' This dialog's own boxes and opacity bar show the restored values too.
        loadpreferences()
        ' The Load handler is called directly, so the opacity bar and its label are refilled from
        ' the reset RenamerOpacity value.
        Colors_Form_Load(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Each logging checkbox writes its state at once; nothing is stored when the dialog closes.
    ''' </summary>
    Private Sub CheckBox_log_renames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_log_renames.CheckedChanged
        If CheckBox_log_renames.Checked Then
            My.Settings("LOGFILERENAMES") = True
        Else
            My.Settings("LOGFILERENAMES") = False
        End If
    End Sub

    Private Sub CheckBox_log_filerenamerrors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_log_filerenamerrors.CheckedChanged
        If CheckBox_log_filerenamerrors.Checked Then
            My.Settings("LOGFILEERRORS") = True
        Else
            My.Settings("LOGFILEERRORS") = False
        End If
    End Sub

    Private Sub CheckBox_log_Dragdrop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_log_Dragdrop.CheckedChanged
        If CheckBox_log_Dragdrop.Checked Then
            My.Settings("LOGDRAGDROP") = True
        Else
            My.Settings("LOGDRAGDROP") = False
        End If
    End Sub

    Private Sub Button_clearhistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_clearhistory.Click
        If MsgBox("Are you sure you wan to remove all directory history?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Both histories become empty strings and both combo boxes are emptied together, so
            ' the saved lists and the visible lists stay in step; answering No changes nothing.
            My.Settings("SDHISTORY") = ""
            My.Settings("DDHISTORY") = ""
            Form1.ComboBox_Source_Dir.Items.Clear()
            Form1.ComboBox_Destination_dir.Items.Clear()
        End If
    End Sub

    Private Sub Button_restorefactorysettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_restorefactorysettings.Click
        If MsgBox("This will reset all your settings back to when you first installed this program" & vbCr & "Are you Sure you want to continue?", _
                  MsgBoxStyle.YesNo, _
                  "Reset all original settings?"
                  ) = MsgBoxResult.Yes Then
            ' Runs only after the user confirms in the Yes/No box above.
            restorefactorysettings()
        End If
    End Sub

    ''' <summary>
    ''' Maps a color list item to its setting name by prefix, for example "Source files" gives
    ''' "Listview1forecolor". Any other text gives Nothing, so every ListBox1 item must begin with
    ''' Source, Dest or Error for the settings lookups in this class to work.
    ''' </summary>
    Function stringtosettingname(ByVal stringname As String)
        If stringname Like "Source*" Then
            Return "Listview1forecolor"
        ElseIf stringname Like "Dest*" Then
            Return "Listview2forecolor"
        ElseIf stringname Like "Error*" Then
            Return "ERRORCOLOR"
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Uses the same prefixes as stringtosettingname: Source and Dest get the system window text
    ''' color, Error gets PaleVioletRed, and any other text gets Black. The result is returned as
    ''' Object and stored as a Color setting.
    ''' </summary>
    Private Function defaultcolor(ByVal objectname As String)
        If objectname Like "Source*" Then
            Return Color.FromKnownColor(KnownColor.WindowText)
        ElseIf objectname Like "Dest*" Then
            Return Color.FromKnownColor(KnownColor.WindowText)
        ElseIf objectname Like "Error*" Then
            Return Color.PaleVioletRed
        End If
        Return Color.Black
    End Function

    Private Sub Colors_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' RenamerOpacity must fall within the scrollbar's range, or assigning Value throws; the
        ' label shows the number as a percentage.
        HScrollBar_Form1Opacity.Value = My.Settings("RenamerOpacity")
        Label_Opacity.Text = HScrollBar_Form1Opacity.Value.ToString() & "%"
    End Sub

    ''' <summary>
    ''' Does the same as the Edit button, but checks for a selection first because a double-click
    ''' can land on empty space in the list.
    ''' </summary>
    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        If ListBox1.SelectedIndex > -1 Then
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                My.Settings(stringtosettingname(ListBox1.SelectedItem.ToString())) = ColorDialog1.Color
                ' The preview is read back from the setting rather than from the dialog, so it
                ' always shows what was actually stored.
                Button_colorpreview.BackColor = My.Settings.Item(stringtosettingname(ListBox1.SelectedItem.ToString()))
                Form1.loadallcolors()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The edit and restore buttons are enabled only while an item is selected. This is what lets
    ''' their Click handlers use SelectedItem without checking it.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex > -1 Then
            ButtonEditColor.Enabled = True
            Button_restorecurrentcolor.Enabled = True
            ' With no selection, the preview is set to the form's own background so that it looks
            ' blank.
            Button_colorpreview.BackColor = My.Settings(stringtosettingname(ListBox1.SelectedItem.ToString()))
        Else
            ButtonEditColor.Enabled = False
            Button_restorecurrentcolor.Enabled = False
            Button_colorpreview.BackColor = Me.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Reached only while an item is selected, because SelectedIndexChanged disables this button
    ''' otherwise.
    ''' </summary>
    Private Sub ButtonEditColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEditColor.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            My.Settings(stringtosettingname(ListBox1.SelectedItem.ToString())) = ColorDialog1.Color
            Button_colorpreview.BackColor = My.Settings.Item(stringtosettingname(ListBox1.SelectedItem.ToString()))
            Form1.loadallcolors()
        End If
    End Sub

    Private Sub ButtonRestoredefaultcolors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRestoredefaultcolors.Click
        ' Every listed color is reset, whether or not it is selected, and Form1 repaints once
        ' afterwards.
        For Each _item As Object In ListBox1.Items
            My.Settings(stringtosettingname(_item.ToString())) = defaultcolor(_item.ToString())
        Next
        Form1.loadallcolors()
        ' The preview follows the same rule as SelectedIndexChanged: it shows the stored color
        ' when an item is selected and the form background when none is.
        If Not ListBox1.SelectedItem = Nothing Then
            Button_colorpreview.BackColor = My.Settings.Item(stringtosettingname(ListBox1.SelectedItem.ToString()))
        Else
            Button_colorpreview.BackColor = Me.BackColor
        End If
    End Sub

    Private Sub HScrollBar_Form1Opacity_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_Form1Opacity.Scroll
        'SCROLL BAR(s)
        My.Settings("RenamerOpacity") = HScrollBar_Form1Opacity.Value
        Label_Opacity.Text = CStr(HScrollBar_Form1Opacity.Value) & "%"
        ' The setting holds a percentage, so a value of 75 gives Form1.Opacity 0.75.
        Form1.Opacity = My.Settings("RenamerOpacity") / 100
    End Sub

    Private Sub Button_restorecurrentcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_restorecurrentcolor.Click
        If ListBox1.SelectedIndex > -1 Then
            ' SelectedItem is passed as an Object and converted to the String that defaultcolor
            ' takes.
            My.Settings(stringtosettingname(ListBox1.SelectedItem.ToString())) = defaultcolor(ListBox1.SelectedItem)
            Button_colorpreview.BackColor = My.Settings.Item(stringtosettingname(ListBox1.SelectedItem.ToString()))
        End If
        ' Form1 reloads its colors even when nothing is selected, in which case the settings are
        ' unchanged.
        Form1.loadallcolors()
    End Sub

    Private Sub Button_fonts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_fonts.Click
        ' Uses Form1's FontDialog; cancelling leaves the font setting untouched.
        If Form1.FontDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        My.Settings.listviewfont = Form1.FontDialog1.Font
        Form1.loadfonts()
    End Sub

    Private Sub Button_resetfilenamefont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_resetfilenamefont.Click
        ' The default font is itself a setting, so resetting copies it over the current font and
        ' Form1 redraws with it.
        My.Settings.listviewfont = My.Settings.listviewdefaultfont
        Form1.loadfonts()
    End Sub

    Private Sub CheckBox_showsystemitems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_showsystemitems.CheckedChanged
        If CheckBox_showsystemitems.Checked Then
            My.Settings.showsystemitems = True
        Else
            My.Settings.showsystemitems = False
        End If
    End Sub

    Private Sub CheckBox_showhiddenitems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_showhiddenitems.CheckedChanged
        If CheckBox_showhiddenitems.Checked Then
            My.Settings.showhiddenitems = True
        Else
            My.Settings.showhiddenitems = False
        End If
    End Sub


    Private Sub CheckBox_log_attributechanges_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_log_attributechanges.CheckedChanged
        If CheckBox_log_attributechanges.Checked Then
            My.Settings.LOGATTRIBUTECHANGES = True
        Else
            My.Settings.LOGATTRIBUTECHANGES = False
        End If
    End Sub

    Private Sub NumericUpDown_directoryhistorylines_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown_directoryhistorylines.Validated
        ' The value is stored on Validated, when focus leaves the control, rather than on every
        ' arrow click; the ValueChanged handler below does nothing.
        My.Settings.DirHL = Convert.ToInt32(NumericUpDown_directoryhistorylines.Value)
    End Sub


    Private Sub NumericUpDown_directoryhistorylines_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown_directoryhistorylines.ValueChanged

    End Sub

    ''' <summary>
    ''' Gridlines are applied straight to both of Form1's list views as well as saved, so the change
    ''' is visible without a reload.
    ''' </summary>
    Private Sub CheckBox_showgridlines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_showgridlines.CheckedChanged
        If CheckBox_showgridlines.Checked Then
            My.Settings.showfilelistgridlines = True
            Form1.ListView1.GridLines = True
            Form1.ListView2.GridLines = True
        Else
            My.Settings.showfilelistgridlines = False
            Form1.ListView1.GridLines = False
            Form1.ListView2.GridLines = False
        End If
    End Sub

    Private Sub CheckBox_loadsettingsatstartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_loadsettingsatstartup.CheckedChanged
    End Sub

    ''' <summary>
    ''' The folder is taken by cutting the file name off the end of the text. For
    ''' "C:\cfg\prefs.ini", GetName gives "prefs.ini" (9 characters), the text is 16 characters
    ''' long, and Left 7 gives "C:\cfg\". The option is kept only if that folder exists.
    ''' </summary>
    Private Sub CheckBox_loadsettingsfileatstartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_loadsettingsfileatstartup.CheckedChanged
        If CheckBox_loadsettingsfileatstartup.Checked Then
            If TextBox_loadsettingsfileatstartup.Text = String.Empty Then
                ' Unticking from inside this handler raises it again with Checked False, and that
                ' second call stores loadsettingsfileatstartup as False.
                CheckBox_loadsettingsfileatstartup.Checked = False
                MsgBox("Please set filename before choosing this option.")
                Return
            End If
            If My.Computer.FileSystem.DirectoryExists(Microsoft.VisualBasic.Left(TextBox_loadsettingsfileatstartup.Text, Len(TextBox_loadsettingsfileatstartup.Text) - Len(My.Computer.FileSystem.GetName(TextBox_loadsettingsfileatstartup.Text)))) = True Then
                My.Settings.loadsettingsfileatstartup = True
                ' The path is stored together with the flag, so the saved file name matches
                ' whatever was validated here.
                My.Settings.settingsfiletoloadatstartup = TextBox_loadsettingsfileatstartup.Text

            Else
                CheckBox_loadsettingsfileatstartup.Checked = False
                MsgBox("The directory in file textbox does not exist.")
                Return
            End If
        Else
            My.Settings.loadsettingsfileatstartup = False
        End If

    End Sub

    Private Sub Button_browsesettingsfileatstartup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_browsesettingsfileatstartup.Click
        ' Changes Form1's shared SaveFileDialog, so its filter and OverwritePrompt stay set this
        ' way for Form1's later uses. With the prompt off, an existing file can be chosen without
        ' an overwrite question.
        Form1.SaveFileDialog1.Filter = "INI files (*.ini)|*.ini|Text files (*.txt)|*.txt|All files (*.*)|*.*"
        Form1.SaveFileDialog1.OverwritePrompt = False
        If Form1.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox_loadsettingsfileatstartup.Text = Form1.SaveFileDialog1.FileName
            ' The path is saved as soon as it is chosen, even if neither file checkbox is ticked.
            My.Settings.settingsfiletoloadatstartup = TextBox_loadsettingsfileatstartup.Text
        End If
    End Sub

    Private Sub CheckBox_savesettinstofileatshutdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_savesettinstofileatshutdown.CheckedChanged
        If CheckBox_savesettinstofileatshutdown.Checked Then
            'check txt box directory exists.
            If My.Computer.FileSystem.DirectoryExists(Microsoft.VisualBasic.Left(TextBox_loadsettingsfileatstartup.Text, Len(TextBox_loadsettingsfileatstartup.Text) - Len(My.Computer.FileSystem.GetName(TextBox_loadsettingsfileatstartup.Text)))) = True Then
                My.Settings.savesettingstofileonshutdown = True
                My.Settings.settingsfiletoloadatstartup = TextBox_loadsettingsfileatstartup.Text
            Else
                MsgBox("The directory in file textbox does not exist.")
                ' Unticking raises this handler again, and the Else branch then stores
                ' savesettingstofileonshutdown as False.
                CheckBox_savesettinstofileatshutdown.Checked = False
                Return
            End If
        Else
            My.Settings.savesettingstofileonshutdown = False
        End If
    End Sub


End Class
