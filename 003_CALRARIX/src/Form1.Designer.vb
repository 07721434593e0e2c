<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.hide = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.unhide = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.password = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolexit = New System.Windows.Forms.ToolStripButton()
        Me.grdShowHidden = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.grdShowHidden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hide, Me.ToolStripSeparator1, Me.unhide, Me.ToolStripSeparator3, Me.password, Me.ToolStripSeparator5, Me.toolexit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(609, 43)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'hide
        '
        Me.hide.AutoSize = False
        Me.hide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.hide.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hide.Image = CType(resources.GetObject("hide.Image"), System.Drawing.Image)
        Me.hide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hide.Name = "hide"
        Me.hide.Size = New System.Drawing.Size(70, 40)
        Me.hide.Text = "HIDE"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 43)
        '
        'unhide
        '
        Me.unhide.AutoSize = False
        Me.unhide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.unhide.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unhide.Image = CType(resources.GetObject("unhide.Image"), System.Drawing.Image)
        Me.unhide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.unhide.Name = "unhide"
        Me.unhide.Size = New System.Drawing.Size(70, 40)
        Me.unhide.Text = "UNHIDE"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 43)
        '
        'password
        '
        Me.password.AutoSize = False
        Me.password.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.password.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.password.Image = CType(resources.GetObject("password.Image"), System.Drawing.Image)
        Me.password.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.password.Name = "password"
        Me.password.Size = New System.Drawing.Size(70, 40)
        Me.password.Text = "LOCKER"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 43)
        '
        'toolexit
        '
        Me.toolexit.AutoSize = False
        Me.toolexit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toolexit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolexit.Image = CType(resources.GetObject("toolexit.Image"), System.Drawing.Image)
        Me.toolexit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolexit.Name = "toolexit"
        Me.toolexit.Size = New System.Drawing.Size(70, 40)
        Me.toolexit.Text = "EXIT"
        '
        'grdShowHidden
        '
        Me.grdShowHidden.AllowUserToAddRows = False
        Me.grdShowHidden.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdShowHidden.Location = New System.Drawing.Point(0, 38)
        Me.grdShowHidden.Name = "grdShowHidden"
        Me.grdShowHidden.Size = New System.Drawing.Size(609, 275)
        Me.grdShowHidden.TabIndex = 6
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 313)
        Me.Controls.Add(Me.grdShowHidden)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "RENNOMEX FOLDER HIDER/UNHIDER"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.grdShowHidden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents hide As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents unhide As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents password As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolexit As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdShowHidden As System.Windows.Forms.DataGridView

End Class
