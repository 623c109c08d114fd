' Stand-in for System.Data.SqlServerCe.SqlCeDataReader: reads the rows of a SQLite reader.
Imports Mono.Data.Sqlite

Public Class SqlCeDataReader
    Inherits DbDataReader

    Private ReadOnly mReader As SqliteDataReader
    Private ReadOnly mCommand As SqliteCommand

    Friend Sub New(ByVal reader As SqliteDataReader, ByVal command As SqliteCommand)
        mReader = reader
        mCommand = command
    End Sub

    Public Overrides Function Read() As Boolean
        Return mReader.Read()
    End Function

    Public Overrides Sub Close()
        mReader.Close()
        mCommand.Dispose()
    End Sub

    Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return mReader(name)
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
        Get
            Return mReader(ordinal)
        End Get
    End Property

    Public Overrides Function GetSchemaTable() As DataTable
        Return mReader.GetSchemaTable()
    End Function

    Public Overrides Function NextResult() As Boolean
        Return mReader.NextResult()
    End Function

    Public Overrides ReadOnly Property Depth As Integer
        Get
            Return mReader.Depth
        End Get
    End Property

    Public Overrides ReadOnly Property FieldCount As Integer
        Get
            Return mReader.FieldCount
        End Get
    End Property

    Public Overrides ReadOnly Property HasRows As Boolean
        Get
            Return mReader.HasRows
        End Get
    End Property

    Public Overrides ReadOnly Property IsClosed As Boolean
        Get
            Return mReader.IsClosed
        End Get
    End Property

    Public Overrides ReadOnly Property RecordsAffected As Integer
        Get
            Return mReader.RecordsAffected
        End Get
    End Property

    Public Overrides Function GetName(ByVal ordinal As Integer) As String
        Return mReader.GetName(ordinal)
    End Function

    Public Overrides Function GetOrdinal(ByVal name As String) As Integer
        Return mReader.GetOrdinal(name)
    End Function

    Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
        Return mReader.GetDataTypeName(ordinal)
    End Function

    Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
        Return mReader.GetFieldType(ordinal)
    End Function

    Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
        Return mReader.GetValue(ordinal)
    End Function

    Public Overrides Function GetValues(ByVal values() As Object) As Integer
        Return mReader.GetValues(values)
    End Function

    Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
        Return mReader.IsDBNull(ordinal)
    End Function

    Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
        Return mReader.GetBoolean(ordinal)
    End Function

    Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
        Return mReader.GetByte(ordinal)
    End Function

    Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Return mReader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
        Return mReader.GetChar(ordinal)
    End Function

    Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Return mReader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
        Return mReader.GetDateTime(ordinal)
    End Function

    Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
        Return mReader.GetDecimal(ordinal)
    End Function

    Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
        Return mReader.GetDouble(ordinal)
    End Function

    Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
        Return mReader.GetFloat(ordinal)
    End Function

    Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
        Return mReader.GetGuid(ordinal)
    End Function

    Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
        Return mReader.GetInt16(ordinal)
    End Function

    Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
        Return mReader.GetInt32(ordinal)
    End Function

    Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
        Return mReader.GetInt64(ordinal)
    End Function

    Public Overrides Function GetString(ByVal ordinal As Integer) As String
        Return mReader.GetString(ordinal)
    End Function

    Public Overrides Function GetEnumerator() As IEnumerator
        Return CType(mReader, IEnumerable).GetEnumerator()
    End Function
End Class
