' A client-side SOAP proxy for a web service with four operations: adduser, isuserexist,
' getUserInfo and updateCounter. Each operation is offered both as a blocking call and as an
' event-based asynchronous call. Blocking calls pass their arguments, in order, to the inherited
' Invoke and cast element 0 of the returned array to the operation's result type. Async calls go
' through InvokeAsync with a cached per-operation callback, which wraps the outcome in the
' matching CompletedEventArgs class and raises the matching event. The shadowed Url and
' UseDefaultCredentials properties share a flag, so that default credentials turned on implicitly
' for a localhost endpoint are turned off again when the URL moves to another host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.calvatia.www
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks, one per operation, are created on the first async call and then
        ''' reused, so repeated calls do not allocate a new delegate each time.
        ''' </summary>
        Private adduserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private isuserexistOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUserInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateCounterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself turned default credentials on for a localhost
        ''' endpoint. Any explicit set of UseDefaultCredentials makes it true, and after that the
        ''' Url setter no longer touches credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Assigning through Me.Url runs the shadowed setter below, so the endpoint read from
        ''' application settings is subject to the same credential rule as any later change.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.CalvaTia.My.MySettings.Default.CalvaTia_com_calvatia_www_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the property set on the line above, because that setter
                ' marks the flag true; resetting it here records that the credentials were chosen
                ' implicitly rather than by the caller.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are only turned off when three things hold: the old URL is local,
                ' the caller never set credentials, and the new URL is not local. For example, an
                ' instance built for localhost:8080 starts with default credentials on; setting
                ' Url to another host turns them off, but only if the caller has not set
                ' UseDefaultCredentials in between.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly so the flag stays false; going through the
                    ' shadowed property would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this through the proxy always marks the choice as explicit, which stops the Url
        ''' setter from overriding it later.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event is raised on completion of its matching Async call and carries that
        ''' operation's typed CompletedEventArgs.
        ''' </summary>
        Public Event adduserCompleted As adduserCompletedEventHandler
        
        Public Event isuserexistCompleted As isuserexistCompletedEventHandler
        
        Public Event getUserInfoCompleted As getUserInfoCompletedEventHandler
        
        Public Event updateCounterCompleted As updateCounterCompletedEventHandler
        
        ''' <summary>
        ''' The proxy method is named adduser, but the attribute maps it to the wire request
        ''' myAddUser and response myAddUserResponse, with the result read from the myAddUserResult
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/myAddUser", RequestElementName:="myAddUser", RequestNamespace:="http://tempuri.org/", ResponseElementName:="myAddUserResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function adduser(ByVal email As String, ByVal sifre As String, ByVal AdiSoyadi As String, ByVal IlceID As Integer, ByVal FirmaAdi As String, ByVal Telefon As String, ByVal Cep As String, ByVal adres As String, ByVal Kullanim As Integer, ByVal Program As Byte, ByVal Lisansli As Boolean, ByVal Baslangic As Date) As <System.Xml.Serialization.XmlElementAttribute("myAddUserResult")> String
            ' Invoke looks up this class's method by the string name to read its SOAP attribute,
            ' so the string must match the method name exactly. The array order must also match
            ' the parameter order.
            Dim results() As Object = Me.Invoke("adduser", New Object() {email, sifre, AdiSoyadi, IlceID, FirmaAdi, Telefon, Cep, adres, Kullanim, Program, Lisansli, Baslangic})
            ' Under Option Strict Off, CType performs a late-bound conversion of element 0. A
            ' value of the wrong type fails here at run time, not at compile time.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means this call cannot be singled out later by CancelAsync.
        ''' </summary>
        Public Overloads Sub adduserAsync(ByVal email As String, ByVal sifre As String, ByVal AdiSoyadi As String, ByVal IlceID As Integer, ByVal FirmaAdi As String, ByVal Telefon As String, ByVal Cep As String, ByVal adres As String, ByVal Kullanim As Integer, ByVal Program As Byte, ByVal Lisansli As Boolean, ByVal Baslangic As Date)
            Me.adduserAsync(email, sifre, AdiSoyadi, IlceID, FirmaAdi, Telefon, Cep, adres, Kullanim, Program, Lisansli, Baslangic, Nothing)
        End Sub
        
        Public Overloads Sub adduserAsync(ByVal email As String, ByVal sifre As String, ByVal AdiSoyadi As String, ByVal IlceID As Integer, ByVal FirmaAdi As String, ByVal Telefon As String, ByVal Cep As String, ByVal adres As String, ByVal Kullanim As Integer, ByVal Program As Byte, ByVal Lisansli As Boolean, ByVal Baslangic As Date, ByVal userState As Object)
            If (Me.adduserOperationCompleted Is Nothing) Then
                Me.adduserOperationCompleted = AddressOf Me.OnadduserOperationCompleted
            End If
            ' InvokeAsync returns at once; the result arrives later through the cached callback,
            ' not through a return value.
            Me.InvokeAsync("adduser", New Object() {email, sifre, AdiSoyadi, IlceID, FirmaAdi, Telefon, Cep, adres, Kullanim, Program, Lisansli, Baslangic}, Me.adduserOperationCompleted, userState)
        End Sub
        
        Private Sub OnadduserOperationCompleted(ByVal arg As Object)
            ' In Visual Basic, adduserCompletedEvent is the hidden backing field of the event.
            ' When no handler is attached it is Nothing, and the completion result is dropped
            ' without building an event-args object.
            If (Not (Me.adduserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error, cancellation flag and userState of the underlying call are forwarded
                ' unchanged, so a handler can match the completion to the state it passed in.
                RaiseEvent adduserCompleted(Me, New adduserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/myisUserExist", RequestElementName:="myisUserExist", RequestNamespace:="http://tempuri.org/", ResponseElementName:="myisUserExistResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isuserexist(ByVal email As String) As <System.Xml.Serialization.XmlElementAttribute("myisUserExistResult")> Integer
            ' The Integer result comes from myisUserExistResult, and its meaning is defined by the
            ' service.
            Dim results() As Object = Me.Invoke("isuserexist", New Object() {email})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub isuserexistAsync(ByVal email As String)
            Me.isuserexistAsync(email, Nothing)
        End Sub
        
        Public Overloads Sub isuserexistAsync(ByVal email As String, ByVal userState As Object)
            If (Me.isuserexistOperationCompleted Is Nothing) Then
                Me.isuserexistOperationCompleted = AddressOf Me.OnisuserexistOperationCompleted
            End If
            Me.InvokeAsync("isuserexist", New Object() {email}, Me.isuserexistOperationCompleted, userState)
        End Sub
        
        Private Sub OnisuserexistOperationCompleted(ByVal arg As Object)
            If (Not (Me.isuserexistCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent isuserexistCompleted(Me, New isuserexistCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/mygetUserInfo", RequestElementName:="mygetUserInfo", RequestNamespace:="http://tempuri.org/", ResponseElementName:="mygetUserInfoResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUserInfo(ByVal email As String, ByVal sifre As String) As <System.Xml.Serialization.XmlElementAttribute("mygetUserInfoResult")> System.Data.DataTable
            ' The response is deserialized into a DataTable, which the cast assumes. A response
            ' that holds no element here would give Nothing rather than an empty table.
            Dim results() As Object = Me.Invoke("getUserInfo", New Object() {email, sifre})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub getUserInfoAsync(ByVal email As String, ByVal sifre As String)
            Me.getUserInfoAsync(email, sifre, Nothing)
        End Sub
        
        Public Overloads Sub getUserInfoAsync(ByVal email As String, ByVal sifre As String, ByVal userState As Object)
            If (Me.getUserInfoOperationCompleted Is Nothing) Then
                Me.getUserInfoOperationCompleted = AddressOf Me.OngetUserInfoOperationCompleted
            End If
            Me.InvokeAsync("getUserInfo", New Object() {email, sifre}, Me.getUserInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUserInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUserInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUserInfoCompleted(Me, New getUserInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/myupdateCounter", RequestElementName:="myupdateCounter", RequestNamespace:="http://tempuri.org/", ResponseElementName:="myupdateCounterResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateCounter(ByVal ID As String, ByVal Kullanim As String, ByVal Lisansli As Boolean, ByVal Baslangic As Date) As <System.Xml.Serialization.XmlElementAttribute("myupdateCounterResult")> Boolean
            ' Unlike adduser, Kullanim is sent here as a String, so callers must format it
            ' themselves before the call.
            Dim results() As Object = Me.Invoke("updateCounter", New Object() {ID, Kullanim, Lisansli, Baslangic})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub updateCounterAsync(ByVal ID As String, ByVal Kullanim As String, ByVal Lisansli As Boolean, ByVal Baslangic As Date)
            Me.updateCounterAsync(ID, Kullanim, Lisansli, Baslangic, Nothing)
        End Sub
        
        Public Overloads Sub updateCounterAsync(ByVal ID As String, ByVal Kullanim As String, ByVal Lisansli As Boolean, ByVal Baslangic As Date, ByVal userState As Object)
            If (Me.updateCounterOperationCompleted Is Nothing) Then
                Me.updateCounterOperationCompleted = AddressOf Me.OnupdateCounterOperationCompleted
            End If
            Me.InvokeAsync("updateCounter", New Object() {ID, Kullanim, Lisansli, Baslangic}, Me.updateCounterOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateCounterOperationCompleted(ByVal arg As Object)
            If (Not (Me.updateCounterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateCounterCompleted(Me, New updateCounterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base class cancels only the pending call started with this same userState object.
        ''' That call's completion then reports Cancelled, and reading its Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' A URL counts as local only if its host equals localhost (compared case-insensitively)
        ''' and its port is 1024 or higher. A Nothing or empty string counts as not local.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw. The exception then
            ' escapes from the constructor or from the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' For example, localhost:8080 gives true, while plain localhost uses port 80 for http,
            ' fails the port test and gives false. Another host on any port also gives false.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class adduserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw result array from the SOAP call; element 0 is the operation's return
        ''' value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' If the call failed, this rethrows its error wrapped in a
                ' TargetInvocationException. If the call was cancelled, it throws
                ' InvalidOperationException. Results is therefore never read in either case.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class isuserexistCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A null element 0 converts to 0 here rather than throwing, so callers cannot tell
                ' it apart from a real zero.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class getUserInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast yields Nothing when the service returned no table, so handlers should
                ' check the result before using it.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Partial Class updateCounterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A null element 0 converts to False here, which cannot be told apart from a real
                ' False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signatures for the four completion events; the sender is the Service1 instance that
    ''' started the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub adduserCompletedEventHandler(ByVal sender As Object, ByVal e As adduserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub isuserexistCompletedEventHandler(ByVal sender As Object, ByVal e As isuserexistCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getUserInfoCompletedEventHandler(ByVal sender As Object, ByVal e As getUserInfoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub updateCounterCompletedEventHandler(ByVal sender As Object, ByVal e As updateCounterCompletedEventArgs)
    
End Namespace
