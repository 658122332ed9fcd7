Public Class CreateEditTests

    ''' <summary>Waits for the window with this title, closes it and says whether it came.</summary>
    Private Shared Iterator Function Dismiss(ByVal title As String, ByVal seen As List(Of String)) As IEnumerable(Of Integer)
        For i = 1 To 20
            Dim box = Window(title)
            If box IsNot Nothing Then
                seen.Add(title)
                box.Close()
                Exit For
            End If
            Yield 100
        Next
        Yield 200
    End Function

    <Fact>
    Public Sub CreatesAScriptWithItsRefusals()
        SetUp()
        File.Delete(ScriptsFile)
        Dim seen As New List(Of String), proposed As String = Nothing, typed As String = Nothing, byClicks As String = Nothing
        Run(Iterator Function()
                Dim main = Forms.Form1
                Click(main.Button2)
                For Each s In Dismiss("Please add scripts first.", seen) : Yield s : Next

                ' A task from an input box, its corners hovered with Automatic Click on.
                Click(main.Button1)
                Yield 300
                Dim tasks = Forms.Dialog1
                Click(tasks.OK_Button)
                For Each s In Dismiss("Please pick a task first", seen) : Yield s : Next
                tasks.BeginInvoke(New MethodInvoker(Sub() tasks.Phrase.Checked = True))
                Yield 500
                Dim box = Window("Please type a phrase")
                box.Controls.OfType(Of TextBox).First().Text = "hello"
                box.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                Yield 200
                Click(tasks.OK_Button)
                Yield 500
                Dim calibration = Forms.CalibrationDialog
                proposed = calibration.SName.Text & "|" & calibration.SDescription.Text
                Click(calibration.OK)
                For Each s In Dismiss("Cannot continue", seen) : Yield s : Next
                calibration.CheckBox1.Checked = True
                For Each corner In {calibration.TL, calibration.BR, calibration.TR}
                    Cursor.Position = corner.PointToScreen(New Point(5, 5))
                    Yield 150
                    Cursor.Position = corner.PointToScreen(New Point(6, 6))
                    Yield 150
                Next
                Cursor.Position = New Point(Screen.Width \ 2, Screen.Height \ 2)
                calibration.SName.Text = ""
                Click(calibration.OK)
                For Each s In Dismiss("Please fill the Script Name and Script Description boxes.", seen) : Yield s : Next
                calibration.SName.Text = "Say hello"
                calibration.OK.PerformClick()
                Yield 300
                typed = File.ReadAllText(ScriptsFile)

                ' A task without a parameter, ten corners clicked with Automatic Click off.
                Click(main.Button1)
                Yield 300
                tasks.Desktop.Checked = True
                Click(tasks.OK_Button)
                Yield 500
                calibration.CheckBox1.Checked = False
                For i = 1 To 5
                    calibration.BL.PerformClick()
                    calibration.TL.PerformClick()
                Next
                byClicks = calibration.SName.Text & "|" & calibration.SDescription.Text & "|" & Crusper.CalibrationDialog.List
                calibration.OK.PerformClick()
                Yield 300
                main.Close()
            End Function)
        Assert.Equal({"Please add scripts first.", "Please pick a task first", "Cannot continue", "Please fill the Script Name and Script Description boxes."}, seen)
        Assert.Equal("Type hello|Type this phrase.", proposed)
        Assert.Equal("Say hello" & vbTab & "Type this phrase." & vbCrLf & "4|hello" & vbTab & "142" & vbCrLf, typed)
        Assert.Equal("Go to desktop|Go to desktop immediately.|3131313131", byClicks)
        Assert.Matches("Go to desktop\tGo to desktop immediately.\r\n3\|[^\t]*\t3131313131\r\n$", File.ReadAllText(ScriptsFile))
    End Sub

    <Fact>
    Public Sub EditListsDeletesAndCancelsWithItsRefusal()
        SetUp()
        File.WriteAllText(ScriptsFile, "Home" & vbTab & "Desktop" & vbCrLf & "3|" & vbTab & "14" & vbCrLf &
                                       "Site" & vbTab & "Open it" & vbCrLf & "9|http://example.org" & vbTab & "23" & vbCrLf &
                                       "Home" & vbTab & "Desktop" & vbCrLf & "3|" & vbTab & "41" & vbCrLf)
        Dim seen As New List(Of String), rows As String = Nothing, afterDelete As Integer, afterCancel As String = Nothing
        Run(Iterator Function()
                Dim main = Forms.Form1, edit = Forms.Dialog2
                Click(main.Button2)
                Yield 500
                rows = String.Join(";", edit.ListView1.Items.Cast(Of ListViewItem).Select(
                    Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
                Click(edit.DeleteButt)
                For Each s In Dismiss("Please select a script first.", seen) : Yield s : Next
                edit.ListView1.Items(0).Selected = True
                edit.DeleteButt.PerformClick()
                afterDelete = main.Scripts.Count
                edit.Cancel_Button.PerformClick()
                Yield 300
                afterCancel = String.Join(",", main.Scripts.Cast(Of Crusper.Form1.Script).Select(Function(s) s.ScriptName))

                Click(main.Button2)
                Yield 500
                ' The selected "Home" goes, not the first script of that name.
                edit.ListView1.Items(1).Selected = True
                edit.ListView1.Items(2).Selected = True
                edit.DeleteButt.PerformClick()
                edit.OK_Button.PerformClick()
                Yield 300
                main.Close()
            End Function)
        Assert.Equal("Home|Desktop|Top Left, Bottom Right;Site|Open it|Top Right, Bottom Left;Home|Desktop|Bottom Right, Top Left", rows)
        Assert.Equal({"Please select a script first."}, seen)
        Assert.Equal(2, afterDelete)
        Assert.Equal("Home,Site,Home", afterCancel)
        Assert.Equal("Home" & vbTab & "Desktop" & vbCrLf & "3|" & vbTab & "14" & vbCrLf, File.ReadAllText(ScriptsFile))
    End Sub

End Class
