''' <summary>
''' Settings dialog that applies look-and-feel, monitoring and alert options to the main form's list
''' and to shared globals, and stores each one in the Settings table of the OleDb database named by
''' ConnectionString. On load it fills the group list and copies the stored settings and alert
''' globals into the controls. Each Set or Save button then applies its own value at once and writes
''' it back separately, so there is no single commit step. It also manages groups in the ComCat
''' table: adding them, deleting them only when no Componets row references them, and changing the
''' icon index chosen through radio buttons rb1 to rb16. Every database step creates its own
''' connection, so methods share no open connection or reader.
''' </summary>
Public Class frmConfig

    ''' <summary>
    ''' Maps the combo text to the matching View value. Text that matches none of the five names
    ''' leaves the view as it is, but it is still saved below.
    ''' </summary>
    Private Sub btnSetStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetStyle.Click
        If cboViewStyle.Text = "List" Then
            frmMain.lvMain.View = View.List
            frmMain.lvMain.Refresh()
        ElseIf cboViewStyle.Text = "Tile" Then
            frmMain.lvMain.View = View.Tile
            frmMain.lvMain.Refresh()
        ElseIf cboViewStyle.Text = "Small Icon" Then
            frmMain.lvMain.View = View.SmallIcon
            frmMain.lvMain.Refresh()
        ElseIf cboViewStyle.Text = "Large Icon" Then
            frmMain.lvMain.View = View.LargeIcon
            frmMain.lvMain.Refresh()
        ElseIf cboViewStyle.Text = "Details" Then
            frmMain.lvMain.View = View.Details
            frmMain.lvMain.Refresh()
        End If
        Try
            Dim SQLString As String
            Dim SQLConn As System.Data.IDbConnection
            Dim SQLCmd As System.Data.OleDb.OleDbCommand
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            ' The statement has no WHERE clause, so every row in Settings is updated;
            ' frmConfig_Load reads only the first row returned.
            SQLString = "UPDATE Settings SET MainViewStyle=?"

            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn
            ' The view name is bound as a parameter and stored as text, such as "Details", which
            ' frmConfig_Load copies straight back into cboViewStyle.
            SQLCmd.Parameters.AddWithValue("?", cboViewStyle.Text)

            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            ' The UPDATE is run through the adapter's Fill, which opens the closed connection,
            ' executes SelectCommand and closes the connection again; the DataSet stays empty and
            ' is not used afterwards.
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Combos are switched to DropDown so their Text can be assigned. They are filled from the
    ''' first Settings row and the alert globals, then set back to DropDownList.
    ''' </summary>
    Private Sub frmConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cboViewStyle.DropDownStyle = ComboBoxStyle.DropDown
        cboIconSize.DropDownStyle = ComboBoxStyle.DropDown
        cboFontSize.DropDownStyle = ComboBoxStyle.DropDown
        cboDeviceTimeOut.DropDownStyle = ComboBoxStyle.DropDown
        cboScanInterval.DropDownStyle = ComboBoxStyle.DropDown
        cboSoundAlert.DropDownStyle = ComboBoxStyle.DropDown


        ' The group list is filled before the Settings read and in its own Try, so a failure
        ' reading Settings does not leave the list empty.
        LoadGroups()

        Dim sqlcmd As OleDb.OleDbCommand
        Dim SQLConn As OleDb.OleDbConnection
        Dim SQLString As String = "select * from Settings"
        Dim SQLReader As OleDb.OleDbDataReader

        Try
            SQLConn = New OleDb.OleDbConnection(ConnectionString)
            SQLConn.Open()
            sqlcmd = New OleDb.OleDbCommand(SQLString, SQLConn)
            SQLReader = sqlcmd.ExecuteReader()

            ' With no Settings row, Read returns False, the first column access throws and control
            ' goes to the Catch, so the remaining controls keep their previous values.
            SQLReader.Read()
            cboViewStyle.Text = SQLReader("MainViewStyle").ToString
            cboFontSize.Text = SQLReader("FontSize").ToString
            cboIconSize.Text = SQLReader("IconSize").ToString

            ' The Bold field is compared as text, so only a value whose ToString is exactly "True"
            ' ticks the box. Changing Checked here fires chkBold_CheckedChanged, which applies the
            ' font and writes the value back to the database.
            If SQLReader("bold").ToString = "True" Then
                chkBold.Checked = True
            Else
                chkBold.Checked = False
            End If

            cboDeviceTimeOut.Text = SQLReader("DeviceTimeOut").ToString
            cboScanInterval.Text = SQLReader("ScanInterval").ToString

            'Load Alert settings
            chkEmailAlert.Checked = EmailsEnabled
            chkSoundAlert.Checked = SoundsEnabled
            ' These values come from globals, not from this reader. btnSaveAlertSettings_Click
            ' updates the globals after each successful save, so reopening the dialog shows the
            ' last saved alert settings.
            txtEmailAddress.Text = EmailAddress
            txtSMTPAddress.Text = SMTPServer
            cboSoundAlert.Text = SoundName

            SQLReader.Close()
            SQLConn.Close()
            SQLConn.Dispose()

        Catch myerror As Exception
            HandleError(myerror.ToString)
        End Try

        'Stops user changing value of combos

        cboViewStyle.DropDownStyle = ComboBoxStyle.DropDownList
        cboIconSize.DropDownStyle = ComboBoxStyle.DropDownList
        cboFontSize.DropDownStyle = ComboBoxStyle.DropDownList
        cboDeviceTimeOut.DropDownStyle = ComboBoxStyle.DropDownList
        cboScanInterval.DropDownStyle = ComboBoxStyle.DropDownList
        cboSoundAlert.DropDownStyle = ComboBoxStyle.DropDownList


    End Sub
    ''' <summary>
    ''' Points both image lists at the chosen size so icons match whichever View is active. The
    ''' accepted texts are 128, 64, 48, 32 and 16; any other text changes nothing on screen but is
    ''' still saved.
    ''' </summary>
    Private Sub btnSetIconSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetIconSize.Click
        If cboIconSize.Text = "128" Then
            frmMain.lvMain.LargeImageList = frmMain.il128Icons
            frmMain.lvMain.SmallImageList = frmMain.il128Icons
            frmMain.lvMain.Refresh()
        ElseIf cboIconSize.Text = "64" Then
            frmMain.lvMain.LargeImageList = frmMain.il64Icons
            frmMain.lvMain.SmallImageList = frmMain.il64Icons
            frmMain.lvMain.Refresh()
        ElseIf cboIconSize.Text = "48" Then
            frmMain.lvMain.LargeImageList = frmMain.il48Icons
            frmMain.lvMain.SmallImageList = frmMain.il48Icons
            frmMain.lvMain.Refresh()
        ElseIf cboIconSize.Text = "32" Then
            frmMain.lvMain.LargeImageList = frmMain.il32Icons
            frmMain.lvMain.SmallImageList = frmMain.il32Icons
            frmMain.lvMain.Refresh()
        ElseIf cboIconSize.Text = "16" Then
            frmMain.lvMain.LargeImageList = frmMain.il16Icons
            frmMain.lvMain.SmallImageList = frmMain.il16Icons
            frmMain.lvMain.Refresh()
        End If

        Try
            Dim SQLString As String
            Dim SQLConn As System.Data.IDbConnection
            Dim SQLCmd As System.Data.IDbCommand
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            ' The combo text is placed in the SQL unquoted, so IconSize is written as a number;
            ' for example, "48" gives UPDATE Settings SET IconSize=48.
            SQLString = "UPDATE Settings SET IconSize=" & cboIconSize.Text & ""

            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn

            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new Font that keeps the list's family and style and changes only the size, then
    ''' saves the same text to the FontSize column.
    ''' </summary>
    Private Sub btnSetSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetSize.Click

        Dim FontSize As Single

        If cboFontSize.Text = "" Then
            DisplayInformationMsg("Please select a font size")
            Exit Sub
        End If

        ' An entry of "12" gives a 12-point font, the unit Font uses when none is given.
        FontSize = CSng(cboFontSize.Text)

        frmMain.lvMain.Font = New Font(frmMain.lvMain.Font.FontFamily, FontSize, frmMain.lvMain.Font.Style)
        frmMain.lvMain.Refresh()

        Try
            Dim SQLString As String
            Dim SQLConn As System.Data.IDbConnection
            Dim SQLCmd As System.Data.IDbCommand
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            SQLString = "UPDATE Settings SET FontSize=" & cboFontSize.Text & ""

            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn

            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the style with Bold alone or Regular alone, so any other style the list font had,
    ''' such as italic, is dropped; the size and family are kept.
    ''' </summary>
    Private Sub chkBold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBold.CheckedChanged
        Dim IsBold As Boolean
        If chkBold.Checked = True Then
            frmMain.lvMain.Font = New Font(frmMain.lvMain.Font.FontFamily, frmMain.lvMain.Font.Size, FontStyle.Bold)
            frmMain.lvMain.Refresh()
            IsBold = True
        Else
            frmMain.lvMain.Font = New Font(frmMain.lvMain.Font.FontFamily, frmMain.lvMain.Font.Size, FontStyle.Regular)
            frmMain.lvMain.Refresh()
            IsBold = False
        End If
        Try
            Dim SQLString As String
            Dim SQLConn As System.Data.IDbConnection
            Dim SQLCmd As System.Data.IDbCommand
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            ' Boolean.ToString yields True or False, which goes into the SQL unquoted, as in
            ' UPDATE Settings SET Bold=True. frmConfig_Load reads it back by comparing the text
            ' with "True".
            SQLString = "UPDATE Settings SET Bold=" & IsBold.ToString & ""

            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn

            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds lstGroups from ComCat sorted by DisplayName, clearing it first so repeated calls
    ''' after an add or delete do not duplicate entries. Only DisplayName is shown, and the other
    ''' handlers look groups up by that name.
    ''' </summary>
    Private Sub LoadGroups()
        lstGroups.Items.Clear()

        Dim sqlcmd As OleDb.OleDbCommand
        Dim SQLConn As OleDb.OleDbConnection
        Dim SQLString As String = "select * from ComCat ORDER BY DisplayName"
        Dim SQLReader As OleDb.OleDbDataReader


        Try
            SQLConn = New OleDb.OleDbConnection(ConnectionString)
            SQLConn.Open()
            sqlcmd = New OleDb.OleDbCommand(SQLString, SQLConn)
            SQLReader = sqlcmd.ExecuteReader()

            While SQLReader.Read

                lstGroups.Items.Add(SQLReader("DisplayName").ToString)

            End While

            SQLReader.Close()
            SQLConn.Close()
            SQLConn.Dispose()

        Catch myerror As Exception
            HandleError(myerror.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected group, but only after confirming that no Componets row has a ComCat
    ''' value equal to the group's DisplayName.
    ''' </summary>
    Private Sub btnTrash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrash.Click

        If lstGroups.Text = "" Then
            DisplayInformationMsg("You must select a group to remove")
            Exit Sub
        End If

        'Must remove all componets from this group before removing the group

        Dim sqlcmd As OleDb.OleDbCommand
        Dim SQLConn As OleDb.OleDbConnection
        Dim SQLString As String = "select * from Componets WHERE ComCat = ?"
        Dim SQLReader As OleDb.OleDbDataReader


        Try
            SQLConn = New OleDb.OleDbConnection(ConnectionString)
            SQLConn.Open()
            sqlcmd = New OleDb.OleDbCommand(SQLString, SQLConn)
            sqlcmd.Parameters.AddWithValue("?", lstGroups.Text)
            SQLReader = sqlcmd.ExecuteReader()

            ' Any matching row blocks the delete. The reader and connection are closed here
            ' because Exit Sub skips the closing lines below.
            If SQLReader.HasRows = True Then
                DisplayInformationMsg("You must remove all devices from a group before removing the group")
                SQLReader.Close()
                SQLConn.Close()
                SQLConn.Dispose()
                Exit Sub
            End If

            SQLReader.Close()
            SQLConn.Close()
            SQLConn.Dispose()

        Catch myerror As Exception
            HandleError(myerror.ToString)
            ' Exiting here means the DELETE below runs only when the check completed and found no
            ' rows.
            Exit Sub
        End Try

        'Remove Group
        Try
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            ' Matches on DisplayName, the text shown in lstGroups. If several rows shared that
            ' name, all would be deleted, though btnAddGroup_Click refuses duplicate names.
            SQLString = "DELETE FROM ComCat " & "WHERE DisplayName = ?"

            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn
            SQLCmd.Parameters.AddWithValue("?", lstGroups.Text)

            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try

        ' The list is reloaded even when the DELETE failed, so it shows what ComCat holds after
        ' the attempt.
        LoadGroups()

    End Sub
    ''' <summary>
    ''' Adds a group in four steps: reject an empty name, reject a DisplayName already in ComCat,
    ''' require an icon choice, then insert and notify frmMain. Any failing step exits before the
    ''' form is reset.
    ''' </summary>
    Private Sub btnAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGroup.Click

        If txtAddGroup.Text = "" Then
            DisplayInformationMsg("Please enter a group name")
            Exit Sub
        End If

        Dim Cat As String
        Dim sqlcmd As OleDb.OleDbCommand
        Dim SQLConn As OleDb.OleDbConnection
        Dim SQLString As String = "select * from ComcAT WHERE DisplayName = ?"
        Dim SQLReader As OleDb.OleDbDataReader
        Dim ImageID As Integer


        'Does this Group Already Exsist
        Try
            SQLConn = New OleDb.OleDbConnection(ConnectionString)
            SQLConn.Open()
            sqlcmd = New OleDb.OleDbCommand(SQLString, SQLConn)
            sqlcmd.Parameters.AddWithValue("?", txtAddGroup.Text)
            SQLReader = sqlcmd.ExecuteReader()

            If SQLReader.HasRows = True Then 'I.e Already Exsists
                DisplayInformationMsg("This group name already exsists, please change the name")
                SQLReader.Close()
                SQLConn.Close()
                SQLConn.Dispose()
                Exit Sub
            End If

            SQLReader.Close()
            SQLConn.Close()
            SQLConn.Dispose()

        Catch myerror As Exception
            HandleError(myerror.ToString)
            Exit Sub
        End Try

        'Get Selected Icon index

        ImageID = GetIconImageIndex()
        ' GetIconImageIndex has already shown its prompt when it returns 0, so this exits without
        ' a further message.
        If ImageID = 0 Then Exit Sub


        ' Two derived names are stored with the display name: for "Web Servers", Cat becomes
        ' "Web_Servers" and RefName becomes "WebServers". Only spaces are replaced.
        Cat = txtAddGroup.Text.Replace(" ", "_")
        Dim RefName As String = txtAddGroup.Text.Replace(" ", "")


        'Insert into Database
        Try
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            ' The three text values are bound as positional ? parameters in the order they are
            ' added below, while ImageID, an integer from GetIconImageIndex, is concatenated; for
            ' rb2 the tail reads VALUES(?,?,?,4).
            SQLString = "INSERT INTO ComCat(DisplayName,Cat,RefName,ImageIndex)" & " VALUES(?,?,?," & ImageID & ")"
            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn
            SQLCmd.Parameters.AddWithValue("?", txtAddGroup.Text)
            SQLCmd.Parameters.AddWithValue("?", Cat)
            SQLCmd.Parameters.AddWithValue("?", RefName)
            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()
            ' The main list gets the group at once, under the RefName that LoadGroups gives it.
            frmMain.AddGroupToCollection(txtAddGroup.Text, RefName)

        Catch ex As Exception
            HandleError(ex.ToString)
            Exit Sub
        End Try

        ' Runs only after the insert succeeded. It clears the name, resets the icon choice to rb1
        ' (index 3) and reloads the list so the new group appears in sorted position.
        txtAddGroup.Text = ""
        rb1.Checked = True
        DisplayInformationMsg("New Group has been added")
        LoadGroups()
    End Sub
    ''' <summary>
    ''' Radios are tested in order from rb1 to rb16, and the first checked one wins, mapping to 3 up
    ''' to 18 (rbN gives N + 2). With none checked it shows a prompt and returns 0, which both
    ''' callers here treat as a signal to stop.
    ''' </summary>
    Public Function GetIconImageIndex() As Integer
        'Returns image index of clicked radiogroup

        Dim index As Integer = 0
        If rb1.Checked = True Then
            index = 3
        ElseIf rb2.Checked = True Then
            index = 4
        ElseIf rb3.Checked = True Then
            index = 5
        ElseIf rb4.Checked = True Then
            index = 6
        ElseIf rb5.Checked = True Then
            index = 7
        ElseIf rb6.Checked = True Then
            index = 8
        ElseIf rb7.Checked = True Then
            index = 9
        ElseIf rb8.Checked = True Then
            index = 10
        ElseIf rb9.Checked = True Then
            index = 11
        ElseIf rb10.Checked = True Then
            index = 12
        ElseIf rb11.Checked = True Then
            index = 13
        ElseIf rb12.Checked = True Then
            index = 14
        ElseIf rb13.Checked = True Then
            index = 15
        ElseIf rb14.Checked = True Then
            index = 16
        ElseIf rb15.Checked = True Then
            index = 17
        ElseIf rb16.Checked = True Then
            index = 18
        Else
            DisplayInformationMsg("Please select an icon")
        End If
        Return index
    End Function
    ''' <summary>
    ''' Writes the chosen icon index to the selected group's ComCat row, then reloads the main list
    ''' so its devices show the new icon.
    ''' </summary>
    Private Sub btnApplyGroupChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyGroupChange.Click

        'Checks

        If lstGroups.Text = "" Then
            DisplayInformationMsg("Please select a group")
            Exit Sub
        End If

        Dim index As Integer = GetIconImageIndex()

        If index = 0 Then
            Exit Sub
        End If


        Try
            Dim SQLString As String
            Dim SQLConn As System.Data.IDbConnection
            Dim SQLCmd As System.Data.OleDb.OleDbCommand
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            ' The index is concatenated as a number and the group name is bound as the single
            ' parameter; for rb5 and a group "Printers" this is UPDATE ComCat SET ImageIndex=7
            ' WHERE DisplayName = ? with "Printers" bound.
            SQLString = "UPDATE ComCat SET ImageIndex=" & index & " WHERE DisplayName = ?"
            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn
            SQLCmd.Parameters.AddWithValue("?", lstGroups.Text)
            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
            Exit Sub
        End Try
        ' Scanning is turned off while the main list is reloaded, so that the devices pick up the
        ' new group icon.
        EnableScanning = False
        frmMain.LoadComponets()
        EnableScanning = True
        ' The main timer is switched on here regardless of whether it was running before the
        ' change.
        frmMain.tmrMain.Enabled = True

        DisplayInformationMsg("Group has been updated")

    End Sub
    ''' <summary>
    ''' Shows the selected group's stored icon by checking the radio for its ImageIndex, the reverse
    ''' of GetIconImageIndex. Pressing Apply without touching the radios therefore writes the same
    ''' index back.
    ''' </summary>
    Private Sub lstGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGroups.SelectedIndexChanged
        If lstGroups.Text = "" Then Exit Sub

        Dim sqlcmd As OleDb.OleDbCommand
        Dim SQLConn As OleDb.OleDbConnection
        Dim SQLString As String = "select * from ComcAT WHERE DisplayName = ?"
        Dim SQLReader As OleDb.OleDbDataReader
        Dim IconIndex As Integer = 0

        Try
            SQLConn = New OleDb.OleDbConnection(ConnectionString)
            SQLConn.Open()
            sqlcmd = New OleDb.OleDbCommand(SQLString, SQLConn)
            sqlcmd.Parameters.AddWithValue("?", lstGroups.Text)
            SQLReader = sqlcmd.ExecuteReader()


            SQLReader.Read()


            ' If no row was found or ImageIndex is null, this throws, the Catch reports it and
            ' IconIndex stays 0.
            IconIndex = CInt(SQLReader("ImageIndex"))

            SQLReader.Close()
            SQLConn.Close()
            SQLConn.Dispose()

        Catch myerror As Exception
            HandleError(myerror.ToString)

        End Try
        ' Index 7 checks rb5, for example. A value of 0, or any value outside 3 to 18, matches no
        ' branch and leaves the current radio selection unchanged.
        If IconIndex = 3 Then
            rb1.Checked = True
        ElseIf IconIndex = 4 Then
            rb2.Checked = True
        ElseIf IconIndex = 5 Then
            rb3.Checked = True
        ElseIf IconIndex = 6 Then
            rb4.Checked = True
        ElseIf IconIndex = 7 Then
            rb5.Checked = True
        ElseIf IconIndex = 8 Then
            rb6.Checked = True
        ElseIf IconIndex = 9 Then
            rb7.Checked = True
        ElseIf IconIndex = 10 Then
            rb8.Checked = True
        ElseIf IconIndex = 11 Then
            rb9.Checked = True
        ElseIf IconIndex = 12 Then
            rb10.Checked = True
        ElseIf IconIndex = 13 Then
            rb11.Checked = True
        ElseIf IconIndex = 14 Then
            rb12.Checked = True
        ElseIf IconIndex = 15 Then
            rb13.Checked = True
        ElseIf IconIndex = 16 Then
            rb14.Checked = True
        ElseIf IconIndex = 17 Then
            rb15.Checked = True
        ElseIf IconIndex = 18 Then
            rb16.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Each close button only closes the form. Every setting is stored by its own Set or Save
    ''' button, so closing keeps whatever was already saved and drops unsaved edits.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves the time-out text unquoted into DeviceTimeOut, then updates the running PingTimeOut
    ''' value.
    ''' </summary>
    Private Sub btnSetTimeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTimeOut.Click
        Try
            Dim SQLString As String
            Dim SQLConn As System.Data.IDbConnection
            Dim SQLCmd As System.Data.IDbCommand
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            SQLString = "UPDATE Settings SET DeviceTimeOut=" & cboDeviceTimeOut.Text & ""

            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn

            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
        ' This runs after the Try, so PingTimeOut takes the new value whether or not the database
        ' write succeeded. A value above 32767, the Short limit, raises an overflow here.
        PingTimeOut = CShort(cboDeviceTimeOut.Text)
    End Sub
    Private Sub btnSetScanInterval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetScanInterval.Click
        Try
            Dim SQLString As String
            Dim SQLConn As System.Data.IDbConnection
            Dim SQLCmd As System.Data.IDbCommand
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            SQLString = "UPDATE Settings SET ScanInterval=" & cboScanInterval.Text & ""

            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn

            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
        ' The combo holds seconds and the timer takes milliseconds: "2.5" gives CDbl 2.5, and
        ' times 1000 that is 2500. As with the time-out, this runs whether or not the save
        ' succeeded.
        frmMain.tmrMain.Interval = CInt(CDbl(cboScanInterval.Text) * 1000)

    End Sub
    Private Sub btnAlertSettingsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlertSettingsOK.Click
        Me.Close()
    End Sub
    Private Sub btnLookandFeelClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLookandFeelClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Plays StartupPath\Sounds\&lt;name&gt;.wav. Load reads the file synchronously, so a missing
    ''' or unreadable file throws inside the Try and the message shows the full expected path; Play
    ''' then runs without blocking the form.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Try
            If cboSoundAlert.Text = "" Then Exit Sub
            Dim SoundFromFile As New System.Media.SoundPlayer
            SoundFromFile.SoundLocation = Application.StartupPath & "\Sounds\" & cboSoundAlert.Text & ".wav"
            SoundFromFile.Load()
            SoundFromFile.Play()  'play the sound
        Catch ex As Exception
            DisplayInformationMsg("I could not find the sound file that should be here " & Application.StartupPath & "\Sounds\" & cboSoundAlert.Text & ".wav")
        End Try

    End Sub
    ''' <summary>
    ''' Sends a test message using the text box values as typed, not the saved globals, so settings
    ''' can be tried before pressing Save.
    ''' </summary>
    Private Sub btnTestEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestEmail.Click
        'Try to email a test email
        Dim objMail As System.Net.Mail.SmtpClient
        Dim msg As System.Net.Mail.MailMessage
        Try


            objMail = New System.Net.Mail.SmtpClient
            msg = New System.Net.Mail.MailMessage

            'setup our mail object
            objMail.Port = 587 'By default port 25 may be blocked by ISP
            objMail.Host = txtSMTPAddress.Text
            msg.From = New System.Net.Mail.MailAddress("monitor@noreply.com")
            msg.[To].Add(txtEmailAddress.Text)
            msg.Subject = "Test Mail from Runtime Network Monitor"
            msg.Body = "Test Mail from Runtime Network Monitor"
            ' The wait cursor covers the blocking Send call. The Catch restores the default cursor
            ' too, so a failed send does not leave it as the wait cursor.
            Me.Cursor = Cursors.WaitCursor
            objMail.Send(msg)
            Me.Cursor = Cursors.Default

            MsgBox("Mail Sent OK")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Mail Send Fail: Please check your settings")
        End Try

    End Sub
    ''' <summary>
    ''' Writes all five alert settings in one UPDATE. The two Booleans go in as unquoted True or
    ''' False, and the three text values bind to the ? markers by position, so the AddWithValue
    ''' calls must stay in EmailAddress, SMTPServer, Sound order.
    ''' </summary>
    Private Sub btnSaveAlertSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAlertSettings.Click
        Try

            Dim SQLString As String
            Dim SQLConn As System.Data.IDbConnection
            Dim SQLCmd As System.Data.OleDb.OleDbCommand
            Dim DA As System.Data.IDbDataAdapter
            Dim DS As DataSet

            SQLConn = New System.Data.OleDb.OleDbConnection(ConnectionString)
            SQLString = "UPDATE Settings SET SoundAlert = " & chkSoundAlert.Checked.ToString & ",EmailAlert = " & chkEmailAlert.Checked.ToString & _
                ",EmailAddress = ?,SMTPServer = ?,Sound = ?"

            SQLCmd = New System.Data.OleDb.OleDbCommand
            SQLCmd.CommandText = SQLString
            SQLCmd.Connection = SQLConn
            SQLCmd.Parameters.AddWithValue("?", txtEmailAddress.Text)
            SQLCmd.Parameters.AddWithValue("?", txtSMTPAddress.Text)
            SQLCmd.Parameters.AddWithValue("?", cboSoundAlert.Text)

            DA = New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = SQLCmd
            DS = New DataSet
            DA.Fill(DS)
            SQLConn.Close()
            SQLConn.Dispose()

            ' The shared globals change only after the write has gone through, since an exception
            ' skips these lines; frmConfig_Load fills the alert controls from these globals.
            EmailAddress = txtEmailAddress.Text
            SMTPServer = txtSMTPAddress.Text
            EmailsEnabled = chkEmailAlert.Checked
            SoundsEnabled = chkSoundAlert.Checked
            SoundName = cboSoundAlert.Text

            DisplayInformationMsg("Settings have been saved")

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
    End Sub
    Private Sub btnMonitoringSettingsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonitoringSettingsOK.Click
        Me.Close()
    End Sub
End Class
