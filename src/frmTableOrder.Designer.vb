Partial Class frmTableOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTableOrder))
        Me.btM05 = New System.Windows.Forms.Button()
        Me.btM04 = New System.Windows.Forms.Button()
        Me.btM15 = New System.Windows.Forms.Button()
        Me.btM14 = New System.Windows.Forms.Button()
        Me.btM03 = New System.Windows.Forms.Button()
        Me.btM02 = New System.Windows.Forms.Button()
        Me.btM06 = New System.Windows.Forms.Button()
        Me.btM13 = New System.Windows.Forms.Button()
        Me.btM12 = New System.Windows.Forms.Button()
        Me.btM01 = New System.Windows.Forms.Button()
        Me.btM00 = New System.Windows.Forms.Button()
        Me.btM11 = New System.Windows.Forms.Button()
        Me.btM10 = New System.Windows.Forms.Button()
        Me.ImageGroup1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btG00 = New System.Windows.Forms.Button()
        Me.btG01 = New System.Windows.Forms.Button()
        Me.btG02 = New System.Windows.Forms.Button()
        Me.btG03 = New System.Windows.Forms.Button()
        Me.btG04 = New System.Windows.Forms.Button()
        Me.Dgv1 = New System.Windows.Forms.DataGridView()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Details = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.u = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Priority = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Invoice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Staff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Move1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btM07 = New System.Windows.Forms.Button()
        Me.btM08 = New System.Windows.Forms.Button()
        Me.btM09 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btOnHold = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.dgvTbl = New System.Windows.Forms.DataGridView()
        Me.Table1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Table2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lk5 = New System.Windows.Forms.Label()
        Me.Lk1 = New System.Windows.Forms.Label()
        Me.Lk2 = New System.Windows.Forms.Label()
        Me.Lk3 = New System.Windows.Forms.Label()
        Me.Lk4 = New System.Windows.Forms.Label()
        Me.Lk6 = New System.Windows.Forms.Label()
        Me.Lk7 = New System.Windows.Forms.Label()
        Me.Lk9 = New System.Windows.Forms.Label()
        Me.Lk0 = New System.Windows.Forms.Label()
        Me.Lk15 = New System.Windows.Forms.Label()
        Me.Lk11 = New System.Windows.Forms.Label()
        Me.Lk12 = New System.Windows.Forms.Label()
        Me.Lk14 = New System.Windows.Forms.Label()
        Me.Lk13 = New System.Windows.Forms.Label()
        Me.Lk16 = New System.Windows.Forms.Label()
        Me.Lk8 = New System.Windows.Forms.Label()
        Me.Le1 = New System.Windows.Forms.Label()
        Me.txCal = New System.Windows.Forms.TextBox()
        Me.Lk10 = New System.Windows.Forms.Label()
        Me.btConfirm = New System.Windows.Forms.Button()
        Me.lb5 = New System.Windows.Forms.Label()
        Me.txPay0 = New System.Windows.Forms.TextBox()
        Me.txPay1 = New System.Windows.Forms.TextBox()
        Me.txPay3 = New System.Windows.Forms.TextBox()
        Me.txPay2 = New System.Windows.Forms.TextBox()
        Me.txPay4 = New System.Windows.Forms.TextBox()
        Me.txPay5 = New System.Windows.Forms.TextBox()
        Me.txPay9 = New System.Windows.Forms.TextBox()
        Me.lbChange = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txPay11 = New System.Windows.Forms.TextBox()
        Me.txPay10 = New System.Windows.Forms.TextBox()
        Me.txDiscount = New System.Windows.Forms.TextBox()
        Me.txPay6 = New System.Windows.Forms.TextBox()
        Me.txPay12 = New System.Windows.Forms.TextBox()
        Me.txPay7 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btQty = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LK17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lb13 = New System.Windows.Forms.Label()
        Me.txSurcharge = New System.Windows.Forms.TextBox()
        Me.lb8 = New System.Windows.Forms.Label()
        Me.btFind = New System.Windows.Forms.Button()
        Me.btPack = New System.Windows.Forms.Button()
        Me.lbFont = New System.Windows.Forms.Label()
        Me.btG05 = New System.Windows.Forms.Button()
        Me.btG06 = New System.Windows.Forms.Button()
        Me.btG07 = New System.Windows.Forms.Button()
        Me.btG08 = New System.Windows.Forms.Button()
        Me.btM16 = New System.Windows.Forms.Button()
        Me.btM17 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btBillDrawer = New System.Windows.Forms.Button()
        Me.btLong = New System.Windows.Forms.Button()
        Me.btConfirm2 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbItem = New System.Windows.Forms.Label()
        Me.lbPrint = New System.Windows.Forms.Label()
        Me.lbLong = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.lb4 = New System.Windows.Forms.Label()
        Me.lb3 = New System.Windows.Forms.Label()
        Me.lb2 = New System.Windows.Forms.Label()
        Me.lb0 = New System.Windows.Forms.Label()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbCornerBR = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbDetail = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbPrint2 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        CType(Me.Dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTbl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btM05
        '
        Me.btM05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM05.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM05.Location = New System.Drawing.Point(1121, 86)
        Me.btM05.Margin = New System.Windows.Forms.Padding(4)
        Me.btM05.Name = "btM05"
        Me.btM05.Size = New System.Drawing.Size(133, 86)
        Me.btM05.TabIndex = 13
        Me.btM05.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM05.UseVisualStyleBackColor = True
        '
        'btM04
        '
        Me.btM04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM04.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM04.Location = New System.Drawing.Point(988, 86)
        Me.btM04.Margin = New System.Windows.Forms.Padding(4)
        Me.btM04.Name = "btM04"
        Me.btM04.Size = New System.Drawing.Size(133, 86)
        Me.btM04.TabIndex = 13
        Me.btM04.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM04.UseVisualStyleBackColor = True
        '
        'btM15
        '
        Me.btM15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM15.Location = New System.Drawing.Point(854, 421)
        Me.btM15.Margin = New System.Windows.Forms.Padding(4)
        Me.btM15.Name = "btM15"
        Me.btM15.Size = New System.Drawing.Size(133, 85)
        Me.btM15.TabIndex = 13
        Me.btM15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM15.UseVisualStyleBackColor = True
        '
        'btM14
        '
        Me.btM14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM14.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM14.Location = New System.Drawing.Point(1121, 337)
        Me.btM14.Margin = New System.Windows.Forms.Padding(4)
        Me.btM14.Name = "btM14"
        Me.btM14.Size = New System.Drawing.Size(133, 85)
        Me.btM14.TabIndex = 12
        Me.btM14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM14.UseVisualStyleBackColor = True
        '
        'btM03
        '
        Me.btM03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM03.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM03.Location = New System.Drawing.Point(855, 86)
        Me.btM03.Margin = New System.Windows.Forms.Padding(4)
        Me.btM03.Name = "btM03"
        Me.btM03.Size = New System.Drawing.Size(133, 86)
        Me.btM03.TabIndex = 12
        Me.btM03.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM03.UseVisualStyleBackColor = True
        '
        'btM02
        '
        Me.btM02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM02.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM02.Location = New System.Drawing.Point(1121, 4)
        Me.btM02.Margin = New System.Windows.Forms.Padding(4)
        Me.btM02.Name = "btM02"
        Me.btM02.Size = New System.Drawing.Size(133, 86)
        Me.btM02.TabIndex = 12
        Me.btM02.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM02.UseVisualStyleBackColor = True
        '
        'btM06
        '
        Me.btM06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM06.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM06.Location = New System.Drawing.Point(854, 170)
        Me.btM06.Margin = New System.Windows.Forms.Padding(4)
        Me.btM06.Name = "btM06"
        Me.btM06.Size = New System.Drawing.Size(133, 86)
        Me.btM06.TabIndex = 11
        Me.btM06.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM06.UseVisualStyleBackColor = True
        '
        'btM13
        '
        Me.btM13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM13.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM13.Location = New System.Drawing.Point(988, 337)
        Me.btM13.Margin = New System.Windows.Forms.Padding(4)
        Me.btM13.Name = "btM13"
        Me.btM13.Size = New System.Drawing.Size(133, 86)
        Me.btM13.TabIndex = 11
        Me.btM13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM13.UseVisualStyleBackColor = True
        '
        'btM12
        '
        Me.btM12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM12.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM12.Location = New System.Drawing.Point(854, 337)
        Me.btM12.Margin = New System.Windows.Forms.Padding(4)
        Me.btM12.Name = "btM12"
        Me.btM12.Size = New System.Drawing.Size(133, 86)
        Me.btM12.TabIndex = 11
        Me.btM12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM12.UseVisualStyleBackColor = True
        '
        'btM01
        '
        Me.btM01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM01.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM01.Location = New System.Drawing.Point(988, 4)
        Me.btM01.Margin = New System.Windows.Forms.Padding(4)
        Me.btM01.Name = "btM01"
        Me.btM01.Size = New System.Drawing.Size(133, 86)
        Me.btM01.TabIndex = 11
        Me.btM01.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM01.UseVisualStyleBackColor = True
        '
        'btM00
        '
        Me.btM00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM00.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM00.Location = New System.Drawing.Point(855, 4)
        Me.btM00.Margin = New System.Windows.Forms.Padding(4)
        Me.btM00.Name = "btM00"
        Me.btM00.Size = New System.Drawing.Size(133, 86)
        Me.btM00.TabIndex = 11
        Me.btM00.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM00.UseVisualStyleBackColor = True
        '
        'btM11
        '
        Me.btM11.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btM11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM11.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM11.Location = New System.Drawing.Point(1121, 254)
        Me.btM11.Margin = New System.Windows.Forms.Padding(4)
        Me.btM11.Name = "btM11"
        Me.btM11.Size = New System.Drawing.Size(133, 86)
        Me.btM11.TabIndex = 11
        Me.btM11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM11.UseVisualStyleBackColor = True
        '
        'btM10
        '
        Me.btM10.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btM10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM10.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM10.Location = New System.Drawing.Point(988, 254)
        Me.btM10.Margin = New System.Windows.Forms.Padding(4)
        Me.btM10.Name = "btM10"
        Me.btM10.Size = New System.Drawing.Size(133, 86)
        Me.btM10.TabIndex = 11
        Me.btM10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM10.UseVisualStyleBackColor = True
        '
        'ImageGroup1
        '
        Me.ImageGroup1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageGroup1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageGroup1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btG00
        '
        Me.btG00.BackColor = System.Drawing.Color.LightPink
        Me.btG00.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG00.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG00.Location = New System.Drawing.Point(853, 516)
        Me.btG00.Margin = New System.Windows.Forms.Padding(4)
        Me.btG00.Name = "btG00"
        Me.btG00.Size = New System.Drawing.Size(133, 86)
        Me.btG00.TabIndex = 16
        Me.btG00.Tag = "hello"
        Me.btG00.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG00.UseVisualStyleBackColor = False
        '
        'btG01
        '
        Me.btG01.BackColor = System.Drawing.Color.LightPink
        Me.btG01.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG01.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG01.Location = New System.Drawing.Point(988, 517)
        Me.btG01.Margin = New System.Windows.Forms.Padding(4)
        Me.btG01.Name = "btG01"
        Me.btG01.Size = New System.Drawing.Size(133, 86)
        Me.btG01.TabIndex = 16
        Me.btG01.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG01.UseVisualStyleBackColor = False
        '
        'btG02
        '
        Me.btG02.BackColor = System.Drawing.Color.LightPink
        Me.btG02.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG02.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG02.Location = New System.Drawing.Point(1121, 517)
        Me.btG02.Margin = New System.Windows.Forms.Padding(4)
        Me.btG02.Name = "btG02"
        Me.btG02.Size = New System.Drawing.Size(133, 86)
        Me.btG02.TabIndex = 16
        Me.btG02.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG02.UseVisualStyleBackColor = False
        '
        'btG03
        '
        Me.btG03.BackColor = System.Drawing.Color.LightPink
        Me.btG03.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG03.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG03.Location = New System.Drawing.Point(853, 598)
        Me.btG03.Margin = New System.Windows.Forms.Padding(4)
        Me.btG03.Name = "btG03"
        Me.btG03.Size = New System.Drawing.Size(133, 86)
        Me.btG03.TabIndex = 16
        Me.btG03.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG03.UseVisualStyleBackColor = False
        '
        'btG04
        '
        Me.btG04.BackColor = System.Drawing.Color.LightPink
        Me.btG04.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG04.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG04.Location = New System.Drawing.Point(988, 598)
        Me.btG04.Margin = New System.Windows.Forms.Padding(4)
        Me.btG04.Name = "btG04"
        Me.btG04.Size = New System.Drawing.Size(133, 86)
        Me.btG04.TabIndex = 16
        Me.btG04.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG04.UseVisualStyleBackColor = False
        '
        'Dgv1
        '
        Me.Dgv1.AllowUserToAddRows = False
        Me.Dgv1.AllowUserToDeleteRows = False
        Me.Dgv1.BackgroundColor = System.Drawing.Color.PaleGoldenrod
        Me.Dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Qty, Me.Details, Me.Tax, Me.Cost, Me.u, Me.p, Me.Status, Me.OrderCode, Me.MenuCode, Me.MenuItem, Me.GroupCode, Me.Priority, Me.Invoice, Me.Staff, Me.DateTime, Me.Remark, Me.Move1, Me.Price, Me.Tax2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Dgv1.Location = New System.Drawing.Point(264, 4)
        Me.Dgv1.Margin = New System.Windows.Forms.Padding(4)
        Me.Dgv1.Name = "Dgv1"
        Me.Dgv1.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dgv1.RowHeadersVisible = False
        Me.Dgv1.RowTemplate.Height = 25
        Me.Dgv1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv1.Size = New System.Drawing.Size(432, 427)
        Me.Dgv1.TabIndex = 18
        '
        'Qty
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle3
        Me.Qty.HeaderText = "Q"
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        Me.Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Qty.ToolTipText = "Qty"
        Me.Qty.Width = 30
        '
        'Details
        '
        Me.Details.HeaderText = "Details"
        Me.Details.Name = "Details"
        Me.Details.ReadOnly = True
        Me.Details.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Details.Width = 165
        '
        'Tax
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Tax.DefaultCellStyle = DataGridViewCellStyle4
        Me.Tax.HeaderText = "Tax"
        Me.Tax.Name = "Tax"
        Me.Tax.ReadOnly = True
        Me.Tax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tax.ToolTipText = "Tax included in Cost"
        Me.Tax.Width = 40
        '
        'Cost
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Cost.DefaultCellStyle = DataGridViewCellStyle5
        Me.Cost.HeaderText = "Cost"
        Me.Cost.Name = "Cost"
        Me.Cost.ReadOnly = True
        Me.Cost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cost.ToolTipText = "Qty x Price (include tax)"
        Me.Cost.Width = 50
        '
        'u
        '
        Me.u.HeaderText = "u"
        Me.u.Name = "u"
        Me.u.ReadOnly = True
        Me.u.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.u.Visible = False
        Me.u.Width = 14
        '
        'p
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.p.DefaultCellStyle = DataGridViewCellStyle6
        Me.p.HeaderText = "p"
        Me.p.Name = "p"
        Me.p.ReadOnly = True
        Me.p.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.p.ToolTipText = "printer number"
        Me.p.Width = 14
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.ToolTipText = "Item status: new(blue), on-hold(green), delete(yellow), void(pink)"
        Me.Status.Visible = False
        Me.Status.Width = 15
        '
        'OrderCode
        '
        Me.OrderCode.HeaderText = "OrderCode"
        Me.OrderCode.Name = "OrderCode"
        Me.OrderCode.ReadOnly = True
        Me.OrderCode.Visible = False
        '
        'MenuCode
        '
        Me.MenuCode.HeaderText = "MenuCode"
        Me.MenuCode.Name = "MenuCode"
        Me.MenuCode.ReadOnly = True
        Me.MenuCode.Visible = False
        '
        'MenuItem
        '
        Me.MenuItem.HeaderText = "MenuItem"
        Me.MenuItem.Name = "MenuItem"
        Me.MenuItem.ReadOnly = True
        Me.MenuItem.Visible = False
        '
        'GroupCode
        '
        Me.GroupCode.HeaderText = "GroupCode"
        Me.GroupCode.Name = "GroupCode"
        Me.GroupCode.ReadOnly = True
        Me.GroupCode.Visible = False
        '
        'Priority
        '
        Me.Priority.HeaderText = "Priority"
        Me.Priority.Name = "Priority"
        Me.Priority.ReadOnly = True
        Me.Priority.Visible = False
        '
        'Invoice
        '
        Me.Invoice.HeaderText = "Invoice"
        Me.Invoice.Name = "Invoice"
        Me.Invoice.ReadOnly = True
        Me.Invoice.Visible = False
        '
        'Staff
        '
        Me.Staff.HeaderText = "Staff"
        Me.Staff.Name = "Staff"
        Me.Staff.ReadOnly = True
        Me.Staff.Visible = False
        '
        'DateTime
        '
        Me.DateTime.HeaderText = "DateTime"
        Me.DateTime.Name = "DateTime"
        Me.DateTime.ReadOnly = True
        Me.DateTime.Visible = False
        '
        'Remark
        '
        Me.Remark.HeaderText = "Remark"
        Me.Remark.Name = "Remark"
        Me.Remark.ReadOnly = True
        Me.Remark.Visible = False
        '
        'Move1
        '
        Me.Move1.HeaderText = "Move1"
        Me.Move1.Name = "Move1"
        Me.Move1.ReadOnly = True
        Me.Move1.Visible = False
        '
        'Price
        '
        Me.Price.HeaderText = "Price"
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        Me.Price.Visible = False
        '
        'Tax2
        '
        Me.Tax2.HeaderText = "Tax2"
        Me.Tax2.Name = "Tax2"
        Me.Tax2.ReadOnly = True
        Me.Tax2.Visible = False
        '
        'btM07
        '
        Me.btM07.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btM07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM07.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM07.Location = New System.Drawing.Point(988, 170)
        Me.btM07.Margin = New System.Windows.Forms.Padding(4)
        Me.btM07.Name = "btM07"
        Me.btM07.Size = New System.Drawing.Size(133, 86)
        Me.btM07.TabIndex = 11
        Me.btM07.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM07.UseVisualStyleBackColor = True
        '
        'btM08
        '
        Me.btM08.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btM08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM08.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM08.Location = New System.Drawing.Point(1121, 170)
        Me.btM08.Margin = New System.Windows.Forms.Padding(4)
        Me.btM08.Name = "btM08"
        Me.btM08.Size = New System.Drawing.Size(133, 86)
        Me.btM08.TabIndex = 11
        Me.btM08.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM08.UseVisualStyleBackColor = True
        '
        'btM09
        '
        Me.btM09.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btM09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM09.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM09.Location = New System.Drawing.Point(854, 254)
        Me.btM09.Margin = New System.Windows.Forms.Padding(4)
        Me.btM09.Name = "btM09"
        Me.btM09.Size = New System.Drawing.Size(133, 86)
        Me.btM09.TabIndex = 11
        Me.btM09.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM09.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(4, 140)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(69, 62)
        Me.Button3.TabIndex = 21
        Me.Button3.Text = "+"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(73, 140)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(69, 62)
        Me.Button4.TabIndex = 21
        Me.Button4.Text = "-"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'btOnHold
        '
        Me.btOnHold.BackColor = System.Drawing.Color.MistyRose
        Me.btOnHold.Location = New System.Drawing.Point(73, 74)
        Me.btOnHold.Margin = New System.Windows.Forms.Padding(4)
        Me.btOnHold.Name = "btOnHold"
        Me.btOnHold.Size = New System.Drawing.Size(69, 62)
        Me.btOnHold.TabIndex = 21
        Me.btOnHold.Text = "On-hold"
        Me.btOnHold.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.MistyRose
        Me.Button8.Location = New System.Drawing.Point(4, 72)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(69, 62)
        Me.Button8.TabIndex = 21
        Me.Button8.Text = "Change Details"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Lime
        Me.Button6.Location = New System.Drawing.Point(33, 576)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(86, 59)
        Me.Button6.TabIndex = 23
        Me.Button6.Text = "Close"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'dgvTbl
        '
        Me.dgvTbl.AllowUserToAddRows = False
        Me.dgvTbl.AllowUserToDeleteRows = False
        Me.dgvTbl.AllowUserToResizeColumns = False
        Me.dgvTbl.AllowUserToResizeRows = False
        Me.dgvTbl.BackgroundColor = System.Drawing.Color.PaleGoldenrod
        Me.dgvTbl.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTbl.ColumnHeadersVisible = False
        Me.dgvTbl.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Table1, Me.Column1, Me.Column2, Me.Table2, Me.Column3, Me.Column4})
        Me.dgvTbl.Location = New System.Drawing.Point(13, 4)
        Me.dgvTbl.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvTbl.Name = "dgvTbl"
        Me.dgvTbl.ReadOnly = True
        Me.dgvTbl.RowHeadersVisible = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvTbl.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvTbl.RowTemplate.Height = 50
        Me.dgvTbl.Size = New System.Drawing.Size(246, 427)
        Me.dgvTbl.TabIndex = 24
        '
        'Table1
        '
        Me.Table1.HeaderText = "Table1"
        Me.Table1.Name = "Table1"
        Me.Table1.ReadOnly = True
        Me.Table1.Width = 70
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Table2
        '
        Me.Table2.HeaderText = "Table2"
        Me.Table2.Name = "Table2"
        Me.Table2.ReadOnly = True
        Me.Table2.Width = 70
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        '
        'Lk5
        '
        Me.Lk5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk5.Location = New System.Drawing.Point(72, 539)
        Me.Lk5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk5.Name = "Lk5"
        Me.Lk5.Size = New System.Drawing.Size(60, 55)
        Me.Lk5.TabIndex = 61
        Me.Lk5.Tag = "%"
        Me.Lk5.Text = "5"
        Me.Lk5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk1
        '
        Me.Lk1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk1.Location = New System.Drawing.Point(11, 594)
        Me.Lk1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk1.Name = "Lk1"
        Me.Lk1.Size = New System.Drawing.Size(60, 55)
        Me.Lk1.TabIndex = 58
        Me.Lk1.Tag = "!"
        Me.Lk1.Text = "1"
        Me.Lk1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk2
        '
        Me.Lk2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk2.Location = New System.Drawing.Point(72, 594)
        Me.Lk2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk2.Name = "Lk2"
        Me.Lk2.Size = New System.Drawing.Size(60, 55)
        Me.Lk2.TabIndex = 59
        Me.Lk2.Tag = "@"
        Me.Lk2.Text = "2"
        Me.Lk2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk3
        '
        Me.Lk3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk3.Location = New System.Drawing.Point(133, 594)
        Me.Lk3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk3.Name = "Lk3"
        Me.Lk3.Size = New System.Drawing.Size(60, 55)
        Me.Lk3.TabIndex = 62
        Me.Lk3.Tag = "#"
        Me.Lk3.Text = "3"
        Me.Lk3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk4
        '
        Me.Lk4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk4.Location = New System.Drawing.Point(11, 539)
        Me.Lk4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk4.Name = "Lk4"
        Me.Lk4.Size = New System.Drawing.Size(60, 55)
        Me.Lk4.TabIndex = 65
        Me.Lk4.Tag = "$"
        Me.Lk4.Text = "4"
        Me.Lk4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk6
        '
        Me.Lk6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk6.Location = New System.Drawing.Point(133, 539)
        Me.Lk6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk6.Name = "Lk6"
        Me.Lk6.Size = New System.Drawing.Size(60, 55)
        Me.Lk6.TabIndex = 66
        Me.Lk6.Tag = "^"
        Me.Lk6.Text = "6"
        Me.Lk6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk7
        '
        Me.Lk7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk7.Location = New System.Drawing.Point(11, 484)
        Me.Lk7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk7.Name = "Lk7"
        Me.Lk7.Size = New System.Drawing.Size(60, 55)
        Me.Lk7.TabIndex = 63
        Me.Lk7.Tag = "&&"
        Me.Lk7.Text = "7"
        Me.Lk7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk9
        '
        Me.Lk9.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk9.Location = New System.Drawing.Point(133, 484)
        Me.Lk9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk9.Name = "Lk9"
        Me.Lk9.Size = New System.Drawing.Size(60, 55)
        Me.Lk9.TabIndex = 64
        Me.Lk9.Tag = "("
        Me.Lk9.Text = "9"
        Me.Lk9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk0
        '
        Me.Lk0.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk0.Location = New System.Drawing.Point(11, 650)
        Me.Lk0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk0.Name = "Lk0"
        Me.Lk0.Size = New System.Drawing.Size(60, 55)
        Me.Lk0.TabIndex = 57
        Me.Lk0.Tag = ")"
        Me.Lk0.Text = "0"
        Me.Lk0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk15
        '
        Me.Lk15.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Lk15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk15.Location = New System.Drawing.Point(133, 650)
        Me.Lk15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk15.Name = "Lk15"
        Me.Lk15.Size = New System.Drawing.Size(60, 55)
        Me.Lk15.TabIndex = 60
        Me.Lk15.Tag = "_"
        Me.Lk15.Text = "+/-"
        Me.Lk15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk11
        '
        Me.Lk11.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Lk11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk11.Location = New System.Drawing.Point(195, 650)
        Me.Lk11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk11.Name = "Lk11"
        Me.Lk11.Size = New System.Drawing.Size(60, 55)
        Me.Lk11.TabIndex = 51
        Me.Lk11.Tag = "_"
        Me.Lk11.Text = "+"
        Me.Lk11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk12
        '
        Me.Lk12.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Lk12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk12.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk12.Location = New System.Drawing.Point(195, 594)
        Me.Lk12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk12.Name = "Lk12"
        Me.Lk12.Size = New System.Drawing.Size(60, 55)
        Me.Lk12.TabIndex = 48
        Me.Lk12.Tag = "_"
        Me.Lk12.Text = "-"
        Me.Lk12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk14
        '
        Me.Lk14.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Lk14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk14.Location = New System.Drawing.Point(195, 484)
        Me.Lk14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk14.Name = "Lk14"
        Me.Lk14.Size = New System.Drawing.Size(60, 55)
        Me.Lk14.TabIndex = 49
        Me.Lk14.Tag = "+"
        Me.Lk14.Text = "/"
        Me.Lk14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk13
        '
        Me.Lk13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Lk13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk13.Location = New System.Drawing.Point(195, 539)
        Me.Lk13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk13.Name = "Lk13"
        Me.Lk13.Size = New System.Drawing.Size(60, 55)
        Me.Lk13.TabIndex = 52
        Me.Lk13.Tag = "+"
        Me.Lk13.Text = "x"
        Me.Lk13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk16
        '
        Me.Lk16.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Lk16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk16.Location = New System.Drawing.Point(133, 705)
        Me.Lk16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk16.Name = "Lk16"
        Me.Lk16.Size = New System.Drawing.Size(121, 55)
        Me.Lk16.TabIndex = 55
        Me.Lk16.Tag = "+"
        Me.Lk16.Text = "="
        Me.Lk16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lk8
        '
        Me.Lk8.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk8.Location = New System.Drawing.Point(72, 484)
        Me.Lk8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk8.Name = "Lk8"
        Me.Lk8.Size = New System.Drawing.Size(60, 55)
        Me.Lk8.TabIndex = 56
        Me.Lk8.Tag = "*"
        Me.Lk8.Text = "8"
        Me.Lk8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Le1
        '
        Me.Le1.BackColor = System.Drawing.Color.PaleGreen
        Me.Le1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Le1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Le1.Location = New System.Drawing.Point(11, 705)
        Me.Le1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Le1.Name = "Le1"
        Me.Le1.Size = New System.Drawing.Size(60, 55)
        Me.Le1.TabIndex = 53
        Me.Le1.Tag = "{DEL}"
        Me.Le1.Text = "C"
        Me.Le1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txCal
        '
        Me.txCal.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.txCal.Location = New System.Drawing.Point(97, 443)
        Me.txCal.Margin = New System.Windows.Forms.Padding(4)
        Me.txCal.MaxLength = 20
        Me.txCal.Multiline = True
        Me.txCal.Name = "txCal"
        Me.txCal.Size = New System.Drawing.Size(157, 38)
        Me.txCal.TabIndex = 67
        Me.txCal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lk10
        '
        Me.Lk10.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Lk10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lk10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lk10.Location = New System.Drawing.Point(72, 650)
        Me.Lk10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lk10.Name = "Lk10"
        Me.Lk10.Size = New System.Drawing.Size(60, 55)
        Me.Lk10.TabIndex = 50
        Me.Lk10.Tag = ">"
        Me.Lk10.Text = "."
        Me.Lk10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btConfirm
        '
        Me.btConfirm.BackColor = System.Drawing.Color.Red
        Me.btConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btConfirm.Location = New System.Drawing.Point(4, 341)
        Me.btConfirm.Margin = New System.Windows.Forms.Padding(4)
        Me.btConfirm.Name = "btConfirm"
        Me.btConfirm.Size = New System.Drawing.Size(69, 62)
        Me.btConfirm.TabIndex = 81
        Me.btConfirm.Tag = ""
        Me.btConfirm.Text = "Confirm Order Payment"
        Me.btConfirm.UseVisualStyleBackColor = False
        Me.btConfirm.Visible = False
        '
        'lb5
        '
        Me.lb5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lb5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb5.Location = New System.Drawing.Point(274, 659)
        Me.lb5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(69, 43)
        Me.lb5.TabIndex = 77
        Me.lb5.Text = "Misc"
        Me.lb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txPay0
        '
        Me.txPay0.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay0.Location = New System.Drawing.Point(346, 486)
        Me.txPay0.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay0.MaxLength = 20
        Me.txPay0.Multiline = True
        Me.txPay0.Name = "txPay0"
        Me.txPay0.Size = New System.Drawing.Size(111, 42)
        Me.txPay0.TabIndex = 69
        Me.txPay0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay1
        '
        Me.txPay1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay1.Location = New System.Drawing.Point(346, 445)
        Me.txPay1.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay1.MaxLength = 20
        Me.txPay1.Multiline = True
        Me.txPay1.Name = "txPay1"
        Me.txPay1.Size = New System.Drawing.Size(111, 42)
        Me.txPay1.TabIndex = 70
        Me.txPay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay3
        '
        Me.txPay3.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay3.Location = New System.Drawing.Point(346, 572)
        Me.txPay3.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay3.MaxLength = 20
        Me.txPay3.Multiline = True
        Me.txPay3.Name = "txPay3"
        Me.txPay3.Size = New System.Drawing.Size(111, 42)
        Me.txPay3.TabIndex = 72
        Me.txPay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay2
        '
        Me.txPay2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay2.Location = New System.Drawing.Point(346, 529)
        Me.txPay2.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay2.MaxLength = 20
        Me.txPay2.Multiline = True
        Me.txPay2.Name = "txPay2"
        Me.txPay2.Size = New System.Drawing.Size(111, 42)
        Me.txPay2.TabIndex = 71
        Me.txPay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay4
        '
        Me.txPay4.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay4.Location = New System.Drawing.Point(346, 615)
        Me.txPay4.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay4.MaxLength = 20
        Me.txPay4.Multiline = True
        Me.txPay4.Name = "txPay4"
        Me.txPay4.Size = New System.Drawing.Size(111, 42)
        Me.txPay4.TabIndex = 73
        Me.txPay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay5
        '
        Me.txPay5.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay5.Location = New System.Drawing.Point(346, 658)
        Me.txPay5.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay5.MaxLength = 20
        Me.txPay5.Multiline = True
        Me.txPay5.Name = "txPay5"
        Me.txPay5.Size = New System.Drawing.Size(111, 42)
        Me.txPay5.TabIndex = 74
        Me.txPay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay9
        '
        Me.txPay9.BackColor = System.Drawing.Color.PaleGreen
        Me.txPay9.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.txPay9.Location = New System.Drawing.Point(660, 529)
        Me.txPay9.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay9.MaxLength = 20
        Me.txPay9.Multiline = True
        Me.txPay9.Name = "txPay9"
        Me.txPay9.ReadOnly = True
        Me.txPay9.Size = New System.Drawing.Size(20, 42)
        Me.txPay9.TabIndex = 93
        Me.txPay9.TabStop = False
        Me.txPay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbChange
        '
        Me.lbChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbChange.Location = New System.Drawing.Point(485, 718)
        Me.lbChange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbChange.Name = "lbChange"
        Me.lbChange.Size = New System.Drawing.Size(72, 37)
        Me.lbChange.TabIndex = 91
        Me.lbChange.Text = "Due / Change"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(486, 673)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 17)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Paid"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(482, 458)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 17)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "Sub Total"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txPay11
        '
        Me.txPay11.BackColor = System.Drawing.Color.PaleGreen
        Me.txPay11.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay11.Location = New System.Drawing.Point(559, 658)
        Me.txPay11.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay11.MaxLength = 20
        Me.txPay11.Multiline = True
        Me.txPay11.Name = "txPay11"
        Me.txPay11.ReadOnly = True
        Me.txPay11.Size = New System.Drawing.Size(121, 42)
        Me.txPay11.TabIndex = 83
        Me.txPay11.TabStop = False
        Me.txPay11.Tag = "Change"
        Me.txPay11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay10
        '
        Me.txPay10.BackColor = System.Drawing.Color.LightCoral
        Me.txPay10.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay10.Location = New System.Drawing.Point(559, 615)
        Me.txPay10.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay10.MaxLength = 20
        Me.txPay10.Multiline = True
        Me.txPay10.Name = "txPay10"
        Me.txPay10.Size = New System.Drawing.Size(121, 42)
        Me.txPay10.TabIndex = 87
        Me.txPay10.Tag = "Please Pay"
        Me.txPay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txDiscount
        '
        Me.txDiscount.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.txDiscount.Location = New System.Drawing.Point(559, 529)
        Me.txDiscount.Margin = New System.Windows.Forms.Padding(4)
        Me.txDiscount.MaxLength = 20
        Me.txDiscount.Multiline = True
        Me.txDiscount.Name = "txDiscount"
        Me.txDiscount.Size = New System.Drawing.Size(71, 42)
        Me.txDiscount.TabIndex = 86
        Me.txDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay6
        '
        Me.txPay6.BackColor = System.Drawing.Color.PaleGreen
        Me.txPay6.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay6.Location = New System.Drawing.Point(559, 486)
        Me.txPay6.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay6.MaxLength = 20
        Me.txPay6.Multiline = True
        Me.txPay6.Name = "txPay6"
        Me.txPay6.Size = New System.Drawing.Size(121, 42)
        Me.txPay6.TabIndex = 88
        Me.txPay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txPay12
        '
        Me.txPay12.BackColor = System.Drawing.Color.Cyan
        Me.txPay12.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay12.Location = New System.Drawing.Point(559, 713)
        Me.txPay12.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay12.MaxLength = 20
        Me.txPay12.Multiline = True
        Me.txPay12.Name = "txPay12"
        Me.txPay12.ReadOnly = True
        Me.txPay12.Size = New System.Drawing.Size(121, 42)
        Me.txPay12.TabIndex = 84
        Me.txPay12.TabStop = False
        Me.txPay12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txPay7
        '
        Me.txPay7.BackColor = System.Drawing.Color.PaleGreen
        Me.txPay7.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPay7.Location = New System.Drawing.Point(559, 443)
        Me.txPay7.Margin = New System.Windows.Forms.Padding(4)
        Me.txPay7.MaxLength = 20
        Me.txPay7.Multiline = True
        Me.txPay7.Name = "txPay7"
        Me.txPay7.ReadOnly = True
        Me.txPay7.Size = New System.Drawing.Size(121, 42)
        Me.txPay7.TabIndex = 85
        Me.txPay7.TabStop = False
        Me.txPay7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(4, 4)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(69, 62)
        Me.Button7.TabIndex = 99
        Me.Button7.Text = "Reset Table"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.MistyRose
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(4, 406)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 62)
        Me.Button1.TabIndex = 100
        Me.Button1.Text = "Print Bill"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(486, 494)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 17)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "Tax (inc)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(486, 632)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 17)
        Me.Label6.TabIndex = 96
        Me.Label6.Text = "Bal Due"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(648, 532)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 33)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "$"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btQty
        '
        Me.btQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btQty.Location = New System.Drawing.Point(73, 208)
        Me.btQty.Margin = New System.Windows.Forms.Padding(4)
        Me.btQty.Name = "btQty"
        Me.btQty.Size = New System.Drawing.Size(69, 62)
        Me.btQty.TabIndex = 208
        Me.btQty.Text = "1"
        Me.btQty.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(73, 4)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(69, 62)
        Me.Button5.TabIndex = 195
        Me.Button5.Text = "Move Order"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.MistyRose
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(4, 276)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(69, 62)
        Me.Button2.TabIndex = 102
        Me.Button2.Text = "Cash Drawer"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'LK17
        '
        Me.LK17.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LK17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LK17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LK17.Location = New System.Drawing.Point(72, 705)
        Me.LK17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LK17.Name = "LK17"
        Me.LK17.Size = New System.Drawing.Size(60, 55)
        Me.LK17.TabIndex = 55
        Me.LK17.Tag = "+"
        Me.LK17.Text = "%"
        Me.LK17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 454)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 17)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Calculator"
        '
        'lb13
        '
        Me.lb13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.lb13.Location = New System.Drawing.Point(476, 575)
        Me.lb13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb13.Name = "lb13"
        Me.lb13.Size = New System.Drawing.Size(75, 41)
        Me.lb13.TabIndex = 194
        Me.lb13.Text = "Surcharge"
        Me.lb13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txSurcharge
        '
        Me.txSurcharge.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSurcharge.Location = New System.Drawing.Point(559, 572)
        Me.txSurcharge.Margin = New System.Windows.Forms.Padding(4)
        Me.txSurcharge.MaxLength = 20
        Me.txSurcharge.Multiline = True
        Me.txSurcharge.Name = "txSurcharge"
        Me.txSurcharge.Size = New System.Drawing.Size(121, 42)
        Me.txSurcharge.TabIndex = 70
        Me.txSurcharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb8
        '
        Me.lb8.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.lb8.Location = New System.Drawing.Point(476, 530)
        Me.lb8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb8.Name = "lb8"
        Me.lb8.Size = New System.Drawing.Size(75, 41)
        Me.lb8.TabIndex = 194
        Me.lb8.Text = "Discount  %"
        Me.lb8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btFind
        '
        Me.btFind.BackColor = System.Drawing.Color.Cyan
        Me.btFind.Location = New System.Drawing.Point(73, 474)
        Me.btFind.Margin = New System.Windows.Forms.Padding(4)
        Me.btFind.Name = "btFind"
        Me.btFind.Size = New System.Drawing.Size(69, 62)
        Me.btFind.TabIndex = 195
        Me.btFind.Tag = "beef"
        Me.btFind.Text = "Find Item"
        Me.btFind.UseVisualStyleBackColor = False
        '
        'btPack
        '
        Me.btPack.BackColor = System.Drawing.Color.GreenYellow
        Me.btPack.Enabled = False
        Me.btPack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btPack.Location = New System.Drawing.Point(4, 474)
        Me.btPack.Margin = New System.Windows.Forms.Padding(4)
        Me.btPack.Name = "btPack"
        Me.btPack.Size = New System.Drawing.Size(69, 62)
        Me.btPack.TabIndex = 196
        Me.btPack.Text = "Store Recall Orders"
        Me.btPack.UseVisualStyleBackColor = False
        '
        'lbFont
        '
        Me.lbFont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFont.ForeColor = System.Drawing.Color.Blue
        Me.lbFont.Location = New System.Drawing.Point(191, 167)
        Me.lbFont.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbFont.Name = "lbFont"
        Me.lbFont.Size = New System.Drawing.Size(57, 28)
        Me.lbFont.TabIndex = 210
        Me.lbFont.Text = "color"
        Me.lbFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btG05
        '
        Me.btG05.BackColor = System.Drawing.Color.LightPink
        Me.btG05.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG05.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG05.Location = New System.Drawing.Point(1121, 598)
        Me.btG05.Margin = New System.Windows.Forms.Padding(4)
        Me.btG05.Name = "btG05"
        Me.btG05.Size = New System.Drawing.Size(133, 86)
        Me.btG05.TabIndex = 16
        Me.btG05.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG05.UseVisualStyleBackColor = False
        '
        'btG06
        '
        Me.btG06.BackColor = System.Drawing.Color.LightPink
        Me.btG06.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG06.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG06.Location = New System.Drawing.Point(853, 681)
        Me.btG06.Margin = New System.Windows.Forms.Padding(4)
        Me.btG06.Name = "btG06"
        Me.btG06.Size = New System.Drawing.Size(133, 86)
        Me.btG06.TabIndex = 16
        Me.btG06.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG06.UseVisualStyleBackColor = False
        '
        'btG07
        '
        Me.btG07.BackColor = System.Drawing.Color.LightPink
        Me.btG07.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG07.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG07.Location = New System.Drawing.Point(988, 681)
        Me.btG07.Margin = New System.Windows.Forms.Padding(4)
        Me.btG07.Name = "btG07"
        Me.btG07.Size = New System.Drawing.Size(133, 85)
        Me.btG07.TabIndex = 16
        Me.btG07.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG07.UseVisualStyleBackColor = False
        '
        'btG08
        '
        Me.btG08.BackColor = System.Drawing.Color.LightPink
        Me.btG08.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btG08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btG08.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btG08.Location = New System.Drawing.Point(1121, 681)
        Me.btG08.Margin = New System.Windows.Forms.Padding(4)
        Me.btG08.Name = "btG08"
        Me.btG08.Size = New System.Drawing.Size(133, 85)
        Me.btG08.TabIndex = 16
        Me.btG08.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btG08.UseVisualStyleBackColor = False
        '
        'btM16
        '
        Me.btM16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM16.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM16.Location = New System.Drawing.Point(988, 421)
        Me.btM16.Margin = New System.Windows.Forms.Padding(4)
        Me.btM16.Name = "btM16"
        Me.btM16.Size = New System.Drawing.Size(133, 85)
        Me.btM16.TabIndex = 12
        Me.btM16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM16.UseVisualStyleBackColor = True
        '
        'btM17
        '
        Me.btM17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btM17.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btM17.Location = New System.Drawing.Point(1121, 421)
        Me.btM17.Margin = New System.Windows.Forms.Padding(4)
        Me.btM17.Name = "btM17"
        Me.btM17.Size = New System.Drawing.Size(133, 85)
        Me.btM17.TabIndex = 13
        Me.btM17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btM17.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.btBillDrawer)
        Me.Panel1.Controls.Add(Me.btLong)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.btPack)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.btFind)
        Me.Panel1.Controls.Add(Me.btOnHold)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btConfirm2)
        Me.Panel1.Controls.Add(Me.btConfirm)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.btQty)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Location = New System.Drawing.Point(700, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(147, 667)
        Me.Panel1.TabIndex = 211
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Yellow
        Me.Label17.Enabled = False
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(1, 472)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 12)
        Me.Label17.TabIndex = 258
        Me.Label17.Text = "Not for Demo"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Yellow
        Me.Label16.Enabled = False
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(22, 405)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 12)
        Me.Label16.TabIndex = 257
        Me.Label16.Text = "Not for Demo"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Yellow
        Me.Label14.Enabled = False
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(74, 341)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 12)
        Me.Label14.TabIndex = 256
        Me.Label14.Text = "Not for Demo"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Yellow
        Me.Label12.Enabled = False
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(66, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 12)
        Me.Label12.TabIndex = 255
        Me.Label12.Text = "Not for Demo"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btBillDrawer
        '
        Me.btBillDrawer.BackColor = System.Drawing.Color.Plum
        Me.btBillDrawer.Enabled = False
        Me.btBillDrawer.Location = New System.Drawing.Point(75, 406)
        Me.btBillDrawer.Name = "btBillDrawer"
        Me.btBillDrawer.Size = New System.Drawing.Size(67, 62)
        Me.btBillDrawer.TabIndex = 247
        Me.btBillDrawer.Text = "Confirm Bill"
        Me.btBillDrawer.UseVisualStyleBackColor = False
        '
        'btLong
        '
        Me.btLong.BackColor = System.Drawing.Color.MistyRose
        Me.btLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btLong.Location = New System.Drawing.Point(4, 208)
        Me.btLong.Margin = New System.Windows.Forms.Padding(4)
        Me.btLong.Name = "btLong"
        Me.btLong.Size = New System.Drawing.Size(69, 62)
        Me.btLong.TabIndex = 211
        Me.btLong.Text = "Order list long/short"
        Me.btLong.UseVisualStyleBackColor = False
        '
        'btConfirm2
        '
        Me.btConfirm2.BackColor = System.Drawing.Color.DodgerBlue
        Me.btConfirm2.Enabled = False
        Me.btConfirm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btConfirm2.Location = New System.Drawing.Point(75, 341)
        Me.btConfirm2.Margin = New System.Windows.Forms.Padding(4)
        Me.btConfirm2.Name = "btConfirm2"
        Me.btConfirm2.Size = New System.Drawing.Size(69, 62)
        Me.btConfirm2.TabIndex = 81
        Me.btConfirm2.Tag = ""
        Me.btConfirm2.Text = "Confirm Bill"
        Me.btConfirm2.UseVisualStyleBackColor = False
        Me.btConfirm2.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label11.Location = New System.Drawing.Point(7, 30)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(183, 17)
        Me.Label11.TabIndex = 237
        Me.Label11.Text = "confirm + bill printer, drawer"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label9.Location = New System.Drawing.Point(7, 102)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 17)
        Me.Label9.TabIndex = 236
        Me.Label9.Text = "combine items in bill"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label8.Location = New System.Drawing.Point(7, 175)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 17)
        Me.Label8.TabIndex = 235
        Me.Label8.Text = "menu item caption color"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label7.Location = New System.Drawing.Point(7, 140)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 17)
        Me.Label7.TabIndex = 234
        Me.Label7.Text = "order list height"
        '
        'lbItem
        '
        Me.lbItem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbItem.Location = New System.Drawing.Point(191, 99)
        Me.lbItem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbItem.Name = "lbItem"
        Me.lbItem.Size = New System.Drawing.Size(57, 28)
        Me.lbItem.TabIndex = 228
        Me.lbItem.Text = "N"
        Me.lbItem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbPrint
        '
        Me.lbPrint.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbPrint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPrint.Location = New System.Drawing.Point(191, 27)
        Me.lbPrint.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbPrint.Name = "lbPrint"
        Me.lbPrint.Size = New System.Drawing.Size(57, 28)
        Me.lbPrint.TabIndex = 227
        Me.lbPrint.Text = "0"
        Me.lbPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbLong
        '
        Me.lbLong.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLong.Location = New System.Drawing.Point(191, 134)
        Me.lbLong.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbLong.Name = "lbLong"
        Me.lbLong.Size = New System.Drawing.Size(57, 28)
        Me.lbLong.TabIndex = 212
        Me.lbLong.Tag = "short"
        Me.lbLong.Text = "short"
        Me.lbLong.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.LightPink
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Image = My.Resources.Resources.moregroup1
        Me.Button13.Location = New System.Drawing.Point(705, 681)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(138, 86)
        Me.Button13.TabIndex = 21
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.UseVisualStyleBackColor = False
        '
        'lb4
        '
        Me.lb4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lb4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb4.Image = My.Resources.Resources.pay06
        Me.lb4.Location = New System.Drawing.Point(274, 616)
        Me.lb4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(69, 43)
        Me.lb4.TabIndex = 76
        Me.lb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb3
        '
        Me.lb3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lb3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb3.Image = My.Resources.Resources.pay04
        Me.lb3.Location = New System.Drawing.Point(274, 573)
        Me.lb3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(69, 43)
        Me.lb3.TabIndex = 78
        Me.lb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lb2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb2.Image = My.Resources.Resources.cards
        Me.lb2.Location = New System.Drawing.Point(274, 530)
        Me.lb2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(69, 43)
        Me.lb2.TabIndex = 80
        Me.lb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb0
        '
        Me.lb0.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lb0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb0.Image = My.Resources.Resources.pay03
        Me.lb0.Location = New System.Drawing.Point(274, 488)
        Me.lb0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb0.Name = "lb0"
        Me.lb0.Size = New System.Drawing.Size(69, 43)
        Me.lb0.TabIndex = 79
        Me.lb0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lb1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb1.Image = My.Resources.Resources.cash
        Me.lb1.Location = New System.Drawing.Point(274, 445)
        Me.lb1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(69, 43)
        Me.lb1.TabIndex = 75
        Me.lb1.Text = "Cash"
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(8, 754)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(251, 19)
        Me.Label13.TabIndex = 248
        Me.Label13.Text = "select a white box first"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCornerBR
        '
        Me.lbCornerBR.AutoSize = True
        Me.lbCornerBR.Location = New System.Drawing.Point(1238, 703)
        Me.lbCornerBR.Name = "lbCornerBR"
        Me.lbCornerBR.Size = New System.Drawing.Size(13, 17)
        Me.lbCornerBR.TabIndex = 249
        Me.lbCornerBR.Text = "-"
        Me.lbCornerBR.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.OldLace
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lbDetail)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbPrint2)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.lbLong)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lbItem)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbFont)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbPrint)
        Me.GroupBox1.Location = New System.Drawing.Point(274, 728)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(183, 29)
        Me.GroupBox1.TabIndex = 250
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Defaults "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label15.Location = New System.Drawing.Point(5, 244)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(136, 17)
        Me.Label15.TabIndex = 254
        Me.Label15.Text = "bill item detail length"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDetail
        '
        Me.lbDetail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDetail.Location = New System.Drawing.Point(188, 237)
        Me.lbDetail.Name = "lbDetail"
        Me.lbDetail.Size = New System.Drawing.Size(57, 28)
        Me.lbDetail.TabIndex = 253
        Me.lbDetail.Text = "27"
        Me.lbDetail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label10.Location = New System.Drawing.Point(7, 64)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(183, 17)
        Me.Label10.TabIndex = 252
        Me.Label10.Text = "confirm + bill printer, drawer"
        '
        'lbPrint2
        '
        Me.lbPrint2.BackColor = System.Drawing.Color.Plum
        Me.lbPrint2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPrint2.Location = New System.Drawing.Point(190, 61)
        Me.lbPrint2.Name = "lbPrint2"
        Me.lbPrint2.Size = New System.Drawing.Size(57, 28)
        Me.lbPrint2.TabIndex = 251
        Me.lbPrint2.Text = "1"
        Me.lbPrint2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(318, 40)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(69, 58)
        Me.Button9.TabIndex = 238
        Me.Button9.Text = "Shrink"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Yellow
        Me.Label18.Enabled = False
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(323, 746)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 12)
        Me.Label18.TabIndex = 259
        Me.Label18.Text = "Not for Demo"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmTableOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ClientSize = New System.Drawing.Size(1263, 769)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbCornerBR)
        Me.Controls.Add(Me.dgvTbl)
        Me.Controls.Add(Me.Dgv1)
        Me.Controls.Add(Me.btG08)
        Me.Controls.Add(Me.btG07)
        Me.Controls.Add(Me.btG06)
        Me.Controls.Add(Me.btM17)
        Me.Controls.Add(Me.btM15)
        Me.Controls.Add(Me.btM16)
        Me.Controls.Add(Me.btM14)
        Me.Controls.Add(Me.btM13)
        Me.Controls.Add(Me.btM12)
        Me.Controls.Add(Me.lb8)
        Me.Controls.Add(Me.lb13)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.txPay9)
        Me.Controls.Add(Me.lbChange)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txPay11)
        Me.Controls.Add(Me.txPay10)
        Me.Controls.Add(Me.txDiscount)
        Me.Controls.Add(Me.txPay6)
        Me.Controls.Add(Me.txPay12)
        Me.Controls.Add(Me.txPay7)
        Me.Controls.Add(Me.lb5)
        Me.Controls.Add(Me.lb4)
        Me.Controls.Add(Me.lb3)
        Me.Controls.Add(Me.lb2)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me.txPay0)
        Me.Controls.Add(Me.txSurcharge)
        Me.Controls.Add(Me.txPay1)
        Me.Controls.Add(Me.txPay3)
        Me.Controls.Add(Me.txPay2)
        Me.Controls.Add(Me.txPay4)
        Me.Controls.Add(Me.txPay5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lk5)
        Me.Controls.Add(Me.Lk1)
        Me.Controls.Add(Me.Lk2)
        Me.Controls.Add(Me.Lk3)
        Me.Controls.Add(Me.Lk4)
        Me.Controls.Add(Me.Lk6)
        Me.Controls.Add(Me.Lk7)
        Me.Controls.Add(Me.Lk9)
        Me.Controls.Add(Me.Lk0)
        Me.Controls.Add(Me.Lk15)
        Me.Controls.Add(Me.Lk11)
        Me.Controls.Add(Me.Lk12)
        Me.Controls.Add(Me.Lk14)
        Me.Controls.Add(Me.Lk13)
        Me.Controls.Add(Me.LK17)
        Me.Controls.Add(Me.Lk16)
        Me.Controls.Add(Me.Lk8)
        Me.Controls.Add(Me.Le1)
        Me.Controls.Add(Me.txCal)
        Me.Controls.Add(Me.Lk10)
        Me.Controls.Add(Me.btG04)
        Me.Controls.Add(Me.btG03)
        Me.Controls.Add(Me.btG02)
        Me.Controls.Add(Me.btG05)
        Me.Controls.Add(Me.btG01)
        Me.Controls.Add(Me.btG00)
        Me.Controls.Add(Me.btM05)
        Me.Controls.Add(Me.btM04)
        Me.Controls.Add(Me.btM03)
        Me.Controls.Add(Me.btM02)
        Me.Controls.Add(Me.btM06)
        Me.Controls.Add(Me.btM01)
        Me.Controls.Add(Me.btM00)
        Me.Controls.Add(Me.btM11)
        Me.Controls.Add(Me.btM07)
        Me.Controls.Add(Me.btM08)
        Me.Controls.Add(Me.btM09)
        Me.Controls.Add(Me.btM10)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label13)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTableOrder"
        Me.Text = "Table Order"
        CType(Me.Dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTbl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
