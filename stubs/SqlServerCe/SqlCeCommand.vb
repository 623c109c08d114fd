' Stand-in for System.Data.SqlServerCe.SqlCeCommand and its parameters: the command text is
' translated to SQLite (SqlTranslator) and run on the connection's SQLite connection.
Imports Mono.Data.Sqlite

Public Class SqlCeCommand
    Inherits DbCommand

    Private mConnection As SqlCeConnection
    Private ReadOnly mParameters As New SqlCeParameterCollection

    Public Sub New()
    End Sub

    Public Sub New(ByVal commandText As String)
        Me.CommandText = commandText
    End Sub

    Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
        Me.CommandText = commandText
        mConnection = connection
    End Sub

    Public Overrides Property CommandText As String = ""
    Public Overrides Property CommandTimeout As Integer
    Public Overrides Property CommandType As CommandType = CommandType.Text
    Public Overrides Property DesignTimeVisible As Boolean
    Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

    Public Shadows Property Connection As SqlCeConnection
        Get
            Return mConnection
        End Get
        Set(ByVal value As SqlCeConnection)
            mConnection = value
        End Set
    End Property

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return mConnection
        End Get
        Set(ByVal value As DbConnection)
            mConnection = CType(value, SqlCeConnection)
        End Set
    End Property

    Protected Overrides Property DbTransaction As DbTransaction

    Public Shadows ReadOnly Property Parameters As SqlCeParameterCollection
        Get
            Return mParameters
        End Get
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return mParameters
        End Get
    End Property

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return New SqlCeParameter()
    End Function

    ''' <summary>
    ''' A SQLite command with the translated text and this command's parameters.
    ''' </summary>
    Private Function Prepared() As SqliteCommand
        If mConnection Is Nothing OrElse mConnection.State <> ConnectionState.Open Then
            Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is Closed.")
        End If
        If CommandType <> CommandType.Text Then Throw New NotSupportedException("SQL Server Compact runs only text commands.")
        Dim cmd As New SqliteCommand(SqlTranslator.Translate(CommandText), mConnection.Inner)
        For Each p As SqlCeParameter In mParameters
            Dim sp As New SqliteParameter(p.ParameterName, p.DbType)
            sp.Value = p.BoundValue()
            cmd.Parameters.Add(sp)
        Next
        Return cmd
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Using cmd As SqliteCommand = Prepared()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Using cmd As SqliteCommand = Prepared()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Shadows Function ExecuteReader() As SqlCeDataReader
        Return ExecuteReader(CommandBehavior.Default)
    End Function

    Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As SqlCeDataReader
        Dim cmd As SqliteCommand = Prepared()
        Return New SqlCeDataReader(cmd.ExecuteReader(behavior), cmd)
    End Function

    Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
        Return ExecuteReader(behavior)
    End Function

    Public Overrides Sub Cancel()
    End Sub

    Public Overrides Sub Prepare()
    End Sub
End Class

Public Class SqlCeParameter
    Inherits DbParameter

    Private mDbType As DbType = DbType.Object
    Private mTyped As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal parameterName As String, ByVal value As Object)
        Me.ParameterName = parameterName
        Me.Value = value
    End Sub

    Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType)
        Me.ParameterName = parameterName
        Me.SqlDbType = dbType
    End Sub

    Public Property SqlDbType As SqlDbType
        Get
            Select Case mDbType
                Case DbType.Int16 : Return SqlDbType.SmallInt
                Case DbType.Int32 : Return SqlDbType.Int
                Case DbType.Int64 : Return SqlDbType.BigInt
                Case DbType.Boolean : Return SqlDbType.Bit
                Case DbType.DateTime : Return SqlDbType.DateTime
                Case DbType.Double : Return SqlDbType.Float
                Case DbType.Decimal : Return SqlDbType.Decimal
                Case Else : Return SqlDbType.NVarChar
            End Select
        End Get
        Set(ByVal value As SqlDbType)
            Select Case value
                Case SqlDbType.TinyInt : DbType = DbType.Byte
                Case SqlDbType.SmallInt : DbType = DbType.Int16
                Case SqlDbType.Int : DbType = DbType.Int32
                Case SqlDbType.BigInt : DbType = DbType.Int64
                Case SqlDbType.Bit : DbType = DbType.Boolean
                Case SqlDbType.DateTime, SqlDbType.SmallDateTime : DbType = DbType.DateTime
                Case SqlDbType.Float : DbType = DbType.Double
                Case SqlDbType.Real : DbType = DbType.Single
                Case SqlDbType.Decimal, SqlDbType.Money : DbType = DbType.Decimal
                Case Else : DbType = DbType.String
            End Select
        End Set
    End Property

    Public Overrides Property DbType As DbType
        Get
            Return mDbType
        End Get
        Set(ByVal value As DbType)
            mDbType = value
            mTyped = True
        End Set
    End Property

    Public Overrides Sub ResetDbType()
        mDbType = DbType.Object
        mTyped = False
    End Sub

    ''' <summary>
    ''' The value as the parameter's type gives it, as SQL Server Compact converts it: "14" in an
    ''' Int parameter is the number 14.
    ''' </summary>
    Friend Function BoundValue() As Object
        If Not mTyped OrElse Value Is Nothing OrElse IsDBNull(Value) Then Return Value
        Select Case mDbType
            Case DbType.Byte, DbType.Int16, DbType.Int32, DbType.Int64 : Return Convert.ToInt64(Value)
            Case DbType.Boolean : Return Convert.ToBoolean(Value)
            Case DbType.DateTime : Return Convert.ToDateTime(Value)
            Case DbType.Double, DbType.Single : Return Convert.ToDouble(Value)
            Case DbType.Decimal : Return Convert.ToDecimal(Value)
            Case DbType.String : Return Convert.ToString(Value)
        End Select
        Return Value
    End Function

    Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
    Public Overrides Property IsNullable As Boolean
    Public Overrides Property ParameterName As String = ""
    Public Overrides Property Size As Integer
    Public Overrides Property SourceColumn As String = ""
    Public Overrides Property SourceColumnNullMapping As Boolean
    Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
    Public Overrides Property Value As Object
End Class

Public Class SqlCeParameterCollection
    Inherits DbParameterCollection

    Private ReadOnly mItems As New List(Of SqlCeParameter)

    Public Overloads Function Add(ByVal parameterName As String, ByVal type As SqlDbType) As SqlCeParameter
        Dim p As New SqlCeParameter(parameterName, type)
        mItems.Add(p)
        Return p
    End Function

    Public Overloads Function Add(ByVal parameter As SqlCeParameter) As SqlCeParameter
        mItems.Add(parameter)
        Return parameter
    End Function

    Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlCeParameter
        Return Add(New SqlCeParameter(parameterName, value))
    End Function

    Default Public Shadows Property Item(ByVal parameterName As String) As SqlCeParameter
        Get
            Return mItems(IndexOfExisting(parameterName))
        End Get
        Set(ByVal value As SqlCeParameter)
            mItems(IndexOfExisting(parameterName)) = value
        End Set
    End Property

    Default Public Shadows Property Item(ByVal index As Integer) As SqlCeParameter
        Get
            Return mItems(index)
        End Get
        Set(ByVal value As SqlCeParameter)
            mItems(index) = value
        End Set
    End Property

    Private Function IndexOfExisting(ByVal parameterName As String) As Integer
        Dim i As Integer = IndexOf(parameterName)
        If i < 0 Then Throw New ArgumentException("A SqlCeParameter with ParameterName '" & parameterName & "' is not contained by this SqlCeParameterCollection.")
        Return i
    End Function

    Public Overloads Overrides Function Add(ByVal value As Object) As Integer
        mItems.Add(CType(value, SqlCeParameter))
        Return mItems.Count - 1
    End Function

    Public Overrides Sub AddRange(ByVal values As Array)
        For Each v As Object In values
            Add(v)
        Next
    End Sub

    Public Overrides Sub Clear()
        mItems.Clear()
    End Sub

    Public Overrides Function Contains(ByVal value As Object) As Boolean
        Return mItems.Contains(TryCast(value, SqlCeParameter))
    End Function

    Public Overrides Function Contains(ByVal value As String) As Boolean
        Return IndexOf(value) >= 0
    End Function

    Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
        CType(mItems, ICollection).CopyTo(array, index)
    End Sub

    Public Overrides ReadOnly Property Count As Integer
        Get
            Return mItems.Count
        End Get
    End Property

    Public Overrides Function GetEnumerator() As IEnumerator
        Return mItems.GetEnumerator()
    End Function

    Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
        Return mItems(index)
    End Function

    Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
        Return Item(parameterName)
    End Function

    Public Overrides Function IndexOf(ByVal value As Object) As Integer
        Return mItems.IndexOf(TryCast(value, SqlCeParameter))
    End Function

    Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
        Return mItems.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
        mItems.Insert(index, CType(value, SqlCeParameter))
    End Sub

    Public Overrides Sub Remove(ByVal value As Object)
        mItems.Remove(CType(value, SqlCeParameter))
    End Sub

    Public Overrides Sub RemoveAt(ByVal index As Integer)
        mItems.RemoveAt(index)
    End Sub

    Public Overrides Sub RemoveAt(ByVal parameterName As String)
        mItems.RemoveAt(IndexOfExisting(parameterName))
    End Sub

    Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
        mItems(index) = CType(value, SqlCeParameter)
    End Sub

    Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
        Item(parameterName) = CType(value, SqlCeParameter)
    End Sub

    Public Overrides ReadOnly Property SyncRoot As Object
        Get
            Return mItems
        End Get
    End Property
End Class
