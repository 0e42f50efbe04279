' Validates and converts the date and time entries of the edit form, then derives the age at
' death, the elapsed days and which input fields are enabled. Each check routine reads a masked
' text box. makeCheckDate pads partial digits into a year-month-day string, checkDate or checkTime
' parses it, and the result goes into a form-level flag, a date string or a Date field. setAge and
' setPostmortemProgressTime read those flags and strings, so the check routines must run first.
' setAge calls setEnableFetusInfo after it sets mintAge.
Option Explicit On

Imports System.Globalization
Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form

#Region "定数宣言"
#End Region

#Region "プロパティ変数宣言"
#End Region

#Region "死亡場所の欄を入力できるようにする"
    ''' <summary>
    ''' 死亡場所の欄を入力できるようにする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setEnableDeadPalaceFacility()
        ' The facility text box is enabled when any of the five place-type buttons is checked. If
        ' none is checked, or only another type is, the box is disabled.
        If rdoDeadPlaceType01.Checked Or _
            rdoDeadPlaceType02.Checked Or _
            rdoDeadPlaceType03.Checked Or _
            rdoDeadPlaceType04.Checked Or _
            rdoDeadPlaceType05.Checked Then
            txtDeadPlaceFacility.Enabled = True
        Else
            txtDeadPlaceFacility.Enabled = False
        End If
    End Sub
#End Region

#Region "死亡の原因を設定"
    ''' <summary>
    ''' 死亡の原因を設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setJudgeDeadCause()
        ' The four cause boxes are joined in reverse order, 4 first and 1 last. An empty box adds
        ' nothing to the result.
        txtJudgeDeadCause.Text = txtDeadCause4.Text + txtDeadCause3.Text + txtDeadCause2.Text + txtDeadCause1.Text
    End Sub
#End Region

#Region "西暦を和暦へ"
    ''' <summary>
    ''' 西暦を和暦へ
    ''' </summary>
    ''' <param name="wkdate"></param>
    ''' <returns>和暦文字列</returns>
    ''' <remarks></remarks>
    Private Function WesternToJapaneseDate(ByVal wkdate As DateTime) As String
        ' A fresh ja-JP culture switched to JapaneseCalendar makes the "gg" specifier write the
        ' era name. "yy" is then the year within that era, not the Western year.
        Dim dateculture As New CultureInfo("ja-JP")             '和暦で返す
        dateculture.DateTimeFormat.Calendar = New JapaneseCalendar()
        WesternToJapaneseDate = wkdate.ToString("ggyy.MM.dd", dateculture)
    End Function
#End Region

#Region "和暦から西暦"
    ''' <summary>
    ''' 和暦から西暦
    ''' </summary>
    ''' <param name="westdate"></param>
    ''' <returns>西暦文字列</returns>
    ''' <remarks></remarks>
    Private Function JapaneseToWesternDate(ByVal westdate As String) As String
        Dim dateculture As New CultureInfo("ja-JP")
        dateculture.DateTimeFormat.Calendar = New JapaneseCalendar()
        ' ParseExact expects the era, the year and the 年月日 separators in exactly this layout. Any
        ' other shape throws FormatException. The resulting DateTime goes back through the String
        ' return type.
        JapaneseToWesternDate = DateTime.ParseExact(westdate, "ggyy年MM月dd日", dateculture)
    End Function
#End Region

#Region "入力文字列の取得"
    ''' <summary>
    ''' 入力文字列の取得
    ''' </summary>
    ''' <param name="objMaskedTextBox">対象のマスクテキストボックス</param>
    ''' <returns>TextMaskFormatに従った入力文字列</returns>
    ''' <remarks></remarks>
    Private Function getMaskedText(ByVal objMaskedTextBox As MaskedTextBox) As String
        ' This is the box's Text as TextMaskFormat gives it. Mono raises TextChanged while it writes
        ' the display text, and Text then holds the prompt and literal characters; the provider
        ' already holds what was typed.
        With objMaskedTextBox
            ' Each flag is tested by masking TextMaskFormat with one MaskFormat bit, so
            ' IncludePromptAndLiterals sets both arguments. With ExcludePromptAndLiterals only the
            ' typed characters remain, and that is the string whose length the callers test.
            Return .MaskedTextProvider.ToString((.TextMaskFormat And MaskFormat.IncludePrompt) <> 0, (.TextMaskFormat And MaskFormat.IncludeLiterals) <> 0)
        End With
    End Function
