' Handles the edit form's events and its start-up initialization. Most handlers first return while
' mblnLoad is set. They then keep dependent inputs in step with a choice: option buttons and check
' boxes enable, disable or show detail fields, date and time boxes pass work to shared check
' routines, and some detail boxes are copied into judgement boxes. Lookup buttons open a modal
' picker and copy the chosen code, name and key into text boxes, labels and Tag properties.
' initForm resets every input, applies defaults, sets the starting enabled state and then fixes
' the two fetus table layouts.
Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The PreviewKeyDown handlers from here through txtDeadTerm4 form a fixed Tab chain: Cause1,
    ''' Term1, Cause2, Term2, and so on to Cause5 and Term5. Each handler hops from one box to the
    ''' next.
    ''' </summary>
    Private Sub txtDeadCause1_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadCause1.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            ' Marking Tab as an input key stops the default dialog navigation from acting on it.
            ' The explicit Focus call therefore decides where the cursor lands, whatever the
            ' form's TabIndex order is.
            e.IsInputKey = True
            txtDeadTerm1.Focus()
        End If
    End Sub

    Private Sub txtDeadCause1_TextChanged(sender As Object, e As System.EventArgs) Handles txtDeadCause1.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        ' Any edit to one of the cause boxes reruns setJudgeDeadCause. The same routine is called
        ' from every txtDeadCause TextChanged handler in this file.
        setJudgeDeadCause()
    End Sub

    Private Sub txtDeadCause2_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadCause2.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
            txtDeadTerm2.Focus()
        End If
    End Sub

    Private Sub txtDeadCause2_TextChanged(sender As Object, e As System.EventArgs) Handles txtDeadCause2.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        setJudgeDeadCause()
    End Sub

    Private Sub txtDeadCause3_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadCause3.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
            txtDeadTerm3.Focus()
        End If
    End Sub

    Private Sub txtDeadCause3_TextChanged(sender As Object, e As System.EventArgs) Handles txtDeadCause3.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        setJudgeDeadCause()
    End Sub

    Private Sub txtDeadCause4_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadCause4.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
            txtDeadTerm4.Focus()
        End If
    End Sub

    Private Sub txtDeadCause4_TextChanged(sender As Object, e As System.EventArgs) Handles txtDeadCause4.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        setJudgeDeadCause()
    End Sub

    Private Sub txtDeadCause5_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadCause5.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
            txtDeadTerm5.Focus()
        End If
    End Sub

    Private Sub txtDeadTerm1_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadTerm1.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
            ' Tab from a term box continues to the next cause box, so Term1 leads to Cause2 and
            ' not to a control chosen by tab order.
            txtDeadCause2.Focus()
        End If
    End Sub

    Private Sub txtDeadTerm2_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadTerm2.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
            txtDeadCause3.Focus()
        End If
    End Sub

    Private Sub txtDeadTerm3_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadTerm3.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
            txtDeadCause4.Focus()
        End If
    End Sub

    Private Sub txtDeadTerm4_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDeadTerm4.PreviewKeyDown
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub
        'TABキー
        If e.KeyCode = Keys.Tab Then
            e.IsInputKey = True
            txtDeadCause5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This handler does not look at Checked. It runs on every flip of this option, whether the
    ''' option gains or loses the check, and each time it switches the date panel and detail box
    ''' off.
    ''' </summary>
    Private Sub rdoDeadOpeFlg01_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoDeadOpeFlg01.CheckedChanged
        'フォーム初期化中は処理を行わない
        If mblnLoad = True Then Exit Sub
        '有が選択された時の処理
        pnlDeadOpeDate.Enabled = False
        txtDeadOpeDetail.Enabled = False
    End Sub

    ''' <summary>
    ''' This is the counterpart of the handler above. It also ignores Checked and, on every flip,
    ''' switches the operation date panel and detail box on.
    ''' </summary>
    Private Sub rdoDeadOpeFlg02_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoDeadOpeFlg02.CheckedChanged
        'フォーム初期化中は処理を行わない
        If mblnLoad = True Then Exit Sub
        '無が選択された時の処理
        pnlDeadOpeDate.Enabled = True
        txtDeadOpeDetail.Enabled = True
    End Sub

    Private Sub rdoDeadOpeDate01_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoDeadOpeDate01.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        '不明以外が選択された場合
        If rdoDeadOpeDate01.Checked = False Then Exit Sub

        Call checkDeadOpeDate()
    End Sub

    Private Sub rdoDeadOpeDate02_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoDeadOpeDate02.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        '不明以外が選択された場合
        If rdoDeadOpeDate02.Checked = False Then Exit Sub

        Call checkDeadOpeDate()
    End Sub

    Private Sub rdoDeadOpeDate03_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoDeadOpeDate03.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        ' The third option disables the date box. Choosing either other option enables it again,
        ' because this handler also fires when the third option loses its check.
        If rdoDeadOpeDate03.Checked = True Then
            mtxtDeadOpeDate.Enabled = False
        Else
            mtxtDeadOpeDate.Enabled = True
        End If
    End Sub

    Private Sub mtxtDeadOpeDate_TextChanged(sender As Object, e As System.EventArgs) Handles mtxtDeadOpeDate.TextChanged
        'フォーム初期化中は処理を行わない
        If mblnLoad = True Then Exit Sub

        Call checkDeadOpeDate()
    End Sub

    ''' <summary>
    ''' The first autopsy option disables the autopsy detail box and the second enables it. Neither
    ''' handler checks Checked, so each runs on both directions of its own flip.
    ''' </summary>
    Private Sub rdoDeadAutopsyFlg01_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoDeadAutopsyFlg01.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        txtDeadAutopsyDetail.Enabled = False
    End Sub

    Private Sub rdoDeadAutopsyFlg02_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoDeadAutopsyFlg02.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        txtDeadAutopsyDetail.Enabled = True
    End Sub

    Private Sub txtDeadAutopsyDetail_TextChanged(sender As Object, e As System.EventArgs) Handles txtDeadAutopsyDetail.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        ' This is a one-way copy on every keystroke. Whatever is in txtJudgeAutopsyObservation is
        ' overwritten by the autopsy detail text, and edits to the judgement box do not flow back
        ' through this file.
        txtJudgeAutopsyObservation.Text = txtDeadAutopsyDetail.Text
    End Sub

    Private Sub rdoInjuryDate01_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoInjuryDate01.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        '不明以外が選択された場合
        If rdoInjuryDate01.Checked = False Then Exit Sub

        Call checkInjuryDate()
    End Sub

    Private Sub rdoInjuryDate02_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoInjuryDate02.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        '不明以外が選択された場合
        If rdoInjuryDate02.Checked = False Then Exit Sub

        Call checkInjuryDate()
    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this handler has no mblnLoad check, so it also reacts to option
    ''' changes made while the form is being initialized. Checking the third option disables the
    ''' date, the time, both time options and the since combo together. Checking any other option
    ''' re-enables all five.
    ''' </summary>
    Private Sub rdoInjuryDate03_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoInjuryDate03.CheckedChanged
        If rdoInjuryDate03.Checked = True Then
            mtxtInjuryDate.Enabled = False
            mtxtInjuryTime.Enabled = False
            rdoInjuryTime01.Enabled = False
            rdoInjuryTime02.Enabled = False
            cboInjurySince.Enabled = False
        Else
            mtxtInjuryDate.Enabled = True
            mtxtInjuryTime.Enabled = True
            rdoInjuryTime01.Enabled = True
            rdoInjuryTime02.Enabled = True
            cboInjurySince.Enabled = True
        End If
    End Sub

    Private Sub mtxtInjuryDate_TextChanged(sender As Object, e As System.EventArgs) Handles mtxtInjuryDate.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        Call checkInjuryDate()
    End Sub

    ''' <summary>
    ''' As with the date options, only the option that becomes checked calls checkInjuryTime.
    ''' Switching between the two therefore validates once.
    ''' </summary>
    Private Sub rdoInjuryTime01_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoInjuryTime01.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        '不明以外が選択された場合
        If rdoInjuryTime01.Checked = False Then Exit Sub

        Call checkInjuryTime()
    End Sub

    Private Sub rdoInjuryTime02_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoInjuryTime02.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        '不明以外が選択された場合
        If rdoInjuryTime02.Checked = False Then Exit Sub

        Call checkInjuryTime()
    End Sub

    Private Sub mtxtInjuryTime_TextChanged(sender As Object, e As System.EventArgs) Handles mtxtInjuryTime.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        Call checkInjuryTime()
    End Sub

    Private Sub rdoInjuryPlaceType04_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoInjuryPlaceType04.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        ' The detail box is usable only while the fourth place type is checked. Because this
        ' handler fires on both gain and loss, picking another place type disables it again.
        If rdoInjuryPlaceType04.Checked = True Then
            txtInjuryPlaceTypeDetail.Enabled = True
        Else
            txtInjuryPlaceTypeDetail.Enabled = False
        End If
    End Sub

    Private Sub txtInjuryOpeDetail_TextChanged(sender As Object, e As System.EventArgs) Handles txtInjuryOpeDetail.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        ' The injury operation detail text is mirrored into txtJudgeCaseDetail on each change,
        ' replacing that box's contents.
        txtJudgeCaseDetail.Text = txtInjuryOpeDetail.Text
    End Sub

    Private Sub rdoFetusType02_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoFetusType02.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        ' The fetus count box is enabled only while the second fetus type is selected. Leaving
        ' that option disables it through the same handler.
        If rdoFetusType02.Checked = True Then
            mtxtFetusCount.Enabled = True
        Else
            mtxtFetusCount.Enabled = False
        End If
    End Sub

    Private Sub rdoPregnancyStateType02_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoPregnancyStateType02.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        If rdoPregnancyStateType02.Checked = True Then
            txtPregnancyStateDetail.Enabled = True
        Else
            txtPregnancyStateDetail.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only a newly checked dated option triggers checkMotherBirthDate, so one switch gives one
    ''' check.
    ''' </summary>
    Private Sub rdoMotherBirthDate01_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoMotherBirthDate01.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        '不明以外が選択された場合
        If rdoMotherBirthDate01.Checked = False Then Exit Sub

        Call checkMotherBirthDate()
    End Sub

    Private Sub rdoMotherBirthDate02_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoMotherBirthDate02.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        '不明以外が選択された場合
        If rdoMotherBirthDate02.Checked = False Then Exit Sub

        Call checkMotherBirthDate()
    End Sub

    Private Sub rdoMotherBirthDate03_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoMotherBirthDate03.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        If rdoMotherBirthDate03.Checked = True Then
            mtxtMotherBirthDate.Enabled = False
        Else
            mtxtMotherBirthDate.Enabled = True
        End If
    End Sub

    Private Sub mtxtMotherBirthDate_TextChanged(sender As Object, e As System.EventArgs) Handles mtxtMotherBirthDate.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        Call checkMotherBirthDate()
    End Sub

    Private Sub chkBeforeResult_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkBeforeResult.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        ' While chkBeforeResult is ticked, both the birth count and the stillbirth count boxes are
        ' disabled. Unticking re-enables both.
        If chkBeforeResult.Checked = True Then
            mtxtBirthFetusCount.Enabled = False
            mtxtDeadFetsuCount.Enabled = False
        Else
            mtxtBirthFetusCount.Enabled = True
            mtxtDeadFetsuCount.Enabled = True
        End If
    End Sub

    Private Sub mtxtDiagnosisDate_TextChanged(sender As Object, e As System.EventArgs) Handles mtxtDiagnosisDate.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        ' Each edit to the examination date is checked first. setPostmortemProgressTime is then
        ' recalculated, so it always sees the date that was just checked.
        Call checkDiagnosisDate()
        Call setPostmortemProgressTime()
    End Sub

    Private Sub mtxtPrintDate_TextChanged(sender As Object, e As System.EventArgs) Handles mtxtPrintDate.TextChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        Call checkPrintDate()
    End Sub

    Private Sub chkJudgeAgeUnknown_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkJudgeAgeUnknown.CheckedChanged
        'フォーム初期化中は処理を行わない
        If (mblnLoad = True) Then Exit Sub

        ' Ticking "age unknown" disables both the year box and the month/day box. Unticking
        ' restores them. mintAge is not changed here.
        If chkJudgeAgeUnknown.Checked = True Then
            mtxtJudgeAgeYear.Enabled = False
            txtJudgeAgeMonthday.Enabled = False
        Else
            mtxtJudgeAgeYear.Enabled = True
            txtJudgeAgeMonthday.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This handler has no mblnLoad check, so the "other keyword" labels and box also follow
    ''' chkKeyword25 during initialization. When initAllControl unchecks it, they are hidden.
    ''' </summary>
    Private Sub chkKeyword25_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkKeyword25.CheckedChanged
        If chkKeyword25.Checked = True Then
            lblKeywordOther01.Visible = True
            lblKeywordOther02.Visible = True
            txtKeywordOther.Visible = True
        Else
            lblKeywordOther01.Visible = False
            lblKeywordOther02.Visible = False
            txtKeywordOther.Visible = False
        End If
    End Sub

    Private Sub btnDoctor_Click(sender As Object, e As System.EventArgs) Handles btnDoctor.Click
        ' TopMost is lowered so the modal picker can appear above this form. It is restored once
        ' the picker has closed and been disposed.
        Me.TopMost = False
        Dim objfrmDoctor As New frmDoctor

        objfrmDoctor.ShowDialog()
        If objfrmDoctor.SelectFlg Then
            ' The display name joins surname and given name with a full-width space. The doctor
            ' code goes into Tag so that it travels with the text box, apart from the visible
            ' name.
            txtDoctorName.Text = objfrmDoctor.Surname & "　" & objfrmDoctor._Name
            txtDoctorName.Tag = objfrmDoctor.Code
        End If
        ' ShowDialog leaves the form undisposed when it closes, so the picker is disposed
        ' explicitly after its properties have been read.
        objfrmDoctor.Dispose()
        Me.TopMost = True
    End Sub

    Private Sub mtxtJudgeAgeYear_TextChanged(sender As Object, e As System.EventArgs) Handles mtxtJudgeAgeYear.TextChanged
        'アクティブ時に範囲外の数値によるメッセージの発生をブロック
        If mtxtJudgeAgeYear.ReadOnly Then Exit Sub
        '年齢を保存
        If getMaskedText(mtxtJudgeAgeYear).Length = 0 Then
            ' An empty year is stored as -1 so that "no age entered" stays distinct from an age of
            ' 0. For example, clearing the box gives -1, while typing 0 gives 0.
            mintAge = -1
        Else
            mintAge = CInt(getMaskedText(mtxtJudgeAgeYear))
        End If
        ' Every accepted age change, including a change to empty, is passed on to
        ' setEnableFetusInfo through mintAge.
        setEnableFetusInfo()
    End Sub

    Private Sub lblIcdCode1_MouseHover(sender As Object, e As System.EventArgs) Handles lblIcdCode1.MouseHover
        ' All the ICD labels share ToolTip1. Turning it off, changing the title and turning it
        ' back on makes the title shown match the label under the pointer.
        With ToolTip1
            .Active = False
            .ToolTipTitle = "ICDコード1"
            .Active = True
        End With
    End Sub

    Private Sub lblIcdCode2_MouseHover(sender As Object, e As System.EventArgs) Handles lblIcdCode2.MouseHover
        With ToolTip1
            .Active = False
            .ToolTipTitle = "ICDコード2"
            .Active = True
        End With
    End Sub

    Private Sub lblIcdCode3_MouseHover(sender As Object, e As System.EventArgs) Handles lblIcdCode3.MouseHover
        With ToolTip1
            .Active = False
            .ToolTipTitle = "ICDコード3"
            .Active = True
        End With
    End Sub


    ''' <summary>
    ''' The three ICD buttons follow the same pattern. The ICD-10 code goes into the text box, the
    ''' management number into its Tag, and the notation into the label.
    ''' </summary>
    Private Sub btnIcdCode1_Click(sender As Object, e As System.EventArgs) Handles btnIcdCode1.Click
        Me.TopMost = False
        Dim objfrm As New frmNmain300

        objfrm.ShowDialog()
        If objfrm.SelectFlg Then
            txtIcdCode1.Text = objfrm.Icd10
            txtIcdCode1.Tag = objfrm.Kanrino
            lblIcdCode1.Text = objfrm.Hyoki
            ' The label's own text is also set as its tooltip, so a long notation that does not
            ' fit in the label can still be read in full on hover.
            Me.ToolTip1.SetToolTip(Me.lblIcdCode1, Me.lblIcdCode1.Text)
        End If
        objfrm.Dispose()
        Me.TopMost = True
    End Sub

    Private Sub btnIcdCode2_Click(sender As Object, e As System.EventArgs) Handles btnIcdCode2.Click
        Me.TopMost = False
        Dim objfrm As New frmNmain300

        objfrm.ShowDialog()
        If objfrm.SelectFlg Then
            txtIcdCode2.Text = objfrm.Icd10
            txtIcdCode2.Tag = objfrm.Kanrino
            lblIcdCode2.Text = objfrm.Hyoki
            Me.ToolTip1.SetToolTip(Me.lblIcdCode2, Me.lblIcdCode2.Text)
        End If
        objfrm.Dispose()
        Me.TopMost = True
    End Sub

    Private Sub btnIcdCode3_Click(sender As Object, e As System.EventArgs) Handles btnIcdCode3.Click
        Me.TopMost = False
        Dim objfrm As New frmNmain300

        objfrm.ShowDialog()
        If objfrm.SelectFlg Then
            txtIcdCode3.Text = objfrm.Icd10
            txtIcdCode3.Tag = objfrm.Kanrino
            lblIcdCode3.Text = objfrm.Hyoki
            Me.ToolTip1.SetToolTip(Me.lblIcdCode3, Me.lblIcdCode3.Text)
        End If
        objfrm.Dispose()
        Me.TopMost = True
    End Sub

    Private Sub btnIcdCommon_Click(sender As Object, e As System.EventArgs) Handles btnIcdCommon.Click
        Me.TopMost = False
        Dim objfrm As New frmIcdCommon

        objfrm.ShowDialog()
        If objfrm.SelectFlg Then
            ' Setting these three text boxes fires their TextChanged handlers, which look up and
            ' write the label names. The assignments just below then overwrite those labels with
            ' the names returned by the dialog, so the dialog's names are the ones that remain.
            txtIcdSupplementaryCode.Text = objfrm.SupplementaryCode
            txtIcdPlaceCode.Text = objfrm.PlaceCode
            txtIcdActivityCode.Text = objfrm.ActivityCode
            lblIcdSupplementaryCode.Text = objfrm.SupplementaryCodeName
            lblIcdPlaceCode.Text = objfrm.PlaceCodeName
            lblIcdActivityCode.Text = objfrm.ActivityCodeName
            ' The tooltips are refreshed after the labels so that each tooltip holds the final
            ' name rather than the name found by the lookup.
            With Me.ToolTip1
                .SetToolTip(Me.lblIcdSupplementaryCode, Me.lblIcdSupplementaryCode.Text)
                .SetToolTip(Me.lblIcdPlaceCode, Me.lblIcdPlaceCode.Text)
                .SetToolTip(Me.lblIcdActivityCode, Me.lblIcdActivityCode.Text)
            End With
        End If
        objfrm.Dispose()
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' The code is looked up under the category key passed to selectData, and the first matching
    ''' item's name fills the label. A failed query or an empty result clears the label. The tooltip
    ''' is reset either way so it never shows a stale name.
    ''' </summary>
    Private Sub txtIcdSupplementaryCode_TextChanged(sender As Object, e As System.EventArgs) Handles txtIcdSupplementaryCode.TextChanged
        Dim objIcd As New clsIcdCommon

        If objIcd.selectData("011", txtIcdSupplementaryCode.Text) AndAlso objIcd.ItemsCount > 0 Then
            lblIcdSupplementaryCode.Text = objIcd.Items(0).strName
        Else
            lblIcdSupplementaryCode.Text = ""
        End If
        Me.ToolTip1.SetToolTip(Me.lblIcdSupplementaryCode, Me.lblIcdSupplementaryCode.Text)
    End Sub

    Private Sub txtIcdPlaceCode_TextChanged(sender As Object, e As System.EventArgs) Handles txtIcdPlaceCode.TextChanged
        Dim objIcd As New clsIcdCommon

        ' This is the same lookup as the supplementary code, with a different category key. Only
        ' Items(0) is used, even when more than one row matches.
        If objIcd.selectData("020", txtIcdPlaceCode.Text) AndAlso objIcd.ItemsCount > 0 Then
            lblIcdPlaceCode.Text = objIcd.Items(0).strName
        Else
            lblIcdPlaceCode.Text = ""
        End If
        Me.ToolTip1.SetToolTip(Me.lblIcdPlaceCode, Me.lblIcdPlaceCode.Text)
    End Sub

    Private Sub txtIcdActivityCode_TextChanged(sender As Object, e As System.EventArgs) Handles txtIcdActivityCode.TextChanged
        Dim objIcd As New clsIcdCommon

        ' This is the same lookup again for the activity code, and it likewise runs on every text
        ' change with no mblnLoad check.
        If objIcd.selectData("030", txtIcdActivityCode.Text) AndAlso objIcd.ItemsCount > 0 Then
            lblIcdActivityCode.Text = objIcd.Items(0).strName
        Else
            lblIcdActivityCode.Text = ""
        End If
        Me.ToolTip1.SetToolTip(Me.lblIcdActivityCode, Me.lblIcdActivityCode.Text)
    End Sub


    ''' <summary>
    ''' Each ICD common label sets its own tooltip title on hover, using the same off, set, on
    ''' sequence as the ICD code labels.
    ''' </summary>
    Private Sub lblIcdSupplementaryCode_MouseHover(sender As Object, e As System.EventArgs) Handles lblIcdSupplementaryCode.MouseHover
        With ToolTip1
            .Active = False
            .ToolTipTitle = "補助コード"
            .Active = True
        End With
    End Sub

    Private Sub lblIcdPlaceCode_MouseHover(sender As Object, e As System.EventArgs) Handles lblIcdPlaceCode.MouseHover
        With ToolTip1
            .Active = False
            .ToolTipTitle = "発生場所コード"
            .Active = True
        End With
    End Sub

    Private Sub lblIcdActivityCode_MouseHover(sender As Object, e As System.EventArgs) Handles lblIcdActivityCode.MouseHover
        With ToolTip1
            .Active = False
            .ToolTipTitle = "活動コード"
            .Active = True
        End With
    End Sub


    ''' <summary>
    ''' The order matters. Inputs are cleared first, then defaults are applied, and then
    ''' setInitControlEnableAndVisible runs last. Its Enabled and Visible settings are therefore the
    ''' final ones, whatever the handlers triggered by the defaults may have changed.
    ''' </summary>
    Private Sub initForm()

        'タイトル設定
        lblForensicMedicineName.Text = mobjConfig.ForensicMedicineName

        '全コントロール初期化
        Call initAllControl(Me.Controls)
        'デフォルト設定値
        Call setDefaultInputValue()
        ' setInitControlEnableAndVisible disables the detail fields whose governing defaults do
        ' not call for them, and it switches off the whole fetus, pregnancy and mother section.
        Call setInitControlEnableAndVisible()

        ' 胎児テーブルのプロパティ
        '   - カラムスタイル
        '     - 0　：　割合
        '     - 1　：　絶対値
        '     - 2　：　絶対値
        '   - 幅
        '     - 0　：　47.32
        '     - 1　：　325
        '     - 2　：　249
        tlpFetusInfo1.ColumnStyles(0).SizeType = SizeType.Percent
        ' A Percent column alongside Absolute columns takes whatever width is left. Here the two
        ' fixed columns total 325 + 249 = 574 pixels, and column 0 fills the rest. Because it is
        ' the only Percent column, the value 47.32 scales against nothing else.
        tlpFetusInfo1.ColumnStyles(1).SizeType = SizeType.Absolute
        tlpFetusInfo1.ColumnStyles(2).SizeType = SizeType.Absolute
        tlpFetusInfo1.ColumnStyles(0).Width = 47.32
        tlpFetusInfo1.ColumnStyles(1).Width = 325
        tlpFetusInfo1.ColumnStyles(2).Width = 249

        ' 胎児テーブルのプロパティ
        '   - カラムスタイル
        '     - 0　：　割合
        '     - 1　：　絶対値
        '     - 2　：　絶対値
        '   - 幅
        '     - 0　：　100
        '     - 1　：　143
        '     - 2　：　249
        tlpFetusInfo2.ColumnStyles(0).SizeType = SizeType.Percent
        ' In the second table the fixed columns total 143 + 249 = 392 pixels, and column 0 again
        ' takes the remainder.
        tlpFetusInfo2.ColumnStyles(1).SizeType = SizeType.Absolute
        tlpFetusInfo2.ColumnStyles(2).SizeType = SizeType.Absolute
        tlpFetusInfo2.ColumnStyles(0).Width = 100
        tlpFetusInfo2.ColumnStyles(1).Width = 143
        tlpFetusInfo2.ColumnStyles(2).Width = 249

    End Sub

    ''' <summary>
    ''' This method walks the control tree depth first. A container's children are cleared before
    ''' the container's own type test, so nested panels and group boxes are reset too.
    ''' </summary>
    Private Sub initAllControl(ByVal controls As System.Windows.Forms.Control.ControlCollection)

        Dim objctrl As Control

        '全コントロール初期化
        For Each objctrl In controls

            If objctrl.HasChildren Then
                ' Recursion is the only way controls inside panels are reached, because
                ' ControlCollection lists direct children only.
                Call initAllControl(objctrl.Controls)
            End If

            '       TextBox
            If TypeOf objctrl Is TextBox Then
                ' Clearing the text fires TextChanged. Handlers without an mblnLoad check, such as
                ' the ICD code lookups, therefore run while the form is being reset.
                CType(objctrl, TextBox).Text = ""
                '       MaskedTextBox
            ElseIf TypeOf objctrl Is MaskedTextBox Then
                CType(objctrl, MaskedTextBox).Text = ""
                '       RadioButton
            ElseIf TypeOf objctrl Is RadioButton Then
                ' Unchecking every option button leaves each group with no selection until
                ' setDefaultInputValue chooses one.
                CType(objctrl, RadioButton).Checked = False
                '       CheckBox
            ElseIf TypeOf objctrl Is CheckBox Then
                CType(objctrl, CheckBox).Checked = False
                '       ComboBox
            ElseIf TypeOf objctrl Is ComboBox Then
                CType(objctrl, ComboBox).Text = ""
            End If
        Next

        '医師なし
        txtDoctorName.Tag = ""
        ' The Tag values carry the doctor code and the ICD management numbers. The loop above
        ' clears only Text, so the Tags are blanked separately here.
        txtIcdCode1.Tag = ""
        txtIcdCode2.Tag = ""
        txtIcdCode3.Tag = ""
        'ICDコード名
        lblIcdCode1.Text = ""
        lblIcdCode2.Text = ""
        lblIcdCode3.Text = ""

        'ICD補助コード
        lblIcdSupplementaryCode.Text = ""
        'ICD発生場所コード
        lblIcdPlaceCode.Text = ""
        'ICD活動中コード
        lblIcdActivityCode.Text = ""

    End Sub

    ''' <summary>
    ''' Setting Checked here fires each option's CheckedChanged handler, subject to the mblnLoad
    ''' check in those handlers.
    ''' </summary>
    Private Sub setDefaultInputValue()

        ' 生年月日(日付指定)
        rdoPersonBirthDate01.Checked = True

        ' 生年月日(時刻指定)
        rdoPersonBirthTime01.Checked = True

        ' 死亡時刻(時刻指定)
        rdoDeadTime01.Checked = True

        ' 手術の有無
        rdoDeadOpeFlg01.Checked = True

        ' 解剖の有無
        rdoDeadAutopsyFlg01.Checked = True

        ' 手術日時
        rdoDeadOpeDate01.Checked = True

        ' 受傷・罹患日時(時刻指定)
        rdoInjuryDate01.Checked = True

        ' 受傷時刻(時刻指定)
        rdoInjuryTime01.Checked = True

        ' 胎児
        rdoFetusType01.Checked = True

        ' 妊娠中・出産
        rdoPregnancyStateType01.Checked = True

        ' 母の生年月日
        rdoMotherBirthDate01.Checked = True

        '死体検案日
        mtxtDiagnosisDate.Text = WesternToJapaneseDate(System.DateTime.Today)

        '印刷日
        mtxtPrintDate.Text = mtxtDiagnosisDate.Text

        ' 医療機関住所
        If mobjConfig.UseAddress.Equals("2") Then
            '医師住所を利用
            txtDoctorAddress.Text = mobjConfig.DoctorPref & mobjConfig.DoctorCity & mobjConfig.DoctorStreetName
        Else
            '検案実施場所を利用
            txtDoctorAddress.Text = mobjConfig.ForensicMedicinePref & mobjConfig.ForensicMedicineCity & mobjConfig.ForensicMedicineStreetName
        End If

        ' 血液型検査_有
        rdoBloodType02.Checked = True

        ' アルコール検査_有
        rdoAlcohol02.Checked = True

        ' 一酸化炭素検査_有
        rdoCarbonMonoxide02.Checked = True

        ' トリアージ検査_有
        rdoTriAge02.Checked = True

        ' 病理組織学的検査_有
        rdoTissue02.Checked = True

        ' 精液所見の検査_有
        rdoSemen02.Checked = True

        ' プランクトン検査_有
        rdoPlankton02.Checked = True

        ' 血液生化学的検査_有
        rdoBloodBiochemistry02.Checked = True

        ' DNA型鑑定_有
        rdoDna02.Checked = True

        ' 毒物・医薬品鑑定_有
        rdoPoisonMedicine02.Checked = True

    End Sub

    Private Sub setInitControlEnableAndVisible()

        ' The Enabled settings below act on the defaults already applied. Each detail box stays
        ' off until its governing option or check box enables it through the handlers above.
        btnNewAppraisalNo1.Visible = True

        txtDeadPlaceFacility.Enabled = False

        '死亡日時(手術)
        txtDeadOpeDetail.Enabled = False
        pnlDeadOpeDate.Enabled = False

        'その他
        txtDeadAutopsyDetail.Enabled = False

        'その他
        txtInjuryPlaceTypeDetail.Enabled = False

        '胎児
        mtxtFetusWeight.Enabled = False
        ' The fetus, pregnancy and mother birth date inputs are all disabled here, including the
        ' option buttons themselves. They stay off until other code turns them on, such as
        ' setEnableFetusInfo, which is called after an age change.
        rdoFetusType01.Enabled = False
        rdoFetusType02.Enabled = False
        mtxtFetusCount.Enabled = False
        mtxtPregnancyWeek.Enabled = False

        'その他
        rdoPregnancyStateType01.Enabled = False
        rdoPregnancyStateType02.Enabled = False
        rdoPregnancyStateType03.Enabled = False
        txtPregnancyStateDetail.Enabled = False

        '母の生年月日
        rdoMotherBirthDate03.Enabled = False
        rdoMotherBirthDate02.Enabled = False
        rdoMotherBirthDate01.Enabled = False
        mtxtMotherBirthDate.Enabled = False

        '診断日より前
        chkBeforeResult.Enabled = False

        '出生数
        mtxtBirthFetusCount.Enabled = False

        '死産数
        mtxtDeadFetsuCount.Enabled = False

    End Sub

End Class
