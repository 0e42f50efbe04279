' Builds the ODM XML text for the case being edited on this form. createXmlOdmData reads the
' form's text boxes, masked boxes, radio buttons and check boxes, together with the mobjConfig
' settings. It turns option controls into codes of the form S001, S002 and so on, and converts
' digit-string dates to yyyy, yyyy-MM or yyyy-MM-dd, adding a THH:mm:ss time for some fields. Each
' value goes into its own numbered position of one string array. Position, not name, identifies
' each field, so the order of writes is the contract with ODM.clsOdm.createOdmXmlString, which
' receives the array and returns the XML.
Imports System.Text.Encoding

Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns whatever createOdmXmlString produces from the filled array, and puts
    ''' strOdmSendNumber in slot 11. Several date branches check the masked box (for example
    ''' mtxtPersonBirthDate) for input but take the value from a form field (mstrPersonBirthDate,
    ''' mdtmPersonBirthTime, mdtmInjuryDate and so on). Those fields must therefore already hold the
    ''' current entry when this runs. mintAge decides whether the fetus and pregnancy block is
    ''' filled.
    ''' </summary>
    Private Function createXmlOdmData(ByVal strOdmSendNumber As String) As String

        Dim objCommon As New common

        Dim objOdm As New ODM.clsOdm

        Dim astrAppraisalDoctorName() As String
        Dim intColumn As Integer
        Dim intCount1 As Integer

        Dim strAppraisalType As String
        Dim strPersonSexType As String
        Dim strPersonBirthDateType As String
        Dim strPersonBirthDate As String
        Dim strDeadDateType As String
        Dim strDeadDateYear As String
        Dim strDeadDate As String
        Dim strDeadTimeType As String
        Dim strDeadSinceType As String
        Dim strDeadHearsayType As String
        Dim strDeadPlaceType As String
        Dim strDeadPlaceDiscoveryType As String
        Dim strDeadPlaceFacilityType As String
        Dim strDeadOpeFlgType As String
        Dim strDeadOpeDate As String
        Dim strDeadAutopsyFlgType As String
        Dim strDeadCauseType As String
        Dim strInjuryDateType As String
        Dim strInjuryDate As String
        Dim strInjurySinceType As String
        Dim astrInjuryPlaceType() As String
        Dim strInjuryPlaceType As String
        Dim strInjuryPlaceTypeDetail As String

        Dim strDiagnosisDate As String
        Dim strPrintDate As String

        Dim strJudgeAgeType As String
        Dim strJudgeAgeYear As String
        Dim strJudgeAgeMonthday As String
        Dim strJudgeAgeDetail As String

        Dim strKeywordString As String

        Dim intAppraisalDoctorNameCount As Integer
        ' Declared with upper bound 100, so it has 101 elements, 0 to 100. Index 0 is never
        ' written. This method fills slots 1 to 97 in a fixed order and leaves 98 to 100 as
        ' Nothing. Adding more than three new fields would run past index 100 and raise
        ' IndexOutOfRangeException unless the bound is raised. Inserting a field anywhere shifts
        ' every later position seen by createOdmXmlString.
        Dim astrAppraisalDoctorNameEdit(100) As String
        Dim strXmlData As String = ""

        astrAppraisalDoctorName = Split(txtDoctorName.Text, "　")

        intAppraisalDoctorNameCount = 0

        ' The counter is incremented before each write, so the first value lands in slot 1. Every
        ' later field follows the same increment-then-assign pattern, which keeps the slot numbers
        ' contiguous.
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDoctorName.Text               '鑑定多重記載人１名前（スペース含む）
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Requires at least one full-width space in txtDoctorName. With none, Split returns a
        ' single element, and reading index 1 raises IndexOutOfRangeException. Slot 2 gets the
        ' part after the first space, and slot 3 gets the part before it.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = astrAppraisalDoctorName(1)       '鑑定医師１・ファーストネーム
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = astrAppraisalDoctorName(0)       '鑑定医師１・ラストネーム
        ' 鑑定医住所
        With mobjConfig
            intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
            ' Slot 4 is the institution name from configuration. It is written whichever address
            ' source is chosen below.
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .ForensicMedicineName        '法医学教室(鑑定医住所) 設定あり
            ' UseAddress "2" takes the street, city, prefecture and postal code from the Doctor*
            ' settings; any other value takes them from the ForensicMedicine* settings. Both
            ' branches write exactly four values into slots 5 to 8, so later positions do not
            ' depend on the choice.
            If .UseAddress.Equals("2") Then
                '---
                intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
                astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .DoctorStreetName       '住所1
                intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
                astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .DoctorCity             '住所2
                intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
                astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .DoctorPref             '住所3
                intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
                astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .DoctorPostalCode              '郵便番号
                '---
            Else
                '---
                intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
                astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .ForensicMedicineStreetName     '鑑定医住所1
                intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
                astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .ForensicMedicineCity           '鑑定医住所2
                intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
                astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .ForensicMedicinePref           '鑑定医住所3
                intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
                astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = .ForensicMedicinePostalCode     '郵便番号
                '---
            End If
        End With
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 9 to 13 are, in order: txtAppraisalNo1, the configured institution code, the
        ' caller's send number, txtAppraisalNo1 again, and txtAppraisalNo2.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtAppraisalNo1.Text           '鑑定受付番号
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = mobjConfig.ForensicMedicineCode  '法医学者機関コード  設定あり
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strOdmSendNumber                '鑑定通し番号
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtAppraisalNo1.Text             '受付年度
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtAppraisalNo2.Text             '鑑定受付番号

        strAppraisalType = ""
        ' Select Case True takes the first radio button whose Checked is True. If none is checked,
        ' the code stays "" and slot 14 is written empty.
        Select Case True
            Case rdoAppraisalType01.Checked
                strAppraisalType = "S001"
            Case rdoAppraisalType02.Checked
                strAppraisalType = "S002"
            Case rdoAppraisalType03.Checked
                strAppraisalType = "S003"
            Case rdoAppraisalType04.Checked
                strAppraisalType = "S004"
            Case rdoAppraisalType05.Checked
                strAppraisalType = "S005"
        End Select
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strAppraisalType                       '鑑定種別

        strPersonSexType = ""
        ' Same first-checked rule for sex, written to slot 15. No selection gives "".
        Select Case True
            Case rdoPersonSex01.Checked
                strPersonSexType = "S001"
            Case rdoPersonSex02.Checked
                strPersonSexType = "S002"
            Case rdoPersonSex03.Checked
                strPersonSexType = "S003"
        End Select
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strPersonSexType                       '死因者性別

        strPersonBirthDateType = ""
        strPersonBirthDate = ""
        ' If rdoPersonBirthDate05 is checked, the birth date is recorded as type S001 with no
        ' date. Otherwise the type stays "" and a date string is built from the entered digits.
        If rdoPersonBirthDate05.Checked = True Then
            strPersonBirthDateType = "S001"
            strPersonBirthDate = ""
        Else
            If (mtxtPersonBirthDate.MaskedTextProvider.AssignedEditPositionCount = 0) Then
                '未入力の場合
                strPersonBirthDateType = ""
                strPersonBirthDate = ""
            Else
                '日付が入力されている場合には、日付を文字列に変換する
                strPersonBirthDateType = ""
                Dim strPersonBirthDate2 As String = ""
                ' The length of the digit string picks the format. "1999" is kept as is. "199905"
                ' becomes CLng 199905, formatted as "1999-05". "19990512" (or any other length)
                ' goes through "0000-00-00", giving "1999-05-12".
                Select Case mstrPersonBirthDate.Length
                    Case 4
                        'yyyy
                        strPersonBirthDate2 = mstrPersonBirthDate
                    Case 6
                        'yyyy-MM
                        strPersonBirthDate2 = Format(CLng(mstrPersonBirthDate), "0000-00")
                    Case Else
                        'yyyy-MM-dd
                        strPersonBirthDate2 = Format(CLng(mstrPersonBirthDate), "0000-00-00")
                End Select
                '------------------------------------------------------
                strPersonBirthDate = strPersonBirthDate2
            End If
            ' Whenever the S001 option is not chosen, a T separator and a time are appended. An
            ' empty time box gives midnight, for example "1999-05-12T00:00:00". Otherwise
            ' mdtmPersonBirthTime is formatted with 24-hour HH:mm:ss.
            strPersonBirthDate = strPersonBirthDate & "T"
            If (mtxtPersonBirthTime.MaskedTextProvider.AssignedEditPositionCount = 0) Then
                strPersonBirthDate = strPersonBirthDate & "00:00:00"
            Else
                strPersonBirthDate = strPersonBirthDate & Format(mdtmPersonBirthTime, "HH:mm:ss")
            End If
        End If
        ' Slot 16 holds the birth date type and slot 17 the date or date-time string.
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strPersonBirthDateType                         '死因者生年月日式
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strPersonBirthDate                             '死因者生年月日

        '------
        strDeadDate = ""
        strDeadTimeType = ""
        strDeadSinceType = ""
        strDeadHearsayType = ""

        ' When the death date is marked unknown, all three companion values are blanked and the
        ' time type is S001. The same check box also blanks slot 83 further down.
        If chkDeadDateUnknown.Checked = True Then
            strDeadDate = ""
            strDeadSinceType = ""
            strDeadHearsayType = ""
            strDeadTimeType = "S001"          '不明
        Else
            '---
            If (mtxtDeadDate.MaskedTextProvider.AssignedEditPositionCount = 0) Then
                strDeadDate = ""
            Else
                '日付が入力されている場合には、日付を文字列に変換する
                Dim strDeadDate2 As String = ""
                ' Same length-based conversion as the birth date: 4 digits unchanged, 6 digits to
                ' yyyy-MM, anything else to yyyy-MM-dd.
                Select Case mstrDeadDate.Length
                    Case 4
                        'yyyy
                        strDeadDate2 = mstrDeadDate
                    Case 6
                        'yyyy-MM
                        strDeadDate2 = Format(CLng(mstrDeadDate), "0000-00")
                    Case Else
                        'yyyy-MM-dd
                        strDeadDate2 = Format(CLng(mstrDeadDate), "0000-00-00")
                End Select
                '------------------------------------------------------
                strDeadDate = strDeadDate2
            End If
            ' The time suffix follows the birth date pattern. With no time entered, "2020-03-01"
            ' becomes "2020-03-01T00:00:00".
            strDeadDate = strDeadDate & "T"
            If (mtxtDeadTime.MaskedTextProvider.AssignedEditPositionCount = 0) Then
                strDeadDate = strDeadDate & "00:00:00"
            Else
                strDeadDate = strDeadDate & Format(mdtmDeadTime, "HH:mm:ss")
            End If
            ' S002 marks a known death date. The elapsed-time and hearsay values are then taken
            ' from the combo boxes' visible text, not from a code.
            strDeadTimeType = "S002"
            '---

            '死後の経過
            strDeadSinceType = cboDeadSince.Text
            '伝聞区分
            strDeadHearsayType = cboDeadHearsay.Text
        End If

        ' Slots 18 to 21: death date-time, time type (S001 unknown, S002 known), time since death,
        ' and hearsay value.
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadDate                                '死後日
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadTimeType                            '時刻不明フラグ
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadSinceType                           '死後経過
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadHearsayType                         '伝聞区分
        '----------------

        strDeadPlaceType = ""
        ' Place of death, first checked option wins, S001 to S007 or "" when none is selected.
        ' Written to slot 22, with the free-text detail in slot 23.
        Select Case True
            Case rdoDeadPlaceType01.Checked
                strDeadPlaceType = "S001"
            Case rdoDeadPlaceType02.Checked
                strDeadPlaceType = "S002"
            Case rdoDeadPlaceType03.Checked
                strDeadPlaceType = "S003"
            Case rdoDeadPlaceType04.Checked
                strDeadPlaceType = "S004"
            Case rdoDeadPlaceType05.Checked
                strDeadPlaceType = "S005"
            Case rdoDeadPlaceType06.Checked
                strDeadPlaceType = "S006"
            Case rdoDeadPlaceType07.Checked
                strDeadPlaceType = "S007"
        End Select
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadPlaceType                                '死亡場所種別
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadPlaceDetail.Text                         '死亡場所種別詳細

        strDeadPlaceDiscoveryType = ""
        ' Slot 24 is S001 when the discovery check box is ticked and S002 otherwise, so it is
        ' never empty.
        If chkDeadPlaceDiscovery.Checked = True Then
            strDeadPlaceDiscoveryType = "S001"
        Else
            strDeadPlaceDiscoveryType = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadPlaceDiscoveryType                         '死体発見場所発見場所種別

        strDeadPlaceFacilityType = ""
        ' String comparison keeps the facility name only for codes S001 through S005. "S003"
        ' passes both tests. "S006", "S007" and "" (which sorts before "S001") all give an empty
        ' slot 25.
        If (strDeadPlaceType.CompareTo("S001") >= 0) AndAlso (strDeadPlaceType.CompareTo("S005") <= 0) Then
            strDeadPlaceFacilityType = txtDeadPlaceFacility.Text                                                     '死体発見場所  発見場所名称
        Else
            strDeadPlaceFacilityType = ""
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadPlaceFacilityType                      ' 死体発見場所
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 26 to 35 hold five cause and duration pairs in the order cause1, term1, cause2,
        ' term2 and so on up to term5. Each pair must stay adjacent.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadCause1.Text                        '１の病状経過（直接死因）
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadTerm1.Text                         '１の経過時間
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadCause2.Text                        '２の病状経過（直接死因）
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadTerm2.Text                         '２の経過時間
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadCause3.Text                        '３の病状経過（直接死因）
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadTerm3.Text                         '３の経過時間
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadCause4.Text                        '４の病状経過（直接死因）
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadTerm4.Text                         '４の経過時間
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadCause5.Text                        '５の病状経過（直接死因）
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtDeadTerm5.Text                         '５の経過時間

        '------
        strDeadOpeFlgType = ""
        strDeadOpeDate = ""
        strDeadDateType = ""
        strDeadDateYear = ""
        ' Surgery at death: option 02 gives S002 with the detail text, and anything else gives
        ' S001 with empty detail, date type and date. This way the four slots are always written
        ' in both cases.
        If rdoDeadOpeFlg02.Checked = True Then
            '死亡時に傷病に関する手術：有り
            strDeadOpeFlgType = "S002" '有り
            strDeadOpeDate = txtDeadOpeDetail.Text
            '---
            If rdoDeadOpeDate03.Checked = True Then
                '期日不明
                strDeadDateType = "S001"
                strDeadDateYear = ""
            Else
                If (mtxtDeadOpeDate.MaskedTextProvider.AssignedEditPositionCount = 0) Then
                    '未入力の場合
                    strDeadDateType = ""
                    strDeadDateYear = ""
                Else
                    '日付が入力されている場合には、日付を文字列に変換する
                    strDeadDateType = ""
                    Dim strDeadDateYear2 As String = ""
                    ' Unlike the birth and death dates, no T or time is appended here. The slot
                    ' gets only yyyy, yyyy-MM or yyyy-MM-dd, for example "201811" becomes
                    ' "2018-11".
                    Select Case mstrDeadOpeDate.Length
                        Case 4
                            'yyyy
                            strDeadDateYear2 = mstrDeadOpeDate
                        Case 6
                            'yyyy-MM
                            strDeadDateYear2 = Format(CLng(mstrDeadOpeDate), "0000-00")
                        Case Else
                            'yyyy-MM-dd
                            strDeadDateYear2 = Format(CLng(mstrDeadOpeDate), "0000-00-00")
                    End Select
                    '------------------------------------------------------
                    strDeadDateYear = strDeadDateYear2
                End If
            End If
        Else
            '死亡時に傷病に関する手術：無し
            strDeadOpeFlgType = "S001" '無し
            strDeadOpeDate = ""
            strDeadDateType = ""
            strDeadDateYear = ""
        End If
        '------
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 36 to 39: surgery flag, surgery detail text, date type, and date.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadOpeFlgType                              '死亡時手術フラグ
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadOpeDate                                  '死亡時手術
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadDateType                                 '死亡時手術日(西暦)形式
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadDateYear                                 '死亡時手術日(西暦)日付


        strDeadAutopsyFlgType = ""
        strDeadCauseType = ""
        ' Autopsy: option 02 gives S002 plus the detail text, and otherwise S001 with an empty
        ' detail. strDeadCauseType temporarily carries that detail text.
        If rdoDeadAutopsyFlg02.Checked = True Then
            strDeadAutopsyFlgType = "S002" '有り
            strDeadCauseType = txtDeadAutopsyDetail.Text
        Else
            strDeadAutopsyFlgType = "S001" '無し
            strDeadCauseType = ""
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 40 and 41 must be written before the Select below, because strDeadCauseType is
        ' then overwritten with the cause category code.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadAutopsyFlgType                             '死後解剖フラグタイプ
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadCauseType                                 '死後解剖・死因区分名

        strDeadCauseType = ""
        ' Cause category S001 to S012, first checked wins, written to slot 42.
        Select Case True
            Case rdoDeadCauseType01.Checked
                strDeadCauseType = "S001"
            Case rdoDeadCauseType02.Checked
                strDeadCauseType = "S002"
            Case rdoDeadCauseType03.Checked
                strDeadCauseType = "S003"
            Case rdoDeadCauseType04.Checked
                strDeadCauseType = "S004"
            Case rdoDeadCauseType05.Checked
                strDeadCauseType = "S005"
            Case rdoDeadCauseType06.Checked
                strDeadCauseType = "S006"
            Case rdoDeadCauseType07.Checked
                strDeadCauseType = "S007"
            Case rdoDeadCauseType08.Checked
                strDeadCauseType = "S008"
            Case rdoDeadCauseType09.Checked
                strDeadCauseType = "S009"
            Case rdoDeadCauseType10.Checked
                strDeadCauseType = "S010"
            Case rdoDeadCauseType11.Checked
                strDeadCauseType = "S011"
            Case rdoDeadCauseType12.Checked
                strDeadCauseType = "S012"
            ' Reached when none of the twelve options is checked, giving an empty slot.
            Case Else
                strDeadCauseType = ""
        End Select
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadCauseType                                ' 死因区分カテゴリー



        '------
        strInjuryDateType = ""
        strInjuryDate = ""
        strInjurySinceType = ""

        ' Injury date: option 03 gives type S001 with empty date and time-since values. Otherwise
        ' the type is "" and the date comes from mdtmInjuryDate.
        If rdoInjuryDate03.Checked = True Then
            strInjuryDateType = "S001" '不明
            strInjuryDate = ""
            strInjurySinceType = ""
        Else
            If (mtxtInjuryDate.MaskedTextProvider.AssignedEditPositionCount = 0) Then
                strInjuryDateType = ""
                strInjuryDate = ""
            Else
                strInjuryDateType = ""
                ' The value is formatted straight from the stored date with yyyy-MM-dd, so it
                ' always has day precision. It does not use the length-based digit conversion used
                ' for the other dates.
                strInjuryDate = Format(mdtmInjuryDate, "yyyy-MM-dd")      '負傷日
            End If

            ' T and the time are appended only when a date string was produced. An empty injury
            ' date therefore stays "" instead of getting a bare time.
            If (Trim(strInjuryDate).Length > 0) Then
                strInjuryDate = strInjuryDate & "T"
                If (mtxtInjuryTime.MaskedTextProvider.AssignedEditPositionCount = 0) Then
                    strInjuryDate = strInjuryDate & "00:00:00"
                Else
                    strInjuryDate = strInjuryDate & Format(mdtmInjuryTime, "HH:mm:ss")       '負傷日
                End If
            End If

            ' Time since injury is taken from the combo box text whenever option 03 is not chosen,
            ' even if no date was entered.
            strInjurySinceType = cboInjurySince.Text                              '罹患からの時間
        End If
        ' Slots 43 to 45: injury date type, injury date-time, and time since injury.
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strInjuryDateType                               '負傷日(西暦)日付形式
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strInjuryDate                                   '負傷日(西暦)日付
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strInjurySinceType                              '罹患からの時間
        '------

        intColumn = 0
        ' Starts with a one-element array. If nothing is checked, intColumn stays 0 and the Join
        ' below is skipped, so the empty placeholder element is never used.
        ReDim astrInjuryPlaceType(0)
        If rdoInjuryPlaceType01.Checked = True Then
            '自宅
            intColumn = intColumn + 1
            ' Each checked option grows the array by one, keeping earlier codes, and stores its
            ' code at the new last index.
            ReDim Preserve astrInjuryPlaceType(intColumn - 1)
            astrInjuryPlaceType(intColumn - 1) = "S001"
        End If
        If rdoInjuryPlaceType02.Checked = True Then
            '路上
            intColumn = intColumn + 1
            ReDim Preserve astrInjuryPlaceType(intColumn - 1)
            astrInjuryPlaceType(intColumn - 1) = "S002"
        End If
        If rdoInjuryPlaceType03.Checked = True Then
            '屋内
            intColumn = intColumn + 1
            ReDim Preserve astrInjuryPlaceType(intColumn - 1)
            astrInjuryPlaceType(intColumn - 1) = "S003"
        End If
        If rdoInjuryPlaceType04.Checked = True Then
            '屋外
            intColumn = intColumn + 1
            ReDim Preserve astrInjuryPlaceType(intColumn - 1)
            astrInjuryPlaceType(intColumn - 1) = "S004"
        End If
        If chkInjuryPlaceType05.Checked = True Then
            '不明
            intColumn = intColumn + 1
            ReDim Preserve astrInjuryPlaceType(intColumn - 1)
            astrInjuryPlaceType(intColumn - 1) = "S005"
        End If

        strInjuryPlaceType = ""
        ' Joins the collected codes with hyphens. For example, if option 02 and check box 05 are
        ' both checked, the result is "S002-S005". This goes to slot 46.
        If (intColumn > 0) Then
            strInjuryPlaceType = Join(astrInjuryPlaceType, "-")       '負傷発生場所
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strInjuryPlaceType                              '負傷発生場所分類

        strInjuryPlaceTypeDetail = ""
        ' The detail text is sent only for option 04; otherwise slot 47 is empty.
        If rdoInjuryPlaceType04.Checked = True Then
            strInjuryPlaceTypeDetail = txtInjuryPlaceTypeDetail.Text
        Else
            strInjuryPlaceTypeDetail = ""
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strInjuryPlaceTypeDetail                        '負傷発生場所屋外の場合詳細

        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 48 to 50 each join a free-text box and a combo box with no separator. For example,
        ' "" and a selected prefecture give just the prefecture, while filling both gives the two
        ' strings run together.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtInjuryPlaceAddress1.Text & cboInjuryPlacePref.Text  '負傷発生場所　都道府県
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtInjuryPlaceAddress2.Text & cboInjuryPlaceCity.Text  '負傷発生場所　市区町村
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtInjuryPlaceAddress3.Text & cboInjuryPlaceDistrict.Text  '負傷発生場所　町・字など

        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slot 51 holds the injury-time surgery text.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtInjuryOpeDetail.Text                         '負傷時手術の有無

        ' These eleven values default to "". They are filled only when mintAge is 0, so for any
        ' other age slots 52 to 62 are written empty but still present.
        Dim strFetusWeight As String = ""
        Dim strFetusType2 As String = ""
        Dim strFetusCount2 As String = ""
        Dim strPregnancyState2 As String = ""
        Dim strPregnancyStateType2 As String = ""
        Dim strPregnancyStateDetail2 As String = ""
        Dim strMotherBirthDateType2 As String = ""
        Dim strMotherBirthDate2 As String = ""
        Dim strSurviveFlgType2 As String = ""
        Dim strBirthFetusCount2 As String = ""
        Dim strDeadFetsuCount2 As String = ""
        '２歳未満の場合
        If (mintAge = 0) Then
            ''胎児の体重
            strFetusWeight = mtxtFetusWeight.Text

            ''胎児
            Select Case True
                ' Single birth gives S001 with no count. Multiple birth gives S002 with a count.
                ' No selection leaves both empty.
                Case rdoFetusType01.Checked   '単胎
                    strFetusType2 = "S001"
                    strFetusCount2 = ""
                Case rdoFetusType02.Checked   '複胎
                    strFetusType2 = "S002"
                    ' Copies the count box's mask and text into a new MaskedTextBox and reads Text
                    ' back. The count therefore passes through that mask's own text handling
                    ' instead of being read straight from mtxtFetusCount.
                    With New MaskedTextBox
                        .Mask = mtxtFetusCount.Mask
                        .Text = mtxtFetusCount.Text
                        strFetusCount2 = .Text
                    End With
                Case Else
                    strFetusType2 = ""
                    strFetusCount2 = ""
            End Select

            ''妊娠週数
            strPregnancyState2 = mtxtPregnancyWeek.Text

            ''妊娠状態
            Select Case True
                ' Pregnancy state S001 to S003. Only S002 carries the free-text detail; the other
                ' codes and no selection leave the detail empty.
                Case rdoPregnancyStateType01.Checked   '単一正常産
                    strPregnancyStateType2 = "S001"
                    strPregnancyStateDetail2 = ""
                Case rdoPregnancyStateType02.Checked   'その他
                    strPregnancyStateType2 = "S002"
                    strPregnancyStateDetail2 = txtPregnancyStateDetail.Text
                Case rdoPregnancyStateType03.Checked   '不明
                    strPregnancyStateType2 = "S003"
                    strPregnancyStateDetail2 = ""
                Case Else
                    strPregnancyStateType2 = ""
                    strPregnancyStateDetail2 = ""
            End Select

            ''母親生年月日
            If rdoMotherBirthDate03.Checked = True Then
                '期日不明
                strMotherBirthDateType2 = "S001"
                strMotherBirthDate2 = ""
            Else
                ' Mother's birth date: option 03 gives type S001 with no date. Otherwise, if
                ' digits were entered, they get the same length-based conversion with no time
                ' part.
                If (mtxtMotherBirthDate.MaskedTextProvider.AssignedEditPositionCount = 0) Then
                    '未入力の場合
                    strMotherBirthDateType2 = ""
                    strMotherBirthDate2 = ""
                Else
                    '日付が入力されている場合には、日付を文字列に変換する
                    strMotherBirthDateType2 = ""
                    Dim strMotherBirthDate3 As String = ""
                    Select Case mstrMotherBirthDate.Length
                        Case 4
                            'yyyy
                            strMotherBirthDate3 = mstrMotherBirthDate
                        Case 6
                            'yyyy-MM
                            strMotherBirthDate3 = Format(CLng(mstrMotherBirthDate), "0000-00")
                        Case Else
                            'yyyy-MM-dd
                            strMotherBirthDate3 = Format(CLng(mstrMotherBirthDate), "0000-00-00")
                    End Select
                    '------------------------------------------------------
                    strMotherBirthDate2 = strMotherBirthDate3
                End If
            End If
            ''生存フラグ
            If chkBeforeResult.Checked = True Then
                '死産の場合
                strSurviveFlgType2 = "S001"
                strBirthFetusCount2 = ""
                strDeadFetsuCount2 = ""
            Else
                '死産以外の場合
                strSurviveFlgType2 = "S002"

                ''出生児数
                strBirthFetusCount2 = mtxtBirthFetusCount.Text

                ''死産の場合については死産数をセット
                strDeadFetsuCount2 = mtxtDeadFetsuCount.Text
            End If
        End If
        '----------
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 52 to 62: fetus weight, fetus type, fetus count, pregnancy weeks, pregnancy state,
        ' state detail, mother birth date type, mother birth date, survival flag, birth count, and
        ' stillbirth count.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strFetusWeight                                  '胎児の体重
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strFetusType2                                    '胎児
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strFetusCount2                                   '胎児（複数の場合の胎児数）
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strPregnancyState2                               '妊娠週数
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strPregnancyStateType2                           '妊娠状態
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strPregnancyStateDetail2                         '妊娠状態にてその他だった場合の詳細
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strMotherBirthDateType2                         '母親生年月日
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strMotherBirthDate2
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strSurviveFlgType2                               '生存フラグ
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strBirthFetusCount2                              '出生児数
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDeadFetsuCount2                              '死産数（0の場合不要）
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slot 63 holds the supplementary text.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtSupplementary.Text                           '補足

        '---
        strDiagnosisDate = ""
        ' The diagnosis date is sent only when its masked box has input, formatted from
        ' mdtmDiagnosisDate as yyyy-MM-dd with no time. It goes to slot 64.
        If (Me.mtxtDiagnosisDate.MaskedTextProvider.AssignedEditPositionCount > 0) Then
            strDiagnosisDate = Format(Me.mdtmDiagnosisDate, "yyyy-MM-dd")
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strDiagnosisDate                               '判断日付
        '--
        strPrintDate = ""
        ' The record creation date follows the same rule into slot 65.
        If (Me.mtxtPrintDate.MaskedTextProvider.AssignedEditPositionCount > 0) Then
            strPrintDate = Format(Me.mdtmPrintDate, "yyyy-MM-dd")
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strPrintDate                                    '記録作成日

        ' Slots 66 to 75 hold ten examination flags in this order: blood type, alcohol, carbon
        ' monoxide, TriAge, tissue, semen, plankton, blood biochemistry, DNA, poison or drug. Each
        ' is S001 when its 01 option is checked and S002 otherwise, including when no option is
        ' selected.
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoBloodType01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoAlcohol01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoCarbonMonoxide01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoTriAge01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoTissue01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoSemen01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoPlankton01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoBloodBiochemistry01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoDna01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        If (rdoPoisonMedicine01.Checked = True) Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S001"
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = "S002"
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slot 76 holds the free memo text.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtFreeMemo.Text                                     '自由記載


        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slot 77 holds the cause-of-death judgement text.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtJudgeDeadCause.Text                               '死因判断
        strJudgeAgeType = ""
        strJudgeAgeYear = ""
        strJudgeAgeMonthday = ""
        strJudgeAgeDetail = ""
        ' Age unknown gives S001 with empty year and month/day. Otherwise S002 carries both
        ' values. The detail text is sent in either case.
        If chkJudgeAgeUnknown.Checked = True Then
            strJudgeAgeType = "S001"
            strJudgeAgeYear = ""
            strJudgeAgeMonthday = ""
            strJudgeAgeDetail = txtJudgeAgeDetail.Text
        Else
            strJudgeAgeType = "S002"
            strJudgeAgeYear = mtxtJudgeAgeYear.Text
            strJudgeAgeMonthday = txtJudgeAgeMonthday.Text
            strJudgeAgeDetail = txtJudgeAgeDetail.Text
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 78 to 81: age type, years, month/day text, and age detail.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strJudgeAgeType
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strJudgeAgeYear
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strJudgeAgeMonthday
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strJudgeAgeDetail
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slot 82 holds the time from birth to death.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtJudgeTimeToDeath.Text                         '生後経過時間
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slot 83 is blanked when the death date is marked unknown, matching the blanking of slots
        ' 18 to 21 above.
        If chkDeadDateUnknown.Checked = True Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = ""
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtJudgePostmortemProgressTime.Text                '死後経過時間
        End If
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 84 and 85 hold the case detail and autopsy findings.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtJudgeCaseDetail.Text                          '症例詳細
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtJudgeAutopsyObservation.Text                  '解剖所見

        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slots 86 to 95 hold the ICD values. The first three codes each take two adjacent slots,
        ' text then the Tag converted with CStr. They are followed by the supplementary, place and
        ' activity codes and the comment.
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtIcdCode1.Text
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = CStr(txtIcdCode1.Tag)
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtIcdCode2.Text
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = CStr(txtIcdCode2.Tag)
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtIcdCode3.Text
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = CStr(txtIcdCode3.Tag)
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtIcdSupplementaryCode.Text
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtIcdPlaceCode.Text
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtIcdActivityCode.Text
        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtIcdComment.Text

        intCount1 = 0
        ' The injury place array is reused for keywords. This works because the injury place codes
        ' were already joined into slot 46, and ReDim here discards them.
        ReDim astrInjuryPlaceType(0)

        ' Keywords 01 to 25 are collected in control order, each as S001 to S025, using the same
        ' grow-by-one pattern as the injury place codes.
        If (chkKeyword01.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S001"
        End If
        If (chkKeyword02.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S002"
        End If
        If (chkKeyword03.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S003"
        End If
        If (chkKeyword04.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S004"
        End If
        If (chkKeyword05.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S005"
        End If
        If (chkKeyword06.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S006"
        End If
        If (chkKeyword07.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S007"
        End If
        If (chkKeyword08.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S008"
        End If
        If (chkKeyword09.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S009"
        End If
        If (chkKeyword10.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S010"
        End If
        If (chkKeyword11.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S011"
        End If
        If (chkKeyword12.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S012"
        End If
        If (chkKeyword13.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S013"
        End If
        If (chkKeyword14.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S014"
        End If
        If (chkKeyword15.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S015"
        End If
        If (chkKeyword16.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S016"
        End If
        If (chkKeyword17.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S017"
        End If
        If (chkKeyword18.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S018"
        End If
        If (chkKeyword19.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S019"
        End If
        If (chkKeyword20.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S020"
        End If
        If (chkKeyword21.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S021"
        End If
        If (chkKeyword22.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S022"
        End If
        If (chkKeyword23.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S023"
        End If
        If (chkKeyword24.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S024"
        End If
        If (chkKeyword25.Checked = True) Then
            intCount1 = intCount1 + 1
            ReDim Preserve astrInjuryPlaceType(intCount1 - 1)
            astrInjuryPlaceType(intCount1 - 1) = "S025"
        End If
        strKeywordString = ""
        ' Joins the checked keyword codes with hyphens. For example, checking 03 and 25 gives
        ' "S003-S025"; checking none leaves "". The result goes to slot 96.
        If (intCount1 > 0) Then
            strKeywordString = Join(astrInjuryPlaceType, "-")
        End If

        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = strKeywordString

        intAppraisalDoctorNameCount = intAppraisalDoctorNameCount + 1
        ' Slot 97 carries the "other" keyword text only when keyword 25 is checked; otherwise it
        ' is empty.
        If chkKeyword25.Checked Then
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = txtKeywordOther.Text
        Else
            astrAppraisalDoctorNameEdit(intAppraisalDoctorNameCount) = ""
        End If

        'XML文字列の作成
        strXmlData = objOdm.createOdmXmlString(astrAppraisalDoctorNameEdit)

        ' Returns the XML text produced from the filled array.
        Return strXmlData

    End Function

End Class
