''' <summary>
''' Turns parts of the Windows shell on and off: the desktop window, the taskbar's first button, the
''' tray clock and the notification area. Each handler looks up its target by window class name
''' through FindWindow and FindWindowEx, then changes it with EnableWindow, ShowWindow or
''' SendMessageA. The handle fields are shared, but every handler assigns them before using them, so
''' clicks can come in any order. Each Lock, Hide or Rename has a matching Unlock or Show that
''' undoes it on the same window.
''' </summary>
Public Class Form3
    'begin desktop
    Dim Hdesk As Long
    Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    Declare Function EnableWindow Lib "user32" _
        (ByVal hwnd As Integer, _
        ByVal nOption As Integer) As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Hdesk = FindWindow("Progman", vbNullString)
        ' Passing 0 disables the window so it ignores mouse and keyboard input, and passing 1 in
        ' Button2 enables it again. It stays visible either way.
        EnableWindow(Hdesk, 0)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Hdesk = FindWindow("Progman", vbNullString)
        EnableWindow(Hdesk, 1)
    End Sub
    'end desktop
    'begin start
    Dim TaskbarWnd As Long, StartWnd As Long
    Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hwnd As Integer, ByVal hWndChildAfter As Integer, ByVal lpszClass As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpszWindow As String) As Integer
    Private Sub LockStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockStartButton.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        ' Passing 0 as the child-after handle returns the first child of the taskbar whose class
        ' is "button". Both lock handlers and the rename, show and hide handlers rely on that
        ' being the same window.
        StartWnd = FindWindowEx(TaskbarWnd, 0, "button", vbNullString)
        EnableWindow(StartWnd, 0)
    End Sub

    Private Sub UnlockStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockStartButton.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        StartWnd = FindWindowEx(TaskbarWnd, 0, "button", vbNullString)
        EnableWindow(StartWnd, 1)
    End Sub
    Dim StartText As String
    Declare Function SendMessageA Lib "user32" (ByVal hwnd As Integer, ByVal msg As Integer, ByVal wParam As Integer, ByVal TextStart As String) As Integer
    Private Sub RenameStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameStartButton.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        StartWnd = FindWindowEx(TaskbarWnd, 0, "button", vbNullString)
        ' Left keeps at most the first five characters, so "Windows" becomes "Windo". Shorter
        ' text, including empty text, passes through unchanged.
        StartText = Microsoft.VisualBasic.Left(StartTextTextBox.Text, 5)
        ' The truncated string goes straight to the button handle found above, and the integer
        ' result is discarded.
        SendMessageA(StartWnd, 12, 256, StartText)
    End Sub

    Private Sub ShowStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowStartButton.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        StartWnd = FindWindowEx(TaskbarWnd, 0, "button", vbNullString)
        ' With ShowWindow, 1 shows the window and 0 hides it. The same pairing is used for the
        ' clock and for the notification area.
        ShowWindow(StartWnd, 1)
    End Sub
    Declare Function ShowWindow Lib "user32" (ByVal hwnd As Integer, ByVal nCmd As Integer) As Integer
    Private Sub HideStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideStartButton.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        StartWnd = FindWindowEx(TaskbarWnd, 0, "button", vbNullString)
        ShowWindow(StartWnd, 0)
    End Sub
    'end start
    'begin clock
    Dim Traynotify As Long, clockwnd As Long
    Private Sub ShowClockButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowClockButton.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        Traynotify = FindWindowEx(TaskbarWnd, 0, "TrayNotifyWnd", vbNullString)
        ' The clock is a child of the tray notification window, so finding it takes two steps down
        ' from the taskbar.
        clockwnd = FindWindowEx(Traynotify, 0, "TrayClockWClass", vbNullString)
        ShowWindow(clockwnd, 1)
    End Sub

    Private Sub HideClockButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideClockButton.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        Traynotify = FindWindowEx(TaskbarWnd, 0, "TrayNotifyWnd", vbNullString)
        ' Win32 matches class names without regard to case, so this lowercase name finds the same
        ' clock as the one in ShowClockButton_Click.
        clockwnd = FindWindowEx(Traynotify, 0, "trayclockwclass", vbNullString)
        ShowWindow(clockwnd, 0)
    End Sub
    'end clock
    'begin notifyicon
    Private Sub ShowNotifyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowNotifyButton.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        Traynotify = FindWindowEx(TaskbarWnd, 0, "TrayNotifyWnd", vbNullString)
        ShowWindow(Traynotify, 1)
    End Sub

    Private Sub HideNotifyButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideNotifyButton1.Click
        TaskbarWnd = FindWindow("shell_traywnd", vbNullString)
        Traynotify = FindWindowEx(TaskbarWnd, 0, "TrayNotifyWnd", vbNullString)
        ' Hiding the whole notification window also hides the clock inside it.
        ShowWindow(Traynotify, 0)
    End Sub
    'end notifyicon
End Class
