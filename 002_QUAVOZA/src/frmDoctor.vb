' Shows the records fetched by clsDoctor in a surname/name grid and lets the user pick one, add
' one, change one or delete one. After each load or change, dispGird fetches every row again into
' mobjDbData and rebuilds the grid in the same order, so grid row N matches mobjDbData(N).
' mintSelectIndex is taken from the selected grid row and used to index that array. Edit mode
' (mblnUpdFlg) disables the grid so the chosen row cannot change before the update button writes
' it. Closing through select or a double-click sets SelectFlg, and the caller then reads Code,
' Surname and _Name.
Option Strict On
Option Explicit On

Imports ODM

Public Class frmDoctor

    Dim mblnLoad As Boolean                                    'ロード中フラグ
    Dim mblnDataExists As Boolean = False                      'データ存在フラグ
    ''' <summary>
    ''' Its element order is the grid's row order, so a grid row index can be used directly as an
    ''' index into it.
    ''' </summary>
    Dim mobjDbData() As clsDoctor.DbData                       'データベースデータ
    ''' <summary>
    ''' True from the first edit click until a cancel, a successful update or a delete; while it is
    ''' true the grid is disabled.
    ''' </summary>
    Dim mblnUpdFlg As Boolean                                  '更新フラグ
    ''' <summary>
    ''' Copied from the grid's selected row; the same number is used as an index into mobjDbData.
    ''' </summary>
    Dim mintSelectIndex As Integer                             '選択行インデックス
    Dim mblnSelectFlg As Boolean                               '選択フラグ

    ReadOnly Property SelectFlg() As Boolean    '選択フラグプロパティ(読込専用)
        Get
            Return mblnSelectFlg
        End Get
    End Property

    ''' <summary>
    ''' Code, Surname and _Name all read the entry at mintSelectIndex, so read them only when
    ''' SelectFlg is True and data has been loaded.
    ''' </summary>
    ReadOnly Property Code() As String          'コードプロパティ(読込専用)
        Get
            Return mobjDbData(mintSelectIndex).strCode
        End Get
    End Property

    ReadOnly Property Surname() As String         '苗字プロパティ(読込専用)
        Get
            Return mobjDbData(mintSelectIndex).strSurname
        End Get
    End Property

    ReadOnly Property _Name() As String         '名前プロパティ(読込専用) 
        Get
            Return mobjDbData(mintSelectIndex).strName
        End Get
    End Property


    'フォームロード
    Private Sub frmDoctor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Disp()
    End Sub

    '戻るボタンクリック
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mblnSelectFlg = False
        Close()
    End Sub

    '選択ボタンクリック
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        mblnSelectFlg = True
        Close()
    End Sub

    '更新ボタンクリック
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' The button toggles: the first click enters edit mode with the selected row's values, and
        ' a second click cancels and empties the text boxes.
        If mblnUpdFlg Then
            's **** 14.01.28 状態を保持せず一覧選択からに変更
            mblnUpdFlg = False
            '※ 一覧のクリックを有効化
            grdList.Enabled = True
            btnEdit.Text = "変更"
            btnUpdate.Text = "追加"
            txtSurname.Text = ""
            txtName.Text = ""
            'e **** 
        Else
            's **** 14.01.28 状態を保持せず一覧選択からに変更
            ' 一覧選択されている行のデータをテキストボックスに移動
            mblnUpdFlg = True
            '※ 一覧のクリックを無効化
            grdList.Enabled = False
            btnEdit.Text = "解除"
            btnUpdate.Text = "更新"
            ' mintSelectIndex cannot change from here on because the grid is disabled, so the
            ' later update writes to this same row.
            txtSurname.Text = mobjDbData(mintSelectIndex).strSurname
            txtName.Text = mobjDbData(mintSelectIndex).strName
            'e **** 
        End If
    End Sub

    '削除ボタンクリック
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim objDoctor As clsDoctor    '医師
        If MsgBox("削除されますが、よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            objDoctor = New clsDoctor()     'クラスインスタンス生成
            ' If deleteData fails, the grid and edit mode are left as they were.
            If objDoctor.deleteData(mobjDbData(mintSelectIndex).strCode) = False Then
                Exit Sub
            End If
            ' Edit mode is left, so that no later update writes to the row that takes this index.
            If mblnUpdFlg Then Call btnEdit_Click(sender, e)
            ' Fetching the data again realigns mobjDbData with the grid, because the deleted row
            ' shifts the indexes of the rows after it.
            Call dispGird()
        Else
          Exit Sub
        End If
    End Sub


    '追加・更新ボタンクリック
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        '入力チェック
        If Me.checkInputData() = False Then
            Exit Sub
        End If

        ' In edit mode the code of the row fixed at edit start is kept. If the write fails, the
        ' early exit keeps edit mode and the typed text so the user can retry.
        If mblnUpdFlg Then
            ' 更新
            If Me.entryInputData(mobjDbData(mintSelectIndex).strCode) = False Then
                Exit Sub
            End If
            mblnUpdFlg = False
            '※ 一覧のクリックを有効化
            grdList.Enabled = True
            btnEdit.Text = "変更"
            btnUpdate.Text = "追加"
        Else
            ' 追加
            If Me.entryInputData() = False Then
                Exit Sub
            End If
        End If
        ' Reached only after a successful write, so the text boxes are never cleared on a failure.
        txtSurname.Text = ""
        txtName.Text = ""

        Call dispGird()


    End Sub

    '一覧選択
    Private Sub grdList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdList.CellDoubleClick
        If mblnDataExists Then
            ' A RowIndex of -1 means the header was double-clicked, which selects nothing.
            If e.RowIndex = -1 Then
                Exit Sub
            End If
            mblnSelectFlg = True
            Me.Close()
        End If
    End Sub

    '行選択
    Private Sub grdList_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdList.SelectionChanged
        If grdList.SelectedRows.Count > 0 Then
            ' Only the first selected row counts; when nothing is selected, the previous index is
            ' kept.
            mintSelectIndex = grdList.SelectedRows().Item(0).Index
        End If
    End Sub

    'フォームを表示する
    Private Sub Disp()

        mblnLoad = True
        ' The columns must exist before dispGird adds two-value rows, so initDataGridView runs
        ' first.
        Call Me.initForm()
        Call Me.initDataGridView()
        Call Me.dispGird()
        mblnLoad = False
    End Sub

    'フォームを初期化する
    Private Sub initForm()
        txtSurname.Text = ""
        txtName.Text = ""
        btnSelect.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False
    End Sub

    '一覧を初期化する
    Private Sub initDataGridView()

        Dim objColumn As DataGridViewTextBoxColumn  'テキストボックスカラム

        '初期化
        grdList.Rows.Clear()
        grdList.Columns.Clear()

        '苗字カラム追加
        objColumn = New DataGridViewTextBoxColumn()
        objColumn.HeaderText = "苗字"
        ' Sorting is turned off because a sorted grid would no longer match mobjDbData, and the
        ' stored index would point to the wrong record.
        objColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        grdList.Columns.Add(objColumn)

        '名前カラム追加
        objColumn = New DataGridViewTextBoxColumn()
        objColumn.HeaderText = "名前"
        objColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        grdList.Columns.Add(objColumn)

    End Sub

    '一覧設定
    Private Sub dispGird()

        Dim objDoctor As clsDoctor      '医師

        'インスタンス生成
        objDoctor = New clsDoctor()

        '医師マスタ情報取得
        If objDoctor.selectData("") = False OrElse objDoctor.ItemsCount <= 0 Then
            mblnDataExists = False
        Else
            mblnDataExists = True
        End If

        If mblnDataExists Then
            mobjDbData = objDoctor.Items
            btnSelect.Enabled = True
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnSelect.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If

        Call setDataGridView()

    End Sub

    '一覧を反映する
    Private Sub setDataGridView()

        Dim objDbData As clsDoctor.DbData   'データベースデータ

        '初期化
        grdList.Rows.Clear()

        'セット
        If mblnDataExists = True Then
            For Each objDbData In mobjDbData
                grdList.Rows.Add(objDbData.strSurname, objDbData.strName)
            Next
        End If

        grdList.Refresh()

    End Sub

    'チェック
    Private Function checkInputData() As Boolean

        ' The function starts as False and becomes True only when both boxes are filled. If both
        ' are empty, only the surname message shows and the focus goes there.
        checkInputData = False

        '苗字
        If txtSurname.Text.Length = 0 Then
            MsgBox("苗字が未入力です。")
            txtSurname.Focus()
        ElseIf txtName.Text.Length = 0 Then
            MsgBox("名前が未入力です。")
            txtName.Focus()
        Else
            checkInputData = True
        End If

    End Function

    'データ設定
    Private Function entryInputData() As Boolean

        Dim strCode As String
        Dim objDbData As clsDoctor.DbData 'データベースデータ
        Dim objDoctor As clsDoctor        '医師

        strCode = ""
        objDbData = New clsDoctor.DbData() 'データセット
        objDoctor = New clsDoctor()     'クラスインスタンス生成

        entryInputData = False

        ' The new row gets whatever code getMaxCode returns, without any further change.
        strCode = objDoctor.getMaxCode()

        objDbData.strCode = strCode
        objDbData.strSurname = txtSurname.Text
        objDbData.strName = txtName.Text
        ' The insertData result is returned. When it is False, btnUpdate_Click exits early and
        ' keeps the text boxes.
        entryInputData = objDoctor.insertData(objDbData)

    End Function


    'データ設定
    Private Function entryInputData(ByVal strCode As String) As Boolean


        Dim objDbData As clsDoctor.DbData 'データベースデータ
        Dim objDoctor As clsDoctor        '医師

        objDbData = New clsDoctor.DbData() 'データセット
        objDoctor = New clsDoctor()     'クラスインスタンス生成

        entryInputData = False


        ' The existing code is passed in unchanged, so updateData replaces the surname and name of
        ' that record instead of adding a new one.
        objDbData.strCode = strCode
        objDbData.strSurname = txtSurname.Text
        objDbData.strName = txtName.Text

        entryInputData = objDoctor.updateData(objDbData)

    End Function

End Class
