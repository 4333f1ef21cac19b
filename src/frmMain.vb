''' <summary>
''' Main window. On load it applies the Settings table, builds the groups, lists every device and
''' then starts tmrMain; each tick pings every device and sets its icon to UP or DOWN.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Handles the FormClosing event of the frmMain control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="FormClosingEventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub frmMain_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'Turn off the scaning routine
        EnableScanning = False
        'Order the application to stop
        Try
            ' EnableScanning is cleared first, so a scan loop that is still running stops at its
            ' next check.
            System.Windows.Forms.Application.ExitThread()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Handles the Load event of the frmMain control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'SQL Comand String ( Select everything from tblSettings )
        Dim sqlselect As String = "select * from Settings"
        'Declare the Database Command object.
        Dim dbcmd As OleDb.OleDbCommand
        'Declare the Database Connection Object 
        Dim dbcon As OleDb.OleDbConnection
        'Declare a Data reader
        Dim dbread As OleDb.OleDbDataReader
        'Try to load all the settings from the Access Database and Block.
        Try
            'Create the connection with a Connection String.
            dbcon = New OleDb.OleDbConnection(ConnectionString)
            'Open the connection.
            dbcon.Open()
            'Create the command object with the SQL Command and connection object as parameters .
            dbcmd = New OleDb.OleDbCommand(sqlselect, dbcon)
            'Open the data reader from the data base command.
            dbread = dbcmd.ExecuteReader
            'Read all the rows and apply settings to the program.
            While dbread.Read
                'We need to split this out into several varibles for each settings category.
                'Display Settings 
                Dim mainmenuview, iconsize As String
                ' Each row of Settings is applied in turn, so with several rows the last one read
                ' wins. With no rows, the designer values stay: a 30000 ms interval, the 64 pixel
                ' icons and a bold 9.75 point font.
                Dim useboldtext As Boolean
                'Network Settings
                Dim pingtimeouttext, intervaltext As String

                'We need to Pull each setting from the DB and put it into the real program.
                'Change the way the Main View Looks
                mainmenuview = dbread.Item("MainViewStyle").ToString()
                ' A value that matches none of these names leaves the view unchanged.
                If mainmenuview = "List" Then
                    Me.lvMain.View = View.List
                    Me.lvMain.Refresh()
                ElseIf mainmenuview = "Tile" Then
                    Me.lvMain.View = View.Tile
                    Me.lvMain.Refresh()
                ElseIf mainmenuview = "Small Icon" Then
                    Me.lvMain.View = View.SmallIcon
                    Me.lvMain.Refresh()
                ElseIf mainmenuview = "Large Icon" Then
                    Me.lvMain.View = View.LargeIcon
                    Me.lvMain.Refresh()
                ElseIf mainmenuview = "Details" Then
                    Me.lvMain.View = View.Details
                    Me.lvMain.Refresh()
                End If
                'Apply Icon Size setting to the Large and small icons.
                iconsize = dbread.Item("IconSize").ToString()
                ' All five image lists hold 19 images in the same slot order, so an item's
                ' ImageIndex shows the same picture whichever size is chosen. Any other value
                ' keeps the 64 pixel list.
                If iconsize = "128" Then
                    Me.lvMain.LargeImageList = il128Icons
                    Me.lvMain.SmallImageList = il128Icons
                    Me.lvMain.Refresh()
                ElseIf iconsize = "64" Then
                    Me.lvMain.LargeImageList = il64Icons
                    Me.lvMain.SmallImageList = il64Icons
                    Me.lvMain.Refresh()
                ElseIf iconsize = "48" Then
                    Me.lvMain.LargeImageList = il48Icons
                    Me.lvMain.SmallImageList = il48Icons
                    Me.lvMain.Refresh()
                ElseIf iconsize = "32" Then
                    Me.lvMain.LargeImageList = il32Icons
                    Me.lvMain.SmallImageList = il32Icons
                    Me.lvMain.Refresh()
                ElseIf iconsize = "16" Then
                    Me.lvMain.LargeImageList = il16Icons
                    Me.lvMain.SmallImageList = il16Icons
                    Me.lvMain.Refresh()
                End If
                'Now we change the font Size
                Dim fontsizeSingle As Single
                ' The size is applied before the bold setting because each new Font copies the
                ' other attribute from the current one. A blank or non-numeric FontSize throws
                ' here, so nothing after this point is applied.
                fontsizeSingle = CSng(dbread.Item("FontSize").ToString())
                Me.lvMain.Font = New Font(Me.lvMain.Font.FontFamily, fontsizeSingle, Me.lvMain.Font.Style)
                Me.lvMain.Refresh()
                'Now the Bold Setting
                useboldtext = CBool(dbread.Item("Bold").ToString())
                ' The style is replaced outright with Bold or Regular, so any other style on the
                ' font is dropped.
                If useboldtext Then
                    Me.lvMain.Font = New Font(Me.lvMain.Font.FontFamily, Me.lvMain.Font.Size, FontStyle.Bold)
                    Me.lvMain.Refresh()
                    useboldtext = True
                Else
                    Me.lvMain.Font = New Font(Me.lvMain.Font.FontFamily, Me.lvMain.Font.Size, FontStyle.Regular)
                    Me.lvMain.Refresh()
                    useboldtext = False
                End If
                'Then we can merely pass the variables containing the setting to the Modmain Sub, Then it gets applied
                'to the program as another global variable. 
                pingtimeouttext = dbread.Item("DeviceTimeout").ToString()
                ' CShort only takes whole numbers up to 32767, so a larger or non-numeric timeout
                ' throws and the alert settings below are not applied.
                modMain.PingTimeOut = CShort(pingtimeouttext)
                'Scan Interval is a string in seconds, we need to change it over to millisecond for the timer.
                intervaltext = dbread.Item("ScanInterval").ToString()
                ' ScanInterval is stored in seconds and the timer wants milliseconds, so "30"
                ' becomes 30000 and "2.5" becomes 2500. A zero or negative result is rejected by
                ' Timer.Interval, which jumps to the catch and skips the settings below it.
                tmrMain.Interval = CInt(CDbl(intervaltext) * 1000)
                'We can then apply all the network settings from the database to the main program.
                modMain.SoundsEnabled = CBool(dbread.Item("SoundAlert").ToString())
                modMain.EmailsEnabled = CBool(dbread.Item("EmailAlert").ToString())
                ' The email and sound fields are copied as text with no checks, so an empty field
                ' stays empty.
                modMain.EmailAddress = dbread.Item("EmailAddress").ToString()
                modMain.SMTPServer = dbread.Item("SMTPServer").ToString()
                modMain.SoundName = dbread.Item("Sound").ToString()
            End While
            'Clean up after the loop is done, close the connection and database objects.
            dbread.Close()
            ' The reader is closed before the connection because an open reader keeps the
            ' connection busy.
            dbcon.Close()
            dbcon.Dispose()
        Catch ex As Exception
            'If anything goes wrong, then the HandleError Sub in Modmain will notify you with a message box.
            modMain.HandleError(ex.ToString)
        End Try
        'Now we need to load the goups into the program.
        LoadGroups()
        'Then we need to load the program with all the Component items. 
        LoadComponets()
        'Finally we need to start the timman.
        tmrMain.Enabled = True

    End Sub
    ''' <summary>
    ''' Adds the item.
    ''' </summary>
    ''' <param name="text">
    ''' The text.
    ''' </param>
    ''' <param name="group">
    ''' The group.
    ''' </param>
    Public Sub AddItem(ByVal text As String, ByVal group As ListViewGroup)
        ' A new item starts at image slot 1. LoadComponets then sets its state to UP, and the
        ' timer ticks update it after that. If the group is Nothing, the item shows under the
        ' list's default group.
        Dim nItem As New ListViewItem
        'Pass the Device Name as the text.
        nItem.Text = text
        'Pass the Device Group as the Group.
        nItem.Group = group
        'Start with image index 1.
        nItem.ImageIndex = 1
        'Add the item to the list view.
        lvMain.Items.Add(nItem)

    End Sub
    ''' <summary>
    ''' Loads the Componets.
    ''' </summary>
    Public Sub LoadComponets()
        'We must first clear the lvMain, incase of duplicates.
        Me.lvMain.Items.Clear()
        'SQL Comand String ( Select everything from Componets table and arrange alphabetically by ComName )
        Dim sqlselect As String = "select * from Componets ORDER BY ComName"
        'Declare the Database Command object.
        Dim dbcmd As OleDb.OleDbCommand
        'Declare the Database Connection Object 
        Dim dbcon As OleDb.OleDbConnection
        'Declare a Data reader
        Dim dbread As OleDb.OleDbDataReader
        'Declare a list view for a group.
        Dim group As ListViewGroup
        'Error Handling.
        Try
            'Create the connection with a Connection String.
            dbcon = New OleDb.OleDbConnection(ConnectionString)
            'Open the connection.
            dbcon.Open()
            'Create the command object with the SQL Command and connection object as parameters .
            dbcmd = New OleDb.OleDbCommand(sqlselect, dbcon)
            'Open the data reader from the data base command.
            dbread = dbcmd.ExecuteReader
            'Read the Componet Table. 
            While dbread.Read
                'We need to lookup what group the component belongs to. 
                group = LookupGroup(dbread.Item("ComCat").ToString())
                'Add the item to the listview, with its group. 
                AddItem(CStr(dbread.Item("ComName")), group)
                'Set the component image to UP on load.
                modMain.SetImageforItem(CStr(dbread.Item("ComName")), "UP")
            End While
            'Clean up after the loop is done, close the connection and database objects.
            dbread.Close()
            ' The ORDER BY on ComName means devices are added, and so shown, in alphabetical order
            ' within each group.
            dbcon.Close()
            dbcon.Dispose()
        Catch ex As Exception
            'If anything goes wrong, then the HandleError Sub in Modmain will notify you with a message box.
            modMain.HandleError(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lookups the group.
    ''' </summary>
    ''' <param name="ComGroup">
    ''' The com group.
    ''' </param>
    ''' <returns>
    ''' .
    ''' </returns>
    Public Function LookupGroup(ComGroup As String)
        'SQL Comand String ( Select RefName group based on DisplayName )
        Dim sqlselect As String = "select RefName from ComCat WHERE DisplayName = ?"
        'Declare the Database Command object.
        Dim dbcmd As OleDb.OleDbCommand
        'Declare the Database Connection Object 
        Dim dbcon As OleDb.OleDbConnection
        'Declare a Data reader
        Dim dbread As OleDb.OleDbDataReader
        'Decalre the GROUP we need to look up to 
        Dim group As ListViewGroup
        ' The group stays Nothing if no ComCat row matches, if the named group is not in
        ' lvMain.Groups, or if the query fails. When several rows match, the last one wins.
        group = Nothing
        'Declare a string for the temporary reference group name 
        Dim tempgroupname As String
        'Error Handleing.
        Try
            'Create the connection with a Connection String.
            dbcon = New OleDb.OleDbConnection(ConnectionString)
            'Open the connection.
            dbcon.Open()
            'Create the command object with the SQL Command and connection object as parameters .
            dbcmd = New OleDb.OleDbCommand(sqlselect, dbcon)
            'Pass the display name as a parameter.
            dbcmd.Parameters.AddWithValue("?", If(ComGroup, ""))
            'Open the data reader from the data base command.
            dbread = dbcmd.ExecuteReader
            'Read the ComCat table
            While dbread.Read
                'We must convert this to a string, the looks up function cannot match the two items if this is not done.
                tempgroupname = dbread.Item("RefName").ToString
                'Then we put the temporary group name back into the group we need to return as a groupview. 
                group = Me.lvMain.Groups(tempgroupname)
            End While
            'Clean up after the loop is done, close the connection and database objects.
            dbread.Close()
            ' The reader is closed before the connection, and the connection is closed before it
            ' is disposed.
            dbcon.Close()
            dbcon.Dispose()
        Catch ex As Exception
            'If anything goes wrong, then the HandleError Sub in Modmain will notify you with a message box.
            modMain.HandleError(ex.ToString)
        End Try
        'We will the return the group we have found it the ComCat DB, based on the ComCat field in the Componets DB.
        Return group
    End Function
    ''' <summary>
    ''' Handles the Tick event of the tmrMain control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub tmrMain_Tick(sender As System.Object, e As System.EventArgs) Handles tmrMain.Tick
        'First thing we want to do when the tmain rus is disable the timer, else we build a loop. 
        'We dont want to poll the components while we are doing it.
        tmrMain.Enabled = False
        'We must call the main scanning routine.
        MainScanRoutine()
        'Contermesure for disabling scanning.
        tmrMain.Enabled = True
    End Sub
    ''' <summary>
    ''' Mains the scan routine.
    ''' </summary>
    Private Sub MainScanRoutine()
        'SQL Comand String ( Select everything from Componets table )
        Dim sqlselect As String = "select * from Componets"
        'Declare the Database Command object.
        Dim dbcmd As OleDb.OleDbCommand
        'Declare the Database Connection Object 
        Dim dbcon As OleDb.OleDbConnection
        'Declare a Data reader
        Dim dbread As OleDb.OleDbDataReader
        'Declare String for Componet IP Adress and Name 
        Dim componetIP As String
        Dim componetname As String
        'Now we will go though all the items and ping thorugh them. 
        componetname = ""
        componetIP = ""
        'Error Checking.
        Try
            'Create the connection with a Connection String.
            dbcon = New OleDb.OleDbConnection(ConnectionString)
            'Open the connection.
            dbcon.Open()
            'Create the command object with the SQL Command and connection object as parameters .
            dbcmd = New OleDb.OleDbCommand(sqlselect, dbcon)
            'Open the data reader from the data base command.
            dbread = dbcmd.ExecuteReader
            'Read the Componet Table. 
            While dbread.Read
                'We need to load both the IP and Component name from the database into strings. 
                componetname = dbread.Item("ComName").ToString()
                ' The IP is read as text and passed unchanged to modMain.Ping.
                componetIP = dbread.Item("ComIP").ToString()
                ' The status text names the device being pinged.
                tslStatus.Text = "Currently Scaning: " & componetname
                'We need to ping the componet and find out if its active or not.
                If modMain.Ping(componetIP) Then
                    'If its Active we can then set the componet Image to UP. 
                    modMain.SetImageforItem(componetname, "UP")
                Else
                    'Else we set it to Down.
                    modMain.SetImageforItem(componetname, "DOWN")
                End If
                ' The label goes back to Idle after every device, not just at the end of the pass.
                tslStatus.Text = "Currently Scaning: Idle"
                'We need to counter measures to stop the scan when a setting is changed.
                If EnableScanning = False Then
                    ' EnableScanning is only checked after a ping has finished, so a stop request
                    ' waits for the current device. The reader and connection are closed here
                    ' because Exit Sub skips the cleanup below.
                    dbread.Close()
                    dbcon.Close()
                    dbcon.Dispose()
                    Exit Sub
                End If
            End While
            'Clean up after the loop is done, close the connection and database objects.
            dbread.Close()
            dbcon.Close()
            dbcon.Dispose()
            'Errors here are handled localy with a MsgBox.
        Catch ex As Exception
            ' A failure shows a message box and ends this pass. The timer is switched back on
            ' below, so the next tick tries again.
            MsgBox(ex.ToString)
        End Try
        'Contermesure for disabling scanning.
        tmrMain.Enabled = True
    End Sub
    ''' <summary>
    ''' Handles the Click event of the tsbExit control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub tsbExit_Click(sender As System.Object, e As System.EventArgs) Handles tsbExit.Click
        'Turn off the scaning routine
        EnableScanning = False
        'Order the application to stop
        Try
            ' ExitThread only ends this thread's message loop; the End statement that follows
            ' stops the whole process at once.
            System.Windows.Forms.Application.ExitThread()
        Catch ex As Exception

        End Try
        End
    End Sub
    ''' <summary>
    ''' Handles the Click event of the tsbConfig control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub tsbConfig_Click(sender As System.Object, e As System.EventArgs) Handles tsbConfig.Click
        'We need to just call the settings window to show.
        frmConfig.Show()
    End Sub
    ''' <summary>
    ''' Handles the Click event of the tsbAddItem control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub tsbAddItem_Click(sender As System.Object, e As System.EventArgs) Handles tsbAddItem.Click
        'Spawn the Add Item Window
        frmAddItem.Show()
    End Sub
    ''' <summary>
    ''' Handles the Click event of the tsbEditItem control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub tsbEditItem_Click(sender As System.Object, e As System.EventArgs) Handles tsbEditItem.Click
        'Spawn the Edit Item Window
        frmEditAllItems.Show()
    End Sub
    ''' <summary>
    ''' Handles the Click event of the tsbAbout control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub tsbAbout_Click(sender As System.Object, e As System.EventArgs) Handles tsbAbout.Click
        'Spawn the About screen
        frmAbout.Show()
    End Sub
    ''' <summary>
    ''' Handles the ItemActivate event of the lvMain control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub lvMain_ItemActivate(sender As System.Object, e As System.EventArgs) Handles lvMain.ItemActivate

    End Sub
    ''' <summary>
    ''' Handles the Click event of the tsbLogs control.
    ''' </summary>
    ''' <param name="sender">
    ''' The source of the event.
    ''' </param>
    ''' <param name="e">
    ''' The <see cref="EventArgs"/> instance containing the event data.
    ''' </param>
    Private Sub tsbLogs_Click(sender As System.Object, e As System.EventArgs) Handles tsbLogs.Click
        'Spawn the Logs Window
        frmLogs.Show()
    End Sub

    ''' <summary>
    ''' Loads the groups.
    ''' </summary>
    Private Sub LoadGroups()
        'SQL Comand String ( Select everything from ComCat)
        Dim sqlselect As String = "select * from ComCat"
        'Declare the Database Command object.
        Dim dbcmd As OleDb.OleDbCommand
        'Declare the Database Connection Object 
        Dim dbcon As OleDb.OleDbConnection
        'Declare a Data reader
        Dim dbread As OleDb.OleDbDataReader
        'Error Handling.
        Try
            'Create the connection with a Connection String.
            dbcon = New OleDb.OleDbConnection(ConnectionString)
            'Open the connection.
            dbcon.Open()
            'Create the command object with the SQL Command and connection object as parameters .
            dbcmd = New OleDb.OleDbCommand(sqlselect, dbcon)
            'Open the data reader from the data base command.
            dbread = dbcmd.ExecuteReader
            'Read the ComCat table and add them to the Listbox groups Collection. 
            While dbread.Read
                'Pass the RefName as ListViewGroup Name and DisplayName as ListViewGroup Text.
                Me.lvMain.Groups.Add(New ListViewGroup(dbread.Item("RefName").ToString(), dbread.Item("DisplayName").ToString()))
            End While
            'Clean up after the loop is done, close the connection and database objects.
            dbread.Close()
            ' LoadGroups has to run before LoadComponets, because LookupGroup finds each group in
            ' lvMain.Groups by its RefName. The three designer groups are still in the list
            ' alongside the ones added here.
            dbcon.Close()
            dbcon.Dispose()
        Catch ex As Exception
            'If anything goes wrong, then the HandleError Sub in Modmain will notify you with a message box.
            HandleError(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Adds the group to collection.
    ''' </summary>
    ''' <param name="DisplayName">
    ''' Display name of the group to add in pritable format.
    ''' </param>
    ''' <param name="RefName">
    ''' Reference Name (Short Name)
    ''' </param>
    Public Sub AddGroupToCollection(ByVal DisplayName As String, ByVal RefName As String)
        'Add items to the group collection.
        Try
            'Pass the ListViewGroup with the RefName as ListViewGroup Name and DisplayName as ListViewGroup Text.
            lvMain.Groups.Add(New ListViewGroup(RefName, DisplayName))
        Catch ex As Exception

        End Try


    End Sub

    Private Sub lvMain_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvMain.SelectedIndexChanged

    End Sub
End Class
