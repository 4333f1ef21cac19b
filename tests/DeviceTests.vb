''' <summary>
''' Checks adding, editing and deleting devices through the add and edit windows opened from the
''' main toolbar. Each test compares the Componets rows read back through Rows, the item the main
''' list shows for a name, and the messages the buttons raise. TwoGroups gives Core Switches icon 3
''' and Servers icon 13, so an item's image index tells which group it was filed under.
''' </summary>
Public Class DeviceTests
    Inherits WindowTest

    Private Const TwoGroups As String = "INSERT INTO ComCat VALUES ('Core Switches', 'Core_Switches', 'CoreSwitches', 3), ('Servers', 'Servers', 'Servers', 13);"
    ''' <summary>
    ''' Inserted in this order, web1 and db1 take IDs 1 and 2, which the row checks below rely on.
    ''' </summary>
    Private Const TwoDevices As String = "INSERT INTO Componets (ComName, ComIP, ComCat) VALUES ('web1', '127.0.0.1', 'Servers'), ('db1', '127.0.0.1', 'Servers');"

    Private Function AddDevice(ByVal add As frmAddItem, ByVal name As String, ByVal address As String, ByVal category As String) As List(Of String)
        add.txtName.Text = name
        add.txtIP.Text = address
        add.cboCategory.SelectedItem = category
        Return Messages(AddressOf add.btnAdd.PerformClick)
    End Function

    ''' <summary>
    ''' The search is exact, on whole text from the first item and without subitems, so "web1" never
    ''' matches "web10". It gives "" when no item has the name, and otherwise the text, group header
    ''' and image index joined with bars.
    ''' </summary>
    Private Function Shown(ByVal name As String) As String
        Dim item = Forms.frmMain.lvMain.FindItemWithText(name, False, 0, False)
        Return If(item Is Nothing, "", item.Text & "|" & item.Group.Header & "|" & item.ImageIndex)
    End Function

    <Fact>
    Public Sub AddDeviceSavesEachNewDeviceAndShowsItUnderItsGroup()
        NewDatabase(TwoGroups)
        Dim add = OpenFromToolbar(Function(m) m.tsbAddItem, Function() Forms.frmAddItem)
        Assert.Equal({"Core Switches", "Servers"}, add.cboCategory.Items.Cast(Of String)())

        Assert.Empty(AddDevice(add, "web1", "127.0.0.1", "Servers"))
        Assert.Empty(AddDevice(add, "sw1", "localhost", "Core Switches"))

        ' IDs follow insertion order, and the category is stored as its display name.
        Assert.Equal({"1|web1|127.0.0.1|Servers", "2|sw1|localhost|Core Switches"}, Rows("select ID, ComName, ComIP, ComCat from Componets"))
        Assert.Equal("web1|Servers|13", Shown("web1"))
        Assert.Equal("sw1|Core Switches|3", Shown("sw1"))
        Assert.Equal("", add.txtName.Text & add.txtIP.Text & add.cboCategory.Text)
    End Sub

    <Fact>
    Public Sub AddDeviceWithAnEmptyFieldShowsAMessageAndSavesNothing()
        NewDatabase(TwoGroups)
        Dim add = OpenFromToolbar(Function(m) m.tsbAddItem, Function() Forms.frmAddItem)

        Dim shown As New List(Of String)
        shown.AddRange(AddDevice(add, "", "127.0.0.1", "Servers"))
        shown.AddRange(AddDevice(add, "web1", "", "Servers"))
        ' Nothing leaves no category selected, so cboCategory.Text is empty and the third check
        ' fires.
        shown.AddRange(AddDevice(add, "web1", "127.0.0.1", Nothing))

        Assert.Equal({"Please enter a device name", "Please enter an IP/DNS address", "Please select a category"}, shown)
        Assert.Empty(Rows("select ComName from Componets"))
        Assert.Equal(0, Forms.frmMain.lvMain.Items.Count)
    End Sub

    <Fact>
    Public Sub ChoosingADeviceFillsTheBoxesAndApplySavesAndMovesIt()
        NewDatabase(TwoGroups & TwoDevices)
        Dim edit = OpenFromToolbar(Function(m) m.tsbEditItem, Function() Forms.frmEditAllItems)

        edit.lstDevices.SelectedItem = "web1"
        Assert.Equal({"web1", "127.0.0.1", "Servers"}, {edit.txtName.Text, edit.txtIP.Text, edit.cboCategory.Text})
        edit.txtName.Text = "sw9"
        edit.txtIP.Text = "localhost"
        edit.cboCategory.SelectedItem = "Core Switches"

        Assert.Equal({"Device has been updated"}, Messages(AddressOf edit.btnApply.PerformClick))
        ' The edited row keeps ID 1, and in the main list the device moves from Servers to Core
        ' Switches, icon 3.
        Assert.Equal({"1|sw9|localhost|Core Switches", "2|db1|127.0.0.1|Servers"}, Rows("select ID, ComName, ComIP, ComCat from Componets"))
        Assert.Equal("", Shown("web1"))
        Assert.Equal("sw9|Core Switches|3", Shown("sw9"))
        ' The device list stays sorted after the rename.
        Assert.Equal({"db1", "sw9"}, edit.lstDevices.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub TrashDeletesTheChosenDeviceAndTakesItOffTheMainList()
        NewDatabase(TwoGroups & TwoDevices)
        Dim edit = OpenFromToolbar(Function(m) m.tsbEditItem, Function() Forms.frmEditAllItems)
        edit.lstDevices.SelectedItem = "web1"

        Assert.Empty(Messages(AddressOf edit.btnTrash.PerformClick))

        Assert.Equal({"2|db1"}, Rows("select ID, ComName from Componets"))
        Assert.Equal("", Shown("web1"))
        Assert.Equal("db1|Servers|13", Shown("db1"))
        Assert.Equal({"db1"}, edit.lstDevices.Items.Cast(Of String)())
        ' All the boxes and the ID label are cleared once the device is gone.
        Assert.Equal("", edit.txtName.Text & edit.txtIP.Text & edit.cboCategory.Text & edit.lblID.Text)
    End Sub

    <Fact>
    Public Sub ADeviceWhoseNameBeginsAnotherIsScannedAndTrashedByItsWholeName()
        ' web10 already exists. An interval of 0.2 seconds makes the timer scan every 200 ms, so
        ' the test need not wait long.
        NewDatabase(TwoGroups & "INSERT INTO Componets (ComName, ComIP, ComCat) VALUES ('web10', '127.0.0.1', 'Servers'); UPDATE Settings SET ScanInterval = 0.2;")
        Dim add = OpenFromToolbar(Function(m) m.tsbAddItem, Function() Forms.frmAddItem)
        ' The .invalid name never resolves, so the scan must mark web1 down with image index 0.
        Assert.Empty(AddDevice(add, "web1", "nohost.invalid", "Servers"))

        Assert.Empty(Messages(Sub() WaitFor(Function() Shown("web1") = "web1|Servers|0", 30)))
        ' web10, whose name begins with web1, must still be listed under Servers with icon 13
        ' after web1 is marked down.
        Assert.Equal("web10|Servers|13", Shown("web10"))

        Dim edit = OpenFromToolbar(Function(m) m.tsbEditItem, Function() Forms.frmEditAllItems)
        edit.lstDevices.SelectedItem = "web1"
        Assert.Empty(Messages(AddressOf edit.btnTrash.PerformClick))
        ' Trashing web1 must remove only that item, not web10.
        Assert.Equal({"web10"}, Forms.frmMain.lvMain.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Sub

    <Fact>
    Public Sub ApplyOrTrashWithNoDeviceChosenAsksForOneAndChangesNothing()
        NewDatabase(TwoGroups & TwoDevices)
        Dim edit = OpenFromToolbar(Function(m) m.tsbEditItem, Function() Forms.frmEditAllItems)

        Assert.Equal({"Please select a device"}, Messages(AddressOf edit.btnApply.PerformClick))
        Assert.Equal({"Please select a device"}, Messages(AddressOf edit.btnTrash.PerformClick))

        ' Both rows and both list items survive the refused presses.
        Assert.Equal({"1|web1", "2|db1"}, Rows("select ID, ComName from Componets"))
        Assert.Equal(2, Forms.frmMain.lvMain.Items.Count)
    End Sub
End Class
