' Holds fixed file names and print separators, converts Shift_JIS text to and from Base64, and
' turns Gregorian dates and times into Japanese-era (wareki) or 12-hour text. Every date method
' builds a JapaneseCalendar, either on its own or attached to a ja-JP culture, and reads the era,
' year, month or day from it. The string overloads accept YYYY, YYYYMM or YYYYMMDD and fill a
' missing month or day with 01. Any other length gives 0 or an empty string. Two shared fields
' hold SOAP credentials, which nothing in this class assigns.
Imports System.Globalization

Public Class common
#Region "定数定義"
    'ファイル名
    Public Const cQuavozaConfFile As String = "quavoza_conf.xml"

    Public Const cInputBaseXmlFile As String = "input_base.xml"

    Public Const cDataMdbFile As String = "hoigaku.mdb"
    Public Const cExcelFile_Judge As String = "judge_base.xls"

    Public Const cExcelFile_Input As String = "savedata_base.xls"

    ''' <summary>
    ''' The date print formats in getWarekiFullDateForPrint write "." into their patterns directly,
    ''' so changing this constant does not change their output; the time separator below is the one
    ''' actually read.
    ''' </summary>
    Public Const cSplitCharDateForPrint As String = "."
    Public Const cSplitCharTimeForPrint As String = ":"

    ''' <summary>
    ''' Placeholder token kept as it stands; this class never substitutes it.
    ''' </summary>
    Public Const cOdmReplaceString_LoginName As String = "@@@0@@@"
#End Region

#Region "関数：文字列暗号化処理"
    ''*****************************************************************************
    ''* 関数名      ：stringEncryption
    ''* 機能        ：文字列暗号化処理
    ''*  - Shift-JIS でのテキストを エンコードしBase64 でテキストを返す
    ''*  - Shift-JIS のバイナリをBase64 に変換
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function stringEncryption(ByVal strText As String) As String
        '文字列をエンコードする
        stringEncryption = System.Convert.ToBase64String(System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(strText))
    End Function
#End Region

#Region "関数：文字列複号処理"
    ''*****************************************************************************
    ''* 関数名      ：stringDecryption
    ''* 機能        ：文字列複号処理
    ''*  - Base64 でのテキストをデコードしShift-JIS のバイナリを返す
    ''*  - Base64 のバイナリをShift-JIS に変換
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function stringDecryption(ByVal strText As String) As String
        '文字列をデコードする
        stringDecryption = System.Text.Encoding.GetEncoding("Shift_JIS").GetString(System.Convert.FromBase64String(strText))
    End Function
#End Region

#Region "関数：和暦年号を返す処理(日付)"
    ''*****************************************************************************
    ''* 関数名      ：getEraForWarekiDate
    ''* 機能        ：和暦年号を返す処理(日付)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getEraForWarekiDate(ByVal dtmDate As Date) As Integer
        Dim jpCalendar As System.Globalization.JapaneseCalendar
        jpCalendar = New System.Globalization.JapaneseCalendar()
        ' The result is JapaneseCalendar's own era number, with no conversion to a name or to a
        ' local numbering.
        getEraForWarekiDate = jpCalendar.GetEra(dtmDate)
    End Function
#End Region

#Region "関数：和暦年号を返す処理(文字列)"
    ''*****************************************************************************
    ''* 関数名      ：getEraForWarekiDate
    ''* 機能        ：和暦年号を返す処理(文字列)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getEraForWarekiDate(ByVal strDate As String) As Integer
        Dim jpCalendar As System.Globalization.JapaneseCalendar
        Dim dtmDate As Date

        jpCalendar = New System.Globalization.JapaneseCalendar()

        ' The input length decides how much of the date was given. For example, "1989" becomes
        ' 19890101, Format renders that as "1989/01/01", and CDate parses it. A four-digit year
        ' therefore reports the era in force on January 1 of that year, so 1989 gives Showa rather
        ' than Heisei.
        Select Case strDate.Length
            Case 4
                dtmDate = CDate(Format(CInt(strDate & "0101"), "0000/00/00"))
            Case 6
                dtmDate = CDate(Format(CInt(strDate & "01"), "0000/00/00"))
            Case 8
                dtmDate = CDate(Format(CInt(strDate), "0000/00/00"))
            ' An unsupported length returns 0 rather than throwing. A supported length with
            ' non-digits, or with an impossible month or day, still throws in CInt or CDate.
            Case Else
                getEraForWarekiDate = 0
                Exit Function
        End Select

        getEraForWarekiDate = jpCalendar.GetEra(dtmDate)

    End Function
