Imports System.Xml

Public Class RegistryTests
    Inherits ProgramTest

    ''' <summary>
    ''' Fills both boxes of a fresh login screen and presses the button. It returns the form so
    ''' callers can read EndFlg and whatever is left in the boxes.
    ''' </summary>
    Private Function Login(ByVal strUser As String, ByVal strPass As String) As frmLogin
        Dim objLogin As New frmLogin
        objLogin.Show()
        objLogin.txtUser.Text = strUser
        objLogin.txtPass.Text = strPass
        objLogin.btnLogin.PerformClick()
        Return objLogin
    End Function

    <Fact>
    Public Sub LoginWithTheRightAccountLetsTheProgramGoOn()
        StartRegistry()
        Dim objLogin As frmLogin = Login("tester", "secret")
        ' The accepted account is "tester" with "secret". On success EndFlg stays false and both
        ' values are copied into common's shared fields.
        Assert.False(objLogin.EndFlg)
        Assert.Equal("tester", common.gstrSoapUser)
        Assert.Equal("secret", common.gstrSoapPass)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LoginWithAWrongPasswordFailsAndClearsIt()
        StartRegistry()
        Dim objLogin As frmLogin = Login("tester", "guess")
        ' A refused password sets EndFlg and shows one message starting with the
        ' authentication-failure text. Only the password box is blanked; the user name is kept.
        Assert.True(objLogin.EndFlg)
        Assert.StartsWith("認証処理に失敗しました。", Assert.Single(Messages))
        Assert.Equal("", objLogin.txtPass.Text)
        Assert.Equal("tester", objLogin.txtUser.Text)
    End Sub

    <Fact>
    Public Sub LoginAsksForBothFields()
        ' No registry is started here, and the only messages are the two input checks. A password
        ' of a single space counts as missing, just like an empty ID.
        Login("", "secret")
        Login("tester", " ")
        Assert.Equal({"UMIN IDが未入力です。", "UMIN INDICE用パスワードが未入力です。"}, Messages)
    End Sub

    <Fact>
    Public Sub LibrarySendsToTheRegistryBothWays()
        ' StartRegistry returns the folder where received files land. The service address joins
        ' the SoapUri and SoapOdmtransfer settings that getConfigXml loaded.
        Dim strInbox As String = StartRegistry()
        Dim objConfig As New config
        objConfig.getConfigXml()
        Dim objService As New OdmSv.Odm With {.Url = objConfig.SoapUri & objConfig.SoapOdmtransfer}
        objService.Credentials = New Net.NetworkCredential("tester", "secret")
        ' The synchronous call returns "OK", and the inbox file has the given name and holds
        ' exactly the XML text sent.
        Assert.Equal("OK", objService.sendODM2("a.xml", "<ODM a='1'/>"))
        Assert.Equal("<ODM a='1'/>", File.ReadAllText(Path.Combine(strInbox, "a.xml")))

        Dim strResult As String = Nothing
        Dim objError As Exception = Nothing
        ' The handler stores either the error or the result, so the wait loop below ends on
        ' whichever arrives first.
        AddHandler objService.sendODM2Completed, Sub(sender, e)
                                                      objError = e.Error
                                                      If e.Error Is Nothing Then strResult = e.Result
                                                  End Sub
        objService.sendODM2Async("b.xml", "<ODM/>")
        ' The completion event of this async pattern may be delivered through the window message
        ' loop, so the loop pumps messages. It gives up after 20 seconds.
        Dim dtmLimit As Date = Date.Now.AddSeconds(20)
        Do While strResult Is Nothing AndAlso objError Is Nothing AndAlso Date.Now < dtmLimit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.Equal("OK", strResult)
        Assert.True(File.Exists(Path.Combine(strInbox, "b.xml")))

        ' Text that is not XML is refused with a SOAP Fault.
        Assert.ThrowsAny(Of System.Web.Services.Protocols.SoapException)(Function() objService.sendODM2("c.xml", "<ODM"))
    End Sub

    <Fact>
    Public Sub OdmDocumentCarriesTheSlotsInOrder()
        ' Slots 0 to 100 exist, and only slots 1, 11 and 20 are filled. ItemData index i carries
        ' slot i+1, giving 97 items: index 0 holds slot 1, index 19 holds slot 20, and index 96 is
        ' empty. Slot 11 becomes the SubjectKey. Slot 20's quote, ampersand and angle brackets
        ' must come back unchanged after XML escaping.
        Dim strValues(100) As String
        strValues(1) = "山田　太郎"
        strValues(11) = "E00100000001"
        strValues(20) = "O'Brien & <Co>"
        Dim strOdm As String = New clsOdm().createOdmXmlString(strValues)
        Dim objXml As New XmlDocument
        objXml.LoadXml(strOdm)
        Dim objManager As New XmlNamespaceManager(objXml.NameTable)
        objManager.AddNamespace("o", "http://www.cdisc.org/ns/odm/v1.3")
        Dim objItems As XmlNodeList = objXml.SelectNodes("//o:ItemData", objManager)
        Assert.Equal(97, objItems.Count)
        Assert.Equal("山田　太郎", objItems(0).Attributes("Value").Value)
        Assert.Equal("O'Brien & <Co>", objItems(19).Attributes("Value").Value)
        Assert.Equal("", objItems(96).Attributes("Value").Value)
        Assert.Equal("E00100000001", objXml.SelectSingleNode("//o:SubjectData/@SubjectKey", objManager).Value)
        ' The text of common.cOdmReplaceString_LoginName is still present at this stage. The sent
        ' file later carries UserOID="tester".
        Assert.Contains(common.cOdmReplaceString_LoginName, strOdm)
    End Sub

    ''' <summary>
    ''' Stores three unsent cases at revision "0001", each ODM carrying its own send number in slot
    ''' 11, then marks "000003" as sent. It then drives the send screen from the top screen: it
    ''' records the listed numbers, selects all, clears all, and sends with nothing ticked to get
    ''' the refusal. Finally it ticks the first intTicked rows, sends, goes back, and returns the
    ''' recorded list.
    ''' </summary>
    Private Function SendScreen(ByVal intTicked As Integer) As List(Of String)
        Dim objCases As New clsCorpseDiagnosis
        Dim objOdm As New clsOdm
        For Each strNo1 As String In {"000001", "000002", "000003"}
            Dim objCase As clsCorpseDiagnosis.DbData = NewCase(strNo1, "0001", False)
            Dim strValues(100) As String
            strValues(11) = objCase.strOdmSendNumber
            objCase.strOdmData = objOdm.createOdmXmlString(strValues)
            objCases.saveCorpseDiagnosisData(objCase)
        Next
        objCases.updateSendFlg("000003", "0001", "E00100000003")
        Dim objTop As New frmTop
        objTop.Show()
        Dim objListed As New List(Of String)
        ' The script is set up before the top screen's button opens the send screen.
        ' AssertScriptsRan afterwards confirms it was used.
        OnForm(Of frmSendOdmData)(Sub(objSend)
                                      objListed.AddRange(objSend.grdList.Rows.Cast(Of DataGridViewRow).Select(Function(objRow) CStr(objRow.Cells(1).Value)))
                                      objSend.btnAllSelect.PerformClick()
                                      objSend.btnAllClear.PerformClick()
                                      objSend.btnSendOdmData.PerformClick()
                                      For i As Integer = 0 To intTicked - 1
                                          ' Column 0 is the tick box and column 1 is the case
                                          ' number read above.
                                          objSend.grdList(0, i).Value = True
                                      Next
                                      objSend.btnSendOdmData.PerformClick()
                                      objSend.btnBack.PerformClick()
                                  End Sub)
        objTop.btnSendOdmData.PerformClick()
        AssertScriptsRan()
        Return objListed
    End Function

    <Fact>
    Public Sub SendScreenSendsTheTickedUnsentCases()
        Dim strInbox As String = StartRegistry()
        ' The sent case, 000003, is not listed, and the other two appear as 000002 then 000001.
        ' Ticking two rows sends both, and each lands as "<number>_<revision>.xml". After sending,
        ' send_flg is "1" on all three rows.
        Assert.Equal({"000002", "000001"}, SendScreen(2))
        Assert.Equal({"送信対象のデータが選択されていません。", "選択したデータを送信します。よろしいですか？", "送信が完了しました。"}, Messages)
        Assert.Equal({"000001_0001.xml", "000002_0001.xml"}, Directory.GetFiles(strInbox).Select(Function(strFile) Path.GetFileName(strFile)).OrderBy(Function(strFile) strFile))
        Assert.Contains("UserOID=""tester""", File.ReadAllText(Path.Combine(strInbox, "000001_0001.xml")))
        Assert.Equal({"1", "1", "1"}, Sql("SELECT send_flg AS v FROM corpse_diagnosis"))
    End Sub

    <Fact>
    Public Sub SendScreenReportsARefusedSendAndFlagsNothing()
        StartRegistry()
        ' With the registry stopped, the third message (index 2) comes after the empty-selection
        ' refusal and the confirmation. Ordered by number, only 000003, which was flagged
        ' beforehand, has send_flg "1".
        StopRegistry()
        SendScreen(1)
        Assert.StartsWith("ODMデータの送信に失敗しました。", Messages(2))
        Assert.Equal({"0", "0", "1"}, Sql("SELECT send_flg AS v FROM corpse_diagnosis ORDER BY appraisal_no1"))
    End Sub
End Class
