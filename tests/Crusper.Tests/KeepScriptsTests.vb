Public Class KeepScriptsTests

    <Fact>
    Public Sub ClosingSavesTheScriptsForTheNextStartAndDeletesTheFileWhenNoneAreLeft()
        SetUp()
        File.Delete(ScriptsFile)
        Dim kept As New Crusper.Form1.Script With {.ScriptName = "Site", .ScriptDescription = "Open it", .Content = "4132"}
        kept.Task.TaskNo = 9
        kept.Task.TaskParameter = "http://example.org/?a=1"
        Run(Iterator Function()
                Forms.Form1.Scripts.Add(kept)
                Forms.Form1.Close()
            End Function)
        Assert.True(File.Exists(ScriptsFile))

        Dim loaded As Object() = Nothing
        Run(Iterator Function()
                loaded = Forms.Form1.Scripts.ToArray()
                Forms.Form1.Scripts.Clear()
                Forms.Form1.Close()
            End Function)
        Assert.Equal(New Object() {kept}, loaded)
        Assert.False(File.Exists(ScriptsFile))
    End Sub

End Class
