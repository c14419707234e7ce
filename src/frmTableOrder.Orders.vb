' The form paginates group buttons from TblGroup, lays out tables in a two-column grid, and edits
' an order held in Dgv1 and mirrored in dsOrder. In Dgv1, rows 0 to 13 are a header: rows 0 to 12
' are hidden and hold payment values, and row 13 shows the table, time and staff. Item lines start
' at row 14. doSubmit runs submitOrder, paymentToDgv1, calTotal and dgv1ToPayment in that order,
' then saves or updates the header. Column 7 of each row is the key that links grid rows to
' dsOrder rows.
Imports System.Data.SqlServerCe
Partial Public Class frmTableOrder
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' A button counts as a group button when its name is gName plus two characters, and those
    ''' characters give its slot. For example, with iGroup 9 and gRows 12, maxN is 3, so slots 0 to
    ''' 2 show groups 9 to 11 and the other slots are hidden.
    ''' </summary>
    Private Sub loadMenuG()

        Try
            Dim n As Integer = Len(gName)
            ' Going past the last group wraps back to the first page, so repeated calls cycle
            ' through the pages.
            If iGroup > gRows - 1 Then iGroup = 0
            Dim maxN As Integer = gRows - iGroup
            For Each c1 As Object In Me.Controls
                If TypeOf c1 Is Button Then
                    If c1.Name.Substring(0, n) = gName And Len(c1.Name) = n + 2 Then
                        Dim iButton As Integer = Val(c1.Name.Substring(n))
                        If iButton >= maxN Then
                            c1.Visible = False
                        Else
                            c1.Visible = True
                            Dim i As Integer = iGroup + iButton
                            ' The group code goes into Tag, which getRowG later matches against
                            ' TblGroup row 0.
                            c1.Tag = TblGroup(0, i)
                            Dim charPic As String = selfData & "\pic\menu\" & TblGroup(3, i)
                            CType(c1, Button).Text = TblGroup(1, i)
                            ' The picture shown before is released, so its file is not held.
                            If CType(c1, Button).Image IsNot Nothing Then CType(c1, Button).Image.Dispose()
                            ' A button with a picture uses font1 with its text at the bottom, and
                            ' a button without one uses font2 with centred text.
                            If My.Computer.FileSystem.FileExists(charPic) Then
                                CType(c1, Button).Image = Image.FromFile(charPic)
                                CType(c1, Button).Font = font1
                                CType(c1, Button).TextAlign = ContentAlignment.BottomCenter
                            Else
                                CType(c1, Button).Image = Nothing
                                CType(c1, Button).Font = font2
                                CType(c1, Button).TextAlign = ContentAlignment.MiddleCenter
                            End If
                        End If
                    End If
                End If
            Next
            gCode = btG00.Tag
            ' Advancing by gLast + 1 (9) moves to the next page of groups.
            iGroup = iGroup + gLast + 1
            ' iMenu is reset so the menu of the new group starts from its first item.
            iMenu = 0
            ' prevGroup is set to btG00's text before btGClick runs, so that call always finds
            ' sameGroup True.
            prevGroup = btG00.Text
            If btG00.Visible Then btGClick(btG00)
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 226 " & ex.Message, True, "R")
        End Try


    End Sub

    ''' <summary>
    ''' sameGroup records whether the pressed group matches the previous one before getRowG,
    ''' readMenu and loadMenu run in that order.
    ''' </summary>
    Private Sub btGClick(ByVal sender As Object)
        If prevGroup = sender.text Then
            sameGroup = True
        Else
            sameGroup = False
            prevGroup = sender.text
        End If
        getRowG(sender)
        readMenu()
        loadMenu()
    End Sub


    ''' <summary>
    ''' Linear search over the columns of TblGroup. If no code matches, the function returns False
    ''' and gCode keeps its old value.
    ''' </summary>
    Function getRowG(ByVal c1 As Object) As Boolean
        getRowG = False
        For i As Integer = 0 To UBound(TblGroup, 2)
            If c1.tag = TblGroup(0, i) Then
                gCode = c1.tag
                getRowG = True
                Exit For
            End If
        Next
    End Function

    Private Sub daTableRead()
        avoidDupTable(dsTable, tbTable)
        daTable.Fill(dsTable.Tables(tbTable))

        dgvTbl.Rows.Clear()
        Dim i1 As Integer = dsTable.Tables(tbTable).Rows.Count
        If i1 < 1 Then Exit Sub
        ' The tables are split over two grid columns, so the row count is the halved count rounded
        ' up. For example, 7 tables give 3 + 1 = 4 rows.
        Dim i2 As Integer = Int(i1 / 2)
        If i1 Mod 2 > 0 Then
            i2 = i2 + 1
        End If

        dgvTbl.Rows.Add(i2)

        For i As Integer = 0 To dgvTbl.Rows.Count - 1
            daTableToDgvTbl(i, 0)
            ' The second slot is filled only when index i*2+1 exists. With 7 tables, the last row
            ' gets only its left slot.
            If i * 2 + 1 < i1 Then
                daTableToDgvTbl(i, 3)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds the 14 header rows. Column 7 gets a myRnd value because submitOrder uses that column
    ''' to find matching rows in dsOrder.
    ''' </summary>
    Sub addGridHead()
        For i As Integer = 0 To 13
            initGridRow(Dgv1, i)
            Dgv1.Item(6, i).Value = gridHead(i, 0)
            Dgv1.Item(1, i).Value = gridHead(i, 1)

            Dgv1.Item(9, i).Value = gridHead(i, 1)
            Dgv1.Item(7, i).Value = myRnd()
            Dgv1.Item(12, i).Value = tableArray(1)
        Next
        ' Row 13 is the only visible header row, so it carries the table name, the time and the
        ' staff in its text.
        Dgv1.Item(9, 13).Value = tableArray(0) & space1 & tableArray(1)
        Dgv1.Item(13, 13).Value = staffArray(0)
        Dgv1.Item(1, 13).Value = tableArray(0) & space1 & Now.ToString("HH:mm") & space1 & staffArray(0)
        Dgv1.Item(14, 13).Value = myDate()
        For i As Integer = 0 To 12
            Dgv1.Rows(i).Visible = False
        Next
        ' The default discount from txDiscount.Tag goes into row 9, column 2, which dgv1ToPayment
        ' reads back into txDiscount.
        Dgv1.Item(2, 9).Value = Val(txDiscount.Tag)

        ' A Tag of "1" saves a new header, and any other value updates the existing one. doSubmit
        ' makes the same choice.
        If Dgv1.Tag = "1" Then
            saveHeader(Dgv1, daOrder, dsOrder, tbOrder)
        Else
            updateHeader(Dgv1, daOrder, dsOrder, tbOrder)
        End If
        dgv1ToPayment()
        ' A DataGridView cannot make a cell in a hidden row current, so focus goes to row 13.
        Dgv1.CurrentCell = Dgv1(1, 13)
        Dgv1.Rows(13).DefaultCellStyle.BackColor = BackColor

    End Sub

    ''' <summary>
    ''' Stored rows are copied by column position, so Dgv1's column order must match the table's
    ''' column order.
    ''' </summary>
    Private Sub readOrder()


        daOrderSelect()
        Dgv1.Rows.Clear()
        Dim i As Integer = 0
        If dsOrder.Tables(tbOrder).Rows.Count > 0 Then
            Dim r As DataRow

            For Each r In dsOrder.Tables(tbOrder).Rows
                Dgv1.Rows.Add()
                For j As Integer = 0 To dsOrder.Tables(tbOrder).Columns.Count - 1
                    Dgv1(j, i).Value = dsOrder.Tables(tbOrder).Rows(i)(j)
                Next

                ' Lines with status 20 are drawn taller and in the on-hold colour. submitOrder
                ' uses the same colour for them.
                If Dgv1(6, i).Value = 20 Then
                    Dgv1.Rows(i).Height = 35
                    Dgv1.Rows(i).DefaultCellStyle.BackColor = colorOnhold
                End If
                i = i + 1
            Next

        End If

        If Dgv1.Rows.Count > 0 Then
            For j As Integer = 0 To 12
                Dgv1.Rows(j).Visible = False
            Next
            Dgv1.CurrentCell = Dgv1(1, 13)
            Dgv1.Rows(13).DefaultCellStyle.BackColor = BackColor
        End If

        dgv1ToPayment()
        focusTable()
        doConfirmVisible(False)

    End Sub


    Private Sub dgv1ToPayment()
        For Each c1 As Control In Me.Controls
            If TypeOf c1 Is TextBox Then
                If c1.Name.Substring(0, 5) = "txPay" Then
                    ' With no order rows, every txPay box is blanked.
                    If Dgv1.Rows.Count < 1 Then
                        c1.Text = space0
                    Else
                        ' The name suffix is used as the header row index, so every txPay box must
                        ' end in a row number from 0 to 13. txDiscount and txSurcharge don't match
                        ' the prefix and are filled below.
                        Dim i As Integer = c1.Name.Substring(5)
                        If Dgv1(3, i).Value = 0 Then
                            c1.Text = space0
                        Else
                            c1.Text = Format(Dgv1(3, i).Value, dec2)
                        End If
                    End If
                End If
            End If
        Next
        If Dgv1.Rows.Count > 0 Then
            txDiscount.Text = Format(Dgv1(2, 9).Value, dec2)

            If Dgv1(3, 8).Value = 0 Then
                txSurcharge.Text = space0

            Else
                txSurcharge.Text = Format(Dgv1(3, 8).Value, dec2)

            End If
            ' txPay12 holds the balance. For example, "-5.00" turns the box red and shows
            ' txPay10.Tag, while zero or more turns it green and shows txPay11.Tag.
            If Val(txPay12.Text) >= 0 Then
                txPay12.BackColor = Color.LightGreen
                lbChange.Text = txPay11.Tag
            Else
                txPay12.BackColor = Color.Red
                lbChange.Text = txPay10.Tag
            End If
        Else
            txDiscount.Text = txDiscount.Tag
        End If
    End Sub

    ''' <summary>
    ''' Only txPay0 to txPay5, discount and surcharge are written back. The other txPay boxes are
    ''' only filled by dgv1ToPayment. Val turns blank or non-numeric text into 0.
    ''' </summary>
    Private Sub paymentToDgv1()
        Dgv1.Item(3, 0).Value = Val(txPay0.Text)
        Dgv1.Item(3, 1).Value = Val(txPay1.Text)
        Dgv1.Item(3, 2).Value = Val(txPay2.Text)
        Dgv1.Item(3, 3).Value = Val(txPay3.Text)
        Dgv1.Item(3, 4).Value = Val(txPay4.Text)
        Dgv1.Item(3, 5).Value = Val(txPay5.Text)

        Dgv1.Item(2, 9).Value = Val(txDiscount.Text)
        Dgv1.Item(3, 8).Value = Val(txSurcharge.Text)


    End Sub


    Private Sub btConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btConfirm.Click
        doSubmit()
    End Sub

    Private Sub doSubmit()
        ' Nothing is submitted unless an order and a table grid are both loaded.
        If Dgv1.Rows.Count < 1 Or dgvTbl.Rows.Count < 1 Then Exit Sub

        submitOrder()
        paymentToDgv1()
        calTotal(Dgv1)
        dgv1ToPayment()
        If Dgv1.Tag = "1" Then
            saveHeader(Dgv1, daOrder, dsOrder, tbOrder)
        Else
            updateHeader(Dgv1, daOrder, dsOrder, tbOrder)
        End If


        ' More than 14 rows means at least one item line exists. The table status then becomes 2
        ' when the balance is negative, and 3 otherwise.
        If Dgv1.Rows.Count > 14 Then
            If Val(txPay12.Text) < 0 Then
                changeStatus(2)
            Else
                changeStatus(3)
            End If
        End If

        iAmount = 0
        doConfirmVisible(False)
        ' The balance is logged after dgv1ToPayment has refreshed txPay12.
        toOrderLog(1, "Bal : " & moneySymbol & txPay12.Text & vbCrLf)


    End Sub


    Private Sub submitOrder()
        Dim i As Integer
        Dim ok1, ok2 As Boolean
        Dim rNsert As DataRow
        Dim rUpdate As DataRow

        Dim newOrder As String = ""
        ok1 = False
        ok2 = False
        ' slipArray1 starts empty on each submit, so orderToSlip gathers only this submit's lines.
        slipArray1 = New String(1, 0) {}


        If Dgv1.Rows.Count < 1 Then Exit Sub

        'remove Onhold
        For i = Dgv1.Rows.Count - 1 To 13 Step -1
            If Dgv1(6, i).Value = 15 Then Dgv1.Rows.RemoveAt(i)
        Next

        'find new Row
        For i = Dgv1.Rows.Count - 1 To 14 Step -1
            ' Lines not already at 50 are logged as newly ordered, using the values in columns 0
            ' and 1.
            If Dgv1(6, i).Value <> 50 Then
                newOrder = newOrder & Dgv1(0, i).Value & " x " & Dgv1(1, i).Value & vbCrLf
            End If
        Next
        'save new Row log

        If newOrder <> "" Then toOrderLog(1, tableArray(0) & vbCrLf & newOrder)

        'remove DgvWait
        For i = Dgv1.Rows.Count - 1 To 13 Step -1
            ' Rows at status 25 are removed from both dsOrder and the grid, matched on the column
            ' 7 key. Deleted rows are skipped because their values cannot be read. Exit For stops
            ' the enumeration after Delete has changed the collection.
            If Dgv1(6, i).Value = 25 Then
                For Each rNsert In dsOrder.Tables(tbOrder).Rows
                    If rNsert.RowState <> DataRowState.Deleted AndAlso rNsert(7) = Dgv1(7, i).Value Then
                        rNsert.Delete()
                        Dgv1.Rows.RemoveAt(i)
                        ok1 = True
                        Exit For
                    End If
                Next
            End If
        Next

        Dim oStatus As Object
        'flag Status
        For i = 14 To Dgv1.Rows.Count - 1
            oStatus = Dgv1(6, i).Value
            Select Case oStatus
                ' New lines carry a status from 10 to 17. Status 13 is stored as on hold (20),
                ' and every other new status is stored as 50. Only lines at 50 go to the kitchen
                ' slip.
                Case 10 To 17
                    If Dgv1(6, i).Value = 13 Then
                        Dgv1(6, i).Value = 20
                    Else
                        Dgv1(6, i).Value = 50
                    End If

                    ' Columns 0 to 18 are copied, so the order table needs at least 19 columns.
                    rNsert = dsOrder.Tables(tbOrder).NewRow
                    With rNsert
                        .BeginEdit()
                        For j As Integer = 0 To 18
                            rNsert(j) = Dgv1(j, i).Value
                        Next
                        .EndEdit()
                        dsOrder.Tables(tbOrder).Rows.Add(rNsert)
                    End With

                    If Dgv1(6, i).Value = 50 Then
                        ok2 = True
                        orderToSlip(slipArray1, i, Dgv1)
                    End If
                    ok1 = True

                    If Dgv1(6, i).Value = 20 Then
                        Dgv1.Rows(i).DefaultCellStyle.BackColor = colorOnhold
                    Else
                        Dgv1.Rows(i).DefaultCellStyle.BackColor = Color.White
                    End If
                ' Existing lines are remapped, with 21 becoming 20 and 23 becoming 50. Values from
                ' -20 to 0 stay as they are. Each matched dsOrder row is updated in every column
                ' except the key in column 7.
                Case -20 To 0, 21, 23
                    If Dgv1(6, i).Value = 21 Then
                        Dgv1(6, i).Value = 20
                    ElseIf Dgv1(6, i).Value = 23 Then
                        Dgv1(6, i).Value = 50
                    End If

                    For Each rUpdate In dsOrder.Tables(tbOrder).Rows
                        If rUpdate.RowState <> DataRowState.Deleted AndAlso rUpdate(7) = Dgv1(7, i).Value Then
                            rUpdate.BeginEdit()
                            For j As Integer = 0 To 18
                                If j <> 7 Then
                                    rUpdate(j) = Dgv1(j, i).Value
                                End If
                            Next
                            rUpdate.EndEdit()
                            If Dgv1(6, i).Value = 50 Then
                                ok2 = True
                                orderToSlip(slipArray1, i, Dgv1)
                            End If
                            ok1 = True

                            If Dgv1(6, i).Value = 20 Then
                                Dgv1.Rows(i).DefaultCellStyle.BackColor = colorOnhold
                            Else
                                Dgv1.Rows(i).DefaultCellStyle.BackColor = Color.White
                            End If
                            Exit For
                        End If
                    Next
            End Select
        Next
        Try
            ' The data adapter write runs only when a row was added, updated or deleted. A failure
            ' is shown in the status bar instead of being raised.
            If ok1 Then doOrder1(daOrder, dsOrder, tbOrder)
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 227 " & ex.Message, True, "R")
        End Try

    End Sub

    ''' <summary>
    ''' The new status is written to the database, to tableArray(2) and to the table grid, and the
    ''' table name is recoloured from tbColor.
    ''' </summary>
    Private Sub changeStatus(ByVal i As Integer)
        changeStatusInTableDb(i, tableArray(1), False)
        tableArray(2) = i
        ' The status sits two columns right of the selected table cell, which matches the 0 and 3
        ' offsets used in daTableRead.
        dgvTbl(dgvTbl.CurrentCell.ColumnIndex + 2, dgvTbl.CurrentCell.RowIndex).Value = i
        dgvTbl.CurrentCell.Style.ForeColor = tbColor(i)

    End Sub

    Private Sub warningSound()
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
        ' The exclamation sound is paired with showing the confirm control.
        doConfirmVisible(True)
    End Sub

    ''' <summary>
    ''' Column 3 is quantity times the column 17 price. Column 2 is the part of that total that a
    ''' column 18 percentage makes up when it is already included. For example, quantity 2, price 11
    ''' and rate 10 give 2 × 10 × 11 / 110 = 2.00 and 22.00.
    ''' </summary>
    Private Sub calOrder(ByVal r As Integer)
        Dgv1(2, r).Value = Format(Dgv1(0, r).Value * Dgv1(18, r).Value * Dgv1(17, r).Value / (100 + Dgv1(18, r).Value), dec2)
        Dgv1(3, r).Value = Format(Dgv1(17, r).Value * Dgv1(0, r).Value, dec2)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' addQty uses the same guard as doSubmit, so it runs only when an order and a table grid
        ' are loaded.
        If Dgv1.Rows.Count < 1 Or dgvTbl.Rows.Count < 1 Then Exit Sub
        addQty()
    End Sub

End Class
