<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(420, 260)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "Where is my list of folders kept?" & Global.Microsoft.VisualBasic.vbCrLf & _
            "In directories.txt, in the folder the program is started from. Add Directory and Remove Selected from List rewrite it." & Global.Microsoft.VisualBasic.vbCrLf & Global.Microsoft.VisualBasic.vbCrLf & _
            "Where are my folders backed up to?" & Global.Microsoft.VisualBasic.vbCrLf & _
            "Into the one backup folder chosen with Set or Change location (or Options > Set Backup Folder). It is saved in the program's settings. The contents of each listed folder are copied straight into it." & Global.Microsoft.VisualBasic.vbCrLf & Global.Microsoft.VisualBasic.vbCrLf & _
            "What does ""Overwrite file if exists already"" do?" & Global.Microsoft.VisualBasic.vbCrLf & _
            "Checked, a file already in the backup folder is replaced by the listed folder's copy. Unchecked, the existing file is kept and only the files not there yet are copied." & Global.Microsoft.VisualBasic.vbCrLf & Global.Microsoft.VisualBasic.vbCrLf & _
            "What do the ""When done backing up"" choices do?" & Global.Microsoft.VisualBasic.vbCrLf & _
            "Alert Me & do nothing shows a message. Shutdown shuts the computer down and Log Off logs you off, each after 10 seconds. Lock Computer locks it." & Global.Microsoft.VisualBasic.vbCrLf & Global.Microsoft.VisualBasic.vbCrLf & _
            "Does Clear All Settings erase my files?" & Global.Microsoft.VisualBasic.vbCrLf & _
            "No. It only deletes the list and the saved backup folder setting. No backed-up files are touched."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(357, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AcceptButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(444, 315)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FAQ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
