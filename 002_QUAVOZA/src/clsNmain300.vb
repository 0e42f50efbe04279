' Searches the nmain300 table and copies each matching row, eighteen text columns, into a DbData
' element of mDbData. It counts the rows in mlngDataCount for callers to read through Items and
' ItemsCount. The six-argument selectData builds an optional-filter search from whichever
' arguments are non-blank, while the two-argument one fetches rows matching a kanrino and icd10
' pair. Both open mobjDbConnection, run the query and close it again, returning True only when the
' query and the close both succeed, and show any failure in a critical message box.
Imports ODM
Public Class clsNmain300
    ' 格納用構造体
    Public Structure DbData
        Dim strKubun As String
        Dim strKanrino As String
        Dim strHyoki As String
        Dim strHyoki_kn As String
        Dim strSaitaku As String
        Dim strKokancd As String
        Dim strIcd10 As String
        Dim strIcd10bunrui As String
        Dim strIcd10kakudo As String
        Dim strIcdfukusu As String
        Dim strResedencd As String
        Dim strSyoryaku As String
        Dim strSiyobunya As String
        Dim strRireki As String
        Dim strKousinymd As String
        Dim strIkokanri As String
        Dim strTandokukinsi As String
        Dim strHokengai As String

    End Structure

    ''' <summary>
    ''' After a search with no rows this still holds one default element, so ItemsCount, not the
    ''' array length, gives the row count.
    ''' </summary>
    Private mDbData() As DbData
    Private mlngDataCount As Long
    ''' <summary>
    ''' One connection object per instance, opened and closed within each selectData call.
    ''' </summary>
    Private mobjDbConnection As New mdbConnection

    ''' <summary>
    ''' Setting the array does not change ItemsCount; a caller replacing one must update the other.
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
    ''' Doubles single quotes so values stay inside their SQL literals; percent and underscore pass
    ''' through unchanged and still act as LIKE wildcards.
    ''' </summary>
    Private Shared Function escapeSql(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Every argument is optional: blank ones are skipped, hyoki and hyoki_kn match anywhere in the
    ''' column, the four code columns match as prefixes, and with no filter the whole table comes
    ''' back.
    ''' </summary>
    Public Function selectData(ByVal strHyoki As String, ByVal strHyoki_kn As String, ByVal strKanrino As String, ByVal strKokancd As String, ByVal strResedencd As String, ByVal strIcd10 As String) As Boolean
        ' データベースの検索条件に一致した内容を全て配列に格納する。
        Dim strSelect As String
        Dim strWhere As String
        strSelect = ""
        strWhere = ""
        selectData = False
        mlngDataCount = 0
        ' Reset before the open, so a failed open leaves ItemsCount at 0 and one default element.
        ReDim mDbData(mlngDataCount)

        ' データベースをオープンする。
        If mobjDbConnection.dbOpen() = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            strSelect = "SELECT * FROM nmain300"

            If Trim(strHyoki).Length > 0 Then
                ' The first filter always begins strWhere, so it opens with WHERE.
                strWhere = " WHERE hyoki like '%" & escapeSql(strHyoki) & "%'"
            End If

            If Trim(strHyoki_kn).Length > 0 Then
                ' Each later filter checks whether a clause exists yet, to choose between opening
                ' with WHERE and joining with AND; with only kanrino "12" and icd10 "I10" given,
                ' strWhere becomes " WHERE kanrino like '12%' AND icd10 like 'I10%'".
                If Trim(strWhere).Length = 0 Then
                    strWhere = " WHERE"
                Else
                    strWhere = strWhere & " AND"
                End If
                strWhere = strWhere & " hyoki_kn like '%" & escapeSql(strHyoki_kn) & "%'"
            End If

            If Trim(strKanrino).Length > 0 Then
                If Trim(strWhere).Length = 0 Then
                    strWhere = " WHERE"
                Else
                    strWhere = strWhere & " AND"
                End If
                strWhere = strWhere & " kanrino like '" & escapeSql(strKanrino) & "%'"
            End If

            If Trim(strKokancd).Length > 0 Then
                If Trim(strWhere).Length = 0 Then
                    strWhere = " WHERE"
                Else
                    strWhere = strWhere & " AND"
                End If
                strWhere = strWhere & " kokancd like '" & escapeSql(strKokancd) & "%'"
            End If

            If Trim(strResedencd).Length > 0 Then
                If Trim(strWhere).Length = 0 Then
                    strWhere = " WHERE"
                Else
                    strWhere = strWhere & " AND"
                End If
                strWhere = strWhere & " resedencd like '" & escapeSql(strResedencd) & "%'"
            End If

            If Trim(strIcd10).Length > 0 Then
                If Trim(strWhere).Length = 0 Then
                    strWhere = " WHERE"
                Else
                    strWhere = strWhere & " AND"
                End If
                strWhere = strWhere & " icd10 like '" & escapeSql(strIcd10) & "%'"
            End If

            ' Appended only when some filter was given; otherwise the plain SELECT covers the
            ' whole table.
            If Trim(strWhere).Length > 0 Then
                strSelect = strSelect & strWhere
            End If

            ' Sorted by icd10 first, then by kanrino among rows with equal icd10 values.
            strSelect = strSelect & " ORDER BY icd10,kanrino"

            ' SQL（検索）の実行。
            If mobjDbConnection.executeSQL(strSelect) = True Then
                Do While mobjDbConnection.dbNext = True
                    mlngDataCount += 1
                    ' Enlarges the array by one slot per row, keeping earlier rows; index
                    ' mlngDataCount - 1 is the slot just added.
                    ReDim Preserve mDbData(mlngDataCount - 1)
                    With mDbData(mlngDataCount - 1)
                        .strKubun = mobjDbConnection.dbGetDbItem("kubun")
                        .strKanrino = mobjDbConnection.dbGetDbItem("kanrino")
                        .strHyoki = mobjDbConnection.dbGetDbItem("hyoki")
                        .strHyoki_kn = mobjDbConnection.dbGetDbItem("hyoki_kn")
                        .strSaitaku = mobjDbConnection.dbGetDbItem("saitaku")
                        .strKokancd = mobjDbConnection.dbGetDbItem("kokancd")
                        .strIcd10 = mobjDbConnection.dbGetDbItem("icd10")
                        .strIcd10bunrui = mobjDbConnection.dbGetDbItem("icd10bunrui")
                        .strIcd10kakudo = mobjDbConnection.dbGetDbItem("icd10kakudo")
                        .strIcdfukusu = mobjDbConnection.dbGetDbItem("icdfukusu")
                        .strResedencd = mobjDbConnection.dbGetDbItem("resedencd")
                        .strSyoryaku = mobjDbConnection.dbGetDbItem("syoryaku")
                        .strSiyobunya = mobjDbConnection.dbGetDbItem("siyobunya")
                        .strRireki = mobjDbConnection.dbGetDbItem("rireki")
                        .strKousinymd = mobjDbConnection.dbGetDbItem("kousinymd")
                        .strIkokanri = mobjDbConnection.dbGetDbItem("ikokanri")
                        .strTandokukinsi = mobjDbConnection.dbGetDbItem("tandokukinsi")
                        .strHokengai = mobjDbConnection.dbGetDbItem("hokengai")
                    End With
                Loop
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                ' The close result is ignored because the method is already returning False.
                mobjDbConnection.dbClose()
                Exit Function
            End If

            ' データベースクローズ
            If mobjDbConnection.dbClose = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            Else
                ' Rows stored before a failed close stay in mDbData and ItemsCount, even though
                ' the result is False.
                selectData = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Exact-match lookup on the management number and the ICD-10 code. The query carries no ORDER BY.
    ''' </summary>
    Public Function selectData(ByVal strKanrino As String, ByVal strIcd10 As String) As Boolean
        ' データベースの検索条件に一致した内容を全て配列に格納する。
        Dim strSelect As String
        Dim strWhere As String
        strSelect = ""
        strWhere = ""
        selectData = False
        mlngDataCount = 0
        ' Cleared before the open, so a failed open leaves ItemsCount at 0.
        ReDim mDbData(mlngDataCount)

        ' データベースをオープンする。
        If mobjDbConnection.dbOpen() = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            strSelect = "SELECT * FROM nmain300"
            strSelect = strSelect & " WHERE kanrino = '" & escapeSql(strKanrino) & "'"
            ' strWhere carries only the icd10 condition, joined with AND after the fixed kanrino
            ' condition, so a row must match both values.
            strWhere = strWhere & " AND icd10 = '" & escapeSql(strIcd10) & "'"
            strSelect = strSelect & strWhere

            ' SQL（検索）の実行。
            If mobjDbConnection.executeSQL(strSelect) = True Then
                Do While mobjDbConnection.dbNext = True
                    mlngDataCount += 1
                    ReDim Preserve mDbData(mlngDataCount - 1)
                    With mDbData(mlngDataCount - 1)
                        .strKubun = mobjDbConnection.dbGetDbItem("kubun")
                        .strKanrino = mobjDbConnection.dbGetDbItem("kanrino")
                        .strHyoki = mobjDbConnection.dbGetDbItem("hyoki")
                        .strHyoki_kn = mobjDbConnection.dbGetDbItem("hyoki_kn")
                        .strSaitaku = mobjDbConnection.dbGetDbItem("saitaku")
                        .strKokancd = mobjDbConnection.dbGetDbItem("kokancd")
                        .strIcd10 = mobjDbConnection.dbGetDbItem("icd10")
                        .strIcd10bunrui = mobjDbConnection.dbGetDbItem("icd10bunrui")
                        .strIcd10kakudo = mobjDbConnection.dbGetDbItem("icd10kakudo")
                        .strIcdfukusu = mobjDbConnection.dbGetDbItem("icdfukusu")
                        .strResedencd = mobjDbConnection.dbGetDbItem("resedencd")
                        .strSyoryaku = mobjDbConnection.dbGetDbItem("syoryaku")
                        .strSiyobunya = mobjDbConnection.dbGetDbItem("siyobunya")
                        .strRireki = mobjDbConnection.dbGetDbItem("rireki")
                        .strKousinymd = mobjDbConnection.dbGetDbItem("kousinymd")
                        .strIkokanri = mobjDbConnection.dbGetDbItem("ikokanri")
                        .strTandokukinsi = mobjDbConnection.dbGetDbItem("tandokukinsi")
                        .strHokengai = mobjDbConnection.dbGetDbItem("hokengai")
                    End With
                Loop
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                mobjDbConnection.dbClose()
                ' Leaves with False; mlngDataCount keeps 0 because the loop never ran.
                Exit Function
            End If

            ' データベースクローズ
            If mobjDbConnection.dbClose = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            Else
                ' True only when the query ran and the close succeeded.
                selectData = True
            End If
        End If
    End Function
End Class
