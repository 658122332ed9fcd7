Public Class Form2

    ''' <summary>
    ''' The corner asked for next, 0 to 3, in the order of CornerCompare's codes 1 to 4.
    ''' </summary>
    Private Corner As Integer
    Private CornerNames() As String = {"top left", "top right", "bottom left", "bottom right"}

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowCorner()
    End Sub

    Private Sub ShowCorner()
        Label1.Text = "Corner " & Corner + 1 & " of 4: move your mouse into the " & CornerNames(Corner) & " corner of the screen until it can't move any more, then press Enter."
    End Sub

    ''' <summary>
    ''' The mouse is parked in the corner, so the corner is confirmed with Enter (AcceptButton).
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Select Case Corner
            Case 0
                My.Settings.TLeft = Cursor.Position
            Case 1
                My.Settings.TRight = Cursor.Position
            Case 2
                My.Settings.BLeft = Cursor.Position
            Case 3
                My.Settings.BRight = Cursor.Position
        End Select
        Corner += 1
        If Corner < 4 Then
            ShowCorner()
        Else
            My.Settings.First = False
            My.Settings.Save()
            Form1.LoadSides()
            Form1.Show()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Form1's polling loop pumps this form's messages with DoEvents, which under Mono skips the
    ''' dialog keys behind AcceptButton, so Enter is caught here too.
    ''' </summary>
    Private Sub Form2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then OK_Button.PerformClick()
    End Sub

    Private Sub OK_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.MouseEnter
        OK_Button.BackgroundImage = My.Resources.OKover
    End Sub

    Private Sub OK_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.MouseLeave
        OK_Button.BackgroundImage = My.Resources.OK
    End Sub

End Class
