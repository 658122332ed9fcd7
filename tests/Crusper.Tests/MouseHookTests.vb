Public Class MouseHookTests

    <Fact>
    Public Sub MiddleButtonRunsTheVisitedCombinationGoingToTheDesktop()
        SetUp(autoPlay:=False)
        Settings.DoNothing = 5
        Settings.Save()
        Dim log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("STUBS_LOG", log)
        File.WriteAllText(ScriptsFile, "Go home" & vbTab & "Desktop" & vbCrLf & "3|" & vbTab & "12" & vbCrLf)
        Dim beforeClick As String = Nothing
        Run(Iterator Function()
                Cursor.Position = TopLeft
                Yield 200
                Cursor.Position = TopRight
                Yield 200
                Cursor.Position = New Point(Screen.Width \ 2, Screen.Height \ 2)
                Yield 500
                beforeClick = File.ReadAllText(log)
                Process.Start("xdotool", "click 2").WaitForExit()
                Yield 500
                Forms.Form1.Close()
            End Function)
        Environment.SetEnvironmentVariable("STUBS_LOG", Nothing)
        Assert.Equal("", beforeClick)
        Assert.Equal({"keybd_event: vk=0x5B down", "keybd_event: vk=0x4D down", "keybd_event: vk=0x4D up", "keybd_event: vk=0x5B up"}, File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub MiddleClicksWhileADialogIsOpenLeaveTheProgramRunning()
        SetUp()
        Dim dialogOpen As Boolean
        Run(Iterator Function()
                Click(Forms.Form1.Button3)
                Yield 300
                Process.Start("xdotool", "click 2").WaitForExit()
                Yield 300
                Process.Start("xdotool", "click 2").WaitForExit()
                Yield 300
                dialogOpen = Forms.Settings.Visible
                Forms.Settings.Cancel_Button.PerformClick()
                Yield 300
                Forms.Form1.Close()
            End Function)
        Assert.True(dialogOpen)
    End Sub

End Class
