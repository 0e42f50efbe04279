' Reads, searches, numbers and writes rows of the corpse_diagnosis table. Each row keeps key and
' flag columns plus the whole form as an XML string in input_data. Methods that touch the database
' open the shared connection through dbOpen, build SQL text with values passed through escapeSql,
' and close it again through dbClose; saveCorpseDiagnosisData instead sets mblnDbControlFlg so the
' checkDataExists and deleteData calls it makes reuse its open connection. The selectData
' overloads refill Items and ItemsCount and turn each row's XML into an XmlData through
' parseInputXml, and one overload filters rows with searchXmlData, which maps stored codes to
' display words before matching. The getMax methods work out the next free number or counter for a
' new row.
Option Strict On
Option Explicit On

Imports System.Xml

''' <summary>
''' Keeps the result of the last selectData call in mDbData and mlngDataCount, so one instance can
''' be filled, read through Items and ItemsCount, and filled again; each selectData overload resets
''' both before it queries, and a later call replaces what an earlier one loaded.
''' </summary>
Friend Class clsCorpseDiagnosis


    '================================================================================
    '   概要　：変死個別診断書テーブル操作クラス
    '--------------------------------------------------------------------------------


    ''' <summary>
    ''' 診断書番号１，連番に対応した定数
    ''' </summary>
    Private Const cstrSeqLength As Integer = 4
    ''' <summary>
    ''' Width of the counter built by getMaxOdmSendNumber, so a next value of 13 comes back as
    ''' 00000013; cstrSeqLength above does the same for getMaxSeq, where a next value of 8 becomes
    ''' 0008.
    ''' </summary>
    Private Const cstrOdmSendNumberLength As Integer = 8

    '入力データーXMLに記述させる文字定数
    Private Const cstrTemporary As String = "一時"
    ''' <summary>
    ''' The search text must equal this word or cstrTemporary exactly to match a row on its status:
    ''' a row with the temporary flag set matches only cstrTemporary, and any other row matches only
    ''' this word.
    ''' </summary>
    Private Const cstrDecision As String = "確定"
    ''' <summary>
    ''' The flag words are compared against the search text by searchXmlData; cstrFlgKbn03 is the
    ''' word that matches when one of the unknown flags in the XML is exactly 1.
    ''' </summary>
    Private Const cstrFlgKbn01 As String = "無"
    Private Const cstrFlgKbn02 As String = "有"
    Private Const cstrFlgKbn03 As String = "不詳"
    Private Const cstrAppraisalType01 As String = "司法"
    Private Const cstrAppraisalType02 As String = "行政"
    Private Const cstrAppraisalType03 As String = "承諾"
    Private Const cstrAppraisalType04 As String = "検案"
    Private Const cstrAppraisalType05 As String = "その他"
    Private Const cstrPersonSex01 As String = "男"
    Private Const cstrPersonSex02 As String = "女"
    Private Const cstrPersonSex03 As String = "不詳"
    Private Const cstrDeadPlaceType01 As String = "病院"
    Private Const cstrDeadPlaceType02 As String = "診療所"
    Private Const cstrDeadPlaceType03 As String = "介護老人保健施設"
    Private Const cstrDeadPlaceType04 As String = "助産所"
    Private Const cstrDeadPlaceType05 As String = "老人ホーム"
    Private Const cstrDeadPlaceType06 As String = "自宅"
    Private Const cstrDeadPlaceType07 As String = "その他"
    ''' <summary>
    ''' Matched only by exact equality, and only when dead_place_discovery is 1.
    ''' </summary>
    Private Const cstrDeadPlaceDiscovery As String = "発見"
    ''' <summary>
    ''' cstrDeadOpe and cstrDeadAutopsy match only when the search equals them exactly and the
    ''' matching flag in the XML is 1.
    ''' </summary>
    Private Const cstrDeadOpe As String = "手術"
    Private Const cstrDeadAutopsy As String = "解剖"
    Private Const cstrDeadCauseType01 As String = "病死及び自然死"
    Private Const cstrDeadCauseType02 As String = "交通事故"
    Private Const cstrDeadCauseType03 As String = "転倒・転落"
    Private Const cstrDeadCauseType04 As String = "溺水"
    Private Const cstrDeadCauseType05 As String = "煙、火災及び火焔による傷害"
    Private Const cstrDeadCauseType06 As String = "窒息"
    Private Const cstrDeadCauseType07 As String = "中毒"
    Private Const cstrDeadCauseType08 As String = "その他"
    Private Const cstrDeadCauseType09 As String = "自殺"
    Private Const cstrDeadCauseType10 As String = "他殺"
    Private Const cstrDeadCauseType11 As String = "その他及び不詳の外因"
    Private Const cstrDeadCauseType12 As String = "不詳の死"
    ''' <summary>
    ''' The injury place labels are matched by substring, so a search for part of a label finds
    ''' every row whose box for that label is set to 1.
    ''' </summary>
    Private Const cstrInjuryPlaceType01 As String = "住居"
    Private Const cstrInjuryPlaceType02 As String = "工場及び建築現場"
    Private Const cstrInjuryPlaceType03 As String = "道路"
    Private Const cstrInjuryPlaceType04 As String = "その他"
    Private Const cstrInjuryPlaceType05 As String = "（発見）"
    ''' <summary>
    ''' Matched by substring, and only when pregnancy_state_type is 2.
    ''' </summary>
    Private Const cstrPregnancyStateType As String = "妊娠・分娩時における母体の病態又は異状"
    ''' <summary>
    ''' searchXmlData maps fetus_type code 1 to cstrFetusType01 and code 2 to cstrFetusType02; other
    ''' codes give no word.
    ''' </summary>
    Private Const cstrFetusType01 As String = "単胎"
    Private Const cstrFetusType02 As String = "多胎"
    ''' <summary>
    ''' Test labels, matched by substring; each one can match only when its own flag element in the
    ''' XML is 1, for example cstrEnforcement03 only when carbon_monoxide is 1.
    ''' </summary>
    Private Const cstrEnforcement01 As String = "血液型"
    Private Const cstrEnforcement02 As String = "アルコール"
    Private Const cstrEnforcement03 As String = "CO"
    Private Const cstrEnforcement04 As String = "トライエージ"
    Private Const cstrEnforcement05 As String = "組織"
    Private Const cstrEnforcement06 As String = "精液"
    Private Const cstrEnforcement07 As String = "プランクトン"
    Private Const cstrEnforcement08 As String = "血液生化学"
    Private Const cstrEnforcement09 As String = "DNA"
    Private Const cstrEnforcement10 As String = "その他毒薬物"
    ''' <summary>
    ''' These words go into the strKeyword array in this order, so cstrKeywordNN is checked against
    ''' the XML element keywordNN; reordering them would pair labels with the wrong flags.
    ''' </summary>
    Private Const cstrKeyword01 As String = "鋭器"
    Private Const cstrKeyword02 As String = "鈍器"
    Private Const cstrKeyword03 As String = "転倒及び転落"
    Private Const cstrKeyword04 As String = "交通事故（船・航空機含む）"
    Private Const cstrKeyword05 As String = "焼死"
    Private Const cstrKeyword06 As String = "病死（自然死）"
    Private Const cstrKeyword07 As String = "異常温度"
    Private Const cstrKeyword08 As String = "銃器"
    Private Const cstrKeyword09 As String = "アルコール"
    Private Const cstrKeyword10 As String = "中毒（薬毒物）"
    Private Const cstrKeyword11 As String = "頸部圧迫"
    Private Const cstrKeyword12 As String = "その他の窒息"
    Private Const cstrKeyword13 As String = "溺水"
    Private Const cstrKeyword14 As String = "医療関連"
    Private Const cstrKeyword15 As String = "虐待及びネグレスト"
    Private Const cstrKeyword16 As String = "事故及び災害（労災含む）"
    Private Const cstrKeyword17 As String = "自殺"
    Private Const cstrKeyword18 As String = "他殺"
    Private Const cstrKeyword19 As String = "動物（死後損壊含む）"
    Private Const cstrKeyword20 As String = "独居"
    Private Const cstrKeyword21 As String = "インターネット及び携帯電話"
    Private Const cstrKeyword22 As String = "個人識別"
    Private Const cstrKeyword23 As String = "精神疾患"
    Private Const cstrKeyword24 As String = "死体現象"

    ''' <summary>
    ''' dbサーチの向け先が変わる時に用に使用
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure DbData
        ''' <summary>
        ''' 過去データフラグ
        ''' </summary>
        ''' <remarks></remarks>
        Dim blnPastFlg As Boolean
        ''' <summary>
        ''' 	診断書番号１	文字		00001
        ''' </summary>
        ''' <remarks></remarks>
        Dim strAppraisalNo1 As String
        ''' <summary>
        ''' 	診断書番号２	文字		1
        ''' </summary>
        ''' <remarks></remarks>
        Dim strAppraisalNo2 As String
        ''' <summary>
        ''' 	連番	文字		0001
        ''' </summary>
        ''' <remarks></remarks>
        Dim strSeq As String
        ''' <summary>
        ''' 	一時保存フラグ	フラグ		0
        ''' </summary>
        ''' <remarks></remarks>
        Dim blnTemporaryFlg As Boolean
        ''' <summary>
        ''' 	印刷済みフラグ	フラグ		0
        ''' </summary>
        ''' <remarks></remarks>
        Dim blnPrintFlg As Boolean
        ''' <summary>
        ''' 	送信済みフラグ	フラグ		0
        ''' </summary>
        ''' <remarks></remarks>
        Dim blnSendFlg As Boolean
        ''' <summary>
        ''' 	保存日時	日時		2015/06/02 13:24:43
        ''' </summary>
        ''' <remarks></remarks>
        Dim strSaveDate As String
        ''' <summary>
        ''' 	入力データ	XMLデータ		apprisal
        ''' </summary>
        ''' <remarks></remarks>
        Dim strInputData As String
        ''' <summary>
        '''  入力データをXMLクラス型にしたもの。
        ''' </summary>
        Dim xmlInputData As XmlData
        ''' <summary>
        ''' 	ODMデータ	XMLデータ		odm
        ''' </summary>
        ''' <remarks></remarks>
        Dim strOdmData As String
        ''' <summary>
        ''' 	診断年月日	日付		2015/06/02
        ''' </summary>
        ''' <remarks></remarks>
        Dim strDiagnosisDate As String
        ''' <summary>
        ''' 医師コード
        ''' </summary>
        ''' <remarks></remarks>
        Dim strDoctorCode As String
        ''' <summary>
        ''' 医師名
        ''' </summary>
        ''' <remarks></remarks>
        Dim strDoctorName As String
        ''' <summary>
        ''' ＯＤＭデータ送信番号（１－８）
        ''' </summary>
        ''' <remarks></remarks>
        Dim strOdmSendNumber As String
    End Structure

    ''' <summary>
    ''' 入力データ（XML）をパースした内容
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure XmlData
        ''' <summary>
        ''' parseInputXml fills each field from the XML element with the matching snake_case name;
        ''' unless noted, the value is the element's raw text.
        ''' </summary>
        Dim strAppraisalNo1 As String
        Dim strAppraisalNo2 As String
        Dim strSeq As String
        Dim strAppraisalType As String
        Dim strPersonName As String
        Dim strPersonSex As String
        ''' <summary>
        ''' Each Flg field records whether its XML element was non-empty; when it is False the value
        ''' field beside it keeps its default (Nothing or the zero Date), so read the flag before
        ''' the value.
        ''' </summary>
        Dim blnPersonBirthUnknown As Boolean
        Dim blnPersonBirthDateFlg As Boolean
        ''' <summary>
        ''' Kept as the raw digit string because it can be 4, 6 or 8 digits long, that is year only,
        ''' year and month, or a full date.
        ''' </summary>
        Dim strPersonBirthDate As String
        Dim blnPersonBirthTimeFlg As Boolean
        ''' <summary>
        ''' Built from an hours-and-minutes digit string, for example 930 becomes 09:30; Date.Parse
        ''' of a time alone fills in the current date, so only the time of day carries meaning.
        ''' </summary>
        Dim dtmPersonBirthTime As Date
        Dim blnDeadUnknown As Boolean
        Dim blnDeadDateFlg As Boolean
        Dim strDeadDate As String
        Dim blnDeadTimeFlg As Boolean
        Dim dtmDeadTime As Date
        Dim strDeadSince As String
        Dim strDeadHearsay As String
        Dim strDeadPlaceType As String
        Dim strDeadPlaceDetail As String
        Dim blnDeadPlaceDiscovery As Boolean
        Dim strDeadPlaceFacility As String
        Dim strDeadCause1 As String
        Dim strDeadCause2 As String
        Dim strDeadCause3 As String
        Dim strDeadCause4 As String
        Dim strDeadCause5 As String
        Dim strDeadTerm1 As String
        Dim strDeadTerm2 As String
        Dim strDeadTerm3 As String
        Dim strDeadTerm4 As String
        Dim strDeadTerm5 As String
        Dim blnDeadOpeFlg As Boolean
        Dim strDeadOpeDetail As String
        Dim blnDeadOpeUnknown As Boolean
        Dim blnDeadOpeDateFlg As Boolean
        Dim strDeadOpeDate As String
        Dim blnDeadAutopsyFlg As Boolean
        Dim strDeadAutopsyDetail As String
        Dim strDeadCauseType As String
        Dim blnInjuryUnknown As Boolean
        Dim blnInjuryDateFlg As Boolean
        ''' <summary>
        ''' Unlike the birth, death and operation dates, this one is parsed into a Date, so a
        ''' non-empty injury_date must hold a full eight-digit value.
        ''' </summary>
        Dim dtmInjuryDate As Date
        Dim blnInjuryTimeFlg As Boolean
        Dim dtmInjuryTime As Date
        Dim strInjurySince As String
        ''' <summary>
        ''' One Boolean per place box, so several places can be set at once; each is True only when
        ''' its element text is exactly 1.
        ''' </summary>
        Dim blnInjuryPlaceType01 As Boolean
        Dim blnInjuryPlaceType02 As Boolean
        Dim blnInjuryPlaceType03 As Boolean
        Dim blnInjuryPlaceType04 As Boolean
        Dim blnInjuryPlaceType05 As Boolean
        Dim strInjuryPlaceTypeDetail As String
        Dim strInjuryPlaceAddress1 As String
        Dim strInjuryPlacePref As String
        Dim strInjuryPlaceAddress2 As String
        Dim strInjuryPlaceCity As String
        Dim strInjuryPlaceAddress3 As String
        Dim strInjuryPlaceDistrict As String
        Dim strInjuryOpeDetail As String
        ''' <summary>
        ''' Kept as text; searchXmlData trims it and appends a unit word before matching.
        ''' </summary>
        Dim strFetusWeight As String
        Dim strFetusType As String
        ''' <summary>
        ''' Four characters: searchXmlData reads the first two as the total count and the next two
        ''' as this fetus's position.
        ''' </summary>
        Dim strFetusCount As String
        Dim strPregnancyWeek As String
        Dim strPregnancyStateType As String
        Dim strPregnancyDtateDetail As String
        Dim blnMotherBirthUnknown As Boolean
        Dim blnMotherBirthDateFlg As Boolean
        Dim strMotherBirthDate As String
        Dim blnBeforeResultUnknown As Boolean
        Dim strBirthFetusCount As String
        Dim strDeadFetsuCount As String
        Dim strSupplementary As String
        Dim blnDiagnosisDateFlg As Boolean
        ''' <summary>
        ''' The diagnosis and print dates must be eight digits when present, because parseInputXml
        ''' parses them as full dates.
        ''' </summary>
        Dim dtmDiagnosisDate As Date
        Dim blnPrintDateFlg As Boolean
        Dim dtmPrintDate As Date
        Dim strDoctorAddress As String
        Dim strDoctorName1 As String
        Dim strDoctorName2 As String
        ''' <summary>
        ''' Test flags, each True only when its element text is exactly 1.
        ''' </summary>
        Dim blnBloodType As Boolean
        Dim blnAlcohol As Boolean
        Dim blnCarbonMonoxide As Boolean
        Dim blnTriAge As Boolean
        Dim blnTissue As Boolean
        Dim blnSemen As Boolean
        Dim blnPlankton As Boolean
        Dim blnBloodBiochemistry As Boolean
        Dim blnDna As Boolean
        Dim blnPoisonMedicine As Boolean
        Dim strFreeMemo As String
        Dim strJudgeDeadCause As String
        Dim blnJudgeAgeUnknown As Boolean
        Dim strJudgeAgeDetail As String
        Dim strJudgeAgeYear As String
        Dim strJudgeAgeMonthday As String
        Dim strJudgeTimeToDeath As String
        Dim strJudgePostmortemProgressTime As String
        Dim strJudgeCaseDetail As String
        Dim strJudgeAutopsyObservation As String
        Dim strIcdCode1 As String
        Dim strIcdCode1Kanrino As String
        Dim strIcdCode2 As String
        Dim strIcdCode2Kanrino As String
        Dim strIcdCode3 As String
        Dim strIcdCode3Kanrino As String
        Dim strIcdSupplementaryCode As String
        Dim strIcdPlaceCode As String
        Dim strIcdActivityCode As String
        Dim strIcdComment As String
        ''' <summary>
        ''' keyword01 to keyword24 pair by number with the cstrKeyword constants; keyword25 marks
        ''' that strKeyword_other holds free text to search.
        ''' </summary>
        Dim blnKeyword01 As Boolean
        Dim blnKeyword02 As Boolean
        Dim blnKeyword03 As Boolean
        Dim blnKeyword04 As Boolean
        Dim blnKeyword05 As Boolean
        Dim blnKeyword06 As Boolean
        Dim blnKeyword07 As Boolean
        Dim blnKeyword08 As Boolean
        Dim blnKeyword09 As Boolean
        Dim blnKeyword10 As Boolean
        Dim blnKeyword11 As Boolean
        Dim blnKeyword12 As Boolean
        Dim blnKeyword13 As Boolean
        Dim blnKeyword14 As Boolean
        Dim blnKeyword15 As Boolean
        Dim blnKeyword16 As Boolean
        Dim blnKeyword17 As Boolean
        Dim blnKeyword18 As Boolean
        Dim blnKeyword19 As Boolean
        Dim blnKeyword20 As Boolean
        Dim blnKeyword21 As Boolean
        Dim blnKeyword22 As Boolean
        Dim blnKeyword23 As Boolean
        Dim blnKeyword24 As Boolean
        Dim blnKeyword25 As Boolean
        Dim strKeyword_other As String
    End Structure

    ''' <summary>
    ''' Results of the last selectData. The array is resized to one element even when nothing is
    ''' found, so its Length is at least 1 and the real count must come from ItemsCount.
    ''' </summary>
    Private mDbData() As DbData
    ''' <summary>
    ''' Number of filled entries in mDbData; each selectData resets it to 0 before querying.
    ''' </summary>
    Private mlngDataCount As Long
    ''' <summary>
    ''' One connection object for the whole instance; every query in this class goes through it, and
    ''' its ErrMsg supplies the text shown on failure.
    ''' </summary>
    Private mobjDbConnection As New mdbConnection
    ''' <summary>
    ''' True while saveCorpseDiagnosisData holds the connection open; checkDataExists with two
    ''' arguments and deleteData then skip their own open and close, so the connection is not closed
    ''' in the middle of the save.
    ''' </summary>
    Private mblnDbControlFlg As Boolean = False

    ''' <summary>
    ''' Items and ItemsCount are set independently, so a caller that replaces the array should also
    ''' set the count that says how many entries are filled.
    ''' </summary>
    Public Property Items() As DbData()
        Get
            Return mDbData
        End Get
        Set(ByVal Value As DbData())
            mDbData = Value
        End Set
    End Property
    Public Property ItemsCount() As Long
        Get
            Return mlngDataCount
        End Get
        Set(ByVal Value As Long)
            mlngDataCount = Value
        End Set
    End Property

    ''' <summary>
    ''' データベースにデータが存在するかを確認します。
    ''' </summary>
    ''' <returns>存在する場合true,存在しないか、何らかのエラーの場合はfalse。</returns>
    ''' <remarks></remarks>
    Public Function checkDataExists() As Boolean
        Dim strSQL As String = ""
        ' Starts as False, so an early exit, a failed query or a zero count all report no data.
        checkDataExists = False

        ' Returns False without querying when the connection cannot be opened; dbOpen has already
        ' shown the error.
        If dbOpen() = False Then
            Exit Function
        End If

        ' Counts every row whatever its flags, so temporary rows count as existing data.
        strSQL = "SELECT count(*) as cnt FROM corpse_diagnosis"
        ' Both the query and reading its single result row must succeed; if either fails, the
        ' connection's error text is shown and the result stays False.
        If mobjDbConnection.executeSQL(strSQL) _
            AndAlso mobjDbConnection.dbNext() Then
            ' count(*) comes back as text through dbGetDbItem and is parsed; any count above zero
            ' means data exists.
            If Long.Parse(mobjDbConnection.dbGetDbItem("cnt")) > 0 Then
                checkDataExists = True
            End If
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            '-> データベースアクセスに失敗しました
            '-> 管理者に連絡してください

        End If

        ' A close failure is shown by dbClose but leaves the result already set.
        If dbClose() = False Then
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' データベースにデータが存在するかを確認します。
    ''' </summary>
    ''' <param name="strAppraisal">検索対象診断書番号１</param>
    ''' <returns>存在する場合True,存在しないか何らかのエラーの場合はfalse。</returns>
    ''' <remarks></remarks>
    Public Function checkDataExists(ByVal strAppraisal As String) As Boolean
        Dim strSQL As String = ""
        checkDataExists = False


        If dbOpen() = False Then
            Exit Function
        End If

        strSQL = "SELECT count(*) as cnt FROM corpse_diagnosis"
        ' Matches appraisal_no1 exactly, across every seq and both temporary and confirmed rows;
        ' escapeSql doubles any quote so the value stays inside its literal.
        strSQL = strSQL & " WHERE appraisal_no1='" & escapeSql(strAppraisal) & "'"

        If mobjDbConnection.executeSQL(strSQL) _
            AndAlso mobjDbConnection.dbNext() Then
            If Long.Parse(mobjDbConnection.dbGetDbItem("cnt")) > 0 Then
                checkDataExists = True
            End If
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            '-> データベースアクセスに失敗しました
            '-> 管理者に連絡してください

        End If

        If dbClose() = False Then
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' データベースにデータが存在するかを確認します。
    ''' </summary>
    ''' <param name="strAppraisalNo1">検索対象診断書番号１</param>
    ''' <param name="strSeq">検索対象連番</param>
    ''' <returns>存在する場合true,存在しないか、何らかのエラーの場合はfalse。</returns>
    ''' <remarks></remarks>
    Public Function checkDataExists(ByVal strAppraisalNo1 As String, ByVal strSeq As String) As Boolean
        Dim strSQL As String = ""
        checkDataExists = False

        ' When saveCorpseDiagnosisData has set mblnDbControlFlg the connection is already open, so
        ' this overload neither opens it here nor closes it below; otherwise it opens and closes
        ' like the other overloads.
        If mblnDbControlFlg = False AndAlso dbOpen() = False Then
            Exit Function
        End If

        strSQL = "SELECT count(*) as cnt FROM corpse_diagnosis"
        ' Both key columns are compared as strings, so seq must carry the same zero padding as the
        ' stored value, for example 0003 rather than 3.
        strSQL = strSQL & " WHERE appraisal_no1 = '" & escapeSql(strAppraisalNo1) & "'" & " and seq = '" & escapeSql(strSeq) & "'"

        If mobjDbConnection.executeSQL(strSQL) _
            AndAlso mobjDbConnection.dbNext() Then
            If Long.Parse(mobjDbConnection.dbGetDbItem("cnt")) > 0 Then
                checkDataExists = True
            End If
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            '-> データベースアクセスに失敗しました
            '-> 管理者に連絡してください

        End If

        If mblnDbControlFlg = False AndAlso dbClose() = False Then
            Exit Function
        End If
    End Function
    ''' <summary>
    '''  データベースからデータを取得します。
    '''  検索テキストが指定された場合は、入力データにそのテキストを含むものだけを取得します。
    ''' </summary>
    ''' <returns>成功した場合true,失敗した場合はfalse</returns>
    Public Function selectData(ByVal strSearchText As String, ByVal blnPastDataIncludeFlg As Boolean, ByVal blnTempDataIncludeFlg As Boolean, ByVal strDspSeqKbn As String) As Boolean
        Dim strSQL As String = ""
        selectData = False
        Dim blnSearchData As Boolean
        Dim blnFound As Boolean

        ' Clearing the count and resizing to one empty element first means a failed open or query
        ' leaves ItemsCount at 0 instead of keeping the earlier results.
        mlngDataCount = 0
        ReDim mDbData(CInt(mlngDataCount))

        If dbOpen() = False Then
            Exit Function
        End If

        ' The joined subquery gives the largest seq for each appraisal_no1; joining on both number
        ' and seq pairs each latest row with its max_seq.
        strSQL = "SELECT a.*,b.max_seq FROM corpse_diagnosis a"

        ' With past data included, LEFT keeps every row and only the latest row of each number
        ' gets a max_seq; with INNER, only the latest row comes back. For example rows 0001 and
        ' 0002 under one number return both with LEFT but only 0002 with INNER.
        If blnPastDataIncludeFlg = True Then
            strSQL = strSQL & " LEFT"
        Else
            strSQL = strSQL & " INNER"
        End If

        strSQL = strSQL & " JOIN (SELECT appraisal_no1,max(seq) as max_seq FROM corpse_diagnosis GROUP BY appraisal_no1) b"
        strSQL = strSQL & " ON a.appraisal_no1 = b.appraisal_no1 AND a.seq = b.max_seq"

        ' The temporary filter applies after the join, so when past data is off and the latest seq
        ' of a number is temporary, that number returns no row at all.
        If blnTempDataIncludeFlg = False Then
            strSQL = strSQL & " WHERE a.temporary_flg <> '1'"
        End If
        ' Any value other than 2 sorts the highest number first; seq is the second sort key, so
        ' rows of one number stay together.
        If strDspSeqKbn.Equals("2") = True Then
            '   2015/06/07 検案書番号１の昇順
            strSQL = strSQL & " ORDER BY a.appraisal_no1 ASC,a.seq ASC"
        Else
            '   2015/06/07 検案書番号１の降順
            strSQL = strSQL & " ORDER BY a.appraisal_no1 DESC,a.seq DESC"
        End If

        If mobjDbConnection.executeSQL(strSQL) = True Then

            Do While (mobjDbConnection.dbNext = True)
                Dim structData As New DbData
                ' A row without a matching max_seq from the LEFT join is not the latest for its
                ' number; the code treats an empty max_seq from dbGetDbItem as that case and marks
                ' the row as past data.
                structData.blnPastFlg = mobjDbConnection.dbGetDbItem("max_seq").Equals("")
                structData.strAppraisalNo1 = mobjDbConnection.dbGetDbItem("appraisal_no1")
                structData.strAppraisalNo2 = mobjDbConnection.dbGetDbItem("appraisal_no2")
                structData.strSeq = mobjDbConnection.dbGetDbItem("seq")
                structData.blnTemporaryFlg = mobjDbConnection.dbGetDbItem("temporary_flg").Equals("1")
                structData.blnPrintFlg = mobjDbConnection.dbGetDbItem("print_flg").Equals("1")
                structData.blnSendFlg = mobjDbConnection.dbGetDbItem("send_flg").Equals("1")
                structData.strSaveDate = mobjDbConnection.dbGetDbItem("save_date")
                structData.strInputData = mobjDbConnection.dbGetDbItem("input_data")
                structData.strOdmData = mobjDbConnection.dbGetDbItem("odm_data")
                '   2015/12/03 クラス化したデータをセット
                structData.xmlInputData = parseInputXml(structData.strInputData)
                structData.strDiagnosisDate = mobjDbConnection.dbGetDbItem("diagnosis_date")
                structData.strDoctorCode = mobjDbConnection.dbGetDbItem("doctor_code")
                structData.strOdmSendNumber = mobjDbConnection.dbGetDbItem("odm_send_number")
                blnFound = False
                ' A blank or whitespace-only search keeps every row; otherwise searchXmlData
                ' decides, and it can run extra lookups on other tables for the ICD parts of each
                ' row.
                If Trim(strSearchText).Length = 0 Then
                    blnFound = True
                Else
                    blnSearchData = searchXmlData(structData, strSearchText)
                    If blnSearchData = True Then
                        blnFound = True
                    End If
                End If
                ' The array grows by one with ReDim Preserve for each kept row, so entries stay in
                ' query order and index ItemsCount - 1 is the slot just filled.
                If blnFound = True Then
                    mlngDataCount = mlngDataCount + 1
                    ReDim Preserve mDbData(CInt(mlngDataCount - 1))
                    mDbData(CInt(mlngDataCount - 1)) = structData
                End If

            Loop
            ' True means the query ran, even when no row was kept; ItemsCount gives the number
            ' found.
            selectData = True

        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            '-> データベースアクセスに失敗しました
            '-> 管理者に連絡してください

            selectData = False
        End If

        If dbClose() = False Then
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' データベースからデータを取得します。
    ''' </summary>
    ''' <param name="strAppraisalNo1">検案書番号１(必須条件)</param>
    ''' <param name="strSeq">連番(任意条件。空の場合は全件)</param>
    ''' <returns>成功した場合true,失敗した場合はfalse</returns>
    ''' <remarks></remarks>
    Public Function selectData(ByVal strAppraisalNo1 As String, ByVal strSeq As String) As Boolean
        Dim strSQL As String = ""
        selectData = False

        ' Same reset as the search overload, so a failure leaves no stale rows behind.
        mlngDataCount = 0
        ReDim mDbData(CInt(mlngDataCount))

        If dbOpen() = False Then
            Exit Function
        End If

        strSQL = "SELECT * FROM corpse_diagnosis"
        strSQL = strSQL & " WHERE appraisal_no1 = '" & escapeSql(strAppraisalNo1) & "'"
        ' An empty seq returns every version of the number, highest seq first; a given seq returns
        ' only rows with that seq and adds no ORDER BY.
        If strSeq.Length = 0 Then
            strSQL = strSQL & " ORDER BY seq DESC"
        Else
            strSQL = strSQL & " AND seq = '" & escapeSql(strSeq) & "'"
        End If

        If mobjDbConnection.executeSQL(strSQL) Then

            Do While (mobjDbConnection.dbNext = True)

                mlngDataCount = mlngDataCount + 1
                ReDim Preserve mDbData(CInt(mlngDataCount - 1))
                ' Fields are written directly into the new array slot; this overload does not read
                ' blnPastFlg, strDoctorName or strOdmSendNumber, so they stay at their defaults.
                With mDbData(CInt(mlngDataCount - 1))

                    .strAppraisalNo1 = mobjDbConnection.dbGetDbItem("appraisal_no1")
                    .strAppraisalNo2 = mobjDbConnection.dbGetDbItem("appraisal_no2")
                    .strSeq = mobjDbConnection.dbGetDbItem("seq")
                    .blnTemporaryFlg = mobjDbConnection.dbGetDbItem("temporary_flg").Equals("1")
                    .blnPrintFlg = mobjDbConnection.dbGetDbItem("print_flg").Equals("1")
                    .blnSendFlg = mobjDbConnection.dbGetDbItem("send_flg").Equals("1")
                    .strSaveDate = mobjDbConnection.dbGetDbItem("save_date")
                    .strInputData = mobjDbConnection.dbGetDbItem("input_data")
                    .strOdmData = mobjDbConnection.dbGetDbItem("odm_data")
                    '   2015/12/03 クラス化したデータをセット
                    .xmlInputData = parseInputXml(.strInputData)
                    .strDiagnosisDate = mobjDbConnection.dbGetDbItem("diagnosis_date")
                    .strDoctorCode = mobjDbConnection.dbGetDbItem("doctor_code")

                End With

            Loop
            selectData = True
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            '-> データベースアクセスに失敗しました
            '-> 管理者に連絡してください

            selectData = False
        End If

        If dbClose() = False Then
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' データベースからデータを取得します。
    ''' </summary>
    ''' <param name="strDateFrom">診断日From(必須)</param>
    ''' <param name="strDateTo">診断日To(必須)</param>
    ''' <param name="strDoctorCode">医師コード(任意)</param>
    ''' <returns>成功した場合true, 失敗した場合はfalse。</returns>
    ''' <remarks></remarks>
    Public Function selectData(ByVal strDateFrom As String, ByVal strDateTo As String, ByVal strDoctorCode As String) As Boolean
        Dim strSQL As String = ""
        selectData = False

        mlngDataCount = 0
        ReDim mDbData(CInt(mlngDataCount))

        If dbOpen() = False Then
            Exit Function
        End If

        ' The scalar subquery builds the doctor's display name from the doctor table by code,
        ' joining surname and name with a full-width space; the SQL relies on the connected
        ' database accepting & for string joining.
        strSQL = "SELECT a.*,(SELECT Surname & '　' & name FROM doctor WHERE code=a.doctor_code) as doctor_name"
        strSQL = strSQL & " FROM corpse_diagnosis a"
        ' BETWEEN compares diagnosis_date as text and includes both ends, so the from and to
        ' values must use the same fixed format as the stored column for the range to be right.
        strSQL = strSQL & " WHERE a.diagnosis_date BETWEEN '" & escapeSql(strDateFrom) & "' AND '" & escapeSql(strDateTo) & "'"
        ' Without a doctor code, rows come back ordered by doctor and then date; with one, only
        ' that doctor's rows come back, ordered by date.
        If strDoctorCode.Length = 0 Then
            strSQL = strSQL & " ORDER BY a.doctor_code,a.diagnosis_date"
        Else
            strSQL = strSQL & " AND a.doctor_code = '" & escapeSql(strDoctorCode) & "'"
            strSQL = strSQL & " ORDER BY a.diagnosis_date"
        End If

        If mobjDbConnection.executeSQL(strSQL) Then

            Do While (mobjDbConnection.dbNext = True)

                mlngDataCount = mlngDataCount + 1
                ReDim Preserve mDbData(CInt(mlngDataCount - 1))
                With mDbData(CInt(mlngDataCount - 1))

                    .strAppraisalNo1 = mobjDbConnection.dbGetDbItem("appraisal_no1")
                    .strAppraisalNo2 = mobjDbConnection.dbGetDbItem("appraisal_no2")
                    .strSeq = mobjDbConnection.dbGetDbItem("seq")
                    .blnTemporaryFlg = mobjDbConnection.dbGetDbItem("temporary_flg").Equals("1")
                    .blnPrintFlg = mobjDbConnection.dbGetDbItem("print_flg").Equals("1")
                    .blnSendFlg = mobjDbConnection.dbGetDbItem("send_flg").Equals("1")
                    .strSaveDate = mobjDbConnection.dbGetDbItem("save_date")
                    .strInputData = mobjDbConnection.dbGetDbItem("input_data")
                    .strOdmData = mobjDbConnection.dbGetDbItem("odm_data")
                    '   2015/12/03 クラス化したデータをセット
                    .xmlInputData = parseInputXml(.strInputData)
                    .strDiagnosisDate = mobjDbConnection.dbGetDbItem("diagnosis_date")
                    .strDoctorCode = mobjDbConnection.dbGetDbItem("doctor_code")
                    ' Only this overload reads doctor_name; like the previous overload it leaves
                    ' blnPastFlg and strOdmSendNumber at their defaults.
                    .strDoctorName = mobjDbConnection.dbGetDbItem("doctor_name")

                End With

            Loop
            selectData = True
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            '-> データベースアクセスに失敗しました
            '-> 管理者に連絡してください

            selectData = False
        End If

        If dbClose() = False Then
            Exit Function
        End If
    End Function

    ''' <summary>
    '''  入力データ（XML）の中に指定の検索テキストが含まれるかを確認する。
    ''' </summary>
    ''' <returns>含まれる場合true,含まれない場合false。</returns>
    Public Function searchXmlData(ByVal objDbData As DbData, ByVal strSearchText As String) As Boolean
        Dim blnFound As Boolean = False
        Dim objXmlDocument As New System.Xml.XmlDocument
        Dim xmlRoot As System.Xml.XmlElement
        Dim strAppraisalType As String
        Dim strPersonSex As String
        Dim strDeadPlaceType As String
        Dim strDeadPlaceTypeCode As String
        Dim strDeadCauseType As String
        Dim strTmpVal As String
        Dim strInputVal As String
        Dim strInjuryPlaceAddress1 As String
        Dim strInjuryPlaceAddress2 As String
        Dim strInjuryPlaceAddress3 As String
        Dim strFetusWeight As String
        Dim strFetusType As String
        Dim strFetusCount As String
        Dim strFetusTotal As String
        Dim strFetusOrder As String
        Dim strPregnancyWeek As String
        Dim strPregnancyStateType As String
        Dim strBirthFetusCount As String
        Dim strDeadFetsuCount As String
        Dim strJudgeAgeYear As String
        Dim intWork As Integer
        Dim blnFlg As Boolean
        Dim strCode As String
        Dim strValue As String
        Dim objIcdCommon As clsIcdCommon
        Dim objNmain300 As clsNmain300
        Dim objNmain300RecdData As clsNmain300.DbData

        ' Re-parses the stored XML text instead of using xmlInputData, and each lookup below takes
        ' Item(0) of its tag, so any element read must be present or the method throws a
        ' NullReferenceException.
        objXmlDocument.LoadXml(objDbData.strInputData)
        xmlRoot = objXmlDocument.DocumentElement

        ' The two number fields are matched by substring, so a search of 42 finds 00042; a hit
        ' here skips every other check through the Else branch.
        If xmlRoot.GetElementsByTagName("appraisal_no1").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
            blnFound = True
        ElseIf xmlRoot.GetElementsByTagName("appraisal_no2").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
            blnFound = True
        Else
            '   仮データかそうでないかチェック
            If objDbData.blnTemporaryFlg = True Then
                ' The status words must equal the search exactly and return at once; any other
                ' search goes on to the remaining fields.
                If cstrTemporary.Equals(strSearchText) = True Then
                    blnFound = True
                    Return blnFound
                End If
            Else
                If cstrDecision.Equals(strSearchText) = True Then
                    blnFound = True
                    Return blnFound
                End If
            End If

            '   保存日時
            If Format(CLng(objDbData.strSaveDate), "0000/00/00 00:00:00").IndexOf(strSearchText) >= 0 Then
                ' save_date is expected to hold fourteen digits, which the format splits into a
                ' yyyy/MM/dd HH:mm:ss layout before the substring test; a hit sets the result
                ' without returning, and a non-numeric value makes CLng throw.
                blnFound = True
            Else

                '   検案の種類
                strAppraisalType = ""
                ' Codes 1 to 5 become their display words, matched by substring; any other code
                ' gives an empty word, which is skipped, so an empty label never counts as a hit.
                Select Case xmlRoot.GetElementsByTagName("appraisal_type").Item(0).InnerText
                    Case "1"
                        strAppraisalType = "司法"
                    Case "2"
                        strAppraisalType = "行政"
                    Case "3"
                        strAppraisalType = "承諾"
                    Case "4"
                        strAppraisalType = "検案"
                    Case "5"
                        strAppraisalType = "その他"
                End Select
                If strAppraisalType.Length > 0 Then
                    If strAppraisalType.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '	氏名
                If xmlRoot.GetElementsByTagName("person_name").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '	性別
                strPersonSex = ""
                ' Sex words are compared with Equals, so only the whole word matches, not part of
                ' it.
                Select Case xmlRoot.GetElementsByTagName("person_sex").Item(0).InnerText
                    Case "1"
                        strPersonSex = "男"
                    Case "2"
                        strPersonSex = "女"
                    Case "3"
                        strPersonSex = "不詳"
                    Case Else
                        strPersonSex = ""
                End Select
                If strPersonSex.Length > 0 Then
                    If strPersonSex.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   生年月日
                If xmlRoot.GetElementsByTagName("person_birth_unknown").Item(0).InnerText.Equals("1") = False Then
                    '   日付
                    strInputVal = xmlRoot.GetElementsByTagName("person_birth_date").Item(0).InnerText
                    strTmpVal = ""

                    ' Checked only when the birth date is not flagged unknown: 4 digits are used
                    ' as they are, 6 digits become 0000/00 (123456 gives 1234/56), and 8 digits
                    ' become 0000/00/00; other lengths, empty included, are not searched.
                    Select Case strInputVal.Length
                        Case 4
                            strTmpVal = strInputVal
                        Case 6
                            strTmpVal = Format$(CInt(strInputVal), "0000/00")
                        Case 8
                            strTmpVal = Format$(CInt(strInputVal), "0000/00/00")
                        Case Else
                            strTmpVal = ""
                    End Select

                    If strTmpVal.Length > 0 Then
                        If strTmpVal.IndexOf(strSearchText) >= 0 Then
                            blnFound = True
                            Return blnFound
                        End If

                    End If
                    '   時間
                    strInputVal = xmlRoot.GetElementsByTagName("person_birth_time").Item(0).InnerText
                    strTmpVal = ""

                    ' The time digits are read as hours and minutes, so 930 gives 09:30 and 1415
                    ' gives 14:15; CInt throws on non-digit text.
                    If strInputVal.Length > 0 Then
                        strTmpVal = Format$(CInt(strInputVal), "00:00")
                    End If

                    If strTmpVal.Length > 0 Then
                        If strTmpVal.IndexOf(strSearchText) >= 0 Then
                            blnFound = True
                            Return blnFound
                        End If

                    End If
                End If
                '   生年月日・不詳
                If xmlRoot.GetElementsByTagName("person_birth_unknown").Item(0).InnerText.Equals("1") = True Then
                    ' This sits outside the block above, so the unknown word matches only rows
                    ' whose flag is exactly 1.
                    If cstrFlgKbn03.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   死亡した日時
                If xmlRoot.GetElementsByTagName("dead_unknown").Item(0).InnerText.Equals("1") = False Then
                    '   日付
                    strInputVal = xmlRoot.GetElementsByTagName("dead_date").Item(0).InnerText
                    strTmpVal = ""

                    Select Case strInputVal.Length
                        Case 4
                            strTmpVal = strInputVal
                        Case 6
                            strTmpVal = Format$(CInt(strInputVal), "0000/00")
                        Case 8
                            strTmpVal = Format$(CInt(strInputVal), "0000/00/00")
                        Case Else
                            strTmpVal = ""
                    End Select

                    If strTmpVal.Length > 0 Then
                        If strTmpVal.IndexOf(strSearchText) >= 0 Then
                            blnFound = True
                            Return blnFound
                        End If

                    End If
                    '   時間
                    strInputVal = xmlRoot.GetElementsByTagName("dead_time").Item(0).InnerText
                    strTmpVal = ""

                    If strInputVal.Length > 0 Then
                        strTmpVal = Format$(CInt(strInputVal), "00:00")
                    End If

                    If strTmpVal.Length > 0 Then
                        If strTmpVal.IndexOf(strSearchText) >= 0 Then
                            blnFound = True
                            Return blnFound
                        End If

                    End If

                    '	経過数
                    strInputVal = xmlRoot.GetElementsByTagName("dead_since").Item(0).InnerText

                    ' The elapsed-time and hearsay text are searched only inside this block, so a
                    ' row with dead_unknown set to 1 never matches on them.
                    If strInputVal.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If

                    '	伝聞
                    strInputVal = xmlRoot.GetElementsByTagName("dead_hearsay").Item(0).InnerText

                    If strInputVal.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   死亡した日時・不詳
                If xmlRoot.GetElementsByTagName("dead_unknown").Item(0).InnerText.Equals("1") = True Then
                    If cstrFlgKbn03.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '	死亡した場所の区分
                strDeadPlaceType = ""
                ' The seven place codes map to words matched by substring; an unmapped code gives
                ' an empty word, which the length check skips.
                Select Case xmlRoot.GetElementsByTagName("dead_place_type").Item(0).InnerText
                    Case "1"
                        strDeadPlaceType = "病院"
                    Case "2"
                        strDeadPlaceType = "診療所"
                    Case "3"
                        strDeadPlaceType = "介護老人保健施設"
                    Case "4"
                        strDeadPlaceType = "助産所"
                    Case "5"
                        strDeadPlaceType = "老人ホーム"
                    Case "6"
                        strDeadPlaceType = "自宅"
                    Case "7"
                        strDeadPlaceType = "その他"
                End Select
                If strDeadPlaceType.Length > 0 _
                    AndAlso strDeadPlaceType.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '	場所の詳細
                If xmlRoot.GetElementsByTagName("dead_place_detail").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '	発見
                If xmlRoot.GetElementsByTagName("dead_place_discovery").Item(0).InnerText.Equals("1") = True Then
                    If cstrDeadPlaceDiscovery.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '	施設の名称	病院、診療所、介護老人保健施設、助産所、老人ホームの場合のみ
                strDeadPlaceTypeCode = xmlRoot.GetElementsByTagName("dead_place_type").Item(0).InnerText
                ' The facility name counts only for place codes 1 to 5. The comparison is between
                ' strings, so an empty code sorts below 1 and is left out; And evaluates both
                ' range tests before AndAlso reads the facility text.
                If (strDeadPlaceTypeCode.CompareTo("1") >= 0 And strDeadPlaceTypeCode.CompareTo("5") <= 0) _
                    AndAlso xmlRoot.GetElementsByTagName("dead_place_facility").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '	死亡の原因・期間
                For intWork = 1 To 5
                    ' Builds the tag names dead_cause1 to dead_cause5 and dead_term1 to
                    ' dead_term5, trying the cause and then the term of each index before moving
                    ' to the next.
                    If xmlRoot.GetElementsByTagName("dead_cause" & intWork.ToString).Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                    If xmlRoot.GetElementsByTagName("dead_term" & intWork.ToString).Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                Next

                '	手術
                strInputVal = xmlRoot.GetElementsByTagName("dead_ope_flg").Item(0).InnerText
                strTmpVal = ""
                ' Codes 0 and 1 become the no and yes words, matched exactly; when the flag is 1,
                ' cstrDeadOpe also matches. With flag 1, a search of 有 hits in the first test and
                ' 手術 in the second.
                Select Case strInputVal
                    Case "0"
                        strTmpVal = "無"
                    Case "1"
                        strTmpVal = "有"
                End Select
                If strTmpVal.Equals(strSearchText) = True Then
                    blnFound = True
                    Return blnFound
                ElseIf strInputVal.Equals("1") Then
                    If cstrDeadOpe.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                ' The detail and date are searched only when an operation is recorded; inside,
                ' either the formatted date or the unknown word is tried, depending on
                ' dead_ope_unknown.
                blnFlg = xmlRoot.GetElementsByTagName("dead_ope_flg").Item(0).InnerText.Equals("1")
                If blnFlg = True Then
                    '	詳細
                    If xmlRoot.GetElementsByTagName("dead_ope_detail").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                    If xmlRoot.GetElementsByTagName("dead_ope_unknown").Item(0).InnerText.Equals("1") = False Then
                        '   手術日
                        strInputVal = xmlRoot.GetElementsByTagName("dead_ope_date").Item(0).InnerText
                        strTmpVal = ""

                        Select Case strInputVal.Length
                            Case 4
                                strTmpVal = strInputVal
                            Case 6
                                strTmpVal = Format$(CInt(strInputVal), "0000/00")
                            Case 8
                                strTmpVal = Format$(CInt(strInputVal), "0000/00/00")
                            Case Else
                                strTmpVal = ""
                        End Select

                        If strTmpVal.Length > 0 Then
                            If strTmpVal.IndexOf(strSearchText) >= 0 Then
                                blnFound = True
                                Return blnFound
                            End If

                        End If

                    Else
                        '	不詳
                        If cstrFlgKbn03.Equals(strSearchText) = True Then
                            blnFound = True
                            Return blnFound
                        End If
                    End If
                End If

                '	解剖
                strInputVal = xmlRoot.GetElementsByTagName("dead_autopsy_flg").Item(0).InnerText
                strTmpVal = ""
                ' Same pattern as the operation flag: the yes or no word matches exactly, and
                ' cstrDeadAutopsy matches only when the flag is 1.
                Select Case strInputVal
                    Case "0"
                        strTmpVal = "無"
                    Case "1"
                        strTmpVal = "有"
                End Select
                If strTmpVal.Equals(strSearchText) = True Then
                    blnFound = True
                    Return blnFound
                ElseIf strInputVal.Equals("1") Then
                    If cstrDeadAutopsy.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                ' The autopsy detail counts only when the autopsy flag is 1.
                blnFlg = xmlRoot.GetElementsByTagName("dead_autopsy_flg").Item(0).InnerText.Equals("1")
                If blnFlg = True Then
                    '	詳細
                    If xmlRoot.GetElementsByTagName("dead_autopsy_detail").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '	死因の種類
                strDeadCauseType = ""
                ' The cause type codes are two-digit strings 01 to 12, so a stored 1 without the
                ' leading zero maps to no word and is skipped.
                Select Case xmlRoot.GetElementsByTagName("dead_cause_type").Item(0).InnerText
                    Case "01"
                        strDeadCauseType = "病死及び自然死"
                    Case "02"
                        strDeadCauseType = "交通事故"
                    Case "03"
                        strDeadCauseType = "転倒・転落"
                    Case "04"
                        strDeadCauseType = "溺水"
                    Case "05"
                        strDeadCauseType = "煙、火災及び火焔による傷害"
                    Case "06"
                        strDeadCauseType = "窒息"
                    Case "07"
                        strDeadCauseType = "中毒"
                    Case "08"
                        strDeadCauseType = "その他"
                    Case "09"
                        strDeadCauseType = "自殺"
                    Case "10"
                        strDeadCauseType = "他殺"
                    Case "11"
                        strDeadCauseType = "その他及び不詳の外因"
                    Case "12"
                        strDeadCauseType = "不詳の死"
                    Case Else
                        strDeadCauseType = ""
                End Select

                If strDeadCauseType.Length > 0 Then
                    If strDeadCauseType.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   傷害が発生したとき
                If xmlRoot.GetElementsByTagName("injury_unknown").Item(0).InnerText.Equals("1") = False Then
                    '   日付
                    strInputVal = xmlRoot.GetElementsByTagName("injury_date").Item(0).InnerText
                    strTmpVal = ""
                    ' A non-empty injury date is shown in the full 0000/00/00 form, unlike the
                    ' other dates that allow 4 or 6 digits.
                    If strInputVal.Length > 0 Then
                        strTmpVal = Format$(CInt(strInputVal), "0000/00/00")
                    End If

                    If strTmpVal.Length > 0 Then
                        If strTmpVal.IndexOf(strSearchText) >= 0 Then
                            blnFound = True
                            Return blnFound
                        End If

                    End If
                    '   時間
                    strInputVal = xmlRoot.GetElementsByTagName("injury_time").Item(0).InnerText
                    strTmpVal = ""

                    If strInputVal.Length > 0 Then
                        strTmpVal = Format$(CInt(strInputVal), "00:00")
                    End If

                    If strTmpVal.Length > 0 Then
                        If strTmpVal.IndexOf(strSearchText) >= 0 Then
                            blnFound = True
                            Return blnFound
                        End If
                    End If

                    '	経過数
                    strInputVal = xmlRoot.GetElementsByTagName("injury_since").Item(0).InnerText

                    ' As with the death block, the elapsed text is searched only when the injury
                    ' is not flagged unknown.
                    If strInputVal.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '	不詳
                If xmlRoot.GetElementsByTagName("injury_unknown").Item(0).InnerText.Equals("1") = True Then
                    If cstrFlgKbn03.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '	傷害が発生した場所
                '   住居
                If xmlRoot.GetElementsByTagName("injury_place_type01").Item(0).InnerText.Equals("1") = True Then
                    ' Each place box adds its label only when its flag is 1, and labels are
                    ' matched by substring, so one search can hit through any set box.
                    If cstrInjuryPlaceType01.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   工場及び建築現場
                If xmlRoot.GetElementsByTagName("injury_place_type02").Item(0).InnerText.Equals("1") = True Then
                    If cstrInjuryPlaceType02.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   道路
                If xmlRoot.GetElementsByTagName("injury_place_type03").Item(0).InnerText.Equals("1") = True Then
                    If cstrInjuryPlaceType03.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   その他
                If xmlRoot.GetElementsByTagName("injury_place_type04").Item(0).InnerText.Equals("1") = True Then
                    If cstrInjuryPlaceType04.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   （発見）
                If xmlRoot.GetElementsByTagName("injury_place_type05").Item(0).InnerText.Equals("1") = True Then
                    If cstrInjuryPlaceType05.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '	区分詳細	その他を選択していた場合
                If xmlRoot.GetElementsByTagName("injury_place_type04").Item(0).InnerText.Equals("1") = True Then
                    ' The free place detail is searched only when the other box,
                    ' injury_place_type04, is set.
                    If xmlRoot.GetElementsByTagName("injury_place_type_detail").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '	発生した場所の住所
                strInjuryPlaceAddress1 = xmlRoot.GetElementsByTagName("injury_place_address1").Item(0).InnerText & xmlRoot.GetElementsByTagName("injury_place_pref").Item(0).InnerText
                ' Each address part is joined to the element after it before matching, so one
                ' search can run across the end of the first and the start of the second.
                If strInjuryPlaceAddress1.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                strInjuryPlaceAddress2 = xmlRoot.GetElementsByTagName("injury_place_address2").Item(0).InnerText & xmlRoot.GetElementsByTagName("injury_place_city").Item(0).InnerText
                If strInjuryPlaceAddress2.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                strInjuryPlaceAddress3 = xmlRoot.GetElementsByTagName("injury_place_address3").Item(0).InnerText & xmlRoot.GetElementsByTagName("injury_place_district").Item(0).InnerText
                If strInjuryPlaceAddress3.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '	手段及び状況
                If xmlRoot.GetElementsByTagName("injury_ope_detail").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '   出生時体重
                strFetusWeight = Trim(xmlRoot.GetElementsByTagName("fetus_weight").Item(0).InnerText) & "グラム"
                ' The trimmed weight gets the gram unit appended, so 2500グラム matches a weight of
                ' 2500; because the unit is added even to an empty weight, a search for the unit
                ' alone matches any row that reaches this point.
                If strFetusWeight.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '   単胎・多胎の別
                strFetusType = ""
                ' Codes 1 and 2 map to the single and multiple birth words, matched by substring.
                Select Case xmlRoot.GetElementsByTagName("fetus_type").Item(0).InnerText
                    Case "1"
                        strFetusType = cstrFetusType01
                    Case "2"
                        strFetusType = cstrFetusType02
                    Case Else
                        strFetusType = ""
                End Select
                If strFetusType.Length > 0 Then
                    If strFetusType.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   多胎の場合の子数
                If xmlRoot.GetElementsByTagName("fetus_type").Item(0).InnerText.Equals("2") Then
                    ' Only for multiple births. fetus_count must be at least four characters:
                    ' characters 0 to 1 are the total and 2 to 3 the position, each trimmed, so "
                    ' 3 2" gives 3子中第2子; a shorter value makes Substring throw.
                    strFetusCount = xmlRoot.GetElementsByTagName("fetus_count").Item(0).InnerText
                    strFetusTotal = Trim(strFetusCount.Substring(0, 2))
                    strFetusOrder = Trim(strFetusCount.Substring(2, 2))
                    strTmpVal = strFetusTotal & "子中第" & strFetusOrder & "子"
                    If strTmpVal.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   妊娠週数
                strPregnancyWeek = "満" & Trim(xmlRoot.GetElementsByTagName("pregnancy_week").Item(0).InnerText) & "週"
                ' The trimmed week count is wrapped as 満N週, so 38 gives 満38週.
                If strPregnancyWeek.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '   妊娠・分娩時における母体の病態又は異状
                strInputVal = xmlRoot.GetElementsByTagName("pregnancy_state_type").Item(0).InnerText
                strPregnancyStateType = ""
                ' Codes 1 to 3 give the none, present and unknown words, matched exactly; code 2
                ' also lets the long label and the detail text below match by substring.
                Select Case strInputVal
                    Case "1"
                        strPregnancyStateType = "無"
                    Case "2"
                        strPregnancyStateType = "有"
                    Case "3"
                        strPregnancyStateType = "不詳"
                    Case Else
                        strPregnancyStateType = ""
                End Select
                If strPregnancyStateType.Length > 0 Then
                    If strPregnancyStateType.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   (「有」の場合のみ)
                If strInputVal.Equals("2") Then
                    If cstrPregnancyStateType.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                ' The detail text is searched only for code 2, read again from the XML rather than
                ' from strInputVal.
                If xmlRoot.GetElementsByTagName("pregnancy_state_type").Item(0).InnerText.Equals("2") Then
                    If xmlRoot.GetElementsByTagName("pregnancy_state_detail").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   母の生年月日
                If xmlRoot.GetElementsByTagName("mother_birth_unknown").Item(0).InnerText.Equals("1") = False Then
                    strInputVal = xmlRoot.GetElementsByTagName("mother_birth_date").Item(0).InnerText
                    strTmpVal = ""

                    ' Same length rules as the birth date; lengths other than 4, 6 or 8 leave
                    ' strTmpVal empty, so nothing is searched.
                    Select Case strInputVal.Length
                        Case 4
                            strTmpVal = strInputVal
                        Case 6
                            strTmpVal = Format$(CInt(strInputVal), "0000/00")
                        Case 8
                            strTmpVal = Format$(CInt(strInputVal), "0000/00/00")
                    End Select

                    If strTmpVal.Length > 0 Then
                        If strTmpVal.IndexOf(strSearchText) >= 0 Then
                            blnFound = True
                            Return blnFound
                        End If
                    End If
                End If
                If xmlRoot.GetElementsByTagName("mother_birth_unknown").Item(0).InnerText.Equals("1") = True Then
                    If cstrFlgKbn03.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   前回までの妊娠の結果
                If xmlRoot.GetElementsByTagName("before_result_unknown").Item(0).InnerText.Equals("1") = False Then
                    '   出生児
                    strBirthFetusCount = Trim(xmlRoot.GetElementsByTagName("birth_fetus_count").Item(0).InnerText) & "人"
                    ' The trimmed counts get 人 and 胎 appended before matching, and are searched
                    ' only when the earlier results are not flagged unknown.
                    If strBirthFetusCount.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                    '   死産児
                    strDeadFetsuCount = Trim(xmlRoot.GetElementsByTagName("dead_fetsu_count").Item(0).InnerText) & "胎"
                    If strDeadFetsuCount.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                If xmlRoot.GetElementsByTagName("before_result_unknown").Item(0).InnerText.Equals("1") = True Then
                    If cstrFlgKbn03.Equals(strSearchText) = True Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   その他特に付言すべきことがら
                If xmlRoot.GetElementsByTagName("supplementary").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '   診断年月日
                strInputVal = xmlRoot.GetElementsByTagName("diagnosis_date").Item(0).InnerText
                ' The diagnosis and print dates are searched as 0000/00/00 only when not empty; an
                ' eight-digit date fits in the Integer that CInt produces.
                If strInputVal.Length > 0 AndAlso Format(CInt(strInputVal), "0000/00/00").IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '   発行年月日
                strInputVal = xmlRoot.GetElementsByTagName("print_date").Item(0).InnerText
                If strInputVal.Length > 0 AndAlso Format(CInt(strInputVal), "0000/00/00").IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '   医師の住所
                If xmlRoot.GetElementsByTagName("doctor_address").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '   医師氏名
                If xmlRoot.GetElementsByTagName("doctor_name1").Item(0).InnerText.IndexOf(strSearchText) >= 0 OrElse
                    xmlRoot.GetElementsByTagName("doctor_name2").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    ' Either part of the doctor name matches by substring; OrElse skips the second
                    ' part when the first hits.
                    blnFound = True
                    Return blnFound
                End If

                '   検査
                '   A. 血液型
                If xmlRoot.GetElementsByTagName("blood_type").Item(0).InnerText.Equals("1") Then
                    ' Each test label counts only when its own flag is 1, and is matched by
                    ' substring.
                    If cstrEnforcement01.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   B. アルコール
                If xmlRoot.GetElementsByTagName("alcohol").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement02.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   C. CO
                If xmlRoot.GetElementsByTagName("carbon_monoxide").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement03.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   D. トライエージ
                If xmlRoot.GetElementsByTagName("tri_age").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement04.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   E. 組織
                If xmlRoot.GetElementsByTagName("tissue").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement05.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   F. 精液
                If xmlRoot.GetElementsByTagName("semen").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement06.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   G. プランクトン
                If xmlRoot.GetElementsByTagName("plankton").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement07.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   H. 血液生化学
                If xmlRoot.GetElementsByTagName("blood_biochemistry").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement08.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   I. DNA
                If xmlRoot.GetElementsByTagName("dna").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement09.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   J. その他毒薬物
                If xmlRoot.GetElementsByTagName("poison_medicine").Item(0).InnerText.Equals("1") Then
                    If cstrEnforcement10.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If

                '   自由記載
                If xmlRoot.GetElementsByTagName("free_memo").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '	判断文	死因
                If xmlRoot.GetElementsByTagName("judge_dead_cause").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '	年齢・不詳
                If xmlRoot.GetElementsByTagName("judge_age_unknown").Item(0).InnerText.Equals("1") = True Then
                    ' Here the unknown word is matched by substring, unlike the earlier unknown
                    ' checks, which need the exact word.
                    If cstrFlgKbn03.IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                End If
                '   年齢　詳細
                If xmlRoot.GetElementsByTagName("judge_age_detail").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '   年齢
                strJudgeAgeYear = xmlRoot.GetElementsByTagName("judge_age_year").Item(0).InnerText & "歳"
                ' The age text gets 歳 appended, so 45歳 matches an age of 45.
                If strJudgeAgeYear.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '   月日
                If xmlRoot.GetElementsByTagName("judge_age_monthday").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '   死亡までの時間
                If xmlRoot.GetElementsByTagName("judge_time_to_death").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '   死後経過時間
                If xmlRoot.GetElementsByTagName("judge_postmortem_progress_time").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '   事案概要
                If xmlRoot.GetElementsByTagName("judge_case_detail").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '   解剖所見
                If xmlRoot.GetElementsByTagName("judge_autopsy_observation").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If

                '   ICDコード1～3
                For intWork = 1 To 3
                    ' Reads icd_code1 to icd_code3 with their _kanrino partners; a lookup runs
                    ' only when both are non-blank after trimming.
                    strCode = xmlRoot.GetElementsByTagName("icd_code" & intWork.ToString).Item(0).InnerText
                    strValue = xmlRoot.GetElementsByTagName("icd_code" & intWork.ToString & "_kanrino").Item(0).InnerText
                    If Trim(strCode).Length > 0 AndAlso Trim(strValue).Length > 0 Then
                        ' A new clsNmain300 runs selectData with the _kanrino value first and the
                        ' code second, and only the first record returned is used. Its two name
                        ' fields match by substring and its code fields by prefix, so a search of
                        ' 12 finds a code that starts with 12 but not one that only contains it
                        ' later.
                        objNmain300 = New clsNmain300
                        With objNmain300
                            If .selectData(strValue, strCode) = True Then
                                If .ItemsCount > 0 Then
                                    objNmain300RecdData = .Items(0)

                                    If objNmain300RecdData.strHyoki.IndexOf(strSearchText) >= 0 Then
                                        blnFound = True
                                        Return blnFound
                                    End If

                                    If objNmain300RecdData.strHyoki_kn.IndexOf(strSearchText) >= 0 Then
                                        blnFound = True
                                        Return blnFound
                                    End If

                                    If objNmain300RecdData.strKanrino.StartsWith(strSearchText) = True Then
                                        blnFound = True
                                        Return blnFound
                                    End If

                                    If objNmain300RecdData.strKokancd.StartsWith(strSearchText) = True Then
                                        blnFound = True
                                        Return blnFound
                                    End If

                                    If objNmain300RecdData.strResedencd.StartsWith(strSearchText) = True Then
                                        blnFound = True
                                        Return blnFound
                                    End If

                                    If objNmain300RecdData.strIcd10.StartsWith(strSearchText) = True Then
                                        blnFound = True
                                        Return blnFound
                                    End If
                                End If

                            End If
                        End With
                    End If
                Next

                '    ICD補助コード
                objIcdCommon = New clsIcdCommon
                ' clsIcdCommon.selectData takes a category string first (011 here, 020 and 030
                ' below) and the stored code second; from the first record, strCode matches by
                ' prefix and strName by substring.
                strValue = xmlRoot.GetElementsByTagName("icd_supplementary_code").Item(0).InnerText

                If Trim(strValue).Length > 0 Then
                    If objIcdCommon.selectData("011", strValue) Then
                        If objIcdCommon.ItemsCount > 0 Then
                            If objIcdCommon.Items(0).strCode.StartsWith(strSearchText) = True Then
                                blnFound = True
                                Return blnFound
                            End If
                            If objIcdCommon.Items(0).strName.IndexOf(strSearchText) >= 0 Then
                                blnFound = True
                                Return blnFound
                            End If
                        End If
                    End If
                End If
                '    発生場所コード
                strValue = xmlRoot.GetElementsByTagName("icd_place_code").Item(0).InnerText

                ' A leading dot is removed before lookup, so .3 becomes 3; unlike the codes before
                ' and after it, this lookup runs even when the value is blank.
                If Trim(strValue).Length > 0 AndAlso strValue.Substring(0, 1).Equals(".") = True Then
                    strValue = strValue.Substring(1)
                End If

                objIcdCommon = New clsIcdCommon

                If objIcdCommon.selectData("020", strValue) = True Then
                    If objIcdCommon.ItemsCount > 0 Then
                        If objIcdCommon.Items(0).strCode.StartsWith(strSearchText) = True Then
                            blnFound = True
                            Return blnFound
                        End If
                        If objIcdCommon.Items(0).strName.IndexOf(strSearchText) >= 0 Then
                            blnFound = True
                            Return blnFound
                        End If
                    End If
                End If
                '    活動コード
                strValue = xmlRoot.GetElementsByTagName("icd_activity_code").Item(0).InnerText
                If Trim(strValue).Length > 0 Then
                    objIcdCommon = New clsIcdCommon

                    If objIcdCommon.selectData("030", strValue) = True Then
                        If objIcdCommon.ItemsCount > 0 Then
                            If objIcdCommon.Items(0).strCode.StartsWith(strSearchText) = True Then
                                blnFound = True
                                Return blnFound
                            End If
                            If objIcdCommon.Items(0).strName.IndexOf(strSearchText) >= 0 Then
                                blnFound = True
                                Return blnFound
                            End If
                        End If
                    End If
                End If
                '   コメント
                If xmlRoot.GetElementsByTagName("icd_comment").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    blnFound = True
                    Return blnFound
                End If
                '   キーワード
                Dim strKeyword() As String = New String() _
                {cstrKeyword01,
                    cstrKeyword02,
                    cstrKeyword03,
                    cstrKeyword04,
                    cstrKeyword05,
                    cstrKeyword06,
                    cstrKeyword07,
                    cstrKeyword08,
                    cstrKeyword09,
                    cstrKeyword10,
                    cstrKeyword11,
                    cstrKeyword12,
                    cstrKeyword13,
                    cstrKeyword14,
                    cstrKeyword15,
                    cstrKeyword16,
                    cstrKeyword17,
                    cstrKeyword18,
                    cstrKeyword19,
                    cstrKeyword20,
                    cstrKeyword21,
                    cstrKeyword22,
                    cstrKeyword23,
                    cstrKeyword24
                }
                ' Format(intWork, "00") gives keyword01 to keyword24, and strKeyword(intWork - 1)
                ' is the label with that same number.
                For intWork = 1 To 24
                    If xmlRoot.GetElementsByTagName("keyword" & Format(intWork, "00")).Item(0).InnerText.Equals("1") _
                        AndAlso strKeyword(intWork - 1).IndexOf(strSearchText) >= 0 Then
                        blnFound = True
                        Return blnFound
                    End If
                Next
                '   キーワード　その他
                If xmlRoot.GetElementsByTagName("keyword25").Item(0).InnerText.Equals("1") _
                    AndAlso xmlRoot.GetElementsByTagName("keyword_other").Item(0).InnerText.IndexOf(strSearchText) >= 0 Then
                    ' Every earlier hit has already returned, so this last test alone decides the
                    ' result: keyword_other can match only when keyword25 is 1.
                    blnFound = True
                Else
                    blnFound = False
                End If
            End If
        End If

        ' Reached after a match on a number field, after a match on save_date, or after the final
        ' keyword test.
        Return blnFound
    End Function


    ''' <summary>
    ''' 入力データのXMLをパースします。
    ''' </summary>
    ''' <param name="strXmlText">XMLフォーマットのテキスト</param>
    ''' <returns>パース済みのXMLデータクラス</returns>
    ''' <remarks></remarks>
    Public Function parseInputXml(ByVal strXmlText As String) As XmlData
        Dim strTmp As String
        Dim objXmlData As New XmlData
        Dim objXmlDocument As New System.Xml.XmlDocument
        Dim xmlRoot As System.Xml.XmlElement

        ' Parses the text with XmlDocument and reads each element by tag name anywhere under the
        ' root; a missing element makes Item(0) Nothing and reading InnerText throws, so the XML
        ' must carry every tag read here.
        objXmlDocument.LoadXml(strXmlText)
        xmlRoot = objXmlDocument.DocumentElement

        objXmlData.strAppraisalNo1 = xmlRoot.GetElementsByTagName("appraisal_no1").Item(0).InnerText()
        objXmlData.strAppraisalNo2 = xmlRoot.GetElementsByTagName("appraisal_no2").Item(0).InnerText()
        objXmlData.strSeq = xmlRoot.GetElementsByTagName("seq").Item(0).InnerText()
        objXmlData.strAppraisalType = xmlRoot.GetElementsByTagName("appraisal_type").Item(0).InnerText()
        objXmlData.strPersonName = xmlRoot.GetElementsByTagName("person_name").Item(0).InnerText()
        objXmlData.strPersonSex = xmlRoot.GetElementsByTagName("person_sex").Item(0).InnerText()
        ' Flags are True only for the exact text 1; 0, blank or any other text gives False.
        objXmlData.blnPersonBirthUnknown = xmlRoot.GetElementsByTagName("person_birth_unknown").Item(0).InnerText().Equals("1")
        strTmp = xmlRoot.GetElementsByTagName("person_birth_date").Item(0).InnerText()
        ' An empty date string leaves the value at its default and sets the Flg field to False, so
        ' readers can tell a blank entry from a filled one.
        If strTmp.Equals("") = True Then
            objXmlData.blnPersonBirthDateFlg = False
        Else
            objXmlData.blnPersonBirthDateFlg = True
            objXmlData.strPersonBirthDate = strTmp
        End If
        strTmp = xmlRoot.GetElementsByTagName("person_birth_time").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnPersonBirthTimeFlg = False
        Else
            objXmlData.blnPersonBirthTimeFlg = True
            ' The time digits become hours:minutes, so 930 gives 09:30, which Date.Parse reads as
            ' that time on the current date.
            objXmlData.dtmPersonBirthTime = Date.Parse(Format(CInt(strTmp), "00:00"))
        End If
        objXmlData.blnDeadUnknown = xmlRoot.GetElementsByTagName("dead_unknown").Item(0).InnerText().Equals("1")
        '年
        strTmp = xmlRoot.GetElementsByTagName("dead_date").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnDeadDateFlg = False
        Else
            objXmlData.blnDeadDateFlg = True
            objXmlData.strDeadDate = strTmp
        End If
        '時分
        strTmp = xmlRoot.GetElementsByTagName("dead_time").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnDeadTimeFlg = False
        Else
            objXmlData.blnDeadTimeFlg = True
            objXmlData.dtmDeadTime = Date.Parse(Format(CInt(strTmp), "00:00"))
        End If
        '   2015/05/29          追加ここから
        objXmlData.strDeadSince = xmlRoot.GetElementsByTagName("dead_since").Item(0).InnerText()
        objXmlData.strDeadHearsay = xmlRoot.GetElementsByTagName("dead_hearsay").Item(0).InnerText()
        '   2015/05/29          追加ここまで
        objXmlData.strDeadPlaceType = xmlRoot.GetElementsByTagName("dead_place_type").Item(0).InnerText()
        objXmlData.strDeadPlaceDetail = xmlRoot.GetElementsByTagName("dead_place_detail").Item(0).InnerText()
        objXmlData.blnDeadPlaceDiscovery = xmlRoot.GetElementsByTagName("dead_place_discovery").Item(0).InnerText().Equals("1")
        objXmlData.strDeadPlaceFacility = xmlRoot.GetElementsByTagName("dead_place_facility").Item(0).InnerText()
        objXmlData.strDeadCause1 = xmlRoot.GetElementsByTagName("dead_cause1").Item(0).InnerText()
        objXmlData.strDeadCause2 = xmlRoot.GetElementsByTagName("dead_cause2").Item(0).InnerText()
        objXmlData.strDeadCause3 = xmlRoot.GetElementsByTagName("dead_cause3").Item(0).InnerText()
        objXmlData.strDeadCause4 = xmlRoot.GetElementsByTagName("dead_cause4").Item(0).InnerText()
        objXmlData.strDeadCause5 = xmlRoot.GetElementsByTagName("dead_cause5").Item(0).InnerText()
        objXmlData.strDeadTerm1 = xmlRoot.GetElementsByTagName("dead_term1").Item(0).InnerText()
        objXmlData.strDeadTerm2 = xmlRoot.GetElementsByTagName("dead_term2").Item(0).InnerText()
        objXmlData.strDeadTerm3 = xmlRoot.GetElementsByTagName("dead_term3").Item(0).InnerText()
        objXmlData.strDeadTerm4 = xmlRoot.GetElementsByTagName("dead_term4").Item(0).InnerText()
        objXmlData.strDeadTerm5 = xmlRoot.GetElementsByTagName("dead_term5").Item(0).InnerText()
        objXmlData.blnDeadOpeFlg = xmlRoot.GetElementsByTagName("dead_ope_flg").Item(0).InnerText().Equals("1")
        objXmlData.strDeadOpeDetail = xmlRoot.GetElementsByTagName("dead_ope_detail").Item(0).InnerText()
        objXmlData.blnDeadOpeUnknown = xmlRoot.GetElementsByTagName("dead_ope_unknown").Item(0).InnerText().Equals("1")
        '   手術日時(日付)
        strTmp = xmlRoot.GetElementsByTagName("dead_ope_date").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnDeadOpeDateFlg = False
        Else
            objXmlData.blnDeadOpeDateFlg = True
            objXmlData.strDeadOpeDate = strTmp
        End If
        objXmlData.blnDeadAutopsyFlg = xmlRoot.GetElementsByTagName("dead_autopsy_flg").Item(0).InnerText().Equals("1")
        objXmlData.strDeadAutopsyDetail = xmlRoot.GetElementsByTagName("dead_autopsy_detail").Item(0).InnerText()
        objXmlData.strDeadCauseType = xmlRoot.GetElementsByTagName("dead_cause_type").Item(0).InnerText()
        objXmlData.blnInjuryUnknown = xmlRoot.GetElementsByTagName("injury_unknown").Item(0).InnerText().Equals("1")
        '日付(開始)
        strTmp = xmlRoot.GetElementsByTagName("injury_date").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnInjuryDateFlg = False
        Else
            objXmlData.blnInjuryDateFlg = True
            ' The injury date must be eight digits; Format groups them as 0000/00/00 and
            ' Date.Parse reads that with the current culture, so a 4- or 6-digit value would not
            ' parse.
            objXmlData.dtmInjuryDate = Date.Parse((Format(CInt(strTmp), "0000/00/00")))

        End If
        '時間(開始)
        strTmp = xmlRoot.GetElementsByTagName("injury_time").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnInjuryTimeFlg = False
        Else
            objXmlData.blnInjuryTimeFlg = True
            objXmlData.dtmInjuryTime = Date.Parse(Format(CInt(strTmp), "00:00"))
        End If
        objXmlData.strInjurySince = xmlRoot.GetElementsByTagName("injury_since").Item(0).InnerText()
        objXmlData.blnInjuryPlaceType01 = xmlRoot.GetElementsByTagName("injury_place_type01").Item(0).InnerText().Equals("1")
        objXmlData.blnInjuryPlaceType02 = xmlRoot.GetElementsByTagName("injury_place_type02").Item(0).InnerText().Equals("1")
        objXmlData.blnInjuryPlaceType03 = xmlRoot.GetElementsByTagName("injury_place_type03").Item(0).InnerText().Equals("1")
        objXmlData.blnInjuryPlaceType04 = xmlRoot.GetElementsByTagName("injury_place_type04").Item(0).InnerText().Equals("1")
        objXmlData.blnInjuryPlaceType05 = xmlRoot.GetElementsByTagName("injury_place_type05").Item(0).InnerText().Equals("1")
        objXmlData.strInjuryPlaceTypeDetail = xmlRoot.GetElementsByTagName("injury_place_type_detail").Item(0).InnerText()
        objXmlData.strInjuryPlaceAddress1 = xmlRoot.GetElementsByTagName("injury_place_address1").Item(0).InnerText()
        objXmlData.strInjuryPlacePref = xmlRoot.GetElementsByTagName("injury_place_pref").Item(0).InnerText()
        objXmlData.strInjuryPlaceAddress2 = xmlRoot.GetElementsByTagName("injury_place_address2").Item(0).InnerText()
        objXmlData.strInjuryPlaceCity = xmlRoot.GetElementsByTagName("injury_place_city").Item(0).InnerText()
        objXmlData.strInjuryPlaceAddress3 = xmlRoot.GetElementsByTagName("injury_place_address3").Item(0).InnerText()
        objXmlData.strInjuryPlaceDistrict = xmlRoot.GetElementsByTagName("injury_place_district").Item(0).InnerText()
        objXmlData.strInjuryOpeDetail = xmlRoot.GetElementsByTagName("injury_ope_detail").Item(0).InnerText()
        objXmlData.strFetusWeight = xmlRoot.GetElementsByTagName("fetus_weight").Item(0).InnerText()
        objXmlData.strFetusType = xmlRoot.GetElementsByTagName("fetus_type").Item(0).InnerText()
        objXmlData.strFetusCount = xmlRoot.GetElementsByTagName("fetus_count").Item(0).InnerText()
        objXmlData.strPregnancyWeek = xmlRoot.GetElementsByTagName("pregnancy_week").Item(0).InnerText()
        ' Kept as the raw code; searchXmlData is the code in this class that maps it to words.
        objXmlData.strPregnancyStateType = xmlRoot.GetElementsByTagName("pregnancy_state_type").Item(0).InnerText()
        objXmlData.strPregnancyDtateDetail = xmlRoot.GetElementsByTagName("pregnancy_state_detail").Item(0).InnerText()
        objXmlData.blnMotherBirthUnknown = xmlRoot.GetElementsByTagName("mother_birth_unknown").Item(0).InnerText().Equals("1")
        strTmp = xmlRoot.GetElementsByTagName("mother_birth_date").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnMotherBirthDateFlg = False
        Else
            objXmlData.blnMotherBirthDateFlg = True
            objXmlData.strMotherBirthDate = strTmp
        End If
        objXmlData.blnBeforeResultUnknown = xmlRoot.GetElementsByTagName("before_result_unknown").Item(0).InnerText().Equals("1")
        objXmlData.strBirthFetusCount = xmlRoot.GetElementsByTagName("birth_fetus_count").Item(0).InnerText()
        objXmlData.strDeadFetsuCount = xmlRoot.GetElementsByTagName("dead_fetsu_count").Item(0).InnerText()
        objXmlData.strSupplementary = xmlRoot.GetElementsByTagName("supplementary").Item(0).InnerText()
        strTmp = xmlRoot.GetElementsByTagName("diagnosis_date").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnDiagnosisDateFlg = False
        Else
            objXmlData.blnDiagnosisDateFlg = True
            ' Same eight-digit rule as the injury date, and the same for the print date below.
            objXmlData.dtmDiagnosisDate = Date.Parse(Format(CInt(strTmp), "0000/00/00"))
        End If
        strTmp = xmlRoot.GetElementsByTagName("print_date").Item(0).InnerText()
        If strTmp.Equals("") = True Then
            objXmlData.blnPrintDateFlg = False
        Else
            objXmlData.blnPrintDateFlg = True
            objXmlData.dtmPrintDate = Date.Parse(Format(CInt(strTmp), "0000/00/00"))
        End If
        objXmlData.strDoctorAddress = xmlRoot.GetElementsByTagName("doctor_address").Item(0).InnerText()
        objXmlData.strDoctorName1 = xmlRoot.GetElementsByTagName("doctor_name1").Item(0).InnerText()
        objXmlData.strDoctorName2 = xmlRoot.GetElementsByTagName("doctor_name2").Item(0).InnerText()
        objXmlData.blnBloodType = xmlRoot.GetElementsByTagName("blood_type").Item(0).InnerText().Equals("1")
        objXmlData.blnAlcohol = xmlRoot.GetElementsByTagName("alcohol").Item(0).InnerText().Equals("1")
        objXmlData.blnCarbonMonoxide = xmlRoot.GetElementsByTagName("carbon_monoxide").Item(0).InnerText().Equals("1")
        objXmlData.blnTriAge = xmlRoot.GetElementsByTagName("tri_age").Item(0).InnerText().Equals("1")
        objXmlData.blnTissue = xmlRoot.GetElementsByTagName("tissue").Item(0).InnerText().Equals("1")
        objXmlData.blnSemen = xmlRoot.GetElementsByTagName("semen").Item(0).InnerText().Equals("1")
        objXmlData.blnPlankton = xmlRoot.GetElementsByTagName("plankton").Item(0).InnerText().Equals("1")
        objXmlData.blnBloodBiochemistry = xmlRoot.GetElementsByTagName("blood_biochemistry").Item(0).InnerText().Equals("1")
        objXmlData.blnDna = xmlRoot.GetElementsByTagName("dna").Item(0).InnerText().Equals("1")
        objXmlData.blnPoisonMedicine = xmlRoot.GetElementsByTagName("poison_medicine").Item(0).InnerText().Equals("1")
        objXmlData.strFreeMemo = xmlRoot.GetElementsByTagName("free_memo").Item(0).InnerText()
        objXmlData.strJudgeDeadCause = xmlRoot.GetElementsByTagName("judge_dead_cause").Item(0).InnerText()
        objXmlData.blnJudgeAgeUnknown = xmlRoot.GetElementsByTagName("judge_age_unknown").Item(0).InnerText().Equals("1")
        objXmlData.strJudgeAgeDetail = xmlRoot.GetElementsByTagName("judge_age_detail").Item(0).InnerText()
        objXmlData.strJudgeAgeYear = xmlRoot.GetElementsByTagName("judge_age_year").Item(0).InnerText()
        objXmlData.strJudgeAgeMonthday = xmlRoot.GetElementsByTagName("judge_age_monthday").Item(0).InnerText()
        objXmlData.strJudgeTimeToDeath = xmlRoot.GetElementsByTagName("judge_time_to_death").Item(0).InnerText()
        objXmlData.strJudgePostmortemProgressTime = xmlRoot.GetElementsByTagName("judge_postmortem_progress_time").Item(0).InnerText()
        objXmlData.strJudgeCaseDetail = xmlRoot.GetElementsByTagName("judge_case_detail").Item(0).InnerText()
        objXmlData.strJudgeAutopsyObservation = xmlRoot.GetElementsByTagName("judge_autopsy_observation").Item(0).InnerText()
        objXmlData.strIcdCode1 = xmlRoot.GetElementsByTagName("icd_code1").Item(0).InnerText()
        objXmlData.strIcdCode1Kanrino = xmlRoot.GetElementsByTagName("icd_code1_kanrino").Item(0).InnerText()
        objXmlData.strIcdCode2 = xmlRoot.GetElementsByTagName("icd_code2").Item(0).InnerText()
        objXmlData.strIcdCode2Kanrino = xmlRoot.GetElementsByTagName("icd_code2_kanrino").Item(0).InnerText()
        objXmlData.strIcdCode3 = xmlRoot.GetElementsByTagName("icd_code3").Item(0).InnerText()
        objXmlData.strIcdCode3Kanrino = xmlRoot.GetElementsByTagName("icd_code3_kanrino").Item(0).InnerText()
        objXmlData.strIcdSupplementaryCode = xmlRoot.GetElementsByTagName("icd_supplementary_code").Item(0).InnerText()
        objXmlData.strIcdPlaceCode = xmlRoot.GetElementsByTagName("icd_place_code").Item(0).InnerText()
        objXmlData.strIcdActivityCode = xmlRoot.GetElementsByTagName("icd_activity_code").Item(0).InnerText()
        objXmlData.strIcdComment = xmlRoot.GetElementsByTagName("icd_comment").Item(0).InnerText()
        objXmlData.blnKeyword01 = xmlRoot.GetElementsByTagName("keyword01").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword02 = xmlRoot.GetElementsByTagName("keyword02").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword03 = xmlRoot.GetElementsByTagName("keyword03").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword04 = xmlRoot.GetElementsByTagName("keyword04").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword05 = xmlRoot.GetElementsByTagName("keyword05").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword06 = xmlRoot.GetElementsByTagName("keyword06").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword07 = xmlRoot.GetElementsByTagName("keyword07").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword08 = xmlRoot.GetElementsByTagName("keyword08").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword09 = xmlRoot.GetElementsByTagName("keyword09").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword10 = xmlRoot.GetElementsByTagName("keyword10").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword11 = xmlRoot.GetElementsByTagName("keyword11").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword12 = xmlRoot.GetElementsByTagName("keyword12").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword13 = xmlRoot.GetElementsByTagName("keyword13").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword14 = xmlRoot.GetElementsByTagName("keyword14").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword15 = xmlRoot.GetElementsByTagName("keyword15").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword16 = xmlRoot.GetElementsByTagName("keyword16").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword17 = xmlRoot.GetElementsByTagName("keyword17").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword18 = xmlRoot.GetElementsByTagName("keyword18").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword19 = xmlRoot.GetElementsByTagName("keyword19").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword20 = xmlRoot.GetElementsByTagName("keyword20").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword21 = xmlRoot.GetElementsByTagName("keyword21").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword22 = xmlRoot.GetElementsByTagName("keyword22").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword23 = xmlRoot.GetElementsByTagName("keyword23").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword24 = xmlRoot.GetElementsByTagName("keyword24").Item(0).InnerText().Equals("1")
        objXmlData.blnKeyword25 = xmlRoot.GetElementsByTagName("keyword25").Item(0).InnerText().Equals("1")
        objXmlData.strKeyword_other = xmlRoot.GetElementsByTagName("keyword_other").Item(0).InnerText()


        ' The structure is returned by value, so each DbData entry gets its own copy.
        Return objXmlData

    End Function

    ''' <summary>
    ''' 変死個別診断書検案書番号１の最大値+1を取得します。
    ''' </summary>
    ''' <param name="intLength">検案書番号1の桁数。</param>
    ''' <returns>検案書番号1。</returns>
    ''' <remarks></remarks>
    Public Function getMaxAppraisalNo1(ByVal intLength As Integer, ByVal strAlphabet As String) As String
        Dim intStartPos As Integer = 0
        Dim intAppraisalNo As Integer = 1
        Dim strSQL As String = ""

        '   2015/06/02                  検案書番号１初期値追加ここから
        Dim objConfig As New config

        ' Reads the configured start: Val takes the leading number of the text, blank giving 0,
        ' and only a value above zero replaces the default start of 1.
        objConfig.getConfigXml()
        If Integer.Parse(CStr(Val(objConfig.AppraisalNo1AutoStart))) > 0 Then
            intAppraisalNo = Integer.Parse(CStr(Val(objConfig.AppraisalNo1AutoStart)))
        End If
        '   2015/06/02                  検案書番号１初期値追加ここまで
        intStartPos = intLength - strAlphabet.Length
        ' intStartPos is the digit count after the prefix, so a length of 5 with prefix A leaves 4
        ' digits.
        If dbOpen() Then
            strSQL = "SELECT max(appraisal_no1) as max_appraisal_no1 FROM corpse_diagnosis"
            ' Without a prefix, only numbers between the padded start and all nines count,
            ' compared as text; with length 5 and start 1 that is 00001 to 99999, so numbers below
            ' a higher configured start are ignored.
            If strAlphabet.Length = 0 Then
                strSQL = strSQL & " WHERE appraisal_no1 BETWEEN '" & Format$(intAppraisalNo, StrDup(intStartPos, "0")) & "' AND '" & StrDup(intStartPos, "9") & "'"
            Else
                ' With a prefix, mid picks rows whose leading characters equal the prefix and
                ' whose digit part compares at or above the padded start; mid positions start at
                ' 1.
                strSQL = strSQL & " WHERE mid(appraisal_no1,1," & strAlphabet.Length.ToString & ") ='" & escapeSql(strAlphabet) & "'"
                strSQL = strSQL & " AND mid(appraisal_no1," & (strAlphabet.Length + 1).ToString & "," & intStartPos.ToString & ") >='" & Format$(intAppraisalNo, StrDup(intStartPos, "0")) & "'"
            End If

            If mobjDbConnection.executeSQL(strSQL) Then
                Dim strMaxAppraisalNo As String
                If mobjDbConnection.dbNext() = True Then
                    strMaxAppraisalNo = mobjDbConnection.dbGetDbItem("max_appraisal_no1")
                    ' An empty max means no row qualified, so the start value is returned as it
                    ' is; otherwise the digits after the prefix are parsed and one is added, so
                    ' A0042 gives A0043.
                    If strMaxAppraisalNo.Length > 0 Then
                        If strAlphabet.Length = 0 Then
                            intAppraisalNo = Integer.Parse(strMaxAppraisalNo) + 1
                        Else
                            intAppraisalNo = Integer.Parse(strMaxAppraisalNo.Substring(strAlphabet.Length)) + 1
                        End If
                    End If
                End If
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                '-> データベースアクセスに失敗しました
                '-> 管理者に連絡してください

            End If
            ' The close result is ignored; if the open fails, no query runs and the start value is
            ' returned.
            dbClose()
        End If

        ' Format pads to intStartPos digits but never cuts, so 9999 + 1 with four digits gives
        ' 10000, one character longer than intLength.
        Return strAlphabet & Format$(intAppraisalNo, StrDup(intStartPos, "0"))

    End Function

    ''' <summary>
    ''' 変死個別診断書検案書番号１に対応する最大連番+1を取得します。
    ''' </summary>
    ''' <param name="strAppraisalNo1">検案書番号1。</param>
    ''' <returns>連番。</returns>
    ''' <remarks></remarks>
    Public Function getMaxSeq(ByVal strAppraisalNo1 As String) As String
        Dim intSeq As Integer = 1
        Dim strSQL As String = ""

        ' Takes the highest seq of the number as text, which equals the numeric highest only while
        ' all seqs share the four-digit padding; 0007 gives 0008, and a number with no rows or a
        ' failed open gives 0001.
        If dbOpen() Then
            strSQL = "SELECT max(seq) as max_seq FROM corpse_diagnosis"
            strSQL = strSQL & " WHERE appraisal_no1 = '" & escapeSql(strAppraisalNo1) & "'"
            If mobjDbConnection.executeSQL(strSQL) Then
                If mobjDbConnection.dbNext() = True Then
                    Dim strMaxSeq As String = mobjDbConnection.dbGetDbItem("max_seq")
                    If strMaxSeq.Length > 0 Then
                        intSeq = Integer.Parse(strMaxSeq) + 1
                    End If
                End If
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                '-> データベースアクセスに失敗しました
                '-> 管理者に連絡してください

            End If
            dbClose()
        End If

        Return Format$(intSeq, StrDup(cstrSeqLength, "0"))

    End Function

    ''' <summary>
    ''' ＯＤＭデータの送信番号の最大値+1を取得します。
    ''' </summary>
    ''' <param name="strForensicMedicineCode">医療機関コード(法医学講座コード(1-4)</param>
    ''' <returns>送信番号8桁用</returns>
    ''' <remarks></remarks>
    Public Function getMaxOdmSendNumber(ByVal strForensicMedicineCode As String) As String
        Dim intSeq As Integer = 1
        Dim strSQL As String = ""

        If dbOpen() Then
            strSQL = "SELECT max(odm_send_number) as max_odm_send_number FROM corpse_diagnosis"
            ' Rows are picked by the first four characters of odm_send_number; the remainder after
            ' those four is the counter, parsed and incremented, so a stored value ending in
            ' 00000012 yields 00000013.
            strSQL = strSQL & " WHERE mid(odm_send_number,1,4) = '" & escapeSql(strForensicMedicineCode) & "'"
            If mobjDbConnection.executeSQL(strSQL) Then
                If mobjDbConnection.dbNext() = True Then
                    Dim strMaxOdmSendNumber As String = mobjDbConnection.dbGetDbItem("max_odm_send_number")
                    If strMaxOdmSendNumber.Length > 0 Then
                        strMaxOdmSendNumber = strMaxOdmSendNumber.Substring(4)
                        intSeq = Integer.Parse(strMaxOdmSendNumber) + 1
                    End If
                End If
            Else
                MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
                '-> データベースアクセスに失敗しました
                '-> 管理者に連絡してください

            End If
            dbClose()
        End If

        ' Only the counter is returned, padded to cstrOdmSendNumberLength; no matching rows or a
        ' failed open give 00000001.
        Return Format$(intSeq, StrDup(cstrOdmSendNumberLength, "0"))

    End Function

    ''' <summary>
    ''' データを更新します。新規データの場合はInsertを行います。
    ''' </summary>
    ''' <param name="inputData">保存するデータ</param>
    ''' <returns>成功した場合true,失敗した場合false。</returns>
    ''' <remarks></remarks>
    Public Function saveCorpseDiagnosisData(ByVal inputData As DbData) As Boolean
        Dim blnRtn As Boolean = False
        ' The connection is opened once here and held for the whole save; setting mblnDbControlFlg
        ' makes checkDataExists and deleteData use it without opening or closing it themselves.
        If dbOpen() = False Then
            Return blnRtn
        End If
        mblnDbControlFlg = True

        Dim blnResult As Boolean = False

        ' A temporary save whose number and seq already exist is updated in place; updateData
        ' changes only rows still marked temporary.
        If inputData.blnTemporaryFlg = True _
            AndAlso checkDataExists(inputData.strAppraisalNo1, inputData.strSeq) = True Then
            blnRtn = updateData(inputData)
            blnResult = True
        End If

        ' A confirmed save first deletes the temporary row with seq 0000 under this number; if
        ' that delete reports failure, the insert is skipped and the result stays False.
        If blnResult = False _
            AndAlso inputData.blnTemporaryFlg = False _
            AndAlso deleteData(inputData.strAppraisalNo1, "0000", True) = False Then
            blnResult = True
        End If

        ' Reached for a new temporary row or for a confirmed save whose delete succeeded; both
        ' insert a fresh row.
        If blnResult = False Then
            blnRtn = insertData(inputData)
        End If

        If dbClose() = False Then
            Return blnRtn
        End If
        mblnDbControlFlg = False

        Return blnRtn
    End Function

    ''' <summary>
    ''' データを挿入します。
    ''' </summary>
    ''' <param name="inputData">保存するデータ</param>
    ''' <returns>成功した場合true,失敗した場合false。</returns>
    ''' <remarks></remarks>
    Private Function insertData(ByVal inputData As DbData) As Boolean
        Dim strSQL As String = ""
        ' Runs on the connection that saveCorpseDiagnosisData opened; it does not open or close
        ' one itself.
        insertData = False

        ' Values are given without column names, in this order: appraisal_no1, appraisal_no2, seq,
        ' the temporary, print and send flags, save_date, input_data, odm_data, diagnosis_date,
        ' doctor_code, odm_send_number; the table's columns must line up with that order.
        strSQL = "insert into corpse_diagnosis values("
        strSQL = strSQL & "'" & escapeSql(inputData.strAppraisalNo1) & "'"
        strSQL = strSQL & ",'" & escapeSql(inputData.strAppraisalNo2) & "'"
        strSQL = strSQL & ",'" & escapeSql(inputData.strSeq) & "'"
        ' The flags are stored as the text 1 or 0, which matches the Equals("1") reads in
        ' selectData.
        If inputData.blnTemporaryFlg = True Then
            strSQL = strSQL & ",'1'"
        Else
            strSQL = strSQL & ",'0'"
        End If
        If inputData.blnPrintFlg = True Then
            strSQL = strSQL & ",'1'"
        Else
            strSQL = strSQL & ",'0'"
        End If
        If inputData.blnSendFlg = True Then
            strSQL = strSQL & ",'1'"
        Else
            strSQL = strSQL & ",'0'"
        End If
        strSQL = strSQL & ",'" & escapeSql(inputData.strSaveDate) & "'"
        strSQL = strSQL & ",'" & escapeSql(inputData.strInputData) & "'"
        strSQL = strSQL & ",'" & escapeSql(inputData.strOdmData) & "'"
        strSQL = strSQL & ",'" & escapeSql(inputData.strDiagnosisDate) & "'"
        strSQL = strSQL & ",'" & escapeSql(inputData.strDoctorCode) & "'"
        strSQL = strSQL & ",'" & escapeSql(inputData.strOdmSendNumber) & "'"

        strSQL = strSQL & ")"

        If mobjDbConnection.updateSQL(strSQL) Then
            insertData = True
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            insertData = False
        End If

    End Function

    ''' <summary>
    ''' データを更新します。
    ''' </summary>
    ''' <param name="inputData">保存するデータ</param>
    ''' <returns>成功した場合true, 失敗した場合false。</returns>
    ''' <remarks></remarks>
    Private Function updateData(ByVal inputData As DbData) As Boolean
        Dim strSQL As String = ""
        updateData = False

        ' Rewrites the key columns with the same values used in the WHERE, plus the data columns;
        ' the temporary, print and send flags are left as they are.
        strSQL = "update corpse_diagnosis set"
        strSQL = strSQL & " appraisal_no1 = '" & escapeSql(inputData.strAppraisalNo1) & "'"
        strSQL = strSQL & ",appraisal_no2 = '" & escapeSql(inputData.strAppraisalNo2) & "'"
        strSQL = strSQL & ",seq = '" & escapeSql(inputData.strSeq) & "'"
        strSQL = strSQL & ",save_date = '" & escapeSql(inputData.strSaveDate) & "'"
        strSQL = strSQL & ",input_data = '" & escapeSql(inputData.strInputData) & "'"
        strSQL = strSQL & ",odm_data = '" & escapeSql(inputData.strOdmData) & "'"
        strSQL = strSQL & ",diagnosis_date = '" & escapeSql(inputData.strDiagnosisDate) & "'"
        strSQL = strSQL & ",doctor_code= '" & escapeSql(inputData.strDoctorCode) & "'"
        strSQL = strSQL & ",odm_send_number = '" & escapeSql(inputData.strOdmSendNumber) & "'"

        strSQL = strSQL & " where appraisal_no1='" & escapeSql(inputData.strAppraisalNo1) & "'"
        strSQL = strSQL & " and seq ='" & escapeSql(inputData.strSeq) & "'"
        ' Limiting the update to temporary rows means a confirmed row with the same key is never
        ' overwritten here.
        strSQL = strSQL & " and temporary_flg = '1'"

        If mobjDbConnection.updateSQL(strSQL) Then
            updateData = True
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            updateData = False
        End If

    End Function

    ''' <summary>
    ''' データを削除します。
    ''' </summary>
    ''' <param name="strAppraisalNo1">検案書番号1</param>
    ''' <param name="strSeq">連番</param>
    ''' <param name="blnTemporaryFlg">一時保存フラグ</param>
    ''' <returns>成功した場合true,失敗した場合はfalse。</returns>
    ''' <remarks></remarks>
    Public Function deleteData(ByVal strAppraisalNo1 As String, ByVal strSeq As String, ByVal blnTemporaryFlg As Boolean) As Boolean
        Dim strSQL As String = ""
        deleteData = False

        ' Opens and closes its own connection only when no save is in progress, following the same
        ' mblnDbControlFlg rule as checkDataExists.
        If mblnDbControlFlg = False Then
            If dbOpen() = False Then
                Exit Function
            End If
        End If


        strSQL = "delete from corpse_diagnosis"
        strSQL = strSQL & " where appraisal_no1 = '" & escapeSql(strAppraisalNo1) & "'"
        strSQL = strSQL & " and seq ='" & escapeSql(strSeq) & "'"
        ' With blnTemporaryFlg True only a row still marked temporary is removed; with False the
        ' matching row is removed whatever its flags.
        If blnTemporaryFlg = True Then
            strSQL = strSQL & " and temporary_flg = '1'"
        End If

        If mobjDbConnection.updateSQL(strSQL) Then
            deleteData = True
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            deleteData = False
        End If

        If mblnDbControlFlg = False Then
            If dbClose() = False Then
                Exit Function
            End If
        End If

    End Function

    ''' <summary>
    ''' 印刷済みフラグを１にします。
    ''' </summary>
    ''' <param name="strAppraisalNo1">診断書番号１</param>
    ''' <param name="strSeq">連番</param>
    ''' <returns>成功した場合true,失敗した場合false。</returns>
    ''' <remarks></remarks>
    Public Function updatePrintFlg(ByVal strAppraisalNo1 As String, ByVal strSeq As String) As Boolean
        Dim strSQL As String = ""
        updatePrintFlg = False

        If dbOpen() = False Then
            Exit Function
        End If

        ' Sets only print_flg, finding the row by number and seq whatever its temporary state.
        strSQL = "update corpse_diagnosis set print_flg = '1'"
        strSQL = strSQL & " where appraisal_no1='" & escapeSql(strAppraisalNo1) & "'"
        strSQL = strSQL & " and seq ='" & escapeSql(strSeq) & "'"

        If mobjDbConnection.updateSQL(strSQL) Then
            updatePrintFlg = True
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            updatePrintFlg = False
        End If

        If dbClose() = False Then
            Exit Function
        End If


    End Function


    ''' <summary>
    ''' 送信済みフラグを１にします。
    ''' </summary>
    ''' <param name="strAppraisalNo1">診断書番号１</param>
    ''' <param name="strSeq">連番</param>
    ''' <returns>成功した場合true,失敗した場合false。</returns>
    ''' <remarks></remarks>
    Public Function updateSendFlg(ByVal strAppraisalNo1 As String, ByVal strSeq As String, ByVal strOdmSendNumber As String) As Boolean
        Dim strSQL As String = ""
        updateSendFlg = False

        If dbOpen() = False Then
            Exit Function
        End If

        ' Marks the row as sent and stores the send number passed in, in the same statement, so
        ' the flag and the number change together.
        strSQL = "update corpse_diagnosis set send_flg = '1'"
        strSQL = strSQL & ",odm_send_number = '" & escapeSql(strOdmSendNumber) & "'"
        strSQL = strSQL & " where appraisal_no1='" & escapeSql(strAppraisalNo1) & "'"
        strSQL = strSQL & " and seq ='" & escapeSql(strSeq) & "'"

        If mobjDbConnection.updateSQL(strSQL) Then
            updateSendFlg = True
        Else
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            updateSendFlg = False
        End If

        If dbClose() = False Then
            Exit Function
        End If


    End Function

    ''' <summary>
    ''' SQLの文字列リテラルに埋め込む値の単一引用符をエスケープします。
    ''' </summary>
    Private Function escapeSql(ByVal strValue As String) As String
        ' Doubling each single quote keeps the value inside its quoted SQL literal, so a'b becomes
        ' a''b.
        Return Replace(strValue, "'", "''")
    End Function

    Private Function dbOpen() As Boolean
        Dim blnRtn As Boolean = False

        ' Wraps the connection's open so callers get only True or False; on failure the
        ' connection's error text is shown in a critical message box before False is returned.
        If mobjDbConnection.dbOpen() = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            '-> データベースアクセスに失敗しました
            '-> 管理者に連絡してください
        Else
            blnRtn = True
        End If
        Return blnRtn
    End Function
    Private Function dbClose() As Boolean
        Dim blnRtn As Boolean = False

        ' Same as dbOpen for closing: the error text is shown on failure and False is returned,
        ' and the callers in this class then stop without changing their result.
        If mobjDbConnection.dbClose() = False Then
            MsgBox(mobjDbConnection.ErrMsg, MsgBoxStyle.Critical)
            '-> データベースアクセスに失敗しました
            '-> 管理者に連絡してください
        Else
            blnRtn = True
        End If
        Return blnRtn
    End Function
End Class
