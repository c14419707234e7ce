Public Class MDIMain1
    Public Sub New()
        InitializeComponent()
        ' Load is wired here instead of with Handles, so MDIMain1_Load runs whenever the form
        ' raises Load.
        AddHandler Me.Load, AddressOf MDIMain1_Load
    End Sub

    ''' <summary>
    ''' 3000 ms means statusRefresh re-runs every 3 seconds once the timer is started in Load.
    ''' </summary>
    Private WithEvents Timer1 As New Timer With {.Interval = 3000}

    Private Sub MDIMain1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' myMain and sysDown(False) run before the status is first refreshed and before periodic
        ' polling begins.
        myMain()
        sysDown(False)
        ' The screen's dpi now, which gridWidth compares with the 96 the forms were designed at.
        dgvDpix2 = CreateGraphics().DpiX
        statusRefresh()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        statusRefresh()
    End Sub

    Private Sub MDIMain1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped before sysDown(True), so no further status refresh is started once
        ' shutdown begins.
        Timer1.Stop()
        sysDown(True)
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        AboutBox1.Show()

    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        myFormLoad(frmTableOrder, False, 2)

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' An open frmTableOrder with btConfirm still visible blocks the switch with a message;
        ' otherwise it is closed first, and if it is not open the layout loads directly.
        For Each f In Application.OpenForms
            If f.name = "frmTableOrder" Then
                If frmTableOrder.btConfirm.Visible Then
                    MsgBox("Table Order task incomplete")
                    Exit Sub
                Else
                    frmTableOrder.Close()
                    Exit For
                End If
            End If
        Next
        myFormLoad(frmTableLayout, False, 2)
    End Sub

    Private Sub lbStatusPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbStatusPrinter.Click
        If MsgBox("Clear the message(not the problem)?", vbYesNo) = vbYes Then
            ' Only the label text is cleared; whatever set the printer message is left as it is.
            Me.lbStatusPrinter.Text = space0
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmIndex.MdiParent = Me 'set the parent, this is important to make the forms belongs to the parent form
        frmIndex.Show()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Both panels are disabled before the modal dialog, and this handler does not re-enable
        ' them.
        Panel1.Enabled = False
        Panel2.Enabled = False
        frmTableLayout.Panel1.Visible = True
        frmTableLayout.ShowDialog()
        ' A form closed after ShowDialog is hidden rather than disposed, so it is disposed here
        ' explicitly.
        frmTableLayout.Dispose()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' Closing raises FormClosing, which stops the timer and calls sysDown(True).
        Me.Close()

    End Sub
End Class
