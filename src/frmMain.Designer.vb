<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup6 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("ListViewGroup", System.Windows.Forms.HorizontalAlignment.Left)
        Me.il64Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.lvMain = New System.Windows.Forms.ListView()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.tsbExit = New System.Windows.Forms.ToolStripButton()
        Me.tsbAddItem = New System.Windows.Forms.ToolStripButton()
        Me.tsbEditItem = New System.Windows.Forms.ToolStripButton()
        Me.tsbLogs = New System.Windows.Forms.ToolStripButton()
        Me.tsbConfig = New System.Windows.Forms.ToolStripButton()
        Me.tsbAbout = New System.Windows.Forms.ToolStripButton()
        Me.tslStatus = New System.Windows.Forms.ToolStripLabel()
        Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.il128Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.il32Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.il16Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.il48Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'il64Icons
        '
        Me.il64Icons.ImageStream = CType(resources.GetObject("il64Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il64Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.il64Icons.Images.SetKeyName(0, "window-close-2.png")
        Me.il64Icons.Images.SetKeyName(1, "road-sign-us-mutcd-w21-1a-construction.png")
        Me.il64Icons.Images.SetKeyName(2, "pictograms-hazard_signs.png")
        Me.il64Icons.Images.SetKeyName(3, "globe2.png")
        Me.il64Icons.Images.SetKeyName(4, "network.png")
        Me.il64Icons.Images.SetKeyName(5, "preferences-web-browser-shortcuts.png")
        Me.il64Icons.Images.SetKeyName(6, "www.png")
        Me.il64Icons.Images.SetKeyName(7, "ftp.png")
        Me.il64Icons.Images.SetKeyName(8, "knetworkmanager.png")
        Me.il64Icons.Images.SetKeyName(9, "internet-web-browser-7.png")
        Me.il64Icons.Images.SetKeyName(10, "socket.png")
        Me.il64Icons.Images.SetKeyName(11, "network-globe.png")
        Me.il64Icons.Images.SetKeyName(12, "virt-manager.png")
        Me.il64Icons.Images.SetKeyName(13, "server-database.png")
        Me.il64Icons.Images.SetKeyName(14, "network-wireless-2.png")
        Me.il64Icons.Images.SetKeyName(15, "network-satellite.png")
        Me.il64Icons.Images.SetKeyName(16, "computer-2.png")
        Me.il64Icons.Images.SetKeyName(17, "computer-laptop-2.png")
        Me.il64Icons.Images.SetKeyName(18, "printer-laser.png")
        '
        'lvMain
        '
        Me.lvMain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListViewGroup4.Header = "ListViewGroup"
        ListViewGroup4.Name = "ListViewGroup1"
        ListViewGroup5.Header = "ListViewGroup"
        ListViewGroup5.Name = "ListViewGroup2"
        ListViewGroup6.Header = "ListViewGroup"
        ListViewGroup6.Name = "ListViewGroup3"
        Me.lvMain.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup4, ListViewGroup5, ListViewGroup6})
        Me.lvMain.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvMain.LargeImageList = Me.il64Icons
        Me.lvMain.Location = New System.Drawing.Point(3, 3)
        Me.lvMain.Name = "lvMain"
        Me.lvMain.Size = New System.Drawing.Size(892, 430)
        Me.lvMain.SmallImageList = Me.il64Icons
        Me.lvMain.TabIndex = 0
        Me.lvMain.UseCompatibleStateImageBehavior = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lvMain, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 78.27051!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(898, 436)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'tsMain
        '
        Me.tsMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tsMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbExit, Me.tsbAddItem, Me.tsbEditItem, Me.tsbLogs, Me.tsbConfig, Me.tsbAbout, Me.tslStatus})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsMain.Size = New System.Drawing.Size(898, 39)
        Me.tsMain.TabIndex = 1
        '
        'tsbExit
        '
        Me.tsbExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExit.Image = CType(resources.GetObject("tsbExit.Image"), System.Drawing.Image)
        Me.tsbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExit.Name = "tsbExit"
        Me.tsbExit.Size = New System.Drawing.Size(36, 36)
        Me.tsbExit.Text = "Exit"
        '
        'tsbAddItem
        '
        Me.tsbAddItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddItem.Image = CType(resources.GetObject("tsbAddItem.Image"), System.Drawing.Image)
        Me.tsbAddItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddItem.Name = "tsbAddItem"
        Me.tsbAddItem.Size = New System.Drawing.Size(36, 36)
        Me.tsbAddItem.Text = "Add Device"
        '
        'tsbEditItem
        '
        Me.tsbEditItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEditItem.Image = CType(resources.GetObject("tsbEditItem.Image"), System.Drawing.Image)
        Me.tsbEditItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditItem.Name = "tsbEditItem"
        Me.tsbEditItem.Size = New System.Drawing.Size(36, 36)
        Me.tsbEditItem.Text = "Edit Devices"
        '
        'tsbLogs
        '
        Me.tsbLogs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLogs.Enabled = False
        Me.tsbLogs.Image = CType(resources.GetObject("tsbLogs.Image"), System.Drawing.Image)
        Me.tsbLogs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLogs.Name = "tsbLogs"
        Me.tsbLogs.Size = New System.Drawing.Size(36, 36)
        Me.tsbLogs.Text = "View Logs"
        '
        'tsbConfig
        '
        Me.tsbConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbConfig.Image = CType(resources.GetObject("tsbConfig.Image"), System.Drawing.Image)
        Me.tsbConfig.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbConfig.Name = "tsbConfig"
        Me.tsbConfig.Size = New System.Drawing.Size(36, 36)
        Me.tsbConfig.Text = "System Settings"
        '
        'tsbAbout
        '
        Me.tsbAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAbout.Image = CType(resources.GetObject("tsbAbout.Image"), System.Drawing.Image)
        Me.tsbAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAbout.Name = "tsbAbout"
        Me.tsbAbout.Size = New System.Drawing.Size(36, 36)
        Me.tsbAbout.Text = "About"
        '
        'tslStatus
        '
        Me.tslStatus.Name = "tslStatus"
        Me.tslStatus.Size = New System.Drawing.Size(104, 36)
        Me.tslStatus.Text = "Currently Scaning:"
        '
        'tmrMain
        '
        Me.tmrMain.Interval = 30000
        '
        'il128Icons
        '
        Me.il128Icons.ImageStream = CType(resources.GetObject("il128Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il128Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.il128Icons.Images.SetKeyName(0, "window-close-2.png")
        Me.il128Icons.Images.SetKeyName(1, "road-sign-us-mutcd-w21-1a-construction.png")
        Me.il128Icons.Images.SetKeyName(2, "pictograms-hazard_signs.png")
        Me.il128Icons.Images.SetKeyName(3, "globe2.png")
        Me.il128Icons.Images.SetKeyName(4, "network.png")
        Me.il128Icons.Images.SetKeyName(5, "preferences-web-browser-shortcuts.png")
        Me.il128Icons.Images.SetKeyName(6, "www.png")
        Me.il128Icons.Images.SetKeyName(7, "ftp.png")
        Me.il128Icons.Images.SetKeyName(8, "knetworkmanager.png")
        Me.il128Icons.Images.SetKeyName(9, "internet-web-browser-7.png")
        Me.il128Icons.Images.SetKeyName(10, "socket.png")
        Me.il128Icons.Images.SetKeyName(11, "network-globe.png")
        Me.il128Icons.Images.SetKeyName(12, "virt-manager.png")
        Me.il128Icons.Images.SetKeyName(13, "server-database.png")
        Me.il128Icons.Images.SetKeyName(14, "network-wireless.png")
        Me.il128Icons.Images.SetKeyName(15, "network-satellite.png")
        Me.il128Icons.Images.SetKeyName(16, "computer-2.png")
        Me.il128Icons.Images.SetKeyName(17, "computer-laptop-2.png")
        Me.il128Icons.Images.SetKeyName(18, "printer-laser.png")
        '
        'il32Icons
        '
        Me.il32Icons.ImageStream = CType(resources.GetObject("il32Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il32Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.il32Icons.Images.SetKeyName(0, "window-close-2.png")
        Me.il32Icons.Images.SetKeyName(1, "road-sign-us-mutcd-w21-1a-construction.png")
        Me.il32Icons.Images.SetKeyName(2, "pictogram-din-w000-general.png")
        Me.il32Icons.Images.SetKeyName(3, "globe2.png")
        Me.il32Icons.Images.SetKeyName(4, "network.png")
        Me.il32Icons.Images.SetKeyName(5, "preferences-web-browser-shortcuts.png")
        Me.il32Icons.Images.SetKeyName(6, "www.png")
        Me.il32Icons.Images.SetKeyName(7, "ftp.png")
        Me.il32Icons.Images.SetKeyName(8, "knetworkmanager.png")
        Me.il32Icons.Images.SetKeyName(9, "internet-web-browser-7.png")
        Me.il32Icons.Images.SetKeyName(10, "socket.png")
        Me.il32Icons.Images.SetKeyName(11, "network-globe.png")
        Me.il32Icons.Images.SetKeyName(12, "virt-manager.png")
        Me.il32Icons.Images.SetKeyName(13, "server-database.png")
        Me.il32Icons.Images.SetKeyName(14, "network-wireless-2.png")
        Me.il32Icons.Images.SetKeyName(15, "network-satellite.png")
        Me.il32Icons.Images.SetKeyName(16, "computer-2.png")
        Me.il32Icons.Images.SetKeyName(17, "computer-laptop-2.png")
        Me.il32Icons.Images.SetKeyName(18, "printer-laser.png")
        '
        'il16Icons
        '
        Me.il16Icons.ImageStream = CType(resources.GetObject("il16Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il16Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.il16Icons.Images.SetKeyName(0, "window-close-2.png")
        Me.il16Icons.Images.SetKeyName(1, "road-sign-us-mutcd-w21-1a-construction.png")
        Me.il16Icons.Images.SetKeyName(2, "pictograms-hazard_signs.png")
        Me.il16Icons.Images.SetKeyName(3, "globe2.png")
        Me.il16Icons.Images.SetKeyName(4, "network.png")
        Me.il16Icons.Images.SetKeyName(5, "preferences-web-browser-shortcuts.png")
        Me.il16Icons.Images.SetKeyName(6, "www.png")
        Me.il16Icons.Images.SetKeyName(7, "ftp.png")
        Me.il16Icons.Images.SetKeyName(8, "knetworkmanager.png")
        Me.il16Icons.Images.SetKeyName(9, "internet-web-browser-7.png")
        Me.il16Icons.Images.SetKeyName(10, "socket.png")
        Me.il16Icons.Images.SetKeyName(11, "network-globe.png")
        Me.il16Icons.Images.SetKeyName(12, "virt-manager.png")
        Me.il16Icons.Images.SetKeyName(13, "server-database.png")
        Me.il16Icons.Images.SetKeyName(14, "network-wireless.png")
        Me.il16Icons.Images.SetKeyName(15, "network-satellite.png")
        Me.il16Icons.Images.SetKeyName(16, "computer-2.png")
        Me.il16Icons.Images.SetKeyName(17, "computer-laptop-2.png")
        Me.il16Icons.Images.SetKeyName(18, "printer-laser.png")
        '
        'il48Icons
        '
        Me.il48Icons.ImageStream = CType(resources.GetObject("il48Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il48Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.il48Icons.Images.SetKeyName(0, "window-close-2.png")
        Me.il48Icons.Images.SetKeyName(1, "road-sign-us-mutcd-w21-1a-construction.png")
        Me.il48Icons.Images.SetKeyName(2, "pictogram-din-w000-general.png")
        Me.il48Icons.Images.SetKeyName(3, "globe2.png")
        Me.il48Icons.Images.SetKeyName(4, "network.png")
        Me.il48Icons.Images.SetKeyName(5, "preferences-web-browser-shortcuts.png")
        Me.il48Icons.Images.SetKeyName(6, "www.png")
        Me.il48Icons.Images.SetKeyName(7, "ftp.png")
        Me.il48Icons.Images.SetKeyName(8, "knetworkmanager.png")
        Me.il48Icons.Images.SetKeyName(9, "internet-web-browser-7.png")
        Me.il48Icons.Images.SetKeyName(10, "socket.png")
        Me.il48Icons.Images.SetKeyName(11, "network-globe.png")
        Me.il48Icons.Images.SetKeyName(12, "virt-manager.png")
        Me.il48Icons.Images.SetKeyName(13, "server-database.png")
        Me.il48Icons.Images.SetKeyName(14, "network-wireless.png")
        Me.il48Icons.Images.SetKeyName(15, "network-satellite.png")
        Me.il48Icons.Images.SetKeyName(16, "computer-2.png")
        Me.il48Icons.Images.SetKeyName(17, "computer-laptop-2.png")
        Me.il48Icons.Images.SetKeyName(18, "printer-laser.png")
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 475)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.tsMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Runtime Network Monitor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents il64Icons As System.Windows.Forms.ImageList
    Friend WithEvents lvMain As System.Windows.Forms.ListView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbConfig As System.Windows.Forms.ToolStripButton
    Friend WithEvents tmrMain As System.Windows.Forms.Timer
    Friend WithEvents tsbAddItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslStatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbEditItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents il128Icons As System.Windows.Forms.ImageList
    Friend WithEvents il32Icons As System.Windows.Forms.ImageList
    Friend WithEvents il16Icons As System.Windows.Forms.ImageList
    Friend WithEvents il48Icons As System.Windows.Forms.ImageList
    Friend WithEvents tsbLogs As System.Windows.Forms.ToolStripButton
End Class
