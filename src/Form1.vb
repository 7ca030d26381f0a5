' Keeps a list of source folders in directories.txt and copies each of them into one backup folder
' stored in My.Settings.location. The list is loaded from the file at startup, and every add or
' remove rewrites the whole file from ListBox1, so the list box is the working copy and the file
' mirrors it. A sync can start from a button or from either of two menu items, and each runs the
' same steps. It walks the list by moving the selection, copies each selected folder, then acts on
' the ComboBox1 choice.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Reader for directories.txt, opened only in Form1_Load and closed once the last line has been
    ''' read.
    ''' </summary>
    Dim R As StreamReader
    ''' <summary>
    ''' Each save creates a new writer, which truncates the file, and closes it so the written lines
    ''' are flushed to disk.
    ''' </summary>
    Dim W As StreamWriter

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' Any error from the dialog is swallowed, leaving TextBox2 unchanged.
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                TextBox2.Text = FolderBrowserDialog1.SelectedPath
            End If
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An empty TextBox2 means no folder was picked, so nothing is added to the list or the
        ' file.
        If TextBox2.Text = "" Then
            MsgBox("You must select a directory to back up first!")
        Else
            Try
                ListBox1.Items.Add(TextBox2.Text)
                ' The file is rewritten in full from ListBox1, one path per line, so its order
                ' matches the list box; the relative name resolves against the current working
                ' directory.
                W = New StreamWriter("directories.txt")
                For i = 0 To ListBox1.Items.Count - 1
                    W.WriteLine(ListBox1.Items.Item(i))
                Next
                W.Close()
                ' Cleared only when the save succeeds.
                TextBox2.Text = ""
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' With nothing selected, SelectedItem is Nothing and the list is unchanged, yet the file
        ' is still rewritten from the list.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        Try
            W = New StreamWriter("directories.txt")
            For i = 0 To ListBox1.Items.Count - 1
                W.WriteLine(ListBox1.Items.Item(i))
            Next
            W.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog2.ShowDialog() = DialogResult.OK Then
            ' Saved at once so the backup folder survives a restart; Form1_Load shows it in
            ' TextBox1 again.
            My.Settings.location = FolderBrowserDialog2.SelectedPath
            My.Settings.Save()
            TextBox1.Text = My.Settings.location
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.location
        Try
            ' If the file does not exist yet, the exception is swallowed and the list starts
            ' empty.
            R = New StreamReader("directories.txt")

            ' Peek returns -1 at the end of the stream, so each remaining line, a blank one
            ' included, becomes one list entry.
            While R.Peek > -1

                ListBox1.Items.Add(R.ReadLine)

            End While
            R.Close()
        Catch

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If ListBox1.Items.Count = 0 Then
            MsgBox("You must add a backup directory!")
        Else
            Dim failed As Boolean = False
            ' A marker entry is appended so the loop can stop when the selection reaches it: with
            ' two folders the count becomes 3, num.Text is "2", and indexes 0 and 1 are copied
            ' before index 2 ends the loop.
            ListBox1.Items.Add("Sync Started!")
            ListBox1.SelectedIndex = 0
            num.Text = ListBox1.Items.Count - 1
            ' num.Text holds a string, and the comparison converts it to a number on each pass.
            Do Until ListBox1.SelectedIndex = num.Text
                Try
                    ' The checkbox is passed as the overwrite flag, so when it is unchecked a file
                    ' already present in the backup folder makes the copy raise an error.
                    If CheckBox1.Checked = True Then

                        ' ListBox1.Text is the text of the selected entry, which is the source
                        ' folder path; every folder copies into the same destination root.
                        My.Computer.FileSystem.CopyDirectory(ListBox1.Text, My.Settings.location, True)

                    Else
                        My.Computer.FileSystem.CopyDirectory(ListBox1.Text, My.Settings.location, False)

                    End If
                Catch ex As Exception
                    ' A failed folder is reported and the loop still moves on to the next entry.
                    failed = True
                    MsgBox("Could not back up " & ListBox1.Text & ": " & ex.Message)
                End Try

                ListBox1.SelectedIndex += 1
            Loop
            ' Removing the marker leaves the list as it was loaded; the file is not written during
            ' a sync.
            ListBox1.Items.Remove("Sync Started!")
            ' Index 0 shows the message only if every copy worked. Index 1 shuts Windows down and
            ' index 2 logs off, both through the shutdown command with a 10 second delay, and
            ' index 3 locks the workstation. Indexes 1 to 3 run whether or not a copy failed.
            If ComboBox1.SelectedIndex = 0 And Not failed Then
                MsgBox("Done! Successfully Backed Up/Synced your specified folders.")
            ElseIf ComboBox1.SelectedIndex = 1 Then
                Shell("shutdown -s -t 10")
            ElseIf ComboBox1.SelectedIndex = 2 Then

                Shell("Shutdown -l -t 10")
            ElseIf (ComboBox1.SelectedIndex = 3) Then

                Shell("rundll32.exe user32.dll, LockWorkStation")
            End If
        End If
    End Sub

    Private Sub HideToTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToTrayToolStripMenuItem.Click
        ' Hides the window; ShowProgramToolStripMenuItem brings it back with Show.
        Hide()
    End Sub

    Private Sub ClearAllSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllSettingsToolStripMenuItem.Click
        ' Only the configuration is removed: the list file, the stored backup folder and the list
        ' box entries. TextBox1 keeps its text until the next load.
        If My.Computer.FileSystem.FileExists("directories.txt") Then
            My.Computer.FileSystem.DeleteFile("directories.txt")
        End If
        My.Settings.location = ""
        My.Settings.Save()
        ListBox1.Items.Clear()
        MsgBox("You settings are cleared. No files are ereased, just the configurations.")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub SychronizeListedDirectoriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SychronizeListedDirectoriesToolStripMenuItem.Click
        ' Same steps as Button3_Click, so a change to the sync has to be made in each of these
        ' copies.
        If ListBox1.Items.Count = 0 Then
            MsgBox("You must add a backup directory!")
        Else
            Dim failed As Boolean = False
            ListBox1.Items.Add("Sync Started!")
            ListBox1.SelectedIndex = 0
            num.Text = ListBox1.Items.Count - 1
            Do Until ListBox1.SelectedIndex = num.Text
                Try
                    If CheckBox1.Checked = True Then

                        My.Computer.FileSystem.CopyDirectory(ListBox1.Text, My.Settings.location, True)

                    Else
                        My.Computer.FileSystem.CopyDirectory(ListBox1.Text, My.Settings.location, False)

                    End If
                Catch ex As Exception
                    failed = True
                    MsgBox("Could not back up " & ListBox1.Text & ": " & ex.Message)
                End Try

                ListBox1.SelectedIndex += 1
            Loop
            ListBox1.Items.Remove("Sync Started!")
            If ComboBox1.SelectedIndex = 0 And Not failed Then
                MsgBox("Done! Successfully Backed Up/Synced your specified folders.")
            ElseIf ComboBox1.SelectedIndex = 1 Then
                Shell("shutdown -s -t 10")
            ElseIf ComboBox1.SelectedIndex = 2 Then

                Shell("Shutdown -l -t 10")
            ElseIf (ComboBox1.SelectedIndex = 3) Then

                Shell("rundll32.exe user32.dll, LockWorkStation")
            End If
        End If
    End Sub

    Private Sub SetBackupFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBackupFolderToolStripMenuItem.Click
        If FolderBrowserDialog2.ShowDialog() = DialogResult.OK Then
            My.Settings.location = FolderBrowserDialog2.SelectedPath
            My.Settings.Save()
            TextBox1.Text = My.Settings.location
        End If
    End Sub

    Private Sub OpenBackupFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenBackupFolderToolStripMenuItem.Click
        Try
            ' Opens the backup folder through the shell; an empty or invalid location raises an
            ' error, which is ignored.
            Process.Start(My.Settings.location)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AboutProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutProgramToolStripMenuItem.Click
        ' Shown modally, so this window waits until the dialog is closed.
        Form2.ShowDialog()
    End Sub

    Private Sub FAQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub

    Private Sub MoreProgramsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreProgramsToolStripMenuItem.Click
        ' Process.Start hands the address to the shell, which opens it in the default browser.
        Process.Start("http://www.publisher.example/more-programs.html")
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        Form2.ShowDialog()
    End Sub

    Private Sub ShowProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowProgramToolStripMenuItem.Click
        ' Restores a window hidden by HideToTrayToolStripMenuItem.
        Show()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub SyncNowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyncNowToolStripMenuItem.Click
        ' Same sync steps as Button3_Click, including the marker entry and the ComboBox1 action at
        ' the end.
        If ListBox1.Items.Count = 0 Then
            MsgBox("You must add a backup directory!")
        Else
            Dim failed As Boolean = False
            ListBox1.Items.Add("Sync Started!")
            ListBox1.SelectedIndex = 0
            num.Text = ListBox1.Items.Count - 1
            Do Until ListBox1.SelectedIndex = num.Text
                Try
                    If CheckBox1.Checked = True Then

                        My.Computer.FileSystem.CopyDirectory(ListBox1.Text, My.Settings.location, True)

                    Else
                        My.Computer.FileSystem.CopyDirectory(ListBox1.Text, My.Settings.location, False)

                    End If
                Catch ex As Exception
                    failed = True
                    MsgBox("Could not back up " & ListBox1.Text & ": " & ex.Message)
                End Try

                ListBox1.SelectedIndex += 1
            Loop
            ListBox1.Items.Remove("Sync Started!")
            If ComboBox1.SelectedIndex = 0 And Not failed Then
                MsgBox("Done! Successfully Backed Up/Synced your specified folders.")
            ElseIf ComboBox1.SelectedIndex = 1 Then
                Shell("shutdown -s -t 10")
            ElseIf ComboBox1.SelectedIndex = 2 Then

                Shell("Shutdown -l -t 10")
            ElseIf (ComboBox1.SelectedIndex = 3) Then

                Shell("rundll32.exe user32.dll, LockWorkStation")
            End If
        End If
    End Sub
End Class
