Imports Microsoft.Win32

Public Class SettingsTests

    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    Private Shared Function Field(ByVal main As Crusper.Form1, ByVal name As String) As Object
        Return GetType(Crusper.Form1).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main)
    End Function

    <Fact>
    Public Sub OkSavesTheSettingsAndTheRunValueAndTheLoopUsesThemCancelKeepsThem()
        SetUp()
        Dim runValue As Object = Nothing, loopDelay As Object = Nothing, loopAutoPlay As Object = Nothing
        Dim shownDelay As Decimal, runValueAfterUncheck As Object = "not read", delayAfterCancel As Integer
        Run(Iterator Function()
                Dim main = Forms.Form1
                Click(main.Button3)
                Yield 300
                Dim dialog = Forms.Settings
                shownDelay = dialog.CombinationDelay.Value
                dialog.CombinationDelay.Value = 3
                dialog.AutoPlaying.Checked = False
                dialog.LoadWindows.Checked = True
                dialog.OK_Button.PerformClick()
                Yield 300
                runValue = Registry.CurrentUser.OpenSubKey(RunKey).GetValue("Crusper")
                loopDelay = Field(main, "Donothing")
                loopAutoPlay = Field(main, "AutoPlay")

                Click(main.Button3)
                Yield 300
                dialog.LoadWindows.Checked = False
                dialog.OK_Button.PerformClick()
                Yield 300
                runValueAfterUncheck = Registry.CurrentUser.OpenSubKey(RunKey).GetValue("Crusper")

                Click(main.Button3)
                Yield 300
                dialog.CombinationDelay.Value = 5
                dialog.Cancel_Button.PerformClick()
                Yield 300
                delayAfterCancel = Settings.DoNothing
                main.Close()
            End Function)
        Assert.Equal(1D, shownDelay)
        Assert.EndsWith(" -minimize", CStr(runValue))
        Assert.Equal(3, loopDelay)
        Assert.Equal(False, loopAutoPlay)
        Assert.Null(runValueAfterUncheck)
        Assert.Equal(3, delayAfterCancel)
        Settings.Reload()
        Assert.Equal(3, Settings.DoNothing)
        Assert.False(Settings.AutoPlay)
    End Sub

End Class
