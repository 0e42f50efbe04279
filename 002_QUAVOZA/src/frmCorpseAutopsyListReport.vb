Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Lists one doctor's cases of a period: ReportKbn "1" the autopsies (appraisal types 1 to 3),
''' "2" the examinations (type 4). Each case shows its latest confirmed revision. The caller waits
''' for LoadFlg to turn False and CloseFlg to turn True.
''' </summary>
Public Class frmCorpseAutopsyListReport
    ''' <summary>
    ''' Starts True, so a caller polling LoadFlg keeps waiting until Load has either bound the
    ''' report or found no data.
    ''' </summary>
    Private mblnLoad As Boolean = True
    Private mblnClose As Boolean = False
    ''' <summary>
    ''' Kept in a field so FormClosed can close the same document the viewer shows.
    ''' </summary>
    Private mobjReport As New ReportDocument

    Public Property ReportKbn As String = ""
    ''' <summary>yyyyMMdd</summary>
    Public Property DateFrom As String = ""
    ''' <summary>yyyyMMdd</summary>
    Public Property DateTo As String = ""
    Public Property DoctorCode As String = ""

    Public ReadOnly Property LoadFlg() As Boolean
        Get
            Return mblnLoad
        End Get
    End Property

    Public ReadOnly Property CloseFlg() As Boolean
        Get
            Return mblnClose
        End Get
    End Property

    Private Sub frmCorpseAutopsyListReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objTable As New DataTable("dtCorpseAutopsyList")
        ' All columns are text, in the order Rows.Add fills them below.
        For Each strColumn As String In New String() {"appraisal_no1", "diagnosis_date", "person_name", "person_sex", "age", "dead_cause", "doctor_name"}
            objTable.Columns.Add(strColumn, GetType(String))
        Next

        Dim objCorpse As New clsCorpseDiagnosis
        Dim objCommon As New common
        ' If selectData fails, the table stays empty and the no-data path below closes the form.
        If objCorpse.selectData(DateFrom, DateTo, DoctorCode) Then
            ' The latest confirmed revision of each number, in the order the query gives.
            Dim objLatest As New Dictionary(Of String, clsCorpseDiagnosis.DbData)
            For i As Integer = 0 To CInt(objCorpse.ItemsCount) - 1
                Dim objData As clsCorpseDiagnosis.DbData = objCorpse.Items(i)
                ' Temporary revisions are skipped outright, so a number whose revisions are all
                ' temporary never appears. strSeq is compared as text.
                If Not objData.blnTemporaryFlg AndAlso _
                   (Not objLatest.ContainsKey(objData.strAppraisalNo1) OrElse objLatest(objData.strAppraisalNo1).strSeq < objData.strSeq) Then
                    objLatest(objData.strAppraisalNo1) = objData
                End If
            Next
            For Each objData As clsCorpseDiagnosis.DbData In objLatest.Values
                ' The type test runs on the chosen latest revision. A case whose earlier revision
                ' was type 2 but whose latest is type 4 is listed only under ReportKbn "2".
                If isTarget(objData.xmlInputData.strAppraisalType) Then
                    Dim strSex As String = ""
                    ' Sex codes other than 1 to 3 print blank.
                    Select Case objData.xmlInputData.strPersonSex
                        Case "1" : strSex = "男"
                        Case "2" : strSex = "女"
                        Case "3" : strSex = "不詳"
                    End Select
                    objTable.Rows.Add(objData.strAppraisalNo1, objCommon.getWarekiFullDateForPrint(objData.strDiagnosisDate), _
                                      objData.xmlInputData.strPersonName, strSex, objData.xmlInputData.strJudgeAgeYear, _
                                      objData.xmlInputData.strJudgeDeadCause, objData.strDoctorName)
                End If
            Next
        End If

        ' Both flags are set before Close so the caller's wait ends. Exit Sub keeps the report
        ' from loading.
        If objTable.Rows.Count = 0 Then
            MsgBox("データが存在しません。")
            mblnLoad = False
            mblnClose = True
            Me.Close()
            Exit Sub
        End If

        ' ReportKbn picks the layout file: "1" loads rptCorpseAutopsyList1.rpt from the program
        ' folder.
        mobjReport.Load(Application.StartupPath & "\rptCorpseAutopsyList" & ReportKbn & ".rpt")
        mobjReport.SetDataSource(objTable)
        CrystalReportViewer1.ReportSource = mobjReport
        mblnLoad = False
    End Sub

    Private Function isTarget(ByVal strAppraisalType As String) As Boolean
        ' Any ReportKbn other than "1", including "", selects type 4.
        If ReportKbn.Equals("1") Then
            Return strAppraisalType = "1" OrElse strAppraisalType = "2" OrElse strAppraisalType = "3"
        End If
        Return strAppraisalType = "4"
    End Function

    Private Sub frmCorpseAutopsyListReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        mobjReport.Close()
        mblnLoad = False
        mblnClose = True
    End Sub
End Class
