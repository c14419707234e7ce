Imports System.IO
Imports FoodOrderDemo.My

Public Class TableOrderTests
    Inherits ProgramTest

    ''' <summary>
    ''' Only visible btM buttons are matched, so hidden item buttons are never picked; the first
    ''' match is taken.
    ''' </summary>
    Private Shared Function MenuButton(ByVal f As frmTableOrder, ByVal name As String) As Button
        Return f.Controls.OfType(Of Button)().First(Function(b) b.Name.StartsWith("btM") AndAlso b.Visible AndAlso b.Text = name)
    End Function

    ''' <summary>
    ''' Makes box the active control and clicks it so that the keypad writes into it, then clicks
    ''' each key label in order.
    ''' </summary>
    Private Shared Sub Type(ByVal f As frmTableOrder, ByVal box As TextBox, ByVal ParamArray keys() As Label)
        f.ActiveControl = box
        ClickOn(box)
        For Each k In keys
            ClickOn(k)
        Next
    End Sub

    <Fact>
    Public Sub PickingATableLocksIt()
        Dim f = OpenTableOrder("T1")
        ' tableArray(0) holds the table the form is working on, and a busy/T1.tt file marks that
        ' table as taken.
        Assert.Equal("T1", tableArray(0))
        Assert.True(File.Exists(Path.Combine(DataDir, "busy", "T1.tt")))
    End Sub

    <Fact>
    Public Sub ATableHeldByAnotherIsRefusedAndAsked()
        ' A T2.tt naming Bob marks T2 as held. Picking it brings a message, which is answered;
        ' tableArray(0) stays empty, and Bob's request is written into busy/All Staff.
        File.WriteAllText(Path.Combine(DataDir, "busy", "T2.tt"), "Bob")
        Dim f = OpenTableOrder()
        Answer(DialogResult.OK)
        ClickCell(f.dgvTbl, FindCell(f.dgvTbl, "T2"))
        Assert.Equal("", tableArray(0))
        Assert.Contains("Bob please close T2", File.ReadAllText(Path.Combine(DataDir, "busy", "All Staff")))
    End Sub

    <Fact>
    Public Sub ItemsWaitForATable()
        Dim f = OpenTableOrder()
        ' Counting dialogs shows that exactly one message came and that no line was added while no
        ' table is chosen.
        Dim before = Dialogs
        Answer(DialogResult.OK)
        MenuButton(f, "Spring Rolls").PerformClick()
        Assert.Equal(before + 1, Dialogs)
        Assert.Equal(0, f.Dgv1.Rows.Count)
    End Sub

    <Fact>
    Public Sub GroupsAndItemsPage()
        Dim f = OpenTableOrder()
        Assert.Equal("Starters", f.btG00.Text)
        ' Button13 pages the groups: the second page starts at Hot Drinks and has no third group
        ' button, and a second press goes back to the first page. A second click on the same group
        ' shows its next page of items, here from Cola to Beer 15, with btM03 hidden.
        f.Button13.PerformClick()
        Assert.Equal("Hot Drinks", f.btG00.Text)
        Assert.False(f.btG02.Visible)
        f.btG01.PerformClick()
        Assert.Equal("Cola", f.btM00.Text)
        f.btG01.PerformClick()
        Assert.Equal("Beer 15", f.btM00.Text)
        Assert.False(f.btM03.Visible)
        f.Button13.PerformClick()
        Assert.Equal("Starters", f.btG00.Text)
    End Sub

    <Fact>
    Public Sub FindItemShowsTheMatches()
        Dim f = OpenTableOrder()
        ' The find box is a frmKBoard. Typing Beef and pressing OK leaves visible only the 7 item
        ' buttons whose text contains Beef.
        OnDialog(Sub(d)
                     CType(d, frmKBoard).txLog2.Text = "Beef"
                     d.DialogResult = DialogResult.OK
                 End Sub)
        f.btFind.PerformClick()
        Dim shown = f.Controls.OfType(Of Button)().Where(Function(b) b.Name.StartsWith("btM") AndAlso b.Visible).ToList()
        Assert.Equal(7, shown.Count)
        Assert.All(shown, Sub(b) Assert.Contains("Beef", b.Text))
    End Sub

    <Fact>
    Public Sub SendKeysTypesKeyCharactersPlainly()
        Dim f = OpenTableOrder()
        Dim typed As String = Nothing
        ' Parentheses and braces are special to SendKeys; mySendkeys has to type them as plain
        ' characters, so the box ends up holding exactly the seven characters sent.
        OnDialog(Sub(d)
                     Dim k = CType(d, frmKBoard)
                     k.txLog2.Text = ""
                     k.ActiveControl = k.txLog2
                     mySendkeys("(a{b}c)")
                     typed = k.txLog2.Text
                     d.DialogResult = DialogResult.Cancel
                 End Sub)
        f.btFind.PerformClick()
        Assert.Equal("(a{b}c)", typed)
    End Sub

    <Fact>
    Public Sub PlusMinusAndTheQuantityStep()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        ' Spring Rolls costs 4.50, so Button3 (plus) gives 2 for 9.00. Two presses of Button4
        ' (minus) take the quantity to 0, which marks the unsent line for deletion with 15 in
        ' column 6. btQty steps from 1 through 0.1, 0.5 and 5 back to 1.
        f.Button3.PerformClick()
        Assert.Equal("2", CStr(f.Dgv1(0, 14).Value))
        Assert.Equal("9.00", f.Dgv1(3, 14).Value)
        f.Button4.PerformClick()
        f.Button4.PerformClick()
        Assert.Equal(15, CInt(f.Dgv1(6, 14).Value))
        Assert.StartsWith("*Delete After Confirm*", f.Dgv1(1, 14).Value)
        Dim steps As New List(Of String)
        For i = 1 To 4
            f.btQty.PerformClick()
            steps.Add(f.btQty.Text)
        Next
        Assert.Equal({"0.1", "0.5", "5", "1"}, steps)
    End Sub

    <Fact>
    Public Sub MinusOnASentLineVoidsWhatIsAvailable()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        f.btConfirm.PerformClick()
        ' Minus on a line already sent adds a void line: the current cell moves to it, with
        ' quantity -1 and *VOID* before the item.
        f.Dgv1.CurrentCell = f.Dgv1(1, 14)
        f.Button4.PerformClick()
        Dim void = f.Dgv1.CurrentCell.RowIndex
        Assert.Equal(-1, CSng(f.Dgv1(0, void).Value))
        Assert.StartsWith("*VOID*", f.Dgv1(1, void).Value)
        ' Nothing is left to void: cannotVoid refuses and the line stays as it is.
        Answer(DialogResult.OK)
        Dim before = Dialogs
        f.Button4.PerformClick()
        Assert.Equal(before + 1, Dialogs)
        Assert.Equal(-1, CSng(f.Dgv1(0, void).Value))
    End Sub

    <Fact>
    Public Sub OnHoldIsStoredHeld()
        Dim f = OpenTableOrder("T1")
        ' btOnHold cycles column 6: 13 after the first press and 10 after the second; after the
        ' third, confirm stores the line with Status 20.
        MenuButton(f, "Spring Rolls").PerformClick()
        f.btOnHold.PerformClick()
        Assert.Equal(13, CInt(f.Dgv1(6, 14).Value))
        f.btOnHold.PerformClick()
        Assert.Equal(10, CInt(f.Dgv1(6, 14).Value))
        f.btOnHold.PerformClick()
        f.btConfirm.PerformClick()
        Assert.Equal(1L, Query("orderdb", "SELECT COUNT(*) FROM OrderTb WHERE Status = 20"))
    End Sub

    <Fact>
    Public Sub ACancelledStoredLineIsDeletedOnConfirm()
        Dim f = OpenTableOrder("T1")
        ' Both lines are held and stored. Minus on the stored Spring Rolls (row 14) then cancels
        ' it and btOnHold changes Garlic Bread (row 15) again, so the second confirm deletes
        ' Spring Rolls and stores Garlic Bread with Status 50.
        MenuButton(f, "Spring Rolls").PerformClick()
        f.btOnHold.PerformClick()
        MenuButton(f, "Garlic Bread").PerformClick()
        f.btOnHold.PerformClick()
        f.btConfirm.PerformClick()
        f.Dgv1.CurrentCell = f.Dgv1(1, 14)
        f.Button4.PerformClick()
        f.Dgv1.CurrentCell = f.Dgv1(1, 15)
        f.btOnHold.PerformClick()
        f.btConfirm.PerformClick()
        Assert.Equal(0L, Query("orderdb", "SELECT COUNT(*) FROM OrderTb WHERE MenuItem = 'Spring Rolls'"))
        Assert.Equal(50L, Query("orderdb", "SELECT Status FROM OrderTb WHERE MenuItem = 'Garlic Bread'"))
    End Sub

    <Fact>
    Public Sub ChangeDetailsEditsTheLineAndTheTotal()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        ' The change box must open on the current line. Its price of 6 replaces the line's price,
        ' its remark is appended to the item as "Spring Rolls: no onion", and the total in row 10
        ' becomes 6.
        OnDialog(Sub(d)
                     Dim c = CType(d, frmChangeOrder)
                     Assert.Equal("Spring Rolls", c.lbItem.Text)
                     c.txPrice.Text = "6"
                     c.txRemark.Text = "no onion"
                     c.btOK.PerformClick()
                 End Sub)
        f.Button8.PerformClick()
        Assert.Equal("Spring Rolls: no onion", f.Dgv1(1, 14).Value)
        Assert.Equal("6.00", f.Dgv1(3, 14).Value)
        Assert.Equal(6, CSng(f.Dgv1(3, 10).Value))
    End Sub

    <Fact>
    Public Sub KeypadTypesAndTheFilterRefusesLetters()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        ' 2, 0, Lk10 and 5 give 20.5, so Lk10 types the decimal point. The key filter marks a
        ' letter as handled, which drops it, and Le1 empties the box.
        Type(f, f.txPay1, f.Lk2, f.Lk0, f.Lk10, f.Lk5)
        Assert.Equal("20.5", f.txPay1.Text)
        Dim key As New KeyPressEventArgs("a"c)
        CallProtected(f.txPay1, "OnKeyPress", key)
        Assert.True(key.Handled)
        ClickOn(f.Le1)
        Assert.Equal("", f.txPay1.Text)
    End Sub

    <Fact>
    Public Sub CalculatorAndAddingItsResultToAPayment()
        Dim f = OpenTableOrder("T1")
        ' The second Type call goes on from 75, the first run's result, and ends at 60; each press
        ' of Lk15 flips the sign.
        Type(f, f.txCal, f.Lk5, f.Lk0, f.Lk11, f.Lk2, f.Lk5, f.Lk16)
        Assert.Equal("75", f.txCal.Text)
        Type(f, f.txCal, f.Lk12, f.Lk2, f.Lk0, f.LK17)
        Assert.Equal("60", f.txCal.Text)
        ClickOn(f.Lk15)
        Assert.Equal("-60", f.txCal.Text)
        ClickOn(f.Lk15)
        ' lb1 asks before moving the result into txPay1. Yes adds 60 to what is already there (60,
        ' then 120.00), and No puts 60.00 in its place.
        Answer(DialogResult.Yes)
        ClickOn(f.lb1)
        Answer(DialogResult.Yes)
        ClickOn(f.lb1)
        Assert.Equal("120.00", f.txPay1.Text)
        Answer(DialogResult.No)
        ClickOn(f.lb1)
        Assert.Equal("60.00", f.txPay1.Text)
    End Sub

    <Fact>
    Public Sub ConfirmWithABalanceDue()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        MenuButton(f, "Garlic Bread").PerformClick()
        ' Confirm writes both lines with Status 50 beside the 14 rows that have a negative Status,
        ' gives T1 Status 2 and its colour, and logs the lines to log/table.log.
        f.btConfirm.PerformClick()
        Assert.Equal(2L, Query("orderdb", "SELECT COUNT(*) FROM OrderTb WHERE Status = 50"))
        Assert.Equal(14L, Query("orderdb", "SELECT COUNT(*) FROM OrderTb WHERE Status < 0"))
        Assert.Equal(2L, Query("TableDb", "SELECT Status FROM TableTb WHERE TableName = 'T1'"))
        Assert.Equal(tbColor(2), FindCell(f.dgvTbl, "T1").Style.ForeColor)
        Assert.Contains("Garlic Bread", File.ReadAllText(Path.Combine(DataDir, "log", "table.log")))
    End Sub

    <Fact>
    Public Sub ConfirmPaid()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        ' 10 paid against 4.50 leaves 5.50 of change in txPay12, and a paid table gets Status 3.
        f.txPay1.Text = "10"
        f.btConfirm.PerformClick()
        Assert.Equal("5.50", f.txPay12.Text)
        Assert.Equal(3L, Query("TableDb", "SELECT Status FROM TableTb WHERE TableName = 'T1'"))
        Assert.Equal(tbColor(3), FindCell(f.dgvTbl, "T1").Style.ForeColor)
    End Sub

    <Fact>
    Public Sub ADiscountTakesTheTaxOffTheNet()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        f.Button3.PerformClick()
        f.txDiscount.Text = "10"
        f.btConfirm.PerformClick()
        ' 2 x 4.50 less 10% is 8.10, which holds 8.10 x 10 / 110 of tax.
        Assert.Equal("8.10", f.txPay10.Text)
        Assert.Equal("0.74", f.txPay6.Text)
    End Sub

    <Fact>
    Public Sub ResetTableOnlyWhenPaid()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        f.btConfirm.PerformClick()
        ' While a balance is due, reset is refused with a message and T1 stays at Status 2. Once 5
        ' is paid against 4.50, reset asks first; Yes returns T1 to Status 1 under a new invoice
        ' number, empties the grid and deletes the lock file.
        Answer(DialogResult.OK)
        f.Button7.PerformClick()
        Assert.Equal(2L, Query("TableDb", "SELECT Status FROM TableTb WHERE TableName = 'T1'"))
        f.txPay1.Text = "5"
        f.btConfirm.PerformClick()
        Answer(DialogResult.Yes)
        f.Button7.PerformClick()
        Assert.Equal(1L, Query("TableDb", "SELECT Status FROM TableTb WHERE TableName = 'T1'"))
        Assert.NotEqual("2608010000000001", Query("TableDb", "SELECT Invoice FROM TableTb WHERE TableName = 'T1'"))
        Assert.Equal(0, f.Dgv1.Rows.Count)
        Assert.False(File.Exists(Path.Combine(DataDir, "busy", "T1.tt")))
    End Sub

    <Fact>
    Public Sub CloseAsksWhenUnconfirmedAndReleasesTheTable()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        ' Closing with an unconfirmed line asks first. Cancel keeps the form open; No closes it
        ' without saving the line and deletes T1.tt.
        Answer(DialogResult.Cancel)
        f.Button6.PerformClick()
        Assert.False(f.IsDisposed)
        Answer(DialogResult.No)
        f.Button6.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal(0L, Query("orderdb", "SELECT COUNT(*) FROM OrderTb WHERE Status >= 0"))
        Assert.False(File.Exists(Path.Combine(DataDir, "busy", "T1.tt")))
    End Sub

    <Fact>
    Public Sub TheDefaultsBox()
        Dim f = OpenTableOrder("T1")
        ' A click on the box opens it to a height of 317, and Button9 shrinks it to 27. Label4,
        ' lbFont, lbLong and lbItem each ask for one setting, and the four answers are saved to
        ' table.dis, table.col, table.lng and table.bil in the db folder; a colour of 4 turns the
        ' item text red.
        Dim small = f.GroupBox1.Height
        ClickOn(f.GroupBox1)
        Assert.Equal(317, f.GroupBox1.Height)
        f.Button9.PerformClick()
        Assert.Equal(27, f.GroupBox1.Height)
        Answer(DialogResult.OK, "10")
        ClickOn(f.Label4)
        Assert.Equal("10.00", f.txDiscount.Text)
        Answer(DialogResult.OK, "4")
        ClickOn(f.lbFont)
        Assert.Equal(Color.Red, f.btM00.ForeColor)
        Answer(DialogResult.Yes)
        ClickOn(f.lbLong)
        Answer(DialogResult.Yes)
        ClickOn(f.lbItem)
        Dim db = Path.Combine(DataDir, "db")
        Assert.Equal({"10.00", "4", "long", "Y"}, {"table.dis", "table.col", "table.lng", "table.bil"}.Select(Function(n) File.ReadAllText(Path.Combine(db, n))))
    End Sub

    <Fact>
    Public Sub AClickOnAQtyCellShowsItsDetails()
        Dim f = OpenTableOrder("T1")
        MenuButton(f, "Spring Rolls").PerformClick()
        Dim before = Dialogs
        Answer(DialogResult.OK)
        ' A click on the quantity cell of the new line shows exactly one modal box.
        CallProtected(f.Dgv1, "OnCellClick", New DataGridViewCellEventArgs(0, 14))
        Assert.Equal(before + 1, Dialogs)
    End Sub
End Class
