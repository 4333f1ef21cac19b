''' <summary>
''' Checks what the main window does when shown: it applies every stored setting, lists each device
''' under its group, and runs the timed scan that marks devices up or down. Each test seeds a fresh
''' database, shows Forms.frmMain inside Messages, and inspects lvMain, tmrMain and the program-wide
''' settings. An item's image index is its group's icon when the device is up and 0 when it is down.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    Private Const TwoGroupsThreeDevices As String =
        "INSERT INTO ComCat VALUES ('Core Switches', 'Core_Switches', 'CoreSwitches', 3), ('Servers', 'Servers', 'Servers', 13);" &
        "INSERT INTO Componets (ComName, ComIP, ComCat) VALUES ('switch1', '127.0.0.1', 'Core Switches'), ('db1', '127.0.0.1', 'Servers'), ('web1', '127.0.0.1', 'Servers');"

    <Fact>
    Public Sub LoadAppliesEverySettingAndListsEachDeviceUnderItsGroup()
        ' Each stored value maps to one check below: IconSize 32 selects il32Icons for both image
        ' lists, Bold 0 is False, and ScanInterval 2.5 seconds becomes 2.5 × 1000 = 2500 ms on the
        ' timer.
        NewDatabase(TwoGroupsThreeDevices &
            "UPDATE Settings SET MainViewStyle = 'Small Icon', IconSize = 32, FontSize = 12, Bold = 0, DeviceTimeout = 500, ScanInterval = 2.5," &
            " SoundAlert = 1, EmailAlert = 1, EmailAddress = 'ops@example.com', SMTPServer = 'mail.example', Sound = 'Sonar';")
        Dim main = Forms.frmMain

        Assert.Empty(Messages(AddressOf main.Show))

        Assert.Equal(View.SmallIcon, main.lvMain.View)
        Assert.Same(main.il32Icons, main.lvMain.LargeImageList)
        Assert.Same(main.il32Icons, main.lvMain.SmallImageList)
        Assert.Equal(12.0!, main.lvMain.Font.Size)
        Assert.False(main.lvMain.Font.Bold)
        Assert.Equal(500S, PingTimeOut)
        Assert.Equal(2500, main.tmrMain.Interval)
        Assert.True(main.tmrMain.Enabled)
        Assert.True(SoundsEnabled)
        Assert.True(EmailsEnabled)
        Assert.Equal("ops@example.com", EmailAddress)
        Assert.Equal("mail.example", SMTPServer)
        Assert.Equal("Sonar", SoundName)
        ' A group's Name is the spaceless RefName and its Header the display name. The items are
        ' sorted before comparing, so their order does not matter.
        Dim shown = main.lvMain.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.Group.Name & "|" & i.Group.Header & "|" & i.ImageIndex)
        Assert.Equal({"db1|Servers|Servers|13", "switch1|CoreSwitches|Core Switches|3", "web1|Servers|Servers|13"}, shown.OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub AScanSetsAReachableDeviceUpAndAnUnknownHostDown()
        NewDatabase("INSERT INTO ComCat VALUES ('Servers', 'Servers', 'Servers', 13);" &
            "INSERT INTO Componets (ComName, ComIP, ComCat) VALUES ('local', '127.0.0.1', 'Servers'), ('ghost', 'nohost.invalid', 'Servers');" &
            "UPDATE Settings SET ScanInterval = 0.2;")
        Dim main = Forms.frmMain
        main.Show()
        Dim local = main.lvMain.FindItemWithText("local")
        Dim ghost = main.lvMain.FindItemWithText("ghost")
        Assert.Equal(13, ghost.ImageIndex)
        ' Setting local to index 1 first lets the test see the scan put its group icon 13 back.
        local.ImageIndex = 1

        Assert.Empty(Messages(Sub() WaitFor(Function() local.ImageIndex = 13 AndAlso ghost.ImageIndex = 0, 60)))

        Assert.Equal(13, local.ImageIndex)
        Assert.Equal(0, ghost.ImageIndex)
        ' Once the scan is done, the status line returns to Idle.
        Assert.Equal("Currently Scaning: Idle", main.tslStatus.Text)
    End Sub

    <Fact>
    Public Sub ADeviceWithNoCategoryIsListedAndTheDevicesAfterItStillLoad()
        ' apc has no ComCat value at all.
        NewDatabase(TwoGroupsThreeDevices & "INSERT INTO Componets (ComName, ComIP) VALUES ('apc', '127.0.0.1');")
        Dim main = Forms.frmMain

        Assert.Empty(Messages(AddressOf main.Show))

        Assert.Equal({"apc", "db1", "switch1", "web1"}, main.lvMain.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Sub

    <Fact>
    Public Sub AFontSizeThatIsNotANumberShowsTheErrorAndStillLoadsTheDevices()
        NewDatabase(TwoGroupsThreeDevices & "UPDATE Settings SET FontSize = 'big';")
        Dim main = Forms.frmMain

        Dim shown = Messages(AddressOf main.Show)

        ' The text 'big' in FontSize gives exactly one message, holding InvalidCastException, and
        ' the devices are still listed with their groups.
        Assert.Contains("InvalidCastException", Assert.Single(shown))
        Assert.Equal(3, main.lvMain.Items.Count)
        Assert.Equal("Core Switches", main.lvMain.FindItemWithText("switch1").Group.Header)
    End Sub
End Class
