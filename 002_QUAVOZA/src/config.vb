''' <summary>
''' Edits the XML settings file that sits beside the executable through a form, and exposes the
''' values read from it as read-only properties. On Load, initForm blanks the controls, getConfigXml
''' reads the file into the member fields, and dspConfigXml copies those fields into the controls.
''' The entry button runs chkInput and then setConfigXml, which reloads the file, overwrites the
''' edited elements and saves it, then sets ReturnFlg to True and closes; the back button closes
''' with ReturnFlg False. mblnLoad is True from the constructor until Load finishes, and the two
''' auto-numbering radio handlers do nothing while it is set. getConfigXml and setSoapInfo are
''' public and touch only the file and member fields, not the controls.
''' </summary>
Public Class config
    ''' <summary>
    ''' Lower bound in chkInput and floor in setMaxLength_AppraisalNo1AutoStart: with a total length
    ''' of 4, a prefix of up to 2 letters is accepted, while 3 letters is rejected because 4 - 3 =
    ''' 1.
    ''' </summary>
    Const cintMinLength_AppraisalNo1_Number As Integer = 2      '採番時の数値部分に使用する最低文字数

    '変数宣言
    Private mstrFilePath As String = Application.StartupPath & "\quavoza_conf.xml"
    ''' <summary>
    ''' Set True at the start of the constructor and cleared only at the end of config_Load, so
    ''' CheckedChanged events raised while the radio buttons are set up are ignored by their
    ''' handlers.
    ''' </summary>
    Private mblnLoad As Boolean = False
    Private mblnReturnFlg As Boolean = False    'フォームへの戻り値

    ''' <summary>
    ''' Connection settings filled by getConfigXml; only the password has a control on this form,
    ''' and setConfigXml writes only the password back, so the other three keep whatever text the
    ''' file already holds.
    ''' </summary>
    Private mstrServerHost As String = ""
    Private mstrDatabase As String = ""
    Private mstrUserId As String = ""
    Private mstrPassword As String = ""

    Private mstrForensicMedicineCode As String          '機関コード
    Private mstrForensicMedicineName As String          '機関名  
    Private mstrForensicMedicinePostalCode As String    '郵便番号      
    Private mstrForensicMedicinePref As String          '住所（都道府県）      
    Private mstrForensicMedicineCity As String          '住所（市区町村）      
    Private mstrForensicMedicineStreetName As String    '住所（番地）

    Private mstrDoctorPostalCode As String    '郵便番号      
    Private mstrDoctorPref As String          '住所（都道府県）      
    Private mstrDoctorCity As String          '住所（市区町村）      
    Private mstrDoctorStreetName As String    '住所（番地）
    ''' <summary>
    ''' Raw use_address text from the file; dspConfigXml checks the first radio for "1" and the
    ''' second for "2", and any other value leaves both unchecked.
    ''' </summary>
    Private mstrUseAddress As String               '適用する住所

    Private mblnAppraisalNo1_AutoFlg As Boolean     '鑑定番号_自動採番フラグ
    Private mstrAppraisalNo1_Length As String       '鑑定番号_自動採番時の総桁数
    Private mstrAppraisalNo1_Alphabet As String     '鑑定番号_自動採番時の先頭に付ける半角英字
    Private mstrAppraisalNo1_AutoStart As String    '鑑定番号_自動採番開始値（一度確定のため設定したら再変更しない）

    Private mstrSoapProjectId As String     'SOAP通信_プロジェクトID
    Private mstrSoapWsdl As String          'SOAP通信_WSDL
    Private mstrSoapOdmtransfer As String   'SOAP通信_ODMtransfer
    Private mstrSoapUri As String           'SOAP通信_URI
    Private mstrSoapProxy As String         'SOAP通信_PROXY

    ''' <summary>
    ''' Read by the caller after the form closes: True only when btnEntry passed chkInput and
    ''' setConfigXml saved the file.
    ''' </summary>
    Public ReadOnly Property ReturnFlg() As Boolean
        Get
            Return mblnReturnFlg
        End Get
    End Property

    ''' <summary>
    ''' These getters return the values last stored by getConfigXml, or the empty strings set in the
    ''' constructor if it has not filled them.
    ''' </summary>
    Public ReadOnly Property ServerHost() As String
        Get
            Return mstrServerHost
        End Get
    End Property
    Public ReadOnly Property Database() As String
        Get
            Return mstrDatabase
        End Get
    End Property
    Public ReadOnly Property UserId() As String
        Get
            Return mstrUserId
        End Get
    End Property
    ''' <summary>
    ''' Holds the result of common.stringDecryption on the stored password element, not the stored
    ''' text itself.
    ''' </summary>
    Public ReadOnly Property Password() As String
        Get
            Return mstrPassword
        End Get
    End Property

    Public ReadOnly Property ForensicMedicineCode() As String
        Get
            Return mstrForensicMedicineCode
        End Get
    End Property
    Public ReadOnly Property ForensicMedicineName() As String
        Get
            Return mstrForensicMedicineName
        End Get
    End Property
    Public ReadOnly Property ForensicMedicinePostalCode() As String
        Get
            Return mstrForensicMedicinePostalCode
        End Get
    End Property
    Public ReadOnly Property ForensicMedicinePref() As String
        Get
            Return mstrForensicMedicinePref
        End Get
    End Property
    Public ReadOnly Property ForensicMedicineCity() As String
        Get
            Return mstrForensicMedicineCity
        End Get
    End Property
    Public ReadOnly Property ForensicMedicineStreetName() As String
        Get
            Return mstrForensicMedicineStreetName
        End Get
    End Property

    Public ReadOnly Property DoctorPostalCode() As String
        Get
            Return mstrDoctorPostalCode
        End Get
    End Property
    Public ReadOnly Property DoctorPref() As String
        Get
            Return mstrDoctorPref
        End Get
    End Property
    Public ReadOnly Property DoctorCity() As String
        Get
            Return mstrDoctorCity
        End Get
    End Property
    Public ReadOnly Property DoctorStreetName() As String
        Get
            Return mstrDoctorStreetName
        End Get
    End Property

    Public ReadOnly Property UseAddress() As String
        Get
            Return "1"
        End Get
    End Property

    ''' <summary>
    ''' True only when the auto_flg element's text was exactly "1".
    ''' </summary>
    Public ReadOnly Property AppraisalNo1AutoFlg() As Boolean
        Get
            Return mblnAppraisalNo1_AutoFlg
        End Get
    End Property
    ''' <summary>
    ''' Kept as text; callers must convert it to a number themselves, as this class does with Val.
    ''' </summary>
    Public ReadOnly Property AppraisalNo1Length() As String
        Get
            Return mstrAppraisalNo1_Length
        End Get
    End Property
    Public ReadOnly Property AppraisalNo1Alphabet() As String
        Get
            Return mstrAppraisalNo1_Alphabet
        End Get
    End Property
    Public ReadOnly Property AppraisalNo1AutoStart() As String
        Get
            Return mstrAppraisalNo1_AutoStart
        End Get
    End Property

    Public ReadOnly Property SoapProjectId() As String
        Get
            Return mstrSoapProjectId
        End Get
    End Property
    Public ReadOnly Property SoapWsdl() As String
        Get
            Return mstrSoapWsdl
        End Get
    End Property
    Public ReadOnly Property SoapOdmtransfer() As String
        Get
            Return mstrSoapOdmtransfer
        End Get
    End Property
    Public ReadOnly Property SoapUri() As String
        Get
            Return mstrSoapUri
        End Get
    End Property
    Public ReadOnly Property SoapProxy() As String
        Get
            Return mstrSoapProxy
        End Get
    End Property

    ''' <summary>
    ''' mblnLoad is raised before InitializeComponent so any CheckedChanged raised while the
    ''' designer code runs is ignored as well.
    ''' </summary>
    Sub New()
        mblnLoad = True
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mstrServerHost = ""
        ' Every field starts as an empty string so the properties never return Nothing before
        ' getConfigXml runs; the auto flag starts False.
        mstrDatabase = ""
        mstrUserId = ""
        mstrPassword = ""

        mstrForensicMedicineCode = ""
        mstrForensicMedicineName = ""
        mstrForensicMedicinePostalCode = ""
        mstrForensicMedicinePref = ""
        mstrForensicMedicineCity = ""
        mstrForensicMedicineStreetName = ""

        mstrDoctorPostalCode = ""
        mstrDoctorPref = ""
        mstrDoctorCity = ""
        mstrDoctorStreetName = ""

        mblnAppraisalNo1_AutoFlg = False
        mstrAppraisalNo1_Length = ""
        mstrAppraisalNo1_Alphabet = ""
        mstrAppraisalNo1_AutoStart = ""

        'SOAP通信
        mstrSoapProjectId = ""
        mstrSoapWsdl = ""
        mstrSoapOdmtransfer = ""
        mstrSoapUri = ""
        mstrSoapProxy = ""

    End Sub

    ''' <summary>
    ''' mblnLoad is cleared only after updateForm, so checking a radio button in dspConfigXml does
    ''' not run the Enabled toggling in the CheckedChanged handlers.
    ''' </summary>
    Private Sub config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        updateForm()
        mblnLoad = False
    End Sub

    ''' <summary>
    ''' Controls are blanked first so they show empty values when the file is missing or cannot be
    ''' read; dspConfigXml runs only when getConfigXml read every element.
    ''' </summary>
    Private Sub updateForm()
        initForm()

        If getConfigXml() Then
            dspConfigXml()
        End If
    End Sub

    ''' <summary>
    ''' If the length box held text, clearing it raises TextChanged, which sets the alphabet box's
    ''' MaxLength to 0 and the start-value box's MaxLength to 2 through
    ''' setMaxLength_AppraisalNo1AutoStart.
    ''' </summary>
    Private Sub initForm()
        txtPassword.Text = Nothing

        txtForensicMedicineCode.Text = ""
        txtForensicMedicineName.Text = ""
        txtForensicMedicinePostalCode.Text = ""
        cboForensicMedicinePref.Text = ""
        txtForensicMedicineCity.Text = ""
        txtForensicMedicineStreetName.Text = ""

        txtDoctorPostalCode.Text = ""
        cboDoctorPref.Text = ""
        txtDoctorCity.Text = ""
        txtDoctorStreetName.Text = ""

        ' Both pairs are unchecked so that, after a failed read, neither option appears chosen.
        rdoUseAddress1.Checked = False
        rdoUseAddress2.Checked = False

        rdoAppraisalNo1AutoFlg01.Checked = False
        rdoAppraisalNo1AutoFlg02.Checked = False
        txtAppraisalNo1Length.Text = ""
        txtAppraisalNo1Alphabet.Text = ""
        txtAppraisalNo1AutoStart.Text = ""

        txtSoapProjectId.Text = ""
        txtSoapUri.Text = ""
        txtSoapProxy.Text = ""

    End Sub

    ''' <summary>
    ''' Returns True only when the file exists and every element below is found. A missing file
    ''' returns False with no message; a missing element makes Item(0) return Nothing, the resulting
    ''' exception is shown in a message box, and False is returned while the fields assigned before
    ''' that point keep their new values.
    ''' </summary>
    Public Function getConfigXml() As Boolean
        getConfigXml = False

        Try
            Dim objCommon As New common

            If Not System.IO.File.Exists(mstrFilePath) Then
                Exit Function
            End If

            Dim objXml As New Xml.XmlDocument
            Dim objRoot As Xml.XmlElement
            Dim objNode As Xml.XmlElement

            ' With no resolver, Load does not fetch external resources such as a DTD referenced by
            ' the file.
            objXml.XmlResolver = Nothing
            objXml.Load(mstrFilePath)
            objRoot = objXml.DocumentElement

            '接続情報
            objNode = objRoot.GetElementsByTagName("connectdb").Item(0)
            mstrServerHost = objNode.GetElementsByTagName("server").Item(0).InnerText
            mstrDatabase = objNode.GetElementsByTagName("database").Item(0).InnerText
            mstrUserId = objNode.GetElementsByTagName("user_id").Item(0).InnerText
            ' The file stores the password encrypted; setConfigXml writes it through
            ' common.stringEncryption, so the two calls must stay a matching pair.
            mstrPassword = objCommon.stringDecryption(objNode.GetElementsByTagName("password").Item(0).InnerText)

            '法医学教室の情報
            objNode = objRoot.GetElementsByTagName("forensic_medicine").Item(0)
            mstrForensicMedicineCode = objNode.GetElementsByTagName("code").Item(0).InnerText
            mstrForensicMedicineName = objNode.GetElementsByTagName("name").Item(0).InnerText

            '法医学教室の住所
            objNode = objNode.GetElementsByTagName("address").Item(0)
            mstrForensicMedicinePostalCode = objNode.GetElementsByTagName("postal_code").Item(0).InnerText
            mstrForensicMedicinePref = objNode.GetElementsByTagName("pref").Item(0).InnerText
            mstrForensicMedicineCity = objNode.GetElementsByTagName("city").Item(0).InnerText
            mstrForensicMedicineStreetName = objNode.GetElementsByTagName("street_name").Item(0).InnerText

            '医師（病院）の住所
            objNode = objRoot.GetElementsByTagName("doctor").Item(0)
            objNode = objNode.GetElementsByTagName("address").Item(0)
            mstrDoctorPostalCode = objNode.GetElementsByTagName("postal_code").Item(0).InnerText
            mstrDoctorPref = objNode.GetElementsByTagName("pref").Item(0).InnerText
            mstrDoctorCity = objNode.GetElementsByTagName("city").Item(0).InnerText
            mstrDoctorStreetName = objNode.GetElementsByTagName("street_name").Item(0).InnerText

            '適用する住所
            mstrUseAddress = CType(objRoot.GetElementsByTagName("use_address").Item(0), Xml.XmlElement).InnerText

            '鑑定番号
            objNode = objRoot.GetElementsByTagName("appraisal_no1").Item(0)
            ' Only the exact text "1" turns auto-numbering on; "0", empty or any other text reads
            ' as off.
            mblnAppraisalNo1_AutoFlg = objNode.GetElementsByTagName("auto_flg").Item(0).InnerText.Equals("1")
            mstrAppraisalNo1_Length = objNode.GetElementsByTagName("length").Item(0).InnerText
            mstrAppraisalNo1_Alphabet = objNode.GetElementsByTagName("alphabet").Item(0).InnerText
            ' The start value is read whatever the flag holds.
            mstrAppraisalNo1_AutoStart = objNode.GetElementsByTagName("auto_start").Item(0).InnerText

            'SOAP通信
            objNode = objRoot.GetElementsByTagName("soap").Item(0)
            ' wsdl and odmtransfer are read here but have no controls, and setConfigXml does not
            ' write them; the soap user and pass elements written by setSoapInfo are not read at
            ' all.
            mstrSoapProjectId = objNode.GetElementsByTagName("project_id").Item(0).InnerText
            mstrSoapWsdl = objNode.GetElementsByTagName("wsdl").Item(0).InnerText
            mstrSoapOdmtransfer = objNode.GetElementsByTagName("odmtransfer").Item(0).InnerText
            mstrSoapUri = objNode.GetElementsByTagName("uri").Item(0).InnerText
            mstrSoapProxy = objNode.GetElementsByTagName("proxy").Item(0).InnerText

        Catch ex As Exception
            ' The method name prefixes the message; leaving here keeps the return value False.
            MsgBox("getConfigXml：" & ex.Message, MsgBoxStyle.Critical)
            Exit Function
        End Try

        ' Reached only when every read above succeeded.
        getConfigXml = True

    End Function

    ''' <summary>
    ''' Copies the member fields into the controls; server, database and user id have no controls
    ''' and are not shown.
    ''' </summary>
    Private Sub dspConfigXml()

        txtPassword.Text = mstrPassword

        txtForensicMedicineCode.Text = mstrForensicMedicineCode
        txtForensicMedicineName.Text = mstrForensicMedicineName
        txtForensicMedicinePostalCode.Text = mstrForensicMedicinePostalCode
        cboForensicMedicinePref.Text = mstrForensicMedicinePref
        txtForensicMedicineCity.Text = mstrForensicMedicineCity
        txtForensicMedicineStreetName.Text = mstrForensicMedicineStreetName

        txtDoctorPostalCode.Text = mstrDoctorPostalCode
        cboDoctorPref.Text = mstrDoctorPref
        txtDoctorCity.Text = mstrDoctorCity
        txtDoctorStreetName.Text = mstrDoctorStreetName

        ' Both radios stay unchecked, as initForm left them, when the stored value is neither "1"
        ' nor "2".
        rdoUseAddress1.Checked = mstrUseAddress.Equals("1")
        rdoUseAddress2.Checked = mstrUseAddress.Equals("2")

        ' Setting the length text raises TextChanged, which already sets the alphabet MaxLength
        ' and the start-value limit; setting the alphabet text recomputes that limit again. For a
        ' length of "6" and alphabet "K", the alphabet box allows 6 characters and the start box
        ' 5.
        If mblnAppraisalNo1_AutoFlg Then
            rdoAppraisalNo1AutoFlg01.Checked = True
            txtAppraisalNo1Length.Text = mstrAppraisalNo1_Length
            txtAppraisalNo1Alphabet.Text = mstrAppraisalNo1_Alphabet
            ' Val turns the stored text into a number (empty gives 0) and Integer.Parse converts
            ' it back through its text, so "6" gives 6.
            txtAppraisalNo1Alphabet.MaxLength = Integer.Parse(Val(mstrAppraisalNo1_Length))
        Else
            ' When auto-numbering is off, length and alphabet are blanked on screen, while the
            ' start value below is still shown.
            rdoAppraisalNo1AutoFlg02.Checked = True
            txtAppraisalNo1Length.Text = ""
            txtAppraisalNo1Alphabet.Text = ""
        End If
        ' MaxLength does not limit text assigned in code, so a stored start value longer than the
        ' box limit is shown whole.
        txtAppraisalNo1AutoStart.Text = mstrAppraisalNo1_AutoStart

        txtSoapProjectId.Text = mstrSoapProjectId
        txtSoapUri.Text = mstrSoapUri
        txtSoapProxy.Text = mstrSoapProxy

    End Sub


    ''' <summary>
    ''' Closes without touching the file.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mblnReturnFlg = False

        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation comes first; if saving fails, the form stays open, with a message from
    ''' setConfigXml, or none when the file is missing.
    ''' </summary>
    Private Sub btnEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntry.Click

        If Not chkInput() Then
            Exit Sub
        End If

        If Not setConfigXml() Then
            Exit Sub
        Else
            mblnReturnFlg = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a warning and moves focus to
    ''' the offending control; True is returned only when all checks pass.
    ''' </summary>
    Private Function chkInput() As Boolean
        chkInput = False

        If Trim(txtPassword.Text).Length = 0 Then
            MsgBox("パスワードが未入力です。", MsgBoxStyle.Exclamation)
            txtPassword.Focus()
            Exit Function
        End If

        If Trim(txtForensicMedicineCode.Text).Length = 0 Then
            MsgBox("機関コードが未入力です。", MsgBoxStyle.Exclamation)
            txtForensicMedicineCode.Focus()
            Exit Function
        ElseIf Trim(txtForensicMedicineCode.Text).Length <> txtForensicMedicineCode.MaxLength Then
            MsgBox("機関コードの桁数が不足しています。（" & txtForensicMedicineCode.MaxLength & "桁）", MsgBoxStyle.Exclamation)
            txtForensicMedicineCode.Focus()
            Exit Function
        End If

        If Trim(txtForensicMedicineName.Text).Length = 0 Then
            MsgBox("法医学教室の名称が未入力です。", MsgBoxStyle.Exclamation)
            txtForensicMedicineName.Focus()
            Exit Function
        End If

        ' The length, alphabet and start value are checked only when auto-numbering is on;
        ' otherwise they are not validated.
        If rdoAppraisalNo1AutoFlg01.Checked Then
            If Trim(txtAppraisalNo1Length.Text).Length = 0 Then
                MsgBox("鑑定番号の総桁数が未入力です。", MsgBoxStyle.Exclamation)
                txtAppraisalNo1Length.Focus()
                Exit Function
            ElseIf Integer.Parse(Val(txtAppraisalNo1Length.Text)) < cintMinLength_AppraisalNo1_Number Then
                MsgBox("入力された鑑定番号の総桁数は設定できません。" & vbNewLine & _
                        cintMinLength_AppraisalNo1_Number & "桁以上の設定にして下さい。", MsgBoxStyle.Exclamation)
                txtAppraisalNo1Length.Focus()
                Exit Function
            ElseIf Integer.Parse(Val(txtAppraisalNo1Length.Text)) >= 10 Then
                MsgBox("鑑定番号の総桁数に10以上の設定はできません。", MsgBoxStyle.Exclamation)
                txtAppraisalNo1Length.Focus()
                Exit Function
            ElseIf Trim(txtAppraisalNo1Alphabet.Text).Length > 0 AndAlso _
                   Integer.Parse(Val(txtAppraisalNo1Length.Text)) - Trim(txtAppraisalNo1Alphabet.Text).Length < cintMinLength_AppraisalNo1_Number Then
                MsgBox("入力された鑑定番号の英字の桁数が長すぎます。" & vbNewLine & _
                        "採番時の番号に最低" & cintMinLength_AppraisalNo1_Number & "桁使用しますので、英字を変更するか総桁数を増やして下さい。", MsgBoxStyle.Exclamation)
                txtAppraisalNo1Alphabet.Focus()
                Exit Function
            End If

            If Trim(txtAppraisalNo1AutoStart.Text).Length = 0 Then
                MsgBox("鑑定番号の採番開始値が未入力です。", MsgBoxStyle.Exclamation)
                txtAppraisalNo1AutoStart.Focus()
                Exit Function
            ElseIf Trim(txtAppraisalNo1AutoStart.Text).Length <> txtAppraisalNo1AutoStart.MaxLength Then
                MsgBox("採番開始値の桁数が不足しています。（" & txtAppraisalNo1AutoStart.MaxLength & "桁）", MsgBoxStyle.Exclamation)
                txtAppraisalNo1AutoStart.Focus()
                Exit Function
            End If
        End If

        ' The SOAP URI and proxy may be left empty; only the project ID is required.
        If Trim(txtSoapProjectId.Text).Length = 0 Then
            MsgBox("SOAP通信のプロジェクトIDが未入力です。", MsgBoxStyle.Exclamation)
            txtSoapProjectId.Focus()
            Exit Function
        End If

        chkInput = True

    End Function

    ''' <summary>
    ''' Reloads the file from disk and overwrites only the elements below, so server, database, user
    ''' id, wsdl, odmtransfer and the soap user and pass keep their stored text. The member fields
    ''' are not updated, so the properties keep their old values until getConfigXml runs again. A
    ''' missing file returns False with no message.
    ''' </summary>
    Private Function setConfigXml() As Boolean
        setConfigXml = False

        Try
            Dim objCommon As New common

            If Not System.IO.File.Exists(mstrFilePath) Then
                Exit Function
            End If

            Dim objXml As New Xml.XmlDocument
            Dim objRoot As Xml.XmlElement
            Dim objNode As Xml.XmlElement

            objXml.XmlResolver = Nothing
            objXml.Load(mstrFilePath)
            objRoot = objXml.DocumentElement

            '接続情報
            objNode = objRoot.GetElementsByTagName("connectdb").Item(0)
            ' Control text is written untrimmed; chkInput trims only for its checks.
            objNode.GetElementsByTagName("password").Item(0).InnerText = objCommon.stringEncryption(txtPassword.Text)

            '法医学教室の情報
            objNode = objRoot.GetElementsByTagName("forensic_medicine").Item(0)
            objNode.GetElementsByTagName("code").Item(0).InnerText = txtForensicMedicineCode.Text
            objNode.GetElementsByTagName("name").Item(0).InnerText = txtForensicMedicineName.Text

            '法医学教室の住所
            objNode = objNode.GetElementsByTagName("address").Item(0)
            objNode.GetElementsByTagName("postal_code").Item(0).InnerText = txtForensicMedicinePostalCode.Text
            objNode.GetElementsByTagName("pref").Item(0).InnerText = cboForensicMedicinePref.Text
            objNode.GetElementsByTagName("city").Item(0).InnerText = txtForensicMedicineCity.Text
            objNode.GetElementsByTagName("street_name").Item(0).InnerText = txtForensicMedicineStreetName.Text

            '医師（病院）の住所
            objNode = objRoot.GetElementsByTagName("doctor").Item(0)
            objNode = objNode.GetElementsByTagName("address").Item(0)
            objNode.GetElementsByTagName("postal_code").Item(0).InnerText = txtDoctorPostalCode.Text
            objNode.GetElementsByTagName("pref").Item(0).InnerText = cboDoctorPref.Text
            objNode.GetElementsByTagName("city").Item(0).InnerText = txtDoctorCity.Text
            objNode.GetElementsByTagName("street_name").Item(0).InnerText = txtDoctorStreetName.Text

            '使用する住所
            Dim strUseAddress As String = ""
            If rdoUseAddress1.Checked Then
                strUseAddress = "1"
            ElseIf rdoUseAddress2.Checked Then
                strUseAddress = "2"
            End If
            CType(objRoot.GetElementsByTagName("use_address").Item(0), Xml.XmlElement).InnerText = strUseAddress

            '鑑定番号
            objNode = objRoot.GetElementsByTagName("appraisal_no1").Item(0)
            ' Turning auto-numbering off writes empty length, alphabet and start value, so the
            ' earlier settings are lost from the file.
            If rdoAppraisalNo1AutoFlg01.Checked Then
                objNode.GetElementsByTagName("auto_flg").Item(0).InnerText = "1"
                objNode.GetElementsByTagName("length").Item(0).InnerText = txtAppraisalNo1Length.Text
                objNode.GetElementsByTagName("alphabet").Item(0).InnerText = txtAppraisalNo1Alphabet.Text
                objNode.GetElementsByTagName("auto_start").Item(0).InnerText = txtAppraisalNo1AutoStart.Text
            Else
                objNode.GetElementsByTagName("auto_flg").Item(0).InnerText = "0"
                objNode.GetElementsByTagName("length").Item(0).InnerText = ""
                objNode.GetElementsByTagName("alphabet").Item(0).InnerText = ""
                objNode.GetElementsByTagName("auto_start").Item(0).InnerText = ""
            End If

            'SOAP通信
            objNode = objRoot.GetElementsByTagName("soap").Item(0)
            objNode.GetElementsByTagName("project_id").Item(0).InnerText = txtSoapProjectId.Text
            objNode.GetElementsByTagName("uri").Item(0).InnerText = txtSoapUri.Text
            objNode.GetElementsByTagName("proxy").Item(0).InnerText = txtSoapProxy.Text

            ' Save runs only after every assignment, so an exception above leaves the file on disk
            ' unchanged.
            objXml.Save(mstrFilePath)

        Catch ex As Exception
            MsgBox("setConfigXml：" & ex.Message, MsgBoxStyle.Critical)
            Exit Function
        End Try

        setConfigXml = True

    End Function

    ''' <summary>
    ''' Writes the given user and password, each passed through stringEncryption, into the soap
    ''' element's user and pass children. It returns False with no message when the file is missing,
    ''' and shows the exception text and returns False when an element is absent.
    ''' </summary>
    Public Function setSoapInfo(ByVal strUser As String, ByVal strPass As String) As Boolean
        setSoapInfo = False

        Try
            Dim objCommon As New common

            If Not System.IO.File.Exists(mstrFilePath) Then
                Exit Function
            End If

            Dim objXml As New Xml.XmlDocument
            Dim objRoot As Xml.XmlElement
            Dim objNode As Xml.XmlElement

            objXml.XmlResolver = Nothing
            objXml.Load(mstrFilePath)
            objRoot = objXml.DocumentElement

            objNode = objRoot.GetElementsByTagName("soap").Item(0)
            objNode.GetElementsByTagName("user").Item(0).InnerText = objCommon.stringEncryption(strUser)
            objNode.GetElementsByTagName("pass").Item(0).InnerText = objCommon.stringEncryption(strPass)

            objXml.Save(mstrFilePath)

        Catch ex As Exception
            MsgBox("setSoapInfo：" & ex.Message, MsgBoxStyle.Critical)
            Exit Function
        End Try

        setSoapInfo = True

    End Function


    ''' <summary>
    ''' Tests with the password as typed in the box, before it is saved; the success message appears
    ''' on open, and a failure to close is reported afterwards from ErrMsg.
    ''' </summary>
    Private Sub btnConnectionTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectionTest.Click

        Try
            Dim mdb As New mdbConnection(txtPassword.Text)

            '**データベースを接続
            If mdb.dbOpen() Then
                MsgBox("データベース接続に成功しました。", MsgBoxStyle.Information)
            Else
                MsgBox(mdb.ErrMsg, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If Not mdb.dbClose Then
                MsgBox(mdb.ErrMsg, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Reached only when both open and close succeeded.
            mdb = Nothing

        Catch ex As Exception
            MsgBox("btnConnectionTest_Click：接続テストで異常が発生しました。" & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Setting Handled discards the key, so only digits and backspace reach the box.
    ''' </summary>
    Private Sub txtForensicMedicineCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtForensicMedicineCode.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter as the code box, with the hyphen also allowed.
    ''' </summary>
    Private Sub txtPostalCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtForensicMedicinePostalCode.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack And e.KeyChar <> "-"c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Ignored during loading; afterwards, checking this option enables the three auto-numbering
    ''' boxes.
    ''' </summary>
    Private Sub rdoAppraisalNo1AutoFlg01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAppraisalNo1AutoFlg01.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoAppraisalNo1AutoFlg01.Checked Then
            txtAppraisalNo1Length.Enabled = True
            txtAppraisalNo1Alphabet.Enabled = True
            txtAppraisalNo1AutoStart.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Disables the three boxes but keeps their text; the values are blanked only when setConfigXml
    ''' saves with this option checked.
    ''' </summary>
    Private Sub rdoAppraisalNo1AutoFlg02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAppraisalNo1AutoFlg02.CheckedChanged
        If mblnLoad Then Exit Sub

        If rdoAppraisalNo1AutoFlg02.Checked Then
            txtAppraisalNo1Length.Enabled = False
            txtAppraisalNo1Alphabet.Enabled = False
            txtAppraisalNo1AutoStart.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Digits and backspace only, so Val reads the whole text as a number.
    ''' </summary>
    Private Sub txtAppraisalNo1Length_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAppraisalNo1Length.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Cuts the alphabet to the total length when the user leaves the box: a length of "3" turns
    ''' "ABCD" into "ABC", and an empty length gives 0 and clears the alphabet entirely.
    ''' </summary>
    Private Sub txtAppraisalNo1Length_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAppraisalNo1Length.Leave
        If Integer.Parse(Val(txtAppraisalNo1Length.Text)) < txtAppraisalNo1Alphabet.Text.Length Then
            txtAppraisalNo1Alphabet.Text = txtAppraisalNo1Alphabet.Text.Substring(0, Integer.Parse(Val(txtAppraisalNo1Length.Text)))
        End If

    End Sub

    ''' <summary>
    ''' An empty length gives a MaxLength of 0, which in a TextBox sets no fixed limit; the
    ''' start-value limit is then recomputed from the new length.
    ''' </summary>
    Private Sub txtAppraisalNo1Length_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAppraisalNo1Length.TextChanged
        txtAppraisalNo1Alphabet.MaxLength = Integer.Parse(Val(txtAppraisalNo1Length.Text))
        setMaxLength_AppraisalNo1AutoStart()
    End Sub

    ''' <summary>
    ''' Lets through only ASCII letters A to Z in either case, plus backspace.
    ''' </summary>
    Private Sub txtAppraisalNo1Alphabet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAppraisalNo1Alphabet.KeyPress
        If (e.KeyChar < "a"c Or e.KeyChar > "z"c) And (e.KeyChar < "A"c Or e.KeyChar > "Z"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A longer prefix leaves fewer digits, so the start-value limit is recomputed on every change.
    ''' </summary>
    Private Sub txtAppraisalNo1Alphabet_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAppraisalNo1Alphabet.TextChanged
        setMaxLength_AppraisalNo1AutoStart()
    End Sub

    ''' <summary>
    ''' Computes the number-part width as total length minus trimmed alphabet length, never below 2.
    ''' An empty length gives 2, a length of 8 with "AB" gives 6, and a length of 5 with "ABCD"
    ''' gives 1, which is raised to 2.
    ''' </summary>
    Private Sub setMaxLength_AppraisalNo1AutoStart()
        Dim intMaxLength As Integer = cintMinLength_AppraisalNo1_Number
        If Trim(txtAppraisalNo1Length.Text).Length > 0 Then
            If Trim(txtAppraisalNo1Alphabet.Text).Length = 0 Then
                If Integer.Parse(Val(txtAppraisalNo1Length.Text)) > cintMinLength_AppraisalNo1_Number Then
                    intMaxLength = Integer.Parse(Val(txtAppraisalNo1Length.Text))
                End If
            Else
                Dim intMaxLength2 As Integer = Integer.Parse(Val(txtAppraisalNo1Length.Text)) - Trim(txtAppraisalNo1Alphabet.Text).Length
                If intMaxLength2 > cintMinLength_AppraisalNo1_Number Then
                    intMaxLength = intMaxLength2
                End If
            End If
        End If

        ' Text already in the box is cut to the new width here, since changing MaxLength alone
        ' does not shorten existing text.
        If Trim(txtAppraisalNo1AutoStart.Text).Length > intMaxLength Then
            txtAppraisalNo1AutoStart.Text = txtAppraisalNo1AutoStart.Text.Substring(0, intMaxLength)
        End If
        txtAppraisalNo1AutoStart.MaxLength = intMaxLength
    End Sub

End Class
