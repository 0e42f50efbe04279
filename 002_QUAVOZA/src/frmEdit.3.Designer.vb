Partial Class frmEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'rdoDeadCauseType01
        '
        Me.rdoDeadCauseType01.TabStop = True
        Me.rdoDeadCauseType01.Text = "1:病死及び自然死"
        Me.rdoDeadCauseType01.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel14.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.21428!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 76.78571!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Panel12, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label34, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Panel14, 1, 1)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(90, 754)
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(454, 142)
        Me.TableLayoutPanel14.TabIndex = 14
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 32)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(93, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "傷害が発生した時"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel49)
        Me.Panel12.Controls.Add(Me.Label32)
        Me.Panel12.Controls.Add(Me.cboInjurySince)
        Me.Panel12.Controls.Add(Me.rdoInjuryDate03)
        Me.Panel12.Controls.Add(Me.mtxtInjuryDate)
        Me.Panel12.Controls.Add(Me.rdoInjuryDate02)
        Me.Panel12.Controls.Add(Me.rdoInjuryDate01)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(107, 2)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(345, 72)
        Me.Panel12.TabIndex = 2
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.mtxtInjuryTime)
        Me.Panel49.Controls.Add(Me.rdoInjuryTime02)
        Me.Panel49.Controls.Add(Me.rdoInjuryTime01)
        Me.Panel49.Location = New System.Drawing.Point(125, 3)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(110, 69)
        Me.Panel49.TabIndex = 23
        '
        'mtxtInjuryTime
        '
        Me.mtxtInjuryTime.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtInjuryTime.Location = New System.Drawing.Point(53, 21)
        Me.mtxtInjuryTime.Mask = "90時00分"
        Me.mtxtInjuryTime.Name = "mtxtInjuryTime"
        Me.mtxtInjuryTime.Size = New System.Drawing.Size(56, 19)
        Me.mtxtInjuryTime.TabIndex = 22
        Me.mtxtInjuryTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtInjuryTime.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'rdoInjuryTime02
        '
        Me.rdoInjuryTime02.AutoSize = True
        Me.rdoInjuryTime02.Location = New System.Drawing.Point(3, 36)
        Me.rdoInjuryTime02.Name = "rdoInjuryTime02"
        Me.rdoInjuryTime02.Size = New System.Drawing.Size(47, 16)
        Me.rdoInjuryTime02.TabIndex = 21
        Me.rdoInjuryTime02.TabStop = True
        Me.rdoInjuryTime02.Text = cstrTimePM
        Me.rdoInjuryTime02.UseVisualStyleBackColor = True
        '
        'rdoInjuryTime01
        '
        Me.rdoInjuryTime01.AutoSize = True
        Me.rdoInjuryTime01.Location = New System.Drawing.Point(3, 15)
        Me.rdoInjuryTime01.Name = "rdoInjuryTime01"
        Me.rdoInjuryTime01.Size = New System.Drawing.Size(47, 16)
        Me.rdoInjuryTime01.TabIndex = 20
        Me.rdoInjuryTime01.TabStop = True
        Me.rdoInjuryTime01.Text = cstrTimeAM
        Me.rdoInjuryTime01.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(235, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(111, 11)
        Me.Label32.TabIndex = 19
        Me.Label32.Text = "(推定を選択または入力)"
        '
        'cboInjurySince
        '
        Me.cboInjurySince.FormattingEnabled = True
        Me.cboInjurySince.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cboInjurySince.Items.AddRange(New Object() {"推定", "頃", "上旬", "下旬"})
        Me.cboInjurySince.Location = New System.Drawing.Point(244, 23)
        Me.cboInjurySince.Name = "cboInjurySince"
        Me.cboInjurySince.Size = New System.Drawing.Size(78, 20)
        Me.cboInjurySince.TabIndex = 18
        '
        'rdoInjuryDate03
        '
        Me.rdoInjuryDate03.AutoSize = True
        Me.rdoInjuryDate03.Location = New System.Drawing.Point(3, 48)
        Me.rdoInjuryDate03.Name = "rdoInjuryDate03"
        Me.rdoInjuryDate03.Size = New System.Drawing.Size(47, 16)
        Me.rdoInjuryDate03.TabIndex = 17
        Me.rdoInjuryDate03.TabStop = True
        Me.rdoInjuryDate03.Text = "不詳"
        Me.rdoInjuryDate03.UseVisualStyleBackColor = True
        '
        'mtxtInjuryDate
        '
        Me.mtxtInjuryDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtInjuryDate.Location = New System.Drawing.Point(48, 23)
        Me.mtxtInjuryDate.Mask = "90年90月90日"
        Me.mtxtInjuryDate.Name = "mtxtInjuryDate"
        Me.mtxtInjuryDate.Size = New System.Drawing.Size(76, 19)
        Me.mtxtInjuryDate.TabIndex = 16
        Me.mtxtInjuryDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rdoInjuryDate02
        '
        Me.rdoInjuryDate02.AutoSize = True
        Me.rdoInjuryDate02.Location = New System.Drawing.Point(3, 26)
        Me.rdoInjuryDate02.Name = "rdoInjuryDate02"
        Me.rdoInjuryDate02.Size = New System.Drawing.Size(47, 16)
        Me.rdoInjuryDate02.TabIndex = 15
        Me.rdoInjuryDate02.TabStop = True
        Me.rdoInjuryDate02.Text = "昭和"
        Me.rdoInjuryDate02.UseVisualStyleBackColor = True
        '
        'rdoInjuryDate01
        '
        Me.rdoInjuryDate01.AutoSize = True
        Me.rdoInjuryDate01.Checked = True
        Me.rdoInjuryDate01.Location = New System.Drawing.Point(3, 3)
        Me.rdoInjuryDate01.Name = "rdoInjuryDate01"
        Me.rdoInjuryDate01.Size = New System.Drawing.Size(47, 16)
        Me.rdoInjuryDate01.TabIndex = 14
        Me.rdoInjuryDate01.TabStop = True
        Me.rdoInjuryDate01.Text = "平成"
        Me.rdoInjuryDate01.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(5, 96)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 24)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "傷害が発生したところの種別"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.rdoInjuryPlaceType04)
        Me.Panel14.Controls.Add(Me.rdoInjuryPlaceType03)
        Me.Panel14.Controls.Add(Me.rdoInjuryPlaceType02)
        Me.Panel14.Controls.Add(Me.rdoInjuryPlaceType01)
        Me.Panel14.Controls.Add(Me.Label35)
        Me.Panel14.Controls.Add(Me.txtInjuryPlaceTypeDetail)
        Me.Panel14.Controls.Add(Me.chkInjuryPlaceType05)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(107, 76)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(345, 64)
        Me.Panel14.TabIndex = 5
        '
        'rdoInjuryPlaceType04
        '
        Me.rdoInjuryPlaceType04.AutoSize = True
        Me.rdoInjuryPlaceType04.Location = New System.Drawing.Point(197, 5)
        Me.rdoInjuryPlaceType04.Name = "rdoInjuryPlaceType04"
        Me.rdoInjuryPlaceType04.Size = New System.Drawing.Size(62, 16)
        Me.rdoInjuryPlaceType04.TabIndex = 8
        Me.rdoInjuryPlaceType04.TabStop = True
        Me.rdoInjuryPlaceType04.Text = "4:その他"
        Me.rdoInjuryPlaceType04.UseVisualStyleBackColor = True
        '
        'rdoInjuryPlaceType03
        '
        Me.rdoInjuryPlaceType03.AutoSize = True
        Me.rdoInjuryPlaceType03.Location = New System.Drawing.Point(140, 5)
        Me.rdoInjuryPlaceType03.Name = "rdoInjuryPlaceType03"
        Me.rdoInjuryPlaceType03.Size = New System.Drawing.Size(55, 16)
        Me.rdoInjuryPlaceType03.TabIndex = 7
        Me.rdoInjuryPlaceType03.TabStop = True
        Me.rdoInjuryPlaceType03.Text = "3:道路"
        Me.rdoInjuryPlaceType03.UseVisualStyleBackColor = True
        '
        'rdoInjuryPlaceType02
        '
        Me.rdoInjuryPlaceType02.AutoSize = True
        Me.rdoInjuryPlaceType02.Location = New System.Drawing.Point(64, -1)
        Me.rdoInjuryPlaceType02.Name = "rdoInjuryPlaceType02"
        Me.rdoInjuryPlaceType02.Size = New System.Drawing.Size(77, 28)
        Me.rdoInjuryPlaceType02.TabIndex = 6
        Me.rdoInjuryPlaceType02.TabStop = True
        Me.rdoInjuryPlaceType02.Text = "2:工事及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "建築現場"
        Me.rdoInjuryPlaceType02.UseVisualStyleBackColor = True
        '
        'rdoInjuryPlaceType01
        '
        Me.rdoInjuryPlaceType01.AutoSize = True
        Me.rdoInjuryPlaceType01.Location = New System.Drawing.Point(3, 5)
        Me.rdoInjuryPlaceType01.Name = "rdoInjuryPlaceType01"
        Me.rdoInjuryPlaceType01.Size = New System.Drawing.Size(55, 16)
        Me.rdoInjuryPlaceType01.TabIndex = 5
        Me.rdoInjuryPlaceType01.TabStop = True
        Me.rdoInjuryPlaceType01.Text = "1:住居"
        Me.rdoInjuryPlaceType01.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(1, 28)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 24)
        Me.Label35.TabIndex = 11
        Me.Label35.Text = "その他の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "具体的記載"
        '
        'txtInjuryPlaceTypeDetail
        '
        Me.txtInjuryPlaceTypeDetail.Enabled = False
        Me.txtInjuryPlaceTypeDetail.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtInjuryPlaceTypeDetail.Location = New System.Drawing.Point(66, 30)
        Me.txtInjuryPlaceTypeDetail.Name = "txtInjuryPlaceTypeDetail"
        Me.txtInjuryPlaceTypeDetail.Size = New System.Drawing.Size(259, 19)
        Me.txtInjuryPlaceTypeDetail.TabIndex = 10
        '
        'chkInjuryPlaceType05
        '
        Me.chkInjuryPlaceType05.AutoSize = True
        Me.chkInjuryPlaceType05.Location = New System.Drawing.Point(262, 6)
        Me.chkInjuryPlaceType05.Name = "chkInjuryPlaceType05"
        Me.chkInjuryPlaceType05.Size = New System.Drawing.Size(60, 16)
        Me.chkInjuryPlaceType05.TabIndex = 9
        Me.chkInjuryPlaceType05.Text = "（発見）"
        Me.chkInjuryPlaceType05.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel15.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel15.ColumnCount = 1
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(15, 754)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 1
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 211.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 211.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(81, 213)
        Me.TableLayoutPanel15.TabIndex = 13
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(9, 94)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "外因死の追加事項"
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel16.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 427.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.Panel13, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(542, 754)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(273, 142)
        Me.TableLayoutPanel16.TabIndex = 15
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.cboInjuryPlaceDistrict)
        Me.Panel13.Controls.Add(Me.txtInjuryPlaceAddress3)
        Me.Panel13.Controls.Add(Me.cboInjuryPlaceCity)
        Me.Panel13.Controls.Add(Me.txtInjuryPlaceAddress2)
        Me.Panel13.Controls.Add(Me.cboInjuryPlacePref)
        Me.Panel13.Controls.Add(Me.txtInjuryPlaceAddress1)
        Me.Panel13.Location = New System.Drawing.Point(24, 2)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(209, 138)
        Me.Panel13.TabIndex = 0
        '
        'cboInjuryPlaceDistrict
        '
        Me.cboInjuryPlaceDistrict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInjuryPlaceDistrict.FormattingEnabled = True
        Me.cboInjuryPlaceDistrict.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cboInjuryPlaceDistrict.Items.AddRange(New Object() {"", "区", "町", "村"})
        Me.cboInjuryPlaceDistrict.Location = New System.Drawing.Point(155, 105)
        Me.cboInjuryPlaceDistrict.Name = "cboInjuryPlaceDistrict"
        Me.cboInjuryPlaceDistrict.Size = New System.Drawing.Size(40, 20)
        Me.cboInjuryPlaceDistrict.TabIndex = 5
        '
        'txtInjuryPlaceAddress3
        '
        Me.txtInjuryPlaceAddress3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtInjuryPlaceAddress3.Location = New System.Drawing.Point(32, 106)
        Me.txtInjuryPlaceAddress3.Name = "txtInjuryPlaceAddress3"
        Me.txtInjuryPlaceAddress3.Size = New System.Drawing.Size(113, 19)
        Me.txtInjuryPlaceAddress3.TabIndex = 4
        '
        'cboInjuryPlaceCity
        '
        Me.cboInjuryPlaceCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInjuryPlaceCity.FormattingEnabled = True
        Me.cboInjuryPlaceCity.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cboInjuryPlaceCity.Items.AddRange(New Object() {"", "市", "郡"})
        Me.cboInjuryPlaceCity.Location = New System.Drawing.Point(155, 62)
        Me.cboInjuryPlaceCity.Name = "cboInjuryPlaceCity"
        Me.cboInjuryPlaceCity.Size = New System.Drawing.Size(40, 20)
        Me.cboInjuryPlaceCity.TabIndex = 3
        '
        'txtInjuryPlaceAddress2
        '
        Me.txtInjuryPlaceAddress2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtInjuryPlaceAddress2.Location = New System.Drawing.Point(33, 62)
        Me.txtInjuryPlaceAddress2.Name = "txtInjuryPlaceAddress2"
        Me.txtInjuryPlaceAddress2.Size = New System.Drawing.Size(112, 19)
        Me.txtInjuryPlaceAddress2.TabIndex = 2
        '
        'cboInjuryPlacePref
        '
        Me.cboInjuryPlacePref.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInjuryPlacePref.FormattingEnabled = True
        Me.cboInjuryPlacePref.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cboInjuryPlacePref.Items.AddRange(New Object() {"都", "道", "府", "県"})
        Me.cboInjuryPlacePref.Location = New System.Drawing.Point(155, 21)
        Me.cboInjuryPlacePref.Name = "cboInjuryPlacePref"
        Me.cboInjuryPlacePref.Size = New System.Drawing.Size(38, 20)
        Me.cboInjuryPlacePref.TabIndex = 1
        '
        'txtInjuryPlaceAddress1
        '
        Me.txtInjuryPlaceAddress1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtInjuryPlaceAddress1.Location = New System.Drawing.Point(61, 21)
        Me.txtInjuryPlaceAddress1.Name = "txtInjuryPlaceAddress1"
        Me.txtInjuryPlaceAddress1.Size = New System.Drawing.Size(84, 19)
        Me.txtInjuryPlaceAddress1.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 11)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 120)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "傷害が発生したところ"
        '
        'tlpFetusInfo1
        '
        Me.tlpFetusInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tlpFetusInfo1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpFetusInfo1.ColumnCount = 3
        Me.tlpFetusInfo1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFetusInfo1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 325.0!))
        Me.tlpFetusInfo1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 271.0!))
        Me.tlpFetusInfo1.Controls.Add(Me.Panel17, 1, 0)
        Me.tlpFetusInfo1.Controls.Add(Me.Panel18, 2, 0)
        Me.tlpFetusInfo1.Controls.Add(Me.Panel16, 0, 0)
        Me.tlpFetusInfo1.Location = New System.Drawing.Point(90, 965)
        Me.tlpFetusInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpFetusInfo1.Name = "tlpFetusInfo1"
        Me.tlpFetusInfo1.RowCount = 1
        Me.tlpFetusInfo1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFetusInfo1.Size = New System.Drawing.Size(725, 48)
        Me.tlpFetusInfo1.TabIndex = 18
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label15)
        Me.Panel17.Controls.Add(Me.mtxtFetusCount)
        Me.Panel17.Controls.Add(Me.rdoFetusType02)
        Me.Panel17.Controls.Add(Me.rdoFetusType01)
        Me.Panel17.Controls.Add(Me.Label37)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(125, 2)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(325, 44)
        Me.Panel17.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(-43, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 12)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "グラム"
        '
        'mtxtFetusCount
        '
        Me.mtxtFetusCount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtFetusCount.Location = New System.Drawing.Point(145, 20)
        Me.mtxtFetusCount.Mask = "（ 99子中第99子 ）"
        Me.mtxtFetusCount.Name = "mtxtFetusCount"
        Me.mtxtFetusCount.Size = New System.Drawing.Size(103, 19)
        Me.mtxtFetusCount.TabIndex = 4
        Me.mtxtFetusCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtFetusCount.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'rdoFetusType02
        '
        Me.rdoFetusType02.AutoSize = True
        Me.rdoFetusType02.Location = New System.Drawing.Point(84, 21)
        Me.rdoFetusType02.Name = "rdoFetusType02"
        Me.rdoFetusType02.Size = New System.Drawing.Size(55, 16)
        Me.rdoFetusType02.TabIndex = 3
        Me.rdoFetusType02.Text = "2:多胎"
        Me.rdoFetusType02.UseVisualStyleBackColor = True
        '
        'rdoFetusType01
        '
        Me.rdoFetusType01.AutoSize = True
        Me.rdoFetusType01.Checked = True
        Me.rdoFetusType01.Location = New System.Drawing.Point(7, 21)
        Me.rdoFetusType01.Name = "rdoFetusType01"
        Me.rdoFetusType01.Size = New System.Drawing.Size(55, 16)
        Me.rdoFetusType01.TabIndex = 2
        Me.rdoFetusType01.TabStop = True
        Me.rdoFetusType01.Text = "1:単胎"
        Me.rdoFetusType01.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 6)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(81, 12)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "単胎・多胎の別"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.mtxtPregnancyWeek)
        Me.Panel18.Controls.Add(Me.Label38)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(452, 2)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(271, 44)
        Me.Panel18.TabIndex = 2
        '
        'mtxtPregnancyWeek
        '
        Me.mtxtPregnancyWeek.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtPregnancyWeek.Location = New System.Drawing.Point(58, 20)
        Me.mtxtPregnancyWeek.Mask = "満99週"
        Me.mtxtPregnancyWeek.Name = "mtxtPregnancyWeek"
        Me.mtxtPregnancyWeek.Size = New System.Drawing.Size(54, 19)
        Me.mtxtPregnancyWeek.TabIndex = 1
        Me.mtxtPregnancyWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtPregnancyWeek.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(13, 7)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "妊娠週数"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label75)
        Me.Panel16.Controls.Add(Me.mtxtFetusWeight)
        Me.Panel16.Controls.Add(Me.Label28)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(2, 2)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(121, 44)
        Me.Panel16.TabIndex = 0
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(94, 24)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(32, 12)
        Me.Label75.TabIndex = 3
        Me.Label75.Text = "グラム"
        '
        'mtxtFetusWeight
        '
        Me.mtxtFetusWeight.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtFetusWeight.Location = New System.Drawing.Point(35, 21)
        Me.mtxtFetusWeight.Mask = "99999"
        Me.mtxtFetusWeight.Name = "mtxtFetusWeight"
        Me.mtxtFetusWeight.Size = New System.Drawing.Size(53, 19)
        Me.mtxtFetusWeight.TabIndex = 2
        Me.mtxtFetusWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mtxtFetusWeight.ValidatingType = GetType(Integer)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(4, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "出生時体重"
        '
        'tlpFetusInfo2
        '
        Me.tlpFetusInfo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tlpFetusInfo2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.tlpFetusInfo2.ColumnCount = 3
        Me.tlpFetusInfo2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFetusInfo2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.tlpFetusInfo2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 271.0!))
        Me.tlpFetusInfo2.Controls.Add(Me.Panel20, 1, 0)
        Me.tlpFetusInfo2.Controls.Add(Me.Panel19, 0, 0)
        Me.tlpFetusInfo2.Controls.Add(Me.Panel21, 2, 0)
        Me.tlpFetusInfo2.Location = New System.Drawing.Point(90, 1011)
        Me.tlpFetusInfo2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpFetusInfo2.Name = "tlpFetusInfo2"
        Me.tlpFetusInfo2.RowCount = 1
        Me.tlpFetusInfo2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFetusInfo2.Size = New System.Drawing.Size(725, 80)
        Me.tlpFetusInfo2.TabIndex = 19
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.rdoMotherBirthDate03)
        Me.Panel20.Controls.Add(Me.rdoMotherBirthDate01)
        Me.Panel20.Controls.Add(Me.Label40)
        Me.Panel20.Controls.Add(Me.mtxtMotherBirthDate)
        Me.Panel20.Controls.Add(Me.rdoMotherBirthDate02)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(307, 2)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(143, 76)
        Me.Panel20.TabIndex = 1
        '
        'rdoMotherBirthDate03
        '
        Me.rdoMotherBirthDate03.AutoSize = True
        Me.rdoMotherBirthDate03.Location = New System.Drawing.Point(11, 55)
        Me.rdoMotherBirthDate03.Name = "rdoMotherBirthDate03"
        Me.rdoMotherBirthDate03.Size = New System.Drawing.Size(47, 16)
        Me.rdoMotherBirthDate03.TabIndex = 24
        Me.rdoMotherBirthDate03.TabStop = True
        Me.rdoMotherBirthDate03.Text = "不詳"
        Me.rdoMotherBirthDate03.UseVisualStyleBackColor = True
        '
        'rdoMotherBirthDate01
        '
        Me.rdoMotherBirthDate01.AutoSize = True
        Me.rdoMotherBirthDate01.Location = New System.Drawing.Point(11, 25)
        Me.rdoMotherBirthDate01.Name = "rdoMotherBirthDate01"
        Me.rdoMotherBirthDate01.Size = New System.Drawing.Size(47, 16)
        Me.rdoMotherBirthDate01.TabIndex = 23
        Me.rdoMotherBirthDate01.TabStop = True
        Me.rdoMotherBirthDate01.Text = "平成"
        Me.rdoMotherBirthDate01.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(9, 4)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(75, 12)
        Me.Label40.TabIndex = 22
        Me.Label40.Text = "母の生年月日"
        '
        'mtxtMotherBirthDate
        '
        Me.mtxtMotherBirthDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtMotherBirthDate.Location = New System.Drawing.Point(64, 37)
        Me.mtxtMotherBirthDate.Mask = "90年90月90日"
        Me.mtxtMotherBirthDate.Name = "mtxtMotherBirthDate"
        Me.mtxtMotherBirthDate.Size = New System.Drawing.Size(76, 19)
        Me.mtxtMotherBirthDate.TabIndex = 20
        Me.mtxtMotherBirthDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtMotherBirthDate.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'rdoMotherBirthDate02
        '
        Me.rdoMotherBirthDate02.AutoSize = True
        Me.rdoMotherBirthDate02.Location = New System.Drawing.Point(11, 40)
        Me.rdoMotherBirthDate02.Name = "rdoMotherBirthDate02"
        Me.rdoMotherBirthDate02.Size = New System.Drawing.Size(47, 16)
        Me.rdoMotherBirthDate02.TabIndex = 19
        Me.rdoMotherBirthDate02.TabStop = True
        Me.rdoMotherBirthDate02.Text = "昭和"
        Me.rdoMotherBirthDate02.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.rdoPregnancyStateType03)
        Me.Panel19.Controls.Add(Me.txtPregnancyStateDetail)
        Me.Panel19.Controls.Add(Me.rdoPregnancyStateType02)
        Me.Panel19.Controls.Add(Me.rdoPregnancyStateType01)
        Me.Panel19.Controls.Add(Me.Label39)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(2, 2)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(303, 76)
        Me.Panel19.TabIndex = 0
        '
        'rdoPregnancyStateType03
        '
        Me.rdoPregnancyStateType03.AutoSize = True
        Me.rdoPregnancyStateType03.Location = New System.Drawing.Point(276, 34)
        Me.rdoPregnancyStateType03.Name = "rdoPregnancyStateType03"
        Me.rdoPregnancyStateType03.Size = New System.Drawing.Size(47, 16)
        Me.rdoPregnancyStateType03.TabIndex = 4
        Me.rdoPregnancyStateType03.TabStop = True
        Me.rdoPregnancyStateType03.Text = "不詳" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rdoPregnancyStateType03.UseVisualStyleBackColor = True
        '
        'txtPregnancyStateDetail
        '
        Me.txtPregnancyStateDetail.Enabled = False
        Me.txtPregnancyStateDetail.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtPregnancyStateDetail.Location = New System.Drawing.Point(96, 26)
        Me.txtPregnancyStateDetail.Multiline = True
        Me.txtPregnancyStateDetail.Name = "txtPregnancyStateDetail"
        Me.txtPregnancyStateDetail.Size = New System.Drawing.Size(174, 33)
        Me.txtPregnancyStateDetail.TabIndex = 3
        '
        'rdoPregnancyStateType02
        '
        Me.rdoPregnancyStateType02.AutoSize = True
        Me.rdoPregnancyStateType02.Location = New System.Drawing.Point(53, 34)
        Me.rdoPregnancyStateType02.Name = "rdoPregnancyStateType02"
        Me.rdoPregnancyStateType02.Size = New System.Drawing.Size(43, 16)
        Me.rdoPregnancyStateType02.TabIndex = 2
        Me.rdoPregnancyStateType02.Text = "2:有"
        Me.rdoPregnancyStateType02.UseVisualStyleBackColor = True
        '
        'rdoPregnancyStateType01
        '
        Me.rdoPregnancyStateType01.AutoSize = True
        Me.rdoPregnancyStateType01.Checked = True
        Me.rdoPregnancyStateType01.Location = New System.Drawing.Point(6, 34)
        Me.rdoPregnancyStateType01.Name = "rdoPregnancyStateType01"
        Me.rdoPregnancyStateType01.Size = New System.Drawing.Size(43, 16)
        Me.rdoPregnancyStateType01.TabIndex = 1
        Me.rdoPregnancyStateType01.TabStop = True
        Me.rdoPregnancyStateType01.Text = "1:無"
        Me.rdoPregnancyStateType01.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(207, 12)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "妊娠・分娩における母体の病態または異常"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.chkBeforeResult)
        Me.Panel21.Controls.Add(Me.Label45)
        Me.Panel21.Controls.Add(Me.Label44)
        Me.Panel21.Controls.Add(Me.mtxtDeadFetsuCount)
        Me.Panel21.Controls.Add(Me.mtxtBirthFetusCount)
        Me.Panel21.Controls.Add(Me.Label43)
        Me.Panel21.Controls.Add(Me.Label42)
        Me.Panel21.Controls.Add(Me.Label41)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(452, 2)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(271, 76)
        Me.Panel21.TabIndex = 2
        '
        'chkBeforeResult
        '
        Me.chkBeforeResult.AutoSize = True
        Me.chkBeforeResult.Checked = True
        Me.chkBeforeResult.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBeforeResult.Location = New System.Drawing.Point(143, 56)
        Me.chkBeforeResult.Name = "chkBeforeResult"
        Me.chkBeforeResult.Size = New System.Drawing.Size(48, 16)
        Me.chkBeforeResult.TabIndex = 7
        Me.chkBeforeResult.Text = "不詳"
        Me.chkBeforeResult.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(98, 57)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(17, 12)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = "胎"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(98, 36)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(17, 12)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "人"
        '
        'mtxtDeadFetsuCount
        '
        Me.mtxtDeadFetsuCount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtDeadFetsuCount.Location = New System.Drawing.Point(58, 52)
        Me.mtxtDeadFetsuCount.Mask = "99"
        Me.mtxtDeadFetsuCount.Name = "mtxtDeadFetsuCount"
        Me.mtxtDeadFetsuCount.Size = New System.Drawing.Size(35, 19)
        Me.mtxtDeadFetsuCount.TabIndex = 4
        Me.mtxtDeadFetsuCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mtxtDeadFetsuCount.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mtxtBirthFetusCount
        '
        Me.mtxtBirthFetusCount.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.mtxtBirthFetusCount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtBirthFetusCount.Location = New System.Drawing.Point(58, 31)
        Me.mtxtBirthFetusCount.Mask = "99"
        Me.mtxtBirthFetusCount.Name = "mtxtBirthFetusCount"
        Me.mtxtBirthFetusCount.Size = New System.Drawing.Size(35, 19)
        Me.mtxtBirthFetusCount.TabIndex = 3
        Me.mtxtBirthFetusCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mtxtBirthFetusCount.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 55)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 12)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "死産児"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 34)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 12)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "出生児"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(3, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(116, 12)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "前回までの妊娠の結果"
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel19.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel19.ColumnCount = 1
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.Label46, 0, 0)
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(15, 965)
        Me.TableLayoutPanel19.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 1
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 124.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(81, 126)
        Me.TableLayoutPanel19.TabIndex = 17
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 39)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 48)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "生後１年未満で病死した場合の追加事項"
        Me.Label46.UseWaitCursor = True
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel20.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel20.ColumnCount = 1
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.Panel22, 0, 0)
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(15, 1089)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 1
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(800, 70)
        Me.TableLayoutPanel20.TabIndex = 20
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.txtSupplementary)
        Me.Panel22.Controls.Add(Me.Label47)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(2, 2)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(796, 66)
        Me.Panel22.TabIndex = 0
        '
        'txtSupplementary
        '
        Me.txtSupplementary.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSupplementary.Location = New System.Drawing.Point(25, 24)
        Me.txtSupplementary.Multiline = True
        Me.txtSupplementary.Name = "txtSupplementary"
        Me.txtSupplementary.Size = New System.Drawing.Size(752, 32)
        Me.txtSupplementary.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(4, 9)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(144, 12)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "その他特に付言すべきことがら"
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel21.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel21.ColumnCount = 2
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 372.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.txtAppraisalNo2, 1, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.Label52, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.Label54, 0, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.txtAppraisalNo1, 1, 0)
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(15, 78)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 2
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(243, 54)
        Me.TableLayoutPanel21.TabIndex = 2
        '
        'txtAppraisalNo2
        '
        Me.txtAppraisalNo2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAppraisalNo2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAppraisalNo2.Location = New System.Drawing.Point(87, 31)
        Me.txtAppraisalNo2.Margin = New System.Windows.Forms.Padding(10, 0, 27, 0)
        Me.txtAppraisalNo2.Name = "txtAppraisalNo2"
        Me.txtAppraisalNo2.Size = New System.Drawing.Size(145, 19)
        Me.txtAppraisalNo2.TabIndex = 1
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label52.AutoSize = True
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(8, 9)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(61, 12)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "鑑定番号１"
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label54.AutoSize = True
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(8, 35)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(61, 12)
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "鑑定番号２"
        '
        'txtAppraisalNo1
        '
        Me.txtAppraisalNo1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAppraisalNo1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAppraisalNo1.Location = New System.Drawing.Point(87, 5)
        Me.txtAppraisalNo1.Margin = New System.Windows.Forms.Padding(10, 0, 27, 0)
        Me.txtAppraisalNo1.Name = "txtAppraisalNo1"
        Me.txtAppraisalNo1.Size = New System.Drawing.Size(145, 19)
        Me.txtAppraisalNo1.TabIndex = 0
        Me.txtAppraisalNo1.Text = "aaa"
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel22.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel22.ColumnCount = 2
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.47748!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 72.52252!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.Label55, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Panel27, 1, 0)
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(261, 78)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 1
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(224, 54)
        Me.TableLayoutPanel22.TabIndex = 3
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(5, 21)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "鑑定種類"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.rdoAppraisalType05)
        Me.Panel27.Controls.Add(Me.rdoAppraisalType04)
        Me.Panel27.Controls.Add(Me.rdoAppraisalType02)
        Me.Panel27.Controls.Add(Me.rdoAppraisalType03)
        Me.Panel27.Controls.Add(Me.rdoAppraisalType01)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

End Class
