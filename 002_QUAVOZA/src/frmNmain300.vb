' Lets the user search disease name records by six text conditions, shows the matches in a grid
' and reports which one was chosen. A search builds a clsNmain300, keeps the records it returns in
' mobjDbData and copies them row by row into grdList. When the grid selection changes, the
' selected row number is stored, so the array and the grid must stay in the same order. After the
' form closes, the caller checks SelectFlg and, only when it is True, reads Icd10, Kanrino and
' Hyoki, which all index the array with that stored row number.
Option Strict On

Public Class frmNmain300
    Private mblnLoad As Boolean                     '画面初期処理済フラグ
    ''' <summary>
    ''' Set by each search; it guards the double-click handler and decides whether setDataGridView
    ''' adds rows.
    ''' </summary>
    Private mblnDataExists As Boolean = False       '表示データ存在フラグ
    ''' <summary>
    ''' Holds the records of the last search that returned data; a search that finds nothing leaves
    ''' the old array in place while the grid is emptied.
    ''' </summary>
    Private mobjDbData() As clsNmain300.DbData     'DB用クラス変数
    ''' <summary>
    ''' Grid row index used directly as the index into mobjDbData; it starts at 0, so the first
    ''' record is returned unless another row gets selected.
    ''' </summary>
    Private mintSelectIndex As Integer
    Private mblnSelectFlg As Boolean                '選択して画面を閉じた場合True

    '選択して画面を閉じたかどうかの取得用プロパティ
    Public ReadOnly Property SelectFlg() As Boolean
        Get
            Return mblnSelectFlg
        End Get
    End Property

    '選択された原死因のICDコード取得用プロパティ
    Public ReadOnly Property Icd10() As String
        Get
            ' Reads from the array of the last successful search, so the value is only meaningful
            ' when SelectFlg is True; Kanrino and Hyoki work the same way.
            Return mobjDbData(mintSelectIndex).strIcd10
        End Get
    End Property

    '選択された病名管理番号取得用プロパティ
    Public ReadOnly Property Kanrino() As String
        Get
            Return mobjDbData(mintSelectIndex).strKanrino
        End Get
    End Property

    '選択された病名表記取得用プロパティ
    Public ReadOnly Property Hyoki() As String
        Get
            Return mobjDbData(mintSelectIndex).strHyoki
        End Get
    End Property

    ''' <summary>
    ''' フォームLoad時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNmain300_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Disp()
    End Sub

    ''' <summary>
    ''' 戻るボタン押下時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        '選択して画面を閉じるフラグを「False」
        mblnSelectFlg = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' 検索ボタン押下時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        dispGird()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' 選択ボタン押下時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        '選択して画面を閉じるフラグを「True」
        mblnSelectFlg = True
        '画面を閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' データグリッドダブルクリック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdList.CellDoubleClick
        'データが存在しない場合は抜ける
        If mblnDataExists = False Then
            Exit Sub
        End If

        '列見出行をダブルクリックされた場合は抜ける
        If e.RowIndex = -1 Then
            ' A RowIndex of -1 is the column header row, which has no record behind it.
            Exit Sub
        End If

        '選択して画面を閉じるフラグを「True」
        mblnSelectFlg = True
        '画面を閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' データグリッド選択行変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdList.SelectionChanged
        '選択行が存在する場合
        If grdList.SelectedRows.Count > 0 Then
            ' When several rows are selected, only the first counts; an empty selection keeps the
            ' previous index.
            mintSelectIndex = grdList.SelectedRows(0).Index
        End If
    End Sub

    ''' <summary>
    ''' 画面表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Disp()
        'Loadフラグを「initForm実行中」
        mblnLoad = True
        '画面初期化
        initForm()
        'DataGridView初期設定
        initDataGridView()

        'Loadフラグを「initForm実行完了」
        mblnLoad = False
    End Sub

    ''' <summary>
    ''' 初期表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initForm()
        txtHyoki.Text = ""
        txtHyoki_kn.Text = ""
        txtKanrino.Text = ""
        txtKokancd.Text = ""
        txtResedencd.Text = ""
        txtIcd10.Text = ""
        grdList.Rows.Clear()
        btnSelect.Enabled = False
    End Sub

    ''' <summary>
    ''' データグリッド初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initDataGridView()
        grdList.Rows.Clear()
        grdList.Columns.Clear()

        '列の定義情報
        Dim Colums() As String = { _
            "ICD10", "病名管理番号", _
            "病名表記", "病名表記カナ", _
            "病名交換用コード", "レセ電算コード"}

        Dim clmData As System.Windows.Forms.DataGridViewTextBoxColumn

        'データグリッド作成
        For Each strClm As String In Colums
            clmData = New System.Windows.Forms.DataGridViewTextBoxColumn
            clmData.HeaderText = strClm
            ' Sorting is turned off so that grid row indexes stay equal to array indexes, which
            ' Icd10, Kanrino and Hyoki rely on.
            clmData.SortMode = DataGridViewColumnSortMode.NotSortable

            ' Column order here must match the order of values passed to Rows.Add in
            ' setDataGridView.
            grdList.Columns.Add(clmData)
        Next

    End Sub

    ''' <summary>
    ''' データグリッド表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dispGird()
        ' AndAlso reads ItemsCount only when selectData reports success; a success with zero items
        ' still counts as no data, so the message is shown and the select button is disabled.
        Dim objNmain300 As New clsNmain300
        '検索条件を設定してデータ取得
        mblnDataExists = objNmain300.selectData(txtHyoki.Text, txtHyoki_kn.Text, txtKanrino.Text, txtKokancd.Text, _
                                                txtResedencd.Text, txtIcd10.Text) AndAlso objNmain300.ItemsCount > 0
        'データが取得出来た場合
        If mblnDataExists Then
            'インスタンスを保持
            mobjDbData = objNmain300.Items
            '選択ボタン有効
            btnSelect.Enabled = True
        Else
            'データが存在しない場合
            MsgBox("データが存在しません。")
            '選択ボタン無効
            btnSelect.Enabled = False
        End If

        'データグリッド表示
        setDataGridView()
    End Sub

    ''' <summary>
    ''' 検索データをデータグリッドに設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setDataGridView()
        ' Rows are cleared first, so a search with no results leaves an empty grid instead of the
        ' previous results.
        grdList.Rows.Clear()
        'インスタンスをデータグリッドに設定

        If mblnDataExists Then
            For Each stcClass As clsNmain300.DbData In mobjDbData
                grdList.Rows.Add(stcClass.strIcd10, stcClass.strKanrino, stcClass.strHyoki, _
                                 stcClass.strHyoki_kn, stcClass.strKokancd, stcClass.strResedencd)
            Next
        End If

        grdList.Refresh()
    End Sub

End Class
