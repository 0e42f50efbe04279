''' <summary>
''' Lets a user search ICD10 supplementary codes, pick one from a grid, and optionally attach an
''' occurrence-place code and an activity code chosen from drop-downs. On load, Disp resets the
''' controls, builds the two grid columns, and fills three combo boxes from clsIcdCommon lookups,
''' each with a leading blank entry. The search button then queries matching codes into
''' mobjSupplementaryCodeData and lists them row for row. Picking a row records its index and
''' enables the place and activity combos only when the row's code contains certain
''' letter-plus-two-digit patterns. Select or cancel sets SelectFlg and closes the form, after which
''' the caller reads the chosen values through the read-only properties. mblnLoad is raised while
''' controls are rebuilt so that the selection handler ignores the events this causes.
''' </summary>
Public Class frmIcdCommon
    ''===============================
    ''
    ''   クラス変数
    ''
    ''===============================
    Private mblnLoad As Boolean
    ''' <summary>
    ''' True only when the last search returned at least one row. setDataGridView fills the grid
    ''' only then, so an empty search leaves the grid blank even though mobjSupplementaryCodeData
    ''' still holds the previous result.
    ''' </summary>
    Private mblnDataExists As Boolean = False                                                   ''取得データの有無
    ''' <summary>
    ''' Each flag is True only when its selectData call succeeded with at least one item.
    ''' setComboBox fills a combo from its array only when the flag is set; otherwise the combo
    ''' holds just the blank entry.
    ''' </summary>
    Private mblnTitleCodeDataExists As Boolean = False
    Private mblnPlaceCodeDataExists As Boolean = False
    Private mblnActivityCodeDataExists As Boolean = False
    ''' <summary>
    ''' Rows of the last successful search, in the same order as the grid rows, so a grid row index
    ''' doubles as an index into this array.
    ''' </summary>
    Private mobjSupplementaryCodeData() As clsIcdCommon.DbData                                   ''項目データ
    ''' <summary>
    ''' These lookup arrays are indexed one lower than their combo boxes, because each combo starts
    ''' with a blank entry.
    ''' </summary>
    Private mobjTitleCode() As clsIcdCommon.DbData                                               ''コード
    Private mobjPlaceCode() As clsIcdCommon.DbData                                               ''発生場所コード
    Private mobjActivityCode() As clsIcdCommon.DbData                                            ''活動コード

    ''' <summary>
    ''' Grid row index of the last row picked. SupplementaryCode and SupplementaryCodeName read the
    ''' array at this index, so it only has meaning after a row has been selected.
    ''' </summary>
    Private mintSelectIndex As Integer                                                          ''選択項目のインデックス
    Private mblnSelectFlg As Boolean                                                            ''選択ボタンクリック

    ''===============================
    ''
    ''   パラメータ
    ''
    ''===============================
    '選択ボタンをクリックしたかを返すパラメーターを返します
    Public ReadOnly Property SelectFlg() As Boolean
        Get
            ' Starts False and only btnSelect_Click sets it True; the cancel button sets it False,
            ' so the caller can tell a confirmed choice from any other close.
            Return mblnSelectFlg
        End Get
    End Property
    ''' <summary>ICD10補助コード</summary>
    Public ReadOnly Property SupplementaryCode() As String
        Get
            ' Depends on mintSelectIndex. The select button is enabled only after a row selection
            ' sets that index, so a caller should check SelectFlg before reading this.
            Return mobjSupplementaryCodeData(mintSelectIndex).strCode
        End Get
    End Property
    ''' <summary>ICD10補助コード表記</summary>
    Public ReadOnly Property SupplementaryCodeName() As String
        Get
            Return mobjSupplementaryCodeData(mintSelectIndex).strName
        End Get
    End Property
    ''' <summary>発生場所コード</summary>
    Public ReadOnly Property PlaceCode() As String
        Get
            ''非入力可でない場合
            If (cboIcdPlaceCode.Enabled) AndAlso (cboIcdPlaceCode.SelectedIndex > 0) Then
                ' Combo index 0 is the blank entry added in setComboBox, so list index k maps to
                ' array element k-1; for example SelectedIndex 3 returns "." plus
                ' mobjPlaceCode(2).strCode. The leading dot matches how the entry is displayed. A
                ' disabled combo or the blank entry yields "".
                Return "." & mobjPlaceCode(cboIcdPlaceCode.SelectedIndex - 1).strCode
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>発生場所コード表記</summary>
    Public ReadOnly Property PlaceCodeName() As String
        Get
            ''非入力可でない場合
            If (cboIcdPlaceCode.Enabled) AndAlso (cboIcdPlaceCode.SelectedIndex > 0) Then
                Return mobjPlaceCode(cboIcdPlaceCode.SelectedIndex - 1).strName
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>活動コード</summary>
    Public ReadOnly Property ActivityCode() As String
        Get
            ''非入力可でない場合
            If (cboIcdActivityCode.Enabled) AndAlso (cboIcdActivityCode.SelectedIndex > 0) Then
                ' Uses the same index shift as the place code, but the code is returned without a
                ' leading dot, matching the activity combo's display format.
                Return mobjActivityCode(cboIcdActivityCode.SelectedIndex - 1).strCode
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>活動コード表記</summary>
    Public ReadOnly Property ActivityCodeName() As String
        Get
            ''非入力可でない場合
            If (cboIcdActivityCode.Enabled) AndAlso (cboIcdActivityCode.SelectedIndex > 0) Then
                Return mobjActivityCode(cboIcdActivityCode.SelectedIndex - 1).strName
            Else
                Return ""
            End If
        End Get
    End Property

    ''===============================
    ''
    ''   イベント処理(フォーム)
    ''
    ''===============================
    '' *********************************************************************************
    '' 機能　: フォームのロード処理を行う
    '' 
    '' 引数　: sender 　：イベントを発生したオブジェクト
    ''       : e      　：イベント発生時のマウスの位置.ボタン,クリック数を含む
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub frmIcdCommon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ''画面初期表示
        Call Disp()
    End Sub

    '' *********************************************************************************
    '' 機能　: フォームの表示処理を行う
    '' 
    '' 引数　: sender 　：イベントを発生したオブジェクト
    ''       : e      　：イベント発生時のマウスの位置.ボタン,クリック数を含む
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub frmIcdCommon_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Clears the current cell once the form appears, so no grid row starts out selected and
        ' the select button stays disabled until the user picks a row.
        grdList.CurrentCell = Nothing
    End Sub

    ''===============================
    ''
    ''   イベント処理(ボタン)
    ''
    ''===============================
    '' *********************************************************************************
    '' 機能　: キャンセルボタンクリック
    '' 
    '' 引数　: sender 　：イベントを発生したオブジェクト
    ''       : e      　：イベント発生時のマウスの位置.ボタン,クリック数を含む
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Marks the dialog as cancelled, so the caller should ignore the value properties.
        mblnSelectFlg = False
        'フォームを閉じる
        Me.Close()
    End Sub

    '' *********************************************************************************
    '' 機能　: 検索ボタンクリック
    '' 
    '' 引数　: sender 　：イベントを発生したオブジェクト
    ''       : e      　：イベント発生時のマウスの位置.ボタン,クリック数を含む
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        ' Rebuilding the grid raises SelectionChanged. This flag makes that handler return early,
        ' so it neither reads the array nor enables controls while the rows are being replaced.
        mblnLoad = True

        ''リスト表示
        Call dispGird()

        mblnLoad = False
        Me.Cursor = Cursors.Default
    End Sub

    '' *********************************************************************************
    '' 機能　: 選択ボタンクリック
    '' 
    '' 引数　: sender 　：イベントを発生したオブジェクト
    ''       : e      　：イベント発生時のマウスの位置.ボタン,クリック数を含む
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Set before closing so the caller can see through SelectFlg that a row was confirmed.
        mblnSelectFlg = True
        Me.Close()
    End Sub


    ''    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''   イベント処理(DataGridView)
    ''    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''・・・選択したリストの行数を返します。
    Private Sub grdList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdList.SelectionChanged
        ''初期表示中は実行しない
        If (mblnLoad) Then Exit Sub
        ' The selection can become empty, for example after CurrentCell is cleared; then the
        ' previous index and control states are left untouched.
        If (grdList.SelectedRows.Count > 0) Then
            ' Valid as an array index because rows are added in array order and every column is
            ' NotSortable, so the row order cannot drift from mobjSupplementaryCodeData.
            mintSelectIndex = grdList.SelectedRows.Item(0).Index

            ''選択ボタン有効
            btnSelect.Enabled = True
            ' Each combo is enabled only if the selected code contains one of the patterns tested
            ' by its function. While a combo is disabled, its properties return "" whatever the
            ' combo shows.
            cboIcdPlaceCode.Enabled = setEnabledPlaceCode(mintSelectIndex)
            cboIcdActivityCode.Enabled = setEnabledActivityCode(mintSelectIndex)
        End If
    End Sub

