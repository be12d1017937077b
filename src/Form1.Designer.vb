<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"1 listview.item(0).text", "t400  listviewsubitem0", "PID=1234 listviewsubitemSys"}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("2")
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeviceManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.LabelVer = New System.Windows.Forms.Label()
        Me.ButtonHide = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LabelOSFullName = New System.Windows.Forms.Label()
        Me.LabelOSPlatform = New System.Windows.Forms.Label()
        Me.LabelOSVersion = New System.Windows.Forms.Label()
        Me.LabelNetAvail = New System.Windows.Forms.Label()
        Me.LabelComputer = New System.Windows.Forms.Label()
        Me.LabelFlash = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeaderCom = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderDescription = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderSysInfo = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipTitle = "Comm Port"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Available Com: Wait..  "
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeviceManagerToolStripMenuItem, Me.AboutToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ToolStripMenuItemExit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(160, 92)
        '
        'DeviceManagerToolStripMenuItem
        '
        Me.DeviceManagerToolStripMenuItem.Name = "DeviceManagerToolStripMenuItem"
        Me.DeviceManagerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.DeviceManagerToolStripMenuItem.Text = "&Device manager"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ToolStripMenuItemExit
        '
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItemExit.Text = "&Exit"
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.Image = CType(resources.GetObject("ButtonClose.Image"), System.Drawing.Image)
        Me.ButtonClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonClose.Location = New System.Drawing.Point(780, 44)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(95, 45)
        Me.ButtonClose.TabIndex = 1
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.ButtonClose, "Removes ComAvail System Tray Icon - Restart from All-Programs->ComAvail")
        Me.ButtonClose.UseVisualStyleBackColor = True
        Me.ButtonClose.Visible = False
        '
        'LabelVer
        '
        Me.LabelVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelVer.BackColor = System.Drawing.Color.Transparent
        Me.LabelVer.Location = New System.Drawing.Point(365, 44)
        Me.LabelVer.Name = "LabelVer"
        Me.LabelVer.Size = New System.Drawing.Size(133, 17)
        Me.LabelVer.TabIndex = 2
        Me.LabelVer.Text = "Version 0.0.0.0"
        Me.LabelVer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonHide
        '
        Me.ButtonHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonHide.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonHide.Location = New System.Drawing.Point(3, 30)
        Me.ButtonHide.Name = "ButtonHide"
        Me.ButtonHide.Size = New System.Drawing.Size(48, 56)
        Me.ButtonHide.TabIndex = 5
        Me.ButtonHide.Text = "Hide"
        Me.ToolTip1.SetToolTip(Me.ButtonHide, "Hides this window, ComAvail System Tray Icom remains.")
        Me.ButtonHide.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Location = New System.Drawing.Point(362, 30)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(136, 14)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "author@mail.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelOSFullName
        '
        Me.LabelOSFullName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelOSFullName.AutoSize = True
        Me.LabelOSFullName.ForeColor = System.Drawing.Color.Gray
        Me.LabelOSFullName.Location = New System.Drawing.Point(54, 33)
        Me.LabelOSFullName.Name = "LabelOSFullName"
        Me.LabelOSFullName.Size = New System.Drawing.Size(84, 13)
        Me.LabelOSFullName.TabIndex = 6
        Me.LabelOSFullName.Text = "OS Full Name:   "
        '
        'LabelOSPlatform
        '
        Me.LabelOSPlatform.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelOSPlatform.AutoSize = True
        Me.LabelOSPlatform.ForeColor = System.Drawing.Color.Gray
        Me.LabelOSPlatform.Location = New System.Drawing.Point(54, 46)
        Me.LabelOSPlatform.Name = "LabelOSPlatform"
        Me.LabelOSPlatform.Size = New System.Drawing.Size(84, 13)
        Me.LabelOSPlatform.TabIndex = 7
        Me.LabelOSPlatform.Text = "OS Platform:      "
        '
        'LabelOSVersion
        '
        Me.LabelOSVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelOSVersion.AutoSize = True
        Me.LabelOSVersion.ForeColor = System.Drawing.Color.Gray
        Me.LabelOSVersion.Location = New System.Drawing.Point(54, 60)
        Me.LabelOSVersion.Name = "LabelOSVersion"
        Me.LabelOSVersion.Size = New System.Drawing.Size(84, 13)
        Me.LabelOSVersion.TabIndex = 8
        Me.LabelOSVersion.Text = "OSVersion:        "
        '
        'LabelNetAvail
        '
        Me.LabelNetAvail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNetAvail.ForeColor = System.Drawing.Color.Gray
        Me.LabelNetAvail.Location = New System.Drawing.Point(374, 60)
        Me.LabelNetAvail.Name = "LabelNetAvail"
        Me.LabelNetAvail.Size = New System.Drawing.Size(126, 14)
        Me.LabelNetAvail.TabIndex = 9
        Me.LabelNetAvail.Text = "Offline"
        Me.LabelNetAvail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelComputer
        '
        Me.LabelComputer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelComputer.AutoSize = True
        Me.LabelComputer.ForeColor = System.Drawing.Color.Gray
        Me.LabelComputer.Location = New System.Drawing.Point(54, 73)
        Me.LabelComputer.Name = "LabelComputer"
        Me.LabelComputer.Size = New System.Drawing.Size(85, 13)
        Me.LabelComputer.TabIndex = 10
        Me.LabelComputer.Text = "Computer:          "
        '
        'LabelFlash
        '
        Me.LabelFlash.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFlash.Font = New System.Drawing.Font("Wingdings", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.LabelFlash.ForeColor = System.Drawing.Color.Gray
        Me.LabelFlash.Location = New System.Drawing.Point(476, 72)
        Me.LabelFlash.Name = "LabelFlash"
        Me.LabelFlash.Size = New System.Drawing.Size(27, 21)
        Me.LabelFlash.TabIndex = 11
        Me.LabelFlash.Text = "Á"
        Me.LabelFlash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.AutoArrange = False
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderCom, Me.ColumnHeaderDescription, Me.ColumnHeaderSysInfo})
        Me.ListView1.GridLines = True
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2})
        Me.ListView1.LabelEdit = True
        Me.ListView1.Location = New System.Drawing.Point(3, 2)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.Size = New System.Drawing.Size(510, 28)
        Me.ListView1.TabIndex = 12
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'ColumnHeaderCom
        '
        Me.ColumnHeaderCom.Text = "Com"
        Me.ColumnHeaderCom.Width = 37
        '
        'ColumnHeaderDescription
        '
        Me.ColumnHeaderDescription.Text = "My Description"
        Me.ColumnHeaderDescription.Width = 322
        '
        'ColumnHeaderSysInfo
        '
        Me.ColumnHeaderSysInfo.Text = "System Information"
        Me.ColumnHeaderSysInfo.Width = 290
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 91)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ButtonHide)
        Me.Controls.Add(Me.LabelComputer)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.LabelOSFullName)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LabelOSPlatform)
        Me.Controls.Add(Me.LabelVer)
        Me.Controls.Add(Me.LabelOSVersion)
        Me.Controls.Add(Me.LabelNetAvail)
        Me.Controls.Add(Me.LabelFlash)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ComAvail - About"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents LabelVer As System.Windows.Forms.Label
    Friend WithEvents ButtonHide As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelOSFullName As System.Windows.Forms.Label
    Friend WithEvents LabelOSPlatform As System.Windows.Forms.Label
    Friend WithEvents LabelOSVersion As System.Windows.Forms.Label
    Friend WithEvents LabelNetAvail As System.Windows.Forms.Label
    Friend WithEvents DeviceManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelComputer As System.Windows.Forms.Label
    Friend WithEvents LabelFlash As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderCom As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderSysInfo As System.Windows.Forms.ColumnHeader

End Class
