Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Shows one case's certificate: "1" 死体検案書, "2" 死亡診断書. Set ReportKbn, AppraisalNo1 and
''' Seq before Show; the caller waits for LoadFlg to turn False and CloseFlg to turn True.
''' </summary>
Public Class frmCorpseDiagnosisReport
    ''' <summary>
    ''' Stays True until Load ends, whether Load succeeds or fails.
    ''' </summary>
    Private mblnLoad As Boolean = True
    Private mblnClose As Boolean = False
    Private mobjReport As New ReportDocument

    Public Property ReportKbn As String = ""
    Public Property AppraisalNo1 As String = ""
    Public Property Seq As String = ""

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

    Private Sub frmCorpseDiagnosisReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim objCorpse As New clsCorpseDiagnosis
            Dim objDataSet As New dsCorpseDiagnosisSet
            ' Only the first matching record is used. If the query fails or finds nothing, the
            ' data set stays empty and the report is bound with no rows.
            If objCorpse.selectData(AppraisalNo1, Seq) AndAlso objCorpse.ItemsCount > 0 Then
                objDataSet.dtCorpseDiagnosisTable.AdddtCorpseDiagnosisTableRow(createRow(objDataSet.dtCorpseDiagnosisTable, objCorpse.Items(0).xmlInputData))
            End If

            ' ReportKbn chooses the layout: "1" loads rptCorpseDiagnosis1.rpt and "2" loads
            ' rptCorpseDiagnosis2.rpt.
            mobjReport.Load(Application.StartupPath & "\rptCorpseDiagnosis" & ReportKbn & ".rpt")
            mobjReport.SetDataSource(objDataSet)
            CrystalReportViewer1.ReportSource = mobjReport
        Catch ex As Exception
            ' The error is shown, but the form stays open with whatever was bound before the
            ' failure.
            MsgBox("印刷データの作成に失敗しました。" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
        ' Outside the Try, so LoadFlg turns False even after an error; otherwise the caller would
        ' keep waiting.
        mblnLoad = False
    End Sub

    Private Sub frmCorpseDiagnosisReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Also reached when the user closes the form. CloseFlg turning True is what ends the
        ' caller's wait.
        mobjReport.Close()
        mblnLoad = False
        mblnClose = True
    End Sub

    ''' <summary>
    ''' One row of the certificate. Dates become era, era year, month and day, times AM/PM, hour
    ''' and minute, as the printed form shows them.
    ''' </summary>
    Private Function createRow(ByVal objTable As dsCorpseDiagnosisSet.dtCorpseDiagnosisTableDataTable, ByVal objXml As clsCorpseDiagnosis.XmlData) As dsCorpseDiagnosisSet.dtCorpseDiagnosisTableRow
        ' NewRow only creates a row with the table's columns; the Load handler adds it. Columns
        ' left unfilled stay DBNull.
        Dim objRow As dsCorpseDiagnosisSet.dtCorpseDiagnosisTableRow = objTable.NewdtCorpseDiagnosisTableRow()
        Dim objConfig As New config
        ' The config is read here only for the doctor address fields set after the With block.
        objConfig.getConfigXml()

        With objXml
            objRow.person_name = .strPersonName
            objRow.person_sex = .strPersonSex
            ' Each setDate or setTime call writes nothing when its flag is False, which leaves
            ' those printed fields blank.
            setDate(objRow, "person_birth_date", .blnPersonBirthDateFlg, .strPersonBirthDate)
            setTime(objRow, "person_birth_time", .blnPersonBirthTimeFlg, .dtmPersonBirthTime)
            setDate(objRow, "dead_date", .blnDeadDateFlg, .strDeadDate)
            setTime(objRow, "dead_time", .blnDeadTimeFlg, .dtmDeadTime)
            objRow.dead_date_detail = .strDeadSince
            objRow.dead_place_type = .strDeadPlaceType
            objRow.dead_place_detail = .strDeadPlaceDetail
            objRow.dead_place_facility = .strDeadPlaceFacility
            objRow.dead_cause1 = .strDeadCause1
            objRow.dead_cause2 = .strDeadCause2
            objRow.dead_cause3 = .strDeadCause3
            objRow.dead_cause4 = .strDeadCause4
            objRow.dead_cause5 = .strDeadCause5
            objRow.dead_term1 = .strDeadTerm1
            objRow.dead_term2 = .strDeadTerm2
            objRow.dead_term3 = .strDeadTerm3
            objRow.dead_term4 = .strDeadTerm4
            objRow.dead_term5 = .strDeadTerm5
            ' Booleans go to the report as the text "1" or "0".
            objRow.dead_ope_flg = If(.blnDeadOpeFlg, "1", "0")
            objRow.dead_ope_detail = .strDeadOpeDetail
            setDate(objRow, "dead_ope_date", .blnDeadOpeDateFlg, .strDeadOpeDate)
            objRow.dead_autopsy_flg = If(.blnDeadAutopsyFlg, "1", "0")
            objRow.dead_autopsy_detail = .strDeadAutopsyDetail
            objRow.dead_cause_type = .strDeadCauseType
            ' The injury date is held as a Date, so it is turned into yyyyMMdd text to go through
            ' the same setDate path as the text dates. For example, 5 March 2024 becomes
            ' "20240305".
            setDate(objRow, "injury_date", .blnInjuryDateFlg, Format(.dtmInjuryDate, "yyyyMMdd"))
            setTime(objRow, "injury_time", .blnInjuryTimeFlg, .dtmInjuryTime)
            objRow.injury_date_detail = .strInjurySince
            objRow.injury_place_type01 = If(.blnInjuryPlaceType01, "1", "0")
            objRow.injury_place_type02 = If(.blnInjuryPlaceType02, "1", "0")
            objRow.injury_place_type03 = If(.blnInjuryPlaceType03, "1", "0")
            objRow.injury_place_type04 = If(.blnInjuryPlaceType04, "1", "0")
            objRow.injury_place_type05 = If(.blnInjuryPlaceType05, "1", "0")
            objRow.injury_place_type_detail = .strInjuryPlaceTypeDetail
            objRow.injury_place_address1 = .strInjuryPlaceAddress1
            objRow.injury_place_pref = .strInjuryPlacePref
            objRow.injury_place_address2 = .strInjuryPlaceAddress2
            objRow.injury_place_city = .strInjuryPlaceCity
            objRow.injury_place_address3 = .strInjuryPlaceAddress3
            objRow.injury_place_district = .strInjuryPlaceDistrict
            objRow.injury_ope_detail = .strInjuryOpeDetail
            objRow.fetus_weight = .strFetusWeight
            objRow.fetus_type = .strFetusType
            ' fetus_count holds the number of fetuses (2 characters) and this one's order (2).
            objRow.fetus_count1 = Trim(Mid(.strFetusCount, 1, 2))
            ' Example: "02 1" gives fetus_count1 "02" and fetus_count2 "1". Trim drops the
            ' padding, and a value shorter than three characters leaves fetus_count2 empty.
            objRow.fetus_count2 = Trim(Mid(.strFetusCount, 3, 2))
            objRow.pregnancy_week = .strPregnancyWeek
            objRow.pregnancy_state_type = .strPregnancyStateType
            objRow.pregnancy_state_detail = .strPregnancyDtateDetail
            setDate(objRow, "mother_birth_date", .blnMotherBirthDateFlg, .strMotherBirthDate)
            objRow.birth_fetus_count = .strBirthFetusCount
            objRow.dead_fetsu_count = .strDeadFetsuCount
            objRow.supplementary = .strSupplementary
            setDate(objRow, "diagnosis_date", .blnDiagnosisDateFlg, Format(.dtmDiagnosisDate, "yyyyMMdd"))
            setDate(objRow, "print_date", .blnPrintDateFlg, Format(.dtmPrintDate, "yyyyMMdd"))
            ' The two name parts are joined with a full-width space.
            objRow.doctor_name = .strDoctorName1 & "　" & .strDoctorName2
            objRow.judge_age_detail = .strJudgeAgeDetail
        End With

        ' The address follows config's choice, as the registry data does: "2" the doctor's own.
        If objConfig.UseAddress.Equals("2") Then
            objRow.doctor_address1 = objConfig.DoctorPref & objConfig.DoctorCity & objConfig.DoctorStreetName
        Else
            ' Any UseAddress other than "2" prints the forensic medicine address. doctor_address2
            ' is the forensic medicine name in both cases.
            objRow.doctor_address1 = objConfig.ForensicMedicinePref & objConfig.ForensicMedicineCity & objConfig.ForensicMedicineStreetName
        End If
        objRow.doctor_address2 = objConfig.ForensicMedicineName

        Return objRow
    End Function

    ''' <summary>
    ''' Fills prefix_datekbn (era, where the table has it), prefix_y, _m and _d from a yyyy, yyyyMM
    ''' or yyyyMMdd date; the parts the date lacks stay empty.
    ''' </summary>
    Private Sub setDate(ByVal objRow As DataRow, ByVal strPrefix As String, ByVal blnFlg As Boolean, ByVal strDate As String)
        ' A False flag, Nothing or "" leaves every column of this prefix untouched.
        If Not blnFlg OrElse strDate Is Nothing OrElse strDate.Length = 0 Then Exit Sub
        Dim objCommon As New common
        Dim strFullDate As String = strDate
        ' A year or a year-month is padded to a full date only so it can be converted: "2024"
        ' becomes "20240101" and "202403" becomes "20240301".
        If strFullDate.Length = 4 Then strFullDate &= "01"
        If strFullDate.Length = 6 Then strFullDate &= "01"
        ' CInt and then the 0000/00/00 picture turn "20240305" into "2024/03/05" for CDate. The
        ' code reads getWarekiDate's result as two-character year, month and day at positions 0, 2
        ' and 4.
        Dim strWareki As String = objCommon.getWarekiDate(CDate(Format(CInt(strFullDate), "0000/00/00")))
        ' Only tables that have the era column get it, and the era is worked out from the unpadded
        ' date.
        If objRow.Table.Columns.Contains(strPrefix & "kbn") Then
            objRow(strPrefix & "kbn") = objCommon.getEraForWarekiDate(strDate).ToString
        End If
        objRow(strPrefix & "_y") = strWareki.Substring(0, 2)
        ' The length tests use the unpadded date, so the padding never reaches the row. For
        ' example, "202403" fills _y and _m and leaves _d empty.
        If strDate.Length >= 6 Then objRow(strPrefix & "_m") = strWareki.Substring(2, 2)
        If strDate.Length = 8 Then objRow(strPrefix & "_d") = strWareki.Substring(4, 2)
    End Sub

    ''' <summary>
    ''' Fills prefix_timekbn (1 AM, 2 PM), prefix_h and prefix_m in 12-hour form.
    ''' </summary>
    Private Sub setTime(ByVal objRow As DataRow, ByVal strPrefix As String, ByVal blnFlg As Boolean, ByVal dtmTime As Date)
        ' There is no Contains check here, so every prefix passed in must have its kbn, _h and _m
        ' columns.
        If Not blnFlg Then Exit Sub
        Dim objCommon As New common
        ' The result of getTime12Hours is read as a two-character hour followed by a two-character
        ' minute.
        Dim strTime As String = objCommon.getTime12Hours(dtmTime)
        objRow(strPrefix & "kbn") = objCommon.getTimeKbnFor12Hours(dtmTime).ToString
        objRow(strPrefix & "_h") = strTime.Substring(0, 2)
        objRow(strPrefix & "_m") = strTime.Substring(2, 2)
    End Sub
End Class