#Region "初期処理"


    '' *********************************************************************************
    '' 機能　: 初期表示処理
    '' 
    '' 引数　: なし
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub Disp()
        ' Guards the whole initialisation, because clearing rows and combos can fire
        ' SelectionChanged before any data exists.
        mblnLoad = True
        ''フォームの初期化
        Call initForm()
        ''リストの初期化
        Call initDataGridView()
        ''コンボボックス表示
        Call dispComboBox()
        mblnLoad = False
    End Sub

    '' *********************************************************************************
    '' 機能　: 画面項目初期化
    '' 
    '' 引数　: なし
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub initForm()

        ''テキスト項目を初期化
        txtIcdSupplementaryCode.Text = ""
        txtName.Text = ""

        ''コンボボックス項目を初期化
        cboIcdTitleCode.Items.Clear()
        cboIcdPlaceCode.Items.Clear()
        cboIcdActivityCode.Items.Clear()

        ''グリッドをクリア
        grdList.Rows.Clear()

        ''選択ボタン初期化
        btnSelect.Enabled = False

        ''発生場所コード、活動コード初期化
        cboIcdPlaceCode.Enabled = False
        ' Both combos stay disabled until the user selects a grid row whose code matches a
        ' pattern.
        cboIcdActivityCode.Enabled = False

    End Sub

    '' *********************************************************************************
    '' 機能　: dataGridViewの初期化
    '' 
    '' 引数　: なし
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub initDataGridView()

        ''グリッドのクリア
        grdList.Rows.Clear()
        ' Columns are rebuilt from scratch so that setDataGridView can add each row as two values,
        ' code then name, in this header order.
        grdList.Columns.Clear()

        ''ヘッダー項目のセット
        Dim column As DataGridViewTextBoxColumn

        Dim strHeader() As String = {"ICD10補助コード", "病名表記"}

        For Each strThisHeader As String In strHeader
            column = New DataGridViewTextBoxColumn

            With column
                .HeaderText = strThisHeader
                '列のソートを無効にする()
                .SortMode = DataGridViewColumnSortMode.NotSortable
            End With

            grdList.Columns.Add(column)
        Next strThisHeader
    End Sub

