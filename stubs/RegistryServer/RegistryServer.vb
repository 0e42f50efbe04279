' Stand-in for the national registry's SOAP server, which can't be had here. It listens on
' 127.0.0.1 only, asks for one Basic-auth account, answers the login's WSDL request, and takes
' sendODM2(fileName, odmData): a well-formed ODM text is stored in its folder and answered "OK",
' anything else gets a SOAP Fault.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml

Public Class RegistryServer
    Private Const cServiceNamespace As String = "https://203.0.113.10/ODM_TRANSFER"
    Private Const cSoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private ReadOnly mobjListener As New HttpListener
    Private ReadOnly mstrAuthorization As String
    Private ReadOnly mstrFolder As String

    Public Sub New(ByVal intPort As Integer, ByVal strUser As String, ByVal strPassword As String, ByVal strFolder As String)
        mobjListener.Prefixes.Add("http://127.0.0.1:" & intPort & "/")
        mstrAuthorization = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(strUser & ":" & strPassword))
        mstrFolder = strFolder
    End Sub

    Public Shared Sub Main(ByVal args() As String)
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: RegistryServer PORT USER PASSWORD [FOLDER]")
            Environment.Exit(2)
        End If
        Dim objServer As New RegistryServer(CInt(args(0)), args(1), args(2), If(args.Length > 3, args(3), Environment.CurrentDirectory))
        objServer.Start()
        Console.WriteLine("RegistryServer listening on http://127.0.0.1:" & args(0) & "/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub Start()
        Directory.CreateDirectory(mstrFolder)
        mobjListener.Start()
        Dim objThread As New Thread(AddressOf serve)
        objThread.IsBackground = True
        objThread.Start()
    End Sub

    Public Sub [Stop]()
        mobjListener.Close()
    End Sub

    Private Sub serve()
        Do While mobjListener.IsListening
            Dim objContext As HttpListenerContext
            Try
                objContext = mobjListener.GetContext()
            Catch ex As Exception
                Exit Do
            End Try
            Try
                answer(objContext)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
            Finally
                objContext.Response.Close()
            End Try
        Loop
    End Sub

    Private Sub answer(ByVal objContext As HttpListenerContext)
        Dim objResponse As HttpListenerResponse = objContext.Response
        If objContext.Request.Headers("Authorization") <> mstrAuthorization Then
            objResponse.StatusCode = 401
            objResponse.AddHeader("WWW-Authenticate", "Basic realm=""ODM_TRANSFER""")
            Exit Sub
        End If

        If objContext.Request.HttpMethod = "GET" Then
            write(objResponse, 200, wsdl(objContext.Request.Url))
            Exit Sub
        End If

        Dim strBody As String
        Using objReader As New StreamReader(objContext.Request.InputStream, Encoding.UTF8)
            strBody = objReader.ReadToEnd()
        End Using
        Try
            Dim objRequest As New XmlDocument
            objRequest.XmlResolver = Nothing
            objRequest.LoadXml(strBody)
            Dim objCall As XmlNode = objRequest.SelectSingleNode("//*[local-name()='sendODM2']")
            If objCall Is Nothing Then Throw New ArgumentException("sendODM2 is the only operation.")
            Dim strFileName As String = Path.GetFileName(objCall.SelectSingleNode("*[local-name()='fileName']").InnerText)
            Dim strOdmData As String = objCall.SelectSingleNode("*[local-name()='odmData']").InnerText
            If strFileName.Length = 0 Then Throw New ArgumentException("fileName is empty.")

            Dim objOdm As New XmlDocument
            objOdm.XmlResolver = Nothing
            objOdm.LoadXml(strOdmData)
            File.WriteAllText(Path.Combine(mstrFolder, strFileName), strOdmData, New UTF8Encoding(False))

            write(objResponse, 200, "<?xml version=""1.0"" encoding=""utf-8""?>" & _
                  "<soap:Envelope xmlns:soap=""" & cSoapNamespace & """ xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" & _
                  "<soap:Body soap:encodingStyle=""http://schemas.xmlsoap.org/soap/encoding/""><tns:sendODM2Response xmlns:tns=""" & cServiceNamespace & """>" & _
                  "<result xsi:type=""xsd:string"">OK</result></tns:sendODM2Response></soap:Body></soap:Envelope>")
        Catch ex As Exception
            write(objResponse, 500, "<?xml version=""1.0"" encoding=""utf-8""?>" & _
                  "<soap:Envelope xmlns:soap=""" & cSoapNamespace & """><soap:Body><soap:Fault>" & _
                  "<faultcode>soap:Client</faultcode><faultstring>" & System.Security.SecurityElement.Escape(ex.Message) & "</faultstring>" & _
                  "</soap:Fault></soap:Body></soap:Envelope>")
        End Try
    End Sub

    Private Sub write(ByVal objResponse As HttpListenerResponse, ByVal intStatus As Integer, ByVal strText As String)
        Dim bytText() As Byte = Encoding.UTF8.GetBytes(strText)
        objResponse.StatusCode = intStatus
        objResponse.ContentType = "text/xml; charset=utf-8"
        objResponse.ContentLength64 = bytText.Length
        objResponse.OutputStream.Write(bytText, 0, bytText.Length)
    End Sub

    Private Function wsdl(ByVal objUrl As Uri) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & _
               "<definitions name=""Odm"" targetNamespace=""" & cServiceNamespace & """ xmlns=""http://schemas.xmlsoap.org/wsdl/"" xmlns:tns=""" & cServiceNamespace & """" & _
               " xmlns:soap=""http://schemas.xmlsoap.org/wsdl/soap/"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" & _
               "<message name=""sendODM2Request""><part name=""fileName"" type=""xsd:string""/><part name=""odmData"" type=""xsd:string""/></message>" & _
               "<message name=""sendODM2Response""><part name=""result"" type=""xsd:string""/></message>" & _
               "<portType name=""OdmIF""><operation name=""sendODM2""><input message=""tns:sendODM2Request""/><output message=""tns:sendODM2Response""/></operation></portType>" & _
               "<binding name=""OdmIFBinding"" type=""tns:OdmIF""><soap:binding style=""rpc"" transport=""http://schemas.xmlsoap.org/soap/http""/>" & _
               "<operation name=""sendODM2""><soap:operation soapAction=""""/>" & _
               "<input><soap:body use=""encoded"" namespace=""" & cServiceNamespace & """ encodingStyle=""http://schemas.xmlsoap.org/soap/encoding/""/></input>" & _
               "<output><soap:body use=""encoded"" namespace=""" & cServiceNamespace & """ encodingStyle=""http://schemas.xmlsoap.org/soap/encoding/""/></output>" & _
               "</operation></binding>" & _
               "<service name=""Odm""><port name=""OdmIFPort"" binding=""tns:OdmIFBinding""><soap:address location=""" & objUrl.GetLeftPart(UriPartial.Authority) & "/ODM_TRANSFER/Odm""/></port></service>" & _
               "</definitions>"
    End Function
End Class
