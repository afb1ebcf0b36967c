' Stand-in for System.Data.OleDb with the Access engine (Microsoft.ACE.OLEDB.12.0), which Mono
' does not implement. It declares only the members the program calls and does the work on SQLite
' through Mono.Data.Sqlite: the project files (.bcsa, .bcsc, .fenratra) and the profile catalogue
' are SQLite files. The Provider part of the connection string is ignored.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    'SQLite decide il tipo dal valore: il tipo del parametro non si usa
    Public Enum OleDbType
        [Variant] = 12
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Friend Sqlite As New SqliteConnection
        Private strConn As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            strConn = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return strConn
            End Get
            Set(ByVal value As String)
                strConn = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = strConn}
                If Not b.ContainsKey("Data Source") Then Return ""
                Dim dir As String = CStr(AppDomain.CurrentDomain.GetData("DataDirectory"))
                If String.IsNullOrEmpty(dir) Then dir = AppDomain.CurrentDomain.BaseDirectory
                Dim f As String = Replace(CStr(b("Data Source")), "|DataDirectory|", dir & "\")
                Return Replace(f, "\", IO.Path.DirectorySeparatorChar)
            End Get
        End Property

        'Come il motore Access, non crea un file che non esiste
        Public Overrides Sub Open()
            Dim file As String = DataSource
            ' A missing file raises FileNotFoundException here, whereas the real OleDbConnection
            ' reports the failure as an OleDbException.
            If Not IO.File.Exists(file) Then
                Throw New IO.FileNotFoundException("File non trovato: " & file, file)
            End If
            Sqlite.ConnectionString = "Data Source=" & file & ";Pooling=False"
            Sqlite.Open()
        End Sub

        Public Overrides Sub Close()
            Sqlite.Close()
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Sqlite.Database
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Sqlite.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Sqlite.ChangeDatabase(databaseName)
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return Sqlite.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private cnn As OleDbConnection
        Private ReadOnly par As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            cnn = connection
        End Sub

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As OleDbConnection
            Get
                Return cnn
            End Get
            Set(ByVal value As OleDbConnection)
                cnn = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return cnn
            End Get
            Set(ByVal value As DbConnection)
                cnn = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return par
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return par
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        'I parametri OleDb sono posizionali (?), come in SQLite
        Private Function ComandoSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, cnn.Sqlite)
            For Each p As OleDbParameter In par
                cmd.Parameters.Add(New SqliteParameter With {.Value = p.Value})
            Next
            Return cmd
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ComandoSqlite.ExecuteReader())
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ComandoSqlite.ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return ComandoSqlite.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return ComandoSqlite.ExecuteScalar()
        End Function

        ''' <summary>
        ''' Does nothing in this stub, unlike System.Data.OleDb, which tries to cancel a running
        ''' command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Empty here, so it never fails; the real OleDbCommand requires an open connection and
        ''' prepares the statement on the provider.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function
    End Class

    ''' <summary>
    ''' Not a DbDataReader here: it offers only a by-name indexer, Read and Close, while the real
    ''' OleDbDataReader has the full reader API such as GetString, FieldCount and Dispose.
    ''' </summary>
    Public Class OleDbDataReader
        Private ReadOnly dtr As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            dtr = reader
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return dtr(name)
            End Get
        End Property

        Public Function Read() As Boolean
            Return dtr.Read()
        End Function

        Public Sub Close()
            dtr.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            ParameterName = name
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        ''' <summary>
        ''' Leaves DbType unchanged, while the real class resets the type so that it is inferred
        ''' from the value.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly lista As New List(Of OleDbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return lista.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return lista
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            lista.Add(CType(value, OleDbParameter))
            Return lista.Count - 1
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            lista.Add(p)
            Return p
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each p As Object In values
                Add(p)
            Next
        End Sub

        Public Overrides Sub Clear()
            lista.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return lista.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(lista, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return lista.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return lista.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return lista.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            lista.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            lista.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            lista.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            lista.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return lista(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return lista(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            lista(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            lista(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Declares no members of its own, so unlike the real class it has no constructors taking a
    ''' command or SQL text and no RowUpdating or RowUpdated events. Its commands are the DbCommand
    ''' properties inherited from DbDataAdapter.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
    End Class
End Namespace
