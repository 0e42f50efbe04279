' Main list screen for appraisal records. It reads settings, fills a grid and a doctor drop-down
' from the database, and opens the entry, print, Excel and transfer screens. Disp rebuilds the
' screen by running initForm, setDataGridView and setDoctorList in that order, with mblnLoad
' raised so the sort radio buttons do not start searches meanwhile. Grid rows are added in the
' same order as mobjDbData, and a double-click uses that order to pick a record. The CSV import
' checks all rows for duplicate appraisal numbers before saving any, then builds input XML, plus
' an ODM string for confirmed rows, and stores each row.
#Region "imports"
Imports Microsoft.VisualBasic.FileIO
#End Region

Public Class frmTop

    '-----------------------------------------------------------
    '定数宣言
    '-----------------------------------------------------------
    Private Const cstrDateYear As String = "年"   '文字列日付の「年」文字（インデックス取得に使用）
    ''' <summary>
    ''' These three markers are searched for in convertDate and convertDateForOdm to decide which
    ''' parts of a date string were given. A value such as Y年M月 contains the year and month markers
    ''' but not the day marker, so it is treated as a year-month value.
    ''' </summary>
    Private Const cstrDateMonth As String = "月"  '文字列日付の「月」文字（インデックス取得に使用）
    Private Const cstrDateDay As String = "日"    '文字列日付の「日」文字（インデックス取得に使用）

    '-----------------------------------------------------------
    '変数宣言
    '-----------------------------------------------------------
    Private mblnLoad As Boolean                                   '画面初期表示フラグ（イベント制御用）
    ''' <summary>
    ''' Set only by initForm and executeSearch, from whether selectData returned at least one item.
    ''' setDataGridView and the double-click handler check it before touching mobjDbData, so a stale
    ''' array from an earlier search is never shown or opened.
    ''' </summary>
    Private mblnDataExists As Boolean = False                     '編集するデータが存在するか
    ''' <summary>
    ''' Holds the records in the same order as the grid rows. grdSearchResult_CellDoubleClick
    ''' indexes it by the clicked row index. Keeping that working depends on setDataGridView adding
    ''' exactly one row per element and on the columns staying unsortable.
    ''' </summary>
    Private mobjDbData() As clsCorpseDiagnosis.DbData             '鑑定情報
    Private mblnReloadFlg As Boolean                              '再表示要否フラグ
    ''' <summary>
    ''' Filled once in frmTop_Load through getConfigXml. It supplies ForensicMedicineCode for the
    ''' Excel export and the CSV import, and the address set used in createXmlOdmData.
    ''' </summary>
    Private mobjConfig As New config                              '設定
    Private mblnDoctorList As Boolean = False                     '医師プルダウンデータの設定フラグ
    ''' <summary>
    ''' Runs in parallel with cboDoctor.Items: the code at index i belongs to the drop-down entry at
    ''' index i. setDoctorList fills both in the same loop, and printReport reads this array by
    ''' cboDoctor.SelectedIndex.
    ''' </summary>
    Private mstrDoctorCode() As String                            '医師プルダウンに対応するコード

#Region "フォーム関連イベント"
    ''' <summary>
    ''' フォームアクティベート時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmTop_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' The form stays on top only while it is active. Every method that opens another window
        ' first clears TopMost, so the child is not buried beneath this form, and restores it
        ' afterwards.
        Me.TopMost = True
    End Sub
    ''' <summary>
    ''' フォームのデアクティベート時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmTop_Deactivate(sender As Object, e As System.EventArgs) Handles Me.Deactivate
        ' Dropping TopMost on deactivation lets windows of other applications come to the front
        ' when the user switches away.
        Me.TopMost = False
    End Sub
    ''' <summary>
    ''' フォームロード時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmTop_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The form is only ever shrunk to fit, never enlarged. For example, a 1400-pixel-wide form
        ' on a 1366-pixel working area becomes 1366 wide, while a smaller form keeps its designed
        ' size.
        Dim objBounds As Rectangle

        Me.mblnReloadFlg = False

        'ディスプレイの表示可能エリアに合わせた画面サイズ設定
        objBounds = Screen.PrimaryScreen.WorkingArea()
        ' WorkingArea excludes the taskbar, so the form fits the space that can actually be seen
        ' on the primary screen.
        If objBounds.Width < Me.Width Then
            Me.Width = objBounds.Width
        End If
        If objBounds.Height < Me.Height Then
            Me.Height = objBounds.Height
        End If

        '設定ファイルXML取得
        Me.mobjConfig.getConfigXml()

        '表示初期化
        Call Disp()

    End Sub
    ''' <summary>
    ''' 終了ボタンクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnEnd_Click(sender As Object, e As System.EventArgs) Handles btnEnd.Click

        '画面を閉じる
        Me.Close()

    End Sub