#End Region

#Region "チェック用日時の作成"
    ''' <summary>
    ''' チェック用日時の作成
    ''' </summary>
    ''' <param name="objMaskedTextbox">対象テキストボックス</param>
    ''' <returns>チェック用日時</returns>
    ''' <remarks></remarks>
    Private Function makeCheckDate(ByVal objMaskedTextbox As MaskedTextBox) As String
        ' Any length outside 1 to 6, including an empty box, matches no case, so the function
        ' returns an empty string.
        Dim strMakeCheckdate As String = ""
        Dim strText As String = getMaskedText(objMaskedTextbox)
        Select Case strText.Length
            ' With only year digits, month and day are left as two spaces. For example "2" becomes
            ' "2年  月  日", and the callers later swap each double space for "01".
            Case 1, 2
                strMakeCheckdate = strText & "年"
                strMakeCheckdate = strMakeCheckdate & "  月  日"
            ' The first two characters are the year and the rest is the month. For example "0205"
            ' becomes "02年05月  日".
            Case 3, 4
                strMakeCheckdate = strText.Substring(0, 2) & "年"
                strMakeCheckdate = strMakeCheckdate & strText.Substring(2, strText.Length - 2) & "月"
                strMakeCheckdate = strMakeCheckdate & "  日"
            ' With "020501" the result is "02年05月01日". A fifth digit alone would give a one-digit
            ' day such as "02年05月1日".
            Case 5, 6
                strMakeCheckdate = strText.Substring(0, 2) & "年"
                strMakeCheckdate = strMakeCheckdate & strText.Substring(2, 2) & "月"
                strMakeCheckdate = strMakeCheckdate & strText.Substring(4, strText.Length - 4) & "日"
        End Select
        Return strMakeCheckdate
    End Function
#End Region

#Region "日付の妥当性の確認"
    ''' <summary>
    ''' 日付の妥当性の確認
    ''' </summary>
    ''' <param name="text">チェック対象文字列</param>
    ''' <param name="objMaskedTextBox">対象のマスクテキストボックス</param>
    ''' <param name="dt">存在する日付の場合:日付/存在しない日付:null</param>
    ''' <returns>日付として有効な場合:True/日付として有効でない場合:False</returns>
    ''' <remarks></remarks>
    Private Function checkDate(ByVal text As String, ByVal objMaskedTextBox As MaskedTextBox, ByRef dt As Date) As Boolean
        '文字列を日付型に変換可能か調べる
        checkDate = False
        ' The result was already set to False above, so every path through the Catch returns
        ' False. On success dt holds the parsed date; on failure dt keeps whatever value the
        ' caller passed in.
        Try
            '日付型NullがFalseになるため分割
            If IsDate(text) Then
                ' The implicit String-to-Date conversion uses the current culture, so the
                ' era-prefixed text built by the callers only parses if that culture accepts it.
                dt = text
            Else
                ' Throwing routes the failure into the same Catch that sets the colour, so invalid
                ' text and conversion errors are handled alike.
                Throw New ApplicationException("日付型に変換不可能な文字列です。")
            End If
            '妥当な日付ならForeColorを元に戻す
            objMaskedTextBox.ForeColor = Color.Black
            Return True
        Catch ex As Exception
            '※テキストボックスにマスクの設定がされていないと↓MaskedTextProviderがnull
            If objMaskedTextBox.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                ' A box with no typed positions counts as empty, not wrong, so it stays black
                ' while the check still returns False.
                objMaskedTextBox.ForeColor = Color.Black
            Else
                objMaskedTextBox.ForeColor = Color.Red
            End If
        End Try
    End Function
#End Region

