<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ShowStartButton = New System.Windows.Forms.Button()
        Me.HideStartButton = New System.Windows.Forms.Button()
        Me.RenameStartButton = New System.Windows.Forms.Button()
        Me.StartTextTextBox = New System.Windows.Forms.TextBox()
        Me.LockStartButton = New System.Windows.Forms.Button()
        Me.UnlockStartButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ShowNotifyButton = New System.Windows.Forms.Button()
        Me.HideNotifyButton1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ShowClockButton = New System.Windows.Forms.Button()
        Me.HideClockButton = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 100)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DESKTOP"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(52, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Lock/Unlock your desktop"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(28, 51)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Lock"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(139, 51)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Unlock"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ShowStartButton)
        Me.GroupBox2.Controls.Add(Me.HideStartButton)
        Me.GroupBox2.Controls.Add(Me.RenameStartButton)
        Me.GroupBox2.Controls.Add(Me.StartTextTextBox)
        Me.GroupBox2.Controls.Add(Me.LockStartButton)
        Me.GroupBox2.Controls.Add(Me.UnlockStartButton)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(277, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(232, 177)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "START BUTTON"
        '
        'ShowStartButton
        '
        Me.ShowStartButton.Location = New System.Drawing.Point(21, 145)
        Me.ShowStartButton.Name = "ShowStartButton"
        Me.ShowStartButton.Size = New System.Drawing.Size(75, 23)
        Me.ShowStartButton.TabIndex = 8
        Me.ShowStartButton.Text = "Show"
        Me.ShowStartButton.UseVisualStyleBackColor = True
        '
        'HideStartButton
        '
        Me.HideStartButton.Location = New System.Drawing.Point(127, 145)
        Me.HideStartButton.Name = "HideStartButton"
        Me.HideStartButton.Size = New System.Drawing.Size(75, 23)
        Me.HideStartButton.TabIndex = 9
        Me.HideStartButton.Text = "Hide"
        Me.HideStartButton.UseVisualStyleBackColor = True
        '
        'RenameStartButton
        '
        Me.RenameStartButton.Location = New System.Drawing.Point(68, 106)
        Me.RenameStartButton.Name = "RenameStartButton"
        Me.RenameStartButton.Size = New System.Drawing.Size(75, 23)
        Me.RenameStartButton.TabIndex = 7
        Me.RenameStartButton.Text = "Rename"
        Me.RenameStartButton.UseVisualStyleBackColor = True
        '
        'StartTextTextBox
        '
        Me.StartTextTextBox.Location = New System.Drawing.Point(55, 80)
        Me.StartTextTextBox.MaxLength = 6
        Me.StartTextTextBox.Name = "StartTextTextBox"
        Me.StartTextTextBox.Size = New System.Drawing.Size(100, 20)
        Me.StartTextTextBox.TabIndex = 6
        '
        'LockStartButton
        '
        Me.LockStartButton.Location = New System.Drawing.Point(13, 41)
        Me.LockStartButton.Name = "LockStartButton"
        Me.LockStartButton.Size = New System.Drawing.Size(75, 23)
        Me.LockStartButton.TabIndex = 4
        Me.LockStartButton.Text = "Lock"
        Me.LockStartButton.UseVisualStyleBackColor = True
        '
        'UnlockStartButton
        '
        Me.UnlockStartButton.Location = New System.Drawing.Point(119, 41)
        Me.UnlockStartButton.Name = "UnlockStartButton"
        Me.UnlockStartButton.Size = New System.Drawing.Size(75, 23)
        Me.UnlockStartButton.TabIndex = 5
        Me.UnlockStartButton.Text = "Unlock"
        Me.UnlockStartButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Disable (Rename) Start button"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ShowNotifyButton)
        Me.GroupBox3.Controls.Add(Me.HideNotifyButton1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.ShowClockButton)
        Me.GroupBox3.Controls.Add(Me.HideClockButton)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 142)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(253, 182)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "NOTIFICATION ICON"
        '
        'ShowNotifyButton
        '
        Me.ShowNotifyButton.Location = New System.Drawing.Point(28, 132)
        Me.ShowNotifyButton.Name = "ShowNotifyButton"
        Me.ShowNotifyButton.Size = New System.Drawing.Size(75, 23)
        Me.ShowNotifyButton.TabIndex = 9
        Me.ShowNotifyButton.Text = "Show"
        Me.ShowNotifyButton.UseVisualStyleBackColor = True
        '
        'HideNotifyButton1
        '
        Me.HideNotifyButton1.Location = New System.Drawing.Point(134, 132)
        Me.HideNotifyButton1.Name = "HideNotifyButton1"
        Me.HideNotifyButton1.Size = New System.Drawing.Size(75, 23)
        Me.HideNotifyButton1.TabIndex = 10
        Me.HideNotifyButton1.Text = "Hide"
        Me.HideNotifyButton1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(68, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Hide/Show Notify"
        '
        'ShowClockButton
        '
        Me.ShowClockButton.Location = New System.Drawing.Point(33, 60)
        Me.ShowClockButton.Name = "ShowClockButton"
        Me.ShowClockButton.Size = New System.Drawing.Size(75, 23)
        Me.ShowClockButton.TabIndex = 6
        Me.ShowClockButton.Text = "Show"
        Me.ShowClockButton.UseVisualStyleBackColor = True
        '
        'HideClockButton
        '
        Me.HideClockButton.Location = New System.Drawing.Point(139, 60)
        Me.HideClockButton.Name = "HideClockButton"
        Me.HideClockButton.Size = New System.Drawing.Size(75, 23)
        Me.HideClockButton.TabIndex = 7
        Me.HideClockButton.Text = "Hide"
        Me.HideClockButton.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(68, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Hide/Show Clock"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.CALRARIX.My.Resources.Resources._351
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(345, 232)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 78)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 332)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.Text = "DESKTOP LOCKER"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ShowStartButton As System.Windows.Forms.Button
    Friend WithEvents HideStartButton As System.Windows.Forms.Button
    Friend WithEvents RenameStartButton As System.Windows.Forms.Button
    Friend WithEvents StartTextTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LockStartButton As System.Windows.Forms.Button
    Friend WithEvents UnlockStartButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ShowNotifyButton As System.Windows.Forms.Button
    Friend WithEvents HideNotifyButton1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ShowClockButton As System.Windows.Forms.Button
    Friend WithEvents HideClockButton As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
