<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIMain1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIMain1))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbStatusUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbStatusMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbStatusTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbStatusMessage2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbStatusLogin = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbStatusTable = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbStatusPrinter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbBusy = New System.Windows.Forms.Label()
        Me.lbSys = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.btLogin = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.StatusStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.lbStatusUser, Me.lbStatusMessage, Me.lbStatusTime, Me.lbStatusMessage2, Me.lbStatusLogin, Me.lbStatusTable, Me.lbStatusPrinter})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 841)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1271, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'lbStatusUser
        '
        Me.lbStatusUser.Name = "lbStatusUser"
        Me.lbStatusUser.Size = New System.Drawing.Size(0, 17)
        '
        'lbStatusMessage
        '
        Me.lbStatusMessage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatusMessage.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbStatusMessage.Image = My.Resources.Resources.message2
        Me.lbStatusMessage.Name = "lbStatusMessage"
        Me.lbStatusMessage.Size = New System.Drawing.Size(16, 17)
        Me.lbStatusMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbStatusTime
        '
        Me.lbStatusTime.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatusTime.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbStatusTime.Image = My.Resources.Resources.clock
        Me.lbStatusTime.Name = "lbStatusTime"
        Me.lbStatusTime.Size = New System.Drawing.Size(16, 17)
        Me.lbStatusTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbStatusMessage2
        '
        Me.lbStatusMessage2.Image = My.Resources.Resources.message2
        Me.lbStatusMessage2.Name = "lbStatusMessage2"
        Me.lbStatusMessage2.Size = New System.Drawing.Size(16, 17)
        Me.lbStatusMessage2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbStatusLogin
        '
        Me.lbStatusLogin.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatusLogin.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbStatusLogin.Image = My.Resources.Resources.staff
        Me.lbStatusLogin.Name = "lbStatusLogin"
        Me.lbStatusLogin.Size = New System.Drawing.Size(16, 17)
        Me.lbStatusLogin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbStatusTable
        '
        Me.lbStatusTable.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatusTable.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lbStatusTable.Image = My.Resources.Resources.table21
        Me.lbStatusTable.Name = "lbStatusTable"
        Me.lbStatusTable.Size = New System.Drawing.Size(16, 17)
        Me.lbStatusTable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbStatusPrinter
        '
        Me.lbStatusPrinter.BackColor = System.Drawing.SystemColors.Control
        Me.lbStatusPrinter.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStatusPrinter.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbStatusPrinter.Image = My.Resources.Resources.printer1
        Me.lbStatusPrinter.Name = "lbStatusPrinter"
        Me.lbStatusPrinter.Size = New System.Drawing.Size(16, 17)
        Me.lbStatusPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Button22)
        Me.Panel1.Controls.Add(Me.Button17)
        Me.Panel1.Controls.Add(Me.Button16)
        Me.Panel1.Controls.Add(Me.Button27)
        Me.Panel1.Controls.Add(Me.Button20)
        Me.Panel1.Controls.Add(Me.Button30)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Controls.Add(Me.Button26)
        Me.Panel1.Controls.Add(Me.Button29)
        Me.Panel1.Controls.Add(Me.Button19)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1271, 62)
        Me.Panel1.TabIndex = 11
        '
        'Button22
        '
        Me.Button22.Enabled = False
        Me.Button22.Location = New System.Drawing.Point(507, 0)
        Me.Button22.Margin = New System.Windows.Forms.Padding(4)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(88, 62)
        Me.Button22.TabIndex = 0
        Me.Button22.Text = "Booking Record"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button17.Location = New System.Drawing.Point(1149, 0)
        Me.Button17.Margin = New System.Windows.Forms.Padding(4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(88, 62)
        Me.Button17.TabIndex = 0
        Me.Button17.Text = "Table Order"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button16.Enabled = False
        Me.Button16.Location = New System.Drawing.Point(957, 0)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(88, 62)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = "Takeaway Telephone Order"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.Enabled = False
        Me.Button27.Location = New System.Drawing.Point(699, 0)
        Me.Button27.Margin = New System.Windows.Forms.Padding(4)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(88, 62)
        Me.Button27.TabIndex = 0
        Me.Button27.Text = "Staff Message Board"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(341, 0)
        Me.Button20.Margin = New System.Windows.Forms.Padding(4)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(88, 62)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "About"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Enabled = False
        Me.Button30.Location = New System.Drawing.Point(861, 0)
        Me.Button30.Margin = New System.Windows.Forms.Padding(4)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(88, 62)
        Me.Button30.TabIndex = 0
        Me.Button30.Text = "Kitchen Bar Order Queue"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button18.Location = New System.Drawing.Point(1053, 0)
        Me.Button18.Margin = New System.Windows.Forms.Padding(4)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(88, 62)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "Table Layout"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(0, 0)
        Me.Button26.Margin = New System.Windows.Forms.Padding(4)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(67, 62)
        Me.Button26.TabIndex = 0
        Me.Button26.Text = "Exit"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Enabled = False
        Me.Button29.Location = New System.Drawing.Point(189, 0)
        Me.Button29.Margin = New System.Windows.Forms.Padding(4)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(88, 62)
        Me.Button29.TabIndex = 0
        Me.Button29.Text = "Archive (History)"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Enabled = False
        Me.Button19.Location = New System.Drawing.Point(93, 0)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(88, 62)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "End  Session   (a Day)"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(603, 0)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 62)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Display Promotion"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(0, 713)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 45)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Read me"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.PowderBlue
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lbBusy)
        Me.Panel2.Controls.Add(Me.lbSys)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button13)
        Me.Panel2.Controls.Add(Me.Button12)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.btLogin)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 62)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(67, 779)
        Me.Panel2.TabIndex = 12
        '
        'lbBusy
        '
        Me.lbBusy.BackColor = System.Drawing.Color.Red
        Me.lbBusy.ForeColor = System.Drawing.Color.White
        Me.lbBusy.Location = New System.Drawing.Point(0, 67)
        Me.lbBusy.Name = "lbBusy"
        Me.lbBusy.Size = New System.Drawing.Size(67, 17)
        Me.lbBusy.TabIndex = 16
        Me.lbBusy.Text = "Sys busy"
        Me.lbBusy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbBusy.Visible = False
        '
        'lbSys
        '
        Me.lbSys.BackColor = System.Drawing.Color.Red
        Me.lbSys.ForeColor = System.Drawing.Color.White
        Me.lbSys.Location = New System.Drawing.Point(0, 84)
        Me.lbSys.Name = "lbSys"
        Me.lbSys.Size = New System.Drawing.Size(67, 17)
        Me.lbSys.TabIndex = 16
        Me.lbSys.Text = "Host out"
        Me.lbSys.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbSys.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.Button10)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Button7)
        Me.Panel3.Controls.Add(Me.Button8)
        Me.Panel3.Location = New System.Drawing.Point(0, 438)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(67, 267)
        Me.Panel3.TabIndex = 14
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.LightCoral
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(0, 203)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(67, 45)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = "DIY Setup"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightCoral
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(0, 68)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 45)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Table Setup"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.LightCoral
        Me.Button10.Enabled = False
        Me.Button10.Location = New System.Drawing.Point(0, 158)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(67, 45)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "Take away Menu"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(4, 2)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Host"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.LightCoral
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(0, 113)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(67, 45)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "Table Menu Setup"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.LightCoral
        Me.Button8.Enabled = False
        Me.Button8.Location = New System.Drawing.Point(0, 23)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(67, 45)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "Cmd Level Setup"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(3, 70)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 33)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Host Client"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(0, 294)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 62)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Update local data"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Location = New System.Drawing.Point(0, 357)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(67, 62)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "Update Rego"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Enabled = False
        Me.Button13.Location = New System.Drawing.Point(0, 105)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(67, 62)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "Data Path Setup"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Enabled = False
        Me.Button12.Location = New System.Drawing.Point(0, 230)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(67, 62)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "Print Setup"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(0, 167)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 62)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Display Setup"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'btLogin
        '
        Me.btLogin.Enabled = False
        Me.btLogin.Location = New System.Drawing.Point(0, 7)
        Me.btLogin.Margin = New System.Windows.Forms.Padding(4)
        Me.btLogin.Name = "btLogin"
        Me.btLogin.Size = New System.Drawing.Size(67, 59)
        Me.btLogin.TabIndex = 0
        Me.btLogin.Tag = "n"
        Me.btLogin.Text = "Log In/Out"
        Me.btLogin.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 824)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1320, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "this label is for me.size"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Yellow
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(86, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(203, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "C o m m a n d s    N o t    F o r     D e m o"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Yellow
        Me.Label3.Enabled = False
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-3, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 655)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Commands    Not    For     Demo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Yellow
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(532, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(483, 12)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "C o m m a n d s    N o t    F o r     D e m o"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MDIMain1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1271, 863)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MDIMain1"
        Me.Text = "FoodOrder "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btLogin As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lbStatusLogin As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbStatusPrinter As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbStatusTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbStatusMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbStatusTable As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbStatusUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lbStatusMessage2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents lbSys As System.Windows.Forms.Label
    Friend WithEvents lbBusy As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
