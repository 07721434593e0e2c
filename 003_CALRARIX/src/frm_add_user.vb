''' <summary>
''' A form for adding user records to the Users table of User_dataset, with each password stored as
''' a salted PBKDF2 hash. Button1 reloads the table, appends a new row, moves to it and unlocks the
''' input boxes. Button3, or the navigator's save item, commits the edit, hashes new passwords and
''' writes every change through TableAdapterManager. Button3 also locks and clears the inputs until
''' the next add.
''' </summary>
Public Class frm_add_user

    Private Sub UsersBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersBindingNavigatorSaveItem.Click
        ' Validate and EndEdit push pending text box edits into the bound row; HashNewPasswords
        ' must come after them, or a just-typed password would still sit in the control and be
        ' saved unhashed.
        Me.Validate()
        Me.UsersBindingSource.EndEdit()
        HashNewPasswords()
        Me.TableAdapterManager.UpdateAll(Me.User_dataset)


    End Sub

    ''' <summary>Puts a salted PBKDF2 hash in place of each password typed since the last save.</summary>
    Private Sub HashNewPasswords()
        ' Only added rows, and modified rows whose password differs from its original, are hashed,
        ' so a stored hash that was not retyped is not hashed twice; & "" turns DBNull into an
        ' empty string for the comparison.
        For Each row As DataRow In Me.User_dataset.Users.Rows
            If row.RowState = DataRowState.Added OrElse (row.RowState = DataRowState.Modified AndAlso row("Password", DataRowVersion.Original) & "" <> row("Password") & "") Then
                Dim salt(15) As Byte
                Security.Cryptography.RandomNumberGenerator.Create().GetBytes(salt)
                Dim key As New Security.Cryptography.Rfc2898DeriveBytes(CStr(row("Password") & ""), salt, 10000, Security.Cryptography.HashAlgorithmName.SHA256)
                ' 16 salt bytes give 24 Base64 characters and 32 key bytes give 44, so the stored
                ' value is 7 + 24 + 1 + 44 = 76 characters.
                row("Password") = "pbkdf2:" & Convert.ToBase64String(salt) & ":" & Convert.ToBase64String(key.GetBytes(32))
            End If
        Next
    End Sub

    Private Sub frm_add_user_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim result As DialogResult = MessageBox.Show("Do you want to Close this Form? Click 'Yes' to Close or 'No' to continue.", "Closing...", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Me.Close()
        Else
            Exit Sub

        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.UsersTableAdapter.Fill(Me.User_dataset.Users)
        Me.UsersBindingNavigator.AddNewItem.PerformClick()
        ' Mono's BindingSource.AddNew leaves the position on the row it was on; the new row is last.
        Me.UsersBindingSource.MoveLast()
        ' The inputs and Button3 are unlocked only once a new row exists to bind them to.
        Me.NameTextBox.Enabled = True
        Me.PositionTextBox.Enabled = True
        Me.UsernameTextBox.Enabled = True
        Me.PasswordTextBox.Enabled = True
        Me.Button3.Enabled = True


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Validate()
        Me.UsersBindingSource.EndEdit()
        ' Runs in the same order as the navigator save, so passwords are hashed before UpdateAll
        ' writes them.
        HashNewPasswords()
        Me.TableAdapterManager.UpdateAll(Me.User_dataset)
        MessageBox.Show("Data Saved")
        Me.NameTextBox.Enabled = False
        Me.PositionTextBox.Enabled = False
        Me.UsernameTextBox.Enabled = False
        Me.PasswordTextBox.Enabled = False
        Me.Button3.Enabled = False
        Me.NameTextBox.Text = ""
        Me.PositionTextBox.Text = ""
        Me.UsernameTextBox.Text = ""
        Me.PasswordTextBox.Text = ""
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub UsersBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsersBindingSource.CurrentChanged

    End Sub
End Class
