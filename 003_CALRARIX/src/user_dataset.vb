''' <summary>
''' The typed DataSet that frm_add_user binds to: the Users table of the address book database.
''' </summary>
Public Class user_dataset
    Inherits DataSet

    ''' <summary>
    ''' The only table in the set; Users returns this same instance, so rows added through Users are
    ''' the ones UpdateAll later stores.
    ''' </summary>
    Private ReadOnly UsersTable As New DataTable("Users")

    Public Sub New()
        DataSetName = "user_dataset"
        ' New rows count down from -1 until the database gives them their ID.
        With UsersTable.Columns.Add("ID", GetType(Integer))
            .AutoIncrement = True
            .AutoIncrementSeed = -1
            .AutoIncrementStep = -1
        End With
        For Each Name As String In {"Name", "Position", "Username", "Password"}
            UsersTable.Columns.Add(Name, GetType(String))
        Next
        ' With ID as the primary key, a Fill that does not clear first merges a loaded row into
        ' the existing row with the same ID instead of adding a duplicate.
        UsersTable.PrimaryKey = {UsersTable.Columns("ID")}
        Tables.Add(UsersTable)
    End Sub

    Public ReadOnly Property Users As DataTable
        Get
            Return UsersTable
        End Get
    End Property
End Class

Namespace user_datasetTableAdapters

    ''' <summary>Reads and stores the Users rows in the address book database.</summary>
    Public Class UsersTableAdapter
        Private ReadOnly cnn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\AddressBook.mdb")

        ''' <summary>
        ''' When True, Fill empties the table first, so the returned count is the whole table; when
        ''' False, loaded rows are added or merged by ID.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Dim cmd As New OleDbCommand
            cnn.Open()
            Try
                cmd.Connection = cnn
                cmd.CommandText = "SELECT [ID], [Name], [Position], [Username], [Password] FROM Users"
                ' The result is how much the table grew, so rows merged into existing ones by key
                ' count for nothing and the result can be lower than the number of rows read.
                Dim Before As Integer = dataTable.Rows.Count
                Using reader = cmd.ExecuteReader()
                    dataTable.Load(reader)
                End Using
                Return dataTable.Rows.Count - Before
            Finally
                cnn.Close()
            End Try
        End Function

        ''' <summary>Stores the given rows as their state asks (insert, update or delete).</summary>
        Public Function Update(ByVal dataRows() As DataRow) As Integer
            ' Sums ExecuteNonQuery results, so it counts database rows affected, not DataRows
            ' passed in.
            Dim count As Integer
            cnn.Open()
            Try
                For Each row As DataRow In dataRows
                    Dim cmd As New OleDbCommand
                    cmd.Connection = cnn
                    ' The statement follows the row's state; UpdateAll passes the rows of one
                    ' state at a time.
                    Select Case row.RowState
                        Case DataRowState.Added
                            cmd.CommandText = "INSERT INTO Users ([Name], [Position], [Username], [Password]) VALUES (@Name, @Position, @Username, @Password)"
                        Case DataRowState.Modified
                            cmd.CommandText = "UPDATE Users SET [Name] = @Name, [Position] = @Position, [Username] = @Username, [Password] = @Password WHERE [ID] = @ID"
                        Case DataRowState.Deleted
                            cmd.CommandText = "DELETE FROM Users WHERE [ID] = @ID"
                    End Select
                    ' A deleted row's current values cannot be read, so only insert and update get
                    ' the four column parameters; OleDb binds parameters by position, so they are
                    ' added in the order the placeholders appear, with @ID last in the UPDATE.
                    If row.RowState <> DataRowState.Deleted Then
                        For Each Name As String In {"Name", "Position", "Username", "Password"}
                            cmd.Parameters.AddWithValue("@" & Name, row(Name))
                        Next
                    End If
                    ' The Original version is the row as loaded and the only version a deleted row
                    ' still has; an added row has no original, and its ID is left to the database.
                    If row.RowState <> DataRowState.Added Then cmd.Parameters.AddWithValue("@ID", row("ID", DataRowVersion.Original))
                    count += cmd.ExecuteNonQuery()
                    ' AcceptChanges after each row marks it Unchanged, or removes it if deleted,
                    ' so a later Update does not send it again; an added row keeps its negative
                    ' local ID, since the new ID is not read back.
                    row.AcceptChanges()
                Next
            Finally
                cnn.Close()
            End Try
            Return count
        End Function
    End Class

    ''' <summary>Stores every change of a user_dataset through its table adapters.</summary>
    Public Class TableAdapterManager

        ''' <summary>
        ''' Only the relative order of inserts and updates can be chosen; deletes run last under
        ''' both options.
        ''' </summary>
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property UpdateOrder As UpdateOrderOption
        Public Property UsersTableAdapter As UsersTableAdapter

        Public Function UpdateAll(ByVal dataSet As user_dataset) As Integer
            ' Default order: added rows, then modified rows, then deleted rows, in three separate
            ' Update calls.
            Dim Order() As DataViewRowState = {DataViewRowState.Added, DataViewRowState.ModifiedCurrent, DataViewRowState.Deleted}
            If UpdateOrder = UpdateOrderOption.UpdateInsertDelete Then Order = {DataViewRowState.ModifiedCurrent, DataViewRowState.Added, DataViewRowState.Deleted}
            Dim count As Integer
            For Each State As DataViewRowState In Order
                ' Select with empty filter and sort returns only rows in the given state; Deleted
                ' rows are still readable through their Original values, which Update uses.
                ' UsersTableAdapter must be set before this call.
                count += UsersTableAdapter.Update(dataSet.Users.Select("", "", State))
            Next
            Return count
        End Function
    End Class
End Namespace
