Public Class TrayTests

    <Fact>
    Public Sub TrayMenuDisablesEnablesShowsAndExits()
        SetUp()
        Dim log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("STUBS_LOG", log)
        File.WriteAllText(ScriptsFile, "Go home" & vbTab & "Desktop" & vbCrLf & "3|" & vbTab & "1" & vbCrLf)
        Dim disabled As String = Nothing, whileDisabled As Integer = -1, whileEnabled As Integer
        Dim shown As New List(Of Boolean)
        Run(Iterator Function()
                Dim main = Forms.Form1
                main.DisableEnable.PerformClick()
                disabled = main.MiniIcon.Text & "|" & main.DisableEnable.Text
                For Each enabled In {False, True}
                    Cursor.Position = TopLeft
                    Yield 100
                    Cursor.Position = New Point(Screen.Width \ 2, Screen.Height \ 2)
                    Yield 2500
                    If enabled Then
                        whileEnabled = File.ReadAllLines(log).Length
                    Else
                        whileDisabled = File.ReadAllLines(log).Length
                        main.BeginInvoke(New MethodInvoker(AddressOf main.DisableEnable.PerformClick))
                        Yield 200
                    End If
                Next

                ' Started with -minimize, the window is in the tray. Minimizing cannot be shown
                ' here: with no window manager, X never minimizes a window.
                shown.Add(main.Visible)
                main.OpenCrusperToolStripMenuItem.PerformClick()
                Yield 200
                shown.Add(main.Visible)
                main.Hide()
                Yield 200
                GetType(Crusper.Form1).GetMethod("MiniIcon_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Invoke(main, {main.MiniIcon, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                Yield 200
                shown.Add(main.Visible)
                main.ExitToolStripMenuItem.PerformClick()
            End Function, "-minimize")
        Environment.SetEnvironmentVariable("STUBS_LOG", Nothing)
        Assert.Equal("Crusper - Disabled|Enable Crusper", disabled)
        Assert.Equal(0, whileDisabled)
        Assert.Equal(4, whileEnabled)
        Assert.Equal({False, True, True}, shown)
    End Sub

End Class
