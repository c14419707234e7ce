' Stand-in for SQL Server Compact's System.Data.SqlServerCe, which can't be had on Linux.
' Only the members that FoodOrderDemo calls; each hands the work on to SQLite through
' Mono.Data.Sqlite. The database password in the connection string is ignored.
Imports System.Data
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Implements IDisposable
        Friend ReadOnly Inner As SqliteConnection

        ''' <summary>Takes "Datasource= folder\db\name.sdf; Password =...": the backslashes become the system's separator.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim path As String = ""
            For Each part As String In connectionString.Split(";"c)
                Dim kv() As String = part.Split(New Char() {"="c}, 2)
                If kv.Length = 2 AndAlso kv(0).Trim().ToLower() = "datasource" Then path = kv(1).Trim()
            Next
            path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            ' As SQL Server Compact does, a database file that is not there is an error, not a new file.
            Inner = New SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeParameter
        Friend ReadOnly Inner As SqliteParameter

        Friend Sub New(ByVal p As SqliteParameter)
            Inner = p
        End Sub

        Public Property Value As Object
            Get
                Return Inner.Value
            End Get
            Set(ByVal v As Object)
                Inner.Value = v
            End Set
        End Property
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly cmd As SqliteCommand

        Friend Sub New(ByVal c As SqliteCommand)
            cmd = c
        End Sub

        Public Function Add(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal sourceColumn As String) As SqlCeParameter
            Dim p As New SqliteParameter(parameterName, toDbType(dbType), size, sourceColumn)
            cmd.Parameters.Add(p)
            Return New SqlCeParameter(p)
        End Function

        ''' <summary>
        ''' Any SqlDbType other than Real and Int reaches SQLite as DbType.String in this stub,
        ''' whereas SQL Server Compact binds the parameter with the declared type.
        ''' </summary>
        Private Shared Function toDbType(ByVal t As SqlDbType) As DbType
            Select Case t
                Case SqlDbType.Real
                    Return DbType.Single
                Case SqlDbType.Int
                    Return DbType.Int32
                Case Else
                    Return DbType.String
            End Select
        End Function
    End Class

    Public Class SqlCeCommand
        Implements IDisposable
        Friend ReadOnly Inner As SqliteCommand
        Private conn As SqlCeConnection

        Public Sub New(ByVal commandText As String)
            Inner = New SqliteCommand(commandText)
            Parameters = New SqlCeParameterCollection(Inner)
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Me.New(commandText)
            Me.Connection = connection
        End Sub

        Public ReadOnly Property Parameters As SqlCeParameterCollection

        Public Property Connection As SqlCeConnection
            Get
                Return conn
            End Get
            Set(ByVal value As SqlCeConnection)
                conn = value
                Inner.Connection = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Function ExecuteReader() As SqlCeDataReader
            Return New SqlCeDataReader(Inner.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeDataReader
        Private ReadOnly dr As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            dr = reader
        End Sub

        Public ReadOnly Property FieldCount As Integer
            Get
                Return dr.FieldCount
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return dr(i)
            End Get
        End Property

        Public Function Read() As Boolean
            Return dr.Read()
        End Function

        Public Sub Close()
            dr.Close()
        End Sub
    End Class

    Public Class SqlCeDataAdapter
        Implements IDisposable
        Private ReadOnly da As New SqliteDataAdapter()
        Private sel, ins, upd, del As SqlCeCommand

        ''' <summary>
        ''' Each of these four setters reads value.Inner, so setting a command to Nothing throws a
        ''' NullReferenceException in this stub, whereas SQL Server Compact's adapter accepts
        ''' Nothing.
        ''' </summary>
        Public Property SelectCommand As SqlCeCommand
            Get
                Return sel
            End Get
            Set(ByVal value As SqlCeCommand)
                sel = value
                da.SelectCommand = value.Inner
            End Set
        End Property

        Public Property InsertCommand As SqlCeCommand
            Get
                Return ins
            End Get
            Set(ByVal value As SqlCeCommand)
                ins = value
                da.InsertCommand = value.Inner
            End Set
        End Property

        Public Property UpdateCommand As SqlCeCommand
            Get
                Return upd
            End Get
            Set(ByVal value As SqlCeCommand)
                upd = value
                da.UpdateCommand = value.Inner
            End Set
        End Property

        Public Property DeleteCommand As SqlCeCommand
            Get
                Return del
            End Get
            Set(ByVal value As SqlCeCommand)
                del = value
                da.DeleteCommand = value.Inner
            End Set
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return da.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return da.Update(dataSet, srcTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            da.Dispose()
        End Sub
    End Class
End Namespace
