' Keeps the menu and staff tables as module-wide string arrays indexed (field, row) and fills them
' by passing file and table names to readMenu and readStaff. The filter routines copy matching
' rows into the shared scratch arrays TblMenuTem and TwyMenuTem and overwrite them on every call,
' so a caller must read a result before the next filter runs. ifDirty leaves a timestamp marker
' beside a named data file.
Imports System.Data.SqlServerCe

Module ModMenu
    Public space1 = " ", space0 = ""

    ''' <summary>
    ''' Slot 0 is empty so a month number from 1 to 12 indexes its abbreviation directly.
    ''' </summary>
    Public monthString() As String = {space0, "Jan", "Feb", "Mar", "Apr", "May", "Jun", _
        "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
    ''' <summary>
    ''' Index n gives the English word for n, from 0 to 14.
    ''' </summary>
    Public digitString() As String = {"zero", "one", "two", "three", "four", _
        "five", "six", "seven", "eight", "nine", "ten", "eleven", "twelve", "thirteen", "forteen"}
    '=======================
    Public TblGroup(0, 0) As String
    Public TblMenu(,) As String
    Public TwyGroup(,) As String
    Public TwyMenu(,) As String

    Public TblMenuTem(,) As String
    Public TwyMenuTem(,) As String

    Public StaffLvl(,) As String
    Public Staff(,) As String

    Dim ds As New DataSet
    Dim da As New SqlCeDataAdapter
    Dim conn As SqlCeConnection
    Public dataFile() As String = {"tablemenu", "takeawaymenu", "packagemenu", "staffdb"}

    ''' <summary>
    ''' Writes the current time to fn plus .dty under hostData, and also under selfData when the two
    ''' folders differ, so a shared folder gets one write.
    ''' </summary>
    Public Sub ifDirty(ByVal fn As String)
        Dim tim = Now()
        If selfData <> hostData Then My.Computer.FileSystem.WriteAllText(selfData & fn & ".dty", tim, False)
        My.Computer.FileSystem.WriteAllText(hostData & fn & ".dty", tim, False)
    End Sub

    ''' <summary>
    ''' Copies each TwyMenu row whose field 2 equals st into TwyMenuTem, keeping menu order, and
    ''' returns how many matched, 0 when none do.
    ''' </summary>
    Public Function TwyMenuAGroup(ByVal st As String) As Integer
        Dim i2, J, k As Integer
        ' Sized to the whole menu first so every match fits, then trimmed to the match count after
        ' the scan.
        ReDim TwyMenuTem(UBound(TwyMenu, 1), UBound(TwyMenu, 2))
        k = -1
        For i2 = 0 To UBound(TwyMenu, 2)
            If TwyMenu(2, i2) = st Then
                k = k + 1
                For J = 0 To UBound(TwyMenu, 1)
                    TwyMenuTem(J, k) = TwyMenu(J, i2)
                Next
            End If
        Next
        ReDim Preserve TwyMenuTem(UBound(TwyMenu, 1), k)
        Return k + 1
    End Function

    ''' <summary>
    ''' Same filter as TwyMenuAGroup, applied to TblMenu and writing TblMenuTem.
    ''' </summary>
    Public Function TblMenuAGroup(ByVal st As String) As Integer
        Dim i2, J, k As Integer
        ReDim TblMenuTem(UBound(TblMenu, 1), UBound(TblMenu, 2))
        k = -1
        For i2 = 0 To UBound(TblMenu, 2)
            If TblMenu(2, i2) = st Then
                k = k + 1
                For J = 0 To UBound(TblMenu, 1)
                    TblMenuTem(J, k) = TblMenu(J, i2)
                Next
            End If
        Next
        ReDim Preserve TblMenuTem(UBound(TblMenu, 1), k)
        Return k + 1
    End Function

    Public Sub TblMenuFind(ByVal st As String)
        Dim i2, J, k As Integer
        ReDim TblMenuTem(UBound(TblMenu, 1), UBound(TblMenu, 2))
        k = -1
        For i2 = 0 To UBound(TblMenu, 2)
            ' Any occurrence of st anywhere in field 1 counts as a match, and an empty st matches
            ' every row because InStr returns 1 for an empty search string.
            If InStr(TblMenu(1, i2), st) > 0 Then
                k = k + 1
                ReDim Preserve TblMenuTem(UBound(TblMenu, 1), k)
                For J = 0 To UBound(TblMenu, 1)
                    TblMenuTem(J, k) = TblMenu(J, i2)
                Next
            End If
            ReDim Preserve TblMenuTem(UBound(TblMenu, 1), k)
        Next
    End Sub

    ''' <summary>
    ''' Same substring search as TblMenuFind, over TwyMenu field 1 into TwyMenuTem.
    ''' </summary>
    Public Sub TwyMenuFind(ByVal st As String)
        Dim i2, J, k As Integer
        ReDim TwyMenuTem(UBound(TwyMenu, 1), UBound(TwyMenu, 2))
        k = -1
        For i2 = 0 To UBound(TwyMenu, 2)
            If InStr(TwyMenu(1, i2), st) > 0 Then
                k = k + 1
                ReDim Preserve TwyMenuTem(UBound(TwyMenu, 1), k)
                For J = 0 To UBound(TwyMenu, 1)
                    TwyMenuTem(J, k) = TwyMenu(J, i2)
                Next
            End If
            ReDim Preserve TwyMenuTem(UBound(TwyMenu, 1), k)
        Next
    End Sub

    Public Sub readAllMenu()
        readTblMenu()
    End Sub

    Public Sub readTblMenu()
        readMenu("\db\TableMenu", "MenuGroup", TblGroup)
        readMenu("\db\TableMenu", "MenuItem", TblMenu)
    End Sub

    Public Sub readAllStaff()
        readStaff("\db\StaffDb", "LevelTb", StaffLvl)
        readStaff("\db\StaffDb", "Staff", Staff)
    End Sub
End Module
