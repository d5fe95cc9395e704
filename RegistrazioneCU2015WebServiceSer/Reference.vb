' Declares the callback signatures and the result wrapper used when calls to a SOAP web service
' complete asynchronously. Each delegate receives the sender and an event-args object.
' RestituisciDatasetCompletedEventArgs carries the raw response array together with any error, the
' cancellation flag and the caller's state, and hands back the DataSet only when the call
' succeeded.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
Public Delegate Sub AttivaLicenzaCompletedEventHandler(ByVal sender As Object, ByVal e As AttivaLicenzaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
Public Delegate Sub RestituisciDatasetCompletedEventHandler(ByVal sender As Object, ByVal e As RestituisciDatasetCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
Public Delegate Sub VerificaLicenzaCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaLicenzaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
Public Delegate Sub DisattivazioneLicenzaCompletedEventHandler(ByVal sender As Object, ByVal e As DisattivazioneLicenzaCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
Public Delegate Sub CodiceAttivazioneCompletedEventHandler(ByVal sender As Object, ByVal e As CodiceAttivazioneCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
Public Delegate Sub PubblicaGUIDClienteCompletedEventHandler(ByVal sender As Object, ByVal e As PubblicaGUIDClienteCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RestituisciDatasetCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw values from the completed call; the DataSet is expected at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in the same assembly can create these; the error, cancellation flag and
    ''' user state are handed to the base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            ' Throws instead of returning when the call was cancelled or failed, so callers should
            ' check Error or Cancelled first, or catch the exception.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class
