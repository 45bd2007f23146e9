''' <summary>
''' Help > About: shows the program's title, version, copyright and description from
''' My.Application.Info, closed with OK.
''' </summary>
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    Friend WithEvents OKButton As New Button
    Friend WithEvents LabelInfo As New Label

    Public Sub New()
        Me.Text = "About " & My.Application.Info.Title
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.ClientSize = New Size(360, 170)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        LabelInfo.SetBounds(12, 12, 336, 110)
        ' A blank line separates the description from the lines above it.
        LabelInfo.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString & vbCrLf & _
            My.Application.Info.Copyright & vbCrLf & vbCrLf & My.Application.Info.Description
        ' The button's right edge, 273 + 75 = 348, lines up with the label's right edge, 12 + 336
        ' = 348.
        OKButton.SetBounds(273, 135, 75, 23)
        OKButton.Text = "&OK"
        ' Setting DialogResult closes the form when it is shown with ShowDialog, and AcceptButton
        ' lets Enter do the same.
        OKButton.DialogResult = Windows.Forms.DialogResult.OK
        Me.AcceptButton = OKButton
        Me.Controls.Add(LabelInfo)
        Me.Controls.Add(OKButton)
    End Sub

End Class
