' Reads and writes rows of the doctor table, each held as a code, surname and name. Every database
' method opens mobjDbConnection and builds an SQL string whose quoted values pass through
' escapeSql. It then runs the statement and closes the connection again, reporting any failure in
' a critical message box and through a False result. The selectData overloads refill mDbData and
' mlngDataCount, which callers then read through Items and ItemsCount. entryDoctorAndGetCode
' chains getMaxCode and insertData, so a new doctor gets the next three-digit code.
Imports ODM
Public Class clsDoctor
    ''' <summary>
    ''' One doctor row; both selectData overloads fill all three fields from the columns code,
    ''' surname and name.
    ''' </summary>
    Public Structure DbData
        Dim strCode As String
        Dim strSurname As String
        Dim strName As String
    End Structure

    ''' <summary>
    ''' Result buffer of the last selectData; after a search with no rows it still holds one default
    ''' element, so its length is not the row count.
    ''' </summary>
    Private mDbData() As DbData
    ''' <summary>
    ''' Number of rows stored by the last selectData; valid indexes into mDbData run from 0 to this
    ''' value minus 1.
    ''' </summary>
    Private mlngDataCount As Long
    ''' <summary>
    ''' One connection object per instance, opened and closed inside each method rather than held
    ''' open between calls.
    ''' </summary>
    Private mobjDbConnection As New mdbConnection

    ''' <summary>
    ''' Setting the array does not touch ItemsCount, so a caller that replaces it must set the count
    ''' to match.
    ''' </summary>
    Public Property Items() As DbData()
        Get
            Items = mDbData
        End Get
        Set(ByVal Value() As DbData)
            mDbData = Value
        End Set
    End Property

    Public Property ItemsCount() As Long
        Get
            ItemsCount = mlngDataCount
        End Get
        Set(ByVal Value As Long)
            mlngDataCount = Value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each single quote so a value stays inside its quoted SQL literal; for example O'Hara
    ''' becomes O''Hara.
    ''' </summary>
    Private Shared Function escapeSql(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    Public Function selectData(ByVal strCode As String) As Boolean
        ' データベースの検索条件に一致した内容を全て配列に格納する。

        Dim strSelect As String
        strSelect = ""
        selectData = False
        ' Reset before the open, so a failed open leaves ItemsCount at 0 and a one-element default
        ' array.
        mlngDataCount = 0
        ReDim mDbData(mlngDataCount)

        ' データベースをオープンする。
        If mobjDbConnection.dbOpen = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            strSelect = "SELECT * FROM doctor"
            ' A blank or whitespace-only code lists every doctor sorted by code; otherwise only
            ' the exact code is matched.
            If Trim(strCode).Length = 0 Then
                strSelect = strSelect & " ORDER BY code"
            Else
                strSelect = strSelect & " WHERE code = '" & escapeSql(strCode) & "'"
            End If

            ' SQL（検索）の実行。
            If mobjDbConnection.executeSQL(strSelect) = True Then
                ' Set True as soon as the query runs; a failed close below turns it back to False
                ' even though the rows are already stored.
                selectData = True
                Do While mobjDbConnection.dbNext = True
                    mlngDataCount += 1
                    ' Grows the array by one slot per row while keeping earlier rows; after three
                    ' rows mlngDataCount is 3 and the upper bound is 2.
                    ReDim Preserve mDbData(mlngDataCount - 1)
                    With mDbData(mlngDataCount - 1)
                        .strCode = mobjDbConnection.dbGetDbItem("code")
                        .strSurname = mobjDbConnection.dbGetDbItem("surname")
                        .strName = mobjDbConnection.dbGetDbItem("name")
                    End With
                Loop
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            End If

            ' データベースクローズ
            If mobjDbConnection.dbClose = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                selectData = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Finds doctors whose surname and name both match exactly; unlike the code overload there is
    ''' no ORDER BY and no list-all case for blank input.
    ''' </summary>
    Public Function selectData(ByVal strSurname As String, ByVal strName As String) As Boolean
        ' データベースの検索条件に一致した内容を全て配列に格納する。
        Dim strSelect As String
        strSelect = ""
        selectData = False
        mlngDataCount = 0
        ReDim mDbData(mlngDataCount)

        ' データベースをオープンする。
        If mobjDbConnection.dbOpen() = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            strSelect = "SELECT * FROM doctor"
            strSelect = strSelect & " WHERE surname = '" & escapeSql(strSurname) & "'"
            strSelect = strSelect & " AND name = '" & escapeSql(strName) & "'"

            ' SQL（検索）の実行。
            If mobjDbConnection.executeSQL(strSelect) = True Then
                selectData = True
                Do While mobjDbConnection.dbNext = True
                    mlngDataCount += 1
                    ReDim Preserve mDbData(mlngDataCount - 1)
                    With mDbData(mlngDataCount - 1)
                        .strCode = mobjDbConnection.dbGetDbItem("code")
                        .strSurname = mobjDbConnection.dbGetDbItem("surname")
                        .strName = mobjDbConnection.dbGetDbItem("name")
                    End With
                Loop
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            End If

            ' データベースクローズ
            If mobjDbConnection.dbClose = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                selectData = False
            End If
        End If
    End Function

    Public Function getMaxCode() As String
        ' Starts at 1, so any path that reads no maximum, including a failed open or query, yields
        ' "001".
        Dim lngMaxCode As Integer = 1
        Dim strSelect As String = ""
        Dim strMaxCode As String = ""

        If mobjDbConnection.dbOpen() = True Then

            strSelect = "SELECT max(code) as max_code FROM doctor"
            If mobjDbConnection.executeSQL(strSelect) Then
                If mobjDbConnection.dbNext Then
                    strMaxCode = mobjDbConnection.dbGetDbItem("max_code")
                    If strMaxCode.Length > 0 Then
                        ' The stored maximum is parsed as a number, so "007" gives 7 + 1 = 8.
                        lngMaxCode = Integer.Parse(strMaxCode) + 1
                    End If
                End If
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            End If

            If mobjDbConnection.dbClose = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            End If
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        End If

        ' Pads to at least three digits: 8 becomes "008", while 1000 keeps all four digits.
        getMaxCode = Format(lngMaxCode, "000")

    End Function

    Public Function entryDoctorAndGetCode(ByVal strSurname As String, ByVal strName As String, ByRef strCode As String) As Boolean
        Dim doctor_data As clsDoctor.DbData = Nothing

        ' The code reaches the ByRef argument before the insert runs, so the caller receives it
        ' even when insertData returns False.
        strCode = getMaxCode()
        doctor_data.strCode = strCode
        doctor_data.strSurname = strSurname
        doctor_data.strName = strName
        Return insertData(doctor_data)

    End Function

    Public Function insertData(ByVal inputData As clsDoctor.DbData) As Boolean
        Dim strInsert As String = ""
        insertData = False

        ' Values are given without column names, so their order must match the doctor table's
        ' column order: code, surname, name.
        strInsert = "insert into doctor values("
        strInsert = strInsert & "'" & escapeSql(inputData.strCode) & "'"
        strInsert = strInsert & ",'" & escapeSql(inputData.strSurname) & "'"
        strInsert = strInsert & ",'" & escapeSql(inputData.strName) & "'"
        strInsert = strInsert & ")"

        ' データベースをオープンする。
        If mobjDbConnection.dbOpen() = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            ' SQL（更新）の実行。
            If mobjDbConnection.updateSQL(strInsert) = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                ' The close result is not checked here because the method already returns False.
                mobjDbConnection.dbClose()
            Else
                ' データベースクローズ
                If mobjDbConnection.dbClose = False Then
                    MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                Else
                    ' True only when both the statement and the close succeed.
                    insertData = True
                End If
            End If
        End If
    End Function


    ''' <summary>
    ''' Rewrites surname and name of the row whose code equals inputData.strCode; the code itself
    ''' cannot be changed through this method.
    ''' </summary>
    Public Function updateData(ByVal inputData As clsDoctor.DbData) As Boolean
        Dim strSQL As String = ""
        updateData = False

        strSQL = "update doctor set"
        strSQL = strSQL & " surname = '" & escapeSql(inputData.strSurname) & "'"
        strSQL = strSQL & ",name = '" & escapeSql(inputData.strName) & "'"
        strSQL = strSQL & " where code='" & escapeSql(inputData.strCode) & "'"

        ' データベースをオープンする。
        If mobjDbConnection.dbOpen = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            ' SQL（更新）の実行。
            If mobjDbConnection.updateSQL(strSQL) = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                mobjDbConnection.dbClose()
            Else
                ' データベースクローズ
                If mobjDbConnection.dbClose = False Then
                    MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                Else
                    updateData = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Removes rows whose code matches exactly; the Boolean reports whether the statement and close
    ''' succeeded, not how many rows went.
    ''' </summary>
    Public Function deleteData(ByVal strCode As String) As Boolean
        Dim strDelete As String = ""
        deleteData = False

        strDelete = "delete from doctor"
        strDelete = strDelete & " where code = '" & escapeSql(strCode) & "'"

        ' データベースをオープンする。
        If mobjDbConnection.dbOpen = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            ' SQL（削除）の実行。
            If mobjDbConnection.updateSQL(strDelete) = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                mobjDbConnection.dbClose()
            Else
                ' データベースクローズ
                If mobjDbConnection.dbClose = False Then
                    MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                Else
                    deleteData = True
                End If
            End If
        End If
    End Function

End Class
