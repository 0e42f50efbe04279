Imports QUAVOZA.clsCorpseDiagnosis

''' <summary>
''' Lists the latest confirmed cases that have ODM data and are not sent yet, and sends the ticked
''' ones to the registry the way the case screen does.
''' </summary>
Public Class frmSendOdmData
    ''' <summary>
    ''' Set only in FormClosed; a caller reads it through CloseFlg.
    ''' </summary>
    Private mblnClose As Boolean
    ''' <summary>
    ''' Decides whether the grid and the send button are enabled after each Disp.
    ''' </summary>
    Private mblnDataExists As Boolean = False
    ''' <summary>
    ''' The records behind the grid rows, in row order.
    ''' </summary>
    Private mobjDbData As New List(Of DbData)

    'クローズフラグ
    Public ReadOnly Property CloseFlg() As Boolean
        Get
            Return mblnClose
        End Get
    End Property

    'フォームロード
    Private Sub frmSendOdmData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Disp()
    End Sub

    'クローズ
    Private Sub frmSendOdmData_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        mblnClose = True
    End Sub

    '戻るボタンクリック
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    '全選択ボタン
    Private Sub btnAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSelect.Click
        For i As Integer = 0 To grdList.Rows.Count - 1
            ' Column 0 is the checkbox column, which initDataGridView adds first.
            grdList(0, i).Value = True
        Next
    End Sub

    '全解除ボタン
    Private Sub btnAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllClear.Click
        For i As Integer = 0 To grdList.Rows.Count - 1
            grdList(0, i).Value = False
        Next
    End Sub

    '送信ボタン
    Private Sub btnSendOdmData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendOdmData.Click
        If grdList.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Commits a checkbox that is still in edit mode, so the last tick is read with its new
        ' value.
        grdList.EndEdit()
        Dim objTargets As New List(Of DbData)
        For i As Integer = 0 To grdList.Rows.Count - 1
            If CBool(grdList(0, i).Value) Then
                ' Row i maps to mobjDbData(i) because the grid is not sortable and Disp adds the
                ' rows in list order.
                objTargets.Add(mobjDbData(i))
            End If
        Next
        If objTargets.Count = 0 Then
            MsgBox("送信対象のデータが選択されていません。")
            Exit Sub
        End If

        If MsgBox("選択したデータを送信します。よろしいですか？", MsgBoxStyle.YesNo) = vbNo Then
            Exit Sub
        End If

        ' The config is read after the confirmation and before the wait box appears, so a failure
        ' here sends nothing.
        Dim objConfigXml As New config
        '設定ファイルの取得
        If objConfigXml.getConfigXml = False Then
            MsgBox("設定ファイルの読み込みに失敗した為、送信が出来ませんでした。")
            Exit Sub
        End If

        Dim objProcessDialogForSend As New frmProcessDialog("送信中．．．", "データを送信中です。")
        objProcessDialogForSend.Show()
        ' One DoEvents lets the box appear before sendOdmData blocks the UI thread.
        Application.DoEvents()

        Dim blnResult As Boolean = sendOdmData(objTargets, objConfigXml)

        ' The wait box is closed before any message so it does not stay over them.
        objProcessDialogForSend.Close()

        ' On failure there is no message here, because clsOdm or sendOdmData below has already
        ' shown one.
        If blnResult Then
            MsgBox("送信が完了しました。")
        End If

        ' The list is rebuilt after success or failure, so flagged cases drop out and unsent ones
        ' remain.
        Call Disp()
    End Sub

    ''' <summary>
    ''' Sends the cases as frmEdit's sendOdmData does, and flags each one the registry took.
    ''' </summary>
    Private Function sendOdmData(ByVal objTargets As List(Of DbData), ByVal objConfigXml As config) As Boolean
        Dim objOdm As New clsOdm

        'ODMファイルの作成
        For Each objData As DbData In objTargets
            ' The placeholder in the stored ODM text is replaced with the current SOAP user before
            ' the file is written.
            Dim strOdmData As String = objData.strOdmData.Replace(common.cOdmReplaceString_LoginName, common.gstrSoapUser)
            ' Every file is written before anything is sent. One failed write returns False with
            ' nothing sent and nothing flagged.
            If objOdm.createOdmXmlFile(strOdmData, objData.strAppraisalNo1, objData.strSeq) = False Then
                Return False
            End If
        Next

        objOdm.ProjectId = objConfigXml.SoapProjectId
        objOdm.SoapWsdl = objConfigXml.SoapWsdl
        objOdm.SoapOdmtransfer = objConfigXml.SoapOdmtransfer
        objOdm.SoapUri = objConfigXml.SoapUri
        objOdm.SoapProxy = objConfigXml.SoapProxy
        objOdm.SoapUser = common.gstrSoapUser
        objOdm.SoapPass = common.gstrSoapPass

        ' Even when this is False, SendedKey holds the cases accepted before the failure.
        Dim blnSendFlg As Boolean = objOdm.sendOdmData

        ' Cases the registry took are flagged even when a later one failed.
        Dim objCSCDiag As New clsCorpseDiagnosis
        For Each strSendedKey As String In objOdm.SendedKey
            Dim strSpArray() As String = strSendedKey.Split(","c)
            ' The key parts are the appraisal number, the seq and the send number, in the order
            ' clsOdm builds them.
            If Not (objCSCDiag.updateSendFlg(strSpArray(0), strSpArray(1), strSpArray(2))) Then
                MsgBox("送信済フラグの更新に失敗しました。" & vbCrLf & _
                       "鑑定番号１：" & strSpArray(0) & "、" & _
                       "シーケンス：" & strSpArray(1))
                ' Stops at the first flag failure. Accepted cases after it stay unflagged and are
                ' listed again by Disp.
                Return False
            End If
        Next

        Return blnSendFlg
    End Function

    '初期処理
    Private Sub Disp()
        initDataGridView()

        'データ取得
        Dim adb As New clsCorpseDiagnosis
        mobjDbData.Clear()
        ' Only records that are not yet sent and that have stored ODM text are kept for the grid.
        If adb.selectData("", False, False, "1") Then
            For i As Integer = 0 To CInt(adb.ItemsCount) - 1
                If Not adb.Items(i).blnSendFlg AndAlso adb.Items(i).strOdmData.Length > 0 Then
                    mobjDbData.Add(adb.Items(i))
                End If
            Next
        End If
        mblnDataExists = mobjDbData.Count > 0

        For Each objData As DbData In mobjDbData
            ' The save date is a digit string. For example, "20240305143000" becomes "2024/03/05
            ' 14:30:00" through the picture, the parse and the output format.
            grdList.Rows.Add(False, objData.strAppraisalNo1, objData.strAppraisalNo2, objData.strOdmSendNumber, _
                             DateTime.Parse(Format(CLng(objData.strSaveDate), "0000/00/00 00:00:00")).ToString("yyyy/MM/dd HH:mm:ss"), _
                             objData.xmlInputData.strPersonName)
        Next

        ' With no rows, the grid and the send button are disabled; btnSendOdmData_Click also
        ' checks the row count.
        grdList.Enabled = mblnDataExists
        btnSendOdmData.Enabled = mblnDataExists
        grdList.AutoResizeColumns()
    End Sub

    'データグリッドビュー初期化
    Private Sub initDataGridView()
        ' Columns are cleared too because Disp runs again after every send; otherwise the columns
        ' would be added a second time.
        grdList.Rows.Clear()
        grdList.Columns.Clear()

        '選択
        Dim ccCheck As New DataGridViewCheckBoxColumn
        ' Sorting is off in every column so that row indexes keep matching mobjDbData.
        ccCheck.SortMode = DataGridViewColumnSortMode.NotSortable
        ccCheck.HeaderText = "送信対象"
        ' Only the checkbox column is editable.
        ccCheck.ReadOnly = False
        grdList.Columns.Add(ccCheck)

        Dim ccTextLabel As DataGridViewTextBoxColumn
        For Each strHeader As String In New String() {"鑑定番号１", "鑑定番号２", "被験者番号", "保存時刻", "氏名"}
            ccTextLabel = New DataGridViewTextBoxColumn
            With ccTextLabel
                .SortMode = DataGridViewColumnSortMode.NotSortable
                .HeaderText = strHeader
                .ReadOnly = True
            End With
            grdList.Columns.Add(ccTextLabel)
        Next
    End Sub

End Class
