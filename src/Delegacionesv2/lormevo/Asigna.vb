' Wraps a remote SOAP service in a client proxy. Each operation comes in three forms: a blocking
' function that passes its arguments to Invoke and unpacks the returned object array, and two
' Async overloads that start InvokeAsync and later raise a matching Completed event. Each async
' path uses one lazily created callback field per operation, which turns the base class's
' InvokeCompletedEventArgs into an operation-specific event argument. The constructor reads the
' endpoint from application settings. The shadowed Url and UseDefaultCredentials properties share
' a flag, so default credentials switched on for a local endpoint are switched off again when the
' proxy is pointed elsewhere.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Delegacionesv2.lormevo
    
    ''' <summary>
    ''' The binding attribute names the binding that every operation below belongs to.
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them.
    ''' DesignerCategory "code" keeps the designer from opening the class as a component surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="AsignaSoap", [Namespace]:="http://tempuri.org/SecureWebService/SecureWebService")>  _
    Public Class Asigna
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for nunmero. It stays Nothing until the first nunmeroAsync call
        ''' creates it, and that same delegate is reused for every later call; the nine fields that
        ''' follow keep the same rule for their operations.
        ''' </summary>
        Private nunmeroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private datospeticionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ficheropdfOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ALTAdpeticionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BAJAdpeticionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private datosaistOperationCompleted As System.Threading.SendOrPostCallback
        
        Private datosaistdetalleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private apruebaGuardiasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deniegaGuardiasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private actualizadatosOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True when the Url setter must leave UseDefaultCredentials alone, either because a caller
        ''' assigned it or because the constructor found a non-local endpoint. After construction it
        ''' is False only when the constructor itself turned credentials on for a local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets the endpoint first and decides credentials second, because the local-endpoint test
        ''' below reads the URL just assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Passes through the shadowed Url setter, so the credential check there runs even
            ' during construction.
            Me.Url = My.MySettings.Default.Delegacionesv2_lormevo_Asigna
            ' A localhost endpoint on port 1024 or above makes the proxy send the current user's
            ' default credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the line above. The shadowed UseDefaultCredentials setter has just
                ' set the flag to True, and resetting it to False marks the credentials as the
                ' constructor's own choice, which lets a later move to a non-local Url clear them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is True, so later Url changes never alter
                ' UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than overrides the base property, so the credential check runs only when
        ''' the proxy is used through this class's type; code holding it as a SoapHttpClientProtocol
        ''' sets the base Url directly.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials only when all three conditions hold: the current URL
                ' is local, the constructor rather than a caller enabled the credentials, and the
                ' new URL is not local. For example, moving from localhost on port 8080 to another
                ' host turns them off, while moving from localhost 8080 to localhost 9090 keeps
                ' them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False; going through the
                    ' shadowed setter would mark the change as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned last because the test above must see the old URL. When the first two
                ' conditions hold, a value that is not an absolute URI makes the Uri parse throw
                ' before this line, leaving the old URL in place.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property, True or False, marks the choice as explicit, so
        ''' the Url setter will no longer reset it.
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
        ''' Raised from the matching On...OperationCompleted callback once an async call ends; the
        ''' nine events below follow the same pattern for their operations.
        ''' </summary>
        Public Event nunmeroCompleted As nunmeroCompletedEventHandler
        
        Public Event datospeticionesCompleted As datospeticionesCompletedEventHandler
        
        Public Event ficheropdfCompleted As ficheropdfCompletedEventHandler
        
        Public Event ALTAdpeticionesCompleted As ALTAdpeticionesCompletedEventHandler
        
        Public Event BAJAdpeticionesCompleted As BAJAdpeticionesCompletedEventHandler
        
        Public Event datosaistCompleted As datosaistCompletedEventHandler
        
        Public Event datosaistdetalleCompleted As datosaistdetalleCompletedEventHandler
        
        Public Event apruebaGuardiasCompleted As apruebaGuardiasCompletedEventHandler
        
        Public Event deniegaGuardiasCompleted As deniegaGuardiasCompletedEventHandler
        
        Public Event actualizadatosCompleted As actualizadatosCompletedEventHandler
        
        ''' <summary>
        ''' Sends dni as the single request element and blocks until the response arrives. Invoke
        ''' looks up this method's metadata by the name given, so the string must match the function
        ''' name, and the SOAP action comes from the attribute above. results(0) holds the return
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/nunmero", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function nunmero(ByVal dni As String) As Integer
            Dim results() As Object = Me.Invoke("nunmero", New Object() {dni})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Shorthand that starts the call with no userState.
        ''' </summary>
        Public Overloads Sub nunmeroAsync(ByVal dni As String)
            Me.nunmeroAsync(dni, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the completed event, and it is the key CancelAsync
        ''' uses to find this call.
        ''' </summary>
        Public Overloads Sub nunmeroAsync(ByVal dni As String, ByVal userState As Object)
            ' Creates the callback on first use only; later calls reuse the stored delegate.
            If (Me.nunmeroOperationCompleted Is Nothing) Then
                Me.nunmeroOperationCompleted = AddressOf Me.OnnunmeroOperationCompleted
            End If
            ' Returns at once; the outcome, including any error, arrives only through
            ' OnnunmeroOperationCompleted.
            Me.InvokeAsync("nunmero", New Object() {dni}, Me.nunmeroOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' nunmeroCompletedEvent is the hidden backing field VB creates for the nunmeroCompleted
        ''' event, and it is Nothing while no handler is attached.
        ''' </summary>
        Private Sub OnnunmeroOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result and any error of the call are dropped without
            ' notice.
            If (Not (Me.nunmeroCompletedEvent) Is Nothing) Then
                ' The cast is needed because SendOrPostCallback passes Object. Results, Error,
                ' Cancelled and UserState are then passed into the typed argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent nunmeroCompleted(Me, New nunmeroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' histo travels both ways: it is sent with fechas1 and fecha2 and then replaced by
        ''' results(1), while results(0) holds the DataSet. Within results the return value comes
        ''' first and the ByRef parameters follow in signature order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/datospeticiones", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function datospeticiones(ByRef histo As String, ByVal fechas1 As String, ByVal fecha2 As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("datospeticiones", New Object() {histo, fechas1, fecha2})
            histo = CType(results(1),String)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The async overloads take histo ByVal, so the server's replacement value never reaches
        ''' the caller's variable; only the completed event carries the results.
        ''' </summary>
        Public Overloads Sub datospeticionesAsync(ByVal histo As String, ByVal fechas1 As String, ByVal fecha2 As String)
            Me.datospeticionesAsync(histo, fechas1, fecha2, Nothing)
        End Sub
        
        Public Overloads Sub datospeticionesAsync(ByVal histo As String, ByVal fechas1 As String, ByVal fecha2 As String, ByVal userState As Object)
            If (Me.datospeticionesOperationCompleted Is Nothing) Then
                Me.datospeticionesOperationCompleted = AddressOf Me.OndatospeticionesOperationCompleted
            End If
            ' The argument array order must match the blocking function's parameter order, since
            ' it is mapped positionally onto that signature.
            Me.InvokeAsync("datospeticiones", New Object() {histo, fechas1, fecha2}, Me.datospeticionesOperationCompleted, userState)
        End Sub
        
        Private Sub OndatospeticionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.datospeticionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent datospeticionesCompleted(Me, New datospeticionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary data type makes the response element be decoded from base64 text into
        ''' the returned bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/ficheropdf", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ficheropdf(ByVal fileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("ficheropdf", New Object() {fileName})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub ficheropdfAsync(ByVal fileName As String)
            Me.ficheropdfAsync(fileName, Nothing)
        End Sub
        
        Public Overloads Sub ficheropdfAsync(ByVal fileName As String, ByVal userState As Object)
            If (Me.ficheropdfOperationCompleted Is Nothing) Then
                Me.ficheropdfOperationCompleted = AddressOf Me.OnficheropdfOperationCompleted
            End If
            Me.InvokeAsync("ficheropdf", New Object() {fileName}, Me.ficheropdfOperationCompleted, userState)
        End Sub
        
        Private Sub OnficheropdfOperationCompleted(ByVal arg As Object)
            If (Not (Me.ficheropdfCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ficheropdfCompleted(Me, New ficheropdfCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CLAVEUNICA and cifpet are sent, then overwritten from results(1) and results(2), in that
        ''' order because they are the first and second ByRef parameters; results(0) is the decoded
        ''' byte array. Adding or reordering ByRef parameters shifts these indices.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/ALTAdpeticiones", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ALTAdpeticiones(ByRef CLAVEUNICA As Integer, ByVal MATERIA As String, ByVal LETRADO As String, ByRef cifpet As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("ALTAdpeticiones", New Object() {CLAVEUNICA, MATERIA, LETRADO, cifpet})
            CLAVEUNICA = CType(results(1),Integer)
            cifpet = CType(results(2),String)
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Because the parameters are ByVal here, CLAVEUNICA and cifpet are not updated for the
        ''' caller.
        ''' </summary>
        Public Overloads Sub ALTAdpeticionesAsync(ByVal CLAVEUNICA As Integer, ByVal MATERIA As String, ByVal LETRADO As String, ByVal cifpet As String)
            Me.ALTAdpeticionesAsync(CLAVEUNICA, MATERIA, LETRADO, cifpet, Nothing)
        End Sub
        
        Public Overloads Sub ALTAdpeticionesAsync(ByVal CLAVEUNICA As Integer, ByVal MATERIA As String, ByVal LETRADO As String, ByVal cifpet As String, ByVal userState As Object)
            If (Me.ALTAdpeticionesOperationCompleted Is Nothing) Then
                Me.ALTAdpeticionesOperationCompleted = AddressOf Me.OnALTAdpeticionesOperationCompleted
            End If
            Me.InvokeAsync("ALTAdpeticiones", New Object() {CLAVEUNICA, MATERIA, LETRADO, cifpet}, Me.ALTAdpeticionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnALTAdpeticionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ALTAdpeticionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ALTAdpeticionesCompleted(Me, New ALTAdpeticionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and response shape as ALTAdpeticiones, with motivo in the second position;
        ''' the same index rules apply to results(1) and results(2).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/BAJAdpeticiones", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BAJAdpeticiones(ByRef CLAVEUNICA As Integer, ByVal motivo As String, ByVal LETRADO As String, ByRef cifpet As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("BAJAdpeticiones", New Object() {CLAVEUNICA, motivo, LETRADO, cifpet})
            CLAVEUNICA = CType(results(1),Integer)
            cifpet = CType(results(2),String)
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub BAJAdpeticionesAsync(ByVal CLAVEUNICA As Integer, ByVal motivo As String, ByVal LETRADO As String, ByVal cifpet As String)
            Me.BAJAdpeticionesAsync(CLAVEUNICA, motivo, LETRADO, cifpet, Nothing)
        End Sub
        
        Public Overloads Sub BAJAdpeticionesAsync(ByVal CLAVEUNICA As Integer, ByVal motivo As String, ByVal LETRADO As String, ByVal cifpet As String, ByVal userState As Object)
            If (Me.BAJAdpeticionesOperationCompleted Is Nothing) Then
                Me.BAJAdpeticionesOperationCompleted = AddressOf Me.OnBAJAdpeticionesOperationCompleted
            End If
            Me.InvokeAsync("BAJAdpeticiones", New Object() {CLAVEUNICA, motivo, LETRADO, cifpet}, Me.BAJAdpeticionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnBAJAdpeticionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.BAJAdpeticionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BAJAdpeticionesCompleted(Me, New BAJAdpeticionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as datospeticiones: histo goes out and is replaced from results(1), and
        ''' results(0) is the DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/datosaist", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function datosaist(ByRef histo As String, ByVal fechas1 As String, ByVal fecha2 As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("datosaist", New Object() {histo, fechas1, fecha2})
            histo = CType(results(1),String)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub datosaistAsync(ByVal histo As String, ByVal fechas1 As String, ByVal fecha2 As String)
            Me.datosaistAsync(histo, fechas1, fecha2, Nothing)
        End Sub
        
        Public Overloads Sub datosaistAsync(ByVal histo As String, ByVal fechas1 As String, ByVal fecha2 As String, ByVal userState As Object)
            If (Me.datosaistOperationCompleted Is Nothing) Then
                Me.datosaistOperationCompleted = AddressOf Me.OndatosaistOperationCompleted
            End If
            Me.InvokeAsync("datosaist", New Object() {histo, fechas1, fecha2}, Me.datosaistOperationCompleted, userState)
        End Sub
        
        Private Sub OndatosaistOperationCompleted(ByVal arg As Object)
            If (Not (Me.datosaistCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent datosaistCompleted(Me, New datosaistCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' clave is an Integer sent ByVal, so only histo is written back, from results(1).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/datosaistdetalle", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function datosaistdetalle(ByRef histo As String, ByVal clave As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("datosaistdetalle", New Object() {histo, clave})
            histo = CType(results(1),String)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub datosaistdetalleAsync(ByVal histo As String, ByVal clave As Integer)
            Me.datosaistdetalleAsync(histo, clave, Nothing)
        End Sub
        
        Public Overloads Sub datosaistdetalleAsync(ByVal histo As String, ByVal clave As Integer, ByVal userState As Object)
            If (Me.datosaistdetalleOperationCompleted Is Nothing) Then
                Me.datosaistdetalleOperationCompleted = AddressOf Me.OndatosaistdetalleOperationCompleted
            End If
            Me.InvokeAsync("datosaistdetalle", New Object() {histo, clave}, Me.datosaistdetalleOperationCompleted, userState)
        End Sub
        
        Private Sub OndatosaistdetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.datosaistdetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent datosaistdetalleCompleted(Me, New datosaistdetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only clave is sent, and the reply is the single string in results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/apruebaGuardias", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function apruebaGuardias(ByVal clave As Integer) As String
            Dim results() As Object = Me.Invoke("apruebaGuardias", New Object() {clave})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub apruebaGuardiasAsync(ByVal clave As Integer)
            Me.apruebaGuardiasAsync(clave, Nothing)
        End Sub
        
        Public Overloads Sub apruebaGuardiasAsync(ByVal clave As Integer, ByVal userState As Object)
            If (Me.apruebaGuardiasOperationCompleted Is Nothing) Then
                Me.apruebaGuardiasOperationCompleted = AddressOf Me.OnapruebaGuardiasOperationCompleted
            End If
            Me.InvokeAsync("apruebaGuardias", New Object() {clave}, Me.apruebaGuardiasOperationCompleted, userState)
        End Sub
        
        Private Sub OnapruebaGuardiasOperationCompleted(ByVal arg As Object)
            If (Not (Me.apruebaGuardiasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent apruebaGuardiasCompleted(Me, New apruebaGuardiasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends clave, motivo and colegiado in that order. None of them is ByRef, so only
        ''' results(0) is read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/deniegaGuardias", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deniegaGuardias(ByVal clave As Integer, ByVal motivo As String, ByVal colegiado As String) As String
            Dim results() As Object = Me.Invoke("deniegaGuardias", New Object() {clave, motivo, colegiado})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub deniegaGuardiasAsync(ByVal clave As Integer, ByVal motivo As String, ByVal colegiado As String)
            Me.deniegaGuardiasAsync(clave, motivo, colegiado, Nothing)
        End Sub
        
        Public Overloads Sub deniegaGuardiasAsync(ByVal clave As Integer, ByVal motivo As String, ByVal colegiado As String, ByVal userState As Object)
            If (Me.deniegaGuardiasOperationCompleted Is Nothing) Then
                Me.deniegaGuardiasOperationCompleted = AddressOf Me.OndeniegaGuardiasOperationCompleted
            End If
            Me.InvokeAsync("deniegaGuardias", New Object() {clave, motivo, colegiado}, Me.deniegaGuardiasOperationCompleted, userState)
        End Sub
        
        Private Sub OndeniegaGuardiasOperationCompleted(ByVal arg As Object)
            If (Not (Me.deniegaGuardiasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent deniegaGuardiasCompleted(Me, New deniegaGuardiasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The order clave, datonuevo, campo mirrors the signature and must stay in step with it in
        ''' both this function and actualizadatosAsync.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SecureWebService/SecureWebService/actualizadatos", RequestNamespace:="http://tempuri.org/SecureWebService/SecureWebService", ResponseNamespace:="http://tempuri.org/SecureWebService/SecureWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function actualizadatos(ByVal clave As Integer, ByVal datonuevo As String, ByVal campo As String) As String
            Dim results() As Object = Me.Invoke("actualizadatos", New Object() {clave, datonuevo, campo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub actualizadatosAsync(ByVal clave As Integer, ByVal datonuevo As String, ByVal campo As String)
            Me.actualizadatosAsync(clave, datonuevo, campo, Nothing)
        End Sub
        
        Public Overloads Sub actualizadatosAsync(ByVal clave As Integer, ByVal datonuevo As String, ByVal campo As String, ByVal userState As Object)
            If (Me.actualizadatosOperationCompleted Is Nothing) Then
                Me.actualizadatosOperationCompleted = AddressOf Me.OnactualizadatosOperationCompleted
            End If
            Me.InvokeAsync("actualizadatos", New Object() {clave, datonuevo, campo}, Me.actualizadatosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like the other callbacks, this runs only after the call started in actualizadatosAsync
        ''' finishes, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnactualizadatosOperationCompleted(ByVal arg As Object)
            If (Not (Me.actualizadatosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent actualizadatosCompleted(Me, New actualizadatosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which finds pending async calls by the userState given to an
        ''' Async overload. A cancelled call still completes through its callback, with Cancelled
        ''' set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL counts as a local endpoint for the credential rules above. It
        ''' returns True only when the host is localhost, compared ignoring case, on port 1024 or
        ''' higher; Nothing yields False without parsing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI throws UriFormatException here rather than
            ' returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port supplies the scheme default when no port is written, so localhost over http
            ' without a port gives 80 and counts as not local, while localhost on port 8080 counts
            ' as local. Only the literal host name matches, so a numeric loopback address returns
            ' False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
