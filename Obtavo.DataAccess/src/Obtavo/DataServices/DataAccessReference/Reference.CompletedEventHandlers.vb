' Delegate types for the completion events of asynchronous calls to several web service proxies,
' grouped by namespace: data access, session, data file, license, support and mail. Each takes the
' sending object and a call-specific args object, the same shape as
' CheckForUpdateCompletedEventHandler, which VersionService raises from its completion callback.
' WebServiceDBManager and WebServiceDbCommand call the data access operations synchronously and
' subscribe to none of these handlers. Because each group sits in its own namespace, the mail and
' data file groups can both use the names StoreFileCompletedEventHandler and
' LoadFileCompletedEventHandler without clashing.
Option Strict On
Option Explicit On

Namespace Obtavo.DataServices.DataAccessReference
    
    ''' <summary>
    ''' Pairs with the ExecuteNonQuery service call, which WebServiceDbCommand makes synchronously.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ExecuteNonQueryCompletedEventHandler(ByVal sender As Object, ByVal e As ExecuteNonQueryCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with ExecuteScalar, which WebServiceDbCommand.ExecuteScalar also calls synchronously.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ExecuteScalarCompletedEventHandler(ByVal sender As Object, ByVal e As ExecuteScalarCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ExecuteDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As ExecuteDataSetCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with ExecuteBinaryDataSet, the call WebServiceDBManager.ExecuteDataSetInternal uses to
    ''' fetch serialized datasets.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ExecuteBinaryDataSetCompletedEventHandler(ByVal sender As Object, ByVal e As ExecuteBinaryDataSetCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub ExecuteXmlCompletedEventHandler(ByVal sender As Object, ByVal e As ExecuteXmlCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub RequestExecutePermissionCompletedEventHandler(ByVal sender As Object, ByVal e As RequestExecutePermissionCompletedEventArgs)
    
End Namespace

Namespace Obtavo.DataServices.SessionReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub IssueSessionIdCompletedEventHandler(ByVal sender As Object, ByVal e As IssueSessionIdCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SetSessionOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As SetSessionOwnerCompletedEventArgs)
    
End Namespace

Namespace Obtavo.DataServices.DataFileReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub StoreFileCompletedEventHandler(ByVal sender As Object, ByVal e As StoreFileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub LoadFileCompletedEventHandler(ByVal sender As Object, ByVal e As LoadFileCompletedEventArgs)
    
End Namespace

Namespace Obtavo.DataServices.LicenseReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub CreateLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As CreateLicenseCompletedEventArgs)
    
End Namespace

Namespace Obtavo.DataServices.SupportReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SubmitBugReportCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitBugReportCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub SubmitFeedbackCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitFeedbackCompletedEventArgs)
    
End Namespace

Namespace Obtavo.DataServices.MailReference
    
    ''' <summary>
    ''' These have the same names as the data file handlers above but are distinct types because
    ''' they belong to MailReference, so code that imports both namespaces must qualify which one it
    ''' means.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub StoreFileCompletedEventHandler(ByVal sender As Object, ByVal e As StoreFileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub LoadFileCompletedEventHandler(ByVal sender As Object, ByVal e As LoadFileCompletedEventArgs)
    
End Namespace
