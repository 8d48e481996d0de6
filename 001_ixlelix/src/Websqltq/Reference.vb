Option Strict On
Option Explicit On


Namespace Websqltq
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://10.6.97.60")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks, one per web method. Each is created on the first asynchronous call
        ''' of its method, reused for every later call, and forwards to the matching
        ''' On...OperationCompleted method below.
        ''' </summary>
        Private TQDATATABLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private JXDATATABLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private READ_tableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DELETABLEOperationCompleted As System.Threading.SendOrPostCallback
        
        Private INSERTTABLEOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once UseDefaultCredentials was written through the property below, or when the
        ''' constructor found a non-local URL. It stays False only while the constructor alone
        ''' turned credentials on for a local URL, and the Url setter reads it to decide whether a
        ''' URL change may turn them off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below, not the base setter
            ' directly.
            Me.Url = My.MySettings.Default.教学平台_Websqltq_Service1
            ' For a localhost URL on port 1024 or higher, default credentials are switched on
            ' automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The assignment just above went through the shadowing property, which set the
                ' flag to True. Resetting it here marks the credentials as implicit, so the Url
                ' setter may still remove them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other URL counts as explicit, so a later Url change never clears credentials
                ' on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials only when all three conditions hold: the current URL
                ' is local, the credentials were turned on implicitly by the constructor, and the
                ' new URL is not local. Example: a proxy built with a localhost URL on port 8080
                ' and then pointed at a remote host stops sending default credentials. Had the
                ' caller set UseDefaultCredentials itself, the flag would be True and they would
                ' stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written through MyBase so the flag stays False, unlike a write through the
                    ' shadowing property.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The URL is stored whatever the outcome of the check above.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any explicit write, even of False, marks the setting as chosen by the caller, so
                ' the Url setter will not override it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event TQDATATABLCompleted As TQDATATABLCompletedEventHandler
        
        '''<remarks/>
        Public Event JXDATATABLCompleted As JXDATATABLCompletedEventHandler
        
        '''<remarks/>
        Public Event READ_tableCompleted As READ_tableCompletedEventHandler
        
        '''<remarks/>
        Public Event DELETABLECompleted As DELETABLECompletedEventHandler
        
        '''<remarks/>
        Public Event INSERTTABLECompleted As INSERTTABLECompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://10.6.97.60/TQDATATABL", RequestNamespace:="http://10.6.97.60", ResponseNamespace:="http://10.6.97.60", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TQDATATABL(ByVal NEWJXROW As System.Data.DataTable, ByVal dataname As String, ByVal myadddata As Boolean) As Boolean
            ' Invoke sends the SOAP request and blocks until the reply arrives. The name must
            ' match this method's SoapDocumentMethod action. The array must list the arguments in
            ' the order of this method's parameters, because the base class maps them by position.
            ' A SOAP fault from the server surfaces here as an exception.
            Dim results() As Object = Me.Invoke("TQDATATABL", New Object() {NEWJXROW, dataname, myadddata})
            ' Element 0 of the reply holds the web method's return value; CType converts it from
            ' Object, and a Nothing element becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TQDATATABLAsync(ByVal NEWJXROW As System.Data.DataTable, ByVal dataname As String, ByVal myadddata As Boolean)
            ' Forwards with a Nothing userState, so the completion event's UserState is Nothing.
            Me.TQDATATABLAsync(NEWJXROW, dataname, myadddata, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TQDATATABLAsync(ByVal NEWJXROW As System.Data.DataTable, ByVal dataname As String, ByVal myadddata As Boolean, ByVal userState As Object)
            ' The callback is created once and kept in the field, so repeated calls reuse the same
            ' delegate.
            If (Me.TQDATATABLOperationCompleted Is Nothing) Then
                Me.TQDATATABLOperationCompleted = AddressOf Me.OnTQDATATABLOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives or the call fails, the base
            ' class hands an InvokeCompletedEventArgs to the callback on the synchronization
            ' context that was current when the call started, which is the UI thread for a call
            ' made from a form.
            Me.InvokeAsync("TQDATATABL", New Object() {NEWJXROW, dataname, myadddata}, Me.TQDATATABLOperationCompleted, userState)
        End Sub
        
        Private Sub OnTQDATATABLOperationCompleted(ByVal arg As Object)
            ' TQDATATABLCompletedEvent is the hidden delegate field behind the event; with no
            ' handler attached, the reply is dropped without building event args.
            If (Not (Me.TQDATATABLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Repackages the base-class results, error, cancel flag and userState into typed
                ' args whose Result property unwraps element 0.
                RaiseEvent TQDATATABLCompleted(Me, New TQDATATABLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://10.6.97.60/JXDATATABL", RequestNamespace:="http://10.6.97.60", ResponseNamespace:="http://10.6.97.60", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function JXDATATABL(ByVal NEWJXROW As System.Data.DataTable, ByVal dataname As String, ByVal myadddata As Boolean) As Boolean
            ' Same request shape as TQDATATABL (a DataTable, a name and a Boolean flag), sent
            ' under the JXDATATABL action.
            Dim results() As Object = Me.Invoke("JXDATATABL", New Object() {NEWJXROW, dataname, myadddata})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub JXDATATABLAsync(ByVal NEWJXROW As System.Data.DataTable, ByVal dataname As String, ByVal myadddata As Boolean)
            Me.JXDATATABLAsync(NEWJXROW, dataname, myadddata, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub JXDATATABLAsync(ByVal NEWJXROW As System.Data.DataTable, ByVal dataname As String, ByVal myadddata As Boolean, ByVal userState As Object)
            If (Me.JXDATATABLOperationCompleted Is Nothing) Then
                ' Lazy callback set-up, as in TQDATATABLAsync.
                Me.JXDATATABLOperationCompleted = AddressOf Me.OnJXDATATABLOperationCompleted
            End If
            Me.InvokeAsync("JXDATATABL", New Object() {NEWJXROW, dataname, myadddata}, Me.JXDATATABLOperationCompleted, userState)
        End Sub
        
        Private Sub OnJXDATATABLOperationCompleted(ByVal arg As Object)
            ' Returns without raising anything when no handler is subscribed to
            ' JXDATATABLCompleted.
            If (Not (Me.JXDATATABLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent JXDATATABLCompleted(Me, New JXDATATABLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://10.6.97.60/READ_table", RequestNamespace:="http://10.6.97.60", ResponseNamespace:="http://10.6.97.60", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function READ_table(ByVal dataname As String, ByVal OBJLOCASTR As String) As System.Data.DataTable
            ' Sends only two strings; the server's reply is deserialized into a DataTable.
            Dim results() As Object = Me.Invoke("READ_table", New Object() {dataname, OBJLOCASTR})
            ' A Nothing element casts to Nothing, so callers can receive no table at all as well
            ' as an empty one.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        '''<remarks/>
        Public Overloads Sub READ_tableAsync(ByVal dataname As String, ByVal OBJLOCASTR As String)
            Me.READ_tableAsync(dataname, OBJLOCASTR, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub READ_tableAsync(ByVal dataname As String, ByVal OBJLOCASTR As String, ByVal userState As Object)
            If (Me.READ_tableOperationCompleted Is Nothing) Then
                ' Same lazy set-up, bound to the READ_table completion handler.
                Me.READ_tableOperationCompleted = AddressOf Me.OnREAD_tableOperationCompleted
            End If
            Me.InvokeAsync("READ_table", New Object() {dataname, OBJLOCASTR}, Me.READ_tableOperationCompleted, userState)
        End Sub
        
        Private Sub OnREAD_tableOperationCompleted(ByVal arg As Object)
            If (Not (Me.READ_tableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the table through their DataTable-typed Result.
                RaiseEvent READ_tableCompleted(Me, New READ_tableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://10.6.97.60/DELETABLE", RequestNamespace:="http://10.6.97.60", ResponseNamespace:="http://10.6.97.60", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DELETABLE(ByVal dataname As String, ByVal OBJLOCASTR As String) As Boolean
            ' Takes the same two string arguments as READ_table but answers with a Boolean instead
            ' of a table.
            Dim results() As Object = Me.Invoke("DELETABLE", New Object() {dataname, OBJLOCASTR})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DELETABLEAsync(ByVal dataname As String, ByVal OBJLOCASTR As String)
            Me.DELETABLEAsync(dataname, OBJLOCASTR, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DELETABLEAsync(ByVal dataname As String, ByVal OBJLOCASTR As String, ByVal userState As Object)
            If (Me.DELETABLEOperationCompleted Is Nothing) Then
                ' Created on the first DELETABLEAsync call only.
                Me.DELETABLEOperationCompleted = AddressOf Me.OnDELETABLEOperationCompleted
            End If
            Me.InvokeAsync("DELETABLE", New Object() {dataname, OBJLOCASTR}, Me.DELETABLEOperationCompleted, userState)
        End Sub
        
        Private Sub OnDELETABLEOperationCompleted(ByVal arg As Object)
            ' Skips building args when nothing listens to DELETABLECompleted.
            If (Not (Me.DELETABLECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DELETABLECompleted(Me, New DELETABLECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://10.6.97.60/INSERTTABLE", RequestNamespace:="http://10.6.97.60", ResponseNamespace:="http://10.6.97.60", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function INSERTTABLE(ByVal dataname As String, ByVal OBJLOCASTR As String) As Boolean
            ' Same two-string signature as DELETABLE, sent under the INSERTTABLE action.
            Dim results() As Object = Me.Invoke("INSERTTABLE", New Object() {dataname, OBJLOCASTR})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub INSERTTABLEAsync(ByVal dataname As String, ByVal OBJLOCASTR As String)
            Me.INSERTTABLEAsync(dataname, OBJLOCASTR, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub INSERTTABLEAsync(ByVal dataname As String, ByVal OBJLOCASTR As String, ByVal userState As Object)
            If (Me.INSERTTABLEOperationCompleted Is Nothing) Then
                ' Created on the first INSERTTABLEAsync call only.
                Me.INSERTTABLEOperationCompleted = AddressOf Me.OnINSERTTABLEOperationCompleted
            End If
            Me.InvokeAsync("INSERTTABLE", New Object() {dataname, OBJLOCASTR}, Me.INSERTTABLEOperationCompleted, userState)
        End Sub
        
        Private Sub OnINSERTTABLEOperationCompleted(ByVal arg As Object)
            ' Skips building args when nothing listens to INSERTTABLECompleted.
            If (Not (Me.INSERTTABLECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent INSERTTABLECompleted(Me, New INSERTTABLECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call started with this userState. Its completed
            ' event is still raised, with Cancelled set to True, so reading Result in that handler
            ' throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL, or the String.Empty instance itself, counts as not local before any
            ' parsing; Is compares references, not contents.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, and that
            ' exception then propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class TQDATATABLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array taken from InvokeCompletedEventArgs.Results; element 0 is the web
        ''' method's return value, read only after the error check in Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, cancel flag and userState, which
            ' RaiseExceptionIfNecessary and the UserState property use.
            MyBase.New(exception, cancelled, userState)
            ' Stores the caller's array reference as passed; no copy is made.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws InvalidOperationException if the call was cancelled, or a
                ' TargetInvocationException wrapping Error if it failed, so only a completed call
                ' reaches the read below.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is TQDATATABL's Boolean return value.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class JXDATATABLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as TQDATATABLCompletedEventArgs: the reply array kept for Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Error and cancellation are raised before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is JXDATATABL's Boolean return value.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class READ_tableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array whose element 0 is the table returned by READ_table.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                ' Throws first on error or cancellation, so a handler has to check e.Error and
                ' e.Cancelled before reading Result, or catch the exception.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to DataTable; a reply of any other type throws
                ' InvalidCastException.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class
    
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub READ_tableCompletedEventHandler(ByVal sender As Object, ByVal e As READ_tableCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub TQDATATABLCompletedEventHandler(ByVal sender As Object, ByVal e As TQDATATABLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub JXDATATABLCompletedEventHandler(ByVal sender As Object, ByVal e As JXDATATABLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DELETABLECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array until Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build it. The caller passes the reply array,
        ''' error and cancel flag of the finished call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array reference is kept as passed; no copy is made.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws if the call failed or was cancelled, wrapping any error in a
                ' TargetInvocationException. It must stay before the read below, so that
                ' results(0) is only read after a call that completed.
                Me.RaiseExceptionIfNecessary
                ' Element 0 holds the web method's Boolean return value. With Option Strict Off, a
                ' Nothing element converts to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub DELETABLECompletedEventHandler(ByVal sender As Object, ByVal e As DELETABLECompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class INSERTTABLECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array whose element 0 is INSERTTABLE's Boolean result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept as passed, for Result to read after the error check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Same check as in DELETABLECompletedEventArgs: a failed or cancelled insert
                ' throws here instead of returning a value.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is INSERTTABLE's Boolean return value; a Nothing element becomes
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub INSERTTABLECompletedEventHandler(ByVal sender As Object, ByVal e As INSERTTABLECompletedEventArgs)
    
End Namespace
