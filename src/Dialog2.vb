''' <summary>
''' A modal dialog that deletes scripts from Form1's Scripts list and reports OK or Cancel to its
''' caller through DialogResult. The Delete button removes each selected row of ListView1 together
''' with the entry at the same index in Form1.Scripts, so the list view and that list must match in
''' order and length. The three buttons swap their background images on enter, press and leave to
''' show hover and pressed states.
''' </summary>
Public Class Dialog2

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The code that showed this dialog modally reads OK from DialogResult after Close returns
        ' control to it.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub OK_Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OK_Button.MouseDown
        OK_Button.BackgroundImage = My.Resources.OKDown
    End Sub

    Private Sub OK_Button_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.MouseEnter
        OK_Button.BackgroundImage = My.Resources.OKover
    End Sub

    Private Sub OK_Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.MouseLeave
        OK_Button.BackgroundImage = My.Resources.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel only sets the result and closes; scripts already deleted in this dialog are not
        ' put back.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Cancel_Button_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cancel_Button.MouseDown
        Cancel_Button.BackgroundImage = My.Resources.canceldown
    End Sub

    Private Sub Cancel_Button_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.MouseEnter
        Cancel_Button.BackgroundImage = My.Resources.CancelOver
    End Sub

    Private Sub Cancel_Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.MouseLeave
        Cancel_Button.BackgroundImage = My.Resources.Cancel
    End Sub

    Private Sub DeleteButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButt.Click
        If ListView1.SelectedIndices.Count > 0 Then
            ' Each pass removes the first selected row, and the remaining selected rows shift up,
            ' so index 0 always names the next one. For example, with rows 1 and 3 selected,
            ' script 1 goes first, old row 3 becomes row 2, and it goes next.
            Do
                ' The rows stand in the order of Form1's list, so the row's index names its script
                ' even where two scripts share a name; the script is deleted before its row goes.
                Form1.Scripts.RemoveAt(ListView1.SelectedIndices(0))
                ListView1.Items.Remove(ListView1.SelectedItems(0))
            Loop Until ListView1.SelectedIndices.Count < 1
        Else
            ' With nothing selected, nothing is removed and only this warning shows.
            MsgBox("Please select a script first.", MsgBoxStyle.Exclamation, "Please select a script first.")
        End If

    End Sub

    Private Sub DeleteButt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DeleteButt.MouseDown
        DeleteButt.BackgroundImage = My.Resources.deletedown
    End Sub

    Private Sub DeleteButt_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButt.MouseEnter
        DeleteButt.BackgroundImage = My.Resources.deleteover
    End Sub

    Private Sub DeleteButt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButt.MouseLeave
        DeleteButt.BackgroundImage = My.Resources.delete
    End Sub

    Private Sub Dialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
