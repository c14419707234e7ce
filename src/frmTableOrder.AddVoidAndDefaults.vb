Partial Public Class frmTableOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks whether the current line can be cut by the btQty value. It sums column 0 over rows
    ''' from index 13 that are the current row or have status 17 or 50 and match the current row in
    ''' columns 8 and 17. It returns True, with a message, when the sum is below the cut. For
    ''' example, a status 50 row of 2 and a status 17 row of -1 for the same item and price give 1,
    ''' so a cut of 1 passes and a cut of 5 is refused.
    ''' </summary>
    Private Function cannotVoid() As Boolean
        Dim jTable, jOrder As Integer, mQty As Single = 0
        jOrder = Dgv1.CurrentCell.RowIndex
        For jTable = 13 To Dgv1.Rows.Count - 1
            If jTable = jOrder Or Dgv1.Item(6, jTable).Value = 17 Or Dgv1.Item(6, jTable).Value = 50 Then
                If Dgv1.Item(8, jTable).Value = Dgv1.Item(8, jOrder).Value And Dgv1.Item(17, jTable).Value = Dgv1.Item(17, jOrder).Value Then
                    mQty = Format(mQty + Dgv1.Item(0, jTable).Value, dec2)
                End If
            End If
        Next
        ' Exactly zero left over still passes, so a line can be voided down to nothing.
        If mQty - Val(btQty.Text) >= 0 Then
            Return False
        Else
            cannotVoid = True
            MsgBox("Reduce " & Val(btQty.Text) & " but " & mQty & " available", , "Cannot Void")
        End If
    End Function
    ''' <summary>
    ''' Reduces or voids the current line by the btQty value. It then runs the same tail as addQty:
    ''' removeDec0, changeRemark, calOrder, calTotal and the sound.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Dgv1.Rows.Count < 1 Or dgvTbl.Rows.Count < 1 Then Exit Sub
        Dim jCur, jOrder, k As Integer
        jCur = Dgv1.CurrentCell.RowIndex
        '_____ not reduce paided invoice
        If Dgv1.Item(6, jCur).Value < 10 Then Exit Sub
        ' A status 50 line is never edited. After cannotVoid passes, the reduction is booked as a
        ' new status 17 row with a negative quantity.
        If Dgv1.Item(6, jCur).Value = 50 Then
            If cannotVoid() Then Exit Sub
            jOrder = insertPosition(Dgv1)
            Dgv1.Rows.Insert(jOrder)
            For k = 0 To Dgv1.Columns.Count - 1
                ' The copy reads row jCur + 1. That is the selected line only when insertPosition
                ' returns an index at or above jCur, so that the insert shifts the line down one.
                Dgv1.Item(k, jOrder).Value = Dgv1.Item(k, jCur + 1).Value
            Next
            Dgv1.Item(13, jOrder).Value = staffArray(0) 'change to rev staff id
            Dgv1.Rows(jOrder).Height = 40 : Dgv1.Rows(jOrder).DefaultCellStyle.BackColor = colorVoid
            Dgv1.Item(6, jOrder).Value = 17
            ' For example, a btQty of 0.5 gives -0.5. Column 7 gets a fresh myRnd value in place
            ' of the copied one.
            Dgv1.Item(0, jOrder).Value = -1 * Val(btQty.Text)
            Dgv1.Item(7, jOrder).Value = myRnd()
            jCur = jOrder
            Dgv1.CurrentCell = Dgv1.Item(1, jCur)
        Else
            ' Rounding to one decimal keeps floating-point residue from choosing the branch. Only
            ' a cut larger than the line's own quantity consults cannotVoid, which also counts
            ' other matching rows.
            If CDbl(Format(Dgv1.Item(0, jCur).Value - Val(btQty.Text), "0.0")) >= 0 Then
                'reduce available
                Dgv1.Item(0, jCur).Value = Format(Dgv1.Item(0, jCur).Value - Val(btQty.Text), "0.0")
            Else
                ' If cannotVoid passes, the line goes below zero, so 1 minus 5 gives "-4.0" and
                ' the line is then treated as a void.
                If cannotVoid() Then Exit Sub
                Dgv1.Item(0, jCur).Value = Format(Dgv1.Item(0, jCur).Value - Val(btQty.Text), "0.0")
            End If
            If Dgv1.Item(0, jCur).Value > 0 Then
                If Dgv1.Item(6, jCur).Value < 20 Then
                    Dgv1.Item(6, jCur).Value = 10 : Dgv1.Rows(jCur).DefaultCellStyle.BackColor = colorNew
                Else '20 seem to be become zero
                    Dgv1.Item(6, jCur).Value = 23 : Dgv1.Rows(jCur).DefaultCellStyle.BackColor = colorNew
                End If
            ElseIf Dgv1.Item(0, jCur).Value < 0 Then
                Dgv1.Rows(jCur).DefaultCellStyle.BackColor = colorVoid
                If Dgv1.Item(6, jCur).Value < 20 Then
                    If Dgv1.Item(6, jCur).Value <> 13 Then Dgv1.Item(6, jCur).Value = 17
                ElseIf Dgv1.Item(6, jCur).Value = 20 Or Dgv1.Item(6, jCur).Value = 21 Then 'only add 23 below 20, else 23 is new
                    Dgv1.Item(6, jCur).Value = 23
                End If
            Else
                Dgv1.Rows(jCur).DefaultCellStyle.BackColor = colorDelete
                If Dgv1.Item(6, jCur).Value < 20 Then
                    Dgv1.Item(6, jCur).Value = 15 'not show item name on invoice, lower priority
                Else
                    Dgv1.Item(6, jCur).Value = 25
                End If
            End If
            Dgv1.Item(13, jCur).Value = staffArray(0) 'change to rev staff id
        End If
        ' The tail works on jCur, which the status 50 path has already moved to the new void row.
        Dgv1.Item(0, jCur).Value = removeDec0(Dgv1.Item(0, jCur).Value)
        changeRemark(jCur)
        If Dgv1.Item(6, jCur).Value = 20 Then Dgv1.Item(6, jCur).Value = 21
        calOrder(jCur)
        calTotal(Dgv1)
        warningSound()
    End Sub
    ''' <summary>
    ''' Adds the head rows when Dgv1 is empty. Dgv1.Tag records whether the order started blank: 1
    ''' if it did, space0 otherwise.
    ''' </summary>
    Private Sub addGridHead2()

        If Dgv1.Rows.Count < 1 Then 'blank order
            Dgv1.Tag = 1
            addGridHead() 'add head row
        Else
            Dgv1.Tag = space0
        End If
    End Sub
    ''' <summary>
    ''' Adds the item whose key is in the clicked button's Tag. If the selected line has that key in
    ''' column 8 and is not status 50, addQty adds to it. Otherwise the first matching TblMenu entry
    ''' is inserted as a new line carrying the table key, the staff id and the btQty quantity.
    ''' </summary>
    Private Sub addOrder(s1 As Object)
        Dim jTable, jOrder As Integer
        addGridHead2()
        jOrder = Dgv1.CurrentCell.RowIndex
        If s1.tag = Dgv1.Item(8, jOrder).Value And Dgv1.Item(6, jOrder).Value <> 50 Then
            addQty()
        Else
            ' A key found nowhere in TblMenu adds no line, but the total is still recalculated.
            For jTable = 0 To UBound(TblMenu, 2)
                If TblMenu(0, jTable) = s1.tag Then
                    jOrder = insertPosition(Dgv1)
                    addOrderCommon2(Dgv1, jOrder, TblMenu, jTable)
                    Dgv1.Item(12, jOrder).Value = tableArray(1)
                    Dgv1.Item(13, jOrder).Value = staffArray(0)
                    Dgv1.Item(0, jOrder).Value = Val(btQty.Text)
                    Dgv1.CurrentCell = Dgv1.Item(1, jOrder)
                    Dgv1.Rows(jOrder).DefaultCellStyle.BackColor = colorNew
                    calOrder(jOrder)
                    Exit For
                End If
            Next
        End If
        calTotal(Dgv1)
        Dgv1.Rows(jOrder).Height = 40
        warningSound()
    End Sub

    ''' <summary>
    ''' Widens txPay9 to txPay10's width while the pointer hovers. Leaving shrinks it back to 16
    ''' pixels.
    ''' </summary>
    Private Sub txPay9_MouseHover(sender As Object, e As EventArgs) Handles txPay9.MouseHover
        sender.width = txPay10.Width
    End Sub
    Private Sub txPay9_MouseLeave(sender As Object, e As EventArgs) Handles txPay9.MouseLeave
        sender.width = 16
    End Sub
    ''' <summary>
    ''' Selecting all the text on click makes the next keypad entry replace the value instead of
    ''' appending to it.
    ''' </summary>
    Private Sub txCal_Click(sender As Object, e As EventArgs) Handles txCal.Click, txPay0.Click, txPay1.Click, txPay2.Click, txPay3.Click, txPay4.Click, txPay5.Click, txDiscount.Click, txSurcharge.Click
        My.Computer.Keyboard.SendKeys("{HOME}+{END}")
    End Sub
    ''' <summary>
    ''' Cycles the quantity step through 1, 0.1, 0.5 and 5, then back to 1. Any other text is left
    ''' as it is. Order, add and reduce read it with Val.
    ''' </summary>
    Private Sub btQty_Click(sender As Object, e As EventArgs) Handles btQty.Click
        Select Case sender.text
            Case "1"
                sender.text = "0.1"
            Case "0.1"
                sender.text = "0.5"
            Case "0.5"
                sender.text = "5"
            Case "5"
                sender.text = "1"
        End Select
    End Sub

    ''' <summary>
    ''' Asks on frmKBoard for a search term of up to 10 characters, starting from the last term kept
    ''' in the button's Tag. Any result other than OK disposes the keyboard and stops.
    ''' </summary>
    Private Sub btFind_Click(sender As Object, e As EventArgs) Handles btFind.Click
        Try
            frmKBoard.txLog2.Text = sender.Tag
            frmKBoard.txLog2.MaxLength = 10
            frmKBoard.Label3.Text = 10
            frmKBoard.Tag = "findTb"
            If frmKBoard.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                sender.Tag = frmKBoard.txLog2.Text : frmKBoard.Dispose()
            Else
                frmKBoard.Dispose() : Exit Sub
            End If
            TblMenuFind(sender.tag) 'put found items in TblMenuTem

            ' jBut is the count of found items. With 3 found, buttons with suffixes 00 to 02 are
            ' shown and the rest are hidden.
            Dim jBut As Integer, tNameLen As Integer, charPic As String
            Dim iButton As Integer
            jBut = UBound(TblMenuTem, 2) + 1
            tNameLen = Len(mName)
            For Each ctrl As Control In Me.Controls
                If TypeOf ctrl Is Button Then
                    ' Substring throws for any button name shorter than mName, which ends the loop
                    ' in the Catch.
                    If ctrl.Name.Substring(0, tNameLen) = mName And Len(ctrl.Name) = tNameLen + 2 Then
                        iButton = Val(ctrl.Name.Substring(tNameLen))
                        If iButton >= jBut Then
                            ctrl.Visible = False
                        Else
                            ctrl.Visible = True
                            ' Each shown button takes its key, caption and picture file from
                            ' columns 0, 1 and 6. With a picture, the caption sits at the bottom
                            ' in font1. Without one, it is centred in font2.
                            ctrl.Tag = TblMenuTem(0, iButton)
                            charPic = selfData & "\pic\menu\" & TblMenuTem(6, iButton)
                            CType(ctrl, Button).Text = TblMenuTem(1, iButton)
                            ' The picture shown before is released, so its file is not held.
                            If CType(ctrl, Button).Image IsNot Nothing Then CType(ctrl, Button).Image.Dispose()
                            If My.Computer.FileSystem.FileExists(charPic) Then
                                CType(ctrl, Button).Image = Image.FromFile(charPic)
                                CType(ctrl, Button).Font = font1
                                CType(ctrl, Button).TextAlign = ContentAlignment.BottomCenter
                            Else
                                CType(ctrl, Button).Image = Nothing
                                CType(ctrl, Button).Font = font2
                                CType(ctrl, Button).TextAlign = ContentAlignment.MiddleCenter
                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 227 " & ex.Message, True, "R")
        End Try
    End Sub

    ''' <summary>
    ''' An empty reply exits. Other text goes through Val, so non-numeric input becomes 0. The
    ''' formatted value is kept in txDiscount.Tag and overwrites db\table.dis.
    ''' </summary>
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        Dim mStr As String, mDen As Single
        mStr = InputBox("Set default discount %", , Val(txDiscount.Text))
        If mStr = space0 Then Exit Sub
        mDen = Val(mStr)
        txDiscount.Text = Format(mDen, dec2)
        txDiscount.Tag = txDiscount.Text
        My.Computer.FileSystem.WriteAllText(selfData & "\db\table.dis", txDiscount.Text, False)
    End Sub

    Private Sub dgvTbl_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvTbl.CellContentClick

    End Sub

    ''' <summary>
    ''' An empty reply changes nothing. Any other reply is applied by itemColor and saved to
    ''' db\table.col exactly as typed.
    ''' </summary>
    Private Sub lbFont_Click(sender As Object, e As EventArgs) Handles lbFont.Click
        Dim s1 As String = "0 to 8. black, blue, green, cyan, red, magenta, yellow, white, gray"
        s1 = InputBox(s1, "Change default Item font color", "0")
        If s1 = space0 Then Exit Sub
        itemColor(Me, s1)
        My.Computer.FileSystem.WriteAllText(selfData & "\db\table.col", s1, False)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        'reload menu at special price time
        'must use  iMenu if use btGclick 
        loadMenuG() : iMenu = 0 : btGClick(btG00)
    End Sub

    ''' <summary>
    ''' Any Tag other than "long", including an empty one, becomes "long".
    ''' </summary>
    Private Sub btLong_Click(sender As Object, e As EventArgs) Handles btLong.Click
        If sender.Tag = "long" Then sender.Tag = "short" Else sender.Tag = "long"
        doLong(sender.tag)
    End Sub
    ''' <summary>
    ''' Long lets both grids reach 70 pixels short of the form's height. Short ends them 10 pixels
    ''' above txCal.
    ''' </summary>
    Private Sub doLong(s1 As String)
        Dim hei As Integer
        If s1 = "long" Then
            hei = Me.Height - 70
        Else
            hei = txCal.Top - 10
        End If
        dgvTbl.Height = hei : Dgv1.Height = hei
    End Sub
    Private Sub lbLong_Click(sender As Object, e As EventArgs) Handles lbLong.Click
        If MsgBox("Set default List length long?.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            sender.text = "short"
        Else
            sender.text = "long"
        End If
        My.Computer.FileSystem.WriteAllText(selfData & "\db\table.lng", sender.text, False)
    End Sub

    ''' <summary>
    ''' Once Dgv1 has more than one row, any edit to payment, discount or surcharge shows the
    ''' confirm buttons. Button6_Click and dgvTbl_CellClick read btConfirm.Visible as a sign of
    ''' unsaved changes.
    ''' </summary>
    Private Sub txSurcharge_TextChanged(sender As Object, e As EventArgs) Handles txPay0.TextChanged, txPay1.TextChanged, txPay3.TextChanged, txPay2.TextChanged, txPay4.TextChanged, txPay5.TextChanged, txDiscount.TextChanged, txSurcharge.TextChanged
        If Dgv1.Rows.Count > 1 Then doConfirmVisible(True)
    End Sub
    Private Sub doConfirmVisible(b As Boolean)
        btConfirm.Visible = b : btConfirm2.Visible = b : btBillDrawer.Visible = b
    End Sub
    Private Sub lbItem_Click(sender As Object, e As EventArgs) Handles lbItem.Click
        Dim s1 As String
        If MsgBox("Combine similar items?", MsgBoxStyle.YesNo, "Bill/Invoice") = MsgBoxResult.Yes Then s1 = "Y" Else s1 = "N"
        sender.Text = s1
        My.Computer.FileSystem.WriteAllText(selfData & "\db\table.bil", sender.text, False)
    End Sub
    ''' <summary>
    ''' Submitting needs index 14, the first row that Dgv1_CellClick and btOnHold_Click treat as an
    ''' item, and at least one listed table.
    ''' </summary>
    Private Sub btConfirm2_Click(sender As Object, e As EventArgs) Handles btConfirm2.Click
        If Dgv1.Rows.Count < 15 Or dgvTbl.Rows.Count < 1 Then Exit Sub
        doSubmit()
    End Sub

    ''' <summary>
    ''' Clicking an item's quantity cell shows its quantity, its description, the price from column
    ''' 3, and columns 13 and 14, which getDetail passes on as staff and time.
    ''' </summary>
    Private Sub Dgv1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv1.CellClick
        If e.ColumnIndex = 0 And e.RowIndex > 13 Then
            Dim s1 As String = ""
            s1 = Dgv1.Item(0, e.RowIndex).Value & " x " & Dgv1.Item(1, e.RowIndex).Value & C13 & C13 & moneySymbol & Dgv1.Item(3, e.RowIndex).Value & C13
            s1 = s1 & Dgv1.Item(13, e.RowIndex).Value & C13 & Dgv1.Item(14, e.RowIndex).Value
            MsgBox(s1)
        End If
    End Sub

    '__ enlarge paybutton but not enlarge base button
    Private Sub largeGbox()
        ' Sets the enlarged panel size. Button9_Click restores the small size, and clicking
        ' GroupBox1 enlarges it again.
        GroupBox1.Top = 443 : GroupBox1.Height = 317 : GroupBox1.Width = 406
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        'not enlarge  
        GroupBox1.Top = 730 : GroupBox1.Height = 27 : GroupBox1.Width = 183
    End Sub
    Private Sub btBillDrawer_Click(sender As Object, e As EventArgs) Handles btBillDrawer.Click
        If Dgv1.Rows.Count < 15 Or dgvTbl.Rows.Count < 1 Then Exit Sub
        doSubmit()
    End Sub

    Private Sub GroupBox1_Click(sender As Object, e As EventArgs) Handles GroupBox1.Click
        largeGbox()
    End Sub

End Class
