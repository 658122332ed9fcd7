Public Class StartTests

    <Fact>
    Public Sub StartsWithTheSavedScriptsAndEndsWithItsWindow()
        SetUp()
        File.WriteAllText(ScriptsFile, "Go home" & vbTab & "Desktop" & vbCrLf & "3|" & vbTab & "14" & vbCrLf)
        Dim shown As Boolean, names As String = Nothing, minimizedShown As Boolean = True
        Run(Iterator Function()
                Dim main = Forms.Form1
                shown = main.Visible AndAlso main.Text = "Crusper - Main Screen"
                names = String.Join(",", main.Scripts.Cast(Of Crusper.Form1.Script).Select(Function(s) s.ScriptName & "=" & s.Content))
                main.Button4.PerformClick()
            End Function)
        Assert.True(shown)
        Assert.Equal("Go home=14", names)

        Run(Iterator Function()
                minimizedShown = Forms.Form1.Visible
                Forms.Form1.Close()
            End Function, "-minimize")
        Assert.False(minimizedShown)

        ' An empty file, as a cancelled first calibration leaves it, starts with no scripts.
        File.WriteAllText(ScriptsFile, "")
        Dim countFromEmpty As Integer = -1
        Run(Iterator Function()
                countFromEmpty = Forms.Form1.Scripts.Count
                Forms.Form1.Close()
            End Function)
        Assert.Equal(0, countFromEmpty)
    End Sub

End Class
