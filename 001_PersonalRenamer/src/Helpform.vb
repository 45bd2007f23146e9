''' <summary>
''' Help > Help: a short plain text on using the main window.
''' </summary>
Public Class Helpform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a fixed help text for the main window in a window whose one control is a read-only,
    ''' multiline text box with a vertical scroll bar. The constructor titles and sizes the window,
    ''' sets up the box and fills it, then adds it to the form.
    ''' </summary>
    Friend WithEvents TextBoxHelp As New TextBox

    Public Sub New()
        Me.Text = My.Application.Info.Title & " Help"
        Me.ClientSize = New Size(480, 360)
        TextBoxHelp.Multiline = True
        TextBoxHelp.ReadOnly = True
        TextBoxHelp.ScrollBars = ScrollBars.Vertical
        ' Fill docking makes the text box follow the client area when the window is resized, so
        ' the scroll bar stays in view.
        TextBoxHelp.Dock = DockStyle.Fill
        TextBoxHelp.Text = "1. Choose the source folder (Browse, type a path, the history list, the folder tree or drag and drop). The source list shows the files that match the wildcard." & vbCrLf & vbCrLf & _
            "2. Choose the destination folder. When it is the source folder the files are renamed in place; otherwise they are copied or moved there." & vbCrLf & vbCrLf & _
            "3. Set the rename rules: case, removals, trims, replacement pairs, custom text and consecutive numbers or letters." & vbCrLf & vbCrLf & _
            "4. Press Process / Test Renamer. The destination list shows the new names; names that exist, repeat, are empty or hold invalid characters are marked." & vbCrLf & vbCrLf & _
            "5. Press Start Advanced Rename. Every rename is logged and can be undone from the Undo button or the Undo menu." & vbCrLf & vbCrLf & _
            "The quick rename panel renames the selected or all files at once, and the Directory Monitor renames a folder's files on a timer."
        Me.Controls.Add(TextBoxHelp)
    End Sub

End Class