#End Region

    ''' <summary>
    ''' 新規鑑定入力ボタンクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNewEntry_Click(sender As Object, e As System.EventArgs) Handles btnNewEntry.Click

        '新規鑑定入力画面表示
        Call Me.dispEditForm("", "")

    End Sub

    ''' <summary>
    ''' キーダウンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSearchText_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSearchText.KeyDown

        ' Enter in the search box runs the same search as the button. The box text is passed
        ' unchanged to selectData, together with the current sort choice.
        If e.KeyCode = Keys.Enter Then
            Call Me.executeSearch()
        End If

    End Sub
    ''' <summary>
    ''' 全件クリアボタンクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSearchClear_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchClear.Click

        ' Emptying the text before searching reloads every record under the current sort order,
        ' without rebuilding the columns or the doctor list the way Disp does.
        Me.txtSearchText.Text = ""
        Call Me.executeSearch()

    End Sub
    ''' <summary>
    ''' 検索実行イベント(検索する押下時）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click

        Call Me.executeSearch()

    End Sub
    ''' <summary>
    ''' データダブルクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdSearchResult_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSearchResult.CellDoubleClick
        ' With no data the grid has no record rows, and mobjDbData may still hold results from an
        ' earlier search, so the handler stops here instead of indexing it.
        If Me.mblnDataExists = False Then Exit Sub

        '選択行からデータ取得
        If e.RowIndex = -1 Then
            ' A double-click on the column header reports row index -1. Any other index maps
            ' directly onto mobjDbData. That record's appraisal number 1 and sequence are then
            ' passed to dispEditForm, while the new-entry button passes two empty strings.
            Exit Sub
        End If

        'データ変更画面表示
        Call Me.dispEditForm(Me.mobjDbData(e.RowIndex).strAppraisalNo1, Me.mobjDbData(e.RowIndex).strSeq)

    End Sub
    ''' <summary>
    ''' The settings dialog is modal and is a separate config instance from mobjConfig. TopMost is
    ''' lowered so the dialog can appear above this form. The screen is rebuilt only when the dialog
    ''' sets ReturnFlg.
    ''' </summary>
    Private Sub btnConfigSetting_Click(sender As Object, e As System.EventArgs) Handles btnConfigSetting.Click

        Me.TopMost = False

        '設定画面表示
        Dim objConfig As New config
        ' ShowDialog blocks until the settings window closes, so ReturnFlg is read only after the
        ' user has finished.
        objConfig.ShowDialog()

        '再度画面表示
        If objConfig.ReturnFlg Then
            Call Me.Disp()
        End If
        objConfig.Dispose()
        objConfig = Nothing

        Me.TopMost = True

    End Sub
    ''' <summary>
    ''' The custom display format is recomputed from the picked value every time it changes.
    ''' FormatJPCalendar takes the date as its argument, so the format string can differ from one
    ''' date to another.
    ''' </summary>
    Private Sub dtpFrom_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpFrom.ValueChanged
        Me.dtpFrom.CustomFormat = FormatJPCalendar(Me.dtpFrom.Value)
    End Sub
    ''' <summary>
    ''' Recomputing on visibility changes makes the format match the current value when the picker
    ''' first appears, before any ValueChanged event has fired.
    ''' </summary>
    Private Sub dtpFrom_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles dtpFrom.VisibleChanged
        Me.dtpFrom.CustomFormat = FormatJPCalendar(Me.dtpFrom.Value)
    End Sub
    Private Sub dtpTo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpTo.ValueChanged
        Me.dtpTo.CustomFormat = FormatJPCalendar(Me.dtpTo.Value)
    End Sub
    Private Sub dtpTo_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles dtpTo.VisibleChanged
        Me.dtpTo.CustomFormat = FormatJPCalendar(Me.dtpTo.Value)
    End Sub
    ''' <summary>
    ''' 法医解剖一覧印刷クリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPrintAutopsy_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintAutopsy.Click

        '報告書印刷
        Call Me.printReport("1")

    End Sub
    ''' <summary>
    ''' 死体検案一覧印刷クリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnPrintCorpse_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintCorpse.Click

        '報告書印刷
        Call Me.printReport("2")

    End Sub
    ''' <summary>
    ''' 鑑定例概要のエクセル出力ボタンクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnWriteExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnWriteExcel.Click
        ' Exports one worksheet row per record into a copy of the judge_base.xls template.
        ' selectData is called with empty search text, True, False and sort key "1". Initialising
        ' with False and setting it only on a non-empty result means both a failed query and an
        ' empty one lead to the "no data" message.
        Dim objCorpse As clsCorpseDiagnosis
        Dim blnDataExists As Boolean

        objCorpse = New clsCorpseDiagnosis

        'データ存在チェック
        blnDataExists = False
        ' The export reads its own record set here, independently of the grid, so the current
        ' search text does not narrow what is exported.
        If objCorpse.selectData("", True, False, "1") Then
            If objCorpse.ItemsCount > 0 Then
                blnDataExists = True
            End If
        End If

        'データが存在する場合
        If blnDataExists Then

            Try

                Dim intRow As Integer
                Dim strXlsPath As String
                Dim objFileDialog As SaveFileDialog
                Dim strXlsSavePath As String
                Dim objCurrentData As clsCorpseDiagnosis.DbData
                Dim strAppraisalType As String
                Dim strDeadMonth As String
                Dim strPostDeadTime As String
                Dim strAgeAndSex As String
                Dim strICD As String
                Dim strDeadCauseType As String
                Dim strAttention As String
                Dim objExcel As Microsoft.Office.Interop.Excel.Application '最初が重要
                Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks '単数ではなく、複数
                Dim objBook As Microsoft.Office.Interop.Excel.Workbook '3つあってもまずは1つ
                Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet '1つだよ

                ' The template must sit in the application's startup folder. Excel is started
                ' before the existence check, and a missing file raises an exception that reaches
                ' the Catch below and is reported there.
                strXlsPath = Application.StartupPath + "\judge_base.xls"

                objExcel = New Microsoft.Office.Interop.Excel.Application             '最初が重要
                objBooks = objExcel.Workbooks                    '単数ではなく、複数
                If System.IO.File.Exists(strXlsPath) = False Then
                    Throw New ApplicationException("雛型のエクセルファイルが存在しません。")
                End If
                ' The template is opened from its own path, but results are written only through
                ' SaveAs to the path the user picks later, so the template file itself is not
                ' changed.
                objBook = objBooks.Open(strXlsPath)     '3つあってもまずは1つ
                objSheet = objBook.Worksheets(1)                 '1つだよ
                ' The first record goes to row 2, because the counter is incremented before each
                ' write. Row 1 of the template is never written.
                intRow = 1

                ' For each record the month is taken from characters 5–6 of strDiagnosisDate. The
                ' import stores that field through convertDate with the full-date flag, as
                ' yyyyMMdd, so a stored value of 8 digits ending in 0315 yields "03".
                For Each objCurrentData In objCorpse.Items

                    'カウント
                    intRow += 1

                    '鑑定区分
                    strAppraisalType = ""
                    ' Appraisal type codes "1" to "5" become their Japanese labels. Any other
                    ' value, including an empty one, leaves the cell blank.
                    Select Case objCurrentData.xmlInputData.strAppraisalType
                        Case "1"
                            strAppraisalType = "司法"
                        Case "2"
                            strAppraisalType = "行政"
                        Case "3"
                            strAppraisalType = "承諾"
                        Case "4"
                            strAppraisalType = "検案"
                        Case "5"
                            strAppraisalType = "その他"
                        Case Else
                            strAppraisalType = ""
                    End Select

                    '死亡した月
                    strDeadMonth = Mid(objCurrentData.strDiagnosisDate, 5, 2)

                    '性別と年齢
                    strPostDeadTime = ""
                    ' When the age is marked unknown only the detail text is written. Otherwise
                    ' the trimmed year gets a 歳 suffix and the detail text is appended. For
                    ' example, year " 45 " with detail "X" gives "45歳X", and an empty year gives
                    ' the detail alone.
                    If objCurrentData.xmlInputData.blnJudgeAgeUnknown Then
                        strPostDeadTime = objCurrentData.xmlInputData.strJudgeAgeDetail
                    Else
                        If Trim(objCurrentData.xmlInputData.strJudgeAgeYear).Length > 0 Then
                            strPostDeadTime = Trim(objCurrentData.xmlInputData.strJudgeAgeYear) + "歳"
                        End If
                        strPostDeadTime += objCurrentData.xmlInputData.strJudgeAgeDetail
                    End If

                    strAgeAndSex = ""
                    ' Sex codes become labels. Code "3" is written as 不明 here, while
                    ' setDataGridView shows the same code as 不詳.
                    Select Case objCurrentData.xmlInputData.strPersonSex
                        Case "1"
                            strAgeAndSex = "男"
                        Case "2"
                            strAgeAndSex = "女"
                        Case "3"
                            strAgeAndSex = "不明"
                        Case Else
                            strAgeAndSex = ""
                    End Select

                    'ICD
                    strICD = ""
                    ' Up to three ICD codes are joined with line breaks, and blank ones are
                    ' skipped. A break is added only when text is already present, so code1 blank,
                    ' code2 "A" and code3 "B" give "A", a line break, "B", with no leading break.
                    If Trim(objCurrentData.xmlInputData.strIcdCode1).Length > 0 Then
                        strICD = objCurrentData.xmlInputData.strIcdCode1
                    End If
                    If Trim(objCurrentData.xmlInputData.strIcdCode2).Length > 0 Then
                        If Trim(strICD).Length > 0 Then
                            strICD += vbCrLf
                        End If
                        strICD += objCurrentData.xmlInputData.strIcdCode2
                    End If
                    If Trim(objCurrentData.xmlInputData.strIcdCode3).Length > 0 Then
                        If Trim(strICD).Length > 0 Then
                            strICD += vbCrLf
                        End If
                        strICD += objCurrentData.xmlInputData.strIcdCode3
                    End If

                    '死因の種類
                    strDeadCauseType = ""
                    ' Val followed by CStr strips leading zeros so that the padded codes written
                    ' by createXmlInputData match these cases. For example, "05" becomes 5 and
                    ' then "5". A blank or non-numeric value becomes "0", which matches no case
                    ' and leaves the cell empty.
                    Select Case CStr(Val(objCurrentData.xmlInputData.strDeadCauseType))
                        Case "1"
                            strDeadCauseType = " 1　病死および自然死"
                        Case "2"
                            strDeadCauseType = " 2　交通事故"
                        Case "3"
                            strDeadCauseType = " 3　転倒・転落"
                        Case "4"
                            strDeadCauseType = " 4　溺水"
                        Case "5"
                            strDeadCauseType = " 5　煙，火災および火焔による傷害"
                        Case "6"
                            strDeadCauseType = " 6　窒息"
                        Case "7"
                            strDeadCauseType = " 7　中毒"
                        Case "8"
                            strDeadCauseType = " 8　その他"
                        Case "9"
                            strDeadCauseType = " 9　自殺"
                        Case "10"
                            strDeadCauseType = "10　他殺"
                        Case "11"
                            strDeadCauseType = "11　その他及び不詳の外因"
                        Case "12"
                            strDeadCauseType = "12　不詳の死"
                    End Select

                    '特記事項
                    strAttention = ""
                    ' Each set specimen flag adds its label in a fixed order, and a line break
                    ' goes in only between labels. A record with only the alcohol and DNA flags
                    ' set gives "アルコール", a line break, then "DNA".
                    If objCurrentData.xmlInputData.blnBloodType Then
                        strAttention += "血液型"
                    End If
                    If objCurrentData.xmlInputData.blnAlcohol Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "アルコール"
                    End If
                    If objCurrentData.xmlInputData.blnCarbonMonoxide Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "CO"
                    End If
                    If objCurrentData.xmlInputData.blnTriAge Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "トライエージ"
                    End If
                    If objCurrentData.xmlInputData.blnTissue Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "組織"
                    End If
                    If objCurrentData.xmlInputData.blnSemen Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "精液"
                    End If
                    If objCurrentData.xmlInputData.blnPlankton Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "プランクトン"
                    End If
                    If objCurrentData.xmlInputData.blnBloodBiochemistry Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "血液生化学"
                    End If
                    If objCurrentData.xmlInputData.blnDna Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "DNA"
                    End If
                    If objCurrentData.xmlInputData.blnPoisonMedicine Then
                        If Trim(strAttention).Length > 0 Then
                            strAttention += vbCrLf
                        End If
                        strAttention += "その他の薬毒物"
                    End If

                    'エクセル出力
                    objSheet = objBook.Worksheets(1)
                    ' Columns 1 to 16 are written in a fixed layout, which has to match the
                    ' headings in the template's first row. Sheet 1 is re-fetched on every pass,
                    ' so objSheet is pointing at it even after earlier code has reassigned it.
                    objSheet.Cells(intRow, 1) = strAppraisalType                                       '鑑定区分
                    ' The institution code comes from the settings and is the same for every row.
                    objSheet.Cells(intRow, 2) = Me.mobjConfig.ForensicMedicineCode                     '機関番号
                    objSheet.Cells(intRow, 3) = objCurrentData.xmlInputData.strAppraisalNo1            '教室内機関番号
                    objSheet.Cells(intRow, 4) = strDeadMonth                                           '死亡した月
                    objSheet.Cells(intRow, 5) = objCurrentData.xmlInputData.strJudgeAgeMonthday
                    objSheet.Cells(intRow, 6) = strPostDeadTime
                    objSheet.Cells(intRow, 7) = strAgeAndSex                                           '性別
                    objSheet.Cells(intRow, 8) = objCurrentData.xmlInputData.strJudgeDeadCause          '死因
                    objSheet.Cells(intRow, 9) = strICD                                                 'ICD10
                    objSheet.Cells(intRow, 10) = objCurrentData.xmlInputData.strIcdSupplementaryCode   '補足記号
                    objSheet.Cells(intRow, 11) = strDeadCauseType                                      '死因の種類
                    objSheet.Cells(intRow, 12) = objCurrentData.xmlInputData.strJudgeTimeToDeath       '受傷から死亡までの時間
                    objSheet.Cells(intRow, 13) = objCurrentData.xmlInputData.strJudgePostmortemProgressTime  '解剖までの経過時間
                    objSheet.Cells(intRow, 14) = strAttention                                          '特記事項
                    objSheet.Cells(intRow, 15) = objCurrentData.xmlInputData.strJudgeCaseDetail        '病歴等の概要
                    objSheet.Cells(intRow, 16) = objCurrentData.xmlInputData.strJudgeAutopsyObservation   '解剖所見の要点

                    ' Autofit runs after every row, so both column widths and row heights follow
                    ' all the text written so far, including multi-line cells such as the ICD and
                    ' specimen lists.
                    objSheet.Columns.AutoFit()
                    objSheet.Rows.AutoFit()

                Next

                ' Sheets 2 to 4 of the template are hidden before saving. The template therefore
                ' needs at least four sheets; with fewer, indexing throws and the Catch reports
                ' the failure.
                objSheet = objBook.Worksheets(2)
                objSheet.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetHidden
                objSheet = objBook.Worksheets(3)
                objSheet.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetHidden
                objSheet = objBook.Worksheets(4)
                objSheet.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetHidden

                'ファイル保存ダイアログ
                objFileDialog = New SaveFileDialog
                ' An empty path stands for a cancelled dialog. In that case nothing is saved, but
                ' the Excel objects below are still closed and released.
                strXlsSavePath = ""
                With objFileDialog
                    .Title = "鑑定例概要エクセルの保存先"
                    .InitialDirectory = Application.StartupPath
                    .FileName = "鑑定例概要" + Format(Now, "yyyyMMddHHmmss") + ".xls"
                    .Filter = "Microsoft Office Excel ブック (*.xls)|*.xls"
                    .FilterIndex = 1
                    .RestoreDirectory = False
                    ' The suggested file name carries a yyyyMMddHHmmss timestamp, so repeated
                    ' exports in the same folder do not propose the same name.
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        strXlsSavePath = .FileName
                    End If
                End With
                objFileDialog.Dispose()
                objFileDialog = Nothing

                ' Only an OK result from the dialog produces a non-empty path, so the success
                ' message appears only after an actual save.
                If strXlsSavePath.Length > 0 Then
                    '上書き保存
                    objBook.SaveAs(strXlsSavePath)
                    MsgBox("エクセルの作成保存をしました。")
                End If

                ' The release order matters: sheet, then the workbook closed without saving, then
                ' the Workbooks collection, and finally the Excel application after Quit. Each COM
                ' reference is released explicitly, so that no reference is left that could keep
                ' the Excel process alive after the export.
                If Runtime.InteropServices.Marshal.IsComObject(objSheet) Then Runtime.InteropServices.Marshal.ReleaseComObject(objSheet)       '重要、これ忘れると刺さる。
                objSheet = Nothing
                objBook.Close(False)                             '重要、ブック閉じて
                If Runtime.InteropServices.Marshal.IsComObject(objBook) Then Runtime.InteropServices.Marshal.ReleaseComObject(objBook)        '重要、これも忘れると刺さる
                objBook = Nothing
                objBooks.Close()                                 '重要、ブックも閉じて
                If Runtime.InteropServices.Marshal.IsComObject(objBooks) Then Runtime.InteropServices.Marshal.ReleaseComObject(objBooks)       '重要、これも忘れると刺さる
                objBooks = Nothing
                ' Quit comes only after the workbook and the collection have been closed, so Excel
                ' does not ask about unsaved changes in a template that was opened but not saved.
                objExcel.Quit()                                  '重要、エクセルを閉じろ！
                If Runtime.InteropServices.Marshal.IsComObject(objExcel) Then Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)       '重要、これも忘れると刺さる
                objExcel = Nothing

            Catch ex As Exception
                ' Every failure inside the export, including a missing template, a too-short sheet
                ' list or a save error, ends up here as a single message with the exception text.
                MsgBox("エクセル作成に失敗しました。" + ex.Message)
            End Try

        Else
            ' This is reached both when the query fails and when it returns no records.
            MsgBox("データが存在しません。")
        End If

    End Sub

    ''' <summary>
    ''' 保存されているデータのエクセル出力イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnExcelInputData_Click(sender As System.Object, e As System.EventArgs) Handles btnExcelInputData.Click

        ' This screen is hidden while the Excel input screen is open, so the user cannot start
        ' other actions from it.
        Me.Visible = False

        'エクセル出力画面へ遷移
        Dim objExcel As New frmExcelInputData

        ' Show is modeless. The loop below waits for the child's CloseFlg instead of using
        ' ShowDialog.
        objExcel.Show()

        ' Sleep(1) keeps the wait from using a full CPU core, and DoEvents keeps the message loop
        ' running so the child form can process input and eventually set CloseFlg.
        While Not objExcel.CloseFlg
            Threading.Thread.Sleep(1)
            Application.DoEvents()
        End While

        '再表示
        Call Me.Disp()

        ' The list is reloaded before the screen is shown again, because the child screen may have
        ' changed stored records.
        Me.Visible = True

    End Sub

    ''' <summary>
    ''' データ送出画面遷移イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSendOdmData_Click(sender As System.Object, e As System.EventArgs) Handles btnSendOdmData.Click

        ' Same hide, poll and reload sequence as the Excel input screen, but for the data transfer
        ' screen.
        Me.Visible = False

        'データ送出画面遷移
        Dim objSendOdm As New frmSendOdmData

        objSendOdm.Show()

        ' This screen stays hidden and unresponsive to the user until frmSendOdmData sets
        ' CloseFlg. The list is then rebuilt, because transfer status or send numbers may have
        ' changed.
        While Not objSendOdm.CloseFlg
            Threading.Thread.Sleep(1)
            Application.DoEvents()
        End While

        '再表示
        Call Me.Disp()

        Me.Visible = True

    End Sub

    ''' <summary>
    ''' 過去データの取り込みイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnImportCsvData_Click(sender As System.Object, e As System.EventArgs) Handles btnImportCsvData.Click

        '取り込み確認
        If MsgBox("過去データの取り込みを行いますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim objOpenFileDialog As OpenFileDialog                 'OpenFileDialogオブジェクト
        Dim strCsvOpenPath As String
        Dim strOdmSendKey As String                             '送出番号検索キー
        Dim objCsvParser As TextFieldParser
        Dim objReadFields() As String                           'CSVの行のデータ
        Dim blnSkipRead As Boolean                              'CSVヘッダ読み込みスキップフラグ
        Dim objCsvData As clsCorpseDiagnosis                    'CSVデータより取り込み後の存在チェック用
        Dim objArrayList As ArrayList
        Dim i As Integer
        Dim strCsvOdmData() As String
        Dim blnTemporaryFlg As Boolean
        Dim strXmlInputData As String
        Dim strXmlOdmData As String
        Dim strSeq As String
        Dim strOdmSendNumber As String
        Dim objCorpse As clsCorpseDiagnosis.DbData
        Dim blnReturnResult As Boolean
        Dim strDoctorName() As String
        Dim objDoctor As clsDoctor
        Dim strDoctorCode As String

        ' Everything after the confirmation runs under one handler, so an unexpected exception
        ' shows one failure message and resets the cursor. Rows saved before the exception stay
        ' saved.
        Try

            'ファイル選択ダイアログオープン
            objOpenFileDialog = New OpenFileDialog()
            ' An empty path stands for a cancelled dialog and ends the import quietly.
            strCsvOpenPath = ""
            With objOpenFileDialog
                .Title = "過去データ読み込み対象のCSVファイルの指定"
                .InitialDirectory = Application.StartupPath
                .FileName = "*.csv"
                .Filter = "CSV (カンマ区切り) (*.csv)|*.csv"
                .FilterIndex = 1
                .RestoreDirectory = False
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strCsvOpenPath = .FileName
                End If
            End With
            objOpenFileDialog.Dispose()
            objOpenFileDialog = Nothing
            ' Trim means a path of spaces only also counts as cancelled.
            If Trim(strCsvOpenPath).Length = 0 Then
                Exit Sub
            End If

            ' The existence check comes before opening, so a vanished file gives a clear message
            ' instead of a parser exception.
            If Not System.IO.File.Exists(strCsvOpenPath) Then
                MsgBox("ファイルが存在しません。", MsgBoxStyle.Critical)
                Exit Sub
            End If

            '選択されたCSVファイルを開く
            objCsvParser = New TextFieldParser(strCsvOpenPath, System.Text.Encoding.GetEncoding("shift_jis"))

            ' The file is read as Shift_JIS text. The column indexes used below assume that
            ' encoding and layout, and each data row needs at least 130 fields, because index 129
            ' holds the temporary-save flag.
            With objCsvParser

                'CSVヘッダー認識
                .TextFieldType = FieldType.Delimited
                ' TextFieldParser handles quoted fields, so commas inside quotes do not split a
                ' value.
                .SetDelimiters(",")

                '砂時計カーソル表示
                Me.Cursor = Cursors.WaitCursor

                'CSVヘッダフラグ初期化
                blnSkipRead = False

                'ArrayList初期化
                objArrayList = New ArrayList

                'CSVデータより取り込み後の存在チェック用オブジェクトインスタンス化
                objCsvData = New clsCorpseDiagnosis

                '読み込み開始
                While Not .EndOfData

                    '値読込
                    objReadFields = .ReadFields()

                    'ヘッダー部の場合
                    If Not blnSkipRead Then
                        ' The first record read is taken as the header and discarded. Only later
                        ' records are validated and collected.
                        blnSkipRead = True
                    Else

                        '既にArrayList化されているデータと鑑定番号が一致する場合はエラー表示
                        If objArrayList.Count > 0 Then
                            ' A row is rejected when its column 1 (appraisal number 1) equals that
                            ' of any earlier data row. The comparison is an exact string match, so
                            ' "A1" and "A1 " count as different.
                            For i = 0 To objArrayList.Count - 1
                                ' objArrayList holds String arrays, so (i)(1) is column 1 of an
                                ' earlier row. Any duplicate aborts the whole import before
                                ' anything has been saved.
                                If objArrayList(i)(1).Equals(objReadFields(1)) Then
                                    MsgBox("取り込みデータ内に鑑定番号が重複するものが存在します。" & objReadFields(1), MsgBoxStyle.Critical)
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            Next
                        End If

                        '既にDBに登録されている場合はエラー表示
                        If objCsvData.selectData(objReadFields(1), "") Then
                            ' A failed query skips this check for the row instead of stopping the
                            ' import; only a successful query with results blocks it.
                            If objCsvData.ItemsCount > 0 Then
                                MsgBox("取り込みデータ内に既に登録済みの鑑定番号が存在します。" & objReadFields(1), MsgBoxStyle.Critical)
                                Me.Cursor = Cursors.Default
                                Exit Sub
                            End If
                        End If

                        'ArrayListに追加
                        objArrayList.Add(objReadFields)

                    End If

                End While

                '送出番号検索キー
                strOdmSendKey = "E" + Me.mobjConfig.ForensicMedicineCode

                '保存処理
                For Each strCsvOdmData In objArrayList

                    '確定データ、一時データ設定
                    blnTemporaryFlg = strCsvOdmData(129).Equals("1")

                    '内部シーケンス設定
                    strSeq = "0001"
                    ' Column 129 equal to "1" marks a temporary row. Such a row is stored with
                    ' sequence "0000", while confirmed rows get "0001".
                    If blnTemporaryFlg Then
                        strSeq = "0000"
                    End If

                    '送出番号(一時データの場合はなし)
                    strOdmSendNumber = ""
                    ' Only confirmed rows get a send number. It is the "E" + institution-code key
                    ' followed by the value from getMaxOdmSendNumber.
                    If Not blnTemporaryFlg Then
                        ' The number is fetched separately for each row, after the previous row
                        ' has been saved, so each call sees the rows already imported in this run.
                        strOdmSendNumber = strOdmSendKey & objCsvData.getMaxOdmSendNumber(strOdmSendKey)
                    End If

                    '入力データXML生成
                    strXmlInputData = Me.createXmlInputData(strCsvOdmData, strSeq)
                    ' createXmlInputData returns an empty string after it has shown its own error
                    ' message. The import stops here, and rows already saved stay saved.
                    If Trim(strXmlInputData).Length = 0 Then
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    'ODMデータXML生成
                    strXmlOdmData = ""
                    ' Temporary rows carry no ODM data, so an empty strXmlOdmData is expected for
                    ' them and is not treated as an error.
                    If Not blnTemporaryFlg Then
                        strXmlOdmData = Me.createXmlOdmData(strCsvOdmData, strOdmSendNumber)
                        If Trim(strXmlOdmData).Length = 0 Then
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                    End If

                    '新規保存データ生成
                    objCorpse = New clsCorpseDiagnosis.DbData
                    ' Appraisal numbers 1 and 2 come straight from CSV columns 1 and 2. The print
                    ' and send flags start as False for every imported row.
                    objCorpse.strAppraisalNo1 = strCsvOdmData(1)
                    objCorpse.strAppraisalNo2 = strCsvOdmData(2)
                    objCorpse.strSeq = strSeq
                    objCorpse.blnTemporaryFlg = blnTemporaryFlg
                    objCorpse.blnPrintFlg = False
                    objCorpse.blnSendFlg = False
                    ' The save time uses the same 14-digit yyyyMMddHHmmss form that
                    ' setDataGridView turns back into a date and time.
                    objCorpse.strSaveDate = Format(DateTime.Now, "yyyyMMddHHmmss")
                    objCorpse.strInputData = strXmlInputData
                    objCorpse.strOdmData = strXmlOdmData
                    ' With the full-date flag, any recognised date becomes 8 digits, padded with
                    ' 01 for a missing day or month. The Excel export relies on this when it reads
                    ' the month from characters 5–6.
                    objCorpse.strDiagnosisDate = Me.convertDate(strCsvOdmData(69), True)

                    '医師情報取得
                    strDoctorName = Split(strCsvOdmData(72), "　")
                    ' A name without a full-width space is a surname with an empty given name.
                    If strDoctorName.Length = 1 Then strDoctorName = {strDoctorName(0), ""}
                    ' An existing doctor with this surname and given name supplies the first
                    ' matching code. Otherwise entryDoctorAndGetCode registers the name and
                    ' supplies the new code in strDoctorCode. If either call fails, the import
                    ' stops without a message from this method.
                    objDoctor = New clsDoctor
                    strDoctorCode = ""
                    ' Only the first two full-width-space-separated parts of column 72 are used;
                    ' any further parts are ignored.
                    If objDoctor.selectData(strDoctorName(0), strDoctorName(1)) Then
                        If objDoctor.ItemsCount > 0 Then
                            strDoctorCode = objDoctor.Items(0).strCode
                        Else
                            ' A new doctor is registered during the import, so it also appears in
                            ' the drop-down after the final Disp, since the row saved below
                            ' references its code.
                            If Not objDoctor.entryDoctorAndGetCode(strDoctorName(0), strDoctorName(1), strDoctorCode) Then
                                Exit Sub
                            End If
                        End If
                    Else
                        Exit Sub
                    End If

                    ' The doctor code and the send number are set last, after the doctor lookup,
                    ' so a failed lookup never leaves a half-filled record to be saved.
                    objCorpse.strDoctorCode = strDoctorCode
                    objCorpse.strOdmSendNumber = strOdmSendNumber            '送出番号

                    'DB保存
                    blnReturnResult = objCsvData.saveCorpseDiagnosisData(objCorpse)
                    ' When a save fails the loop ends at that row. Earlier rows remain stored, and
                    ' the list is not reloaded.
                    If Not blnReturnResult Then
                        Exit Sub
                    End If

                Next

            End With

            '砂時計カーソル非表示
            Me.Cursor = Cursors.Default

            'データ一覧再表示
            Call Me.Disp()

            '完了メッセージ表示
            MsgBox("過去データの取り込みが完了しました。", MsgBoxStyle.Information)

        Catch ex As Exception
            ' The wait cursor is reset here because an exception can leave the loop while the
            ' cursor is still busy.
            MsgBox("過去データの取り込みに失敗しました。" & ex.Message, MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 表示順切り替えラジオボタン押下時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoDspSeq1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoDspSeq1.CheckedChanged
        ' Disp raises mblnLoad while initForm may set a radio button programmatically, so no
        ' search runs during initialisation. When the user switches the order, both buttons change
        ' state, so both handlers run and executeSearch runs twice.
        If Me.mblnLoad Then Exit Sub

        'データベースとの通信及び一覧再表示
        Call Me.executeSearch()

    End Sub
    ''' <summary>
    ''' 表示順切り替えラジオボタン押下時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoDspSeq2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoDspSeq2.CheckedChanged
        ' Mirrors the handler for the first order button. The search itself reads which button is
        ' checked, so it does not matter which handler runs first.
        If Me.mblnLoad Then Exit Sub

        'データベースとの通信及び一覧再表示
        Call Me.executeSearch()

    End Sub
    ''' <summary>
    ''' 初期表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Disp()

        ' The flag stays raised for the whole rebuild, so radio-button events fired by initForm
        ' are ignored until the list and drop-down are ready.
        Me.mblnLoad = True

        'フォーム関連初期化
        Call Me.initForm()
        '一覧表示
        Call Me.setDataGridView()

        '医師プルダウン作成
        Call Me.setDoctorList()

        ' Lowered only at the end, so later user clicks on the sort buttons trigger searches
        ' again.
        Me.mblnLoad = False

    End Sub
    ''' <summary>
    ''' フォーム初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initForm()
        ' Resets the search text, columns, drop-down and date range, then loads every record with
        ' empty search text and the chosen sort key. Unlike executeSearch, it also switches
        ' controls on or off according to whether any record exists.
        Dim objCorpse As clsCorpseDiagnosis
        Dim strOrderField1 As String

        '検索テキスト初期化
        Me.txtSearchText.Text = Nothing

        '一覧初期化
        Call Me.initDataGridView()

        '医師コンボクリア
        Me.cboDoctor.Text = Nothing
        Me.cboDoctor.Items.Clear()

        '表示順設定
        If Me.rdoDspSeq1.Checked = False AndAlso Me.rdoDspSeq2.Checked = False Then
            ' When neither order button is checked, the first one becomes the default. The
            ' matching sort key "1" or "2" is then passed to selectData.
            Me.rdoDspSeq1.Checked = True
        End If
        ' Sort key "2" is used when the second button is checked, and "1" in every other case.
        strOrderField1 = ""
        If Me.rdoDspSeq2.Checked Then
            strOrderField1 = "2"
        Else
            strOrderField1 = "1"
        End If

        ' selectData is called with third argument True here and in executeSearch, but with False
        ' in the Excel export.
        objCorpse = New clsCorpseDiagnosis
        Me.mblnDataExists = False
        ' A failed query and an empty result both leave mblnDataExists False.
        If objCorpse.selectData("", True, True, strOrderField1) Then
            If objCorpse.ItemsCount > 0 Then
                Me.mblnDataExists = True
            End If
        End If

        'データが存在する場合
        If Me.mblnDataExists Then
            ' mobjDbData is replaced only when there are results, so it keeps its previous
            ' contents otherwise; the mblnDataExists checks keep those from being used.
            Me.mobjDbData = objCorpse.Items
        End If


        'ボタン、テキスト制御
        Me.txtSearchText.Enabled = Me.mblnDataExists
        ' The search box, grid, print, Excel and transfer groups are enabled only when at least
        ' one record exists. An empty database can therefore be filled only through a new entry or
        ' the import, both of which rebuild the screen afterwards.
        Me.grdSearchResult.Enabled = Me.mblnDataExists
        Me.grpPrint.Enabled = Me.mblnDataExists
        Me.grpExcel.Enabled = Me.mblnDataExists

        '送出関連ボタン制御
        Me.grpSned.Enabled = Me.mblnDataExists

        ' Custom format mode is required, otherwise the CustomFormat set from FormatJPCalendar
        ' would not be used.
        Me.dtpFrom.Format = DateTimePickerFormat.Custom
        ' The default print range runs from five years before today up to today. It is reset on
        ' every Disp, so earlier choices are lost after any rebuild.
        Me.dtpFrom.Value = Today.AddYears(-5)
        Me.dtpFrom.CustomFormat = FormatJPCalendar(Me.dtpFrom.Value)

        Me.dtpTo.Format = DateTimePickerFormat.Custom
        Me.dtpTo.Value = Today
        Me.dtpTo.CustomFormat = FormatJPCalendar(Me.dtpTo.Value)

    End Sub

    ''' <summary>
    ''' 一覧クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initDataGridView()
        ' Both rows and columns are removed before the 28 columns are recreated, so the column
        ' count always matches the values passed in setDataGridView's Rows.Add.
        Me.grdSearchResult.Rows.Clear()
        Me.grdSearchResult.Columns.Clear()

        '一覧のカラムを作成
        Dim objCol As DataGridViewTextBoxColumn
        ' The order of these headings must match the order of the 28 values passed to Rows.Add in
        ' setDataGridView.
        Dim objColumnHead As String() = {"鑑定番号１", "鑑定番号２", "被験者番号", "保存種類", "保存時刻", _
                                         "氏名", "医師名", "（ア）直接死因", "性別", "生年月日", _
                                         "死亡したとき", "検案年月日", "検案書発行年月日", "鑑定種類", "死亡したところの種別", _
                                         "死亡したところ", "発見", "施設名", "手術有無", "解剖有無", _
                                         "死因の種類", "傷害が発生したとき", "傷害発生場所の種別（住居）", "傷害発生場所の種別（工場）", "傷害発生場所の種別（道路）", _
                                         "傷害発生場所の種別（その他）", "傷害発生場所の種別（発見）", "傷害が発生したところ"}
        ' Each heading gets a read-only text column, so the grid cannot be edited directly;
        ' changes go through the edit screen.
        For Each strColumnHead As String In objColumnHead
            objCol = New DataGridViewTextBoxColumn
            ' Sorting is disabled so that grid row indexes keep matching mobjDbData indexes for
            ' the double-click lookup.
            objCol.SortMode = DataGridViewColumnSortMode.NotSortable
            objCol.HeaderText = strColumnHead
            objCol.ReadOnly = True
            Me.grdSearchResult.Columns.Add(objCol)
        Next
        Me.grdSearchResult.AutoResizeColumns()
    End Sub
    ''' <summary>
    ''' 一覧表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setDataGridView()
        ' Fills one grid row per element of mobjDbData, turning codes into labels and flags into ○
        ' marks. Silver rows mark records with blnPastFlg set. It ends by widening every column,
        ' and relies on initDataGridView having created the columns.
        Dim DbValue As clsCorpseDiagnosis.DbData
        Dim objDeadDateTime As DateTime         '保存日時
        Dim strAppraisalType As String          '鑑定区分（司法、行政…）
        Dim strDeadPlaceType As String          '死亡したところの種別（病院、診療所…）
        Dim strDeadPlaceDiscovery As String     '死亡したところの種別が「発見」の場合
        Dim strOpeFlg As String                 '手術の有無
        Dim strAutopsyFlg As String             '解剖の有無
        Dim strDeadCauseType As String          '死因の種類
        Dim strInjuryDate As String             '傷害発生年月日
        Dim strInjuryPlaceHome As String        '傷害発生場所住居
        Dim strInjuryPlaceFactory As String     '傷害発生場所工場
        Dim strInjuryPlaceRoad As String        '傷害発生場所道路
        Dim strInjuryPlaceOther As String       '傷害発生場所その他
        Dim strInjuryPlaceDiscovery As String   '傷害発生場所発見
        Dim strInjuryPlaceAddress As String     '傷害発生場所
        Dim strSex As String                    '性別
        Dim strBirthDate As String              '生年月
        Dim strDeadDate As String               '死亡年月
        Dim strDiagnosisDate As String          '検案年月日
        Dim strPrintDate As String              '検案書発行年月日
        Dim strOdmSendNumber As String          '送出番号
        Dim strProcessState As String           '保存種類（確定、一時）

        ' Only the rows are cleared, so the columns created by initDataGridView stay in place for
        ' repeated searches.
        Me.grdSearchResult.Rows.Clear()

        ' When no data exists the grid stays empty, even though mobjDbData may still hold earlier
        ' results.
        If Me.mblnDataExists Then

            ' Rows are appended in array order; the double-click handler depends on that order.
            For Each DbValue In Me.mobjDbData
                '送出番号取得
                strOdmSendNumber = DbValue.strOdmSendNumber

                '保存種類取得
                strProcessState = ""
                ' The temporary flag is matched against "0" and "1" to choose the label 確定 or 一時.
                ' Any other outcome leaves the column blank.
                Select Case DbValue.blnTemporaryFlg
                    Case "0"
                        strProcessState = "確定"
                    Case "1"
                        strProcessState = "一時"
                    Case Else
                        strProcessState = ""
                End Select

                ' The 14-digit save time yyyyMMddHHmmss is read as a number and reformatted with
                ' separators into yyyy/MM/dd HH:mm:ss, then parsed. The grid cell therefore holds
                ' a DateTime, not text.
                objDeadDateTime = DateTime.Parse(Format(CLng(DbValue.strSaveDate), "0000/00/00 00:00:00"))
                strSex = ""
                Select Case DbValue.xmlInputData.strPersonSex
                    Case "1"
                        strSex = "男"
                    Case "2"
                        strSex = "女"
                    Case "3"
                        strSex = "不詳"
                    Case Else
                        strSex = ""
                End Select

                '生年月
                strBirthDate = ""
                ' The birth date is shown only when its flag is set, and its length picks the
                ' layout. Four digits stay as they are, six become 0000/00 (123456 gives 1234/56),
                ' eight become 0000/00/00, and any other length gives blank.
                If DbValue.xmlInputData.blnPersonBirthDateFlg Then
                    Select Case DbValue.xmlInputData.strPersonBirthDate.Length
                        Case 4
                            strBirthDate = DbValue.xmlInputData.strPersonBirthDate
                        Case 6
                            strBirthDate = Format(CInt(DbValue.xmlInputData.strPersonBirthDate), "0000/00")
                        Case 8
                            strBirthDate = Format(CInt(DbValue.xmlInputData.strPersonBirthDate), "0000/00/00")
                        Case Else
                            strBirthDate = ""
                    End Select
                End If

                '死亡年月
                strDeadDate = ""
                ' Uses the same length-based layout as the birth date, applied to the death date
                ' when its flag is set.
                If DbValue.xmlInputData.blnDeadDateFlg Then
                    Select Case DbValue.xmlInputData.strDeadDate.Length
                        Case 4
                            strDeadDate = DbValue.xmlInputData.strDeadDate
                        Case 6
                            strDeadDate = Format(CInt(DbValue.xmlInputData.strDeadDate), "0000/00")
                        Case 8
                            strDeadDate = Format(CInt(DbValue.xmlInputData.strDeadDate), "0000/00/00")
                        Case Else
                            strDeadDate = ""
                    End Select
                End If

                '検案年月日
                strDiagnosisDate = ""
                ' The diagnosis date and print date are stored as dates and assigned to strings,
                ' which converts them to text implicitly.
                If DbValue.xmlInputData.blnDiagnosisDateFlg Then
                    strDiagnosisDate = DbValue.xmlInputData.dtmDiagnosisDate
                End If

                '検案書発行年月日
                strPrintDate = ""
                If DbValue.xmlInputData.blnPrintDateFlg Then
                    strPrintDate = DbValue.xmlInputData.dtmPrintDate
                End If

                '鑑定区分
                strAppraisalType = ""
                ' Uses the same appraisal type labels as the Excel export. Unknown codes give
                ' blank.
                Select Case DbValue.xmlInputData.strAppraisalType
                    Case "1"
                        strAppraisalType = "司法"
                    Case "2"
                        strAppraisalType = "行政"
                    Case "3"
                        strAppraisalType = "承諾"
                    Case "4"
                        strAppraisalType = "検案"
                    Case "5"
                        strAppraisalType = "その他"
                    Case Else
                        strAppraisalType = ""
                End Select

                '死亡したところの種別
                strDeadPlaceType = ""
                ' Place-of-death codes "1" to "7" become their labels. The ○ columns that follow
                ' show only whether a flag is set.
                Select Case DbValue.xmlInputData.strDeadPlaceType
                    Case "1"
                        strDeadPlaceType = "病院"
                    Case "2"
                        strDeadPlaceType = "診療所"
                    Case "3"
                        strDeadPlaceType = "介護老人保健施設"
                    Case "4"
                        strDeadPlaceType = "助産所"
                    Case "5"
                        strDeadPlaceType = "老人ホーム"
                    Case "6"
                        strDeadPlaceType = "自宅"
                    Case "7"
                        strDeadPlaceType = "その他"
                    Case Else
                        strDeadPlaceType = ""
                End Select

                '死亡したところの種別が「発見」の場合
                strDeadPlaceDiscovery = ""
                ' Flag columns use ○ for True and blank for False, so they stay narrow after the
                ' automatic resize.
                If DbValue.xmlInputData.blnDeadPlaceDiscovery Then
                    strDeadPlaceDiscovery = "○"
                End If

                '手術の有無
                strOpeFlg = ""
                If DbValue.xmlInputData.blnDeadOpeFlg Then
                    strOpeFlg = "○"
                End If

                '解剖の有無
                strAutopsyFlg = ""
                If DbValue.xmlInputData.blnDeadAutopsyFlg Then
                    strAutopsyFlg = "○"
                End If

                '死因の種類
                strDeadCauseType = ""
                ' Unlike the Excel export, this match needs the zero-padded form "01" to "12"
                ' written by createXmlInputData. An unpadded "5" shows as blank here.
                Select Case DbValue.xmlInputData.strDeadCauseType
                    Case "01"
                        strDeadCauseType = "病死及び自然死"
                    Case "02"
                        strDeadCauseType = "交通事故"
                    Case "03"
                        strDeadCauseType = "転倒・転落"
                    Case "04"
                        strDeadCauseType = "溺水"
                    Case "05"
                        strDeadCauseType = "煙、火災及び火焔による傷害"
                    Case "06"
                        strDeadCauseType = "窒息"
                    Case "07"
                        strDeadCauseType = "中毒"
                    Case "08"
                        strDeadCauseType = "その他"
                    Case "09"
                        strDeadCauseType = "自殺"
                    Case "10"
                        strDeadCauseType = "他殺"
                    Case "11"
                        strDeadCauseType = "その他及び不詳の外因"
                    Case "12"
                        strDeadCauseType = "不詳の死"
                    Case Else
                        strDeadCauseType = ""
                End Select

                '傷害発生年月日
                strInjuryDate = ""
                ' Only the injury date is formatted as yyyy/MM/dd. The injury time is not shown in
                ' the list.
                If DbValue.xmlInputData.blnInjuryDateFlg Then
                    strInjuryDate = Format(DbValue.xmlInputData.dtmInjuryDate, "yyyy/MM/dd")
                End If

                '傷害発生場所住居
                strInjuryPlaceHome = ""
                ' The five injury place flags are independent, so several ○ marks can appear in
                ' one row.
                If DbValue.xmlInputData.blnInjuryPlaceType01 Then
                    strInjuryPlaceHome = "○"
                End If

                '傷害発生場所工場
                strInjuryPlaceFactory = ""
                If DbValue.xmlInputData.blnInjuryPlaceType02 Then
                    strInjuryPlaceFactory = "○"
                End If

                '傷害発生場所道路
                strInjuryPlaceRoad = ""
                If DbValue.xmlInputData.blnInjuryPlaceType03 Then
                    strInjuryPlaceRoad = "○"
                End If

                '傷害発生場所その他
                strInjuryPlaceOther = ""
                If DbValue.xmlInputData.blnInjuryPlaceType04 Then
                    strInjuryPlaceOther = "○"
                End If

                '傷害発生場所発見
                strInjuryPlaceDiscovery = ""
                If DbValue.xmlInputData.blnInjuryPlaceType05 Then
                    strInjuryPlaceDiscovery = "○"
                End If

                '傷害発生場所
                strInjuryPlaceAddress = DbValue.xmlInputData.strInjuryPlaceAddress1 & _
                                        DbValue.xmlInputData.strInjuryPlacePref & _
                                        DbValue.xmlInputData.strInjuryPlaceAddress2 & _
                                        DbValue.xmlInputData.strInjuryPlaceCity & _
                                        DbValue.xmlInputData.strInjuryPlaceAddress3 & _
                                        DbValue.xmlInputData.strInjuryPlaceDistrict

                '表示データ設定
                Me.grdSearchResult.Rows.Add(DbValue.strAppraisalNo1, _
                                            DbValue.strAppraisalNo2, _
                                            strOdmSendNumber, _
                                            strProcessState, _
                                            objDeadDateTime, _
                                            DbValue.xmlInputData.strPersonName, _
                                            DbValue.xmlInputData.strDoctorName1 + "　" + DbValue.xmlInputData.strDoctorName2, _
                                            DbValue.xmlInputData.strDeadCause1, _
                                            strSex, _
                                            strBirthDate, _
                                            strDeadDate, _
                                            strDiagnosisDate, _
                                            strPrintDate, _
                                            strAppraisalType, _
                                            strDeadPlaceType, _
                                            DbValue.xmlInputData.strDeadPlaceDetail, _
                                            strDeadPlaceDiscovery, _
                                            DbValue.xmlInputData.strDeadPlaceFacility, _
                                            strOpeFlg, _
                                            strAutopsyFlg, _
                                            strDeadCauseType, _
                                            strInjuryDate, _
                                            strInjuryPlaceHome, _
                                            strInjuryPlaceFactory, _
                                            strInjuryPlaceRoad, _
                                            strInjuryPlaceOther, _
                                            strInjuryPlaceDiscovery, _
                                            strInjuryPlaceAddress)


                '過去データが存在する場合
                If DbValue.blnPastFlg Then
                    '背景色設定
                    For i As Integer = 0 To Me.grdSearchResult.Columns.Count - 1
                        ' The row just appended is the last one, so its index is Rows.Count - 1.
                        ' Every cell in it is tinted silver when the record has past data.
                        Me.grdSearchResult(i, Me.grdSearchResult.Rows.Count - 1).Style.BackColor = Color.Silver
                    Next
                Else
                    '背景色元に戻す
                    For i As Integer = 0 To Me.grdSearchResult.Columns.Count - 1
                        ' Color.Empty removes any cell tint, so the row falls back to the grid's
                        ' default style.
                        Me.grdSearchResult(i, Me.grdSearchResult.Rows.Count - 1).Style.BackColor = Color.Empty
                    Next
                End If
            Next
        End If

        ' Widths are first fitted to the content, then widened by a fixed margin in
        ' gridManualResizeColumns.
        Me.grdSearchResult.AutoResizeColumns()

        ' The extra margin is added after the automatic fit. Running the fit again would undo it.
        Call Me.gridManualResizeColumns()

    End Sub
    ''' <summary>
    ''' 一覧列幅調整
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub gridManualResizeColumns()

        ' Adds 10 pixels to each column. For example, a column auto-fitted to 84 pixels becomes
        ' 94.
        For i As Integer = 0 To Me.grdSearchResult.Columns.Count - 1
            Me.grdSearchResult.Columns(i).Width += 10
        Next
    End Sub

    ''' <summary>
    ''' 鑑定データの検索処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub executeSearch()

        ' Unlike Disp, a search keeps the columns, date range and doctor list, and replaces only
        ' the records and grid rows.
        Me.Cursor = Cursors.WaitCursor

        '表示順設定
        If Me.rdoDspSeq1.Checked = False AndAlso Me.rdoDspSeq2.Checked = False Then
            Me.rdoDspSeq1.Checked = True
        End If
        ' Repeats the default-order rule from initForm, so a search never runs without a sort key.
        Dim strOrderField1 As String = ""
        If Me.rdoDspSeq2.Checked Then
            strOrderField1 = "2"
        Else
            strOrderField1 = "1"
        End If

        Dim objCorpse As New clsCorpseDiagnosis
        Me.mblnDataExists = False
        ' The search box text is passed as the first argument of selectData, so the search and the
        ' initial load use the same query path.
        If objCorpse.selectData(Me.txtSearchText.Text, True, True, strOrderField1) Then
            If objCorpse.ItemsCount > 0 Then
                Me.mblnDataExists = True
            End If
        End If

        '一覧データ再設定
        If Me.mblnDataExists Then
            ' When nothing is found, mobjDbData keeps its earlier contents, and setDataGridView
            ' shows an empty grid because mblnDataExists is False.
            Me.mobjDbData = objCorpse.Items
        End If
        ' The controls are not disabled here, so the user can still edit the text and search again
        ' after finding nothing.
        Call Me.setDataGridView()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' 医師ドロップダウン設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setDoctorList()

        ' Fills the doctor drop-down with the doctors that have at least one saved diagnosis
        ' record. mstrDoctorCode is built in the same loop, so that entry i and code i belong
        ' together.
        Dim objDB As mdbConnection
        Dim strSQL As String
        Dim lngDoctorCount As Long

        objDB = New mdbConnection


        strSQL = ""
        lngDoctorCount = 0

        '一覧表示
        lngDoctorCount = 0
        ' The code array starts with one empty slot. The first result overwrites slot 0, so an
        ' empty result leaves one empty element and an empty drop-down.
        ReDim Me.mstrDoctorCode(lngDoctorCount)
        Me.cboDoctor.Items.Clear()

        'データベースオープン
        If Not objDB.dbOpen() Then
            ' If the database cannot be opened, the drop-down stays empty, so printReport will ask
            ' the user to choose a doctor.
            MsgBox(objDB.ErrMsg, MsgBoxStyle.Critical)
            Exit Sub
        End If

        'データ検索
        strSQL = "SELECT a.* FROM doctor a"
        ' Grouping doctor_code inside the subquery gives each code at most once, so a doctor with
        ' many records appears once. Rows with a NULL doctor_code are excluded.
        strSQL = strSQL + " INNER JOIN (SELECT doctor_code FROM corpse_diagnosis WHERE doctor_code IS NOT NULL GROUP BY doctor_code) b"
        strSQL = strSQL + " ON a.code=b.doctor_code"

        ' A failed query shows an error but still continues on to close the connection.
        If objDB.executeSQL(strSQL) Then
            While objDB.dbNext
                lngDoctorCount = lngDoctorCount + 1

                ' The array grows by one for each row, keeping its last index equal to the
                ' drop-down item just added.
                ReDim Preserve Me.mstrDoctorCode(lngDoctorCount - 1)
                Me.mstrDoctorCode(lngDoctorCount - 1) = objDB.dbGetDbItem("code")
                ' The name is shown as surname, full-width space, given name, the same separator
                ' the CSV import splits doctor names on.
                Me.cboDoctor.Items.Add(objDB.dbGetDbItem("surname") + "　" + objDB.dbGetDbItem("name"))
            End While
        Else
            MsgBox(objDB.ErrMsg, MsgBoxStyle.Critical)
        End If

        ' A close failure is reported, but the drop-down contents loaded before it are kept.
        If Not objDB.dbClose() Then
            MsgBox(objDB.ErrMsg, MsgBoxStyle.Critical)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' 鑑定例入力画面へ遷移処理
    ''' </summary>
    ''' <param name="strAppraisalNo1">鑑定番号１</param>
    ''' <param name="strSeq">テーブル内シーケンス</param>
    ''' <remarks></remarks>
    Private Sub dispEditForm(strAppraisalNo1 As String, strSeq As String)

        ' Opens the entry screen for a record, or for a new record when both arguments are empty,
        ' and waits for it to close before rebuilding this screen.
        Me.TopMost = False

        '鑑定例入力画面へ遷移
        Dim objProcessDialog As New frmProcessDialog
        ' The progress dialog is shown and painted through DoEvents before frmEdit is created, so
        ' something is visible while the entry screen loads.
        objProcessDialog.Show()
        Application.DoEvents()

        ' The appraisal number and sequence are set before showForm, which receives this form and
        ' the progress dialog.
        Dim objEdit As New frmEdit
        objEdit.AppraisalNo1 = strAppraisalNo1
        objEdit.Seq = strSeq
        ' The loop below runs after showForm returns and waits until the entry screen sets
        ' CloseFlg.
        objEdit.showForm(Me, objProcessDialog)

        ' The same Sleep and DoEvents polling as the other child screens keeps the UI responsive
        ' without busy-spinning.
        While Not objEdit.CloseFlg
            Threading.Thread.Sleep(1)
            Application.DoEvents()
        End While

        ' A full rebuild is done afterwards, so new or changed records and any new doctors appear.
        Call Me.Disp()

        '自画面表示
        Me.Visible = True

        Me.TopMost = True

    End Sub

    ''' <summary>
    ''' レポート作成処理
    ''' </summary>
    ''' <param name="strReportKbn">レポート種別</param>
    ''' <remarks></remarks>
    Private Sub printReport(strReportKbn As String)

        ' A doctor must be selected, because its code is taken from mstrDoctorCode by the selected
        ' index. An empty drop-down therefore blocks printing.
        If Me.cboDoctor.SelectedIndex < 0 Then
            MsgBox("医師が選択されていません。")
            Me.cboDoctor.Focus()
            Exit Sub
        End If

        ' TopMost is lowered so the progress dialog and the report window can appear above this
        ' form.
        Me.TopMost = False

        ' The dialog is shown and painted before the report form is created, because loading the
        ' report may take time.
        Dim objProcessDialog As New frmProcessDialog
        objProcessDialog.Show()
        Application.DoEvents()

        Dim objReport As New frmCorpseAutopsyListReport
        With objReport
            .ReportKbn = strReportKbn
            .DateFrom = Format(Me.dtpFrom.Value, "yyyyMMdd")
            .DateTo = Format(Me.dtpTo.Value, "yyyyMMdd")
            ' The date range is passed as yyyyMMdd strings, and the doctor code comes from the
            ' parallel array at the selected index.
            .DoctorCode = Me.mstrDoctorCode(Me.cboDoctor.SelectedIndex)
            .Show()
            ' The loop runs until the report form sets CloseFlg, sleeping 1 ms and processing
            ' messages on each pass.
            While True
                ' On every pass in which LoadFlg is False, the progress dialog is closed and this
                ' form is hidden.
                If .LoadFlg = False Then
                    objProcessDialog.Close()
                    Me.Visible = False
                End If

                ' CloseFlg is the only way out of the loop, so the report form must set it when it
                ' closes.
                If .CloseFlg Then
                    Exit While
                End If

                Threading.Thread.Sleep(1)
                Application.DoEvents()
            End While
        End With

        ' This form is made visible again and put back on top once the report window has closed.
        Me.Visible = True
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' 入力データXML生成処理
    ''' </summary>
    ''' <param name="strData">CSVのデータ</param>
    ''' <param name="strSeq">テーブル内シーケンス</param>
    ''' <returns>生成したXML文字列</returns>
    ''' <remarks></remarks>
    Private Function createXmlInputData(ByVal strData() As String, ByVal strSeq As String) As String

        ' Builds the stored input XML for one CSV row by loading the input_base template and
        ' writing each element's text from fixed column indexes. It returns an empty string when
        ' any step throws, for example a missing element or a row with too few fields. The caller
        ' treats that empty string as failure.
        Dim strXmlString As String = ""
        Try

            Dim strDoctor() As String
            Dim strCauseType As String
            Dim strPlaceCode As String
            Dim objXmlInput As System.Xml.XmlDocument      'Xmlドキュメント
            Dim objXmlElement As System.Xml.XmlElement     'Xmlエレメント

            objXmlInput = New System.Xml.XmlDocument
            ' The template has to contain every element named below.
            ' GetElementsByTagName(...).Item(0) takes the first match, and a missing element makes
            ' Item(0) Nothing, which throws when its InnerText is set.
            objXmlInput.LoadXml(My.Resources.Resources.input_base)        '入力データ雛形

            ' All lookups search below the root element, so element names must be unique in the
            ' template for Item(0) to pick the intended one.
            objXmlElement = objXmlInput.DocumentElement

            '鑑定番号１
            objXmlElement.GetElementsByTagName("appraisal_no1").Item(0).InnerText = strData(1)
            '鑑定番号２
            objXmlElement.GetElementsByTagName("appraisal_no2").Item(0).InnerText = strData(2)
            'シーケンス
            objXmlElement.GetElementsByTagName("seq").Item(0).InnerText = strSeq
            '鑑定区分
            objXmlElement.GetElementsByTagName("appraisal_type").Item(0).InnerText = strData(3)

            '被害者情報
            'お名前
            objXmlElement.GetElementsByTagName("person_name").Item(0).InnerText = strData(5)
            '性別
            objXmlElement.GetElementsByTagName("person_sex").Item(0).InnerText = strData(6)
            '生年月日指定なし
            If strData(7).Equals("5") Or strData(7).Equals("") Then
                ' A birth status of "5" or blank marks the birth date as unknown and clears its
                ' date and time.
                objXmlElement.GetElementsByTagName("person_birth_unknown").Item(0).InnerText = "1"
                objXmlElement.GetElementsByTagName("person_birth_date").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("person_birth_time").Item(0).InnerText = ""
            Else
                '生年月日
                objXmlElement.GetElementsByTagName("person_birth_unknown").Item(0).InnerText = "0"
                ' Without the full-date flag, a partial birth date keeps its precision: year only
                ' gives yyyy and year-month gives yyyyMM. The time is built from the AM/PM code in
                ' column 9 and the time in column 10.
                objXmlElement.GetElementsByTagName("person_birth_date").Item(0).InnerText = convertDate(strData(8), False)
                objXmlElement.GetElementsByTagName("person_birth_time").Item(0).InnerText = convertTime(strData(9), strData(10))
            End If

            '死亡情報
            '指定なし
            If strData(11).Equals("1") Then
                ' A death status of "1" marks the death as unknown and clears all four death
                ' details. judge_postmortem_progress_time is cleared further down under the same
                ' condition.
                objXmlElement.GetElementsByTagName("dead_unknown").Item(0).InnerText = "1"
                objXmlElement.GetElementsByTagName("dead_date").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("dead_time").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("dead_since").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("dead_hearsay").Item(0).InnerText = ""
            Else
                objXmlElement.GetElementsByTagName("dead_unknown").Item(0).InnerText = "0"
                '死亡年月日
                objXmlElement.GetElementsByTagName("dead_date").Item(0).InnerText = convertDate(strData(12), False)
                '死亡した時刻
                objXmlElement.GetElementsByTagName("dead_time").Item(0).InnerText = convertTime(strData(13), strData(14))
                '死因となった傷害が発生してからその状態のまま経過した時間
                objXmlElement.GetElementsByTagName("dead_since").Item(0).InnerText = strData(15)
                '伝聞情報
                objXmlElement.GetElementsByTagName("dead_hearsay").Item(0).InnerText = strData(16)
            End If
            '死亡したところの種別
            objXmlElement.GetElementsByTagName("dead_place_type").Item(0).InnerText = strData(17)
            '死亡したところ
            objXmlElement.GetElementsByTagName("dead_place_detail").Item(0).InnerText = strData(18)
            ' The discovery flag becomes "1" only for an exact "1", and "0" for anything else,
            ' including blank.
            If strData(19).Equals("1") Then
                '発見フラグ
                objXmlElement.GetElementsByTagName("dead_place_discovery").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("dead_place_discovery").Item(0).InnerText = "0"
            End If
            '施設名
            If strData(17).CompareTo("1") >= 0 And (strData(17).CompareTo("5") <= 0) Then
                ' The facility name is kept only when the place type compares between "1" and "5"
                ' as a string. For single-digit codes this means types 1 to 5, so types "6" and
                ' "7" get a blank name.
                objXmlElement.GetElementsByTagName("dead_place_facility").Item(0).InnerText = strData(20)
            Else
                objXmlElement.GetElementsByTagName("dead_place_facility").Item(0).InnerText = ""
            End If
            '死因
            objXmlElement.GetElementsByTagName("dead_cause1").Item(0).InnerText = strData(21)
            ' Causes and durations alternate in the CSV: causes sit in odd columns 21 to 29 and
            ' their durations in even columns 22 to 30, paired as dead_causeN and dead_termN.
            objXmlElement.GetElementsByTagName("dead_cause2").Item(0).InnerText = strData(23)
            objXmlElement.GetElementsByTagName("dead_cause3").Item(0).InnerText = strData(25)
            objXmlElement.GetElementsByTagName("dead_cause4").Item(0).InnerText = strData(27)
            objXmlElement.GetElementsByTagName("dead_cause5").Item(0).InnerText = strData(29)
            objXmlElement.GetElementsByTagName("dead_term1").Item(0).InnerText = strData(22)
            objXmlElement.GetElementsByTagName("dead_term2").Item(0).InnerText = strData(24)
            objXmlElement.GetElementsByTagName("dead_term3").Item(0).InnerText = strData(26)
            objXmlElement.GetElementsByTagName("dead_term4").Item(0).InnerText = strData(28)
            objXmlElement.GetElementsByTagName("dead_term5").Item(0).InnerText = strData(30)
            ' The operation details are filled only when column 31 is "1". Otherwise all four
            ' operation elements are cleared, including the unknown flag, which is left empty
            ' rather than set to "0".
            If strData(31).Equals("1") Then
                '手術を受けているか
                objXmlElement.GetElementsByTagName("dead_ope_flg").Item(0).InnerText = "1"
                objXmlElement.GetElementsByTagName("dead_ope_detail").Item(0).InnerText = strData(32)
                ' An operation date status of "3" or blank makes the date unknown. Any other
                ' status converts column 34 as a partial date.
                If strData(33).Equals("3") Or strData(33).Equals("") Then
                    objXmlElement.GetElementsByTagName("dead_ope_unknown").Item(0).InnerText = "1"
                    objXmlElement.GetElementsByTagName("dead_ope_date").Item(0).InnerText = ""
                Else
                    objXmlElement.GetElementsByTagName("dead_ope_unknown").Item(0).InnerText = "0"
                    objXmlElement.GetElementsByTagName("dead_ope_date").Item(0).InnerText = convertDate(strData(34), False)
                End If
            Else
                objXmlElement.GetElementsByTagName("dead_ope_flg").Item(0).InnerText = "0"
                objXmlElement.GetElementsByTagName("dead_ope_detail").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("dead_ope_unknown").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("dead_ope_date").Item(0).InnerText = ""
            End If

            ' The autopsy detail is kept only when the autopsy flag is exactly "1".
            If strData(35).Equals("1") Then
                '解剖を受けているか
                objXmlElement.GetElementsByTagName("dead_autopsy_flg").Item(0).InnerText = "1"
                objXmlElement.GetElementsByTagName("dead_autopsy_detail").Item(0).InnerText = strData(36)
            Else
                objXmlElement.GetElementsByTagName("dead_autopsy_flg").Item(0).InnerText = "0"
                objXmlElement.GetElementsByTagName("dead_autopsy_detail").Item(0).InnerText = ""
            End If

            '死因の種類
            strCauseType = ""
            ' The cause type is stored zero-padded to two digits, so "5" becomes "05". A blank or
            ' non-numeric value is stored as empty. setDataGridView matches this padded form.
            If Trim(strData(37)).Length > 0 AndAlso IsNumeric(strData(37)) Then
                strCauseType = Format(CInt(strData(37)), "00")
            End If
            objXmlElement.GetElementsByTagName("dead_cause_type").Item(0).InnerText = strCauseType

            '傷害発生に関する情報
            If strData(38).Equals("3") Or strData(38).Equals("") Then
                ' An injury status of "3" or blank clears the injury date, time and elapsed time.
                objXmlElement.GetElementsByTagName("injury_unknown").Item(0).InnerText = "1"
                objXmlElement.GetElementsByTagName("injury_date").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("injury_time").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("injury_since").Item(0).InnerText = ""
            Else
                objXmlElement.GetElementsByTagName("injury_unknown").Item(0).InnerText = "0"
                ' Unlike the birth and death dates, the injury date uses the full-date flag, so a
                ' year-month value is stored as yyyyMM01.
                objXmlElement.GetElementsByTagName("injury_date").Item(0).InnerText = convertDate(strData(39), True)
                objXmlElement.GetElementsByTagName("injury_time").Item(0).InnerText = convertTime(strData(40), strData(41))
                objXmlElement.GetElementsByTagName("injury_since").Item(0).InnerText = strData(42)
            End If

            ' Each of the five injury place flags in columns 43 to 47 becomes "1" or "0" on its
            ' own.
            If strData(43).Equals("1") Then
                '発生場所種別(住居)
                objXmlElement.GetElementsByTagName("injury_place_type01").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("injury_place_type01").Item(0).InnerText = "0"
            End If
            If strData(44).Equals("1") Then
                '発生場所種別(工場)
                objXmlElement.GetElementsByTagName("injury_place_type02").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("injury_place_type02").Item(0).InnerText = "0"
            End If
            If strData(45).Equals("1") Then
                '発生場所種別(道路)
                objXmlElement.GetElementsByTagName("injury_place_type03").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("injury_place_type03").Item(0).InnerText = "0"
            End If
            If strData(46).Equals("1") Then
                '発生場所種別(その他)
                objXmlElement.GetElementsByTagName("injury_place_type04").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("injury_place_type04").Item(0).InnerText = "0"
            End If

            If strData(47).Equals("1") Then
                '発生場所種別(発見場所)
                objXmlElement.GetElementsByTagName("injury_place_type05").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("injury_place_type05").Item(0).InnerText = "0"
            End If

            '傷害発生場所その他
            If strData(46).Equals("1") Then
                ' The free-text place detail from column 48 is kept only when the "other" place
                ' flag in column 46 is set.
                objXmlElement.GetElementsByTagName("injury_place_type_detail").Item(0).InnerText = strData(48)
            Else
                objXmlElement.GetElementsByTagName("injury_place_type_detail").Item(0).InnerText = ""
            End If

            '傷害発生場所
            objXmlElement.GetElementsByTagName("injury_place_address1").Item(0).InnerText = strData(49)
            ' The address parts are stored separately, in the interleaved order of columns 49 to
            ' 54, and setDataGridView concatenates them in the same order.
            objXmlElement.GetElementsByTagName("injury_place_pref").Item(0).InnerText = strData(50)
            objXmlElement.GetElementsByTagName("injury_place_address2").Item(0).InnerText = strData(51)
            objXmlElement.GetElementsByTagName("injury_place_city").Item(0).InnerText = strData(52)
            objXmlElement.GetElementsByTagName("injury_place_address3").Item(0).InnerText = strData(53)
            objXmlElement.GetElementsByTagName("injury_place_district").Item(0).InnerText = strData(54)
            objXmlElement.GetElementsByTagName("injury_ope_detail").Item(0).InnerText = strData(55)

            '母体に関する情報
            '胎児重量
            objXmlElement.GetElementsByTagName("fetus_weight").Item(0).InnerText = strData(56)
            objXmlElement.GetElementsByTagName("fetus_type").Item(0).InnerText = strData(57)
            ' For fetus type "2" the two counts in columns 58 and 59 are each left-padded to width
            ' 2 and joined. For example, "3" and "1" give " 3 1".
            If strData(57).Equals("2") Then
                ' PadLeft only adds spaces, so a count longer than two characters is kept whole
                ' and the stored field grows.
                objXmlElement.GetElementsByTagName("fetus_count").Item(0).InnerText = strData(58).PadLeft(2) & strData(59).PadLeft(2)
            Else
                objXmlElement.GetElementsByTagName("fetus_count").Item(0).InnerText = ""
            End If

            objXmlElement.GetElementsByTagName("pregnancy_week").Item(0).InnerText = strData(60)
            objXmlElement.GetElementsByTagName("pregnancy_state_type").Item(0).InnerText = strData(61)
            ' The pregnancy state detail is kept only for state "2".
            If strData(61).Equals("2") Then
                objXmlElement.GetElementsByTagName("pregnancy_state_detail").Item(0).InnerText = strData(62)
            Else
                objXmlElement.GetElementsByTagName("pregnancy_state_detail").Item(0).InnerText = ""
            End If
            ' A mother's birth status of "3" or blank marks the date unknown. Otherwise column 64
            ' is converted as a partial date.
            If strData(63).Equals("3") Or strData(63).Equals("") Then
                objXmlElement.GetElementsByTagName("mother_birth_unknown").Item(0).InnerText = "1"
                objXmlElement.GetElementsByTagName("mother_birth_date").Item(0).InnerText = ""
            Else
                objXmlElement.GetElementsByTagName("mother_birth_unknown").Item(0).InnerText = "0"
                objXmlElement.GetElementsByTagName("mother_birth_date").Item(0).InnerText = convertDate(strData(64), False)
            End If
            ' Column 65 equal to "1" marks the earlier pregnancy results as unknown and clears
            ' both counts. The element name dead_fetsu_count must match the template exactly.
            If strData(65).Equals("1") Then
                objXmlElement.GetElementsByTagName("before_result_unknown").Item(0).InnerText = "1"
                objXmlElement.GetElementsByTagName("birth_fetus_count").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("dead_fetsu_count").Item(0).InnerText = ""
            Else
                objXmlElement.GetElementsByTagName("before_result_unknown").Item(0).InnerText = "0"
                objXmlElement.GetElementsByTagName("birth_fetus_count").Item(0).InnerText = strData(66)
                objXmlElement.GetElementsByTagName("dead_fetsu_count").Item(0).InnerText = strData(67)
            End If

            '検案書補足情報
            objXmlElement.GetElementsByTagName("supplementary").Item(0).InnerText = strData(68)
            '検案年月日
            objXmlElement.GetElementsByTagName("diagnosis_date").Item(0).InnerText = convertDate(strData(69), True)
            '検案書発行年月日
            objXmlElement.GetElementsByTagName("print_date").Item(0).InnerText = convertDate(strData(70), True)
            'ご住所
            objXmlElement.GetElementsByTagName("doctor_address").Item(0).InnerText = strData(71)
            '医師情報
            strDoctor = Split(strData(72), "　")
            ' The doctor name is split on a full-width space. The first part always goes to
            ' doctor_name1, even when the name has no space.
            objXmlElement.GetElementsByTagName("doctor_name1").Item(0).InnerText = strDoctor(0)
            ' A name without a full-width space leaves doctor_name2 empty instead of reading a
            ' second element that does not exist.
            If strDoctor.Length = 1 Then
                objXmlElement.GetElementsByTagName("doctor_name2").Item(0).InnerText = ""
            Else
                objXmlElement.GetElementsByTagName("doctor_name2").Item(0).InnerText = strDoctor(1)
            End If

            ' The ten specimen flags in columns 73 to 82 are each stored as "1" only for an exact
            ' "1", and "0" otherwise.
            If strData(73).Equals("1") Then
                '保存物情報　血液型検査に関するもの
                objXmlElement.GetElementsByTagName("blood_type").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("blood_type").Item(0).InnerText = "0"
            End If
            If strData(74).Equals("1") Then
                'アルコール
                objXmlElement.GetElementsByTagName("alcohol").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("alcohol").Item(0).InnerText = "0"
            End If
            If strData(75).Equals("1") Then
                '一酸化炭素
                objXmlElement.GetElementsByTagName("carbon_monoxide").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("carbon_monoxide").Item(0).InnerText = "0"
            End If
            If strData(76).Equals("1") Then
                'トライエージ
                objXmlElement.GetElementsByTagName("tri_age").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("tri_age").Item(0).InnerText = "0"
            End If
            If strData(77).Equals("1") Then
                '組織
                objXmlElement.GetElementsByTagName("tissue").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("tissue").Item(0).InnerText = "0"
            End If
            If strData(78).Equals("1") Then
                '精液
                objXmlElement.GetElementsByTagName("semen").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("semen").Item(0).InnerText = "0"
            End If
            If strData(79).Equals("1") Then
                'プランクトン
                objXmlElement.GetElementsByTagName("plankton").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("plankton").Item(0).InnerText = "0"
            End If
            If strData(80).Equals("1") Then
                '血液生化学的検査
                objXmlElement.GetElementsByTagName("blood_biochemistry").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("blood_biochemistry").Item(0).InnerText = "0"
            End If
            If strData(81).Equals("1") Then
                'DNA
                objXmlElement.GetElementsByTagName("dna").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("dna").Item(0).InnerText = "0"
            End If
            If strData(82).Equals("1") Then
                'その他の薬毒物
                objXmlElement.GetElementsByTagName("poison_medicine").Item(0).InnerText = "1"
            Else
                objXmlElement.GetElementsByTagName("poison_medicine").Item(0).InnerText = "0"
            End If
            '自由記述欄
            objXmlElement.GetElementsByTagName("free_memo").Item(0).InnerText = strData(83)

            '鑑定医の所見
            '法医所見：推定死因
            objXmlElement.GetElementsByTagName("judge_dead_cause").Item(0).InnerText = strData(84)
            '指定なし
            If strData(85).Equals("1") Then
                ' The age detail from column 88 is stored in both branches. The estimated year and
                ' month-day are cleared when the age is marked unknown.
                objXmlElement.GetElementsByTagName("judge_age_unknown").Item(0).InnerText = "1"
                objXmlElement.GetElementsByTagName("judge_age_detail").Item(0).InnerText = strData(88)
                objXmlElement.GetElementsByTagName("judge_age_year").Item(0).InnerText = ""
                objXmlElement.GetElementsByTagName("judge_age_monthday").Item(0).InnerText = ""
            Else
                objXmlElement.GetElementsByTagName("judge_age_unknown").Item(0).InnerText = "0"
                objXmlElement.GetElementsByTagName("judge_age_detail").Item(0).InnerText = strData(88)
                objXmlElement.GetElementsByTagName("judge_age_year").Item(0).InnerText = strData(86)
                objXmlElement.GetElementsByTagName("judge_age_monthday").Item(0).InnerText = strData(87)
            End If
            ' Column 89 is copied as is. The next value depends on the death-unknown flag in
            ' column 11.
            objXmlElement.GetElementsByTagName("judge_time_to_death").Item(0).InnerText = strData(89)
            '死亡後経過時間（死亡日時が指定なしの場合は空）
            If strData(11).Equals("1") Then
                ' The elapsed time since death is cleared whenever the death itself is unknown,
                ' matching the cleared death fields above.
                objXmlElement.GetElementsByTagName("judge_postmortem_progress_time").Item(0).InnerText = ""
            Else
                objXmlElement.GetElementsByTagName("judge_postmortem_progress_time").Item(0).InnerText = strData(90)
            End If

            objXmlElement.GetElementsByTagName("judge_case_detail").Item(0).InnerText = strData(91)

            objXmlElement.GetElementsByTagName("judge_autopsy_observation").Item(0).InnerText = strData(92)
            objXmlElement.GetElementsByTagName("icd_code1").Item(0).InnerText = strData(93)
            objXmlElement.GetElementsByTagName("icd_code1_kanrino").Item(0).InnerText = strData(94)
            objXmlElement.GetElementsByTagName("icd_code2").Item(0).InnerText = strData(95)
            objXmlElement.GetElementsByTagName("icd_code2_kanrino").Item(0).InnerText = strData(96)
            objXmlElement.GetElementsByTagName("icd_code3").Item(0).InnerText = strData(97)
            objXmlElement.GetElementsByTagName("icd_code3_kanrino").Item(0).InnerText = strData(98)
            objXmlElement.GetElementsByTagName("icd_supplementary_code").Item(0).InnerText = strData(99)

            'ICD place_code
            strPlaceCode = strData(100)
            ' A non-blank place code gets a leading dot when it lacks one. "9" becomes ".9", ".9"
            ' stays the same, and blank stays blank.
            If Trim(strPlaceCode).Length > 0 Then
                ' Substring(0, 1) is safe here because the Trim check above guarantees at least
                ' one non-space character.
                If Not strPlaceCode.Substring(0, 1).Equals(".") Then
                    strPlaceCode = "." + strPlaceCode
                End If
            End If
            ' Only this input XML gets the dot prefix. createXmlOdmData passes column 100 through
            ' unchanged.
            objXmlElement.GetElementsByTagName("icd_place_code").Item(0).InnerText = strPlaceCode

            objXmlElement.GetElementsByTagName("icd_activity_code").Item(0).InnerText = strData(101)
            objXmlElement.GetElementsByTagName("icd_comment").Item(0).InnerText = strData(102)

            'ICDキーワード
            For i As Integer = 1 To 25
                ' Keywords 01 to 25 come from columns 103 to 127, each turned into "1" or "0".
                ' Column 127 is therefore read both as keyword25 and, just below, as the switch
                ' for keyword_other.
                objXmlElement.GetElementsByTagName("keyword" + Format(i, "00")).Item(0).InnerText = Me.convertFlgDatabaseValue(strData(102 + i))
            Next
            'その他
            If strData(127).Equals("1") Then
                ' The other-keyword text in column 128 is kept only when column 127 is exactly
                ' "1".
                objXmlElement.GetElementsByTagName("keyword_other").Item(0).InnerText = strData(128)
            Else
                objXmlElement.GetElementsByTagName("keyword_other").Item(0).InnerText = ""
            End If

            ' InnerXml serialises the whole filled-in template, and this string is what the import
            ' stores as strInputData.
            strXmlString = objXmlInput.InnerXml

        Catch ex As Exception
            ' The exception text is shown to the user, and the empty result tells the caller to
            ' stop the import.
            MsgBox("データ保存用XMLの生成に失敗しました。" + ex.Message, MsgBoxStyle.Critical)
        End Try

        ' The result stays empty unless every step of the Try block succeeded.
        Return strXmlString

    End Function

    ''' <summary>
    ''' 入力データODM生成処理
    ''' </summary>
    ''' <param name="strData">入力データ配列</param>
    ''' <param name="strOdmSendNumber">送出番号</param>
    ''' <returns>入力データODM文字列</returns>
    ''' <remarks></remarks>
    Private Function createXmlOdmData(ByVal strData() As String, ByVal strOdmSendNumber As String) As String
        ' Builds the ODM string for a confirmed CSV row by filling numbered slots 1 to 97 of
        ' strOdmDatas and passing the array to ODM.clsOdm.createOdmXmlString. Slot positions must
        ' match what that method expects. No exception is caught here, so failures propagate to
        ' the import's handler.
        Dim objCom As New common
        Dim objOdm As New ODM.clsOdm

        ' The array has indexes 0 to 100. Slot 0 and slots 98 to 100 are never assigned and stay
        ' Nothing.
        Dim strOdmDatas(100) As String
        Dim strDoctor() As String
        Dim i As Integer
        Dim j As Integer

        Dim strDeadPlaceFacility As String
        Dim strAppraisalType As String
        Dim strPersonBirthKnown As String
        Dim strPersonBirthDate As String
        Dim strDeadCondition As String
        Dim strDeadPlaceSystemize As String
        Dim strDeadDate As String
        Dim strDeadCauseSystemize As String
        Dim strDeadPlaceType As String
        Dim strDeadDiscoveryType As String
        Dim strDeadCauseType As String
        Dim strOpeFlg As String
        Dim strOpeDetail As String
        Dim strOpeMakeDateKnown As String
        Dim strOpeMakeDate As String
        Dim strAutopsyFlg As String
        Dim strAutopsyDetail As String
        Dim strInjuryDateKnown As String
        Dim strInjuryDate As String
        Dim strInjuryDateSystemize As String
        Dim strInjuryPlaceType As String
        Dim strInjuryPlaceAddress As String
        Dim strFetusWeight As String
        Dim strFetusType As String
        Dim strFetusCount As String
        Dim strPregnancyWeek As String
        Dim strPregnancyStateType As String
        Dim strPregnantDetail As String
        Dim strBirthDateKnown As String
        Dim strBirthDate As String
        Dim strBeforeResultKnown As String
        Dim strBirthFetusCount As String
        Dim strDeadFetusCount As String
        Dim strDiagnosisDate As String
        Dim strPrintDate As String
        Dim strdSex As String
        Dim strdBloodType As String
        Dim strdAlcohol As String
        Dim strdMonoxide As String
        Dim strdTriage As String
        Dim strdTissue As String
        Dim strdSemen As String
        Dim strdPlankton As String
        Dim strdBiochemistry As String
        Dim strdDNA As String
        Dim strdMedicineType As String
        Dim strAppraisalerCauseAgeKnown As String
        Dim strAppraisalerCauseAgeType As String
        Dim strAppraisalerCauseAgeYear As String
        Dim strAppraisalerCauseAgeMonth_Day As String
        Dim strGeneratedLanguageCollection() As String        '生成文字列配列
        Dim strGeneratedLanguageType As String                '生成文字列（キーワード「99」以外）
        Dim strReturnData As String = ""

        '医師情報
        strDoctor = Split(strData(72), "　")
        ' A name without a full-width space is padded with an empty second part, so strDoctor(1)
        ' can be read. Slot 1 gets the whole name, slot 2 the part after the space and slot 3 the
        ' part before it.
        If strDoctor.Length = 1 Then strDoctor = {strDoctor(0), ""}

        'ファイル内部ID
        strOdmDatas(1) = strData(72)
        '医師姓
        strOdmDatas(2) = strDoctor(1)
        '医師名
        strOdmDatas(3) = strDoctor(0)

        ' Slots 4 to 8 come from the settings. UseAddress "2" selects the doctor's address fields,
        ' and any other value selects the institution's. Slots 5 to 8 are the street, city,
        ' prefecture and postal code.
        With Me.mobjConfig

            '団体情報-法医学教室名
            strOdmDatas(4) = .ForensicMedicineName

            'ご住所を設定
            If .UseAddress.Equals("2") Then
                '医師の住所
                '団体情報-検案書発行場所（団体住所1）
                strOdmDatas(5) = .DoctorStreetName
                '団体情報-検案書発行場所（団体住所2）
                strOdmDatas(6) = .DoctorCity
                '団体情報-検案書発行場所（団体住所3）
                strOdmDatas(7) = .DoctorPref
                '団体情報-検案書発行場所（団体住所4）　郵便番号
                strOdmDatas(8) = .DoctorPostalCode
            Else
                '法医学教室の住所
                '団体情報-検案書発行場所（団体住所1）
                strOdmDatas(5) = .ForensicMedicineStreetName
                '団体情報-検案書発行場所（団体住所2）
                strOdmDatas(6) = .ForensicMedicineCity
                '団体情報-検案書発行場所（団体住所3）
                strOdmDatas(7) = .ForensicMedicinePref
                '団体情報-検案書発行場所（団体住所4）　郵便番号
                strOdmDatas(8) = .ForensicMedicinePostalCode
            End If
        End With

        'トレーサビリティID
        strOdmDatas(9) = Me.mobjConfig.ForensicMedicineCode + "-" + strData(1)
        '機関コード
        strOdmDatas(10) = Me.mobjConfig.ForensicMedicineCode
        '送出番号
        strOdmDatas(11) = strOdmSendNumber
        '整理番号（機関内）
        strOdmDatas(12) = strData(1)
        '整理番号（教室内）
        strOdmDatas(13) = strData(2)

        '事象類型１
        strAppraisalType = ""
        ' Appraisal type codes "1" to "5" map to S001 to S005. Other values leave the slot empty.
        ' Slot 9 just above joins the institution code and appraisal number 1 with a hyphen, so
        ' code "123" with number "A1" gives "123-A1".
        Select Case strData(3)
            Case "1"
                strAppraisalType = "S001"
            Case "2"
                strAppraisalType = "S002"
            Case "3"
                strAppraisalType = "S003"
            Case "4"
                strAppraisalType = "S004"
            Case "5"
                strAppraisalType = "S005"
        End Select
        ' Slots 10 to 13 hold the institution code, send number and both appraisal numbers, ahead
        ' of this appraisal type code.
        strOdmDatas(14) = strAppraisalType

        '被害者の情報-性別
        strdSex = ""
        ' Sex codes "1" to "3" map to S001 to S003. Any other value leaves slot 15 empty.
        Select Case strData(6)
            Case "1"
                strdSex = "S001"
            Case "2"
                strdSex = "S002"
            Case "3"
                strdSex = "S003"
        End Select
        strOdmDatas(15) = strdSex

        '被害者の情報-生年月日の有無
        strPersonBirthKnown = ""
        strPersonBirthDate = ""
        ' A birth status of "5" or blank becomes S005 with no date. Statuses "1" to "4" map to
        ' S001 to S004, and the birth date is built from columns 8 to 10.
        If strData(7).Equals("5") Or strData(7).Equals("") Then
            '被害者の情報-生年月日の有無
            strPersonBirthKnown = "S005"
            strPersonBirthDate = ""
        Else
            '被害者の情報-生年月日の有無
            Select Case strData(7)
                Case "1"
                    strPersonBirthKnown = "S001"
                Case "2"
                    strPersonBirthKnown = "S002"
                Case "3"
                    strPersonBirthKnown = "S003"
                Case "4"
                    strPersonBirthKnown = "S004"
            End Select

            '被害者の情報-生年月日
            strPersonBirthDate = Me.convertDateForOdm(strData(8), False)
            ' A time part is appended only when a date was recognised. convertTimeForOdm returns
            ' 00:00:00 for a missing time, so a date-only value still ends in T00:00:00. A partial
            ' date gives yyyy-MM or yyyy followed by T and the time.
            If Trim(strPersonBirthDate).Length > 0 Then
                strPersonBirthDate += "T"
                strPersonBirthDate += Me.convertTimeForOdm(strData(9), strData(10))
            End If
        End If
        strOdmDatas(16) = strPersonBirthKnown
        strOdmDatas(17) = strPersonBirthDate

        '死亡の日時等-死亡状態
        strDeadCondition = ""
        strDeadDate = ""
        strDeadPlaceSystemize = ""
        strDeadCauseSystemize = ""
        ' A death status of "1" becomes S001 and blanks the death date-time and both detail slots.
        ' Any other value becomes S002.
        If strData(11).Equals("1") Then
            strDeadCondition = ""
            strDeadDate = "S001"
            strDeadPlaceSystemize = ""
            strDeadCauseSystemize = ""
        Else
            strDeadCondition = Me.convertDateForOdm(strData(12), False)
            If Trim(strDeadCondition).Length > 0 Then
                strDeadCondition += "T"
                strDeadCondition += Me.convertTimeForOdm(strData(13), strData(14))
            End If
            ' For a known death the date-time is built the same way as the birth date, and columns
            ' 15 and 16 go to slots 20 and 21.
            strDeadDate = "S002"
            strDeadPlaceSystemize = strData(15)
            strDeadCauseSystemize = strData(16)
        End If
        strOdmDatas(18) = strDeadCondition
        strOdmDatas(19) = strDeadDate
        strOdmDatas(20) = strDeadPlaceSystemize
        strOdmDatas(21) = strDeadCauseSystemize

        '死亡の日時等-死亡したところの種別
        strDeadPlaceType = ""
        ' Place-of-death codes "1" to "7" map to S001 to S007. The mapped value also decides below
        ' whether a facility name is sent.
        Select Case strData(17)
            Case "1"
                strDeadPlaceType = "S001"
            Case "2"
                strDeadPlaceType = "S002"
            Case "3"
                strDeadPlaceType = "S003"
            Case "4"
                strDeadPlaceType = "S004"
            Case "5"
                strDeadPlaceType = "S005"
            Case "6"
                strDeadPlaceType = "S006"
            Case "7"
                strDeadPlaceType = "S007"
        End Select
        strOdmDatas(22) = strDeadPlaceType
        '死亡の日時等-死亡したところ
        strOdmDatas(23) = strData(18)

        '死亡の種別-発見
        strDeadDiscoveryType = ""
        ' Discovery is S001 for exactly "1", and S002 for anything else, including blank.
        If strData(19).Equals("1") Then
            strDeadDiscoveryType = "S001"
        Else
            strDeadDiscoveryType = "S002"
        End If
        strOdmDatas(24) = strDeadDiscoveryType

        '死亡の種別-施設名
        strDeadPlaceFacility = ""
        ' The facility name is sent only when the mapped place code lies between S001 and S005. An
        ' unmapped place gives an empty code, which sorts before S001, so the name is dropped.
        If strDeadPlaceType.CompareTo("S001") >= 0 AndAlso strDeadPlaceType.CompareTo("S005") <= 0 Then
            strDeadPlaceFacility = strData(20)
        Else
            strDeadPlaceFacility = ""
        End If
        strOdmDatas(25) = strDeadPlaceFacility

        '死因
        strOdmDatas(26) = strData(21)
        strOdmDatas(27) = strData(22)
        strOdmDatas(28) = strData(23)
        strOdmDatas(29) = strData(24)
        strOdmDatas(30) = strData(25)
        strOdmDatas(31) = strData(26)
        strOdmDatas(32) = strData(27)
        strOdmDatas(33) = strData(28)
        strOdmDatas(34) = strData(29)
        strOdmDatas(35) = strData(30)

        '手術
        strOpeFlg = ""
        strOpeDetail = ""
        strOpeMakeDateKnown = ""
        strOpeMakeDate = ""
        ' An operation flag of "1" becomes S002 and any other value S001, the reverse of the
        ' specimen flags further down.
        If strData(31).Equals("1") Then
            strOpeFlg = "S002"

            '手術の内容
            strOpeDetail = strData(32)

            '手術年月日
            If strData(33).Equals("3") Or strData(33).Equals("") Then
                ' An operation date status of "3" or blank becomes S003 with no date. Statuses "1"
                ' and "2" map to S001 and S002, and column 34 is converted as a partial date.
                strOpeMakeDateKnown = "S003"
                strOpeMakeDate = ""
            Else
                Select Case strData(33)
                    Case "1"
                        strOpeMakeDateKnown = "S001"
                    Case "2"
                        strOpeMakeDateKnown = "S002"
                End Select

                strOpeMakeDate = Me.convertDateForOdm(strData(34), False)
            End If
        Else
            strOpeFlg = "S001"
            strOpeDetail = ""
            strOpeMakeDateKnown = ""
            strOpeMakeDate = ""
        End If
        strOdmDatas(36) = strOpeFlg
        strOdmDatas(37) = strOpeDetail
        strOdmDatas(38) = strOpeMakeDateKnown
        strOdmDatas(39) = strOpeMakeDate

        '解剖
        strAutopsyFlg = ""
        strAutopsyDetail = ""
        ' An autopsy flag of "1" becomes S002 with the detail from column 36. Anything else
        ' becomes S001 with an empty detail.
        If strData(35).Equals("1") Then
            strAutopsyFlg = "S002"
            strAutopsyDetail = strData(36)
        Else
            strAutopsyFlg = "S001"
            strAutopsyDetail = ""
        End If
        strOdmDatas(40) = strAutopsyFlg
        strOdmDatas(41) = strAutopsyDetail

        '参考-死因の種類
        strDeadCauseType = ""
        ' Only the unpadded codes "1" to "12" match and map to S001 to S012. A padded value such
        ' as "05", or a blank, leaves slot 42 empty.
        Select Case strData(37)
            Case "1"
                strDeadCauseType = "S001"
            Case "2"
                strDeadCauseType = "S002"
            Case "3"
                strDeadCauseType = "S003"
            Case "4"
                strDeadCauseType = "S004"
            Case "5"
                strDeadCauseType = "S005"
            Case "6"
                strDeadCauseType = "S006"
            Case "7"
                strDeadCauseType = "S007"
            Case "8"
                strDeadCauseType = "S008"
            Case "9"
                strDeadCauseType = "S009"
            Case "10"
                strDeadCauseType = "S010"
            Case "11"
                strDeadCauseType = "S011"
            Case "12"
                strDeadCauseType = "S012"
        End Select
        strOdmDatas(42) = strDeadCauseType

        '傷害発生に関する情報
        strInjuryDateKnown = ""
        strInjuryDateSystemize = ""
        strInjuryDate = ""
        ' An injury status of "3" or blank becomes S003 and blanks both injury slots. Statuses "1"
        ' and "2" map to S001 and S002, and a full date (day and month padded with 01 when
        ' missing) gets a T and a time appended.
        If strData(38).Equals("3") Or strData(38).Equals("") Then
            strInjuryDateKnown = "S003"
            strInjuryDateSystemize = ""
            strInjuryDate = ""
        Else
            Select Case strData(38)
                Case "1"
                    strInjuryDateKnown = "S001"
                Case "2"
                    strInjuryDateKnown = "S002"
            End Select
            ' The full-date flag is used here, so a year-month injury date is sent as yyyy-MM-01
            ' before the time is appended.
            strInjuryDateSystemize = Me.convertDateForOdm(strData(39), True)
            If Trim(strInjuryDateSystemize).Length > 0 Then
                strInjuryDateSystemize += "T"
                strInjuryDateSystemize += Me.convertTimeForOdm(strData(40), strData(41))
            End If
            strInjuryDate = strData(42)
        End If
        strOdmDatas(43) = strInjuryDateKnown
        strOdmDatas(44) = strInjuryDateSystemize
        strOdmDatas(45) = strInjuryDate

        '発生場所種別(住居)
        i = 0
        ' The collection starts with one empty slot. The first ReDim Preserve to index 0 keeps
        ' that size, and each later set flag grows it by one.
        strGeneratedLanguageCollection = New String(0) {}
        ' Set flags are collected in column order and joined with hyphens. For example, home and
        ' road give "S001-S003", and no flags at all give an empty slot 46.
        If strData(43).Equals("1") Then
            i = i + 1
            ReDim Preserve strGeneratedLanguageCollection(i - 1)
            strGeneratedLanguageCollection(i - 1) = "S001"
        End If
        '発生場所種別(工場)
        If strData(44).Equals("1") Then
            i = i + 1
            ReDim Preserve strGeneratedLanguageCollection(i - 1)
            strGeneratedLanguageCollection(i - 1) = "S002"
        End If
        '発生場所種別(道路)
        If strData(45).Equals("1") Then
            i = i + 1
            ReDim Preserve strGeneratedLanguageCollection(i - 1)
            strGeneratedLanguageCollection(i - 1) = "S003"
        End If
        '発生場所種別(その他)
        If strData(46).Equals("1") Then
            i = i + 1
            ReDim Preserve strGeneratedLanguageCollection(i - 1)
            strGeneratedLanguageCollection(i - 1) = "S004"
        End If
        '発生場所種別(発見場所)
        If strData(47).Equals("1") Then
            i = i + 1
            ReDim Preserve strGeneratedLanguageCollection(i - 1)
            strGeneratedLanguageCollection(i - 1) = "S005"
        End If
        ' The join runs only when at least one flag was found, so the single empty initial slot is
        ' never sent on its own.
        strInjuryPlaceType = ""
        ' i counts the codes actually stored, so it is the test for whether the collection holds
        ' real values.
        If i > 0 Then
            strInjuryPlaceType = Join(strGeneratedLanguageCollection, "-")
        End If
        strOdmDatas(46) = strInjuryPlaceType

        '傷害発生場所その他
        strInjuryPlaceAddress = ""
        ' Slot 47 gets the free-text place detail only when the "other" place flag in column 46 is
        ' exactly "1".
        If strData(46).Equals("1") Then
            strInjuryPlaceAddress = strData(48)
        Else
            strInjuryPlaceAddress = ""
        End If
        strOdmDatas(47) = strInjuryPlaceAddress

        '傷害発生場所
        strOdmDatas(48) = strData(49) & strData(50)       '傷害発生場所住所
        ' Slots 48 to 50 join the CSV address columns pairwise without a separator: 49 with 50, 51
        ' with 52, 53 with 54. Slot 51 gets column 55 unchanged.
        strOdmDatas(49) = strData(51) & strData(52)       '傷害発生場所市町村
        strOdmDatas(50) = strData(53) & strData(54)       '傷害発生場所定義区域
        strOdmDatas(51) = strData(55)                     '手術所見

        '母体に関する情報
        strFetusWeight = ""
        strFetusType = ""
        strFetusCount = ""
        strPregnancyWeek = ""
        strPregnancyStateType = ""
        strPregnantDetail = ""
        strBirthDateKnown = ""
        strBirthDate = ""
        strBeforeResultKnown = ""
        strBirthFetusCount = ""
        strDeadFetusCount = ""

        ' The fetus weight in column 56 and the pregnancy week in column 60 are passed through
        ' unchanged.
        strFetusWeight = strData(56)
        Select Case strData(57)
            Case "1"
                strFetusType = "S001"
            Case "2"
                strFetusType = "S002"
            Case Else
                strFetusType = ""
        End Select
        ' For fetus type "2" the two counts are written as a phrase. For example, "3" and "1" give
        ' "（ 3子中第1子 ）". Other types leave slot 54 empty.
        If strData(57) = "2" Then
            ' This phrase differs from the space-padded form that createXmlInputData stores for
            ' the same two columns.
            strFetusCount = "（ " & strData(58) & "子中第" & strData(59) & "子 ）"
        Else
            strFetusCount = ""
        End If
        strPregnancyWeek = strData(60)
        ' Pregnancy states "1" to "3" map to S001 to S003, and the detail from column 62 is kept
        ' only for state "2".
        Select Case strData(61)
            Case "1"
                strPregnancyStateType = "S001"
                strPregnantDetail = ""
            Case "2"
                strPregnancyStateType = "S002"
                strPregnantDetail = strData(62)
            Case "3"
                strPregnancyStateType = "S003"
                strPregnantDetail = ""
            Case Else
                strPregnancyStateType = ""
                strPregnantDetail = ""
        End Select
        ' Only status "3" counts as unknown here. A blank status takes the else path, leaving the
        ' code empty while column 64 is still converted as a partial date.
        If strData(63).Equals("3") Then
            strBirthDateKnown = "S003"
            strBirthDate = ""
        Else
            Select Case strData(63)
                Case "1"
                    strBirthDateKnown = "S001"
                Case "2"
                    strBirthDateKnown = "S002"
            End Select
            strBirthDate = Me.convertDateForOdm(strData(64), False)
        End If
        ' Column 65 equal to "1" becomes S001 with both counts blank. Anything else becomes S002
        ' with the counts from columns 66 and 67.
        If strData(65).Equals("1") Then
            strBeforeResultKnown = "S001"
            strBirthFetusCount = ""
            strDeadFetusCount = ""
        Else
            strBeforeResultKnown = "S002"
            strBirthFetusCount = strData(66)
            strDeadFetusCount = strData(67)
        End If
        ' Slots 52 to 62 take the maternal values in the same order they were worked out above.
        strOdmDatas(52) = strFetusWeight
        strOdmDatas(53) = strFetusType
        strOdmDatas(54) = strFetusCount
        strOdmDatas(55) = strPregnancyWeek
        strOdmDatas(56) = strPregnancyStateType
        strOdmDatas(57) = strPregnantDetail
        strOdmDatas(58) = strBirthDateKnown
        strOdmDatas(59) = strBirthDate
        strOdmDatas(60) = strBeforeResultKnown
        strOdmDatas(61) = strBirthFetusCount
        strOdmDatas(62) = strDeadFetusCount

        '検案書補足情報
        strOdmDatas(63) = strData(68)

        '検案年月日
        strDiagnosisDate = Me.convertDateForOdm(strData(69), True)
        '検案書発行年月日
        strPrintDate = Me.convertDateForOdm(strData(70), True)
        strOdmDatas(64) = strDiagnosisDate
        strOdmDatas(65) = strPrintDate

        '参考情報　血液型検査に関するもの
        If strData(73).Equals("1") Then
            ' The specimen flags in columns 73 to 82 map to S001 for an exact "1" and S002
            ' otherwise, filling slots 66 to 75 in column order.
            strdBloodType = "S001"
        Else
            strdBloodType = "S002"
        End If
        ' Every specimen slot receives S001 or S002; none of them is ever left empty.
        strOdmDatas(66) = strdBloodType
        If strData(74).Equals("1") Then
            strdAlcohol = "S001"
        Else
            strdAlcohol = "S002"
        End If
        strOdmDatas(67) = strdAlcohol
        If strData(75).Equals("1") Then
            strdMonoxide = "S001"
        Else
            strdMonoxide = "S002"
        End If
        strOdmDatas(68) = strdMonoxide
        If strData(76).Equals("1") Then
            strdTriage = "S001"
        Else
            strdTriage = "S002"
        End If
        strOdmDatas(69) = strdTriage
        If strData(77).Equals("1") Then
            strdTissue = "S001"
        Else
            strdTissue = "S002"
        End If
        strOdmDatas(70) = strdTissue
        If strData(78).Equals("1") Then
            strdSemen = "S001"
        Else
            strdSemen = "S002"
        End If
        strOdmDatas(71) = strdSemen
        If strData(79).Equals("1") Then
            strdPlankton = "S001"
        Else
            strdPlankton = "S002"
        End If
        strOdmDatas(72) = strdPlankton
        If strData(80).Equals("1") Then
            strdBiochemistry = "S001"
        Else
            strdBiochemistry = "S002"
        End If
        strOdmDatas(73) = strdBiochemistry
        If strData(81).Equals("1") Then
            strdDNA = "S001"
        Else
            strdDNA = "S002"
        End If
        strOdmDatas(74) = strdDNA
        If strData(82).Equals("1") Then
            strdMedicineType = "S001"
        Else
            strdMedicineType = "S002"
        End If
        strOdmDatas(75) = strdMedicineType

        '自由記述欄
        strOdmDatas(76) = strData(83)
        ' Slot 76 holds the free memo and slot 77 the judged cause of death, copied without
        ' change.
        strOdmDatas(77) = strData(84)

        strAppraisalerCauseAgeKnown = ""
        strAppraisalerCauseAgeType = ""
        strAppraisalerCauseAgeYear = ""
        strAppraisalerCauseAgeMonth_Day = ""
        ' An age marked unknown ("1") sends S001 with only the detail from column 88. Otherwise
        ' S002 is sent with columns 86 to 88 in slots 79 to 81.
        If strData(85).Equals("1") Then
            strAppraisalerCauseAgeKnown = "S001"
            strAppraisalerCauseAgeType = ""
            strAppraisalerCauseAgeYear = ""
            strAppraisalerCauseAgeMonth_Day = strData(88)
        Else
            strAppraisalerCauseAgeKnown = "S002"
            strAppraisalerCauseAgeType = strData(86)
            strAppraisalerCauseAgeYear = strData(87)
            strAppraisalerCauseAgeMonth_Day = strData(88)
        End If
        strOdmDatas(78) = strAppraisalerCauseAgeKnown
        strOdmDatas(79) = strAppraisalerCauseAgeType
        strOdmDatas(80) = strAppraisalerCauseAgeYear
        strOdmDatas(81) = strAppraisalerCauseAgeMonth_Day

        strOdmDatas(82) = strData(89)

        ' Slot 83 is blanked whenever the death is unknown, the same rule used for
        ' judge_postmortem_progress_time in the input XML.
        If strData(11).Equals("1") Then
            strOdmDatas(83) = ""
        Else
            strOdmDatas(83) = strData(90)
        End If
        strOdmDatas(84) = strData(91)
        strOdmDatas(85) = strData(92)
        ' Columns 93 to 102 go unchanged to slots 86 to 95. This covers the ICD codes, their
        ' management numbers, the supplementary code, the place code without any added dot, the
        ' activity code and the comment.
        strOdmDatas(86) = strData(93)
        strOdmDatas(87) = strData(94)
        strOdmDatas(88) = strData(95)
        strOdmDatas(89) = strData(96)
        strOdmDatas(90) = strData(97)
        strOdmDatas(91) = strData(98)
        strOdmDatas(92) = strData(99)
        strOdmDatas(93) = strData(100)
        strOdmDatas(94) = strData(101)
        strOdmDatas(95) = strData(102)

        'ICDキーワード
        j = 0
        ' The collection is reset to one empty slot before the keyword scan, so codes from the
        ' injury place list are not carried over.
        strGeneratedLanguageCollection = New String(0) {}
        ' Columns 103 to 127 are scanned as keywords 1 to 25, and i is reused as the counter here.
        For i = 1 To 25
            ' Only an exact "1" counts as set, the same test convertFlgDatabaseValue applies when
            ' building the input XML.
            If strData(102 + i).Equals("1") Then
                j = j + 1
                ReDim Preserve strGeneratedLanguageCollection(j - 1)
                ' Codes are S plus the keyword number padded to three digits. For example,
                ' keywords 2 and 10 give "S002-S010" after the join.
                strGeneratedLanguageCollection(j - 1) = "S" & Format(i, "000")
            End If
        Next
        ' An empty result is sent when no keyword is set, because the single initial slot is
        ' joined only when j is above zero.
        strGeneratedLanguageType = ""
        If j > 0 Then
            strGeneratedLanguageType = Join(strGeneratedLanguageCollection, "-")
        End If
        strOdmDatas(96) = strGeneratedLanguageType
        ' Slot 97 carries the other-keyword text from column 128 only when column 127 is exactly
        ' "1".
        If strData(127).Equals("1") Then
            strOdmDatas(97) = strData(128)
        Else
            strOdmDatas(97) = ""
        End If

        ' The numbered slots are handed over in one array, and whatever string createOdmXmlString
        ' builds becomes the stored ODM data.
        strReturnData = objOdm.createOdmXmlString(strOdmDatas)

        ' An empty result makes the import stop for this row, just like an empty input XML.
        Return strReturnData

    End Function


    ''' <summary>
    ''' 入力データフラグ変換処理
    ''' </summary>
    ''' <param name="strValue">変換元文字列</param>
    ''' <returns>変換済文字列</returns>
    ''' <remarks></remarks>
    Private Function convertFlgDatabaseValue(ByVal strValue As String) As String
        ' Only the exact string "1" gives "1". Values such as " 1", "true" or blank all give "0".
        If strValue.Equals("1") Then
            Return "1"
        Else
            Return "0"
        End If
    End Function

    ''' <summary>
    ''' 日付変換処理
    ''' </summary>
    ''' <param name="strValue">変換元文字列</param>
    ''' <param name="blnFullDate">yyyyMMdd変換フラグ</param>
    ''' <returns>変換済文字列</returns>
    ''' <remarks></remarks>
    Private Function convertDate(ByVal strValue As String, ByVal blnFullDate As Boolean) As String

        ' Returns an empty string unless the value is non-blank and parses as a date. The output
        ' form then depends on which of the 年, 月 and 日 markers appear in the text.
        Dim strReturnDate As String = ""   '戻り値

        'データが存在して日付の場合のみ処理を実行
        If Trim(strValue).Length > 0 AndAlso IsDate(strValue) Then

            ' objDate is assigned but not read afterwards. Each branch below formats its own CDate
            ' result.
            Dim objDate As Date          '分解前の日付
            Dim blnYearExists As Boolean    '年在・不在
            Dim blnMonthExists As Boolean   '月在・不在
            Dim blnDayExists As Boolean     '日在・不在

            ' CDate runs only after IsDate has succeeded, so this conversion does not throw for
            ' the values that reach it.
            objDate = CDate(strValue)


            'どのフォーマットにも合わない場合は空をセット
            blnYearExists = strValue.IndexOf(cstrDateYear) >= 0
            ' A value that parses but lacks the 年 marker, such as a slash-separated date, matches
            ' no branch below and returns empty.
            blnMonthExists = strValue.IndexOf(cstrDateMonth) >= 0
            blnDayExists = strValue.IndexOf(cstrDateDay) >= 0

            ' Year, month and day markers give yyyyMMdd. Other combinations, such as day without
            ' month, return empty.
            If blnYearExists And blnMonthExists And blnDayExists Then
                strReturnDate = Format(CDate(strValue), "yyyyMMdd")
            ElseIf blnYearExists And blnMonthExists And Not blnDayExists Then
                strReturnDate = Format(CDate(strValue), "yyyyMM")
                ' With the full-date flag, a year-month value Y年M月 becomes yyyyMM01. Without the
                ' flag it stays as the six-digit yyyyMM.
                If blnFullDate Then
                    strReturnDate = strReturnDate + "01"
                End If
            ElseIf blnYearExists And Not blnMonthExists And Not blnDayExists Then
                ' A year-only value gives yyyy, or yyyy0101 with the full-date flag, so full-date
                ' results always have eight digits.
                strReturnDate = Format(CDate(strValue), "yyyy")
                If blnFullDate Then
                    strReturnDate = strReturnDate + "0101"
                End If
            End If

        End If

        ' The result is yyyyMMdd, yyyyMM, yyyy or empty, and the callers store it as is.
        Return strReturnDate

    End Function

    ''' <summary>
    ''' 日付変換処理
    ''' </summary>
    ''' <param name="strValue">変換元文字列</param>
    ''' <param name="blnFullDate">yyyy-MM-dd変換フラグ</param>
    ''' <returns>変換済文字列</returns>
    ''' <remarks></remarks>
    Private Function convertDateForOdm(ByVal strValue As String, ByVal blnFullDate As Boolean) As String

        ' Same marker rules as convertDate, but the output is hyphen-separated, yyyy-MM-dd,
        ' yyyy-MM or yyyy, for use in the ODM date-times.
        Dim strReturnDate As String = ""   '戻り値

        'データが存在して日付の場合のみ処理を実行
        If Trim(strValue).Length > 0 AndAlso IsDate(strValue) Then

            Dim objDate As Date          '分解前の日付
            Dim blnYearExists As Boolean    '年在・不在
            Dim blnMonthExists As Boolean   '月在・不在
            Dim blnDayExists As Boolean     '日在・不在

            objDate = CDate(strValue)

            'どのフォーマットにも合わない場合は空をセット
            blnYearExists = strValue.IndexOf(cstrDateYear) >= 0
            blnMonthExists = strValue.IndexOf(cstrDateMonth) >= 0
            blnDayExists = strValue.IndexOf(cstrDateDay) >= 0

            ' Only values containing all three markers give a complete yyyy-MM-dd. Combinations
            ' with the 年 marker missing return empty.
            If blnYearExists And blnMonthExists And blnDayExists Then
                ' The hyphenated form lets callers append T and an hh:mm:ss time to build the ODM
                ' date-time strings.
                strReturnDate = Format(CDate(strValue), "yyyy-MM-dd")
            ElseIf blnYearExists And blnMonthExists And Not blnDayExists Then
                strReturnDate = Format(CDate(strValue), "yyyy-MM")
                If blnFullDate Then
                    strReturnDate = strReturnDate + "-01"
                End If
            ElseIf blnYearExists And Not blnMonthExists And Not blnDayExists Then
                ' A year-only value gives yyyy, or yyyy-01-01 with the full-date flag. A
                ' year-month value with the flag gets -01 appended in the branch above.
                strReturnDate = Format(CDate(strValue), "yyyy")
                If blnFullDate Then
                    strReturnDate = strReturnDate + "-01-01"
                End If
            End If

        End If

        Return strReturnDate

    End Function

    ''' <summary>
    ''' 時刻変換処理
    ''' </summary>
    ''' <param name="strAmPmKbn">午前午後区分</param>
    ''' <param name="strValue">変換元文字列</param>
    ''' <returns>変換済文字列</returns>
    ''' <remarks></remarks>
    Private Function convertTime(ByVal strAmPmKbn As String, ByVal strValue As String) As String

        ' Returns the time as four digits, HHmm, or empty when the value is blank or does not
        ' parse.
        Dim strReturnTime As String = ""   '戻り値

        'データが存在して日付の場合のみ処理を実行
        If Trim(strValue).Length > 0 AndAlso IsDate(strValue) Then

            Dim intAddHours As Integer

            intAddHours = 0
            ' AM/PM code "2" adds twelve hours. For example, "3:15" with code "2" gives "1515",
            ' and with any other code gives "0315".
            If strAmPmKbn.Equals("2") Then
                intAddHours = 12
            End If

            ' AddHours works on a full date-time, so a value already at or past noon with code "2"
            ' rolls past midnight. "13:00" with code "2" gives "0100".
            strReturnTime = Format(CDate(strValue).AddHours(intAddHours), "HHmm")

        End If

        ' The result is HHmm or empty, so the input XML stores no time element value when the time
        ' is unknown.
        Return strReturnTime

    End Function

    ''' <summary>
    ''' 時刻変換処理
    ''' </summary>
    ''' <param name="strAmPmKbn">午前午後区分</param>
    ''' <param name="strValue">変換元文字列</param>
    ''' <returns>変換済文字列</returns>
    ''' <remarks></remarks>
    Private Function convertTimeForOdm(ByVal strAmPmKbn As String, ByVal strValue As String) As String

        ' The default is 00:00:00 rather than empty, so callers that append a time after T always
        ' get a complete hh:mm:ss part.
        Dim strReturnTime As String = "00:00:00"   '戻り値

        'データが存在して日付の場合のみ処理を実行
        If Trim(strValue).Length > 0 AndAlso IsDate(strValue) Then

            Dim intAddHours As Integer

            intAddHours = 0
            ' Uses the same AM/PM rule as convertTime: code "2" adds twelve hours, and a time at
            ' or past noon rolls past midnight.
            If strAmPmKbn.Equals("2") Then
                intAddHours = 12
            End If

            ' For example, "3:15" with code "2" gives "15:15:00". A blank or unparsable time keeps
            ' the 00:00:00 default.
            strReturnTime = Format(CDate(strValue).AddHours(intAddHours), "HH:mm:ss")

        End If

        ' The result is always an HH:mm:ss string; this function never returns an empty value.
        Return strReturnTime

    End Function

End Class
