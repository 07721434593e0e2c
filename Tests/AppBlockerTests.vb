Imports AppBlocker
Imports Microsoft.Win32

Public Class AppBlockerTests
    Implements IDisposable

    ''' <summary>
    ''' HKLM keys where the form keeps its password (value abpass) and its run-at-startup entry
    ''' (value AppBlocker); Dispose removes both values.
    ''' </summary>
    Private Const PasswordKey = "SOFTWARE\System\Windows", RunKey = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
    ''' <summary>
    ''' The saved lists live beside the executable; deleting the file before each test makes the
    ''' form start with empty lists.
    ''' </summary>
    Private ReadOnly dataFile As String = Application.StartupPath & "\" & "data.ablock"
    Private ReadOnly work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Replaced by Restart, so Dispose always closes the form shown last.
    ''' </summary>
    Private form As frmMain

    Public Sub New()
        File.Delete(dataFile)
        ' Each test begins with a form already shown.
        form = Start()
    End Sub

    Private Shared Function Start() As frmMain
        Dim started As New frmMain
        started.Show()
        Return started
    End Function

    Private Function Restart() As frmMain
        ' Closing saves the lists and settings, which the new instance then loads, as the
        ' persistence tests check.
        form.Close()
        form = Start()
        Return form
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        File.Delete(dataFile)
        Directory.Delete(work, True)
        ' CreateSubKey opens or creates the key, so DeleteValue always has a key; False skips the
        ' error when the value is absent.
        Registry.LocalMachine.CreateSubKey(PasswordKey).DeleteValue("abpass", False)
        Registry.LocalMachine.CreateSubKey(RunKey).DeleteValue("AppBlocker", False)
        ' Removes every setting saved with SaveSetting under the AppBlocker application name.
        Interaction.DeleteSetting("AppBlocker")
    End Sub

    Private Shared Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub WindowRulesAreAddedOnceAndRemoved()
        ' A name that another one begins with is a name of its own.
        Using New Dialogs("OK", "zqjWindowB", "OK", "   ", "OK", "zqjWindow", "OK", "zqjWindowB")
            ' Four clicks take the four answers in turn: zqjWindowB, blank, zqjWindow, zqjWindowB
            ' again; two entries remain, so the blank and the repeat are refused and zqjWindow is
            ' kept though zqjWindowB begins with it.
            For i = 1 To 4
                form.btnAddWindow.PerformClick()
            Next
        End Using
        ' zqjWindow comes before zqjWindowB although it was added after it.
        Assert.Equal({"zqjWindow", "zqjWindowB"}, Items(form.lstWindow))
        form.lstWindow.SelectedItem = "zqjWindow"
        form.btnRemoveWindow.PerformClick()
        Assert.Equal({"zqjWindowB"}, Items(form.lstWindow))
    End Sub

    <Fact>
    Public Sub ProcessRulesComeFromTheInputBoxOrAnExeFile()
        Dim exe = Path.Combine(work, "zqjTy.exe")
        ' An empty file is enough; only its name matters.
        File.WriteAllText(exe, "")
        ' The second zqjTyped is a repeat and is refused; the browsed file gives zqjTy, its name
        ' without the .exe extension.
        Using New Dialogs("OK", "zqjTyped", "OK", "zqjTyped", "Open", exe)
            form.btnAddProcess.PerformClick()
            form.btnAddProcess.PerformClick()
            form.btnAddProcessBrowse.PerformClick()
        End Using
        Assert.Equal({"zqjTy", "zqjTyped"}, Items(form.lstProcess))
        form.lstProcess.SelectedItem = "zqjTyped"
        form.btnRemoveProcess.PerformClick()
        Assert.Equal({"zqjTy"}, Items(form.lstProcess))
    End Sub

    <Fact>
    Public Sub EnabledBlockingEndsAMatchingProcessAndLogsIt()
        ' Copies of sleep under a name that no other process on the machine begins with, and
        ' under that name less its last letter, which the rule does not name.
        Dim name = "xqjblk" & New Random().Next(100000, 999999)
        ' Each copy is made executable and started with 60, so it outlives many scans at the 500
        ' ms interval.
        Dim children = {name, name.Remove(name.Length - 1)}.Select(Function(copy)
                                                                       File.Copy("/bin/sleep", Path.Combine(work, copy))
                                                                       Process.Start("chmod", "+x " & Path.Combine(work, copy)).WaitForExit()
                                                                       Return Process.Start(Path.Combine(work, copy), "60")
                                                                   End Function).ToArray()
        Dim child = children(0)
        form.lstProcess.Items.Add(name)
        ' The timer starts enabled (see the enable test), so choosing 500 starts scanning within
        ' half a second.
        form.cboInterval.SelectedItem = "500"
        ' Waits up to 10 seconds, pumping messages so the form's timer can tick on this thread.
        Dim deadline = Now.AddSeconds(10)
        Do Until child.HasExited OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(child.HasExited)
        ' Further ticks run before the check that the copy with the shorter name is still alive,
        ' showing a rule needs the whole name, not a prefix of it.
        Pump()
        Assert.False(children(1).HasExited)
        children(1).Kill()
        ' Exactly one entry: the ended process is logged once and the untouched copy not at all.
        Assert.Equal(1, form.lvwLog.Items.Count)
        Dim logged = form.lvwLog.Items(0)
        Assert.Equal({"Process / EXE name", name}, {logged.Text, logged.SubItems(1).Text})
        ' The logged time parses as a date within 15 seconds of now.
        Assert.True(Math.Abs((CDate(logged.SubItems(2).Text) - Now).TotalSeconds) < 15)
        Assert.Matches("^\d+ App Process$", form.lblCount.Text)
    End Sub

    <Fact>
    Public Sub ProcessesThatEndDuringAScanAreSkipped()
        ' Both are running before the scan starts, so it lists them.
        Dim children = {Process.Start("sleep", "60"), Process.Start("sleep", "60")}
        ' The scan lets queued work run before it looks at each process: both end after it has
        ' listed them.
        form.BeginInvoke(Sub()
                             For Each ended In children
                                 ended.Kill()
                                 ended.WaitForExit()
                             Next
                         End Sub)
        ' OnTick is protected, so it is invoked by reflection to run one scan synchronously; the
        ' test passes only if that scan gets past both vanished processes and updates the count
        ' label.
        GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.tmrMain, {EventArgs.Empty})
        Assert.True(children.All(Function(ended) ended.HasExited))
        Assert.Matches("^\d+ App Process$", form.lblCount.Text)
    End Sub

    <Fact>
    Public Sub EnableDisableFromTheButtonAndFromTheTrayBehindThePassword()
        ' The timer starts enabled, so the first click turns it off and the second turns it back
        ' on.
        form.btnEnable.PerformClick()
        Assert.False(form.tmrMain.Enabled)
        Assert.False(form.mnuEnable.Checked)
        form.btnEnable.PerformClick()
        Assert.True(form.tmrMain.Enabled)
        Assert.Equal("D I S A B L E", form.btnEnable.Text)
        ' With a password set, the tray menu asks for it before toggling.
        Registry.LocalMachine.CreateSubKey(PasswordKey).SetValue("abpass", "secret")
        ' Minimizing, then pumping, lets the form handle the resize and hide to the tray.
        form.WindowState = FormWindowState.Minimized
        Pump()
        ' The first tray click gets "wrong" and its warning is dismissed, leaving the timer on;
        ' the second gets the right password and turns it off.
        Using d As New Dialogs("OK", "wrong", "OK", Nothing, "OK", "secret")
            form.mnuEnable.PerformClick()
            Assert.True(form.tmrMain.Enabled)
            ' Said(0) is the password prompt, so Said(1) is the message that follows the wrong
            ' answer.
            Assert.Contains("Wrong Password", d.Said(1))
            form.mnuEnable.PerformClick()
        End Using
        Assert.False(form.tmrMain.Enabled)
        ' Disabling from the tray also changes the main button's caption.
        Assert.Equal("E N A B L E", form.btnEnable.Text)
    End Sub

    <Fact>
    Public Sub ScanIntervalSetsTheTimerAndIsKeptAcrossRuns()
        form.cboInterval.SelectedItem = "1500"
        ' Selecting an item sets the timer interval at once, in milliseconds.
        Assert.Equal(1500, form.tmrMain.Interval)
        Restart()
        ' After a restart both the combo box and the timer carry the saved value.
        Assert.Equal("1500", form.cboInterval.Text)
        Assert.Equal(1500, form.tmrMain.Interval)
    End Sub

    <Fact>
    Public Sub RunAtStartupWritesAndRemovesTheRegistryValue()
        form.chkStartup.Checked = True
        ' The Run value holds the executable's path.
        Assert.Equal(Application.ExecutablePath, Registry.LocalMachine.OpenSubKey(RunKey).GetValue("AppBlocker"))
        ' The new instance reads the box's state back from that value.
        Assert.True(Restart().chkStartup.Checked)
        form.chkStartup.Checked = False
        Assert.Null(Registry.LocalMachine.OpenSubKey(RunKey).GetValue("AppBlocker"))
        Assert.False(Restart().chkStartup.Checked)
    End Sub

    <Fact>
    Public Sub SetPasswordChecksTheCurrentOneAndTheRepeat()
        form.TabControl1.SelectedTab = form.TabPage3
        ' With no password set, the first click asks only for the new one and its repeat; later
        ' clicks ask for the current one first. Said counts every answered dialog: 0 to 2 for the
        ' first click, 3 and 4 for the wrong current password, 5 to 8 for the mismatched repeat, 9
        ' to 12 for the empty new password.
        Using d As New Dialogs("OK", "first", "OK", "first", "OK", Nothing,
                               "OK", "bad", "OK", Nothing,
                               "OK", "first", "OK", "next", "OK", "typo", "OK", Nothing,
                               "OK", "first", "OK", "", "OK", "", "OK", Nothing)
            form.btnPassword.PerformClick()
            ' Kept as a salted hash, not as typed.
            Dim stored = CStr(Registry.LocalMachine.OpenSubKey(PasswordKey).GetValue("abpass"))
            Assert.DoesNotContain("first", stored)
            form.btnPassword.PerformClick()
            Assert.Contains("Wrong Password", d.Said(4))
            form.btnPassword.PerformClick()
            Assert.Contains("Failed", d.Said(8))
            ' The failed attempts leave the stored value unchanged.
            Assert.Equal(stored, Registry.LocalMachine.OpenSubKey(PasswordKey).GetValue("abpass"))
            ' An empty new password takes the password away.
            form.btnPassword.PerformClick()
            Assert.Contains("Success", d.Said(12))
        End Using
        ' After the empty password the value is an empty string, not removed.
        Assert.Equal("", Registry.LocalMachine.OpenSubKey(PasswordKey).GetValue("abpass"))
    End Sub

    <Fact>
    Public Sub ExportThenImportTheLists()
        Dim exported = Path.Combine(work, "rules.ablock")
        form.TabControl1.SelectedTab = form.TabPage3
        ' With both lists empty no save dialog opens, since none is answered here, and no file is
        ' written.
        form.btnExport.PerformClick()
        Assert.Empty(Directory.GetFiles(work))
        form.lstWindow.Items.Add("zqjWindow")
        form.lstProcess.Items.Add("zqjProcess")
        Using New Dialogs("Save", exported)
            form.btnExport.PerformClick()
        End Using
        ' One line per rule, each prefixed with its list's kind, windows first.
        Assert.Equal({"window: zqjWindow", "process: zqjProcess"}, File.ReadAllLines(exported))
        form.lstWindow.Items.Clear()
        ' zqjOther shows that importing replaces a list's contents instead of adding to them.
        form.lstProcess.Items.Add("zqjOther")
        Using New Dialogs("Open", exported)
            form.btnImport.PerformClick()
        End Using
        Assert.Equal({"zqjWindow"}, Items(form.lstWindow))
        Assert.Equal({"zqjProcess"}, Items(form.lstProcess))
    End Sub

    <Fact>
    Public Sub ListsAreSavedOnCloseAndLoadedAtStart()
        form.lstWindow.Items.Add("zqjWindow")
        form.lstProcess.Items.Add("zqjProcess")
        Restart()
        ' Closing alone writes the data file, and the next start reads the lists back from it.
        Assert.True(File.Exists(dataFile))
        Assert.Equal({"zqjWindow"}, Items(form.lstWindow))
        Assert.Equal({"zqjProcess"}, Items(form.lstProcess))
    End Sub

    <Fact>
    Public Sub MinimizeHidesAndTheTrayShowsOrExitsBehindThePassword()
        Registry.LocalMachine.CreateSubKey(PasswordKey).SetValue("abpass", "secret")
        form.WindowState = FormWindowState.Minimized
        Pump()
        Assert.False(form.Visible)
        ' Answers in order: a wrong password and its warning for the first Show, the right
        ' password for the second Show, then the right one again for Exit.
        Using New Dialogs("OK", "wrong", "OK", Nothing, "OK", "secret", "OK", "secret")
            form.mnuShow.PerformClick()
            Assert.False(form.Visible)
            ' A wrong password leaves the form hidden and minimized.
            Assert.Equal(FormWindowState.Minimized, form.WindowState)
            ' Mono minimizes again a form shown while minimized, so only the restored state is checked.
            form.mnuShow.PerformClick()
            Pump()
            Assert.Equal(FormWindowState.Normal, form.WindowState)
            form.WindowState = FormWindowState.Minimized
        ' Pump lets the form hide again before Exit asks for the password.
        Pump()
            form.mnuExit.PerformClick()
        End Using
        ' Exit with the right password disposes the form.
        Assert.True(form.IsDisposed)
    End Sub
End Class
