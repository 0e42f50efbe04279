Imports NPOI.HSSF.UserModel

Public Class ExcelTests
    Inherits ProgramTest

    ''' <summary>
    ''' Every export in these tests answers its file dialog with this path. TempPath removes the
    ''' file when the test ends.
    ''' </summary>
    Private ReadOnly mstrSaved As String = TempPath(".xls")

    ''' <summary>
    ''' Reopens the written file read-only. Each call builds a fresh workbook, and the stream closes
    ''' once NPOI has read it.
    ''' </summary>
    Private Function Saved() As HSSFWorkbook
        Using objStream As New FileStream(mstrSaved, FileMode.Open, FileAccess.Read)
            Return New HSSFWorkbook(objStream)
        End Using
    End Function

    <Fact>
    Public Sub CaseSummaryExportWritesOneRowPerCase()
        ' A temporary case lists, but is no case to export.
        Dim objCases As New clsCorpseDiagnosis
        ' Case 000004 has seq 0000 and its temporary flag set.
        objCases.saveCorpseDiagnosisData(NewCase("000004", "0000", True))
        Dim objTop As New frmTop
        objTop.Show()
        objTop.btnWriteExcel.PerformClick()
        ' With only the temporary case saved, the export stops at the no-data message and opens no
        ' file dialog.
        Assert.Equal({"データが存在しません。"}, Messages)

        objCases.saveCorpseDiagnosisData(NewCase("000001", "0001", False, "appraisal_type", "1", "person_sex", "1", "judge_dead_cause", "溺死", "icd_code1", "T751", "dead_cause_type", "4"))
        objCases.saveCorpseDiagnosisData(NewCase("000002", "0001", False, "appraisal_type", "2", "person_sex", "2", "dead_cause_type", "01"))
        ' Import leaves the diagnosis date of a confirmed case empty when it can't read it.
        objCases.saveCorpseDiagnosisData(NewCase("000003", "0001", False, "appraisal_type", "4", "dead_cause_type", "12", "diagnosis_date", ""))
        ' The two queued answers are used in order: the first export saves to mstrSaved, and the
        ' second has its dialog cancelled.
        OnFileDialog(mstrSaved)
        objTop.btnWriteExcel.PerformClick()
        OnFileDialog(Nothing)
        objTop.btnWriteExcel.PerformClick()
        AssertScriptsRan()
        ' The cancelled export adds no message after the save message.
        Assert.Equal({"データが存在しません。", "エクセルの作成保存をしました。"}, Messages)

        Dim objBook As HSSFWorkbook = Saved()
        Dim objSheet = objBook.GetSheetAt(0)
        Assert.Equal("鑑定区分", objSheet.GetRow(0).GetCell(0).StringCellValue)
        Assert.Equal(3, objSheet.LastRowNum)
        ' Joins columns 0, 1, 2, 3, 6, 7, 8 and 10 of data rows 1 to 3 into one string per row,
        ' skipping the header row 0.
        Dim objRows = Enumerable.Range(1, 3).Select(Function(i) String.Join(",", {0, 1, 2, 3, 6, 7, 8, 10}.Select(Function(c) objSheet.GetRow(i).GetCell(c).ToString()))).ToList()
        ' Rows come out in descending appraisal number, and the temporary 000004 is absent. Column
        ' 3 is 12 for the two cases dated 20261201 and empty for 000003. Cause types "01" and "4"
        ' both print as a space-padded number, " 1" and " 4", before the label.
        Assert.Equal({"検案,001,000003,,,,,12　不詳の死", "行政,001,000002,12,女,,, 1　病死および自然死", "司法,001,000001,12,男,溺死,T751, 4　溺水"}, objRows)
        ' Sheets 1 to 3 are hidden, so only the first sheet shows.
        Assert.True(objBook.IsSheetHidden(1) AndAlso objBook.IsSheetHidden(2) AndAlso objBook.IsSheetHidden(3))
        Assert.False(objBook.IsSheetHidden(0))
    End Sub

    ''' <summary>Cases as the entry screen leaves them: 000002 sent, 000003 temporary, all by 法医　一郎.</summary>
    Private Sub SaveCases()
        Dim objDoctor As New clsDoctor
        objDoctor.insertData(New clsDoctor.DbData With {.strCode = "001", .strSurname = "法医", .strName = "一郎"})
        Dim objCases As New clsCorpseDiagnosis
        For Each strNo1 As String In {"000001", "000002", "000003"}
            objCases.saveCorpseDiagnosisData(NewCase(strNo1, If(strNo1 = "000003", "0000", "0001"), strNo1 = "000003",
                                                     "appraisal_type", "1", "person_name", "氏名" & strNo1, "person_sex", "1", "dead_cause1", "死因" & strNo1,
                                                     "doctor_name1", "法医", "doctor_name2", "一郎"))
        Next
        ' Marks 000002 as sent with this send number. This is what btnSelectSendedData ticks.
        objCases.updateSendFlg("000002", "0001", "E00100000002")
    End Sub

    Private Function Ticked(ByVal objForm As frmExcelInputData) As String
        ' Returns one character per grid row: "1" where the check cell in column 0 is true, else
        ' "0". For three rows with only the middle one ticked, this gives "010".
        Return String.Join("", objForm.grdList.Rows.Cast(Of DataGridViewRow).Select(Function(objRow) If(CBool(objRow.Cells(0).Value), "1", "0")))
    End Function

    <Fact>
    Public Sub SavedDataExportSelectsSearchesAndWritesTheTickedRows()
        SaveCases()
        Dim objTop As New frmTop
        objTop.Show()
        Dim strSteps As New List(Of String)
        OnFileDialog(mstrSaved)
        OnFileDialog(Nothing)
        ' The first export click has nothing ticked and only raises the not-selected message. The
        ' next two clicks each confirm with Yes: one uses the saved-path dialog answer and one the
        ' cancel.
        OnForm(Of frmExcelInputData)(Sub(objForm)
                                         objForm.btnExcelInputData.PerformClick()
                                         objForm.btnAllSelect.PerformClick()
                                         strSteps.Add(Ticked(objForm))
                                         objForm.btnAllClear.PerformClick()
                                         strSteps.Add(Ticked(objForm))
                                         objForm.btnSelectSendedData.PerformClick()
                                         strSteps.Add(Ticked(objForm))
                                         objForm.btnExcelInputData.PerformClick()
                                         objForm.btnExcelInputData.PerformClick()
                                         ' The search narrows the grid to the case whose person
                                         ' name matches. Its appraisal number in column 1 is the
                                         ' last step recorded.
                                         objForm.txtSearchText.Text = "氏名000001"
                                         objForm.btnSearch.PerformClick()
                                         strSteps.Add(String.Join(",", objForm.grdList.Rows.Cast(Of DataGridViewRow).Select(Function(objRow) CStr(objRow.Cells(1).Value))))
                                         objForm.btnBack.PerformClick()
                                     End Sub)
        objTop.btnExcelInputData.PerformClick()
        AssertScriptsRan()
        Assert.Equal({"111", "000", "010", "000001"}, strSteps)
        Assert.Equal({"出力対象のデータが選択されていません。", "Excel出力します。よろしいですか？", "エクセルの作成保存をしました。", "Excel出力します。よろしいですか？"}, Messages)

        Dim objSheet = Saved().GetSheetAt(0)
        ' Only the sent case 000002 was ticked at export time, so the sheet has one data row after
        ' the header.
        Assert.Equal(1, objSheet.LastRowNum)
        Assert.Equal(130, objSheet.GetRow(1).LastCellNum)
        ' Row 1 holds the doctor code, the appraisal number, the person name and, in the last of
        ' its 130 cells, "0".
        Assert.Equal({"001", "000002", "氏名000002", "0"}, {0, 1, 5, 129}.Select(Function(c) objSheet.GetRow(1).GetCell(c).ToString()))
    End Sub

    ''' <summary>Exports the saved cases through the export screen and returns the sheet's rows.</summary>
    Private Function ExportedRows() As List(Of String())
        ' Ticks every listed case and exports it once. This gives a sheet in the layout that
        ' Import reads back.
        Dim objTop As New frmTop
        objTop.Show()
        OnFileDialog(mstrSaved)
        OnForm(Of frmExcelInputData)(Sub(objForm)
                                         objForm.btnAllSelect.PerformClick()
                                         objForm.btnExcelInputData.PerformClick()
                                         objForm.btnBack.PerformClick()
                                     End Sub)
        objTop.btnExcelInputData.PerformClick()
        objTop.Close()
        Dim objSheet = Saved().GetSheetAt(0)
        ' Returns every row, header included, as 130 strings, with "" where a cell is missing.
        Return Enumerable.Range(0, objSheet.LastRowNum + 1).Select(Function(i) Enumerable.Range(0, 130).Select(Function(c) If(objSheet.GetRow(i).GetCell(c) Is Nothing, "", objSheet.GetRow(i).GetCell(c).ToString())).ToArray()).ToList()
    End Function

    Private Function Import(ByVal objRows As IEnumerable(Of String())) As frmTop
        Dim strCsv As String = TempPath(".csv")
        ' Quotes each value and doubles inner quotes, so a"b becomes "a""b". Lines are written in
        ' Shift_JIS.
        File.WriteAllLines(strCsv, objRows.Select(Function(objRow) String.Join(",", objRow.Select(Function(strValue) """" & strValue.Replace("""", """""") & """"))), Text.Encoding.GetEncoding("shift_jis"))
        Dim objTop As New frmTop
        objTop.Show()
        ' Earlier messages are cleared so that Messages(0) is the import prompt and Messages(1)
        ' its outcome.
        Messages.Clear()
        OnFileDialog(strCsv)
        objTop.btnImportCsvData.PerformClick()
        AssertScriptsRan()
        Return objTop
    End Function

    <Fact>
    Public Sub PastDataImportSavesConfirmedAndTemporaryCasesWithANewDoctor()
        SaveCases()
        Dim objRows As List(Of String()) = ExportedRows()
        Dim objConfirmed As String() = objRows.First(Function(objRow) objRow(1) = "000001")
        Dim objTemporary As String() = objRows.First(Function(objRow) objRow(1) = "000003")
        ' The cases are renumbered so that they clash with none of the three saved numbers.
        objConfirmed(1) = "100001"
        objTemporary(1) = "100002"
        ' A name without a full-width space is a surname alone.
        objConfirmed(72) = "新規医師"
        ' Column 18 carries the place text and column 19 the flag read back as
        ' blnDeadPlaceDiscovery.
        objConfirmed(18) = "自宅の浴室"
        objConfirmed(19) = "1"
        Dim objTop As frmTop = Import({objRows(0), objConfirmed, objTemporary})
        Assert.Equal({"過去データの取り込みを行いますか？", "過去データの取り込みが完了しました。"}, Messages)
        ' The confirmed case gets seq 0001, doctor 002 and send number E00100000003. The temporary
        ' case keeps seq 0000, doctor 001 and no send number.
        Assert.Equal({"100001,0001,0,002,E00100000003", "100002,0000,1,001,"}, Sql("SELECT appraisal_no1 || ',' || seq || ',' || temporary_flg || ',' || doctor_code || ',' || odm_send_number AS v FROM corpse_diagnosis WHERE appraisal_no1 LIKE '1%' ORDER BY appraisal_no1"))
        Assert.Equal({"新規医師,"}, Sql("SELECT surname || ',' || name AS v FROM doctor WHERE code = '002'"))
        Dim objCases As New clsCorpseDiagnosis
        objCases.selectData("100001", "0001")
        Assert.Equal("氏名000001", objCases.Items(0).xmlInputData.strPersonName)
        Assert.True(objCases.Items(0).xmlInputData.blnDeadPlaceDiscovery)
        Dim objOdm As New Xml.XmlDocument
        objOdm.LoadXml(objCases.Items(0).strOdmData)
        Dim objItems As Xml.XmlNodeList = objOdm.GetElementsByTagName("ItemData")
        ' The ODM rebuilt on import takes the new send number as SubjectKey. ItemData 22 and 23
        ' hold the place text and S001.
        Assert.Equal({"E00100000003", "自宅の浴室", "S001"}, {objOdm.GetElementsByTagName("SubjectData")(0).Attributes("SubjectKey").Value, objItems(22).Attributes("Value").Value, objItems(23).Attributes("Value").Value})
        ' The search grid lists the three saved cases plus the two imported ones.
        Assert.Equal(5, objTop.grdSearchResult.Rows.Count)
    End Sub

    <Fact>
    Public Sub PastDataImportRefusesRepeatedOrSavedNumbers()
        SaveCases()
        Dim objRows As List(Of String()) = ExportedRows()
        Dim objCase As String() = objRows.First(Function(objRow) objRow(1) = "000001")
        Import({objRows(0), objCase})
        ' Appraisal number 000001 is already saved, so the whole import is refused and its number
        ' is named.
        Assert.Equal("取り込みデータ内に既に登録済みの鑑定番号が存在します。000001", Messages(1))
        objCase(1) = "100001"
        ' The same renumbered row given twice is refused as a duplicate within the file.
        Import({objRows(0), objCase, objCase})
        Assert.Equal("取り込みデータ内に鑑定番号が重複するものが存在します。100001", Messages(1))
        ' Only the three cases from SaveCases remain, so neither refused import saved a row.
        Assert.Equal({"3"}, Sql("SELECT count(*) AS v FROM corpse_diagnosis"))
    End Sub
End Class
