' Shows the records returned by clsCorpseDiagnosis.selectData in a checkbox grid and writes the
' checked ones into a copy of an Excel template, one sheet row per record. On load, Disp builds
' the grid columns, fills the shared array mobjDbData and adds one grid row per record in array
' order; a search replaces the array and rebuilds the rows the same way, so grid row i describes
' mobjDbData(i). The selection buttons only change the checkbox in column 0. The export handler
' reads those checkboxes, turns each chosen record's fields into code strings and formatted dates
' with the common helpers, fills 130 sheet columns and asks where to save the workbook.
' mblnDataExists decides whether mobjDbData is refreshed and whether any rows are shown.
Imports QUAVOZA.clsCorpseDiagnosis
Imports QUAVOZA.common
Imports System.IO

Public Class frmExcelInputData
    ''' <summary>
    ''' Set to True while Disp runs initForm and setDataGridView, and back to False afterwards.
    ''' </summary>
    Private mblnLoad As Boolean
    ''' <summary>
    ''' Set only by the FormClosed handler and exposed through CloseFlg, so a caller can poll
    ''' whether this form has closed.
    ''' </summary>
    Private mblnClose As Boolean
    ''' <summary>
    ''' True only when the last selectData call returned True and produced at least one item; while
    ''' False the grid is left without rows.
    ''' </summary>
    Private mblnDataExists As Boolean = False
    ''' <summary>
    ''' Records from the latest query that found data, in the same order as the grid rows, so index
    ''' i here and row i of grdList refer to the same record.
    ''' </summary>
    Private mobjDbData() As DbData
    ''' <summary>
    ''' Number of checked rows, reset and recounted each time checkSelectColumn runs.
    ''' </summary>
    Private mintSelectCount As Integer

    'クローズフラグ
    Public ReadOnly Property CloseFlg() As Boolean
        Get
            ' Stays False until FormClosed fires, and nothing in this form sets it back.
            Return mblnClose
        End Get
    End Property

    'フォームロード
    Private Sub frmExcelInputData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' All setup goes through Disp, so columns are built, the first query runs and rows are
        ' filled in that order.
        Call Disp()
    End Sub

    'クローズ
    Private Sub frmExcelInputData_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        mblnClose = True
    End Sub

    '戻るボタンクリック
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    '送信したデータを選択ボタン
    Private Sub btnSelectSendedData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectSendedData.Click
        ' With an empty grid there are no checkboxes to set.
        If grdList.Rows.Count = 0 Then
            Exit Sub
        End If

        If mblnDataExists Then
            ' i starts at -1 and is incremented before use, so the first record maps to grid row
            ' 0; this depends on setDataGridView having added rows in array order.
            Dim i As Integer = -1
            For Each SerchDB As DbData In mobjDbData
                i = i + 1
                ' Sent records are checked and every other row is unchecked, so this replaces any
                ' earlier manual selection instead of adding to it.
                If SerchDB.blnSendFlg Then
                    ' 送信ずみ
                    grdList(0, i).Value = True
                Else
                    ' 未送信
                    grdList(0, i).Value = False
                End If
            Next
        End If

    End Sub

    '全選択ボタン
    Private Sub btnAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSelect.Click
        If grdList.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Only column 0 changes; initDataGridView always creates it as the checkbox column.
        For i As Integer = 0 To grdList.Rows.Count - 1
            grdList(0, i).Value = True
        Next
    End Sub

    '全解除ボタン
    Private Sub btnAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllClear.Click
        If grdList.Rows.Count = 0 Then
            Exit Sub
        End If

        For i As Integer = 0 To grdList.Rows.Count - 1
            grdList(0, i).Value = False
        Next
    End Sub

    'テキストボックスキー制御
    Private Sub txtSearchText_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchText.KeyDown
        ' Enter in the search box runs the same query as the search button.
        If e.KeyCode = Keys.Enter Then
            executeSearch()
        End If
    End Sub

    '検索クリック
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        executeSearch()
    End Sub

    '検索ボタンをクリックして一覧検索
    Private Sub executeSearch()
        ' The wait cursor covers both the database query and the grid rebuild, and is restored
        ' after setDataGridView returns.
        Cursor = Cursors.WaitCursor

        Dim adb As New clsCorpseDiagnosis
        ' AndAlso means ItemsCount is read only when selectData returned True; a failed query and
        ' a query with no hits both leave mblnDataExists False.
        mblnDataExists = ((adb.selectData(txtSearchText.Text, True, True, "1")) AndAlso (adb.ItemsCount > 0))
        If mblnDataExists Then
            ' The array is replaced only when data was found, so a search with no hits keeps the
            ' older records in mobjDbData while setDataGridView shows an empty grid.
            mobjDbData = adb.Items
        End If
        ' Rebuilds only the rows; the columns created at load time are kept.
        setDataGridView()

        Cursor = Cursors.Default

    End Sub

    'グリッドダブルクリック
    Private Sub grdList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdList.CellDoubleClick
        If mblnDataExists AndAlso e.RowIndex = -1 Then
            Exit Sub
        End If

    End Sub

    '死体検案書エクセル作成
    Private Sub btnExcelInputData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcelInputData.Click
        ' An empty grid ends the export silently, before any check or dialog.
        If grdList.Rows.Count = 0 Then
            Exit Sub
        End If

        ' checkSelectColumn also refreshes mintSelectCount; export continues only if at least one
        ' row is ticked.
        If checkSelectColumn() = False Then
            MsgBox("出力対象のデータが選択されていません。")
            Exit Sub
        End If

        ' Answering No stops before Excel is started or any configuration is read.
        If MsgBox("Excel出力します。よろしいですか？", MsgBoxStyle.YesNo) = vbNo Then
            Exit Sub
        End If

        ' outputDBclass is created here, but each record is read from mobjDbData, which was filled
        ' when the grid was.
        Dim outputDBclass As New clsCorpseDiagnosis
        ' common supplies the era, 12-hour time and date-text conversions used for every date and
        ' time column below.
        Dim getcommon As New common
        ' config supplies the values for columns 1 and 5; they are read only after getConfigXml
        ' has loaded them.
        Dim getConfig As New config

        ' ****************************************
        ' 処理概要：テンプレートのExcel出力処理
        ' 引数    ：なし
        ' 戻り値  ：なし
        ' ****************************************
        Try
            Dim excelFilePath As String
            ' The template must sit beside the executable. Its file is not overwritten: the filled
            ' workbook is written only through SaveAs and then closed without saving.
            excelFilePath = System.Windows.Forms.Application.StartupPath & "\savedata_base.xls"
            Dim objExcel As New Microsoft.Office.Interop.Excel.Application
            Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks = objExcel.Workbooks
            ' A missing template throws into the Catch below, which appends this message to the
            ' failure notice.
            If Not File.Exists(excelFilePath) Then
                Throw New ApplicationException("雛型のエクセルファイルが存在しません。")
            End If

            ' データベースパラメータ取得
            getConfig.getConfigXml()

            Dim objBook As Microsoft.Office.Interop.Excel.Workbook = _
                objBooks.Open(excelFilePath)
            ' All data goes to the first worksheet of the opened template.
            Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet = _
                objBook.Worksheets(1)

            Dim db_outputExcelCount As Integer
            ' Sheet row counter: it starts at 1 and is incremented before each write, so the first
            ' selected record goes to row 2 and row 1 of the template is left as it is.
            db_outputExcelCount = 1

            Dim objDbData As DbData = Nothing
            Dim strWork As String = ""
            Dim intAge As Integer
            Dim intMonth As Integer
            Dim intDay As Integer

            ' Grid row i is paired with mobjDbData(i); unchecked rows do not advance the counter,
            ' so selected records fill consecutive sheet rows.
            For i As Integer = 0 To grdList.Rows.Count - 1

                ' チェックボックス処理
                If CBool(grdList(0, i).Value) Then

                    'Excel出力件数加算
                    db_outputExcelCount = db_outputExcelCount + 1

                    ' 1件データ取得
                    objDbData = mobjDbData(i)

                    ' 生年月日
                    Dim strBirthEra As String = ""
                    Dim strBirthDate As String = ""
                    Dim strBirthTimeKbn As String = ""
                    Dim strBirthTime As String = ""
                    ' An unknown birth writes era code "5" and leaves date, time indicator and
                    ' time blank; otherwise the date part and the time part each follow their own
                    ' flag.
                    If objDbData.xmlInputData.blnPersonBirthUnknown Then
                        strBirthEra = "5"
                        strBirthDate = ""
                        strBirthTimeKbn = ""
                        strBirthTime = ""
                    Else
                        If objDbData.xmlInputData.blnPersonBirthDateFlg Then
                            ' Partial dates are padded to eight digits before parsing: a
                            ' four-digit year gets "0101" (first of January), a six-digit year and
                            ' month gets "01", and an eight-digit value loses the appended text
                            ' when cut to eight characters. Format then inserts slashes, e.g.
                            ' yyyymmdd becomes yyyy/mm/dd, for DateTime.Parse.
                            strWork = objDbData.xmlInputData.strPersonBirthDate & "0101"
                            strWork = strWork.Substring(0, 8)
                            Dim dtmBirthDate As DateTime = DateTime.Parse(Format(CInt(strWork), "0000/00/00"))
                            ' The result of getEraForWarekiDate is mapped in reverse, 4 to "1", 3
                            ' to "2", 2 to "3" and 1 to "4"; any other result leaves the era
                            ' blank.
                            Select Case getcommon.getEraForWarekiDate(dtmBirthDate)
                                Case 4 : strBirthEra = "1"
                                Case 3 : strBirthEra = "2"
                                Case 2 : strBirthEra = "3"
                                Case 1 : strBirthEra = "4"
                            End Select
                            ' The date text is built from the original unpadded string, not from
                            ' the padded DateTime used for the era.
                            strBirthDate = getcommon.getWarekiFullDate(objDbData.xmlInputData.strPersonBirthDate)
                        Else
                            strBirthEra = ""
                            strBirthDate = ""
                        End If
                        If objDbData.xmlInputData.blnPersonBirthTimeFlg Then
                            ' The indicator comes from getTimeKbnFor12Hours; the first four
                            ' characters from getTime12Hours are split into two pairs, so "0930"
                            ' is written as "09:30".
                            strBirthTimeKbn = getcommon.getTimeKbnFor12Hours(objDbData.xmlInputData.dtmPersonBirthTime).ToString()
                            strWork = getcommon.getTime12Hours(objDbData.xmlInputData.dtmPersonBirthTime)
                            strBirthTime = strWork.Substring(0, 2) & ":" & strWork.Substring(2, 2)
                        Else
                            strBirthTimeKbn = ""
                            strBirthTime = ""
                        End If
                    End If

                    ' 死亡したとき
                    Dim strDeadUnknown As String = ""
                    Dim strDeadDate As String = ""
                    Dim strDeadTimeKbn As String = ""
                    Dim strDeadTime As String = ""
                    Dim strDeadSince As String = ""
                    Dim strDeadHearsay As String = ""
                    ' An unknown death writes "1" and blanks date, time, since and hearsay;
                    ' otherwise "0" is written and date and time each follow their own flag, while
                    ' since and hearsay are copied as stored.
                    If objDbData.xmlInputData.blnDeadUnknown Then
                        strDeadUnknown = "1"
                        strDeadDate = ""
                        strDeadTimeKbn = ""
                        strDeadTime = ""
                        strDeadSince = ""
                        strDeadHearsay = ""
                    Else
                        strDeadUnknown = "0"
                        If objDbData.xmlInputData.blnDeadDateFlg Then
                            strDeadDate = getcommon.getWarekiFullDate(objDbData.xmlInputData.strDeadDate)
                        Else
                            strDeadDate = ""
                        End If
                        If objDbData.xmlInputData.blnDeadTimeFlg Then
                            strDeadTimeKbn = getcommon.getTimeKbnFor12Hours(objDbData.xmlInputData.dtmDeadTime).ToString()
                            strWork = getcommon.getTime12Hours(objDbData.xmlInputData.dtmDeadTime)
                            strDeadTime = strWork.Substring(0, 2) & ":" & strWork.Substring(2, 2)
                        Else
                            strDeadTimeKbn = ""
                            strDeadTime = ""
                        End If
                        strDeadSince = objDbData.xmlInputData.strDeadSince
                        strDeadHearsay = objDbData.xmlInputData.strDeadHearsay
                    End If

                    ' 発見
                    Dim strDeadPlaceDiscovery As String = ""
                    ' The discovery flag is written as "1" or "0".
                    If objDbData.xmlInputData.blnDeadPlaceDiscovery Then
                        strDeadPlaceDiscovery = "1"
                    Else
                        strDeadPlaceDiscovery = "0"
                    End If

                    ' 施設名
                    Dim strDeadPlaceFacility As String = ""
                    ' The facility name is kept only when the place type compares as a string
                    ' between "1" and "5" inclusive; for "3" it is kept, for "6" or "7" it is
                    ' blanked.
                    If objDbData.xmlInputData.strDeadPlaceType.CompareTo("1") >= 0 And objDbData.xmlInputData.strDeadPlaceType.CompareTo("5") <= 0 Then
                        strDeadPlaceFacility = objDbData.xmlInputData.strDeadPlaceFacility
                    Else
                        strDeadPlaceFacility = ""
                    End If

                    ' 手術
                    Dim strDeadOpe As String = ""
                    Dim strDeadOpeDetail As String = ""
                    Dim strDeadOpeEra As String = ""
                    Dim strDeadOpeDate As String = ""
                    ' Without the operation flag, "0" is written and detail, era and date are
                    ' blank. With it, an unknown operation date gives era "3", and a known date
                    ' gets the same padding and four-way era mapping as the birth date.
                    If objDbData.xmlInputData.blnDeadOpeFlg Then
                        strDeadOpe = "1"
                        strDeadOpeDetail = objDbData.xmlInputData.strDeadOpeDetail
                        If objDbData.xmlInputData.blnDeadOpeUnknown Then
                            strDeadOpeEra = "3"
                            strDeadOpeDate = ""
                        ElseIf objDbData.xmlInputData.blnDeadOpeDateFlg Then
                            strWork = objDbData.xmlInputData.strDeadOpeDate & "0101"
                            strWork = strWork.Substring(0, 8)
                            Dim dtmOpeDate As DateTime = DateTime.Parse(Format(CInt(strWork), "0000/00/00"))
                            Select Case getcommon.getEraForWarekiDate(dtmOpeDate)
                                Case 4 : strDeadOpeEra = "1"
                                Case 3 : strDeadOpeEra = "2"
                                Case 2 : strDeadOpeEra = "3"
                                Case 1 : strDeadOpeEra = "4"
                            End Select
                            strDeadOpeDate = getcommon.getWarekiFullDate(objDbData.xmlInputData.strDeadOpeDate)
                        Else
                            strDeadOpeEra = ""
                            strDeadOpeDate = ""
                        End If
                    Else
                        strDeadOpe = "0"
                        strDeadOpeDetail = ""
                        strDeadOpeEra = ""
                        strDeadOpeDate = ""
                    End If

                    ' 解剖
                    Dim strDeadAutopsy As String = ""
                    Dim strDeadAutopsyDetail As String = ""
                    ' Autopsy detail is carried only when the autopsy flag is set; the flag itself
                    ' becomes "1" or "0".
                    If objDbData.xmlInputData.blnDeadAutopsyFlg Then
                        strDeadAutopsy = "1"
                        strDeadAutopsyDetail = objDbData.xmlInputData.strDeadAutopsyDetail
                    Else
                        strDeadAutopsy = "0"
                        strDeadAutopsyDetail = ""
                    End If

                    ' 傷害が発生したとき
                    Dim strInjuryEra As String = ""
                    Dim strInjuryDate As String = ""
                    Dim strInjuryTimeKbn As String = ""
                    Dim strInjuryTime As String = ""
                    Dim strInjurySince As String = ""
                    ' An unknown injury writes era "3". A known date is taken directly from
                    ' dtmInjuryDate, and only era results 4 and 3 are mapped, to "1" and "2";
                    ' other results leave the era blank.
                    If objDbData.xmlInputData.blnInjuryUnknown Then
                        strInjuryEra = "3"
                        strInjuryDate = ""
                        strInjuryTimeKbn = ""
                        strInjuryTime = ""
                        strInjurySince = ""
                    Else
                        If objDbData.xmlInputData.blnInjuryDateFlg Then
                            Select Case getcommon.getEraForWarekiDate(objDbData.xmlInputData.dtmInjuryDate)
                                Case 4 : strInjuryEra = "1"
                                Case 3 : strInjuryEra = "2"
                            End Select
                            strInjuryDate = getcommon.getWarekiFullDate(objDbData.xmlInputData.dtmInjuryDate)
                        Else
                            strInjuryEra = ""
                            strInjuryDate = ""
                        End If
                        ' This block has no Else: without the time flag, indicator and time keep
                        ' their empty initial values, which is the same outcome.
                        If objDbData.xmlInputData.blnInjuryTimeFlg Then
                            strInjuryTimeKbn = getcommon.getTimeKbnFor12Hours(objDbData.xmlInputData.dtmInjuryTime).ToString()
                            strWork = getcommon.getTime12Hours(objDbData.xmlInputData.dtmInjuryTime)
                            strInjuryTime = strWork.Substring(0, 2) & ":" & strWork.Substring(2, 2)
                        End If
                        strInjurySince = objDbData.xmlInputData.strInjurySince
                    End If

                    ' 傷害発生場所の種別
                    Dim strInjuryPlaceType01 As String = ""
                    Dim strInjuryPlaceType02 As String = ""
                    Dim strInjuryPlaceType03 As String = ""
                    Dim strInjuryPlaceType04 As String = ""
                    Dim strInjuryPlaceType05 As String = ""
                    Dim strInjuryPlaceTypeDetail As String = ""
                    ' Each of the five place-type flags becomes its own "1" or "0" column. The
                    ' free-text detail is carried only when type 04 is set, and stays blank
                    ' otherwise.
                    If objDbData.xmlInputData.blnInjuryPlaceType01 Then
                        strInjuryPlaceType01 = "1"
                    Else
                        strInjuryPlaceType01 = "0"
                    End If
                    If objDbData.xmlInputData.blnInjuryPlaceType02 Then
                        strInjuryPlaceType02 = "1"
                    Else
                        strInjuryPlaceType02 = "0"
                    End If
                    If objDbData.xmlInputData.blnInjuryPlaceType03 Then
                        strInjuryPlaceType03 = "1"
                    Else
                        strInjuryPlaceType03 = "0"
                    End If
                    If objDbData.xmlInputData.blnInjuryPlaceType04 Then
                        strInjuryPlaceType04 = "1"
                        strInjuryPlaceTypeDetail = objDbData.xmlInputData.strInjuryPlaceTypeDetail
                    Else
                        strInjuryPlaceType04 = "0"
                    End If
                    If objDbData.xmlInputData.blnInjuryPlaceType05 Then
                        strInjuryPlaceType05 = "1"
                    Else
                        strInjuryPlaceType05 = "0"
                    End If

                    ' 年齢計算
                    intAge = -1
                    ' Age is computed only when birth and death are both known and both date
                    ' strings are exactly eight characters after trimming; otherwise the judged
                    ' age year is used when present. If neither applies, intAge stays -1.
                    If Not objDbData.xmlInputData.blnPersonBirthUnknown AndAlso Trim(objDbData.xmlInputData.strPersonBirthDate).Length = 8 AndAlso Not objDbData.xmlInputData.blnDeadUnknown AndAlso Trim(objDbData.xmlInputData.strDeadDate).Length = 8 Then
                        Dim dtmAgeFromDate As DateTime = DateTime.Parse(Format(CInt(objDbData.xmlInputData.strPersonBirthDate), "0000/00/00"))
                        Dim dtmAgeToDate As DateTime = DateTime.Parse(Format(CInt(objDbData.xmlInputData.strDeadDate), "0000/00/00"))
                        ' calculateAge returns years, months and days through ByRef; the next
                        ' block reads only intAge.
                        calculateAge(dtmAgeFromDate, dtmAgeToDate, intAge, intMonth, intDay)
                    ElseIf Trim(objDbData.xmlInputData.strJudgeAgeYear.Length) > 0 Then
                        intAge = CInt(objDbData.xmlInputData.strJudgeAgeYear)
                    End If

                    ' 生後１年未満で死亡した場合
                    Dim strFetusWeight As String = ""
                    Dim strFetusType As String = ""
                    Dim strFetusCount1 As String = ""
                    Dim strFetusCount2 As String = ""
                    Dim strPregnancyWeek As String = ""
                    Dim strPregnancyStateType As String = ""
                    Dim strPregnancyStateDetail As String = ""
                    Dim strMotherBirthEra As String = ""
                    Dim strMotherBirthDate As String = ""
                    Dim strBeforeResultUnknown As String = ""
                    Dim strBirthFetusCount As String = ""
                    Dim strDeadFetusCount As String = ""
                    ' Fetus, pregnancy and mother fields are filled only for an age of exactly 0;
                    ' for any other age, including the -1 default, columns 57 to 68 are written
                    ' blank.
                    If intAge = 0 Then
                        strFetusWeight = objDbData.xmlInputData.strFetusWeight
                        strFetusType = objDbData.xmlInputData.strFetusType
                        strFetusCount1 = ""
                        strFetusCount2 = ""
                        ' The fetus count is split only for fetus type "2": up to two characters
                        ' go whole into the first part; three or more are cut after the second, so
                        ' "0102" gives "01" and "02".
                        If objDbData.xmlInputData.strFetusType.Equals("2") AndAlso objDbData.xmlInputData.strFetusCount.Length > 0 Then
                            If objDbData.xmlInputData.strFetusCount.Length <= 2 Then
                                strFetusCount1 = objDbData.xmlInputData.strFetusCount.Substring(0, objDbData.xmlInputData.strFetusCount.Length)
                            End If
                            If objDbData.xmlInputData.strFetusCount.Length >= 3 Then
                                strFetusCount1 = objDbData.xmlInputData.strFetusCount.Substring(0, 2)
                                strFetusCount2 = objDbData.xmlInputData.strFetusCount.Substring(2)
                            End If
                        End If
                        If objDbData.xmlInputData.strPregnancyWeek.Length = 0 Then
                            strPregnancyWeek = ""
                        Else
                            strPregnancyWeek = objDbData.xmlInputData.strPregnancyWeek
                        End If
                        strPregnancyStateType = objDbData.xmlInputData.strPregnancyStateType
                        ' Pregnancy detail is carried only for state type "2"; the type itself is
                        ' always copied when age is 0.
                        If objDbData.xmlInputData.strPregnancyStateType.Equals("2") Then
                            strPregnancyStateDetail = objDbData.xmlInputData.strPregnancyDtateDetail
                        Else
                            strPregnancyStateDetail = ""
                        End If
                        ' An unknown mother's birth gives era "3". A known date is padded as the
                        ' person's birth date is, but only era results 4 and 3 are mapped, to "1"
                        ' and "2", and other results leave the era blank.
                        If objDbData.xmlInputData.blnMotherBirthUnknown Then
                            strMotherBirthEra = "3"
                            strMotherBirthDate = ""
                        ElseIf objDbData.xmlInputData.blnMotherBirthDateFlg Then
                            strWork = objDbData.xmlInputData.strMotherBirthDate & "0101"
                            strWork = strWork.Substring(0, 8)
                            Dim dtmMotherBirthDate As DateTime = DateTime.Parse(Format(CInt(strWork), "0000/00/00"))
                            Select Case getcommon.getEraForWarekiDate(dtmMotherBirthDate)
                                Case 4 : strMotherBirthEra = "1"
                                Case 3 : strMotherBirthEra = "2"
                            End Select
                            strMotherBirthDate = getcommon.getWarekiFullDate(objDbData.xmlInputData.strMotherBirthDate)
                        Else
                            strMotherBirthEra = ""
                            strMotherBirthDate = ""
                        End If
                        ' When the earlier-result flag is unknown, "1" is written and both counts
                        ' are blank; otherwise "0" and the two stored counts.
                        If objDbData.xmlInputData.blnBeforeResultUnknown Then
                            strBeforeResultUnknown = "1"
                            strBirthFetusCount = ""
                            strDeadFetusCount = ""
                        Else
                            strBeforeResultUnknown = "0"
                            strBirthFetusCount = objDbData.xmlInputData.strBirthFetusCount
                            strDeadFetusCount = objDbData.xmlInputData.strDeadFetsuCount
                        End If
                    End If

                    ' 法医情報-年齢
                    Dim strJudgeAgeUnknown As String = ""
                    Dim strJudgeAgeYear As String = ""
                    Dim strJudgeAgeMonthday As String = ""
                    Dim strJudgeAgeDetail As String = ""
                    ' A judged age marked unknown writes "1" and blanks year and month-day;
                    ' otherwise "0" and the trimmed-nonempty values as stored.
                    If objDbData.xmlInputData.blnJudgeAgeUnknown Then
                        strJudgeAgeUnknown = "1"
                        strJudgeAgeYear = ""
                        strJudgeAgeMonthday = ""
                    Else
                        strJudgeAgeUnknown = "0"
                        If Trim(objDbData.xmlInputData.strJudgeAgeYear).Length > 0 Then
                            strJudgeAgeYear = objDbData.xmlInputData.strJudgeAgeYear
                        Else
                            strJudgeAgeYear = ""
                        End If
                        If Trim(objDbData.xmlInputData.strJudgeAgeMonthday).Length > 0 Then
                            strJudgeAgeMonthday = objDbData.xmlInputData.strJudgeAgeMonthday
                        End If
                    End If
                    ' The judged-age detail text is written whether or not the age is marked
                    ' unknown.
                    strJudgeAgeDetail = objDbData.xmlInputData.strJudgeAgeDetail

                    ' その他詳細
                    Dim strKeywordOther As String = ""
                    ' The free text for other keywords is exported only when keyword 25 is set.
                    If objDbData.xmlInputData.blnKeyword25 Then
                        strKeywordOther = objDbData.xmlInputData.strKeyword_other
                    Else
                        strKeywordOther = ""
                    End If

                    ' シートへ出力
                    objSheet = objBook.Worksheets(1)
                    ' Columns 1 and 5 come from configuration, not from the record, so they hold
                    ' the same values on every written row.
                    objSheet.Cells(db_outputExcelCount, 1) = getConfig.ForensicMedicineCode
                    objSheet.Cells(db_outputExcelCount, 2) = objDbData.xmlInputData.strAppraisalNo1
                    objSheet.Cells(db_outputExcelCount, 3) = objDbData.xmlInputData.strAppraisalNo2
                    objSheet.Cells(db_outputExcelCount, 4) = objDbData.xmlInputData.strAppraisalType
                    objSheet.Cells(db_outputExcelCount, 5) = getConfig.ForensicMedicineName
                    objSheet.Cells(db_outputExcelCount, 6) = objDbData.xmlInputData.strPersonName
                    objSheet.Cells(db_outputExcelCount, 7) = objDbData.xmlInputData.strPersonSex
                    objSheet.Cells(db_outputExcelCount, 8) = strBirthEra
                    objSheet.Cells(db_outputExcelCount, 9) = strBirthDate
                    objSheet.Cells(db_outputExcelCount, 10) = strBirthTimeKbn
                    objSheet.Cells(db_outputExcelCount, 11) = strBirthTime
                    objSheet.Cells(db_outputExcelCount, 12) = strDeadUnknown
                    objSheet.Cells(db_outputExcelCount, 13) = strDeadDate
                    objSheet.Cells(db_outputExcelCount, 14) = strDeadTimeKbn
                    objSheet.Cells(db_outputExcelCount, 15) = strDeadTime
                    objSheet.Cells(db_outputExcelCount, 16) = strDeadSince
                    objSheet.Cells(db_outputExcelCount, 17) = strDeadHearsay
                    objSheet.Cells(db_outputExcelCount, 18) = objDbData.xmlInputData.strDeadPlaceType
                    objSheet.Cells(db_outputExcelCount, 19) = objDbData.xmlInputData.strDeadPlaceDetail
                    objSheet.Cells(db_outputExcelCount, 20) = strDeadPlaceDiscovery
                    objSheet.Cells(db_outputExcelCount, 21) = strDeadPlaceFacility
                    objSheet.Cells(db_outputExcelCount, 22) = objDbData.xmlInputData.strDeadCause1
                    objSheet.Cells(db_outputExcelCount, 23) = objDbData.xmlInputData.strDeadTerm1
                    objSheet.Cells(db_outputExcelCount, 24) = objDbData.xmlInputData.strDeadCause2
                    objSheet.Cells(db_outputExcelCount, 25) = objDbData.xmlInputData.strDeadTerm2
                    objSheet.Cells(db_outputExcelCount, 26) = objDbData.xmlInputData.strDeadCause3
                    objSheet.Cells(db_outputExcelCount, 27) = objDbData.xmlInputData.strDeadTerm3
                    objSheet.Cells(db_outputExcelCount, 28) = objDbData.xmlInputData.strDeadCause4
                    objSheet.Cells(db_outputExcelCount, 29) = objDbData.xmlInputData.strDeadTerm4
                    objSheet.Cells(db_outputExcelCount, 30) = objDbData.xmlInputData.strDeadCause5
                    objSheet.Cells(db_outputExcelCount, 31) = objDbData.xmlInputData.strDeadTerm5
                    objSheet.Cells(db_outputExcelCount, 32) = strDeadOpe
                    objSheet.Cells(db_outputExcelCount, 33) = strDeadOpeDetail
                    objSheet.Cells(db_outputExcelCount, 34) = strDeadOpeEra
                    objSheet.Cells(db_outputExcelCount, 35) = strDeadOpeDate
                    objSheet.Cells(db_outputExcelCount, 36) = strDeadAutopsy
                    objSheet.Cells(db_outputExcelCount, 37) = strDeadAutopsyDetail
                    objSheet.Cells(db_outputExcelCount, 38) = objDbData.xmlInputData.strDeadCauseType
                    objSheet.Cells(db_outputExcelCount, 39) = strInjuryEra
                    objSheet.Cells(db_outputExcelCount, 40) = strInjuryDate
                    objSheet.Cells(db_outputExcelCount, 41) = strInjuryTimeKbn
                    objSheet.Cells(db_outputExcelCount, 42) = strInjuryTime
                    objSheet.Cells(db_outputExcelCount, 43) = strInjurySince
                    objSheet.Cells(db_outputExcelCount, 44) = strInjuryPlaceType01
                    objSheet.Cells(db_outputExcelCount, 45) = strInjuryPlaceType02
                    objSheet.Cells(db_outputExcelCount, 46) = strInjuryPlaceType03
                    objSheet.Cells(db_outputExcelCount, 47) = strInjuryPlaceType04
                    objSheet.Cells(db_outputExcelCount, 48) = strInjuryPlaceType05
                    objSheet.Cells(db_outputExcelCount, 49) = strInjuryPlaceTypeDetail
                    objSheet.Cells(db_outputExcelCount, 50) = objDbData.xmlInputData.strInjuryPlaceAddress1
                    objSheet.Cells(db_outputExcelCount, 51) = objDbData.xmlInputData.strInjuryPlacePref
                    objSheet.Cells(db_outputExcelCount, 52) = objDbData.xmlInputData.strInjuryPlaceAddress2
                    objSheet.Cells(db_outputExcelCount, 53) = objDbData.xmlInputData.strInjuryPlaceCity
                    objSheet.Cells(db_outputExcelCount, 54) = objDbData.xmlInputData.strInjuryPlaceAddress3
                    objSheet.Cells(db_outputExcelCount, 55) = objDbData.xmlInputData.strInjuryPlaceDistrict
                    objSheet.Cells(db_outputExcelCount, 56) = objDbData.xmlInputData.strInjuryOpeDetail
                    objSheet.Cells(db_outputExcelCount, 57) = strFetusWeight
                    objSheet.Cells(db_outputExcelCount, 58) = strFetusType
                    objSheet.Cells(db_outputExcelCount, 59) = strFetusCount1
                    objSheet.Cells(db_outputExcelCount, 60) = strFetusCount2
                    objSheet.Cells(db_outputExcelCount, 61) = strPregnancyWeek
                    objSheet.Cells(db_outputExcelCount, 62) = strPregnancyStateType
                    objSheet.Cells(db_outputExcelCount, 63) = strPregnancyStateDetail
                    objSheet.Cells(db_outputExcelCount, 64) = strMotherBirthEra
                    objSheet.Cells(db_outputExcelCount, 65) = strMotherBirthDate
                    objSheet.Cells(db_outputExcelCount, 66) = strBeforeResultUnknown
                    objSheet.Cells(db_outputExcelCount, 67) = strBirthFetusCount
                    objSheet.Cells(db_outputExcelCount, 68) = strDeadFetusCount
                    objSheet.Cells(db_outputExcelCount, 69) = objDbData.xmlInputData.strSupplementary
                    ' Diagnosis and print dates are always converted to text here, while the grid
                    ' shows them only when their own flags are set.
                    objSheet.Cells(db_outputExcelCount, 70) = getcommon.getWarekiFullDate(objDbData.xmlInputData.dtmDiagnosisDate)
                    objSheet.Cells(db_outputExcelCount, 71) = getcommon.getWarekiFullDate(objDbData.xmlInputData.dtmPrintDate)
                    objSheet.Cells(db_outputExcelCount, 72) = objDbData.xmlInputData.strDoctorAddress
                    ' The doctor's two name parts are joined with a full-width space, the same way
                    ' as the grid's doctor column.
                    objSheet.Cells(db_outputExcelCount, 73) = objDbData.xmlInputData.strDoctorName1 & "　" & objDbData.xmlInputData.strDoctorName2
                    ' Inspection items in columns 74 to 83 are written as "1" or "0" through
                    ' ConvertBooleanToString.
                    objSheet.Cells(db_outputExcelCount, 74) = ConvertBooleanToString(objDbData.xmlInputData.blnBloodType)
                    objSheet.Cells(db_outputExcelCount, 75) = ConvertBooleanToString(objDbData.xmlInputData.blnAlcohol)
                    objSheet.Cells(db_outputExcelCount, 76) = ConvertBooleanToString(objDbData.xmlInputData.blnCarbonMonoxide)
                    objSheet.Cells(db_outputExcelCount, 77) = ConvertBooleanToString(objDbData.xmlInputData.blnTriAge)
                    objSheet.Cells(db_outputExcelCount, 78) = ConvertBooleanToString(objDbData.xmlInputData.blnTissue)
                    objSheet.Cells(db_outputExcelCount, 79) = ConvertBooleanToString(objDbData.xmlInputData.blnSemen)
                    objSheet.Cells(db_outputExcelCount, 80) = ConvertBooleanToString(objDbData.xmlInputData.blnPlankton)
                    objSheet.Cells(db_outputExcelCount, 81) = ConvertBooleanToString(objDbData.xmlInputData.blnBloodBiochemistry)
                    objSheet.Cells(db_outputExcelCount, 82) = ConvertBooleanToString(objDbData.xmlInputData.blnDna)
                    objSheet.Cells(db_outputExcelCount, 83) = ConvertBooleanToString(objDbData.xmlInputData.blnPoisonMedicine)
                    objSheet.Cells(db_outputExcelCount, 84) = objDbData.xmlInputData.strFreeMemo
                    objSheet.Cells(db_outputExcelCount, 85) = objDbData.xmlInputData.strJudgeDeadCause
                    objSheet.Cells(db_outputExcelCount, 86) = strJudgeAgeUnknown
                    objSheet.Cells(db_outputExcelCount, 87) = strJudgeAgeYear
                    objSheet.Cells(db_outputExcelCount, 88) = strJudgeAgeMonthday
                    objSheet.Cells(db_outputExcelCount, 89) = strJudgeAgeDetail
                    objSheet.Cells(db_outputExcelCount, 90) = objDbData.xmlInputData.strJudgeTimeToDeath
                    objSheet.Cells(db_outputExcelCount, 91) = objDbData.xmlInputData.strJudgePostmortemProgressTime
                    objSheet.Cells(db_outputExcelCount, 92) = objDbData.xmlInputData.strJudgeCaseDetail
                    objSheet.Cells(db_outputExcelCount, 93) = objDbData.xmlInputData.strJudgeAutopsyObservation
                    objSheet.Cells(db_outputExcelCount, 94) = objDbData.xmlInputData.strIcdCode1
                    objSheet.Cells(db_outputExcelCount, 95) = objDbData.xmlInputData.strIcdCode1Kanrino
                    objSheet.Cells(db_outputExcelCount, 96) = objDbData.xmlInputData.strIcdCode2
                    objSheet.Cells(db_outputExcelCount, 97) = objDbData.xmlInputData.strIcdCode2Kanrino
                    objSheet.Cells(db_outputExcelCount, 98) = objDbData.xmlInputData.strIcdCode3
                    objSheet.Cells(db_outputExcelCount, 99) = objDbData.xmlInputData.strIcdCode3Kanrino
                    objSheet.Cells(db_outputExcelCount, 100) = objDbData.xmlInputData.strIcdSupplementaryCode
                    objSheet.Cells(db_outputExcelCount, 101) = objDbData.xmlInputData.strIcdPlaceCode
                    objSheet.Cells(db_outputExcelCount, 102) = objDbData.xmlInputData.strIcdActivityCode
                    objSheet.Cells(db_outputExcelCount, 103) = objDbData.xmlInputData.strIcdComment
                    ' Keywords 01 to 25 occupy columns 104 to 128 in order, each as "1" or "0",
                    ' and the other-keyword text follows in column 129.
                    objSheet.Cells(db_outputExcelCount, 104) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword01)
                    objSheet.Cells(db_outputExcelCount, 105) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword02)
                    objSheet.Cells(db_outputExcelCount, 106) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword03)
                    objSheet.Cells(db_outputExcelCount, 107) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword04)
                    objSheet.Cells(db_outputExcelCount, 108) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword05)
                    objSheet.Cells(db_outputExcelCount, 109) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword06)
                    objSheet.Cells(db_outputExcelCount, 110) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword07)
                    objSheet.Cells(db_outputExcelCount, 111) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword08)
                    objSheet.Cells(db_outputExcelCount, 112) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword09)
                    objSheet.Cells(db_outputExcelCount, 113) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword10)
                    objSheet.Cells(db_outputExcelCount, 114) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword11)
                    objSheet.Cells(db_outputExcelCount, 115) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword12)
                    objSheet.Cells(db_outputExcelCount, 116) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword13)
                    objSheet.Cells(db_outputExcelCount, 117) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword14)
                    objSheet.Cells(db_outputExcelCount, 118) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword15)
                    objSheet.Cells(db_outputExcelCount, 119) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword16)
                    objSheet.Cells(db_outputExcelCount, 120) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword17)
                    objSheet.Cells(db_outputExcelCount, 121) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword18)
                    objSheet.Cells(db_outputExcelCount, 122) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword19)
                    objSheet.Cells(db_outputExcelCount, 123) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword20)
                    objSheet.Cells(db_outputExcelCount, 124) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword21)
                    objSheet.Cells(db_outputExcelCount, 125) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword22)
                    objSheet.Cells(db_outputExcelCount, 126) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword23)
                    objSheet.Cells(db_outputExcelCount, 127) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword24)
                    objSheet.Cells(db_outputExcelCount, 128) = ConvertBooleanToString(objDbData.xmlInputData.blnKeyword25)
                    objSheet.Cells(db_outputExcelCount, 129) = strKeywordOther

                    ' 一時保存フラグ処理
                    If objDbData.blnTemporaryFlg Then
                        ' Column 130 holds the temporary-save flag as "1" or "0".
                        objSheet.Cells(db_outputExcelCount, 130) = "1"
                    Else
                        objSheet.Cells(db_outputExcelCount, 130) = "0"
                    End If

                    ' AutoFit runs on the whole sheet after each written record, so it repeats
                    ' once per selected row.
                    objSheet.Columns.AutoFit()
                    objSheet.Rows.AutoFit()

                End If

            Next

            '保存先設定
            Dim sfd As New SaveFileDialog()
            ' Stays empty unless the dialog is confirmed; an empty path later skips SaveAs.
            Dim strFilePath As String = ""

            '[ダイアログのタイトル]を指定する
            '何も指定しない（空の文字列）の時は、「開く」または「保存」になる
            sfd.Title = "データ保存エクセルの保存先"

            '初期表示するディレクトリを指定する
            sfd.InitialDirectory = System.Windows.Forms.Application.StartupPath

            'デフォルトの[ファイル名]を指定する
            sfd.FileName = "データ保存" & Format(Now, "yyyyMMddHHmmss") & ".xls"
            '[ファイルの種類]に表示されるオプションを指定する
            sfd.Filter = _
                "Microsoft Office Excel ブック (*.xls)|*.xls"

            '[ファイルの種類]ではじめに選択されるものを指定する
            sfd.FilterIndex = 1

            ' With False the dialog does not put the process's current directory back after the
            ' user navigates.
            sfd.RestoreDirectory = False

            'ダイアログを表示する
            If sfd.ShowDialog() = DialogResult.OK Then
                '[保存]ボタンがクリックされたとき
                strFilePath = sfd.FileName
            End If
            'リソースを解放する
            sfd.Dispose()
            sfd = Nothing

            ' If the dialog was cancelled, nothing is saved and the filled workbook is thrown away
            ' by Close(False) below.
            If strFilePath.Length > 0 Then
                'Excel形式 名前をつけて保存
                objBook.SaveAs(strFilePath)
                MsgBox("エクセルの作成保存をしました。")
            End If

            '終了処理
            If System.Runtime.InteropServices.Marshal.IsComObject(objSheet) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objSheet)
            ' COM references are released from the innermost object outward, sheet, workbook,
            ' workbooks, then the application, and each variable is set to Nothing.
            objSheet = Nothing

            ' Close(False) discards unsaved changes, so the template file on disk is not touched.
            objBook.Close(False)
            If System.Runtime.InteropServices.Marshal.IsComObject(objBook) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objBook)
            objBook = Nothing
            objBooks.Close()
            If System.Runtime.InteropServices.Marshal.IsComObject(objBooks) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objBooks)
            objBooks = Nothing

            ' Quit is called before the application object is released, so the Excel instance this
            ' handler started is told to exit.
            objExcel.Quit()
            If System.Runtime.InteropServices.Marshal.IsComObject(objExcel) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
            objExcel = Nothing
        Catch ex As Exception
            ' The exception message is shown after the fixed failure text.
            MsgBox("エクセル作成に失敗しました。" & ex.Message)
        End Try

    End Sub

