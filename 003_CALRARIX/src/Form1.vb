' Keeps a list of folders the user has hidden and shows it in a grid bound to a DataTable. The
' table has a path column and a Boolean unhide flag. Hiding sets the Hidden attribute on a chosen
' folder and adds a row. Unhiding clears the attribute for each flagged row and removes those
' rows. The list is loaded from LockedFiles.txt in the current directory when the form is shown,
' and it is written back there, one path per line, on exit or close.
Imports System.IO
Public Class Form1
    Dim FolderToHide As String
    ''' <summary>
    ''' Column 0 holds the folder path and column 1 holds the unhide flag; every method here reads
    ''' and writes by these positions.
    ''' </summary>
    Dim HiddenTable As New DataTable
    Dim PFile As String = Environment.CurrentDirectory & "\Password.txt"

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Form1_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        If (File.Exists(PFile) = False) Then
        End If
        ' The columns are built before the grid is bound and before the file is loaded, because
        ' AddToTable and GridDecoration rely on columns 0 and 1 existing.
        Dim HiddenColumn As New DataColumn("Hidden Folders")
        HiddenColumn.DataType = Type.GetType("System.String")
        Dim ToggleColumn As New DataColumn("Unhide")
        ToggleColumn.DataType = Type.GetType("System.Boolean")
        HiddenTable.Columns.Add(HiddenColumn)
        HiddenTable.Columns.Add(ToggleColumn)

        grdShowHidden.DataSource = HiddenTable

        If System.IO.File.Exists(Environment.CurrentDirectory & "\LockedFiles.txt") = True Then
            AddToTable(Environment.CurrentDirectory & "\LockedFiles.txt")
        End If
        ' Styling runs after binding so that grid column 0 already exists when its width is set.
        GridDecoration()
    End Sub

    Private Sub toolexit_Click(sender As System.Object, e As System.EventArgs) Handles toolexit.Click
        ' Saving happens before End so that the list reaches the file before the program stops.
        StoreToFile()
        End
    End Sub

    Private Sub hide_Click(sender As System.Object, e As System.EventArgs) Handles hide.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            FolderToHide = FolderBrowserDialog1.SelectedPath.TrimEnd()
            Dim di As New DirectoryInfo(FolderToHide)
            ' Or adds the Hidden bit while keeping the folder's other attributes.
            di.Attributes = di.Attributes Or FileAttributes.Hidden
            AddToTable()
        End If
    End Sub
    Public Sub AddToTable()

        Dim NewRow As DataRow
        NewRow = HiddenTable.NewRow()
        NewRow.Item(0) = FolderToHide
        ' New rows start unflagged, so an unhide leaves them alone until the user ticks them.
        NewRow.Item(1) = False
        HiddenTable.Rows.Add(NewRow)
    End Sub
    Public Sub AddToTable(ByVal ToReadFromFile As String)
        Dim fs As New FileStream(ToReadFromFile, FileMode.Open, FileAccess.Read)
        Dim fileReader As New StreamReader(fs)
        fileReader.BaseStream.Seek(0, SeekOrigin.Begin)

        ' Peek returns -1 at the end of the stream, so each remaining line becomes one row; for
        ' example, a file with three paths gives three rows.
        While fileReader.Peek > -1
            Dim NewRow As DataRow
            NewRow = Me.HiddenTable.NewRow()
            NewRow.Item(0) = fileReader.ReadLine()
            NewRow.Item(1) = False
            HiddenTable.Rows.Add(NewRow)
        End While
        fileReader.Close()
    End Sub
    Private Sub unhide_Click(sender As System.Object, e As System.EventArgs) Handles unhide.Click
        Dim MyEnumer As IEnumerator
        ' Row positions are gathered first and removed after the loop, because removing rows while
        ' enumerating the collection would break the enumerator.
        Dim toDelete As New List(Of Int16)
        MyEnumer = Me.HiddenTable.Rows.GetEnumerator()
        Dim i As Int16 = -1
        While MyEnumer.MoveNext
            i += 1
            Dim SelectedFolder As String = CType(MyEnumer.Current, DataRow)(0)
            Dim toUnhide As Boolean = CType(MyEnumer.Current, DataRow)(1)
            If toUnhide = True Then
                Dim di As New DirectoryInfo(SelectedFolder)
                ' And Not clears only the Hidden bit and leaves the other attributes as they are.
                di.Attributes = di.Attributes And Not FileAttributes.Hidden
                toDelete.Add(i)
            End If
        End While
        ' Indices are removed from highest to lowest. For flagged indices 1 and 3, removing 3 and
        ' then 1 hits the right rows, whereas removing 1 first would shift the old row 3 to index
        ' 2.
        toDelete.Reverse()
        For j As Int16 = 0 To toDelete.Count - 1
            HiddenTable.Rows.RemoveAt(toDelete(j))
        Next
    End Sub

    Public Sub GridDecoration()
        With grdShowHidden
            .RowHeadersWidth = 20
            .ColumnHeadersHeight = 35
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            .Columns(0).Width = 400
        End With
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub password_Click(sender As System.Object, e As System.EventArgs) Handles password.Click
        Process.Start("RENNOMEX PCDC 2.exe")
    End Sub

    Private Sub grdShowHidden_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdShowHidden.CellContentClick
        ' Column 1 is the Unhide flag; the value in the table row behind the clicked grid row is
        ' flipped directly (the grid may be sorted).
        If e.ColumnIndex = 1 Then
            Dim row As DataRow = CType(grdShowHidden.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
            If row(1) = True Then
                row(1) = False
            Else
                row(1) = True
            End If
        End If
    End Sub
    Public Sub StoreToFile()
        Dim fileLoc As String = Environment.CurrentDirectory & "\LockedFiles.txt"
        Dim MyEnumer As IEnumerator
        Dim MyRow As DataRow
        Dim strBuilder As New Text.StringBuilder
        MyEnumer = Me.HiddenTable.Rows.GetEnumerator()
        While MyEnumer.MoveNext
            MyRow = CType(MyEnumer.Current, DataRow)
            ' Only the path column is saved, so unhide flags are not kept and every row reloads as
            ' False.
            strBuilder.AppendLine(MyRow(0))
        End While
        ' False overwrites the whole file, so after each save the file holds exactly the table's
        ' current paths.
        My.Computer.FileSystem.WriteAllText(fileLoc, strBuilder.ToString, False)
    End Sub


    Private Sub Form1_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window also saves, which covers exits that do not go through toolexit.
        StoreToFile()
    End Sub

    Private Sub FolderBrowserDialog1_HelpRequest(sender As System.Object, e As System.EventArgs) Handles FolderBrowserDialog1.HelpRequest

    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

End Class