#Region "チェック用日付からログインフォームの年月日表現へ変換"
    ''' <summary>
    ''' チェック用日付からログインフォームの年月日表現へ変換
    ''' </summary>
    ''' <param name="text">チェック対象文字列</param>
    ''' <param name="objMaskedTextBox">対象のマスクテキストボックス</param>
    ''' <returns>年月日表現文字列</returns>
    ''' <remarks></remarks>
    Private Function getInputDateText(ByVal text As String, ByVal objMaskedTextBox As MaskedTextBox) As String
        'テキストボックスが空なら即return
        If getMaskedText(objMaskedTextBox).Length = 0 Then
            ' An empty box gives an empty date string, so the stored value is cleared instead of
            ' keeping a stale one.
            Return ""
        End If
        Dim dt As Date          '変換後日付格納用
        '文字列を日付型に変換可能か調べる
        Try
            ' The callers pass text with missing parts padded to "01". For example "令和02年05月01日"
            ' converts here to 2020-05-01, while a day such as "31" in a 30-day month fails and
            ' yields "".
            dt = text
        Catch vbEx As Exception
            Return ""
        End Try
        '入力された長さにより表示年月日を設定する
        Select Case getMaskedText(objMaskedTextBox).Length
            ' The number of typed characters decides how much of the date is kept. Continuing the
            ' example, two digits give "2020", four give "202005" and six give "20200501".
            Case 1, 2
                getInputDateText = Format(dt, "yyyy")
            Case 3, 4
                getInputDateText = Format(dt, "yyyyMM")
            Case 5, 6
                getInputDateText = Format(dt, "yyyyMMdd")
            ' Lengths above 6 give an empty string, and the colour is then left as checkDate set
            ' it.
            Case Else
                getInputDateText = ""
        End Select
        ' Only a usable result turns the box black. An empty result leaves any red colour set by
        ' the earlier checkDate call.
        If getInputDateText.Length > 0 Then objMaskedTextBox.ForeColor = Color.Black
    End Function
#End Region

#Region "時刻の妥当性を確認"
    ''' <summary>
    ''' 時刻の妥当性を確認
    ''' </summary>
    ''' <param name="text">時刻文字列</param>
    ''' <returns>妥当性</returns>
    ''' <remarks></remarks>
    Private Function checkTime(ByVal text As String, ByVal objMaskedTextBox As MaskedTextBox, ByRef dt As Date) As Boolean
        Try
            ' A partly filled mask is rejected before any parsing, so for example "093" never
            ' reaches the comparison below.
            If objMaskedTextBox.MaskCompleted = False Then Throw New ApplicationException("入力規則に合っていません。")
            '１１５９以降の時間は正しい時間ではない
            If getMaskedText(objMaskedTextBox).CompareTo("1159") > 0 Then Throw New ApplicationException("時刻が正しくありません。")
            ' The four digits are read as hhmm on a 12-hour clock and joined after the AM/PM
            ' prefix in text. For example "0930" adds "09時30分". An out-of-range minute such as
            ' "0960" passes the "1159" string test but fails this conversion, and goes to the
            ' Catch.
            dt = text & getMaskedText(objMaskedTextBox).Substring(0, 2) & "時" & getMaskedText(objMaskedTextBox).Substring(2, 2) & "分"
            objMaskedTextBox.ForeColor = Color.Black
            Return True
        Catch ex As Exception
            ' As in checkDate, an empty box is left black and only a box with typed characters is
            ' marked red.
            If objMaskedTextBox.MaskedTextProvider.AssignedEditPositionCount = 0 Then
                objMaskedTextBox.ForeColor = Color.Black
            Else
                objMaskedTextBox.ForeColor = Color.Red
            End If
            Return False
        End Try
    End Function
#End Region

#Region "妥当な生年月日へ変換"
    ''' <summary>
    ''' 妥当な生年月日へ変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkPersonBirthDate()
        Dim dt As Date
        Dim wkstrText As String         '妥当性チェック用文字列
        Dim wkstrShaping As String      '年月日表現文字列
        ' Select Case True takes the first checked era button, and its caption becomes the era
        ' prefix. When none of the four is checked, the flag and stored date keep their previous
        ' values.
        Select Case True
            Case rdoPersonBirthDate01.Checked
                wkstrText = rdoPersonBirthDate01.Text
            Case rdoPersonBirthDate02.Checked
                wkstrText = rdoPersonBirthDate02.Text
            Case rdoPersonBirthDate03.Checked
                wkstrText = rdoPersonBirthDate03.Text
            Case rdoPersonBirthDate04.Checked
                wkstrText = rdoPersonBirthDate04.Text
            Case Else
                Exit Sub
        End Select
        ' The padded text is built once. The spaces are checked as typed, and only after the check
        ' are they filled with "01" to make the stored date.
        wkstrShaping = makeCheckDate(mtxtPersonBirthDate)
        '日付の妥当性を確認
        mblnPersonBirthDateFlg = checkDate(wkstrText & wkstrShaping, mtxtPersonBirthDate, dt)
        '登録用日付を作成
        wkstrShaping = wkstrShaping.Replace("  ", "01")
        mstrPersonBirthDate = getInputDateText(wkstrText & wkstrShaping, mtxtPersonBirthDate)
    End Sub
#End Region

#Region "生年月日の時刻チェック"
    ''' <summary>
    ''' 生年月日の時刻チェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkPersonBirthTime()
        ' The AM/PM constant chosen here becomes the prefix that checkTime puts in front of the
        ' hour and minute.
        Dim wkText As String            '時刻妥当性確認用文字列
        Select Case True
            Case rdoPersonBirthTime01.Checked
                wkText = cstrTimeAM
            Case rdoPersonBirthTime02.Checked
                wkText = cstrTimePM
            Case Else
                Exit Sub
        End Select
        ' The parsed time goes straight into mdtmPersonBirthTime, which checkTime only assigns on
        ' success.
        mblnPersonBirthTimeFlg = checkTime(wkText, mtxtPersonBirthTime, mdtmPersonBirthTime)
    End Sub
#End Region

#Region "妥当な年月日へ変換"
    ''' <summary>
    ''' 妥当な年月日へ変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkDeadDate()
        Dim dt As Date
        Dim wkstrText As String             '妥当性チェック用文字列
        Dim wkstrShaping As String
        ' The death date is always read in the Reiwa era, so unlike the other dates it needs no
        ' era button.
        wkstrText = "令和"
        wkstrShaping = makeCheckDate(mtxtDeadDate)
        '日付の妥当性を確認
        mblnDeadDateFlg = checkDate(wkstrText & wkstrShaping, mtxtDeadDate, dt)
        '登録用日付を作成
        wkstrShaping = wkstrShaping.Replace("  ", "01")
        ' mstrDeadDate ends up as a yyyy, yyyyMM or yyyyMMdd string. setAge and
        ' setPostmortemProgressTime later read it as an eight-digit number.
        mstrDeadDate = getInputDateText(wkstrText & wkstrShaping, mtxtDeadDate)
    End Sub
#End Region

#Region "妥当な時刻へ変換"
    ''' <summary>
    ''' 妥当な時刻へ変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkDeadTime()
        Dim wkText As String            '時刻妥当性確認用文字列
        Select Case True
            Case rdoDeadTime01.Checked
                wkText = cstrTimeAM
            Case rdoDeadTime02.Checked
                wkText = cstrTimePM
            Case Else
                Exit Sub
        End Select
        mblnDeadTimeFlg = checkTime(wkText, mtxtDeadTime, mdtmDeadTime)
    End Sub
#End Region

#Region "妥当な手術年月日へ変換"
    ''' <summary>
    ''' 妥当な手術年月日へ変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkDeadOpeDate()
        ' Works like checkPersonBirthDate, but with only two era buttons. The result goes to the
        ' operation-date flag and string.
        Dim dt As Date
        Dim wkstrText As String         '妥当性チェック用文字列
        Dim wkstrShaping As String
        Select Case True
            Case rdoDeadOpeDate01.Checked
                wkstrText = rdoDeadOpeDate01.Text
            Case rdoDeadOpeDate02.Checked
                wkstrText = rdoDeadOpeDate02.Text
            Case Else
                Exit Sub
        End Select
        wkstrShaping = makeCheckDate(mtxtDeadOpeDate)
        '日付の妥当性を確認
        mblnDeadOpeDateFlg = checkDate(wkstrText & wkstrShaping, mtxtDeadOpeDate, dt)
        '登録用日付を作成
        wkstrShaping = wkstrShaping.Replace("  ", "01")
        mstrDeadOpeDate = getInputDateText(wkstrText & wkstrShaping, mtxtDeadOpeDate)
    End Sub
#End Region

#Region "妥当な傷害年月日へ変換"
    ''' <summary>
    ''' 妥当な傷害年月日へ変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkInjuryDate()
        ' This date is not padded through makeCheckDate. The era caption is joined to the masked
        ' text as it stands, and the parsed value is stored in mdtmInjuryDate.
        Dim wkstrText As String
        Select Case True
            Case rdoInjuryDate01.Checked
                wkstrText = rdoInjuryDate01.Text
            Case rdoInjuryDate02.Checked
                wkstrText = rdoInjuryDate02.Text
            Case Else
                Exit Sub
        End Select
        mblnInjuryDateFlg = checkDate(wkstrText & getMaskedText(mtxtInjuryDate), mtxtInjuryDate, mdtmInjuryDate)
    End Sub
#End Region

#Region "妥当な傷害時刻へ変換"
    ''' <summary>
    ''' 妥当な傷害時刻へ変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkInjuryTime()
        ' Unlike the other time checks, this one still runs when neither button is checked, with
        ' an empty prefix in front of the hour and minute.
        Dim wkText As String = ""
        If rdoInjuryTime01.Checked Then
            wkText = cstrTimeAM
        ElseIf rdoInjuryTime02.Checked Then
            wkText = cstrTimePM
        End If
        mblnInjuryTimeFlg = checkTime(wkText, mtxtInjuryTime, mdtmInjuryTime)
    End Sub
#End Region

#Region "妥当な母生年月日へ変換"
    ''' <summary>
    ''' 妥当な母生年月日へ変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkMotherBirthDate()
        ' Same flow as the birth date check. The result goes to mstrMotherBirthDate.
        Dim dt As Date
        Dim wkstrText As String
        Dim wkstrShaping As String
        Select Case True
            Case rdoMotherBirthDate01.Checked
                wkstrText = rdoMotherBirthDate01.Text
            Case rdoMotherBirthDate02.Checked
                wkstrText = rdoMotherBirthDate02.Text
            Case Else
                Exit Sub
        End Select
        wkstrShaping = makeCheckDate(mtxtMotherBirthDate)
        '日付の妥当性を確認
        mblnMotherBirthDateFlg = checkDate(wkstrText & wkstrShaping, mtxtMotherBirthDate, dt)
        '登録用日付を作成
        wkstrShaping = wkstrShaping.Replace("  ", "01")
        mstrMotherBirthDate = getInputDateText(wkstrText & wkstrShaping, mtxtMotherBirthDate)
    End Sub
#End Region

#Region "妥当な診察日時に変換"
    ''' <summary>
    ''' 妥当な診察日時に変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkDiagnosisDate()
        ' The masked text is parsed with no era prefix, so its literals must form a date the
        ' current culture can read. The result is stored in mdtmDiagnosisDate for the elapsed-days
        ' calculation.
        mblnDiagnosisDateFlg = checkDate(getMaskedText(mtxtDiagnosisDate), mtxtDiagnosisDate, mdtmDiagnosisDate)
    End Sub
#End Region

#Region "妥当な作成日時に変換"
    ''' <summary>
    ''' 妥当な作成日時に変換
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub checkPrintDate()
        ' Same as the diagnosis date check, for the print date field.
        mblnPrintDateFlg = checkDate(getMaskedText(mtxtPrintDate), mtxtPrintDate, mdtmPrintDate)
    End Sub
#End Region

#Region "死亡日時までの年齢の計算"
    ''' <summary>
    ''' 死亡日時までの年齢の計算
    ''' </summary>
    ''' <param name="dtmFromDate">生年月日</param>
    ''' <param name="dtmToDate">計算日（死亡日時)</param>
    ''' <param name="intAge">年齢</param>
    ''' <param name="intMonth">月齢</param>
    ''' <param name="intDay">日齢</param>
    ''' <remarks></remarks>
    Private Sub calculateAge(ByVal dtmFromDate As DateTime, _
                             ByVal dtmToDate As DateTime, _
                             ByRef intAge As Integer, _
                             ByRef intMonth As Integer, _
                             ByRef intDay As Integer)
        ''日付の妥当性チェック
        If mblnPersonBirthDateFlg = False Or mblnDeadDateFlg = False Then Exit Sub
        '暫定年齢選択チェック
        If rdoPersonBirthDate05.Checked = True Then Exit Sub
        '不詳チェック
        If chkDeadDateUnknown.Checked = True Then Exit Sub
        ''年齢の計算
        '経過年数の算出
        intAge = dtmToDate.Year - dtmFromDate.Year
        ' Month*100+day compares month and day as a single number. Birth 2020-03-15 and death
        ' 2021-02-10 give 210-315 < 0, so the age drops from 1 to 0.
        If (dtmToDate.Month * 100 + dtmToDate.Day) - (dtmFromDate.Month * 100 + dtmFromDate.Day) < 0 Then
            intAge -= 1
        End If
        '月齢の算出
        intMonth = dtmToDate.Month - dtmFromDate.Month
        ' In the example, 2-3 = -1 becomes 11 months.
        If intMonth < 0 Then intMonth += 12
        '日齢の算出
        intDay = dtmToDate.Day - dtmFromDate.Day
        ' A negative day difference borrows the days left in the birth month. In the example 10-15
        ' < 0, so the result is 31-15+10 = 26 days and the months go from 11 to 10. The final
        ' answer is 0 years, 10 months, 26 days.
        If intDay < 0 Then
            intDay = DateTime.DaysInMonth(dtmFromDate.Year, dtmFromDate.Month) - dtmFromDate.Day + dtmToDate.Day
            intMonth -= 1
            ' When the month was already 0 before the borrow, it wraps to 11 instead of going
            ' negative.
            If intMonth < 0 Then intMonth = 11
        End If
    End Sub