#Region "別処理"

    '初期処理
    Private Sub Disp()
        ' The flag is raised around initialisation and cleared after the grid is filled.
        mblnLoad = True

        ' initForm must run first: it creates the 29 columns that setDataGridView fills and loads
        ' mobjDbData.
        initForm()
        setDataGridView()

        mblnLoad = False

    End Sub

    'フォーム初期化
    Private Sub initForm()
        ' The search box starts empty, which matches the empty search string used for the first
        ' query.
        txtSearchText.Text = Nothing

        'データグリッドビュー初期化
        initDataGridView()

        'データ取得
        Dim adb As New clsCorpseDiagnosis
        ' The first load uses an empty search string with the same other arguments as
        ' executeSearch.
        mblnDataExists = ((adb.selectData("", True, True, "1")) AndAlso (adb.ItemsCount > 0))
        If mblnDataExists Then
            mobjDbData = adb.Items
        End If

        ' With no data the search box and grid are disabled.
        txtSearchText.Enabled = mblnDataExists
        grdList.Enabled = mblnDataExists

    End Sub

    'データグリッドビュー初期化
    Private Sub initDataGridView()
        'データグリッドビュー初期化
        grdList.Rows.Clear()
        ' Columns are rebuilt from scratch, so column 0 is the checkbox column read by every
        ' selection and export loop.
        grdList.Columns.Clear()

        '選択
        Dim ccCheck As New DataGridViewCheckBoxColumn
        ' The checkbox column is the only editable column.
        ccCheck.SortMode = DataGridViewColumnSortMode.NotSortable
        ccCheck.HeaderText = "出力対象"
        ccCheck.ReadOnly = False
        grdList.Columns.Add(ccCheck)

        '名称一覧
        Dim ccTextLabel As DataGridViewTextBoxColumn
        ' 28 read-only text columns in this order; with the checkbox they make 29, and the values
        ' given to Rows.Add in setDataGridView must follow exactly this order.
        For Each strHeader As String _
         In New String() _
         {"鑑定番号１", "鑑定番号２", "被験者番号", "保存種類", "保存時刻", _
         "氏名", "医師名", "（ア）直接死因", "性別", "生年月日", _
         "死亡したとき", "検案年月日", "検案書発行年月日", "鑑定種類", "死亡したところの種別", _
         "死亡したところ", "発見", "施設名", "手術有無", "解剖有無", _
         "死因の種類", "傷害が発生したとき", "傷害発生場所の種別（住居）", "傷害発生場所の種別（工場）", "傷害発生場所の種別（道路）", _
         "傷害発生場所の種別（その他）", "傷害発生場所の種別（発見）", "傷害が発生したところ"}

            ccTextLabel = New DataGridViewTextBoxColumn
            With ccTextLabel
                .SortMode = DataGridViewColumnSortMode.NotSortable
                .HeaderText = strHeader
                .ReadOnly = True
            End With
            grdList.Columns.Add(ccTextLabel)
        Next

        'データグリッドビューの列幅を表示分の文字数に自動調整
        grdList.AutoResizeColumns()

    End Sub

    'グリッドセット
    Private Sub setDataGridView()

        'データグリッドビュー初期化
        grdList.Rows.Clear()

        'データセット
        If mblnDataExists Then
            ' Rows are added in array order, which lets other handlers map grid row i to
            ' mobjDbData(i).
            For Each cls As DbData In mobjDbData

                ' Each new row starts unchecked; selection comes later from the buttons or the
                ' user.
                Dim blnInsertCheckFlg As Boolean            ' チェックボックス用
                Dim strKanteiNo1 As String          ' 被験者番号

                ' チェックボックスチェック
                blnInsertCheckFlg = False

                ' 被験者番号
                strKanteiNo1 = cls.strOdmSendNumber

                ' 保存種類
                Dim txt_kantei_hozon_syurui As String
                txt_kantei_hozon_syurui = ""
                Select Case cls.blnTemporaryFlg
                    Case "0" : txt_kantei_hozon_syurui = "確定"
                    Case "1" : txt_kantei_hozon_syurui = "一時"
                    Case Else : txt_kantei_hozon_syurui = ""
                End Select

                ' 保存時刻
                Dim dtmOdmHozonDateTime As Date
                ' strSaveDate is read as a 14-digit number and formatted as "0000/00/00 00:00:00",
                ' so its first eight digits become the date and its last six the time before
                ' parsing.
                dtmOdmHozonDateTime = DateTime.Parse(Format(CLng(cls.strSaveDate), "0000/00/00 00:00:00"))

                ' 性別
                Dim strPersonSex As String

                strPersonSex = ""
                ' Sex codes "1" to "3" become display labels; any other value shows blank.
                Select Case cls.xmlInputData.strPersonSex
                    Case "1" : strPersonSex = "男"
                    Case "2" : strPersonSex = "女"
                    Case "3" : strPersonSex = "不詳"
                    Case Else : strPersonSex = ""
                End Select

                ' 生年月日
                Dim txtPersonBirthDate As String
                txtPersonBirthDate = ""
                If cls.xmlInputData.blnPersonBirthDateFlg Then
                    ' Birth date display depends on length: four characters are shown as is, six
                    ' as yyyy/MM, eight as yyyy/MM/dd, and any other length as blank.
                    Select Case cls.xmlInputData.strPersonBirthDate.Length
                        Case 4 : txtPersonBirthDate = cls.xmlInputData.strPersonBirthDate
                        Case 6
                            txtPersonBirthDate = Format(CInt(cls.xmlInputData.strPersonBirthDate), "0000/00")
                        Case 8
                            txtPersonBirthDate = Format(CInt(cls.xmlInputData.strPersonBirthDate), "0000/00/00")
                        Case Else : txtPersonBirthDate = ""
                    End Select
                End If

                ' 死亡したとき
                Dim strDeadDate As String
                strDeadDate = ""
                If cls.xmlInputData.blnDeadDateFlg Then
                    Select Case cls.xmlInputData.strDeadDate.Length
                        Case 4
                            strDeadDate = cls.xmlInputData.strDeadDate
                        Case 6
                            strDeadDate = Format(CInt(cls.xmlInputData.strDeadDate), "0000/00")
                        Case 8
                            strDeadDate = Format(CInt(cls.xmlInputData.strDeadDate), "0000/00/00")
                        Case Else
                            strDeadDate = ""
                    End Select
                End If

                ' 検案年月日
                Dim txtDiagnosisDate As String
                txtDiagnosisDate = ""
                If cls.xmlInputData.blnDiagnosisDateFlg Then
                    ' Diagnosis and print dates are shown only when their flags are set; the date
                    ' is converted to text when it is assigned.
                    txtDiagnosisDate = cls.xmlInputData.dtmDiagnosisDate
                End If

                ' 検案書発行年月日
                Dim txtPrintDate As String
                txtPrintDate = ""
                If cls.xmlInputData.blnPrintDateFlg Then
                    txtPrintDate = cls.xmlInputData.dtmPrintDate
                End If

                ' 鑑定種類
                Dim strAppraisalType As String

                strAppraisalType = ""
                ' Appraisal codes "1" to "5" become display labels; other values show blank.
                Select Case cls.xmlInputData.strAppraisalType
                    Case "1" : strAppraisalType = "司法"
                    Case "2" : strAppraisalType = "行政"
                    Case "3" : strAppraisalType = "承諾"
                    Case "4" : strAppraisalType = "検案"
                    Case "5" : strAppraisalType = "その他"
                    Case Else : strAppraisalType = ""
                End Select

                ' 死亡したところの種別
                Dim strDeadPlaceTypeName As String

                strDeadPlaceTypeName = ""
                ' Place codes "1" to "7" become display labels; other values show blank.
                Select Case cls.xmlInputData.strDeadPlaceType
                    Case "1" : strDeadPlaceTypeName = "病院"
                    Case "2" : strDeadPlaceTypeName = "診療所"
                    Case "3" : strDeadPlaceTypeName = "介護老人保健施設"
                    Case "4" : strDeadPlaceTypeName = "助産所"
                    Case "5" : strDeadPlaceTypeName = "老人ホーム"
                    Case "6" : strDeadPlaceTypeName = "自宅"
                    Case "7" : strDeadPlaceTypeName = "その他"
                    Case Else : strDeadPlaceTypeName = ""
                End Select

                ' 発見
                Dim strDiscovery As String

                strDiscovery = ""
                ' Yes/no flags in the grid are shown as "○" when set and blank when not.
                If cls.xmlInputData.blnDeadPlaceDiscovery Then
                    strDiscovery = "○"
                End If

                ' 手術
                Dim strHadOperation As String

                strHadOperation = ""
                If cls.xmlInputData.blnDeadOpeFlg Then
                    strHadOperation = "○"
                End If

                ' 解剖
                Dim strHadAutopsy As String

                strHadAutopsy = ""
                If cls.xmlInputData.blnDeadAutopsyFlg Then
                    strHadAutopsy = "○"
                End If

                ' 死因の種類
                Dim strDeadCauseTypeName As String
                strDeadCauseTypeName = ""
                ' Cause codes are two-digit strings, so "1" without its leading zero shows blank.
                Select Case cls.xmlInputData.strDeadCauseType
                    Case "01" : strDeadCauseTypeName = "病死及び自然死"
                    Case "02" : strDeadCauseTypeName = "交通事故"
                    Case "03" : strDeadCauseTypeName = "転倒・転落"
                    Case "04" : strDeadCauseTypeName = "溺水"
                    Case "05" : strDeadCauseTypeName = "煙、火災及び火焔による傷害"
                    Case "06" : strDeadCauseTypeName = "窒息"
                    Case "07" : strDeadCauseTypeName = "中毒"
                    Case "08" : strDeadCauseTypeName = "その他"
                    Case "09" : strDeadCauseTypeName = "自殺"
                    Case "10" : strDeadCauseTypeName = "他殺"
                    Case "11" : strDeadCauseTypeName = "その他及び不詳の外因"
                    Case "12" : strDeadCauseTypeName = "不詳の死"
                    Case Else : strDeadCauseTypeName = ""
                End Select

                ' 傷害が発生したとき
                Dim txtInjuryDate As String
                txtInjuryDate = ""
                If cls.xmlInputData.blnInjuryDateFlg Then
                    ' Unlike the birth and death columns, the injury date comes from a DateTime
                    ' and is formatted as yyyy/MM/dd.
                    txtInjuryDate = Format(cls.xmlInputData.dtmInjuryDate, "yyyy/MM/dd")
                End If

                ' 傷害発生場所の種別（住居）
                Dim txtInjuryPlaceTypeName01 As String

                txtInjuryPlaceTypeName01 = ""
                If cls.xmlInputData.blnInjuryPlaceType01 Then
                    txtInjuryPlaceTypeName01 = "○"
                End If

                ' 傷害発生場所の種別（工場）
                Dim txtInjuryPlaceTypeName02 As String

                txtInjuryPlaceTypeName02 = ""
                If cls.xmlInputData.blnInjuryPlaceType02 Then
                    txtInjuryPlaceTypeName02 = "○"
                End If

                ' 傷害発生場所の種別（道路）
                Dim txtInjuryPlaceTypeName03 As String

                txtInjuryPlaceTypeName03 = ""
                If cls.xmlInputData.blnInjuryPlaceType03 Then
                    txtInjuryPlaceTypeName03 = "○"
                End If

                ' 傷害発生場所の種別（その他）
                Dim txtInjuryPlaceTypeName04 As String

                txtInjuryPlaceTypeName04 = ""
                If cls.xmlInputData.blnInjuryPlaceType04 Then
                    txtInjuryPlaceTypeName04 = "○"
                End If

                ' 傷害発生場所の種別（発見）
                Dim txtInjuryPlaceTypeName05 As String

                txtInjuryPlaceTypeName05 = ""
                If cls.xmlInputData.blnInjuryPlaceType05 Then
                    txtInjuryPlaceTypeName05 = "○"
                End If

                ' 傷害が発生したところ
                Dim txtHappendPlace As String

                ' The six address parts are joined with no separator, in the same order as columns
                ' 50 to 55 of the export.
                txtHappendPlace = cls.xmlInputData.strInjuryPlaceAddress1 & _
                       cls.xmlInputData.strInjuryPlacePref & _
                       cls.xmlInputData.strInjuryPlaceAddress2 & _
                       cls.xmlInputData.strInjuryPlaceCity & _
                       cls.xmlInputData.strInjuryPlaceAddress3 & _
                       cls.xmlInputData.strInjuryPlaceDistrict

                ' 実行文を作成
                grdList.Rows.Add(
                       blnInsertCheckFlg,
                       cls.strAppraisalNo1,
                       cls.strAppraisalNo2,
                       strKanteiNo1,
                       txt_kantei_hozon_syurui,
                       dtmOdmHozonDateTime,
                       cls.xmlInputData.strPersonName,
                       cls.xmlInputData.strDoctorName1 & "　" & cls.xmlInputData.strDoctorName2,
                       cls.xmlInputData.strDeadCause1,
                       strPersonSex,
                       txtPersonBirthDate,
                       strDeadDate,
                       txtDiagnosisDate,
                       txtPrintDate,
                       strAppraisalType,
                       strDeadPlaceTypeName,
                       cls.xmlInputData.strDeadPlaceDetail,
                       strDiscovery,
                       cls.xmlInputData.strDeadPlaceFacility,
                       strHadOperation,
                       strHadAutopsy,
                       strDeadCauseTypeName,
                       txtInjuryDate,
                       txtInjuryPlaceTypeName01,
                       txtInjuryPlaceTypeName02,
                       txtInjuryPlaceTypeName03,
                       txtInjuryPlaceTypeName04,
                       txtInjuryPlaceTypeName05,
                       txtHappendPlace
                      )

                ' 削除済み
                If cls.blnPastFlg Then
                    ' Rows.Count - 1 is the row just added; records with blnPastFlg get every cell
                    ' silver, and others are reset to Color.Empty.
                    For intLoop As Integer = 0 To grdList.Columns.Count - 1
                        grdList.Item(intLoop, grdList.Rows.Count - 1).Style.BackColor = Color.Silver
                    Next
                Else
                    For intLoop As Integer = 0 To grdList.Columns.Count - 1
                        grdList.Item(intLoop, grdList.Rows.Count - 1).Style.BackColor = Color.Empty
                    Next
                End If

            Next

        End If

        'データグリッドビューの列幅を表示分の文字数に自動調整
        grdList.AutoResizeColumns()

        '列幅を手動で調整
        gridManualResizeColumns()

    End Sub

    'データグリッドビューの列幅を追加調整
    Private Sub gridManualResizeColumns()
        ' Adds 10 pixels to every column; it runs after AutoResizeColumns, which would otherwise
        ' replace these widths.
        For intLoop As Integer = 0 To grdList.Columns.Count - 1
            grdList.Columns(intLoop).Width = grdList.Columns(intLoop).Width + 10
        Next

    End Sub

    'チェックボックスのチェックカウント
    Private Function checkSelectColumn() As Boolean
        Dim blnResult As Boolean = False
        ' Reset first, so repeated calls do not add up counts.
        mintSelectCount = 0

        For intLoop As Integer = 0 To grdList.Rows.Count - 1
            ' A row counts when its checkbox value converts to True.
            If CBool(grdList(0, intLoop).Value) Then
                blnResult = True
                mintSelectCount = mintSelectCount + 1
            End If
        Next

        Return blnResult

    End Function

    '年月日計算
    Private Sub calculateAge(ByVal dtmFromDate As DateTime, ByVal dtmToDate As DateTime, ByRef intAge As Integer, ByRef intMonth As Integer, ByRef intDay As Integer)

        ' The age is the difference in years, lowered by one if the end month and day come before
        ' the start month and day.
        intAge = dtmToDate.Year - dtmFromDate.Year
        ' Month*100+Day packs month and day into one comparable number, e.g. 03/10 becomes 310 and
        ' 03/20 becomes 320; a negative difference means the anniversary has not yet been reached
        ' in the end year.
        If dtmToDate.Month * 100 + dtmToDate.Day - (dtmFromDate.Month * 100 + dtmFromDate.Day) < 0 Then
            intAge = intAge - 1
        End If

        ' A negative month difference wraps by adding 12, e.g. end month 2 and start month 5 give
        ' -3 and then 9.
        intMonth = dtmToDate.Month - dtmFromDate.Month
        If intMonth < 0 Then
            intMonth = intMonth + 12
        End If

        intDay = dtmToDate.Day - dtmFromDate.Day
        If intDay < 0 Then
            ' A negative day difference borrows the length of the start date's month: start day 20
            ' in a 31-day month and end day 10 give 31-20+10=21. One month is taken back, and -1
            ' wraps to 11, so same month 03/20 to 03/10 ends as 11 months 21 days.
            intDay = DateTime.DaysInMonth(dtmFromDate.Year, dtmFromDate.Month) - dtmFromDate.Day + dtmToDate.Day
            intMonth = intMonth - 1
            If intMonth < 0 Then
                intMonth = 11
            End If
        End If

    End Sub
    ' 項目のチェック判定（0=なし,1=有り)
    Private Function ConvertBooleanToString(ByVal blnValue As Boolean) As String
        ' Returns "1" for True and "0" for False, the flag encoding used by the export columns.
        If blnValue Then
            Return "1"
        Else
            Return "0"
        End If
    End Function


#End Region
End Class
