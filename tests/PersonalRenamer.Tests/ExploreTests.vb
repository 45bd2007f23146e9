''' <summary>
''' Checks that exploring the source folder writes a listing naming the folder and its files to
''' standard output, and that a missing folder writes nothing and shows a 'Directory not found'
''' message instead.
''' </summary>
Public Class ExploreTests

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function dup(ByVal fd As Integer) As Integer
    End Function

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function dup2(ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    End Function

    ''' <summary>Explores the source folder with the program's standard output sent to a file.</summary>
    Private Shared Function ExploreSource(ByVal form As Form1, ByVal folder As String) As String
        Dim output As String = Path.GetTempFileName()
        form.ComboBox_Source_Dir.Text = folder
        Using capture As New FileStream(output, FileMode.Create)
            ' Descriptor 1 is duplicated so the real stdout can be restored after the handler has
            ' written to the capture file.
            Dim saved As Integer = dup(1)
            dup2(capture.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            Run(form, "buttonexploresourcedir_Click", Nothing, EventArgs.Empty)
            dup2(saved, 1)
        End Using
        ' The pause gives output written after the handler returns time to reach the file before
        ' it is read.
        Threading.Thread.Sleep(1500)
        Return File.ReadAllText(output)
    End Function

    <Fact>
    Public Sub ExploreRunsTheExplorerStandInOnTheFolderOrReportsAMissingOne()
        Dim folder As String = TempFolder("one file.txt", "b.jpg")
        Dim form As Form1 = OpenMain()
        Dim shown As String = ExploreSource(form, folder)
        Dim missing As String = ExploreSource(form, folder & "gone/")
        CloseMain(form)
        Assert.Contains("Explorer: " & folder, shown)
        Assert.Contains("one file.txt", shown)
        Assert.Contains("b.jpg", shown)
        Assert.Equal("", missing)
        Assert.Contains("Directory not found:" & vbCrLf & folder & "gone/", Messages)
    End Sub

End Class
