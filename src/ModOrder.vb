' Drives an order grid whose rows 0 to 13 are fixed summary rows and whose rows from index 14 on
' are order lines. addOrderCommon2 builds a line through initGridRow at the index insertPosition
' chooses, and calTotal recomputes the summary cells from the lines. saveHeader and updateHeader
' copy summary rows 0 to 13 into a DataSet table and pass it to doOrder1, while dataOrderInsert
' and dataOrderUpdate prepare the adapter commands that write OrderTb rows.
Imports System.Data.SqlServerCe

Module ModOrder
    ''' <summary>
    ''' Reads the file named selfData\db\ plus the label's name plus tbl, so a label lbA with tbl 5
    ''' reads lbA5; a missing file shows 0, and the button caption repeats the label text.
    ''' </summary>
    Public Sub getConfirmOption(ByVal lb As Label, ByVal bt As Button, ByVal tbl As String)
        If My.Computer.FileSystem.FileExists(selfData & "\db\" & lb.Name & tbl) Then
            lb.Text = My.Computer.FileSystem.ReadAllText(selfData & "\db\" & lb.Name & tbl)
        Else
            lb.Text = "0"
        End If
        bt.Text = "Confirm " & lb.Text
    End Sub
    ''' <summary>
    ''' Returns -1 for fewer than 14 rows. Otherwise it scans lines upward from the bottom and
    ''' returns the index just after the last line whose column 6 is under 50, or 14 if there is
    ''' none; with column 6 values 10, 10, 60, 60 in rows 14 to 17 it returns 16.
    ''' </summary>
    Public Function insertPosition(ByVal dgv As DataGridView) As Integer
        Dim i2 As Integer = -1
        If dgv.Rows.Count >= 14 Then
            For i2 = dgv.Rows.Count - 1 To 14 Step -1
                If dgv.Item(6, i2).Value < 50 Then Exit For
            Next
            i2 = i2 + 1
        End If
        Return i2
    End Function

    Public Sub calTotal(ByVal dgv As DataGridView)
        Dim SubTotal1, disc1, subDis As Single
        Dim i As Integer
        Dim Service, Tax, tax2, taxPer As Single
        SubTotal1 = 0
        ' Rows 0 to 5 of column 3 are summed into row 11, which is later compared against the
        ' amount due.
        For i = 0 To 5
            SubTotal1 = SubTotal1 + dgv.Item(3, i).Value
        Next
        dgv.Item(3, 11).Value = SubTotal1
        Tax = 0
        Service = 0
        taxPer = 0
        tax2 = 0
        subDis = 0
        disc1 = 0
        ' Each line adds its net after discount to taxPer, its discount to subDis and the tax
        ' included in its net to Tax; column 17 is the price, column 0 the quantity and column 18
        ' the tax rate.
        For i = 14 To dgv.Rows.Count - 1
            ' Row 9 column 2 holds the discount percent. For price 11, quantity 2 and 10%, the net
            ' is 19.8 and the discount is 2.2. With a rate of 10, Service, the tax inside the net, is
            ' 19.8 * 10 / 110 = 1.8.
            tax2 = dgv.Item(17, i).Value * (100 - dgv.Item(2, 9).Value) * dgv.Item(0, i).Value / 100
            taxPer = taxPer + tax2
            disc1 = dgv.Item(17, i).Value * dgv.Item(0, i).Value - tax2
            subDis = subDis + disc1
            Service = tax2 * dgv.Item(18, i).Value / (100 + dgv.Item(18, i).Value)
            Tax = Tax + Service
        Next
        ' With no order lines, column 3 of rows 6 to 13 is cleared, discarding the row 11 sum and
        ' row 8 as well, so every total below comes out 0 and row 12 reads Change.
        If dgv.Rows.Count = 14 Then
            For i = 6 To 13
                dgv.Item(3, i).Value = 0
            Next
        End If
        ' In the example above, row 7 gets 2.2 + 19.8 = 22, row 9 gets 2.2 and row 10 gets 19.8
        ' plus row 8.
        dgv.Item(3, 6).Value = Tax
        dgv.Item(3, 7).Value = subDis + taxPer
        dgv.Item(2, 13).Value = dgv.Item(3, 6).Value
        dgv.Item(3, 13).Value = dgv.Item(3, 7).Value
        dgv.Item(3, 9).Value = subDis
        dgv.Item(3, 10).Value = taxPer + dgv.Item(3, 8).Value
        ' If rows 0 to 5 sum to 30 and row 8 is 0, row 12 is 30 - 19.8 = 10.2, shown in row 13
        ' column 0 and labelled Change; a negative result is labelled Balance Due.
        dgv.Item(3, 12).Value = dgv.Item(3, 11).Value - dgv.Item(3, 10).Value
        dgv.Item(0, 13).Value = Format(dgv.Item(3, 12).Value, dec2)
        If dgv.Item(3, 12).Value >= 0 Then
            dgv.Item(9, 12).Value = "Change"
        Else
            dgv.Item(9, 12).Value = "Balance Due"
        End If
    End Sub

    ''' <summary>
    ''' Builds a line at rowNo from row i of a (field, row) menu array, with field 8 as the price
    ''' and field 9 as the tax rate; column 6 gets 10, which keeps the line below 50 for
    ''' insertPosition.
    ''' </summary>
    Public Sub addOrderCommon2(ByVal dgv As DataGridView, ByVal rowNo As Integer, _
                               ByVal r8(,) As String, ByVal i As Integer)
        initGridRow(dgv, rowNo)
        dgv.Item(1, rowNo).Value = r8(1, i)
        ' Tax included in the price: for price 11 and rate 10 this is 10 * 11 / 110 = 1.00. The
        ' quantity in column 0 stays at the 0 set by initGridRow.
        dgv.Item(2, rowNo).Value = Format(r8(9, i) * Val(r8(8, i)) / (100 + Val(r8(9, i))), dec2)
        dgv.Item(3, rowNo).Value = r8(8, i)
        dgv.Item(5, rowNo).Value = r8(3, i)
        dgv.Item(6, rowNo).Value = 10
        dgv.Item(7, rowNo).Value = myRnd()
        dgv.Item(8, rowNo).Value = r8(0, i)
        dgv.Item(9, rowNo).Value = r8(1, i)
        dgv.Item(10, rowNo).Value = r8(2, i)
        dgv.Item(14, rowNo).Value = myDate()
        ' Column 16 takes the first 8 characters of the myDate value, so that value must be at
        ' least 8 characters long.
        dgv.Item(16, rowNo).Value = dgv.Item(14, rowNo).Value.Substring(0, 8)
        dgv.Item(17, rowNo).Value = r8(8, i)
        dgv.Item(18, rowNo).Value = r8(9, i)
    End Sub

    ''' <summary>
    ''' Inserts a row at r1, pushing later rows down, with columns 0, 2, 3, 6, 17 and 18 set to 0 so
    ''' calTotal's arithmetic sees numbers and the rest set to an empty string.
    ''' </summary>
    Public Sub initGridRow(ByVal dgv As DataGridView, ByVal r1 As Integer)
        Dim j As Integer = 0
        Dim s0 As String = space0
        dgv.Rows.Insert(r1)
        dgv.Item(0, r1).Value = j
        dgv.Item(2, r1).Value = j
        dgv.Item(3, r1).Value = j
        dgv.Item(6, r1).Value = j
        dgv.Item(17, r1).Value = j
        dgv.Item(18, r1).Value = j
        dgv.Item(1, r1).Value = s0
        dgv.Item(4, r1).Value = s0
        dgv.Item(5, r1).Value = s0
        For j = 7 To 16
            dgv.Item(j, r1).Value = s0
        Next
    End Sub

    ''' <summary>
    ''' For each summary row, finds the first DataTable row whose column 7 equals grid column 7 and
    ''' copies the other 18 columns into it, leaving the key column unchanged; an empty grid writes
    ''' nothing.
    ''' </summary>
    Public Sub updateHeader(ByVal dgv As DataGridView, ByVal da As SqlCeDataAdapter, _
                            ByVal ds As DataSet, ByVal tbName As String)
        Dim i As Integer
        Dim r1 As DataRow
        Dim key As String = space0
        Dim j As Integer
        If dgv.Rows.Count < 1 Then Exit Sub
        For i = 0 To 13
            For Each r1 In ds.Tables(tbName).Rows
                If r1.Item(7) = dgv.Item(7, i).Value Then
                    ' When lines exist, the first line's column 14 is copied to row 13 and its
                    ' first 8 characters go into each matched row's column 16.
                    If dgv.Rows.Count > 14 Then
                        key = dgv.Item(14, 14).Value
                        If i = 13 Then dgv.Item(14, 13).Value = key
                        dgv.Item(16, i).Value = key.Substring(0, 8)
                    End If
                    r1.BeginEdit()
                    For j = 0 To 18
                        If j <> 7 Then r1.Item(j) = dgv.Item(j, i).Value
                    Next
                    r1.EndEdit()
                    Exit For
                End If
            Next
        Next
        doOrder1(da, ds, tbName)
    End Sub

    ''' <summary>
    ''' Adds 14 new DataTable rows from grid rows 0 to 13 with all 19 columns, so the grid must hold
    ''' at least 14 rows; the grid's Tag is then cleared.
    ''' </summary>
    Public Sub saveHeader(ByVal dgv As DataGridView, ByVal da As SqlCeDataAdapter, _
                            ByVal ds As DataSet, ByVal tbName As String)
        Dim i As Integer
        Dim j As Integer
        Dim r1 As DataRow
        For i = 0 To 13
            r1 = ds.Tables(tbName).NewRow()
            r1.BeginEdit()
            For j = 0 To 18
                r1.Item(j) = dgv.Item(j, i).Value
            Next
            r1.EndEdit()
            ds.Tables(tbName).Rows.Add(r1)
        Next
        doOrder1(da, ds, tbName)
        dgv.Tag = space0
    End Sub

    ''' <summary>
    ''' Each parameter takes its value from the DataTable column of the same name, not by position.
    ''' OrderCode is both set and used in Where, so a row is found by the OrderCode value it holds.
    ''' </summary>
    Public Sub dataOrderUpdate(ByVal da As SqlCeDataAdapter, ByVal conn As SqlCeConnection)
        ' http://technet.microsoft.com/en-us/library/system.data.sqlserverce.sqlcedataadapter.updatecommand.aspx
        ' Create the UpdateCommand.
        da.UpdateCommand = New SqlCeCommand( _
            "Update OrderTb Set q=@q, Details=@Details, Tax=@Tax, Cost=@Cost, u=@u, Printer=@Printer, " & _
            "Status=@Status, OrderCode=@OrderCode, MenuCode=@MenuCode, " & _
            "MenuItem=@MenuItem, GroupCode=@GroupCode, Priority=@Priority, " & _
            "Invoice=@Invoice, Staff=@Staff, DateTime=@DateTime, " & _
            "Remark=@Remark, Move1=@Move1, Price=@Price, Tax2=@Tax2 Where OrderCode=@OrderCode")

        ' Add the parameters for the UpdateCommand.
        da.UpdateCommand.Parameters.Add("@q", SqlDbType.Real, 4, "q")
        da.UpdateCommand.Parameters.Add("@Details", SqlDbType.NVarChar, 140, "Details")
        da.UpdateCommand.Parameters.Add("@Tax", SqlDbType.Real, 4, "Tax")
        da.UpdateCommand.Parameters.Add("@Cost", SqlDbType.Real, 4, "Cost")
        da.UpdateCommand.Parameters.Add("@u", SqlDbType.NVarChar, 1, "u")
        da.UpdateCommand.Parameters.Add("@Printer", SqlDbType.NVarChar, 40, "Printer")
        da.UpdateCommand.Parameters.Add("@Status", SqlDbType.Int, 4, "Status")
        da.UpdateCommand.Parameters.Add("@OrderCode", SqlDbType.NVarChar, 20, "OrderCode")
        da.UpdateCommand.Parameters.Add("@MenuCode", SqlDbType.NVarChar, 16, "MenuCode")
        da.UpdateCommand.Parameters.Add("@MenuItem", SqlDbType.NVarChar, 40, "MenuItem")
        da.UpdateCommand.Parameters.Add("@GroupCode", SqlDbType.NVarChar, 16, "GroupCode")
        da.UpdateCommand.Parameters.Add("@Priority", SqlDbType.NVarChar, 1, "Priority")
        da.UpdateCommand.Parameters.Add("@Invoice", SqlDbType.NVarChar, 20, "Invoice")
        da.UpdateCommand.Parameters.Add("@Staff", SqlDbType.NVarChar, 20, "Staff")
        da.UpdateCommand.Parameters.Add("@DateTime", SqlDbType.NVarChar, 14, "DateTime")
        da.UpdateCommand.Parameters.Add("@Remark", SqlDbType.NVarChar, 100, "Remark")
        da.UpdateCommand.Parameters.Add("@Move1", SqlDbType.NVarChar, 10, "Move1")
        da.UpdateCommand.Parameters.Add("@Price", SqlDbType.Real, 4, "Price")
        da.UpdateCommand.Parameters.Add("@Tax2", SqlDbType.Real, 4, "Tax2")

        ' Set the SqlCeConnection.
        da.UpdateCommand.Connection = conn
    End Sub

    ''' <summary>
    ''' Uses the same 19 parameters and column bindings as dataOrderUpdate, inserting one OrderTb
    ''' row for each added DataRow.
    ''' </summary>
    Public Sub dataOrderInsert(ByVal da As SqlCeDataAdapter, ByVal conn As SqlCeConnection)
        ' Create the InsertCommand.
        da.InsertCommand = New SqlCeCommand( _
            "INSERT INTO OrderTb " & _
              "(q, Details, Tax, Cost, u, Printer, Status, " & _
              "OrderCode, MenuCode, MenuItem, GroupCode, Priority, Invoice, Staff, DateTime, " & _
              "Remark, Move1, Price, Tax2) " & _
            "VALUES(@q, @Details, @Tax, @Cost, @u, @Printer, @Status," & _
            " @OrderCode, @MenuCode, @MenuItem, @GroupCode, @Priority, @Invoice, @Staff, @DateTime," & _
            " @Remark, @Move1, @Price, @Tax2)")

        ' Add the parameters for the InsertCommand.
        da.InsertCommand.Parameters.Add("@q", SqlDbType.Real, 4, "q")
        da.InsertCommand.Parameters.Add("@Details", SqlDbType.NVarChar, 140, "Details")
        da.InsertCommand.Parameters.Add("@Tax", SqlDbType.Real, 4, "Tax")
        da.InsertCommand.Parameters.Add("@Cost", SqlDbType.Real, 4, "Cost")
        da.InsertCommand.Parameters.Add("@u", SqlDbType.NVarChar, 1, "u")
        da.InsertCommand.Parameters.Add("@Printer", SqlDbType.NVarChar, 40, "Printer")
        da.InsertCommand.Parameters.Add("@Status", SqlDbType.Int, 4, "Status")
        da.InsertCommand.Parameters.Add("@OrderCode", SqlDbType.NVarChar, 20, "OrderCode")
        da.InsertCommand.Parameters.Add("@MenuCode", SqlDbType.NVarChar, 16, "MenuCode")
        da.InsertCommand.Parameters.Add("@MenuItem", SqlDbType.NVarChar, 40, "MenuItem")
        da.InsertCommand.Parameters.Add("@GroupCode", SqlDbType.NVarChar, 16, "GroupCode")
        da.InsertCommand.Parameters.Add("@Priority", SqlDbType.NVarChar, 1, "Priority")
        da.InsertCommand.Parameters.Add("@Invoice", SqlDbType.NVarChar, 20, "Invoice")
        da.InsertCommand.Parameters.Add("@Staff", SqlDbType.NVarChar, 20, "Staff")
        da.InsertCommand.Parameters.Add("@DateTime", SqlDbType.NVarChar, 14, "DateTime")
        da.InsertCommand.Parameters.Add("@Remark", SqlDbType.NVarChar, 100, "Remark")
        da.InsertCommand.Parameters.Add("@Move1", SqlDbType.NVarChar, 10, "Move1")
        da.InsertCommand.Parameters.Add("@Price", SqlDbType.Real, 4, "Price")
        da.InsertCommand.Parameters.Add("@Tax2", SqlDbType.Real, 4, "Tax2")
        ' Set the SqlCeConnection.
        da.InsertCommand.Connection = conn
    End Sub

End Module
