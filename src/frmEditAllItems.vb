''' <summary>
''' Lets the user pick a stored device, edit its name, address and category, or delete it, keeping
''' the Componets table and the main window's list view in step. Loading the form fills the device
''' list and the category choices from the database. Selecting a device fills the edit fields, puts
''' the row ID in lblID and records the original values. Apply and delete act on that ID, find the
''' main list view item by the recorded original name, then reload both lists and clear the fields,
''' so a device must be selected again before the next action.
''' </summary>
Public Class frmEditAllItems

    ''' <summary>
    ''' Set on each device selection; btnApply finds the main list view item through OrginalName,
    ''' because txtName may already hold the edited name by then.
    ''' </summary>
    Private OrginalName As String = ""
    Private OriginalIP As String = ""
    Private OrginalCatagory As String = ""

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmEditAllItems_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDevices()
        LoadGroups()
    End Sub
    ''' <summary>
    ''' Lists names only, with no IDs, so a later selection looks its row up again by name.
    ''' </summary>
    Private Sub LoadDevices()

        lstDevices.Items.Clear()
        Dim sSQL As String = "select * from Componets"
        Dim sSQLCmd As OleDb.OleDbCommand
        Dim sSQLCon As OleDb.OleDbConnection
        Dim sSQLRead As OleDb.OleDbDataReader
        Try

            sSQLCon = New OleDb.OleDbConnection(ConnectionString)
            sSQLCon.Open()
            sSQLCmd = New OleDb.OleDbCommand(sSQL, sSQLCon)
            sSQLRead = sSQLCmd.ExecuteReader()

            Do While sSQLRead.Read()

                lstDevices.Items.Add(sSQLRead("ComName").ToString)

            Loop
            sSQLRead.Close()
            sSQLCon.Close()
            sSQLCon.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try

    End Sub

    Private Sub LoadGroups()
        ' The reset to DropDownList sits after the Try, so the combo ends in list style even when
        ' the query fails.
        cboCategory.DropDownStyle = ComboBoxStyle.DropDown
        cboCategory.Items.Clear()
        Dim sSQL As String = "select * from ComCat ORDER BY DisplayName"
        Dim sSQLCmd As OleDb.OleDbCommand
        Dim sSQLCon As OleDb.OleDbConnection
        Dim sSQLRead As OleDb.OleDbDataReader
        Try


            sSQLCon = New OleDb.OleDbConnection(ConnectionString)
            sSQLCon.Open()
            sSQLCmd = New OleDb.OleDbCommand(sSQL, sSQLCon)
            sSQLRead = sSQLCmd.ExecuteReader()

            Do While sSQLRead.Read()

                cboCategory.Items.Add(sSQLRead("DisplayName").ToString)

            Loop
            sSQLRead.Close()
            sSQLCon.Close()
            sSQLCon.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try

        cboCategory.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub


    Private Sub lstDevices_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDevices.SelectedIndexChanged

        ' Looked up by the displayed name; if several rows share that name, the loop leaves the
        ' fields holding the last row read.
        Dim sSQL As String = "select * from Componets WHERE ComName = ?"
        Dim sSQLCmd As OleDb.OleDbCommand
        Dim sSQLCon As OleDb.OleDbConnection
        Dim sSQLRead As OleDb.OleDbDataReader
        Try


            sSQLCon = New OleDb.OleDbConnection(ConnectionString)
            sSQLCon.Open()
            sSQLCmd = New OleDb.OleDbCommand(sSQL, sSQLCon)
            sSQLCmd.Parameters.AddWithValue("@ComName", lstDevices.Text)
            sSQLRead = sSQLCmd.ExecuteReader()

            Do While sSQLRead.Read()
                lblID.Text = sSQLRead("ID").ToString
                txtName.Text = sSQLRead("ComName").ToString
                txtIP.Text = sSQLRead("ComIP").ToString
                cboCategory.Text = sSQLRead("ComCat").ToString
            Loop

            sSQLRead.Close()
            sSQLCon.Close()
            sSQLCon.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try

        ' Recorded after the Try, so if the query fails these keep whatever the fields showed
        ' before.
        OrginalName = txtName.Text
        OriginalIP = txtIP.Text
        OrginalCatagory = cboCategory.Text

    End Sub

    Private Sub btnTrash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrash.Click

        ' An empty lblID means no device is selected; every successful apply or delete clears it
        ' again.
        If lblID.Text = "" Then
            DisplayInformationMsg("Please select a device")
        Else


            ' The row is read before it is deleted so its name can be used to remove the matching
            ' item from the main list view.
            Dim sSQL As String = "select * from Componets WHERE ID = ?"
            Dim sSQLCmd As OleDb.OleDbCommand
            Dim sSQLCon As OleDb.OleDbConnection
            Dim sSQLRead As OleDb.OleDbDataReader
            Try


                sSQLCon = New OleDb.OleDbConnection(ConnectionString)
                sSQLCon.Open()
                sSQLCmd = New OleDb.OleDbCommand(sSQL, sSQLCon)
                sSQLCmd.Parameters.AddWithValue("@ID", CInt(lblID.Text))
                sSQLRead = sSQLCmd.ExecuteReader()

                Do While sSQLRead.Read()

                    ' The search matches the whole name, so a device whose name merely begins with
                    ' it stays.
                    frmMain.lvMain.Items.Remove(frmMain.lvMain.FindItemWithText(sSQLRead("ComName").ToString, False, 0, False))

                Loop
                sSQLRead.Close()
                sSQLCon.Close()
                sSQLCon.Dispose()

            Catch ex As Exception
                HandleError(ex.ToString)
            End Try


            Try
                Dim sqlConnection1 As Data.OleDb.OleDbConnection
                Dim cmd2 As Data.OleDb.OleDbCommand

                Dim sql2 As String
                Dim da As IDbDataAdapter
                Dim ds As DataSet
                sqlConnection1 = New OleDb.OleDbConnection(ConnectionString)

                ' The DELETE runs through the adapter's Fill, which opens and closes the
                ' connection itself; no rows come back, so the DataSet stays empty.
                sql2 = "DELETE FROM Componets WHERE ID = ?"

                cmd2 = New OleDb.OleDbCommand()
                cmd2.CommandText = sql2
                cmd2.Connection = sqlConnection1
                cmd2.Parameters.AddWithValue("@ID", CInt(lblID.Text))

                da = New OleDb.OleDbDataAdapter()
                da.SelectCommand = cmd2
                ds = New DataSet()
                da.Fill(ds)
                sqlConnection1.Close()
                sqlConnection1.Dispose()

            Catch ex As Exception
                HandleError(ex.ToString)
                ' On a failed delete the main form reloads its list, since its item may already
                ' have been removed above.
                frmMain.LoadComponets()
            End Try
            LoadDevices()
            LoadGroups()
            txtName.Text = ""
            txtIP.Text = ""

            ' The combo is switched to DropDown while its text is blanked, then returned to list
            ' style, as LoadGroups does.
            cboCategory.DropDownStyle = ComboBoxStyle.DropDown
            cboCategory.Text = ""
            cboCategory.DropDownStyle = ComboBoxStyle.DropDownList
            lblID.Text = ""


        End If
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        If lblID.Text = "" Then
            DisplayInformationMsg("Please select a device")
        Else
            Try
                Dim sqlConnection1 As Data.OleDb.OleDbConnection
                Dim cmd2 As Data.OleDb.OleDbCommand

                Dim sql2 As String
                Dim da As IDbDataAdapter
                Dim ds As DataSet
                sqlConnection1 = New OleDb.OleDbConnection(ConnectionString)

                ' OleDb parameters bind by position, not by name, so the AddWithValue calls must
                ' follow the order of the question marks: name, address, category, then ID.
                sql2 = "UPDATE Componets SET ComName=?,ComIP=?,ComCat = ? WHERE ID = ?"

                cmd2 = New OleDb.OleDbCommand()
                cmd2.CommandText = sql2
                cmd2.Connection = sqlConnection1
                cmd2.Parameters.AddWithValue("@ComName", txtName.Text)
                cmd2.Parameters.AddWithValue("@ComIP", txtIP.Text)
                cmd2.Parameters.AddWithValue("@ComCat", cboCategory.Text)
                cmd2.Parameters.AddWithValue("@ID", CInt(lblID.Text))

                da = New OleDb.OleDbDataAdapter()
                da.SelectCommand = cmd2
                ds = New DataSet()
                da.Fill(ds)
                sqlConnection1.Close()
                sqlConnection1.Dispose()

            Catch ex As Exception
                HandleError(ex.ToString)
                ' Leaving here on failure keeps the fields filled and leaves the main list view
                ' untouched.
                Exit Sub
            End Try
            ' Scanning is switched off while the main list view is renamed, regrouped and
            ' reloaded, then switched back on together with the main timer.
            EnableScanning = False
            ' The item is found by the name from before the edit; this sets its Name key, not its
            ' displayed Text, and the lookup runs once for each property set.
            frmMain.lvMain.Items(frmMain.lvMain.FindItemWithText(OrginalName, False, 0, False).Index).Name = txtName.Text
            frmMain.lvMain.Items(frmMain.lvMain.FindItemWithText(OrginalName, False, 0, False).Index).Group = frmMain.LookupGroup(cboCategory.Text)
            frmMain.lvMain.Refresh()
            LoadDevices()
            LoadGroups()
            txtName.Text = ""
            txtIP.Text = ""
            cboCategory.DropDownStyle = ComboBoxStyle.DropDown
            cboCategory.Text = ""
            cboCategory.DropDownStyle = ComboBoxStyle.DropDownList
            lblID.Text = ""
            frmMain.LoadComponets()
            EnableScanning = True
            frmMain.tmrMain.Enabled = True

            DisplayInformationMsg("Device has been updated")


        End If
    End Sub
End Class
