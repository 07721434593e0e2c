''' <summary>
''' Edits the Windows hosts file through a rich text box that holds the only shared state. The user
''' fills it from a bundled template resource or loads the existing file, edits it with the
''' clipboard and colour commands, and writes it back. Every file handler uses the same fixed path
''' under System32. Saving writes only when no hosts file exists, so replacing one takes the delete
''' command first and then save. A failing file call is not caught by any handler.
''' </summary>
Public Class frmmain
    Private Sub CreateNewHostFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateNewHostFileToolStripMenuItem.Click
        ' Enabling the box lets the template be edited, and assigning Text replaces whatever the
        ' box held before.
        RichTextBox1.Enabled = True
        RichTextBox1.Text = My.Resources.Source
    End Sub


    Private Sub SaveHostsFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveHostsFileToolStripMenuItem.Click
        Dim HFILE As String
        HFILE = "C:\Windows\System32\drivers\etc\hosts"
        ' An existing file is never overwritten here. Because the ElseIf checks existence again, a
        ' file that appears or vanishes between the two checks makes neither branch run.
        If System.IO.File.Exists(HFILE) = False Then
            ' PlainText writes only the characters, so colours set by the colour commands never
            ' reach the file.
            RichTextBox1.SaveFile(HFILE, RichTextBoxStreamType.PlainText)
            MsgBox("Hosts file saved succesfully!", MsgBoxStyle.Information, "Site Blocker")
            ToolStripStatusLabel2.Text = "Hosts file saved succesfully!"
        ElseIf System.IO.File.Exists(HFILE) = True Then
            MsgBox("Hosts file already exists!, delete old hosts file first before saving.", MsgBoxStyle.Exclamation, "Site Blocker")
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim EXE As MsgBoxResult
        EXE = MsgBox("                       Exit application?", MsgBoxStyle.YesNo, "Site Blocker")
        ' End stops the process at once, without raising the form's closing events.
        If EXE = MsgBoxResult.Yes Then
            End
        End If
    End Sub

    Private Sub DeleteWindowsHostsFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteWindowsHostsFileToolStripMenuItem.Click
        Dim DEL As MsgBoxResult
        DEL = MsgBox("Are you sure you want to delete old windows hosts file?, this action cannot be undo click yes to continue, no to cancel.", MsgBoxStyle.YesNo, "Site Blocker")
        If DEL = MsgBoxResult.Yes Then
            ' File.Delete does not fail when the file is already absent, so the success message
            ' and status text appear either way.
            System.IO.File.Delete("C:\Windows\System32\drivers\etc\hosts")
            MsgBox("Hosts file deleted!", MsgBoxStyle.Information)
            ToolStripStatusLabel2.Text = "Hosts file deleted!"
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ChangeTextBackColorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ChangeTextBackColorToolStripMenuItem.Click
        ' Both colour commands share ColorDialog1, so the dialog opens on whichever colour was
        ' last picked by either command.
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            RichTextBox1.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub ChangeTextForeColorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ChangeTextForeColorToolStripMenuItem.Click
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            RichTextBox1.ForeColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub OpenExistingHostsFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenExistingHostsFileToolStripMenuItem.Click
        Dim HFILE As String = "C:\Windows\System32\drivers\etc\hosts"
        ' This mirrors the save check: loading needs an existing file, while saving needs an
        ' absent one.
        If System.IO.File.Exists(HFILE) = False Then
            MsgBox("Hosts file could not be found, save a new hosts file first.", MsgBoxStyle.Exclamation, "Site Blocker")
        ElseIf System.IO.File.Exists(HFILE) = True Then
            ' Loading replaces the box contents, discarding any unsaved edits.
            RichTextBox1.LoadFile(HFILE, RichTextBoxStreamType.PlainText)
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        RichTextBox1.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        RichTextBox1.SelectAll()
    End Sub

    ''' <summary>
    ''' This exit ends the process without the confirmation that the other exit command asks for.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        End
    End Sub

    Private Sub frmmain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub RichTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub
End Class
