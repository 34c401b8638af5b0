' Delegate types for the completion events of three cache service calls: checking modified data,
' requesting a lock for update and unlocking after update. Each handler receives the sender and a
' completed-args object specific to its call.
Option Strict On
Option Explicit On

Namespace Obtavo.DataServices.CacheReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub CheckModifiedDataCompletedEventHandler(ByVal sender As Object, ByVal e As CheckModifiedDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub RequestLockForUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As RequestLockForUpdateCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub UnlockAfterUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As UnlockAfterUpdateCompletedEventArgs)
    
End Namespace
