' Stand-in for the Microsoft Jet OLE DB engine (hoigaku.mdb), which can't be had on this machine.
' It takes the Jet connection string the program builds, keeps the data in an SQLite file at the
' same path through Mono.Data.Sqlite, and accepts the Jet SQL the program uses.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public NotInheritable Class JetProviderFactory
    Inherits DbProviderFactory

    Public Shared ReadOnly Instance As New JetProviderFactory

    Public Overrides Function CreateConnection() As DbConnection
        Return New JetConnection
    End Function
End Class

''' <summary>
''' Reads "Data Source" and "Jet OLEDB:Database Password" from the Jet string. A missing file is
''' created from hoigaku.sql beside it and keeps the password it was created with; a later open
''' with another password fails as Jet does.
''' </summary>
Public NotInheritable Class JetConnection
    Inherits DbConnection

    Private mstrConnectionString As String = ""
    Private mobjSqlite As SqliteConnection

    Public Overrides Property ConnectionString As String
        Get
            Return mstrConnectionString
        End Get
        Set(value As String)
            mstrConnectionString = value
        End Set
    End Property

    Private Function getPart(ByVal strName As String) As String
        Dim objBuilder As New DbConnectionStringBuilder
        objBuilder.ConnectionString = mstrConnectionString
        If objBuilder.ContainsKey(strName) Then Return CStr(objBuilder(strName))
        Return ""
    End Function

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return getPart("Data Source")
        End Get
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return DataSource
        End Get
    End Property

    ''' <summary>
    ''' A fixed value here, whereas OleDbConnection reports the version that the provider gives.
    ''' </summary>
    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return "4.0"
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            If mobjSqlite Is Nothing Then Return ConnectionState.Closed
            Return mobjSqlite.State
        End Get
    End Property

    ''' <summary>
    ''' Opening again while already open replaces the SQLite connection here, without the
    ''' InvalidOperationException that OleDbConnection throws.
    ''' </summary>
    Public Overrides Sub Open()
        Dim strPath As String = DataSource.Replace("\", "/")
        Dim strPassword As String = getPart("Jet OLEDB:Database Password")
        Dim blnCreate As Boolean = Not File.Exists(strPath)
        If blnCreate Then
            Dim strScript As String = Path.Combine(Path.GetDirectoryName(Path.GetFullPath(strPath)), "hoigaku.sql")
            If Not File.Exists(strScript) Then Throw New FileNotFoundException("Could not find file '" & DataSource & "'.")
            SqliteConnection.CreateFile(strPath)
            mobjSqlite = New SqliteConnection("Data Source=" & strPath)
            mobjSqlite.Open()
            Using objCommand As New SqliteCommand(File.ReadAllText(strScript), mobjSqlite)
                objCommand.ExecuteNonQuery()
            End Using
            Using objCommand As New SqliteCommand("CREATE TABLE jet_password (password TEXT); INSERT INTO jet_password VALUES (@password)", mobjSqlite)
                objCommand.Parameters.AddWithValue("@password", strPassword)
                objCommand.ExecuteNonQuery()
            End Using
        Else
            mobjSqlite = New SqliteConnection("Data Source=" & strPath)
            mobjSqlite.Open()
            Using objCommand As New SqliteCommand("SELECT count(*) FROM jet_password WHERE password = @password", mobjSqlite)
                objCommand.Parameters.AddWithValue("@password", strPassword)
                If CLng(objCommand.ExecuteScalar()) = 0 Then
                    mobjSqlite.Close()
                    mobjSqlite = Nothing
                    Throw New InvalidOperationException("Not a valid password.")
                End If
            End Using
        End If
    End Sub

    Public Overrides Sub Close()
        If mobjSqlite IsNot Nothing Then mobjSqlite.Close()
        mobjSqlite = Nothing
    End Sub

    Public Overrides Sub ChangeDatabase(databaseName As String)
        Throw New NotSupportedException()
    End Sub

    Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
        Return mobjSqlite.BeginTransaction(isolationLevel)
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New JetCommand(Me)
    End Function

    Friend ReadOnly Property Sqlite As SqliteConnection
        Get
            Return mobjSqlite
        End Get
    End Property
End Class

''' <summary>
''' Hands the command on to SQLite after turning Jet's "&amp;" (outside quotes) into "||" and
''' mid(s,start,len) into substr(s,start,len).
''' </summary>
Public NotInheritable Class JetCommand
    Inherits DbCommand

    Private mobjConnection As JetConnection
    Private mobjSqlite As New SqliteCommand

    Friend Sub New(ByVal objConnection As JetConnection)
        mobjConnection = objConnection
    End Sub

    Public Shared Function toSqlite(ByVal strSql As String) As String
        Dim objParts() As String = strSql.Split("'"c)
        For i As Integer = 0 To objParts.Length - 1 Step 2
            objParts(i) = Regex.Replace(objParts(i).Replace("&", "||"), "\bmid\s*\(", "substr(", RegexOptions.IgnoreCase)
        Next
        Return String.Join("'", objParts)
    End Function

    Private Function prepared() As SqliteCommand
        mobjSqlite.Connection = mobjConnection.Sqlite
        mobjSqlite.CommandText = toSqlite(CommandText)
        Return mobjSqlite
    End Function

    Public Overrides Property CommandText As String
    ''' <summary>
    ''' CommandTimeout and CommandType are stored but never passed to SQLite, and Prepare does
    ''' nothing. A timeout or a stored-procedure type therefore has no effect here, unlike in
    ''' OleDbCommand.
    ''' </summary>
    Public Overrides Property CommandTimeout As Integer
    Public Overrides Property CommandType As CommandType
    Public Overrides Property UpdatedRowSource As UpdateRowSource
    Public Overrides Property DesignTimeVisible As Boolean

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return mobjConnection
        End Get
        Set(value As DbConnection)
            mobjConnection = CType(value, JetConnection)
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return mobjSqlite.Parameters
        End Get
    End Property

    Protected Overrides Property DbTransaction As DbTransaction

    Public Overrides Sub Cancel()
        mobjSqlite.Cancel()
    End Sub

    Public Overrides Sub Prepare()
    End Sub

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return mobjSqlite.CreateParameter()
    End Function

    Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
        Return prepared().ExecuteReader(behavior)
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Return prepared().ExecuteNonQuery()
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Return prepared().ExecuteScalar()
    End Function
End Class
