' Opens one diagnosis record for editing and saves, sends, prints or deletes it. A new record is
' one with an empty AppraisalNo1; its number can be auto-assigned from config. An existing record
' is loaded by AppraisalNo1 and Seq through clsCorpseDiagnosis. A caller sets the two key
' properties, then calls showForm. Load fills the controls and clears mblnLoad, and every change
' handler below does nothing until then. After Load, birth and death inputs re-run their checks
' and recompute age and post-mortem elapsed time. The caller can poll LoadFlg and CloseFlg to
' follow the form's lifecycle.
Option Strict Off
Option Explicit On

Imports QUAVOZA.CommonConst.CommonConst
Imports QUAVOZA.CommonConst.QUAVOZAConst
Imports System.Data.SqlClient

Partial Public Class frmEdit
    Inherits System.Windows.Forms.Form

#Region "メンバー変数"

    '画面遷移用フォーム

    '確定後一時保存判断フラグ
    Private mblnPersonBirthDateFlg As Boolean = False
    Private mblnPersonBirthTimeFlg As Boolean = False
    Private mblnDeadDateFlg As Boolean = False
    Private mblnDeadTimeFlg As Boolean = False
    Private mblnDeadOpeDateFlg As Boolean = False
    Private mblnInjuryDateFlg As Boolean = False
    Private mblnInjuryTimeFlg As Boolean = False
    Private mblnMotherBirthDateFlg As Boolean = False
    Private mblnDiagnosisDateFlg As Boolean = False
    Private mblnPrintDateFlg As Boolean = False

    '入力年齢
    Private mintAge As Integer = -1

    '環境設定クラス
    Private mobjConfig As New config

    'ログイン時間
    Private mdtmLoginDate As Date

    ''' <summary>
    ''' Reset to False before each print; executePrint may set it True, and then the click handler
    ''' closes mobjProcessDialogForPrint afterwards.
    ''' </summary>
    Private mblnProcessDialogFlg As Boolean = False
    'ODM出力ファイル出力先
    Private mstrOdmData As String = ""

    ''' <summary>
    ''' Starts True so every CheckedChanged and TextChanged handler in this form returns at once
    ''' while Load fills the controls; Load sets it False as its last state change, and LoadFlg
    ''' exposes it.
    ''' </summary>
    Private mblnLoad As Boolean = True
    ''' <summary>
    ''' Set True only in FormClosed and exposed through CloseFlg, so a caller holding this form can
    ''' tell it has closed.
    ''' </summary>
    Private mblnClose As Boolean = False

    '入力データ

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Key of the record to open; Load treats an empty string as new data, so it must be set before
    ''' showForm raises Load. The new button and the save paths reset it.
    ''' </summary>
    Private mstrAppraisalNo1 As String = ""
    Public Property AppraisalNo1() As String
        Get
            Return mstrAppraisalNo1
        End Get
        Set(ByVal Value As String)
            mstrAppraisalNo1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Second key part, passed with AppraisalNo1 to selectData and deleteData; a decision save
    ''' takes its seq from getMaxSeq instead.
    ''' </summary>
    Private mstrSeq As String = ""
    Public Property Seq() As String
        Get
            Return mstrSeq
        End Get
        Set(ByVal Value As String)
            mstrSeq = Value
        End Set
    End Property

    ''' <summary>
    ''' True from construction until the end of Load.
    ''' </summary>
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

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Both keys start empty, which Load reads as new data unless the caller assigns AppraisalNo1
    ''' and Seq between construction and showForm.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'この呼び出しはデザイナで必要です。
        InitializeComponent()
        '初期化はInitializeComponent()呼び出しの後で追加してください。
        mstrAppraisalNo1 = ""
        mstrSeq = ""
    End Sub
#End Region

#Region "フォームイベント"
    '---------------------------------------------------------------------------
    '　機能：新規画面表示化メソッド
    '　引数：objTopForm　－　呼び出し元フォーム
    '　戻値：なし
    '　機能：新規画面を表示する。
    '---------------------------------------------------------------------------
    Public Sub showForm(ByVal objTopForm As Form, ByVal objProcessDialogForm As Form)
        ' Load dereferences both stored forms, closing the progress dialog and hiding the caller,
        ' so they must be assigned before Show raises Load.
        mobjTopForm = objTopForm
        mobjProcessDialog = objProcessDialogForm
        Me.Show()
    End Sub

    '***************************************************************************
    '*　機能：フォームがアクティブになったら再表示するイベント
    '*　引数：なし
    '*　戻値：なし
    '***************************************************************************
    Private Sub frmEdit_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Kept on top only while active; Deactivate clears TopMost so other windows can come in
        ' front of it.
        Me.TopMost = True
    End Sub

    '***************************************************************************
    '*　機能：フォームが非アクティブになったら最背面に表示するイベント
    '*　引数：なし
    '*　戻値：なし
    '***************************************************************************
    Private Sub frmEdit_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.TopMost = False
    End Sub

    '---------------------------------------------------------------------------
    '　機能：フォームロード時処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '　機能：フォームロード時処理
    '---------------------------------------------------------------------------
    Private Sub frmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        '================================
        'アップデート漏れ対処（画面が開かない対処）
        'サイズ変更
        Dim workingRectangle As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Shrinks the form to fit the primary screen's working area, e.g. a 1200-pixel-high form
        ' on a 1040-pixel working area becomes 1040 high; widths are handled the same way.
        If workingRectangle.Width < Me.Width Then
            Me.Width = workingRectangle.Width
        End If
        If workingRectangle.Height < Me.Height Then
            Me.Height = workingRectangle.Height
        End If
        '================================

        mtxtDiagnosisDate.Text = ""
        ' Both dates start empty here; only the new button fills them with today's date.
        mtxtPrintDate.Text = mtxtDiagnosisDate.Text
        mtxtDeadDate.ResetBackColor()

        'CONFIG.XML読込
        mobjConfig.getConfigXml()

        '画面の初期化
        initForm()

        '呼び出し元画面で選択されたデータが新規かどうか判断
        mblnNewDataFlg = (mstrAppraisalNo1.Length = 0)
        ' Disabled until an existing record has actually been loaded below; config must already be
        ' read, since the branches use AppraisalNo1AutoFlg and its length and alphabet settings.
        btnNewAppraisalNo1.Enabled = False

        ' New data gets an auto-assigned number only if config allows it, and an empty input XML.
        ' Existing data is shown only when selectData returns True and returns at least one item;
        ' only the first item is used. Otherwise the form opens without its values and the new
        ' button stays disabled.
        Dim clsCorpseDiagnosis As New clsCorpseDiagnosis
        If mblnNewDataFlg Then
            '新規データならば検案書番号１を自動採番する
            If mobjConfig.AppraisalNo1AutoFlg Then
                txtAppraisalNo1.Text = clsCorpseDiagnosis.getMaxAppraisalNo1(mobjConfig.AppraisalNo1Length, mobjConfig.AppraisalNo1Alphabet)
            End If
            mstrInputDataXml = ""
        Else
            '既存データならば、データを取得して画面に展開する
            If clsCorpseDiagnosis.selectData(mstrAppraisalNo1, mstrSeq) Then
                If clsCorpseDiagnosis.ItemsCount > 0 Then

                    ' A record that is no longer temporary cannot be saved temporarily again, so
                    ' the button follows its temporary flag.
                    Me.btnSaveTemporary.Enabled = clsCorpseDiagnosis.Items(0).blnTemporaryFlg                    'データの確定・未確定状態にあわせて保存ボタンの可不可を設定

                    '入力データXmlがあるならば展開する
                    Call dispInputData(clsCorpseDiagnosis.Items(0).xmlInputData)
                    ' The doctor code is kept in the Tag, separate from the displayed name text.
                    txtDoctorName.Tag = clsCorpseDiagnosis.Items(0).strDoctorCode
                    mstrInputDataXml = clsCorpseDiagnosis.Items(0).strInputData

                    '新規ボタンをアクティブにする
                    btnNewAppraisalNo1.Enabled = True
                End If
            End If
        End If

        ' The number is editable only for new data with auto-numbering off. Existing data or
        ' auto-numbered new data is read-only, with a white background so it still looks like a
        ' normal field.
        If mblnNewDataFlg = False OrElse mobjConfig.AppraisalNo1AutoFlg = True Then
            '検案書番号１を操作不可にし見た目も通常化
            txtAppraisalNo1.ReadOnly = True
            txtAppraisalNo1.BackColor = Color.White
        Else
            '検案書番号１を操作可にする
            txtAppraisalNo1.ReadOnly = False
        End If

        ' From here on, the change handlers respond to user edits.
        mblnLoad = False

        ' Closing the progress dialog and hiding the caller happen only after loading finishes, so
        ' the caller stays visible during the load.
        mobjProcessDialog.Close()
        mobjTopForm.Visible = False
    End Sub
    Private Sub frmEdit_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Lets the caller see through CloseFlg that the form is gone.
        mblnClose = True
    End Sub

#End Region

#Region "ファンクション"
    '---------------------------------------------------------------------------
    '　機能：戻るボタン押下時処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '　機能：戻るボタン押下時処理
    '---------------------------------------------------------------------------
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Closes without saving; nothing entered is written.
        Me.Close()
    End Sub

    '---------------------------------------------------------------------------
    '　機能：新規データボタン押下時処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '　機能：新規データボタン押下時処理
    '---------------------------------------------------------------------------
    Private Sub btnNewAppraisalNo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewAppraisalNo1.Click
        ' Switches the form to a new record. Clearing both keys makes later saves and deletes
        ' treat it as new. Only the number, the two dates and the button states change; other
        ' entered fields keep their values.
        Me.Visible = False

        mstrAppraisalNo1 = ""
        mstrSeq = ""
        mblnNewDataFlg = True
        ' A new record starts undecided, so temporary save is allowed again even if the loaded
        ' record had disabled it.
        btnSaveTemporary.Enabled = True

        '新規データならば検案書番号１を自動採番する
        If mobjConfig.AppraisalNo1AutoFlg Then
            Dim clsCorpseDiagnosis As New clsCorpseDiagnosis

            txtAppraisalNo1.Text = clsCorpseDiagnosis.getMaxAppraisalNo1(mobjConfig.AppraisalNo1Length, mobjConfig.AppraisalNo1Alphabet)
        Else
            txtAppraisalNo1.Text = ""
            txtAppraisalNo1.ReadOnly = False
        End If

        ' Diagnosis date becomes today converted by WesternToJapaneseDate, and the print date is
        ' copied from it.
        mtxtDiagnosisDate.Text = WesternToJapaneseDate(Date.Today)
        mtxtPrintDate.Text = mtxtDiagnosisDate.Text

        btnNewAppraisalNo1.Enabled = False

        Me.Visible = True
    End Sub

    '---------------------------------------------------------------------------
    '　機能：証印票印刷ボタン押下時処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '　機能：証印票印刷
    '---------------------------------------------------------------------------
    Private Sub btnPrintIssues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintIssues.Click
        ' TopMost is dropped during printing so windows opened by executePrint are not held behind
        ' this form, then restored at the end.
        Me.TopMost = False

        mblnProcessDialogFlg = False

        ' "1" selects the stamp-slip print; the diagnosis button passes "2" to the same routine.
        executePrint("1")

        If mblnProcessDialogFlg = True Then mobjProcessDialogForPrint.Close()

        Me.Cursor = Cursors.Default
        mblnProcessDialogFlg = False

        Me.TopMost = True
    End Sub

    '---------------------------------------------------------------------------
    '　機能：検案書印刷ボタン押下時処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '　機能：検案書印刷
    '---------------------------------------------------------------------------
    Private Sub btnPrintDiagnosis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintDiagnosis.Click
        ' Same sequence as the stamp-slip print, differing only in the "2" passed to executePrint.
        Me.TopMost = False

        mblnProcessDialogFlg = False

        executePrint("2")

        If mblnProcessDialogFlg = True Then mobjProcessDialogForPrint.Close()

        Me.Cursor = Cursors.Default
        mblnProcessDialogFlg = False

        Me.TopMost = True
    End Sub

    '---------------------------------------------------------------------------
    '　機能：確定保存処理後、送信処理を行うボタン押下処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '---------------------------------------------------------------------------
    Private Sub btnSaveAndSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAndSend.Click
        Dim rtn As Boolean

        ' Answering No leaves everything unchanged; the wait cursor covers only the save-and-send
        ' call.
        If MsgBox("保存処理後、すぐにデータの送信処理を行います。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        rtn = executeSaveAndSend()
        Me.Cursor = Cursors.Default

        ' The form closes only when executeSaveAndSend returns True; on failure it stays open with
        ' the entered data.
        If rtn Then
            Me.Close()
        End If
    End Sub

    '---------------------------------------------------------------------------
    '　機能：一時保存ボタン押下処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '---------------------------------------------------------------------------
    Private Sub btnSaveTemporary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTemporary.Click
        '入力値チェック
        If checkInputData(True) = False Then
            ' Temporary save passes True to both checkInputData and saveInputData and always
            ' writes with the fixed seq "0000"; a failed check or save leaves the form open.
            Exit Sub
        End If

        '入力データ保存処理（一時保存）
        If saveInputData("0000", True) = False Then
            Exit Sub
        End If

        MsgBox("一時保存されました。")

        Me.Close()
    End Sub

    '---------------------------------------------------------------------------
    '　機能：確定保存ボタン押下処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '---------------------------------------------------------------------------
    Private Sub btnSaveDecision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDecision.Click
        '入力値チェック
        If checkInputData(False) = False Then
            Exit Sub
        End If

        ' Decision save uses the seq returned by getMaxSeq for the number in the text box, not
        ' mstrSeq, so the saved record's key comes from that lookup, as the "new data" message
        ' says.
        Dim clsCorpseDiagnosis As New clsCorpseDiagnosis

        Dim Seq As String


        '入力データ保存処理（確定保存）
        Seq = clsCorpseDiagnosis.getMaxSeq(txtAppraisalNo1.Text)
        If saveInputData(Seq, False) = False Then
            Exit Sub
        End If

        MsgBox("新たなデータで確定保存されました。")

        Me.Close()
    End Sub

    '---------------------------------------------------------------------------
    '　機能：データ削除ボタン押下処理
    '　引数：sender　－　呼び出し元オブジェクト
    '　　　：e　　　－　イベントオブジェクト
    '　戻値：なし
    '---------------------------------------------------------------------------
    Private Sub btnDeleteData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteData.Click
        '本当に削除してもいいか確認する
        Dim objDeleteConfirm As New frmDeleteConfirm

        ' The dialog is disposed right after its answer is read. Only an explicit No stops the
        ' deletion; every other result goes on to delete.
        Dim objAnswer As DialogResult = objDeleteConfirm.ShowDialog
        objDeleteConfirm.Dispose()
        If objAnswer = DialogResult.No Then
            Exit Sub
        End If

        Dim clsCorpseDiagnosis As New clsCorpseDiagnosis
        ' Deletes by the keys Load used, passing False as the third argument; if deletion fails
        ' the form stays open.
        If clsCorpseDiagnosis.deleteData(mstrAppraisalNo1, mstrSeq, False) = False Then
            Exit Sub
        End If

        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' CheckedChanged fires for both the button losing and the button gaining the check. Handlers
    ''' 01 to 04 act only for the newly checked one, rerunning the birth-date check and the age.
    ''' </summary>
    Private Sub rdoPersonBirthDate01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPersonBirthDate01.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoPersonBirthDate01.Checked = False Then Exit Sub

        checkPersonBirthDate()
        setAge()
    End Sub

    Private Sub rdoPersonBirthDate02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPersonBirthDate02.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoPersonBirthDate02.Checked = False Then Exit Sub

        checkPersonBirthDate()
        setAge()
    End Sub

    Private Sub rdoPersonBirthDate03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPersonBirthDate03.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoPersonBirthDate03.Checked = False Then Exit Sub

        checkPersonBirthDate()
        setAge()
    End Sub

    Private Sub rdoPersonBirthDate04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPersonBirthDate04.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoPersonBirthDate04.Checked = False Then Exit Sub

        checkPersonBirthDate()
        setAge()
    End Sub

    ''' <summary>
    ''' Unlike 01 to 04, this handler acts on both check and uncheck. Checking it disables the birth
    ''' date, time and time-radio inputs, unchecking re-enables them, and the age is recomputed
    ''' either way.
    ''' </summary>
    Private Sub rdoPersonBirthDate05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPersonBirthDate05.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoPersonBirthDate05.Checked = True Then
            mtxtPersonBirthDate.Enabled = False
            mtxtPersonBirthTime.Enabled = False
            rdoPersonBirthTime01.Enabled = False
            rdoPersonBirthTime02.Enabled = False
        Else
            mtxtPersonBirthDate.Enabled = True
            mtxtPersonBirthTime.Enabled = True
            rdoPersonBirthTime01.Enabled = True
            rdoPersonBirthTime02.Enabled = True
        End If

        setAge()
    End Sub

    ''' <summary>
    ''' Every edit of the birth date reruns the check and the age, without waiting for the field to
    ''' be complete.
    ''' </summary>
    Private Sub mtxtPersonBirthDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtPersonBirthDate.TextChanged
        If mblnLoad Then Exit Sub

        checkPersonBirthDate()
        setAge()
    End Sub

    ''' <summary>
    ''' Birth time affects only its own check, not the age, so setAge is not called here.
    ''' </summary>
    Private Sub rdoPersonBirthTime01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPersonBirthTime01.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoPersonBirthTime01.Checked = False Then Exit Sub

        checkPersonBirthTime()
    End Sub

    Private Sub rdoPersonBirthTime02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPersonBirthTime02.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoPersonBirthTime02.Checked = False Then Exit Sub

        checkPersonBirthTime()
    End Sub

    Private Sub mtxtPersonBirthTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtPersonBirthTime.TextChanged
        If mblnLoad Then Exit Sub

        checkPersonBirthTime()
    End Sub

    ''' <summary>
    ''' The death date feeds three results, in order: its check, the age, and the post-mortem
    ''' elapsed time.
    ''' </summary>
    Private Sub mtxtDeadDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtDeadDate.TextChanged
        If mblnLoad Then Exit Sub

        checkDeadDate()
        setAge()
        setPostmortemProgressTime()
    End Sub

    ''' <summary>
    ''' Unknown death date disables every death-time input, including the since and hearsay combos
    ''' and the judged elapsed time. Age and elapsed time are recomputed in both states.
    ''' </summary>
    Private Sub chkDeadDateUnknown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDeadDateUnknown.CheckedChanged
        If mblnLoad Then Exit Sub

        If chkDeadDateUnknown.Checked Then
            mtxtDeadDate.Enabled = False
            mtxtDeadTime.Enabled = False
            rdoDeadTime01.Enabled = False
            rdoDeadTime02.Enabled = False
            cboDeadSince.Enabled = False
            cboDeadHearsay.Enabled = False
            txtJudgePostmortemProgressTime.Enabled = False
        Else
            mtxtDeadDate.Enabled = True
            mtxtDeadTime.Enabled = True
            rdoDeadTime01.Enabled = True
            rdoDeadTime02.Enabled = True
            cboDeadSince.Enabled = True
            cboDeadHearsay.Enabled = True
            txtJudgePostmortemProgressTime.Enabled = True
        End If

        setAge()
        setPostmortemProgressTime()
    End Sub

    Private Sub rdoDeadTime01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadTime01.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoDeadTime01.Checked = False Then Exit Sub

        checkDeadTime()
    End Sub

    Private Sub rdoDeadTime02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadTime02.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoDeadTime02.Checked = False Then Exit Sub

        checkDeadTime()
    End Sub

    Private Sub mtxtDeadTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtDeadTime.TextChanged
        If mblnLoad Then Exit Sub

        checkDeadTime()
    End Sub

    ''' <summary>
    ''' Every change of the hearsay text overwrites txtJudgeAgeDetail, replacing anything typed
    ''' there.
    ''' </summary>
    Private Sub cboDeadHearsay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDeadHearsay.TextChanged
        If mblnLoad Then Exit Sub

        txtJudgeAgeDetail.Text = cboDeadHearsay.Text
    End Sub

    ''' <summary>
    ''' Each place-type button calls setEnableDeadPalaceFacility on both check and uncheck, so
    ''' switching options runs it twice, once per button.
    ''' </summary>
    Private Sub rdoDeadPlaceType01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadPlaceType01.CheckedChanged
        If mblnLoad Then Exit Sub

        setEnableDeadPalaceFacility()
    End Sub

    Private Sub rdoDeadPlaceType02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadPlaceType02.CheckedChanged
        If mblnLoad Then Exit Sub

        setEnableDeadPalaceFacility()
    End Sub

    Private Sub rdoDeadPlaceType03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadPlaceType03.CheckedChanged
        If mblnLoad Then Exit Sub

        setEnableDeadPalaceFacility()
    End Sub

    Private Sub rdoDeadPlaceType04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadPlaceType04.CheckedChanged
        If mblnLoad Then Exit Sub

        setEnableDeadPalaceFacility()
    End Sub

    Private Sub rdoDeadPlaceType05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadPlaceType05.CheckedChanged
        If mblnLoad Then Exit Sub

        setEnableDeadPalaceFacility()
    End Sub

    Private Sub rdoDeadPlaceType06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadPlaceType06.CheckedChanged
        If mblnLoad Then Exit Sub

        setEnableDeadPalaceFacility()
    End Sub

    Private Sub rdoDeadPlaceType07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDeadPlaceType07.CheckedChanged
        If mblnLoad Then Exit Sub

        setEnableDeadPalaceFacility()
    End Sub

End Class
