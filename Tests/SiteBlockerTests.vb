Imports Site_Blocker

Public Class SiteBlockerTests
    Implements IDisposable

    ''' <summary>
    ''' The form saves, opens and deletes this path, as the tests check by reading the file here
    ''' directly.
    ''' </summary>
    Private Const HostsFile = "C:\Windows\System32\drivers\etc\hosts"
    Private ReadOnly home As String = Directory.GetCurrentDirectory()
    Private ReadOnly work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' A new form per test instance; Dispose disposes it.
    ''' </summary>
    Private ReadOnly form As New frmmain

    Public Sub New()
        ' Each test runs in a fresh temp folder as working folder; Dispose restores the old one.
        Directory.SetCurrentDirectory(work)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.SetCurrentDirectory(home)
        Directory.Delete(work, True)
    End Sub

    <Fact>
    Public Sub CreateNewPutsTheTemplateInTheBox()
        form.RichTextBox1.Text = "old"
        form.CreateNewHostFileToolStripMenuItem.PerformClick()
        Assert.Contains("127.0.0.1", form.RichTextBox1.Text)
        Assert.DoesNotContain("old", form.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesPlainTextOnceThenRefuses()
        form.RichTextBox1.Text = "127.0.0.1 blocked.example"
        ' OK for the first save's message, then OK for the refusal the second save shows.
        Using d As New Dialogs("OK", Nothing, "OK")
            form.SaveHostsFileToolStripMenuItem.PerformClick()
            Assert.Equal("127.0.0.1 blocked.example", File.ReadAllText(HostsFile).TrimEnd())
            form.RichTextBox1.Text = "changed"
            ' When the file already exists, a second save is refused and the file keeps the first
            ' text.
            form.SaveHostsFileToolStripMenuItem.PerformClick()
            Assert.Contains("already exists", d.Said(1))
        End Using
        Assert.Equal("127.0.0.1 blocked.example", File.ReadAllText(HostsFile).TrimEnd())
    End Sub

    <Fact>
    Public Sub OpenLoadsTheHostsFileOrSaysItIsMissing()
        Using d As New Dialogs("OK")
            form.RichTextBox1.Text = "kept"
            form.OpenExistingHostsFileToolStripMenuItem.PerformClick()
            ' With no file, a message appears and the box keeps its text.
            Assert.Contains("could not be found", d.Said(0))
            Assert.Equal("kept", form.RichTextBox1.Text)
        End Using
        ' TrimEnd below drops the vbLf from the loaded text.
        File.WriteAllText(HostsFile, "127.0.0.1 site.example" & vbLf)
        form.OpenExistingHostsFileToolStripMenuItem.PerformClick()
        Assert.Equal("127.0.0.1 site.example", form.RichTextBox1.Text.TrimEnd())
    End Sub

    <Fact>
    Public Sub DeleteAsksThenRemovesTheFileThatSaveWrote()
        ' Answers: OK to the save message, No to the first delete question, Yes to the second, OK
        ' to its result.
        Using d As New Dialogs("OK", Nothing, "No", Nothing, "Yes", Nothing, "OK")
            form.SaveHostsFileToolStripMenuItem.PerformClick()
            form.DeleteWindowsHostsFileToolStripMenuItem.PerformClick()
            ' Answering No leaves the file.
            Assert.True(File.Exists(HostsFile))
            form.DeleteWindowsHostsFileToolStripMenuItem.PerformClick()
            Assert.Contains("Are you sure", d.Said(2))
        End Using
        Assert.False(File.Exists(HostsFile))
    End Sub

    <Fact>
    Public Sub ColourItemsApplyTheChosenColour()
        Using d As New Dialogs("OK", Nothing, "OK")
            ' The dialog's colour is set first, so answering OK applies that colour to the box.
            form.ColorDialog1.Color = Color.Red
            form.ChangeTextBackColorToolStripMenuItem.PerformClick()
            form.ColorDialog1.Color = Color.Blue
            form.ChangeTextForeColorToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal(Color.Red.ToArgb(), form.RichTextBox1.BackColor.ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), form.RichTextBox1.ForeColor.ToArgb())
    End Sub

    <Fact>
    Public Sub EditItemsCopyCutPasteAndSelectAll()
        form.RichTextBox1.Text = "abc"
        form.SelectAllToolStripMenuItem.PerformClick()
        Assert.Equal("abc", form.RichTextBox1.SelectedText)
        form.CopyToolStripMenuItem.PerformClick()
        ' Copy then cut leaves "abc" on the clipboard and empties the box, so two pastes give it
        ' twice.
        form.CutToolStripMenuItem.PerformClick()
        Assert.Equal("", form.RichTextBox1.Text)
        form.PasteToolStripMenuItem.PerformClick()
        form.PasteToolStripMenuItem.PerformClick()
        Assert.Equal("abcabc", form.RichTextBox1.Text.TrimEnd())
    End Sub
End Class
