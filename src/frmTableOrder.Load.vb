' Builds the table and order data adapters, reads the first menu group and prepares the order form
' when it loads, and releases all of it when the form closes. Load runs allCmd first, because the
' menu, order and grid code relies on the connections and commands it creates. It then reads
' option files under selfData\db into label texts and tags, and sets the layout from lbLong. Grid
' rows hold two table records each, and tableArray(0) names the current table. loadMenu shows the
' current group's items one page at a time, moving iMenu forward after each page.
Imports System.Data.SqlServerCe
Partial Public Class frmTableOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each grid row holds two data rows. c1 = 3 takes the odd data row, and any other c1 takes the
    ''' even one; for example, i = 2 and c1 = 3 reads data row 5 into columns 3 to 5, while c1 = 0
    ''' reads data row 4. The name cell is coloured by tbColor of the Status value.
    ''' </summary>
    Private Sub daTableToDgvTbl(ByVal i As Integer, ByVal c1 As Integer)
        Dim iRow As Integer = i * 2
        If c1 = 3 Then iRow += 1

        dgvTbl.Item(c1, i).Value = dsTable.Tables(tbTable).Rows(iRow).Item(0)
        dgvTbl.Item(c1 + 1, i).Value = dsTable.Tables(tbTable).Rows(iRow).Item(1)
        dgvTbl.Item(c1 + 2, i).Value = dsTable.Tables(tbTable).Rows(iRow).Item(2)
        dgvTbl.Item(c1, i).Style.ForeColor = tbColor(dsTable.Tables(tbTable).Rows(iRow).Item(2))
    End Sub

    ' Menu
    Private Const mName As String = "btM"
    ''' <summary>
    ''' Index of the last button on a page, so each loadMenu call pages forward by mLast + 1 = 18
    ''' items.
    ''' </summary>
    Private Const mLast As Integer = 17
    Private Const tbOrder As String = "OrderTb"

    Private Sub frmTableOrder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        topLeft(Me)
    End Sub

    Private Sub frmTableOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This must run before the tableArray slots are cleared, because it takes tableArray(0) as
        ' its argument.
        useTable(tableArray(0), False, 1, space0, space0)
        tableArray(0) = space0
        tableArray(1) = space0
        tableArray(2) = space0

        disposeDataObject(daTable, dsTable, connTable)
        disposeDataObject(daOrder, dsOrder, connOrder)

    End Sub

    Private Sub frmTableOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        allCmd()

        ' Menu
        readMenuG()
        readMenu()
        loadMenuG()

        ' readOrder and focusTable run only when the form was opened with a non-empty Tag.
        If Tag <> space0 Then
            readOrder()
            focusTable()
        End If

        btOnHold.BackColor = colorOnhold
        Dgv1.Tag = space0

        ' If the file is missing, txDiscount.Tag keeps its earlier value, and the Text below
        ' copies it anyway.
        If My.Computer.FileSystem.FileExists(selfData & "\db\table.dis") Then txDiscount.Tag = My.Computer.FileSystem.ReadAllText(selfData & "\db\table.dis")
        txDiscount.Text = txDiscount.Tag


        If My.Computer.FileSystem.FileExists(selfData & "\db\detail.tbl") Then
            lbDetail.Text = My.Computer.FileSystem.ReadAllText(selfData & "\db\detail.tbl")
        Else
            lbDetail.Text = "0"
        End If


        If My.Computer.FileSystem.FileExists(selfData & "\db\table.col") Then itemColor(Me, My.Computer.FileSystem.ReadAllText(selfData & "\db\table.col"))




        ' Only file text exactly equal to "long" selects the long layout, so a trailing line break
        ' gives "short".
        If My.Computer.FileSystem.FileExists(selfData & "\db\table.lng") Then

            If My.Computer.FileSystem.ReadAllText(selfData & "\db\table.lng") = "long" Then
                lbLong.Text = "long"
            Else
                lbLong.Text = "short"
            End If
        Else
            lbLong.Text = "short"

        End If

        If My.Computer.FileSystem.FileExists(selfData & "\db\table.bil") Then
            If My.Computer.FileSystem.ReadAllText(selfData & "\db\table.bil") = "Y" Then
                lbItem.Text = "Y"
            Else
                lbItem.Text = "N"
            End If

        Else
            lbItem.Text = "N"

        End If

        getConfirmOption(lbPrint, btConfirm2, ".tbl")
        getConfirmOption(lbPrint2, btBillDrawer, ".tbl")

        meSize(Me, lbCornerBR, 0)
        doLong(lbLong.Text)

        ' btLong.Tag keeps the layout that was just applied by doLong.
        btLong.Tag = lbLong.Text
        gridWidth(0, Me)
        btConfirm.Visible = False


        Label4.Text = moneySymbol
    End Sub

    Private Sub focusTable()

        ' The search stops at once if the current cell already shows the table. Otherwise it
        ' checks column 0 and then column 3 in each row, and the first match becomes the current
        ' cell. If nothing matches, the cursor stays where it is.
        If tableArray(0) = dgvTbl.CurrentCell.Value Then Exit Sub
        Dim i1 As Integer = 0

        For i1 = 0 To dgvTbl.Rows.Count - 1
            If dgvTbl.Item(0, i1).Value = tableArray(0) Then
                dgvTbl.CurrentCell = dgvTbl.Item(0, i1)
                Exit Sub
            End If
            If dgvTbl.Item(3, i1).Value = tableArray(0) Then
                dgvTbl.CurrentCell = dgvTbl.Item(3, i1)
                Exit Sub
            End If
        Next

    End Sub
    Private Sub allCmd()
        daTableSelect()
        daTableUpdate()
        daTableRead()
        ' The order connection is built here but is used only by the commands added below and by
        ' daOrderSelect.
        connOrder = New SqlCeConnection(hostConStr & "\db\orderdb" & dwp)
        ' The table named tbOrder must exist in dsOrder before daOrderSelect fills it.
        dsOrder.Tables.Add(tbOrder)
        daOrderDelete()
        dataOrderInsert(daOrder, connOrder)
        dataOrderUpdate(daOrder, connOrder)
    End Sub
    Private Sub daOrderDelete()
        daOrder.DeleteCommand = New SqlCeCommand("DELETE FROM OrderTb WHERE OrderCode= @OrderCode")
        daOrder.DeleteCommand.Connection = connOrder
        daOrder.DeleteCommand.Parameters.Add("@OrderCode", SqlDbType.NVarChar, 20, "OrderCode")
    End Sub

    Private Sub daOrderSelect()
        ' Single quotes in the invoice are doubled, so A'1 becomes A''1 inside the literal.
        daSelectCmd(daOrder, dsOrder, connOrder, tbOrder, "SELECT * FROM OrderTb Where Invoice = '" & Replace(tableArray(1), "'", "''") & "' Order By Status, Invoice")
    End Sub

    Private Sub readMenuG()
        ' gRows counts the entries along the second dimension of TblGroup, and the first entry
        ' becomes the current group.
        gRows = UBound(TblGroup, 2) + 1
        gCode = TblGroup(0, 0)
        iGroup = 0
    End Sub
    Private Sub readMenu()
        mRows = TblMenuAGroup(gCode)

    End Sub
    Private Sub daTableUpdate()
        daTable.UpdateCommand = New SqlCeCommand("Update TableTb Set Invoice=@Invoice, Status=@Status Where TableName=@TableName")
        daTable.UpdateCommand.Parameters.Add("@Invoice", SqlDbType.NVarChar, 20, "Invoice")
        daTable.UpdateCommand.Parameters.Add("@TableName", SqlDbType.NVarChar, 10, "TableName")
        daTable.UpdateCommand.Parameters.Add("@Status", SqlDbType.Real, 4, "Status")
        daTable.UpdateCommand.Connection = connTable
    End Sub

    Private Sub daTableSelect()
        connTable = New SqlCeConnection(hostConStr & "\db\TableDb" & dwp)
        ' Only tables with Status above 0 are loaded, highest Status first, with names breaking
        ' ties.
        daSelectCmd(daTable, dsTable, connTable, tbTable, "SELECT TableName, Invoice, Status FROM TableTb Where Status> 0 Order By Status DESC, TableName")
    End Sub
    Private Sub loadMenu()
        Dim oControl As Control
        Try

            Dim iChild As Integer = Len(mName)
            Dim iLast As Integer


            ' Within the same group, paging wraps to the first item once iMenu passes the end. A
            ' new group always starts at item 0.
            If sameGroup Then
                If iMenu > mRows - 1 Then iMenu = 0
            Else
                iMenu = 0
            End If
            ' For example, with mRows = 25 and iMenu = 18, iLast = 7. Buttons 0 to 6 show items 18
            ' to 24, and buttons 7 and above are hidden.
            iLast = mRows - iMenu

            For Each oControl In Me.Controls
                If TypeOf oControl Is Button Then
                    ' Only buttons named btM followed by exactly two characters take part, so
                    ' btM05 maps to slot 5.
                    If oControl.Name.Substring(0, iChild) = mName And Len(oControl.Name) = iChild + 2 Then

                        Dim iChildAlias As Integer = Val(oControl.Name.Substring(iChild))
                        If iChildAlias >= iLast Then
                            oControl.Visible = False
                        Else

                            oControl.Visible = True

                            Dim i As Integer = iMenu + iChildAlias
                            ' Row 0 of TblMenuTem goes to the Tag, row 1 gives the caption, and
                            ' row 6 names the picture file.
                            oControl.Tag = TblMenuTem(0, i)

                            Dim charPic As String = selfData & "\pic\menu\" & TblMenuTem(6, i)


                            DirectCast(oControl, Button).Text = TblMenuTem(1, i)
                            ' The picture shown before is released, so its file is not held.
                            If DirectCast(oControl, Button).Image IsNot Nothing Then DirectCast(oControl, Button).Image.Dispose()

                            If My.Computer.FileSystem.FileExists(charPic) Then
                                DirectCast(oControl, Button).Image = Image.FromFile(charPic)
                                DirectCast(oControl, Button).Font = font1
                                DirectCast(oControl, Button).TextAlign = ContentAlignment.BottomCenter

                            Else
                                DirectCast(oControl, Button).Image = Nothing
                                DirectCast(oControl, Button).Font = font2
                                DirectCast(oControl, Button).TextAlign = ContentAlignment.MiddleCenter

                            End If
                        End If


                    End If


                End If
            Next
            ' After the page above, iMenu becomes 36, so with the same group the next call wraps
            ' back to 0.
            iMenu += mLast + 1
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 225 " & ex.Message, True, "R")
        End Try
    End Sub

End Class
