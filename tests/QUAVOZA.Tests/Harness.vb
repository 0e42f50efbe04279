Imports System.Reflection
Imports System.Xml

''' <summary>
''' The program reads everything from Application.StartupPath. Under Mono that is the folder of the
''' test host for the whole run, so tests run one at a time: each copies the program's shipped
''' files there, starts from a fresh database, config and outbox, and removes them at its end.
''' Message boxes and modal dialogs are answered by a timer, and their texts kept.
''' </summary>
<CollectionDefinition("program", DisableParallelization:=True)>
Public Class ProgramCollection
End Class

<Collection("program")>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Private Shared ReadOnly ShippedFiles() As String = {common.cQuavozaConfFile, "hoigaku.sql", common.cExcelFile_Judge, common.cExcelFile_Input}
    Protected ReadOnly Folder As String = Application.StartupPath
    ''' <summary>Texts of the message boxes shown, in order.</summary>
    Protected ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next message boxes and dialogs, in order; when empty, Yes.</summary>
    Protected ReadOnly Answers As New Queue(Of DialogResult)
    Private WithEvents mobjTimer As New Timer With {.Interval = 50}
    ''' <summary>What the user does on a form once it shows, by the form's type, in order.</summary>
    Private ReadOnly mobjScripts As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly mobjScripted As New HashSet(Of Form)
    Private ReadOnly mobjScriptErrors As New List(Of Exception)
    ''' <summary>Past this, every open form is closed, so that no wait loop of the program hangs a test.</summary>
    Private ReadOnly mdtmDeadline As Date = Date.Now.AddSeconds(90)
    Private mobjServer As RegistryServer.RegistryServer
    Private ReadOnly mobjTempPaths As New List(Of String)

    Protected Sub New()
        cleanFolder()
        Dim strSource As String = AppDomain.CurrentDomain.BaseDirectory
        For Each strFile As String In ShippedFiles
            File.Copy(Path.Combine(strSource, strFile), Path.Combine(Folder, strFile), True)
        Next
        ' Mono's settings provider reads the test host's own exe config, not this assembly's, so
        ' the value stubs/app.config gives the program is set here.
        QUAVOZA.My.MySettings.Default("DbProviderFactory") = "QUAVOZA.Jet"
        ' The program reads its provider before any SOAP call, as the top screen does at start;
        ' Mono's web services client swaps the configuration system for its own on first use.
        Data.Common.DbProviderFactories.GetFactory("QUAVOZA.Jet")
        common.gstrSoapUser = "tester"
        common.gstrSoapPass = "secret"
        ' The program is written for Japanese Windows: it reads era dates in the ja-JP culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
        mobjTimer.Start()
    End Sub

    Private Sub cleanFolder()
        For Each strFile As String In ShippedFiles.Concat({common.cDataMdbFile})
            If File.Exists(Path.Combine(Folder, strFile)) Then File.Delete(Path.Combine(Folder, strFile))
        Next
        If Directory.Exists(Path.Combine(Folder, "odm")) Then Directory.Delete(Path.Combine(Folder, "odm"), True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mobjTimer.Stop()
        If mobjServer IsNot Nothing Then mobjServer.Stop()
        For Each objForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            objForm.Dispose()
        Next
        cleanFolder()
        For Each strPath As String In mobjTempPaths
            If File.Exists(strPath) Then File.Delete(strPath)
            If Directory.Exists(strPath) Then Directory.Delete(strPath, True)
        Next
    End Sub

    ''' <summary>A file or folder name in the temp folder, removed when the test ends.</summary>
    Protected Function TempPath(ByVal strExtension As String) As String
        mobjTempPaths.Add(Path.Combine(Path.GetTempPath(), "quavoza_" & Guid.NewGuid().ToString("N") & strExtension))
        Return mobjTempPaths.Last()
    End Function

    ''' <summary>Starts the registry stand-in on a free port and points the config at it.</summary>
    Protected Function StartRegistry() As String
        Dim objProbe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        objProbe.Start()
        Dim intPort As Integer = CType(objProbe.LocalEndpoint, Net.IPEndPoint).Port
        objProbe.Stop()
        Dim strInbox As String = TempPath("")
        mobjServer = New RegistryServer.RegistryServer(intPort, "tester", "secret", strInbox)
        mobjServer.Start()
        SetConfig("soap/uri", "http://127.0.0.1:" & intPort)
        SetConfig("soap/wsdl", "http://127.0.0.1:" & intPort & "/ODM_TRANSFER/Odm.wsdl")
        Return strInbox
    End Function

    Protected Sub StopRegistry()
        mobjServer.Stop()
    End Sub

    Protected Sub SetConfig(ByVal strPath As String, ByVal strValue As String)
        Dim strFile As String = Path.Combine(Folder, common.cQuavozaConfFile)
        Dim objXml As New XmlDocument
        objXml.Load(strFile)
        objXml.DocumentElement.SelectSingleNode(strPath).InnerText = strValue
        objXml.Save(strFile)
    End Sub

    ''' <summary>Runs SQL of the test's own on the program's database; a SELECT returns column v.</summary>
    Protected Function Sql(ByVal strSQL As String) As List(Of String)
        Dim objDb As New mdbConnection
        Dim objRows As New List(Of String)
        Assert.True(objDb.dbOpen(), objDb.ErrMsg)
        If strSQL.StartsWith("SELECT") Then
            Assert.True(objDb.executeSQL(strSQL), objDb.ErrMsg)
            Do While objDb.dbNext()
                objRows.Add(objDb.dbGetDbItem("v"))
            Loop
        Else
            Assert.True(objDb.updateSQL(strSQL), objDb.ErrMsg)
        End If
        objDb.dbClose()
        Return objRows
    End Function

    ''' <summary>Runs the action on the next form of type T that shows (modal or not), as the user would.</summary>
    Protected Sub OnForm(Of T As Form)(ByVal objAction As Action(Of T))
        mobjScripts.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(objForm) TypeOf objForm Is T, Sub(objForm) objAction(CType(objForm, T))))
    End Sub

    ''' <summary>Answers the next file dialog with this file name and its Save or Open button; Nothing cancels it.</summary>
    Protected Sub OnFileDialog(ByVal strFileName As String)
        mobjScripts.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(objForm) objForm.GetType().Name = "DialogForm",
            Sub(objForm)
                Dim objControls As List(Of Control) = objForm.Controls.Cast(Of Control).ToList()
                If strFileName IsNot Nothing Then objControls.Where(Function(objBox) objBox.GetType() Is GetType(ComboBox) AndAlso Not objBox.Text.Contains("(*.")).First().Text = strFileName
                objControls.OfType(Of Button).First(Function(objButton) If(strFileName Is Nothing, objButton.Text = "Cancel", objButton.Text = "Save" OrElse objButton.Text = "Open")).PerformClick()
            End Sub))
    End Sub

    ''' <summary>Every scripted form showed and its script ran without error.</summary>
    Protected Sub AssertScriptsRan()
        If mobjScriptErrors.Count > 0 Then Throw New AggregateException(mobjScriptErrors)
        Assert.Empty(mobjScripts)
    End Sub

    Private Sub mobjTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mobjTimer.Tick
        For Each objForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Date.Now > mdtmDeadline Then
                objForm.Close()
                Continue For
            End If
            If Not objForm.Visible OrElse mobjScripted.Contains(objForm) Then Continue For
            Dim intScript As Integer = mobjScripts.FindIndex(Function(objScript) objScript.Key(objForm))
            If intScript >= 0 Then
                Dim objScript As Action(Of Form) = mobjScripts(intScript).Value
                mobjScripts.RemoveAt(intScript)
                mobjScripted.Add(objForm)
                ' Run from the message loop, not inside this tick, so that the timer still answers
                ' the message boxes and dialogs the script brings up.
                objForm.BeginInvoke(New MethodInvoker(Sub()
                                                          Try
                                                              objScript(objForm)
                                                          Catch ex As Exception
                                                              mobjScriptErrors.Add(ex)
                                                              objForm.Close()
                                                          End Try
                                                      End Sub))
            ElseIf objForm.Modal Then
                Dim objField As FieldInfo = objForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(objField Is Nothing, objForm.Text, CStr(objField.GetValue(objForm))))
                objForm.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A case as the entry screen saves it: the input XML from the program's template with the
    ''' given values (tag, value pairs) filled in.
    ''' </summary>
    Friend Shared Function NewCase(ByVal strNo1 As String, ByVal strSeq As String, ByVal blnTemporary As Boolean, ParamArray strValues() As String) As clsCorpseDiagnosis.DbData
        Dim objXml As New XmlDocument
        objXml.LoadXml(QUAVOZA.My.Resources.Resources.input_base)
        objXml.DocumentElement("appraisal_no1").InnerText = strNo1
        objXml.DocumentElement("seq").InnerText = strSeq
        ' The entry screen always fills both dates.
        objXml.DocumentElement("diagnosis_date").InnerText = "20261201"
        objXml.DocumentElement("print_date").InnerText = "20261201"
        For i As Integer = 0 To strValues.Length - 1 Step 2
            objXml.DocumentElement(strValues(i)).InnerText = strValues(i + 1)
        Next
        Dim objData As New clsCorpseDiagnosis.DbData
        objData.strAppraisalNo1 = strNo1
        objData.strAppraisalNo2 = ""
        objData.strSeq = strSeq
        objData.blnTemporaryFlg = blnTemporary
        objData.strSaveDate = "20261201093000"
        objData.strInputData = objXml.OuterXml
        objData.strOdmData = If(blnTemporary, "", "<ODM>" & strNo1 & "</ODM>")
        objData.strDiagnosisDate = objXml.DocumentElement("diagnosis_date").InnerText
        objData.strDoctorCode = "001"
        objData.strOdmSendNumber = If(blnTemporary, "", "E001" & Format(Val(Right(strNo1, 5)), "00000000"))
        Return objData
    End Function

    ''' <summary>What a definite save asks for: a died-at-home natural death with a known time.</summary>
    Friend Shared Sub FillCase(ByVal objEdit As frmEdit, ByVal strName As String)
        objEdit.rdoAppraisalType01.Checked = True
        objEdit.txtPersonName.Text = strName
        objEdit.rdoPersonSex01.Checked = True
        objEdit.rdoPersonBirthDate05.Checked = True
        objEdit.txtJudgeAgeDetail.Text = "60歳代"
        objEdit.rdoDeadTime02.Checked = True
        objEdit.mtxtDeadTime.Text = "0130"
        objEdit.mtxtDeadDate.Text = New common().getWarekiDate(Date.Today.AddDays(-1))
        objEdit.rdoDeadPlaceType06.Checked = True
        objEdit.txtDeadCause1.Text = "急性心筋梗塞"
        objEdit.txtDeadTerm1.Text = "短時間"
        objEdit.rdoDeadCauseType01.Checked = True
        objEdit.txtDoctorName.Text = "法医　一郎"
        objEdit.txtDoctorName.Tag = "001"
    End Sub

    ''' <summary>Selects one row of a grid, as a click on it does.</summary>
    Protected Shared Sub SelectRow(ByVal objGrid As DataGridView, ByVal intRow As Integer)
        objGrid.ClearSelection()
        objGrid.CurrentCell = objGrid.Rows(intRow).Cells.Cast(Of DataGridViewCell).First(Function(objCell) objCell.Visible)
        objGrid.Rows(intRow).Selected = True
    End Sub

    ''' <summary>Calls a private method, as the screen's own events do.</summary>
    Protected Shared Function Invoke(ByVal objTarget As Object, ByVal strName As String, ParamArray objArgs() As Object) As Object
        Return objTarget.GetType().GetMethod(strName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(objTarget, objArgs)
    End Function
End Class
