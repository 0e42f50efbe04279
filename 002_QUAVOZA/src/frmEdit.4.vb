' Loads one saved record of the diagnosis form into the edit screen: dispInputData walks the
' XmlData fields block by block, setting text boxes, radio buttons and check boxes, and turning
' dependent inputs on or off to match each unknown or yes/no choice. Alongside the controls it
' keeps date values and their presence flags in the form's m-prefixed fields, and later steps read
' those fields back, so the birth and death blocks must run before the age block. Year-only or
' year-month dates are padded to a full date to find the era, then cut back for display. Code
' fields are turned into readable names through clsNmain300 and clsIcdCommon lookups, and those
' names also become label tooltips.
Imports QUAVOZA.clsCorpseDiagnosis

Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 入力データを画面にセットする
    ''' </summary>
    ''' <param name="xmlData"></param>
    ''' <remarks></remarks>
    Private Sub dispInputData(ByVal xmlData As clsCorpseDiagnosis.XmlData)
        ' One common instance supplies every era code, calendar date text and 12-hour time
        ' conversion used below.
        Dim objCommon As New common

        '診断書番号
        txtAppraisalNo1.Text = xmlData.strAppraisalNo1
        txtAppraisalNo2.Text = xmlData.strAppraisalNo2

        'A1ブロック

        '1 検診者区分
        Select Case xmlData.strAppraisalType
            ' Each code from "1" to "5" checks its own radio; any other value, including an empty
            ' string, leaves all five radios as they were.
            Case "1"
                rdoAppraisalType01.Checked = True
            Case "2"
                rdoAppraisalType02.Checked = True
            Case "3"
                rdoAppraisalType03.Checked = True
            Case "4"
                rdoAppraisalType04.Checked = True
            Case "5"
                rdoAppraisalType05.Checked = True
        End Select

        '2 氏名
        txtPersonName.Text = xmlData.strPersonName

        '3 性別
        Select Case xmlData.strPersonSex
            ' Only "1", "2" and "3" select a radio; any other value changes nothing.
            Case "1"
                rdoPersonSex01.Checked = True
            Case "2"
                rdoPersonSex02.Checked = True
            Case "3"
                rdoPersonSex03.Checked = True
        End Select

        '4 生年月日
        Dim strJulianPerson As String
        Dim dtmJulianBirth As Date
        ' Unknown birth checks the unknown radio, empties and locks the date and time inputs, and
        ' resets the stored fields, so the age block and the read-only rule further down treat the
        ' birth date as absent.
        If xmlData.blnPersonBirthUnknown = True Then
            '不詳チェック時
            rdoPersonBirthDate05.Checked = True
            mtxtPersonBirthDate.Text = ""
            mtxtPersonBirthTime.Text = ""
            mtxtPersonBirthDate.Enabled = False
            mtxtPersonBirthTime.Enabled = False
            rdoPersonBirthTime01.Enabled = False
            rdoPersonBirthTime02.Enabled = False
            mblnPersonBirthDateFlg = False
            mstrPersonBirthDate = ""
            mblnPersonBirthTimeFlg = False
            mdtmPersonBirthTime = Nothing

        Else
            If xmlData.blnPersonBirthDateFlg = True Then
                strJulianPerson = ""
                ' Pads a partial date to eight digits, so "1950" becomes "19500101" and "195003"
                ' becomes "19500301", and a year-only or year-month value still parses for the era
                ' lookup. The stored value needs at least four characters, or Substring(0, 8)
                ' throws.
                strJulianPerson = xmlData.strPersonBirthDate & "0101"
                strJulianPerson = strJulianPerson.Substring(0, 8)
                ' Format with "0000/00/00" turns 19500301 into "1950/03/01", which Date.Parse
                ' reads; a non-numeric string makes CInt throw first.
                dtmJulianBirth = Date.Parse(Format(CInt(strJulianPerson), "0000/00/00"))

                ' The era code picks one of four era radios, as the inline names show; any other
                ' code selects none.
                Select Case objCommon.getEraForWarekiDate(dtmJulianBirth)
                    Case 4  '明治
                        rdoPersonBirthDate01.Checked = True
                    Case 3  '昭和
                        rdoPersonBirthDate02.Checked = True
                    Case 2  '平成
                        rdoPersonBirthDate03.Checked = True
                    Case 1  '令和
                        rdoPersonBirthDate04.Checked = True
                End Select
                ' Keeps only the first (stored length − 2) characters of the converted text, so
                ' the display matches how much of the date was stored: an 8-digit value keeps 6
                ' characters, a 6-digit value 4 and a 4-digit value 2.
                mtxtPersonBirthDate.Text = objCommon.getWarekiDate(dtmJulianBirth).Substring(0, xmlData.strPersonBirthDate.Length - 2)
                ' The flag is True only for a complete eight-digit date; a year-only or year-month
                ' date is shown but stays flagged False, which later keeps the age from being
                ' calculated.
                mblnPersonBirthDateFlg = If(xmlData.strPersonBirthDate.Length = 8, True, False)
                mstrPersonBirthDate = xmlData.strPersonBirthDate
            Else
                mtxtPersonBirthDate.Text = ""
                mblnPersonBirthDateFlg = False
                mstrPersonBirthDate = ""
            End If

            If xmlData.blnPersonBirthTimeFlg = True Then
                ' A result of 1 or 2 checks the matching time radio and any other result checks
                ' neither; the text box gets the 12-hour text of the same time.
                Select Case objCommon.getTimeKbnFor12Hours(xmlData.dtmPersonBirthTime)
                    Case 1
                        rdoPersonBirthTime01.Checked = True
                    Case 2
                        rdoPersonBirthTime02.Checked = True
                End Select
                mtxtPersonBirthTime.Text = objCommon.getTime12Hours(xmlData.dtmPersonBirthTime)
                mblnPersonBirthTimeFlg = True
                mdtmPersonBirthTime = xmlData.dtmPersonBirthTime
            Else
                mtxtPersonBirthTime.Text = ""
                mblnPersonBirthTimeFlg = False
                mdtmPersonBirthTime = Nothing
            End If
            '不詳チェック外:利用可能
            mtxtPersonBirthDate.Enabled = True
            mtxtPersonBirthTime.Enabled = True
            rdoPersonBirthTime01.Enabled = True
            rdoPersonBirthTime02.Enabled = True
        End If

        '5 上記の時、死亡したと認められた日付及び時刻
        Dim strJulianDead As String
        Dim dtmJulianDead As Date
        ' Unknown death also empties and locks cboDeadSince, cboDeadHearsay and the
        ' postmortem-interval box, and resets the stored date and time, so the age block skips the
        ' calculation.
        If xmlData.blnDeadUnknown = True Then
            '不詳チェック時
            chkDeadDateUnknown.Checked = True
            mtxtDeadDate.Text = ""
            mtxtDeadTime.Text = ""
            cboDeadSince.Text = ""
            cboDeadHearsay.Text = ""
            mtxtDeadDate.Enabled = False
            mtxtDeadTime.Enabled = False
            rdoDeadTime01.Enabled = False
            rdoDeadTime02.Enabled = False
            cboDeadSince.Enabled = False
            cboDeadHearsay.Enabled = False
            txtJudgePostmortemProgressTime.Enabled = False
            mblnDeadDateFlg = False
            mstrDeadDate = ""
            mblnDeadTimeFlg = False
            mdtmDeadTime = Nothing
        Else
            '不詳チェック外時
            chkDeadDateUnknown.Checked = False
            '日付
            If xmlData.blnDeadDateFlg = True Then
                strJulianDead = ""
                ' Same padding as the birth date ("2023" becomes "20230101", at least four
                ' characters needed), but no era radio is set for the death date; only the text is
                ' filled.
                strJulianDead = xmlData.strDeadDate & "0101"
                strJulianDead = strJulianDead.Substring(0, 8)
                dtmJulianDead = Date.Parse(Format(CInt(strJulianDead), "0000/00/00"))
                mtxtDeadDate.Text = objCommon.getWarekiDate(dtmJulianDead).Substring(0, xmlData.strDeadDate.Length - 2)
                ' Only a full eight-digit death date sets the flag that lets the age be calculated
                ' below.
                mblnDeadDateFlg = If(xmlData.strDeadDate.Length = 8, True, False)
                mstrDeadDate = xmlData.strDeadDate
            Else
                mtxtDeadDate.Text = ""
                mblnDeadDateFlg = False
                mstrDeadDate = ""
            End If
            '時刻
            If xmlData.blnDeadTimeFlg = True Then
                ' A result of 1 or 2 picks the time radio, as for the birth time.
                Select Case objCommon.getTimeKbnFor12Hours(xmlData.dtmDeadTime)
                    Case 1
                        rdoDeadTime01.Checked = True
                    Case 2
                        rdoDeadTime02.Checked = True
                End Select
                mtxtDeadTime.Text = objCommon.getTime12Hours(xmlData.dtmDeadTime)
                mblnDeadTimeFlg = True
                mdtmDeadTime = xmlData.dtmDeadTime
            Else
                mtxtDeadTime.Text = ""
                mblnDeadTimeFlg = False
                mdtmDeadTime = Nothing
            End If
            '6 上記が医師の死体検案に因るものか単に伝聞に因るものか別
            cboDeadSince.Text = xmlData.strDeadSince
            '7 検案に因る場合死亡したと判定した根拠
            cboDeadHearsay.Text = xmlData.strDeadHearsay
            '不詳チェック外:利用可能
            mtxtDeadDate.Enabled = True
            mtxtDeadTime.Enabled = True
            rdoDeadTime01.Enabled = True
            rdoDeadTime02.Enabled = True
            cboDeadSince.Enabled = True
            cboDeadHearsay.Enabled = True
            txtJudgePostmortemProgressTime.Enabled = True
        End If

        '8 異状死体または当該変死者を検案した場所の種別
        Select Case xmlData.strDeadPlaceType
            Case "1"
                rdoDeadPlaceType01.Checked = True
            Case "2"
                rdoDeadPlaceType02.Checked = True
            Case "3"
                rdoDeadPlaceType03.Checked = True
            Case "4"
                rdoDeadPlaceType04.Checked = True
            Case "5"
                rdoDeadPlaceType05.Checked = True
            Case "6"
                rdoDeadPlaceType06.Checked = True
            Case "7"
                rdoDeadPlaceType07.Checked = True
        End Select

        '9 その場所
        txtDeadPlaceDetail.Text = xmlData.strDeadPlaceDetail

        '10 上記該当者は、異状死体として届出のあった死体か
        chkDeadPlaceDiscovery.Checked = xmlData.blnDeadPlaceDiscovery

        '11 上記施設の名称
        If (xmlData.strDeadPlaceType.CompareTo("1") >= 0 And xmlData.strDeadPlaceType.CompareTo("5") <= 0) Then
            txtDeadPlaceFacility.Text = xmlData.strDeadPlaceFacility
            txtDeadPlaceFacility.Enabled = True
        Else
            txtDeadPlaceFacility.Text = ""
            txtDeadPlaceFacility.Enabled = False
        End If

        'B欄
        '12 死亡の原因
        txtDeadCause1.Text = xmlData.strDeadCause1
        txtDeadCause2.Text = xmlData.strDeadCause2
        txtDeadCause3.Text = xmlData.strDeadCause3
        txtDeadCause4.Text = xmlData.strDeadCause4
        txtDeadCause5.Text = xmlData.strDeadCause5

        '13 約(おおよそ)
        txtDeadTerm1.Text = xmlData.strDeadTerm1
        txtDeadTerm2.Text = xmlData.strDeadTerm2
        txtDeadTerm3.Text = xmlData.strDeadTerm3
        txtDeadTerm4.Text = xmlData.strDeadTerm4
        txtDeadTerm5.Text = xmlData.strDeadTerm5

        '14 手術に関連した死亡か
        Dim strJulianOpe As String
        Dim dtmJulianOpe As Date
        ' A True flag checks rdoDeadOpeFlg02 and opens the detail box and operation-date panel;
        ' False checks rdoDeadOpeFlg01, empties both texts, locks the panel and resets the stored
        ' operation date.
        If xmlData.blnDeadOpeFlg = True Then

            rdoDeadOpeFlg02.Checked = True
            txtDeadOpeDetail.Text = xmlData.strDeadOpeDetail

            ' With the operation date unknown, the third date radio is checked and the date box is
            ' locked, and the stored date is reset.
            If xmlData.blnDeadOpeUnknown = True Then
                '手術日が「不明」チェック時
                rdoDeadOpeDate03.Checked = True
                mtxtDeadOpeDate.Enabled = False
                mblnDeadOpeDateFlg = False
                mstrDeadOpeDate = ""
            Else
                If xmlData.blnDeadOpeDateFlg = True Then
                    strJulianOpe = ""
                    ' Same year-only or year-month padding as the birth date, so at least four
                    ' characters are needed.
                    strJulianOpe = xmlData.strDeadOpeDate & "0101"
                    strJulianOpe = strJulianOpe.Substring(0, 8)
                    dtmJulianOpe = Date.Parse(Format(CInt(strJulianOpe), "0000/00/00"))

                    ' This group has radios only for era codes 4 and 3; any other code selects
                    ' neither.
                    Select Case objCommon.getEraForWarekiDate(dtmJulianOpe)
                        Case 4  '明治
                            rdoDeadOpeDate01.Checked = True
                        Case 3  '昭和
                            rdoDeadOpeDate02.Checked = True
                    End Select
                    mtxtDeadOpeDate.Text = objCommon.getWarekiDate(dtmJulianOpe).Substring(0, xmlData.strDeadOpeDate.Length - 2)
                    ' True only for a complete eight-digit operation date.
                    mblnDeadOpeDateFlg = If(xmlData.strDeadOpeDate.Length = 8, True, False)
                    mstrDeadOpeDate = xmlData.strDeadOpeDate
                Else
                    mtxtDeadOpeDate.Text = ""
                    mblnDeadOpeDateFlg = False
                    mstrDeadOpeDate = ""
                End If
                mtxtDeadOpeDate.Enabled = True
            End If
            txtDeadOpeDetail.Enabled = True
            pnlDeadOpeDate.Enabled = True
        Else
            rdoDeadOpeFlg01.Checked = True
            txtDeadOpeDetail.Text = ""
            mtxtDeadOpeDate.Text = ""
            txtDeadOpeDetail.Enabled = False
            pnlDeadOpeDate.Enabled = False
            mblnDeadOpeDateFlg = False
            mstrDeadOpeDate = ""
        End If

        '15 解剖の有無
        If xmlData.blnDeadAutopsyFlg = True Then
            rdoDeadAutopsyFlg02.Checked = True
            txtDeadAutopsyDetail.Text = xmlData.strDeadAutopsyDetail
            txtDeadAutopsyDetail.Enabled = True
        Else
            rdoDeadAutopsyFlg01.Checked = True
            txtDeadAutopsyDetail.Text = ""
            txtDeadAutopsyDetail.Enabled = False
        End If


        '317 死因の種類
        Select Case xmlData.strDeadCauseType
            ' Cause types are matched as two-digit strings, so "1" without the leading zero checks
            ' no radio.
            Case "01"
                rdoDeadCauseType01.Checked = True
            Case "02"
                rdoDeadCauseType02.Checked = True
            Case "03"
                rdoDeadCauseType03.Checked = True
            Case "04"
                rdoDeadCauseType04.Checked = True
            Case "05"
                rdoDeadCauseType05.Checked = True
            Case "06"
                rdoDeadCauseType06.Checked = True
            Case "07"
                rdoDeadCauseType07.Checked = True
            Case "08"
                rdoDeadCauseType08.Checked = True
            Case "09"
                rdoDeadCauseType09.Checked = True
            Case "10"
                rdoDeadCauseType10.Checked = True
            Case "11"
                rdoDeadCauseType11.Checked = True
            Case "12"
                rdoDeadCauseType12.Checked = True
        End Select

        ' Unknown injury checks the third injury-date radio, empties and locks the date, time and
        ' cboInjurySince inputs, and resets the stored date and time.
        If xmlData.blnInjuryUnknown = True Then
            '不詳チェック時
            rdoInjuryDate03.Checked = True
            mtxtInjuryDate.Text = ""
            mtxtInjuryTime.Text = ""
            cboInjurySince.Text = ""
            mtxtInjuryDate.Enabled = False
            mtxtInjuryTime.Enabled = False
            rdoInjuryTime01.Enabled = False
            rdoInjuryTime02.Enabled = False
            cboInjurySince.Enabled = False
            mblnInjuryDateFlg = False
            mdtmInjuryDate = Nothing
            mblnInjuryTimeFlg = False
            mdtmInjuryTime = Nothing
        Else
            '19 受傷したと推定される日時
            '日付
            If xmlData.blnInjuryDateFlg = True Then
                ' The injury date comes in as a Date, not a digit string, so there is no padding
                ' or cutting and the full converted text is shown; only era codes 4 and 3 have
                ' radios.
                Select Case objCommon.getEraForWarekiDate(xmlData.dtmInjuryDate)
                    Case 4  '明治
                        rdoInjuryDate01.Checked = True
                    Case 3  '昭和
                        rdoInjuryDate02.Checked = True
                End Select
                mtxtInjuryDate.Text = objCommon.getWarekiDate(xmlData.dtmInjuryDate)
                mblnInjuryDateFlg = True
                mdtmInjuryDate = xmlData.dtmInjuryDate
            Else
                mtxtInjuryDate.Text = ""
                mblnInjuryDateFlg = False
                mdtmInjuryDate = Nothing
            End If
            '時刻
            If xmlData.blnInjuryTimeFlg = True Then
                ' 1 or 2 picks the time radio, as for the other times.
                Select Case objCommon.getTimeKbnFor12Hours(xmlData.dtmInjuryTime)
                    Case 1
                        rdoInjuryTime01.Checked = True
                    Case 2
                        rdoInjuryTime02.Checked = True
                End Select
                mtxtInjuryTime.Text = objCommon.getTime12Hours(xmlData.dtmInjuryTime)
                mblnInjuryTimeFlg = True
                mdtmInjuryTime = xmlData.dtmInjuryTime
            Else
                mtxtInjuryTime.Text = ""
                mblnInjuryTimeFlg = False
                mdtmInjuryTime = Nothing
            End If
            '20 右受傷したと推察される日時の種別
            cboInjurySince.Text = xmlData.strInjurySince
            '不詳チェック外:利用可能
            mtxtInjuryDate.Enabled = True
            mtxtInjuryTime.Enabled = True
            rdoInjuryTime01.Enabled = True
            rdoInjuryTime02.Enabled = True
            cboInjurySince.Enabled = True
        End If

        '21 受傷箇所の種別
        rdoInjuryPlaceType01.Checked = xmlData.blnInjuryPlaceType01
        rdoInjuryPlaceType02.Checked = xmlData.blnInjuryPlaceType02
        rdoInjuryPlaceType03.Checked = xmlData.blnInjuryPlaceType03
        rdoInjuryPlaceType04.Checked = xmlData.blnInjuryPlaceType04
        chkInjuryPlaceType05.Checked = xmlData.blnInjuryPlaceType05

        'その他(「4.工場・事業場」チェック時)
        If xmlData.blnInjuryPlaceType04 = True Then
            txtInjuryPlaceTypeDetail.Text = xmlData.strInjuryPlaceTypeDetail
            txtInjuryPlaceTypeDetail.Enabled = True
        Else
            txtInjuryPlaceTypeDetail.Text = ""
            txtInjuryPlaceTypeDetail.Enabled = False
        End If

        '22 受傷場所の住所
        txtInjuryPlaceAddress1.Text = xmlData.strInjuryPlaceAddress1
        ' Prefecture, city and district go into combo box Text directly, each between the
        ' free-text address parts.
        cboInjuryPlacePref.Text = xmlData.strInjuryPlacePref
        txtInjuryPlaceAddress2.Text = xmlData.strInjuryPlaceAddress2
        cboInjuryPlaceCity.Text = xmlData.strInjuryPlaceCity
        txtInjuryPlaceAddress3.Text = xmlData.strInjuryPlaceAddress3
        cboInjuryPlaceDistrict.Text = xmlData.strInjuryPlaceDistrict

        '23 受傷時就労中か
        txtInjuryOpeDetail.Text = xmlData.strInjuryOpeDetail

        '24 年齢
        mintAge = -1
        Dim intMonth As Integer = 0
        Dim intDay As Integer = 0
        ' Calculation needs both dates known and complete, which is why this runs after the birth
        ' and death blocks that set the two flags. Otherwise the stored age year is used if not
        ' blank, and CInt throws if it is not numeric. Example: a birth stored as "1950" leaves
        ' the birth flag False, so the stored age is used even with a full death date.
        If (xmlData.blnPersonBirthUnknown = False AndAlso mblnPersonBirthDateFlg = True AndAlso xmlData.blnDeadUnknown = False AndAlso mblnDeadDateFlg = True) Then
            ' Both dates are rebuilt from the original eight-digit strings, so 20230510 becomes
            ' 2023/05/10; intMonth and intDay are passed along but not read again in this method.
            Dim dateBirth As Date = Date.Parse(Format(CInt(xmlData.strPersonBirthDate), "0000/00/00"))
            Dim dateDead As Date = Date.Parse(Format(CInt(xmlData.strDeadDate), "0000/00/00"))
            calculateAge(dateBirth, dateDead, mintAge, intMonth, intDay)
        Else
            If Trim(xmlData.strJudgeAgeYear).Length > 0 Then
                mintAge = CInt(xmlData.strJudgeAgeYear)
            End If
        End If
        Select Case mintAge
            ' Age 0 fills the fetus, pregnancy, mother and earlier-birth inputs from the record
            ' and enables them.
            Case 0
                '児
                '胎児に関する事項を入力可能にする
                mtxtFetusWeight.Text = xmlData.strFetusWeight
                mtxtFetusWeight.Enabled = True
                ' Type "1" empties and locks the fetus count and "2" fills and opens it; any other
                ' value leaves both radios and the count as they were.
                Select Case xmlData.strFetusType
                    Case "1"
                        rdoFetusType01.Checked = True
                        mtxtFetusCount.Text = ""
                        mtxtFetusCount.Enabled = False
                    Case "2"
                        rdoFetusType02.Checked = True
                        mtxtFetusCount.Text = xmlData.strFetusCount
                        mtxtFetusCount.Enabled = True
                End Select
                rdoFetusType01.Enabled = True
                rdoFetusType02.Enabled = True

                mtxtPregnancyWeek.Text = xmlData.strPregnancyWeek
                mtxtPregnancyWeek.Enabled = True
                ' Only state "2" fills and opens the detail box; "1" and "3" empty and lock it,
                ' and other values change nothing.
                Select Case xmlData.strPregnancyStateType
                    Case "1"
                        rdoPregnancyStateType01.Checked = True
                        txtPregnancyStateDetail.Text = ""
                        txtPregnancyStateDetail.Enabled = False
                    Case "2"
                        rdoPregnancyStateType02.Checked = True
                        txtPregnancyStateDetail.Text = xmlData.strPregnancyDtateDetail
                        txtPregnancyStateDetail.Enabled = True
                    Case "3"
                        rdoPregnancyStateType03.Checked = True
                        txtPregnancyStateDetail.Text = ""
                        txtPregnancyStateDetail.Enabled = False
                End Select
                rdoPregnancyStateType01.Enabled = True
                rdoPregnancyStateType02.Enabled = True
                rdoPregnancyStateType03.Enabled = True

                '母の生年月日
                Dim strJulianMother As String
                Dim dtmJulianMother As Date
                ' The mother's birth date follows the same unknown, padding and length rules as
                ' the person's birth date.
                If xmlData.blnMotherBirthUnknown = True Then
                    '不詳チェック時
                    rdoMotherBirthDate03.Checked = True
                    mtxtMotherBirthDate.Text = ""
                    mtxtMotherBirthDate.Enabled = False
                    mblnMotherBirthDateFlg = False
                    mstrMotherBirthDate = ""
                Else
                    If xmlData.blnMotherBirthDateFlg = True Then
                        strJulianMother = ""
                        ' Same padding: "1985" becomes "19850101", so at least four characters are
                        ' needed.
                        strJulianMother = xmlData.strMotherBirthDate & "0101"
                        strJulianMother = strJulianMother.Substring(0, 8)
                        dtmJulianMother = Date.Parse(Format(CInt(strJulianMother), "0000/00/00"))

                        ' Only era codes 4 and 3 have radios for the mother's birth date; other
                        ' codes select neither.
                        Select Case objCommon.getEraForWarekiDate(dtmJulianMother)
                            Case 4
                                rdoMotherBirthDate01.Checked = True
                            Case 3
                                rdoMotherBirthDate02.Checked = True
                        End Select
                        mtxtMotherBirthDate.Text = objCommon.getWarekiDate(dtmJulianMother).Substring(0, xmlData.strMotherBirthDate.Length - 2)
                        ' True only for a complete eight-digit date.
                        mblnMotherBirthDateFlg = If(xmlData.strMotherBirthDate.Length = 8, True, False)
                        mstrMotherBirthDate = xmlData.strMotherBirthDate
                    Else
                        mtxtMotherBirthDate.Text = ""
                        mblnMotherBirthDateFlg = False
                        mstrMotherBirthDate = ""
                    End If
                    mtxtMotherBirthDate.Enabled = True
                End If
                rdoMotherBirthDate01.Enabled = True
                rdoMotherBirthDate02.Enabled = True
                rdoMotherBirthDate03.Enabled = True

                ' When the earlier-birth record is unknown, both count boxes are emptied and
                ' locked; otherwise both are filled from the record and opened.
                If xmlData.blnBeforeResultUnknown = True Then
                    chkBeforeResult.Checked = True
                    mtxtBirthFetusCount.Text = ""
                    mtxtDeadFetsuCount.Text = ""
                    mtxtBirthFetusCount.Enabled = False
                    mtxtDeadFetsuCount.Enabled = False
                Else
                    chkBeforeResult.Checked = False
                    mtxtBirthFetusCount.Text = xmlData.strBirthFetusCount
                    mtxtDeadFetsuCount.Text = xmlData.strDeadFetsuCount
                    mtxtBirthFetusCount.Enabled = True
                    mtxtDeadFetsuCount.Enabled = True
                End If
                chkBeforeResult.Enabled = True
            ' Any age other than 0, including the -1 marker, only locks the fetus and pregnancy
            ' inputs; their texts and selections are not cleared here.
            Case Else
                '満1歳以上
                '胎児に関する事項を入力不可にする
                mtxtFetusWeight.Enabled = False
                rdoFetusType01.Enabled = False
                rdoFetusType02.Enabled = False
                mtxtFetusCount.Enabled = False

                mtxtPregnancyWeek.Enabled = False
                rdoPregnancyStateType01.Enabled = False
                rdoPregnancyStateType02.Enabled = False
                rdoPregnancyStateType03.Enabled = False
                txtPregnancyStateDetail.Enabled = False

                rdoMotherBirthDate01.Enabled = False
                rdoMotherBirthDate02.Enabled = False
                rdoMotherBirthDate03.Enabled = False
                mtxtMotherBirthDate.Enabled = False

                chkBeforeResult.Enabled = False
                mtxtBirthFetusCount.Enabled = False
                mtxtDeadFetsuCount.Enabled = False
        End Select


        txtSupplementary.Text = xmlData.strSupplementary

        ' The diagnosis and print dates are stored and shown in full only when their flags are
        ' set; otherwise the text is emptied and the stored date reset.
        If xmlData.blnDiagnosisDateFlg = True Then
            mtxtDiagnosisDate.Text = objCommon.getWarekiDate(xmlData.dtmDiagnosisDate)
            mblnDiagnosisDateFlg = True
            mdtmDiagnosisDate = xmlData.dtmDiagnosisDate
        Else
            mtxtDiagnosisDate.Text = ""
            mblnDiagnosisDateFlg = False
            mdtmDiagnosisDate = Nothing
        End If
        If xmlData.blnPrintDateFlg = True Then
            mtxtPrintDate.Text = objCommon.getWarekiDate(xmlData.dtmPrintDate)
            mblnPrintDateFlg = True
            mdtmPrintDate = xmlData.dtmPrintDate
        Else
            mtxtPrintDate.Text = ""
            mblnPrintDateFlg = False
            mdtmPrintDate = Nothing
        End If

        txtDoctorAddress.Text = xmlData.strDoctorAddress
        ' The two name parts are joined with a full-width space, so an empty second part still
        ' leaves that space at the end.
        txtDoctorName.Text = xmlData.strDoctorName1 & "　" & xmlData.strDoctorName2

        ' Each test-result flag maps True to its 01 radio and False to its 02 radio, so one radio
        ' of every pair ends up checked.
        If xmlData.blnBloodType = True Then
            rdoBloodType01.Checked = True
        Else
            rdoBloodType02.Checked = True
        End If
        If xmlData.blnAlcohol = True Then
            rdoAlcohol01.Checked = True
        Else
            rdoAlcohol02.Checked = True
        End If
        If xmlData.blnCarbonMonoxide = True Then
            rdoCarbonMonoxide01.Checked = True
        Else
            rdoCarbonMonoxide02.Checked = True
        End If
        If xmlData.blnTriAge = True Then
            rdoTriAge01.Checked = True
        Else
            rdoTriAge02.Checked = True
        End If
        If xmlData.blnTissue = True Then
            rdoTissue01.Checked = True
        Else
            rdoTissue02.Checked = True
        End If
        If xmlData.blnSemen = True Then
            rdoSemen01.Checked = True
        Else
            rdoSemen02.Checked = True
        End If
        If xmlData.blnPlankton = True Then
            rdoPlankton01.Checked = True
        Else
            rdoPlankton02.Checked = True
        End If
        If xmlData.blnBloodBiochemistry = True Then
            rdoBloodBiochemistry01.Checked = True
        Else
            rdoBloodBiochemistry02.Checked = True
        End If
        If xmlData.blnDna = True Then
            rdoDna01.Checked = True
        Else
            rdoDna02.Checked = True
        End If
        If xmlData.blnPoisonMedicine = True Then
            rdoPoisonMedicine01.Checked = True
        Else
            rdoPoisonMedicine02.Checked = True
        End If
        txtFreeMemo.Text = xmlData.strFreeMemo

        txtJudgeDeadCause.Text = xmlData.strJudgeDeadCause
        ' The Integer result is turned into Boolean, 0 to False and 1 to True: the age box stays
        ' editable when either date is missing, partial or unknown, and becomes read-only only
        ' when both full dates let the age be calculated. It reads the radio and check box states
        ' set above, so it must follow those blocks.
        mtxtJudgeAgeYear.ReadOnly = If(mblnPersonBirthDateFlg = False OrElse rdoPersonBirthDate05.Checked = True OrElse mblnDeadDateFlg = False OrElse chkDeadDateUnknown.Checked = True, 0, 1)

        ' Unknown age keeps the detail text but empties and locks the year and month-day boxes; a
        ' known age fills and opens them.
        If xmlData.blnJudgeAgeUnknown = True Then
            chkJudgeAgeUnknown.Checked = True
            txtJudgeAgeDetail.Text = xmlData.strJudgeAgeDetail
            mtxtJudgeAgeYear.Text = ""
            txtJudgeAgeMonthday.Text = ""
            mtxtJudgeAgeYear.Enabled = False
            txtJudgeAgeMonthday.Enabled = False
        Else
            chkJudgeAgeUnknown.Checked = False
            txtJudgeAgeDetail.Text = xmlData.strJudgeAgeDetail
            mtxtJudgeAgeYear.Text = xmlData.strJudgeAgeYear
            txtJudgeAgeMonthday.Text = xmlData.strJudgeAgeMonthday
            mtxtJudgeAgeYear.Enabled = True
            txtJudgeAgeMonthday.Enabled = True
        End If
        txtJudgeTimeToDeath.Text = xmlData.strJudgeTimeToDeath
        ' Applies the death-unknown rule to this box again, now also filling its text from the
        ' record.
        If xmlData.blnDeadUnknown = True Then
            txtJudgePostmortemProgressTime.Text = ""
            txtJudgePostmortemProgressTime.Enabled = False
        Else
            txtJudgePostmortemProgressTime.Text = xmlData.strJudgePostmortemProgressTime
            txtJudgePostmortemProgressTime.Enabled = True
        End If
        txtJudgeCaseDetail.Text = xmlData.strJudgeCaseDetail
        txtJudgeAutopsyObservation.Text = xmlData.strJudgeAutopsyObservation

        'Icd-10コード
        txtIcdCode1.Text = xmlData.strIcdCode1
        ' Each code's management number is kept in the text box Tag, and the same number is passed
        ' to the lookup below.
        txtIcdCode1.Tag = xmlData.strIcdCode1Kanrino
        txtIcdCode2.Text = xmlData.strIcdCode2
        txtIcdCode2.Tag = xmlData.strIcdCode2Kanrino
        txtIcdCode3.Text = xmlData.strIcdCode3
        txtIcdCode3.Tag = xmlData.strIcdCode3Kanrino
        ' One clsNmain300 instance serves all three lookups, so each label reads Items(0) right
        ' after its own selectData, before the next call replaces the results. A failed or empty
        ' lookup blanks the label.
        Dim clsNmain300 As New clsNmain300
        If clsNmain300.selectData(xmlData.strIcdCode1Kanrino, xmlData.strIcdCode1) _
        AndAlso clsNmain300.ItemsCount > 0 Then
            lblIcdCode1.Text = clsNmain300.Items(0).strHyoki
        Else
            lblIcdCode1.Text = ""
        End If
        If clsNmain300.selectData(xmlData.strIcdCode2Kanrino, xmlData.strIcdCode2) _
        AndAlso clsNmain300.ItemsCount > 0 Then
            lblIcdCode2.Text = clsNmain300.Items(0).strHyoki
        Else
            lblIcdCode2.Text = ""
        End If
        If clsNmain300.selectData(xmlData.strIcdCode3Kanrino, xmlData.strIcdCode3) _
        AndAlso clsNmain300.ItemsCount > 0 Then
            lblIcdCode3.Text = clsNmain300.Items(0).strHyoki
        Else
            lblIcdCode3.Text = ""
        End If
        With ToolTip1
            'Icd-10コード
            .SetToolTip(lblIcdCode1, lblIcdCode1.Text)
            .SetToolTip(lblIcdCode2, lblIcdCode2.Text)
            .SetToolTip(lblIcdCode3, lblIcdCode3.Text)
        End With
        'Icd-10補助コード
        txtIcdSupplementaryCode.Text = xmlData.strIcdSupplementaryCode
        txtIcdPlaceCode.Text = xmlData.strIcdPlaceCode
        txtIcdActivityCode.Text = xmlData.strIcdActivityCode
        Dim clsIcdCommon As New clsIcdCommon
        ' The first argument chooses which code list is searched; the three lookups use different
        ' values and share one clsIcdCommon instance, read right after each call.
        If clsIcdCommon.selectData("011", xmlData.strIcdSupplementaryCode) _
        AndAlso clsIcdCommon.ItemsCount > 0 Then
            lblIcdSupplementaryCode.Text = clsIcdCommon.Items(0).strName
        Else
            lblIcdSupplementaryCode.Text = ""
        End If
        '　先頭に.が残存している場合は破棄
        Dim strPlaceCode As String = xmlData.strIcdPlaceCode
        If Trim(xmlData.strIcdPlaceCode).Length > 0 Then
            If strPlaceCode.Substring(0, 1).Equals(".") = True Then
                strPlaceCode = strPlaceCode.Substring(1)
            End If
        End If
        If clsIcdCommon.selectData("020", strPlaceCode) _
        AndAlso clsIcdCommon.ItemsCount > 0 Then
            lblIcdPlaceCode.Text = clsIcdCommon.Items(0).strName
        Else
            lblIcdPlaceCode.Text = ""
        End If
        If clsIcdCommon.selectData("030", xmlData.strIcdActivityCode) _
        AndAlso clsIcdCommon.ItemsCount > 0 Then
            lblIcdActivityCode.Text = clsIcdCommon.Items(0).strName
        Else
            lblIcdActivityCode.Text = ""
        End If
        ' Set after all three lookups so the tooltips show the final label text.
        With ToolTip1
            'Icd-10補助コード
            .SetToolTip(lblIcdSupplementaryCode, lblIcdSupplementaryCode.Text)
            .SetToolTip(lblIcdPlaceCode, lblIcdPlaceCode.Text)
            .SetToolTip(lblIcdActivityCode, lblIcdActivityCode.Text)
        End With
        'コメント
        txtIcdComment.Text = xmlData.strIcdComment
        'OOAキーワード
        chkKeyword01.Checked = xmlData.blnKeyword01
        chkKeyword02.Checked = xmlData.blnKeyword02
        chkKeyword03.Checked = xmlData.blnKeyword03
        chkKeyword04.Checked = xmlData.blnKeyword04
        chkKeyword05.Checked = xmlData.blnKeyword05
        chkKeyword06.Checked = xmlData.blnKeyword06
        chkKeyword07.Checked = xmlData.blnKeyword07
        chkKeyword08.Checked = xmlData.blnKeyword08
        chkKeyword09.Checked = xmlData.blnKeyword09
        chkKeyword10.Checked = xmlData.blnKeyword10
        chkKeyword11.Checked = xmlData.blnKeyword11
        chkKeyword12.Checked = xmlData.blnKeyword12
        chkKeyword13.Checked = xmlData.blnKeyword13
        chkKeyword14.Checked = xmlData.blnKeyword14
        chkKeyword15.Checked = xmlData.blnKeyword15
        chkKeyword16.Checked = xmlData.blnKeyword16
        chkKeyword17.Checked = xmlData.blnKeyword17
        chkKeyword18.Checked = xmlData.blnKeyword18
        chkKeyword19.Checked = xmlData.blnKeyword19
        chkKeyword20.Checked = xmlData.blnKeyword20
        chkKeyword21.Checked = xmlData.blnKeyword21
        chkKeyword22.Checked = xmlData.blnKeyword22
        chkKeyword23.Checked = xmlData.blnKeyword23
        chkKeyword24.Checked = xmlData.blnKeyword24
        chkKeyword25.Checked = xmlData.blnKeyword25
        ' Only keyword 25 shows the extra text box and its two labels; they are hidden rather than
        ' disabled when it is off, and the text is emptied.
        If xmlData.blnKeyword25 = True Then
            txtKeywordOther.Text = xmlData.strKeyword_other
            lblKeywordOther01.Visible = True
            lblKeywordOther02.Visible = True
            txtKeywordOther.Visible = True
        Else
            txtKeywordOther.Text = ""
            lblKeywordOther01.Visible = False
            lblKeywordOther02.Visible = False
            txtKeywordOther.Visible = False
        End If
    End Sub

End Class
