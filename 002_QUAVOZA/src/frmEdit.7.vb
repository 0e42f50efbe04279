' Builds the XML request body for one record of this edit form by loading a template from the
' project resources and overwriting each named element's text with the current state of the form's
' controls. createXmlInputData does all the work in one pass and returns the finished document as
' a string; convertCheckBoxToString is its helper that turns a check box into "1" or "0". Several
' dates and times come from form fields such as mstrPersonBirthDate and mdtmDeadTime rather than
' from the masked boxes, so those fields must already hold the parsed box contents; only each
' box's emptiness is checked here. Many elements depend on one another: an "unknown" flag or an
' unselected option blanks the related date, time or detail elements, and the fetus block is
' written only when mintAge is 0.
Imports System.Xml

Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form

#Region " xml生成 "

    ''' <summary>
    ''' 指定されたシーケンスのxmlデータを作成する
    ''' </summary>
    ''' <param name="strSeq">シーケンス</param>
    Private Function createXmlInputData(ByVal strSeq As String) As String

        ' Stays empty until the last step succeeds, so any exception while filling the template
        ' makes the function return an empty string instead of a partial document.
        Dim strResult As String = ""
        Try

            Dim strData As String
            Dim strArray() As String
            Dim strDBtextbox As String

            ' A fresh document is parsed from the input_base resource on each call, so values from
            ' an earlier call never carry into the next one, and any element not written below
            ' keeps its template content.
            Dim objXmlDocument As New XmlDocument
            objXmlDocument.LoadXml(My.Resources.Resources.input_base)

            ' noode作成
            Dim objNode As XmlElement = objXmlDocument.DocumentElement


            ' Every lookup searches the root element's descendants by tag name and takes the first
            ' match. If the template lacks a tag, Item(0) returns Nothing, setting InnerText
            ' throws, and the Catch below turns the whole result into "".
            objNode.GetElementsByTagName("appraisal_no1").Item(0).InnerText = txtAppraisalNo1.Text                      ' 検案番号-1
            objNode.GetElementsByTagName("appraisal_no2").Item(0).InnerText = txtAppraisalNo2.Text                      ' 検案番号-2

            ' The sequence comes from the caller, not from a control, so the same form state can
            ' be serialized under different sequence values.
            objNode.GetElementsByTagName("seq").Item(0).InnerText = strSeq                      ' シーケンス

            ' 検案区分
            strDBtextbox = ""
            ' Select Case True picks the first listed radio button whose Checked is True; if none
            ' is checked, the element gets the empty string set just above.
            Select Case True
                Case rdoAppraisalType01.Checked
                    strDBtextbox = "1"
                Case rdoAppraisalType02.Checked
                    strDBtextbox = "2"
                Case rdoAppraisalType03.Checked
                    strDBtextbox = "3"
                Case rdoAppraisalType04.Checked
                    strDBtextbox = "4"
                Case rdoAppraisalType05.Checked
                    strDBtextbox = "5"
            End Select
            objNode.GetElementsByTagName("appraisal_type").Item(0).InnerText = strDBtextbox

            objNode.GetElementsByTagName("person_name").Item(0).InnerText = txtPersonName.Text                      ' 氏名

            ' 性別
            strDBtextbox = ""
            ' Same first-checked-wins pattern with three sex codes; no selection sends "".
            Select Case True
                Case rdoPersonSex01.Checked
                    strDBtextbox = "1"
                Case rdoPersonSex02.Checked
                    strDBtextbox = "2"
                Case rdoPersonSex03.Checked
                    strDBtextbox = "3"
            End Select
            objNode.GetElementsByTagName("person_sex").Item(0).InnerText = strDBtextbox

            ' 生年月日
            If rdoPersonBirthDate05.Checked = True Then

                ' When the birth date is marked unknown, the flag is "1" and both date and time
                ' are forced empty, even if the masked boxes still hold text.
                objNode.GetElementsByTagName("person_birth_unknown").Item(0).InnerText = "1" '不詳区分
                objNode.GetElementsByTagName("person_birth_date").Item(0).InnerText = ""
                objNode.GetElementsByTagName("person_birth_time").Item(0).InnerText = ""

            Else

                objNode.GetElementsByTagName("person_birth_unknown").Item(0).InnerText = "0" '不詳区分

                ' AssignedEditPositionCount counts the mask positions the user has filled, so 0
                ' means the box is blank and "" is written. Otherwise the value comes from
                ' mstrPersonBirthDate rather than the box's Text, so that field must already be in
                ' the stored format.
                If mtxtPersonBirthDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    objNode.GetElementsByTagName("person_birth_date").Item(0).InnerText = ""
                Else
                    objNode.GetElementsByTagName("person_birth_date").Item(0).InnerText = mstrPersonBirthDate
                End If

                If mtxtPersonBirthTime.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    objNode.GetElementsByTagName("person_birth_time").Item(0).InnerText = ""
                Else
                    ' HHmm gives a 24-hour, four-digit time with no separator: 2:05 PM becomes
                    ' "1405" and 9:30 AM becomes "0930".
                    objNode.GetElementsByTagName("person_birth_time").Item(0).InnerText = Format(mdtmPersonBirthTime, "HHmm")
                End If

            End If

            ' 推定・死亡年月日・時
            If chkDeadDateUnknown.Checked = True Then

                ' Checking the unknown box for the date of death also clears the time,
                ' elapsed-since and hearsay elements; the same check box later blanks
                ' judge_postmortem_progress_time.
                objNode.GetElementsByTagName("dead_unknown").Item(0).InnerText = "1" '不詳区分
                objNode.GetElementsByTagName("dead_date").Item(0).InnerText = ""
                objNode.GetElementsByTagName("dead_time").Item(0).InnerText = ""
                objNode.GetElementsByTagName("dead_since").Item(0).InnerText = ""
                objNode.GetElementsByTagName("dead_hearsay").Item(0).InnerText = ""
            Else

                objNode.GetElementsByTagName("dead_unknown").Item(0).InnerText = "0" '不詳区分

                ' Death date and time follow the birth-date rule: blank box gives "", otherwise
                ' mstrDeadDate as stored and mdtmDeadTime formatted as HHmm.
                If mtxtDeadDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    objNode.GetElementsByTagName("dead_date").Item(0).InnerText = ""
                Else
                    objNode.GetElementsByTagName("dead_date").Item(0).InnerText = mstrDeadDate
                End If

                If mtxtDeadTime.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    objNode.GetElementsByTagName("dead_time").Item(0).InnerText = ""
                Else
                    objNode.GetElementsByTagName("dead_time").Item(0).InnerText = Format(mdtmDeadTime, "HHmm")
                End If

                ' Both combo boxes are written as their displayed text, whatever the user typed or
                ' picked, with no mapping to codes.
                objNode.GetElementsByTagName("dead_since").Item(0).InnerText = cboDeadSince.Text
                objNode.GetElementsByTagName("dead_hearsay").Item(0).InnerText = cboDeadHearsay.Text
            End If

            ' The chosen place code is kept in its own variable because strDBtextbox is reused for
            ' the cause type further down, while the facility rule below still needs the place
            ' code.
            Dim strDeadPlaceType As String = ""
            ' 場所区分
            strDBtextbox = ""
            ' Seven place codes, "1" to "7", or "" when no radio is selected.
            Select Case True
                Case rdoDeadPlaceType01.Checked
                    strDBtextbox = "1"
                Case rdoDeadPlaceType02.Checked
                    strDBtextbox = "2"
                Case rdoDeadPlaceType03.Checked
                    strDBtextbox = "3"
                Case rdoDeadPlaceType04.Checked
                    strDBtextbox = "4"
                Case rdoDeadPlaceType05.Checked
                    strDBtextbox = "5"
                Case rdoDeadPlaceType06.Checked
                    strDBtextbox = "6"
                Case rdoDeadPlaceType07.Checked
                    strDBtextbox = "7"
                Case Else
                    strDBtextbox = ""
            End Select

            strDeadPlaceType = strDBtextbox

            objNode.GetElementsByTagName("dead_place_type").Item(0).InnerText = strDBtextbox

            objNode.GetElementsByTagName("dead_place_detail").Item(0).InnerText = txtDeadPlaceDetail.Text                  ' 死亡場所名称等
            If chkDeadPlaceDiscovery.Checked = True Then
                objNode.GetElementsByTagName("dead_place_discovery").Item(0).InnerText = "1"    ' 発見場所
            Else
                objNode.GetElementsByTagName("dead_place_discovery").Item(0).InnerText = "0"    ' 発見場所
            End If
            ' String comparison keeps the facility text only for place codes "1" through "5". For
            ' "3", CompareTo("1") is positive and CompareTo("5") negative, so the text is sent.
            ' "6", "7" and the empty string, which sorts before "1", blank the element. Both sides
            ' are always evaluated because And does not short-circuit.
            If strDeadPlaceType.CompareTo("1") >= 0 And strDeadPlaceType.CompareTo("5") <= 0 Then
                objNode.GetElementsByTagName("dead_place_facility").Item(0).InnerText = txtDeadPlaceFacility.Text  ' 施設種類
            Else
                objNode.GetElementsByTagName("dead_place_facility").Item(0).InnerText = ""  ' 施設種類
            End If

            ' Cause and term text boxes are copied as they stand, five rows each, with no trimming
            ' or checking here.
            objNode.GetElementsByTagName("dead_cause1").Item(0).InnerText = txtDeadCause1.Text                  ' 直接死因1
            objNode.GetElementsByTagName("dead_cause2").Item(0).InnerText = txtDeadCause2.Text                  ' 直接死因2
            objNode.GetElementsByTagName("dead_cause3").Item(0).InnerText = txtDeadCause3.Text                  ' 直接死因3
            objNode.GetElementsByTagName("dead_cause4").Item(0).InnerText = txtDeadCause4.Text                  ' 直接死因4
            objNode.GetElementsByTagName("dead_cause5").Item(0).InnerText = txtDeadCause5.Text                  ' 直接死因5
            objNode.GetElementsByTagName("dead_term1").Item(0).InnerText = txtDeadTerm1.Text                    ' 期間1
            objNode.GetElementsByTagName("dead_term2").Item(0).InnerText = txtDeadTerm2.Text                    ' 期間2
            objNode.GetElementsByTagName("dead_term3").Item(0).InnerText = txtDeadTerm3.Text                    ' 期間3
            objNode.GetElementsByTagName("dead_term4").Item(0).InnerText = txtDeadTerm4.Text                    ' 期間4
            objNode.GetElementsByTagName("dead_term5").Item(0).InnerText = txtDeadTerm5.Text                    ' 期間5

            ' Only the second operation radio means an operation took place. In any other state
            ' all four operation elements are still written, with the unknown flag left "" rather
            ' than "0".
            If rdoDeadOpeFlg02.Checked = True Then

                objNode.GetElementsByTagName("dead_ope_flg").Item(0).InnerText = "1" ' 手術
                objNode.GetElementsByTagName("dead_ope_detail").Item(0).InnerText = txtDeadOpeDetail.Text   ' 手術詳細

                ' Within an operation, the third date radio marks the date unknown; otherwise the
                ' date comes from mstrDeadOpeDate, or "" when the masked box is blank.
                If rdoDeadOpeDate03.Checked = True Then ' 手術年月日
                    objNode.GetElementsByTagName("dead_ope_unknown").Item(0).InnerText = "1"
                    objNode.GetElementsByTagName("dead_ope_date").Item(0).InnerText = ""
                Else
                    objNode.GetElementsByTagName("dead_ope_unknown").Item(0).InnerText = "0"
                    If mtxtDeadOpeDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                        objNode.GetElementsByTagName("dead_ope_date").Item(0).InnerText = ""
                    Else
                        objNode.GetElementsByTagName("dead_ope_date").Item(0).InnerText = mstrDeadOpeDate
                    End If
                End If

            Else

                objNode.GetElementsByTagName("dead_ope_flg").Item(0).InnerText = "0" ' 手術
                objNode.GetElementsByTagName("dead_ope_detail").Item(0).InnerText = ""
                objNode.GetElementsByTagName("dead_ope_unknown").Item(0).InnerText = ""
                objNode.GetElementsByTagName("dead_ope_date").Item(0).InnerText = ""

            End If

            ' Autopsy detail is sent only when the second radio is selected; otherwise the flag is
            ' "0" and any detail text left in the box is dropped.
            If rdoDeadAutopsyFlg02.Checked = True Then ' 解剖

                objNode.GetElementsByTagName("dead_autopsy_flg").Item(0).InnerText = "1" ' 解剖フラグ
                objNode.GetElementsByTagName("dead_autopsy_detail").Item(0).InnerText = txtDeadAutopsyDetail.Text ' 解剖詳細

            Else

                objNode.GetElementsByTagName("dead_autopsy_flg").Item(0).InnerText = "0" ' 解剖フラグ
                objNode.GetElementsByTagName("dead_autopsy_detail").Item(0).InnerText = ""

            End If

            ' 死因の種類
            strDBtextbox = ""
            ' Cause-of-death type codes are two digits with a leading zero, unlike the one-digit
            ' codes above, so the element receives "01" to "12", or "" when nothing is selected.
            Select Case True
                Case rdoDeadCauseType01.Checked
                    strDBtextbox = "01"
                Case rdoDeadCauseType02.Checked
                    strDBtextbox = "02"
                Case rdoDeadCauseType03.Checked
                    strDBtextbox = "03"
                Case rdoDeadCauseType04.Checked
                    strDBtextbox = "04"
                Case rdoDeadCauseType05.Checked
                    strDBtextbox = "05"
                Case rdoDeadCauseType06.Checked
                    strDBtextbox = "06"
                Case rdoDeadCauseType07.Checked
                    strDBtextbox = "07"
                Case rdoDeadCauseType08.Checked
                    strDBtextbox = "08"
                Case rdoDeadCauseType09.Checked
                    strDBtextbox = "09"
                Case rdoDeadCauseType10.Checked
                    strDBtextbox = "10"
                Case rdoDeadCauseType11.Checked
                    strDBtextbox = "11"
                Case rdoDeadCauseType12.Checked
                    strDBtextbox = "12"
                Case Else
                    strDBtextbox = ""
            End Select
            objNode.GetElementsByTagName("dead_cause_type").Item(0).InnerText = strDBtextbox

            ' The third injury-date radio marks the injury date unknown and clears the date, time
            ' and elapsed-since elements together.
            If rdoInjuryDate03.Checked = True Then ' 受傷年月日
                objNode.GetElementsByTagName("injury_unknown").Item(0).InnerText = "1"
                objNode.GetElementsByTagName("injury_date").Item(0).InnerText = ""
                objNode.GetElementsByTagName("injury_time").Item(0).InnerText = ""
                objNode.GetElementsByTagName("injury_since").Item(0).InnerText = ""
            Else
                objNode.GetElementsByTagName("injury_unknown").Item(0).InnerText = "0"
                If mtxtInjuryDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    objNode.GetElementsByTagName("injury_date").Item(0).InnerText = ""
                Else
                    ' Unlike the birth and death dates, which use pre-formatted strings, the
                    ' injury date is formatted here from mdtmInjuryDate as an eight-character
                    ' year, month and day string with zero padding.
                    objNode.GetElementsByTagName("injury_date").Item(0).InnerText = _
                        Format(mdtmInjuryDate, "yyyyMMdd")
                End If

                If mtxtInjuryTime.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    objNode.GetElementsByTagName("injury_time").Item(0).InnerText = ""
                Else
                    objNode.GetElementsByTagName("injury_time").Item(0).InnerText = Format(mdtmInjuryTime, "HHmm")
                End If
                objNode.GetElementsByTagName("injury_since").Item(0).InnerText = cboInjurySince.Text
            End If

            ' Each of the five injury-place options gets its own "1"/"0" element instead of a
            ' single code, so the receiver sees which radio is on and, independently, whether the
            ' fifth check box is ticked.
            If rdoInjuryPlaceType01.Checked = True Then
                objNode.GetElementsByTagName("injury_place_type01").Item(0).InnerText = "1" ' 受傷場所
            Else
                objNode.GetElementsByTagName("injury_place_type01").Item(0).InnerText = "0" ' 受傷場所
            End If

            If rdoInjuryPlaceType02.Checked = True Then
                objNode.GetElementsByTagName("injury_place_type02").Item(0).InnerText = "1" ' 受傷場所
            Else
                objNode.GetElementsByTagName("injury_place_type02").Item(0).InnerText = "0" ' 受傷場所
            End If

            If rdoInjuryPlaceType03.Checked = True Then
                objNode.GetElementsByTagName("injury_place_type03").Item(0).InnerText = "1" ' 受傷場所
            Else
                objNode.GetElementsByTagName("injury_place_type03").Item(0).InnerText = "0" ' 受傷場所
            End If

            If rdoInjuryPlaceType04.Checked = True Then
                objNode.GetElementsByTagName("injury_place_type04").Item(0).InnerText = "1" ' 受傷場所
            Else
                objNode.GetElementsByTagName("injury_place_type04").Item(0).InnerText = "0" ' 受傷場所
            End If

            If chkInjuryPlaceType05.Checked = True Then
                objNode.GetElementsByTagName("injury_place_type05").Item(0).InnerText = "1" ' 受傷場所
            Else
                objNode.GetElementsByTagName("injury_place_type05").Item(0).InnerText = "0" ' 受傷場所
            End If

            ' The place detail text is sent only when the fourth place radio is selected; any
            ' other choice sends "" even if the text box holds something.
            If rdoInjuryPlaceType04.Checked = True Then
                objNode.GetElementsByTagName("injury_place_type_detail").Item(0).InnerText = txtInjuryPlaceTypeDetail.Text      ' 受傷場所詳細
            Else
                objNode.GetElementsByTagName("injury_place_type_detail").Item(0).InnerText = "" ' 受傷場所詳細
            End If

            ' Address parts are written in the form's order, alternating free-text boxes and combo
            ' boxes, all as displayed text.
            objNode.GetElementsByTagName("injury_place_address1").Item(0).InnerText = txtInjuryPlaceAddress1.Text  ' 住所
            objNode.GetElementsByTagName("injury_place_pref").Item(0).InnerText = cboInjuryPlacePref.Text          ' 都道府県
            objNode.GetElementsByTagName("injury_place_address2").Item(0).InnerText = txtInjuryPlaceAddress2.Text  ' 住所
            objNode.GetElementsByTagName("injury_place_city").Item(0).InnerText = cboInjuryPlaceCity.Text          ' 市区町村
            objNode.GetElementsByTagName("injury_place_address3").Item(0).InnerText = txtInjuryPlaceAddress3.Text  ' 住所
            objNode.GetElementsByTagName("injury_place_district").Item(0).InnerText = cboInjuryPlaceDistrict.Text  ' 番地等
            objNode.GetElementsByTagName("injury_ope_detail").Item(0).InnerText = txtInjuryOpeDetail.Text          ' 詳細
            ' The fetus and pregnancy elements are filled only when mintAge is 0; for any other
            ' value they are not touched and keep whatever the input_base template contains.
            If mintAge = 0 Then
                objNode.GetElementsByTagName("fetus_weight").Item(0).InnerText = mtxtFetusWeight.Text                           ' 体重
                Select Case True
                    Case rdoFetusType01.Checked
                        ' A single birth sends an empty count. Only a multiple birth sends the
                        ' count box text, and no selection blanks both type and count.
                        objNode.GetElementsByTagName("fetus_type").Item(0).InnerText = "1"                            ' 単胎・多胎
                        objNode.GetElementsByTagName("fetus_count").Item(0).InnerText = ""                             ' 胎数
                    Case rdoFetusType02.Checked
                        objNode.GetElementsByTagName("fetus_type").Item(0).InnerText = "2"
                        objNode.GetElementsByTagName("fetus_count").Item(0).InnerText = mtxtFetusCount.Text
                    Case Else
                        objNode.GetElementsByTagName("fetus_type").Item(0).InnerText = ""                             ' 単胎・多胎
                        objNode.GetElementsByTagName("fetus_count").Item(0).InnerText = ""                             ' 胎数
                End Select

                objNode.GetElementsByTagName("pregnancy_week").Item(0).InnerText = mtxtPregnancyWeek.Text         ' 妊娠週数

                ' Pregnancy state detail is kept only for the second state; the first and third
                ' states and no selection send "".
                Select Case True
                    Case rdoPregnancyStateType01.Checked
                        objNode.GetElementsByTagName("pregnancy_state_type").Item(0).InnerText = "1"
                        objNode.GetElementsByTagName("pregnancy_state_detail").Item(0).InnerText = ""
                    Case rdoPregnancyStateType02.Checked
                        objNode.GetElementsByTagName("pregnancy_state_type").Item(0).InnerText = "2"
                        objNode.GetElementsByTagName("pregnancy_state_detail").Item(0).InnerText = _
                            txtPregnancyStateDetail.Text
                    Case rdoPregnancyStateType03.Checked
                        objNode.GetElementsByTagName("pregnancy_state_type").Item(0).InnerText = "3"
                        objNode.GetElementsByTagName("pregnancy_state_detail").Item(0).InnerText = ""
                    Case Else
                        objNode.GetElementsByTagName("pregnancy_state_type").Item(0).InnerText = ""
                        objNode.GetElementsByTagName("pregnancy_state_detail").Item(0).InnerText = ""
                End Select

                ' The mother's birth date follows the same unknown, blank and stored-string rule
                ' as the deceased's birth date, using mstrMotherBirthDate.
                If rdoMotherBirthDate03.Checked = True Then ' 母の生年月日
                    objNode.GetElementsByTagName("mother_birth_unknown").Item(0).InnerText = "1"
                    objNode.GetElementsByTagName("mother_birth_date").Item(0).InnerText = ""
                Else
                    objNode.GetElementsByTagName("mother_birth_unknown").Item(0).InnerText = "0"
                    If mtxtMotherBirthDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                        objNode.GetElementsByTagName("mother_birth_date").Item(0).InnerText = ""
                    Else
                        objNode.GetElementsByTagName("mother_birth_date").Item(0).InnerText = _
                            mstrMotherBirthDate
                    End If
                End If


                ' When prior results are unknown, both fetus counts are cleared; otherwise the
                ' masked boxes' Text is sent as it stands.
                If chkBeforeResult.Checked Then
                    objNode.GetElementsByTagName("before_result_unknown").Item(0).InnerText = "1"

                    objNode.GetElementsByTagName("birth_fetus_count").Item(0).InnerText = ""
                    objNode.GetElementsByTagName("dead_fetsu_count").Item(0).InnerText = ""

                Else

                    objNode.GetElementsByTagName("before_result_unknown").Item(0).InnerText = "0"
                    objNode.GetElementsByTagName("birth_fetus_count").Item(0).InnerText = mtxtBirthFetusCount.Text
                    objNode.GetElementsByTagName("dead_fetsu_count").Item(0).InnerText = mtxtDeadFetsuCount.Text
                End If

            End If
            objNode.GetElementsByTagName("supplementary").Item(0).InnerText = txtSupplementary.Text            ' 所見補足

            ' Diagnosis and print dates are formatted from their DateTime fields the same way as
            ' the injury date, and sent as "" when the masked box is blank.
            If mtxtDiagnosisDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then ' 診断書作成年月日
                objNode.GetElementsByTagName("diagnosis_date").Item(0).InnerText = ""
            Else
                objNode.GetElementsByTagName("diagnosis_date").Item(0).InnerText = _
                    Format(mdtmDiagnosisDate, "yyyyMMdd")
            End If

            If mtxtPrintDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then ' 印刷日
                objNode.GetElementsByTagName("print_date").Item(0).InnerText = ""
            Else
                objNode.GetElementsByTagName("print_date").Item(0).InnerText = _
                    Format(mdtmPrintDate, "yyyyMMdd")
            End If

            objNode.GetElementsByTagName("doctor_address").Item(0).InnerText = txtDoctorAddress.Text                 ' 医師の住所
            strArray = Split(txtDoctorName.Text, "　")
            objNode.GetElementsByTagName("doctor_name1").Item(0).InnerText = strArray(0)        ' 医師の氏名
            If strArray.Length = 1 Then
                objNode.GetElementsByTagName("doctor_name2").Item(0).InnerText = ""        ' 医師の氏名
            Else
                objNode.GetElementsByTagName("doctor_name2").Item(0).InnerText = strArray(1)        ' 医師の氏名
            End If

            ' Each test result is "1" only when its first radio is selected; the second radio and
            ' no selection both send "0".
            If rdoBloodType01.Checked Then
                objNode.GetElementsByTagName("blood_type").Item(0).InnerText = "1"              ' 血液型検査
            Else
                objNode.GetElementsByTagName("blood_type").Item(0).InnerText = "0"              ' 血液型検査
            End If
            If rdoAlcohol01.Checked Then
                objNode.GetElementsByTagName("alcohol").Item(0).InnerText = "1"                 ' アルコール検査
            Else
                objNode.GetElementsByTagName("alcohol").Item(0).InnerText = "0"                 ' アルコール検査
            End If
            If rdoCarbonMonoxide01.Checked Then
                objNode.GetElementsByTagName("carbon_monoxide").Item(0).InnerText = "1"         ' 一酸化炭素検査
            Else
                objNode.GetElementsByTagName("carbon_monoxide").Item(0).InnerText = "0"         ' 一酸化炭素検査
            End If
            If rdoTriAge01.Checked Then
                objNode.GetElementsByTagName("tri_age").Item(0).InnerText = "1"                 ' 三才児検査
            Else
                objNode.GetElementsByTagName("tri_age").Item(0).InnerText = "0"                 ' 三才児検査
            End If
            If rdoTissue01.Checked Then
                objNode.GetElementsByTagName("tissue").Item(0).InnerText = "1"                  ' 組織検査
            Else
                objNode.GetElementsByTagName("tissue").Item(0).InnerText = "0"                  ' 組織検査
            End If
            If rdoSemen01.Checked Then
                objNode.GetElementsByTagName("semen").Item(0).InnerText = "1"                   ' 精液検査
            Else
                objNode.GetElementsByTagName("semen").Item(0).InnerText = "0"                   ' 精液検査
            End If
            If rdoPlankton01.Checked Then
                objNode.GetElementsByTagName("plankton").Item(0).InnerText = "1"                ' 浮遊物検査
            Else
                objNode.GetElementsByTagName("plankton").Item(0).InnerText = "0"                ' 浮遊物検査
            End If
            If rdoBloodBiochemistry01.Checked Then
                objNode.GetElementsByTagName("blood_biochemistry").Item(0).InnerText = "1"      ' 血液生化学検査
            Else
                objNode.GetElementsByTagName("blood_biochemistry").Item(0).InnerText = "0"      ' 血液生化学検査
            End If
            If rdoDna01.Checked Then
                objNode.GetElementsByTagName("dna").Item(0).InnerText = "1"                     ' DNA型検査
            Else
                objNode.GetElementsByTagName("dna").Item(0).InnerText = "0"                     ' DNA型検査
            End If
            If rdoPoisonMedicine01.Checked Then
                objNode.GetElementsByTagName("poison_medicine").Item(0).InnerText = "1"         ' 毒薬物検査
            Else
                objNode.GetElementsByTagName("poison_medicine").Item(0).InnerText = "0"         ' 毒薬物検査
            End If
            objNode.GetElementsByTagName("free_memo").Item(0).InnerText = txtFreeMemo.Text       ' フリーメモ

            objNode.GetElementsByTagName("judge_dead_cause").Item(0).InnerText = txtJudgeDeadCause.Text    ' 判断死因・直接死因
            ' The age detail text is sent in both branches; the unknown check only clears the year
            ' and month-day parts.
            If chkJudgeAgeUnknown.Checked Then ' 判断死因・推定年齢
                objNode.GetElementsByTagName("judge_age_unknown").Item(0).InnerText = "1"
                objNode.GetElementsByTagName("judge_age_detail").Item(0).InnerText = txtJudgeAgeDetail.Text
                objNode.GetElementsByTagName("judge_age_year").Item(0).InnerText = ""
                objNode.GetElementsByTagName("judge_age_monthday").Item(0).InnerText = ""
            Else
                objNode.GetElementsByTagName("judge_age_unknown").Item(0).InnerText = "0"
                objNode.GetElementsByTagName("judge_age_detail").Item(0).InnerText = txtJudgeAgeDetail.Text
                objNode.GetElementsByTagName("judge_age_year").Item(0).InnerText = mtxtJudgeAgeYear.Text
                objNode.GetElementsByTagName("judge_age_monthday").Item(0).InnerText = txtJudgeAgeMonthday.Text
            End If

            objNode.GetElementsByTagName("judge_time_to_death").Item(0).InnerText = _
                txtJudgeTimeToDeath.Text ' 判断死因・死後変化時間範囲

            ' This reuses the date-of-death unknown box from above, so when the death date is
            ' unknown no elapsed time since death is sent, even if the text box holds a value.
            If chkDeadDateUnknown.Checked Then ' 判断死因・死後経過時間
                objNode.GetElementsByTagName("judge_postmortem_progress_time").Item(0).InnerText = ""
            Else
                objNode.GetElementsByTagName("judge_postmortem_progress_time").Item(0).InnerText = _
                    txtJudgePostmortemProgressTime.Text
            End If

            objNode.GetElementsByTagName("judge_case_detail").Item(0).InnerText = txtJudgeCaseDetail.Text    ' 判断死因・事件性
            objNode.GetElementsByTagName("judge_autopsy_observation").Item(0).InnerText = _
                txtJudgeAutopsyObservation.Text ' 判断死因・解剖所見詳細

            objNode.GetElementsByTagName("icd_code1").Item(0).InnerText = txtIcdCode1.Text ' 国際疾病分類コード1
            ' The management number travels in the text box's Tag, set elsewhere, and is converted
            ' with CStr; the code text itself goes in icd_code1.
            objNode.GetElementsByTagName("icd_code1_kanrino").Item(0).InnerText = _
                CStr(txtIcdCode1.Tag) ' 国際疾病分類コード1 管理番号
            objNode.GetElementsByTagName("icd_code2").Item(0).InnerText = txtIcdCode2.Text ' 国際疾病分類コード2
            objNode.GetElementsByTagName("icd_code2_kanrino").Item(0).InnerText = _
                CStr(txtIcdCode2.Tag) ' 国際疾病分類コード2 管理番号
            objNode.GetElementsByTagName("icd_code3").Item(0).InnerText = txtIcdCode3.Text ' 国際疾病分類コード3
            objNode.GetElementsByTagName("icd_code3_kanrino").Item(0).InnerText = _
                CStr(txtIcdCode3.Tag) ' 国際疾病分類コード3 管理番号

            objNode.GetElementsByTagName("icd_supplementary_code").Item(0).InnerText = _
                txtIcdSupplementaryCode.Text ' 国際疾病分類付加コード
            ' The place code is stored with a leading dot: "4" becomes ".4", ".4" is left as is,
            ' and a blank or whitespace-only box is sent unchanged. Only the first character is
            ' checked, so " 4" becomes ". 4".
            strData = txtIcdPlaceCode.Text
            If Trim(strData).Length > 0 Then
                If Not strData.Substring(0, 1).Equals(".") Then
                    strData = "." & strData
                End If
            End If
            objNode.GetElementsByTagName("icd_place_code").Item(0).InnerText = strData ' 国際疾病場所コード

            objNode.GetElementsByTagName("icd_activity_code").Item(0).InnerText = txtIcdActivityCode.Text ' 国際疾病行為コード
            objNode.GetElementsByTagName("icd_comment").Item(0).InnerText = txtIcdComment.Text ' コメント

            ' Each of the 25 keyword boxes is written as "1" or "0" through
            ' convertCheckBoxToString.
            objNode.GetElementsByTagName("keyword01").Item(0).InnerText = convertCheckBoxToString(chkKeyword01)
            objNode.GetElementsByTagName("keyword02").Item(0).InnerText = convertCheckBoxToString(chkKeyword02)
            objNode.GetElementsByTagName("keyword03").Item(0).InnerText = convertCheckBoxToString(chkKeyword03)
            objNode.GetElementsByTagName("keyword04").Item(0).InnerText = convertCheckBoxToString(chkKeyword04)
            objNode.GetElementsByTagName("keyword05").Item(0).InnerText = convertCheckBoxToString(chkKeyword05)
            objNode.GetElementsByTagName("keyword06").Item(0).InnerText = convertCheckBoxToString(chkKeyword06)
            objNode.GetElementsByTagName("keyword07").Item(0).InnerText = convertCheckBoxToString(chkKeyword07)
            objNode.GetElementsByTagName("keyword08").Item(0).InnerText = convertCheckBoxToString(chkKeyword08)
            objNode.GetElementsByTagName("keyword09").Item(0).InnerText = convertCheckBoxToString(chkKeyword09)
            objNode.GetElementsByTagName("keyword10").Item(0).InnerText = convertCheckBoxToString(chkKeyword10)
            objNode.GetElementsByTagName("keyword11").Item(0).InnerText = convertCheckBoxToString(chkKeyword11)
            objNode.GetElementsByTagName("keyword12").Item(0).InnerText = convertCheckBoxToString(chkKeyword12)
            objNode.GetElementsByTagName("keyword13").Item(0).InnerText = convertCheckBoxToString(chkKeyword13)
            objNode.GetElementsByTagName("keyword14").Item(0).InnerText = convertCheckBoxToString(chkKeyword14)
            objNode.GetElementsByTagName("keyword15").Item(0).InnerText = convertCheckBoxToString(chkKeyword15)
            objNode.GetElementsByTagName("keyword16").Item(0).InnerText = convertCheckBoxToString(chkKeyword16)
            objNode.GetElementsByTagName("keyword17").Item(0).InnerText = convertCheckBoxToString(chkKeyword17)
            objNode.GetElementsByTagName("keyword18").Item(0).InnerText = convertCheckBoxToString(chkKeyword18)
            objNode.GetElementsByTagName("keyword19").Item(0).InnerText = convertCheckBoxToString(chkKeyword19)
            objNode.GetElementsByTagName("keyword20").Item(0).InnerText = convertCheckBoxToString(chkKeyword20)
            objNode.GetElementsByTagName("keyword21").Item(0).InnerText = convertCheckBoxToString(chkKeyword21)
            objNode.GetElementsByTagName("keyword22").Item(0).InnerText = convertCheckBoxToString(chkKeyword22)
            objNode.GetElementsByTagName("keyword23").Item(0).InnerText = convertCheckBoxToString(chkKeyword23)
            objNode.GetElementsByTagName("keyword24").Item(0).InnerText = convertCheckBoxToString(chkKeyword24)
            objNode.GetElementsByTagName("keyword25").Item(0).InnerText = convertCheckBoxToString(chkKeyword25)

            ' The free-text keyword is sent only while the 25th box is ticked, so its text is left
            ' out of the output whenever that box is off.
            If chkKeyword25.Checked Then
                objNode.GetElementsByTagName("keyword_other").Item(0).InnerText = txtKeywordOther.Text
            Else
                objNode.GetElementsByTagName("keyword_other").Item(0).InnerText = ""
            End If

            ' InnerXml serializes the whole document. Text assigned through InnerText is escaped
            ' on output, so characters such as & or < in user input do not break the markup.
            strResult = objXmlDocument.InnerXml

        Catch ex As Exception

            ' The error is shown to the user here and the still-empty strResult is returned, so a
            ' failure part-way through never yields a partly filled document.
            MsgBox("createXmlInputData：" & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Return strResult
        End Try

        Return strResult

    End Function

    ''' <summary>
    ''' チェックボックスの状態を "1"／"0" の文字列に変換する
    ''' </summary>
    ''' <param name="objCheckBox">チェックボックス</param>
    Private Function convertCheckBoxToString(ByVal objCheckBox As System.Windows.Forms.CheckBox) As String

        ' Returns "0" for an unchecked box and "1" otherwise. Checked is also True for an
        ' indeterminate three-state box, so that state maps to "1" as well.
        Dim strResult As String
        If Not objCheckBox.Checked Then
            strResult = "0"
        Else
            strResult = "1"
        End If
        Return strResult
    End Function

#End Region

End Class
