' Wraps a WCF client channel for the DefaultSoap service contract so that callers can run its
' operations through one object. Each member passes its arguments unchanged to MyBase.Channel,
' which ClientBase creates on first access, and returns whatever the channel returns. Every
' operation comes twice, as a blocking form and as an Async form that returns a Task, and both use
' the same channel. The constructors only decide where the binding and the address come from. The
' InvokeResult that Invoke yields is the type GetProcessStatus accepts, and any session state set
' by Login, SetBusinessDate or Logout lives in the channel and the service, not in this class.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ServiceModel

Namespace MyOBElsaNo
    
    ''' <summary>
    ''' The debugger steps over these members rather than into them, so stepping through a call
    ''' lands back at the caller instead of inside these one-line forwarders.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class DefaultSoapClient
        Inherits System.ServiceModel.ClientBase(Of Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap)
        Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap
        
        ''' <summary>
        ''' Takes both binding and address from the application configuration's client endpoint for
        ''' this contract; if several such endpoints exist, use a constructor that names one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration, so different named endpoints can
        ''' point the same contract at different servers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the configured binding but replaces the configured address with this string, which
        ''' must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but an EndpointAddress object can also carry identity and
        ''' headers alongside the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses no configuration at all: the caller builds the binding and address in code, which
        ''' suits hosts without an app config file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Returns an array of entities for one entity argument; no empty or null handling is done
        ''' here, so the caller sees exactly what the service sends back.
        ''' </summary>
        Public Function [GetList](ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As Valtatia.AI.Manager.MyOBElsaNo.Entity() Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetList
            Return MyBase.Channel.GetList(entity)
        End Function
        
        ''' <summary>
        ''' The Async forms hand back the channel's Task without awaiting it, so callers must await
        ''' it to get the result or see a fault.
        ''' </summary>
        Public Function GetListAsync(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As System.Threading.Tasks.Task(Of Valtatia.AI.Manager.MyOBElsaNo.Entity()) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetListAsync
            Return MyBase.Channel.GetListAsync(entity)
        End Function
        
        ''' <summary>
        ''' Brackets are required because Get is a Visual Basic keyword; the call still goes out as
        ''' the contract's Get operation.
        ''' </summary>
        Public Function [Get](ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As Valtatia.AI.Manager.MyOBElsaNo.Entity Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.Get
            Return MyBase.Channel.Get(entity)
        End Function
        
        Public Function GetAsync(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As System.Threading.Tasks.Task(Of Valtatia.AI.Manager.MyOBElsaNo.Entity) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetAsync
            Return MyBase.Channel.GetAsync(entity)
        End Function
        
        ''' <summary>
        ''' Put returns a single entity from the service rather than echoing the argument, so
        ''' callers should use the returned object.
        ''' </summary>
        Public Function Put(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As Valtatia.AI.Manager.MyOBElsaNo.Entity Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.Put
            Return MyBase.Channel.Put(entity)
        End Function
        
        Public Function PutAsync(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As System.Threading.Tasks.Task(Of Valtatia.AI.Manager.MyOBElsaNo.Entity) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.PutAsync
            Return MyBase.Channel.PutAsync(entity)
        End Function
        
        ''' <summary>
        ''' Passes the entity through to fetch its schema. The result has the same Entity type as
        ''' the argument.
        ''' </summary>
        Public Function GetCustomFieldSchema(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As Valtatia.AI.Manager.MyOBElsaNo.Entity Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetCustomFieldSchema
            Return MyBase.Channel.GetCustomFieldSchema(entity)
        End Function
        
        Public Function GetCustomFieldSchemaAsync(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As System.Threading.Tasks.Task(Of Valtatia.AI.Manager.MyOBElsaNo.Entity) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetCustomFieldSchemaAsync
            Return MyBase.Channel.GetCustomFieldSchemaAsync(entity)
        End Function
        
        ''' <summary>
        ''' Takes no argument, unlike most operations here, and returns one entity from the service.
        ''' </summary>
        Public Function SanityCheck() As Valtatia.AI.Manager.MyOBElsaNo.Entity Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.SanityCheck
            Return MyBase.Channel.SanityCheck
        End Function
        
        Public Function SanityCheckAsync() As System.Threading.Tasks.Task(Of Valtatia.AI.Manager.MyOBElsaNo.Entity) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.SanityCheckAsync
            Return MyBase.Channel.SanityCheckAsync
        End Function
        
        ''' <summary>
        ''' Returns nothing, so a successful login shows only as the absence of an exception from
        ''' the channel; all five strings are forwarded without checks.
        ''' </summary>
        Public Sub Login(ByVal name As String, ByVal password As String, ByVal company As String, ByVal branch As String, ByVal locale As String) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.Login
            MyBase.Channel.Login(name, password, company, branch, locale)
        End Sub
        
        Public Function LoginAsync(ByVal name As String, ByVal password As String, ByVal company As String, ByVal branch As String, ByVal locale As String) As System.Threading.Tasks.Task Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.LoginAsync
            Return MyBase.Channel.LoginAsync(name, password, company, branch, locale)
        End Function
        
        ''' <summary>
        ''' Sends no arguments. Any state that Logout clears is held in the channel and service, not
        ''' in fields of this class.
        ''' </summary>
        Public Sub Logout() Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.Logout
            MyBase.Channel.Logout
        End Sub
        
        Public Function LogoutAsync() As System.Threading.Tasks.Task Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.LogoutAsync
            Return MyBase.Channel.LogoutAsync
        End Function
        
        ''' <summary>
        ''' The Date is forwarded as given, with no time zone or Kind conversion in this method.
        ''' </summary>
        Public Sub SetBusinessDate(ByVal businessDate As Date) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.SetBusinessDate
            MyBase.Channel.SetBusinessDate(businessDate)
        End Sub
        
        Public Function SetBusinessDateAsync(ByVal businessDate As Date) As System.Threading.Tasks.Task Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.SetBusinessDateAsync
            Return MyBase.Channel.SetBusinessDateAsync(businessDate)
        End Function
        
        ''' <summary>
        ''' Accepts the InvokeResult obtained from Invoke or InvokeAsync, which lets a caller query
        ''' an action's progress after starting it.
        ''' </summary>
        Public Function GetProcessStatus(ByVal invokeResult As Valtatia.AI.Manager.MyOBElsaNo.InvokeResult) As Valtatia.AI.Manager.MyOBElsaNo.ProcessResult Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetProcessStatus
            Return MyBase.Channel.GetProcessStatus(invokeResult)
        End Function
        
        Public Function GetProcessStatusAsync(ByVal invokeResult As Valtatia.AI.Manager.MyOBElsaNo.InvokeResult) As System.Threading.Tasks.Task(Of Valtatia.AI.Manager.MyOBElsaNo.ProcessResult) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetProcessStatusAsync
            Return MyBase.Channel.GetProcessStatusAsync(invokeResult)
        End Function
        
        Public Sub Delete(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.Delete
            MyBase.Channel.Delete(entity)
        End Sub
        
        Public Function DeleteAsync(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As System.Threading.Tasks.Task Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.DeleteAsync
            Return MyBase.Channel.DeleteAsync(entity)
        End Function
        
        ''' <summary>
        ''' Pairs an entity with an action and returns an InvokeResult, the value GetProcessStatus
        ''' expects.
        ''' </summary>
        Public Function Invoke(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity, ByVal action As Valtatia.AI.Manager.MyOBElsaNo.Action) As Valtatia.AI.Manager.MyOBElsaNo.InvokeResult Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.Invoke
            Return MyBase.Channel.Invoke(entity, action)
        End Function
        
        Public Function InvokeAsync(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity, ByVal action As Valtatia.AI.Manager.MyOBElsaNo.Action) As System.Threading.Tasks.Task(Of Valtatia.AI.Manager.MyOBElsaNo.InvokeResult) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.InvokeAsync
            Return MyBase.Channel.InvokeAsync(entity, action)
        End Function
        
        ''' <summary>
        ''' Returns the files tied to the given entity as an array of File objects.
        ''' </summary>
        Public Function GetFiles(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As Valtatia.AI.Manager.MyOBElsaNo.File() Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetFiles
            Return MyBase.Channel.GetFiles(entity)
        End Function
        
        Public Function GetFilesAsync(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity) As System.Threading.Tasks.Task(Of Valtatia.AI.Manager.MyOBElsaNo.File()) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.GetFilesAsync
            Return MyBase.Channel.GetFilesAsync(entity)
        End Function
        
        ''' <summary>
        ''' The files array is sent as is; a null or empty array reaches the channel unchecked.
        ''' </summary>
        Public Sub PutFiles(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity, ByVal files() As Valtatia.AI.Manager.MyOBElsaNo.File) Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.PutFiles
            MyBase.Channel.PutFiles(entity, files)
        End Sub
        
        ''' <summary>
        ''' Like PutFiles, but returns a plain Task that carries no result and completes when the
        ''' channel's call finishes.
        ''' </summary>
        Public Function PutFilesAsync(ByVal entity As Valtatia.AI.Manager.MyOBElsaNo.Entity, ByVal files() As Valtatia.AI.Manager.MyOBElsaNo.File) As System.Threading.Tasks.Task Implements Valtatia.AI.Manager.MyOBElsaNo.DefaultSoap.PutFilesAsync
            Return MyBase.Channel.PutFilesAsync(entity, files)
        End Function
    End Class
End Namespace
