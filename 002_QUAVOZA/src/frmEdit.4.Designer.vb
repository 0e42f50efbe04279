Partial Class frmEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'Panel27
        '
        Me.Panel27.Location = New System.Drawing.Point(63, 2)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(159, 50)
        Me.Panel27.TabIndex = 0
        '
        'rdoAppraisalType05
        '
        Me.rdoAppraisalType05.AutoSize = True
        Me.rdoAppraisalType05.Location = New System.Drawing.Point(101, 6)
        Me.rdoAppraisalType05.Name = "rdoAppraisalType05"
        Me.rdoAppraisalType05.Size = New System.Drawing.Size(54, 16)
        Me.rdoAppraisalType05.TabIndex = 4
        Me.rdoAppraisalType05.TabStop = True
        Me.rdoAppraisalType05.Text = "その他"
        Me.rdoAppraisalType05.UseVisualStyleBackColor = True
        '
        'rdoAppraisalType04
        '
        Me.rdoAppraisalType04.AutoSize = True
        Me.rdoAppraisalType04.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rdoAppraisalType04.Location = New System.Drawing.Point(54, 26)
        Me.rdoAppraisalType04.Name = "rdoAppraisalType04"
        Me.rdoAppraisalType04.Size = New System.Drawing.Size(47, 16)
        Me.rdoAppraisalType04.TabIndex = 3
        Me.rdoAppraisalType04.TabStop = True
        Me.rdoAppraisalType04.Text = "検案"
        Me.rdoAppraisalType04.UseVisualStyleBackColor = True
        '
        'rdoAppraisalType02
        '
        Me.rdoAppraisalType02.AutoSize = True
        Me.rdoAppraisalType02.Location = New System.Drawing.Point(3, 25)
        Me.rdoAppraisalType02.Name = "rdoAppraisalType02"
        Me.rdoAppraisalType02.Size = New System.Drawing.Size(47, 16)
        Me.rdoAppraisalType02.TabIndex = 2
        Me.rdoAppraisalType02.TabStop = True
        Me.rdoAppraisalType02.Text = "行政"
        Me.rdoAppraisalType02.UseVisualStyleBackColor = True
        '
        'rdoAppraisalType03
        '
        Me.rdoAppraisalType03.AutoSize = True
        Me.rdoAppraisalType03.Location = New System.Drawing.Point(54, 6)
        Me.rdoAppraisalType03.Name = "rdoAppraisalType03"
        Me.rdoAppraisalType03.Size = New System.Drawing.Size(47, 16)
        Me.rdoAppraisalType03.TabIndex = 1
        Me.rdoAppraisalType03.TabStop = True
        Me.rdoAppraisalType03.Text = "承諾"
        Me.rdoAppraisalType03.UseVisualStyleBackColor = True
        '
        'rdoAppraisalType01
        '
        Me.rdoAppraisalType01.AutoSize = True
        Me.rdoAppraisalType01.Location = New System.Drawing.Point(3, 6)
        Me.rdoAppraisalType01.Name = "rdoAppraisalType01"
        Me.rdoAppraisalType01.Size = New System.Drawing.Size(47, 16)
        Me.rdoAppraisalType01.TabIndex = 0
        Me.rdoAppraisalType01.TabStop = True
        Me.rdoAppraisalType01.Text = "司法"
        Me.rdoAppraisalType01.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel23.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel23.ColumnCount = 4
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 127.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 317.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.Panel37, 3, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel36, 1, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel35, 3, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel34, 1, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel33, 3, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel32, 1, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel31, 3, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel30, 1, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel29, 3, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label66, 2, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Label65, 2, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.Label64, 2, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Label63, 2, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label62, 2, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label56, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label57, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label60, 0, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Label61, 0, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.Label59, 0, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Panel28, 1, 0)
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(830, 108)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 5
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(414, 161)
        Me.TableLayoutPanel23.TabIndex = 22
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.rdoPoisonMedicine02)
        Me.Panel37.Controls.Add(Me.rdoPoisonMedicine01)
        Me.Panel37.Location = New System.Drawing.Point(295, 129)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(114, 30)
        Me.Panel37.TabIndex = 43
        '
        'rdoPoisonMedicine02
        '
        Me.rdoPoisonMedicine02.AutoSize = True
        Me.rdoPoisonMedicine02.Checked = True
        Me.rdoPoisonMedicine02.Location = New System.Drawing.Point(54, 7)
        Me.rdoPoisonMedicine02.Name = "rdoPoisonMedicine02"
        Me.rdoPoisonMedicine02.Size = New System.Drawing.Size(59, 16)
        Me.rdoPoisonMedicine02.TabIndex = 1
        Me.rdoPoisonMedicine02.TabStop = True
        Me.rdoPoisonMedicine02.Text = "未実施"
        Me.rdoPoisonMedicine02.UseVisualStyleBackColor = True
        '
        'rdoPoisonMedicine01
        '
        Me.rdoPoisonMedicine01.AutoSize = True
        Me.rdoPoisonMedicine01.Location = New System.Drawing.Point(4, 6)
        Me.rdoPoisonMedicine01.Name = "rdoPoisonMedicine01"
        Me.rdoPoisonMedicine01.Size = New System.Drawing.Size(47, 16)
        Me.rdoPoisonMedicine01.TabIndex = 0
        Me.rdoPoisonMedicine01.TabStop = True
        Me.rdoPoisonMedicine01.Text = "実施"
        Me.rdoPoisonMedicine01.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.rdoDna02)
        Me.Panel36.Controls.Add(Me.rdoDna01)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel36.Location = New System.Drawing.Point(84, 129)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(127, 30)
        Me.Panel36.TabIndex = 42
        '
        'rdoDna02
        '
        Me.rdoDna02.AutoSize = True
        Me.rdoDna02.Checked = True
        Me.rdoDna02.Location = New System.Drawing.Point(59, 7)
        Me.rdoDna02.Name = "rdoDna02"
        Me.rdoDna02.Size = New System.Drawing.Size(59, 16)
        Me.rdoDna02.TabIndex = 1
        Me.rdoDna02.TabStop = True
        Me.rdoDna02.Text = "未実施"
        Me.rdoDna02.UseVisualStyleBackColor = True
        '
        'rdoDna01
        '
        Me.rdoDna01.AutoSize = True
        Me.rdoDna01.Location = New System.Drawing.Point(6, 6)
        Me.rdoDna01.Name = "rdoDna01"
        Me.rdoDna01.Size = New System.Drawing.Size(47, 16)
        Me.rdoDna01.TabIndex = 0
        Me.rdoDna01.TabStop = True
        Me.rdoDna01.Text = "実施"
        Me.rdoDna01.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.rdoBloodBiochemistry02)
        Me.Panel35.Controls.Add(Me.rdoBloodBiochemistry01)
        Me.Panel35.Location = New System.Drawing.Point(295, 95)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(114, 32)
        Me.Panel35.TabIndex = 41
        '
        'rdoBloodBiochemistry02
        '
        Me.rdoBloodBiochemistry02.AutoSize = True
        Me.rdoBloodBiochemistry02.Checked = True
        Me.rdoBloodBiochemistry02.Location = New System.Drawing.Point(54, 6)
        Me.rdoBloodBiochemistry02.Name = "rdoBloodBiochemistry02"
        Me.rdoBloodBiochemistry02.Size = New System.Drawing.Size(59, 16)
        Me.rdoBloodBiochemistry02.TabIndex = 1
        Me.rdoBloodBiochemistry02.TabStop = True
        Me.rdoBloodBiochemistry02.Text = "未実施"
        Me.rdoBloodBiochemistry02.UseVisualStyleBackColor = True
        '
        'rdoBloodBiochemistry01
        '
        Me.rdoBloodBiochemistry01.AutoSize = True
        Me.rdoBloodBiochemistry01.Location = New System.Drawing.Point(4, 6)
        Me.rdoBloodBiochemistry01.Name = "rdoBloodBiochemistry01"
        Me.rdoBloodBiochemistry01.Size = New System.Drawing.Size(47, 16)
        Me.rdoBloodBiochemistry01.TabIndex = 0
        Me.rdoBloodBiochemistry01.TabStop = True
        Me.rdoBloodBiochemistry01.Text = "実施"
        Me.rdoBloodBiochemistry01.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.rdoPlankton02)
        Me.Panel34.Controls.Add(Me.rdoPlankton01)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel34.Location = New System.Drawing.Point(84, 95)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(127, 32)
        Me.Panel34.TabIndex = 40
        '
        'rdoPlankton02
        '
        Me.rdoPlankton02.AutoSize = True
        Me.rdoPlankton02.Checked = True
        Me.rdoPlankton02.Location = New System.Drawing.Point(59, 6)
        Me.rdoPlankton02.Name = "rdoPlankton02"
        Me.rdoPlankton02.Size = New System.Drawing.Size(59, 16)
        Me.rdoPlankton02.TabIndex = 1
        Me.rdoPlankton02.TabStop = True
        Me.rdoPlankton02.Text = "未実施"
        Me.rdoPlankton02.UseVisualStyleBackColor = True
        '
        'rdoPlankton01
        '
        Me.rdoPlankton01.AutoSize = True
        Me.rdoPlankton01.Location = New System.Drawing.Point(6, 6)
        Me.rdoPlankton01.Name = "rdoPlankton01"
        Me.rdoPlankton01.Size = New System.Drawing.Size(47, 16)
        Me.rdoPlankton01.TabIndex = 0
        Me.rdoPlankton01.TabStop = True
        Me.rdoPlankton01.Text = "実施"
        Me.rdoPlankton01.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.rdoSemen02)
        Me.Panel33.Controls.Add(Me.rdoSemen01)
        Me.Panel33.Location = New System.Drawing.Point(295, 63)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(113, 30)
        Me.Panel33.TabIndex = 39
        '
        'rdoSemen02
        '
        Me.rdoSemen02.AutoSize = True
        Me.rdoSemen02.Checked = True
        Me.rdoSemen02.Location = New System.Drawing.Point(54, 5)
        Me.rdoSemen02.Name = "rdoSemen02"
        Me.rdoSemen02.Size = New System.Drawing.Size(59, 16)
        Me.rdoSemen02.TabIndex = 1
        Me.rdoSemen02.TabStop = True
        Me.rdoSemen02.Text = "未実施"
        Me.rdoSemen02.UseVisualStyleBackColor = True
        '
        'rdoSemen01
        '
        Me.rdoSemen01.AutoSize = True
        Me.rdoSemen01.Location = New System.Drawing.Point(4, 6)
        Me.rdoSemen01.Name = "rdoSemen01"
        Me.rdoSemen01.Size = New System.Drawing.Size(47, 16)
        Me.rdoSemen01.TabIndex = 0
        Me.rdoSemen01.TabStop = True
        Me.rdoSemen01.Text = "実施"
        Me.rdoSemen01.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.rdoTissue02)
        Me.Panel32.Controls.Add(Me.rdoTissue01)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel32.Location = New System.Drawing.Point(84, 63)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(127, 30)
        Me.Panel32.TabIndex = 38
        '
        'rdoTissue02
        '
        Me.rdoTissue02.AutoSize = True
        Me.rdoTissue02.Checked = True
        Me.rdoTissue02.Location = New System.Drawing.Point(59, 6)
        Me.rdoTissue02.Name = "rdoTissue02"
        Me.rdoTissue02.Size = New System.Drawing.Size(59, 16)
        Me.rdoTissue02.TabIndex = 1
        Me.rdoTissue02.TabStop = True
        Me.rdoTissue02.Text = "未実施"
        Me.rdoTissue02.UseVisualStyleBackColor = True
        '
        'rdoTissue01
        '
        Me.rdoTissue01.AutoSize = True
        Me.rdoTissue01.Location = New System.Drawing.Point(6, 6)
        Me.rdoTissue01.Name = "rdoTissue01"
        Me.rdoTissue01.Size = New System.Drawing.Size(47, 16)
        Me.rdoTissue01.TabIndex = 0
        Me.rdoTissue01.TabStop = True
        Me.rdoTissue01.Text = "実施"
        Me.rdoTissue01.UseVisualStyleBackColor = True
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.rdoTriAge02)
        Me.Panel31.Controls.Add(Me.rdoTriAge01)
        Me.Panel31.Location = New System.Drawing.Point(295, 32)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(114, 29)
        Me.Panel31.TabIndex = 37
        '
        'rdoTriAge02
        '
        Me.rdoTriAge02.AutoSize = True
        Me.rdoTriAge02.Checked = True
        Me.rdoTriAge02.Location = New System.Drawing.Point(54, 6)
        Me.rdoTriAge02.Name = "rdoTriAge02"
        Me.rdoTriAge02.Size = New System.Drawing.Size(59, 16)
        Me.rdoTriAge02.TabIndex = 1
        Me.rdoTriAge02.TabStop = True
        Me.rdoTriAge02.Text = "未実施"
        Me.rdoTriAge02.UseVisualStyleBackColor = True
        '
        'rdoTriAge01
        '
        Me.rdoTriAge01.AutoSize = True
        Me.rdoTriAge01.Location = New System.Drawing.Point(4, 6)
        Me.rdoTriAge01.Name = "rdoTriAge01"
        Me.rdoTriAge01.Size = New System.Drawing.Size(47, 16)
        Me.rdoTriAge01.TabIndex = 0
        Me.rdoTriAge01.TabStop = True
        Me.rdoTriAge01.Text = "実施"
        Me.rdoTriAge01.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.rdoCarbonMonoxide02)
        Me.Panel30.Controls.Add(Me.rdoCarbonMonoxide01)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel30.Location = New System.Drawing.Point(84, 32)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(127, 29)
        Me.Panel30.TabIndex = 36
        '
        'rdoCarbonMonoxide02
        '
        Me.rdoCarbonMonoxide02.AutoSize = True
        Me.rdoCarbonMonoxide02.Checked = True
        Me.rdoCarbonMonoxide02.Location = New System.Drawing.Point(59, 6)
        Me.rdoCarbonMonoxide02.Name = "rdoCarbonMonoxide02"
        Me.rdoCarbonMonoxide02.Size = New System.Drawing.Size(59, 16)
        Me.rdoCarbonMonoxide02.TabIndex = 1
        Me.rdoCarbonMonoxide02.TabStop = True
        Me.rdoCarbonMonoxide02.Text = "未実施"
        Me.rdoCarbonMonoxide02.UseVisualStyleBackColor = True
        '
        'rdoCarbonMonoxide01
        '
        Me.rdoCarbonMonoxide01.AutoSize = True
        Me.rdoCarbonMonoxide01.Location = New System.Drawing.Point(6, 6)
        Me.rdoCarbonMonoxide01.Name = "rdoCarbonMonoxide01"
        Me.rdoCarbonMonoxide01.Size = New System.Drawing.Size(47, 16)
        Me.rdoCarbonMonoxide01.TabIndex = 0
        Me.rdoCarbonMonoxide01.TabStop = True
        Me.rdoCarbonMonoxide01.Text = "実施"
        Me.rdoCarbonMonoxide01.UseVisualStyleBackColor = True
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.rdoAlcohol02)
        Me.Panel29.Controls.Add(Me.rdoAlcohol01)
        Me.Panel29.Location = New System.Drawing.Point(295, 2)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(117, 28)
        Me.Panel29.TabIndex = 35
        '
        'rdoAlcohol02
        '
        Me.rdoAlcohol02.AutoSize = True
        Me.rdoAlcohol02.Checked = True
        Me.rdoAlcohol02.Location = New System.Drawing.Point(54, 6)
        Me.rdoAlcohol02.Name = "rdoAlcohol02"
        Me.rdoAlcohol02.Size = New System.Drawing.Size(59, 16)
        Me.rdoAlcohol02.TabIndex = 1
        Me.rdoAlcohol02.TabStop = True
        Me.rdoAlcohol02.Text = "未実施"
        Me.rdoAlcohol02.UseVisualStyleBackColor = True
        '
        'rdoAlcohol01
        '
        Me.rdoAlcohol01.AutoSize = True
        Me.rdoAlcohol01.Location = New System.Drawing.Point(4, 6)
        Me.rdoAlcohol01.Name = "rdoAlcohol01"
        Me.rdoAlcohol01.Size = New System.Drawing.Size(47, 16)
        Me.rdoAlcohol01.TabIndex = 0
        Me.rdoAlcohol01.TabStop = True
        Me.rdoAlcohol01.Text = "実施"
        Me.rdoAlcohol01.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(218, 132)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(70, 24)
        Me.Label66.TabIndex = 33
        Me.Label66.Text = "その他の薬毒物"
        '
        'Label65
        '
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(220, 105)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 12)
        Me.Label65.TabIndex = 33
        Me.Label65.Text = "血液生化学"
        '
        'Label64
        '
        Me.Label64.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(238, 72)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 12)
        Me.Label64.TabIndex = 33
        Me.Label64.Text = "精液"
        '
        'Label63
        '
        Me.Label63.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(223, 40)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(59, 12)
        Me.Label63.TabIndex = 33
        Me.Label63.Text = "トライエージ"
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(227, 10)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(52, 12)
        Me.Label62.TabIndex = 33
        Me.Label62.Text = "アルコール"
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(21, 10)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(41, 12)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "血液型"
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(31, 40)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(21, 12)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "CO"
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(27, 72)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 12)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "組織"
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(14, 105)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(56, 12)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "プランクトン"
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(27, 138)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 12)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "DNA"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.rdoBloodType02)
        Me.Panel28.Controls.Add(Me.rdoBloodType01)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(84, 2)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(127, 28)
        Me.Panel28.TabIndex = 34
        '
        'rdoBloodType02
        '
        Me.rdoBloodType02.AutoSize = True
        Me.rdoBloodType02.Checked = True
        Me.rdoBloodType02.Location = New System.Drawing.Point(59, 6)
        Me.rdoBloodType02.Name = "rdoBloodType02"
        Me.rdoBloodType02.Size = New System.Drawing.Size(59, 16)
        Me.rdoBloodType02.TabIndex = 1
        Me.rdoBloodType02.TabStop = True
        Me.rdoBloodType02.Text = "未実施"
        Me.rdoBloodType02.UseVisualStyleBackColor = True
        '
        'rdoBloodType01
        '
        Me.rdoBloodType01.AutoSize = True
        Me.rdoBloodType01.Location = New System.Drawing.Point(6, 6)
        Me.rdoBloodType01.Name = "rdoBloodType01"
        Me.rdoBloodType01.Size = New System.Drawing.Size(47, 16)
        Me.rdoBloodType01.TabIndex = 0
        Me.rdoBloodType01.TabStop = True
        Me.rdoBloodType01.Text = "実施"
        Me.rdoBloodType01.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Underline)
        Me.Label58.Location = New System.Drawing.Point(826, 86)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(421, 19)
        Me.Label58.TabIndex = 33
        Me.Label58.Text = "各機関保存用情報（鑑定例概要には反映されません）"
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel24.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel24.ColumnCount = 1
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.Panel38, 0, 0)
        Me.TableLayoutPanel24.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(830, 275)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 1
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(414, 112)
        Me.TableLayoutPanel24.TabIndex = 23
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel38.Controls.Add(Me.txtFreeMemo)
        Me.Panel38.Controls.Add(Me.Label67)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel38.Location = New System.Drawing.Point(2, 2)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(410, 108)
        Me.Panel38.TabIndex = 0
        '
        'txtFreeMemo
        '
        Me.txtFreeMemo.AllowDrop = True
        Me.txtFreeMemo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtFreeMemo.Location = New System.Drawing.Point(3, 22)
        Me.txtFreeMemo.Multiline = True
        Me.txtFreeMemo.Name = "txtFreeMemo"
        Me.txtFreeMemo.Size = New System.Drawing.Size(404, 78)
        Me.txtFreeMemo.TabIndex = 1
        Me.txtFreeMemo.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & _
            Global.Microsoft.VisualBasic.ChrW(10) & "7"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(5, 7)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(65, 12)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "自由記載欄"
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel25.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel25.ColumnCount = 2
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 518.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.txtJudgeDeadCause, 1, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.Panel47, 0, 0)
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(830, 412)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 1
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(414, 52)
        Me.TableLayoutPanel25.TabIndex = 24
        '
        'txtJudgeDeadCause
        '
        Me.txtJudgeDeadCause.AllowDrop = True
        Me.txtJudgeDeadCause.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtJudgeDeadCause.Location = New System.Drawing.Point(87, 5)
        Me.txtJudgeDeadCause.Multiline = True
        Me.txtJudgeDeadCause.Name = "txtJudgeDeadCause"
        Me.txtJudgeDeadCause.Size = New System.Drawing.Size(321, 42)
        Me.txtJudgeDeadCause.TabIndex = 1
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.Label89)
        Me.Panel47.Controls.Add(Me.Label68)
        Me.Panel47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel47.Location = New System.Drawing.Point(2, 2)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(80, 48)
        Me.Panel47.TabIndex = 2
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label89.ForeColor = System.Drawing.Color.Red
        Me.Label89.Location = New System.Drawing.Point(3, 29)
        Me.Label89.Margin = New System.Windows.Forms.Padding(0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(88, 11)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "死因で強制上書き"
        '
        'Label68
        '
        Me.Label68.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(65, 24)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "鑑定例概要" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "記載用死因"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Underline)
        Me.Label70.Location = New System.Drawing.Point(930, 390)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(218, 19)
        Me.Label70.TabIndex = 36
        Me.Label70.Text = "鑑定例概要用追加記入欄"
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel26.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel26.ColumnCount = 3
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 212.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 97.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 287.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.Panel39, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Panel40, 1, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Panel41, 2, 0)
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(830, 470)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 1
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(414, 65)
        Me.TableLayoutPanel26.TabIndex = 25
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.lblJudgeAgeDetail)
        Me.Panel39.Controls.Add(Me.txtJudgeAgeMonthday)
        Me.Panel39.Controls.Add(Me.txtJudgeAgeDetail)
        Me.Panel39.Controls.Add(Me.chkJudgeAgeUnknown)
        Me.Panel39.Controls.Add(Me.Label71)
        Me.Panel39.Controls.Add(Me.mtxtJudgeAgeYear)
        Me.Panel39.Controls.Add(Me.Label69)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel39.Location = New System.Drawing.Point(2, 2)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(212, 61)
        Me.Panel39.TabIndex = 0
        '
        'lblJudgeAgeDetail
        '
        Me.lblJudgeAgeDetail.AutoSize = True
        Me.lblJudgeAgeDetail.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.lblJudgeAgeDetail.ForeColor = System.Drawing.Color.Blue
        Me.lblJudgeAgeDetail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblJudgeAgeDetail.Location = New System.Drawing.Point(3, 37)
        Me.lblJudgeAgeDetail.Name = "lblJudgeAgeDetail"
        Me.lblJudgeAgeDetail.Size = New System.Drawing.Size(72, 11)
        Me.lblJudgeAgeDetail.TabIndex = 20
        Me.lblJudgeAgeDetail.Text = "(推定年齢など)"
        '
        'txtJudgeAgeMonthday
        '
        Me.txtJudgeAgeMonthday.BackColor = System.Drawing.Color.White
        Me.txtJudgeAgeMonthday.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtJudgeAgeMonthday.Location = New System.Drawing.Point(136, 8)
        Me.txtJudgeAgeMonthday.Name = "txtJudgeAgeMonthday"
        Me.txtJudgeAgeMonthday.ReadOnly = True
        Me.txtJudgeAgeMonthday.Size = New System.Drawing.Size(73, 19)
        Me.txtJudgeAgeMonthday.TabIndex = 5
        Me.txtJudgeAgeMonthday.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJudgeAgeDetail
        '
        Me.txtJudgeAgeDetail.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtJudgeAgeDetail.Location = New System.Drawing.Point(82, 33)
        Me.txtJudgeAgeDetail.Name = "txtJudgeAgeDetail"
        Me.txtJudgeAgeDetail.Size = New System.Drawing.Size(127, 19)
        Me.txtJudgeAgeDetail.TabIndex = 4
        '
        'chkJudgeAgeUnknown
        '
        Me.chkJudgeAgeUnknown.AutoSize = True
        Me.chkJudgeAgeUnknown.Location = New System.Drawing.Point(32, 10)
        Me.chkJudgeAgeUnknown.Name = "chkJudgeAgeUnknown"
        Me.chkJudgeAgeUnknown.Size = New System.Drawing.Size(48, 16)
        Me.chkJudgeAgeUnknown.TabIndex = 3
        Me.chkJudgeAgeUnknown.Text = "不詳"
        Me.chkJudgeAgeUnknown.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(118, 11)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(17, 12)
        Me.Label71.TabIndex = 2
        Me.Label71.Text = "歳"
        '
        'mtxtJudgeAgeYear
        '
        Me.mtxtJudgeAgeYear.BackColor = System.Drawing.Color.White
        Me.mtxtJudgeAgeYear.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtJudgeAgeYear.Location = New System.Drawing.Point(82, 8)
        Me.mtxtJudgeAgeYear.Mask = "999"
        Me.mtxtJudgeAgeYear.Name = "mtxtJudgeAgeYear"
        Me.mtxtJudgeAgeYear.ReadOnly = True
        Me.mtxtJudgeAgeYear.Size = New System.Drawing.Size(33, 19)
        Me.mtxtJudgeAgeYear.TabIndex = 1
        Me.mtxtJudgeAgeYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(3, 11)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "年齢"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.txtJudgeTimeToDeath)
        Me.Panel40.Controls.Add(Me.Label72)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel40.Location = New System.Drawing.Point(216, 2)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(97, 61)
        Me.Panel40.TabIndex = 1
        '
        'txtJudgeTimeToDeath
        '
        Me.txtJudgeTimeToDeath.AllowDrop = True
        Me.txtJudgeTimeToDeath.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtJudgeTimeToDeath.Location = New System.Drawing.Point(8, 33)
        Me.txtJudgeTimeToDeath.Name = "txtJudgeTimeToDeath"
        Me.txtJudgeTimeToDeath.Size = New System.Drawing.Size(80, 19)
        Me.txtJudgeTimeToDeath.TabIndex = 1
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(6, 11)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(82, 12)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "死亡までの時間"
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.txtJudgePostmortemProgressTime)
        Me.Panel41.Controls.Add(Me.Label73)
        Me.Panel41.Location = New System.Drawing.Point(315, 2)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(93, 61)
        Me.Panel41.TabIndex = 2
        '
        'txtJudgePostmortemProgressTime
        '
        Me.txtJudgePostmortemProgressTime.AllowDrop = True
        Me.txtJudgePostmortemProgressTime.BackColor = System.Drawing.Color.White
        Me.txtJudgePostmortemProgressTime.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtJudgePostmortemProgressTime.Location = New System.Drawing.Point(9, 33)
        Me.txtJudgePostmortemProgressTime.Name = "txtJudgePostmortemProgressTime"
        Me.txtJudgePostmortemProgressTime.Size = New System.Drawing.Size(81, 19)
        Me.txtJudgePostmortemProgressTime.TabIndex = 1
        Me.txtJudgePostmortemProgressTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(7, 11)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(87, 12)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "死後の経過時間"
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel29.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel29.ColumnCount = 1
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.32143!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 329.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.Panel44, 0, 0)
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(830, 790)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 1
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 199.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 199.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(414, 201)
        Me.TableLayoutPanel29.TabIndex = 28
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.lblIcdCode3)
        Me.Panel44.Controls.Add(Me.lblIcdCode2)
        Me.Panel44.Controls.Add(Me.lblIcdCode1)
        Me.Panel44.Controls.Add(Me.lblIcdActivityCode)
        Me.Panel44.Controls.Add(Me.lblIcdPlaceCode)
        Me.Panel44.Controls.Add(Me.lblIcdSupplementaryCode)
        Me.Panel44.Controls.Add(Me.btnIcdCommon)
        Me.Panel44.Controls.Add(Me.btnIcdCode3)
        Me.Panel44.Controls.Add(Me.btnIcdCode2)
        Me.Panel44.Controls.Add(Me.btnIcdCode1)
        Me.Panel44.Controls.Add(Me.txtIcdComment)
        Me.Panel44.Controls.Add(Me.Label84)
        Me.Panel44.Controls.Add(Me.txtIcdActivityCode)
        Me.Panel44.Controls.Add(Me.Label83)
        Me.Panel44.Controls.Add(Me.txtIcdPlaceCode)
        Me.Panel44.Controls.Add(Me.Label82)
        Me.Panel44.Controls.Add(Me.txtIcdSupplementaryCode)
        Me.Panel44.Controls.Add(Me.Label81)
        Me.Panel44.Controls.Add(Me.txtIcdCode3)
        Me.Panel44.Controls.Add(Me.Label80)
        Me.Panel44.Controls.Add(Me.txtIcdCode2)
        Me.Panel44.Controls.Add(Me.Label79)
        Me.Panel44.Controls.Add(Me.txtIcdCode1)
        Me.Panel44.Controls.Add(Me.Label78)
        Me.Panel44.Controls.Add(Me.Label76)
        Me.Panel44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel44.Location = New System.Drawing.Point(2, 2)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(410, 197)
        Me.Panel44.TabIndex = 0
        '
        'lblIcdCode3
        '
        Me.lblIcdCode3.AutoSize = True
        Me.lblIcdCode3.Location = New System.Drawing.Point(108, 33)
        Me.lblIcdCode3.Name = "lblIcdCode3"
        Me.lblIcdCode3.Size = New System.Drawing.Size(81, 12)
        Me.lblIcdCode3.TabIndex = 23
        Me.lblIcdCode3.Text = "ICDコード3名称"
        '
        'lblIcdCode2
        '
        Me.lblIcdCode2.AutoSize = True
        Me.lblIcdCode2.Location = New System.Drawing.Point(108, 18)
        Me.lblIcdCode2.Name = "lblIcdCode2"
        Me.lblIcdCode2.Size = New System.Drawing.Size(81, 12)
        Me.lblIcdCode2.TabIndex = 22
        Me.lblIcdCode2.Text = "ICDコード2名称"
        '
        'lblIcdCode1
        '
        Me.lblIcdCode1.AutoSize = True
        Me.lblIcdCode1.Location = New System.Drawing.Point(108, 3)
        Me.lblIcdCode1.Name = "lblIcdCode1"
        Me.lblIcdCode1.Size = New System.Drawing.Size(81, 12)
        Me.lblIcdCode1.TabIndex = 21
        Me.lblIcdCode1.Text = "ICDコード1名称"
        '
        'lblIcdActivityCode
        '
        Me.lblIcdActivityCode.AutoSize = True
        Me.lblIcdActivityCode.Location = New System.Drawing.Point(261, 120)
        Me.lblIcdActivityCode.Name = "lblIcdActivityCode"
        Me.lblIcdActivityCode.Size = New System.Drawing.Size(80, 12)
        Me.lblIcdActivityCode.TabIndex = 20
        Me.lblIcdActivityCode.Text = "活動コード名称"
        '
        'lblIcdPlaceCode
        '
        Me.lblIcdPlaceCode.AutoSize = True
        Me.lblIcdPlaceCode.Location = New System.Drawing.Point(261, 97)
        Me.lblIcdPlaceCode.Name = "lblIcdPlaceCode"
        Me.lblIcdPlaceCode.Size = New System.Drawing.Size(104, 12)
        Me.lblIcdPlaceCode.TabIndex = 19
        Me.lblIcdPlaceCode.Text = "発生場所コード名称"
        '
        'lblIcdSupplementaryCode
        '
        Me.lblIcdSupplementaryCode.AutoSize = True
        Me.lblIcdSupplementaryCode.Location = New System.Drawing.Point(261, 75)
        Me.lblIcdSupplementaryCode.Name = "lblIcdSupplementaryCode"
        Me.lblIcdSupplementaryCode.Size = New System.Drawing.Size(80, 12)
        Me.lblIcdSupplementaryCode.TabIndex = 18
        Me.lblIcdSupplementaryCode.Text = "補助コード名称"
        '
        'btnIcdCommon
        '
        Me.btnIcdCommon.Location = New System.Drawing.Point(180, 70)
        Me.btnIcdCommon.Name = "btnIcdCommon"
        Me.btnIcdCommon.Size = New System.Drawing.Size(75, 23)
        Me.btnIcdCommon.TabIndex = 17
        Me.btnIcdCommon.Text = "検索"
        Me.btnIcdCommon.UseVisualStyleBackColor = True
        '
        'btnIcdCode3
        '
        Me.btnIcdCode3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnIcdCode3.Location = New System.Drawing.Point(387, 46)
        Me.btnIcdCode3.Name = "btnIcdCode3"
        Me.btnIcdCode3.Size = New System.Drawing.Size(15, 23)
        Me.btnIcdCode3.TabIndex = 16
        Me.btnIcdCode3.Text = "*"
        Me.btnIcdCode3.UseVisualStyleBackColor = True
        '
        'btnIcdCode2
        '
        Me.btnIcdCode2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnIcdCode2.Location = New System.Drawing.Point(282, 46)
        Me.btnIcdCode2.Name = "btnIcdCode2"
        Me.btnIcdCode2.Size = New System.Drawing.Size(15, 23)
        Me.btnIcdCode2.TabIndex = 16
        Me.btnIcdCode2.Text = "*"
        Me.btnIcdCode2.UseVisualStyleBackColor = True
        '
        'btnIcdCode1
        '
        Me.btnIcdCode1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnIcdCode1.Location = New System.Drawing.Point(176, 46)
        Me.btnIcdCode1.Name = "btnIcdCode1"
        Me.btnIcdCode1.Size = New System.Drawing.Size(15, 23)
        Me.btnIcdCode1.TabIndex = 15
        Me.btnIcdCode1.Text = "*"
        Me.btnIcdCode1.UseVisualStyleBackColor = True
        '
        'txtIcdComment
        '
        Me.txtIcdComment.AllowDrop = True
        Me.txtIcdComment.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIcdComment.Location = New System.Drawing.Point(46, 139)
        Me.txtIcdComment.Multiline = True
        Me.txtIcdComment.Name = "txtIcdComment"
        Me.txtIcdComment.Size = New System.Drawing.Size(361, 54)
        Me.txtIcdComment.TabIndex = 14
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(6, 142)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(38, 12)
        Me.Label84.TabIndex = 13
        Me.Label84.Text = "コメント"
        '
        'txtIcdActivityCode
        '
        Me.txtIcdActivityCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIcdActivityCode.Location = New System.Drawing.Point(110, 117)
        Me.txtIcdActivityCode.Name = "txtIcdActivityCode"
        Me.txtIcdActivityCode.Size = New System.Drawing.Size(145, 19)
        Me.txtIcdActivityCode.TabIndex = 12
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(42, 120)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(58, 12)
        Me.Label83.TabIndex = 11
        Me.Label83.Text = "活動コード:"
        '
        'txtIcdPlaceCode
        '
        Me.txtIcdPlaceCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIcdPlaceCode.Location = New System.Drawing.Point(110, 94)
        Me.txtIcdPlaceCode.Name = "txtIcdPlaceCode"
        Me.txtIcdPlaceCode.Size = New System.Drawing.Size(145, 19)
        Me.txtIcdPlaceCode.TabIndex = 10
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(19, 97)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(82, 12)
        Me.Label82.TabIndex = 9
        Me.Label82.Text = "発生場所コード:"
        '
        'txtIcdSupplementaryCode
        '
        Me.txtIcdSupplementaryCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIcdSupplementaryCode.Location = New System.Drawing.Point(110, 71)
        Me.txtIcdSupplementaryCode.Name = "txtIcdSupplementaryCode"
        Me.txtIcdSupplementaryCode.Size = New System.Drawing.Size(66, 19)
        Me.txtIcdSupplementaryCode.TabIndex = 8
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(44, 74)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(58, 12)
        Me.Label81.TabIndex = 7
        Me.Label81.Text = "補助コード:"
        '
        'txtIcdCode3
        '
        Me.txtIcdCode3.BackColor = System.Drawing.Color.White
        Me.txtIcdCode3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIcdCode3.Location = New System.Drawing.Point(321, 48)
        Me.txtIcdCode3.Name = "txtIcdCode3"
        Me.txtIcdCode3.Size = New System.Drawing.Size(66, 19)
        Me.txtIcdCode3.TabIndex = 6
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(312, 51)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(11, 12)
        Me.Label80.TabIndex = 5
        Me.Label80.Text = "3"
        '
        'txtIcdCode2
        '
        Me.txtIcdCode2.BackColor = System.Drawing.Color.White
        Me.txtIcdCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIcdCode2.Location = New System.Drawing.Point(215, 48)

    End Sub

End Class
