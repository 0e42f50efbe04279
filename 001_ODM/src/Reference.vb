' A SOAP client for a remote transfer service that takes a file name and a data string and returns
' a string result. Callers either block on sendODM2 or call sendODM2Async and handle the
' sendODM2Completed event. The async path routes the raw InvokeCompletedEventArgs through one
' cached callback, which wraps them in a typed event-args object. The Url and
' UseDefaultCredentials wrappers share a flag so that default credentials switched on for a local
' URL are switched off again when the client moves to a remote one.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace OdmService

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub sendODMCompletedEventHandler(ByVal sender As Object, ByVal e As sendODMCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class sendODMCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The service's returned values, in response order; only element 0 is ever read.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws the stored error, or a cancellation error, before results is touched, so
                ' Result yields a value only for a call that completed normally.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub wsdl_test1CompletedEventHandler(ByVal sender As Object, ByVal e As wsdl_test1CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class wsdl_test1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Same pattern as the Boolean variant above, but for an operation whose single return
        ''' value is a string.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
End Namespace

Namespace OdmSv

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="OdmIFBinding", [Namespace]:="https://203.0.113.10/ODM_TRANSFER")> _
    Public Class Odm
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first async call and then reused for every later one.
        ''' </summary>
        Private sendODM2OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials, or when the constructor found a
        ''' non-local URL; it decides whether a later Url change may reset credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' Assigning through the shadowed Url runs its setter, and IsLocalFileSystemWebService
            ' will throw if the configured value is not an absolute URI.
            Me.Url = Global.ODM.My.MySettings.Default.ODM_OdmSv_Odm
            ' A local URL turns default credentials on but leaves them marked as implied, so the
            ' Url setter can undo them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    MyBase.UseDefaultCredentials = False
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        Public Event sendODM2Completed As sendODM2CompletedEventHandler

        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="https://203.0.113.10/ODM_TRANSFER", ResponseNamespace:="https://203.0.113.10/ODM_TRANSFER")> _
        Public Function sendODM2(ByVal fileName As String, ByVal odmData As String) As <System.Xml.Serialization.SoapElementAttribute("result")> String
            ' Arguments are sent in declared order under SOAP RPC encoding, and element 0 of the
            ' reply is the element named result.
            Dim results() As Object = Me.Invoke("sendODM2", New Object() {fileName, odmData})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub sendODM2Async(ByVal fileName As String, ByVal odmData As String)
            ' With a Nothing user state, CancelAsync cannot target this particular call.
            Me.sendODM2Async(fileName, odmData, Nothing)
        End Sub

        Public Overloads Sub sendODM2Async(ByVal fileName As String, ByVal odmData As String, ByVal userState As Object)
            If (Me.sendODM2OperationCompleted Is Nothing) Then
                Me.sendODM2OperationCompleted = AddressOf Me.OnsendODM2OperationCompleted
            End If
            Me.InvokeAsync("sendODM2", New Object() {fileName, odmData}, Me.sendODM2OperationCompleted, userState)
        End Sub

        Private Sub OnsendODM2OperationCompleted(ByVal arg As Object)
            ' sendODM2CompletedEvent is the event's backing delegate; with no handlers attached,
            ' no event args are built.
            If (Not (Me.sendODM2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged, so a
                ' failure surfaces only when the handler reads Result.
                RaiseEvent sendODM2Completed(Me, New sendODM2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Pass the same userState that was given to sendODM2Async.
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                ' A missing URL is treated as not local, so the credential logic leaves it alone.
                Return False
            End If
            ' Throws for relative or malformed URLs.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub sendODM2CompletedEventHandler(ByVal sender As Object, ByVal e As sendODM2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class sendODM2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Any exception from the call is raised here, when the handler reads Result, not
                ' when the event is raised.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
End Namespace
