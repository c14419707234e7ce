Public Class frmIndex

    Private Sub frmIndex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The read-me ships in the Data folder beside the exe.
        TextBox1.Text = My.Computer.FileSystem.ReadAllText(selfData & "\readme.txt")
        TextBox1.Select(0, 0)
    End Sub

End Class
