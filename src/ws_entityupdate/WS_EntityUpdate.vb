Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws_entityupdate
    
    ''' <summary>
    ''' A SOAP client proxy. Each web method has a blocking call that returns the first element of
    ''' Invoke's result array. It also has an event-based asynchronous pair that starts the call and
    ''' later raises the matching Completed event.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WS_EntityUpdateSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class WS_EntityUpdate
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each web method has its own completion callback. It is created on that method's first
        ''' asynchronous call and reused afterwards.
        ''' </summary>
        Private CheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSQLCommandOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVellaTix_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen credentials, or when the starting address is not local.
        ''' While it is false, the Url setter may still switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The address is read from the application settings, so changing the endpoint needs no
            ' rebuild.
            Me.Url = My.MySettings.Default.VellaTix_ws_entityupdate_WS_EntityUpdate
            ' For a localhost address on a high port, the current Windows credentials are sent by
            ' default. They are marked as not chosen explicitly, so moving to another host can
            ' undo this.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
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
                ' Default credentials are dropped only when all three conditions hold: the old
                ' address is local, the caller never set credentials, and the new address is not
                ' local. For example, moving from localhost on port 8080 to a remote host turns
                ' them off, while a caller who set UseDefaultCredentials keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Assigned through MyBase so that the flag stays false and this change is not
                    ' taken for an explicit choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment through this property, true or false, counts as explicit and
                ' stops the Url setter from changing it later.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only for calls started with CheckAsync; the synchronous Check returns its table
        ''' directly.
        ''' </summary>
        Public Event CheckCompleted As CheckCompletedEventHandler
        
        Public Event GetSQLCommandCompleted As GetSQLCommandCompletedEventHandler
        
        Public Event GetVellaTix_VersionCompleted As GetVellaTix_VersionCompletedEventHandler
        
        Public Event CheckLoginCompleted As CheckLoginCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Check", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check(ByVal usr As String, ByVal pwd As String, ByVal DT_EC As Data.LibraryVersionDataTable) As Data.Q_LibraryVersionDataTable
            ' Invoke serializes the three arguments into the request in this order. The reply's
            ' single return part is at index 0 and is cast to the result table type.
            Dim results() As Object = Me.Invoke("Check", New Object() {usr, pwd, DT_EC})
            Return CType(results(0),Data.Q_LibraryVersionDataTable)
        End Function
        
        Public Overloads Sub CheckAsync(ByVal usr As String, ByVal pwd As String, ByVal DT_EC As Data.LibraryVersionDataTable)
            Me.CheckAsync(usr, pwd, DT_EC, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is handed back in the completion event and identifies this call to
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub CheckAsync(ByVal usr As String, ByVal pwd As String, ByVal DT_EC As Data.LibraryVersionDataTable, ByVal userState As Object)
            If (Me.CheckOperationCompleted Is Nothing) Then
                Me.CheckOperationCompleted = AddressOf Me.OnCheckOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback runs through the synchronization context
            ' captured when the call starts, so in a Windows Forms application the Completed event
            ' arrives on the UI thread.
            Me.InvokeAsync("Check", New Object() {usr, pwd, DT_EC}, Me.CheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckOperationCompleted(ByVal arg As Object)
            ' CheckCompletedEvent is the backing field Visual Basic generates for the event. When
            ' no handler is attached, the result is discarded without building event arguments.
            If (Not (Me.CheckCompletedEvent) Is Nothing) Then
                ' The results array, error, cancel flag and user state from the base class are
                ' passed on unchanged in the typed event arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckCompleted(Me, New CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSQLCommand", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSQLCommand(ByVal usr As String, ByVal pwd As String, ByVal IdLibraryVersion As Integer) As Data.LibraryVersionSQLDataTable
            ' Same pattern as Check: the credentials and the library version id are sent, and
            ' element 0 is cast to the SQL command table.
            Dim results() As Object = Me.Invoke("GetSQLCommand", New Object() {usr, pwd, IdLibraryVersion})
            Return CType(results(0),Data.LibraryVersionSQLDataTable)
        End Function
        
        Public Overloads Sub GetSQLCommandAsync(ByVal usr As String, ByVal pwd As String, ByVal IdLibraryVersion As Integer)
            Me.GetSQLCommandAsync(usr, pwd, IdLibraryVersion, Nothing)
        End Sub
        
        Public Overloads Sub GetSQLCommandAsync(ByVal usr As String, ByVal pwd As String, ByVal IdLibraryVersion As Integer, ByVal userState As Object)
            If (Me.GetSQLCommandOperationCompleted Is Nothing) Then
                Me.GetSQLCommandOperationCompleted = AddressOf Me.OnGetSQLCommandOperationCompleted
            End If
            ' Same start-and-callback sequence as CheckAsync, with its own cached callback, so the
            ' two operations raise separate events.
            Me.InvokeAsync("GetSQLCommand", New Object() {usr, pwd, IdLibraryVersion}, Me.GetSQLCommandOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSQLCommandOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSQLCommandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSQLCommandCompleted(Me, New GetSQLCommandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetVellaTix_Version", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVellaTix_Version() As String
            ' New Object(-1) {} is a zero-length array, because this web method takes no
            ' parameters.
            Dim results() As Object = Me.Invoke("GetVellaTix_Version", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetVellaTix_VersionAsync()
            Me.GetVellaTix_VersionAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetVellaTix_VersionAsync(ByVal userState As Object)
            If (Me.GetVellaTix_VersionOperationCompleted Is Nothing) Then
                Me.GetVellaTix_VersionOperationCompleted = AddressOf Me.OnGetVellaTix_VersionOperationCompleted
            End If
            ' The empty argument array is passed again; only the callback and userState
            ' distinguish this call.
            Me.InvokeAsync("GetVellaTix_Version", New Object(-1) {}, Me.GetVellaTix_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVellaTix_VersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVellaTix_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVellaTix_VersionCompleted(Me, New GetVellaTix_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckLogin(ByVal usr As String, ByVal pwd As String) As Boolean
            Dim results() As Object = Me.Invoke("CheckLogin", New Object() {usr, pwd})
            ' The reply's element 0 is unboxed to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CheckLoginAsync(ByVal usr As String, ByVal pwd As String)
            Me.CheckLoginAsync(usr, pwd, Nothing)
        End Sub
        
        Public Overloads Sub CheckLoginAsync(ByVal usr As String, ByVal pwd As String, ByVal userState As Object)
            If (Me.CheckLoginOperationCompleted Is Nothing) Then
                Me.CheckLoginOperationCompleted = AddressOf Me.OnCheckLoginOperationCompleted
            End If
            ' Only the user name and password are sent; the Boolean answer arrives in
            ' CheckLoginCompleted.
            Me.InvokeAsync("CheckLogin", New Object() {usr, pwd}, Me.CheckLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckLoginCompleted(Me, New CheckLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels a pending asynchronous call that was started with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address points to a local service. Nothing or an empty string gives
        ''' False; otherwise the host must be localhost in any letter case and the port at least
        ''' 1024. For example, localhost on port 8080 is local, localhost on port 80 is not, and any
        ''' other host is not.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw. The exception
            ' reaches whoever was setting Url or constructing the proxy.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
