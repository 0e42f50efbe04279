Imports System.Xml

Public Class CaseScreenTests
    Inherits ProgramTest

    ''' <summary>
    ''' Dates are stored as yyyyMMdd text, so this is compared with diagnosis_date in the saved row.
    ''' </summary>
    Private ReadOnly mstrToday As String = Format(Date.Today, "yyyyMMdd")

    Public Sub New()
        Dim objDoctor As New clsDoctor
        objDoctor.insertData(New clsDoctor.DbData With {.strCode = "001", .strSurname = "法医", .strName = "一郎"})
    End Sub

    ''' <summary>
    ''' Calls the search grid's double-click handler by name with a cell event for column 0 of row
    ''' intRow, which opens that listed case in frmEdit.
    ''' </summary>
    Private Function OpenListed(ByVal objTop As frmTop, ByVal intRow As Integer) As Object
        Return Invoke(objTop, "grdSearchResult_CellDoubleClick", objTop.grdSearchResult, New DataGridViewCellEventArgs(0, intRow))
    End Function

    ''' <summary>
    ''' Uses ja-JP with the Japanese calendar, so g writes the era name and y the year within the
    ''' era, the way the forms show dates.
    ''' </summary>
    Private Shared Function JapaneseCulture() As Globalization.CultureInfo
        Dim objCulture As New Globalization.CultureInfo("ja-JP")
        objCulture.DateTimeFormat.Calendar = New Globalization.JapaneseCalendar
        Return objCulture
    End Function

    <Fact>
    Public Sub NewCaseStartsWithTheNextNumberAndTodayAndChecksItsFields()
        Dim objCases As New clsCorpseDiagnosis
        ' Saved so that the new case has to take the next number, 000042.
        objCases.saveCorpseDiagnosisData(NewCase("000041", "0001", False))
        Dim objTop As New frmTop
        objTop.Show()
        Dim strNumber As String = "", strDate As String = ""
        ' The handler is registered before the click that opens frmEdit and fills the outer
        ' variables, which are checked only after AssertScriptsRan.
        OnForm(Of frmEdit)(Sub(objEdit)
                               strNumber = objEdit.txtAppraisalNo1.Text
                               strDate = objEdit.mtxtDiagnosisDate.Text
                               ' No appraisal type is chosen, so the definite save stops at its
                               ' field check, and the only message is the missing-type warning.
                               objEdit.btnSaveDecision.PerformClick()
                               objEdit.btnBack.PerformClick()
                           End Sub)
        objTop.btnNewEntry.PerformClick()
        AssertScriptsRan()
        Assert.Equal("000042", strNumber)
        Assert.Equal(Date.Today.ToString("ggyy年MM月dd日", JapaneseCulture()), strDate)
        Assert.Equal({"鑑定種類が選択されていません。"}, Messages)
    End Sub

    <Fact>
    Public Sub TemporarySaveAgainUpdatesItAndDefiniteSaveReplacesIt()
        Dim objTop As New frmTop
        objTop.Show()
        ' This handler runs on the frmEdit opened by the new-entry click below. The next two run
        ' on the case reopened from the list.
        OnForm(Of frmEdit)(Sub(objEdit)
                               objEdit.txtPersonName.Text = "山田　太郎"
                               objEdit.txtDoctorName.Tag = "001"
                               objEdit.btnSaveTemporary.PerformClick()
                           End Sub)
        objTop.btnNewEntry.PerformClick()
        OnForm(Of frmEdit)(Sub(objEdit)
                               objEdit.txtPersonName.Text = "山田　次郎"
                               objEdit.btnSaveTemporary.PerformClick()
                           End Sub)
        OpenListed(objTop, 0)
        ' The second temporary save updated the single 0000 row instead of adding a row.
        Assert.Equal({"0000"}, Sql("SELECT seq AS v FROM corpse_diagnosis"))
        Assert.Contains("山田　次郎", Sql("SELECT input_data AS v FROM corpse_diagnosis")(0))

        OnForm(Of frmEdit)(Sub(objEdit)
                               FillCase(objEdit, "山田　次郎")
                               objEdit.btnSaveDecision.PerformClick()
                           End Sub)
        OpenListed(objTop, 0)
        AssertScriptsRan()
        Assert.Equal({"一時保存されました。", "一時保存されました。", "新たなデータで確定保存されました。"}, Messages)
        ' The definite save left a single row: seq 0001 in place of the temporary 0000,
        ' temporary_flg 0, and a send number made of E001 and the first eight-digit number
        ' 00000001.
        Assert.Equal({"000001,0001,0,E00100000001," & mstrToday}, Sql("SELECT appraisal_no1 || ',' || seq || ',' || temporary_flg || ',' || odm_send_number || ',' || diagnosis_date AS v FROM corpse_diagnosis"))
        Dim objXml As New XmlDocument
        ' ItemData elements come back in document order and are indexed from 0, so (18) is the
        ' 19th.
        objXml.LoadXml(Sql("SELECT odm_data AS v FROM corpse_diagnosis")(0))
        ' Slot 19: the death time is known.
        Assert.Equal("S002", objXml.GetElementsByTagName("ItemData")(18).Attributes("Value").Value)
    End Sub

    <Fact>
    Public Sub TypedBirthAndDeathDatesGiveTheAgeAndAreSaved()
        Dim objTop As New frmTop
        objTop.Show()
        Dim strTyped As String = "", strOpened As String = ""
        OnForm(Of frmEdit)(Sub(objEdit)
                               FillCase(objEdit, "山田　太郎")
                               objEdit.rdoPersonBirthDate02.Checked = True
                               ' Under the second birth-date era option, 300230 would be day 30 of
                               ' February, which is not a date, so the field turns red. The valid
                               ' 300405 turns it black again.
                               objEdit.mtxtPersonBirthDate.Text = "300230"
                               strTyped = objEdit.mtxtPersonBirthDate.ForeColor.Name
                               objEdit.mtxtPersonBirthDate.Text = "300405"
                               ' The saved value 19550405 shows that era year 30 here is 1955. An
                               ' age of 70 then puts the death date 071214 on December 14 of 2025,
                               ' after the April birthday.
                               objEdit.mtxtDeadDate.Text = "071214"
                               objEdit.mtxtDeadTime.Text = "0130"
                               ' Once both dates are in, the age field shows 70 and is read-only.
                               strTyped = String.Join(",", strTyped, objEdit.mtxtPersonBirthDate.ForeColor.Name, objEdit.mtxtDeadDate.ForeColor.Name,
                                                      objEdit.mtxtDeadTime.ForeColor.Name, objEdit.mtxtJudgeAgeYear.Text, objEdit.mtxtJudgeAgeYear.ReadOnly)
                               objEdit.btnSaveTemporary.PerformClick()
                           End Sub)
        objTop.btnNewEntry.PerformClick()
        ' Runs the query again on each call, so the same check reads the row after the temporary
        ' save and again after the definite save.
        Dim objSaved = Function() Sql("SELECT temporary_flg || ',' || input_data AS v FROM corpse_diagnosis")(0)
        Assert.Matches("^1,.*<person_birth_date>19550405</person_birth_date>.*<judge_age_year>70</judge_age_year>", objSaved())

        OnForm(Of frmEdit)(Sub(objEdit)
                               ' On reopening, the birth date shows again in era form and the age
                               ' is restored.
                               strOpened = objEdit.mtxtPersonBirthDate.Text & "," & objEdit.mtxtJudgeAgeYear.Text
                               objEdit.btnSaveDecision.PerformClick()
                           End Sub)
        OpenListed(objTop, 0)
        AssertScriptsRan()
        Assert.Equal("Red,Black,Black,Black,70,True", strTyped)
        Assert.Equal("300405,70", strOpened)
        Assert.Equal({"一時保存されました。", "新たなデータで確定保存されました。"}, Messages)
        Assert.Matches("^0,.*<person_birth_date>19550405</person_birth_date>.*<judge_age_year>70</judge_age_year>", objSaved())
    End Sub

    <Fact>
    Public Sub ListedCaseOpensWithItsValuesAndStartsANewNumber()
        Dim objCases As New clsCorpseDiagnosis
        ' The value 2 for appraisal_type and for person_sex has to come back as the second radio
        ' button of each group.
        objCases.saveCorpseDiagnosisData(NewCase("000007", "0001", False, "person_name", "佐藤　花子", "appraisal_type", "2", "person_sex", "2", "dead_cause1", "肺炎"))
        Dim objTop As New frmTop
        objTop.Show()
        Dim strValues As String = "", strNumber As String = ""
        OnForm(Of frmEdit)(Sub(objEdit)
                               strValues = String.Join(",", objEdit.txtAppraisalNo1.Text, objEdit.txtPersonName.Text, objEdit.rdoAppraisalType02.Checked, objEdit.rdoPersonSex02.Checked, objEdit.txtDeadCause1.Text, objEdit.txtDoctorName.Text)
                               ' The next-number button gives one past the highest saved number:
                               ' 000007 gives 000008.
                               objEdit.btnNewAppraisalNo1.PerformClick()
                               strNumber = objEdit.txtAppraisalNo1.Text
                               objEdit.btnBack.PerformClick()
                           End Sub)
        OpenListed(objTop, 0)
        AssertScriptsRan()
        ' With no doctor saved, the doctor name shows only a full-width space.
        Assert.Equal("000007,佐藤　花子,True,True,肺炎,　", strValues)
        Assert.Equal("000008", strNumber)
    End Sub

    <Fact>
    Public Sub DeleteKeepsTheCaseOnNoAndRemovesItOnYes()
        Dim objCases As New clsCorpseDiagnosis
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0001", False))
        Dim objTop As New frmTop
        objTop.Show()
        ' The two confirmation prompts use the answers in order. No keeps the case and the form
        ' open; Yes deletes the case and empties the list.
        Answers.Enqueue(DialogResult.No)
        Answers.Enqueue(DialogResult.Yes)
        OnForm(Of frmEdit)(Sub(objEdit)
                               objEdit.btnDeleteData.PerformClick()
                               Assert.True(objEdit.Visible)
                               objEdit.btnDeleteData.PerformClick()
                           End Sub)
        OpenListed(objTop, 0)
        AssertScriptsRan()
        Assert.Equal({"データ削除", "データ削除"}, Messages)
        Assert.Empty(Sql("SELECT seq AS v FROM corpse_diagnosis"))
        Assert.Equal(0, objTop.grdSearchResult.Rows.Count)
    End Sub

    <Fact>
    Public Sub ListSearchesOrdersAndShowsPastRevisionsApart()
        Dim objCases As New clsCorpseDiagnosis
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0001", False, "person_name", "山田"))
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0002", False, "person_name", "山田"))
        objCases.saveCorpseDiagnosisData(NewCase("000002", "0001", False, "person_name", "佐藤"))
        Dim objTop As New frmTop
        objTop.Show()
        ' Writes each row as column 0 / column 5 (number and name) to compare the grid after a
        ' search.
        Dim objRows = Function() objTop.grdSearchResult.Rows.Cast(Of DataGridViewRow).Select(Function(objRow) CStr(objRow.Cells(0).Value) & "/" & CStr(objRow.Cells(5).Value)).ToList()
        Assert.Equal(3, objTop.grdSearchResult.Rows.Count)
        Assert.Equal({"法医　一郎"}, objTop.cboDoctor.Items.Cast(Of String))
        ' The era and year are fixed into the format as a quoted literal taken from today, while
        ' month and day stay as format codes.
        Assert.Equal("'" & Date.Today.ToString("ggy年", JapaneseCulture()) & "'M月d日", objTop.dtpTo.CustomFormat)

        ' The second order option puts the oldest number first.
        objTop.rdoDspSeq2.Checked = True
        Assert.Equal("000001", CStr(objTop.grdSearchResult.Rows(0).Cells(0).Value))
        objTop.txtSearchText.Text = "佐藤"
        objTop.btnSearch.PerformClick()
        Assert.Equal({"000002/佐藤"}, objRows())
        objTop.btnSearchClear.PerformClick()
        Assert.Equal(3, objTop.grdSearchResult.Rows.Count)
        ' In ascending order the older revision of 000001 comes first, in its own colour.
        Assert.Equal(Color.Silver, objTop.grdSearchResult.Rows(0).Cells(0).Style.BackColor)
        Assert.Equal(Color.Empty, objTop.grdSearchResult.Rows(1).Cells(0).Style.BackColor)
    End Sub

    <Fact>
    Public Sub DoctorDiseaseAndCodesArePickedIntoTheCase()
        Dim objTop As New frmTop
        objTop.Show()
        ' Handlers are registered per form type ahead of the new-entry click. In frmEdit,
        ' btnDoctor, btnIcdCode1 and btnIcdCommon open frmDoctor, frmNmain300 and frmIcdCommon in
        ' turn.
        OnForm(Of frmDoctor)(Sub(objDoctor)
                                 SelectRow(objDoctor.grdList, 0)
                                 objDoctor.btnSelect.PerformClick()
                             End Sub)
        OnForm(Of frmNmain300)(Sub(objSearch)
                                   ' Searching for the disease name 溺死 and taking the first hit
                                   ' fills code T751 and its label.
                                   objSearch.txtHyoki.Text = "溺死"
                                   objSearch.btnSearch.PerformClick()
                                   SelectRow(objSearch.grdList, 0)
                                   objSearch.btnSelect.PerformClick()
                               End Sub)
        OnForm(Of frmIcdCommon)(Sub(objCodes)
                                    objCodes.txtIcdSupplementaryCode.Text = "W65"
                                    objCodes.btnSearch.PerformClick()
                                    SelectRow(objCodes.grdList, 0)
                                    ' Codes are picked by position: place index 1 comes back as .0
                                    ' and activity index 5 as 4.
                                    objCodes.cboIcdPlaceCode.SelectedIndex = 1
                                    objCodes.cboIcdActivityCode.SelectedIndex = 5
                                    objCodes.btnSelect.PerformClick()
                                End Sub)
        Dim strPicked As String = ""
        OnForm(Of frmEdit)(Sub(objEdit)
                               objEdit.btnDoctor.PerformClick()
                               objEdit.btnIcdCode1.PerformClick()
                               objEdit.btnIcdCommon.PerformClick()
                               strPicked = String.Join(",", objEdit.txtDoctorName.Text, objEdit.txtDoctorName.Tag, objEdit.txtIcdCode1.Text, objEdit.lblIcdCode1.Text,
                                                       objEdit.txtIcdSupplementaryCode.Text, objEdit.txtIcdPlaceCode.Text, objEdit.txtIcdActivityCode.Text)
                               objEdit.btnBack.PerformClick()
                           End Sub)
        objTop.btnNewEntry.PerformClick()
        AssertScriptsRan()
        Assert.Equal("法医　一郎,001,T751,溺死,W65,.0,4", strPicked)
    End Sub

    <Fact>
    Public Sub SaveAndSendStoresTheCaseAtTheRegistry()
        ' StartRegistry returns the folder where the registry writes what it receives.
        Dim strInbox As String = StartRegistry()
        Dim objTop As New frmTop
        objTop.Show()
        OnForm(Of frmEdit)(Sub(objEdit)
                               FillCase(objEdit, "山田　太郎")
                               ' A single quote in a field has to survive saving, the stored XML
                               ' and sending.
                               objEdit.txtDeadCause1.Text = "O'Brien症候群"
                               objEdit.btnSaveAndSend.PerformClick()
                           End Sub)
        objTop.btnNewEntry.PerformClick()
        AssertScriptsRan()
        Assert.Equal({"保存処理後、すぐにデータの送信処理を行います。よろしいですか？", "送信が完了しました。"}, Messages)
        Assert.Equal({"1,E00100000001"}, Sql("SELECT send_flg || ',' || odm_send_number AS v FROM corpse_diagnosis"))
        ' The file is stored under the name sent for the case, built from its number and seq:
        ' 000001_0001.xml.
        Dim strSent As String = File.ReadAllText(Path.Combine(strInbox, "000001_0001.xml"))
        ' The stored odm_data keeps the login-name placeholder, while the sent copy has it
        ' replaced by the login name, tester here.
        Assert.Equal(Sql("SELECT odm_data AS v FROM corpse_diagnosis")(0).Replace(common.cOdmReplaceString_LoginName, "tester"), strSent)
        Assert.Contains("O'Brien", strSent)
    End Sub
End Class
