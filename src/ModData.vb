' Helpers for SQL Server Compact databases that fill and delete DataGridView rows, keep a DataSet
' table in step with the database through a data adapter, read whole tables into string arrays,
' and read or set the Status of an invoice's row in TableTb. Grid deletes go one of two ways: they
' either run SQL for each row through dbExecuteNonQuery, or they mark DataRows deleted and write
' them back with doOrder1. Helpers that open a connection passed to them need it closed on entry.
' Most errors are shown through statusMessage with a numbered code instead of being thrown.
Imports System.Data.SqlServerCe

Partial Module ModData
    ''' <summary>
    ''' Deletes the selected grid rows from the database and the grid after a Yes/No prompt. With
    ''' fewer than two rows selected, the current cell's row is deleted by its key in column
    ''' gridField. When every row is selected, connstr runs alone, so connstr must delete the whole
    ''' table and connstr2 must narrow it to one key, ending with an opening quote. Example: the key
    ''' O'Neil runs connstr &amp; connstr2 &amp; "O''Neil'".
    ''' </summary>
    Public Sub dbDeleteDataDgv(ByVal dgv As DataGridView, ByVal gridField As Integer, ByVal conn As SqlCeConnection, ByVal connstr As String, ByVal connstr2 As String)
        Try
            If dgv.SelectedRows.Count < 2 Then
                If MsgBox("Confirm delete current row", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                dbExecuteNonQuery(conn, connstr & connstr2 & Replace(dgv(gridField, dgv.CurrentCell.RowIndex).Value & "", "'", "''") & "'")
                dgv.Rows.RemoveAt(dgv.CurrentCell.RowIndex)
            Else
                If dgv.SelectedRows.Count = dgv.Rows.Count Then
                    If MsgBox("Confirm delete all rows", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    dbExecuteNonQuery(conn, connstr)
                    dgv.Rows.Clear()
                Else
                    If MsgBox("Confirm delete " & dgv.SelectedRows.Count & " rows", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    dgv.Visible = False
                    ' The loop walks from the last row up, so RemoveAt does not shift rows still
                    ' to be visited. A row leaves the grid only after its delete has run without
                    ' an exception.
                    For index = dgv.Rows.Count - 1 To 0 Step -1
                        If dgv.Rows(index).Selected = True Then
                            dbExecuteNonQuery(conn, connstr & connstr2 & Replace(dgv(gridField, index).Value & "", "'", "''") & "'")
                            dgv.Rows.RemoveAt(index)
                        End If
                    Next index
                    dgv.Visible = True
                End If
            End If
        Catch ex As Exception
            ' An error is shown in the status bar and not rethrown. Rows deleted before it stay
            ' deleted, and a grid hidden for the deletes is shown again.
            dgv.Visible = True
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 259" & ex.Message, True, "R")
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the grid's rows with every record that sqlStr returns, copying field col into grid
    ''' column col. When colCount is False the grid keeps its columns, so it needs at least as many
    ''' columns as the query returns. conn must be closed on entry because Open is called on it.
    ''' </summary>
    Public Sub dbDataToDgv(ByVal colCount As Boolean, ByVal dgv As DataGridView, ByVal conn As SqlCeConnection, ByVal sqlStr As String)
        Try
            Dim cmd As New SqlCeCommand(sqlStr, conn)
            cmd.Connection.Open()
            Dim dr As SqlCeDataReader = cmd.ExecuteReader
            Dim ROW As Integer = 0
            Dim col As Integer
            If colCount = True Then dgv.ColumnCount = dr.FieldCount
            dgv.Rows.Clear()
            ' Rows are cleared first, so the n-th record goes into grid row n-1, which ROW tracks.
            While dr.Read = True
                dgv.Rows.Add()
                For col = 0 To dr.FieldCount - 1
                    dgv(col, ROW).Value = dr(col)
                Next col
                ROW = ROW + 1
            End While
            dr.Close()
            cmd.Connection.Close()
            cmd.Dispose()
        Catch ex As Exception
            ' On error the connection is closed so the next caller can open it again.
            conn.Close()
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 262" & ex.Message, True, "R")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected grid rows and their DataRows in ds.Tables(dataTable), matching grid
    ''' column gridField against field dataField. doOrder1 writes each delete to the database
    ''' straight away. A grid row with no matching DataRow stays in the grid. Nothing is caught
    ''' here; database errors are shown by doOrder1.
    ''' </summary>
    Public Sub deleteSelected(ByVal da As SqlCeDataAdapter, ByVal ds As DataSet, ByVal dataTable As String, ByVal dataField As Integer, ByVal dgv As DataGridView, ByVal gridField As Integer)
        If dgv.SelectedRows.Count < 2 Then
            If MsgBox("Confirm delete current row", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' The loop stops at the first match, since Delete and Update change the Rows
            ' collection being enumerated.
            For Each row As DataRow In ds.Tables(dataTable).Rows
                If dgv(gridField, dgv.CurrentCell.RowIndex).Value = row(dataField) Then
                    row.Delete()
                    dgv.Rows.RemoveAt(dgv.CurrentCell.RowIndex)
                    doOrder1(da, ds, dataTable)
                    Exit For
                End If
            Next
        Else
            If MsgBox("Confirm delete " & dgv.SelectedRows.Count & " rows", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' Both loops run backwards so removals do not shift rows not yet visited. For each
            ' grid row, only the highest-indexed matching DataRow is deleted.
            For index = dgv.Rows.Count - 1 To 0 Step -1
                If dgv.Rows(index).Selected = True Then
                    For index2 = ds.Tables(dataTable).Rows.Count - 1 To 0 Step -1
                        If dgv(gridField, index).Value = ds.Tables(dataTable).Rows(index2)(dataField) Then
                            ds.Tables(dataTable).Rows(index2).Delete()
                            dgv.Rows.RemoveAt(index)
                            doOrder1(da, ds, dataTable)
                            Exit For
                        End If
                    Next index2
                End If
            Next index
        End If
    End Sub
    Public Sub openConn(ByVal conn As SqlCeConnection)
        ' A connection that is already open, or in any state other than Closed, is left as it is.
        If conn.State = ConnectionState.Closed Then conn.Open()
    End Sub
    Public Sub disposeConn(ByVal conn As SqlCeConnection)
        If conn IsNot Nothing Then conn.Dispose()
    End Sub
    ''' <summary>
    ''' Disposes each table of ds, then the adapter, the set and conn. Only conn may be Nothing.
    ''' </summary>
    Public Sub disposeDataObject(ByVal da As SqlCeDataAdapter, ByVal ds As DataSet, ByVal conn As SqlCeConnection)
        For Each dt As DataTable In ds.Tables
            dt.Dispose()
        Next
        da.Dispose()
        ds.Dispose()
        disposeConn(conn)
    End Sub
    ''' <summary>
    ''' Runs sql on conn, which must be closed on entry and is closed again after. Errors are thrown
    ''' to the caller, so dbDeleteDataDgv keeps a grid row whose delete failed.
    ''' </summary>
    Public Sub dbExecuteNonQuery(ByVal conn As SqlCeConnection, ByVal sql As String)
        Dim cmd As New SqlCeCommand(sql, conn)
        Try
            conn.Open()
            cmd.ExecuteNonQuery()
        Finally
            ' Closing in Finally leaves conn closed for the next call, which opens it again.
            conn.Close()
            cmd.Dispose()
        End Try
    End Sub
    Public Sub doOrder1(ByVal da As SqlCeDataAdapter, ByVal ds As DataSet, ByVal dataTable As String)
        Try
            ' The adapter's insert, update and delete commands store the rows' changes.
            da.Update(ds, dataTable)
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 252 " & ex.Message, True, "R")
        End Try
    End Sub
    ''' <summary>
    ''' Points da at sqlStr and reloads dataTable in ds from it. If Fill fails, the error is shown
    ''' and the table may be left emptied.
    ''' </summary>
    Public Sub daSelectCmd(ByVal da As SqlCeDataAdapter, ByVal ds As DataSet, ByVal conn As SqlCeConnection, ByVal dataTable As String, ByVal sqlStr As String)
        Try
            da.SelectCommand = New SqlCeCommand(sqlStr, conn)
            avoidDupTable(ds, dataTable)
            da.Fill(ds.Tables(dataTable))
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 253 " & ex.Message, True, "R")
        End Try
    End Sub
    ''' <summary>
    ''' Leaves dataTable in ds and empty, so the next Fill does not add its rows a second time.
    ''' </summary>
    Public Sub avoidDupTable(ByVal ds As DataSet, ByVal dataTable As String)
        If ds.Tables.Contains(dataTable) Then ds.Tables(dataTable).Clear() Else ds.Tables.Add(dataTable)
    End Sub
    ''' <summary>
    ''' Every row of dataTable in the database selfConStr &amp; dbPath goes into arr(field, row); a
    ''' table with no rows gives an upper bound of -1 for the rows.
    ''' </summary>
    Public Sub readMenu(ByVal dbPath As String, ByVal dataTable As String, ByRef arr As String(,))
        Dim conn As New SqlCeConnection(selfConStr & dbPath & dwp)
        Try
            Dim cmd As New SqlCeCommand("SELECT * FROM " & dataTable, conn)
            conn.Open()
            Dim dr As SqlCeDataReader = cmd.ExecuteReader
            ' Rows are buffered in a list because their count is known only after the last Read.
            ' The reader stays open, so FieldCount is still valid below.
            Dim rows As New List(Of String())
            While dr.Read
                Dim r(dr.FieldCount - 1) As String
                For col = 0 To dr.FieldCount - 1
                    ' Appending "" turns a DBNull field into an empty string.
                    r(col) = dr(col) & ""
                Next
                rows.Add(r)
            End While
            ' Example: 4 fields and 3 rows give arr(3, 2), so arr(col, row) holds field col of
            ' record row.
            ReDim arr(dr.FieldCount - 1, rows.Count - 1)
            For row = 0 To rows.Count - 1
                For col = 0 To dr.FieldCount - 1
                    arr(col, row) = rows(row)(col)
                Next
            Next
            dr.Close()
            cmd.Dispose()
        Catch ex As Exception
            ' If the error comes before the ReDim, arr keeps the value the caller passed in.
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 254 " & ex.Message, True, "R")
        Finally
            conn.Close()
        End Try
    End Sub
    Public Sub readStaff(ByVal dbPath As String, ByVal dataTable As String, ByRef arr As String(,))
        ' Reads the table exactly as readMenu does.
        readMenu(dbPath, dataTable, arr)
    End Sub
    ''' <summary>
    ''' The Status of the TableTb row whose Invoice is invoice, 0 when there is none. flag is not
    ''' used: the table database is always the host's.
    ''' </summary>
    Public Function statusOfInvoice(ByVal invoice As String, ByVal flag As Boolean) As Integer
        Dim conn As New SqlCeConnection(hostConStr & "\db\TableDb" & dwp)
        ' 0 is also returned when the query fails.
        statusOfInvoice = 0
        Try
            Dim cmd As New SqlCeCommand("SELECT Status FROM TableTb WHERE Invoice = @Invoice", conn)
            cmd.Parameters.Add("@Invoice", SqlDbType.NVarChar, 20, "Invoice").Value = invoice
            conn.Open()
            Dim dr As SqlCeDataReader = cmd.ExecuteReader
            ' Only the first matching row is read, and its Status is converted to Integer.
            If dr.Read Then statusOfInvoice = dr(0)
            dr.Close()
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 256 " & ex.Message, True, "R")
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Sets Status of the TableTb row whose Invoice is invoice; flag is not used, as in
    ''' statusOfInvoice.
    ''' </summary>
    Public Sub changeStatusInTableDb(ByVal status As Integer, ByVal invoice As String, ByVal flag As Boolean)
        Dim conn As New SqlCeConnection(hostConStr & "\db\TableDb" & dwp)
        Try
            Dim cmd As New SqlCeCommand("UPDATE TableTb SET Status = @Status WHERE Invoice = @Invoice", conn)
            cmd.Parameters.Add("@Status", SqlDbType.Int, 4, "Status").Value = status
            cmd.Parameters.Add("@Invoice", SqlDbType.NVarChar, 20, "Invoice").Value = invoice
            conn.Open()
            ' When no row has this invoice, nothing changes and no error is raised.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 257 " & ex.Message, True, "R")
        Finally
            conn.Close()
        End Try
    End Sub
End Module
