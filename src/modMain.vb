' Shared settings and helpers for a network-monitor window: a ping that runs on a worker thread
' while the caller keeps the UI responsive, and lookups in a Jet database file beside the
' executable. AddItemToView reads a component row, has frmMain add it to the group for its
' category, and then calls SetImageforItem. SetImageforItem chooses that item's list view image,
' using GetImageIndex to map the category to an image. Ping and PingWork pass the target and the
' answer through module fields. Every database helper reports failures through HandleError's
' message box.
Imports System.Data.OleDb
Imports System.Threading

Module modMain
    Public databasepath As String = Application.StartupPath & "\data.dat"
    ''' <summary>
    ''' Built once when the module is initialized, from databasepath declared above it, so later
    ''' changes to databasepath do not reach this string.
    ''' </summary>
    Public ConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Ole DB Services=-4; Data Source=" & databasepath
    ''' <summary>
    ''' Milliseconds passed to My.Computer.Network.Ping as its timeout.
    ''' </summary>
    Public PingTimeOut As Short = 1000
    Public EnableScanning As Boolean = True
    Public SoundsEnabled As Boolean
    Public EmailsEnabled As Boolean
    Public EmailAddress As String
    Public SMTPServer As String
    Public SoundName As String

    ''' <summary>
    ''' Written by Ping and read by PingWork on the worker thread.
    ''' </summary>
    Private servertoping As String = ""
    Private Result As Boolean
    ''' <summary>
    ''' Image indexes for DOWN and REPAIR items; UP items take theirs from the category table
    ''' instead.
    ''' </summary>
    Private DownIndex As Integer = 0
    Private RepairIndex As Integer = 1

    Public Function Ping(ByVal server As String) As Boolean
        servertoping = server

        Application.DoEvents()
        Dim pingthread As New Threading.Thread(AddressOf PingWork)
        pingthread.Start()

        ' Pumps window messages until the worker ends, so Result is final when it is returned.
        Do While pingthread.IsAlive
            Application.DoEvents()
        Loop
        Return Result
    End Function
    Private Sub PingWork()
        Try
            If My.Computer.Network.Ping(servertoping, PingTimeOut) Then
                Result = True
            Else
                Result = False
            End If
        Catch ex As Exception
            Result = False
        End Try
    End Sub

    ''' <summary>
    ''' Status must be exactly "UP", "DOWN" or "REPAIR"; any other value leaves the image alone. If
    ''' the list has no item whose text matches ComName, the assignment fails and the error is shown
    ''' through HandleError.
    ''' </summary>
    Public Sub SetImageforItem(ByVal ComName As String, ByVal Status As String)
        Dim query As String = "select ComCat from Componets WHERE ComName = ?"
        Dim Cat As String = ""
        Try
            Dim cn As New OleDbConnection(ConnectionString)
            Dim cmd As OleDbCommand
            Dim rd As OleDbDataReader
            cn.Open()
            cmd = New OleDbCommand(query, cn)
            cmd.Parameters.AddWithValue("?", ComName)
            rd = cmd.ExecuteReader()
            While rd.Read
                Cat = rd("ComCat").ToString
                If Status = "UP" Then
                    frmMain.lvMain.FindItemWithText(ComName, False, 0, False).ImageIndex = GetImageIndex(Cat)
                ElseIf Status = "DOWN" Then
                    frmMain.lvMain.FindItemWithText(ComName, False, 0, False).ImageIndex = DownIndex
                ElseIf Status = "REPAIR" Then
                    frmMain.lvMain.FindItemWithText(ComName, False, 0, False).ImageIndex = RepairIndex
                End If

            End While
            rd.Close()
            cn.Close()
            cn.Dispose()

        Catch ex As Exception
            HandleError(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Returns the ImageIndex of the last matching row, or 0 when there is no match or the query
    ''' fails.
    ''' </summary>
    Private Function GetImageIndex(ByVal DisplayName As String) As Integer
        Dim query As String = "select ImageIndex from ComCat WHERE DisplayName = ?"
        Dim Index As Integer = 0
        Try
            Dim cn As New OleDbConnection(ConnectionString)
            Dim cmd As OleDbCommand
            Dim rd As OleDbDataReader
            cn.Open()
            cmd = New OleDbCommand(query, cn)
            cmd.Parameters.AddWithValue("?", DisplayName)
            rd = cmd.ExecuteReader()
            While rd.Read
                Index = CInt(rd("ImageIndex").ToString)
            End While
            rd.Close()
            cn.Close()
            cn.Dispose()
        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
        Return Index
    End Function

    Public Sub DisplayInformationMsg(ByVal message As String)
        MsgBox(message, MsgBoxStyle.Information, "Runtime Network Monitor")
    End Sub

    Public Sub HandleError(ByVal ErrorMsg As String)
        MsgBox(ErrorMsg)
    End Sub

    Public Sub AddItemToView(ByVal name As String)
        Dim qry As String = "select * from Componets WHERE ComName = ?"
        Try
            Dim cn As New OleDbConnection(ConnectionString)
            Dim cmd As OleDbCommand
            Dim rd As OleDbDataReader
            cn.Open()

            cmd = New OleDbCommand(qry, cn)
            cmd.Parameters.AddWithValue("?", name)
            rd = cmd.ExecuteReader()
            While rd.Read
                Dim lvg As ListViewGroup = frmMain.LookupGroup(rd("ComCat").ToString)

                ' The item must be added before SetImageforItem runs, because that method finds it
                ' by its text.
                frmMain.AddItem(CStr(rd("ComName")), lvg)
                SetImageforItem(CStr(rd("ComName")), "UP")
                frmMain.lvMain.Refresh()
            End While
            rd.Close()
            cn.Close()
            cn.Dispose()
        Catch ex As Exception
            HandleError(ex.ToString)
        End Try
    End Sub
    Public Sub DeleteDevice(ByVal DeviceName As String)

    End Sub
End Module
