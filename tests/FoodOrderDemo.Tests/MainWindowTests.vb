Imports System.IO
Imports FoodOrderDemo.My

Public Class MainWindowTests
    Inherits ProgramTest

    ''' <summary>
    ''' Pumps messages every 50 ms until done holds or 8 seconds pass. A timeout returns quietly and
    ''' leaves the following Assert to fail.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim until = Now.AddSeconds(8)
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    <Fact>
    Public Sub StartReadsTheMenuAndSetsTheTitle()
        Dim m = StartMain()
        Assert.Equal("FoodOrder ( Host )", m.Text)
        ' The start fills these shared arrays with their entries along the second dimension, so
        ' UBound + 1 is their count.
        Assert.Equal(11, UBound(TblGroup, 2) + 1)
        Assert.Equal("Starters", TblGroup(1, 0))
        Assert.Equal("Spring Rolls", TblMenu(1, 0))
        Assert.Equal(2, UBound(Staff, 2) + 1)
    End Sub

    <Fact>
    Public Sub AStaffRequestReachesTheStatusBarOnTheTimer()
        Dim m = StartMain()
        ' A .tt file in busy that holds a staff name asks for that table. The status bar shows the
        ' request only once the program's timer has run, hence WaitFor.
        File.WriteAllText(Path.Combine(DataDir, "busy", "T1.tt"), "Bob")
        useTable("T1", True, 0, space0, space0)
        WaitFor(Function() m.lbStatusMessage2.Text.Contains("please close T1"))
        Assert.Contains("Bob please close T1", m.lbStatusMessage2.Text)
        Assert.Contains("T1", m.lbStatusTable.Text)
    End Sub

    <Fact>
    Public Sub TheExitMarkIsWrittenAndReadBack()
        Dim m = StartMain()
        ' Button26 leaves the exit mark out.sy1. The next start removes it and writes in.sy1 in
        ' its place, with no error on the status bar.
        m.Button26.PerformClick()
        Dim out = Path.Combine(DataDir, "busy", "out.sy1")
        Assert.True(File.Exists(out))
        MyProject.Forms.MDIMain1 = Nothing
        m = StartMain()
        Assert.False(File.Exists(out))
        Assert.True(File.Exists(Path.Combine(DataDir, "busy", "in.sy1")))
        Assert.DoesNotContain("ERR", m.lbStatusPrinter.Text)
        ' A clock in 24-hour style writes no AM or PM.
        m.Close()
        MyProject.Forms.MDIMain1 = Nothing
        File.WriteAllText(out, Now.AddHours(-1).ToString("MM/dd/yyyy HH:mm:ss"))
        m = StartMain()
        Assert.False(File.Exists(out))
        Assert.DoesNotContain("ERR", m.lbStatusPrinter.Text)
    End Sub

    <Fact>
    Public Sub AMissingDatabaseReachesTheStatusBar()
        Dim db = Path.Combine(DataDir, "db", "TableMenu.sdf")
        ' With TableMenu.sdf gone, the start reports ERR 254, and the stub's FailIfMissing keeps
        ' SQLite from making an empty file in its place. Answering Yes to the status label's
        ' question clears the message.
        File.Delete(db)
        Dim m = StartMain()
        Assert.StartsWith("ERR 254", m.lbStatusPrinter.Text)
        Assert.False(File.Exists(db))
        Answer(DialogResult.Yes)
        m.lbStatusPrinter.PerformClick()
        Assert.Equal("", m.lbStatusPrinter.Text)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndClosesOnOK()
        Dim m = StartMain()
        m.Button20.PerformClick()
        Dim a = MyProject.Forms.AboutBox1
        ' My.Application.Info describes the program that was started, here the test runner.
        Dim started = Reflection.Assembly.GetEntryAssembly().GetName()
        Assert.Equal("Version " & started.Version.ToString(), a.LabelVersion.Text)
        Assert.NotEqual("", a.LabelProductName.Text)
        a.OKButton.PerformClick()
        Assert.True(a.IsDisposed)
    End Sub

    <Fact>
    Public Sub ReadMeOpensInTheMainWindow()
        Dim m = StartMain()
        m.Button1.PerformClick()
        Dim r = MyProject.Forms.frmIndex
        Assert.Same(m, r.MdiParent)
        Assert.Contains("Table Order", r.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub TableOrderGridsKeepTheirDesignedWidths()
        Dim f = OpenTableOrder()
        Assert.Equal(165, f.Dgv1.Columns(1).Width)
        Assert.Equal(70, f.dgvTbl.Columns(0).Width)
    End Sub
End Class
