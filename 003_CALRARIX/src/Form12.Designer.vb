<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form12))
        Me.RToGB = New System.Windows.Forms.Button()
        Me.RToMB = New System.Windows.Forms.Button()
        Me.RToKB = New System.Windows.Forms.Button()
        Me.RToBYTE = New System.Windows.Forms.Button()
        Me.reset = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToTB = New System.Windows.Forms.Button()
        Me.ToGB = New System.Windows.Forms.Button()
        Me.ToMB = New System.Windows.Forms.Button()
        Me.ToKB = New System.Windows.Forms.Button()
        Me.TTB = New System.Windows.Forms.TextBox()
        Me.TGB = New System.Windows.Forms.TextBox()
        Me.TMB = New System.Windows.Forms.TextBox()
        Me.TKB = New System.Windows.Forms.TextBox()
        Me.FGB = New System.Windows.Forms.TextBox()
        Me.FMB = New System.Windows.Forms.TextBox()
        Me.FKB = New System.Windows.Forms.TextBox()
        Me.FBYTE = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RToGB
        '
        Me.RToGB.Location = New System.Drawing.Point(244, 293)
        Me.RToGB.Name = "RToGB"
        Me.RToGB.Size = New System.Drawing.Size(75, 23)
        Me.RToGB.TabIndex = 51
        Me.RToGB.Text = "GB"
        Me.RToGB.UseVisualStyleBackColor = True
        '
        'RToMB
        '
        Me.RToMB.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RToMB.Location = New System.Drawing.Point(244, 233)
        Me.RToMB.Name = "RToMB"
        Me.RToMB.Size = New System.Drawing.Size(75, 23)
        Me.RToMB.TabIndex = 50
        Me.RToMB.Text = "MB"
        Me.RToMB.UseVisualStyleBackColor = True
        '
        'RToKB
        '
        Me.RToKB.Location = New System.Drawing.Point(244, 173)
        Me.RToKB.Name = "RToKB"
        Me.RToKB.Size = New System.Drawing.Size(75, 23)
        Me.RToKB.TabIndex = 49
        Me.RToKB.Text = "KB"
        Me.RToKB.UseVisualStyleBackColor = True
        '
        'RToBYTE
        '
        Me.RToBYTE.Location = New System.Drawing.Point(244, 111)
        Me.RToBYTE.Name = "RToBYTE"
        Me.RToBYTE.Size = New System.Drawing.Size(75, 23)
        Me.RToBYTE.TabIndex = 48
        Me.RToBYTE.Text = "BYTE"
        Me.RToBYTE.UseVisualStyleBackColor = True
        '
        'reset
        '
        Me.reset.Location = New System.Drawing.Point(137, 341)
        Me.reset.Name = "reset"
        Me.reset.Size = New System.Drawing.Size(167, 23)
        Me.reset.TabIndex = 47
        Me.reset.Text = "RESET"
        Me.reset.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(353, 271)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "TERABYTES"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(353, 211)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "GIGABYTES"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(348, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "MEGABYTES"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(348, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "KILOBYTES"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 271)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "GIGABYTES"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "MEGABYTES"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "KILOBYTES"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "BYTES"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(134, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 15)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "BYTE TO BYTE CONVERTION"
        '
        'ToTB
        '
        Me.ToTB.Location = New System.Drawing.Point(128, 293)
        Me.ToTB.Name = "ToTB"
        Me.ToTB.Size = New System.Drawing.Size(75, 23)
        Me.ToTB.TabIndex = 37
        Me.ToTB.Text = "TB"
        Me.ToTB.UseVisualStyleBackColor = True
        '
        'ToGB
        '
        Me.ToGB.Location = New System.Drawing.Point(128, 233)
        Me.ToGB.Name = "ToGB"
        Me.ToGB.Size = New System.Drawing.Size(75, 23)
        Me.ToGB.TabIndex = 36
        Me.ToGB.Text = "GB"
        Me.ToGB.UseVisualStyleBackColor = True
        '
        'ToMB
        '
        Me.ToMB.Location = New System.Drawing.Point(128, 173)
        Me.ToMB.Name = "ToMB"
        Me.ToMB.Size = New System.Drawing.Size(75, 23)
        Me.ToMB.TabIndex = 35
        Me.ToMB.Text = "MB"
        Me.ToMB.UseVisualStyleBackColor = True
        '
        'ToKB
        '
        Me.ToKB.Location = New System.Drawing.Point(128, 111)
        Me.ToKB.Name = "ToKB"
        Me.ToKB.Size = New System.Drawing.Size(75, 23)
        Me.ToKB.TabIndex = 34
        Me.ToKB.Text = "KB"
        Me.ToKB.UseVisualStyleBackColor = True
        '
        'TTB
        '
        Me.TTB.Location = New System.Drawing.Point(334, 296)
        Me.TTB.Name = "TTB"
        Me.TTB.Size = New System.Drawing.Size(100, 20)
        Me.TTB.TabIndex = 33
        '
        'TGB
        '
        Me.TGB.Location = New System.Drawing.Point(334, 236)
        Me.TGB.Name = "TGB"
        Me.TGB.Size = New System.Drawing.Size(100, 20)
        Me.TGB.TabIndex = 32
        '
        'TMB
        '
        Me.TMB.Location = New System.Drawing.Point(334, 176)
        Me.TMB.Name = "TMB"
        Me.TMB.Size = New System.Drawing.Size(100, 20)
        Me.TMB.TabIndex = 31
        '
        'TKB
        '
        Me.TKB.Location = New System.Drawing.Point(334, 114)
        Me.TKB.Name = "TKB"
        Me.TKB.Size = New System.Drawing.Size(100, 20)
        Me.TKB.TabIndex = 30
        '
        'FGB
        '
        Me.FGB.Location = New System.Drawing.Point(9, 296)
        Me.FGB.Name = "FGB"
        Me.FGB.Size = New System.Drawing.Size(100, 20)
        Me.FGB.TabIndex = 29
        '
        'FMB
        '
        Me.FMB.Location = New System.Drawing.Point(9, 236)
        Me.FMB.Name = "FMB"
        Me.FMB.Size = New System.Drawing.Size(100, 20)
        Me.FMB.TabIndex = 28
        '
        'FKB
        '
        Me.FKB.Location = New System.Drawing.Point(9, 176)
        Me.FKB.Name = "FKB"
        Me.FKB.Size = New System.Drawing.Size(100, 20)
        Me.FKB.TabIndex = 27
        '
        'FBYTE
        '
        Me.FBYTE.Location = New System.Drawing.Point(9, 114)
        Me.FBYTE.Name = "FBYTE"
        Me.FBYTE.Size = New System.Drawing.Size(100, 20)
        Me.FBYTE.TabIndex = 26
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources._289
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(34, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(75, 50)
        Me.PictureBox1.TabIndex = 52
        Me.PictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(214, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "to"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(214, 183)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "to"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(214, 239)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "to"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(214, 298)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "to"
        '
        'Form12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(446, 412)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.RToGB)
        Me.Controls.Add(Me.RToMB)
        Me.Controls.Add(Me.RToKB)
        Me.Controls.Add(Me.RToBYTE)
        Me.Controls.Add(Me.reset)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToTB)
        Me.Controls.Add(Me.ToGB)
        Me.Controls.Add(Me.ToMB)
        Me.Controls.Add(Me.ToKB)
        Me.Controls.Add(Me.TTB)
        Me.Controls.Add(Me.TGB)
        Me.Controls.Add(Me.TMB)
        Me.Controls.Add(Me.TKB)
        Me.Controls.Add(Me.FGB)
        Me.Controls.Add(Me.FMB)
        Me.Controls.Add(Me.FKB)
        Me.Controls.Add(Me.FBYTE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form12"
        Me.Text = "Byte to Byte Conversion"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RToGB As System.Windows.Forms.Button
    Friend WithEvents RToMB As System.Windows.Forms.Button
    Friend WithEvents RToKB As System.Windows.Forms.Button
    Friend WithEvents RToBYTE As System.Windows.Forms.Button
    Friend WithEvents reset As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToTB As System.Windows.Forms.Button
    Friend WithEvents ToGB As System.Windows.Forms.Button
    Friend WithEvents ToMB As System.Windows.Forms.Button
    Friend WithEvents ToKB As System.Windows.Forms.Button
    Friend WithEvents TTB As System.Windows.Forms.TextBox
    Friend WithEvents TGB As System.Windows.Forms.TextBox
    Friend WithEvents TMB As System.Windows.Forms.TextBox
    Friend WithEvents TKB As System.Windows.Forms.TextBox
    Friend WithEvents FGB As System.Windows.Forms.TextBox
    Friend WithEvents FMB As System.Windows.Forms.TextBox
    Friend WithEvents FKB As System.Windows.Forms.TextBox
    Friend WithEvents FBYTE As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
