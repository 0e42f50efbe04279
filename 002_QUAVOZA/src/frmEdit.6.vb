' Validates the edit form's input and saves it as a record, with checkInputData deciding whether
' the input is acceptable and saveInputData building and storing the data. checkInputData walks
' the sections in screen order and stops at the first failure, showing a message and moving focus
' to the offending control. When blnTempFlg is True, most "must be filled" checks are skipped, but
' values that were typed and are invalid are still rejected. Several steps call check helpers and
' then read form fields (mstr…, mbln…, mdtm…), so those fields carry state between the helpers,
' the checks and the age calculation. saveInputData writes through clsCorpseDiagnosis and, only on
' success, updates form state so the record is then treated as already existing.
Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form
#Region "保存・更新処理"
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <param name="blnTempFlg">一時保存？</param>
    Private Function checkInputData(ByVal blnTempFlg As Boolean) As Boolean
        ' Used only for the duplicate appraisal-number lookup on new records.
        Dim objCorpseDiagnosis As New clsCorpseDiagnosis
        ' MonthAge and DayAge are passed to calculateAge along with mintAge. Only the year value
        ' is displayed or used by later checks.
        Dim MonthAge As Integer
        Dim DayAge As Integer
        ' DateTmp1 and DateTmp2 are reused for the birth/death comparison, the age calculation and
        ' the death/diagnosis comparison.
        Dim DateTmp1 As DateTime
        Dim DateTmp2 As DateTime
        ' Starts False. Every failing check jumps to ExitFunction with it unchanged, so True comes
        ' back only when execution reaches the end of all checks.
        Dim returnValue As Boolean = False

        '--------------------------------------------------------------------------------
        '鑑定番号１
        '--------------------------------------------------------------------------------
        If txtAppraisalNo1.Text.Length = 0 Then
            ' Required in both draft and final saves.
            MsgBox("鑑定番号１が未入力です。", MsgBoxStyle.OkOnly)
            txtAppraisalNo1.Focus()
            GoTo ExitFunction
        End If

        '新規処理時の採番Noチェック
        '採番Noが他の記録で使用されていないか確認する
        If mblnNewDataFlg Then
            ' The length and uniqueness checks run only while the record is new. After a first
            ' successful save, the flag is cleared and the field is made read-only. For example,
            ' 11 characters are rejected and 10 are accepted.
            If txtAppraisalNo1.Text.Length > 10 Then
                MsgBox("鑑定番号１の入力可能文字数を超えています。（10桁まで）", MsgBoxStyle.OkOnly)
                txtAppraisalNo1.Focus()
                GoTo ExitFunction
            End If

            ' A hit means the typed number already belongs to another record, so the user must
            ' pick another value before saving.
            If objCorpseDiagnosis.checkDataExists(txtAppraisalNo1.Text) Then
                MsgBox("入力された鑑定番号１の値は既に使用済みです。" & vbNewLine & _
                       "別の値に変更するかトップ画面より操作し直して下さい。", MsgBoxStyle.OkOnly)
                txtAppraisalNo1.Focus()
                GoTo ExitFunction
            End If
        End If

        '--------------------------------------------------------------------------------
        '鑑定番号２
        '--------------------------------------------------------------------------------
        If mblnNewDataFlg Then
            ' Number 2 is optional. Only its length is limited, and only for new records.
            If txtAppraisalNo2.Text.Length > 10 Then
                MsgBox("鑑定番号２の入力可能文字数を超えています。（10桁まで）", MsgBoxStyle.OkOnly)
                txtAppraisalNo2.Focus()
                GoTo ExitFunction
            End If
        End If

        '--------------------------------------------------------------------------------
        '鑑定種類
        '--------------------------------------------------------------------------------
        If Not blnTempFlg Then
            ' These radio-group checks run only for final saves, so a draft may leave type and sex
            ' unselected.
            If Not rdoAppraisalType01.Checked AndAlso _
               Not rdoAppraisalType02.Checked AndAlso _
               Not rdoAppraisalType03.Checked AndAlso _
               Not rdoAppraisalType04.Checked AndAlso _
               Not rdoAppraisalType05.Checked Then
                MsgBox("鑑定種類が選択されていません。", MsgBoxStyle.OkOnly)
                rdoAppraisalType01.Focus()
                GoTo ExitFunction
            End If

            '--------------------------------------------------------------------------------
            '性別
            '--------------------------------------------------------------------------------
            If Not rdoPersonSex01.Checked AndAlso _
               Not rdoPersonSex02.Checked AndAlso _
               Not rdoPersonSex03.Checked Then
                MsgBox("性別が選択されていません。", MsgBoxStyle.OkOnly)
                rdoPersonSex01.Focus()
                GoTo ExitFunction
            End If
        End If

        '--------------------------------------------------------------------------------
        '生年月日
        '--------------------------------------------------------------------------------
        If Not rdoPersonBirthDate05.Checked Then
            '入力データ取得
            If Not blnTempFlg AndAlso mtxtPersonBirthDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                MsgBox("生年月日の日付が入力されていません。", MsgBoxStyle.OkOnly)
                mtxtPersonBirthDate.Focus()
                GoTo ExitFunction
            End If
            ' The test below reads mstrPersonBirthDate after this call. An empty result with
            ' characters typed in the mask counts as an invalid date. An empty result with an
            ' empty mask passes, which is the draft case, since final saves were stopped above.
            Call checkPersonBirthDate()
            If mstrPersonBirthDate.Equals("") AndAlso _
               mtxtPersonBirthDate.MaskedTextProvider.AssignedEditPositionCount > 0 Then
                MsgBox("生年月日の日付入力が正しくありません。", MsgBoxStyle.OkOnly)
                mtxtPersonBirthDate.Focus()
                GoTo ExitFunction
            End If
            ' Birth time is optional. An empty time mask passes, but a typed time that leaves
            ' mblnPersonBirthTimeFlg False is rejected.
            Call checkPersonBirthTime()
            If Not mblnPersonBirthTimeFlg AndAlso _
               mtxtPersonBirthTime.MaskedTextProvider.AssignedEditPositionCount > 0 Then
                MsgBox("生年月日の時刻入力が正しくありません。", MsgBoxStyle.OkOnly)
                mtxtPersonBirthTime.Focus()
                GoTo ExitFunction
            End If
        End If

        '--------------------------------------------------------------------------------
        '死亡したときの年月日
        '--------------------------------------------------------------------------------
        If Not chkDeadDateUnknown.Checked Then
            '入力データ取得
            If Not blnTempFlg AndAlso mtxtDeadDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                MsgBox("死亡したときの日付が入力されていません。", MsgBoxStyle.OkOnly)
                mtxtDeadDate.Focus()
                GoTo ExitFunction
            End If
            ' Same pattern as the birth date. chkDeadDateUnknown skips the date and time checks
            ' entirely.
            Call checkDeadDate()
            If mstrDeadDate.Equals("") AndAlso _
               mtxtDeadDate.MaskedTextProvider.AssignedEditPositionCount > 0 Then
                MsgBox("死亡したときの日付入力が正しくありません。", MsgBoxStyle.OkOnly)
                mtxtDeadDate.Focus()
                GoTo ExitFunction
            End If
            Call checkDeadTime()
            If Not mblnDeadTimeFlg AndAlso _
               mtxtDeadTime.MaskedTextProvider.AssignedEditPositionCount > 0 Then
                MsgBox("死亡したときの時刻入力が正しくありません。", MsgBoxStyle.OkOnly)
                mtxtDeadTime.Focus()
                GoTo ExitFunction
            End If
        End If

        '生年月日と死亡したときの年月日・時刻の大小関係
        If Not rdoPersonBirthDate05.Checked And mblnPersonBirthDateFlg And _
           Not chkDeadDateUnknown.Checked And mblnDeadDateFlg Then
            ' The eight-digit yyyyMMdd string goes through Integer and the custom format
            ' "0000/00/00" to become yyyy/MM/dd text, which Date.Parse reads. This runs only when
            ' the birth date is not estimated, death is known, and both date flags report valid
            ' values.
            DateTmp1 = Date.Parse(Format(CType(mstrPersonBirthDate, Integer), "0000/00/00"))
            DateTmp2 = Date.Parse(Format(CType(mstrDeadDate, Integer), "0000/00/00"))

            ' A birth date later than the death date is rejected because no age could be computed
            ' from it. Equal dates fall through to a time comparison.
            If DateTmp1.CompareTo(DateTmp2) > 0 Then
                MsgBox("日付の大小関係が正しくありません。（生年月日、死亡したとき）" & vbNewLine & _
                       "※年齢の算出ができません。", MsgBoxStyle.OkOnly)
                mtxtDeadDate.Focus()
                GoTo ExitFunction
            ElseIf DateTmp1.CompareTo(DateTmp2) = 0 And mblnPersonBirthTimeFlg And mblnDeadTimeFlg Then
                ' Times are compared only on the same day and only when both times are valid. For
                ' example, a birth time later than the death time on that day is rejected, while a
                ' missing time on either side lets the same-day case pass.
                If mdtmPersonBirthTime.CompareTo(mdtmDeadTime) > 0 Then
                    MsgBox("時刻の大小関係が正しくありません。（生年月日、死亡したとき）", MsgBoxStyle.OkOnly)
                    mtxtDeadTime.Focus()
                    GoTo ExitFunction
                End If
            End If
        End If

        '--------------------------------------------------------------------------------
        '死亡したところの種別
        '--------------------------------------------------------------------------------
        If Not blnTempFlg Then
            ' The place type is required only for final saves.
            If Not rdoDeadPlaceType01.Checked AndAlso _
               Not rdoDeadPlaceType02.Checked AndAlso _
               Not rdoDeadPlaceType03.Checked AndAlso _
               Not rdoDeadPlaceType04.Checked AndAlso _
               Not rdoDeadPlaceType05.Checked AndAlso _
               Not rdoDeadPlaceType06.Checked AndAlso _
               Not rdoDeadPlaceType07.Checked Then
                MsgBox("死亡したところの種別が選択されていません。", MsgBoxStyle.OkOnly)
                rdoDeadPlaceType01.Focus()
                GoTo ExitFunction
            End If
            '種別「1:病院」「2:診療所」「3:助産所」「4:老人施設」「5:自宅」の場合
            If Not rdoDeadPlaceType01.Checked AndAlso _
               Not rdoDeadPlaceType02.Checked AndAlso _
               Not rdoDeadPlaceType03.Checked AndAlso _
               Not rdoDeadPlaceType04.Checked AndAlso _
               Not rdoDeadPlaceType05.Checked Then
            Else
                ' This Else branch runs when any of types 01 to 05 is selected, and those types
                ' require a facility name. Types 06 and 07 skip it. Trim makes a whitespace-only
                ' name count as empty.
                If Trim(txtDeadPlaceFacility.Text).Length = 0 Then
                    MsgBox("施設の名称が入力されていません。", MsgBoxStyle.OkOnly)
                    txtDeadPlaceFacility.Focus()
                    GoTo ExitFunction
                End If
            End If

            '--------------------------------------------------------------------------------
            '死亡にいたった経過 必須チェック （エ）は任意入力
            '--------------------------------------------------------------------------------
            If Trim(txtDeadCause1.Text).Length = 0 Then
                ' Only row (ア), the direct cause and its duration, is required. The other rows are
                ' free.
                MsgBox("（ア）直接死因が入力されていません。", MsgBoxStyle.OkOnly)
                txtDeadCause1.Focus()
                GoTo ExitFunction
            End If

            If Trim(txtDeadTerm1.Text).Length = 0 Then
                MsgBox("（ア）直接死因の死亡までの期間が入力されていません。", MsgBoxStyle.OkOnly)
                txtDeadTerm1.Focus()
                GoTo ExitFunction
            End If
        End If

        '--------------------------------------------------------------------------------
        '手術年月日
        '--------------------------------------------------------------------------------
        '入力値チェック
        If rdoDeadOpeFlg02.Checked AndAlso Not rdoDeadOpeDate03.Checked Then
            '入力データ取得
            Call checkDeadOpeDate()
            ' The operation date is validated only when rdoDeadOpeFlg02 is selected and
            ' rdoDeadOpeDate03 is not. No emptiness check is made even for final saves, so only a
            ' typed but invalid date stops the save.
            If mstrDeadOpeDate.Equals("") AndAlso _
               mtxtDeadOpeDate.MaskedTextProvider.AssignedEditPositionCount > 0 Then
                MsgBox("手術年月日の日付入力が正しくありません。", MsgBoxStyle.OkOnly)
                mtxtDeadOpeDate.Focus()
                GoTo ExitFunction
            End If
        End If

        '--------------------------------------------------------------------------------
        '死因の種類
        '--------------------------------------------------------------------------------
        If Not blnTempFlg AndAlso _
           Not rdoDeadCauseType01.Checked AndAlso _
           Not rdoDeadCauseType02.Checked AndAlso _
           Not rdoDeadCauseType03.Checked AndAlso _
           Not rdoDeadCauseType04.Checked AndAlso _
           Not rdoDeadCauseType05.Checked AndAlso _
           Not rdoDeadCauseType06.Checked AndAlso _
           Not rdoDeadCauseType07.Checked AndAlso _
           Not rdoDeadCauseType08.Checked AndAlso _
           Not rdoDeadCauseType09.Checked AndAlso _
           Not rdoDeadCauseType10.Checked AndAlso _
           Not rdoDeadCauseType11.Checked AndAlso _
           Not rdoDeadCauseType12.Checked Then
            ' The cause type is required for final saves. Its selection also drives the injury
            ' checks and the supplementary-text rule further down.
            MsgBox("死因の種類が選択されていません。", MsgBoxStyle.OkOnly)
            rdoDeadCauseType01.Focus()
            GoTo ExitFunction
        End If

        '--------------------------------------------------------------------------------
        '傷害が発生したときの年月日
        '--------------------------------------------------------------------------------
        '死因の種類「2:交通事故」「3:転倒・転落」「4:溺水」「5:煙・火災」
        '           「6:中毒」「7:労働災害」「8:他殺」「9:自殺」「10:その他明らかな外因」
        '           「11:上記以外の外因、その他の死因」の場合
        If rdoDeadCauseType02.Checked OrElse _
           rdoDeadCauseType03.Checked OrElse _
           rdoDeadCauseType04.Checked OrElse _
           rdoDeadCauseType05.Checked OrElse _
           rdoDeadCauseType06.Checked OrElse _
           rdoDeadCauseType07.Checked OrElse _
           rdoDeadCauseType08.Checked OrElse _
           rdoDeadCauseType09.Checked OrElse _
           rdoDeadCauseType10.Checked OrElse _
           rdoDeadCauseType11.Checked Then
            ' Injury date checks apply only to cause types 02 to 11, and rdoInjuryDate03 opts out.
            ' Unlike the birth and death dates, validity here is judged by mblnInjuryDateFlg
            ' rather than by an empty string.
            If Not rdoInjuryDate03.Checked Then
                '入力データ取得
                If Not blnTempFlg AndAlso mtxtInjuryDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    MsgBox("傷害が発生したときの日付が入力されていません。", MsgBoxStyle.OkOnly)
                    mtxtInjuryDate.Focus()
                    GoTo ExitFunction
                End If
                Call checkInjuryDate()
                If Not mblnInjuryDateFlg AndAlso _
                   mtxtInjuryDate.MaskedTextProvider.AssignedEditPositionCount > 0 Then
                    MsgBox("傷害が発生したときの日付入力が正しくありません。", MsgBoxStyle.OkOnly)
                    mtxtInjuryDate.Focus()
                    GoTo ExitFunction
                End If
                Call checkInjuryTime()
                If Not mblnInjuryTimeFlg AndAlso _
                   mtxtInjuryTime.MaskedTextProvider.AssignedEditPositionCount > 0 Then
                    MsgBox("傷害が発生したときの時刻入力が正しくありません。", MsgBoxStyle.OkOnly)
                    mtxtInjuryTime.Focus()
                    GoTo ExitFunction
                End If
            End If
        End If

        '--------------------------------------------------------------------------------
        '傷害が発生したところの種別
        '--------------------------------------------------------------------------------
        '死因の種類「2:交通事故」「3:転倒・転落」「4:溺水」「5:煙・火災」
        '           「6:中毒」「7:労働災害」「8:他殺」「9:自殺」「10:その他明らかな外因」
        '           「11:上記以外の外因、その他の死因」の場合
        If rdoDeadCauseType02.Checked OrElse _
           rdoDeadCauseType03.Checked OrElse _
           rdoDeadCauseType04.Checked OrElse _
           rdoDeadCauseType05.Checked OrElse _
           rdoDeadCauseType06.Checked OrElse _
           rdoDeadCauseType07.Checked OrElse _
           rdoDeadCauseType08.Checked OrElse _
           rdoDeadCauseType09.Checked OrElse _
           rdoDeadCauseType10.Checked OrElse _
           rdoDeadCauseType11.Checked Then
            '入力必須をチェック
            If Not blnTempFlg Then
                ' These checks apply to final saves with cause types 02 to 11. At least one
                ' injury-place type must be chosen.
                If Not rdoInjuryPlaceType01.Checked AndAlso _
                   Not rdoInjuryPlaceType02.Checked AndAlso _
                   Not rdoInjuryPlaceType03.Checked AndAlso _
                   Not rdoInjuryPlaceType04.Checked Then
                    MsgBox("傷害が発生したところの種別が選択されていません。" & vbNewLine & _
                           "最低一つ選択してください。", MsgBoxStyle.OkOnly)
                    rdoInjuryPlaceType01.Focus()
                    GoTo ExitFunction
                End If
                ' Both the prefecture text and the prefecture combo must be filled.
                If Trim(txtInjuryPlaceAddress1.Text).Length = 0 Then
                    MsgBox("都道府県の情報が入力されていません。", MsgBoxStyle.OkOnly)
                    txtInjuryPlaceAddress1.Focus()
                    GoTo ExitFunction
                End If
                If Trim(cboInjuryPlacePref.Text).Length = 0 Then
                    MsgBox("都道府県の区分が選択・入力されていません。", MsgBoxStyle.OkOnly)
                    cboInjuryPlacePref.Focus()
                    GoTo ExitFunction
                End If
                ' The error fires only when all four city and district values are blank, because
                ' And joins all four. Filling any one of them passes this step.
                If Trim(txtInjuryPlaceAddress2.Text).Length = 0 And _
                   Trim(cboInjuryPlaceCity.Text).Length = 0 And _
                   Trim(txtInjuryPlaceAddress3.Text).Length = 0 And _
                   Trim(cboInjuryPlaceDistrict.Text).Length = 0 Then
                    MsgBox("市郡、区町村の情報が入力されていません。" & vbNewLine & _
                           "市郡もしくは区町村のいずれかを入力してください。", MsgBoxStyle.OkOnly)
                    txtInjuryPlaceAddress2.Focus()
                    GoTo ExitFunction
                End If
                ' Each address text and its combo must be filled together. For example, typing the
                ' city text but leaving cboInjuryPlaceCity blank reaches the message two checks
                ' below.
                If Trim(txtInjuryPlaceAddress2.Text).Length = 0 And _
                   Trim(cboInjuryPlaceCity.Text).Length > 0 Then
                    MsgBox("市郡の情報が入力されていません。", MsgBoxStyle.OkOnly)
                    txtInjuryPlaceAddress2.Focus()
                    GoTo ExitFunction
                End If
                If Trim(txtInjuryPlaceAddress2.Text).Length > 0 And _
                   Trim(cboInjuryPlaceCity.Text).Length = 0 Then
                    MsgBox("市郡の区分が選択・入力されていません。", MsgBoxStyle.OkOnly)
                    cboInjuryPlaceCity.Focus()
                    GoTo ExitFunction
                End If
                If Trim(txtInjuryPlaceAddress3.Text).Length = 0 And _
                   Trim(cboInjuryPlaceDistrict.Text).Length > 0 Then
                    MsgBox("区町村の情報が入力されていません。", MsgBoxStyle.OkOnly)
                    txtInjuryPlaceAddress3.Focus()
                    GoTo ExitFunction
                End If
                If Trim(txtInjuryPlaceAddress3.Text).Length > 0 And _
                   Trim(cboInjuryPlaceDistrict.Text).Length = 0 Then
                    MsgBox("区町村の区分が選択・入力されていません。", MsgBoxStyle.OkOnly)
                    cboInjuryPlaceDistrict.Focus()
                    GoTo ExitFunction
                End If
            End If
        End If
        '年齢計算
        MonthAge = 0 : DayAge = 0 : mintAge = -1
        ' mintAge is reset to -1 on every run so a previous value cannot trigger the infant
        ' checks. It stays -1 when the birth date is estimated or death is unknown, which skips
        ' the age-0 section.
        If Not rdoPersonBirthDate05.Checked AndAlso _
           Not chkDeadDateUnknown.Checked Then
            ' When both dates are valid, the computed age is written back into mtxtJudgeAgeYear,
            ' replacing anything typed there. Otherwise a manually typed age, if present, becomes
            ' mintAge.
            If mblnPersonBirthDateFlg And mblnDeadDateFlg Then
                DateTmp1 = Date.Parse(Format(CType(mstrPersonBirthDate, Integer), "0000/00/00"))
                DateTmp2 = Date.Parse(Format(CType(mstrDeadDate, Integer), "0000/00/00"))

                calculateAge(DateTmp1, DateTmp2, mintAge, MonthAge, DayAge)

                '年齢を表示
                mtxtJudgeAgeYear.Text = mintAge.ToString
            ElseIf mtxtJudgeAgeYear.Text.Length > 0 Then
                ' Only this manual age can drive the age-0 section when the dates could not both
                ' be validated.
                mintAge = CType(mtxtJudgeAgeYear.Text, Integer)
            End If
        End If

        '年齢が0歳の場合-----
        If mintAge = 0 Then
            '--------------------------------------------------------------------------------
            '妊娠・分娩における母体の病態または異常
            '--------------------------------------------------------------------------------
            If Not blnTempFlg AndAlso _
               Not rdoPregnancyStateType01.Checked AndAlso _
               Not rdoPregnancyStateType02.Checked AndAlso _
               Not rdoPregnancyStateType03.Checked Then
                ' Reached only when mintAge is 0, whether computed or typed. The pregnancy-state
                ' choice is then required for final saves.
                MsgBox("「妊娠・分娩における母体の病態または異常」欄の選択がされていません。", MsgBoxStyle.OkOnly)
                rdoPregnancyStateType01.Focus()
                GoTo ExitFunction
            End If


            '--------------------------------------------------------------------------------
            '母の生年月日
            '--------------------------------------------------------------------------------
            '入力値チェック
            If Not rdoMotherBirthDate03.Checked Then
                '入力データ取得
                If Not blnTempFlg AndAlso mtxtMotherBirthDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    MsgBox("母の生年月日の日付が入力されていません。", MsgBoxStyle.OkOnly)
                    mtxtMotherBirthDate.Focus()
                    GoTo ExitFunction
                End If
                ' Same pattern as the birth date, with rdoMotherBirthDate03 skipping the mother's
                ' date checks.
                Call checkMotherBirthDate()
                If mstrMotherBirthDate.Equals("") AndAlso _
                   mtxtMotherBirthDate.MaskedTextProvider.AssignedEditPositionCount > 0 Then
                    MsgBox("母の生年月日の日付入力が正しくありません。", MsgBoxStyle.OkOnly)
                    mtxtMotherBirthDate.Focus()
                    GoTo ExitFunction
                End If
            End If

            '--------------------------------------------------------------------------------
            '出生児・死産児数
            '--------------------------------------------------------------------------------
            If Not blnTempFlg AndAlso Not chkBeforeResult.Checked Then
                ' Both counts are required for final saves unless chkBeforeResult is checked.
                If mtxtBirthFetusCount.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    MsgBox("出生児数が入力されていません。", MsgBoxStyle.OkOnly)
                    mtxtBirthFetusCount.Focus()
                    GoTo ExitFunction
                End If
                If mtxtDeadFetsuCount.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                    MsgBox("死産児数が入力されていません。", MsgBoxStyle.OkOnly)
                    mtxtDeadFetsuCount.Focus()
                    GoTo ExitFunction
                End If
            End If
        End If '----------------------------------------------------------

        '--------------------------------------------------------------------------------
        'その他特に付言すべきことがら
        '--------------------------------------------------------------------------------
        '入力必須チェック
        If Not blnTempFlg AndAlso _
           rdoDeadCauseType12.Checked AndAlso _
           Trim(txtSupplementary.Text).Length = 0 Then
            ' Cause type 12 makes the supplementary text mandatory for final saves. Other cause
            ' types leave it optional.
            MsgBox("その他特に付言すべきことがらが入力されていません。" & vbNewLine & _
                   "※死因の種類「12:不詳の死」を選択の場合は、その他特に付言すべきことがらの入力は必須です。", MsgBoxStyle.OkOnly)
            txtSupplementary.Focus()
            GoTo ExitFunction
        End If

        '--------------------------------------------------------------------------------
        '検案年月日
        '--------------------------------------------------------------------------------
        '入力データ取得
        Call checkDiagnosisDate()
        '入力値チェック
        If Not mblnDiagnosisDateFlg AndAlso mtxtDiagnosisDate.MaskedTextProvider.AssignedEditPositionCount > 0 Then
            ' The diagnosis date is optional in both modes. Only a typed value that leaves
            ' mblnDiagnosisDateFlg False is rejected.
            MsgBox("検案年月日の日付入力が正しくありません。", MsgBoxStyle.OkOnly)
            mtxtDiagnosisDate.Focus()
            GoTo ExitFunction
        End If

        '--------------------------------------------------------------------------------
        '死亡したときの年月日と検案年月日の大小関係
        '--------------------------------------------------------------------------------
        If Not chkDeadDateUnknown.Checked And mblnDeadDateFlg And mblnDiagnosisDateFlg Then
            ' This runs only when death is known and both the death and diagnosis dates are valid.
            ' A death date later than mdtmDiagnosisDate is rejected because the elapsed time after
            ' death could not be derived.
            DateTmp1 = Date.Parse(Format(CType(mstrDeadDate, Integer), "0000/00/00"))
            If DateTmp1.CompareTo(mdtmDiagnosisDate) > 0 Then
                MsgBox("日付の大小関係が正しくありません。（死亡したとき、検案年月日）" & vbNewLine & _
                       "※死後の経過時間の算出ができません。", MsgBoxStyle.OkOnly)
                mtxtDeadDate.Focus()
                GoTo ExitFunction
            End If
        End If

        '--------------------------------------------------------------------------------
        '検案書発行年月日
        '--------------------------------------------------------------------------------
        Call checkPrintDate()
        '入力値チェック
        If Not mblnPrintDateFlg AndAlso mtxtPrintDate.MaskedTextProvider.AssignedEditPositionCount > 0 Then
            ' The issue date follows the same rule: it is optional, but a typed value must be
            ' valid.
            MsgBox("検案書発行年月日の日付入力が正しくありません。", MsgBoxStyle.OkOnly)
            mtxtPrintDate.Focus()
            GoTo ExitFunction
        End If

        '--------------------------------------------------------------------------------
        '医師名
        '--------------------------------------------------------------------------------
        '入力値チェック
        If Trim(CType(txtDoctorName.Tag, String)).Length = 0 Then
            ' The check reads the Tag, not the visible text, and saveInputData stores the same Tag
            ' as the doctor code. Trim returns an empty string for a Nothing Tag, so a doctor who
            ' was never selected also fails. This applies to drafts as well.
            MsgBox("医師名が入力されていません。" & vbNewLine & _
                   "医師選択ボタンより医師を選択してください。", MsgBoxStyle.OkOnly)
            btnDoctor.Focus()
            GoTo ExitFunction
        End If

        '--------------------------------------------------------------------------------
        '判定基準日
        '--------------------------------------------------------------------------------
        '一時保存以外で何も入っていない場合はエラー
        If Not blnTempFlg AndAlso _
           (Not rdoPersonBirthDate05.Checked And Not chkDeadDateUnknown.Checked) AndAlso _
           Not (mblnPersonBirthDateFlg And mblnDeadDateFlg) AndAlso _
           mtxtJudgeAgeYear.Text.Length = 0 Then

            ' For final saves where birth is not estimated and death is known, but the two dates
            ' are not both valid, a typed age is required instead.
            MsgBox("年齢が入力されていません。", MsgBoxStyle.OkOnly)
            mtxtJudgeAgeYear.Focus()
            GoTo ExitFunction
        End If

        '一時保存以外で推定年齢の内容が入力されていない場合はエラー
        If Not blnTempFlg AndAlso _
           rdoPersonBirthDate05.Checked AndAlso _
           Trim(txtJudgeAgeDetail.Text).Length = 0 Then
            ' An estimated birth date requires the estimated-age detail text for final saves.
            MsgBox("推定年齢の入力がされていません。", MsgBoxStyle.OkOnly)
            txtJudgeAgeDetail.Focus()
            GoTo ExitFunction
        End If

        ' Reached only after every check above has passed.
        returnValue = True

