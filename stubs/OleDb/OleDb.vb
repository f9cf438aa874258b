' Stand-in for the Jet OLE DB provider, which neither Mono nor Linux has: the System.Data.OleDb
' classes that AccesPhysique_Access and FConnexion call, compiled into the application away from
' Windows. "Data Source" names the database file, an SQLite file made from GESTION_COMMERCIALE.sql;
' the SQL runs as it is given, through Mono.Data.Sqlite, but for Jet's @@IDENTITY (the last key
' given on the connection).
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Types des paramètres appelés par le code, avec les valeurs de l'énumération OLE DB.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        WChar = 130
        VarWChar = 202
        LongVarWChar = 203
    End Enum

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private sChaine As String = ""
        Private oSqlite As SqliteConnection

        Public Overrides Property ConnectionString As String
            Get
                Return sChaine
            End Get
            Set(ByVal value As String)
                sChaine = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim oChaine As New DbConnectionStringBuilder
                oChaine.ConnectionString = sChaine
                If oChaine.ContainsKey("Data Source") Then Return CStr(oChaine("Data Source"))
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed text, where the real property reports the version given by the provider.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If oSqlite Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                Return oSqlite
            End Get
        End Property

        ''' <summary>
        ''' Comme Jet, un fichier absent est une erreur ; un fichier qui n'est pas une base l'est
        ''' aussi, dès l'ouverture.
        ''' </summary>
        Public Overrides Sub Open()
            If oSqlite IsNot Nothing Then Throw New InvalidOperationException("La connexion est déjà ouverte.")
            Dim sFichier As String = DataSource
            If sFichier = "" OrElse Not IO.File.Exists(sFichier) Then
                Throw New IO.FileNotFoundException(String.Format("Fichier de base de données introuvable : '{0}'.", sFichier), sFichier)
            End If
            Dim oConnexion As New SqliteConnection("Data Source=" & sFichier & ";FailIfMissing=True")
            Try
                oConnexion.Open()
                Using oVerif As New SqliteCommand("SELECT count(*) FROM sqlite_master", oConnexion)
                    oVerif.ExecuteScalar()
                End Using
            Catch ex As Exception
                oConnexion.Dispose()
                Throw
            End Try
            oSqlite = oConnexion
        End Sub

        Public Overrides Sub Close()
            If oSqlite IsNot Nothing Then
                oSqlite.Dispose()
                oSqlite = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' Throws, so no transaction can be opened in this stub, while the real OleDbConnection
            ' begins one on the connection.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand With {.Connection = Me}
        End Function
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly oParametres As New OleDbParameterCollection

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None
        Protected Overrides Property DbConnection As DbConnection
        Protected Overrides Property DbTransaction As DbTransaction

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return oParametres
            End Get
        End Property

        ''' <summary>
        ''' La commande SQLite sur la connexion ouverte, avec les paramètres liés par position aux
        ''' marques ?, chaque valeur convertie vers son OleDbType.
        ''' </summary>
        Private Function Preparer() As SqliteCommand
            Dim oConnexion As OleDbConnection = CType(DbConnection, OleDbConnection)
            If oConnexion Is Nothing OrElse oConnexion.Sqlite Is Nothing Then
                Throw New InvalidOperationException("La connexion doit être ouverte.")
            End If
            Dim oCommande As New SqliteCommand(Regex.Replace(CommandText, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase), oConnexion.Sqlite)
            For Each oParametre As OleDbParameter In oParametres
                Dim oSqlite As New SqliteParameter
                ' Only the value is passed on: name, size and direction are dropped, so an output
                ' parameter never gets a value back, unlike OLE DB.
                oSqlite.Value = oParametre.ValeurConvertie()
                oCommande.Parameters.Add(oSqlite)
            Next
            Return oCommande
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using oCommande As SqliteCommand = Preparer()
                Return oCommande.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using oCommande As SqliteCommand = Preparer()
                Return oCommande.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            ' CloseConnection is removed from the behavior, so closing the reader leaves the
            ' connection open, where the real command would close it.
            Return Preparer().ExecuteReader(behavior And Not CommandBehavior.CloseConnection)
        End Function

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        ''' <summary>
        ''' precision and scale are taken but not stored, unlike in the real class.
        ''' </summary>
        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.ParameterName = parameterName
            Me.OleDbType = dbType
            Me.Size = size
            Me.Direction = direction
            Me.SourceColumn = sourceColumn
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            Me.Value = value
        End Sub

        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Property DbType As DbType
            Get
                If OleDbType = OleDbType.Integer Then Return DbType.Int32
                Return DbType.String
            End Get
            Set(ByVal value As DbType)
                ' Any DbType but Int32 becomes VarWChar, so DbType.DateTime gives a text
                ' parameter, where the real class maps it to an OLE DB date type.
                OleDbType = If(value = DbType.Int32, OleDbType.Integer, OleDbType.VarWChar)
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            OleDbType = OleDbType.VarWChar
        End Sub

        ''' <summary>
        ''' Nothing et DBNull donnent NULL ; une valeur qui ne se convertit pas (un texte non
        ''' numérique pour Integer) lève l'erreur de conversion.
        ''' </summary>
        Friend Function ValeurConvertie() As Object
            If Value Is Nothing OrElse IsDBNull(Value) Then Return DBNull.Value
            ' Values are converted rather than handed to the provider as they are: Convert.ToInt32
            ' turns "12" into 12 and 2.5 into 2 and throws on "abc", and any other type is sent as
            ' text.
            If OleDbType = OleDbType.Integer Then Return Convert.ToInt32(Value)
            Return Convert.ToString(Value)
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly oListe As New List(Of OleDbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return oListe.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return oListe
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            oListe.Add(CType(value, OleDbParameter))
            Return oListe.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each oValeur As Object In values
                Add(oValeur)
            Next
        End Sub

        Public Overrides Sub Clear()
            oListe.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return oListe.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) > -1
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(oListe, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return oListe.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return oListe.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return oListe.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            oListe.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            oListe.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            oListe.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            oListe.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return oListe(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return oListe(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            oListe(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            oListe(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    ''' <summary>
    ''' Fill et Update sont ceux de DbDataAdapter, par les commandes que le code lui donne : une
    ''' commande UPDATE ou DELETE qui ne touche aucune ligne y lève DBConcurrencyException.
    ''' RowUpdated suit chaque commande d'Update, la connexion encore ouverte.
    ''' </summary>
    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        ''' <summary>
        ''' Handlers receive a plain RowUpdatedEventArgs, not the OleDbRowUpdatedEventArgs of the
        ''' real adapter, and no RowUpdating event is raised.
        ''' </summary>
        Public Event RowUpdated(ByVal sender As Object, ByVal e As RowUpdatedEventArgs)

        Protected Overrides Sub OnRowUpdated(ByVal value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, value)
        End Sub
    End Class

End Namespace
