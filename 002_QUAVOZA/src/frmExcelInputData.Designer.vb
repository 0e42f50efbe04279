<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExcelInputData
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcelInputData))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAllClear = New System.Windows.Forms.Button()
        Me.btnAllSelect = New System.Windows.Forms.Button()
        Me.btnSelectSendedData = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.grpSaveData = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.grdList = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.鑑定番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSearchText = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnExcelInputData = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.grpSaveData.SuspendLayout()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnExcelInputData)
        Me.Panel1.Controls.Add(Me.btnAllClear)
        Me.Panel1.Controls.Add(Me.btnAllSelect)
        Me.Panel1.Controls.Add(Me.btnSelectSendedData)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.grpSaveData)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1274, 636)
        Me.Panel1.TabIndex = 0
        '
        'btnAllClear
        '
        Me.btnAllClear.Location = New System.Drawing.Point(292, 79)
        Me.btnAllClear.Name = "btnAllClear"
        Me.btnAllClear.Size = New System.Drawing.Size(75, 23)
        Me.btnAllClear.TabIndex = 5
        Me.btnAllClear.Text = "全解除"
        Me.btnAllClear.UseVisualStyleBackColor = True
        '
        'btnAllSelect
        '
        Me.btnAllSelect.Location = New System.Drawing.Point(211, 79)
        Me.btnAllSelect.Name = "btnAllSelect"
        Me.btnAllSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnAllSelect.TabIndex = 4
        Me.btnAllSelect.Text = "全選択"
        Me.btnAllSelect.UseVisualStyleBackColor = True
        '
        'btnSelectSendedData
        '
        Me.btnSelectSendedData.Location = New System.Drawing.Point(10, 79)
        Me.btnSelectSendedData.Name = "btnSelectSendedData"
        Me.btnSelectSendedData.Size = New System.Drawing.Size(195, 23)
        Me.btnSelectSendedData.TabIndex = 0
        Me.btnSelectSendedData.Text = "UMINセンターへ送信したデータを選択"
        Me.btnSelectSendedData.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBack.Location = New System.Drawing.Point(10, 50)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 0
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'grpSaveData
        '
        Me.grpSaveData.Controls.Add(Me.Label7)
        Me.grpSaveData.Controls.Add(Me.btnSearch)
        Me.grpSaveData.Controls.Add(Me.grdList)
        Me.grpSaveData.Controls.Add(Me.Label2)
        Me.grpSaveData.Controls.Add(Me.txtSearchText)
        Me.grpSaveData.Location = New System.Drawing.Point(10, 150)
        Me.grpSaveData.Name = "grpSaveData"
        Me.grpSaveData.Size = New System.Drawing.Size(1249, 483)
        Me.grpSaveData.TabIndex = 3
        Me.grpSaveData.TabStop = False
        Me.grpSaveData.Text = "保存されている鑑定データの呼び出し"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(517, 15)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "保存されているデータの一覧です。下記一覧のデータで出力するものを選択してください。"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(1180, 33)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(63, 23)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "検索する"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'grdList
        '
        Me.grdList.AllowUserToAddRows = False
        Me.grdList.AllowUserToDeleteRows = False
        Me.grdList.AllowUserToResizeColumns = False
        Me.grdList.AllowUserToResizeRows = False
        Me.grdList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.鑑定番号, Me.Column1})
        Me.grdList.Location = New System.Drawing.Point(5, 58)
        Me.grdList.MultiSelect = False
        Me.grdList.Name = "grdList"
        Me.grdList.RowHeadersVisible = False
        Me.grdList.RowTemplate.Height = 21
        Me.grdList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdList.Size = New System.Drawing.Size(1238, 419)
        Me.grdList.TabIndex = 2
        '
        'Column2
        '
        Me.Column2.HeaderText = "送信対象"
        Me.Column2.Name = "Column2"
        '
        '鑑定番号
        '
        Me.鑑定番号.HeaderText = "鑑定番号"
        Me.鑑定番号.Name = "鑑定番号"
        Me.鑑定番号.Width = 78
        '
        'Column1
        '
        Me.Column1.HeaderText = "死因、概要"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 86
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(787, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 12)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "（右の検索ボックスにて検索絞り込みができます）"
        '
        'txtSearchText
        '
        Me.txtSearchText.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSearchText.Location = New System.Drawing.Point(1023, 35)
        Me.txtSearchText.Name = "txtSearchText"
        Me.txtSearchText.Size = New System.Drawing.Size(151, 19)
        Me.txtSearchText.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(391, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(493, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "法医学データベース保存されているデータ選択画面"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExcelInputData
        '
        Me.btnExcelInputData.Location = New System.Drawing.Point(1061, 79)
        Me.btnExcelInputData.Name = "btnExcelInputData"
        Me.btnExcelInputData.Size = New System.Drawing.Size(198, 23)
        Me.btnExcelInputData.TabIndex = 6
        Me.btnExcelInputData.Text = "保存されているデータのエクセル出力"
        Me.btnExcelInputData.UseVisualStyleBackColor = True
        '
        'frmExcelInputData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnBack
        Me.ClientSize = New System.Drawing.Size(1274, 636)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExcelInputData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "法医学データベース起動画面"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grpSaveData.ResumeLayout(False)
        Me.grpSaveData.PerformLayout()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearchText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdList As System.Windows.Forms.DataGridView
    Friend WithEvents grpSaveData As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnAllClear As System.Windows.Forms.Button
    Friend WithEvents btnAllSelect As System.Windows.Forms.Button
    Friend WithEvents btnSelectSendedData As System.Windows.Forms.Button
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 鑑定番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnExcelInputData As System.Windows.Forms.Button
End Class
