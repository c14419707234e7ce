Imports System.Reflection
Imports FoodOrderDemo.My

Public Class TableLayoutTests
    Inherits ProgramTest

    ''' <summary>MDIMain1's Table Setup, which this demo shows disabled: its handler runs act in the dialog.</summary>
    Private Shared Sub TableSetup(ByVal m As MDIMain1, ByVal act As Action(Of frmTableLayout))
        ' The dialog is shown modally and blocks Button4_Click until it closes, so OnDialog is
        ' queued first; act runs inside the dialog, and Close then lets the handler return.
        OnDialog(Sub(d)
                     act(CType(d, frmTableLayout))
                     d.Close()
                 End Sub)
        ' PerformClick does nothing on a disabled button, so the handler is invoked by reflection.
        GetType(MDIMain1).GetMethod("Button4_Click", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(m, New Object() {m.Button4, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub SetupAddsATableAndRefusesAnEmptyName()
        Dim m = StartMain()
        ' Eight tables are shipped. T9 is added with Status 1 and the blank name is refused with a
        ' message; the count of 9 shows that T-9 was not added either.
        TableSetup(m, Sub(d)
                          d.txTable.Text = "T9"
                          d.btAdd.PerformClick()
                          Answer(DialogResult.OK)
                          d.txTable.Text = "  "
                          d.btAdd.PerformClick()
                          Answer(DialogResult.OK)
                          d.txTable.Text = "T-9"
                          d.btAdd.PerformClick()
                      End Sub)
        Assert.Equal(1L, Query("TableDb", "SELECT Status FROM TableTb WHERE TableName = 'T9'"))
        Assert.Equal(9L, Query("TableDb", "SELECT COUNT(*) FROM TableTb"))
    End Sub

    <Fact>
    Public Sub SetupDeletesTheSelectedTableAndGivesTheCommandsBack()
        Dim m = StartMain()
        ' While the setup dialog is open, the main window's Panel1 is disabled. Deleting T6 leaves
        ' 7 tables, and both panels are enabled again once the dialog has closed.
        TableSetup(m, Sub(d)
                          Assert.False(m.Panel1.Enabled)
                          d.dgvSetup.ClearSelection()
                          d.dgvSetup.CurrentCell = FindCell(d.dgvSetup, "T6")
                          Answer(DialogResult.Yes)
                          d.btDelete.PerformClick()
                      End Sub)
        Assert.Equal(0L, Query("TableDb", "SELECT COUNT(*) FROM TableTb WHERE TableName = 'T6'"))
        Assert.Equal(7L, Query("TableDb", "SELECT COUNT(*) FROM TableTb"))
        Assert.True(m.Panel1.Enabled)
        Assert.True(m.Panel2.Enabled)
    End Sub

    <Fact>
    Public Sub SetupAddsAfterAFailedRead()
        ' An empty file replaces TableDb.sdf, so reading the tables fails at start. The real file
        ' is put back inside the dialog, and Add must still write T9.
        Dim db = IO.Path.Combine(DataDir, "db", "TableDb.sdf")
        IO.File.Move(db, db & ".bak")
        IO.File.WriteAllText(db, "")
        Dim m = StartMain()
        TableSetup(m, Sub(d)
                          IO.File.Delete(db)
                          IO.File.Move(db & ".bak", db)
                          d.txTable.Text = "T9"
                          d.btAdd.PerformClick()
                      End Sub)
        Assert.Equal(1L, Query("TableDb", "SELECT COUNT(*) FROM TableTb WHERE TableName = 'T9'"))
    End Sub

    <Fact>
    Public Sub SetupShowsItsGridAgainAfterAFailedDelete()
        ' Two rows are selected and the database is moved away so that the delete fails. The grid
        ' must be visible again afterwards, and all 8 tables remain once the file is back.
        Dim db = IO.Path.Combine(DataDir, "db", "TableDb.sdf"), shown As Boolean
        Dim m = StartMain()
        TableSetup(m, Sub(d)
                          d.dgvSetup.ClearSelection()
                          d.dgvSetup.Rows(6).Selected = True
                          d.dgvSetup.Rows(7).Selected = True
                          IO.File.Move(db, db & ".bak")
                          Answer(DialogResult.Yes)
                          d.btDelete.PerformClick()
                          IO.File.Move(db & ".bak", db)
                          shown = d.dgvSetup.Visible
                      End Sub)
        Assert.True(shown)
        Assert.Equal(8L, Query("TableDb", "SELECT COUNT(*) FROM TableTb"))
    End Sub

    <Fact>
    Public Sub ChoosingATableOpensItsOrder()
        ' T2 gets a confirmed line, so the layout shows it in tbColor(2), the colour
        ' ConfirmWithABalanceDue sees with Status 2. A click on it opens T2's order with that line
        ' at row 14 and locks T2.
        Dim f = OpenTableOrder("T2")
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Spring Rolls").PerformClick()
        f.btConfirm.PerformClick()
        Dim m = MyProject.Forms.MDIMain1
        m.Button18.PerformClick()
        Dim l = MyProject.Forms.frmTableLayout
        Dim t2 = FindCell(l.dgvLayout, "T2")
        Assert.Equal(tbColor(2), t2.Style.ForeColor)
        Assert.Equal(7, l.dgvLayout.Rows.Count)
        ClickCell(l.dgvLayout, t2)
        f = MyProject.Forms.frmTableOrder
        Assert.Equal("T2", f.dgvTbl.CurrentCell.Value)
        Assert.Equal("Spring Rolls", f.Dgv1(1, 14).Value)
        Assert.True(IO.File.Exists(IO.Path.Combine(DataDir, "busy", "T2.tt")))
    End Sub
End Class