#End Region

#Region "死亡時日まで年齢をフォームに設定"
    ''' <summary>
    ''' 死亡時日まで年齢をフォームに設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setAge()
        ' Every field that depends on the age is cleared or disabled first. Any early exit below
        ' then leaves the form without a stale age or fetus inputs.
        mtxtJudgeAgeYear.Clear()
        txtJudgeAgeMonthday.Clear()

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

        ' The age box is writable only when one of the guards below stops the calculation. When
        ' the age is computed, the box is read-only.
        mtxtJudgeAgeYear.ReadOnly = If(mblnPersonBirthDateFlg = False OrElse _
                                       rdoPersonBirthDate05.Checked = True OrElse _
                                       mblnDeadDateFlg = False OrElse _
                                       chkDeadDateUnknown.Checked = True, False, True)
        ' The conditions below are the same as the guards in calculateAge. If they fail, mintAge
        ' keeps its previous value.
        Dim dtmBirthdate As DateTime                           '生年月日
        Dim dtmDeaddate As DateTime                            '死亡日
        Dim intMonth As Integer
        Dim intDay As Integer
        '生年月日フラグの判定
        If mblnPersonBirthDateFlg = False Then Exit Sub
        '死亡日フラグの判定
        If mblnDeadDateFlg = False Then Exit Sub
        '暫定年齢選択チェック
        If rdoPersonBirthDate05.Checked = True Then Exit Sub
        '不詳チェック
        If chkDeadDateUnknown.Checked = True Then Exit Sub
        '生年月日の作成
        dtmBirthdate = DateTime.Parse(Format(CInt(mstrPersonBirthDate), "0000/00/00"))
        '死亡日の作成
        dtmDeaddate = DateTime.Parse(Format(CInt(mstrDeadDate), "0000/00/00"))
        '死体検案年齢の計算処理
        calculateAge(dtmBirthdate, dtmDeaddate, mintAge, intMonth, intDay)
        'フォームに設定
        mtxtJudgeAgeYear.Text = mintAge.ToString
        '年齢を赤字に
        If mintAge < 0 Then
            ' A negative age, where the death date falls before the birth date, is shown but
            ' flagged red.
            mtxtJudgeAgeYear.ForeColor = Color.Red
        Else
            mtxtJudgeAgeYear.ForeColor = Color.Black
        End If
        'フォームに設定
        setEnableFetusInfo()
        '1歳未満の場合、月齢を設定
        If mintAge = 0 Then
            ' The month and day parts are added only for an age of 0. For example, 10 months and
            ' 26 days gives "10ケ月26ヶ日".
            If intMonth > 0 Then
                txtJudgeAgeMonthday.Text &= intMonth.ToString() & "ケ月"
            End If
            If intDay > 0 Then
                txtJudgeAgeMonthday.Text &= intDay.ToString() & "ヶ日"
            End If
            ' When the age falls on the exact birth date, the text is set to "0ヶ日" so it is not
            ' left empty.
            If intMonth = 0 And intDay = 0 Then
                txtJudgeAgeMonthday.Text = "0ヶ日"
            End If
        End If
    End Sub
