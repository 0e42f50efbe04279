' Handles printing, saving and sending for the edit form. Before printing, executePrint saves the
' entry through checkInputData and saveInputData if it is new or its XML differs from
' mstrInputDataXml. It then opens the report form and waits until that form closes.
' executeSaveAndSend always saves under a newly fetched Seq and then calls sendOdmData.
' sendOdmData builds and sends the ODM file from mstrOdmData and marks each sent record in
' clsCorpseDiagnosis. The processing dialog and mblnProcessDialogFlg are shared across the print
' steps so the dialog is shown once and closed once.
Imports ODM

Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form

#Region "Members"

    '新規データフラグ

    '傾聴中ダイアログ表示フラグ

    '傾聴中ダイアログ

    'ODMテキスト用データ

#End Region

#Region "ExecutePrint"
    Private Sub executePrint(ByVal strReportKbn As String)

        Dim objReport As frmCorpseDiagnosisReport

        Dim objCSCDiag As New clsCorpseDiagnosis
        ' A new dialog is created on every call, so mblnProcessDialogFlg only tracks the dialog of
        ' the current print run.
        mobjProcessDialogForPrint = New frmProcessDialog

        '変更されている場合
        If mblnNewDataFlg OrElse Not (createXmlInputData(mstrSeq).Equals(mstrInputDataXml)) Then

            Dim strMsg As String = "保存後に印刷を行います。よろしいですか？"

            If Not mblnNewDataFlg Then
                strMsg = "データが変更されている為、" & strMsg
                ' A disabled temporary-save button means the save below uses a newly fetched Seq
                ' rather than updating "0000", so the user is warned first.
                If Not btnSaveTemporary.Enabled Then
                    strMsg &= vbCrLf & "※注意※「新たなデータとして確定保存」されます。"
                End If
            End If

            If Not (MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes) Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            '傾聴中ダイアログを表示
            mobjProcessDialogForPrint.Show()
            mblnProcessDialogFlg = True
            Application.DoEvents()

            ' An enabled temporary-save button selects update mode with Seq "0000"; otherwise a
            ' new Seq is taken from getMaxSeq for the appraisal number.
            Dim blnUpdateFlg As Boolean = btnSaveTemporary.Enabled

            Dim strSeq As String
            ' データの入力チェック処理
            If Not checkInputData(blnUpdateFlg) Then
                ' On failed validation or save, the cursor and dialog are reset here because
                ' nothing else will close the dialog once the method exits.
                Me.Cursor = Cursors.Default
                mobjProcessDialogForPrint.Close()
                mblnProcessDialogFlg = False
                Exit Sub
            End If

            strSeq = ""
            If blnUpdateFlg Then
                strSeq = "0000"
            Else
                ' Seqを取得する
                strSeq = objCSCDiag.getMaxSeq(Me.txtAppraisalNo1.Text)
            End If

            If Not saveInputData(strSeq, blnUpdateFlg) Then
                Me.Cursor = Cursors.Default
                mobjProcessDialogForPrint.Close()
                mblnProcessDialogFlg = False
                Exit Sub
            End If

            Me.Cursor = Cursors.Default

        End If

        ' An unchanged record skips the save block, so the dialog is only shown at this point.
        If Not mblnProcessDialogFlg Then
            '傾聴中ダイアログを表示
            mobjProcessDialogForPrint.Show()
            mblnProcessDialogFlg = True
            Application.DoEvents()

        End If

        '印刷画面へ
        objReport = New frmCorpseDiagnosisReport()
        With objReport
            .ReportKbn = strReportKbn
            .AppraisalNo1 = mstrAppraisalNo1
            .Seq = mstrSeq
            .Show()
            '処理終了を待機
            Do
                If Not .LoadFlg Then
                    mobjProcessDialogForPrint.Close()
                    mblnProcessDialogFlg = False
                    Me.Visible = False
                End If
                If .CloseFlg Then
                    Exit Do
                End If
                System.Threading.Thread.Sleep(1)
                Application.DoEvents()
            Loop

        End With

        ' 印刷実行後処理（登録処理・印刷フラグ更新）
        If Not (objCSCDiag.updatePrintFlg(mstrAppraisalNo1, mstrSeq)) Then
            Me.Visible = True
            Exit Sub
        End If

        Me.Visible = True

    End Sub