ExitFunction:
        Return returnValue

    End Function

    ''' <summary>
    ''' データ保存処理を行う
    ''' </summary>
    ''' <returns>保存結果 True:成功 False:失敗</returns>
    Private Function saveInputData(ByVal strSeq As String, ByVal blnTempFlg As Boolean) As Boolean
        ' Used for the ODM send-number lookup and for the final write.
        Dim DB As New clsCorpseDiagnosis
        Dim DBData As clsCorpseDiagnosis.DbData
        Dim blnRtn As Boolean
        Dim strInputDataXml As String = ""
        Dim strOdmData As String = ""

        ' データ更新処理
        DBData = New clsCorpseDiagnosis.DbData

        ' Builds the form input as XML under strSeq. An empty result aborts before the database is
        ' touched and returns False.
        strInputDataXml = createXmlInputData(strSeq)

        If strInputDataXml = "" Then
            saveInputData = False
            Exit Function
        End If

        Dim strOdmNumber As String = ""
        ' Drafts carry no ODM number or data. Final saves build the number as "E", the configured
        ' code, and whatever getMaxOdmSendNumber returns for that same prefix, then generate ODM
        ' data with that number.
        If blnTempFlg Then
            strOdmNumber = ""
            strOdmData = ""
        Else
            'ODM送信番号
            strOdmNumber = "E" & mobjConfig.ForensicMedicineCode & DB.getMaxOdmSendNumber("E" & mobjConfig.ForensicMedicineCode)

            'ODMデータ作成
            strOdmData = createXmlOdmData(strOdmNumber)
        End If

        '更新データ設定
        With DBData
            'データキー
            .strAppraisalNo1 = txtAppraisalNo1.Text             ' 鑑定番号１
            ' Appraisal number 1, number 2 and the sequence together form the record key passed to
            ' saveCorpseDiagnosisData.
            .strAppraisalNo2 = txtAppraisalNo2.Text             ' 鑑定番号２
            .strSeq = strSeq                                    ' SEQ

            '更新内容
            .blnTemporaryFlg = blnTempFlg                       ' 一時保存フラグ
            ' Every save, draft or final, clears the printed and sent flags, so a re-saved record
            ' counts as neither printed nor sent.
            .blnPrintFlg = False                                ' 死亡診断書作成済フラグ
            .blnSendFlg = False                                 ' 送信済フラグ
            ' Uses a 14-digit timestamp with a 24-hour clock, taken at the moment the data is
            ' assembled.
            .strSaveDate = Format(Date.Now, "yyyyMMddHHmmss")   ' 登録日付
            .strInputData = strInputDataXml                     ' 入力データ

            '一覧表示に必要なデータ
            .strOdmData = strOdmData                            ' ODMデータ
            ' An empty mask is stored as an empty string. Otherwise mdtmDiagnosisDate is formatted
            ' as it currently stands, because this method does not re-run checkDiagnosisDate.
            If mtxtDiagnosisDate.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                .strDiagnosisDate = ""                          ' 検案年月日
            Else
                .strDiagnosisDate = Format(mdtmDiagnosisDate, "yyyyMMdd")
            End If
            ' CStr of the same Tag that checkInputData requires to be non-empty.
            .strDoctorCode = CStr(txtDoctorName.Tag)            ' 医師コード
            .strOdmSendNumber = strOdmNumber                    ' ODM送信番号

        End With

        ' データ保存処理実行
        blnRtn = DB.saveCorpseDiagnosisData(DBData)

        ' Form state changes only on success. A failed save leaves the new-record flag, the
        ' read-only state and the draft button as they were, so the user can retry.
        If blnRtn Then

            'フォームの変数へ設定(特定の項目はチェックの必要があるため)
            mstrAppraisalNo1 = txtAppraisalNo1.Text
            ' These fields keep copies of exactly what was written, including the ODM data, which
            ' is empty for drafts.
            mstrSeq = strSeq
            mstrInputDataXml = strInputDataXml
            mstrOdmData = strOdmData

            ' Clearing the flag means later calls to checkInputData skip the length and duplicate
            ' checks on the appraisal numbers.
            If mblnNewDataFlg Then
                mblnNewDataFlg = False
            End If

            '鑑定番号を修正不可に設定
            txtAppraisalNo1.ReadOnly = True
            ' A read-only TextBox would otherwise show the system's grey read-only background, so
            ' White keeps it looking like a normal field while edits are blocked.
            txtAppraisalNo1.BackColor = Color.White

            ' Only a final save disables the draft button. A draft save leaves it available.
            If Not blnTempFlg Then
                '保存するボタン(下書き)を使用不能にする
                btnSaveTemporary.Enabled = False
            End If
        End If

        ' Returns the database save result unchanged.
        saveInputData = blnRtn

    End Function

#End Region

End Class
