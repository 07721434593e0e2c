Imports CALRARIX

Public Class AddressBookTests
    Implements IDisposable

    ''' <summary>
    ''' Path.GetRandomFileName gives the folder a unique name; Dispose deletes it with everything in
    ''' it.
    ''' </summary>
    Private ReadOnly work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        ' Each test works on its own database file.
        AppDomain.CurrentDomain.SetData("DataDirectory", work)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a snapshot because disposing a form removes it from OpenForms during the
        ' loop; disposing the default Display also means the next test gets a new instance.
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        ' Cleared before the folder is deleted, so nothing later resolves |DataDirectory| into the
        ' removed folder.
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(work, True)
    End Sub

    ''' <summary>The contact list as the program shows it: the default instance Entry refreshes.</summary>
    Private Shared Function ShowList() As Display
        ' After the default instance is closed, this returns a fresh one whose Load reads the
        ' database again.
        Dim list = CALRARIX.My.MyProject.Forms.Display
        list.Show()
        Return list
    End Function

    Private Shared Function Opened() As Entry
        ' OpenForms keeps forms in the order they were shown, so Last is the Entry opened most
        ' recently.
        Return Application.OpenForms.OfType(Of Entry)().Last()
    End Function

    Private Shared Function Names(list As Display) As String()
        ' Reads the FirstName cell of each grid row in grid order, which ORDER BY ID in
        ' datarefresh makes the order of adding.
        Return list.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("FirstName").Value)).ToArray()
    End Function

    Private Shared Sub AddContact(list As Display, firstName As String, Optional photo As String = Nothing)
        list.BtnAdd.PerformClick()
        Dim entry = Opened()
        ' A new Entry shows "Save", the caption that makes it insert rather than update.
        Assert.Equal("Save", entry.BtnSave.Text)
        entry.TxFirstName.Text = firstName
        entry.TxEmail.Text = firstName & "@example.com"
        entry.RbFemale.Checked = True
        ' The answerer is created even without a photo; it only acts when a dialog is open, so no
        ' click happens then.
        Using New Dialogs("Open", photo)
            If photo IsNot Nothing Then entry.Button3.PerformClick()
        End Using
        Using New Dialogs("OK")
            entry.BtnSave.PerformClick()
        End Using
        ' A successful save closes Entry and leaves its connection closed.
        Assert.True(entry.IsDisposed)
        Assert.Equal(ConnectionState.Closed, entry.cnn.State)
    End Sub

    <Fact>
    Public Sub AddedContactIsStoredAndListed()
        Dim photo = Path.Combine(work, "face.png")
        Using b As New Bitmap(8, 8)
            b.Save(photo, Imaging.ImageFormat.Png)
        End Using
        Dim list = ShowList()
        ' The database in the new DataDirectory starts with no contacts.
        Assert.Empty(Names(list))
        AddContact(list, "Ada", photo)
        Assert.Equal({"Ada"}, Names(list))
        Dim row = list.DataGridView1.Rows(0)
        Assert.Equal("Ada@example.com", row.Cells("Email").Value)
        Assert.Equal("female", row.Cells("Gender").Value)
        list.Close()
        ' A new instance reloads from the file, so the contact was stored in the database and not
        ' only shown in the grid.
        Assert.Equal({"Ada"}, Names(ShowList()))
    End Sub

    <Fact>
    Public Sub SaveWithoutGenderIsRefused()
        Dim list = ShowList()
        list.BtnAdd.PerformClick()
        Dim entry = Opened()
        entry.TxFirstName.Text = "Nobody"
        Using d As New Dialogs("OK")
            entry.BtnSave.PerformClick()
            ' The refusal is the first and only dialog; the form stays open and nothing is stored.
            Assert.Equal("select gender", d.Said(0))
        End Using
        Assert.False(entry.IsDisposed)
        list.datarefresh()
        Assert.Empty(Names(list))
    End Sub

    <Fact>
    Public Sub EditUpdatesTheSelectedContactOnly()
        Dim list = ShowList()
        AddContact(list, "Ada")
        AddContact(list, "Bea")
        ' Row 0 is Ada, the lower ID; setting CurrentCell makes that row CurrentRow for BtnEdit.
        list.DataGridView1.CurrentCell = list.DataGridView1.Rows(0).Cells(0)
        list.BtnEdit.PerformClick()
        Dim entry = Opened()
        Assert.Equal("Ada", entry.TxFirstName.Text)
        Assert.True(entry.RbFemale.Checked)
        Assert.NotEqual("Save", entry.BtnSave.Text)
        entry.TxFirstName.Text = "Ada Lovelace"
        Using New Dialogs("OK")
            entry.BtnSave.PerformClick()
        End Using
        ' Bea unchanged and Ada's email kept show that the update touched only the selected row
        ' and only the edited field.
        Assert.Equal({"Ada Lovelace", "Bea"}, Names(list))
        Assert.Equal("Ada@example.com", list.DataGridView1.Rows(0).Cells("Email").Value)
    End Sub

    Private Shared Function StoredUsers() As DataTable
        ' A new set each time, so its Users table starts empty and holds only what the database
        ' returns.
        Dim users = New user_dataset().Users
        Call New user_datasetTableAdapters.UsersTableAdapter().Fill(users)
        Return users
    End Function

    <Fact>
    Public Sub AddThenSaveStoresEachTypedUser()
        Dim form As New frm_add_user
        form.Show()
        For Each user In {"Ann", "Bob"}
            ' Button1 starts a new row and enables the boxes, as the assertion checks.
            form.Button1.PerformClick()
            Assert.True(form.NameTextBox.Enabled)
            ' Typed as a user does, box after box: leaving a box hands its text to the row.
            For Each typed In {(form.NameTextBox, user), (form.PositionTextBox, user & " position"),
                               (form.UsernameTextBox, LCase(user)), (form.PasswordTextBox, user & " secret")}
                typed.Item1.Focus()
                typed.Item1.Text = typed.Item2
            Next
            ' Moving focus to Button3 leaves the password box, so its text reaches the row before
            ' the save.
            form.Button3.Focus()
            Using New Dialogs("OK")
                form.Button3.PerformClick()
            End Using
            ' After the save the boxes are cleared and Button3 stays disabled until the next new
            ' row.
            Assert.Equal("", form.NameTextBox.Text)
            Assert.False(form.Button3.Enabled)
        Next
        Dim stored = StoredUsers().Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r("Name"), r("Position"), r("Username"), r("Password")))
        ' The password is kept as a salted hash, not as typed.
        Assert.Equal({"Ann|Ann position|ann|", "Bob|Bob position|bob|"}, stored.Select(Function(r) r.Remove(r.LastIndexOf("|") + 1)))
        ' Each stored password ends in "pbkdf2:" followed by two colon-separated parts, neither
        ' containing "|" or ":".
        Assert.All(stored, Sub(r) Assert.Matches("\|pbkdf2:[^|:]+:[^|:]+$", r))
    End Sub

    <Fact>
    Public Sub CloseAsksFirst()
        Dim form As New frm_add_user
        form.Show()
        ' The first close is answered No and the form stays; Nothing types no text, and Yes
        ' answers the second close.
        Using New Dialogs("No", Nothing, "Yes")
            form.Button2.PerformClick()
            Assert.True(form.Visible)
            form.Button2.PerformClick()
        End Using
        Assert.True(form.IsDisposed)
    End Sub
End Class
