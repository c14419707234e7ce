Imports System.IO
Imports FoodOrderDemo.My

Public Class TableOrderTests
    Inherits ProgramTest

    Private Sub AddItem(ByVal f As frmTableOrder, ByVal name As String)
        Dim bt = f.Controls.OfType(Of Button)().First(Function(b) b.Name.StartsWith("btM") AndAlso b.Text = name)
        bt.PerformClick()
    End Sub

    <Fact>
    Public Sub PickingATableLocksIt()
        Dim f = OpenTableOrder("T1")
        Assert.Equal("T1", tableArray(0))
        Assert.True(File.Exists(Path.Combine(DataDir, "busy", "T1.tt")))
    End Sub

    <Fact>
    Public Sub ATableHeldByAnotherIsRefusedAndAsked()
        File.WriteAllText(Path.Combine(DataDir, "busy", "T2.tt"), "Bob")
        Dim f = OpenTableOrder()
        Answer(DialogResult.OK)
        ClickCell(f.dgvTbl, FindCell(f.dgvTbl, "T2"))
        Assert.Equal("", tableArray(0))
        Assert.Contains("Bob please close T2", File.ReadAllText(Path.Combine(DataDir, "busy", "All Staff")))
    End Sub

    <Fact>
    Public Sub ConfirmStoresTheOrderWithBalanceDue()
        Dim f = OpenTableOrder("T1")
        AddItem(f, "Spring Rolls")
        AddItem(f, "Garlic Bread")
        f.btConfirm.PerformClick()
        Assert.Equal(2L, Query("orderdb", "SELECT COUNT(*) FROM OrderTb WHERE Status = 50"))
        Assert.Equal(2L, Query("TableDb", "SELECT Status FROM TableTb WHERE TableName = 'T1'"))
        Assert.Equal(tbColor(2), FindCell(f.dgvTbl, "T1").Style.ForeColor)
        Assert.Contains("Garlic Bread", File.ReadAllText(Path.Combine(DataDir, "log", "table.log")))
    End Sub
End Class
