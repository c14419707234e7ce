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

    ''' <summary>
    ''' Every test works on this folder: the constructor rebuilds it and Query reads its db
    ''' subfolder.
    ''' </summary>
    Protected ReadOnly DataDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")

    ''' <summary>
    ''' Each test starts from the same data. The old Data folder is deleted, then every file under
    ''' DataSource is laid out again at the same relative path. Each .sql file is run as a SQLite
    ''' script into a new database with the same name and the .sdf extension, and every other file
    ''' is copied as it is.
    ''' </summary>
    Protected Sub New()
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataSource")
        If Directory.Exists(DataDir) Then Directory.Delete(DataDir, True)
        For Each f In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim target As String = DataDir & f.Substring(source.Length)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            If f.EndsWith(".sql") Then
                ' There is no FailIfMissing here, so SQLite creates the empty .sdf file that the
                ' script then fills.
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
        ' The log folder is made whether or not the source holds one; confirming an order writes
        ' log/table.log into it.
        Directory.CreateDirectory(Path.Combine(DataDir, "log"))
    End Sub

    ''' <summary>The main window, shown: its Load runs the program's start.</summary>
    Protected Function StartMain() As MDIMain1
        MyProject.Forms.MDIMain1.Show()
        ' Lets the messages queued by Show run before the test works the window.
        Application.DoEvents()
        Return MyProject.Forms.MDIMain1
    End Function

    ''' <summary>MDIMain1's Table Order button, then a click on the named table.</summary>
    Protected Function OpenTableOrder(Optional ByVal table As String = Nothing) As frmTableOrder
        StartMain().Button17.PerformClick()
        Dim f As frmTableOrder = MyProject.Forms.frmTableOrder
        ' With no table named, the form is left with no table chosen, as ItemsWaitForATable needs.
        If table IsNot Nothing Then ClickCell(f.dgvTbl, FindCell(f.dgvTbl, table))
        Return f
    End Function

    Protected Shared Function FindCell(ByVal dgv As DataGridView, ByVal value As String) As DataGridViewCell
        For Each r As DataGridViewRow In dgv.Rows
            For Each c As DataGridViewCell In r.Cells
                ' Appending an empty string turns a Nothing value into "", so empty cells compare
                ' without an exception; the first match in row order wins.
                If CStr(c.Value & "") = value Then Return c
            Next
        Next
        ' No match gives Nothing, which ClickCell cannot take, because reading cell.ColumnIndex
        ' would throw.
        Return Nothing
    End Function

    ''' <summary>A click on a control that has no PerformClick, such as the keypad's labels.</summary>
    Protected Shared Sub ClickOn(ByVal c As Control)
        CallProtected(c, "OnClick", EventArgs.Empty)
    End Sub

    Protected Shared Sub ClickCell(ByVal dgv As DataGridView, ByVal cell As DataGridViewCell)
        ' The current cell is set before the event so that the form's handler sees the clicked
        ' cell as current, as it would after a real click.
        dgv.CurrentCell = cell
        CallProtected(dgv, "OnCellClick", New DataGridViewCellEventArgs(cell.ColumnIndex, cell.RowIndex))
    End Sub

    Protected Shared Sub CallProtected(ByVal target As Object, ByVal name As String, ByVal e As Object)
        ' The overload is found by the runtime type of e. Calling the protected On method raises
        ' the matching event, so the form's own handlers run.
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
            Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Answers the next message or input box with the given result, as a user would.</summary>
    Protected Shared Sub Answer(ByVal result As DialogResult, Optional ByVal typed As String = Nothing)
        ' Must be called before the click that shows the box, since a modal box blocks that click
        ' until it is answered. Setting DialogResult on a modal form closes it.
        OnDialog(Sub(f)
                     If typed IsNot Nothing Then Descendants(f).OfType(Of TextBox)().First().Text = typed
                     f.DialogResult = result
                 End Sub)
    End Sub

    ''' <summary>Runs act on the next modal form (a message box or dialog) once it is showing.</summary>
    Protected Shared Sub OnDialog(ByVal act As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread, so it keeps running inside the modal
        ' form's own message loop. The scan goes from the newest open form down, and the timer
        ' stops at its first hit, so each call handles one modal form.
        Dim t As New Timer With {.Interval = 50}
        Pending.Add(t)
        AddHandler t.Tick, Sub()
                               For i = Application.OpenForms.Count - 1 To 0 Step -1
                                   Dim f As Form = Application.OpenForms(i)
                                   If f.Modal AndAlso f.Visible Then
                                       t.Stop()
                                       Dialogs += 1
                                       act(f)
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Timers that never met a modal form would keep ticking into the next test; Dispose ends them
    ''' through this list.
    ''' </summary>
    Private Shared ReadOnly Pending As New List(Of Timer)

    ''' <summary>How many modal forms OnDialog has met.</summary>
    Protected Shared Dialogs As Integer

    ''' <summary>
    ''' Depth first, with each control yielded before its own children.
    ''' </summary>
    Protected Shared Iterator Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each d In Descendants(child)
                Yield d
            Next
        Next
    End Function

    ''' <summary>
    ''' Reads the first column of the first row straight from the database file, past the program.
    ''' SQLite gives integers as Long, which is why the asserts compare with values such as 1L.
    ''' </summary>
    Protected Function Query(ByVal db As String, ByVal sql As String) As Object
        Using conn As New SqliteConnection("Data Source=" & Path.Combine(DataDir, "db", db & ".sdf"))
            conn.Open()
            Using cmd As New SqliteCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Timers go first so that none answers a form while the forms close. Forms close newest first,
    ''' DoEvents lets their closing run, and the default instances are dropped so the next test's
    ''' My.Forms builds new ones. Dialogs is never reset, so tests compare it with a count taken
    ''' beforehand.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each t In Pending
            t.Dispose()
        Next
        Pending.Clear()
        For i = Application.OpenForms.Count - 1 To 0 Step -1
            Application.OpenForms(i).Close()
        Next
        Application.DoEvents()
        MyProject.Forms.frmTableOrder = Nothing
        MyProject.Forms.frmTableLayout = Nothing
        MyProject.Forms.MDIMain1 = Nothing
    End Sub
End Class
