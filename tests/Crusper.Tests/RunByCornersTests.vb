Public Class RunByCornersTests

    Private Shared ReadOnly Middle As New Point(Screen.Width \ 2, Screen.Height \ 2)

    ''' <summary>An executable of the test's own that writes its mark into the log.</summary>
    Private Shared Function MarkingProgram(ByVal mark As String, ByVal log As String) As String
        Dim program = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "crusper-marks")).FullName, mark & ".sh")
        File.WriteAllText(program, "#!/bin/sh" & vbLf & "echo " & mark & " >> " & log & vbLf)
        Process.Start("chmod", "+x " & program).WaitForExit()
        Return program
    End Function

    <Fact>
    Public Sub RestingAfterTheCornersRunsEveryMatchingScriptAndNothingElse()
        SetUp()
        Dim log As String = Path.GetTempFileName()
        File.WriteAllText(ScriptsFile, "Program" & vbTab & "-" & vbCrLf & "0|" & MarkingProgram("program", log) & vbTab & "14" & vbCrLf &
                                       "File" & vbTab & "-" & vbCrLf & "1|" & MarkingProgram("file", log) & vbTab & "14" & vbCrLf)
        Dim tray As New List(Of String), afterMatch As String() = Nothing
        Run(Iterator Function()
                Dim main = Forms.Form1
                tray.Add(main.MiniIcon.Text)
                Cursor.Position = TopLeft
                Yield 100
                Cursor.Position = BottomRight
                Yield 100
                Cursor.Position = Middle
                Yield 300
                tray.Add(main.MiniIcon.Text)
                Yield 2500
                tray.Add(main.MiniIcon.Text)
                afterMatch = File.ReadAllLines(log)
                Cursor.Position = TopLeft
                Yield 100
                Cursor.Position = BottomLeft
                Yield 100
                Cursor.Position = Middle
                Yield 2500
                main.Close()
            End Function)
        Assert.Equal({"Crusper - Waiting", "Waiting for more input", "Crusper - Waiting"}, tray)
        Assert.Equal({"file", "program"}, afterMatch.OrderBy(Function(l) l))
        Assert.Equal(2, File.ReadAllLines(log).Length)
    End Sub

    <Fact>
    Public Sub TypeAPhraseTypesIntoTheFocusedTextBox()
        SetUp()
        File.WriteAllText(ScriptsFile, "Type hello" & vbTab & "Type this phrase." & vbCrLf & "4|hello" & vbTab & "2" & vbCrLf)
        Dim typed As String = Nothing
        Run(Iterator Function()
                Dim note As New Form With {.Text = "Note"}, box As New TextBox
                note.Controls.Add(box)
                note.Show()
                box.Focus()
                ' With no window manager, the keyboard follows the X input focus.
                Process.Start("xdotool", "windowfocus " & note.Handle.ToInt64()).WaitForExit()
                Yield 300
                Cursor.Position = TopRight
                Yield 100
                Cursor.Position = Middle
                Yield 2500
                typed = box.Text
                note.Close()
                Forms.Form1.Close()
            End Function)
        Assert.Equal("hello", typed)
    End Sub

End Class
