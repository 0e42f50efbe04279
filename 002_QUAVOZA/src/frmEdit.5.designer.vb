Partial Class frmEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdit))
        '
        'txtIcdCode2
        '
        Me.txtIcdCode2.Name = "txtIcdCode2"
        Me.txtIcdCode2.Size = New System.Drawing.Size(66, 19)
        Me.txtIcdCode2.TabIndex = 4
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(206, 53)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(11, 12)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "2"
        '
        'txtIcdCode1
        '
        Me.txtIcdCode1.BackColor = System.Drawing.Color.White
        Me.txtIcdCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIcdCode1.Location = New System.Drawing.Point(110, 48)
        Me.txtIcdCode1.Name = "txtIcdCode1"
        Me.txtIcdCode1.Size = New System.Drawing.Size(66, 19)
        Me.txtIcdCode1.TabIndex = 2
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(3, 51)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(105, 12)
        Me.Label78.TabIndex = 1
        Me.Label78.Text = "原死因のICDコード:1"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(5, 3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(42, 12)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "ICD-10"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel45, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(830, 997)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(414, 230)
        Me.TableLayoutPanel1.TabIndex = 29
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.lblKeywordOther02)
        Me.Panel45.Controls.Add(Me.lblKeywordOther01)
        Me.Panel45.Controls.Add(Me.txtKeywordOther)
        Me.Panel45.Controls.Add(Me.chkKeyword25)
        Me.Panel45.Controls.Add(Me.chkKeyword24)
        Me.Panel45.Controls.Add(Me.chkKeyword23)
        Me.Panel45.Controls.Add(Me.chkKeyword16)
        Me.Panel45.Controls.Add(Me.chkKeyword20)
        Me.Panel45.Controls.Add(Me.chkKeyword18)
        Me.Panel45.Controls.Add(Me.chkKeyword17)
        Me.Panel45.Controls.Add(Me.chkKeyword13)
        Me.Panel45.Controls.Add(Me.chkKeyword12)
        Me.Panel45.Controls.Add(Me.chkKeyword14)
        Me.Panel45.Controls.Add(Me.chkKeyword22)
        Me.Panel45.Controls.Add(Me.chkKeyword11)
        Me.Panel45.Controls.Add(Me.chkKeyword15)
        Me.Panel45.Controls.Add(Me.chkKeyword21)
        Me.Panel45.Controls.Add(Me.chkKeyword19)
        Me.Panel45.Controls.Add(Me.chkKeyword10)
        Me.Panel45.Controls.Add(Me.chkKeyword09)
        Me.Panel45.Controls.Add(Me.chkKeyword05)
        Me.Panel45.Controls.Add(Me.chkKeyword07)
        Me.Panel45.Controls.Add(Me.chkKeyword06)
        Me.Panel45.Controls.Add(Me.chkKeyword03)
        Me.Panel45.Controls.Add(Me.chkKeyword04)
        Me.Panel45.Controls.Add(Me.chkKeyword08)
        Me.Panel45.Controls.Add(Me.chkKeyword02)
        Me.Panel45.Controls.Add(Me.chkKeyword01)
        Me.Panel45.Controls.Add(Me.Label85)
        Me.Panel45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel45.Location = New System.Drawing.Point(2, 2)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(410, 226)
        Me.Panel45.TabIndex = 0
        '
        'lblKeywordOther02
        '
        Me.lblKeywordOther02.AutoSize = True
        Me.lblKeywordOther02.Location = New System.Drawing.Point(379, 204)
        Me.lblKeywordOther02.Name = "lblKeywordOther02"
        Me.lblKeywordOther02.Size = New System.Drawing.Size(11, 12)
        Me.lblKeywordOther02.TabIndex = 57
        Me.lblKeywordOther02.Text = "）"
        '
        'lblKeywordOther01
        '
        Me.lblKeywordOther01.AutoSize = True
        Me.lblKeywordOther01.Location = New System.Drawing.Point(122, 204)
        Me.lblKeywordOther01.Name = "lblKeywordOther01"
        Me.lblKeywordOther01.Size = New System.Drawing.Size(11, 12)
        Me.lblKeywordOther01.TabIndex = 56
        Me.lblKeywordOther01.Text = "（"
        '
        'txtKeywordOther
        '
        Me.txtKeywordOther.AllowDrop = True
        Me.txtKeywordOther.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKeywordOther.Location = New System.Drawing.Point(132, 200)
        Me.txtKeywordOther.Name = "txtKeywordOther"
        Me.txtKeywordOther.Size = New System.Drawing.Size(244, 19)
        Me.txtKeywordOther.TabIndex = 25
        '
        'chkKeyword25
        '
        Me.chkKeyword25.AutoSize = True
        Me.chkKeyword25.Location = New System.Drawing.Point(7, 203)
        Me.chkKeyword25.Name = "chkKeyword25"
        Me.chkKeyword25.Size = New System.Drawing.Size(113, 16)
        Me.chkKeyword25.TabIndex = 24
        Me.chkKeyword25.Text = "その他のキーワード"
        Me.chkKeyword25.UseVisualStyleBackColor = True
        '
        'chkKeyword24
        '
        Me.chkKeyword24.AutoSize = True
        Me.chkKeyword24.Location = New System.Drawing.Point(252, 183)
        Me.chkKeyword24.Name = "chkKeyword24"
        Me.chkKeyword24.Size = New System.Drawing.Size(72, 16)
        Me.chkKeyword24.TabIndex = 23
        Me.chkKeyword24.Text = "死体現象"
        Me.chkKeyword24.UseVisualStyleBackColor = True
        '
        'chkKeyword23
        '
        Me.chkKeyword23.AutoSize = True
        Me.chkKeyword23.Location = New System.Drawing.Point(169, 183)
        Me.chkKeyword23.Name = "chkKeyword23"
        Me.chkKeyword23.Size = New System.Drawing.Size(72, 16)
        Me.chkKeyword23.TabIndex = 22
        Me.chkKeyword23.Text = "精神疾患"
        Me.chkKeyword23.UseVisualStyleBackColor = True
        '
        'chkKeyword16
        '
        Me.chkKeyword16.AutoSize = True
        Me.chkKeyword16.Location = New System.Drawing.Point(7, 139)
        Me.chkKeyword16.Name = "chkKeyword16"
        Me.chkKeyword16.Size = New System.Drawing.Size(152, 16)
        Me.chkKeyword16.TabIndex = 15
        Me.chkKeyword16.Text = "事故及び災害（労災含む）"
        Me.chkKeyword16.UseVisualStyleBackColor = True
        '
        'chkKeyword20
        '
        Me.chkKeyword20.AutoSize = True
        Me.chkKeyword20.Location = New System.Drawing.Point(169, 161)
        Me.chkKeyword20.Name = "chkKeyword20"
        Me.chkKeyword20.Size = New System.Drawing.Size(48, 16)
        Me.chkKeyword20.TabIndex = 19
        Me.chkKeyword20.Text = "独居"
        Me.chkKeyword20.UseVisualStyleBackColor = True
        '
        'chkKeyword18
        '
        Me.chkKeyword18.AutoSize = True
        Me.chkKeyword18.Location = New System.Drawing.Point(252, 139)
        Me.chkKeyword18.Name = "chkKeyword18"
        Me.chkKeyword18.Size = New System.Drawing.Size(48, 16)
        Me.chkKeyword18.TabIndex = 17
        Me.chkKeyword18.Text = "他殺"
        Me.chkKeyword18.UseVisualStyleBackColor = True
        '
        'chkKeyword17
        '
        Me.chkKeyword17.AutoSize = True
        Me.chkKeyword17.Location = New System.Drawing.Point(169, 139)
        Me.chkKeyword17.Name = "chkKeyword17"
        Me.chkKeyword17.Size = New System.Drawing.Size(48, 16)
        Me.chkKeyword17.TabIndex = 16
        Me.chkKeyword17.Text = "自殺"
        Me.chkKeyword17.UseVisualStyleBackColor = True
        '
        'chkKeyword13
        '
        Me.chkKeyword13.AutoSize = True
        Me.chkKeyword13.Location = New System.Drawing.Point(7, 117)
        Me.chkKeyword13.Name = "chkKeyword13"
        Me.chkKeyword13.Size = New System.Drawing.Size(48, 16)
        Me.chkKeyword13.TabIndex = 12
        Me.chkKeyword13.Text = "溺水"
        Me.chkKeyword13.UseVisualStyleBackColor = True
        '
        'chkKeyword12
        '
        Me.chkKeyword12.AutoSize = True
        Me.chkKeyword12.Location = New System.Drawing.Point(252, 95)
        Me.chkKeyword12.Name = "chkKeyword12"
        Me.chkKeyword12.Size = New System.Drawing.Size(89, 16)
        Me.chkKeyword12.TabIndex = 11
        Me.chkKeyword12.Text = "その他の窒息"
        Me.chkKeyword12.UseVisualStyleBackColor = True
        '
        'chkKeyword14
        '
        Me.chkKeyword14.AutoSize = True
        Me.chkKeyword14.Location = New System.Drawing.Point(169, 117)
        Me.chkKeyword14.Name = "chkKeyword14"
        Me.chkKeyword14.Size = New System.Drawing.Size(72, 16)
        Me.chkKeyword14.TabIndex = 13
        Me.chkKeyword14.Text = "医療関連"
        Me.chkKeyword14.UseVisualStyleBackColor = True
        '
        'chkKeyword22
        '
        Me.chkKeyword22.AutoSize = True
        Me.chkKeyword22.Location = New System.Drawing.Point(7, 183)
        Me.chkKeyword22.Name = "chkKeyword22"
        Me.chkKeyword22.Size = New System.Drawing.Size(72, 16)
        Me.chkKeyword22.TabIndex = 21
        Me.chkKeyword22.Text = "個人識別"
        Me.chkKeyword22.UseVisualStyleBackColor = True
        '
        'chkKeyword11
        '
        Me.chkKeyword11.AutoSize = True
        Me.chkKeyword11.Location = New System.Drawing.Point(169, 95)
        Me.chkKeyword11.Name = "chkKeyword11"
        Me.chkKeyword11.Size = New System.Drawing.Size(72, 16)
        Me.chkKeyword11.TabIndex = 10
        Me.chkKeyword11.Text = "頸部圧迫"
        Me.chkKeyword11.UseVisualStyleBackColor = True
        '
        'chkKeyword15
        '
        Me.chkKeyword15.AutoSize = True
        Me.chkKeyword15.Location = New System.Drawing.Point(252, 117)
        Me.chkKeyword15.Name = "chkKeyword15"
        Me.chkKeyword15.Size = New System.Drawing.Size(115, 16)
        Me.chkKeyword15.TabIndex = 14
        Me.chkKeyword15.Text = "虐待及びネグレスト"
        Me.chkKeyword15.UseVisualStyleBackColor = True
        '
        'chkKeyword21
        '
        Me.chkKeyword21.AutoSize = True
        Me.chkKeyword21.Location = New System.Drawing.Point(252, 161)
        Me.chkKeyword21.Name = "chkKeyword21"
        Me.chkKeyword21.Size = New System.Drawing.Size(155, 16)
        Me.chkKeyword21.TabIndex = 20
        Me.chkKeyword21.Text = "インターネット及び携帯電話"
        Me.chkKeyword21.UseVisualStyleBackColor = True
        '
        'chkKeyword19
        '
        Me.chkKeyword19.AutoSize = True
        Me.chkKeyword19.Location = New System.Drawing.Point(7, 161)
        Me.chkKeyword19.Name = "chkKeyword19"
        Me.chkKeyword19.Size = New System.Drawing.Size(130, 16)
        Me.chkKeyword19.TabIndex = 18
        Me.chkKeyword19.Text = "動物（死後損壊含む）"
        Me.chkKeyword19.UseVisualStyleBackColor = True
        '
        'chkKeyword10
        '
        Me.chkKeyword10.AutoSize = True
        Me.chkKeyword10.Location = New System.Drawing.Point(7, 95)
        Me.chkKeyword10.Name = "chkKeyword10"
        Me.chkKeyword10.Size = New System.Drawing.Size(96, 16)
        Me.chkKeyword10.TabIndex = 9
        Me.chkKeyword10.Text = "中毒（薬毒物）"
        Me.chkKeyword10.UseVisualStyleBackColor = True
        '
        'chkKeyword09
        '
        Me.chkKeyword09.AutoSize = True
        Me.chkKeyword09.Location = New System.Drawing.Point(252, 73)
        Me.chkKeyword09.Name = "chkKeyword09"
        Me.chkKeyword09.Size = New System.Drawing.Size(71, 16)
        Me.chkKeyword09.TabIndex = 8
        Me.chkKeyword09.Text = "アルコール"
        Me.chkKeyword09.UseVisualStyleBackColor = True
        '
        'chkKeyword05
        '
        Me.chkKeyword05.AutoSize = True
        Me.chkKeyword05.Location = New System.Drawing.Point(169, 51)
        Me.chkKeyword05.Name = "chkKeyword05"
        Me.chkKeyword05.Size = New System.Drawing.Size(48, 16)
        Me.chkKeyword05.TabIndex = 4
        Me.chkKeyword05.Text = "焼死"
        Me.chkKeyword05.UseVisualStyleBackColor = True
        '
        'chkKeyword07
        '
        Me.chkKeyword07.AutoSize = True
        Me.chkKeyword07.Location = New System.Drawing.Point(7, 73)
        Me.chkKeyword07.Name = "chkKeyword07"
        Me.chkKeyword07.Size = New System.Drawing.Size(72, 16)
        Me.chkKeyword07.TabIndex = 6
        Me.chkKeyword07.Text = "異常温度"
        Me.chkKeyword07.UseVisualStyleBackColor = True
        '
        'chkKeyword06
        '
        Me.chkKeyword06.AutoSize = True
        Me.chkKeyword06.Location = New System.Drawing.Point(252, 51)
        Me.chkKeyword06.Name = "chkKeyword06"
        Me.chkKeyword06.Size = New System.Drawing.Size(96, 16)
        Me.chkKeyword06.TabIndex = 5
        Me.chkKeyword06.Text = "病死（自然死）"
        Me.chkKeyword06.UseVisualStyleBackColor = True
        '
        'chkKeyword03
        '
        Me.chkKeyword03.AutoSize = True
        Me.chkKeyword03.Location = New System.Drawing.Point(252, 29)
        Me.chkKeyword03.Name = "chkKeyword03"
        Me.chkKeyword03.Size = New System.Drawing.Size(94, 16)
        Me.chkKeyword03.TabIndex = 2
        Me.chkKeyword03.Text = "転倒及び転落"
        Me.chkKeyword03.UseVisualStyleBackColor = True
        '
        'chkKeyword04
        '
        Me.chkKeyword04.AutoSize = True
        Me.chkKeyword04.Location = New System.Drawing.Point(7, 51)
        Me.chkKeyword04.Name = "chkKeyword04"
        Me.chkKeyword04.Size = New System.Drawing.Size(160, 16)
        Me.chkKeyword04.TabIndex = 3
        Me.chkKeyword04.Text = "交通事故（船・航空機含む）"
        Me.chkKeyword04.UseVisualStyleBackColor = True
        '
        'chkKeyword08
        '
        Me.chkKeyword08.AutoSize = True
        Me.chkKeyword08.Location = New System.Drawing.Point(169, 73)
        Me.chkKeyword08.Name = "chkKeyword08"
        Me.chkKeyword08.Size = New System.Drawing.Size(48, 16)
        Me.chkKeyword08.TabIndex = 7
        Me.chkKeyword08.Text = "銃器"
        Me.chkKeyword08.UseVisualStyleBackColor = True
        '
        'chkKeyword02
        '
        Me.chkKeyword02.AutoSize = True
        Me.chkKeyword02.Location = New System.Drawing.Point(169, 29)
        Me.chkKeyword02.Name = "chkKeyword02"
        Me.chkKeyword02.Size = New System.Drawing.Size(48, 16)
        Me.chkKeyword02.TabIndex = 1
        Me.chkKeyword02.Text = "鈍器"
        Me.chkKeyword02.UseVisualStyleBackColor = True
        '
        'chkKeyword01
        '
        Me.chkKeyword01.AutoSize = True
        Me.chkKeyword01.Location = New System.Drawing.Point(7, 29)
        Me.chkKeyword01.Name = "chkKeyword01"
        Me.chkKeyword01.Size = New System.Drawing.Size(48, 16)
        Me.chkKeyword01.TabIndex = 0
        Me.chkKeyword01.Text = "鋭器"
        Me.chkKeyword01.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(3, 10)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(53, 12)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "キーワード"
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel30.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel30.ColumnCount = 1
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel30.Controls.Add(Me.Panel46, 0, 0)
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(830, 541)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.RowCount = 1
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(414, 90)
        Me.TableLayoutPanel30.TabIndex = 26
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.Label88)
        Me.Panel46.Controls.Add(Me.txtJudgeCaseDetail)
        Me.Panel46.Controls.Add(Me.Label86)
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel46.Location = New System.Drawing.Point(2, 2)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(410, 86)
        Me.Panel46.TabIndex = 0
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label88.ForeColor = System.Drawing.Color.Red
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(151, 8)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(253, 11)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "(左側の手段及び状況の入力で強制的に上書きされます)"
        '
        'txtJudgeCaseDetail
        '
        Me.txtJudgeCaseDetail.AllowDrop = True
        Me.txtJudgeCaseDetail.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtJudgeCaseDetail.Location = New System.Drawing.Point(3, 26)
        Me.txtJudgeCaseDetail.Multiline = True
        Me.txtJudgeCaseDetail.Name = "txtJudgeCaseDetail"
        Me.txtJudgeCaseDetail.Size = New System.Drawing.Size(404, 57)
        Me.txtJudgeCaseDetail.TabIndex = 1
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(5, 7)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(131, 12)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "鑑定例概要　事例の詳細"
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel27.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel27.ColumnCount = 1
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.Panel42, 0, 0)
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(830, 637)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 1
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(414, 147)
        Me.TableLayoutPanel27.TabIndex = 27
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.Label87)
        Me.Panel42.Controls.Add(Me.txtJudgeAutopsyObservation)
        Me.Panel42.Controls.Add(Me.Label74)
        Me.Panel42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel42.Location = New System.Drawing.Point(2, 2)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(410, 143)
        Me.Panel42.TabIndex = 0
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label87.ForeColor = System.Drawing.Color.Red
        Me.Label87.Location = New System.Drawing.Point(151, 8)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(211, 11)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "(左側の解剖の入力で強制的に上書きされます)"
        '
        'txtJudgeAutopsyObservation
        '
        Me.txtJudgeAutopsyObservation.AllowDrop = True
        Me.txtJudgeAutopsyObservation.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtJudgeAutopsyObservation.Location = New System.Drawing.Point(3, 26)
        Me.txtJudgeAutopsyObservation.Multiline = True
        Me.txtJudgeAutopsyObservation.Name = "txtJudgeAutopsyObservation"
        Me.txtJudgeAutopsyObservation.Size = New System.Drawing.Size(404, 114)
        Me.txtJudgeAutopsyObservation.TabIndex = 1
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(5, 7)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(140, 12)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "鑑定例概要　解剖所見など"
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(150, 150)
        Me.CrystalReportViewer1.TabIndex = 0
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'btnPrintIssues
        '
        Me.btnPrintIssues.Location = New System.Drawing.Point(1047, 19)
        Me.btnPrintIssues.Name = "btnPrintIssues"
        Me.btnPrintIssues.Size = New System.Drawing.Size(101, 23)
        Me.btnPrintIssues.TabIndex = 33
        Me.btnPrintIssues.Text = "死体検案書印刷"
        Me.btnPrintIssues.UseVisualStyleBackColor = True
        '
        'btnPrintDiagnosis
        '
        Me.btnPrintDiagnosis.Location = New System.Drawing.Point(1047, 54)
        Me.btnPrintDiagnosis.Name = "btnPrintDiagnosis"
        Me.btnPrintDiagnosis.Size = New System.Drawing.Size(101, 23)
        Me.btnPrintDiagnosis.TabIndex = 34
        Me.btnPrintDiagnosis.Text = "死亡診断書印刷"
        Me.btnPrintDiagnosis.UseVisualStyleBackColor = True
        '
        'btnSaveDecision
        '
        Me.btnSaveDecision.Location = New System.Drawing.Point(942, 48)
        Me.btnSaveDecision.Name = "btnSaveDecision"
        Me.btnSaveDecision.Size = New System.Drawing.Size(99, 35)
        Me.btnSaveDecision.TabIndex = 32
        Me.btnSaveDecision.Text = "新たなデータとして確定保存"
        Me.btnSaveDecision.UseVisualStyleBackColor = True
        '
        'btnSaveTemporary
        '
        Me.btnSaveTemporary.Location = New System.Drawing.Point(942, 19)
        Me.btnSaveTemporary.Name = "btnSaveTemporary"
        Me.btnSaveTemporary.Size = New System.Drawing.Size(99, 23)
        Me.btnSaveTemporary.TabIndex = 31
        Me.btnSaveTemporary.Text = "一時保存"
        Me.btnSaveTemporary.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBack.Location = New System.Drawing.Point(15, 9)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(60, 23)
        Me.btnBack.TabIndex = 0
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(5, 31)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(53, 18)
        Me.TableLayoutPanel8.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label36.AutoSize = True
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(5, 2)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 20)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "鑑定種類"
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.RadioButton1)
        Me.Panel50.Controls.Add(Me.RadioButton2)
        Me.Panel50.Controls.Add(Me.RadioButton3)
        Me.Panel50.Controls.Add(Me.RadioButton4)
        Me.Panel50.Controls.Add(Me.RadioButton5)
        Me.Panel50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel50.Location = New System.Drawing.Point(16, 2)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(35, 14)
        Me.Panel50.TabIndex = 0
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton1.Location = New System.Drawing.Point(101, 6)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(54, 16)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "その他"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton2.Location = New System.Drawing.Point(54, 26)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "検案"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton3.Location = New System.Drawing.Point(3, 25)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "行政"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton4.Location = New System.Drawing.Point(54, 6)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "承諾"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton5.Location = New System.Drawing.Point(3, 6)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "司法"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel28.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel28.ColumnCount = 2
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.07362!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.92638!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.Label90, 0, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.lblForensicMedicineName, 1, 0)
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(487, 78)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.RowCount = 1
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(328, 54)
        Me.TableLayoutPanel28.TabIndex = 4
        '
        'Label90
        '
        Me.Label90.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label90.AutoSize = True
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(5, 21)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(77, 12)
        Me.Label90.TabIndex = 0
        Me.Label90.Text = "法医学教室名"
        '
        'lblForensicMedicineName
        '
        Me.lblForensicMedicineName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblForensicMedicineName.AutoSize = True
        Me.lblForensicMedicineName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
        Me.lblForensicMedicineName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblForensicMedicineName.Location = New System.Drawing.Point(107, 16)
        Me.lblForensicMedicineName.Name = "lblForensicMedicineName"
        Me.lblForensicMedicineName.Size = New System.Drawing.Size(199, 21)
        Me.lblForensicMedicineName.TabIndex = 0
        Me.lblForensicMedicineName.Text = "みどり医科学院 死因研究室"
        '
        'btnSaveAndSend
        '
        Me.btnSaveAndSend.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveAndSend.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSaveAndSend.ForeColor = System.Drawing.Color.Black
        Me.btnSaveAndSend.Location = New System.Drawing.Point(830, 19)
        Me.btnSaveAndSend.Name = "btnSaveAndSend"
        Me.btnSaveAndSend.Size = New System.Drawing.Size(110, 64)
        Me.btnSaveAndSend.TabIndex = 30
        Me.btnSaveAndSend.Text = "新たなデータとして確定保存しUMINセンターへ送る"
        Me.btnSaveAndSend.UseVisualStyleBackColor = False
        '
        'btnNewAppraisalNo1
        '
        Me.btnNewAppraisalNo1.Location = New System.Drawing.Point(16, 52)
        Me.btnNewAppraisalNo1.Name = "btnNewAppraisalNo1"
        Me.btnNewAppraisalNo1.Size = New System.Drawing.Size(305, 23)
        Me.btnNewAppraisalNo1.TabIndex = 1
        Me.btnNewAppraisalNo1.Text = "新しい鑑定番号１を取得して新しい鑑定として編集する"
        Me.btnNewAppraisalNo1.UseVisualStyleBackColor = True
        '
        'btnDeleteData
        '
        Me.btnDeleteData.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnDeleteData.ForeColor = System.Drawing.Color.Red
        Me.btnDeleteData.Location = New System.Drawing.Point(1179, 48)
        Me.btnDeleteData.Name = "btnDeleteData"
        Me.btnDeleteData.Size = New System.Drawing.Size(47, 35)
        Me.btnDeleteData.TabIndex = 35
        Me.btnDeleteData.Text = "データ削除"
        Me.btnDeleteData.UseVisualStyleBackColor = True
        '
        'frmEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.btnBack
        Me.ClientSize = New System.Drawing.Size(1254, 975)
        Me.Controls.Add(Me.btnDeleteData)
        Me.Controls.Add(Me.btnNewAppraisalNo1)
        Me.Controls.Add(Me.btnSaveAndSend)
        Me.Controls.Add(Me.TableLayoutPanel28)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSaveTemporary)
        Me.Controls.Add(Me.btnSaveDecision)
        Me.Controls.Add(Me.btnPrintDiagnosis)
        Me.Controls.Add(Me.btnPrintIssues)
        Me.Controls.Add(Me.TableLayoutPanel27)
        Me.Controls.Add(Me.TableLayoutPanel30)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TableLayoutPanel29)
        Me.Controls.Add(Me.TableLayoutPanel26)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.TableLayoutPanel25)
        Me.Controls.Add(Me.TableLayoutPanel24)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.TableLayoutPanel23)
        Me.Controls.Add(Me.TableLayoutPanel22)
        Me.Controls.Add(Me.TableLayoutPanel21)
        Me.Controls.Add(Me.tlpFetusInfo2)
        Me.Controls.Add(Me.tlpFetusInfo1)
        Me.Controls.Add(Me.TableLayoutPanel12)
        Me.Controls.Add(Me.TableLayoutPanel5)
        Me.Controls.Add(Me.TableLayoutPanel7)
        Me.Controls.Add(Me.TableLayoutPanel20)
        Me.Controls.Add(Me.TableLayoutPanel19)
        Me.Controls.Add(Me.TableLayoutPanel11)
        Me.Controls.Add(Me.TableLayoutPanel16)
        Me.Controls.Add(Me.TableLayoutPanel14)
        Me.Controls.Add(Me.TableLayoutPanel13)
        Me.Controls.Add(Me.TableLayoutPanel10)
        Me.Controls.Add(Me.TableLayoutPanel9)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.TableLayoutPanel15)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "法医学データベース入力画面"
        Me.TopMost = True
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.pnlDeadOpeDate.ResumeLayout(False)
        Me.pnlDeadOpeDate.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.tlpFetusInfo1.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.tlpFetusInfo2.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel19.PerformLayout()
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel21.PerformLayout()
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel22.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel25.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.TableLayoutPanel30.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.TableLayoutPanel28.ResumeLayout(False)
        Me.TableLayoutPanel28.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
