Imports Easy_Backup_Wizard_1._0

''' <summary>
''' Drives Form1 as the program starts it (My.Forms.Form1), each test in its own working directory.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own uniquely named temp folder, because xUnit builds a new
    ''' FormTests for every test and disposes it afterwards.
    ''' </summary>
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "ebw-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Captured when the instance is built, before the constructor switches the process into the
    ''' work folder, so Dispose can switch back.
    ''' </summary>
    Private ReadOnly oldDirectory As String = Environment.CurrentDirectory
    Private main As Form1

    Public Sub New()
        Directory.CreateDirectory(work)
        ' Relative names such as "directories.txt" in the tests resolve inside this folder.
        Environment.CurrentDirectory = work
        ' MySettings.Default is one shared object for the whole process, so the saved backup
        ' location is cleared here and no test starts with a folder set by an earlier one.
        Settings.location = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Skips closing when a test has already disposed the window, as the Exit test does.
        If main IsNot Nothing AndAlso Not main.IsDisposed Then main.Close()
        Environment.CurrentDirectory = oldDirectory
        ' Runs after the working directory is restored, so the process no longer sits inside the
        ' folder being deleted recursively.
        Directory.Delete(work, True)
    End Sub

    Private ReadOnly Property Settings As Global.Easy_Backup_Wizard_1._0.My.MySettings
        Get
            Return Global.Easy_Backup_Wizard_1._0.My.MySettings.Default
        End Get
    End Property

    Private Function Start() As Form1
        ' The My.Forms default instance is the same form until it is disposed and then a fresh
        ' one, which lets a test call Start again after closing the window.
        main = Global.Easy_Backup_Wizard_1._0.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    ' Makes a folder under the working directory holding the given files, each containing its own name.
    Private Function Folder(name As String, ParamArray files As String()) As String
        Dim full = Path.Combine(work, name)
        For Each f In files
            ' Creates each file's parent folder first, so nested names like "sub/b.txt" work.
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(full, f)))
            File.WriteAllText(Path.Combine(full, f), f)
        Next
        ' Also makes the folder when no files are given, as in Folder("backup").
        Directory.CreateDirectory(full)
        Return full
    End Function

    ' Runs the click while a timer waits for the modal window it opens and closes it with the answer.
    ' Returns that window, or Nothing when none opened.
    Private Function Modal(click As Action, Optional answer As DialogResult = DialogResult.Cancel) As Form
        Dim seen As Form = Nothing
        ' A WinForms Timer ticks on the UI thread, and a modal window runs its own message loop,
        ' so the Tick handler runs while click() is still blocked inside that window.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The newest open form is taken as the modal window; it counts
                                   ' only once it differs from the main window and is visible.
                                   Dim f = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If f IsNot main AndAlso f.Visible Then
                                       ' Stopped before answering so a later tick cannot pick up
                                       ' the same window again.
                                       timer.Stop()
                                       seen = f
                                       ' Setting DialogResult on a modal window closes it and
                                       ' makes the blocked click return.
                                       f.DialogResult = answer
                                   End If
                               End Sub
        timer.Start()
        click()
        ' Stopped as soon as the click returns, so a window opened afterwards is not answered and
        ' seen stays Nothing when nothing modal appeared.
        timer.Stop()
        timer.Dispose()
        Return seen
    End Function

    ' The message of a MsgBox window, which Mono draws rather than holding in a control.
    Private Shared Function Message(box As Form) As String
        ' Fails here with a clear assertion when the click opened no window.
        Assert.NotNull(box)
        Dim t = box.GetType()
        ' Walks from the box's runtime type up to, but not including, Form, reading the private
        ' instance fields declared at each level and returning the first string that differs from
        ' the caption; Nothing if none is found.
        Do Until t Is GetType(Form)
            For Each field In t.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly)
                Dim value = TryCast(field.GetValue(box), String)
                If value IsNot Nothing AndAlso value <> box.Text Then Return value
            Next
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    <Fact>
    Public Sub StartShowsSavedLocationAndList()
        ' Set before Start because the window is expected to show the saved location when it
        ' opens.
        Settings.location = Path.Combine(work, "backup")
        File.WriteAllLines("directories.txt", {"/data/one", "/data/two"})
        Dim form = Start()
        Assert.Equal(Settings.location, form.TextBox1.Text)
        Assert.Equal({"/data/one", "/data/two"}, form.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub SyncCopiesEveryListedFolderIntoTheBackupFolder()
        Settings.location = Folder("backup")
        ' Each line is a full source folder path; the files of both folders are expected side by
        ' side at the backup root, with sub/b.txt keeping its relative path.
        File.WriteAllLines("directories.txt", {Folder("one", "a.txt", "sub/b.txt"), Folder("two", "c.txt")})
        Dim form = Start()
        Assert.Equal("Done! Successfully Backed Up/Synced your specified folders.", Message(Modal(AddressOf form.Button3.PerformClick)))
        For Each f In {"a.txt", "sub/b.txt", "c.txt"}
            Assert.Equal(f, File.ReadAllText(Path.Combine(work, "backup", f)))
        Next
        ' Syncing must leave the list of folders unchanged.
        Assert.Equal(2, form.ListBox1.Items.Count)
    End Sub

    <Fact>
    Public Sub OverwriteBoxReplacesOrKeepsExistingFiles()
        Settings.location = Folder("backup")
        File.WriteAllLines("directories.txt", {Folder("one", "a.txt", "b.txt")})
        Dim form = Start()
        Dim backedUp = Path.Combine(work, "backup", "a.txt")
        ' Gives the backup copy content different from the source, whose files hold their own
        ' names.
        File.WriteAllText(backedUp, "old")
        ' With the box unchecked the existing copy must survive while the missing b.txt is still
        ' copied; checked, a.txt is replaced by the source content.
        form.CheckBox1.Checked = False
        Modal(AddressOf form.Button3.PerformClick)
        Assert.Equal("old", File.ReadAllText(backedUp))
        Assert.True(File.Exists(Path.Combine(work, "backup", "b.txt")))
        form.CheckBox1.Checked = True
        Modal(AddressOf form.Button3.PerformClick)
        Assert.Equal("a.txt", File.ReadAllText(backedUp))
    End Sub

    <Fact>
    Public Sub LogOffWhenDoneRunsItsCommand()
        Settings.location = Folder("backup")
        File.WriteAllLines("directories.txt", {Folder("one", "a.txt")})
        Dim form = Start()
        ' Index 2 is the choice this test expects to trigger a log-off after the sync.
        form.ComboBox1.SelectedIndex = 2
        ' No completion message box may appear in this mode.
        Assert.Null(Modal(AddressOf form.Button3.PerformClick))
        ' Polls up to 50 times at 100 ms, about five seconds, for the log file; if it never
        ' appears, ReadAllLines below throws.
        For i = 1 To 50
            If File.Exists("stand-ins.log") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal({"Shutdown -l -t 10"}, File.ReadAllLines("stand-ins.log"))
    End Sub

    <Fact>
    Public Sub EachSyncReportsAFailedCopyInsteadOfSuccess()
        Settings.location = Folder("backup")
        ' Never created, so copying it fails.
        Dim missing = Path.Combine(work, "missing")
        File.WriteAllLines("directories.txt", {missing})
        Dim form = Start()
        ' The button, the menu item and the tray item each run a sync and each must report the
        ' failed folder instead of success.
        For Each click In New Action() {AddressOf form.Button3.PerformClick, AddressOf form.SychronizeListedDirectoriesToolStripMenuItem.PerformClick, AddressOf form.SyncNowToolStripMenuItem.PerformClick}
            Assert.StartsWith("Could not back up " & missing & ": ", Message(Modal(click)))
        Next
    End Sub

    <Fact>
    Public Sub SyncOfAnEmptyListWarns()
        Settings.location = Folder("backup")
        ' No list file is written, so the list starts empty.
        Dim form = Start()
        Assert.Equal("You must add a backup directory!", Message(Modal(AddressOf form.Button3.PerformClick)))
        Assert.Empty(form.ListBox1.Items)
    End Sub

    <Fact>
    Public Sub MenuAndTraySyncCopy()
        Settings.location = Folder("backup")
        File.WriteAllLines("directories.txt", {Folder("one", "a.txt")})
        Dim form = Start()
        Modal(AddressOf form.SychronizeListedDirectoriesToolStripMenuItem.PerformClick)
        Assert.True(File.Exists(Path.Combine(work, "backup", "a.txt")))
        File.WriteAllText(Path.Combine(work, "one", "b.txt"), "b")
        Modal(AddressOf form.SyncNowToolStripMenuItem.PerformClick)
        Assert.True(File.Exists(Path.Combine(work, "backup", "b.txt")))
    End Sub

    <Fact>
    Public Sub BrowsePutsTheChosenFolderInTheBox()
        Dim form = Start()
        form.TextBox2.Text = "/data/typed"
        ' Answered with the default Cancel, so the typed text must stay.
        Assert.NotNull(Modal(AddressOf form.Button4.PerformClick))
        Assert.Equal("/data/typed", form.TextBox2.Text)
        ' The path is set on the dialog before it is answered with OK, and the form is expected to
        ' copy it into the box.
        form.FolderBrowserDialog1.SelectedPath = Folder("one")
        Assert.NotNull(Modal(AddressOf form.Button4.PerformClick, DialogResult.OK))
        Assert.Equal(Path.Combine(work, "one"), form.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub AddDirectoryListsAndSavesTheFolderOrWarnsWhenEmpty()
        Dim form = Start()
        Assert.Equal("You must select a directory to back up first!", Message(Modal(AddressOf form.Button2.PerformClick)))
        Assert.Empty(form.ListBox1.Items)
        form.TextBox2.Text = "/data/one"
        ' Called directly because adding a non-empty path opens no window.
        form.Button2.PerformClick()
        Assert.Equal({"/data/one"}, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal({"/data/one"}, File.ReadAllLines("directories.txt"))
        Assert.Equal("", form.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub RemoveSelectedRewritesTheListFile()
        File.WriteAllLines("directories.txt", {"/data/one", "/data/two"})
        Dim form = Start()
        form.ListBox1.SelectedIndex = 0
        form.Button5.PerformClick()
        Assert.Equal({"/data/two"}, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal({"/data/two"}, File.ReadAllLines("directories.txt"))
    End Sub

    <Fact>
    Public Sub ButtonAndMenuSaveTheBackupFolderUnlessCancelled()
        Settings.location = Folder("saved")
        Dim form = Start()
        ' Cancelling from both the button and the menu leaves the saved location unchanged.
        Modal(AddressOf form.Button1.PerformClick)
        Assert.Equal(Path.Combine(work, "saved"), Settings.location)
        Modal(AddressOf form.SetBackupFolderToolStripMenuItem.PerformClick)
        Assert.Equal(Path.Combine(work, "saved"), Settings.location)
        form.FolderBrowserDialog2.SelectedPath = Folder("first")
        Modal(AddressOf form.Button1.PerformClick, DialogResult.OK)
        Assert.Equal(Path.Combine(work, "first"), Settings.location)
        Assert.Equal(Settings.location, form.TextBox1.Text)
        form.FolderBrowserDialog2.SelectedPath = Folder("second")
        Modal(AddressOf form.SetBackupFolderToolStripMenuItem.PerformClick, DialogResult.OK)
        Assert.Equal(Path.Combine(work, "second"), Settings.location)
        Assert.Equal(Settings.location, form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub ClearAllSettingsDeletesTheListAndTheLocation()
        ' kept.txt checks that clearing settings leaves the backup folder's contents alone.
        Settings.location = Folder("backup", "kept.txt")
        File.WriteAllLines("directories.txt", {"/data/one"})
        Dim form = Start()
        ' The window is closed with the default Cancel answer, and the checks below still expect
        ' the list file deleted and the location emptied.
        Assert.NotNull(Modal(AddressOf form.ClearAllSettingsToolStripMenuItem.PerformClick))
        Assert.False(File.Exists("directories.txt"))
        Assert.Equal("", Settings.location)
        Assert.True(File.Exists(Path.Combine(work, "backup", "kept.txt")))
    End Sub

    <Fact>
    Public Sub HideToTrayAndShowProgram()
        Dim form = Start()
        form.HideToTrayToolStripMenuItem.PerformClick()
        Assert.False(form.Visible)
        form.ShowProgramToolStripMenuItem.PerformClick()
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub ExitAndTrayCloseCloseTheWindow()
        ' Start after the first window is disposed returns a fresh default instance, so both close
        ' paths are checked on live windows.
        Start().ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
        Start().CloseToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutAndFaqOpenTheirWindows()
        Dim form = Start()
        ' Both About items are expected to open Form2.
        Assert.IsType(Of Form2)(Modal(AddressOf form.AboutProgramToolStripMenuItem.PerformClick))
        Assert.IsType(Of Form2)(Modal(AddressOf form.AboutToolStripMenuItem1.PerformClick))
        Assert.IsType(Of Form3)(Modal(AddressOf form.FAQToolStripMenuItem.PerformClick))
    End Sub
End Class
