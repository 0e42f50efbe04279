' Searches the common table, whose rows carry a bunrui, code and name. The matches go into mDbData
' with their count in mlngDataCount, and callers read them through Items and ItemsCount. Both
' selectData overloads open mobjDbConnection, build a query tied to one exact bunrui, run it and
' close the connection, showing any failure in a critical message box. True is returned only after
' the close succeeds, and a failed query closes the connection and leaves at once with False.
Imports ODM
Public Class clsIcdCommon
    Public Const cBunrui_SupplementaryCodeTitle As String = "010"
    Public Const cBunrui_SupplementaryCode As String = "011"
    Public Const cBunrui_PlaceCode As String = "020"
    Public Const cBunrui_ActivityCode As String = "030"


    ' Ί[pόI
    Public Structure DbData
        Dim strBunrui As String
        Dim strCode As String
        Dim strName As String
    End Structure

    ' SQ oϋΐΝpzρ
    Private mDbData() As DbData

    ' SQ oΟΐΝp
    Private mlngDataCount As Long

    ' SQ pIuWFNg
    Private mobjDbConnection As New mdbConnection

    ''' <summary>
    ''' Setting the array leaves ItemsCount unchanged, so the two must be kept in step by the
    ''' caller.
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

    Private Shared Function escapeSql(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Adds each non-blank filter with AND: code as a prefix, a title range, and name as a
    ''' substring; results are sorted by code.
    ''' </summary>
    Public Function selectData(ByVal strBunrui As String, ByVal strCode As String, ByVal strTitleCode As String, ByVal strName As String) As Boolean
        ' f[^x[XΜυ»πͺv·e𑴺zρΙi[·ιB
        Dim strSelect As String
        strSelect = ""
        selectData = False
        ' Cleared before the open, so any failure leaves ItemsCount at 0 with one default element
        ' in mDbData.
        mlngDataCount = 0
        ReDim mDbData(mlngDataCount)

        ' f[^x[XπͺvρB
        If mobjDbConnection.dbOpen = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            strSelect = "SELECT * FROM common"
            strSelect = strSelect & " WHERE bunrui = '" & escapeSql(strBunrui) & "'"
            If Trim(strCode).Length > 0 Then
                strSelect = strSelect & " AND code like '" & escapeSql(strCode) & "%'"
            End If
            If (Trim(strTitleCode).Length > 0) Then
                ' A non-blank title code must contain a hyphen, because both Element(0) and
                ' Element(1) are read.
                Dim Element() As String = strTitleCode.Split("-"c)

                ' Compares as text from the first part up to the second part with .9 appended, so
                ' "A00-A09" selects 'A00' through 'A09.9', taking in subcodes such as 'A09.1'.
                strSelect = strSelect & " AND code BETWEEN '" & escapeSql(Element(0)) & "' AND '" & escapeSql(Element(1)) & ".9'"
            End If

            If Trim(strName).Length > 0 Then
                strSelect = strSelect & " AND name like '%" & escapeSql(strName) & "%'"
            End If
            strSelect = strSelect & " ORDER BY code"

            ' SQLiΜsj.
            If mobjDbConnection.executeSQL(strSelect) = True Then
                Do While mobjDbConnection.dbNext = True
                    mlngDataCount += 1
                    ' Enlarges the array by one slot per row, keeping earlier rows; mlngDataCount
                    ' - 1 is the slot just added.
                    ReDim Preserve mDbData(mlngDataCount - 1)
                    With mDbData(mlngDataCount - 1)
                        .strBunrui = mobjDbConnection.dbGetDbItem("bunrui")
                        .strCode = mobjDbConnection.dbGetDbItem("code")
                        .strName = mobjDbConnection.dbGetDbItem("name")
                    End With
                Loop
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                ' The close result is ignored because the method is already returning False.
                mobjDbConnection.dbClose()
                Exit Function
            End If

            ' f[^x[XN[Y
            If mobjDbConnection.dbClose = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            Else
                selectData = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Exact lookup of one code inside one bunrui; with no ORDER BY, several matches come back in
    ''' no set order.
    ''' </summary>
    Public Function selectData(ByVal strBunrui As String, ByVal strCode As String) As Boolean
        ' f[^x[XΜυ»πͺv·e𑴺zρΙi[·ιB
        Dim strSelect As String
        strSelect = ""
        selectData = False
        mlngDataCount = 0
        ReDim mDbData(mlngDataCount)

        ' f[^x[XπͺvρB
        If mobjDbConnection.dbOpen = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
        Else
            strSelect = "SELECT * FROM common"
            strSelect = strSelect & " WHERE bunrui = '" & escapeSql(strBunrui) & "'"
            strSelect = strSelect & " AND code = '" & escapeSql(strCode) & "'"

            ' SQLiΜsj.
            If mobjDbConnection.executeSQL(strSelect) = True Then
                Do While mobjDbConnection.dbNext = True
                    mlngDataCount += 1
                    ReDim Preserve mDbData(mlngDataCount - 1)
                    With mDbData(mlngDataCount - 1)
                        .strBunrui = mobjDbConnection.dbGetDbItem("bunrui")
                        .strCode = mobjDbConnection.dbGetDbItem("code")
                        .strName = mobjDbConnection.dbGetDbItem("name")
                    End With
                Loop
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                mobjDbConnection.dbClose()
                Exit Function
            End If

            ' f[^x[XN[Y
            If mobjDbConnection.dbClose = False Then
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            Else
                selectData = True
            End If
        End If
    End Function

End Class
