<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Entry
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Entry))
        Me.BtnSave = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.BloodGroup = New System.Windows.Forms.ComboBox
        Me.MyImage = New System.Windows.Forms.PictureBox
        Me.TxFirstName = New System.Windows.Forms.TextBox
        Me.TxLastName = New System.Windows.Forms.TextBox
        Me.TxTempAddress = New System.Windows.Forms.TextBox
        Me.TxPerAddress = New System.Windows.Forms.TextBox
        Me.TxOfficeAddress = New System.Windows.Forms.TextBox
        Me.TxPostCode = New System.Windows.Forms.TextBox
        Me.TxPhoneM = New System.Windows.Forms.TextBox
        Me.TxEmail = New System.Windows.Forms.TextBox
        Me.TxNote = New System.Windows.Forms.TextBox
        Me.TxFaceBook = New System.Windows.Forms.TextBox
        Me.RbMale = New System.Windows.Forms.RadioButton
        Me.RbFemale = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxPhoneH = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxPhoneO = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.DOB = New System.Windows.Forms.DateTimePicker
        Me.OfdImage = New System.Windows.Forms.OpenFileDialog
        CType(Me.MyImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSave.Location = New System.Drawing.Point(106, 551)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(118, 47)
        Me.BtnSave.TabIndex = 38
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Location = New System.Drawing.Point(353, 551)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 47)
        Me.Button2.TabIndex = 65
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'BloodGroup
        '
        Me.BloodGroup.FormattingEnabled = True
        Me.BloodGroup.Items.AddRange(New Object() {"A+", "A-", "AB+", "AB-", "B+", "B-", "O+", "O-", ""})
        Me.BloodGroup.Location = New System.Drawing.Point(106, 387)
        Me.BloodGroup.Name = "BloodGroup"
        Me.BloodGroup.Size = New System.Drawing.Size(137, 21)
        Me.BloodGroup.TabIndex = 72
        '
        'MyImage
        '
        Me.MyImage.Image = CType(resources.GetObject("MyImage.Image"), System.Drawing.Image)
        Me.MyImage.Location = New System.Drawing.Point(483, 43)
        Me.MyImage.Name = "MyImage"
        Me.MyImage.Size = New System.Drawing.Size(121, 122)
        Me.MyImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MyImage.TabIndex = 67
        Me.MyImage.TabStop = False
        '
        'TxFirstName
        '
        Me.TxFirstName.Location = New System.Drawing.Point(106, 43)
        Me.TxFirstName.Name = "TxFirstName"
        Me.TxFirstName.Size = New System.Drawing.Size(365, 20)
        Me.TxFirstName.TabIndex = 39
        '
        'TxLastName
        '
        Me.TxLastName.Location = New System.Drawing.Point(106, 84)
        Me.TxLastName.Name = "TxLastName"
        Me.TxLastName.Size = New System.Drawing.Size(365, 20)
        Me.TxLastName.TabIndex = 40
        '
        'TxTempAddress
        '
        Me.TxTempAddress.Location = New System.Drawing.Point(106, 125)
        Me.TxTempAddress.Name = "TxTempAddress"
        Me.TxTempAddress.Size = New System.Drawing.Size(365, 20)
        Me.TxTempAddress.TabIndex = 41
        '
        'TxPerAddress
        '
        Me.TxPerAddress.Location = New System.Drawing.Point(106, 168)
        Me.TxPerAddress.Name = "TxPerAddress"
        Me.TxPerAddress.Size = New System.Drawing.Size(365, 20)
        Me.TxPerAddress.TabIndex = 42
        '
        'TxOfficeAddress
        '
        Me.TxOfficeAddress.Location = New System.Drawing.Point(106, 217)
        Me.TxOfficeAddress.Name = "TxOfficeAddress"
        Me.TxOfficeAddress.Size = New System.Drawing.Size(365, 20)
        Me.TxOfficeAddress.TabIndex = 43
        '
        'TxPostCode
        '
        Me.TxPostCode.Location = New System.Drawing.Point(334, 318)
        Me.TxPostCode.Name = "TxPostCode"
        Me.TxPostCode.Size = New System.Drawing.Size(137, 20)
        Me.TxPostCode.TabIndex = 44
        '
        'TxPhoneM
        '
        Me.TxPhoneM.Location = New System.Drawing.Point(106, 289)
        Me.TxPhoneM.Name = "TxPhoneM"
        Me.TxPhoneM.Size = New System.Drawing.Size(137, 20)
        Me.TxPhoneM.TabIndex = 45
        '
        'TxEmail
        '
        Me.TxEmail.Location = New System.Drawing.Point(106, 341)
        Me.TxEmail.Name = "TxEmail"
        Me.TxEmail.Size = New System.Drawing.Size(137, 20)
        Me.TxEmail.TabIndex = 46
        '
        'TxNote
        '
        Me.TxNote.Location = New System.Drawing.Point(106, 431)
        Me.TxNote.Multiline = True
        Me.TxNote.Name = "TxNote"
        Me.TxNote.Size = New System.Drawing.Size(365, 111)
        Me.TxNote.TabIndex = 47
        '
        'TxFaceBook
        '
        Me.TxFaceBook.Location = New System.Drawing.Point(334, 344)
        Me.TxFaceBook.Name = "TxFaceBook"
        Me.TxFaceBook.Size = New System.Drawing.Size(137, 20)
        Me.TxFaceBook.TabIndex = 48
        '
        'RbMale
        '
        Me.RbMale.AutoSize = True
        Me.RbMale.Location = New System.Drawing.Point(14, 17)
        Me.RbMale.Name = "RbMale"
        Me.RbMale.Size = New System.Drawing.Size(48, 17)
        Me.RbMale.TabIndex = 12
        Me.RbMale.TabStop = True
        Me.RbMale.Text = "Male"
        Me.RbMale.UseVisualStyleBackColor = True
        '
        'RbFemale
        '
        Me.RbFemale.AutoSize = True
        Me.RbFemale.Location = New System.Drawing.Point(66, 17)
        Me.RbFemale.Name = "RbFemale"
        Me.RbFemale.Size = New System.Drawing.Size(59, 17)
        Me.RbFemale.TabIndex = 13
        Me.RbFemale.TabStop = True
        Me.RbFemale.Text = "Female"
        Me.RbFemale.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RbFemale)
        Me.GroupBox1.Controls.Add(Me.RbMale)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GroupBox1.Location = New System.Drawing.Point(253, 376)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(131, 40)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GENDER"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(4, 393)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Blood Group"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(250, 351)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Facebook"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(2, 344)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Email"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(250, 318)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Post Code"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(2, 294)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Phone Mobile"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(4, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Office Address"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Location = New System.Drawing.Point(4, 171)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 13)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Permanent Address"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(3, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Temporary Address"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(4, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "First Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Location = New System.Drawing.Point(3, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Last Name"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label11.Location = New System.Drawing.Point(3, 434)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Note"
        '
        'TxPhoneH
        '
        Me.TxPhoneH.Location = New System.Drawing.Point(334, 289)
        Me.TxPhoneH.Name = "TxPhoneH"
        Me.TxPhoneH.Size = New System.Drawing.Size(137, 20)
        Me.TxPhoneH.TabIndex = 61
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(250, 292)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Phone Home"
        '
        'TxPhoneO
        '
        Me.TxPhoneO.Location = New System.Drawing.Point(106, 315)
        Me.TxPhoneO.Name = "TxPhoneO"
        Me.TxPhoneO.Size = New System.Drawing.Size(137, 20)
        Me.TxPhoneO.TabIndex = 63
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label13.Location = New System.Drawing.Point(2, 321)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Phone Office"
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button3.Location = New System.Drawing.Point(483, 171)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(124, 23)
        Me.Button3.TabIndex = 68
        Me.Button3.Text = "Browse"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(218, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(149, 24)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "ENTRY FORM"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label15.Location = New System.Drawing.Point(4, 255)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 13)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "Date Of Birth"
        '
        'DOB
        '
        Me.DOB.Location = New System.Drawing.Point(106, 251)
        Me.DOB.Name = "DOB"
        Me.DOB.Size = New System.Drawing.Size(365, 20)
        Me.DOB.TabIndex = 71
        '
        'OfdImage
        '
        Me.OfdImage.FileName = "OpenFileDialog1"
        '
        'Entry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(617, 600)
        Me.Controls.Add(Me.BloodGroup)
        Me.Controls.Add(Me.DOB)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.MyImage)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxPhoneO)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxPhoneH)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TxFaceBook)
        Me.Controls.Add(Me.TxNote)
        Me.Controls.Add(Me.TxEmail)
        Me.Controls.Add(Me.TxPhoneM)
        Me.Controls.Add(Me.TxPostCode)
        Me.Controls.Add(Me.TxOfficeAddress)
        Me.Controls.Add(Me.TxPerAddress)
        Me.Controls.Add(Me.TxTempAddress)
        Me.Controls.Add(Me.TxLastName)
        Me.Controls.Add(Me.TxFirstName)
        Me.Controls.Add(Me.BtnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Entry"
        Me.Text = "RENNOMEX ENTRY BOOK"
        CType(Me.MyImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents BloodGroup As System.Windows.Forms.ComboBox
    Friend WithEvents MyImage As System.Windows.Forms.PictureBox
    Friend WithEvents TxFirstName As System.Windows.Forms.TextBox
    Friend WithEvents TxLastName As System.Windows.Forms.TextBox
    Friend WithEvents TxTempAddress As System.Windows.Forms.TextBox
    Friend WithEvents TxPerAddress As System.Windows.Forms.TextBox
    Friend WithEvents TxOfficeAddress As System.Windows.Forms.TextBox
    Friend WithEvents TxPostCode As System.Windows.Forms.TextBox
    Friend WithEvents TxPhoneM As System.Windows.Forms.TextBox
    Friend WithEvents TxEmail As System.Windows.Forms.TextBox
    Friend WithEvents TxNote As System.Windows.Forms.TextBox
    Friend WithEvents TxFaceBook As System.Windows.Forms.TextBox
    Friend WithEvents RbMale As System.Windows.Forms.RadioButton
    Friend WithEvents RbFemale As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxPhoneH As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxPhoneO As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents OfdImage As System.Windows.Forms.OpenFileDialog

End Class
