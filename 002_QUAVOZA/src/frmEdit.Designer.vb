Partial Class frmEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdoPersonSex03 = New System.Windows.Forms.RadioButton()
        Me.rdoPersonSex02 = New System.Windows.Forms.RadioButton()
        Me.rdoPersonSex01 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.mtxtPersonBirthTime = New System.Windows.Forms.MaskedTextBox()
        Me.rdoPersonBirthTime02 = New System.Windows.Forms.RadioButton()
        Me.rdoPersonBirthTime01 = New System.Windows.Forms.RadioButton()
        Me.rdoPersonBirthDate05 = New System.Windows.Forms.RadioButton()
        Me.rdoPersonBirthDate04 = New System.Windows.Forms.RadioButton()
        Me.rdoPersonBirthDate03 = New System.Windows.Forms.RadioButton()
        Me.rdoPersonBirthDate02 = New System.Windows.Forms.RadioButton()
        Me.rdoPersonBirthDate01 = New System.Windows.Forms.RadioButton()
        Me.mtxtPersonBirthDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.mtxtDeadTime = New System.Windows.Forms.MaskedTextBox()
        Me.rdoDeadTime02 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadTime01 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboDeadHearsay = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboDeadSince = New System.Windows.Forms.ComboBox()
        Me.chkDeadDateUnknown = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.mtxtDeadDate = New System.Windows.Forms.MaskedTextBox()
        Me.txtPersonName = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rdoDeadPlaceType07 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadPlaceType06 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadPlaceType05 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadPlaceType04 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadPlaceType03 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadPlaceType02 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadPlaceType01 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.chkDeadPlaceDiscovery = New System.Windows.Forms.CheckBox()
        Me.txtDeadPlaceDetail = New System.Windows.Forms.TextBox()
        Me.txtDeadPlaceFacility = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtDeadOpeDetail = New System.Windows.Forms.TextBox()
        Me.rdoDeadOpeFlg02 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadOpeFlg01 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtDeadCause1 = New System.Windows.Forms.TextBox()
        Me.txtDeadCause2 = New System.Windows.Forms.TextBox()
        Me.txtDeadCause3 = New System.Windows.Forms.TextBox()
        Me.txtDeadCause4 = New System.Windows.Forms.TextBox()
        Me.txtDeadCause5 = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.mtxtDiagnosisDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.mtxtPrintDate = New System.Windows.Forms.MaskedTextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.txtDoctorAddress = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.btnDoctor = New System.Windows.Forms.Button()
        Me.txtDoctorName = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDeadTerm1 = New System.Windows.Forms.TextBox()
        Me.txtDeadTerm2 = New System.Windows.Forms.TextBox()
        Me.txtDeadTerm3 = New System.Windows.Forms.TextBox()
        Me.txtDeadTerm4 = New System.Windows.Forms.TextBox()
        Me.txtDeadTerm5 = New System.Windows.Forms.TextBox()
        Me.pnlDeadOpeDate = New System.Windows.Forms.Panel()
        Me.rdoDeadOpeDate03 = New System.Windows.Forms.RadioButton()
        Me.mtxtDeadOpeDate = New System.Windows.Forms.MaskedTextBox()
        Me.rdoDeadOpeDate02 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadOpeDate01 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txtDeadAutopsyDetail = New System.Windows.Forms.TextBox()
        Me.rdoDeadAutopsyFlg02 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadAutopsyFlg01 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.txtInjuryOpeDetail = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.rdoDeadCauseType12 = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.rdoDeadCauseType11 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType10 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType09 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType08 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType07 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType06 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType05 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType04 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType03 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType02 = New System.Windows.Forms.RadioButton()
        Me.rdoDeadCauseType01 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.mtxtInjuryTime = New System.Windows.Forms.MaskedTextBox()
        Me.rdoInjuryTime02 = New System.Windows.Forms.RadioButton()
        Me.rdoInjuryTime01 = New System.Windows.Forms.RadioButton()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboInjurySince = New System.Windows.Forms.ComboBox()
        Me.rdoInjuryDate03 = New System.Windows.Forms.RadioButton()
        Me.mtxtInjuryDate = New System.Windows.Forms.MaskedTextBox()
        Me.rdoInjuryDate02 = New System.Windows.Forms.RadioButton()
        Me.rdoInjuryDate01 = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.rdoInjuryPlaceType04 = New System.Windows.Forms.RadioButton()
        Me.rdoInjuryPlaceType03 = New System.Windows.Forms.RadioButton()
        Me.rdoInjuryPlaceType02 = New System.Windows.Forms.RadioButton()
        Me.rdoInjuryPlaceType01 = New System.Windows.Forms.RadioButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtInjuryPlaceTypeDetail = New System.Windows.Forms.TextBox()
        Me.chkInjuryPlaceType05 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.cboInjuryPlaceDistrict = New System.Windows.Forms.ComboBox()
        Me.txtInjuryPlaceAddress3 = New System.Windows.Forms.TextBox()
        Me.cboInjuryPlaceCity = New System.Windows.Forms.ComboBox()
        Me.txtInjuryPlaceAddress2 = New System.Windows.Forms.TextBox()
        Me.cboInjuryPlacePref = New System.Windows.Forms.ComboBox()
        Me.txtInjuryPlaceAddress1 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tlpFetusInfo1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.mtxtFetusCount = New System.Windows.Forms.MaskedTextBox()
        Me.rdoFetusType02 = New System.Windows.Forms.RadioButton()
        Me.rdoFetusType01 = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.mtxtPregnancyWeek = New System.Windows.Forms.MaskedTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.mtxtFetusWeight = New System.Windows.Forms.MaskedTextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tlpFetusInfo2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.rdoMotherBirthDate03 = New System.Windows.Forms.RadioButton()
        Me.rdoMotherBirthDate01 = New System.Windows.Forms.RadioButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.mtxtMotherBirthDate = New System.Windows.Forms.MaskedTextBox()
        Me.rdoMotherBirthDate02 = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.rdoPregnancyStateType03 = New System.Windows.Forms.RadioButton()
        Me.txtPregnancyStateDetail = New System.Windows.Forms.TextBox()
        Me.rdoPregnancyStateType02 = New System.Windows.Forms.RadioButton()
        Me.rdoPregnancyStateType01 = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.chkBeforeResult = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.mtxtDeadFetsuCount = New System.Windows.Forms.MaskedTextBox()
        Me.mtxtBirthFetusCount = New System.Windows.Forms.MaskedTextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.txtSupplementary = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtAppraisalNo2 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtAppraisalNo1 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.rdoAppraisalType05 = New System.Windows.Forms.RadioButton()
        Me.rdoAppraisalType04 = New System.Windows.Forms.RadioButton()
        Me.rdoAppraisalType02 = New System.Windows.Forms.RadioButton()
        Me.rdoAppraisalType03 = New System.Windows.Forms.RadioButton()
        Me.rdoAppraisalType01 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.rdoPoisonMedicine02 = New System.Windows.Forms.RadioButton()
        Me.rdoPoisonMedicine01 = New System.Windows.Forms.RadioButton()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.rdoDna02 = New System.Windows.Forms.RadioButton()
        Me.rdoDna01 = New System.Windows.Forms.RadioButton()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.rdoBloodBiochemistry02 = New System.Windows.Forms.RadioButton()
        Me.rdoBloodBiochemistry01 = New System.Windows.Forms.RadioButton()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.rdoPlankton02 = New System.Windows.Forms.RadioButton()
        Me.rdoPlankton01 = New System.Windows.Forms.RadioButton()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.rdoSemen02 = New System.Windows.Forms.RadioButton()
        Me.rdoSemen01 = New System.Windows.Forms.RadioButton()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.rdoTissue02 = New System.Windows.Forms.RadioButton()
        Me.rdoTissue01 = New System.Windows.Forms.RadioButton()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.rdoTriAge02 = New System.Windows.Forms.RadioButton()
        Me.rdoTriAge01 = New System.Windows.Forms.RadioButton()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.rdoCarbonMonoxide02 = New System.Windows.Forms.RadioButton()
        Me.rdoCarbonMonoxide01 = New System.Windows.Forms.RadioButton()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.rdoAlcohol02 = New System.Windows.Forms.RadioButton()
        Me.rdoAlcohol01 = New System.Windows.Forms.RadioButton()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.rdoBloodType02 = New System.Windows.Forms.RadioButton()
        Me.rdoBloodType01 = New System.Windows.Forms.RadioButton()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.txtFreeMemo = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtJudgeDeadCause = New System.Windows.Forms.TextBox()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.lblJudgeAgeDetail = New System.Windows.Forms.Label()
        Me.txtJudgeAgeMonthday = New System.Windows.Forms.TextBox()
        Me.txtJudgeAgeDetail = New System.Windows.Forms.TextBox()
        Me.chkJudgeAgeUnknown = New System.Windows.Forms.CheckBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.mtxtJudgeAgeYear = New System.Windows.Forms.MaskedTextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.txtJudgeTimeToDeath = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.txtJudgePostmortemProgressTime = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.lblIcdCode3 = New System.Windows.Forms.Label()
        Me.lblIcdCode2 = New System.Windows.Forms.Label()
        Me.lblIcdCode1 = New System.Windows.Forms.Label()
        Me.lblIcdActivityCode = New System.Windows.Forms.Label()
        Me.lblIcdPlaceCode = New System.Windows.Forms.Label()
        Me.lblIcdSupplementaryCode = New System.Windows.Forms.Label()
        Me.btnIcdCommon = New System.Windows.Forms.Button()
        Me.btnIcdCode3 = New System.Windows.Forms.Button()
        Me.btnIcdCode2 = New System.Windows.Forms.Button()
        Me.btnIcdCode1 = New System.Windows.Forms.Button()
        Me.txtIcdComment = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtIcdActivityCode = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtIcdPlaceCode = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtIcdSupplementaryCode = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txtIcdCode3 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtIcdCode2 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtIcdCode1 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.lblKeywordOther02 = New System.Windows.Forms.Label()
        Me.lblKeywordOther01 = New System.Windows.Forms.Label()
        Me.txtKeywordOther = New System.Windows.Forms.TextBox()
        Me.chkKeyword25 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword24 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword23 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword16 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword20 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword18 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword17 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword13 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword12 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword14 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword22 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword11 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword15 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword21 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword19 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword10 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword09 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword05 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword07 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword06 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword03 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword04 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword08 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword02 = New System.Windows.Forms.CheckBox()
        Me.chkKeyword01 = New System.Windows.Forms.CheckBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel30 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txtJudgeCaseDetail = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtJudgeAutopsyObservation = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.btnPrintIssues = New System.Windows.Forms.Button()
        Me.btnPrintDiagnosis = New System.Windows.Forms.Button()
        Me.btnSaveDecision = New System.Windows.Forms.Button()
        Me.btnSaveTemporary = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblForensicMedicineName = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSaveAndSend = New System.Windows.Forms.Button()
        Me.btnNewAppraisalNo1 = New System.Windows.Forms.Button()
        Me.btnDeleteData = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlDeadOpeDate.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.tlpFetusInfo1.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.tlpFetusInfo2.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.TableLayoutPanel29.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.TableLayoutPanel30.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Label77.Location = New System.Drawing.Point(159, 1)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(582, 48)
        Me.Label77.TabIndex = 10
        Me.Label77.Text = "法医学データベース入力画面"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 543.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label53, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPersonName, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(15, 135)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(800, 93)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(24, 17)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 12)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "氏名"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(261, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "性別"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdoPersonSex03)
        Me.Panel1.Controls.Add(Me.rdoPersonSex02)
        Me.Panel1.Controls.Add(Me.rdoPersonSex01)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(309, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(81, 43)
        Me.Panel1.TabIndex = 3
        '
        'rdoPersonSex03
        '
        Me.rdoPersonSex03.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rdoPersonSex03.AutoSize = True
        Me.rdoPersonSex03.Location = New System.Drawing.Point(35, 3)
        Me.rdoPersonSex03.Name = "rdoPersonSex03"
        Me.rdoPersonSex03.Size = New System.Drawing.Size(47, 16)
        Me.rdoPersonSex03.TabIndex = 2
        Me.rdoPersonSex03.TabStop = True
        Me.rdoPersonSex03.Text = "不詳"
        Me.rdoPersonSex03.UseVisualStyleBackColor = True
        '
        'rdoPersonSex02
        '
        Me.rdoPersonSex02.AutoSize = True
        Me.rdoPersonSex02.Location = New System.Drawing.Point(3, 21)
        Me.rdoPersonSex02.Name = "rdoPersonSex02"
        Me.rdoPersonSex02.Size = New System.Drawing.Size(35, 16)
        Me.rdoPersonSex02.TabIndex = 1
        Me.rdoPersonSex02.TabStop = True
        Me.rdoPersonSex02.Text = "女"
        Me.rdoPersonSex02.UseVisualStyleBackColor = True
        '
        'rdoPersonSex01
        '
        Me.rdoPersonSex01.AutoSize = True
        Me.rdoPersonSex01.Location = New System.Drawing.Point(3, 3)
        Me.rdoPersonSex01.Name = "rdoPersonSex01"
        Me.rdoPersonSex01.Size = New System.Drawing.Size(35, 16)
        Me.rdoPersonSex01.TabIndex = 0
        Me.rdoPersonSex01.TabStop = True
        Me.rdoPersonSex01.Text = "男"
        Me.rdoPersonSex01.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(399, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "生年月日"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.rdoPersonBirthDate05)
        Me.Panel2.Controls.Add(Me.rdoPersonBirthDate04)
        Me.Panel2.Controls.Add(Me.rdoPersonBirthDate03)
        Me.Panel2.Controls.Add(Me.rdoPersonBirthDate02)
        Me.Panel2.Controls.Add(Me.rdoPersonBirthDate01)
        Me.Panel2.Controls.Add(Me.mtxtPersonBirthDate)
        Me.Panel2.Location = New System.Drawing.Point(461, 2)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(334, 43)
        Me.Panel2.TabIndex = 6
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.mtxtPersonBirthTime)
        Me.Panel8.Controls.Add(Me.rdoPersonBirthTime02)
        Me.Panel8.Controls.Add(Me.rdoPersonBirthTime01)
        Me.Panel8.Location = New System.Drawing.Point(221, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(112, 37)
        Me.Panel8.TabIndex = 15
        '
        'mtxtPersonBirthTime
        '
        Me.mtxtPersonBirthTime.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtPersonBirthTime.Location = New System.Drawing.Point(49, 9)
        Me.mtxtPersonBirthTime.Mask = "90時90分"
        Me.mtxtPersonBirthTime.Name = "mtxtPersonBirthTime"
        Me.mtxtPersonBirthTime.Size = New System.Drawing.Size(56, 19)
        Me.mtxtPersonBirthTime.TabIndex = 9
        Me.mtxtPersonBirthTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtPersonBirthTime.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mtxtPersonBirthTime.ValidatingType = GetType(Date)
        '
        'rdoPersonBirthTime02
        '
        Me.rdoPersonBirthTime02.AutoSize = True
        Me.rdoPersonBirthTime02.Location = New System.Drawing.Point(4, 21)
        Me.rdoPersonBirthTime02.Name = "rdoPersonBirthTime02"
        Me.rdoPersonBirthTime02.Size = New System.Drawing.Size(47, 16)
        Me.rdoPersonBirthTime02.TabIndex = 8
        Me.rdoPersonBirthTime02.TabStop = True
        Me.rdoPersonBirthTime02.Text = cstrTimePM
        Me.rdoPersonBirthTime02.UseVisualStyleBackColor = True
        '
        'rdoPersonBirthTime01
        '
        Me.rdoPersonBirthTime01.AutoSize = True
        Me.rdoPersonBirthTime01.Location = New System.Drawing.Point(4, 3)
        Me.rdoPersonBirthTime01.Name = "rdoPersonBirthTime01"
        Me.rdoPersonBirthTime01.Size = New System.Drawing.Size(47, 16)
        Me.rdoPersonBirthTime01.TabIndex = 7
        Me.rdoPersonBirthTime01.TabStop = True
        Me.rdoPersonBirthTime01.Text = cstrTimeAM
        Me.rdoPersonBirthTime01.UseVisualStyleBackColor = True
        '
        'rdoPersonBirthDate05
        '
        Me.rdoPersonBirthDate05.AutoSize = True
        Me.rdoPersonBirthDate05.Location = New System.Drawing.Point(94, 16)
        Me.rdoPersonBirthDate05.Name = "rdoPersonBirthDate05"
        Me.rdoPersonBirthDate05.Size = New System.Drawing.Size(47, 16)
        Me.rdoPersonBirthDate05.TabIndex = 14
        Me.rdoPersonBirthDate05.TabStop = True
        Me.rdoPersonBirthDate05.Text = "不詳"
        Me.rdoPersonBirthDate05.UseVisualStyleBackColor = True
        '
        'rdoPersonBirthDate04
        '
        Me.rdoPersonBirthDate04.AutoSize = True
        Me.rdoPersonBirthDate04.Location = New System.Drawing.Point(49, 24)
        Me.rdoPersonBirthDate04.Name = "rdoPersonBirthDate04"
        Me.rdoPersonBirthDate04.Size = New System.Drawing.Size(47, 16)
        Me.rdoPersonBirthDate04.TabIndex = 13
        Me.rdoPersonBirthDate04.TabStop = True
        Me.rdoPersonBirthDate04.Text = "明治"
        Me.rdoPersonBirthDate04.UseVisualStyleBackColor = True
        '
        'rdoPersonBirthDate03
        '
        Me.rdoPersonBirthDate03.AutoSize = True
        Me.rdoPersonBirthDate03.Location = New System.Drawing.Point(3, 24)
        Me.rdoPersonBirthDate03.Name = "rdoPersonBirthDate03"
        Me.rdoPersonBirthDate03.Size = New System.Drawing.Size(47, 16)
        Me.rdoPersonBirthDate03.TabIndex = 12
        Me.rdoPersonBirthDate03.TabStop = True
        Me.rdoPersonBirthDate03.Text = "大正"
        Me.rdoPersonBirthDate03.UseVisualStyleBackColor = True
        '
        'rdoPersonBirthDate02
        '
        Me.rdoPersonBirthDate02.AutoSize = True
        Me.rdoPersonBirthDate02.Location = New System.Drawing.Point(49, 5)
        Me.rdoPersonBirthDate02.Name = "rdoPersonBirthDate02"
        Me.rdoPersonBirthDate02.Size = New System.Drawing.Size(47, 16)
        Me.rdoPersonBirthDate02.TabIndex = 11
        Me.rdoPersonBirthDate02.TabStop = True
        Me.rdoPersonBirthDate02.Text = "昭和"
        Me.rdoPersonBirthDate02.UseVisualStyleBackColor = True
        '
        'rdoPersonBirthDate01
        '
        Me.rdoPersonBirthDate01.AutoSize = True
        Me.rdoPersonBirthDate01.Location = New System.Drawing.Point(3, 5)
        Me.rdoPersonBirthDate01.Name = "rdoPersonBirthDate01"
        Me.rdoPersonBirthDate01.Size = New System.Drawing.Size(47, 16)
        Me.rdoPersonBirthDate01.TabIndex = 10
        Me.rdoPersonBirthDate01.TabStop = True
        Me.rdoPersonBirthDate01.Text = "平成"
        Me.rdoPersonBirthDate01.UseVisualStyleBackColor = True
        '
        'mtxtPersonBirthDate
        '
        Me.mtxtPersonBirthDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtPersonBirthDate.Location = New System.Drawing.Point(142, 13)
        Me.mtxtPersonBirthDate.Mask = "90年90月90日"
        Me.mtxtPersonBirthDate.Name = "mtxtPersonBirthDate"
        Me.mtxtPersonBirthDate.Size = New System.Drawing.Size(80, 19)
        Me.mtxtPersonBirthDate.TabIndex = 6
        Me.mtxtPersonBirthDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtPersonBirthDate.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "死亡したとき"
        '
        'Panel3
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel3, 5)
        Me.Panel3.Controls.Add(Me.Panel48)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.cboDeadHearsay)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.cboDeadSince)
        Me.Panel3.Controls.Add(Me.chkDeadDateUnknown)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.mtxtDeadDate)
        Me.Panel3.Location = New System.Drawing.Point(77, 47)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(714, 44)
        Me.Panel3.TabIndex = 8
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.mtxtDeadTime)
        Me.Panel48.Controls.Add(Me.rdoDeadTime02)
        Me.Panel48.Controls.Add(Me.rdoDeadTime01)
        Me.Panel48.Location = New System.Drawing.Point(202, 1)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(110, 41)
        Me.Panel48.TabIndex = 17
        '
        'mtxtDeadTime
        '
        Me.mtxtDeadTime.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtDeadTime.Location = New System.Drawing.Point(52, 12)
        Me.mtxtDeadTime.Mask = "90時90分"
        Me.mtxtDeadTime.Name = "mtxtDeadTime"
        Me.mtxtDeadTime.Size = New System.Drawing.Size(56, 19)
        Me.mtxtDeadTime.TabIndex = 4
        Me.mtxtDeadTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtDeadTime.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mtxtDeadTime.ValidatingType = GetType(Date)
        '
        'rdoDeadTime02
        '
        Me.rdoDeadTime02.AutoSize = True
        Me.rdoDeadTime02.Location = New System.Drawing.Point(2, 23)
        Me.rdoDeadTime02.Name = "rdoDeadTime02"
        Me.rdoDeadTime02.Size = New System.Drawing.Size(47, 16)
        Me.rdoDeadTime02.TabIndex = 3
        Me.rdoDeadTime02.TabStop = True
        Me.rdoDeadTime02.Text = cstrTimePM
        Me.rdoDeadTime02.UseVisualStyleBackColor = True
        '
        'rdoDeadTime01
        '
        Me.rdoDeadTime01.AutoSize = True
        Me.rdoDeadTime01.Location = New System.Drawing.Point(2, 2)
        Me.rdoDeadTime01.Name = "rdoDeadTime01"
        Me.rdoDeadTime01.Size = New System.Drawing.Size(47, 16)
        Me.rdoDeadTime01.TabIndex = 2
        Me.rdoDeadTime01.TabStop = True
        Me.rdoDeadTime01.Text = cstrTimeAM
        Me.rdoDeadTime01.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(532, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(149, 11)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "(推定、伝聞など選択または入力)"
        '
        'cboDeadHearsay
        '
        Me.cboDeadHearsay.BackColor = System.Drawing.SystemColors.Window
        Me.cboDeadHearsay.FormattingEnabled = True
        Me.cboDeadHearsay.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cboDeadHearsay.Items.AddRange(New Object() {"（推定）", "（伝聞）"})
        Me.cboDeadHearsay.Location = New System.Drawing.Point(541, 13)
        Me.cboDeadHearsay.Name = "cboDeadHearsay"
        Me.cboDeadHearsay.Size = New System.Drawing.Size(121, 20)
        Me.cboDeadHearsay.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(316, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 11)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "(頃、上旬など選択または入力)"
        '
        'cboDeadSince
        '
        Me.cboDeadSince.FormattingEnabled = True
        Me.cboDeadSince.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cboDeadSince.Items.AddRange(New Object() {"頃", "上旬", "下旬"})
        Me.cboDeadSince.Location = New System.Drawing.Point(313, 13)
        Me.cboDeadSince.Name = "cboDeadSince"
        Me.cboDeadSince.Size = New System.Drawing.Size(148, 20)
        Me.cboDeadSince.TabIndex = 5
        '
        'chkDeadDateUnknown
        '
        Me.chkDeadDateUnknown.AutoSize = True
        Me.chkDeadDateUnknown.Location = New System.Drawing.Point(137, 16)
        Me.chkDeadDateUnknown.Name = "chkDeadDateUnknown"
        Me.chkDeadDateUnknown.Size = New System.Drawing.Size(48, 16)
        Me.chkDeadDateUnknown.TabIndex = 1
        Me.chkDeadDateUnknown.Text = "不詳"
        Me.chkDeadDateUnknown.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "令和"
        '
        'mtxtDeadDate
        '
        Me.mtxtDeadDate.BackColor = System.Drawing.SystemColors.Window
        Me.mtxtDeadDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtxtDeadDate.Location = New System.Drawing.Point(38, 14)
        Me.mtxtDeadDate.Mask = "90年90月90日"
        Me.mtxtDeadDate.Name = "mtxtDeadDate"
        Me.mtxtDeadDate.Size = New System.Drawing.Size(80, 19)
        Me.mtxtDeadDate.TabIndex = 0
        Me.mtxtDeadDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtDeadDate.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txtPersonName
        '
        Me.txtPersonName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPersonName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtPersonName.Location = New System.Drawing.Point(87, 14)
        Me.txtPersonName.Name = "txtPersonName"
        Me.txtPersonName.Size = New System.Drawing.Size(145, 19)
        Me.txtPersonName.TabIndex = 1
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 137.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 788.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel6, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label8, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label9, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel43, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtDeadPlaceFacility, 2, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(15, 226)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 68.3871!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.6129!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(800, 117)
        Me.TableLayoutPanel3.TabIndex = 6
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rdoDeadPlaceType07)
        Me.Panel6.Controls.Add(Me.rdoDeadPlaceType06)
        Me.Panel6.Controls.Add(Me.rdoDeadPlaceType05)
        Me.Panel6.Controls.Add(Me.rdoDeadPlaceType04)
        Me.Panel6.Controls.Add(Me.rdoDeadPlaceType03)
        Me.Panel6.Controls.Add(Me.rdoDeadPlaceType02)
        Me.Panel6.Controls.Add(Me.rdoDeadPlaceType01)
        Me.Panel6.Location = New System.Drawing.Point(219, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(575, 48)
        Me.Panel6.TabIndex = 37
        '
        'rdoDeadPlaceType07
        '
        Me.rdoDeadPlaceType07.AutoSize = True
        Me.rdoDeadPlaceType07.Location = New System.Drawing.Point(1, 25)
        Me.rdoDeadPlaceType07.Name = "rdoDeadPlaceType07"
        Me.rdoDeadPlaceType07.Size = New System.Drawing.Size(68, 16)
        Me.rdoDeadPlaceType07.TabIndex = 6
        Me.rdoDeadPlaceType07.TabStop = True
        Me.rdoDeadPlaceType07.Text = "７：その他"
        Me.rdoDeadPlaceType07.UseVisualStyleBackColor = True
        '
        'rdoDeadPlaceType06
        '
        Me.rdoDeadPlaceType06.AutoSize = True
        Me.rdoDeadPlaceType06.Location = New System.Drawing.Point(460, 3)
        Me.rdoDeadPlaceType06.Name = "rdoDeadPlaceType06"
        Me.rdoDeadPlaceType06.Size = New System.Drawing.Size(61, 16)
        Me.rdoDeadPlaceType06.TabIndex = 5
        Me.rdoDeadPlaceType06.TabStop = True
        Me.rdoDeadPlaceType06.Text = "６：自宅"
        Me.rdoDeadPlaceType06.UseVisualStyleBackColor = True
        '
        'rdoDeadPlaceType05
        '
        Me.rdoDeadPlaceType05.AutoSize = True
        Me.rdoDeadPlaceType05.Location = New System.Drawing.Point(366, 3)
        Me.rdoDeadPlaceType05.Name = "rdoDeadPlaceType05"
        Me.rdoDeadPlaceType05.Size = New System.Drawing.Size(91, 16)
        Me.rdoDeadPlaceType05.TabIndex = 4
        Me.rdoDeadPlaceType05.TabStop = True
        Me.rdoDeadPlaceType05.Text = "５：老人ホーム"
        Me.rdoDeadPlaceType05.UseVisualStyleBackColor = True
        '
        'rdoDeadPlaceType04
        '
        Me.rdoDeadPlaceType04.AutoSize = True
        Me.rdoDeadPlaceType04.Location = New System.Drawing.Point(287, 3)
        Me.rdoDeadPlaceType04.Name = "rdoDeadPlaceType04"
        Me.rdoDeadPlaceType04.Size = New System.Drawing.Size(73, 16)
        Me.rdoDeadPlaceType04.TabIndex = 3
        Me.rdoDeadPlaceType04.TabStop = True
        Me.rdoDeadPlaceType04.Text = "４：助産所"
        Me.rdoDeadPlaceType04.UseVisualStyleBackColor = True
        '
        'rdoDeadPlaceType03
        '
        Me.rdoDeadPlaceType03.AutoSize = True
        Me.rdoDeadPlaceType03.Location = New System.Drawing.Point(147, 3)
        Me.rdoDeadPlaceType03.Name = "rdoDeadPlaceType03"
        Me.rdoDeadPlaceType03.Size = New System.Drawing.Size(133, 16)
        Me.rdoDeadPlaceType03.TabIndex = 2
        Me.rdoDeadPlaceType03.TabStop = True
        Me.rdoDeadPlaceType03.Text = "３：介護老人保健施設"
        Me.rdoDeadPlaceType03.UseVisualStyleBackColor = True
        '
        'rdoDeadPlaceType02
        '
        Me.rdoDeadPlaceType02.AutoSize = True
        Me.rdoDeadPlaceType02.Location = New System.Drawing.Point(68, 3)
        Me.rdoDeadPlaceType02.Name = "rdoDeadPlaceType02"
        Me.rdoDeadPlaceType02.Size = New System.Drawing.Size(73, 16)
        Me.rdoDeadPlaceType02.TabIndex = 1
        Me.rdoDeadPlaceType02.TabStop = True
        Me.rdoDeadPlaceType02.Text = "２：診療所"
        Me.rdoDeadPlaceType02.UseVisualStyleBackColor = True
        '
        'rdoDeadPlaceType01
        '
        Me.rdoDeadPlaceType01.AutoSize = True
        Me.rdoDeadPlaceType01.Location = New System.Drawing.Point(1, 3)
        Me.rdoDeadPlaceType01.Name = "rdoDeadPlaceType01"
        Me.rdoDeadPlaceType01.Size = New System.Drawing.Size(61, 16)
        Me.rdoDeadPlaceType01.TabIndex = 0
        Me.rdoDeadPlaceType01.TabStop = True
        Me.rdoDeadPlaceType01.Text = "１：病院"
        Me.rdoDeadPlaceType01.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(2, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.TableLayoutPanel3.SetRowSpan(Me.Panel4, 3)
        Me.Panel4.Size = New System.Drawing.Size(73, 113)
        Me.Panel4.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 113)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "死亡したところ及びその種別"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(80, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 54)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "死亡したところの種別"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(77, 58)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 24)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "死亡したところ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(80, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 31)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "（死亡したところの種別が１－５の場合）施設の名称"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.chkDeadPlaceDiscovery)
        Me.Panel43.Controls.Add(Me.txtDeadPlaceDetail)
        Me.Panel43.Location = New System.Drawing.Point(219, 61)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(575, 18)
        Me.Panel43.TabIndex = 40
        '
        'chkDeadPlaceDiscovery
        '
        Me.chkDeadPlaceDiscovery.AutoSize = True
        Me.chkDeadPlaceDiscovery.Location = New System.Drawing.Point(491, 2)
        Me.chkDeadPlaceDiscovery.Name = "chkDeadPlaceDiscovery"
        Me.chkDeadPlaceDiscovery.Size = New System.Drawing.Size(48, 16)
        Me.chkDeadPlaceDiscovery.TabIndex = 39
        Me.chkDeadPlaceDiscovery.Text = "発見"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
