<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form13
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form13))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.Labeltime = New System.Windows.Forms.Label()
        Me.LabelHeight = New System.Windows.Forms.Label()
        Me.LabelWidth = New System.Windows.Forms.Label()
        Me.ButtonLoadImage = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonConverttotext = New System.Windows.Forms.Button()
        Me.Buttonconverttoimage = New System.Windows.Forms.Button()
        Me.LabelPercentage = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(28, 86)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(398, 26)
        Me.ProgressBar1.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.ProgressBar1, "Current progress")
        '
        'ButtonStop
        '
        Me.ButtonStop.Enabled = False
        Me.ButtonStop.Location = New System.Drawing.Point(156, 401)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(74, 23)
        Me.ButtonStop.TabIndex = 23
        Me.ButtonStop.Text = "&Stop"
        Me.ToolTip1.SetToolTip(Me.ButtonStop, "Stop converting")
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'Labeltime
        '
        Me.Labeltime.Location = New System.Drawing.Point(329, 60)
        Me.Labeltime.Name = "Labeltime"
        Me.Labeltime.Size = New System.Drawing.Size(132, 23)
        Me.Labeltime.TabIndex = 22
        Me.Labeltime.Text = "Time:"
        Me.ToolTip1.SetToolTip(Me.Labeltime, "Time taken to convert.")
        '
        'LabelHeight
        '
        Me.LabelHeight.Location = New System.Drawing.Point(185, 60)
        Me.LabelHeight.Name = "LabelHeight"
        Me.LabelHeight.Size = New System.Drawing.Size(119, 23)
        Me.LabelHeight.TabIndex = 21
        Me.LabelHeight.Text = "Height:"
        Me.ToolTip1.SetToolTip(Me.LabelHeight, "The height of the current image")
        '
        'LabelWidth
        '
        Me.LabelWidth.Location = New System.Drawing.Point(35, 60)
        Me.LabelWidth.Name = "LabelWidth"
        Me.LabelWidth.Size = New System.Drawing.Size(119, 23)
        Me.LabelWidth.TabIndex = 20
        Me.LabelWidth.Text = "Width:"
        Me.ToolTip1.SetToolTip(Me.LabelWidth, "The current width of the current image")
        '
        'ButtonLoadImage
        '
        Me.ButtonLoadImage.Location = New System.Drawing.Point(188, 0)
        Me.ButtonLoadImage.Name = "ButtonLoadImage"
        Me.ButtonLoadImage.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLoadImage.TabIndex = 19
        Me.ButtonLoadImage.Text = "&Load Image"
        Me.ToolTip1.SetToolTip(Me.ButtonLoadImage, "Load image to convert")
        Me.ButtonLoadImage.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(24, 118)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(402, 264)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "This is an image to convert.")
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(380, 401)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClose.TabIndex = 16
        Me.ButtonClose.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.ButtonClose, "Exit/Close")
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ButtonConverttotext
        '
        Me.ButtonConverttotext.Location = New System.Drawing.Point(262, 401)
        Me.ButtonConverttotext.Name = "ButtonConverttotext"
        Me.ButtonConverttotext.Size = New System.Drawing.Size(95, 23)
        Me.ButtonConverttotext.TabIndex = 15
        Me.ButtonConverttotext.Text = "Convert To &Text"
        Me.ToolTip1.SetToolTip(Me.ButtonConverttotext, "Convert Image to text")
        Me.ButtonConverttotext.UseVisualStyleBackColor = True
        '
        'Buttonconverttoimage
        '
        Me.Buttonconverttoimage.Location = New System.Drawing.Point(24, 401)
        Me.Buttonconverttoimage.Name = "Buttonconverttoimage"
        Me.Buttonconverttoimage.Size = New System.Drawing.Size(103, 23)
        Me.Buttonconverttoimage.TabIndex = 14
        Me.Buttonconverttoimage.Text = "Convert to &Image"
        Me.ToolTip1.SetToolTip(Me.Buttonconverttoimage, "Convert text into image")
        Me.Buttonconverttoimage.UseVisualStyleBackColor = True
        '
        'LabelPercentage
        '
        Me.LabelPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPercentage.Location = New System.Drawing.Point(377, 54)
        Me.LabelPercentage.Name = "LabelPercentage"
        Me.LabelPercentage.Size = New System.Drawing.Size(49, 22)
        Me.LabelPercentage.TabIndex = 26
        Me.LabelPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 1050
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(420, 20)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "CONVERT IMAGE TO TEXT  AND TEXT TO IMAGE"
        '
        'Form13
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 445)
        Me.Controls.Add(Me.LabelPercentage)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.Labeltime)
        Me.Controls.Add(Me.LabelHeight)
        Me.Controls.Add(Me.LabelWidth)
        Me.Controls.Add(Me.ButtonLoadImage)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonConverttotext)
        Me.Controls.Add(Me.Buttonconverttoimage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form13"
        Me.Text = "RENNOMEX IMAGE CONVERTER"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonStop As System.Windows.Forms.Button
    Friend WithEvents Labeltime As System.Windows.Forms.Label
    Friend WithEvents LabelHeight As System.Windows.Forms.Label
    Friend WithEvents LabelWidth As System.Windows.Forms.Label
    Friend WithEvents ButtonLoadImage As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonConverttotext As System.Windows.Forms.Button
    Friend WithEvents Buttonconverttoimage As System.Windows.Forms.Button
    Friend WithEvents LabelPercentage As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
