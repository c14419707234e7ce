<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTableLayout
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgvLayout = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgvSetup = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txTable = New System.Windows.Forms.TextBox()
        Me.btAdd = New System.Windows.Forms.Button()
        Me.btDelete = New System.Windows.Forms.Button()
        CType(Me.dgvLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvLayout
        '
        Me.dgvLayout.AllowUserToAddRows = False
        Me.dgvLayout.AllowUserToDeleteRows = False
        Me.dgvLayout.BackgroundColor = System.Drawing.Color.PaleGoldenrod
        Me.dgvLayout.ColumnHeadersVisible = False
        Me.dgvLayout.ColumnCount = 3
        Me.dgvLayout.Location = New System.Drawing.Point(12, 12)
        Me.dgvLayout.MultiSelect = False
        Me.dgvLayout.Name = "dgvLayout"
        Me.dgvLayout.ReadOnly = True
        Me.dgvLayout.RowHeadersVisible = False
        Me.dgvLayout.RowsDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.dgvLayout.RowTemplate.Height = 40
        Me.dgvLayout.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLayout.Size = New System.Drawing.Size(200, 420)
        Me.dgvLayout.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.PowderBlue
        Me.Panel1.Controls.Add(Me.dgvSetup)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txTable)
        Me.Panel1.Controls.Add(Me.btAdd)
        Me.Panel1.Controls.Add(Me.btDelete)
        Me.Panel1.Location = New System.Drawing.Point(224, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 420)
        Me.Panel1.TabIndex = 1
        Me.Panel1.Visible = False
        '
        'dgvSetup
        '
        Me.dgvSetup.AllowUserToAddRows = False
        Me.dgvSetup.AllowUserToDeleteRows = False
        Me.dgvSetup.Location = New System.Drawing.Point(8, 8)
        Me.dgvSetup.Name = "dgvSetup"
        Me.dgvSetup.ReadOnly = True
        Me.dgvSetup.RowHeadersVisible = False
        Me.dgvSetup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSetup.Size = New System.Drawing.Size(404, 330)
        Me.dgvSetup.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 352)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "Table name"
        '
        'txTable
        '
        Me.txTable.Location = New System.Drawing.Point(90, 349)
        Me.txTable.MaxLength = 10
        Me.txTable.Name = "txTable"
        Me.txTable.Size = New System.Drawing.Size(120, 22)
        Me.txTable.TabIndex = 1
        '
        'btAdd
        '
        Me.btAdd.Location = New System.Drawing.Point(220, 345)
        Me.btAdd.Name = "btAdd"
        Me.btAdd.Size = New System.Drawing.Size(90, 30)
        Me.btAdd.TabIndex = 2
        Me.btAdd.Text = "Add"
        '
        'btDelete
        '
        Me.btDelete.Location = New System.Drawing.Point(8, 382)
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(140, 30)
        Me.btDelete.TabIndex = 3
        Me.btDelete.Text = "Delete selected"
        '
        'frmTableLayout
        '
        Me.ClientSize = New System.Drawing.Size(656, 444)
        Me.Controls.Add(Me.dgvLayout)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmTableLayout"
        Me.Text = "Table Layout"
        CType(Me.dgvLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvSetup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvLayout As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvSetup As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txTable As System.Windows.Forms.TextBox
    Friend WithEvents btAdd As System.Windows.Forms.Button
    Friend WithEvents btDelete As System.Windows.Forms.Button

End Class
