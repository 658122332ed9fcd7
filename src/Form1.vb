' Watches the mouse cursor for visits to four calibrated screen corners, turns each run of corner
' visits into a string of digits, and runs the task of every saved script whose Content equals
' that string. BackLoop polls the cursor every 10 ms on the form's own thread and uses
' CornerCompare against the points that LoadSides reads from settings. The combination ends when
' the idle time runs out or the mouse hook reports its event, and CombinationEnd then calls
' PerformTask for each match. Scripts live in the Scripts list, which is read from Scripts.cru at
' load and written back when a script is created and when the form closes. The Mode flag, shared
' by BackLoop, the tray menu and FormClosing, decides whether polling goes on.
#Region "Imports block"

Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.IO
Imports Microsoft.Win32

#End Region

Public Class Form1

#Region "Structures"

    ''' <summary>
    ''' One user-defined gesture: Content is the corner sequence as digits 1 to 4 (for example
    ''' "142"), and Task is the action run when a recorded sequence equals it.
    ''' </summary>
    Public Structure Script
        Dim Task As TaskStructure
        Dim ScriptName As String
        Dim ScriptDescription As String
        Dim Content As String
    End Structure

    ''' <summary>
    ''' TaskNo selects the branch in PerformTask, and TaskParameter is its argument, such as a path,
    ''' a phrase or an address.
    ''' </summary>
    Public Structure TaskStructure
        Dim TaskParameter As String
        Dim TaskNo As Integer
    End Structure

#End Region

#Region "Declarations"

    ''' <summary>
    ''' Screen points that count as the top-left, top-right, bottom-left and bottom-right corners.
    ''' CornerCompare matches them exactly, so they must hold the cursor's resting position at each
    ''' corner.
    ''' </summary>
    Private tleft, tright, bleft, bright As Point
    Dim AppDir As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Holds Script values. Because Script is a structure, each element is a boxed copy, and
    ''' changing the loop variable in a For Each does not change the stored element.
    ''' </summary>
    Public Scripts As New ArrayList
    ''' <summary>
    ''' Idle time in seconds. BackLoop compares it, multiplied by 1000, with count.
    ''' </summary>
    Private Donothing As Integer
    Private AutoPlay As Boolean
    WithEvents MHook As MouseHook
    ''' <summary>
    ''' Corner digits gathered so far in the current combination, such as "1" and then "14".
    ''' </summary>
    Private TempScript As String
    ''' <summary>
    ''' True while BackLoop should keep polling. Setting it to False makes the loop exit on its next
    ''' pass.
    ''' </summary>
    Private Mode As Boolean = False
    Private LastCoordinates As Point
    ''' <summary>
    ''' True once a first corner has started a combination.
    ''' </summary>
    Private once As Boolean = False
    ''' <summary>
    ''' Approximate milliseconds since the last new corner, because it grows by 10 on each 10 ms
    ''' pass.
    ''' </summary>
    Private count As Integer

#End Region

#Region "Minimize All Functions"

    ''' <summary>
    ''' Synthesizes one key press or release through user32. Passing KEYEVENTF_KEYUP as dwFlags
    ''' makes it a release, and 0 makes it a press.
    ''' </summary>
    Private Declare Sub keybd_event Lib "user32" _
     Alias "keybd_event" _
     (ByVal bVk As Byte, _
      ByVal bScan As Byte, _
      ByVal dwFlags As Integer, _
      ByVal dwExtraInfo As IntPtr)

    Private Const KEYEVENTF_KEYUP As Integer = &H2
    Private Const VK_LWIN As Integer = &H5B

#End Region

#Region "Delete Script"

    ''' <summary>
    ''' Removes only the first script with a matching name. Leaving the sub right after Remove means
    ''' the enumeration never resumes over a list that has just changed.
    ''' </summary>
    Sub DeleteScriptByName(ByVal ScriptName As String)
        For Each S As Script In Scripts
            If S.ScriptName = ScriptName Then
                Scripts.Remove(S)
                Exit Sub
            End If
        Next
    End Sub

#End Region

#Region "Programming Functions"

    ''' <summary>
    ''' Clearing Mode lets a running BackLoop leave its While. A non-empty list is saved, and an
    ''' empty one removes the file, so Loadsettings finds nothing to load next time.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Mode = False
        If Scripts.Count > 0 Then
            SaveScripts(AppDir & "\Scripts.cru")
        Else
            ' Any error from the delete is ignored, and closing goes on.
            On Error Resume Next
            If File.Exists(AppDir & "\Scripts.cru") Then File.Delete(AppDir & "\Scripts.cru")
        End If
        MiniIcon.Visible = False
    End Sub

#Region "Save/Load Settings"

#Region "Save Scripts"

    ''' <summary>
    ''' Builds the whole file in memory and writes it in one call, replacing any earlier content. A
    ''' failure is shown to the user and is not passed to the caller.
    ''' </summary>
    Private Sub SaveScripts(ByVal where As String)
        Dim text As String = Nothing
        For Each S As Script In Scripts
            ' Each script is written as two lines: "name<TAB>description", then
            ' "TaskNo|TaskParameter<TAB>Content". LoadScripts splits on these separators, so
            ' the name, description and parameter must contain no tab or line break.
            text &= S.ScriptName & vbTab & S.ScriptDescription & vbCrLf & S.Task.TaskNo & "|" & S.Task.TaskParameter & vbTab & S.Content & vbCrLf
        Next
        Try
            File.WriteAllText(where, text)
        Catch ex As Exception
            MsgBox("An error happend during your scripts saving: " & ex.Message, MsgBoxStyle.Exclamation, "Error!")
        End Try
        text = Nothing
    End Sub

#End Region

#Region "Load Settings"

    ''' <summary>
    ''' Appends the file's scripts to Scripts without clearing it first, so a caller that reloads
    ''' must clear the list itself. If the file cannot be opened, the exception reaches the caller,
    ''' because the open happens before the Try.
    ''' </summary>
    Private Sub LoadScripts(ByVal Fromwhere As String)
        Dim LoadedScript As New Script
        Dim LoadMyScripts As StreamReader = File.OpenText(Fromwhere)
        Try
            Dim input As String = LoadMyScripts.ReadLine()
            ' An empty file holds no script, so the end is tested before the first record.
            Do Until input = Nothing
                LoadedScript = New Script
                Dim splitted As String() = Split(input, vbTab)
                LoadedScript.ScriptName = splitted(0)
                LoadedScript.ScriptDescription = splitted(1)
                input = LoadMyScripts.ReadLine()
                splitted = Split(input, vbTab)
                ' Only the first "|" separates, so the parameter keeps any "|" of its own.
                Dim TaskParts As String() = Split(splitted(0), "|", 2)
                ' The text before the first "|" is converted implicitly to Integer. For example,
                ' "4|hello" gives TaskNo 4 and TaskParameter "hello".
                LoadedScript.Task.TaskNo = TaskParts(0)
                LoadedScript.Task.TaskParameter = TaskParts(1)
                LoadedScript.Content = splitted(1)
                ' Add stores a boxed copy of the structure, so resetting LoadedScript afterwards
                ' leaves the stored script unchanged.
                Scripts.Add(LoadedScript)
                LoadedScript = Nothing
                splitted = Nothing
                TaskParts = Nothing
                input = LoadMyScripts.ReadLine()
            Loop
        Finally
            ' Finally closes the reader even when a malformed record makes the split or the
            ' conversion throw.
            LoadMyScripts.Close()
        End Try

    End Sub

#End Region

#End Region

#Region "Load"

    ''' <summary>
    ''' On the first run, Form2 and an explanatory message are shown before normal startup. The form
    ''' starts fully transparent, and Form1_Shown makes it visible again.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Settings.First Then
            Form2.Show()
            MsgBox("In this screen you will configure Crusper , this configuration is very important in order for Crusper to work. Please move your mouse over the required corner, it means you have to place your  mouse over the corner until you can't move the mouse any more (sometimes you won't be able to see the mouse, which means your screen configuration isn't correct).", MsgBoxStyle.Exclamation, "Important Information!")
        End If
        ' Assigning the WithEvents field connects the MouseEvent handler to this hook.
        MHook = New MouseHook
        Loadsettings()
        Me.Opacity = 0
    End Sub

    ''' <summary>
    ''' Copies the idle time and the auto-run flag into fields that BackLoop reads on every pass,
    ''' then loads the corners and any saved scripts.
    ''' </summary>
    Private Sub Loadsettings()
        Donothing = My.Settings.DoNothing
        AutoPlay = My.Settings.AutoPlay
        LoadSides()
        If File.Exists(AppDir & "\Scripts.cru") Then LoadScripts(AppDir & "\Scripts.cru")
    End Sub

#End Region

#Region "Script Loop"

    ''' <summary>
    ''' Polls on the UI thread and calls DoEvents on each pass so the form and tray icon stay
    ''' responsive. It returns only when Mode becomes False.
    ''' </summary>
    Public Sub BackLoop()
        While Mode = True
            ' Before a combination starts, count stays unchanged until the cursor lands on a
            ' corner. CornerCompare's Integer result is stored in the String TempScript, so a
            ' corner hit gives a digit and a miss gives "0".
            If once = False Then
                TempScript = CornerCompare(Cursor.Position)
                If TempScript <> 0 Then
                    once = True
                    ' Starts timing at 10 so the first pass of the combination is counted.
                    count += 10
                    MiniIcon.Icon = My.Resources.Wait
                    MiniIcon.Text = "Waiting for more input"
                End If
            Else
                ' Time keeps running on every pass of a combination and is reset only when a new
                ' corner is reached.
                count += 10
                Dim Corner As Integer = CornerCompare(Cursor.Position)
                ' Comparing with LastCoordinates stops a cursor that rests on a corner from being
                ' appended again every 10 ms. Leaving the corner and coming back appends the digit
                ' again, so "11" is possible.
                If Corner <> Nothing And Cursor.Position <> LastCoordinates Then
                    count = Nothing
                    TempScript &= Corner
                End If
            End If
            LastCoordinates = Cursor.Position
            My.Application.DoEvents()
            ' Ends the combination after the idle time. With Donothing = 2, the limit is 2000,
            ' which is about 200 passes of 10 ms with no new corner.
            If count >= Donothing * 1000 Then


                ' Without AutoPlay, a timeout only discards the gathered digits, and a script runs
                ' only through the mouse hook's event.
                If AutoPlay = True Then
                    CombinationEnd()
                End If
                MiniIcon.Icon = My.Resources.Normal
                MiniIcon.Text = "Crusper - Waiting"
                once = False
                TempScript = Nothing
                LastCoordinates = Nothing
                count = 0
            End If
            ' The 10 ms pause sets the polling rate and the time scale of count.
            Thread.Sleep(10)
        End While
        ' Under Mono, DoEvents swallows the quit message that closing the main form posts, so it
        ' is posted again, past the closed form, once the loop has ended with the form.
        If Me.IsDisposed Then
            My.Application.ApplicationContext.MainForm = Nothing
            Application.ExitThread()
        End If
    End Sub

#End Region

#Region "Crusper Related Sub's"

    ''' <summary>
    ''' Checks for an exact match, testing the top-left point first, so a point that is one pixel
    ''' away returns 0. If two settings hold the same point, the lower code wins.
    ''' </summary>
    Private Function CornerCompare(ByVal Location As Point) As Integer
        If Location = tleft Then
            Return 1
        ElseIf Location = tright Then
            Return 2
        ElseIf Location = bleft Then
            Return 3
        ElseIf Location = bright Then
            Return 4
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Call this again after the corner settings change, because CornerCompare reads only these
    ''' cached fields.
    ''' </summary>
    Public Sub LoadSides()
        tleft = My.Settings.TLeft
        tright = My.Settings.TRight
        bleft = My.Settings.BLeft
        bright = My.Settings.BRight
    End Sub

    ''' <summary>
    ''' When the hook reports event 520 while polling is on, the current combination ends at once,
    ''' whatever the AutoPlay setting.
    ''' </summary>
    Private Sub MouseEvent(ByVal mEvent As Integer) Handles MHook.MouseEvent
        If mEvent = 520 Then
            If Mode = True Then
                CombinationEnd()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs every script whose Content equals the gathered digits, so two scripts with the same
    ''' sequence both run. It then resets the combination state as the timeout does.
    ''' </summary>
    Private Sub CombinationEnd()
        count = 0
        If Len(TempScript) > 0 Then
            For Each S As Script In Scripts
                ' Keeps the UI pumping while each task runs in turn.
                My.Application.DoEvents()
                If S.Content = TempScript Then
                    PerformTask(S.Task.TaskNo, S.Task.TaskParameter)
                End If
            Next
        End If
        MiniIcon.Icon = My.Resources.Normal
        MiniIcon.Text = "Crusper - Waiting"
        once = False
        LastCoordinates = Nothing
        TempScript = Nothing
    End Sub

    ''' <summary>
    ''' Sends Win+M, which minimizes all windows.
    ''' </summary>
    Public Sub MinimizeAll()
        ' The Windows key is pressed first and released last, so the system sees M while the key
        ' is still held.
        keybd_event(VK_LWIN, 0, 0, IntPtr.Zero)
        keybd_event(Keys.M, 0, 0, IntPtr.Zero)
        keybd_event(Keys.M, 0, KEYEVENTF_KEYUP, IntPtr.Zero)
        keybd_event(VK_LWIN, 0, KEYEVENTF_KEYUP, IntPtr.Zero)
    End Sub

#End Region

#Region "Perform Task"

    ''' <summary>
    ''' Task codes 5 to 8 have no case of their own. They fall to Case Else, which runs Par
    ''' minimized, while code 0 runs it in a normal window.
    ''' </summary>
    Private Sub PerformTask(ByVal TaskNo As Integer, ByVal Par As String)
        ' Each branch that can throw shows the error in a message box instead of letting it leave
        ' the polling loop.
        Select Case TaskNo
            Case 0 'Program
                Try
                    ' Shell runs Par as a command line and gives the new window focus.
                    Shell(Par, AppWinStyle.NormalFocus)
                Catch ex As Exception
                    MsgBox("An Error has occurred: " & ex.Message, MsgBoxStyle.Exclamation, "Error!")
                End Try
            Case 1 'File
                Try
                    ' Process.Start opens the path with the program associated with it.
                    Process.Start(Par)
                Catch ex As Exception
                    MsgBox("An Error has occurred: " & ex.Message, MsgBoxStyle.Exclamation, "Error!")
                End Try
            Case 2 'Folder
                Try
                    ' The folder path is given to explorer.exe as its argument.
                    Process.Start("explorer.exe", Par)
                Catch ex As Exception
                    MsgBox("An Error has occurred: " & ex.Message, MsgBoxStyle.Exclamation, "Error!")
                End Try
            Case 3 'Desktop
                MinimizeAll()
            Case 4 'Phrase
                ' SendKeys types into whatever window is active. Characters such as + ^ % ~ and
                ' braces in Par are read as key codes, not as literal text.
                SendKeys.Send(Par)
            Case 9 'Website
                ' Help.ShowHelp is given the address as the help URL, which opens it.
                Help.ShowHelp(Me, Par)
            Case Else
                Try
                    Shell(Par, AppWinStyle.MinimizedFocus)
                Catch ex As Exception
                    MsgBox("An Error has occurred: " & ex.Message, MsgBoxStyle.Exclamation, "Error!")
                End Try
        End Select
    End Sub

#End Region

#Region "Form Resize"

    ''' <summary>
    ''' Minimizing hides the form and leaves only the tray icon.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            MiniIcon.Visible = True
            Me.Hide()
        End If
    End Sub

#End Region

#Region "Shown"

    ''' <summary>
    ''' A "-minimize" argument, as written to the Run key by Button3_Click, starts the form hidden.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If My.Application.CommandLineArgs.Count > 0 Then
            For Each s As String In My.Application.CommandLineArgs
                If s = "-minimize" Then
                    Me.Hide()
                End If
            Next
        End If
        If My.Settings.First Then
            Me.Hide()
        End If
        ' BackLoop is started from the message queue, so Shown returns first: Mono raises Shown
        ' again on every Show until the handler has returned once.
        Me.Opacity = 1
        ' Mode must be True before BackLoop is queued, because the loop exits at once when Mode is
        ' False.
        Mode = True
        Me.BeginInvoke(New MethodInvoker(AddressOf BackLoop))
    End Sub

#End Region

#End Region

#Region "Form Related Sub's"

#Region "Create Button"

    ''' <summary>
    ''' Gathers a task in Dialog1, fills in a suggested name and description for CalibrationDialog,
    ''' and adds the script only if calibration is confirmed. The file is rewritten even when
    ''' calibration is cancelled.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim S As New Script
        Dialog1.Program.Checked = False
        Dialog1.File.Checked = False
        Dialog1.Phrase.Checked = False
        Dialog1.Folder.Checked = False
        Dialog1.Website.Checked = False
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' TaskNumber reads the radio buttons, so it must run before anything resets Dialog1.
            S.Task.TaskNo = TaskNumber()
            S.Task.TaskParameter = Dialog1.TaskPar
            CalibrationDialog.List = Nothing
            CalibrationDialog.SDescription.Clear()
            CalibrationDialog.SName.Clear()
            ' Codes 5 to 8 receive only a label here, and PerformTask runs their parameter through
            ' its Case Else.
            Select Case S.Task.TaskNo
                Case 0
                    CalibrationDialog.SName.Text = "Open " & IO.Path.GetFileNameWithoutExtension(S.Task.TaskParameter)
                    CalibrationDialog.SDescription.Text = S.Task.TaskParameter
                Case 1
                    CalibrationDialog.SName.Text = "Open " & IO.Path.GetFileNameWithoutExtension(S.Task.TaskParameter)
                    CalibrationDialog.SDescription.Text = S.Task.TaskParameter
                Case 2
                    CalibrationDialog.SName.Text = "Open A Folder"
                    CalibrationDialog.SDescription.Text = S.Task.TaskParameter
                Case 3
                    CalibrationDialog.SName.Text = "Go to desktop"
                    CalibrationDialog.SDescription.Text = "Go to desktop immediately."
                Case 4
                    CalibrationDialog.SName.Text = "Type " & S.Task.TaskParameter
                    CalibrationDialog.SDescription.Text = "Type this phrase."
                Case 5
                    CalibrationDialog.SName.Text = "Perform a Restart Operation."
                    CalibrationDialog.SDescription.Text = "Restart Windows."
                Case 6
                    CalibrationDialog.SName.Text = "Perform a Shutdown Operation."
                    CalibrationDialog.SDescription.Text = "Shutdown Windows."
                Case 7
                    CalibrationDialog.SName.Text = "Perform a Log-Off Operation."
                    CalibrationDialog.SDescription.Text = "Log-Off from Windows."
                Case 8
                    CalibrationDialog.SName.Text = "Disable a Shutdown operation."
                    CalibrationDialog.SDescription.Text = "Disable a Windows Shutdown operation (Restart, Log-Off, Etc...)"
                Case 9
                    CalibrationDialog.SName.Text = "Open a Website"
                    CalibrationDialog.SDescription.Text = "Open " & S.Task.TaskParameter
            End Select
            If CalibrationDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' List holds the recorded corner digits that CombinationEnd will compare with
                ' TempScript.
                S.Content = CalibrationDialog.List
                S.ScriptName = CalibrationDialog.SName.Text
                S.ScriptDescription = CalibrationDialog.SDescription.Text
                Scripts.Add(S)

            End If
            SaveScripts(AppDir & "\Scripts.cru")
        End If
        S = Nothing
    End Sub

    ''' <summary>
    ''' The checks run in order, and the first checked option wins. When none of them is checked,
    ''' the result is 9, the website task. The function has no As clause, so it returns Object,
    ''' which is converted on assignment to TaskNo.
    ''' </summary>
    Private Function TaskNumber()
        If Dialog1.Program.Checked = True Then
            Return 0
        ElseIf Dialog1.File.Checked = True Then
            Return 1
        ElseIf Dialog1.Folder.Checked = True Then
            Return 2
        ElseIf Dialog1.Desktop.Checked = True Then
            Return 3
        ElseIf Dialog1.Phrase.Checked = True Then
            Return 4
        ElseIf Dialog1.Restart.Checked = True Then
            Return 5
        ElseIf Dialog1.Shutdown.Checked = True Then
            Return 6
        ElseIf Dialog1.Logoff.Checked = True Then
            Return 7
        ElseIf Dialog1.Disable.Checked = True Then
            Return 8
        Else
            Return 9
        End If
    End Function

#End Region

#Region "Button Color Sub's"

    ''' <summary>
    ''' These handlers switch each button's background between its normal image and its "down" image
    ''' as the pointer enters, presses and leaves.
    ''' </summary>
    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave
        Button1.BackgroundImage = My.Resources.create
    End Sub

    Private Sub Button2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseEnter
        Button2.BackgroundImage = My.Resources.editdown
    End Sub

    Private Sub Button2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseLeave
        Button2.BackgroundImage = My.Resources.edit
    End Sub

    Private Sub Button3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter
        Button3.BackgroundImage = My.Resources.settingsdown
    End Sub

    Private Sub Button3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseLeave
        Button3.BackgroundImage = My.Resources.settings
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseDown
        Button4.BackgroundImage = My.Resources.exitdown
    End Sub

    Private Sub Button4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseEnter
        Button4.BackgroundImage = My.Resources.exitdown
    End Sub

    Private Sub Button4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.MouseLeave
        Button4.BackgroundImage = My.Resources._exit
    End Sub

    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        Button1.BackgroundImage = My.Resources.createdown
    End Sub

#End Region

#Region "Edit Button"

    ''' <summary>
    ''' Fills Dialog2 with each script's name, description and corners in readable form. If the
    ''' dialog is cancelled, the list is cleared and read again from Scripts.cru, so it returns to
    ''' the last saved state.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Scripts.Count > 0 Then
            Dialog2.ListView1.Items.Clear()
            For Each S As Script In Scripts
                Dim Row As ListViewItem = Dialog2.ListView1.Items.Add(S.ScriptName)

                Row.SubItems.Add(S.ScriptDescription)
                Dim Corners As String = Nothing
                ' Maps each digit to a corner name. For example, "142" becomes "Top Left, Bottom
                ' Right, Top Right". Any other character adds no name but still adds a separator.
                For i = 1 To S.Content.Length
                    Dim number As String = Mid(S.Content, i, 1)
                    If number = "1" Then
                        Corners &= "Top Left"
                    ElseIf number = "2" Then
                        Corners &= "Top Right"
                    ElseIf number = "3" Then
                        Corners &= "Bottom Left"
                    ElseIf number = "4" Then
                        Corners &= "Bottom Right"
                    End If
                    If i < S.Content.Length Then
                        Corners &= ", "
                    End If
                Next
                Row.SubItems.Add(Corners)
                Corners = Nothing
            Next

            ' The list is cleared before the reload because LoadScripts only appends.
            If Dialog2.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Scripts.Clear()
                If File.Exists(AppDir & "\Scripts.cru") Then
                    Try
                        LoadScripts(AppDir & "\Scripts.cru")
                    Catch ex As Exception
                        MsgBox("Error: " & ex.Message, MsgBoxStyle.Exclamation, "Error")
                    End Try
                End If
            End If
        Else
            MsgBox("Please add scripts first.", MsgBoxStyle.Information, "Please add scripts first.")
        End If
    End Sub

    Private Sub Button2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        Button2.BackgroundImage = My.Resources.editdown
    End Sub

#End Region

#Region "Settings Button"

    ''' <summary>
    ''' Loads the current settings into the dialog, and on OK saves them and adds or removes the
    ''' startup entry. It then refreshes the cached fields so BackLoop uses the new values on its
    ''' next pass.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Settings.CombinationDelay.Value = My.Settings.DoNothing
        Settings.AutoPlaying.Checked = My.Settings.AutoPlay
        Settings.LoadWindows.Checked = My.Settings.LoadWindows
        If Settings.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Settings.DoNothing = CInt(Settings.CombinationDelay.Value)
            My.Settings.AutoPlay = Settings.AutoPlaying.Checked
            My.Settings.LoadWindows = Settings.LoadWindows.Checked
            My.Settings.Save()
            ' The Run value launches the program with "-minimize", which Form1_Shown reads to
            ' start hidden.
            If My.Settings.LoadWindows Then
                Try
                    Using RunKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                        RunKey.SetValue("Crusper", Application.ExecutablePath & " -minimize")
                    End Using
                Catch ex As Exception
                    MsgBox("An error while trying to make Crusper load with your system: " & ex.Message, MsgBoxStyle.Exclamation, "Error!")
                End Try
            Else
                ' Errors here are ignored, including DeleteValue's exception when no such value
                ' exists.
                Try
                    Using RunKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                        RunKey.DeleteValue("Crusper")
                    End Using
                Catch ex As Exception
                End Try
            End If
            ' Updates the cached copies that BackLoop reads on each pass.
            Donothing = My.Settings.DoNothing
            AutoPlay = My.Settings.AutoPlay
        End If
    End Sub

    Private Sub Button3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseDown
        Button3.BackgroundImage = My.Resources.settingsdown
    End Sub

#End Region

    Private Sub Button1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter
        Button1.BackgroundImage = My.Resources.createdown
    End Sub

#End Region

#Region "Minimize Icon Sub's"

    ''' <summary>
    ''' Shows the form again after the minimize handler hid it.
    ''' </summary>
    Private Sub MiniIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MiniIcon.MouseDoubleClick
        Me.Show()
        Me.BringToFront()
    End Sub

    Private Sub OpenCrusperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenCrusperToolStripMenuItem.Click
        Me.Show()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Flips Mode and updates the tray text and icon to match the new state.
    ''' </summary>
    Private Sub DisableEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableEnable.Click
        If Mode = True Then
            MiniIcon.Text = "Crusper - Disabled"
            DisableEnable.Text = "Enable Crusper"
            MiniIcon.Icon = My.Resources.Sleep
        Else
            MiniIcon.Text = "Crusper - Waiting"
            DisableEnable.Text = "Disable Crusper"
            MiniIcon.Icon = My.Resources.Normal
        End If
        Mode = Not Mode
        ' When polling is turned on, the loop runs from inside this click handler. When it is
        ' turned off, Mode is already False, so BackLoop skips its While and returns.
        BackLoop()
    End Sub

    ''' <summary>
    ''' Closing runs Form1_FormClosing, which stops polling and saves the scripts.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

#End Region

End Class
