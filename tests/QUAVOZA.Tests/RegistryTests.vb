Imports System.Xml

Public Class RegistryTests
    Inherits ProgramTest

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
        Assert.False(objLogin.EndFlg)
        Assert.Equal("tester", common.gstrSoapUser)
        Assert.Equal("secret", common.gstrSoapPass)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LoginWithAWrongPasswordFailsAndClearsIt()
        StartRegistry()
        Dim objLogin As frmLogin = Login("tester", "guess")
        Assert.True(objLogin.EndFlg)
        Assert.StartsWith("認証処理に失敗しました。", Assert.Single(Messages))
        Assert.Equal("", objLogin.txtPass.Text)
        Assert.Equal("tester", objLogin.txtUser.Text)
    End Sub

    <Fact>
    Public Sub LoginAsksForBothFields()
        Login("", "secret")
        Login("tester", " ")
        Assert.Equal({"UMIN IDが未入力です。", "UMIN INDICE用パスワードが未入力です。"}, Messages)
    End Sub

    <Fact>
    Public Sub LibrarySendsToTheRegistryBothWays()
        Dim strInbox As String = StartRegistry()
        Dim objConfig As New config
        objConfig.getConfigXml()
        Dim objService As New OdmSv.Odm With {.Url = objConfig.SoapUri & objConfig.SoapOdmtransfer}
        objService.Credentials = New Net.NetworkCredential("tester", "secret")
        Assert.Equal("OK", objService.sendODM2("a.xml", "<ODM a='1'/>"))
        Assert.Equal("<ODM a='1'/>", File.ReadAllText(Path.Combine(strInbox, "a.xml")))

        Dim strResult As String = Nothing
        Dim objError As Exception = Nothing
        AddHandler objService.sendODM2Completed, Sub(sender, e)
                                                      objError = e.Error
                                                      If e.Error Is Nothing Then strResult = e.Result
                                                  End Sub
        objService.sendODM2Async("b.xml", "<ODM/>")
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
        Assert.Contains(common.cOdmReplaceString_LoginName, strOdm)
    End Sub
End Class
