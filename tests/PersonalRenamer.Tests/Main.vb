Imports System.Reflection

''' <summary>
''' Opens the program's default Form1 as its start does, on fresh settings, answers the message
''' boxes it shows, and runs its private handlers by name.
''' </summary>
Module Main

    Public Answer As DialogResult = DialogResult.OK
    Public Messages As New List(Of String)
    Private WithEvents answerer As Timer

    Private Sub answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
            Messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
            box.DialogResult = Answer
        Next
    End Sub

    Function OpenMain(Optional ByVal keepsettings As Boolean = False) As Form1
        If Not keepsettings Then
            ' Under Mono, Reset resets only settings already read from the user's file, so one is read first.
            Dim loaded As Object = Personal_Renamer.My.MySettings.Default("IMANEXPERT")
            Personal_Renamer.My.MySettings.Default.Reset()
        End If
        Answer = DialogResult.OK
        Messages.Clear()
        answerer = New Timer With {.Interval = 200, .Enabled = True}
        Dim form As Form1 = Personal_Renamer.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Sub CloseMain(ByVal form As Form)
        form.Close()
        form.Dispose()
        answerer.Dispose()
    End Sub

    Function Run(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    Function TempFolder(ParamArray files() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/"
        Directory.CreateDirectory(folder)
        For Each name As String In files
            File.WriteAllText(folder & name, name)
        Next
        Return folder
    End Function

End Module
