''' <summary>
''' Adds one device to Componets and puts it on the main list under its group.
''' </summary>
Public Class frmAddItem

    ''' <summary>
    ''' Fills the category choices from ComCat's DisplayName column in alphabetical order. Clearing
    ''' first keeps a reload from listing each name twice. Any database error goes to HandleError as
    ''' the full exception text and leaves the list as far as it got.
    ''' </summary>
    Private Sub frmAddItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboCategory.Items.Clear()
        Dim sSQL As String = "select DisplayName from ComCat ORDER BY DisplayName"
        Dim sSQLCon As OleDb.OleDbConnection
        Dim sSQLRead As OleDb.OleDbDataReader
        Try
            sSQLCon = New OleDb.OleDbConnection(ConnectionString)
            sSQLCon.Open()
            sSQLRead = New OleDb.OleDbCommand(sSQL, sSQLCon).ExecuteReader()
            Do While sSQLRead.Read()
                cboCategory.Items.Add(sSQLRead("DisplayName").ToString)
            Loop
            sSQLRead.Close()
            sSQLCon.Close()
            sSQLCon.Dispose()
        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' The checks run in the order name, address, category and stop at the first empty box, so
        ' only one message shows per press.
        If txtName.Text = "" Then
            DisplayInformationMsg("Please enter a device name")
            Exit Sub
        End If
        If txtIP.Text = "" Then
            DisplayInformationMsg("Please enter an IP/DNS address")
            Exit Sub
        End If
        If cboCategory.Text = "" Then
            DisplayInformationMsg("Please select a category")
            Exit Sub
        End If

        Try
            Dim sqlConnection1 As New OleDb.OleDbConnection(ConnectionString)
            ' The values are bound positionally in the order name, address, category.
            Dim cmd2 As New OleDb.OleDbCommand("INSERT INTO Componets(ComName,ComIP,ComCat) VALUES(?,?,?)", sqlConnection1)
            cmd2.Parameters.AddWithValue("?", txtName.Text)
            cmd2.Parameters.AddWithValue("?", txtIP.Text)
            cmd2.Parameters.AddWithValue("?", cboCategory.Text)
            sqlConnection1.Open()
            cmd2.ExecuteNonQuery()
            sqlConnection1.Close()
            sqlConnection1.Dispose()
        Catch ex As Exception
            HandleError(ex.ToString)
            ' Leaving here on a failed insert keeps the boxes filled and skips AddItemToView, so
            ' nothing is listed that was not stored.
            Exit Sub
        End Try

        AddItemToView(txtName.Text)
        ' Clearing the boxes readies the form for the next device. SelectedIndex -1 also empties
        ' cboCategory.Text, so the category must be chosen again.
        txtName.Text = ""
        txtIP.Text = ""
        cboCategory.SelectedIndex = -1
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
