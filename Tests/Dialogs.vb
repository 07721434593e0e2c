' Answers the dialogs that a handler opens, as a user would: a timer on the test's own thread
' finds the open dialog, fills its text box when the answer gives text, and clicks the button.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Dialogs
    Implements IDisposable

    Private ReadOnly answers As New Queue(Of String())
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents tick As New Timer With {.Interval = 50}
    ''' <summary>What each answered dialog said (its message, or its caption).</summary>
    Public ReadOnly Said As New List(Of String)

    ''' <summary>Queues an answer: the button's caption, then the text to type, if any.</summary>
    Public Sub New(ParamArray buttonThenText() As String)
        For i = 0 To buttonThenText.Length - 1 Step 2
            answers.Enqueue({buttonThenText(i), If(i + 1 < buttonThenText.Length, buttonThenText(i + 1), Nothing)})
        Next
        tick.Start()
    End Sub

    Private Sub OnTick(sender As Object, e As EventArgs) Handles tick.Tick
        If answers.Count = 0 Then Return
        For Each f As Form In Application.OpenForms
            If Not f.Modal OrElse Not f.Visible OrElse answered.Contains(f) Then Continue For
            Dim want = answers.Peek()
            Dim button = Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = want(0))
            If button Is Nothing Then Continue For
            If want(1) IsNot Nothing Then TextEntry(f).Text = want(1)
            Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Said.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), f.Text))
            answers.Dequeue()
            answered.Add(f)
            ' A dialog component shows the same form again next time: answerable once it has closed.
            AddHandler f.VisibleChanged, Sub() If Not f.Visible Then answered.Remove(f)
            button.PerformClick()
            Return
        Next
    End Sub

    Private Shared Function Find(Of T As Control)(parent As Control, fits As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso fits(DirectCast(c, T)) Then Return DirectCast(c, T)
            Dim inner = Find(c, fits)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Where the answer's text is typed: the last plain text or combo box (a file dialog's
    ''' file name comes after its file type).</summary>
    Private Shared Function TextEntry(parent As Control) As Control
        Dim last As Control = Nothing
        For Each c As Control In parent.Controls
            If c.GetType() Is GetType(TextBox) OrElse c.GetType() Is GetType(ComboBox) Then last = c
            Dim inner = TextEntry(c)
            If inner IsNot Nothing Then last = inner
        Next
        Return last
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tick.Dispose()
    End Sub
End Class

Public Module Pumping
    ''' <summary>Lets the form handle what is queued (a window manager's answer, timer ticks).</summary>
    Public Sub Pump(Optional milliseconds As Integer = 300)
        Dim deadline = Now.AddMilliseconds(milliseconds)
        Do While Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module
