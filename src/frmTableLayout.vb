Imports System.Data.SqlServerCe

''' <summary>
''' Table Layout lists the tables in use; choosing one opens its order in Table Order. Panel1,
''' shown for Table Setup, adds and deletes tables.
''' </summary>
Public Class frmTableLayout
    Private conn As SqlCeConnection

    Private Sub frmTableLayout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        conn = New SqlCeConnection(hostConStr & "\db\TableDb" & dwp)
        readTables()
    End Sub

    Private Sub readTables()
        ' The same tables as Table Order lists, each name in its status colour.
        dbDataToDgv(True, dgvLayout, conn, "SELECT TableName, Invoice, Status FROM TableTb Where Status> 0 Order By Status DESC, TableName")
        dgvLayout.Columns(1).Visible = False
        dgvLayout.Columns(2).Visible = False
        For Each r As DataGridViewRow In dgvLayout.Rows
            r.Cells(0).Style.ForeColor = tbColor(r.Cells(2).Value)
        Next
        If Panel1.Visible Then dbDataToDgv(True, dgvSetup, conn, "SELECT TableName, Invoice, Status FROM TableTb Order By TableName")
    End Sub

    Private Sub dgvLayout_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLayout.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim tb As String = dgvLayout(0, e.RowIndex).Value
        ' useTable refuses a table held by another, as in Table Order.
        If useTable(tb, True, 1, space0, space0) = "1" Then Exit Sub
        tableArray(0) = tb
        tableArray(1) = dgvLayout(1, e.RowIndex).Value
        tableArray(2) = dgvLayout(2, e.RowIndex).Value
        ' frmTableOrder_Load reads the order and focuses the table when its Tag is set.
        frmTableOrder.Tag = tb
        Me.Close()
        myFormLoad(frmTableOrder, False, 2)
    End Sub

    Private Sub btAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAdd.Click
        Dim st As String = txTable.Text
        If az09s(st) < 1 Then
            MsgBox("Enter a table name of letters and digits", , "Table Setup")
            Exit Sub
        End If
        Try
            Dim cmd As New SqlCeCommand("INSERT INTO TableTb (TableName, Invoice, Status) VALUES (@TableName, @Invoice, 1)", conn)
            cmd.Parameters.Add("@TableName", SqlDbType.NVarChar, 10, "TableName").Value = st
            cmd.Parameters.Add("@Invoice", SqlDbType.NVarChar, 20, "Invoice").Value = myRnd()
            conn.Open()
            cmd.ExecuteNonQuery()
            txTable.Text = space0
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 258 " & ex.Message, True, "R")
        Finally
            conn.Close()
        End Try
        readTables()
    End Sub

    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        If dgvSetup.Rows.Count < 1 Then Exit Sub
        dbDeleteDataDgv(dgvSetup, 0, conn, "DELETE FROM TableTb", " WHERE TableName = '")
        readTables()
    End Sub

    Private Sub frmTableLayout_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Table Setup disabled the main window's commands before it opened this dialog.
        MDIMain1.Panel1.Enabled = True
        MDIMain1.Panel2.Enabled = True
        conn.Dispose()
    End Sub

End Class
