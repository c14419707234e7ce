' Drives the order lines of the table order form: quantity and hold changes on Dgv1 rows, opening
' and clearing tables from dgvTbl, closing the window, and a keypad calculator whose results go
' into the payment boxes. Each Dgv1 row carries a numeric status in column 6. Edits map codes
' below 20 and codes from 20 up to values in their own range, then changeRemark rebuilds the
' column 1 text and calOrder and calTotal recompute amounts. A visible btConfirm marks unsubmitted
' lines and is checked before closing or switching tables. Calculator state is shared through op1
' and op2, which the operator keys set and the result keys read.
Imports System.Data.SqlServerCe

Partial Public Class frmTableOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the quantity on btQty to the selected row and moves its column 6 status code to
    ''' match. Codes below 10 are left untouched, and 50 spawns a fresh line. On other rows the
    ''' quantity is adjusted: codes under 20 map to 10, 17 or 15, and codes from 20 up map to 23 or
    ''' 25, by whether the new quantity is positive, negative or zero. Example: quantity 2 with
    ''' btQty "-3" gives -1.0, the void color, and status 10 becomes 17.
    ''' </summary>
    Private Sub addQty()
        Dim r, col, newrow As Integer
        r = Dgv1.CurrentCell.RowIndex
        If Dgv1.Item(6, r).Value < 10 Then
            ' done print and submited order 
            Exit Sub
        ElseIf Dgv1.Item(6, r).Value = 50 Then
            ' add order on exist or void order 
            newrow = insertPosition(Dgv1)
            ' The copy source is r + 1 because an insert at or above r pushes the selected row
            ' down one place.
            Dgv1.Rows.Insert(newrow)
            For col = 0 To Dgv1.Columns.Count - 1
                Dgv1.Item(col, newrow).Value = Dgv1.Item(col, r + 1).Value
            Next
            Dgv1.Item(13, newrow).Value = staffArray(0)
            Dgv1.Rows(newrow).Height = 40
            Dgv1.Rows(newrow).DefaultCellStyle.BackColor = colorNew
            ' The copy then becomes a fresh line with status 10, the btQty quantity and a new
            ' myRnd value in column 7, instead of the source row's values for those columns.
            Dgv1.Item(6, newrow).Value = 10
            Dgv1.Item(0, newrow).Value = Val(btQty.Text)
            Dgv1.Item(7, newrow).Value = myRnd
            r = newrow
            Dgv1.CurrentCell = Dgv1.Item(1, r)
        Else
            ' The quantity is stored as text formatted to one decimal, and the comparisons with 0
            ' below convert it back to a number by late binding.
            Dgv1.Item(0, r).Value = Format(Dgv1.Item(0, r).Value + Val(btQty.Text), "0.0")
            If Dgv1.Item(0, r).Value > 0 Then
                If Dgv1.Item(6, r).Value < 20 Then
                    Dgv1.Item(6, r).Value = 10
                    Dgv1.Rows(r).DefaultCellStyle.BackColor = colorNew
                Else
                    Dgv1.Item(6, r).Value = 23
                    Dgv1.Rows(r).DefaultCellStyle.BackColor = colorNew
                End If
            ElseIf Dgv1.Item(0, r).Value < 0 Then
                Dgv1.Rows(r).DefaultCellStyle.BackColor = colorVoid
                If Dgv1.Item(6, r).Value < 20 Then
                    ' An on-hold row (13) keeps its status when voided, while other codes under 20
                    ' become 17.
                    If Dgv1.Item(6, r).Value <> 13 Then Dgv1.Item(6, r).Value = 17
                ElseIf (Dgv1.Item(6, r).Value = 20 Or Dgv1.Item(6, r).Value = 21) Then
                    Dgv1.Item(6, r).Value = 23
                End If
            Else
                Dgv1.Rows(r).DefaultCellStyle.BackColor = colorDelete
                If Dgv1.Item(6, r).Value < 20 Then
                    Dgv1.Item(6, r).Value = 15
                Else
                    Dgv1.Item(6, r).Value = 25
                End If
            End If
            Dgv1.Item(13, r).Value = staffArray(0)
        End If
        ' change qty to remark set style
        Dgv1.Item(0, r).Value = removeDec0(Dgv1.Item(0, r).Value)
        ' Runs after the quantity change because changeRemark picks the VOID or delete prefix from
        ' column 0.
        changeRemark(r)
        If Dgv1.Item(6, r).Value = 20 Then Dgv1.Item(6, r).Value = 21
        ' calOrder recomputes this row before calTotal sums the grid, so the total includes the
        ' new quantity.
        calOrder(r)
        calTotal(Dgv1)

        warningSound()
    End Sub


    ''' <summary>
    ''' Shared handler for the eighteen btM buttons. An item can be added only after a table is
    ''' chosen, which sets tableArray(0).
    ''' </summary>
    Private Sub btM00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btM14.Click, btM07.Click, btM01.Click, btM00.Click, btM02.Click, btM12.Click, btM15.Click, _
     btM03.Click, btM13.Click, btM04.Click, btM05.Click, btM06.Click, btM08.Click, btM09.Click, btM10.Click, btM11.Click, btM17.Click, btM16.Click

        If tableArray(0) = space0 Then
            MsgBox("Select a table")
            Exit Sub
        Else
            addOrder(sender)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the selected row between held and active: 10 and 13 swap, 20 or 21 becomes 23 with
    ''' the new color, and 23 becomes 21 with the on-hold color. Any other code is ignored.
    ''' </summary>
    Private Sub btOnHold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOnHold.Click
        Dim row As Integer
        Dim type As Object

        If Dgv1.Rows.Count < 1 Or dgvTbl.Rows.Count < 1 Then Exit Sub
        row = Dgv1.CurrentCell.RowIndex

        ' Rows with an index below 14 are never put on hold.
        If row < 14 Then Exit Sub
        ' Only positive quantities can be held, so voided and zero-quantity rows are refused.
        If Dgv1.Item(0, row).Value <= 0 Then
            MsgBox("Can only on-hold item qty > 0")
            Exit Sub
        End If
        type = Dgv1.Item(6, row).Value
        If type = 10 Then
            Dgv1.Item(6, row).Value = 13
            Dgv1.Rows(row).DefaultCellStyle.BackColor = colorOnhold
            warningSound()
        ElseIf type = 13 Then
            Dgv1.Item(6, row).Value = 10
            Dgv1.Rows(row).DefaultCellStyle.BackColor = colorNew
            warningSound()
        ElseIf type = 20 OrElse type = 21 Then
            Dgv1.Item(6, row).Value = 23
            Dgv1.Rows(row).DefaultCellStyle.BackColor = colorNew
            warningSound()
        ElseIf type = 23 Then
            Dgv1.Item(6, row).Value = 21
            Dgv1.Rows(row).DefaultCellStyle.BackColor = colorOnhold
            warningSound()
        End If
    End Sub

    ''' <summary>
    ''' Closes the window. While btConfirm is shown, Yes submits the new lines first, No closes
    ''' without submitting, and Cancel keeps the window open.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim r As String

        If btConfirm.Visible Then
            r = C13 & "Yes:     Confirm new orders + Close Order Window" & C13
            r = r & "No:      Cancel new orders + Close Order Window" & C13
            r = r & "Cancel: Do nothing + Close this box"
            Select Case MsgBox(r, MsgBoxStyle.YesNoCancel, "Close order window?")
                Case MsgBoxResult.Cancel
                    Exit Sub
                Case MsgBoxResult.Yes
                    submitOrder()
            End Select
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Clears the current table only when txPay12 is not negative, and only after a Yes to the
    ''' prompt.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Dgv1.Rows.Count < 1 Or dgvTbl.Rows.Count < 1 Then Exit Sub
        If Val(txPay12.Text) >= 0 Then
            If MsgBox("Clear table? " & tableArray(0), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' The table row whose column 1 matches the current id gets a new myRnd id and status 1
            ' and is saved through doOrder1. The same values are copied into dgvTbl, which keeps
            ' the id one column and the status two columns right of the table name.
            For Each r As DataRow In dsTable.Tables(tbTable).Rows
                If tableArray(1) = r.Item(1) Then
                    tableArray(1) = myRnd()
                    r.BeginEdit()
                    r.Item(1) = tableArray(1)
                    r.Item(2) = 1
                    r.EndEdit()
                    doOrder1(daTable, dsTable, tbTable)
                    dgvTbl.Item(dgvTbl.CurrentCell.ColumnIndex + 2, dgvTbl.CurrentCell.RowIndex).Value = 1
                    dgvTbl.Item(dgvTbl.CurrentCell.ColumnIndex + 1, dgvTbl.CurrentCell.RowIndex).Value = tableArray(1)
                    dgvTbl.CurrentCell.Style.ForeColor = tbColor(1)
                    Dgv1.Rows.Clear()
                    ' Once the table is released through useTable, tableArray(0) is blanked, so
                    ' the btM buttons ask for a table again.
                    useTable(tableArray(0), False, 1, space0, space0)
                    tableArray(0) = space0
                    Exit For
                End If
            Next
        Else
            MsgBox("Balance due, cannot clear table")
            Exit Sub
        End If
        ' changeStatus(1) runs even when no row matched the id.
        changeStatus(1)
    End Sub

    ''' <summary>
    ''' Empties the focused text box by sending Home, Shift+End and Delete keystrokes.
    ''' </summary>
    Private Sub Le1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Le1.Click
        If TypeOf Me.ActiveControl Is TextBox Then
            My.Computer.Keyboard.SendKeys("{HOME}+{END}{DEL}")
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Operator keys store the key caption in op1 and the current txCal value in op2, then clear
    ''' txCal for the second operand, which LK17 and Lk16 read.
    ''' </summary>
    Private Sub Lk11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lk14.Click, Lk13.Click, Lk12.Click, Lk11.Click
        If TypeOf Me.ActiveControl Is TextBox Then
            op1 = sender.text
            op2 = Val(txCal.Text)
            txCal.Text = space0
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Percent variant: with op2 200 and txCal 10, + gives 220, - gives 180, x gives 20 and / gives
    ''' 2000. A zero divisor or an unknown op1 leaves x at 0.
    ''' </summary>
    Private Sub LK17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LK17.Click
        Dim x As Single
        If Not TypeOf Me.ActiveControl Is TextBox Then Exit Sub
        Select Case op1
            Case "+"
                x = op2 * (1 + Val(txCal.Text) / 100)
            Case "-"
                x = op2 * (1 - Val(txCal.Text) / 100)
            Case "x"
                x = op2 * Val(txCal.Text) / 100
            Case "/"
                If Val(txCal.Text) <> 0 Then
                    x = op2 * 100 / Val(txCal.Text)
                End If
        End Select
        txCal.Text = x
        My.Computer.Keyboard.SendKeys("{END}")
    End Sub

    ''' <summary>
    ''' Plain arithmetic on op2 and txCal: with op2 8 and txCal 2, / gives 4. A zero divisor or an
    ''' unknown op1 leaves the result at 0.
    ''' </summary>
    Private Sub Lk16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lk16.Click
        Dim x As Single
        If Not TypeOf Me.ActiveControl Is TextBox Then Exit Sub
        Select Case op1
            Case "+"
                x = op2 + Val(txCal.Text)
            Case "-"
                x = op2 - Val(txCal.Text)
            Case "x"
                x = op2 * Val(txCal.Text)
            Case "/"
                If Val(txCal.Text) <> 0 Then
                    x = op2 / Val(txCal.Text)
                End If
        End Select
        txCal.Text = x
        My.Computer.Keyboard.SendKeys("{END}")
    End Sub

    Private Sub Lk15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lk15.Click

        If Not TypeOf Me.ActiveControl Is TextBox Then Exit Sub
        If Trim(txCal.Text) = space0 Then Exit Sub
        If Val(txCal.Text) > 0 Then
            ' A negative entry loses its first character, the minus sign; zero is left as it is.
            txCal.Text = "-" & txCal.Text
        ElseIf Val(txCal.Text) < 0 Then
            txCal.Text = txCal.Text.Substring(1)
        End If
        ' Moving the caret to the end makes further keypad digits append.
        My.Computer.Keyboard.SendKeys("{END}")
    End Sub

    Private Sub Lk0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lk7.Click, Lk9.Click, Lk8.Click, Lk10.Click, Lk6.Click, Lk5.Click, Lk4.Click, Lk3.Click, Lk2.Click, Lk1.Click, Lk0.Click
        ' Digit keys type their own caption into the focused text box as keystrokes, so they pass
        ' through the same KeyPress filter as real typing.
        If TypeOf Me.ActiveControl Is TextBox Then My.Computer.Keyboard.SendKeys(sender.text)
    End Sub

    ''' <summary>
    ''' Each payment label is tied by control name to one target box, and its caption names that box
    ''' in the prompt. Labels not listed do nothing.
    ''' </summary>
    Private Sub lb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb5.Click, lb4.Click, lb3.Click, lb2.Click, lb1.Click, lb8.Click, lb0.Click, lb13.Click
        Select Case sender.name
            Case "lb0"
                addCalResult(sender.text, txPay0)
            Case "lb1"
                addCalResult(sender.text, txPay1)
            Case "lb2"
                addCalResult(sender.text, txPay2)
            Case "lb3"
                addCalResult(sender.text, txPay3)
            Case "lb4"
                addCalResult(sender.text, txPay4)
            Case "lb5"
                addCalResult(sender.text, txPay5)
            Case "lb8"
                addCalResult(sender.text, txDiscount)
            Case "lb13"
                addCalResult(sender.text, txSurcharge)
        End Select
    End Sub

    ''' <summary>
    ''' Yes adds txCal to the target's value and No replaces it, both formatted with dec2, while
    ''' Cancel leaves it. Example: target 10 and txCal 2.5 give 12.5 on Yes and 2.5 on No.
    ''' </summary>
    Private Sub addCalResult(ByVal s1 As String, ByVal t1 As Object)
        Select Case MsgBox("Add Calculator result to " & s1 & C13 & "Yes=add, No=replace, Cancel=cancel", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
                t1.Text = Format(Val(t1.Text) + Val(txCal.Text), dec2)
            Case MsgBoxResult.No
                t1.Text = Format(Val(txCal.Text), dec2)
        End Select
    End Sub

    ''' <summary>
    ''' Backspace always passes. A space is swallowed, and so is any key that would make the text
    ''' plus that key non-numeric. The check appends at the end whatever the caret position, and a
    ''' lone "-" is rejected, so a sign must come from Lk15.
    ''' </summary>
    Private Sub txPay1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txCal.KeyPress, txDiscount.KeyPress, txSurcharge.KeyPress, txPay4.KeyPress, txPay3.KeyPress, txPay1.KeyPress, txPay2.KeyPress, txPay0.KeyPress, txPay5.KeyPress
        If e.KeyChar = Chr(8) Then Exit Sub
        If (e.KeyChar = space1) Or Not IsNumeric(sender.text & e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Switching tables: Yes saves unsubmitted lines, No drops them and Cancel undoes the click. On
    ''' Yes the previous table is made current so doSubmit acts on it, and the clicked cell is
    ''' restored afterward.
    ''' </summary>
    Private Sub dgvTbl_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTbl.CellClick
        Dim s1 As String
        Dim c, r As Integer
        Dim t As Drawing.Point

        If btConfirm.Visible Then
            Select Case MsgBox(saveString, MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Cancel
                    dgvTbl.CurrentCell = dgvTbl.Item(lastCell.X, lastCell.Y)
                    Exit Sub
                Case MsgBoxResult.Yes
                    t.X = dgvTbl.CurrentCell.ColumnIndex
                    t.Y = dgvTbl.CurrentCell.RowIndex
                    dgvTbl.CurrentCell = dgvTbl.Item(lastCell.X, lastCell.Y)
                    doSubmit()
                    dgvTbl.CurrentCell = dgvTbl.Item(t.X, t.Y)
            End Select
        End If

        ' s1 becomes "1" for an empty cell or when useTable refuses the switch, and either way the
        ' selection returns to lastCell.
        s1 = 0
        If dgvTbl.CurrentCell.Value = space0 Then
            s1 = 1
        Else
            s1 = useTable(dgvTbl.CurrentCell.Value, True, 1, dgvTbl.Item(lastCell.X, lastCell.Y).Value, tableArray(0))
        End If

        If s1 = "1" Then
            ' cancel click or not change status
            dgvTbl.CurrentCell = dgvTbl.Item(lastCell.X, lastCell.Y)
            Exit Sub
        End If

        Dgv1.Rows.Clear()

        r = dgvTbl.CurrentCell.RowIndex
        c = dgvTbl.CurrentCell.ColumnIndex

        ' The table name comes from the clicked cell, its id from the next column and its status
        ' from the one after. The status is refreshed from statusOfInvoice when it differs.
        tableArray(0) = dgvTbl.Item(c, r).Value
        tableArray(1) = dgvTbl.Item(c + 1, r).Value

        s1 = statusOfInvoice(tableArray(1), False)
        If s1 <> dgvTbl.Item(c + 2, r).Value Then
            dgvTbl.Item(c + 2, r).Value = s1
            dgvTbl.Item(c, r).Style.ForeColor = tbColor(s1)
        End If
        tableArray(2) = dgvTbl.Item(c + 2, r).Value
        Me.Tag = dgvTbl.Item(c, r).Value

        ' lastCell now points at this table, the cell that a later Cancel or refused click returns
        ' to.
        lastCell.X = c
        lastCell.Y = r

        readOrder()
    End Sub

    ''' <summary>
    ''' Builds the visible description in column 1 from the item name (column 9) and any remark
    ''' (column 15), with a prefix set by the quantity. Name Soup, remark "no salt" and quantity -1
    ''' give "*VOID* Soup: no salt".
    ''' </summary>
    Private Sub changeRemark(ByVal r As Integer)
        Dim s1 As String

        s1 = space0
        If Trim(Dgv1.Item(15, r).Value) <> space0 Then
            s1 = ": " & Dgv1.Item(15, r).Value
        End If

        s1 = Dgv1.Item(9, r).Value & s1
        If Dgv1.Item(0, r).Value < 0 Then
            s1 = "*VOID* " & s1
        ElseIf Dgv1.Item(0, r).Value = 0 Then
            s1 = "*Delete After Confirm* " & s1
        End If
        Dgv1.Item(1, r).Value = s1
    End Sub

    ''' <summary>
    ''' Opens frmChangeOrder for the selected row when its status is 10, 13, 17, 20, 21 or 23. On OK
    ''' the dialog's results are written back into columns 15, 5 and 17.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim row As Integer
        Dim type As Object

        If Dgv1.Rows.Count < 1 Or dgvTbl.Rows.Count < 1 Then Exit Sub

        row = Dgv1.CurrentCell.RowIndex
        type = Dgv1.Item(6, row).Value
        If type = 10 OrElse type = 13 OrElse type = 17 OrElse type = 20 OrElse type = 21 OrElse type = 23 Then
            getDetail(row)
            frmChangeOrder.Tag = "remarkTb"
            If frmChangeOrder.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dgv1.Item(15, row).Value = changeOrderArray(3)
                Dgv1.Item(5, row).Value = changeOrderArray(1)
                Dgv1.Item(17, row).Value = changeOrderArray(2)
                calOrder(row)
                calTotal(Dgv1)
                ' An edited line takes its changed code: 20 or 21 become 23, and a held 13 is
                ' released to 10.
                If Dgv1.Item(6, row).Value = 20 Or Dgv1.Item(6, row).Value = 21 Then Dgv1.Item(6, row).Value = 23
                If Dgv1.Item(6, row).Value = 13 Then Dgv1.Item(6, row).Value = 10
                changeRemark(row)
                Dgv1.Rows(row).DefaultCellStyle.BackColor = colorNew
                warningSound()
            End If
            ' The dialog is disposed on both OK and Cancel.
            frmChangeOrder.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Copies the row's columns into changeOrderArray slots 1 to 6 for frmChangeOrder, leaving slot
    ''' 0 unwritten.
    ''' </summary>
    Private Sub getDetail(ByVal i As Integer)
        changeOrderArray(1) = Dgv1.Item(5, i).Value ' dec2
        changeOrderArray(2) = Dgv1.Item(17, i).Value ' dec0
        changeOrderArray(3) = Dgv1.Item(15, i).Value ' remark 
        changeOrderArray(4) = Dgv1.Item(9, i).Value ' item00name
        changeOrderArray(5) = Dgv1.Item(13, i).Value
        changeOrderArray(6) = Dgv1.Item(14, i).Value
    End Sub

    ''' <summary>
    ''' The nine btG group buttons all forward to btGClick.
    ''' </summary>
    Private Sub btG00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btG08.Click, btG07.Click, btG06.Click, btG05.Click, btG04.Click, btG03.Click, btG02.Click, btG01.Click, btG00.Click
        btGClick(sender)
    End Sub

End Class
