Module ModMain
    Public bArrA As Integer = -1
    Public moneySymbol As String = "$"
    Public ftLastActivity As Date
    Public dgvDpix1 As Integer = 96     'dpi of the screen when set form and controls and now in small screen
    Public dgvDpix2 As Integer
    Public saveString As String
    Public productCode As Object = My.Application.Info.ProductName
    Public myColor() As Color = New Color() {Color.Black, Color.Blue, Color.Green, Color.Cyan, _
                                Color.Red, Color.Magenta, Color.Yellow, Color.White, Color.Gray}
    'error reports
    Public errMax As Integer = 49999
    Public errMod As Integer = 5000
    Public dec2 As String = "0.00"
    Public staffArray() As String = {space0, space0, space0}
    Public tableArray() As String = {space0, space0, space0}
    Public kRnd As Single
    Public tbColor() As Color = {Color.Black, Color.LimeGreen, Color.Red, Color.Blue, Color.Crimson, Color.DeepPink, Color.Plum}

    'change order
    Public changeOrderArray(14) As String

    'local path
    Public hostData, selfData As String
    Public selfConStr, hostConStr As String

    'menu
    Public billArray(,) As String

    'slip
    Public slipArray1(1, 0), slipArray2(1, 0), slipArray3(1, 0) As String
    ''' <summary>
    ''' -3 is the order ID and is left out.
    ''' </summary>
    Public gridHead(,) As String = {{"-18", "Eftpos"}, {"-17", "Cash"}, {"-16", "Bankcard"}, {"-15", "AE"}, {"-14", "Diners"}, _
                                        {"-13", "Misc payment"}, {"-11", "Tax"}, _
                                        {"-10", "Sub Total"}, {"-9", "Surcharge"}, {"-8", "Discount"}, {"-6", "TOTAL"}, _
                                        {"-5", "Paid"}, {"-4", "Change/Due"}, {"-2", "Table"}} 'do not include -3 orderID

    'kitchen
    Public kitDs As New DataSet
    Public kitDa As New SqlServerCe.SqlCeDataAdapter
    Public kitCon As SqlServerCe.SqlCeConnection
    Public kitTb As String = "kitTb"
    Public C13 As String
    Public dwp As String = ".sdf; Password =<db-password>"
    Public lenMessage As Integer = 40
#Region "method"

    Public Sub gridWidth(ByVal x1 As Integer, ByVal frm As Windows.Forms.Form)  'x1 is current screen Dpi; reset the width due to dpi change
        Dim col As Integer(), colTotal As Object, w2 As Integer
        If x1 = 0 Then x1 = dgvDpix1
        If x1 = dgvDpix2 Then Exit Sub
        For Each ctrl In frm.Controls
            If TypeOf (ctrl) Is DataGridView Then
                w2 = ctrl.Width - 30
                If ctrl.RowHeadersVisible Then w2 -= 25 'reset the width
                colTotal = ctrl.ColumnCount
                ReDim col(colTotal - 1)
                For i = 0 To colTotal - 1
                    col(i) = ctrl.Columns(i).width
                    ' Widths scale by dgvDpix2 / x1: 100 with x1 = 96 and dgvDpix2 = 120 becomes
                    ' 125.
                    ctrl.Columns(i).width = col(i) * dgvDpix2 / x1
                Next
            End If
        Next
    End Sub
    Public Sub toOrderLog(ByVal t As Integer, ByVal st As String)         'take = 0 or table = 1 order log
        Dim str As String, fileName As String
        Try
            fileName = hostData & "\log\"
            ' Any value but 1 goes to takeaway.log; a failed write shows ERR 278 and is not
            ' thrown.
            If t = 1 Then
                str = "table.log"
            Else
                str = "takeaway.log"
            End If
            fileName = fileName & str
            My.Computer.FileSystem.WriteAllText(fileName, myDate() & " " & My.Computer.Name & " " & staffArray(0) & " " & st & vbCrLf, True)
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 278 " & ex.Message, True, "R")
        End Try
    End Sub

#End Region
    Function randomPass(ByVal len As Integer) As String   'for generation of password
        Dim sb As Text.StringBuilder
        sb = New Text.StringBuilder
        Dim rng As New Security.Cryptography.RNGCryptoServiceProvider, rb(0) As Byte
        For i As Integer = 0 To len - 1
            Do
                rng.GetBytes(rb)
            Loop While rb(0) >= 250
            sb.Append((rb(0) Mod 10).ToString())
        Next
        Return sb.ToString
    End Function
    Sub meSize(ByVal fm As Form, ByVal ob As Object, ByVal r As Integer) 'standard size of form
        If r = 0 Then
            fm.Width = ob.left + 20
        Else
            fm.Width = ob.left + ob.width + 20
        End If
        fm.Height = ob.top + ob.height + 50
    End Sub
    Sub itemColor(ByVal f1 As Form, ByVal f2 As String)             'color button for bar goods
        Dim m1 As Integer = Val(f2)
        ' Only 1 to 8 pick from myColor; anything else, non-numeric text included, gives index 0,
        ' black.
        If m1 < 1 OrElse m1 > 8 Then m1 = 0
        For Each ctrl As Control In f1.Controls
            ' Only direct child controls are reached, not those inside panels.
            If ctrl.Name.Contains("btM") Then ctrl.ForeColor = myColor(m1)
        Next
    End Sub
    Function myDate() As String
        Return Format(Now, "yy-MM-dd HH:mm")
    End Function
    Sub orderToSlip(ByRef arr As String(,), ByVal i As Integer, ByVal dgv As DataGridView) 'input order into billarray array
        Dim m0 As String = dgv.Item(5, i).Value, j As Integer 'tmp order code: 123
        ' "0" marks a row with nothing to add.
        If m0 = "0" Then Exit Sub
        For k = 0 To m0.Length - 1                              'separate multi order into single order
            ' ReDim Preserve only grows the last dimension, so arr must already be 0 to 1 in the
            ' first; each code character adds one column, so "123" adds three.
            j = UBound(arr, 2) + 1
            ReDim Preserve arr(1, j)
            arr(1, j) = dgv.Item(0, i).Value & " x " & dgv.Item(1, i).Value
            arr(0, j) = m0.Substring(k, 1)
        Next
    End Sub
    Function removeDec0(ByVal s As Single) As Single     'when number not have decimal, only show one decimals eg 2 will show as 2.0 
        If s - Int(s) = 0 Then Return Format(s, "0") Else Return Format(s, "0.0")
    End Function
    Sub delFile(ByVal fn As String)                      'delete all fn file
        If My.Computer.FileSystem.FileExists(fn) Then My.Computer.FileSystem.DeleteFile(fn)
    End Sub
    Sub topLeft(ByVal fm As Form)
        fm.Top = 0
        fm.Left = fm.Top
    End Sub

    Sub dgvString(ByVal dgv As DataGridView)    'to change data grid values into string format
        Dim str As String = space0
        For row = 0 To dgv.Rows.Count - 1
            For col = 0 To dgv.Columns.Count - 1
                If TypeName(dgv.Item(col, row).Value) = TypeName(str) Then Continue For
                If IsNumeric(dgv.Item(col, row).Value) Then
                    dgv.Item(col, row).Value = Format(dgv.Item(col, row).Value, dec2)
                Else
                    If dgv.Item(col, row).Value Is Nothing Then dgv.Item(col, row).Value = space0
                End If
            Next
        Next
    End Sub
    Function padString(ByVal st As String, ByVal len As Integer, ByVal pad As String, ByVal align As Integer) As Object 'pad alignnum is left=0;center=1;right=2
        Dim st1 As String = space0, sl As Integer, m2 As Integer      'pad not used
        If st Is Nothing Then st = space0
        sl = st.Length              'current length
        ' Longer input is cut to len characters whatever the alignment.
        If sl > len Then            'too big
            st1 = st.Substring(0, len)
        ElseIf sl = len Then
            st1 = st
        Else
            m2 = len - sl
            ' An align other than 0, 1 or 2 returns space0.
            Select Case align
                Case 0              'left
                    st1 = st & Space(m2)
                Case 1              'center
                    ' Space takes an Integer, so m2 / 2 rounds half to even: "abc" padded to 10
                    ' gives m2 = 7, four spaces left and three right.
                    st1 = Space(m2 / 2) & st
                    m2 = len - st1.Length  'incase this number is not even
                    If m2 > 0 Then st1 &= Space(m2)
                Case 2              'right
                    st1 = Space(m2) & st
            End Select
        End If
        Return st1
    End Function
    Sub useKeyboard(ByVal fm As Form, ByVal tx As TextBox)  'pass the fm and field (textbox only) to keyboard
        frmKBoard.txLog2.Text = tx.Text
        frmKBoard.txLog2.MaxLength = tx.MaxLength
        frmKBoard.Label3.Text = tx.MaxLength
        If frmKBoard.ShowDialog(fm) = Windows.Forms.DialogResult.OK Then
            tx.Text = frmKBoard.txLog2.Text
            frmKBoard.Dispose()
        Else
            frmKBoard.Dispose()
        End If
    End Sub

    Sub splitFixLength2(ByRef aStr As String(), ByVal st As String, ByVal fs As Integer, ByVal fs2 As Integer)
        ' Each line has a budget of 510 width units; with fs = 0 a line holds 42 narrow characters
        ' (42 x 12 = 504, 43 would be 516).
        Dim m4 As Integer = 510, m3 As Integer, len1 As Integer(), len2 As Integer() = {24, 48, 24, 48}, t1 As String
        Dim c1 As Integer = 0, c3 As Integer = 0, len3 As Integer 'line #, st index #, current line length
        ' This divides and rounds back to Integer half to even, so 6 gives 2 and 10 gives 2; the
        ' result must index len2, 0 to 3.
        fs2 /= 4
        ' The caller's array is replaced; an empty st leaves one element that is Nothing.
        ReDim aStr(0)
        len1 = {12, 9, 18, 12, 24, 18, 24}
        While st <> ""                          'to see how many lines this string use
            t1 = st.Substring(c3, 1)
            If AscW(t1) < 256 Then len3 = len1(fs) Else len3 = len2(fs2)
            If (m3 + len3) > m4 Then
                c1 += 1
                ReDim Preserve aStr(c1)
                st = st.Substring(c3)
                ' The character that did not fit is not consumed: st restarts at it and c3 becomes
                ' 0 after the increment, so it opens the next line.
                c3 = -1
                m3 = 0
            Else
                aStr(c1) += t1
                m3 += len3
                If c3 >= st.Length - 1 Then st = ""
            End If
            c3 += 1
        End While

    End Sub
    Function az09(ByVal st As String) As String 'set all non a-z or 0-9 or space gives space
        Dim t1 As String, tx As String = space0
        st = Trim(st)
        For i As Integer = 0 To Len(st) - 1
            t1 = st.Substring(i, 1)
            ' Characters from code 256 up are dropped too, so "a-b c!" becomes "ab c".
            If AscW(t1) < 256 Then
                If t1 Like "[0-9 a-zA-Z]" Then tx &= st.Substring(i, 1)
            End If
        Next
        Return tx
    End Function
    Function shortenString(ByVal i As Integer, ByVal st As String, ByVal LmR As String) As String                       'shortens a string to a certain length
        Dim st1 As String    'm=center  L = left
        Dim j As Integer
        st1 = st
        If st.Length <= i Then Return st
        ' Any other LmR value returns st unchanged even when it is longer than i.
        Select Case LmR
            Case "L"     'left truncates
                ' The result is "..." plus the last i - 3 characters, exactly i long; i = 10 on 12
                ' characters keeps the last 7.
                st1 = "..." & st.Substring(st.Length - i + 3)
            Case "m"     'center truncates
                ' The tail is "..." plus the last j - 3 characters and the head fills the rest; i
                ' = 40 keeps the first 20 and the last 17.
                j = i / 2
                st1 = "..." & st.Substring(st.Length - j + 3)
                st1 = st.Substring(0, i - st1.Length) & st1
            Case "R"    'right truncates
                st1 = st.Substring(0, i - 3) & "..."
        End Select
        Return st1
    End Function
    Private Sub statusChange(ByVal ob As ToolStripStatusLabel, ByVal fn As String)             'fn use wav file eg "in.wav" sound play when the item has changed
        On Error Resume Next
        ' ToolTipText holds the last text seen, so the sound plays once per change; On Error
        ' Resume Next keeps a missing wav from stopping it.
        If ob.ToolTipText <> ob.Text Then
            My.Computer.Audio.Play(selfData & fn)
            ob.ToolTipText = ob.Text
        End If
    End Sub
    Private Sub lastMessage(ByVal lb As Object, ByVal f1 As String)      'show second last line
        Dim st As String = space0
        If My.Computer.FileSystem.FileExists(f1) Then
            Dim dt As Date = System.IO.File.GetLastWriteTime(f1)
            ' Tag holds the file's last write time, so the file is read again only after it
            ' changes.
            If lb.Tag = Nothing Then
                lb.text = getLast(f1)
                lb.Tag = dt
            Else
                If dt > lb.Tag Then
                    lb.text = getLast(f1)
                    lb.Tag = dt
                End If
            End If
        Else
            lb.text = "ERR 021 file not found " & f1
        End If

    End Sub
    Private Function getLast(ByVal f1 As String) As String
        Dim ft As String, i As Integer, i1 As Integer, i2 As Integer
        Try
            ft = My.Computer.FileSystem.ReadAllText(f1)
            ' Only the last 210 characters are searched, so a longer message shows without its
            ' mark.
            ft = shortenString(210, ft, "L")
            i1 = 0 : i2 = 0 : i = 0
            ' useTable writes Chr(187) ahead of each request in the shared staff file, so the text
            ' shown starts at the newest message.
            i1 = ft.LastIndexOf(Chr(171))   'within max length start from end of string find last <<
            i2 = ft.LastIndexOf(Chr(187))
            If i1 > i2 Then i = i1 Else i = i2     'if < >> present use int last << other wise use last >>
            If i > 0 Then ft = ft.Substring(i)
            ft = shortenString(lenMessage, ft, "m")
            ' This also turns the mark and any line breaks into spaces.
            ft = whiteSpace(ft)
        Catch ex As Exception
            ft = "ERR 212 " & ex.Message
        End Try
        Return ft
    End Function
    Private Sub readStaffMessage()
        lastMessage(MDIMain1.lbStatusMessage2, hostData & "\busy\All Staff")
        If staffArray(0) <> space0 Then lastMessage(MDIMain1.lbStatusMessage, hostData & "\busy\" & staffArray(0) & ".in")
    End Sub
    Private Sub TableInUse()
        Dim st1 As String = space0, err2 As Boolean = False
        Try
            Dim myFile = IO.Directory.GetFiles(hostData & "\busy\")   'take 1 - 2 seconds
            For Each foundFile As String In myFile
                Dim fInfo As New IO.FileInfo(foundFile)             'file information
                ' Removing 3 characters strips the ".tt" extension, leaving the table name.
                If fInfo.Extension = ".tt" Then st1 &= space1 & fInfo.Name.Substring(0, fInfo.Name.Length - 3)
            Next
        Catch ex As Exception
            st1 = "ERR 213 " & ex.Message
            err2 = True
        End Try
        statusMessage(MDIMain1.lbStatusTable, lenMessage, st1, err2, "R")
    End Sub
    Private Sub StaffLogIn()
        Dim st1 As String = space0, err2 As Boolean = False
        Try
            Dim myFile = IO.Directory.GetFiles(hostData & "\busy\")   'take 1 - 2 seconds
            For Each foundFile As String In myFile
                Dim fInfo As New IO.FileInfo(foundFile)             'file information
                ' Removing 3 characters strips ".in", leaving the staff name.
                If fInfo.Extension = ".in" Then st1 &= space1 & fInfo.Name.Substring(0, fInfo.Name.Length - 3)
            Next
        Catch ex As Exception
            st1 = "ERR 214 " & ex.Message
            err2 = True
        End Try
        statusMessage(MDIMain1.lbStatusLogin, lenMessage, st1, err2, "R")
    End Sub
    ''' <summary>
    ''' Called by MDIMain1's timer: the staff messages, tables in use, staff logged in and the time.
    ''' </summary>
    Public Sub statusRefresh()
        readStaffMessage()
        TableInUse()
        StaffLogIn()
        MDIMain1.lbStatusTime.Text = myDate()
        statusChange(MDIMain1.lbStatusMessage2, "\sound\in.wav")
        statusChange(MDIMain1.lbStatusMessage, "\sound\in.wav")
        statusChange(MDIMain1.lbStatusTable, "\sound\in.wav")
        statusChange(MDIMain1.lbStatusLogin, "\sound\in.wav")
    End Sub
    Sub acceptKitChange()
        doOrder1(kitDa, kitDs, kitTb)
    End Sub
    Sub showKeyboard(ByVal sender As Object, ByVal fm As Form)
        Dim st As String = sender.text, i1 As Integer = sender.maxlength
        ' A MaxLength above 30000 is treated as no limit (the TextBox default is 32767) and shown
        ' as "-".
        If i1 > 30000 Then
            frmKBoard.Label3.Text = "-"
        Else
            frmKBoard.Label3.Text = i1
        End If
        frmKBoard.txLog2.Text = st
        frmKBoard.txLog2.MaxLength = i1
        If frmKBoard.ShowDialog(fm) = Windows.Forms.DialogResult.OK Then
            st = frmKBoard.txLog2.Text
            ' Disposing the default frmKBoard makes the next use create a fresh one.
            frmKBoard.Dispose()
            ' Such fields get Val, so "12.50" gives 12.5 and text not starting with a number gives
            ' 0.
            If sender.maxlength > 30000 Then sender.text = Val(st) Else sender.text = st   'is money is is not numeric on screen can hv $ sign
        Else
            frmKBoard.Dispose()
        End If
    End Sub
    Sub myMain()                            'called by afterFormLoad function in OPreading
        hostData = My.Application.Info.DirectoryPath & "\Data"
        selfData = hostData
        C13 = Chr(13)
        Randomize()                         'set random number generator so perfermance in random is unique each time in pay from customer

        ' kRnd starts between 0.1 and 0.8, leaving room for myRnd to count up by 0.0001 before it
        ' wraps.
        kRnd = (Rnd * 0.7) + 0.1
        ' Both folders are set equal just above, so the host branch runs.
        If hostData = selfData Then   'host
            MDIMain1.Text = MDIMain1.Text & "( Host )"
            MDIMain1.Button3.Enabled = False
            MDIMain1.Panel1.BackColor = tbColor(3)
        Else
            If Not (MDIMain1.Text).Contains("Client") Then MDIMain1.Text = MDIMain1.Text & "( Client )"
            MDIMain1.Panel3.Enabled = False
            MDIMain1.Panel1.BackColor = tbColor(6)
            'make sure host pc is turn on
            If Not My.Computer.FileSystem.DirectoryExists(hostData & "\db") Then MsgBox("Turn on Host PC or change this PC to Host", , "ERR 020 Host path not found")
        End If
        hostConStr = "Datasource= " & hostData          'for client use menu data form host
        selfConStr = "Datasource= " & selfData
        readAllMenu()
        readAllStaff()
        Dim st1 As String = C13 & "Yes=     Confirm new orders + Change Table" & C13 'ask user is they confirm current choice
        st1 &= "No=      Cancel new orders + Change Table" & C13
        st1 &= "Cancel= Do nothing + Close this box"
        saveString = "Confirm order and payment?" & st1
    End Sub
    Sub sysDown(ByVal dn As Boolean)
        'sys down from mdimain form startup and ui codes
        Dim fname As String = hostData & "\busy\in.sy1", fName2 As String = hostData & "\busy\out.sy1", ft As String, i As Integer
        Try
            If My.Computer.FileSystem.FileExists(fName2) Then
                ft = My.Computer.FileSystem.ReadAllText(fName2)
                ' The saved time is cut just after its first "M", as in an AM/PM time; a 24-hour
                ' time, without an "M", is read whole.
                i = InStr(ft, "M")
                If i > 0 Then ft = ft.Substring(0, i)
                ' An exit time later than now means the PC clock went back since the last
                ' shutdown.
                If CDate(ft) > Now Then      'form class close form cancel shut down current time is behind exit time
                    MsgBox("Exit program until PC time is corrected: " & Now.ToString)
                End If
                delFile(fName2)
            End If
            delFile(fname)
            ' Both marker files were deleted above, so only the one written here remains.
            If dn Then
                My.Computer.FileSystem.WriteAllText(fName2, Now.ToString, False)
            Else
                My.Computer.FileSystem.WriteAllText(fname, Now.ToString, False)
            End If
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 218 " & ex.Message, True, "R")
        End Try
    End Sub
    Function useTable(ByVal tb As String, ByVal ti As Boolean, ByVal i As Integer, ByVal oldTable As String, ByVal oldTable2 As String) As String
        '1 means confirm table; ti true add false delete ; oldtable1= write on screen; oldtable2=cannot see;tx=in use
        Dim chk As Boolean = False, st1 As String, tx As String = space0, bTt As String, ttn As String
        Try
            ' A table is held by the file "<tb>.tt" in the busy folder, whose text is the holder's
            ' staff name; every PC checks this folder.
            ttn = hostData & "\busy\" & tb & ".tt"
            For Each foundFile As String In IO.Directory.GetFiles(hostData & "\busy\")
                Dim fInfo As New IO.FileInfo(foundFile)             'file information
                If fInfo.Name = tb & ".tt" Then chk = True : Exit For
            Next
            ' Found and adding: the holder keeps it, a request is appended to the staff message
            ' file and "1" is returned. Found and not adding: the lock is deleted.
            If chk Then
                If ti Then                              ' this file exited is THIS PC's confirm table name
                    bTt = My.Computer.FileSystem.ReadAllText(ttn)           'name file text
                    st1 = ":) from " & staffArray(0) & space1 & Now.ToString("ddd ddMMMyy HH:mm") & C13 & Chr(187) & space1
                    ' readStaffMessage reads this file under the same name.
                    My.Computer.FileSystem.WriteAllText(hostData & "\busy\All Staff", Chr(187) & bTt & " please close " & tb & _
                                                     " for " & staffArray(0) & C13, True)
                    If i = 1 Then MsgBox(tb & " is using by " & bTt)
                    tx = "1"
                Else
                    delFile(ttn)
                End If
            Else
                If ti Then
                    My.Computer.FileSystem.WriteAllText(ttn, staffArray(0), False)
                End If
                ' The previous table's lock is released only when the new table was free.
                If oldTable <> space0 Then
                    If oldTable2 <> space0 Then delFile(hostData & "\busy\" & oldTable2 & ".tt")
                End If
            End If
        Catch ex As Exception
            statusMessage(MDIMain1.lbStatusPrinter, lenMessage, "ERR 208 " & ex.Message, True, "R")
        End Try
        ' tx stays space0 on every path but a refused add, errors included.
        Return tx
    End Function
    Sub myFormLoad(ByVal fm1 As Form, ByVal ms As Boolean, ByVal doNotOut As Integer)         'pass current form load and center of MDI screen
        For Each fm As Form In My.Application.OpenForms
            ' An open form with this name is only focused, not shown or resized.
            If fm.Name = fm1.Name Then
                fm1.Focus()                     'if form open already give it focus at top
                Exit Sub                        'loaded form with this code
            End If
        Next
        fm1.MdiParent = MDIMain1                'form name is THIS form name
        fm1.Show()
        fm1.Top = 0
        fm1.Left = 0
        If ms Then                          'do not change form size if ms = false
            fm1.Width = MDIMain1.Panel1.Width - MDIMain1.Panel2.Width - 5
            fm1.Height = MDIMain1.Panel2.Height - 5
        End If
    End Sub
    Sub mySendkeys(ByVal st As String)              'to pad out problem of sending default +% in sendkey method
        Dim t1 As Char, sk As String = "+%^~(){}"
        If st = space0 Then Exit Sub
        If st.IndexOfAny(sk.ToCharArray) >= 0 Then
            For Each t1 In st
                If sk.Contains(t1) Then
                    ' In SendKeys + % ^ mean Shift, Alt and Ctrl, ~ Enter, ( ) a group and { } a
                    ' key name; braces send them as plain characters.
                    My.Computer.Keyboard.SendKeys("{" & t1 & "}")
                Else
                    My.Computer.Keyboard.SendKeys(t1)
                End If
            Next
        Else
            My.Computer.Keyboard.SendKeys(st)
        End If
    End Sub
    Function az09sPlus(ByRef st As String) As Integer   '   allow only a-z0-9; underscore /=? + @$€£¥- , . <
        Dim t1 As String
        For i As Integer = 0 To Len(st) - 1
            t1 = st.Substring(i, 1)
            If AscW(t1) < 256 Then              ' ? will not be break to convert unicode chinese etc
                ' Returns -1 at the first disallowed character below code 256; characters from 256
                ' up, and an empty string, give 1.
                If t1 Like "[0-9 a-zA-Z@$€£¥,./<>+_=(?)]" Or t1 = "-" Then Continue For Else Return -1
            End If
        Next
        Return 1
    End Function

    Function whiteSpace(ByVal st As String) As String  'mainly for data from reading from file
        Dim st1 As String = space0, i3 As Integer, i As Integer

        If st = space0 Then Return st
        For i = 0 To Len(st) - 1
            i3 = Asc(st.Substring(i, 1))
            ' Each character outside 32 to 127 becomes one space, so the length is kept.
            If (i3 < 32) OrElse (i3 > 127) Then
                st1 &= space1
            Else
                st1 &= st.Substring(i, 1)
            End If
        Next
        Return st1
    End Function
    Function az09s(ByRef st As String) As Integer  're sure not 0 to 31 renove all charcodes st(58-255)
        Dim ts As String, i As Integer
        ' Trim writes back to the caller through ByRef; empty then returns 0, a disallowed
        ' character -1, otherwise 1.
        st = Trim(st)
        If st = space0 Then Return 0
        For i = 0 To Len(st) - 1
            ts = st.Substring(i, 1)
            If AscW(ts) < 256 Then
                If Not ts Like "[,./<>?0-9 a-zA-Z]" Then Return -1
            End If
        Next
        Return 1
    End Function
    Function myRnd() As String      'myRnd used in db and elsewhere
        Dim kl As String, zero4 As String, myStr As String, kI As Single = 0.0001, kA As Single = 0.9999
        ' Each call steps kRnd by 0.0001 and wraps it to 0.0001 once it passes 0.9999.
        kl = "yyMMddHHmmss" : zero4 = "0000" : kRnd = kRnd + kI
        If kRnd > kA Then kRnd = kI
        myStr = kRnd
        ' A short value such as "0.12" becomes "0.120000" so the Substring below has four digits
        ' to take.
        If Len(myStr) < 6 Then myStr &= zero4       'add zero if length =5 
        ' Characters 2 to 5 are the four digits after "0.", e.g. kRnd 0.1234 gives "1234",
        ' appended to the 12-digit timestamp for 16 characters.
        myStr = myStr.Substring(2, 4)
        Return Now.ToString(kl) & myStr
    End Function
End Module
