<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeOrder
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbItem = New System.Windows.Forms.Label()
        Me.lbStaff = New System.Windows.Forms.Label()
        Me.lbTime = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txPrinter = New System.Windows.Forms.TextBox()
        Me.txPrice = New System.Windows.Forms.TextBox()
        Me.txRemark = New System.Windows.Forms.TextBox()
        Me.btOK = New System.Windows.Forms.Button()
        Me.btCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbItem
        '
        Me.lbItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbItem.Location = New System.Drawing.Point(12, 9)
        Me.lbItem.Name = "lbItem"
        Me.lbItem.Size = New System.Drawing.Size(360, 24)
        '
        'lbStaff
        '
        Me.lbStaff.Location = New System.Drawing.Point(12, 36)
        Me.lbStaff.Name = "lbStaff"
        Me.lbStaff.Size = New System.Drawing.Size(170, 20)
        '
        'lbTime
        '
        Me.lbTime.Location = New System.Drawing.Point(190, 36)
        Me.lbTime.Name = "lbTime"
        Me.lbTime.Size = New System.Drawing.Size(182, 20)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "Printers"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "Price"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.Text = "Remark"
        '
        'txPrinter
        '
        Me.txPrinter.Location = New System.Drawing.Point(96, 63)
        Me.txPrinter.MaxLength = 40
        Me.txPrinter.Name = "txPrinter"
        Me.txPrinter.Size = New System.Drawing.Size(276, 22)
        Me.txPrinter.TabIndex = 0
        '
        'txPrice
        '
        Me.txPrice.Location = New System.Drawing.Point(96, 93)
        Me.txPrice.Name = "txPrice"
        Me.txPrice.Size = New System.Drawing.Size(276, 22)
        Me.txPrice.TabIndex = 1
        '
        'txRemark
        '
        Me.txRemark.Location = New System.Drawing.Point(96, 123)
        Me.txRemark.MaxLength = 100
        Me.txRemark.Name = "txRemark"
        Me.txRemark.Size = New System.Drawing.Size(276, 22)
        Me.txRemark.TabIndex = 2
        '
        'btOK
        '
        Me.btOK.Location = New System.Drawing.Point(216, 156)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(75, 30)
        Me.btOK.TabIndex = 3
        Me.btOK.Text = "OK"
        '
        'btCancel
        '
        Me.btCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btCancel.Location = New System.Drawing.Point(297, 156)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(75, 30)
        Me.btCancel.TabIndex = 4
        Me.btCancel.Text = "Cancel"
        '
        'frmChangeOrder
        '
        Me.AcceptButton = Me.btOK
        Me.CancelButton = Me.btCancel
        Me.ClientSize = New System.Drawing.Size(384, 198)
        Me.Controls.Add(Me.lbItem)
        Me.Controls.Add(Me.lbStaff)
        Me.Controls.Add(Me.lbTime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txPrinter)
        Me.Controls.Add(Me.txPrice)
        Me.Controls.Add(Me.txRemark)
        Me.Controls.Add(Me.btOK)
        Me.Controls.Add(Me.btCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangeOrder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbItem As System.Windows.Forms.Label
    Friend WithEvents lbStaff As System.Windows.Forms.Label
    Friend WithEvents lbTime As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txPrinter As System.Windows.Forms.TextBox
    Friend WithEvents txPrice As System.Windows.Forms.TextBox
    Friend WithEvents txRemark As System.Windows.Forms.TextBox
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents btCancel As System.Windows.Forms.Button

End Class