#End Region

#Region "関数：和暦の日付を返す処理(YYYYMMDD形式)"
    ''*****************************************************************************
    ''* 関数名      ：getWarekiDate
    ''* 機能        ：和暦の日付を返す処理(YYYYMMDD形式)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getWarekiDate(ByVal dtmDate As Date) As String
        Dim jpCalendar As System.Globalization.JapaneseCalendar
        jpCalendar = New System.Globalization.JapaneseCalendar()
        ' Only the year within the era is returned, two-digit padded, with no era marker. For
        ' example, 2000/01/02 gives "120102". A caller needing the era pairs this with
        ' getEraForWarekiDate.
        getWarekiDate = Format(jpCalendar.GetYear(dtmDate), "00") & _
                        Format(jpCalendar.GetMonth(dtmDate), "00") & _
                        Format(jpCalendar.GetDayOfMonth(dtmDate), "00")
    End Function
#End Region

#Region "関数：時間区分(1:午前 2:午後)を返す処理(時刻)"
    ''*****************************************************************************
    ''* 関数名      ：getTimeKbnFor12Hours
    ''* 機能        ：時間区分(1:午前 2:午後)を返す処理(時刻)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getTimeKbnFor12Hours(ByVal dtmTime As Date) As Integer
        '時間区分
        If dtmTime.Hour < 12 Then
            ' Hours 0 through 11 count as morning.
            getTimeKbnFor12Hours = 1     '午前
        Else
            getTimeKbnFor12Hours = 2     '午後
        End If
    End Function
#End Region

#Region "関数：12時間表記の時刻を返す処理(HHMM形式)"
    ''*****************************************************************************
    ''* 関数名      ：getTime12Hours
    ''* 機能        ：12時間表記の時刻を返す処理(HHMM形式)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getTime12Hours(ByVal dtmTime As Date) As String
        Dim intTime As Integer
        intTime = dtmTime.Hour
        ' Noon and midnight both map to hour 00 here, so 12:30 gives "0030" and 13:05 gives
        ' "0105". getTimeKbnFor12Hours supplies the morning/afternoon split that this value drops.
        If intTime >= 12 Then
            intTime = intTime - 12
        End If
        getTime12Hours = Format(intTime, "00") & Format(dtmTime.Minute, "00")
    End Function
#End Region

#Region "関数：和暦のFull年月日を返す処理(日付)"
    ''*****************************************************************************
    ''* 関数名      ：getWarekiFullDate
    ''* 機能        ：和暦のFull年月日を返す処理(日付)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getWarekiFullDate(ByVal dtmDate As Date) As String
        Dim myCulture As CultureInfo
        '日本語和暦で日付表示パターンを設定("明治xx年xx月xx日")
        myCulture = New CultureInfo("ja-JP")
        ' Replacing the calendar on the culture makes "gg" print the era name and "y" the year
        ' within that era, instead of the Gregorian year.
        myCulture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar
        ' For example, 2000/01/01 produces "平成12年1月1日".
        getWarekiFullDate = dtmDate.ToString("ggy年M月d日", myCulture)
    End Function
#End Region

