Imports System.Data.SqlServerCe

Partial Module ModData
    Public Sub dbDeleteDataDgv(ByVal dgv As DataGridView, ByVal gridField As Integer, ByVal conn As SqlCeConnection, ByVal connstr As String, ByVal connstr2 As String)
        Try
            ' Zero or one selected row deletes only the current cell's row.
            If dgv.SelectedRows.Count < 2 Then
                If MsgBox("Confirm delete current row", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                ' connstr2 ends with an opening quote, so the key's single quotes are doubled to
                ' keep it inside the literal. Appending "" turns Nothing into an empty string.
                dbExecuteNonQuery(conn, connstr & connstr2 & Replace(dgv(gridField, dgv.CurrentCell.RowIndex).Value & "", "'", "''") & "'")
                dgv.Rows.RemoveAt(dgv.CurrentCell.RowIndex)
            Else
                If dgv.SelectedRows.Count = dgv.Rows.Count Then
                    If MsgBox("Confirm delete all rows", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    ' With every row selected, connstr runs without the key condition.
                    dbExecuteNonQuery(conn, connstr)
                    dgv.Rows.Clear()
                Else
                    If MsgBox("Confirm delete " & dgv.SelectedRows.Count & " rows", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                    dgv.Visible = False
                    ' This walks backwards because RemoveAt shifts the indices of later rows.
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
            ' deleted.
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 259" & ex.Message, True, "R")
        End Try
    End Sub
    Public Sub dbDataToDgv(ByVal colCount As Boolean, ByVal dgv As DataGridView, ByVal conn As SqlCeConnection, ByVal sqlStr As String)
        Try
            Dim cmd As New SqlCeCommand(sqlStr, conn)
            ' conn must be closed on entry, because Open on an open connection throws.
            cmd.Connection.Open()
            Dim dr As SqlCeDataReader = cmd.ExecuteReader
            Dim ROW As Integer = 0
            Dim col As Integer
            ' When colCount is False, the grid must already have at least FieldCount columns.
            If colCount = True Then dgv.ColumnCount = dr.FieldCount
            dgv.Rows.Clear()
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
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 262" & ex.Message, True, "R")
        End Try
    End Sub
    Public Sub deleteSelected(ByVal da As SqlCeDataAdapter, ByVal ds As DataSet, ByVal dataTable As String, ByVal dataField As Integer, ByVal dgv As DataGridView, ByVal gridField As Integer)
        If dgv.SelectedRows.Count < 2 Then
            If MsgBox("Confirm delete current row", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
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
            For index = dgv.Rows.Count - 1 To 0 Step -1
                If dgv.Rows(index).Selected = True Then
                    ' Only the first dataset row matching the grid key is deleted.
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
        If conn.State = ConnectionState.Closed Then conn.Open()
    End Sub
    Public Sub disposeConn(ByVal conn As SqlCeConnection)
        ' A connection that is not Open is left undisposed.
        If conn IsNot Nothing AndAlso conn.State = ConnectionState.Open Then conn.Dispose()
    End Sub
    Public Sub disposeDataObject(ByVal da As SqlCeDataAdapter, ByVal ds As DataSet, ByVal conn As SqlCeConnection)
        For Each dt As DataTable In ds.Tables
            dt.Dispose()
        Next
        da.Dispose()
        ds.Dispose()
        disposeConn(conn)
    End Sub
End Module
