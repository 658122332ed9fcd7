''' <summary>
''' Lets the user pick one kind of task and stores the value that task needs in the shared TaskPar
''' field. Each option's CheckedChanged handler fills TaskPar as soon as the option is checked. The
''' value comes from a file picker, a folder picker or a text prompt, or is a fixed shutdown command
''' line. If a prompt is cancelled or left empty, the handler unchecks the option again. OK closes
''' the dialog with an OK result only while some option is checked, so an OK result means the
''' checked option's handler has set TaskPar. The mouse handlers only swap button images.
''' </summary>
Public Class Dialog1
    ''' <summary>
    ''' Shared, so it outlives the dialog instance and holds whatever the most recently checked
    ''' option stored; unchecking an option does not clear it.
    ''' </summary>
    Public Shared TaskPar As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Any one of the ten options counts; with none checked the dialog stays open and only a
        ' warning is shown.
        If Program.Checked Or File.Checked Or Folder.Checked Or Website.Checked Or Shutdown.Checked Or Restart.Checked Or Logoff.Checked Or Desktop.Checked Or Phrase.Checked Or Disable.Checked Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Please select a task first.", MsgBoxStyle.Exclamation, "Please pick a task first")
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub OK_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.MouseEnter
        OK_Button.BackgroundImage = My.Resources.OKover
    End Sub

    Private Sub OK_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.MouseLeave
        OK_Button.BackgroundImage = My.Resources.OK
    End Sub

    Private Sub Cancel_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.MouseEnter
        Cancel_Button.BackgroundImage = My.Resources.CancelOver
    End Sub

    Private Sub Cancel_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.MouseLeave
        Cancel_Button.BackgroundImage = My.Resources.Cancel
    End Sub

    Private Sub Program_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Program.CheckedChanged
        ' The guard matters because CheckedChanged also fires on unchecking, including the reset
        ' below, which would otherwise reopen the picker.
        If Program.Checked Then
            Dim open As New OpenFileDialog
            open.Filter = "Exectuble Files (*.exe)|*.exe"
            open.FileName = Nothing
            open.Title = "Please select the program exectuble file"
            If open.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TaskPar = open.FileName
            Else
                ' Cancelling the picker unchecks the option, so OK cannot succeed with this option
                ' checked but no file chosen for it.
                Program.Checked = False
            End If
        End If
    End Sub

    Private Sub Folder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Folder.CheckedChanged
        If Folder.Checked Then
            Dim open As New FolderBrowserDialog
            open.SelectedPath = Nothing
            open.Description = "Please select the folder you would like to open using the combination."
            If open.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TaskPar = open.SelectedPath
            Else
                ' Same reset as for Program when the folder picker is cancelled.
                Folder.Checked = False
            End If
        End If
    End Sub

    Private Sub File_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File.CheckedChanged
        If File.Checked Then
            Dim open As New OpenFileDialog
            ' Any file type is accepted here, unlike the .exe-only filter used for Program.
            open.Filter = "All Files (*.*)|*.*"
            open.FileName = Nothing
            open.Title = "Please select the program exectuble file"
            If open.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TaskPar = open.FileName
            Else
                File.Checked = False
            End If
        End If
    End Sub

    Private Sub Phrase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phrase.CheckedChanged
        If Phrase.Checked Then
            Dim Input As String = InputBox("Please type the phrase you would like to be typed.", "Please type a phrase")
            ' InputBox returns an empty string when cancelled, so both cancel and an empty entry
            ' uncheck the option.
            If Input.Length > 0 Then
                TaskPar = Input
            Else
                Phrase.Checked = False
            End If
        End If
    End Sub

    Private Sub Restart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Restart.CheckedChanged
        If Restart.Checked Then
            ' -r restarts, -f forces running applications closed, -t 10 waits ten seconds and -c
            ' shows the quoted message during that wait.
            TaskPar = "shutdown -r -f -t 10 -c ""Crusper has been told (by one of your combinations) to perform a Restart operation , Windows will now shutdown."""
        End If
    End Sub

    Private Sub Shutdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shutdown.CheckedChanged
        If Shutdown.Checked Then
            ' Same as Restart but -s powers the machine off instead of restarting.
            TaskPar = "shutdown -s -f -t 10 -c ""Crusper has been told (by one of your combinations) to perform a Shutdown operation , Windows will now shutdown."""
        End If
    End Sub

    Private Sub Logoff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logoff.CheckedChanged
        If Logoff.Checked Then
            ' -l logs off the current user at once; shutdown.exe refuses -t with -l.
            TaskPar = "shutdown -l -f"
        End If
    End Sub

    Private Sub Disable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Disable.CheckedChanged
        If Disable.Checked Then
            ' -a aborts a pending shutdown or restart, such as one started by the Shutdown or
            ' Restart options during their ten-second delay.
            TaskPar = "shutdown -a"
        End If
    End Sub

    Private Sub Website_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Website.CheckedChanged
        If Website.Checked Then
            Dim Input As String = InputBox("Please type the Website URL (including the http://) you would like to be opened.", "Please type a Website URL", "http://")
            If Input.Length > 0 Then
                TaskPar = Input
            Else
                Website.Checked = False
            End If
        End If
    End Sub

End Class
