<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTop))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoDspSeq2 = New System.Windows.Forms.RadioButton()
        Me.rdoDspSeq1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnExcelInputData = New System.Windows.Forms.Button()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.grpSaveData = New System.Windows.Forms.GroupBox()
        Me.btnSearchClear = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.grdSearchResult = New System.Windows.Forms.DataGridView()
        Me.鑑定番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSearchText = New System.Windows.Forms.TextBox()
        Me.grpSned = New System.Windows.Forms.GroupBox()
        Me.btnImportCsvData = New System.Windows.Forms.Button()
        Me.btnSendOdmData = New System.Windows.Forms.Button()
        Me.btnConfigSetting = New System.Windows.Forms.Button()
        Me.grpExcel = New System.Windows.Forms.GroupBox()
        Me.btnWriteExcel = New System.Windows.Forms.Button()
        Me.grpPrint = New System.Windows.Forms.GroupBox()
        Me.btnPrintCorpse = New System.Windows.Forms.Button()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnPrintAutopsy = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboDoctor = New System.Windows.Forms.ComboBox()
        Me.grpNew = New System.Windows.Forms.GroupBox()
        Me.btnNewEntry = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpSaveData.SuspendLayout()
        CType(Me.grdSearchResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSned.SuspendLayout()
        Me.grpExcel.SuspendLayout()
        Me.grpPrint.SuspendLayout()
        Me.grpNew.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnEnd)
        Me.Panel1.Controls.Add(Me.grpSaveData)
        Me.Panel1.Controls.Add(Me.grpSned)
        Me.Panel1.Controls.Add(Me.grpExcel)
        Me.Panel1.Controls.Add(Me.grpPrint)
        Me.Panel1.Controls.Add(Me.grpNew)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1271, 804)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoDspSeq2)
        Me.GroupBox2.Controls.Add(Me.rdoDspSeq1)
        Me.GroupBox2.Location = New System.Drawing.Point(854, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(392, 39)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "表示順切り替え"
        '
        'rdoDspSeq2
        '
        Me.rdoDspSeq2.AutoSize = True
        Me.rdoDspSeq2.Location = New System.Drawing.Point(149, 17)
        Me.rdoDspSeq2.Name = "rdoDspSeq2"
        Me.rdoDspSeq2.Size = New System.Drawing.Size(217, 16)
        Me.rdoDspSeq2.TabIndex = 0
        Me.rdoDspSeq2.TabStop = True
        Me.rdoDspSeq2.Text = "上から古い順（最新は下へ表示されます）"
        Me.rdoDspSeq2.UseVisualStyleBackColor = True
        '
        'rdoDspSeq1
        '
        Me.rdoDspSeq1.AutoSize = True
        Me.rdoDspSeq1.Location = New System.Drawing.Point(16, 17)
        Me.rdoDspSeq1.Name = "rdoDspSeq1"
        Me.rdoDspSeq1.Size = New System.Drawing.Size(89, 16)
        Me.rdoDspSeq1.TabIndex = 0
        Me.rdoDspSeq1.TabStop = True
        Me.rdoDspSeq1.Text = "上から最新順"
        Me.rdoDspSeq1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnExcelInputData)
        Me.GroupBox1.Location = New System.Drawing.Point(400, 734)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(211, 61)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "保存されているデータのエクセル出力"
        '
        'btnExcelInputData
        '
        Me.btnExcelInputData.Location = New System.Drawing.Point(6, 22)
        Me.btnExcelInputData.Name = "btnExcelInputData"
        Me.btnExcelInputData.Size = New System.Drawing.Size(198, 23)
        Me.btnExcelInputData.TabIndex = 0
        Me.btnExcelInputData.Text = "保存されているデータのエクセル出力"
        Me.btnExcelInputData.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Location = New System.Drawing.Point(10, 50)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(75, 23)
        Me.btnEnd.TabIndex = 0
        Me.btnEnd.Text = "終了"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'grpSaveData
        '
        Me.grpSaveData.Controls.Add(Me.btnSearchClear)
        Me.grpSaveData.Controls.Add(Me.Label7)
        Me.grpSaveData.Controls.Add(Me.btnSearch)
        Me.grpSaveData.Controls.Add(Me.grdSearchResult)
        Me.grpSaveData.Controls.Add(Me.Label2)
        Me.grpSaveData.Controls.Add(Me.txtSearchText)
        Me.grpSaveData.Location = New System.Drawing.Point(10, 150)
        Me.grpSaveData.Name = "grpSaveData"
        Me.grpSaveData.Size = New System.Drawing.Size(1236, 493)
        Me.grpSaveData.TabIndex = 3
        Me.grpSaveData.TabStop = False
        Me.grpSaveData.Text = "保存されている鑑定データの呼び出し"
        '
        'btnSearchClear
        '
        Me.btnSearchClear.Location = New System.Drawing.Point(1007, 9)
        Me.btnSearchClear.Name = "btnSearchClear"
        Me.btnSearchClear.Size = New System.Drawing.Size(220, 23)
        Me.btnSearchClear.TabIndex = 23
        Me.btnSearchClear.Text = "全例を表示"
        Me.btnSearchClear.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(593, 15)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "保存されているデータの一覧です。下記一覧のデータをクリックするとその過去のデータを呼び出せま" & _
    "す。"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(1164, 33)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(63, 23)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "検索する"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'grdSearchResult
        '
        Me.grdSearchResult.AllowUserToAddRows = False
        Me.grdSearchResult.AllowUserToDeleteRows = False
        Me.grdSearchResult.AllowUserToResizeColumns = False
        Me.grdSearchResult.AllowUserToResizeRows = False
        Me.grdSearchResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdSearchResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.鑑定番号, Me.Column1})
        Me.grdSearchResult.Location = New System.Drawing.Point(5, 58)
        Me.grdSearchResult.MultiSelect = False
        Me.grdSearchResult.Name = "grdSearchResult"
        Me.grdSearchResult.RowHeadersVisible = False
        Me.grdSearchResult.RowTemplate.Height = 21
        Me.grdSearchResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSearchResult.Size = New System.Drawing.Size(1222, 419)
        Me.grdSearchResult.TabIndex = 2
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
        Me.Label2.Location = New System.Drawing.Point(771, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 12)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "（右の検索ボックスにて検索絞り込みができます）"
        '
        'txtSearchText
        '
        Me.txtSearchText.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSearchText.Location = New System.Drawing.Point(1007, 35)
        Me.txtSearchText.Name = "txtSearchText"
        Me.txtSearchText.Size = New System.Drawing.Size(151, 19)
        Me.txtSearchText.TabIndex = 0
        '
        'grpSned
        '
        Me.grpSned.Controls.Add(Me.btnImportCsvData)
        Me.grpSned.Controls.Add(Me.btnSendOdmData)
        Me.grpSned.Controls.Add(Me.btnConfigSetting)
        Me.grpSned.Location = New System.Drawing.Point(1033, 655)
        Me.grpSned.Name = "grpSned"
        Me.grpSned.Size = New System.Drawing.Size(213, 140)
        Me.grpSned.TabIndex = 6
        Me.grpSned.TabStop = False
        Me.grpSned.Text = "管理者用"
        '
        'btnImportCsvData
        '
        Me.btnImportCsvData.ForeColor = System.Drawing.Color.Red
        Me.btnImportCsvData.Location = New System.Drawing.Point(6, 65)
        Me.btnImportCsvData.Name = "btnImportCsvData"
        Me.btnImportCsvData.Size = New System.Drawing.Size(132, 23)
        Me.btnImportCsvData.TabIndex = 21
        Me.btnImportCsvData.Text = "過去データの取り込み"
        Me.btnImportCsvData.UseVisualStyleBackColor = True
        '
        'btnSendOdmData
        '
        Me.btnSendOdmData.ForeColor = System.Drawing.Color.Red
        Me.btnSendOdmData.Location = New System.Drawing.Point(6, 25)
        Me.btnSendOdmData.Name = "btnSendOdmData"
        Me.btnSendOdmData.Size = New System.Drawing.Size(198, 23)
        Me.btnSendOdmData.TabIndex = 0
        Me.btnSendOdmData.Text = "UMINセンターへのデータ送出画面へ"
        Me.btnSendOdmData.UseVisualStyleBackColor = True
        '
        'btnConfigSetting
        '
        Me.btnConfigSetting.ForeColor = System.Drawing.Color.Red
        Me.btnConfigSetting.Location = New System.Drawing.Point(6, 101)
        Me.btnConfigSetting.Name = "btnConfigSetting"
        Me.btnConfigSetting.Size = New System.Drawing.Size(98, 23)
        Me.btnConfigSetting.TabIndex = 19
        Me.btnConfigSetting.Text = "設定データ変更"
        Me.btnConfigSetting.UseVisualStyleBackColor = True
        '
        'grpExcel
        '
        Me.grpExcel.Controls.Add(Me.btnWriteExcel)
        Me.grpExcel.Location = New System.Drawing.Point(400, 655)
        Me.grpExcel.Name = "grpExcel"
        Me.grpExcel.Size = New System.Drawing.Size(211, 61)
        Me.grpExcel.TabIndex = 5
        Me.grpExcel.TabStop = False
        Me.grpExcel.Text = "鑑定例概要エクセル出力"
        '
        'btnWriteExcel
        '
        Me.btnWriteExcel.Location = New System.Drawing.Point(6, 25)
        Me.btnWriteExcel.Name = "btnWriteExcel"
        Me.btnWriteExcel.Size = New System.Drawing.Size(157, 23)
        Me.btnWriteExcel.TabIndex = 0
        Me.btnWriteExcel.Text = "鑑定例概要のエクセル出力"
        Me.btnWriteExcel.UseVisualStyleBackColor = True
        '
        'grpPrint
        '
        Me.grpPrint.Controls.Add(Me.btnPrintCorpse)
        Me.grpPrint.Controls.Add(Me.dtpTo)
        Me.grpPrint.Controls.Add(Me.dtpFrom)
        Me.grpPrint.Controls.Add(Me.Label6)
        Me.grpPrint.Controls.Add(Me.btnPrintAutopsy)
        Me.grpPrint.Controls.Add(Me.Label5)
        Me.grpPrint.Controls.Add(Me.Label4)
        Me.grpPrint.Controls.Add(Me.Label3)
        Me.grpPrint.Controls.Add(Me.cboDoctor)
        Me.grpPrint.Location = New System.Drawing.Point(10, 655)
        Me.grpPrint.Name = "grpPrint"
        Me.grpPrint.Size = New System.Drawing.Size(380, 140)
        Me.grpPrint.TabIndex = 4
        Me.grpPrint.TabStop = False
        Me.grpPrint.Text = "法医解剖一覧・死体検案一覧印刷"
        '
        'btnPrintCorpse
        '
        Me.btnPrintCorpse.Location = New System.Drawing.Point(203, 101)
        Me.btnPrintCorpse.Name = "btnPrintCorpse"
        Me.btnPrintCorpse.Size = New System.Drawing.Size(115, 23)
        Me.btnPrintCorpse.TabIndex = 4
        Me.btnPrintCorpse.Text = "死体検案一覧印刷"
        Me.btnPrintCorpse.UseVisualStyleBackColor = True
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "yyyy年M月d日"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(207, 67)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(133, 19)
        Me.dtpTo.TabIndex = 2
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "yyyy年M月d日"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(45, 67)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(133, 19)
        Me.dtpFrom.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "（医師の選択）"
        '
        'btnPrintAutopsy
        '
        Me.btnPrintAutopsy.Location = New System.Drawing.Point(57, 101)
        Me.btnPrintAutopsy.Name = "btnPrintAutopsy"
        Me.btnPrintAutopsy.Size = New System.Drawing.Size(115, 23)
        Me.btnPrintAutopsy.TabIndex = 3
        Me.btnPrintAutopsy.Text = "法医解剖一覧印刷"
        Me.btnPrintAutopsy.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(343, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "まで"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "期間"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(183, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "から"
        '
        'cboDoctor
        '
        Me.cboDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDoctor.FormattingEnabled = True
        Me.cboDoctor.Location = New System.Drawing.Point(19, 28)
        Me.cboDoctor.Name = "cboDoctor"
        Me.cboDoctor.Size = New System.Drawing.Size(321, 20)
        Me.cboDoctor.TabIndex = 0
        '
        'grpNew
        '
        Me.grpNew.Controls.Add(Me.btnNewEntry)
        Me.grpNew.Location = New System.Drawing.Point(10, 100)
        Me.grpNew.Name = "grpNew"
        Me.grpNew.Size = New System.Drawing.Size(405, 39)
        Me.grpNew.TabIndex = 2
        Me.grpNew.TabStop = False
        Me.grpNew.Text = "新規鑑定入力"
        '
        'btnNewEntry
        '
        Me.btnNewEntry.Location = New System.Drawing.Point(88, 10)
        Me.btnNewEntry.Name = "btnNewEntry"
        Me.btnNewEntry.Size = New System.Drawing.Size(288, 23)
        Me.btnNewEntry.TabIndex = 0
        Me.btnNewEntry.Text = "新規データ入力画面へ"
        Me.btnNewEntry.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(489, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(293, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "法医学データベース起動画面"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(1271, 804)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTop"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "法医学データベース起動画面"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.grpSaveData.ResumeLayout(False)
        Me.grpSaveData.PerformLayout()
        CType(Me.grdSearchResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSned.ResumeLayout(False)
        Me.grpExcel.ResumeLayout(False)
        Me.grpPrint.ResumeLayout(False)
        Me.grpPrint.PerformLayout()
        Me.grpNew.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearchText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grdSearchResult As System.Windows.Forms.DataGridView
    Friend WithEvents 鑑定番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpSaveData As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExcelInputData As System.Windows.Forms.Button
    Friend WithEvents grpSned As System.Windows.Forms.GroupBox
    Friend WithEvents btnSendOdmData As System.Windows.Forms.Button
    Friend WithEvents grpExcel As System.Windows.Forms.GroupBox
    Friend WithEvents btnWriteExcel As System.Windows.Forms.Button
    Friend WithEvents grpPrint As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrintCorpse As System.Windows.Forms.Button
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPrintAutopsy As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents grpNew As System.Windows.Forms.GroupBox
    Friend WithEvents btnNewEntry As System.Windows.Forms.Button
    Friend WithEvents btnConfigSetting As System.Windows.Forms.Button
    Friend WithEvents btnImportCsvData As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDspSeq1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDspSeq2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnSearchClear As System.Windows.Forms.Button
End Class
