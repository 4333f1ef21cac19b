''' <summary>
''' Drives the settings window and the About box the way a user would, and checks each effect in the
''' stored Settings or ComCat rows, in the main window and in program-wide values such as
''' PingTimeOut. Each test starts from NewDatabase, optionally seeded with SQL, and opens frmConfig
''' from the main toolbar on the tab it needs through OpenConfig. It then presses buttons with
''' PerformClick inside Messages and compares the messages shown and the bar-joined rows from Rows
''' with what it expects. Forms.frmMain is the main window they share, so changes made in the
''' settings window are checked there.
''' </summary>
Public Class ConfigTests
    Inherits WindowTest

    ''' <summary>
    ''' Two groups given as display name, underscored name, spaceless name and image index, the
    ''' order the ComCat columns are read back in below. There is also one device, web1, so the
    ''' Servers group is not empty.
    ''' </summary>
    Private Const GroupsAndADevice As String =
        "INSERT INTO ComCat VALUES ('Servers', 'Servers', 'Servers', 13), ('Access Points', 'Access_Points', 'AccessPoints', 14);" &
        "INSERT INTO Componets (ComName, ComIP, ComCat) VALUES ('web1', '127.0.0.1', 'Servers');"

    ''' <summary>
    ''' Opens the settings window from the toolbar and switches to the tab the selector picks, since
    ''' each test works with the controls on one tab.
    ''' </summary>
    Private Function OpenConfig(ByVal tab As Func(Of frmConfig, TabPage)) As frmConfig
        Dim config = OpenFromToolbar(Function(m) m.tsbConfig, Function() Forms.frmConfig)
        config.tcSystemConfig.SelectedTab = tab(config)
        Return config
    End Function

    ''' <summary>
    ''' The designer keeps the Alert Settings tab's controls disabled; the test turns them on to
    ''' press them.
    ''' </summary>
    Private Function OpenAlertSettings() As frmConfig
        Dim config = OpenConfig(Function(c) c.tpAlertSettings)
        ' Only the tab's direct children are switched on; a control inside a container keeps its
        ' own Enabled value.
        For Each control As Control In config.tpAlertSettings.Controls
            control.Enabled = True
        Next
        Return config
    End Function

    <Fact>
    Public Sub LookAndFeelChangesTheMainListAtOnceAndTheNextStartShowsIt()
        NewDatabase()
        Dim config = OpenConfig(Function(c) c.TabPage1)
        Dim main = Forms.frmMain

        Assert.Empty(Messages(
            Sub()
                config.cboViewStyle.SelectedItem = "List"
                config.btnSetStyle.PerformClick()
                config.cboIconSize.SelectedItem = "128"
                config.btnSetIconSize.PerformClick()
                config.cboFontSize.SelectedItem = "14"
                config.btnSetSize.PerformClick()
                ' Bold has no button: the test counts on unticking the box to take effect by
                ' itself, as the assertion below shows.
                config.chkBold.Checked = False
            End Sub))

        Assert.Equal("List|128|14|False", String.Join("|", main.lvMain.View, main.lvMain.LargeImageList.ImageSize.Width, main.lvMain.Font.Size, main.lvMain.Font.Bold))
        Assert.Equal({"List|128|14|False"}, Rows("select MainViewStyle, IconSize, FontSize, Bold from Settings"))
        ' Disposing the main window makes Forms.frmMain build a fresh one, whose load must read
        ' the stored style back from Settings.
        main.Dispose()
        config.Dispose()
        Dim again = Forms.frmMain
        again.Show()
        Assert.Equal("List|128|14|False", String.Join("|", again.lvMain.View, again.lvMain.LargeImageList.ImageSize.Width, again.lvMain.Font.Size, again.lvMain.Font.Bold))
    End Sub

    <Fact>
    Public Sub SetSizeWithNoSizeChosenAsksForOneAndChangesNothing()
        NewDatabase()
        Dim config = OpenConfig(Function(c) c.TabPage1)
        config.cboFontSize.SelectedIndex = -1

        Assert.Equal({"Please select a font size"}, Messages(AddressOf config.btnSetSize.PerformClick))

        ' 9.75! is a Single, the type of Font.Size, and 9.75 is the size a fresh database stores,
        ' so nothing changed.
        Assert.Equal(9.75!, Forms.frmMain.lvMain.Font.Size)
        Assert.Equal({"9.75"}, Rows("select FontSize from Settings"))
    End Sub

    <Fact>
    Public Sub SetTimeoutAndSetIntervalStoreTheirValuesAndApplyThem()
        NewDatabase()
        Dim config = OpenConfig(Function(c) c.TabPage2)
        config.cboDeviceTimeOut.SelectedItem = "500"
        ' The timeout is in milliseconds and the interval in seconds: 60 is stored as 60, but the
        ' timer gets 60 × 1000 = 60000 ms.
        config.cboScanInterval.SelectedItem = "60"

        Assert.Empty(Messages(Sub()
                                  config.btnSetTimeOut.PerformClick()
                                  config.btnSetScanInterval.PerformClick()
                              End Sub))

        Assert.Equal(500S, PingTimeOut)
        Assert.Equal(60000, Forms.frmMain.tmrMain.Interval)
        Assert.Equal({"500|60"}, Rows("select DeviceTimeout, ScanInterval from Settings"))
    End Sub

    <Fact>
    Public Sub SaveAlertSettingsStoresThemAndTheWindowShowsThemWhenOpenedAgain()
        NewDatabase()
        Dim config = OpenAlertSettings()
        config.chkEmailAlert.Checked = True
        config.chkSoundAlert.Checked = True
        config.txtEmailAddress.Text = "ops@example.com"
        config.txtSMTPAddress.Text = "mail.example"
        config.cboSoundAlert.SelectedItem = "Sonar"

        Assert.Equal({"Settings have been saved"}, Messages(AddressOf config.btnSaveAlertSettings.PerformClick))

        ' SoundAlert comes before EmailAlert in both the row and the program values, so the first
        ' True here is the sound choice.
        Assert.Equal({"True|True|ops@example.com|mail.example|Sonar"}, Rows("select SoundAlert, EmailAlert, EmailAddress, SMTPServer, Sound from Settings"))
        Assert.Equal("True|True|ops@example.com|mail.example|Sonar", String.Join("|", SoundsEnabled, EmailsEnabled, EmailAddress, SMTPServer, SoundName))
        config.Dispose()
        Dim again = OpenConfig(Function(c) c.tpAlertSettings)
        Assert.Equal("True|True|ops@example.com|mail.example|Sonar",
                     String.Join("|", again.chkSoundAlert.Checked, again.chkEmailAlert.Checked, again.txtEmailAddress.Text, again.txtSMTPAddress.Text, again.cboSoundAlert.Text))
    End Sub

    <Fact>
    Public Sub PlayLoadsTheChosenSoundAndReportsAMissingFile()
        NewDatabase()
        Dim config = OpenAlertSettings()
        ' Play looks beside the running executable, which here is the test runner: the program's
        ' sound is put there for the test.
        Dim sounds As String = Path.Combine(Application.StartupPath, "Sounds")
        ' Remembers whether the Sounds folder was already there, so the Finally deletes only a
        ' folder this test made.
        Dim made As Boolean = Not Directory.Exists(sounds)
        Directory.CreateDirectory(sounds)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sounds", "Sonar.wav"), Path.Combine(sounds, "Sonar.wav"), True)
        Try
            config.cboSoundAlert.SelectedItem = "Sonar"
            Assert.Empty(Messages(AddressOf config.btnPlay.PerformClick))

            ' DropDown lets Text hold a name that is not in the list, so Play looks for a file
            ' that does not exist.
            config.cboSoundAlert.DropDownStyle = ComboBoxStyle.DropDown
            config.cboSoundAlert.Text = "Missing"
            ' The expected path joins StartupPath to \Sounds\Missing.wav with backslashes as
            ' written, whatever separator the platform uses.
            Assert.Equal({"I could not find the sound file that should be here " & Application.StartupPath & "\Sounds\Missing.wav"},
                         Messages(AddressOf config.btnPlay.PerformClick))
        Finally
            If made Then Directory.Delete(sounds, True)
        End Try
    End Sub

    <Fact>
    Public Sub SendATestEmailDeliversThroughTheLocalServerAndReportsAFailureWithoutOne()
        NewDatabase()
        Dim config = OpenAlertSettings()
        config.txtEmailAddress.Text = "ops@example.com"
        config.txtSMTPAddress.Text = "127.0.0.1"
        Dim received As New Text.StringBuilder()
        Using server As New Process()
            ' Runs Python's aiosmtpd on port 587 without changing user (-n). -u turns off output
            ' buffering, so each line it prints reaches OutputDataReceived straight away.
            server.StartInfo = New ProcessStartInfo("/usr/bin/python3", "-u -m aiosmtpd -n -l 127.0.0.1:587") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            ' Output lines arrive on another thread while the test reads received, so both sides
            ' lock it.
            AddHandler server.OutputDataReceived, Sub(s, e)
                                                      SyncLock received
                                                          received.AppendLine(e.Data)
                                                      End SyncLock
                                                  End Sub
            server.Start()
            server.BeginOutputReadLine()
            Assert.True(WaitFor(AddressOf Listening))
            Try
                ' Only the host is given in txtSMTPAddress, so the server being reached on 587
                ' shows the program picks that port itself.
                Assert.Equal({"Mail Sent OK"}, Messages(AddressOf config.btnTestEmail.PerformClick))
                Assert.True(WaitFor(Function() received.ToString().Contains("Subject: Test Mail from Runtime Network Monitor")))
                Assert.Contains("To: ops@example.com", received.ToString())
            Finally
                ' Killing the server and waiting for it to exit frees port 587, so the last send
                ' finds nothing listening and must report the failure.
                server.Kill()
                server.WaitForExit()
            End Try
        End Using

        Assert.Equal({"Mail Send Fail: Please check your settings"}, Messages(AddressOf config.btnTestEmail.PerformClick))
    End Sub

    ''' <summary>
    ''' True once a connection is accepted; a refused connection raises SocketException and gives
    ''' False. Using closes the probe at once.
    ''' </summary>
    Private Function Listening() As Boolean
        Try
            Using client As New Net.Sockets.TcpClient("127.0.0.1", 587)
                Return True
            End Using
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub GroupsAreListedSortedAndAddGroupStoresTheNamesTheCodeComputes()
        NewDatabase(GroupsAndADevice)
        Dim config = OpenConfig(Function(c) c.TabPage4)
        Assert.Equal({"Access Points", "Servers"}, config.lstGroups.Items.Cast(Of String)())
        config.txtAddGroup.Text = "Core Switches"
        config.rb1.Checked = True

        Assert.Equal({"New Group has been added"}, Messages(AddressOf config.btnAddGroup.PerformClick))

        ' From "Core Switches" the code derives Core_Switches by replacing the space, CoreSwitches
        ' by dropping it, and ImageIndex 3 from rb1. Across these tests rbN stands for index N +
        ' 2, so rb2 is 4 and rb11 is 13.
        Assert.Equal({"Core Switches|Core_Switches|CoreSwitches|3"}, Rows("select DisplayName, Cat, RefName, ImageIndex from ComCat WHERE DisplayName = 'Core Switches'"))
        Assert.Equal({"Access Points", "Core Switches", "Servers"}, config.lstGroups.Items.Cast(Of String)())
        ' The main list gains a group keyed by the spaceless name, with the display name as its
        ' header.
        Assert.Equal("Core Switches", Forms.frmMain.lvMain.Groups("CoreSwitches").Header)
    End Sub

    <Fact>
    Public Sub AddGroupRefusesAnEmptyNameAnExistingNameOrNoIcon()
        NewDatabase(GroupsAndADevice)
        Dim config = OpenConfig(Function(c) c.TabPage4)
        Dim shown As New List(Of String)

        config.rb1.Checked = True
        shown.AddRange(Messages(AddressOf config.btnAddGroup.PerformClick))
        config.txtAddGroup.Text = "Servers"
        shown.AddRange(Messages(AddressOf config.btnAddGroup.PerformClick))
        config.txtAddGroup.Text = "Core Switches"
        config.rb1.Checked = False
        shown.AddRange(Messages(AddressOf config.btnAddGroup.PerformClick))

        Assert.Equal({"Please enter a group name", "This group name already exsists, please change the name", "Please select an icon"}, shown)
        ' With no ORDER BY, rows come in insertion order, and the table still holds just the two
        ' seeded groups.
        Assert.Equal({"Servers", "Access Points"}, Rows("select DisplayName from ComCat"))
    End Sub

    <Fact>
    Public Sub ChoosingAGroupChecksItsIconAndApplyGroupChangeShowsItsDevicesWithTheNewOne()
        NewDatabase(GroupsAndADevice)
        Dim config = OpenConfig(Function(c) c.TabPage4)

        config.lstGroups.SelectedItem = "Servers"
        Assert.True(config.rb11.Checked)
        config.rb2.Checked = True
        Assert.Equal({"Group has been updated"}, Messages(AddressOf config.btnApplyGroupChange.PerformClick))

        Assert.Equal({"Servers|4", "Access Points|14"}, Rows("select DisplayName, ImageIndex from ComCat"))
        Assert.Equal(4, Forms.frmMain.lvMain.FindItemWithText("web1").ImageIndex)
    End Sub

    <Fact>
    Public Sub ApplyGroupChangeWithNoGroupOrNoIconAsksForOneAndLeavesScanningOn()
        NewDatabase(GroupsAndADevice)
        Dim config = OpenConfig(Function(c) c.TabPage4)
        Dim shown = Messages(AddressOf config.btnApplyGroupChange.PerformClick)
        Assert.True(EnableScanning)

        config.lstGroups.SelectedItem = "Servers"
        config.rb11.Checked = False
        shown.AddRange(Messages(AddressOf config.btnApplyGroupChange.PerformClick))

        Assert.True(EnableScanning)
        ' Distinct drops any repeat of a message, so only which messages appeared, in first-seen
        ' order, is compared.
        Assert.Equal({"Please select a group", "Please select an icon"}, shown.Distinct())
        Assert.Equal({"Servers|13", "Access Points|14"}, Rows("select DisplayName, ImageIndex from ComCat"))
    End Sub

    <Fact>
    Public Sub DeleteGroupRefusesWhileADeviceIsInItAndRemovesItOnceNoneIs()
        NewDatabase(GroupsAndADevice)
        Dim config = OpenConfig(Function(c) c.TabPage4)
        config.lstGroups.SelectedItem = "Servers"

        ' web1 still belongs to Servers, so the delete is refused and both groups remain.
        Assert.Equal({"You must remove all devices from a group before removing the group"}, Messages(AddressOf config.btnTrash.PerformClick))
        Assert.Equal({"Servers", "Access Points"}, Rows("select DisplayName from ComCat"))

        ' web1 is removed through the device editor opened from the main toolbar, then Servers is
        ' chosen again before the second delete.
        Forms.frmMain.tsbEditItem.PerformClick()
        Forms.frmEditAllItems.lstDevices.SelectedItem = "web1"
        Forms.frmEditAllItems.btnTrash.PerformClick()
        config.lstGroups.SelectedItem = "Servers"
        Assert.Empty(Messages(AddressOf config.btnTrash.PerformClick))

        Assert.Equal({"Access Points"}, Rows("select DisplayName from ComCat"))
        Assert.Equal({"Access Points"}, config.lstGroups.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsTitleAndVersion()
        NewDatabase()
        Dim about = OpenFromToolbar(Function(m) m.tsbAbout, Function() Forms.frmAbout)

        Assert.Equal("Runtime Network Monitor", about.lblTitle.Text)
        Assert.Equal("Version " & GetType(frmAbout).Assembly.GetName().Version.ToString(), about.lblVersion.Text)
        about.btnOK.PerformClick()
        Assert.False(about.Visible)
    End Sub
End Class
