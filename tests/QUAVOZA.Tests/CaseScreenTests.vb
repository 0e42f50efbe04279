Imports System.Xml

Public Class CaseScreenTests
    Inherits ProgramTest

    Private ReadOnly mstrToday As String = Format(Date.Today, "yyyyMMdd")

    Public Sub New()
        Dim objDoctor As New clsDoctor
        objDoctor.insertData(New clsDoctor.DbData With {.strCode = "001", .strSurname = "法医", .strName = "一郎"})
    End Sub

    ''' <summary>What a definite save asks for: a died-at-home natural death with a known time.</summary>
    Private Shared Sub FillCase(ByVal objEdit As frmEdit, ByVal strName As String)
        objEdit.rdoAppraisalType01.Checked = True
        objEdit.txtPersonName.Text = strName
        objEdit.rdoPersonSex01.Checked = True
        objEdit.rdoPersonBirthDate05.Checked = True
        objEdit.txtJudgeAgeDetail.Text = "60歳代"
        objEdit.rdoDeadTime02.Checked = True
        objEdit.mtxtDeadTime.Text = "0130"
        objEdit.mtxtDeadDate.Text = New common().getWarekiDate(Date.Today.AddDays(-1))
        objEdit.rdoDeadPlaceType06.Checked = True
        objEdit.txtDeadCause1.Text = "急性心筋梗塞"
        objEdit.txtDeadTerm1.Text = "短時間"
        objEdit.rdoDeadCauseType01.Checked = True
        objEdit.txtDoctorName.Text = "法医　一郎"
        objEdit.txtDoctorName.Tag = "001"
    End Sub

    Private Function OpenListed(ByVal objTop As frmTop, ByVal intRow As Integer) As Object
        Return Invoke(objTop, "grdSearchResult_CellDoubleClick", objTop.grdSearchResult, New DataGridViewCellEventArgs(0, intRow))
    End Function

    Private Shared Function JapaneseCulture() As Globalization.CultureInfo
        Dim objCulture As New Globalization.CultureInfo("ja-JP")
        objCulture.DateTimeFormat.Calendar = New Globalization.JapaneseCalendar
        Return objCulture
    End Function

    <Fact>
    Public Sub NewCaseStartsWithTheNextNumberAndTodayAndChecksItsFields()
        Dim objCases As New clsCorpseDiagnosis
        objCases.saveCorpseDiagnosisData(NewCase("000041", "0001", False))
        Dim objTop As New frmTop
        objTop.Show()
        Dim strNumber As String = "", strDate As String = ""
        OnForm(Of frmEdit)(Sub(objEdit)
                               strNumber = objEdit.txtAppraisalNo1.Text
                               strDate = objEdit.mtxtDiagnosisDate.Text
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
        Assert.Equal({"0000"}, Sql("SELECT seq AS v FROM corpse_diagnosis"))
        Assert.Contains("山田　次郎", Sql("SELECT input_data AS v FROM corpse_diagnosis")(0))

        OnForm(Of frmEdit)(Sub(objEdit)
                               FillCase(objEdit, "山田　次郎")
                               objEdit.btnSaveDecision.PerformClick()
                           End Sub)
        OpenListed(objTop, 0)
        AssertScriptsRan()
        Assert.Equal({"一時保存されました。", "一時保存されました。", "新たなデータで確定保存されました。"}, Messages)
        Assert.Equal({"000001,0001,0,E00100000001," & mstrToday}, Sql("SELECT appraisal_no1 || ',' || seq || ',' || temporary_flg || ',' || odm_send_number || ',' || diagnosis_date AS v FROM corpse_diagnosis"))
        Dim objXml As New XmlDocument
        objXml.LoadXml(Sql("SELECT odm_data AS v FROM corpse_diagnosis")(0))
        ' Slot 19: the death time is known.
        Assert.Equal("S002", objXml.GetElementsByTagName("ItemData")(18).Attributes("Value").Value)
    End Sub
End Class
