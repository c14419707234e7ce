''' <summary>
''' Change Details: shows changeOrderArray(4) item, (5) staff and (6) time, and edits (1) printer
''' codes, (2) price and (3) remark, which OK writes back.
''' </summary>
Public Class frmChangeOrder

    Private Sub frmChangeOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbItem.Text = changeOrderArray(4)
        lbStaff.Text = changeOrderArray(5)
        lbTime.Text = changeOrderArray(6)
        txPrinter.Text = changeOrderArray(1)
        txPrice.Text = changeOrderArray(2)
        txRemark.Text = changeOrderArray(3)
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        changeOrderArray(1) = txPrinter.Text
        ' The price is multiplied by calOrder, so Val keeps it a number.
        changeOrderArray(2) = Val(txPrice.Text)
        changeOrderArray(3) = txRemark.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