#End Region

#Region "executeSaveAndSend"
    ''' <summary>
    ''' 保存後に送信する
    ''' </summary>
    ''' <returns></returns>
    Private Function executeSaveAndSend() As Boolean

        Dim blnResult As Boolean = False

        '保存・送信処理
        Dim objCSCDiag As New clsCorpseDiagnosis

        ' データの入力チェック処理
        If Not checkInputData(False) Then
            Return False
        End If

        ' Seqを取得する
        Dim strSeq As String = objCSCDiag.getMaxSeq(Me.txtAppraisalNo1.Text)

        ' Exit Function here returns the default False, the same as the validation failure above.
        If Not saveInputData(strSeq, False) Then
            Exit Function
        End If

        '送信プロセスダイアログ
        Dim objProcessDialogForSend As frmProcessDialog

        ' TopMost is turned off so the send dialog and message boxes can appear above this form,
        ' and it is restored afterward.
        TopMost = False

        objProcessDialogForSend = New frmProcessDialog("送信中．．．", "データを送信中です。")
        objProcessDialogForSend.Show()
        Application.DoEvents()

        blnResult = sendOdmData(mstrOdmData, mstrAppraisalNo1, mstrSeq)

        objProcessDialogForSend.Close()

        If blnResult Then
            MsgBox("送信が完了しました。")
        End If

        TopMost = True

        Return blnResult

    End Function
#End Region

#Region "Odm送信処理"
    Private Function sendOdmData(ByVal strOdmData As String,
                                 ByVal strAppraisalNo1 As String,
                                 ByVal strSeq As String) As Boolean

        Dim sendFlg As Boolean = False

        'ODMオブジェクトの生成
        Dim objOdm As New clsOdm
        Dim objConfigXml As New config

        '設定ファイルの取得
        If objConfigXml.getConfigXml = False Then
            MsgBox("設定ファイルの読み込みに失敗した為、送信が出来ませんでした。")
            Return sendFlg
        End If

        'ODMテキスト作成
        Dim stbOdmData As String = strOdmData.Replace("@@@0@@@", common.gstrSoapUser)

        'ODMファイルの作成
        If objOdm.createOdmXmlFile(stbOdmData, strAppraisalNo1, strSeq) = False Then
            'エラーメッセージは関数内で表示しているのでここではしない
            Return sendFlg
        End If

        'XMLの設定ファイルを格納する
        objOdm.ProjectId = objConfigXml.SoapProjectId       'プロジェクトID
        objOdm.SoapWsdl = objConfigXml.SoapWsdl             '弊社BPから取得した内部パス情報
        objOdm.SoapOdmtransfer = objConfigXml.SoapOdmtransfer '弊社BPから取得した内部パス情報
        objOdm.SoapUri = objConfigXml.SoapUri               'Soapサーバーのドメイン
        objOdm.SoapProxy = objConfigXml.SoapProxy           'プロキシのアドレス、ポートの情報
        objOdm.SoapUser = common.gstrSoapUser                   'ユーザーID
        objOdm.SoapPass = common.gstrSoapPass                   'SOAPパスワード

        'ODM作成後、データを送信する
        If objOdm.sendOdmData Then
            Dim objCSCDiag As New clsCorpseDiagnosis
            ' ODMデータの送信が完了したときシーケンスの更新をする
            For Each strSendedKey As String In objOdm.SendedKey     ' 項目ごとの配列に収める

                Dim strSpArray() As String = strSendedKey.Split(","c)

                ' シーケンス更新処理
                If Not (objCSCDiag.updateSendFlg(strSpArray(0), strSpArray(1), strSpArray(2))) Then
                    MsgBox("送信済フラグの更新に失敗しました。" & vbCrLf & _
                           "鑑定番号１：" & strSpArray(0) & "、" & _
                           "シーケンス：" & strSpArray(1))

                    ' At the first failed flag update, Exit Function returns False even though the
                    ' data was already sent, and later keys are left unmarked.
                    Exit Function
                End If
            Next
            sendFlg = True
        End If

        Return sendFlg
    End Function
#End Region

End Class
