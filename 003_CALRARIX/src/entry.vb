' Provides a data-entry form that either inserts a new contact into the contacts table of an
' Access database or updates an existing row, using one shared OleDb connection. The picture
' button loads an image into the picture box. The save handler then reads each text field, the
' gender radio buttons and that image, encodes the picture to JPEG bytes and runs a parameterised
' INSERT or UPDATE. The save button's caption decides which one runs. An update takes its record
' ID from the current row of the grid on the Display form, which is refreshed before this form
' closes.
Imports System.IO
Imports System.Data.OleDb
Public Class Entry
    ''' <summary>
    ''' Set from the radio buttons at the start of each save; if neither is checked, the save stops
    ''' before the connection opens.
    ''' </summary>
    Dim gender As String
    ''' <summary>
    ''' Holds the JPEG bytes of the last encoded picture; each save overwrites it before binding it
    ''' as the Photo parameter.
    ''' </summary>
    Dim bytimage As Byte()
    ''' <summary>
    ''' Shared by both save paths; each opens it just before its command and closes it afterwards,
    ''' so it is closed between clicks.
    ''' </summary>
    Public cnn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\AddressBook.mdb")
    Private Sub Entry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        With OfdImage
            .InitialDirectory = "c:/"
            .Filter = "Only Picture With JPG/JPEG/PNG Extension|*.jpg;*.jpeg;*.png"
            .FileName = Nothing
        End With
        ' On cancel the current picture stays shown but its Tag is cleared, so the Tag holds a
        ' path only after a successful pick.
        If OfdImage.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim shown As Image = MyImage.Image
            MyImage.Image = Image.FromFile(OfdImage.FileName)
            ' The old image is disposed only after the new one is assigned, so the picture box
            ' never shows a disposed image; ?. covers the first pick, when no image is loaded yet.
            shown?.Dispose()
            MyImage.Tag = OfdImage.FileName
        Else
            MyImage.Tag = ""
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim cmd As OleDbCommand
        Dim cmdUpdate As OleDbCommand
        ' The caption picks the mode: exactly "Save" inserts a new row, and any other caption
        ' updates the row selected in Display's grid.
        If BtnSave.Text = "Save" Then
            If RbMale.Checked = True Then
                gender = "male"
            ElseIf RbFemale.Checked = True Then
                gender = "female"
            Else
                MsgBox("select gender")
                Exit Sub
            End If
            ' Open is called here without a state check: each save closes the connection when it
            ' ends, whether it stores the record or not.
            cnn.Open()
            cmd = New OleDbCommand
            cmd.Connection = cnn
            cmd.CommandText = "insert into contacts([FirstName], [LastName], [TempAddress], [PerAddress], [OfficeAddress], [PostCode], [PhoneO], [PhoneH], [PhoneM], [Email], [Notes], [Facebook], [BloodGroup], [Dob], [Gender], [Photo]) VALUES(@FirstName, @LastName, @TempAddress, @PerAddress, @OfficeAddress, @PostCode, @PhoneO, @PhoneH, @PhoneM, @Email, @Notes, @Facebook, @BloodGroup, @Dob, @Gender, @myimage)"
            ' OleDb binds parameters by position, not by name, so these calls must stay in the
            ' same order as the placeholders in the INSERT; that is also why "@FaceBook" still
            ' fills [Facebook].
            With cmd.Parameters
                .AddWithValue("@FirstName", TxFirstName.Text)
                .AddWithValue("@LastName", TxLastName.Text)
                .AddWithValue("@TempAddress", TxTempAddress.Text)
                .AddWithValue("@PerAddress", TxPerAddress.Text)
                .AddWithValue("@OfficeAddress", TxOfficeAddress.Text)
                .AddWithValue("@PostCode", TxPostCode.Text)
                .AddWithValue("@PhoneO", TxPhoneO.Text)
                .AddWithValue("@PhoneH", TxPhoneH.Text)
                .AddWithValue("@PhoneM", TxPhoneM.Text)
                .AddWithValue("@Email", TxEmail.Text)
                .AddWithValue("@Notes", TxNote.Text)
                .AddWithValue("@FaceBook", TxFaceBook.Text)
                .AddWithValue("@BloodGroup", BloodGroup.Text)
                .AddWithValue("@Dob", DOB.Text)
                .AddWithValue("@Gender", gender)
                ' The picture is always re-encoded as JPEG, whatever format was loaded. If this
                ' fails (no picture chosen), the message is shown and nothing is saved.
                Try
                    Dim ms As New MemoryStream
                    Dim bmpimage As New Bitmap(MyImage.Image)
                    bmpimage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                    bytimage = ms.ToArray()
                    ms.Close()
                    bmpimage.Dispose()

                Catch ex As Exception
                    MsgBox(ex.Message)
                    cnn.Close()
                    Exit Sub
                End Try
                .AddWithValue("@myimage", bytimage)

            End With
            ' Finally closes the connection even if the insert throws; the exception then still
            ' propagates and the form stays open.
            Try
                cmd.ExecuteNonQuery()
            Finally
                cnn.Close()
            End Try
            MsgBox("New Record Added")
        Else
            If RbMale.Checked = True Then
                gender = "male"
            ElseIf RbFemale.Checked = True Then
                gender = "female"
            Else
                MsgBox("select gender")
                Exit Sub
            End If
            ' Requires a current row in that grid; its column 0 is read as the record ID, which
            ' goes straight into the WHERE clause.
            Dim i As Integer = Display.DataGridView1.CurrentRow.Index
            Dim id As Integer = Display.DataGridView1.Item(0, i).Value
            ' Unlike the insert path, this opens the connection only when it is closed, so a
            ' connection left open does not throw here.
            If cnn.State = ConnectionState.Closed Then
                cnn.Open()

            End If
            cmdUpdate = New OleDbCommand
            cmdUpdate.Connection = cnn
            cmdUpdate.CommandText = "UPDATE contacts SET [FirstName]=@FirstName, [LastName]=@LastName, [TempAddress]=@TempAddress, [PerAddress]=@PerAddress, [OfficeAddress]=@OfficeAddress, [PostCode]=@PostCode, [PhoneO]=@PhoneO, [PhoneH]=@PhoneH, [PhoneM]=@PhoneM, [Email]=@Email, [Notes]=@Notes, [Facebook]=@Facebook, [BloodGroup]=@BloodGroup, [Dob]=@Dob, [Gender]=@Gender, [Photo]=@myimage WHERE ID=" & id & ""
            ' Same positional order as the SET list of the UPDATE; the ID is not a parameter, so
            ' no extra slot follows the photo.
            With cmdUpdate.Parameters
                .AddWithValue("@FirstName", TxFirstName.Text)
                .AddWithValue("@LastName", TxLastName.Text)
                .AddWithValue("@TempAddress", TxTempAddress.Text)
                .AddWithValue("@PerAddress", TxPerAddress.Text)
                .AddWithValue("@OfficeAddress", TxOfficeAddress.Text)
                .AddWithValue("@PostCode", TxPostCode.Text)
                .AddWithValue("@PhoneO", TxPhoneO.Text)
                .AddWithValue("@PhoneH", TxPhoneH.Text)
                .AddWithValue("@PhoneM", TxPhoneM.Text)
                .AddWithValue("@Email", TxEmail.Text)
                .AddWithValue("@Notes", TxNote.Text)
                .AddWithValue("@FaceBook", TxFaceBook.Text)
                .AddWithValue("@BloodGroup", BloodGroup.Text)
                .AddWithValue("@Dob", DOB.Text)
                .AddWithValue("@Gender", gender)
                Try
                    Dim ms As New MemoryStream
                    Dim bmpimage As New Bitmap(MyImage.Image)
                    bmpimage.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                    bytimage = ms.ToArray()
                    ms.Close()
                    bmpimage.Dispose()

                Catch ex As Exception
                    MsgBox(ex.Message)
                    cnn.Close()
                    Exit Sub
                End Try
                .AddWithValue("@myimage", bytimage)

            End With

            Try
                cmdUpdate.ExecuteNonQuery()
            Finally
                cnn.Close()
            End Try
            MsgBox("Record Updated")
        End If
        ' Reached only when the command succeeded; each early Exit Sub returns with the form still
        ' open and its fields intact.
        Display.datarefresh()
        Me.Close()


    End Sub

    Private Sub RbFemale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbFemale.CheckedChanged

    End Sub

    ''' <summary>
    ''' Closes without saving; the connection needs no handling here because every save path has
    ''' already closed it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
