Imports System.Runtime.InteropServices
Imports CALRARIX

Public Class ToolFormTests
    Implements IDisposable

    Private ReadOnly home As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' Dispose restores the old working folder before deleting this one.
    ''' </summary>
    Private ReadOnly work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a snapshot, since disposing a form removes it from OpenForms.
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        Directory.SetCurrentDirectory(home)
        Directory.Delete(work, True)
    End Sub

    Private Shared Function Rows(grid As DataGridView) As String()
        ' Skips the grid's new-row line so only data rows are returned.
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    <Fact>
    Public Sub FolderHiderListsHiddenFoldersKeepsThemAndUnhidesTickedRows()
        ' LockedFiles.txt is named from the working folder with a backslash: it lands beside it.
        Directory.SetCurrentDirectory(Directory.CreateDirectory(Path.Combine(work, "cwd")).FullName)
        ' Four real folders, a to d, beside cwd, not inside it.
        Dim folders = {"a", "b", "c", "d"}.Select(Function(n) Directory.CreateDirectory(Path.Combine(work, n)).FullName).ToArray()
        Dim form As New Form1
        form.Show()
        Pump(100)
        For Each folder In folders
            ' Set before the click, so answering OK picks this folder.
            form.FolderBrowserDialog1.SelectedPath = folder
            Using New Dialogs("OK")
                form.hide.PerformClick()
            End Using
        Next
        ' Rows appear in the order the folders were hidden.
        Assert.Equal(folders, Rows(form.grdShowHidden))
        form.Close()
        ' Closing writes the list out in the same order.
        Assert.Equal(folders, File.ReadAllLines(Path.Combine(work, "cwd\LockedFiles.txt")))

        form = New Form1
        form.Show()
        Pump(100)
        ' A new form reads the list back when it starts.
        Assert.Equal(folders, Rows(form.grdShowHidden))
        ' Sorted by the folder column, the grid's rows are d, c, b, a: its rows 1 and 3 are c and a.
        form.grdShowHidden.Sort(form.grdShowHidden.Columns(0), ComponentModel.ListSortDirection.Descending)
        ' OnCellContentClick is protected, so it is invoked by reflection to tick column 1 of a
        ' row without a mouse.
        Dim clickCell = GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each row In {1, 3}
            clickCell.Invoke(form.grdShowHidden, {New DataGridViewCellEventArgs(1, row)})
        Next
        form.unhide.PerformClick()
        ' Unhide removes the ticked rows; d and b remain in sorted order, that is folders(3) then
        ' folders(1).
        Assert.Equal({folders(3), folders(1)}, Rows(form.grdShowHidden))
    End Sub

    <Fact>
    Public Sub PasswordButtonStartsThePasswordProgram()
        ' Runs with the test output folder as working folder; the test passes if the click throws
        ' nothing.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim form As New Form1
        form.Show()
        form.password.PerformClick()
    End Sub

    ''' <summary>
    ''' dup and dup2 from the C library let standard error, descriptor 2, be pointed at a file and
    ''' back.
    ''' </summary>
    <DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function

    ''' <summary>What the user32 stand-in prints to standard error while the buttons are pressed.</summary>
    Private Function StandInSays(ParamArray buttons() As Button) As String()
        Dim said = Path.Combine(work, "stderr.txt")
        ' Keeps a copy of the current standard error so it can be put back.
        Dim saved = dup(2)
        Using f As New FileStream(said, FileMode.Create)
            ' On Linux the SafeFileHandle value is the file descriptor, so descriptor 2 now writes
            ' into the file.
            dup2(f.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            For Each b In buttons
                b.PerformClick()
            Next
            ' Restored before the FileStream is disposed, so descriptor 2 never refers to a closed
            ' file.
            dup2(saved, 2)
        End Using
        ' Read after Using has closed the file.
        Return File.ReadAllLines(said)
    End Function

    <Fact>
    Public Sub TaskbarControlsChangeTheShellWindows()
        Dim form As New Form3
        form.Show()
        ' The rename button passes on only the first five characters, "ABCDE".
        form.StartTextTextBox.Text = "ABCDEF"
        ' Eleven buttons and eleven lines: each click writes exactly one line, in the order
        ' clicked.
        Assert.Equal({"user32 stand-in: window 1 (Progman) disabled",
                      "user32 stand-in: window 1 (Progman) enabled",
                      "user32 stand-in: window 3 (Button) disabled",
                      "user32 stand-in: window 3 (Button) enabled",
                      "user32 stand-in: window 3 (Button) caption ""ABCDE""",
                      "user32 stand-in: window 3 (Button) hidden",
                      "user32 stand-in: window 3 (Button) shown",
                      "user32 stand-in: window 5 (TrayClockWClass) hidden",
                      "user32 stand-in: window 5 (TrayClockWClass) shown",
                      "user32 stand-in: window 4 (TrayNotifyWnd) hidden",
                      "user32 stand-in: window 4 (TrayNotifyWnd) shown"},
                     StandInSays(form.Button1, form.Button2, form.LockStartButton, form.UnlockStartButton, form.RenameStartButton,
                                 form.HideStartButton, form.ShowStartButton, form.HideClockButton, form.ShowClockButton,
                                 form.HideNotifyButton1, form.ShowNotifyButton))
    End Sub

    <Fact>
    Public Sub SuccessDialogOkClosesIt()
        Dim form As New Form10
        form.Show()
        ' Single fails unless exactly one button is captioned OK.
        form.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ByteConverterStepsUpAndBackAndResets()
        Dim form As New Form12
        form.Show()
        ' Each tuple is a from box, its convert-up button, the to box and the convert-back button,
        ' one per unit step.
        For Each row In {(form.FBYTE, form.ToKB, form.TKB, form.RToBYTE), (form.FKB, form.ToMB, form.TMB, form.RToKB),
                         (form.FMB, form.ToGB, form.TGB, form.RToMB), (form.FGB, form.ToTB, form.TTB, form.RToGB)}
            row.Item1.Text = "1000"
            row.Item2.PerformClick()
            ' 1000 / 1024 = 0.9765625, so each step up divides by 1024.
            Assert.Equal("0.9765625", row.Item3.Text)
            row.Item3.Text = "2"
            row.Item4.PerformClick()
            ' 2 × 1024 = 2048: a step back multiplies by 1024 and writes into the from box.
            Assert.Equal("2048", row.Item1.Text)
        Next
        form.reset.PerformClick()
        Assert.All({form.FBYTE, form.FKB, form.FMB, form.FGB, form.TKB, form.TMB, form.TGB, form.TTB}, Sub(box) Assert.Equal("", box.Text))
        form.FBYTE.Text = "lots"
        ' Non-numeric text throws InvalidCastException out of the click.
        Assert.Throws(Of InvalidCastException)(Sub() form.ToKB.PerformClick())
    End Sub

    ''' <summary>A 30x20 white picture with a red block, loaded into Form13.</summary>
    Private Function LoadPicture(form As Form13) As String
        Dim picture = Path.Combine(work, "small.png")
        ' A 30x20 white picture with a red 10x10 square at (5, 5).
        Using b As New Bitmap(30, 20)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.White)
                g.FillRectangle(Brushes.Red, 5, 5, 10, 10)
            End Using
            b.Save(picture, Imaging.ImageFormat.Png)
        End Using
        ' The Open answer types the file path into the open dialog.
        Using New Dialogs("Open", picture)
            form.ButtonLoadImage.PerformClick()
        End Using
        Return picture
    End Function

    Private Shared Function Pixels(picture As Image) As Integer()
        Using copy As New Bitmap(picture)
            ' x is the outer loop, so pixels are listed column after column; GetPixel throws if
            ' the picture is under 220 in either direction.
            Return (From x In Enumerable.Range(0, 220) From y In Enumerable.Range(0, 220) Select copy.GetPixel(x, y).ToArgb()).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub PictureConverterWritesAnEndFileAndRebuildsThePicture()
        Dim endFile = Path.Combine(work, "small.end"), jpeg = Path.Combine(work, "small.jpeg")
        Dim form As New Form13
        form.Show()
        LoadPicture(form)
        Dim written = Pixels(form.PictureBox1.Image)
        ' The Save answer names the end file, then OK dismisses the message.
        Using New Dialogs("Save", endFile, "OK")
            form.ButtonConverttotext.PerformClick()
        End Using
        Dim lines = File.ReadAllLines(endFile)
        ' The header holds the source picture's size, 30 and 20, not the 220x220 sampled size.
        Assert.Equal({"30", "20"}, lines.Take(2))
        ' 220 × 220 = 48400 lines after the header, one for each sampled pixel.
        Assert.Equal(48400, lines.Length - 2)
        ' One line a pixel, column after column: pixel (200, 20) is white.
        Assert.Equal(0.49773, CDbl(lines(2 + 200 * 220 + 20)), 5)

        Using New Dialogs("Open", endFile, "Yes", Nothing, "Yes", Nothing, "Save", jpeg)
            form.Buttonconverttoimage.PerformClick()
        End Using
        ' Pixel for pixel; libgdiplus keeps a part-transparent pixel (the copy's scaled edges)
        ' premultiplied, so there a colour channel may come back one step off.
        Dim rebuilt = Pixels(form.PictureBox1.Image)
        Dim same = Function(a As Color, b As Color) a = b OrElse (a.A = b.A AndAlso a.A < 255 AndAlso
            Math.Abs(CInt(a.R) - b.R) <= 1 AndAlso Math.Abs(CInt(a.G) - b.G) <= 1 AndAlso Math.Abs(CInt(a.B) - b.B) <= 1)
        ' Every sampled pixel is compared, and a failure names its index.
        Assert.All(Enumerable.Range(0, written.Length), Sub(i) Assert.True(same(Color.FromArgb(written(i)), Color.FromArgb(rebuilt(i))), $"pixel {i}"))
        Using saved = Image.FromFile(jpeg)
            ' The JPEG takes the size from the file's header, 30x20.
            Assert.Equal(New Size(30, 20), saved.Size)
        End Using

        ' A file with fewer pixel lines than the picture has pixels fills the first ones only.
        File.WriteAllLines(endFile, {"2", "2", "0.49773", "0.49773", "0.49773", "0.49773"})
        Using New Dialogs("Open", endFile, "Yes", Nothing, "No")
            form.Buttonconverttoimage.PerformClick()
        End Using
        rebuilt = Pixels(form.PictureBox1.Image)
        ' The first four pixels read -1 and the fifth 0, the ARGB values of opaque white and of
        ' transparent black.
        Assert.Equal({-1, -1, -1, -1, 0}, rebuilt.Take(5))
    End Sub

    <Fact>
    Public Sub RefusingToEndTheProgramDuringARebuildAsksOnce()
        Dim endFile = Path.Combine(work, "white.end")
        ' A full set of 48400 pixel lines after a 30x20 header.
        File.WriteAllLines(endFile, {"30", "20"}.Concat(Enumerable.Repeat("0.49773", 48400)))
        Dim form As New Form13
        form.Show()
        ' Closes the form once ButtonStop is enabled, that is while the rebuild runs.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    If form.ButtonStop.Enabled Then
                                        closer.Stop()
                                        form.Close()
                                    End If
                                End Sub
        closer.Start()
        Using d As New Dialogs("Open", endFile, "Yes", Nothing, "Yes", Nothing, "No", Nothing, "No", Nothing, "No")
            ' A prompt asked again for each pixel would keep the test waiting: once refused, the
            ' flag that asks it is taken down here too, and the test fails on what was said.
            Dim clicked = GetType(Form13).GetField("clicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim watcher As New Timer With {.Interval = 10}
            ' Polls every 10 ms whenever the rebuild lets messages through.
            AddHandler watcher.Tick, Sub() If d.Said.Count >= 5 Then clicked.SetValue(form, False)
            watcher.Start()
            form.Buttonconverttoimage.PerformClick()
            ' Disposed as soon as the click returns, so it cannot change the field afterwards.
            watcher.Dispose()
            ' Said(3) is the close question refused with No, and Said(4) shows the rebuild went on
            ' to finish.
            Assert.Contains("close the program", d.Said(3))
            Assert.Contains("Done Converting", d.Said(4))
        End Using
    End Sub

    <Fact>
    Public Sub StopAbandonsARunningConversionAfterAsking()
        Dim endFile = Path.Combine(work, "small.end")
        Dim form As New Form13
        form.Show()
        LoadPicture(form)
        Dim stopper As New Timer With {.Interval = 100}
        AddHandler stopper.Tick, Sub()
                                     ' Waits until the conversion has made progress, so Stop lands
                                     ' mid-run.
                                     If form.ButtonStop.Enabled AndAlso form.ProgressBar1.Value > 0 Then
                                         stopper.Stop()
                                         form.ButtonStop.PerformClick()
                                     End If
                                 End Sub
        ' Stopped twice: the second run samples the same picture again.
        For Each run In {1, 2}
            stopper.Start()
            Using d As New Dialogs("Save", endFile, "Yes")
                form.ButtonConverttotext.PerformClick()
                ' Said(0) is the save dialog, so Said(1) is the quit question, answered Yes.
                Assert.Contains("quit", d.Said(1))
            End Using
        Next
        ' A stopped conversion leaves no end file, even on the second run.
        Assert.False(File.Exists(endFile))
        Assert.True(form.ButtonConverttotext.Enabled)
        ' After stopping, the convert button is enabled again and Stop is disabled.
        Assert.False(form.ButtonStop.Enabled)
    End Sub
End Class
