Option Strict Off
Option Explicit On

Namespace Delegacionesv2.ServDelegaciones
    
    ''' <summary>
    ''' Each delegate here is the handler signature for the completion of one asynchronous call of
    ''' the same name. The delegates differ only in the typed event-args class that carries that
    ''' call's outcome. The GeneratedCode attribute only records the producing tool and does not
    ''' change behavior.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub AltaFasignaCompletedEventHandler(ByVal sender As Object, ByVal e As AltaFasignaCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers of the NombreColegiado completion receive NombreColegiadoCompletedEventArgs, and
    ''' that args type is what distinguishes this signature from the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub NombreColegiadoCompletedEventHandler(ByVal sender As Object, ByVal e As NombreColegiadoCompletedEventArgs)
    
    ''' <summary>
    ''' The three UploadFileEnt completions (ContratoCol, Contrato and cadena) are separate delegate
    ''' types, each tied to its own args class, so a handler must match the one completion it
    ''' subscribes to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UploadFileEntContratoColCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileEntContratoColCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UploadFileEntContratoCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileEntContratoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub UploadFileEntcadenaCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileEntcadenaCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers of altapeticion receive that call's own args type, separate from those of the
    ''' recuperapeticiones completion below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub altapeticionCompletedEventHandler(ByVal sender As Object, ByVal e As altapeticionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub bajarficheroCompletedEventHandler(ByVal sender As Object, ByVal e As bajarficheroCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub colegiadosbuscaCompletedEventHandler(ByVal sender As Object, ByVal e As colegiadosbuscaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub datosdocCompletedEventHandler(ByVal sender As Object, ByVal e As datosdocCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub datosfasignaCompletedEventHandler(ByVal sender As Object, ByVal e As datosfasignaCompletedEventArgs)
    
    ''' <summary>
    ''' FormInicio calls dnideleg synchronously and checks its result directly, so this signature
    ''' applies only when the same lookup is started asynchronously.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub dnidelegCompletedEventHandler(ByVal sender As Object, ByVal e As dnidelegCompletedEventArgs)
    
    ''' <summary>
    ''' existereg and exitenie each have their own completion args, so checking one record does not
    ''' reuse the other's handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub existeregCompletedEventHandler(ByVal sender As Object, ByVal e As existeregCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub exitenieCompletedEventHandler(ByVal sender As Object, ByVal e As exitenieCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers of getParametro get the outcome of that single call through
    ''' getParametroCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub getParametroCompletedEventHandler(ByVal sender As Object, ByVal e As getParametroCompletedEventArgs)
    
    ''' <summary>
    ''' The recupera delegates (Pareja, familia, peticiones, ptutor) follow the same pattern, with
    ''' one signature and one args class per retrieval call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub recuperaParejaCompletedEventHandler(ByVal sender As Object, ByVal e As recuperaParejaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub recuperafamiliaCompletedEventHandler(ByVal sender As Object, ByVal e As recuperafamiliaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub recuperapeticionesCompletedEventHandler(ByVal sender As Object, ByVal e As recuperapeticionesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub recuperaptutorCompletedEventHandler(ByVal sender As Object, ByVal e As recuperaptutorCompletedEventArgs)
End Namespace