#End Region

#Region "胎児情報を入力できるようにする"
    ''' <summary>
    ''' 胎児情報を入力できるようにする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setEnableFetusInfo()
        ' Fetus and pregnancy inputs are opened only for an age of 0. Each dependent box follows
        ' its controlling option: the fetus count needs type 02, the detail needs state 02, the
        ' mother's date is closed by button 03, and the earlier-result check closes both counts.
        If mintAge = 0 Then
            mtxtFetusWeight.Enabled = True
            rdoFetusType01.Enabled = True
            rdoFetusType02.Enabled = True
            If rdoFetusType02.Checked = True Then
                mtxtFetusCount.Enabled = True
            Else
                mtxtFetusCount.Enabled = False
            End If
            mtxtPregnancyWeek.Enabled = True
            rdoPregnancyStateType01.Enabled = True
            rdoPregnancyStateType02.Enabled = True
            rdoPregnancyStateType03.Enabled = True
            If rdoPregnancyStateType02.Checked = True Then
                txtPregnancyStateDetail.Enabled = True
            Else
                txtPregnancyStateDetail.Enabled = False
            End If
            rdoMotherBirthDate01.Enabled = True
            rdoMotherBirthDate02.Enabled = True
            rdoMotherBirthDate03.Enabled = True
            If rdoMotherBirthDate03.Checked = True Then
                mtxtMotherBirthDate.Enabled = False
            Else
                mtxtMotherBirthDate.Enabled = True
            End If
            chkBeforeResult.Enabled = True
            If chkBeforeResult.Checked = True Then
                mtxtBirthFetusCount.Enabled = False
                mtxtDeadFetsuCount.Enabled = False
            Else
                mtxtBirthFetusCount.Enabled = True
                mtxtDeadFetsuCount.Enabled = True
            End If
        Else
            ' Any other age, negative ones included, closes the same set of controls that setAge
            ' disables.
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
        End If
    End Sub
