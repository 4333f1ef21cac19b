<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfig))
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnApplyGroupChange = New System.Windows.Forms.Button
        Me.btnTrash = New System.Windows.Forms.Button
        Me.btnAddGroup = New System.Windows.Forms.Button
        Me.txtAddGroup = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.rb16 = New System.Windows.Forms.RadioButton
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.rb15 = New System.Windows.Forms.RadioButton
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.rb14 = New System.Windows.Forms.RadioButton
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.rb13 = New System.Windows.Forms.RadioButton
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.rb12 = New System.Windows.Forms.RadioButton
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.rb11 = New System.Windows.Forms.RadioButton
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.rb10 = New System.Windows.Forms.RadioButton
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.rb9 = New System.Windows.Forms.RadioButton
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.rb8 = New System.Windows.Forms.RadioButton
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.rb7 = New System.Windows.Forms.RadioButton
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.rb6 = New System.Windows.Forms.RadioButton
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.rb5 = New System.Windows.Forms.RadioButton
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.rb4 = New System.Windows.Forms.RadioButton
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.rb3 = New System.Windows.Forms.RadioButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.lstGroups = New System.Windows.Forms.ListBox
        Me.tpAlertSettings = New System.Windows.Forms.TabPage
        Me.btnPlay = New System.Windows.Forms.Button
        Me.btnSaveAlertSettings = New System.Windows.Forms.Button
        Me.txtSMTPAddress = New System.Windows.Forms.TextBox
        Me.txtEmailAddress = New System.Windows.Forms.TextBox
        Me.cboSoundAlert = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnTestEmail = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkEmailAlert = New System.Windows.Forms.CheckBox
        Me.chkSoundAlert = New System.Windows.Forms.CheckBox
        Me.btnAlertSettingsOK = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnSetScanInterval = New System.Windows.Forms.Button
        Me.btnSetTimeOut = New System.Windows.Forms.Button
        Me.btnMonitoringSettingsOK = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.cboScanInterval = New System.Windows.Forms.ComboBox
        Me.cboDeviceTimeOut = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnLookandFeelClose = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.chkBold = New System.Windows.Forms.CheckBox
        Me.cboFontSize = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSetSize = New System.Windows.Forms.Button
        Me.cboIconSize = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSetIconSize = New System.Windows.Forms.Button
        Me.cboViewStyle = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSetStyle = New System.Windows.Forms.Button
        Me.tcSystemConfig = New System.Windows.Forms.TabControl
        Me.ilTabMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabPage4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAlertSettings.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.tcSystemConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'FontDialog1
        '
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnCancel)
        Me.TabPage4.Controls.Add(Me.btnApplyGroupChange)
        Me.TabPage4.Controls.Add(Me.btnTrash)
        Me.TabPage4.Controls.Add(Me.btnAddGroup)
        Me.TabPage4.Controls.Add(Me.txtAddGroup)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Controls.Add(Me.lstGroups)
        Me.TabPage4.ImageIndex = 0
        Me.TabPage4.Location = New System.Drawing.Point(4, 30)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(648, 314)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Groups"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancel.Location = New System.Drawing.Point(65, 250)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(48, 48)
        Me.btnCancel.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Exit")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnApplyGroupChange
        '
        Me.btnApplyGroupChange.BackgroundImage = CType(resources.GetObject("btnApplyGroupChange.BackgroundImage"), System.Drawing.Image)
        Me.btnApplyGroupChange.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApplyGroupChange.Location = New System.Drawing.Point(119, 250)
        Me.btnApplyGroupChange.Name = "btnApplyGroupChange"
        Me.btnApplyGroupChange.Size = New System.Drawing.Size(48, 48)
        Me.btnApplyGroupChange.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.btnApplyGroupChange, "Apply")
        Me.btnApplyGroupChange.UseVisualStyleBackColor = True
        '
        'btnTrash
        '
        Me.btnTrash.BackgroundImage = CType(resources.GetObject("btnTrash.BackgroundImage"), System.Drawing.Image)
        Me.btnTrash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTrash.Location = New System.Drawing.Point(11, 250)
        Me.btnTrash.Name = "btnTrash"
        Me.btnTrash.Size = New System.Drawing.Size(48, 48)
        Me.btnTrash.TabIndex = 16
        Me.btnTrash.Text = "Delete Group"
        Me.btnTrash.UseVisualStyleBackColor = True
        '
        'btnAddGroup
        '
        Me.btnAddGroup.BackgroundImage = CType(resources.GetObject("btnAddGroup.BackgroundImage"), System.Drawing.Image)
        Me.btnAddGroup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddGroup.Location = New System.Drawing.Point(436, 8)
        Me.btnAddGroup.Name = "btnAddGroup"
        Me.btnAddGroup.Size = New System.Drawing.Size(36, 31)
        Me.btnAddGroup.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.btnAddGroup, "Add Group")
        Me.btnAddGroup.UseVisualStyleBackColor = True
        '
        'txtAddGroup
        '
        Me.txtAddGroup.Location = New System.Drawing.Point(269, 11)
        Me.txtAddGroup.Name = "txtAddGroup"
        Me.txtAddGroup.Size = New System.Drawing.Size(161, 24)
        Me.txtAddGroup.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtAddGroup, "Enter the name of the group to add")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(180, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 18)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Add Group:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox13)
        Me.Panel1.Controls.Add(Me.rb16)
        Me.Panel1.Controls.Add(Me.PictureBox14)
        Me.Panel1.Controls.Add(Me.rb15)
        Me.Panel1.Controls.Add(Me.PictureBox15)
        Me.Panel1.Controls.Add(Me.rb14)
        Me.Panel1.Controls.Add(Me.PictureBox16)
        Me.Panel1.Controls.Add(Me.rb13)
        Me.Panel1.Controls.Add(Me.PictureBox9)
        Me.Panel1.Controls.Add(Me.rb12)
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.rb11)
        Me.Panel1.Controls.Add(Me.PictureBox11)
        Me.Panel1.Controls.Add(Me.rb10)
        Me.Panel1.Controls.Add(Me.PictureBox12)
        Me.Panel1.Controls.Add(Me.rb9)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.rb8)
        Me.Panel1.Controls.Add(Me.PictureBox6)
        Me.Panel1.Controls.Add(Me.rb7)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.rb6)
        Me.Panel1.Controls.Add(Me.PictureBox8)
        Me.Panel1.Controls.Add(Me.rb5)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.rb4)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.rb3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.rb2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.rb1)
        Me.Panel1.Location = New System.Drawing.Point(183, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 247)
        Me.Panel1.TabIndex = 1
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImage = CType(resources.GetObject("PictureBox13.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox13.Location = New System.Drawing.Point(397, 13)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox13.TabIndex = 31
        Me.PictureBox13.TabStop = False
        '
        'rb16
        '
        Me.rb16.AutoSize = True
        Me.rb16.Location = New System.Drawing.Point(357, 190)
        Me.rb16.Name = "rb16"
        Me.rb16.Size = New System.Drawing.Size(42, 22)
        Me.rb16.TabIndex = 15
        Me.rb16.TabStop = True
        Me.rb16.Text = "16"
        Me.rb16.UseVisualStyleBackColor = True
        '
        'PictureBox14
        '
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox14.Location = New System.Drawing.Point(397, 121)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox14.TabIndex = 29
        Me.PictureBox14.TabStop = False
        '
        'rb15
        '
        Me.rb15.AutoSize = True
        Me.rb15.Location = New System.Drawing.Point(357, 136)
        Me.rb15.Name = "rb15"
        Me.rb15.Size = New System.Drawing.Size(42, 22)
        Me.rb15.TabIndex = 14
        Me.rb15.TabStop = True
        Me.rb15.Text = "15"
        Me.rb15.UseVisualStyleBackColor = True
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImage = CType(resources.GetObject("PictureBox15.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox15.Location = New System.Drawing.Point(397, 67)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox15.TabIndex = 27
        Me.PictureBox15.TabStop = False
        '
        'rb14
        '
        Me.rb14.AutoSize = True
        Me.rb14.Location = New System.Drawing.Point(357, 82)
        Me.rb14.Name = "rb14"
        Me.rb14.Size = New System.Drawing.Size(42, 22)
        Me.rb14.TabIndex = 13
        Me.rb14.TabStop = True
        Me.rb14.Text = "14"
        Me.rb14.UseVisualStyleBackColor = True
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = CType(resources.GetObject("PictureBox16.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox16.Location = New System.Drawing.Point(397, 175)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox16.TabIndex = 25
        Me.PictureBox16.TabStop = False
        '
        'rb13
        '
        Me.rb13.AutoSize = True
        Me.rb13.Location = New System.Drawing.Point(357, 28)
        Me.rb13.Name = "rb13"
        Me.rb13.Size = New System.Drawing.Size(42, 22)
        Me.rb13.TabIndex = 12
        Me.rb13.TabStop = True
        Me.rb13.Text = "13"
        Me.rb13.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox9.Location = New System.Drawing.Point(290, 13)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox9.TabIndex = 23
        Me.PictureBox9.TabStop = False
        '
        'rb12
        '
        Me.rb12.AutoSize = True
        Me.rb12.Location = New System.Drawing.Point(250, 190)
        Me.rb12.Name = "rb12"
        Me.rb12.Size = New System.Drawing.Size(42, 22)
        Me.rb12.TabIndex = 11
        Me.rb12.TabStop = True
        Me.rb12.Text = "12"
        Me.rb12.UseVisualStyleBackColor = True
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox10.Location = New System.Drawing.Point(290, 121)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox10.TabIndex = 21
        Me.PictureBox10.TabStop = False
        '
        'rb11
        '
        Me.rb11.AutoSize = True
        Me.rb11.Location = New System.Drawing.Point(250, 136)
        Me.rb11.Name = "rb11"
        Me.rb11.Size = New System.Drawing.Size(42, 22)
        Me.rb11.TabIndex = 10
        Me.rb11.TabStop = True
        Me.rb11.Text = "11"
        Me.rb11.UseVisualStyleBackColor = True
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox11.Location = New System.Drawing.Point(290, 67)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox11.TabIndex = 19
        Me.PictureBox11.TabStop = False
        '
        'rb10
        '
        Me.rb10.AutoSize = True
        Me.rb10.Location = New System.Drawing.Point(250, 82)
        Me.rb10.Name = "rb10"
        Me.rb10.Size = New System.Drawing.Size(42, 22)
        Me.rb10.TabIndex = 9
        Me.rb10.TabStop = True
        Me.rb10.Text = "10"
        Me.rb10.UseVisualStyleBackColor = True
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox12.Location = New System.Drawing.Point(290, 175)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox12.TabIndex = 17
        Me.PictureBox12.TabStop = False
        '
        'rb9
        '
        Me.rb9.AutoSize = True
        Me.rb9.Location = New System.Drawing.Point(250, 28)
        Me.rb9.Name = "rb9"
        Me.rb9.Size = New System.Drawing.Size(34, 22)
        Me.rb9.TabIndex = 8
        Me.rb9.TabStop = True
        Me.rb9.Text = "9"
        Me.rb9.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(183, 175)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 15
        Me.PictureBox5.TabStop = False
        '
        'rb8
        '
        Me.rb8.AutoSize = True
        Me.rb8.Location = New System.Drawing.Point(143, 190)
        Me.rb8.Name = "rb8"
        Me.rb8.Size = New System.Drawing.Size(34, 22)
        Me.rb8.TabIndex = 7
        Me.rb8.TabStop = True
        Me.rb8.Text = "8"
        Me.rb8.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Location = New System.Drawing.Point(183, 121)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 13
        Me.PictureBox6.TabStop = False
        '
        'rb7
        '
        Me.rb7.AutoSize = True
        Me.rb7.Location = New System.Drawing.Point(143, 136)
        Me.rb7.Name = "rb7"
        Me.rb7.Size = New System.Drawing.Size(34, 22)
        Me.rb7.TabIndex = 6
        Me.rb7.TabStop = True
        Me.rb7.Text = "7"
        Me.rb7.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Location = New System.Drawing.Point(183, 67)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox7.TabIndex = 11
        Me.PictureBox7.TabStop = False
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(143, 82)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(34, 22)
        Me.rb6.TabIndex = 5
        Me.rb6.TabStop = True
        Me.rb6.Text = "6"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox8.Location = New System.Drawing.Point(183, 13)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox8.TabIndex = 9
        Me.PictureBox8.TabStop = False
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(143, 28)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(34, 22)
        Me.rb5.TabIndex = 4
        Me.rb5.TabStop = True
        Me.rb5.Text = "5"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(69, 175)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(29, 190)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(34, 22)
        Me.rb4.TabIndex = 3
        Me.rb4.TabStop = True
        Me.rb4.Text = "4"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(69, 121)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(29, 136)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(34, 22)
        Me.rb3.TabIndex = 2
        Me.rb3.TabStop = True
        Me.rb3.Text = "3"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(69, 67)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(29, 82)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(34, 22)
        Me.rb2.TabIndex = 1
        Me.rb2.TabStop = True
        Me.rb2.Text = "2"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(69, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(29, 28)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(34, 22)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "1"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'lstGroups
        '
        Me.lstGroups.FormattingEnabled = True
        Me.lstGroups.ItemHeight = 18
        Me.lstGroups.Location = New System.Drawing.Point(11, 53)
        Me.lstGroups.Name = "lstGroups"
        Me.lstGroups.Size = New System.Drawing.Size(157, 184)
        Me.lstGroups.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.lstGroups, "All Groups that devices can be assigned to")
        '
        'tpAlertSettings
        '
        Me.tpAlertSettings.Controls.Add(Me.btnPlay)
        Me.tpAlertSettings.Controls.Add(Me.btnSaveAlertSettings)
        Me.tpAlertSettings.Controls.Add(Me.txtSMTPAddress)
        Me.tpAlertSettings.Controls.Add(Me.txtEmailAddress)
        Me.tpAlertSettings.Controls.Add(Me.cboSoundAlert)
        Me.tpAlertSettings.Controls.Add(Me.Label8)
        Me.tpAlertSettings.Controls.Add(Me.btnTestEmail)
        Me.tpAlertSettings.Controls.Add(Me.Label7)
        Me.tpAlertSettings.Controls.Add(Me.Label6)
        Me.tpAlertSettings.Controls.Add(Me.chkEmailAlert)
        Me.tpAlertSettings.Controls.Add(Me.chkSoundAlert)
        Me.tpAlertSettings.Controls.Add(Me.btnAlertSettingsOK)
        Me.tpAlertSettings.Controls.Add(Me.Button6)
        Me.tpAlertSettings.ImageIndex = 0
        Me.tpAlertSettings.Location = New System.Drawing.Point(4, 30)
        Me.tpAlertSettings.Name = "tpAlertSettings"
        Me.tpAlertSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAlertSettings.Size = New System.Drawing.Size(648, 314)
        Me.tpAlertSettings.TabIndex = 2
        Me.tpAlertSettings.Text = "Alert Settings"
        Me.tpAlertSettings.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.BackgroundImage = CType(resources.GetObject("btnPlay.BackgroundImage"), System.Drawing.Image)
        Me.btnPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPlay.Enabled = False
        Me.btnPlay.Location = New System.Drawing.Point(329, 201)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(32, 32)
        Me.btnPlay.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.btnPlay, "Sample Sound")
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'btnSaveAlertSettings
        '
        Me.btnSaveAlertSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaveAlertSettings.Enabled = False
        Me.btnSaveAlertSettings.Location = New System.Drawing.Point(171, 248)
        Me.btnSaveAlertSettings.Name = "btnSaveAlertSettings"
        Me.btnSaveAlertSettings.Size = New System.Drawing.Size(152, 32)
        Me.btnSaveAlertSettings.TabIndex = 25
        Me.btnSaveAlertSettings.Text = "Save Alert Settings"
        Me.ToolTip1.SetToolTip(Me.btnSaveAlertSettings, "Save Alert Settings")
        Me.btnSaveAlertSettings.UseVisualStyleBackColor = True
        '
        'txtSMTPAddress
        '
        Me.txtSMTPAddress.Enabled = False
        Me.txtSMTPAddress.Location = New System.Drawing.Point(152, 109)
        Me.txtSMTPAddress.Name = "txtSMTPAddress"
        Me.txtSMTPAddress.Size = New System.Drawing.Size(257, 24)
        Me.txtSMTPAddress.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.txtSMTPAddress, "Enter the SMTP server to use. e.g. mail.example")
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Enabled = False
        Me.txtEmailAddress.Location = New System.Drawing.Point(152, 66)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(257, 24)
        Me.txtEmailAddress.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txtEmailAddress, "Enter the email address to send alerts to")
        '
        'cboSoundAlert
        '
        Me.cboSoundAlert.Enabled = False
        Me.cboSoundAlert.FormattingEnabled = True
        Me.cboSoundAlert.Items.AddRange(New Object() {"Afterburn", "Click", "Goofed", "Klick", "Sonar", "Whoosh"})
        Me.cboSoundAlert.Location = New System.Drawing.Point(160, 205)
        Me.cboSoundAlert.Name = "cboSoundAlert"
        Me.cboSoundAlert.Size = New System.Drawing.Size(163, 26)
        Me.cboSoundAlert.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(90, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 18)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Sound:"
        '
        'btnTestEmail
        '
        Me.btnTestEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTestEmail.Enabled = False
        Me.btnTestEmail.Location = New System.Drawing.Point(415, 62)
        Me.btnTestEmail.Name = "btnTestEmail"
        Me.btnTestEmail.Size = New System.Drawing.Size(134, 32)
        Me.btnTestEmail.TabIndex = 20
        Me.btnTestEmail.Text = "Send a test email"
        Me.ToolTip1.SetToolTip(Me.btnTestEmail, "Send a test email")
        Me.btnTestEmail.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(38, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 18)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "SMTP server:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(38, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 18)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Email Address:"
        '
        'chkEmailAlert
        '
        Me.chkEmailAlert.AutoSize = True
        Me.chkEmailAlert.Enabled = False
        Me.chkEmailAlert.Location = New System.Drawing.Point(152, 38)
        Me.chkEmailAlert.Name = "chkEmailAlert"
        Me.chkEmailAlert.Size = New System.Drawing.Size(96, 22)
        Me.chkEmailAlert.TabIndex = 17
        Me.chkEmailAlert.Text = "Email alert"
        Me.chkEmailAlert.UseVisualStyleBackColor = True
        '
        'chkSoundAlert
        '
        Me.chkSoundAlert.AutoSize = True
        Me.chkSoundAlert.Enabled = False
        Me.chkSoundAlert.Location = New System.Drawing.Point(160, 177)
        Me.chkSoundAlert.Name = "chkSoundAlert"
        Me.chkSoundAlert.Size = New System.Drawing.Size(102, 22)
        Me.chkSoundAlert.TabIndex = 16
        Me.chkSoundAlert.Text = "Sound alert"
        Me.chkSoundAlert.UseVisualStyleBackColor = True
        '
        'btnAlertSettingsOK
        '
        Me.btnAlertSettingsOK.BackgroundImage = CType(resources.GetObject("btnAlertSettingsOK.BackgroundImage"), System.Drawing.Image)
        Me.btnAlertSettingsOK.Enabled = False
        Me.btnAlertSettingsOK.Location = New System.Drawing.Point(578, 242)
        Me.btnAlertSettingsOK.Name = "btnAlertSettingsOK"
        Me.btnAlertSettingsOK.Size = New System.Drawing.Size(64, 64)
        Me.btnAlertSettingsOK.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.btnAlertSettingsOK, "Exit")
        Me.btnAlertSettingsOK.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.Location = New System.Drawing.Point(668, 271)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(64, 64)
        Me.Button6.TabIndex = 14
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnSetScanInterval)
        Me.TabPage2.Controls.Add(Me.btnSetTimeOut)
        Me.TabPage2.Controls.Add(Me.btnMonitoringSettingsOK)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.cboScanInterval)
        Me.TabPage2.Controls.Add(Me.cboDeviceTimeOut)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.ImageIndex = 0
        Me.TabPage2.Location = New System.Drawing.Point(4, 30)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(648, 314)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Monitoring settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnSetScanInterval
        '
        Me.btnSetScanInterval.Location = New System.Drawing.Point(353, 129)
        Me.btnSetScanInterval.Name = "btnSetScanInterval"
        Me.btnSetScanInterval.Size = New System.Drawing.Size(97, 26)
        Me.btnSetScanInterval.TabIndex = 17
        Me.btnSetScanInterval.Text = "Set Interval"
        Me.btnSetScanInterval.UseVisualStyleBackColor = True
        '
        'btnSetTimeOut
        '
        Me.btnSetTimeOut.Location = New System.Drawing.Point(353, 88)
        Me.btnSetTimeOut.Name = "btnSetTimeOut"
        Me.btnSetTimeOut.Size = New System.Drawing.Size(97, 26)
        Me.btnSetTimeOut.TabIndex = 16
        Me.btnSetTimeOut.Text = "Set Timeout"
        Me.btnSetTimeOut.UseVisualStyleBackColor = True
        '
        'btnMonitoringSettingsOK
        '
        Me.btnMonitoringSettingsOK.BackgroundImage = CType(resources.GetObject("btnMonitoringSettingsOK.BackgroundImage"), System.Drawing.Image)
        Me.btnMonitoringSettingsOK.Location = New System.Drawing.Point(578, 242)
        Me.btnMonitoringSettingsOK.Name = "btnMonitoringSettingsOK"
        Me.btnMonitoringSettingsOK.Size = New System.Drawing.Size(64, 64)
        Me.btnMonitoringSettingsOK.TabIndex = 15
        Me.btnMonitoringSettingsOK.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(666, 266)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 64)
        Me.Button4.TabIndex = 14
        Me.Button4.UseVisualStyleBackColor = True
        '
        'cboScanInterval
        '
        Me.cboScanInterval.FormattingEnabled = True
        Me.cboScanInterval.Items.AddRange(New Object() {"10", "30", "60", "120", "300", "600"})
        Me.cboScanInterval.Location = New System.Drawing.Point(226, 129)
        Me.cboScanInterval.Name = "cboScanInterval"
        Me.cboScanInterval.Size = New System.Drawing.Size(121, 26)
        Me.cboScanInterval.TabIndex = 3
        '
        'cboDeviceTimeOut
        '
        Me.cboDeviceTimeOut.FormattingEnabled = True
        Me.cboDeviceTimeOut.Items.AddRange(New Object() {"50", "100", "500", "1000", "2000"})
        Me.cboDeviceTimeOut.Location = New System.Drawing.Point(226, 88)
        Me.cboDeviceTimeOut.Name = "cboDeviceTimeOut"
        Me.cboDeviceTimeOut.Size = New System.Drawing.Size(121, 26)
        Me.cboDeviceTimeOut.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(53, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(167, 18)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Scan Interval (seconds):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(70, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Device Timeout (ms):"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnLookandFeelClose)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.chkBold)
        Me.TabPage1.Controls.Add(Me.cboFontSize)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.btnSetSize)
        Me.TabPage1.Controls.Add(Me.cboIconSize)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.btnSetIconSize)
        Me.TabPage1.Controls.Add(Me.cboViewStyle)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.btnSetStyle)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 30)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(648, 314)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Look & Feel"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnLookandFeelClose
        '
        Me.btnLookandFeelClose.BackgroundImage = CType(resources.GetObject("btnLookandFeelClose.BackgroundImage"), System.Drawing.Image)
        Me.btnLookandFeelClose.Location = New System.Drawing.Point(578, 242)
        Me.btnLookandFeelClose.Name = "btnLookandFeelClose"
        Me.btnLookandFeelClose.Size = New System.Drawing.Size(64, 64)
        Me.btnLookandFeelClose.TabIndex = 13
        Me.btnLookandFeelClose.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(666, 268)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 64)
        Me.Button1.TabIndex = 12
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkBold
        '
        Me.chkBold.AutoSize = True
        Me.chkBold.Location = New System.Drawing.Point(188, 175)
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(57, 22)
        Me.chkBold.TabIndex = 11
        Me.chkBold.Text = "Bold"
        Me.chkBold.UseVisualStyleBackColor = True
        '
        'cboFontSize
        '
        Me.cboFontSize.FormattingEnabled = True
        Me.cboFontSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20"})
        Me.cboFontSize.Location = New System.Drawing.Point(186, 143)
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Size = New System.Drawing.Size(105, 26)
        Me.cboFontSize.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(107, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 18)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Font Size:"
        '
        'btnSetSize
        '
        Me.btnSetSize.Location = New System.Drawing.Point(297, 143)
        Me.btnSetSize.Name = "btnSetSize"
        Me.btnSetSize.Size = New System.Drawing.Size(97, 26)
        Me.btnSetSize.TabIndex = 6
        Me.btnSetSize.Text = "SetSize"
        Me.btnSetSize.UseVisualStyleBackColor = True
        '
        'cboIconSize
        '
        Me.cboIconSize.FormattingEnabled = True
        Me.cboIconSize.Items.AddRange(New Object() {"16", "32", "48", "64", "128"})
        Me.cboIconSize.Location = New System.Drawing.Point(184, 105)
        Me.cboIconSize.Name = "cboIconSize"
        Me.cboIconSize.Size = New System.Drawing.Size(105, 26)
        Me.cboIconSize.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(103, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Icon Size:"
        '
        'btnSetIconSize
        '
        Me.btnSetIconSize.Location = New System.Drawing.Point(295, 105)
        Me.btnSetIconSize.Name = "btnSetIconSize"
        Me.btnSetIconSize.Size = New System.Drawing.Size(97, 26)
        Me.btnSetIconSize.TabIndex = 3
        Me.btnSetIconSize.Text = "Set Size"
        Me.btnSetIconSize.UseVisualStyleBackColor = True
        '
        'cboViewStyle
        '
        Me.cboViewStyle.FormattingEnabled = True
        Me.cboViewStyle.Items.AddRange(New Object() {"Large Icon", "Small Icon", "List", "Tile"})
        Me.cboViewStyle.Location = New System.Drawing.Point(182, 73)
        Me.cboViewStyle.Name = "cboViewStyle"
        Me.cboViewStyle.Size = New System.Drawing.Size(235, 26)
        Me.cboViewStyle.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(61, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Main View Style:"
        '
        'btnSetStyle
        '
        Me.btnSetStyle.Location = New System.Drawing.Point(428, 73)
        Me.btnSetStyle.Name = "btnSetStyle"
        Me.btnSetStyle.Size = New System.Drawing.Size(97, 26)
        Me.btnSetStyle.TabIndex = 0
        Me.btnSetStyle.Text = "Set Style"
        Me.btnSetStyle.UseVisualStyleBackColor = True
        '
        'tcSystemConfig
        '
        Me.tcSystemConfig.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcSystemConfig.Controls.Add(Me.TabPage1)
        Me.tcSystemConfig.Controls.Add(Me.TabPage2)
        Me.tcSystemConfig.Controls.Add(Me.tpAlertSettings)
        Me.tcSystemConfig.Controls.Add(Me.TabPage4)
        Me.tcSystemConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcSystemConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcSystemConfig.ImageList = Me.ilTabMenu
        Me.tcSystemConfig.Location = New System.Drawing.Point(0, 0)
        Me.tcSystemConfig.Name = "tcSystemConfig"
        Me.tcSystemConfig.SelectedIndex = 0
        Me.tcSystemConfig.Size = New System.Drawing.Size(656, 348)
        Me.tcSystemConfig.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.tcSystemConfig, "Configure device groups")
        '
        'ilTabMenu
        '
        Me.ilTabMenu.ImageStream = CType(resources.GetObject("ilTabMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTabMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTabMenu.Images.SetKeyName(0, "globe2.png")
        '
        'frmConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 348)
        Me.Controls.Add(Me.tcSystemConfig)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Configuration"
        Me.TopMost = True
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAlertSettings.ResumeLayout(False)
        Me.tpAlertSettings.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.tcSystemConfig.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents tpAlertSettings As System.Windows.Forms.TabPage
    Friend WithEvents txtSMTPAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents cboSoundAlert As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnTestEmail As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkEmailAlert As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundAlert As System.Windows.Forms.CheckBox
    Friend WithEvents btnAlertSettingsOK As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnMonitoringSettingsOK As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cboScanInterval As System.Windows.Forms.ComboBox
    Friend WithEvents cboDeviceTimeOut As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnLookandFeelClose As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chkBold As System.Windows.Forms.CheckBox
    Friend WithEvents cboFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSetSize As System.Windows.Forms.Button
    Friend WithEvents cboIconSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSetIconSize As System.Windows.Forms.Button
    Friend WithEvents cboViewStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSetStyle As System.Windows.Forms.Button
    Friend WithEvents tcSystemConfig As System.Windows.Forms.TabControl
    Friend WithEvents ilTabMenu As System.Windows.Forms.ImageList
    Friend WithEvents lstGroups As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents rb8 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents rb7 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents rb16 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents rb15 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents rb14 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents rb13 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents rb12 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents rb11 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents rb10 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents rb9 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnAddGroup As System.Windows.Forms.Button
    Friend WithEvents txtAddGroup As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApplyGroupChange As System.Windows.Forms.Button
    Friend WithEvents btnTrash As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnSetScanInterval As System.Windows.Forms.Button
    Friend WithEvents btnSetTimeOut As System.Windows.Forms.Button
    Friend WithEvents btnSaveAlertSettings As System.Windows.Forms.Button
    Friend WithEvents btnPlay As System.Windows.Forms.Button
End Class
