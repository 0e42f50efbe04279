<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class config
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(config))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnEntry = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtAppraisalNo1AutoStart = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rdoUseAddress2 = New System.Windows.Forms.RadioButton
        Me.rdoUseAddress1 = New System.Windows.Forms.RadioButton
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtDoctorPostalCode = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtDoctorStreetName = New System.Windows.Forms.TextBox
        Me.txtDoctorCity = New System.Windows.Forms.TextBox
        Me.cboDoctorPref = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtForensicMedicineCode = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtSoapProjectId = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSoapPass = New System.Windows.Forms.TextBox
        Me.txtSoapUser = New System.Windows.Forms.TextBox
        Me.txtSoapProxy = New System.Windows.Forms.TextBox
        Me.txtSoapUri = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtForensicMedicinePostalCode = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtForensicMedicineStreetName = New System.Windows.Forms.TextBox
        Me.txtForensicMedicineCity = New System.Windows.Forms.TextBox
        Me.cboForensicMedicinePref = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtForensicMedicineName = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.pnlAppraisalNo1AutoFlg = New System.Windows.Forms.Panel
        Me.rdoAppraisalNo1AutoFlg02 = New System.Windows.Forms.RadioButton
        Me.rdoAppraisalNo1AutoFlg01 = New System.Windows.Forms.RadioButton
        Me.btnConnectionTest = New System.Windows.Forms.Button
        Me.txtAppraisalNo1Alphabet = New System.Windows.Forms.TextBox
        Me.txtAppraisalNo1Length = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlAppraisalNo1AutoFlg.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(184, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(225, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "シ ス テ ム 設 定"
        '
        'btnEntry
        '
        Me.btnEntry.Location = New System.Drawing.Point(508, 43)
        Me.btnEntry.Name = "btnEntry"
        Me.btnEntry.Size = New System.Drawing.Size(75, 23)
        Me.btnEntry.TabIndex = 2
        Me.btnEntry.Text = "登録"
        Me.btnEntry.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBack.Location = New System.Drawing.Point(16, 43)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 0
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.txtAppraisalNo1AutoStart)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtDoctorPostalCode)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.txtDoctorStreetName)
        Me.Panel1.Controls.Add(Me.txtDoctorCity)
        Me.Panel1.Controls.Add(Me.cboDoctorPref)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.txtForensicMedicineCode)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txtSoapProjectId)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtSoapPass)
        Me.Panel1.Controls.Add(Me.txtSoapUser)
        Me.Panel1.Controls.Add(Me.txtSoapProxy)
        Me.Panel1.Controls.Add(Me.txtSoapUri)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.txtForensicMedicinePostalCode)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtForensicMedicineStreetName)
        Me.Panel1.Controls.Add(Me.txtForensicMedicineCity)
        Me.Panel1.Controls.Add(Me.cboForensicMedicinePref)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtForensicMedicineName)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.pnlAppraisalNo1AutoFlg)
        Me.Panel1.Controls.Add(Me.btnConnectionTest)
        Me.Panel1.Controls.Add(Me.txtAppraisalNo1Alphabet)
        Me.Panel1.Controls.Add(Me.txtAppraisalNo1Length)
        Me.Panel1.Controls.Add(Me.txtPassword)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(16, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(567, 457)
        Me.Panel1.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(298, 88)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(257, 12)
        Me.Label32.TabIndex = 111
        Me.Label32.Text = "※機関番号はむやみに変更しないでください。"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(304, 394)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(233, 48)
        Me.Label31.TabIndex = 110
        Me.Label31.Text = "※過去の鑑定データを取り込むために" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "システムは、この番号以上の番号を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自動で発行します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一度設定したら再変更しないでください。"
        '
        'txtAppraisalNo1AutoStart
        '
        Me.txtAppraisalNo1AutoStart.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAppraisalNo1AutoStart.Location = New System.Drawing.Point(138, 405)
        Me.txtAppraisalNo1AutoStart.Name = "txtAppraisalNo1AutoStart"
        Me.txtAppraisalNo1AutoStart.Size = New System.Drawing.Size(156, 19)
        Me.txtAppraisalNo1AutoStart.TabIndex = 109
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(39, 408)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 12)
        Me.Label33.TabIndex = 108
        Me.Label33.Text = "採番開始値"
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(39, 425)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(200, 28)
        Me.Label30.TabIndex = 108
        Me.Label30.Text = "過去の鑑定データの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "鑑定番号最大値+1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdoUseAddress2)
        Me.Panel2.Controls.Add(Me.rdoUseAddress1)
        Me.Panel2.Location = New System.Drawing.Point(138, 267)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(338, 21)
        Me.Panel2.TabIndex = 12
        Me.Panel2.Visible = False
        '
        'rdoUseAddress2
        '
        Me.rdoUseAddress2.AutoSize = True
        Me.rdoUseAddress2.Location = New System.Drawing.Point(165, 3)
        Me.rdoUseAddress2.Name = "rdoUseAddress2"
        Me.rdoUseAddress2.Size = New System.Drawing.Size(167, 16)
        Me.rdoUseAddress2.TabIndex = 1
        Me.rdoUseAddress2.TabStop = True
        Me.rdoUseAddress2.Text = "医師（病院）の住所を適用"
        Me.rdoUseAddress2.UseVisualStyleBackColor = True
        Me.rdoUseAddress2.Visible = False
        '
        'rdoUseAddress1
        '
        Me.rdoUseAddress1.AutoSize = True
        Me.rdoUseAddress1.Location = New System.Drawing.Point(4, 3)
        Me.rdoUseAddress1.Name = "rdoUseAddress1"
        Me.rdoUseAddress1.Size = New System.Drawing.Size(155, 16)
        Me.rdoUseAddress1.TabIndex = 0
        Me.rdoUseAddress1.TabStop = True
        Me.rdoUseAddress1.Text = "法医学教室の住所を適用"
        Me.rdoUseAddress1.UseVisualStyleBackColor = True
        Me.rdoUseAddress1.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(39, 272)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 12)
        Me.Label29.TabIndex = 106
        Me.Label29.Text = "適用する住所"
        Me.Label29.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(340, 184)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 102
        Me.Label24.Text = "郵便番号"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'txtDoctorPostalCode
        '
        Me.txtDoctorPostalCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDoctorPostalCode.Location = New System.Drawing.Point(399, 181)
        Me.txtDoctorPostalCode.MaxLength = 8
        Me.txtDoctorPostalCode.Name = "txtDoctorPostalCode"
        Me.txtDoctorPostalCode.Size = New System.Drawing.Size(57, 19)
        Me.txtDoctorPostalCode.TabIndex = 8
        Me.txtDoctorPostalCode.Text = "123-4567"
        Me.txtDoctorPostalCode.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(364, 245)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 105
        Me.Label25.Text = "番地"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(340, 225)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 104
        Me.Label26.Text = "市区町村"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(340, 204)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 103
        Me.Label27.Text = "都道府県"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Visible = False
        '
        'txtDoctorStreetName
        '
        Me.txtDoctorStreetName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDoctorStreetName.Location = New System.Drawing.Point(399, 242)
        Me.txtDoctorStreetName.Name = "txtDoctorStreetName"
        Me.txtDoctorStreetName.Size = New System.Drawing.Size(156, 19)
        Me.txtDoctorStreetName.TabIndex = 11
        Me.txtDoctorStreetName.Visible = False
        '
        'txtDoctorCity
        '
        Me.txtDoctorCity.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDoctorCity.Location = New System.Drawing.Point(399, 222)
        Me.txtDoctorCity.Name = "txtDoctorCity"
        Me.txtDoctorCity.Size = New System.Drawing.Size(156, 19)
        Me.txtDoctorCity.TabIndex = 10
        Me.txtDoctorCity.Visible = False
        '
        'cboDoctorPref
        '
        Me.cboDoctorPref.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDoctorPref.FormattingEnabled = True
        Me.cboDoctorPref.Items.AddRange(New Object() {"北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県", "茨城県", "栃木県", "群馬県", "埼玉県", "千葉県", "東京都", "神奈川県", "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県", "岐阜県", "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", "兵庫県", "奈良県", "和歌山県", "鳥取県", "島根県", "岡山県", "広島県", "山口県", "徳島県", "香川県", "愛媛県", "高知県", "福岡県", "佐賀県", "長崎県", "熊本県", "大分県", "宮崎県", "鹿児島県", "沖縄県"})
        Me.cboDoctorPref.Location = New System.Drawing.Point(399, 201)
        Me.cboDoctorPref.Name = "cboDoctorPref"
        Me.cboDoctorPref.Size = New System.Drawing.Size(73, 20)
        Me.cboDoctorPref.TabIndex = 9
        Me.cboDoctorPref.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(304, 163)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(113, 12)
        Me.Label28.TabIndex = 101
        Me.Label28.Text = "医師（病院）の住所"
        Me.Label28.Visible = False
        '
        'txtForensicMedicineCode
        '
        Me.txtForensicMedicineCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtForensicMedicineCode.Location = New System.Drawing.Point(138, 88)
        Me.txtForensicMedicineCode.MaxLength = 3
        Me.txtForensicMedicineCode.Name = "txtForensicMedicineCode"
        Me.txtForensicMedicineCode.Size = New System.Drawing.Size(56, 19)
        Me.txtForensicMedicineCode.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(39, 91)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 95
        Me.Label22.Text = "機関番号"
        '
        'txtSoapProjectId
        '
        Me.txtSoapProjectId.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSoapProjectId.Location = New System.Drawing.Point(138, 503)
        Me.txtSoapProjectId.Name = "txtSoapProjectId"
        Me.txtSoapProjectId.Size = New System.Drawing.Size(48, 19)
        Me.txtSoapProjectId.TabIndex = 16
        Me.txtSoapProjectId.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(38, 506)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 12)
        Me.Label21.TabIndex = 94
        Me.Label21.Text = "プロジェクトID"
        Me.Label21.Visible = False
        '
        'txtSoapPass
        '
        Me.txtSoapPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSoapPass.Location = New System.Drawing.Point(138, 484)
        Me.txtSoapPass.Name = "txtSoapPass"
        Me.txtSoapPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSoapPass.Size = New System.Drawing.Size(100, 19)
        Me.txtSoapPass.TabIndex = 20
        Me.txtSoapPass.Visible = False
        '
        'txtSoapUser
        '
        Me.txtSoapUser.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSoapUser.Location = New System.Drawing.Point(138, 465)
        Me.txtSoapUser.Name = "txtSoapUser"
        Me.txtSoapUser.Size = New System.Drawing.Size(100, 19)
        Me.txtSoapUser.TabIndex = 19
        Me.txtSoapUser.Visible = False
        '
        'txtSoapProxy
        '
        Me.txtSoapProxy.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSoapProxy.Location = New System.Drawing.Point(138, 541)
        Me.txtSoapProxy.Name = "txtSoapProxy"
        Me.txtSoapProxy.Size = New System.Drawing.Size(359, 19)
        Me.txtSoapProxy.TabIndex = 18
        Me.txtSoapProxy.Visible = False
        '
        'txtSoapUri
        '
        Me.txtSoapUri.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSoapUri.Location = New System.Drawing.Point(138, 522)
        Me.txtSoapUri.Name = "txtSoapUri"
        Me.txtSoapUri.Size = New System.Drawing.Size(359, 19)
        Me.txtSoapUri.TabIndex = 17
        Me.txtSoapUri.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(38, 487)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 89
        Me.Label20.Text = "PASS"
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(38, 468)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 88
        Me.Label19.Text = "USER"
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(38, 544)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 12)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "PROXY"
        Me.Label18.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(38, 525)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 86
        Me.Label17.Text = "URI"
        Me.Label17.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 456)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 85
        Me.Label16.Text = "【SOAP通信】"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(75, 184)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "郵便番号"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtForensicMedicinePostalCode
        '
        Me.txtForensicMedicinePostalCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtForensicMedicinePostalCode.Location = New System.Drawing.Point(138, 181)
        Me.txtForensicMedicinePostalCode.MaxLength = 8
        Me.txtForensicMedicinePostalCode.Name = "txtForensicMedicinePostalCode"
        Me.txtForensicMedicinePostalCode.Size = New System.Drawing.Size(57, 19)
        Me.txtForensicMedicinePostalCode.TabIndex = 4
        Me.txtForensicMedicinePostalCode.Text = "123-4567"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(99, 245)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 84
        Me.Label14.Text = "番地"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(75, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "市区町村"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(75, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "都道府県"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtForensicMedicineStreetName
        '
        Me.txtForensicMedicineStreetName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtForensicMedicineStreetName.Location = New System.Drawing.Point(138, 242)
        Me.txtForensicMedicineStreetName.Name = "txtForensicMedicineStreetName"
        Me.txtForensicMedicineStreetName.Size = New System.Drawing.Size(156, 19)
        Me.txtForensicMedicineStreetName.TabIndex = 7
        '
        'txtForensicMedicineCity
        '
        Me.txtForensicMedicineCity.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtForensicMedicineCity.Location = New System.Drawing.Point(138, 222)
        Me.txtForensicMedicineCity.Name = "txtForensicMedicineCity"
        Me.txtForensicMedicineCity.Size = New System.Drawing.Size(156, 19)
        Me.txtForensicMedicineCity.TabIndex = 6
        '
        'cboForensicMedicinePref
        '
        Me.cboForensicMedicinePref.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboForensicMedicinePref.FormattingEnabled = True
        Me.cboForensicMedicinePref.Items.AddRange(New Object() {"北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県", "茨城県", "栃木県", "群馬県", "埼玉県", "千葉県", "東京都", "神奈川県", "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県", "岐阜県", "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", "兵庫県", "奈良県", "和歌山県", "鳥取県", "島根県", "岡山県", "広島県", "山口県", "徳島県", "香川県", "愛媛県", "高知県", "福岡県", "佐賀県", "長崎県", "熊本県", "大分県", "宮崎県", "鹿児島県", "沖縄県"})
        Me.cboForensicMedicinePref.Location = New System.Drawing.Point(138, 201)
        Me.cboForensicMedicinePref.Name = "cboForensicMedicinePref"
        Me.cboForensicMedicinePref.Size = New System.Drawing.Size(73, 20)
        Me.cboForensicMedicinePref.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(39, 163)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 12)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "法医学教室の住所"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "【住所】"
        '
        'txtForensicMedicineName
        '
        Me.txtForensicMedicineName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtForensicMedicineName.Location = New System.Drawing.Point(138, 108)
        Me.txtForensicMedicineName.Name = "txtForensicMedicineName"
        Me.txtForensicMedicineName.Size = New System.Drawing.Size(156, 19)
        Me.txtForensicMedicineName.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(39, 111)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "教室名"
        '
        'pnlAppraisalNo1AutoFlg
        '
        Me.pnlAppraisalNo1AutoFlg.Controls.Add(Me.rdoAppraisalNo1AutoFlg02)
        Me.pnlAppraisalNo1AutoFlg.Controls.Add(Me.rdoAppraisalNo1AutoFlg01)
        Me.pnlAppraisalNo1AutoFlg.Location = New System.Drawing.Point(138, 318)
        Me.pnlAppraisalNo1AutoFlg.Name = "pnlAppraisalNo1AutoFlg"
        Me.pnlAppraisalNo1AutoFlg.Size = New System.Drawing.Size(156, 21)
        Me.pnlAppraisalNo1AutoFlg.TabIndex = 13
        '
        'rdoAppraisalNo1AutoFlg02
        '
        Me.rdoAppraisalNo1AutoFlg02.AutoSize = True
        Me.rdoAppraisalNo1AutoFlg02.Location = New System.Drawing.Point(57, 3)
        Me.rdoAppraisalNo1AutoFlg02.Name = "rdoAppraisalNo1AutoFlg02"
        Me.rdoAppraisalNo1AutoFlg02.Size = New System.Drawing.Size(59, 16)
        Me.rdoAppraisalNo1AutoFlg02.TabIndex = 1
        Me.rdoAppraisalNo1AutoFlg02.TabStop = True
        Me.rdoAppraisalNo1AutoFlg02.Text = "しない"
        Me.rdoAppraisalNo1AutoFlg02.UseVisualStyleBackColor = True
        '
        'rdoAppraisalNo1AutoFlg01
        '
        Me.rdoAppraisalNo1AutoFlg01.AutoSize = True
        Me.rdoAppraisalNo1AutoFlg01.Location = New System.Drawing.Point(4, 3)
        Me.rdoAppraisalNo1AutoFlg01.Name = "rdoAppraisalNo1AutoFlg01"
        Me.rdoAppraisalNo1AutoFlg01.Size = New System.Drawing.Size(47, 16)
        Me.rdoAppraisalNo1AutoFlg01.TabIndex = 0
        Me.rdoAppraisalNo1AutoFlg01.TabStop = True
        Me.rdoAppraisalNo1AutoFlg01.Text = "する"
        Me.rdoAppraisalNo1AutoFlg01.UseVisualStyleBackColor = True
        '
        'btnConnectionTest
        '
        Me.btnConnectionTest.Location = New System.Drawing.Point(100, 4)
        Me.btnConnectionTest.Name = "btnConnectionTest"
        Me.btnConnectionTest.Size = New System.Drawing.Size(75, 23)
        Me.btnConnectionTest.TabIndex = 0
        Me.btnConnectionTest.Text = "接続テスト"
        Me.btnConnectionTest.UseVisualStyleBackColor = True
        Me.btnConnectionTest.Visible = False
        '
        'txtAppraisalNo1Alphabet
        '
        Me.txtAppraisalNo1Alphabet.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAppraisalNo1Alphabet.Location = New System.Drawing.Point(138, 368)
        Me.txtAppraisalNo1Alphabet.Name = "txtAppraisalNo1Alphabet"
        Me.txtAppraisalNo1Alphabet.Size = New System.Drawing.Size(156, 19)
        Me.txtAppraisalNo1Alphabet.TabIndex = 15
        '
        'txtAppraisalNo1Length
        '
        Me.txtAppraisalNo1Length.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAppraisalNo1Length.Location = New System.Drawing.Point(138, 345)
        Me.txtAppraisalNo1Length.MaxLength = 2
        Me.txtAppraisalNo1Length.Name = "txtAppraisalNo1Length"
        Me.txtAppraisalNo1Length.Size = New System.Drawing.Size(156, 19)
        Me.txtAppraisalNo1Length.TabIndex = 14
        '
        'txtPassword
        '
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.Location = New System.Drawing.Point(138, 33)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(156, 19)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(39, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "パスワード"
        Me.Label6.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 67)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 12)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "【法医学教室】"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 299)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "【鑑定番号】"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "【接続先情報】"
        Me.Label2.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(304, 371)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(185, 12)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "※英字が不要の場合は入力を省略"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(39, 371)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 12)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "先頭に付ける英字"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(39, 348)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 74
        Me.Label9.Text = "総桁数"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(39, 323)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "自動採番"
        '
        'config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.btnBack
        Me.ClientSize = New System.Drawing.Size(593, 537)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnEntry)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "システム設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlAppraisalNo1AutoFlg.ResumeLayout(False)
        Me.pnlAppraisalNo1AutoFlg.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnEntry As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnConnectionTest As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlAppraisalNo1AutoFlg As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rdoAppraisalNo1AutoFlg02 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAppraisalNo1AutoFlg01 As System.Windows.Forms.RadioButton
    Friend WithEvents txtAppraisalNo1Length As System.Windows.Forms.TextBox
    Friend WithEvents txtAppraisalNo1Alphabet As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtForensicMedicineName As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboForensicMedicinePref As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtForensicMedicineStreetName As System.Windows.Forms.TextBox
    Friend WithEvents txtForensicMedicineCity As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtForensicMedicinePostalCode As System.Windows.Forms.TextBox
    Friend WithEvents txtSoapPass As System.Windows.Forms.TextBox
    Friend WithEvents txtSoapUser As System.Windows.Forms.TextBox
    Friend WithEvents txtSoapProxy As System.Windows.Forms.TextBox
    Friend WithEvents txtSoapUri As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSoapProjectId As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdoUseAddress2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUseAddress1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtDoctorPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtDoctorStreetName As System.Windows.Forms.TextBox
    Friend WithEvents txtDoctorCity As System.Windows.Forms.TextBox
    Friend WithEvents cboDoctorPref As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtForensicMedicineCode As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtAppraisalNo1AutoStart As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
End Class
