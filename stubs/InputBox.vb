' Stand-in for Visual Basic's InputBox (Microsoft.VisualBasic.Interaction.InputBox), whose Mono
' version sizes its prompt by the prompt's line breaks and cuts off whatever follows a wrapped line.
' Compiled into the main window: a module of the program's own namespace, it is found before the
' imported one. It shows the whole prompt, wrapped, with a text box, OK and Cancel; OK returns the
' text and Cancel an empty string. Only the parameters the program passes.
Module InputBoxStandIn

    Function InputBox(ByVal Prompt As String, Optional ByVal Title As String = "") As String
        Using box As New Form With {.Text = Title, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
            Dim label As New Label With {.Text = Prompt, .Location = New Point(12, 12)}
            label.Size = New Size(360, TextRenderer.MeasureText(Prompt, box.Font, New Size(360, 0), TextFormatFlags.WordBreak).Height)
            Dim answer As New TextBox With {.Location = New Point(12, label.Bottom + 12), .Width = 360}
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(216, answer.Bottom + 12)}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(297, answer.Bottom + 12)}
            box.Controls.AddRange({label, answer, ok, cancel})
            box.AcceptButton = ok
            box.CancelButton = cancel
            box.ClientSize = New Size(384, ok.Bottom + 12)
            Return If(box.ShowDialog() = DialogResult.OK, answer.Text, String.Empty)
        End Using
    End Function

End Module
