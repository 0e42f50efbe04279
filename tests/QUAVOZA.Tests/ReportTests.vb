''' <summary>
''' Drives the top screen into the case editor and the report viewers, then reads the DataTable
''' behind each shown Crystal Reports document. The tests check certificate rows, the print flag,
''' the save prompt for a changed case, and which cases each period list includes. The constructor
''' registers doctors "001" and "002" before every test. Each form script is set up before the
''' button that opens that form, and AssertScriptsRan then checks that every script ran.
''' </summary>
Public Class ReportTests
    Inherits ProgramTest

    Public Sub New()
        Dim objDoctor As New clsDoctor
        objDoctor.insertData(New clsDoctor.DbData With {.strCode = "001", .strSurname = "法医", .strName = "一郎"})
        objDoctor.insertData(New clsDoctor.DbData With {.strCode = "002", .strSurname = "監察", .strName = "花子"})
    End Sub

    ''' <summary>
    ''' Casts the viewer's source to ReportDocument and returns its Data table. CType throws if the
    ''' source is of another type.
    ''' </summary>
    Private Shared Function Shown(ByVal objViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As DataTable
        Return CType(objViewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Data
    End Function

    <Fact>
    Public Sub CertificatePrintsTheSavedCaseAndMarksItPrinted()
        Dim objTop As New frmTop
        objTop.Show()
        ' New Entry opens the editor, where the script fills a case and saves it. Messages is
        ' cleared afterwards so only printing messages are checked.
        OnForm(Of frmEdit)(Sub(objEdit)
                               FillCase(objEdit, "山田　太郎")
                               objEdit.btnSaveDecision.PerformClick()
                           End Sub)
        objTop.btnNewEntry.PerformClick()
        Messages.Clear()
        Dim objRows As New List(Of String)
        For Each strKind As String In {"1", "2"}
            ' One viewer script per report kind. Each records ReportKbn plus the first row's
            ' fields and closes the viewer so the next print can open its own.
            OnForm(Of frmCorpseDiagnosisReport)(Sub(objReport)
                                                    Dim objRow As DataRow = Shown(objReport.CrystalReportViewer1).Rows(0)
                                                    objRows.Add(String.Join(",", objReport.ReportKbn, objRow("person_name"), objRow("dead_datekbn"), objRow("dead_date_y"), objRow("dead_date_m"), objRow("dead_date_d"),
                                                                            objRow("dead_timekbn"), objRow("dead_time_h"), objRow("dead_time_m"), objRow("dead_cause1"), objRow("diagnosis_date_y"), objRow("doctor_name"), objRow("doctor_address2")))
                                                    objReport.Close()
                                                End Sub)
        Next
        OnForm(Of frmEdit)(Sub(objEdit)
                               ' Print Issues produces kind "1" and Print Diagnosis produces kind
                               ' "2", matching the order of the recorded rows.
                               objEdit.btnPrintIssues.PerformClick()
                               objEdit.btnPrintDiagnosis.PerformClick()
                               objEdit.btnBack.PerformClick()
                           End Sub)
        ' Double-clicking search-result row 0 reopens the saved case in the editor, where the
        ' print script above runs.
        Invoke(objTop, "grdSearchResult_CellDoubleClick", objTop.grdSearchResult, New DataGridViewCellEventArgs(0, 0))
        AssertScriptsRan()
        Assert.Empty(Messages)
        Dim strDead As String = New common().getWarekiDate(Date.Today.AddDays(-1))
        ' getWarekiDate output is split into two-character pieces. For yesterday's date,
        ' characters 0–1, 2–3 and 4–5 give the death year, month and day. Only the first two
        ' characters, the year, are used for today's diagnosis date. Doctor "001" appears as
        ' surname, full-width space, given name.
        Dim strExpected As String = ",山田　太郎,5," & strDead.Substring(0, 2) & "," & strDead.Substring(2, 2) & "," & strDead.Substring(4, 2) & ",2,01,30,急性心筋梗塞," & New common().getWarekiDate(Date.Today).Substring(0, 2) & ",法医　一郎,法医学教室"
        Assert.Equal({"1" & strExpected, "2" & strExpected}, objRows)
        ' Printing marks the case: print_flg becomes "1".
        Assert.Equal({"1"}, Sql("SELECT print_flg AS v FROM corpse_diagnosis"))
    End Sub

    <Fact>
    Public Sub CertificateOfAChangedCaseAsksToSaveFirst()
        Dim objCases As New clsCorpseDiagnosis
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0000", True, "person_name", "山田　太郎"))
        Dim objTop As New frmTop
        objTop.Show()
        ' The queued No answers the save-first prompt that appears because the name was changed.
        ' Only that one message appears, nothing is printed, and print_flg stays "0".
        Answers.Enqueue(DialogResult.No)
        OnForm(Of frmEdit)(Sub(objEdit)
                               objEdit.txtPersonName.Text = "山田　次郎"
                               objEdit.btnPrintIssues.PerformClick()
                               objEdit.btnBack.PerformClick()
                           End Sub)
        Invoke(objTop, "grdSearchResult_CellDoubleClick", objTop.grdSearchResult, New DataGridViewCellEventArgs(0, 0))
        AssertScriptsRan()
        Assert.Equal({"データが変更されている為、保存後に印刷を行います。よろしいですか？"}, Messages)
        Assert.Equal({"0"}, Sql("SELECT print_flg AS v FROM corpse_diagnosis"))
    End Sub

    <Fact>
    Public Sub PeriodListsShowOnlyTheirKindOfCase()
        Dim objCases As New clsCorpseDiagnosis
        Dim intNo As Integer = 0
        ' Cases 000001 to 000004 get types 1, 3, 4 and 4, all for the default doctor.
        For Each strType As String In {"1", "3", "4", "4"}
            intNo += 1
            objCases.saveCorpseDiagnosisData(NewCase("00000" & intNo, "0001", False, "appraisal_type", strType, "person_name", "氏名" & intNo, "person_sex", "1", "judge_dead_cause", "死因" & intNo))
        Next
        ' A newer revision replaces the older one; another doctor's case and a temporary one stay out.
        objCases.saveCorpseDiagnosisData(NewCase("000001", "0002", False, "appraisal_type", "1", "person_name", "氏名1改", "person_sex", "1"))
        Dim objOther As clsCorpseDiagnosis.DbData = NewCase("000005", "0001", False, "appraisal_type", "1")
        objOther.strDoctorCode = "002"
        objCases.saveCorpseDiagnosisData(objOther)
        objCases.saveCorpseDiagnosisData(NewCase("000006", "0000", True, "appraisal_type", "1"))

        Dim objTop As New frmTop
        objTop.Show()
        ' The autopsy list refuses to run until a doctor is chosen.
        objTop.btnPrintAutopsy.PerformClick()
        Assert.Equal({"医師が選択されていません。"}, Messages)

        objTop.cboDoctor.SelectedIndex = objTop.cboDoctor.Items.IndexOf("法医　一郎")
        objTop.dtpFrom.Value = #11/1/2026#
        Dim objLists As New List(Of String)
        For i As Integer = 1 To 2
            OnForm(Of frmCorpseAutopsyListReport)(Sub(objReport)
                                                      objLists.Add(String.Join(";", Shown(objReport.CrystalReportViewer1).Rows.Cast(Of DataRow).Select(Function(objRow) String.Join(",", objRow.ItemArray))))
                                                      objReport.Close()
                                                  End Sub)
        Next
        objTop.btnPrintAutopsy.PerformClick()
        objTop.btnPrintCorpse.PerformClick()
        AssertScriptsRan()
        ' The first list holds types 1 and 3; 000001 appears with its newer revision's name and an
        ' empty cause, because that revision set no cause. The second list holds the two type-4
        ' cases. Sex "1" is shown as 男, and cases 000005 and 000006 appear in neither list.
        Assert.Equal({"000001,8.12.1,氏名1改,男,,,法医　一郎;000002,8.12.1,氏名2,男,,死因2,法医　一郎", "000003,8.12.1,氏名3,男,,死因3,法医　一郎;000004,8.12.1,氏名4,男,,死因4,法医　一郎"}, objLists)

        ' With the period's end moved earlier, no case matches, so the corpse list reports that no
        ' data exists.
        objTop.dtpTo.Value = #11/2/2026#
        objTop.btnPrintCorpse.PerformClick()
        Assert.Equal("データが存在しません。", Messages.Last())
    End Sub
End Class
