' Calls a SOAP web service over HTTP and exposes seven remote operations, each in a blocking form
' and an event-based asynchronous form. A blocking call packs its arguments into an object array
' in declared order and passes it to the base protocol's Invoke along with the operation name. It
' then casts the first returned element to the result type. An asynchronous call caches one
' completion callback per operation, starts InvokeAsync with an optional userState, and on
' completion wraps the outcome in that operation's event-args class, whose Result property
' rethrows any failure. The shadowed Url and UseDefaultCredentials share one flag: default
' credentials turned on for a local endpoint are dropped when the endpoint moves elsewhere, unless
' the caller set them deliberately.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    ''' <summary>
    ''' Each public operation maps to the SOAP action and wrapped literal message named in its
    ''' attribute. With the wrapped style, the XML element names sent to the server come from the
    ''' method's parameter names, so renaming a parameter changes the request the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This field and the six that follow hold one SendOrPostCallback per operation. Each stays
        ''' Nothing until that operation's first asynchronous call, which builds the delegate and
        ''' stores it for reuse.
        ''' </summary>
        Private UpdateURLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private consultarAbonadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private grabarTarjetaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private borrarCodTarjetaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ComprobarTarjetaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ComprobarAbonadoTieneTarjetaAsignadaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePTOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself turned default credentials on for a local
        ''' endpoint. It becomes True once the caller assigns UseDefaultCredentials, or when the
        ''' constructor finds a non-local URL. The Url setter reads it to decide whether to undo the
        ''' constructor's choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigns through Me.Url rather than MyBase.Url, so the shadowed setter below runs its
            ' credential check on the endpoint read from application settings as well.
            Me.Url = My.MySettings.Default.prCALRAZO13Mv2_servicio_Service1
            ' Example: a configured endpoint on host localhost, port 8080, counts as local, so
            ' requests carry default credentials. An endpoint on any other host, or on localhost
            ' port 80, takes the Else branch and leaves credentials at the base default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Marks the credential choice as settled for a non-local endpoint, so no later Url
                ' change alters UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property rather than overriding it. Code that holds this object
        ''' through a SoapHttpClientProtocol-typed reference sets the base Url directly and bypasses
        ''' the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property, not the shadowed one, so the flag stays False and
                    ' a later return to a local URL does not count as a caller choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed so that any caller assignment, even one repeating the current value, is
        ''' recorded as explicit and therefore survives later Url changes.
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
        
        '''<remarks/>
        Public Event UpdateURLCompleted As UpdateURLCompletedEventHandler
        
        '''<remarks/>
        Public Event consultarAbonadoCompleted As consultarAbonadoCompletedEventHandler
        
        '''<remarks/>
        Public Event grabarTarjetaCompleted As grabarTarjetaCompletedEventHandler
        
        '''<remarks/>
        Public Event borrarCodTarjetaCompleted As borrarCodTarjetaCompletedEventHandler
        
        '''<remarks/>
        Public Event ComprobarTarjetaCompleted As ComprobarTarjetaCompletedEventHandler
        
        '''<remarks/>
        Public Event ComprobarAbonadoTieneTarjetaAsignadaCompleted As ComprobarAbonadoTieneTarjetaAsignadaCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdatePTCompleted As UpdatePTCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateURL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateURL(ByVal URL As String, ByVal id As Long, ByVal codigo As String, ByVal password As String, ByVal publicidad As String, ByVal TIPO As String) As String
            ' Blocks until the response arrives. A SOAP fault or transport error comes out of
            ' Invoke as an exception, not as a return value. The array order must match the
            ' parameter order of the remote operation.
            Dim results() As Object = Me.Invoke("UpdateURL", New Object() {URL, id, codigo, password, publicidad, TIPO})
            ' The reply is returned as text with no client-side parsing. A Nothing element casts
            ' to a Nothing String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateURLAsync(ByVal URL As String, ByVal id As Long, ByVal codigo As String, ByVal password As String, ByVal publicidad As String, ByVal TIPO As String)
            ' Passes Nothing as userState. To be able to cancel this particular call through
            ' CancelAsync, use the overload that takes a userState.
            Me.UpdateURLAsync(URL, id, codigo, password, publicidad, TIPO, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateURLAsync(ByVal URL As String, ByVal id As Long, ByVal codigo As String, ByVal password As String, ByVal publicidad As String, ByVal TIPO As String, ByVal userState As Object)
            ' Builds the delegate on first use only, so every later UpdateURLAsync reuses the same
            ' callback instance.
            If (Me.UpdateURLOperationCompleted Is Nothing) Then
                Me.UpdateURLOperationCompleted = AddressOf Me.OnUpdateURLOperationCompleted
            End If
            ' Returns at once. The base class later posts the completion to
            ' OnUpdateURLOperationCompleted through an AsyncOperation tied to the calling thread's
            ' synchronization context.
            Me.InvokeAsync("UpdateURL", New Object() {URL, id, codigo, password, publicidad, TIPO}, Me.UpdateURLOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateURLOperationCompleted(ByVal arg As Object)
            ' UpdateURLCompletedEvent is the hidden backing field Visual Basic declares for the
            ' event. When no handler is attached, no event args are built and the outcome of the
            ' call is dropped.
            If (Not (Me.UpdateURLCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs. Its Results array is the same
                ' one Invoke would return, while Error or Cancelled carry a failure instead.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the outcome into the typed args without touching Results, so a failed
                ' call throws nothing here; the exception appears only when a handler reads
                ' Result.
                RaiseEvent UpdateURLCompleted(Me, New UpdateURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/consultarAbonado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function consultarAbonado(ByVal codigo As Long, ByVal codInstalacion As Integer, ByVal password As String) As String
            ' codigo travels as a Long here but as an Integer in grabarTarjeta, so the two
            ' operations accept different ranges for it.
            Dim results() As Object = Me.Invoke("consultarAbonado", New Object() {codigo, codInstalacion, password})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub consultarAbonadoAsync(ByVal codigo As Long, ByVal codInstalacion As Integer, ByVal password As String)
            ' Starts the call with Nothing as userState, which leaves the caller no state object
            ' to pass to CancelAsync for it.
            Me.consultarAbonadoAsync(codigo, codInstalacion, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub consultarAbonadoAsync(ByVal codigo As Long, ByVal codInstalacion As Integer, ByVal password As String, ByVal userState As Object)
            ' Same lazy, one-time callback setup as the other asynchronous operations.
            If (Me.consultarAbonadoOperationCompleted Is Nothing) Then
                Me.consultarAbonadoOperationCompleted = AddressOf Me.OnconsultarAbonadoOperationCompleted
            End If
            ' Several asynchronous calls on this object may be pending at once. Their completions
            ' are told apart only by the userState each one carried.
            Me.InvokeAsync("consultarAbonado", New Object() {codigo, codInstalacion, password}, Me.consultarAbonadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnconsultarAbonadoOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to consultarAbonadoCompleted.
            If (Not (Me.consultarAbonadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent consultarAbonadoCompleted(Me, New consultarAbonadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/grabarTarjeta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function grabarTarjeta(ByVal codigo As Integer, ByVal codInstalacion As Integer, ByVal codTarjeta As String, ByVal password As String) As String
            ' codigo is an Integer here, so a code above Integer.MaxValue, which consultarAbonado
            ' accepts as a Long, cannot be passed to this operation.
            Dim results() As Object = Me.Invoke("grabarTarjeta", New Object() {codigo, codInstalacion, codTarjeta, password})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub grabarTarjetaAsync(ByVal codigo As Integer, ByVal codInstalacion As Integer, ByVal codTarjeta As String, ByVal password As String)
            ' Forwards with Nothing as userState.
            Me.grabarTarjetaAsync(codigo, codInstalacion, codTarjeta, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub grabarTarjetaAsync(ByVal codigo As Integer, ByVal codInstalacion As Integer, ByVal codTarjeta As String, ByVal password As String, ByVal userState As Object)
            ' Callback created once and then reused for every grabarTarjeta asynchronous call.
            If (Me.grabarTarjetaOperationCompleted Is Nothing) Then
                Me.grabarTarjetaOperationCompleted = AddressOf Me.OngrabarTarjetaOperationCompleted
            End If
            ' Argument order codigo, codInstalacion, codTarjeta, password must match the remote
            ' parameter order, as in the blocking grabarTarjeta.
            Me.InvokeAsync("grabarTarjeta", New Object() {codigo, codInstalacion, codTarjeta, password}, Me.grabarTarjetaOperationCompleted, userState)
        End Sub
        
        Private Sub OngrabarTarjetaOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to grabarTarjetaCompleted.
            If (Not (Me.grabarTarjetaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent grabarTarjetaCompleted(Me, New grabarTarjetaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/borrarCodTarjeta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function borrarCodTarjeta(ByVal codtarjeta As String, ByVal password As String) As String
            ' Sends only the codtarjeta and password values; no subscriber or installation code is
            ' involved in this operation.
            Dim results() As Object = Me.Invoke("borrarCodTarjeta", New Object() {codtarjeta, password})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub borrarCodTarjetaAsync(ByVal codtarjeta As String, ByVal password As String)
            Me.borrarCodTarjetaAsync(codtarjeta, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub borrarCodTarjetaAsync(ByVal codtarjeta As String, ByVal password As String, ByVal userState As Object)
            ' Callback created once per proxy instance for borrarCodTarjeta.
            If (Me.borrarCodTarjetaOperationCompleted Is Nothing) Then
                Me.borrarCodTarjetaOperationCompleted = AddressOf Me.OnborrarCodTarjetaOperationCompleted
            End If
            Me.InvokeAsync("borrarCodTarjeta", New Object() {codtarjeta, password}, Me.borrarCodTarjetaOperationCompleted, userState)
        End Sub
        
        Private Sub OnborrarCodTarjetaOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to borrarCodTarjetaCompleted.
            If (Not (Me.borrarCodTarjetaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent borrarCodTarjetaCompleted(Me, New borrarCodTarjetaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ComprobarTarjeta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ComprobarTarjeta(ByVal codtarjeta As String, ByVal password As String) As Boolean
            ' The same two arguments as borrarCodTarjeta, but the reply is read as a Boolean
            ' rather than text.
            Dim results() As Object = Me.Invoke("ComprobarTarjeta", New Object() {codtarjeta, password})
            ' Under Option Strict Off, a Nothing element converts to False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ComprobarTarjetaAsync(ByVal codtarjeta As String, ByVal password As String)
            Me.ComprobarTarjetaAsync(codtarjeta, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ComprobarTarjetaAsync(ByVal codtarjeta As String, ByVal password As String, ByVal userState As Object)
            ' Callback created once per proxy instance for ComprobarTarjeta.
            If (Me.ComprobarTarjetaOperationCompleted Is Nothing) Then
                Me.ComprobarTarjetaOperationCompleted = AddressOf Me.OnComprobarTarjetaOperationCompleted
            End If
            Me.InvokeAsync("ComprobarTarjeta", New Object() {codtarjeta, password}, Me.ComprobarTarjetaOperationCompleted, userState)
        End Sub
        
        Private Sub OnComprobarTarjetaOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to ComprobarTarjetaCompleted.
            If (Not (Me.ComprobarTarjetaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ComprobarTarjetaCompleted(Me, New ComprobarTarjetaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ComprobarAbonadoTieneTarjetaAsignada", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ComprobarAbonadoTieneTarjetaAsignada(ByVal codabonado As Long, ByVal codInstalacion As Integer, ByVal password As String) As Boolean
            ' codabonado is a Long, matching the width consultarAbonado uses for its code.
            Dim results() As Object = Me.Invoke("ComprobarAbonadoTieneTarjetaAsignada", New Object() {codabonado, codInstalacion, password})
            ' Boolean cast, so a Nothing element reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ComprobarAbonadoTieneTarjetaAsignadaAsync(ByVal codabonado As Long, ByVal codInstalacion As Integer, ByVal password As String)
            Me.ComprobarAbonadoTieneTarjetaAsignadaAsync(codabonado, codInstalacion, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ComprobarAbonadoTieneTarjetaAsignadaAsync(ByVal codabonado As Long, ByVal codInstalacion As Integer, ByVal password As String, ByVal userState As Object)
            ' Callback created once per proxy instance for this operation.
            If (Me.ComprobarAbonadoTieneTarjetaAsignadaOperationCompleted Is Nothing) Then
                Me.ComprobarAbonadoTieneTarjetaAsignadaOperationCompleted = AddressOf Me.OnComprobarAbonadoTieneTarjetaAsignadaOperationCompleted
            End If
            ' Arguments go in the order codabonado, codInstalacion, password, the same order as
            ' the blocking form.
            Me.InvokeAsync("ComprobarAbonadoTieneTarjetaAsignada", New Object() {codabonado, codInstalacion, password}, Me.ComprobarAbonadoTieneTarjetaAsignadaOperationCompleted, userState)
        End Sub
        
        Private Sub OnComprobarAbonadoTieneTarjetaAsignadaOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to
            ' ComprobarAbonadoTieneTarjetaAsignadaCompleted.
            If (Not (Me.ComprobarAbonadoTieneTarjetaAsignadaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ComprobarAbonadoTieneTarjetaAsignadaCompleted(Me, New ComprobarAbonadoTieneTarjetaAsignadaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePT(ByVal id As Long, ByVal aceptado As Integer, ByVal URL As String) As String
            ' aceptado is sent as an Integer, not a Boolean, so the service receives the number
            ' exactly as passed.
            Dim results() As Object = Me.Invoke("UpdatePT", New Object() {id, aceptado, URL})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdatePTAsync(ByVal id As Long, ByVal aceptado As Integer, ByVal URL As String)
            Me.UpdatePTAsync(id, aceptado, URL, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdatePTAsync(ByVal id As Long, ByVal aceptado As Integer, ByVal URL As String, ByVal userState As Object)
            ' Callback created once per proxy instance for UpdatePT.
            If (Me.UpdatePTOperationCompleted Is Nothing) Then
                Me.UpdatePTOperationCompleted = AddressOf Me.OnUpdatePTOperationCompleted
            End If
            ' The argument order here is id, aceptado, URL; UpdateURL instead puts URL first and
            ' id second.
            Me.InvokeAsync("UpdatePT", New Object() {id, aceptado, URL}, Me.UpdatePTOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatePTOperationCompleted(ByVal arg As Object)
            ' Skips building event args when no handler is attached to UpdatePTCompleted.
            If (Not (Me.UpdatePTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePTCompleted(Me, New UpdatePTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels the pending call started with this same
            ' userState object. That call then completes with Cancelled set, so reading its Result
            ' throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an endpoint as local only when its host equals localhost, ignoring case, and its
        ''' port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Returns False for Nothing before New Uri is reached, since New Uri would throw on
            ' it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, so a bad URL
            ' aborts the constructor or the Url setter instead of yielding False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host or port is treated as a remote endpoint.
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateURLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array of the completed call. Element 0 holds the reply text, and it is read
        ''' only after a success check.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so it is constructed inside this assembly, by Service1's completion callback.
        ''' exception, cancelled and userState go to the base class, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException when the call was
                ' cancelled, or a TargetInvocationException wrapping Error when it failed. Check
                ' Cancelled and Error before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Reached only after a successful call; a Nothing element gives a Nothing String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class consultarAbonadoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array for consultarAbonado; element 0 is its text reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called from OnconsultarAbonadoOperationCompleted with the fields of
        ''' InvokeCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws instead of returning when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns the reply text unchanged.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class grabarTarjetaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array for grabarTarjeta; element 0 is its text reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by the grabarTarjeta completion callback; the base class keeps the error,
        ''' cancellation flag and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a cancelled or failed call, so Result never reads an array from an
                ' unsuccessful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class borrarCodTarjetaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array for borrarCodTarjeta; element 0 is its text reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by the borrarCodTarjeta completion callback.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a cancelled or failed call before the array is indexed.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ComprobarTarjetaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array for ComprobarTarjeta; element 0 holds the Boolean reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by the ComprobarTarjeta completion callback.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws for a cancelled or failed call, so a failure is never reported as False.
                Me.RaiseExceptionIfNecessary
                ' On success, a Nothing element converts to False under Option Strict Off.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ComprobarAbonadoTieneTarjetaAsignadaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array for ComprobarAbonadoTieneTarjetaAsignada; element 0 holds the Boolean
        ''' reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by this operation's completion callback.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws for a cancelled or failed call before the Boolean is read.
                Me.RaiseExceptionIfNecessary
                ' Same conversion rule as ComprobarTarjeta: a Nothing element reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdatePTCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array for UpdatePT; element 0 is its text reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by the UpdatePT completion callback.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a cancelled or failed call; read Error or Cancelled first to avoid
                ' the exception.
                Me.RaiseExceptionIfNecessary
                ' Returns the UpdatePT reply text unchanged.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateURLCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateURLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub consultarAbonadoCompletedEventHandler(ByVal sender As Object, ByVal e As consultarAbonadoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub grabarTarjetaCompletedEventHandler(ByVal sender As Object, ByVal e As grabarTarjetaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub borrarCodTarjetaCompletedEventHandler(ByVal sender As Object, ByVal e As borrarCodTarjetaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ComprobarTarjetaCompletedEventHandler(ByVal sender As Object, ByVal e As ComprobarTarjetaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ComprobarAbonadoTieneTarjetaAsignadaCompletedEventHandler(ByVal sender As Object, ByVal e As ComprobarAbonadoTieneTarjetaAsignadaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdatePTCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePTCompletedEventArgs)
    
End Namespace
