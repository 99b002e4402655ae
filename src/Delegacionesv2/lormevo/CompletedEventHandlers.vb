Option Strict Off
Option Explicit On

Namespace Delegacionesv2.lormevo
    
    ''' <summary>
    ''' Same completion-handler pattern as in ServDelegaciones, for the calls in the lormevo
    ''' namespace: each delegate is the signature of the event raised when one asynchronous call
    ''' finishes, with that call's typed args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub ALTAdpeticionesCompletedEventHandler(ByVal sender As Object, ByVal e As ALTAdpeticionesCompletedEventArgs)
    
    ''' <summary>
    ''' ALTAdpeticiones and BAJAdpeticiones have distinct args types, so one handler cannot serve
    ''' both completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub BAJAdpeticionesCompletedEventHandler(ByVal sender As Object, ByVal e As BAJAdpeticionesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub actualizadatosCompletedEventHandler(ByVal sender As Object, ByVal e As actualizadatosCompletedEventArgs)
    
    ''' <summary>
    ''' apruebaGuardias and deniegaGuardias finish as separate events, and each needs its own
    ''' subscription.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub apruebaGuardiasCompletedEventHandler(ByVal sender As Object, ByVal e As apruebaGuardiasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub datosaistCompletedEventHandler(ByVal sender As Object, ByVal e As datosaistCompletedEventArgs)
    
    ''' <summary>
    ''' datosaistdetalle has its own args class, apart from that of datosaist above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub datosaistdetalleCompletedEventHandler(ByVal sender As Object, ByVal e As datosaistdetalleCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub datospeticionesCompletedEventHandler(ByVal sender As Object, ByVal e As datospeticionesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub deniegaGuardiasCompletedEventHandler(ByVal sender As Object, ByVal e As deniegaGuardiasCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers of ficheropdf receive that call's outcome through ficheropdfCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub ficheropdfCompletedEventHandler(ByVal sender As Object, ByVal e As ficheropdfCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub nunmeroCompletedEventHandler(ByVal sender As Object, ByVal e As nunmeroCompletedEventArgs)
End Namespace
