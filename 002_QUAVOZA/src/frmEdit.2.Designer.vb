Partial Class frmEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'chkDeadPlaceDiscovery
        '
        Me.chkDeadPlaceDiscovery.UseVisualStyleBackColor = True
        '
        'txtDeadPlaceDetail
        '
        Me.txtDeadPlaceDetail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadPlaceDetail.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadPlaceDetail.Location = New System.Drawing.Point(11, -1)
        Me.txtDeadPlaceDetail.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.txtDeadPlaceDetail.Name = "txtDeadPlaceDetail"
        Me.txtDeadPlaceDetail.Size = New System.Drawing.Size(439, 19)
        Me.txtDeadPlaceDetail.TabIndex = 38
        '
        'txtDeadPlaceFacility
        '
        Me.txtDeadPlaceFacility.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadPlaceFacility.Enabled = False
        Me.txtDeadPlaceFacility.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadPlaceFacility.Location = New System.Drawing.Point(231, 90)
        Me.txtDeadPlaceFacility.Margin = New System.Windows.Forms.Padding(15, 3, 20, 3)
        Me.txtDeadPlaceFacility.Name = "txtDeadPlaceFacility"
        Me.txtDeadPlaceFacility.Size = New System.Drawing.Size(565, 19)
        Me.txtDeadPlaceFacility.TabIndex = 39
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(15, 341)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 318.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 318.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(77, 320)
        Me.TableLayoutPanel4.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 154)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "死亡の原因"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Outset]
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.084746!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 94.91525!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label11, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label12, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel9, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(90, 496)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.3871!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 51.6129!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(536, 165)
        Me.TableLayoutPanel5.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(5, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 76)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "手術"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 109)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 24)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "解剖"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.txtDeadOpeDetail)
        Me.Panel9.Controls.Add(Me.rdoDeadOpeFlg02)
        Me.Panel9.Controls.Add(Me.rdoDeadOpeFlg01)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(30, 2)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(504, 76)
        Me.Panel9.TabIndex = 2
        '
        'txtDeadOpeDetail
        '
        Me.txtDeadOpeDetail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadOpeDetail.Enabled = False
        Me.txtDeadOpeDetail.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadOpeDetail.Location = New System.Drawing.Point(53, 18)
        Me.txtDeadOpeDetail.Multiline = True
        Me.txtDeadOpeDetail.Name = "txtDeadOpeDetail"
        Me.txtDeadOpeDetail.Size = New System.Drawing.Size(445, 41)
        Me.txtDeadOpeDetail.TabIndex = 2
        '
        'rdoDeadOpeFlg02
        '
        Me.rdoDeadOpeFlg02.AutoSize = True
        Me.rdoDeadOpeFlg02.Location = New System.Drawing.Point(12, 44)
        Me.rdoDeadOpeFlg02.Name = "rdoDeadOpeFlg02"
        Me.rdoDeadOpeFlg02.Size = New System.Drawing.Size(35, 16)
        Me.rdoDeadOpeFlg02.TabIndex = 1
        Me.rdoDeadOpeFlg02.Text = "有"
        Me.rdoDeadOpeFlg02.UseVisualStyleBackColor = True
        '
        'rdoDeadOpeFlg01
        '
        Me.rdoDeadOpeFlg01.AutoSize = True
        Me.rdoDeadOpeFlg01.Checked = True
        Me.rdoDeadOpeFlg01.Location = New System.Drawing.Point(12, 18)
        Me.rdoDeadOpeFlg01.Name = "rdoDeadOpeFlg01"
        Me.rdoDeadOpeFlg01.Size = New System.Drawing.Size(35, 16)
        Me.rdoDeadOpeFlg01.TabIndex = 0
        Me.rdoDeadOpeFlg01.TabStop = True
        Me.rdoDeadOpeFlg01.Text = "無"
        Me.rdoDeadOpeFlg01.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Outset]
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 599.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label17, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label19, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label20, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label21, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label22, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label23, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.txtDeadCause1, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtDeadCause2, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtDeadCause3, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.txtDeadCause4, 2, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.txtDeadCause5, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(90, 341)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 5
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(536, 157)
        Me.TableLayoutPanel6.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 124)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Ⅱ"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(33, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 12)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "（ア）直接死因"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(33, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 12)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "（イ）（ア）の原因"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(33, 61)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 12)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "（ウ）（イ）の原因"
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(33, 86)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 12)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "（エ）（ウ）の原因"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(33, 105)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(99, 48)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "直接死因には関係しないが、Ⅰ欄の経過に影響を及ぼした傷病名"
        '
        'txtDeadCause1
        '
        Me.txtDeadCause1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadCause1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadCause1.Location = New System.Drawing.Point(156, 4)
        Me.txtDeadCause1.Margin = New System.Windows.Forms.Padding(15, 0, 10, 0)
        Me.txtDeadCause1.Name = "txtDeadCause1"
        Me.txtDeadCause1.Size = New System.Drawing.Size(375, 19)
        Me.txtDeadCause1.TabIndex = 7
        '
        'txtDeadCause2
        '
        Me.txtDeadCause2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadCause2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadCause2.Location = New System.Drawing.Point(156, 31)
        Me.txtDeadCause2.Margin = New System.Windows.Forms.Padding(15, 0, 10, 0)
        Me.txtDeadCause2.Name = "txtDeadCause2"
        Me.txtDeadCause2.Size = New System.Drawing.Size(375, 19)
        Me.txtDeadCause2.TabIndex = 8
        '
        'txtDeadCause3
        '
        Me.txtDeadCause3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadCause3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadCause3.Location = New System.Drawing.Point(156, 57)
        Me.txtDeadCause3.Margin = New System.Windows.Forms.Padding(15, 0, 10, 0)
        Me.txtDeadCause3.Name = "txtDeadCause3"
        Me.txtDeadCause3.Size = New System.Drawing.Size(375, 19)
        Me.txtDeadCause3.TabIndex = 9
        '
        'txtDeadCause4
        '
        Me.txtDeadCause4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadCause4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadCause4.Location = New System.Drawing.Point(156, 82)
        Me.txtDeadCause4.Margin = New System.Windows.Forms.Padding(15, 0, 10, 0)
        Me.txtDeadCause4.Name = "txtDeadCause4"
        Me.txtDeadCause4.Size = New System.Drawing.Size(375, 19)
        Me.txtDeadCause4.TabIndex = 10
        '
        'txtDeadCause5
        '
        Me.txtDeadCause5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadCause5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadCause5.Location = New System.Drawing.Point(156, 120)
        Me.txtDeadCause5.Margin = New System.Windows.Forms.Padding(15, 0, 10, 0)
        Me.txtDeadCause5.Name = "txtDeadCause5"
        Me.txtDeadCause5.Size = New System.Drawing.Size(375, 19)
        Me.txtDeadCause5.TabIndex = 11
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(2, 2)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.TableLayoutPanel6.SetRowSpan(Me.Panel7, 4)
        Me.Panel7.Size = New System.Drawing.Size(26, 101)
        Me.Panel7.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(5, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Ⅰ"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.67857!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Panel23, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel24, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel25, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel26, 1, 1)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(15, 1157)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(800, 70)
        Me.TableLayoutPanel7.TabIndex = 21
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.mtxtDiagnosisDate)
        Me.Panel23.Controls.Add(Me.Label13)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(2, 2)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(375, 35)
        Me.Panel23.TabIndex = 2
        '
        'mtxtDiagnosisDate
        '
        Me.mtxtDiagnosisDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtDiagnosisDate.Location = New System.Drawing.Point(171, 11)
        Me.mtxtDiagnosisDate.Mask = "令和90年90月90日"
        Me.mtxtDiagnosisDate.Name = "mtxtDiagnosisDate"
        Me.mtxtDiagnosisDate.Size = New System.Drawing.Size(100, 19)
        Me.mtxtDiagnosisDate.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(52, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "検案年月日"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.mtxtPrintDate)
        Me.Panel24.Controls.Add(Me.Label48)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(2, 39)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(375, 29)
        Me.Panel24.TabIndex = 3
        '
        'mtxtPrintDate
        '
        Me.mtxtPrintDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtPrintDate.Location = New System.Drawing.Point(171, 5)
        Me.mtxtPrintDate.Mask = "令和90年90月90日"
        Me.mtxtPrintDate.Name = "mtxtPrintDate"
        Me.mtxtPrintDate.Size = New System.Drawing.Size(100, 19)
        Me.mtxtPrintDate.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(52, 8)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(101, 12)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "検案書発行年月日"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.txtDoctorAddress)
        Me.Panel25.Controls.Add(Me.Label49)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(379, 2)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(419, 35)
        Me.Panel25.TabIndex = 4
        '
        'txtDoctorAddress
        '
        Me.txtDoctorAddress.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDoctorAddress.Location = New System.Drawing.Point(91, 11)
        Me.txtDoctorAddress.Name = "txtDoctorAddress"
        Me.txtDoctorAddress.Size = New System.Drawing.Size(308, 19)
        Me.txtDoctorAddress.TabIndex = 1
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(22, 14)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(63, 12)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "医師の住所"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.btnDoctor)
        Me.Panel26.Controls.Add(Me.txtDoctorName)
        Me.Panel26.Controls.Add(Me.Label50)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(379, 39)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(419, 29)
        Me.Panel26.TabIndex = 5
        '
        'btnDoctor
        '
        Me.btnDoctor.Location = New System.Drawing.Point(238, 3)
        Me.btnDoctor.Name = "btnDoctor"
        Me.btnDoctor.Size = New System.Drawing.Size(170, 23)
        Me.btnDoctor.TabIndex = 3
        Me.btnDoctor.Text = "医師選択（医師名追加もこちら）"
        Me.btnDoctor.UseVisualStyleBackColor = True
        '
        'txtDoctorName
        '
        Me.txtDoctorName.BackColor = System.Drawing.Color.White
        Me.txtDoctorName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDoctorName.Location = New System.Drawing.Point(91, 5)
        Me.txtDoctorName.Name = "txtDoctorName"
        Me.txtDoctorName.ReadOnly = True
        Me.txtDoctorName.Size = New System.Drawing.Size(141, 19)
        Me.txtDoctorName.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(22, 8)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 12)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "医師名"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel9.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Outset]
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Panel5, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.txtDeadTerm1, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.txtDeadTerm2, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.txtDeadTerm3, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.txtDeadTerm4, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.txtDeadTerm5, 1, 4)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(624, 341)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 5
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(191, 157)
        Me.TableLayoutPanel9.TabIndex = 9
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(2, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.TableLayoutPanel9.SetRowSpan(Me.Panel5, 5)
        Me.Panel5.Size = New System.Drawing.Size(51, 153)
        Me.Panel5.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 153)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "発病（発症）または受傷から死亡までの期間"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDeadTerm1
        '
        Me.txtDeadTerm1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDeadTerm1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadTerm1.Location = New System.Drawing.Point(59, 4)
        Me.txtDeadTerm1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDeadTerm1.Name = "txtDeadTerm1"
        Me.txtDeadTerm1.Size = New System.Drawing.Size(125, 19)
        Me.txtDeadTerm1.TabIndex = 3
        '
        'txtDeadTerm2
        '
        Me.txtDeadTerm2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDeadTerm2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadTerm2.Location = New System.Drawing.Point(59, 31)
        Me.txtDeadTerm2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDeadTerm2.Name = "txtDeadTerm2"
        Me.txtDeadTerm2.Size = New System.Drawing.Size(125, 19)
        Me.txtDeadTerm2.TabIndex = 4
        '
        'txtDeadTerm3
        '
        Me.txtDeadTerm3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDeadTerm3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadTerm3.Location = New System.Drawing.Point(59, 56)
        Me.txtDeadTerm3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDeadTerm3.Name = "txtDeadTerm3"
        Me.txtDeadTerm3.Size = New System.Drawing.Size(125, 19)
        Me.txtDeadTerm3.TabIndex = 5
        '
        'txtDeadTerm4
        '
        Me.txtDeadTerm4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDeadTerm4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadTerm4.Location = New System.Drawing.Point(59, 81)
        Me.txtDeadTerm4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDeadTerm4.Name = "txtDeadTerm4"
        Me.txtDeadTerm4.Size = New System.Drawing.Size(125, 19)
        Me.txtDeadTerm4.TabIndex = 6
        '
        'txtDeadTerm5
        '
        Me.txtDeadTerm5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtDeadTerm5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadTerm5.Location = New System.Drawing.Point(59, 120)
        Me.txtDeadTerm5.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDeadTerm5.Name = "txtDeadTerm5"
        Me.txtDeadTerm5.Size = New System.Drawing.Size(125, 19)
        Me.txtDeadTerm5.TabIndex = 7
        '
        'pnlDeadOpeDate
        '
        Me.pnlDeadOpeDate.Controls.Add(Me.rdoDeadOpeDate03)
        Me.pnlDeadOpeDate.Controls.Add(Me.mtxtDeadOpeDate)
        Me.pnlDeadOpeDate.Controls.Add(Me.rdoDeadOpeDate02)
        Me.pnlDeadOpeDate.Controls.Add(Me.rdoDeadOpeDate01)
        Me.pnlDeadOpeDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDeadOpeDate.Enabled = False
        Me.pnlDeadOpeDate.Location = New System.Drawing.Point(58, 5)
        Me.pnlDeadOpeDate.Name = "pnlDeadOpeDate"
        Me.pnlDeadOpeDate.Size = New System.Drawing.Size(128, 71)
        Me.pnlDeadOpeDate.TabIndex = 2
        '
        'rdoDeadOpeDate03
        '
        Me.rdoDeadOpeDate03.AutoSize = True
        Me.rdoDeadOpeDate03.Location = New System.Drawing.Point(3, 48)
        Me.rdoDeadOpeDate03.Name = "rdoDeadOpeDate03"
        Me.rdoDeadOpeDate03.Size = New System.Drawing.Size(47, 16)
        Me.rdoDeadOpeDate03.TabIndex = 17
        Me.rdoDeadOpeDate03.TabStop = True
        Me.rdoDeadOpeDate03.Text = "不詳"
        Me.rdoDeadOpeDate03.UseVisualStyleBackColor = True
        '
        'mtxtDeadOpeDate
        '
        Me.mtxtDeadOpeDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtDeadOpeDate.Location = New System.Drawing.Point(46, 24)
        Me.mtxtDeadOpeDate.Mask = "90年90月90日"
        Me.mtxtDeadOpeDate.Name = "mtxtDeadOpeDate"
        Me.mtxtDeadOpeDate.Size = New System.Drawing.Size(80, 19)
        Me.mtxtDeadOpeDate.TabIndex = 16
        Me.mtxtDeadOpeDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtDeadOpeDate.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'rdoDeadOpeDate02
        '
        Me.rdoDeadOpeDate02.AutoSize = True
        Me.rdoDeadOpeDate02.Location = New System.Drawing.Point(3, 26)
        Me.rdoDeadOpeDate02.Name = "rdoDeadOpeDate02"
        Me.rdoDeadOpeDate02.Size = New System.Drawing.Size(47, 16)
        Me.rdoDeadOpeDate02.TabIndex = 15
        Me.rdoDeadOpeDate02.TabStop = True
        Me.rdoDeadOpeDate02.Text = "昭和"
        Me.rdoDeadOpeDate02.UseVisualStyleBackColor = True
        '
        'rdoDeadOpeDate01
        '
        Me.rdoDeadOpeDate01.AutoSize = True
        Me.rdoDeadOpeDate01.Location = New System.Drawing.Point(3, 3)
        Me.rdoDeadOpeDate01.Name = "rdoDeadOpeDate01"
        Me.rdoDeadOpeDate01.Size = New System.Drawing.Size(47, 16)
        Me.rdoDeadOpeDate01.TabIndex = 14
        Me.rdoDeadOpeDate01.TabStop = True
        Me.rdoDeadOpeDate01.Text = "平成"
        Me.rdoDeadOpeDate01.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.txtDeadAutopsyDetail)
        Me.Panel10.Controls.Add(Me.rdoDeadAutopsyFlg02)
        Me.Panel10.Controls.Add(Me.rdoDeadAutopsyFlg01)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(2, 2)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(693, 83)
        Me.Panel10.TabIndex = 0
        '
        'txtDeadAutopsyDetail
        '
        Me.txtDeadAutopsyDetail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDeadAutopsyDetail.Enabled = False
        Me.txtDeadAutopsyDetail.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDeadAutopsyDetail.Location = New System.Drawing.Point(53, 18)
        Me.txtDeadAutopsyDetail.Multiline = True
        Me.txtDeadAutopsyDetail.Name = "txtDeadAutopsyDetail"
        Me.txtDeadAutopsyDetail.Size = New System.Drawing.Size(632, 48)
        Me.txtDeadAutopsyDetail.TabIndex = 2
        '
        'rdoDeadAutopsyFlg02
        '
        Me.rdoDeadAutopsyFlg02.AutoSize = True
        Me.rdoDeadAutopsyFlg02.Checked = True
        Me.rdoDeadAutopsyFlg02.Location = New System.Drawing.Point(12, 49)
        Me.rdoDeadAutopsyFlg02.Name = "rdoDeadAutopsyFlg02"
        Me.rdoDeadAutopsyFlg02.Size = New System.Drawing.Size(35, 16)
        Me.rdoDeadAutopsyFlg02.TabIndex = 1
        Me.rdoDeadAutopsyFlg02.TabStop = True
        Me.rdoDeadAutopsyFlg02.Text = "有"
        Me.rdoDeadAutopsyFlg02.UseVisualStyleBackColor = True
        '
        'rdoDeadAutopsyFlg01
        '
        Me.rdoDeadAutopsyFlg01.AutoSize = True
        Me.rdoDeadAutopsyFlg01.Location = New System.Drawing.Point(12, 17)
        Me.rdoDeadAutopsyFlg01.Name = "rdoDeadAutopsyFlg01"
        Me.rdoDeadAutopsyFlg01.Size = New System.Drawing.Size(35, 16)
        Me.rdoDeadAutopsyFlg01.TabIndex = 0
        Me.rdoDeadAutopsyFlg01.Text = "無"
        Me.rdoDeadAutopsyFlg01.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel10.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Outset]
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.04233!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.95767!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.pnlDeadOpeDate, 1, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(624, 496)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 79.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 79.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(191, 81)
        Me.TableLayoutPanel10.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(7, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 24)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "手術年月日"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel11.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Panel15, 0, 0)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(90, 894)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(725, 73)
        Me.TableLayoutPanel11.TabIndex = 16
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.txtInjuryOpeDetail)
        Me.Panel15.Controls.Add(Me.Label27)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(2, 2)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(721, 69)
        Me.Panel15.TabIndex = 0
        '
        'txtInjuryOpeDetail
        '
        Me.txtInjuryOpeDetail.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtInjuryOpeDetail.Location = New System.Drawing.Point(13, 17)
        Me.txtInjuryOpeDetail.Multiline = True
        Me.txtInjuryOpeDetail.Name = "txtInjuryOpeDetail"
        Me.txtInjuryOpeDetail.Size = New System.Drawing.Size(685, 42)
        Me.txtInjuryOpeDetail.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 12)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "手段及び状況"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel12.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.Panel10, 0, 0)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(118, 574)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(697, 87)
        Me.TableLayoutPanel12.TabIndex = 8
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel13.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Outset]
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.273183!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.72681!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.Label24, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Panel11, 1, 0)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(15, 659)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(800, 97)
        Me.TableLayoutPanel13.TabIndex = 12
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(7, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 12)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "死因の種類"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType12)
        Me.Panel11.Controls.Add(Me.Label29)
        Me.Panel11.Controls.Add(Me.Label26)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType11)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType10)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType09)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType08)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType07)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType06)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType05)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType04)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType03)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType02)
        Me.Panel11.Controls.Add(Me.rdoDeadCauseType01)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(80, 5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(715, 87)
        Me.Panel11.TabIndex = 1
        '
        'rdoDeadCauseType12
        '
        Me.rdoDeadCauseType12.AutoSize = True
        Me.rdoDeadCauseType12.Location = New System.Drawing.Point(2, 68)
        Me.rdoDeadCauseType12.Name = "rdoDeadCauseType12"
        Me.rdoDeadCauseType12.Size = New System.Drawing.Size(83, 16)
        Me.rdoDeadCauseType12.TabIndex = 13
        Me.rdoDeadCauseType12.TabStop = True
        Me.rdoDeadCauseType12.Text = "12:不詳の死"
        Me.rdoDeadCauseType12.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(147, 58)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(128, 12)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "その他及び不詳の外因死"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(91, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(127, 12)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "外因死　　不慮の外因死"
        '
        'rdoDeadCauseType11
        '
        Me.rdoDeadCauseType11.AutoSize = True
        Me.rdoDeadCauseType11.Location = New System.Drawing.Point(478, 58)
        Me.rdoDeadCauseType11.Name = "rdoDeadCauseType11"
        Me.rdoDeadCauseType11.Size = New System.Drawing.Size(148, 16)
        Me.rdoDeadCauseType11.TabIndex = 10
        Me.rdoDeadCauseType11.TabStop = True
        Me.rdoDeadCauseType11.Text = "11:その他及び不詳の外因"
        Me.rdoDeadCauseType11.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType10
        '
        Me.rdoDeadCauseType10.AutoSize = True
        Me.rdoDeadCauseType10.Location = New System.Drawing.Point(411, 58)
        Me.rdoDeadCauseType10.Name = "rdoDeadCauseType10"
        Me.rdoDeadCauseType10.Size = New System.Drawing.Size(61, 16)
        Me.rdoDeadCauseType10.TabIndex = 9
        Me.rdoDeadCauseType10.TabStop = True
        Me.rdoDeadCauseType10.Text = "10:他殺"
        Me.rdoDeadCauseType10.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType09
        '
        Me.rdoDeadCauseType09.AutoSize = True
        Me.rdoDeadCauseType09.Location = New System.Drawing.Point(313, 56)
        Me.rdoDeadCauseType09.Name = "rdoDeadCauseType09"
        Me.rdoDeadCauseType09.Size = New System.Drawing.Size(55, 16)
        Me.rdoDeadCauseType09.TabIndex = 8
        Me.rdoDeadCauseType09.TabStop = True
        Me.rdoDeadCauseType09.Text = "9:自殺"
        Me.rdoDeadCauseType09.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType08
        '
        Me.rdoDeadCauseType08.AutoSize = True
        Me.rdoDeadCauseType08.Location = New System.Drawing.Point(411, 34)
        Me.rdoDeadCauseType08.Name = "rdoDeadCauseType08"
        Me.rdoDeadCauseType08.Size = New System.Drawing.Size(62, 16)
        Me.rdoDeadCauseType08.TabIndex = 7
        Me.rdoDeadCauseType08.TabStop = True
        Me.rdoDeadCauseType08.Text = "8:その他"
        Me.rdoDeadCauseType08.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType07
        '
        Me.rdoDeadCauseType07.AutoSize = True
        Me.rdoDeadCauseType07.Location = New System.Drawing.Point(313, 34)
        Me.rdoDeadCauseType07.Name = "rdoDeadCauseType07"
        Me.rdoDeadCauseType07.Size = New System.Drawing.Size(55, 16)
        Me.rdoDeadCauseType07.TabIndex = 6
        Me.rdoDeadCauseType07.TabStop = True
        Me.rdoDeadCauseType07.Text = "7:中毒"
        Me.rdoDeadCauseType07.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType06
        '
        Me.rdoDeadCauseType06.AutoSize = True
        Me.rdoDeadCauseType06.Location = New System.Drawing.Point(228, 34)
        Me.rdoDeadCauseType06.Name = "rdoDeadCauseType06"
        Me.rdoDeadCauseType06.Size = New System.Drawing.Size(55, 16)
        Me.rdoDeadCauseType06.TabIndex = 5
        Me.rdoDeadCauseType06.TabStop = True
        Me.rdoDeadCauseType06.Text = "6:窒息"
        Me.rdoDeadCauseType06.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType05
        '
        Me.rdoDeadCauseType05.AutoSize = True
        Me.rdoDeadCauseType05.Location = New System.Drawing.Point(478, 12)
        Me.rdoDeadCauseType05.Name = "rdoDeadCauseType05"
        Me.rdoDeadCauseType05.Size = New System.Drawing.Size(172, 16)
        Me.rdoDeadCauseType05.TabIndex = 4
        Me.rdoDeadCauseType05.TabStop = True
        Me.rdoDeadCauseType05.Text = "5:煙、火災及び火焔による傷害"
        Me.rdoDeadCauseType05.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType04
        '
        Me.rdoDeadCauseType04.AutoSize = True
        Me.rdoDeadCauseType04.Location = New System.Drawing.Point(411, 12)
        Me.rdoDeadCauseType04.Name = "rdoDeadCauseType04"
        Me.rdoDeadCauseType04.Size = New System.Drawing.Size(55, 16)
        Me.rdoDeadCauseType04.TabIndex = 3
        Me.rdoDeadCauseType04.TabStop = True
        Me.rdoDeadCauseType04.Text = "4:溺水"
        Me.rdoDeadCauseType04.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType03
        '
        Me.rdoDeadCauseType03.AutoSize = True
        Me.rdoDeadCauseType03.Location = New System.Drawing.Point(313, 12)
        Me.rdoDeadCauseType03.Name = "rdoDeadCauseType03"
        Me.rdoDeadCauseType03.Size = New System.Drawing.Size(85, 16)
        Me.rdoDeadCauseType03.TabIndex = 2
        Me.rdoDeadCauseType03.TabStop = True
        Me.rdoDeadCauseType03.Text = "3:転倒・転落"
        Me.rdoDeadCauseType03.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType02
        '
        Me.rdoDeadCauseType02.AutoSize = True
        Me.rdoDeadCauseType02.Location = New System.Drawing.Point(228, 12)
        Me.rdoDeadCauseType02.Name = "rdoDeadCauseType02"
        Me.rdoDeadCauseType02.Size = New System.Drawing.Size(79, 16)
        Me.rdoDeadCauseType02.TabIndex = 1
        Me.rdoDeadCauseType02.TabStop = True
        Me.rdoDeadCauseType02.Text = "2:交通事故"
        Me.rdoDeadCauseType02.UseVisualStyleBackColor = True
        '
        'rdoDeadCauseType01
        '
        Me.rdoDeadCauseType01.AutoSize = True
        Me.rdoDeadCauseType01.Location = New System.Drawing.Point(2, 0)
        Me.rdoDeadCauseType01.Name = "rdoDeadCauseType01"
        Me.rdoDeadCauseType01.Size = New System.Drawing.Size(113, 16)
        Me.rdoDeadCauseType01.TabIndex = 0
    End Sub

End Class