#Region "関数：和暦のFull年月日を返す処理(文字列)"
    ''*****************************************************************************
    ''* 関数名      ：getWarekiFullDate
    ''* 機能        ：和暦のFull年月日を返す処理(文字列)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getWarekiFullDate(ByVal strDate As String) As String
        Dim myCulture As CultureInfo
        Dim dtmDate As Date

        myCulture = New CultureInfo("ja-JP")
        myCulture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar

        ' Each length produces only the parts it was given: "2000" gives "平成12年", "200001" gives
        ' "平成12年1月", and the eight-digit form adds the day. Unlike the era function, an
        ' unsupported length yields "" instead of 0.
        Select Case strDate.Length
            Case 4
                dtmDate = CDate(Format(CInt(strDate & "0101"), "0000/00/00"))
                getWarekiFullDate = dtmDate.ToString("ggy年", myCulture)
            Case 6
                dtmDate = CDate(Format(CInt(strDate & "01"), "0000/00/00"))
                getWarekiFullDate = dtmDate.ToString("ggy年M月", myCulture)
            Case 8
                dtmDate = CDate(Format(CInt(strDate), "0000/00/00"))
                getWarekiFullDate = dtmDate.ToString("ggy年M月d日", myCulture)
            Case Else
                getWarekiFullDate = ""
        End Select

    End Function
#End Region

#Region "関数：年号のみ除く和暦のFull年月日を返す処理(文字列)"
    ''*****************************************************************************
    ''* 関数名      ：getWarekiFullDateForPrint
    ''* 機能        ：年号のみ除く和暦のFull年月日を返す処理(文字列)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getWarekiFullDateForPrint(ByVal strDate As String) As String
        Dim myCulture As CultureInfo
        Dim dtmDate As Date

        myCulture = New CultureInfo("ja-JP")
        myCulture.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar

        Select Case strDate.Length
            Case 4
                dtmDate = CDate(Format(CInt(strDate & "0101"), "0000/00/00"))
                ' A lone "y" would be read as the standard year-month pattern, so the "%" prefix
                ' forces the single custom specifier and returns just the era year, for example
                ' "12" for "2000".
                getWarekiFullDateForPrint = dtmDate.ToString("%y", myCulture)
            Case 6
                dtmDate = CDate(Format(CInt(strDate & "01"), "0000/00/00"))
                getWarekiFullDateForPrint = dtmDate.ToString("y.M", myCulture)
            Case 8
                dtmDate = CDate(Format(CInt(strDate), "0000/00/00"))
                ' The era is dropped and nothing is zero-padded, so "20000102" becomes "12.1.2".
                getWarekiFullDateForPrint = dtmDate.ToString("y.M.d", myCulture)
            Case Else
                getWarekiFullDateForPrint = ""
        End Select
    End Function
#End Region

#Region "関数：12時間表記のFullの時刻を返す処理(時刻)"
    ''*****************************************************************************
    ''* 関数名      ：getTimeFull12Hours
    ''* 機能        ：12時間表記のFullの時刻を返す処理(時刻)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getTimeFull12Hours(ByVal dtmTime As Date) As String
        ' Format uses the current culture here, not a fixed ja-JP one, so "tt" prints that
        ' culture's AM/PM designator. "h" runs 1 to 12, so 0:05 gives hour 12, unlike
        ' getTime12Hours. Under ja-JP, 13:05 gives "午後1時05分".
        getTimeFull12Hours = Format(dtmTime, "tth時mm分")
    End Function
#End Region

#Region "関数：印刷用の12時間表記のFullの時刻を返す処理(時刻)"
    ''*****************************************************************************
    ''* 関数名      ：getTimeFull12HoursForPrint
    ''* 機能        ：印刷用の12時間表記のFullの時刻を返す処理(時刻)
    ''* 制限・条件  ：なし
    ''*****************************************************************************
    Public Function getTimeFull12HoursForPrint(ByVal dtmTime As Date) As String
        Dim intTime As Integer
        Dim intMinute As Integer
        intTime = dtmTime.Hour
        intMinute = dtmTime.Minute

        If intTime >= 12 Then
            intTime = intTime - 12
        End If

        ' The hour is unpadded and the minute is padded to two digits, so 13:05 gives "1:05" and
        ' noon gives "0:00".
        getTimeFull12HoursForPrint = intTime.ToString & cSplitCharTimeForPrint & Format(intMinute, "00")
    End Function
#End Region

    'ソープユーザ　シェアードクラス
    Public Shared gstrSoapUser As String
    'ソープパス　シェアードクラス
    Public Shared gstrSoapPass As String

End Class