#End Region

#Region "経過時間を算定"
    ''' <summary>
    ''' 経過時間を算定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setPostmortemProgressTime()
        Dim intDay As Integer           '日数
        Dim dt As DateTime
        ' The result box is cleared first, so any failed guard leaves it empty and not stale.
        txtJudgePostmortemProgressTime.Clear()

        '診察日フラグの判定
        If mblnDiagnosisDateFlg = False Then Exit Sub
        '死亡年月日フラグの判定
        If mblnDeadDateFlg = False Then Exit Sub
        '暫定年齢選択チェック
        If rdoPersonBirthDate05.Checked = True Then Exit Sub
        '不詳チェック
        If chkDeadDateUnknown.Checked = True Then Exit Sub
        '<診察日時>－<死亡年月日＞の該当日数をtxtJudgePostmortemProgressTimeに表示する
        dt = DateTime.Parse(Format(CInt(mstrDeadDate), "0000/00/00"))
        ' TimeSpan.Days counts only whole days and drops any time part of the diagnosis date. For
        ' example, death 2020-05-01 and diagnosis 2020-05-03 10:00 show "2日". A diagnosis before
        ' the death date gives a negative count.
        intDay = mdtmDiagnosisDate.Subtract(dt).Days
        txtJudgePostmortemProgressTime.Text = CStr(intDay) & "日"
    End Sub
#End Region

End Class
