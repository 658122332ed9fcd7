' Lets the user build a combination by selecting the four corner controls in turn, each selection
' appending that corner's digit to the shared List string. Mouse leave clears a corner's checked
' state, so entering it again raises CheckedChanged anew and repeats the digit. With CheckBox1
' checked, hovering alone does the selecting. OK closes with DialogResult OK only once both text
' boxes are filled and List holds at least one digit, and the sequence stays in the shared field.
' The remaining handlers swap button background images on mouse events.
Imports System.Windows.Forms
Public Class CalibrationDialog
    ''' <summary>
    ''' Shared, so the sequence outlives a single dialog instance; nothing in this class ever clears
    ''' it.
    ''' </summary>
    Public Shared List As String

    Private Sub TL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TL.CheckedChanged
        If TL.Checked Then
            ' The digit is appended to the text, so the sequence can grow to any length: from
            ' empty, top left then bottom left gives "1", then "13". The digits are top left 1,
            ' top right 2, bottom left 3, bottom right 4.
            List = List & 1
        End If
    End Sub

    ''' <summary>
    ''' Only the change to checked appends a digit; the unchecking done on mouse leave also raises
    ''' this handler but adds nothing.
    ''' </summary>
    Private Sub BL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BL.CheckedChanged
        If BL.Checked Then
            List = List & 3
        End If
    End Sub
    Private Sub BR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BR.CheckedChanged
        If BR.Checked Then
            List = List & 4
        End If
    End Sub


    Private Sub TR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TR.CheckedChanged
        If TR.Checked Then
            List = List & 2
        End If
    End Sub
    

    ''' <summary>
    ''' Resetting here lets the same corner be recorded twice: top left, leave, then top left again
    ''' gives "11". Without it the corner would stay checked, and selecting it again would raise no
    ''' change.
    ''' </summary>
    Private Sub TL_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TL.MouseLeave
        If TL.Checked = True Then
            TL.Checked = False
        End If
    End Sub

    Private Sub TL_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TL.MouseMove
        ' With automatic click on, hovering selects the corner without a click.
        If Me.CheckBox1.CheckState = CheckState.Checked Then TL.Checked = True
    End Sub

    Private Sub TR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TR.MouseLeave
        If TR.Checked = True Then
            TR.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer is over the corner, but once the corner is
    ''' checked, setting Checked to True again raises no CheckedChanged, so one visit appends one
    ''' digit.
    ''' </summary>
    Private Sub TR_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TR.MouseMove
        If Me.CheckBox1.CheckState = CheckState.Checked Then TR.Checked = True
    End Sub

    Private Sub BL_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BL.MouseLeave
        If BL.Checked = True Then
            BL.Checked = False
        End If
    End Sub

    Private Sub BL_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BL.MouseMove
        If Me.CheckBox1.CheckState = CheckState.Checked Then BL.Checked = True
    End Sub

    Private Sub BR_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BR.MouseLeave
        If BR.Checked = True Then
            BR.Checked = False
        End If
    End Sub

    Private Sub BR_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BR.MouseMove
        If Me.CheckBox1.CheckState = CheckState.Checked Then BR.Checked = True
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Both text boxes must be non-empty before the sequence is checked at all; an empty name
        ' or description shows the information box and the dialog stays open.
        If Len(Me.SDescription.Text) > 0 And Len(Me.SName.Text) <> 0 Then
            ' The sequence starts empty, so any recorded corner makes it non-empty.
            If Len(List) > 0 Then
                ' Setting DialogResult before Close is what tells the code that showed the dialog
                ' that it ended through OK rather than Cancel.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                MsgBox("Please create a Combination first.", MsgBoxStyle.Exclamation, "Cannot continue")
            End If
        Else
            MsgBox("Please fill the Script Name and Script Description boxes.", MsgBoxStyle.Information, "Please fill the Script Name and Script Description boxes.")
        End If
    End Sub

    ''' <summary>
    ''' Cancel leaves List as it is, so digits already appended stay in the shared field.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The OK button image follows the pointer: pressed on mouse down, highlighted on enter, and
    ''' plain again on leave.
    ''' </summary>
    Private Sub OK_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OK.MouseDown
        Me.OK.BackgroundImage = My.Resources.OKDown
    End Sub
    Private Sub OK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.MouseEnter
        Me.OK.BackgroundImage = My.Resources.OKover
    End Sub
    Private Sub OK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.MouseLeave
        Me.OK.BackgroundImage = My.Resources.OK
    End Sub
    Private Sub Cancel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cancel.MouseDown
        Me.Cancel.BackgroundImage = My.Resources.Cancel
    End Sub
    Private Sub Cancel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.MouseEnter
        Me.Cancel.BackgroundImage = My.Resources.CancelOver
    End Sub
    Private Sub Cancel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.MouseLeave
        Me.Cancel.BackgroundImage = My.Resources.Cancel
    End Sub
End Class
