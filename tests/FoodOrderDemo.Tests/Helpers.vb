Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports FoodOrderDemo.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its own start does, on a Data folder laid out afresh from the shipped
''' one, and works its controls as a user would.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly DataDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")

    Protected Sub New()
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataSource")
        If Directory.Exists(DataDir) Then Directory.Delete(DataDir, True)
        For Each f In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim target As String = DataDir & f.Substring(source.Length)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            If f.EndsWith(".sql") Then
                Using conn As New SqliteConnection("Data Source=" & Path.ChangeExtension(target, ".sdf"))
                    conn.Open()
                    Using cmd As New SqliteCommand(File.ReadAllText(f), conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Else
                File.Copy(f, target)
            End If
        Next
        Directory.CreateDirectory(Path.Combine(DataDir, "log"))
    End Sub

    ''' <summary>The main window, shown: its Load runs the program's start.</summary>
    Protected Function StartMain() As MDIMain1
        MyProject.Forms.MDIMain1.Show()
        Application.DoEvents()
        Return MyProject.Forms.MDIMain1
    End Function

    ''' <summary>MDIMain1's Table Order button, then a click on the named table.</summary>
    Protected Function OpenTableOrder(Optional ByVal table As String = Nothing) As frmTableOrder
        StartMain().Button17.PerformClick()
        Dim f As frmTableOrder = MyProject.Forms.frmTableOrder
        If table IsNot Nothing Then ClickCell(f.dgvTbl, FindCell(f.dgvTbl, table))
        Return f
    End Function

    Protected Shared Function FindCell(ByVal dgv As DataGridView, ByVal value As String) As DataGridViewCell
        For Each r As DataGridViewRow In dgv.Rows
            For Each c As DataGridViewCell In r.Cells
                If CStr(c.Value & "") = value Then Return c
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>A click on a control that has no PerformClick, such as the keypad's labels.</summary>
    Protected Shared Sub ClickOn(ByVal c As Control)
        CallProtected(c, "OnClick", EventArgs.Empty)
    End Sub

    Protected Shared Sub ClickCell(ByVal dgv As DataGridView, ByVal cell As DataGridViewCell)
        dgv.CurrentCell = cell
        CallProtected(dgv, "OnCellClick", New DataGridViewCellEventArgs(cell.ColumnIndex, cell.RowIndex))
    End Sub

    Protected Shared Sub CallProtected(ByVal target As Object, ByVal name As String, ByVal e As Object)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
            Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Answers the next message or input box with the given result, as a user would.</summary>
    Protected Shared Sub Answer(ByVal result As DialogResult)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       t.Stop()
                                       f.DialogResult = result
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Protected Function Query(ByVal db As String, ByVal sql As String) As Object
        Using conn As New SqliteConnection("Data Source=" & Path.Combine(DataDir, "db", db & ".sdf"))
            conn.Open()
            Using cmd As New SqliteCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For i = Application.OpenForms.Count - 1 To 0 Step -1
            Application.OpenForms(i).Close()
        Next
        Application.DoEvents()
        MyProject.Forms.MDIMain1.Dispose()
    End Sub
End Class
