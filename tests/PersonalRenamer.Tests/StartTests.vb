<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub ProgramStartOpensMainWindow()
        Dim seen As String = Nothing
        Dim closer As New Timer With {.Interval = 500}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    Dim main As Form = Application.OpenForms("Form1")
                                    If main IsNot Nothing AndAlso main.Visible Then seen = main.Text
                                    If main IsNot Nothing Then main.Close()
                                End Sub
        closer.Start()
        Personal_Renamer.My.MyProject.Application.Run(New String() {})
        closer.Dispose()
        Assert.NotNull(seen)
    End Sub

End Class
