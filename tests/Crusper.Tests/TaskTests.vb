Public Class TaskTests

    ''' <summary>Runs the program with these scripts (one line pair each, as Scripts.cru holds
    ''' them), visits each corner in turn and rests, and returns what the stand-ins logged.</summary>
    Private Shared Function RunByCorners(ByVal scripts As String, ByVal ParamArray corners() As Point) As String()
        SetUp()
        Dim log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("STUBS_LOG", log)
        File.WriteAllText(ScriptsFile, scripts)
        Run(Iterator Function()
                For Each corner In corners
                    Cursor.Position = corner
                    Yield 100
                    Cursor.Position = New Point(Screen.Width \ 2, Screen.Height \ 2)
                    Yield 2500
                Next
                Forms.Form1.Close()
            End Function)
        Environment.SetEnvironmentVariable("STUBS_LOG", Nothing)
        Return File.ReadAllLines(log)
    End Function

    <Fact>
    Public Sub OpenAFolderListsIt()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "crusper folder")).FullName
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "")
        Dim log = RunByCorners("Open A Folder" & vbTab & folder & vbCrLf & "2|" & folder & vbTab & "3" & vbCrLf, BottomLeft)
        Assert.Equal({"explorer.exe: open folder " & folder & ": notes.txt"}, log)
    End Sub

    <Fact>
    Public Sub RestartShutDownLogOffAndAbortRunDialog1sShutdownCommands()
        Dim d As New Crusper.Dialog1, scripts As String = Nothing, n As Integer = 5
        For Each task In {d.Restart, d.Shutdown, d.Logoff, d.Disable}
            task.Checked = True
            scripts &= task.Name & vbTab & "-" & vbCrLf & n & "|" & Crusper.Dialog1.TaskPar & vbTab & n - 4 & vbCrLf
            n += 1
        Next
        Dim log = RunByCorners(scripts, TopLeft, TopRight, BottomLeft, BottomRight)
        Assert.Equal({"shutdown: would restart forced after 10 seconds with the message ""Crusper has been told (by one of your combinations) to perform a Restart operation , Windows will now shutdown.""",
                      "shutdown: would shut down forced after 10 seconds with the message ""Crusper has been told (by one of your combinations) to perform a Shutdown operation , Windows will now shutdown.""",
                      "shutdown: would log off forced",
                      "shutdown: the pending shutdown is aborted"}, log)
    End Sub

    <Fact>
    Public Sub OpenAWebsiteHandsTheUrlToTheBrowser()
        Dim log = RunByCorners("Open a Website" & vbTab & "Open http://example.org/a" & vbCrLf & "9|http://example.org/a" & vbTab & "4" & vbCrLf, BottomRight)
        Assert.Equal({"browser: open http://example.org/a"}, log)
    End Sub

End Class
