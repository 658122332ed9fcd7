<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalibrationDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.OK = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TL = New System.Windows.Forms.RadioButton
        Me.BL = New System.Windows.Forms.RadioButton
        Me.TR = New System.Windows.Forms.RadioButton
        Me.BR = New System.Windows.Forms.RadioButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SNam = New System.Windows.Forms.Label
        Me.SName = New System.Windows.Forms.TextBox
        Me.SDes = New System.Windows.Forms.Label
        Me.SDescription = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.OK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Cancel, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(136, 433)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(209, 38)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'OK
        '
        Me.OK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK.BackgroundImage = My.Resources.Resources.OK
        Me.OK.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.OK.FlatAppearance.BorderSize = 0
        Me.OK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.OK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK.Location = New System.Drawing.Point(12, 3)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(79, 31)
        Me.OK.TabIndex = 0
        '
        'Cancel
        '
        Me.Cancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel.BackgroundImage = My.Resources.Resources.Cancel
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Cancel.FlatAppearance.BorderSize = 0
        Me.Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel.Location = New System.Drawing.Point(118, 3)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(77, 31)
        Me.Cancel.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.lcdscreen
        Me.PictureBox1.Location = New System.Drawing.Point(16, 84)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(444, 295)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'TL
        '
        Me.TL.AutoSize = True
        Me.TL.ForeColor = System.Drawing.Color.White
        Me.TL.Location = New System.Drawing.Point(30, 96)
        Me.TL.Name = "TL"
        Me.TL.Size = New System.Drawing.Size(65, 17)
        Me.TL.TabIndex = 3
        Me.TL.TabStop = True
        Me.TL.Text = "Top Left"
        Me.TL.UseVisualStyleBackColor = True
        '
        'BL
        '
        Me.BL.AutoSize = True
        Me.BL.ForeColor = System.Drawing.Color.White
        Me.BL.Location = New System.Drawing.Point(30, 345)
        Me.BL.Name = "BL"
        Me.BL.Size = New System.Drawing.Size(79, 17)
        Me.BL.TabIndex = 3
        Me.BL.TabStop = True
        Me.BL.Text = "Bottom Left"
        Me.BL.UseVisualStyleBackColor = True
        '
        'TR
        '
        Me.TR.AutoSize = True
        Me.TR.ForeColor = System.Drawing.Color.White
        Me.TR.Location = New System.Drawing.Point(367, 96)
        Me.TR.Name = "TR"
        Me.TR.Size = New System.Drawing.Size(72, 17)
        Me.TR.TabIndex = 3
        Me.TR.TabStop = True
        Me.TR.Text = "Top Right"
        Me.TR.UseVisualStyleBackColor = True
        '
        'BR
        '
        Me.BR.AutoSize = True
        Me.BR.ForeColor = System.Drawing.Color.White
        Me.BR.Location = New System.Drawing.Point(366, 345)
        Me.BR.Name = "BR"
        Me.BR.Size = New System.Drawing.Size(86, 17)
        Me.BR.TabIndex = 3
        Me.BR.TabStop = True
        Me.BR.Text = "Bottom Right"
        Me.BR.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(324, 60)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Automatic Click"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(27, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(396, 39)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "In this screen you need to move your mouse over each side in the order you want ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "After you have finished you can use" & _
            " the script you created in order to play" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the task you chose."
        '
        'SNam
        '
        Me.SNam.AutoSize = True
        Me.SNam.ForeColor = System.Drawing.Color.White
        Me.SNam.Location = New System.Drawing.Point(28, 397)
        Me.SNam.Name = "SNam"
        Me.SNam.Size = New System.Drawing.Size(68, 13)
        Me.SNam.TabIndex = 6
        Me.SNam.Text = "Script Name:"
        '
        'SName
        '
        Me.SName.Location = New System.Drawing.Point(102, 394)
        Me.SName.Name = "SName"
        Me.SName.Size = New System.Drawing.Size(100, 20)
        Me.SName.TabIndex = 7
        '
        'SDes
        '
        Me.SDes.AutoSize = True
        Me.SDes.ForeColor = System.Drawing.Color.White
        Me.SDes.Location = New System.Drawing.Point(225, 397)
        Me.SDes.Name = "SDes"
        Me.SDes.Size = New System.Drawing.Size(63, 13)
        Me.SDes.TabIndex = 6
        Me.SDes.Text = "Description:"
        '
        'SDescription
        '
        Me.SDescription.Location = New System.Drawing.Point(294, 394)
        Me.SDescription.Name = "SDescription"
        Me.SDescription.Size = New System.Drawing.Size(152, 20)
        Me.SDescription.TabIndex = 7
        '
        'CalibrationDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(471, 483)
        Me.Controls.Add(Me.SDescription)
        Me.Controls.Add(Me.SName)
        Me.Controls.Add(Me.SDes)
        Me.Controls.Add(Me.SNam)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.BL)
        Me.Controls.Add(Me.BR)
        Me.Controls.Add(Me.TR)
        Me.Controls.Add(Me.TL)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CalibrationDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Task Calibration Screen"
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TL As System.Windows.Forms.RadioButton
    Friend WithEvents BL As System.Windows.Forms.RadioButton
    Friend WithEvents TR As System.Windows.Forms.RadioButton
    Friend WithEvents BR As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SNam As System.Windows.Forms.Label
    Friend WithEvents SName As System.Windows.Forms.TextBox
    Friend WithEvents SDes As System.Windows.Forms.Label
    Friend WithEvents SDescription As System.Windows.Forms.TextBox
End Class
