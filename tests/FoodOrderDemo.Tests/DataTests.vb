Imports FoodOrderDemo.My

Public Class DataTests
    Inherits ProgramTest

    <Fact>
    Public Sub AConfirmedOrderIsThereAfterARestart()
        Dim f = OpenTableOrder("T1")
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Garlic Bread").PerformClick()
        f.btConfirm.PerformClick()
        ' Button6 closes the order form; the main window is then closed and dropped so that the
        ' next StartMain builds a new one whose start reads the databases again.
        f.Button6.PerformClick()
        MyProject.Forms.MDIMain1.Close()
        MyProject.Forms.MDIMain1 = Nothing
        f = OpenTableOrder("T1")
        ' T1's stored lines fill rows 0 to 13, so the confirmed Garlic Bread at 7.5 has to come
        ' back as row 14.
        Assert.Equal(15, f.Dgv1.Rows.Count)
        Assert.Equal("Garlic Bread", f.Dgv1(1, 14).Value)
        Assert.Equal(7.5, CDbl(f.Dgv1(3, 14).Value))
    End Sub

    <Fact>
    Public Sub AStatusChangeIsSeenByStatusOfInvoice()
        StartMain()
        changeStatusInTableDb(3, "2608010000000002", False)
        Assert.Equal(3, statusOfInvoice("2608010000000002", False))
        Assert.Equal(1, statusOfInvoice("2608010000000003", False))
        Assert.Equal(0, statusOfInvoice("no such invoice", False))
    End Sub
End Class
