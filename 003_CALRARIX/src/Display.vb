Imports System.IO
''' <summary>
''' The contact list. Entry reads the selected row's ID from column 0 and refreshes the list after
''' a save, so the table's ID comes first.
''' </summary>
Public Class Display
    ''' <summary>
    ''' Shared by datarefresh, which opens and closes it around each read; |DataDirectory| is taken
    ''' from the app domain's DataDirectory setting, which the tests point at a temporary folder.
    ''' </summary>
    Public cnn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\AddressBook.mdb")

    Private Sub Display_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        datarefresh()
    End Sub

    ''' <summary>
    ''' Public so other forms can reload the list after a change; each call builds a new DataTable
    ''' and rebinds the grid, so the grid's columns follow the table's columns.
    ''' </summary>
    Public Sub datarefresh()
        Dim contacts As New DataTable
        Dim cmd As New OleDbCommand
        cnn.Open()
        cmd.Connection = cnn
        cmd.CommandText = "SELECT * FROM contacts ORDER BY ID"
        ' The reader is disposed before the connection closes, and DataTable.Load copies every
        ' row, so the grid keeps its data after the close.
        Using reader = cmd.ExecuteReader()
            contacts.Load(reader)
        End Using
        cnn.Close()
        DataGridView1.DataSource = contacts
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Dim frm As New Entry
        frm.Show()
    End Sub

    ''' <summary>
    ''' Opens Entry on the selected contact. Any caption but "Save" makes Entry update that row.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The grid is bound to a DataTable, so each bound item is a DataRowView whose Row holds
        ' every column, including any the grid does not show.
        Dim row As DataRow = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        Dim frm As New Entry
        With frm
            ' Appending "" turns a DBNull field into an empty string before it reaches Text.
            .TxFirstName.Text = row("FirstName") & ""
            .TxLastName.Text = row("LastName") & ""
            .TxTempAddress.Text = row("TempAddress") & ""
            .TxPerAddress.Text = row("PerAddress") & ""
            .TxOfficeAddress.Text = row("OfficeAddress") & ""
            .TxPostCode.Text = row("PostCode") & ""
            .TxPhoneO.Text = row("PhoneO") & ""
            .TxPhoneH.Text = row("PhoneH") & ""
            .TxPhoneM.Text = row("PhoneM") & ""
            .TxEmail.Text = row("Email") & ""
            .TxNote.Text = row("Notes") & ""
            .TxFaceBook.Text = row("Facebook") & ""
            .BloodGroup.Text = row("BloodGroup") & ""
            ' A null or unparsable Dob leaves the picker at its default value.
            If IsDate(row("Dob")) Then .DOB.Value = CDate(row("Dob"))
            ' Gender must equal "male" or "female" exactly; any other value, or null, leaves both
            ' buttons unchecked.
            .RbMale.Checked = (row("Gender") & "" = "male")
            .RbFemale.Checked = (row("Gender") & "" = "female")
            ' Photo is held as a byte array; Image.FromStream needs its stream open for the
            ' image's lifetime, so the MemoryStream is not disposed here.
            If Not IsDBNull(row("Photo")) Then .MyImage.Image = Image.FromStream(New MemoryStream(CType(row("Photo"), Byte())))
            .BtnSave.Text = "Update"
            .Show()
        End With
    End Sub
End Class
