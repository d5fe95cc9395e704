Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols

' Client SOAP del servizio delle attivazioni: l'indirizzo è nelle impostazioni
' (CU2015\Costanti\UrlServizioAttivazioni), in mancanza il servizio su questa macchina.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ServizioAttivazioniSoap", [Namespace]:="http://tempuri.org/")>  _
Partial Public Class ServizioAttivazioni
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Callback handed to InvokeAsync for every AttivaLicenza call. It is created on the first
    ''' AttivaLicenzaAsync and then reused, so every pending call ends in
    ''' OnAttivaLicenzaOperationCompleted.
    ''' </summary>
    Private AttivaLicenzaOperationCompleted As System.Threading.SendOrPostCallback

    Public Sub New()
        MyBase.New()
        ' The address is read once, here, with VB's GetSetting from the application's per-user
        ' registry settings. A setting changed later affects only instances made afterwards,
        ' unless the caller assigns Url itself.
        Me.Url = GetSetting("CU2015", "Costanti", "UrlServizioAttivazioni", "http://127.0.0.1:50715/ServizioAttivazioni.asmx")
    End Sub

    ''' <summary>
    ''' Raised once per AttivaLicenzaAsync call when the reply, an error or a cancellation arrives.
    ''' Under the event-based pattern of InvokeAsync, the handler runs on the synchronization
    ''' context of the thread that started the call, such as a form's UI thread.
    ''' </summary>
    Public Event AttivaLicenzaCompleted As AttivaLicenzaCompletedEventHandler

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AttivaLicenza", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AttivaLicenza(ByVal CodiceAttivazione As String, ByVal CodiceMacchina As String, ByVal GUID As String) As String
        ' Blocks until the reply arrives. The name passed must be the one this method carries in
        ' its SOAP attribute above. A SOAP fault or a network failure comes out of Invoke as an
        ' exception, so in that case no result is read.
        Dim results() As Object = Me.Invoke("AttivaLicenza", New Object() {CodiceAttivazione, CodiceMacchina, GUID})
        ' Element 0 of the reply is the return value. clsRegistrazioneCU2015 treats an empty
        ' string and a missing one alike as a refused code, since Len gives 0 for both.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Returns at once; the outcome arrives only through AttivaLicenzaCompleted. That is why the
    ''' handler in clsRegistrazioneCU2015, not ControlloAttivazione, sets FinitoAttivazione once a
    ''' code has been sent.
    ''' </summary>
    Public Sub AttivaLicenzaAsync(ByVal CodiceAttivazione As String, ByVal CodiceMacchina As String, ByVal GUID As String)
        If (Me.AttivaLicenzaOperationCompleted Is Nothing) Then
            Me.AttivaLicenzaOperationCompleted = AddressOf Me.OnAttivaLicenzaOperationCompleted
        End If
        ' No user state is passed, so a handler cannot tell apart two calls made on the same
        ' instance.
        Me.InvokeAsync("AttivaLicenza", New Object() {CodiceAttivazione, CodiceMacchina, GUID}, Me.AttivaLicenzaOperationCompleted, Nothing)
    End Sub

    Private Sub OnAttivaLicenzaOperationCompleted(ByVal arg As Object)
        ' AttivaLicenzaCompletedEvent is the hidden delegate field VB creates for the event. It is
        ' Nothing while no handler is attached, and then the outcome is dropped without building
        ' the arguments.
        If (Not (Me.AttivaLicenzaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, error and cancellation are passed on as they are. Nothing is thrown here; a
            ' failure surfaces only when a handler reads Result.
            RaiseEvent AttivaLicenzaCompleted(Me, New AttivaLicenzaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AttivaLicenzaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The reply values as the asynchronous call returned them; index 0 is the method's return
    ''' value.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' As AsyncCompletedEventArgs does, this throws a TargetInvocationException wrapping
            ' Error when the call failed and an InvalidOperationException when it was cancelled.
            ' Handlers therefore check e.Error first, as clsRegistrazioneCU2015 does with AndAlso.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as AttivaLicenzaCompletedEventArgs, for a call whose reply is a Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class VerificaLicenzaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' CType turns a missing value (Nothing) into False, so an empty reply reads as False
            ' rather than failing.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for a call with a Boolean reply, read the same way as above; a missing value gives
''' False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DisattivazioneLicenzaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for a call with a String reply, read the same way as above; a missing value gives
''' Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CodiceAttivazioneCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Arguments for a call with a Boolean reply, read the same way as above; a missing value gives
''' False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class PubblicaGUIDClienteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class
