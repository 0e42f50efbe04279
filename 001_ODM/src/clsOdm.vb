Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

''' <summary>
''' Builds the registry's CDISC ODM 1.3 document for one case, writes it to the outbox and sends
''' it through OdmSv.Odm.sendODM2.
''' </summary>
Public Class clsOdm
    ''' <summary>
    ''' Namespace URI given to every element that createOdmXmlString writes, and bound to the "odm"
    ''' prefix when createOdmXmlFile reads the SubjectKey back.
    ''' </summary>
    Private Const cOdmNamespace As String = "http://www.cdisc.org/ns/odm/v1.3"
    Private Const cLoginUser As String = "@@@0@@@"
    ''' <summary>
    ''' Number of ItemData elements. Slots 1 to 97 of the value array are written, so slot 0 is
    ''' never read.
    ''' </summary>
    Private Const cOdmItemCount As Integer = 97
    ''' <summary>
    ''' The value at this slot becomes both the FileOID suffix and the SubjectKey, which
    ''' createOdmXmlFile later reads back into the file key.
    ''' </summary>
    Private Const cSendNumberIndex As Integer = 11

    ''' <summary>
    ''' Folder "odm" beside the executable. createOdmXmlFile creates it on demand, and sendOdmData
    ''' reads each file back from it under the same name.
    ''' </summary>
    Private mstrOutbox As String = Path.Combine(Application.StartupPath, "odm")
    ''' <summary>"appraisalNo1,seq,sendNumber" of each file that createOdmXmlFile wrote.</summary>
    Private mlstFileKey As New List(Of String)
    ''' <summary>
    ''' Filled only by sendOdmData, in send order, as each key moves out of mlstFileKey.
    ''' </summary>
    Private mlstSendedKey As New List(Of String)

    Public Property ProjectId As String = ""
    Public Property SoapWsdl As String = ""
    Public Property SoapOdmtransfer As String = ""
    Public Property SoapUri As String = ""
    Public Property SoapProxy As String = ""
    Public Property SoapUser As String = ""
    Public Property SoapPass As String = ""

    ''' <summary>
    ''' The keys ("appraisalNo1,seq,sendNumber") of the files sendOdmData has sent.
    ''' </summary>
    Public ReadOnly Property SendedKey As List(Of String)
        Get
            ' The live list is returned, so a caller also sees keys added by later sendOdmData
            ' calls on the same object.
            Return mlstSendedKey
        End Get
    End Property

    ''' <summary>
    ''' One ItemData per slot 1 to 97 in order; slot 11, the send number, is the SubjectKey, and
    ''' the login user is left as the literal @@@0@@@ for the sender to fill in.
    ''' </summary>
    Public Function createOdmXmlString(ByVal strValues() As String) As String
        ' The writer targets a memory stream so the bytes are decoded only after the Using block
        ' has disposed the writer and flushed everything it buffered.
        Dim objText As New MemoryStream
        ' UTF8Encoding(False) writes no byte-order mark, the same encoding createOdmXmlFile uses
        ' for the file.
        Using objWriter As XmlWriter = XmlWriter.Create(objText, New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)})
            objWriter.WriteStartElement("ODM", cOdmNamespace)
            objWriter.WriteAttributeString("FileType", "Transactional")
            objWriter.WriteAttributeString("FileOID", "QUAVOZA." & getValue(strValues, cSendNumberIndex))
            objWriter.WriteAttributeString("CreationDateTime", Date.Now.ToString("yyyy-MM-ddTHH:mm:ss"))
            objWriter.WriteAttributeString("ODMVersion", "1.3")
            objWriter.WriteStartElement("ClinicalData", cOdmNamespace)
            objWriter.WriteAttributeString("StudyOID", "QUAVOZA")
            objWriter.WriteAttributeString("MetaDataVersionOID", "1")
            objWriter.WriteStartElement("SubjectData", cOdmNamespace)
            objWriter.WriteAttributeString("SubjectKey", getValue(strValues, cSendNumberIndex))
            objWriter.WriteAttributeString("TransactionType", "Insert")
            objWriter.WriteStartElement("AuditRecord", cOdmNamespace)
            objWriter.WriteStartElement("UserRef", cOdmNamespace)
            objWriter.WriteAttributeString("UserOID", cLoginUser)
            objWriter.WriteEndElement()
            objWriter.WriteElementString("DateTimeStamp", cOdmNamespace, Date.Now.ToString("yyyy-MM-ddTHH:mm:ss"))
            objWriter.WriteEndElement()
            objWriter.WriteStartElement("StudyEventData", cOdmNamespace)
            objWriter.WriteAttributeString("StudyEventOID", "SE.1")
            objWriter.WriteStartElement("FormData", cOdmNamespace)
            objWriter.WriteAttributeString("FormOID", "F.1")
            objWriter.WriteStartElement("ItemGroupData", cOdmNamespace)
            objWriter.WriteAttributeString("ItemGroupOID", "IG.1")
            ' Example: intIndex 7 gives ItemOID "I.007" with strValues(7). An array of 50 entries
            ' leaves slots 50 to 97 as empty Value attributes through getValue.
            For intIndex As Integer = 1 To cOdmItemCount
                objWriter.WriteStartElement("ItemData", cOdmNamespace)
                objWriter.WriteAttributeString("ItemOID", "I." & Format(intIndex, "000"))
                objWriter.WriteAttributeString("Value", getValue(strValues, intIndex))
                objWriter.WriteEndElement()
            Next
            ' WriteEndDocument closes every element still open, from ItemGroupData back up to ODM,
            ' so they need no explicit end calls.
            objWriter.WriteEndDocument()
        End Using
        Return Encoding.UTF8.GetString(objText.ToArray())
    End Function

    Private Function getValue(ByVal strValues() As String, ByVal intIndex As Integer) As String
        ' Out-of-range indexes and Nothing entries both give "", so a short array still yields all
        ' 97 items.
        If intIndex >= strValues.Length OrElse strValues(intIndex) Is Nothing Then Return ""
        Return strValues(intIndex)
    End Function

    ''' <summary>
    ''' Writes the ODM text to the outbox as appraisalNo1_seq.xml and remembers it for sendOdmData.
    ''' </summary>
    Public Function createOdmXmlFile(ByVal strOdmText As String, ByVal strAppraisalNo1 As String, ByVal strSeq As String) As Boolean
        Try
            Dim objXml As New XmlDocument
            objXml.XmlResolver = Nothing
            ' The text is parsed first. Malformed XML, or text without a SubjectData/@SubjectKey
            ' (SelectSingleNode then returns Nothing and .Value throws), ends in the Catch with no
            ' file written and no key added.
            objXml.LoadXml(strOdmText)
            Dim objManager As New XmlNamespaceManager(objXml.NameTable)
            objManager.AddNamespace("odm", cOdmNamespace)
            Dim strSendNumber As String = objXml.SelectSingleNode("//odm:SubjectData/@SubjectKey", objManager).Value

            Directory.CreateDirectory(mstrOutbox)
            ' A second file for the same appraisalNo1 and seq overwrites the first. The name holds
            ' no send number, so sendOdmData rebuilds it from the first two key parts.
            File.WriteAllText(Path.Combine(mstrOutbox, strAppraisalNo1 & "_" & strSeq & ".xml"), strOdmText, New UTF8Encoding(False))
            ' The key is added only after the write succeeds. A second call for the same case adds
            ' a second identical key, and sendOdmData then sends the file once per key.
            mlstFileKey.Add(strAppraisalNo1 & "," & strSeq & "," & strSendNumber)
        Catch ex As Exception
            MsgBox("ODMファイルの作成に失敗しました。" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Sends every file createOdmXmlFile wrote; each one the registry accepts goes into SendedKey.
    ''' Stops at the first failure with its message and False.
    ''' </summary>
    Public Function sendOdmData() As Boolean
        ' The loop runs over a copy because each successful key is removed from mlstFileKey inside
        ' the loop.
        For Each strKey As String In mlstFileKey.ToArray()
            Dim strKeys() As String = strKey.Split(","c)
            Dim strFileName As String = strKeys(0) & "_" & strKeys(1) & ".xml"
            Try
                Dim objService As New OdmSv.Odm
                ' The two strings are joined with nothing between them, so any separator must
                ' already end SoapUri or begin SoapOdmtransfer.
                objService.Url = SoapUri & SoapOdmtransfer
                objService.Credentials = New NetworkCredential(SoapUser, SoapPass)
                ' An empty SoapProxy leaves the service's default proxy in place.
                If SoapProxy.Length > 0 Then
                    objService.Proxy = New WebProxy(SoapProxy)
                End If
                ' The file goes out under its outbox name together with its full text, read as
                ' UTF-8 to match how it was written.
                Dim strResult As String = objService.sendODM2(strFileName, File.ReadAllText(Path.Combine(mstrOutbox, strFileName), Encoding.UTF8))
                ' Only the exact reply "OK" counts as accepted. Any other reply text is shown to
                ' the user.
                If strResult <> "OK" Then
                    MsgBox("ODMデータの送信に失敗しました。" & vbCrLf & strResult, MsgBoxStyle.Critical)
                    ' Returning here keeps the failed key and every later one in mlstFileKey, so a
                    ' later call on the same object tries them again. The keys sent earlier are
                    ' already in SendedKey.
                    Return False
                End If
            Catch ex As Exception
                MsgBox("ODMデータの送信に失敗しました。" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
                Return False
            End Try
            ' Reached only on success. The key moves from the pending list to SendedKey, which the
            ' caller uses to flag the sent cases.
            mlstFileKey.Remove(strKey)
            mlstSendedKey.Add(strKey)
        Next
        Return True
    End Function
End Class