#End Region

#Region "一覧表示処理"


    '' *********************************************************************************
    '' 機能　: コンボボックスへの値設定
    '' 
    '' 引数　: なし
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub dispComboBox()

        ''データオブジェクト生成
        Dim clsIcd As New clsIcdCommon

        ''-------------------------------
        ''<複写タイトル>のデータ取得
        ''-------------------------------
        ''取得SQL実行
        mblnTitleCodeDataExists = clsIcd.selectData("010", "", "", "") AndAlso (clsIcd.ItemsCount > 0)


        ''-------------------------
        ''取得出来た場合の処理
        ''-------------------------
        If (mblnTitleCodeDataExists) Then

            ''取得データにて処理
            mobjTitleCode = clsIcd.Items

        End If


        ''-------------------------------
        ''<発生場所>のデータ取得
        ''-------------------------------
        ''取得SQL実行
        mblnPlaceCodeDataExists = clsIcd.selectData("020", "", "", "") AndAlso (clsIcd.ItemsCount > 0)

        ''-------------------------
        ''取得出来た場合の処理
        ''-------------------------
        If (mblnPlaceCodeDataExists) Then

            ''取得データにて処理
            mobjPlaceCode = clsIcd.Items
        End If


        ''-------------------------------
        ''<活動>のデータ取得
        ''-------------------------------
        ''取得SQL実行
        mblnActivityCodeDataExists = clsIcd.selectData("030", "", "", "") AndAlso (clsIcd.ItemsCount > 0)


        ''-------------------------
        ''取得出来た場合の処理
        ''-------------------------
        If (mblnActivityCodeDataExists) Then

            ''取得データにて処理
            mobjActivityCode = clsIcd.Items
        End If

        ''コンボボックスセット
        Call setComboBox()
    End Sub

    '' *********************************************************************************
    '' 機能　: dataGridViewへの表示処理
    '' 
    '' 引数　: なし
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub dispGird()

        ''データオブジェクト生成
        Dim clsIcd As New clsIcdCommon

        ' コンボボックスで選択しているコードを取得
        Dim strTitleCode As String = ""

        ''選択ボタン無効
        btnSelect.Enabled = False

        ''発生場所コード、活動コード無効
        cboIcdPlaceCode.Enabled = False
        ' A new search invalidates the previous selection, so the select button and both combos
        ' stay disabled until a row from the new result is picked.
        cboIcdActivityCode.Enabled = False

        ' Index 0 is the blank entry and leaves strTitleCode empty; index k maps to
        ' mobjTitleCode(k-1), so SelectedIndex 1 passes mobjTitleCode(0).strCode.
        If (cboIcdTitleCode.SelectedIndex > 0) Then
            strTitleCode = mobjTitleCode(cboIcdTitleCode.SelectedIndex - 1).strCode
        End If
        ''取得SQL実行
        mblnDataExists = clsIcd.selectData("011", txtIcdSupplementaryCode.Text, strTitleCode, txtName.Text) AndAlso (clsIcd.ItemsCount > 0)

        ''-------------------------
        ''取得出来た場合の処理
        ''-------------------------
        If (mblnDataExists) Then
            ''取得データにて処理
            mobjSupplementaryCodeData = clsIcd.Items
        Else
            ' Shown when the query fails or returns zero rows. The grid is still refreshed below,
            ' so it ends up empty.
            MsgBox("データが存在しません。")
        End If

        ''データグリッドビューのセット
        Call setDataGridView()
    End Sub


    '' *********************************************************************************
    '' 機能　: コンボボックスへの設定
    '' 
    '' 引数　: なし
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub setComboBox()

        Dim i As Integer

        ' Cleared here as well as in initForm, so calling this again never duplicates entries.
        cboIcdTitleCode.Items.Clear()
        cboIcdPlaceCode.Items.Clear()
        cboIcdActivityCode.Items.Clear()

        ''最初に空白をセット
        cboIcdTitleCode.Items.Add("")
        ' The blank first item in every combo lets the properties and dispGird treat SelectedIndex
        ' 0 as "no choice" and subtract one to get the array index.
        cboIcdPlaceCode.Items.Add("")
        cboIcdActivityCode.Items.Add("")

        ''データ取得出来ている場合
        If (mblnTitleCodeDataExists) Then
            With cboIcdTitleCode
                For Each dbdata As clsIcdCommon.DbData In mobjTitleCode
                    ''名称をセット
                    .Items.Add(dbdata.strName)
                Next
            End With

            ''コンボボックスの1番長い文字の長さを取得する
            i = 0
            ' Finds the width in pixels of the widest entry at the combo's font, including the
            ' blank item.
            For Each s As String In cboIcdTitleCode.Items
                i = Math.Max(i, TextRenderer.MeasureText(s, cboIcdTitleCode.Font).Width)
            Next

            ''スクロールバーを表示する場合もあるので20pixelを足しておく
            i += 20

            ''幅をセット
            If (cboIcdTitleCode.Width < i) Then
                ' Only widens, never narrows. If the longest entry measures 180 px, i becomes 200,
                ' so a 150 px box grows to 200 while a 250 px box keeps its width; the drop-down
                ' width below follows the same rule.
                cboIcdTitleCode.Width = i
            End If

            ''ドロップダウンリストの幅を設定
            If (cboIcdTitleCode.DropDownWidth < i) Then
                cboIcdTitleCode.DropDownWidth = i
            End If
        End If

        ''データ取得出来ている場合
        If (mblnPlaceCodeDataExists) Then

            ' Each entry shows "." + code + " " + name. PlaceCode rebuilds the same "." + code
            ' from the array instead of parsing this text.
            For Each dbdata As clsIcdCommon.DbData In mobjPlaceCode
                ''コードと名称をセット
                cboIcdPlaceCode.Items.Add("." & dbdata.strCode & " " & dbdata.strName)
            Next
        End If

        ''データ取得出来ている場合
        If (mblnActivityCodeDataExists) Then

            ' Entries show code + " " + name, with no leading dot.
            For Each dbdata As clsIcdCommon.DbData In mobjActivityCode
                ''コードと名称をセット
                cboIcdActivityCode.Items.Add(dbdata.strCode & " " & dbdata.strName)
            Next
        End If

    End Sub

    '' *********************************************************************************
    '' 機能　: dataGridViewへの設定
    '' 
    '' 引数　: なし
    '' 
    '' 戻り値: なし
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Sub setDataGridView()

        ''Gridクリア
        grdList.Rows.Clear()

        ''該当データ有りの場合
        If (mblnDataExists) Then
            ''雛型データ件数分データセット
            For Each modelData As clsIcdCommon.DbData In mobjSupplementaryCodeData
                ''ICD10補助コードと名称をセット
                grdList.Rows.Add(modelData.strCode, modelData.strName)
            Next
        End If

        ''データグリッドの選択を解除
        grdList.CurrentCell = Nothing
    End Sub


    '' *********************************************************************************
    '' 機能　: 発生場所コードをマスタ検索するかを返します
    '' 
    '' 引数　:　intIndex:選択行番号
    '' 
    '' 戻り値: Boolean:True(マスタ検索)
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Function setEnabledPlaceCode(ByVal intIndex As Integer) As Boolean
        ''コードに"W00"～"W99"の何れの値も含まれない且つ
        ''コードに"X00"～"X99"の何れの値も含まれない且つ
        ''コードに"Y00"～"Y99"の何れの値も含まれない場合
        ''masterに問い合わせ
        Dim blnMatch As Boolean = False

        ''NNNの中身が00～99のパターン
        For m1 As Integer = 0 To 99

            ''コードに「W00」～「W99」がある場合
            If (InStr(mobjSupplementaryCodeData(intIndex).strCode, "W" & Format(m1, "00")) > 0) Then
                ''マッチに設定
                blnMatch = True
                ' InStr finds the pattern anywhere in the code, so "W10" also matches inside a
                ' longer code. The first hit ends the loop, since only a yes/no answer is needed.
                Exit For
            End If
        Next


        ' Each later letter is tried only if no earlier letter matched. For code "X59", the W loop
        ' finds nothing and the X loop stops at 59, so the function returns True.
        If (blnMatch = False) Then
            ''NNNの中身が00～99のパターン
            For m2 As Integer = 0 To 99

                ''コードに「X00」～「X99」がある場合
                If (InStr(mobjSupplementaryCodeData(intIndex).strCode, "X" & Format(m2, "00")) > 0) Then
                    ''マッチに設定
                    blnMatch = True
                    Exit For
                End If
            Next
        End If


        If (blnMatch = False) Then
            ''NNNの中身が00～99のパターン
            For m3 As Integer = 0 To 34
                ' Y06 and Y07 are skipped, so a code whose only pattern is "Y06" leaves blnMatch
                ' False and the place combo disabled, while Y00–Y05 and Y08–Y34 enable it. Y35 and
                ' above never match here.
                If (m3 = 6 Or m3 = 7) Then
                    Continue For
                End If

                ''コードに「Y00」～「Y34」でY06,Y07以外がある場合
                If (InStr(mobjSupplementaryCodeData(intIndex).strCode, "Y" & Format(m3, "00")) > 0) Then
                    ''マッチに設定
                    blnMatch = True
                    Exit For
                End If
            Next
        End If

        ' True enables cboIcdPlaceCode. A code with none of these patterns, including an empty
        ' code, returns False.
        Return blnMatch
    End Function


    '' *********************************************************************************
    '' 機能　: 活動コードをマスタ検索するかを返します
    '' 
    '' 引数　:　intIndex:選択行番号
    '' 
    '' 戻り値: Boolean:True(マスタ検索)
    '' 
    '' 備考　:　
    '' *********************************************************************************
    Private Function setEnabledActivityCode(ByVal intIndex As Integer) As Boolean
        ''コードに"V00"～"V99"の何れの値も含まれない且つ
        ''コードに"W00"～"W99"の何れの値も含まれない且つ
        ''コードに"X00"～"X99"の何れの値も含まれない且つ
        ''コードに"Y00"～"Y99"の何れの値も含まれない場合
        ''masterに問い合わせし
        Dim blnMatch As Boolean = False

        ''NNNの中身が00～99のパターン
        For m1 As Integer = 1 To 99

            ''コードに「V00」～「V99」がある場合
            If (InStr(mobjSupplementaryCodeData(intIndex).strCode, "V" & Format(m1, "00")) > 0) Then
                blnMatch = True
                ' Uses the same substring test as the place function, applied here to V, then W, X
                ' and Y in turn, stopping at the first hit.
                Exit For
            End If
        Next


        If (blnMatch = False) Then

            ''NNNの中身が00～99のパターン
            For m2 As Integer = 0 To 99

                ''コードに「W00」～「W99」がある場合
                If (InStr(mobjSupplementaryCodeData(intIndex).strCode, "W" & Format(m2, "00")) > 0) Then
                    ''マッチに設定
                    blnMatch = True
                    Exit For
                End If
            Next
        End If


        If (blnMatch = False) Then

            ''NNNの中身が00～99のパターン
            For m3 As Integer = 0 To 99

                ''コードに「X00」～「X99」がある場合
                If (InStr(mobjSupplementaryCodeData(intIndex).strCode, "X" & Format(m3, "00")) > 0) Then
                    ''マッチに設定
                    blnMatch = True
                    Exit For
                End If
            Next
        End If

        ' Unlike the place function, this loop does not skip Y06 and Y07, so a code containing
        ' "Y06" enables the activity combo but not the place combo.
        If (blnMatch = False) Then

            ''NNNの中身が00～99のパターン
            For m4 As Integer = 0 To 34

                ''コードに「Y00」～「Y34」がある場合
                If (InStr(mobjSupplementaryCodeData(intIndex).strCode, "Y" & Format(m4, "00")) > 0) Then
                    ''マッチに設定
                    blnMatch = True
                    Exit For
                End If
            Next
        End If
        ' True enables cboIcdActivityCode. The patterns tested here include every pattern of the
        ' place function, so any code that enables the place combo also enables this one.
        Return blnMatch
    End Function
#End Region

End Class
