<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Phrase = New System.Windows.Forms.RadioButton
        Me.Desktop = New System.Windows.Forms.RadioButton
        Me.File = New System.Windows.Forms.RadioButton
        Me.Folder = New System.Windows.Forms.RadioButton
        Me.Disable = New System.Windows.Forms.RadioButton
        Me.Logoff = New System.Windows.Forms.RadioButton
        Me.Shutdown = New System.Windows.Forms.RadioButton
        Me.Restart = New System.Windows.Forms.RadioButton
        Me.Program = New System.Windows.Forms.RadioButton
        Me.Website = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(81, 207)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 38)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackgroundImage = My.Resources.OK
        Me.OK_Button.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.OK_Button.FlatAppearance.BorderSize = 0
        Me.OK_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.OK_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(12, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(79, 31)
        Me.OK_Button.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackgroundImage = My.Resources.Cancel
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Cancel_Button.FlatAppearance.BorderSize = 0
        Me.Cancel_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.Cancel_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(118, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(77, 31)
        Me.Cancel_Button.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(86, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Which task would you like to create?"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Website)
        Me.GroupBox1.Controls.Add(Me.Phrase)
        Me.GroupBox1.Controls.Add(Me.Desktop)
        Me.GroupBox1.Controls.Add(Me.File)
        Me.GroupBox1.Controls.Add(Me.Folder)
        Me.GroupBox1.Controls.Add(Me.Disable)
        Me.GroupBox1.Controls.Add(Me.Logoff)
        Me.GroupBox1.Controls.Add(Me.Shutdown)
        Me.GroupBox1.Controls.Add(Me.Restart)
        Me.GroupBox1.Controls.Add(Me.Program)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(339, 167)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pick A Task"
        '
        'Phrase
        '
        Me.Phrase.AutoSize = True
        Me.Phrase.Location = New System.Drawing.Point(21, 113)
        Me.Phrase.Name = "Phrase"
        Me.Phrase.Size = New System.Drawing.Size(93, 17)
        Me.Phrase.TabIndex = 0
        Me.Phrase.Text = "Type a phrase"
        Me.Phrase.UseVisualStyleBackColor = True
        '
        'Desktop
        '
        Me.Desktop.AutoSize = True
        Me.Desktop.Location = New System.Drawing.Point(21, 90)
        Me.Desktop.Name = "Desktop"
        Me.Desktop.Size = New System.Drawing.Size(94, 17)
        Me.Desktop.TabIndex = 0
        Me.Desktop.Text = "Go to Desktop"
        Me.Desktop.UseVisualStyleBackColor = True
        '
        'File
        '
        Me.File.AutoSize = True
        Me.File.Location = New System.Drawing.Point(21, 43)
        Me.File.Name = "File"
        Me.File.Size = New System.Drawing.Size(79, 17)
        Me.File.TabIndex = 0
        Me.File.Text = "Open a File"
        Me.File.UseVisualStyleBackColor = True
        '
        'Folder
        '
        Me.Folder.AutoSize = True
        Me.Folder.Location = New System.Drawing.Point(21, 66)
        Me.Folder.Name = "Folder"
        Me.Folder.Size = New System.Drawing.Size(92, 17)
        Me.Folder.TabIndex = 0
        Me.Folder.Text = "Open a Folder"
        Me.Folder.UseVisualStyleBackColor = True
        '
        'Disable
        '
        Me.Disable.AutoSize = True
        Me.Disable.Location = New System.Drawing.Point(203, 83)
        Me.Disable.Name = "Disable"
        Me.Disable.Size = New System.Drawing.Size(116, 30)
        Me.Disable.TabIndex = 0
        Me.Disable.Text = "Disable Shutdown/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Restart/Log-Off"
        Me.Disable.UseVisualStyleBackColor = True
        '
        'Logoff
        '
        Me.Logoff.AutoSize = True
        Me.Logoff.Location = New System.Drawing.Point(203, 60)
        Me.Logoff.Name = "Logoff"
        Me.Logoff.Size = New System.Drawing.Size(60, 17)
        Me.Logoff.TabIndex = 0
        Me.Logoff.Text = "Log-Off"
        Me.Logoff.UseVisualStyleBackColor = True
        '
        'Shutdown
        '
        Me.Shutdown.AutoSize = True
        Me.Shutdown.Location = New System.Drawing.Point(203, 37)
        Me.Shutdown.Name = "Shutdown"
        Me.Shutdown.Size = New System.Drawing.Size(121, 17)
        Me.Shutdown.TabIndex = 0
        Me.Shutdown.Text = "Shutdown Computer"
        Me.Shutdown.UseVisualStyleBackColor = True
        '
        'Restart
        '
        Me.Restart.AutoSize = True
        Me.Restart.Location = New System.Drawing.Point(203, 14)
        Me.Restart.Name = "Restart"
        Me.Restart.Size = New System.Drawing.Size(107, 17)
        Me.Restart.TabIndex = 0
        Me.Restart.Text = "Restart Computer"
        Me.Restart.UseVisualStyleBackColor = True
        '
        'Program
        '
        Me.Program.AutoSize = True
        Me.Program.Location = New System.Drawing.Point(21, 20)
        Me.Program.Name = "Program"
        Me.Program.Size = New System.Drawing.Size(103, 17)
        Me.Program.TabIndex = 0
        Me.Program.Text = "Open A Program"
        Me.Program.UseVisualStyleBackColor = True
        '
        'Website
        '
        Me.Website.AutoSize = True
        Me.Website.Location = New System.Drawing.Point(21, 136)
        Me.Website.Name = "Website"
        Me.Website.Size = New System.Drawing.Size(99, 17)
        Me.Website.TabIndex = 1
        Me.Website.TabStop = True
        Me.Website.Text = "Open a website"
        Me.Website.UseVisualStyleBackColor = True
        '
        'Dialog1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(363, 254)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Create a new task"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Program As System.Windows.Forms.RadioButton
    Friend WithEvents Logoff As System.Windows.Forms.RadioButton
    Friend WithEvents Shutdown As System.Windows.Forms.RadioButton
    Friend WithEvents Restart As System.Windows.Forms.RadioButton
    Friend WithEvents Disable As System.Windows.Forms.RadioButton
    Friend WithEvents Desktop As System.Windows.Forms.RadioButton
    Friend WithEvents Phrase As System.Windows.Forms.RadioButton
    Friend WithEvents Folder As System.Windows.Forms.RadioButton
    Friend WithEvents File As System.Windows.Forms.RadioButton
    Friend WithEvents Website As System.Windows.Forms.RadioButton

End Class
