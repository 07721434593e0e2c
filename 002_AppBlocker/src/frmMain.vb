Imports System.IO

Public Class frmMain

    ''' <summary>
    ''' Path of the block list file in the program's own folder; loaded in frmMain_Load, written in
    ''' frmMain_FormClosed, and kept hidden between runs.
    ''' </summary>
    Private cData As String = Application.StartupPath & "\" & "data.ablock"
    ''' <summary>
    ''' Snapshot of all running processes, refilled on every tmrMain tick and read only within that
    ''' tick.
    ''' </summary>
    Dim p() As Process

    Private Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer

    ''' <summary>
    ''' Late-bound WScript.Shell object that handles every registry read, write and delete here; a
    ''' path that does not end in a backslash names a value, not a key.
    ''' </summary>
    Dim Reg As Object = CreateObject("WScript.Shell")

    ''' <summary>
    ''' Run value named after the assembly; AtStartup and chkStartup_CheckedChanged compare it with
    ''' the current executable path.
    ''' </summary>
    Dim sReg As String = "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Run\" & My.Application.Info.AssemblyName
    ''' <summary>
    ''' Holds the stored password: empty, a hashed string from HashPassword, or plain text saved
    ''' before hashing was used.
    ''' </summary>
    Dim pReg As String = "HKLM\SOFTWARE\System\Windows\abpass"


    Sub New()

        InitializeComponent()

    End Sub


    ''' <summary>
    ''' RegRead throws when the value is missing, so a missing entry reads as False, and so does an
    ''' entry pointing to another path.
    ''' </summary>
    Public Function AtStartup() As Boolean
        Try
            Return Reg.RegRead(sReg) = Application.ExecutablePath
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' An empty stored value means no password is set, so the login succeeds without a prompt.
    ''' </summary>
    Public Function SuccessLogin() As Boolean
        SetForegroundWindow(Me.Handle)

        Try
            ' The stored form is "pbkdf2:<salt>:<hash>" in Base64, and Base64 has no colon, so
            ' field 1 of the split is always the salt. Hashing the typed password with that salt
            ' and comparing the full string checks it without storing the password.
            Dim c As String = Reg.RegRead(pReg)
            If c <> "" Then
                Dim password As String = InputBox("Enter current password ?")
                ' InputBox returns "" on Cancel as well, and Exit Function then returns the
                ' Boolean default False, so the caller aborts.
                If password = "" Then
                    Exit Function
                End If

                ' A password set before hashing was stored as typed.
                If If(c.StartsWith("pbkdf2:"), HashPassword(password, Convert.FromBase64String(Split(c, ":")(1))) = c, password = c) Then
                    Return True
                Else
                    MsgBox("Wrong Password !", MsgBoxStyle.Critical)
                    Return False
                End If

            Else
                Return True
            End If
        Catch

            Return True
        End Try
    End Function

    ''' <summary>The stored form of a password: a salted PBKDF2 hash, not the password itself.</summary>
    Function HashPassword(ByVal password As String, ByVal salt() As Byte) As String
        ' 10000 iterations of SHA-256 over a 32-byte key; the same password and salt always give
        ' the same string, which SuccessLogin relies on.
        Dim key As New Security.Cryptography.Rfc2898DeriveBytes(password, salt, 10000, Security.Cryptography.HashAlgorithmName.SHA256)
        Return "pbkdf2:" & Convert.ToBase64String(salt) & ":" & Convert.ToBase64String(key.GetBytes(32))
    End Function

    ''' <summary>
    ''' Replaces both lists with the file's contents. A line is sorted by the prefix it contains,
    ''' and the window test comes first, so a line containing both prefixes lands in lstWindow.
    ''' Lines with neither prefix are ignored.
    ''' </summary>
    Sub LoadData(ByVal Filename As String)
        Dim RetStr As String
        Dim FFile As Integer

        lstWindow.Items.Clear()
        lstProcess.Items.Clear()
        FFile = FreeFile()
        FileOpen(FFile, Filename, OpenMode.Input)

        Try
            Do While Not EOF(FFile)
                RetStr = LineInput(FFile)
                If InStr(RetStr, "window: ") <> 0 Then
                    lstWindow.Items.Add(Replace(RetStr, "window: ", ""))
                ElseIf InStr(RetStr, "process: ") <> 0 Then
                    lstProcess.Items.Add(Replace(RetStr, "process: ", ""))
                End If
            Loop
        Finally
            ' The Finally releases the file number even if a read fails partway through.
            FileClose(FFile)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one "window: " or "process: " line per entry, the format LoadData reads back. Output
    ''' mode overwrites any existing file.
    ''' </summary>
    Sub SaveData(ByVal Filename As String)
        Dim c As Integer

        Dim FFile As Integer
        FFile = FreeFile()
        FileOpen(FFile, Filename, OpenMode.Output)

        For c = 0 To lstWindow.Items.Count - 1
            PrintLine(FFile, "window: " & lstWindow.Items(c))
        Next

        For c = 0 To lstProcess.Items.Count - 1
            PrintLine(FFile, "process: " & lstProcess.Items(c))
        Next

        FileClose(FFile)
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The hidden attribute is cleared before the file is rewritten and set again afterwards,
        ' so the file stays hidden between runs.
        If File.Exists(cData) Then
            File.SetAttributes(cData, FileAttributes.Normal)
        End If
        Call SaveData(cData)
        File.SetAttributes(cData, FileAttributes.Hidden)

        ' Stores the index rather than the text; frmMain_Load reads it back and defaults to index
        ' 2 on first run.
        SaveSetting("AppBlocker", "Main", "Interval", cboInterval.SelectedIndex)

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        notMain.Icon = Me.Icon

        ' Setting the index raises cboInterval_SelectedIndexChanged, which copies the matching
        ' interval into tmrMain.
        cboInterval.SelectedIndex = GetSetting("AppBlocker", "Main", "Interval", 2)

        ' If the Run entry exists, this raises chkStartup_CheckedChanged, which writes the same
        ' path again.
        chkStartup.Checked = AtStartup()

        If File.Exists(cData) Then
            File.SetAttributes(cData, FileAttributes.Normal)
            Call LoadData(cData)
            File.SetAttributes(cData, FileAttributes.Hidden)
        End If

    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Once hidden, the form returns only through the tray menu. WindowState stays Minimized,
        ' so mnuShow, mnuExit and mnuEnable ask for the password.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
        End If
    End Sub

    Private Sub tmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMain.Tick
        Dim pId As Integer
        Dim i As Integer
        Dim wName As String
        Dim Lvi As ListViewItem

        p = Process.GetProcesses

        For pId = 0 To UBound(p)
            Application.DoEvents()
            ' Skipping its own process means the program never kills itself, even if its name is
            ' on a list.
            If p(pId).Id = Process.GetCurrentProcess.Id Then
                Continue For
            End If

            ' A failure reading the title or killing the process jumps to the process-name check
            ' instead of ending the tick.
            On Error GoTo cPnow
            '----------------------mainwindowtitle
            wName = p(pId).MainWindowTitle
            If wName <> "" Then

                For i = 0 To lstWindow.Items.Count - 1
                    ' A window entry matches as a case-insensitive substring. For example, "Word"
                    ' matches a title such as "Document1 - Word", and only the first matching
                    ' entry is logged.
                    If InStr(wName, lstWindow.Items(i), CompareMethod.Text) Then
                        p(pId).Kill()
                        Lvi = lvwLog.Items.Add("Window / Form name")
                        Lvi.SubItems.Add(lstWindow.Items(i))
                        Lvi.SubItems.Add(Now)
                        Lvi = Nothing
                        Exit For
                    End If
                Next

            End If


cPnow:
            ' GoTo -1 clears the active error so a new handler can be set. Otherwise an error
            ' raised inside the cPnow handler could not be handled again.
            On Error GoTo -1
            On Error GoTo nxtPid
            ' FindStringExact is case-insensitive and needs the whole name. ProcessName has no
            ' ".exe", so entries such as "Taskmgr" match "taskmgr.exe".
            i = lstProcess.FindStringExact(p(pId).ProcessName)

            If i > -1 Then
                p(pId).Kill()
                Lvi = lvwLog.Items.Add("Process / EXE name")
                Lvi.SubItems.Add(lstProcess.Items(i))
                Lvi.SubItems.Add(Now)
                Lvi = Nothing
            End If

nxtPid:
            On Error GoTo -1
        Next

        ' The count includes this program's own process, which the loop skipped.
        lblCount.Text = p.Length & " App Process"

    End Sub

    Private Sub btnAddWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddWindow.Click
        Dim window As String
        window = InputBox("Please type Window or Form name of Application" & vbCrLf & "Example :" & vbCrLf & "Task Manager" & vbCrLf & "Microsoft Word" & vbCrLf & "Internet Explorer", "Block by Window / Form name")
        window = Trim(window)
        ' Cancel or a blank entry adds nothing, and a name already listed (ignoring case) is not
        ' added twice.
        If window <> "" Then
            If lstWindow.FindStringExact(window) = -1 Then
                lstWindow.Items.Add(window)
            End If
        End If
    End Sub

    Private Sub btnRemoveWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveWindow.Click
        lstWindow.Items.Remove(lstWindow.SelectedItem)
    End Sub

    Private Sub btnAddProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProcess.Click
        Dim proc As String
        proc = InputBox("Please type Process or EXE name of Application" & vbCrLf & "Example :" & vbCrLf & "For Task Manager, type Taskmgr" & vbCrLf & "For Microsoft Word, type Winword" & vbCrLf & "For Internet Explorer, type Iexplore", "Block by Process / EXE name")
        proc = Trim(proc)
        If proc <> "" Then
            If lstProcess.FindStringExact(proc) = -1 Then
                lstProcess.Items.Add(proc)
            End If
        End If
    End Sub

    Private Sub btnAddProcessBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProcessBrowse.Click
        Dim fOpen As New OpenFileDialog
        Dim iName As String

        fOpen.Filter = "Executable (*.exe)|*.exe"
        If fOpen.ShowDialog() = DialogResult.OK Then
            iName = Replace(fOpen.FileName, "/", "\")
            ' Counting backslashes gives the index of the last Split part. For "C:\Tools\app.exe"
            ' there are 2 backslashes, so part 2 is "app.exe", and the next line strips the 4
            ' characters ".exe" to leave "app".
            iName = Split(iName, "\")(Len(iName) - Len(Replace(iName, "\", "")))
            iName = Strings.Left(iName, Len(iName) - 4)

            If lstProcess.FindStringExact(iName) = -1 Then
                lstProcess.Items.Add(iName)
            End If

        End If
    End Sub

    Private Sub btnRemoveProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveProcess.Click
        lstProcess.Items.Remove(lstProcess.SelectedItem)
    End Sub

    Private Sub btnEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnable.Click, mnuEnable.Click
        ' One handler serves both the button and the tray menu. Only the menu, while the form is
        ' not Normal, asks for the password.
        If sender.Name = "mnuEnable" Then
            If Not Me.WindowState = FormWindowState.Normal Then
                If Not SuccessLogin() Then
                    Exit Sub
                End If
            End If
        End If

        ' The button caption doubles as the on/off state, and mnuEnable.Checked is kept in step
        ' with it.
        If btnEnable.Text = "D I S A B L E" Then
            tmrMain.Enabled = False
            mnuEnable.Checked = False
            btnEnable.Text = "E N A B L E"
        Else
            tmrMain.Enabled = True
            mnuEnable.Checked = True
            btnEnable.Text = "D I S A B L E"
        End If
    End Sub

    Private Sub mnuShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShow.Click

        If Not Me.WindowState = FormWindowState.Normal Then
            If Not SuccessLogin() Then
                Exit Sub
            End If
        End If

        TabControl1.SelectedIndex = 0
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Call SetForegroundWindow(Me.Handle)

    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        If Not Me.WindowState = FormWindowState.Normal Then
            If Not SuccessLogin() Then
                Exit Sub
            End If
        End If

        Me.Close()
    End Sub

    Private Sub notMain_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles notMain.MouseDoubleClick
        ' Passing Nothing is harmless because mnuShow_Click never reads its arguments.
        mnuShow_Click(Nothing, Nothing)
    End Sub

    Private Sub cboInterval_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInterval.SelectedIndexChanged
        ' The selected item's text becomes the timer period in milliseconds, so every item must be
        ' a positive whole number.
        tmrMain.Interval = cboInterval.Text
    End Sub

    Private Sub chkStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStartup.CheckedChanged
        If chkStartup.Checked Then
            Reg.RegWrite(sReg, Application.ExecutablePath)
        Else

            ' The value is deleted only when it points to this executable, so a Run entry for
            ' another path is left in place.
            If AtStartup() Then
                Reg.RegDelete(sReg)
            End If
        End If
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim DlgOpen As New OpenFileDialog

        DlgOpen.Filter = "App Blocker File (*.ablock)|*.ablock"
        If DlgOpen.ShowDialog() = DialogResult.OK Then
            ' Imported entries replace both current lists rather than merging with them.
            LoadData(DlgOpen.FileName)
        End If
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' With both lists empty, no export dialog is shown.
        If lstWindow.Items.Count = 0 And lstProcess.Items.Count = 0 Then
            Exit Sub
        End If

        Dim sFile As New SaveFileDialog

        sFile.Filter = "App Blocker File (*.ablock)|*.ablock"

        If sFile.ShowDialog() = DialogResult.OK Then
            SaveData(sFile.FileName)
        End If
    End Sub

    Private Sub btnPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassword.Click

        ' The current password, if one is set, must be given before a new one can be set.
        If Not SuccessLogin() Then
            Exit Sub
        End If

        Dim Str1, Str2 As String
        Str1 = InputBox("New Password ?")
        Str2 = InputBox("Repeat New Password ?")

        If Str1 = Str2 Then
            ' A fresh 16-byte random salt for each new password, so the same password is stored
            ' differently each time.
            Dim salt(15) As Byte
            Security.Cryptography.RandomNumberGenerator.Create().GetBytes(salt)
            ' An empty password stays empty: no password is asked for.
            Reg.RegWrite(pReg, If(Str1 = "", "", HashPassword(Str1, salt)))
            MsgBox("Success !", MsgBoxStyle.Information, "Set Password")
        Else
            MsgBox("Failed !", MsgBoxStyle.Critical, "Set Password")
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub lstProcess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProcess.SelectedIndexChanged

    End Sub
End Class
