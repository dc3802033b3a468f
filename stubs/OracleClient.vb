' Stand-in for System.Data.OracleClient: no Oracle server or client can be had here, so these
' types hand every call on to Npgsql and a PostgreSQL server. Only the members the program calls.
Imports System.Data.Common
Imports Npgsql

Namespace System.Data.OracleClient

    ''' <summary>
    ''' OracleConnection here implements only IDisposable, while the library's class derives from
    ''' DbConnection, so it cannot be passed where a DbConnection or IDbConnection is expected. Its
    ''' connection string goes unchanged to an NpgsqlConnection, so it is read with Npgsql's
    ''' keywords, not Oracle's.
    ''' </summary>
    Public Class OracleConnection
        Implements IDisposable
        Friend ReadOnly mcnn As New NpgsqlConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal strConnection As String)
            ConnectionString = strConnection
        End Sub

        Public Property ConnectionString As String
            Get
                Return mcnn.ConnectionString
            End Get
            Set(ByVal value As String)
                mcnn.ConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return mcnn.State
            End Get
        End Property

        Public Sub Open()
            mcnn.Open()
        End Sub

        Public Sub Close()
            mcnn.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mcnn.Dispose()
        End Sub
    End Class

    Public Class OracleParameterCollection
        Friend ReadOnly mcmd As NpgsqlCommand

        Friend Sub New(ByVal cmd As NpgsqlCommand)
            mcmd = cmd
        End Sub

        ''' <summary>
        ''' Any leading colons are cut from the name, and the value goes into the Npgsql command's
        ''' parameters. The method returns that NpgsqlParameter, whereas the library's AddWithValue
        ''' returns an OracleParameter.
        ''' </summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As NpgsqlParameter
            Return mcmd.Parameters.AddWithValue(parameterName.TrimStart(":"c), If(value, DBNull.Value))
        End Function
    End Class

    ''' <summary>
    ''' OracleCommand derives from no DbCommand here, unlike the library's class. Its CommandText is
    ''' run by a PostgreSQL server through Npgsql, so SQL that only Oracle accepts fails.
    ''' </summary>
    Public Class OracleCommand
        Implements IDisposable
        Private ReadOnly mcmd As New NpgsqlCommand
        Private mcnn As OracleConnection

        Public Sub New()
            Parameters = New OracleParameterCollection(mcmd)
        End Sub

        Public Sub New(ByVal strSql As String, ByVal cnn As OracleConnection)
            Me.New()
            CommandText = strSql
            Connection = cnn
        End Sub

        Public ReadOnly Property Parameters As OracleParameterCollection

        Public Property CommandText As String
            Get
                Return mcmd.CommandText
            End Get
            Set(ByVal value As String)
                mcmd.CommandText = value
            End Set
        End Property

        Public Property Connection As OracleConnection
            Get
                Return mcnn
            End Get
            Set(ByVal value As OracleConnection)
                mcnn = value
                mcmd.Connection = If(value Is Nothing, Nothing, value.mcnn)
            End Set
        End Property

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(mcmd.ExecuteReader())
        End Function

        Public Function ExecuteScalar() As Object
            Return mcmd.ExecuteScalar()
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return mcmd.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mcmd.Dispose()
        End Sub
    End Class

    ''' <summary>Reads the rows of an Npgsql reader; every member hands on to it.</summary>
    Public Class OracleDataReader
        Inherits DbDataReader
        Private ReadOnly mrd As DbDataReader

        Friend Sub New(ByVal rd As DbDataReader)
            mrd = rd
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return mrd.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mrd.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mrd.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mrd.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mrd.RecordsAffected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return mrd(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return mrd(name)
            End Get
        End Property
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return mrd.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return mrd.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return mrd.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return mrd.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return mrd.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return mrd.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return mrd.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return mrd.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return mrd.GetDouble(ordinal)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return CType(mrd, IEnumerable).GetEnumerator()
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return mrd.GetFieldType(ordinal)
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return mrd.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return mrd.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return mrd.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return mrd.GetInt32(ordinal)
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return mrd.GetInt64(ordinal)
        End Function
        Public Overrides Function GetName(ordinal As Integer) As String
            Return mrd.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Return mrd.GetOrdinal(name)
        End Function
        Public Overrides Function GetSchemaTable() As DataTable
            Return mrd.GetSchemaTable()
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return mrd.GetString(ordinal)
        End Function
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return mrd.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Return mrd.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return mrd.IsDBNull(ordinal)
        End Function
        Public Overrides Function NextResult() As Boolean
            Return mrd.NextResult()
        End Function
        Public Overrides Function Read() As Boolean
            Return mrd.Read()
        End Function
        Public Overrides Sub Close()
            mrd.Close()
        End Sub
    End Class

End Namespace
