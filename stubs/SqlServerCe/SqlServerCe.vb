' Stand-in for SQL Server Compact (System.Data.SqlServerCe), which no package registry serves.
' It holds only the members that myBibleInfoMgr calls and hands the real work to SQLite through
' Mono.Data.Sqlite: the connection string's "Data Source=" names the database file.

Public Class SqlCeConnection
    Implements IDisposable

    Friend ReadOnly Sqlite As New SqliteConnection

    Public Sub New()
    End Sub

    Public Sub New(ByVal strConnection As String)
        ConnectionString = strConnection
    End Sub

    Public Property ConnectionString() As String
        Get
            Return Sqlite.ConnectionString
        End Get
        Set(ByVal value As String)
            Sqlite.ConnectionString = value
        End Set
    End Property

    Public ReadOnly Property State() As ConnectionState
        Get
            Return Sqlite.State
        End Get
    End Property

    Public Sub Open()
        Sqlite.Open()
    End Sub

    Public Sub Close()
        Sqlite.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sqlite.Dispose()
    End Sub
End Class

''' <summary>
''' Empty in this stub, unlike SQL Server Compact, whose transaction has Commit and Rollback.
''' </summary>
Public Class SqlCeTransaction
End Class

Public Class SqlCeParameter
    Public Property ParameterName As String
    Public Property Value As Object
    Public Property SqlDbType As SqlDbType
    Private strSourceColumn As String
    Private drvSourceVersion As DataRowVersion = DataRowVersion.Current

    Public Sub New()
    End Sub

    Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
        Me.ParameterName = parameterName
        Me.SqlDbType = dbType
        Me.Value = value
        strSourceColumn = sourceColumn
        drvSourceVersion = sourceVersion
    End Sub

    ''' <summary>
    ''' Only the name, value, source column and source version reach SQLite; SqlDbType and the
    ''' constructor's size, direction, nullability, precision and scale are dropped, unlike SQL
    ''' Server Compact, whose parameters keep them.
    ''' </summary>
    Friend Function ToSqlite() As SqliteParameter
        Dim prm As New SqliteParameter(ParameterName, Value)
        prm.SourceColumn = strSourceColumn
        prm.SourceVersion = drvSourceVersion
        Return prm
    End Function
End Class

Public Class SqlCeCommand
    Public Property CommandText As String
    Public Property CommandType As CommandType = CommandType.Text
    Public Property Connection As SqlCeConnection
    Public Property Transaction As SqlCeTransaction
    Public ReadOnly Property Parameters As New List(Of SqlCeParameter)

    Public Sub New()
    End Sub

    Public Sub New(ByVal strSql As String, ByVal conData As SqlCeConnection)
        CommandText = strSql
        Connection = conData
    End Sub

    Public Function ExecuteNonQuery() As Integer
        Using cmd As SqliteCommand = ToSqlite()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' CommandType and Transaction are ignored in this stub, unlike SQL Server Compact, which runs
    ''' the command in its Transaction and supports CommandType.TableDirect.
    ''' </summary>
    Friend Function ToSqlite() As SqliteCommand
        Dim cmd As New SqliteCommand(CommandText, Connection.Sqlite)
        For Each prm As SqlCeParameter In Parameters
            cmd.Parameters.Add(prm.ToSqlite())
        Next
        Return cmd
    End Function
End Class

Public Class SqlCeDataAdapter
    Public Property SelectCommand As SqlCeCommand
    Public Property InsertCommand As SqlCeCommand
    Public Property UpdateCommand As SqlCeCommand
    Public Property DeleteCommand As SqlCeCommand
    Public ReadOnly Property TableMappings As New DataTableMappingCollection

    Public Function Fill(ByVal dataTable As DataTable) As Integer
        Using da As SqliteDataAdapter = ToSqlite()
            Return da.Fill(dataTable)
        End Using
    End Function

    Public Function Update(ByVal dataTable As DataTable) As Integer
        Using da As SqliteDataAdapter = ToSqlite()
            Return da.Update(dataTable)
        End Using
    End Function

    Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
        Using da As SqliteDataAdapter = ToSqlite()
            Return da.Update(dataSet, srcTable)
        End Using
    End Function

    Public Function Update(ByVal dataRows() As DataRow) As Integer
        Using da As SqliteDataAdapter = ToSqlite()
            Return da.Update(dataRows)
        End Using
    End Function

    Private Function ToSqlite() As SqliteDataAdapter
        Dim da As New SqliteDataAdapter
        If SelectCommand IsNot Nothing Then da.SelectCommand = SelectCommand.ToSqlite()
        If InsertCommand IsNot Nothing Then da.InsertCommand = InsertCommand.ToSqlite()
        If UpdateCommand IsNot Nothing Then da.UpdateCommand = UpdateCommand.ToSqlite()
        If DeleteCommand IsNot Nothing Then da.DeleteCommand = DeleteCommand.ToSqlite()
        For Each dtm As ICloneable In TableMappings
            da.TableMappings.Add(dtm.Clone())
        Next
        Return da
    End Function
End Class
