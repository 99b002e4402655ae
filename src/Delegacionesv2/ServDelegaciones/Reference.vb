' Client proxy for a SOAP web service. Each remote operation gets three things: a blocking method
' that calls Invoke and casts entries of the returned object array, a pair of ...Async overloads
' that start InvokeAsync, and a private handler that turns the completion into a public
' ...Completed event. The constructor reads the endpoint address from application settings. The
' shadowed Url and UseDefaultCredentials properties share one private flag. Windows default
' credentials are switched on automatically for a localhost endpoint on a high port, and switched
' off again when the address moves to a non-local host, unless the caller set them explicitly. For
' async use, subscribe to the matching event before starting the call; CancelAsync stops a pending
' call by the userState it was started with.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Delegacionesv2.ServDelegaciones
    
    ''' <summary>
    ''' The binding name and namespace in WebServiceBinding must match the binding in the service
    ''' description, because the base protocol builds the envelope from them. DebuggerStepThrough
    ''' makes the debugger step over these members, so breakpoints inside them are the only way to
    ''' stop here. DesignerCategory "code" keeps the designer from opening the class as a visual
    ''' component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DelegacionesSoap", [Namespace]:="http://bralenor.es/")>  _
    Public Class Delegaciones
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached SendOrPostCallback per operation. It is created on the first async call of
        ''' that operation and reused by later ones, so repeated calls do not build a new delegate
        ''' each time. Each field points only at its own On...OperationCompleted handler.
        ''' </summary>
        Private dnidelegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaTablasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AltaFasignaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NombreColegiadoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three upload operations take identical parameter lists but keep separate callback
        ''' fields. Each field is bound to a different handler, which raises a different event, so
        ''' sharing one would report completions under the wrong event.
        ''' </summary>
        Private UploadFileEntContratoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private recuperaptutorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private altapeticionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private recuperafamiliaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private recuperaParejaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getParametroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private recuperapeticionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private existeregOperationCompleted As System.Threading.SendOrPostCallback
        
        Private datosfasignaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private datosdocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private exitenieOperationCompleted As System.Threading.SendOrPostCallback
        
        Private bajarficheroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadFileEntcadenaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadFileEntContratoColOperationCompleted As System.Threading.SendOrPostCallback
        
        Private colegiadosbuscaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while credentials were switched on by the constructor for a local endpoint.
        ''' In that state the Url setter may switch them off again. Any explicit write through
        ''' UseDefaultCredentials, or a non-local endpoint at construction, sets it True for good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter below. At this point MyBase.Url
            ' is still Nothing, so the local-endpoint test in the setter is false and the value is
            ' just stored. A malformed settings value makes New Uri throw UriFormatException on
            ' the next line, so construction fails.
            Me.Url = Global.My.MySettings.Default.Delegacionesv2_ServDelegaciones_Delegaciones
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Writing through the shadowed property also sets
                ' useDefaultCredentialsSetExplicitly to True as a side effect. The next line must
                ' come after it to reset the flag to False. Swapping the two lines would leave the
                ' flag True and disable the automatic reset in the Url setter.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint, credentials stay at the base-class default and are marked
                ' as explicitly chosen, so later Url changes never touch them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides, so this logic runs only when the proxy is used through a
        ''' variable of this class. Code that holds it as SoapHttpClientProtocol sets the base Url
        ''' directly and skips the credential reset.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any write marks the credentials as explicitly chosen, even a write of the value they
        ''' already had. From then on the Url setter leaves them alone.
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
        ''' Each ...Completed event is raised only by its private handler, and only when at least
        ''' one handler is attached. InvokeAsync captures the SynchronizationContext of the calling
        ''' thread through AsyncOperationManager. Completion is posted back through that context, so
        ''' in a UI application these events fire on the UI thread.
        ''' </summary>
        Public Event dnidelegCompleted As dnidelegCompletedEventHandler
        
        Public Event ActualizaTablasCompleted As ActualizaTablasCompletedEventHandler
        
        Public Event AltaFasignaCompleted As AltaFasignaCompletedEventHandler
        
        Public Event NombreColegiadoCompleted As NombreColegiadoCompletedEventHandler
        
        Public Event UploadFileEntContratoCompleted As UploadFileEntContratoCompletedEventHandler
        
        Public Event recuperaptutorCompleted As recuperaptutorCompletedEventHandler
        
        Public Event altapeticionCompleted As altapeticionCompletedEventHandler
        
        Public Event recuperafamiliaCompleted As recuperafamiliaCompletedEventHandler
        
        Public Event recuperaParejaCompleted As recuperaParejaCompletedEventHandler
        
        Public Event getParametroCompleted As getParametroCompletedEventHandler
        
        Public Event recuperapeticionesCompleted As recuperapeticionesCompletedEventHandler
        
        Public Event existeregCompleted As existeregCompletedEventHandler
        
        Public Event datosfasignaCompleted As datosfasignaCompletedEventHandler
        
        Public Event ActualizarCompleted As ActualizarCompletedEventHandler
        
        Public Event datosdocCompleted As datosdocCompletedEventHandler
        
        Public Event exitenieCompleted As exitenieCompletedEventHandler
        
        Public Event bajarficheroCompleted As bajarficheroCompletedEventHandler
        
        Public Event UploadFileEntcadenaCompleted As UploadFileEntcadenaCompletedEventHandler
        
        Public Event UploadFileEntContratoColCompleted As UploadFileEntContratoColCompletedEventHandler
        
        Public Event colegiadosbuscaCompleted As colegiadosbuscaCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped. The arguments travel inside one element named after the
        ''' operation, one child element per parameter, named after the VB parameter. Renaming a
        ''' parameter therefore changes the XML sent and must match the service. The first string is
        ''' the SOAPAction header value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/dnideleg", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dnideleg(ByVal dni As String) As String
            ' The name passed to Invoke must equal the name of this VB method. The base class uses
            ' it to find the method's SOAP metadata on this type, so renaming the method without
            ' changing the string makes the call fail. A SOAP fault from the server surfaces here
            ' as a SoapException; transport failures surface as WebException.
            Dim results() As Object = Me.Invoke("dnideleg", New Object() {dni})
            ' results(0) always holds the operation's return value. Any ByRef parameters follow it
            ' in declaration order, as the methods further down rely on.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub dnidelegAsync(ByVal dni As String)
            ' The short overload passes Nothing as userState. Calls started this way cannot be
            ' told apart by state in the completion event or in CancelAsync.
            Me.dnidelegAsync(dni, Nothing)
        End Sub
        
        Public Overloads Sub dnidelegAsync(ByVal dni As String, ByVal userState As Object)
            ' The delegate is created on first use and cached in its field. Later async calls of
            ' this operation reuse the same instance.
            If (Me.dnidelegOperationCompleted Is Nothing) Then
                Me.dnidelegOperationCompleted = AddressOf Me.OndnidelegOperationCompleted
            End If
            ' InvokeAsync returns at once and sends the request in the background. The object
            ' array must list the arguments in the same order as the synchronous method's
            ' parameters, because the array is matched to parameters by position.
            Me.InvokeAsync("dnideleg", New Object() {dni}, Me.dnidelegOperationCompleted, userState)
        End Sub
        
        Private Sub OndnidelegOperationCompleted(ByVal arg As Object)
            ' dnidelegCompletedEvent is the hidden backing field VB creates for the event; it is
            ' Nothing while no handler is attached. In that case the completion, including any
            ' error it carries, is not reported anywhere.
            If (Not (Me.dnidelegCompletedEvent) Is Nothing) Then
                ' The base class always hands this handler an InvokeCompletedEventArgs, so the
                ' cast matches what InvokeAsync produces for this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, the Error, the Cancelled flag and the caller's userState
                ' are handed unchanged to the operation-specific event args. The public event
                ' therefore carries everything the base class reported.
                RaiseEvent dnidelegCompleted(Me, New dnidelegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet arrives as XML in the response and is rebuilt on the client by the
        ''' serializer. If the response element is empty, CType of Nothing yields Nothing rather
        ''' than throwing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/ActualizaTablas", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaTablas(ByVal Tabla As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ActualizaTablas", New Object() {Tabla})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ActualizaTablasAsync(ByVal Tabla As String)
            Me.ActualizaTablasAsync(Tabla, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaTablasAsync(ByVal Tabla As String, ByVal userState As Object)
            If (Me.ActualizaTablasOperationCompleted Is Nothing) Then
                Me.ActualizaTablasOperationCompleted = AddressOf Me.OnActualizaTablasOperationCompleted
            End If
            Me.InvokeAsync("ActualizaTablas", New Object() {Tabla}, Me.ActualizaTablasOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaTablasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaTablasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaTablasCompleted(Me, New ActualizaTablasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/AltaFasigna", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AltaFasigna(ByVal fasigna As FASIGNA, ByRef dnipersonal As String) As String
            Dim results() As Object = Me.Invoke("AltaFasigna", New Object() {fasigna, dnipersonal})
            ' results(1) is the value returned for dnipersonal, right after the return value at
            ' index 0. Example: the caller passes "A" and the response carries "B", so the
            ' caller's variable now holds "B" and the method returns results(0).
            dnipersonal = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async overloads take dnipersonal ByVal. The updated value cannot flow back into the
        ''' caller's variable; it only travels in the Results array passed on to
        ''' AltaFasignaCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub AltaFasignaAsync(ByVal fasigna As FASIGNA, ByVal dnipersonal As String)
            Me.AltaFasignaAsync(fasigna, dnipersonal, Nothing)
        End Sub
        
        Public Overloads Sub AltaFasignaAsync(ByVal fasigna As FASIGNA, ByVal dnipersonal As String, ByVal userState As Object)
            If (Me.AltaFasignaOperationCompleted Is Nothing) Then
                Me.AltaFasignaOperationCompleted = AddressOf Me.OnAltaFasignaOperationCompleted
            End If
            Me.InvokeAsync("AltaFasigna", New Object() {fasigna, dnipersonal}, Me.AltaFasignaOperationCompleted, userState)
        End Sub
        
        Private Sub OnAltaFasignaOperationCompleted(ByVal arg As Object)
            If (Not (Me.AltaFasignaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AltaFasignaCompleted(Me, New AltaFasignaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/NombreColegiado", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NombreColegiado(ByRef numero As Integer) As String
            Dim results() As Object = Me.Invoke("NombreColegiado", New Object() {numero})
            ' Under Option Strict Off this CType still converts explicitly. A value in results(1)
            ' that cannot become an Integer throws InvalidCastException here, after the call
            ' already succeeded on the server.
            numero = CType(results(1),Integer)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' As with the other ByRef operations, the async path takes numero ByVal, so only the
        ''' completion event exposes the returned number.
        ''' </summary>
        Public Overloads Sub NombreColegiadoAsync(ByVal numero As Integer)
            Me.NombreColegiadoAsync(numero, Nothing)
        End Sub
        
        Public Overloads Sub NombreColegiadoAsync(ByVal numero As Integer, ByVal userState As Object)
            If (Me.NombreColegiadoOperationCompleted Is Nothing) Then
                Me.NombreColegiadoOperationCompleted = AddressOf Me.OnNombreColegiadoOperationCompleted
            End If
            Me.InvokeAsync("NombreColegiado", New Object() {numero}, Me.NombreColegiadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnNombreColegiadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.NombreColegiadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NombreColegiadoCompleted(Me, New NombreColegiadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/UploadFileEntContrato", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFileEntContrato(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String) As String
            ' Mixing up the operation name string between the three upload methods would still
            ' compile and serialize. It would send the same data to a different server operation.
            Dim results() As Object = Me.Invoke("UploadFileEntContrato", New Object() {ficha, ff, resumen, deleg, remite, usuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UploadFileEntContratoAsync(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String)
            Me.UploadFileEntContratoAsync(ficha, ff, resumen, deleg, remite, usuario, Nothing)
        End Sub
        
        Public Overloads Sub UploadFileEntContratoAsync(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String, ByVal userState As Object)
            If (Me.UploadFileEntContratoOperationCompleted Is Nothing) Then
                Me.UploadFileEntContratoOperationCompleted = AddressOf Me.OnUploadFileEntContratoOperationCompleted
            End If
            Me.InvokeAsync("UploadFileEntContrato", New Object() {ficha, ff, resumen, deleg, remite, usuario}, Me.UploadFileEntContratoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadFileEntContratoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileEntContratoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileEntContratoCompleted(Me, New UploadFileEntContratoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/recuperaptutor", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function recuperaptutor(ByVal nie As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("recuperaptutor", New Object() {nie})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub recuperaptutorAsync(ByVal nie As String)
            Me.recuperaptutorAsync(nie, Nothing)
        End Sub
        
        Public Overloads Sub recuperaptutorAsync(ByVal nie As String, ByVal userState As Object)
            If (Me.recuperaptutorOperationCompleted Is Nothing) Then
                Me.recuperaptutorOperationCompleted = AddressOf Me.OnrecuperaptutorOperationCompleted
            End If
            Me.InvokeAsync("recuperaptutor", New Object() {nie}, Me.recuperaptutorOperationCompleted, userState)
        End Sub
        
        Private Sub OnrecuperaptutorOperationCompleted(ByVal arg As Object)
            If (Not (Me.recuperaptutorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent recuperaptutorCompleted(Me, New recuperaptutorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/altapeticion", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function altapeticion(ByVal cadena As String, ByVal nie As String, ByVal dnit As String, ByVal deleg As String) As String
            Dim results() As Object = Me.Invoke("altapeticion", New Object() {cadena, nie, dnit, deleg})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub altapeticionAsync(ByVal cadena As String, ByVal nie As String, ByVal dnit As String, ByVal deleg As String)
            Me.altapeticionAsync(cadena, nie, dnit, deleg, Nothing)
        End Sub
        
        Public Overloads Sub altapeticionAsync(ByVal cadena As String, ByVal nie As String, ByVal dnit As String, ByVal deleg As String, ByVal userState As Object)
            If (Me.altapeticionOperationCompleted Is Nothing) Then
                Me.altapeticionOperationCompleted = AddressOf Me.OnaltapeticionOperationCompleted
            End If
            ' The array order cadena, nie, dnit, deleg must match the parameter order of
            ' altapeticion. A swap would put each value into the wrong XML element without any
            ' error on the client.
            Me.InvokeAsync("altapeticion", New Object() {cadena, nie, dnit, deleg}, Me.altapeticionOperationCompleted, userState)
        End Sub
        
        Private Sub OnaltapeticionOperationCompleted(ByVal arg As Object)
            If (Not (Me.altapeticionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent altapeticionCompleted(Me, New altapeticionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/recuperafamilia", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function recuperafamilia(ByVal nie As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("recuperafamilia", New Object() {nie})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub recuperafamiliaAsync(ByVal nie As String)
            Me.recuperafamiliaAsync(nie, Nothing)
        End Sub
        
        Public Overloads Sub recuperafamiliaAsync(ByVal nie As String, ByVal userState As Object)
            If (Me.recuperafamiliaOperationCompleted Is Nothing) Then
                Me.recuperafamiliaOperationCompleted = AddressOf Me.OnrecuperafamiliaOperationCompleted
            End If
            Me.InvokeAsync("recuperafamilia", New Object() {nie}, Me.recuperafamiliaOperationCompleted, userState)
        End Sub
        
        Private Sub OnrecuperafamiliaOperationCompleted(ByVal arg As Object)
            If (Not (Me.recuperafamiliaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent recuperafamiliaCompleted(Me, New recuperafamiliaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/recuperaPareja", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function recuperaPareja(ByVal nie As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("recuperaPareja", New Object() {nie})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub recuperaParejaAsync(ByVal nie As String)
            Me.recuperaParejaAsync(nie, Nothing)
        End Sub
        
        Public Overloads Sub recuperaParejaAsync(ByVal nie As String, ByVal userState As Object)
            If (Me.recuperaParejaOperationCompleted Is Nothing) Then
                Me.recuperaParejaOperationCompleted = AddressOf Me.OnrecuperaParejaOperationCompleted
            End If
            Me.InvokeAsync("recuperaPareja", New Object() {nie}, Me.recuperaParejaOperationCompleted, userState)
        End Sub
        
        Private Sub OnrecuperaParejaOperationCompleted(ByVal arg As Object)
            If (Not (Me.recuperaParejaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent recuperaParejaCompleted(Me, New recuperaParejaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/getParametro", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getParametro(ByVal clave As String) As String
            Dim results() As Object = Me.Invoke("getParametro", New Object() {clave})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getParametroAsync(ByVal clave As String)
            Me.getParametroAsync(clave, Nothing)
        End Sub
        
        Public Overloads Sub getParametroAsync(ByVal clave As String, ByVal userState As Object)
            If (Me.getParametroOperationCompleted Is Nothing) Then
                Me.getParametroOperationCompleted = AddressOf Me.OngetParametroOperationCompleted
            End If
            Me.InvokeAsync("getParametro", New Object() {clave}, Me.getParametroOperationCompleted, userState)
        End Sub
        
        Private Sub OngetParametroOperationCompleted(ByVal arg As Object)
            If (Not (Me.getParametroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getParametroCompleted(Me, New getParametroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/recuperapeticiones", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function recuperapeticiones(ByVal tabla As String, ByVal nie As String) As System.Data.DataSet
            ' Positional array: swapping tabla and nie here would send each value under the
            ' other's element name.
            Dim results() As Object = Me.Invoke("recuperapeticiones", New Object() {tabla, nie})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub recuperapeticionesAsync(ByVal tabla As String, ByVal nie As String)
            Me.recuperapeticionesAsync(tabla, nie, Nothing)
        End Sub
        
        Public Overloads Sub recuperapeticionesAsync(ByVal tabla As String, ByVal nie As String, ByVal userState As Object)
            If (Me.recuperapeticionesOperationCompleted Is Nothing) Then
                Me.recuperapeticionesOperationCompleted = AddressOf Me.OnrecuperapeticionesOperationCompleted
            End If
            Me.InvokeAsync("recuperapeticiones", New Object() {tabla, nie}, Me.recuperapeticionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnrecuperapeticionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.recuperapeticionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent recuperapeticionesCompleted(Me, New recuperapeticionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/existereg", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function existereg(ByRef nie As String) As Boolean
            Dim results() As Object = Me.Invoke("existereg", New Object() {nie})
            ' Even when the service does not change nie, the caller's variable is reassigned with
            ' whatever string the response contains for it.
            nie = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub existeregAsync(ByVal nie As String)
            Me.existeregAsync(nie, Nothing)
        End Sub
        
        Public Overloads Sub existeregAsync(ByVal nie As String, ByVal userState As Object)
            If (Me.existeregOperationCompleted Is Nothing) Then
                Me.existeregOperationCompleted = AddressOf Me.OnexisteregOperationCompleted
            End If
            Me.InvokeAsync("existereg", New Object() {nie}, Me.existeregOperationCompleted, userState)
        End Sub
        
        Private Sub OnexisteregOperationCompleted(ByVal arg As Object)
            If (Not (Me.existeregCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent existeregCompleted(Me, New existeregCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/datosfasigna", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function datosfasigna(ByRef numero As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("datosfasigna", New Object() {numero})
            numero = CType(results(1),String)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub datosfasignaAsync(ByVal numero As String)
            Me.datosfasignaAsync(numero, Nothing)
        End Sub
        
        Public Overloads Sub datosfasignaAsync(ByVal numero As String, ByVal userState As Object)
            If (Me.datosfasignaOperationCompleted Is Nothing) Then
                Me.datosfasignaOperationCompleted = AddressOf Me.OndatosfasignaOperationCompleted
            End If
            Me.InvokeAsync("datosfasigna", New Object() {numero}, Me.datosfasignaOperationCompleted, userState)
        End Sub
        
        Private Sub OndatosfasignaOperationCompleted(ByVal arg As Object)
            If (Not (Me.datosfasignaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent datosfasignaCompleted(Me, New datosfasignaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/Actualizar", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Actualizar(ByRef numero As String) As String
            Dim results() As Object = Me.Invoke("Actualizar", New Object() {numero})
            numero = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActualizarAsync(ByVal numero As String)
            Me.ActualizarAsync(numero, Nothing)
        End Sub
        
        Public Overloads Sub ActualizarAsync(ByVal numero As String, ByVal userState As Object)
            If (Me.ActualizarOperationCompleted Is Nothing) Then
                Me.ActualizarOperationCompleted = AddressOf Me.OnActualizarOperationCompleted
            End If
            Me.InvokeAsync("Actualizar", New Object() {numero}, Me.ActualizarOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizarOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizarCompleted(Me, New ActualizarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/datosdoc", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function datosdoc(ByVal numero As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("datosdoc", New Object() {numero})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub datosdocAsync(ByVal numero As String)
            Me.datosdocAsync(numero, Nothing)
        End Sub
        
        Public Overloads Sub datosdocAsync(ByVal numero As String, ByVal userState As Object)
            If (Me.datosdocOperationCompleted Is Nothing) Then
                Me.datosdocOperationCompleted = AddressOf Me.OndatosdocOperationCompleted
            End If
            Me.InvokeAsync("datosdoc", New Object() {numero}, Me.datosdocOperationCompleted, userState)
        End Sub
        
        Private Sub OndatosdocOperationCompleted(ByVal arg As Object)
            If (Not (Me.datosdocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent datosdocCompleted(Me, New datosdocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/exitenie", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function exitenie(ByRef numero As String) As Integer
            Dim results() As Object = Me.Invoke("exitenie", New Object() {numero})
            numero = CType(results(1),String)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub exitenieAsync(ByVal numero As String)
            Me.exitenieAsync(numero, Nothing)
        End Sub
        
        Public Overloads Sub exitenieAsync(ByVal numero As String, ByVal userState As Object)
            If (Me.exitenieOperationCompleted Is Nothing) Then
                Me.exitenieOperationCompleted = AddressOf Me.OnexitenieOperationCompleted
            End If
            Me.InvokeAsync("exitenie", New Object() {numero}, Me.exitenieOperationCompleted, userState)
        End Sub
        
        Private Sub OnexitenieOperationCompleted(ByVal arg As Object)
            If (Not (Me.exitenieCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent exitenieCompleted(Me, New exitenieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/bajarfichero", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function bajarfichero(ByVal FilePath As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("bajarfichero", New Object() {FilePath})
            ' CType to Byte() keeps the decoded array as is. An empty response element gives
            ' Nothing rather than a zero-length array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub bajarficheroAsync(ByVal FilePath As String)
            Me.bajarficheroAsync(FilePath, Nothing)
        End Sub
        
        Public Overloads Sub bajarficheroAsync(ByVal FilePath As String, ByVal userState As Object)
            If (Me.bajarficheroOperationCompleted Is Nothing) Then
                Me.bajarficheroOperationCompleted = AddressOf Me.OnbajarficheroOperationCompleted
            End If
            Me.InvokeAsync("bajarfichero", New Object() {FilePath}, Me.bajarficheroOperationCompleted, userState)
        End Sub
        
        Private Sub OnbajarficheroOperationCompleted(ByVal arg As Object)
            If (Not (Me.bajarficheroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent bajarficheroCompleted(Me, New bajarficheroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/UploadFileEntcadena", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFileEntcadena(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String) As String
            Dim results() As Object = Me.Invoke("UploadFileEntcadena", New Object() {ficha, ff, resumen, deleg, remite, usuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UploadFileEntcadenaAsync(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String)
            Me.UploadFileEntcadenaAsync(ficha, ff, resumen, deleg, remite, usuario, Nothing)
        End Sub
        
        Public Overloads Sub UploadFileEntcadenaAsync(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String, ByVal userState As Object)
            If (Me.UploadFileEntcadenaOperationCompleted Is Nothing) Then
                Me.UploadFileEntcadenaOperationCompleted = AddressOf Me.OnUploadFileEntcadenaOperationCompleted
            End If
            ' userState is not part of the SOAP request. It is kept only on the client to identify
            ' this call in the completion event and in CancelAsync.
            Me.InvokeAsync("UploadFileEntcadena", New Object() {ficha, ff, resumen, deleg, remite, usuario}, Me.UploadFileEntcadenaOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadFileEntcadenaOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileEntcadenaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileEntcadenaCompleted(Me, New UploadFileEntcadenaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/UploadFileEntContratoCol", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFileEntContratoCol(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String) As String
            Dim results() As Object = Me.Invoke("UploadFileEntContratoCol", New Object() {ficha, ff, resumen, deleg, remite, usuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UploadFileEntContratoColAsync(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String)
            Me.UploadFileEntContratoColAsync(ficha, ff, resumen, deleg, remite, usuario, Nothing)
        End Sub
        
        Public Overloads Sub UploadFileEntContratoColAsync(ByVal ficha As RegistroEntradaFicha, ByVal ff As String, ByVal resumen As String, ByVal deleg As Integer, ByVal remite As String, ByVal usuario As String, ByVal userState As Object)
            If (Me.UploadFileEntContratoColOperationCompleted Is Nothing) Then
                Me.UploadFileEntContratoColOperationCompleted = AddressOf Me.OnUploadFileEntContratoColOperationCompleted
            End If
            Me.InvokeAsync("UploadFileEntContratoCol", New Object() {ficha, ff, resumen, deleg, remite, usuario}, Me.UploadFileEntContratoColOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadFileEntContratoColOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileEntContratoColCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileEntContratoColCompleted(Me, New UploadFileEntContratoColCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://bralenor.es/colegiadosbusca", RequestNamespace:="http://bralenor.es/", ResponseNamespace:="http://bralenor.es/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function colegiadosbusca(ByRef apellidos As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("colegiadosbusca", New Object() {apellidos})
            apellidos = CType(results(1),String)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub colegiadosbuscaAsync(ByVal apellidos As String)
            Me.colegiadosbuscaAsync(apellidos, Nothing)
        End Sub
        
        Public Overloads Sub colegiadosbuscaAsync(ByVal apellidos As String, ByVal userState As Object)
            ' Like every other async overload, the callback is bound once here. The first call on
            ' a given proxy instance decides the handler for all later calls of this operation.
            If (Me.colegiadosbuscaOperationCompleted Is Nothing) Then
                Me.colegiadosbuscaOperationCompleted = AddressOf Me.OncolegiadosbuscaOperationCompleted
            End If
            Me.InvokeAsync("colegiadosbusca", New Object() {apellidos}, Me.colegiadosbuscaOperationCompleted, userState)
        End Sub
        
        Private Sub OncolegiadosbuscaOperationCompleted(ByVal arg As Object)
            ' With no handler attached to colegiadosbuscaCompleted, an async search completes
            ' without any notification, including when it failed.
            If (Not (Me.colegiadosbuscaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent colegiadosbuscaCompleted(Me, New colegiadosbuscaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base implementation, which cancels the pending call started with the
        ''' same userState object. Calls started through the short overloads carry Nothing as their
        ''' state.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether the endpoint counts as local: host "localhost" in any letter case and a
        ''' port of 1024 or higher. Only then does the constructor switch on default credentials,
        ''' and only a change away from such an address lets the Url setter switch them off.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' The second test compares references with Is, so it matches Nothing or the
            ' String.Empty instance itself.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for relative or malformed text. The exception
            ' propagates out of the constructor or the Url setter that called this method.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
