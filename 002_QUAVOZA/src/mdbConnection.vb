Imports System.Data.Common

''' <summary>
''' Connection to hoigaku.mdb in the program's folder. The provider is the factory named by
''' My.Settings.DbProviderFactory. Every method answers a failure with False and ErrMsg set.
''' </summary>
Public Class mdbConnection
    Private mstrPassword As String = ""
    Private mobjConnection As DbConnection
    Private mobjReader As DbDataReader
    Private mstrErrMsg As String = ""

    Public ReadOnly Property ErrMsg() As String
        Get
            Return mstrErrMsg
        End Get
    End Property

    ''' <summary>
    ''' Takes the password saved in quavoza_conf.xml (connectdb/password).
    ''' </summary>
    Public Sub New()
        Try
            Dim objXml As New Xml.XmlDocument
            objXml.XmlResolver = Nothing
            objXml.Load(Application.StartupPath & "\" & common.cQuavozaConfFile)
            mstrPassword = New common().stringDecryption(objXml.DocumentElement.GetElementsByTagName("connectdb").Item(0)("password").InnerText)
        Catch ex As Exception
            mstrErrMsg = "mdbConnection：" & ex.Message
        End Try
    End Sub

    Public Sub New(ByVal strPassword As String)
        mstrPassword = strPassword
    End Sub

    Public Function dbOpen() As Boolean
        Try
            mobjConnection = DbProviderFactories.GetFactory(My.Settings.DbProviderFactory).CreateConnection()
            mobjConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\" & common.cDataMdbFile & _
                                              ";Jet OLEDB:Database Password=" & mstrPassword
            mobjConnection.Open()
        Catch ex As Exception
            mstrErrMsg = "データベースの接続に失敗しました。" & vbCrLf & ex.Message
            Return False
        End Try
        Return True
    End Function

    Public Function dbClose() As Boolean
        Try
            closeReader()
            If mobjConnection IsNot Nothing Then mobjConnection.Close()
            mobjConnection = Nothing
        Catch ex As Exception
            mstrErrMsg = "データベースの切断に失敗しました。" & vbCrLf & ex.Message
            Return False
        End Try
        Return True
    End Function

    Private Sub closeReader()
        If mobjReader IsNot Nothing Then mobjReader.Close()
        mobjReader = Nothing
    End Sub

    ''' <summary>
    ''' Runs a SELECT; its rows are then read with dbNext and dbGetDbItem.
    ''' </summary>
    Public Function executeSQL(ByVal strSQL As String) As Boolean
        Try
            closeReader()
            Dim objCommand As DbCommand = mobjConnection.CreateCommand()
            objCommand.CommandText = strSQL
            mobjReader = objCommand.ExecuteReader()
        Catch ex As Exception
            mstrErrMsg = "データベースアクセスに失敗しました。" & vbCrLf & ex.Message & vbCrLf & strSQL
            Return False
        End Try
        Return True
    End Function

    Public Function dbNext() As Boolean
        Try
            Return mobjReader IsNot Nothing AndAlso mobjReader.Read()
        Catch ex As Exception
            mstrErrMsg = "データベースアクセスに失敗しました。" & vbCrLf & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The named column of the current row as text; NULL gives "".
    ''' </summary>
    Public Function dbGetDbItem(ByVal strName As String) As String
        For intIndex As Integer = 0 To mobjReader.FieldCount - 1
            If String.Compare(mobjReader.GetName(intIndex), strName, True) = 0 Then
                If mobjReader.IsDBNull(intIndex) Then Return ""
                Return mobjReader.GetValue(intIndex).ToString()
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Runs an INSERT, UPDATE or DELETE. True also when no row is touched.
    ''' </summary>
    Public Function updateSQL(ByVal strSQL As String) As Boolean
        Try
            closeReader()
            Dim objCommand As DbCommand = mobjConnection.CreateCommand()
            objCommand.CommandText = strSQL
            objCommand.ExecuteNonQuery()
        Catch ex As Exception
            mstrErrMsg = "データベースの更新に失敗しました。" & vbCrLf & ex.Message & vbCrLf & strSQL
            Return False
        End Try
        Return True
    End Function
End Class
