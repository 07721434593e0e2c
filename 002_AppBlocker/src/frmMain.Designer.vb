<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.btnRemoveWindow = New System.Windows.Forms.Button
    Me.btnAddWindow = New System.Windows.Forms.Button
    Me.lstWindow = New System.Windows.Forms.ListBox
    Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.btnRemoveProcess = New System.Windows.Forms.Button
    Me.btnAddProcess = New System.Windows.Forms.Button
    Me.lstProcess = New System.Windows.Forms.ListBox
    Me.btnAddProcessBrowse = New System.Windows.Forms.Button
    Me.btnEnable = New System.Windows.Forms.Button
    Me.TabControl1 = New System.Windows.Forms.TabControl
    Me.TabPage1 = New System.Windows.Forms.TabPage
    Me.TabPage2 = New System.Windows.Forms.TabPage
    Me.lvwLog = New System.Windows.Forms.ListView
    Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
    Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
    Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
    Me.TabPage3 = New System.Windows.Forms.TabPage
    Me.cboInterval = New System.Windows.Forms.ComboBox
    Me.Label1 = New System.Windows.Forms.Label
    Me.btnPassword = New System.Windows.Forms.Button
    Me.btnExport = New System.Windows.Forms.Button
    Me.btnImport = New System.Windows.Forms.Button
    Me.chkStartup = New System.Windows.Forms.CheckBox
    Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
    Me.notMain = New System.Windows.Forms.NotifyIcon(Me.components)
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.mnuShow = New System.Windows.Forms.ToolStripMenuItem
    Me.mnuEnable = New System.Windows.Forms.ToolStripMenuItem
    Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
    Me.lblCount = New System.Windows.Forms.Label
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    Me.TabPage2.SuspendLayout()
    Me.TabPage3.SuspendLayout()
    Me.ContextMenuStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.btnRemoveWindow)
    Me.GroupBox1.Controls.Add(Me.btnAddWindow)
    Me.GroupBox1.Controls.Add(Me.lstWindow)
    Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(165, 198)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = " By Window / Form Name "
    '
    'btnRemoveWindow
    '
    Me.btnRemoveWindow.Location = New System.Drawing.Point(85, 166)
    Me.btnRemoveWindow.Name = "btnRemoveWindow"
    Me.btnRemoveWindow.Size = New System.Drawing.Size(72, 26)
    Me.btnRemoveWindow.TabIndex = 2
    Me.btnRemoveWindow.Text = "Remove"
    Me.btnRemoveWindow.UseVisualStyleBackColor = True
    '
    'btnAddWindow
    '
    Me.btnAddWindow.Location = New System.Drawing.Point(7, 166)
    Me.btnAddWindow.Name = "btnAddWindow"
    Me.btnAddWindow.Size = New System.Drawing.Size(72, 26)
    Me.btnAddWindow.TabIndex = 1
    Me.btnAddWindow.Text = "Add"
    Me.btnAddWindow.UseVisualStyleBackColor = True
    '
    'lstWindow
    '
    Me.lstWindow.Dock = System.Windows.Forms.DockStyle.Top
    Me.lstWindow.FormattingEnabled = True
    Me.lstWindow.Location = New System.Drawing.Point(3, 16)
    Me.lstWindow.Name = "lstWindow"
    Me.lstWindow.Size = New System.Drawing.Size(159, 147)
    Me.lstWindow.Sorted = True
    Me.lstWindow.TabIndex = 0
    '
    'tmrMain
    '
    Me.tmrMain.Enabled = True
    Me.tmrMain.Interval = 700
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.btnRemoveProcess)
    Me.GroupBox2.Controls.Add(Me.btnAddProcess)
    Me.GroupBox2.Controls.Add(Me.lstProcess)
    Me.GroupBox2.Controls.Add(Me.btnAddProcessBrowse)
    Me.GroupBox2.Location = New System.Drawing.Point(3, 7)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(344, 198)
    Me.GroupBox2.TabIndex = 1
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = " By Process / EXE Name "
    '
    'btnRemoveProcess
    '
    Me.btnRemoveProcess.Location = New System.Drawing.Point(238, 166)
    Me.btnRemoveProcess.Name = "btnRemoveProcess"
    Me.btnRemoveProcess.Size = New System.Drawing.Size(72, 26)
    Me.btnRemoveProcess.TabIndex = 2
    Me.btnRemoveProcess.Text = "Remove"
    Me.btnRemoveProcess.UseVisualStyleBackColor = True
    '
    'btnAddProcess
    '
    Me.btnAddProcess.Location = New System.Drawing.Point(7, 166)
    Me.btnAddProcess.Name = "btnAddProcess"
    Me.btnAddProcess.Size = New System.Drawing.Size(55, 26)
    Me.btnAddProcess.TabIndex = 0
    Me.btnAddProcess.Text = "Add"
    Me.btnAddProcess.UseVisualStyleBackColor = True
    '
    'lstProcess
    '
    Me.lstProcess.Dock = System.Windows.Forms.DockStyle.Top
    Me.lstProcess.FormattingEnabled = True
    Me.lstProcess.HorizontalScrollbar = True
    Me.lstProcess.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.lstProcess.Location = New System.Drawing.Point(3, 16)
    Me.lstProcess.Name = "lstProcess"
    Me.lstProcess.ScrollAlwaysVisible = True
    Me.lstProcess.Size = New System.Drawing.Size(338, 147)
    Me.lstProcess.Sorted = True
    Me.lstProcess.TabIndex = 0
    '
    'btnAddProcessBrowse
    '
    Me.btnAddProcessBrowse.Location = New System.Drawing.Point(159, 166)
    Me.btnAddProcessBrowse.Name = "btnAddProcessBrowse"
    Me.btnAddProcessBrowse.Size = New System.Drawing.Size(26, 26)
    Me.btnAddProcessBrowse.TabIndex = 1
    Me.btnAddProcessBrowse.Text = "..."
    Me.btnAddProcessBrowse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnAddProcessBrowse.UseVisualStyleBackColor = True
    '
    'btnEnable
    '
    Me.btnEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnEnable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.btnEnable.Location = New System.Drawing.Point(108, 243)
    Me.btnEnable.Name = "btnEnable"
    Me.btnEnable.Size = New System.Drawing.Size(140, 40)
    Me.btnEnable.TabIndex = 1
    Me.btnEnable.Text = "D I S A B L E"
    Me.btnEnable.UseVisualStyleBackColor = True
    '
    'TabControl1
    '
    Me.TabControl1.Controls.Add(Me.TabPage1)
    Me.TabControl1.Controls.Add(Me.TabPage2)
    Me.TabControl1.Controls.Add(Me.TabPage3)
    Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
    Me.TabControl1.ImageList = Me.ImageList1
    Me.TabControl1.ItemSize = New System.Drawing.Size(80, 18)
    Me.TabControl1.Location = New System.Drawing.Point(0, 0)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(363, 234)
    Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
    Me.TabControl1.TabIndex = 0
    '
    'TabPage1
    '
    Me.TabPage1.Controls.Add(Me.GroupBox2)
    Me.TabPage1.Controls.Add(Me.GroupBox1)
    Me.TabPage1.ImageIndex = 0
    Me.TabPage1.Location = New System.Drawing.Point(4, 22)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage1.Size = New System.Drawing.Size(355, 208)
    Me.TabPage1.TabIndex = 0
    Me.TabPage1.Text = "Main"
    Me.TabPage1.UseVisualStyleBackColor = True
    '
    'TabPage2
    '
    Me.TabPage2.Controls.Add(Me.lvwLog)
    Me.TabPage2.ImageIndex = 1
    Me.TabPage2.Location = New System.Drawing.Point(4, 22)
    Me.TabPage2.Name = "TabPage2"
    Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage2.Size = New System.Drawing.Size(355, 208)
    Me.TabPage2.TabIndex = 1
    Me.TabPage2.Text = "Log"
    Me.TabPage2.UseVisualStyleBackColor = True
    '
    'lvwLog
    '
    Me.lvwLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
    Me.lvwLog.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lvwLog.FullRowSelect = True
    Me.lvwLog.GridLines = True
    Me.lvwLog.Location = New System.Drawing.Point(3, 3)
    Me.lvwLog.MultiSelect = False
    Me.lvwLog.Name = "lvwLog"
    Me.lvwLog.Size = New System.Drawing.Size(349, 202)
    Me.lvwLog.TabIndex = 0
    Me.lvwLog.UseCompatibleStateImageBehavior = False
    Me.lvwLog.View = System.Windows.Forms.View.Details
    '
    'ColumnHeader1
    '
    Me.ColumnHeader1.Text = "Block by"
    Me.ColumnHeader1.Width = 118
    '
    'ColumnHeader2
    '
    Me.ColumnHeader2.Text = "Name"
    Me.ColumnHeader2.Width = 117
    '
    'ColumnHeader3
    '
    Me.ColumnHeader3.Text = "Date / Time"
    Me.ColumnHeader3.Width = 88
    '
    'TabPage3
    '
    Me.TabPage3.Controls.Add(Me.cboInterval)
    Me.TabPage3.Controls.Add(Me.Label1)
    Me.TabPage3.Controls.Add(Me.btnPassword)
    Me.TabPage3.Controls.Add(Me.btnExport)
    Me.TabPage3.Controls.Add(Me.btnImport)
    Me.TabPage3.Controls.Add(Me.chkStartup)
    Me.TabPage3.ImageIndex = 2
    Me.TabPage3.Location = New System.Drawing.Point(4, 22)
    Me.TabPage3.Name = "TabPage3"
    Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage3.Size = New System.Drawing.Size(355, 208)
    Me.TabPage3.TabIndex = 2
    Me.TabPage3.Text = "Options"
    Me.TabPage3.UseVisualStyleBackColor = True
    '
    'cboInterval
    '
    Me.cboInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboInterval.FormattingEnabled = True
    Me.cboInterval.Items.AddRange(New Object() {"500", "600", "700", "800", "900", "1000", "1500", "2000"})
    Me.cboInterval.Location = New System.Drawing.Point(184, 18)
    Me.cboInterval.Name = "cboInterval"
    Me.cboInterval.Size = New System.Drawing.Size(58, 21)
    Me.cboInterval.TabIndex = 1
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(42, 21)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(136, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Scan Interval (mili seconds)"
    '
    'btnPassword
    '
    Me.btnPassword.Location = New System.Drawing.Point(45, 94)
    Me.btnPassword.Name = "btnPassword"
    Me.btnPassword.Size = New System.Drawing.Size(114, 28)
    Me.btnPassword.TabIndex = 3
    Me.btnPassword.Text = "Set Password"
    Me.btnPassword.UseVisualStyleBackColor = True
    '
    'btnExport
    '
    Me.btnExport.Location = New System.Drawing.Point(127, 144)
    Me.btnExport.Name = "btnExport"
    Me.btnExport.Size = New System.Drawing.Size(76, 32)
    Me.btnExport.TabIndex = 5
    Me.btnExport.Text = "Export data"
    Me.btnExport.UseVisualStyleBackColor = True
    '
    'btnImport
    '
    Me.btnImport.Location = New System.Drawing.Point(45, 144)
    Me.btnImport.Name = "btnImport"
    Me.btnImport.Size = New System.Drawing.Size(76, 32)
    Me.btnImport.TabIndex = 4
    Me.btnImport.Text = "Import data"
    Me.btnImport.UseVisualStyleBackColor = True
    '
    'chkStartup
    '
    Me.chkStartup.AutoSize = True
    Me.chkStartup.Location = New System.Drawing.Point(45, 57)
    Me.chkStartup.Name = "chkStartup"
    Me.chkStartup.Size = New System.Drawing.Size(93, 17)
    Me.chkStartup.TabIndex = 2
    Me.chkStartup.Text = "Run at startup"
    Me.chkStartup.UseVisualStyleBackColor = True
    '
    'ImageList1
    '
    Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
    Me.ImageList1.Images.SetKeyName(0, "main.png")
    Me.ImageList1.Images.SetKeyName(1, "log.png")
    Me.ImageList1.Images.SetKeyName(2, "opt.png")
    '
    'notMain
    '
    Me.notMain.ContextMenuStrip = Me.ContextMenuStrip1
    Me.notMain.Visible = True
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShow, Me.mnuEnable, Me.mnuExit})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(110, 70)
    '
    'mnuShow
    '
    Me.mnuShow.Name = "mnuShow"
    Me.mnuShow.Size = New System.Drawing.Size(109, 22)
    Me.mnuShow.Text = "Show"
    '
    'mnuEnable
    '
    Me.mnuEnable.Checked = True
    Me.mnuEnable.CheckState = System.Windows.Forms.CheckState.Checked
    Me.mnuEnable.Name = "mnuEnable"
    Me.mnuEnable.Size = New System.Drawing.Size(109, 22)
    Me.mnuEnable.Text = "Enable"
    '
    'mnuExit
    '
    Me.mnuExit.Name = "mnuExit"
    Me.mnuExit.Size = New System.Drawing.Size(109, 22)
    Me.mnuExit.Text = "Exit"
    '
    'lblCount
    '
    Me.lblCount.Location = New System.Drawing.Point(4, 243)
    Me.lblCount.Name = "lblCount"
    Me.lblCount.Size = New System.Drawing.Size(87, 13)
    Me.lblCount.TabIndex = 2
    Me.lblCount.Text = "App Process"
    Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'frmMain
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(363, 290)
    Me.Controls.Add(Me.TabControl1)
    Me.Controls.Add(Me.lblCount)
    Me.Controls.Add(Me.btnEnable)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "frmMain"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "RENNOMEX APPLICATION BLOCKER"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.TabControl1.ResumeLayout(False)
    Me.TabPage1.ResumeLayout(False)
    Me.TabPage2.ResumeLayout(False)
    Me.TabPage3.ResumeLayout(False)
    Me.TabPage3.PerformLayout()
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstWindow As System.Windows.Forms.ListBox
    Friend WithEvents tmrMain As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lstProcess As System.Windows.Forms.ListBox
    Friend WithEvents btnRemoveWindow As System.Windows.Forms.Button
    Friend WithEvents btnAddWindow As System.Windows.Forms.Button
    Friend WithEvents btnRemoveProcess As System.Windows.Forms.Button
    Friend WithEvents btnAddProcess As System.Windows.Forms.Button
    Friend WithEvents btnEnable As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lvwLog As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents notMain As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEnable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkStartup As System.Windows.Forms.CheckBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnPassword As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents btnAddProcessBrowse As System.Windows.Forms.Button
    Friend WithEvents cboInterval As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
