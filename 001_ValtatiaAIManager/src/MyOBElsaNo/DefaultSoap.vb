' Declares the WCF client contract for a SOAP service that exchanges Entity objects and their File
' attachments, along with calls named Login, Logout and SetBusinessDate that take no entity. A
' proxy or ChannelFactory built over this interface turns each method call into one SOAP request
' whose Action header names the operation, writes the arguments with XmlSerializer, and reads the
' reply back into Entity, InvokeResult, ProcessResult or File values. Every operation appears
' twice, as a blocking member and a Task-returning member with the same Action, so both produce
' the same message. In the signatures, only the Invoke operation returns an InvokeResult and only
' the GetProcessStatus operation accepts one, which links those two calls in that order.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MyOBElsaNo
    
    ''' <summary>
    ''' Marks the interface as a WCF service contract. Namespace sets the XML namespace of the
    ''' request and reply bodies, and every Action string below is that namespace followed by the
    ''' operation name, so a change to the namespace has to be carried into all of them.
    ''' ConfigurationName is the key WCF matches against the contract attribute of a client endpoint
    ''' in configuration, so a ClientBase or ChannelFactory created from configuration finds its
    ''' endpoint through this string, not through the interface's own name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/", ConfigurationName:="MyOBElsaNo.DefaultSoap")>  _
    Public Interface DefaultSoap
        
        ''' <summary>
        ''' Sends one Entity and returns an array of Entity. XmlSerializerFormat makes WCF use
        ''' XmlSerializer instead of DataContractSerializer, so the XML shape of Entity and its
        ''' members follows their Xml.Serialization attributes. SupportFaults:=True makes SOAP fault
        ''' details go through XmlSerializer as well. The ServiceKnownType entries give that
        ''' serializer the array types of detail rows so they can be read and written inside
        ''' entities. Nothing in the contract bounds the length of the returned array, so callers
        ''' must handle an empty result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/GetList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Function GetList(ByVal entity As Entity) As Entity()
        
        ''' <summary>
        ''' Task-based form of GetList. WCF matches it to GetList by operation name and treats the
        ''' pair as a single operation, which requires the Action here to equal GetList's, and a
        ''' mismatch makes WCF reject the contract when the channel is built. It carries no
        ''' serializer or known-type attributes of its own; those settings sit on GetList. The Task
        ''' completes with the Entity array, and a fault or transport error is raised when the Task
        ''' is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/GetList", ReplyAction:="*")>  _
        Function GetListAsync(ByVal entity As Entity) As System.Threading.Tasks.Task(Of Entity())
        
        ''' <summary>
        ''' Sends one Entity and returns one. Each synchronous operation repeats the same
        ''' ServiceKnownType list, and the lists belong to each operation separately rather than
        ''' being shared. A new detail array type therefore has to be added to every list for every
        ''' operation to carry it. When XmlSerializer meets a runtime type it was not told about
        ''' while writing, it throws instead of sending the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Get", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Function [Get](ByVal entity As Entity) As Entity
        
        ''' <summary>
        ''' Task-based form of Get, sharing its Action and therefore its wire message. Await the
        ''' Task rather than reading its Result from a thread that has a synchronization context.
        ''' Blocking that thread while the continuation needs the same thread can deadlock.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Get", ReplyAction:="*")>  _
        Function GetAsync(ByVal entity As Entity) As System.Threading.Tasks.Task(Of Entity)
        
        ''' <summary>
        ''' Sends an Entity and returns an Entity. The reply is deserialized into a new object, so
        ''' the call does not update the argument passed in. Any values the service sets appear only
        ''' in the returned instance, and code that keeps using the argument sees only the values it
        ''' sent. ReplyAction "*" tells WCF not to expect a particular Action on the reply, so a
        ''' reply is accepted whatever Action header it carries.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Put", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Function Put(ByVal entity As Entity) As Entity
        
        ''' <summary>
        ''' Task-based form of Put. Because its Action is the same as Put's, the service receives an
        ''' identical request whichever member the client calls. The Task's Result is the returned
        ''' Entity, again a new instance separate from the argument.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Put", ReplyAction:="*")>  _
        Function PutAsync(ByVal entity As Entity) As System.Threading.Tasks.Task(Of Entity)
        
        ''' <summary>
        ''' Takes and returns an Entity, the same signature as Get and Put. The compiler cannot tell
        ''' these calls apart, and only the Action header distinguishes them on the wire. Replacing
        ''' a call to one of them with another compiles unchanged but sends a different operation to
        ''' the service. The contract leaves the content of the returned Entity open.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/GetCustomFieldSchema", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Function GetCustomFieldSchema(ByVal entity As Entity) As Entity
        
        ''' <summary>
        ''' Task-based form of GetCustomFieldSchema with the same Action. The Task yields the
        ''' returned Entity, and faults surface when the Task is awaited rather than when the method
        ''' returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/GetCustomFieldSchema", ReplyAction:="*")>  _
        Function GetCustomFieldSchemaAsync(ByVal entity As Entity) As System.Threading.Tasks.Task(Of Entity)
        
        ''' <summary>
        ''' Takes no arguments, so the request body holds only the empty operation wrapper element,
        ''' and it returns an Entity. It is the only operation here that returns an Entity without
        ''' receiving one, so it depends on nothing the caller has built. The declared type Entity
        ''' says nothing about which derived class or members the reply will fill.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/SanityCheck", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Function SanityCheck() As Entity
        
        ''' <summary>
        ''' Task-based form of SanityCheck. With no parameters on either member, the two differ only
        ''' in whether the caller blocks or receives a Task of Entity.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/SanityCheck", ReplyAction:="*")>  _
        Function SanityCheckAsync() As System.Threading.Tasks.Task(Of Entity)
        
        ''' <summary>
        ''' Sends five strings and returns nothing. OperationContract leaves IsOneWay false, so even
        ''' this Sub waits for the reply, and a fault from the service is thrown to the caller
        ''' rather than lost. Parameter names become the XML element names inside the request, so
        ''' renaming name, password, company, branch or locale changes the message the service
        ''' receives. No later operation takes a token from this call. If the service ties later
        ''' calls to this login, that link is carried outside these parameters.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Login", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Sub Login(ByVal name As String, ByVal password As String, ByVal company As String, ByVal branch As String, ByVal locale As String)
        
        ''' <summary>
        ''' Task-based form of Login. The plain Task has no result, and its successful completion
        ''' means the service replied without a fault. Code that relies on the login having taken
        ''' effect should await it before issuing further calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Login", ReplyAction:="*")>  _
        Function LoginAsync(ByVal name As String, ByVal password As String, ByVal company As String, ByVal branch As String, ByVal locale As String) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Takes no arguments and returns nothing. Like Login it is request-reply, so it returns
        ''' only after the service has answered, and a fault is raised as an exception. It pairs
        ''' with Login only by name: nothing in the contract checks that Login was called first.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Logout", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Sub Logout()
        
        ''' <summary>
        ''' Task-based form of Logout, sharing its Action. Awaiting the Task is the only way to
        ''' learn whether the service reported a fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Logout", ReplyAction:="*")>  _
        Function LogoutAsync() As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Sends a single Date and returns nothing. XmlSerializer writes a Date as xs:dateTime and
        ''' by default keeps its Kind: a Utc value gets a Z suffix, a Local value gets the machine's
        ''' offset, and an Unspecified value gets no zone. For example, midnight as a Local value on
        ''' a machine at UTC+2 goes out ending T00:00:00+02:00. The same clock time with Kind
        ''' Unspecified goes out ending T00:00:00. The Kind chosen by the caller therefore decides
        ''' how the service reads the day.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/SetBusinessDate", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Sub SetBusinessDate(ByVal businessDate As Date)
        
        ''' <summary>
        ''' Task-based form of SetBusinessDate. The Date is written the same way, so the Kind rules
        ''' of the synchronous member apply unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/SetBusinessDate", ReplyAction:="*")>  _
        Function SetBusinessDateAsync(ByVal businessDate As Date) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Sends an InvokeResult and returns a ProcessResult. Invoke is the only operation in this
        ''' contract that returns an InvokeResult, so the argument here normally comes from an
        ''' earlier Invoke call, passed back as received. The call returns whatever status the
        ''' service reports at that moment. The contract sets no rule for how often to call it or
        ''' when to stop.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/GetProcessStatus", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Function GetProcessStatus(ByVal invokeResult As InvokeResult) As ProcessResult
        
        ''' <summary>
        ''' Task-based form of GetProcessStatus. Each call is a separate request-reply exchange, so
        ''' checking status repeatedly means awaiting one Task per check.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/GetProcessStatus", ReplyAction:="*")>  _
        Function GetProcessStatusAsync(ByVal invokeResult As InvokeResult) As System.Threading.Tasks.Task(Of ProcessResult)
        
        ''' <summary>
        ''' Sends an Entity and returns nothing, so the only sign of success is that the call
        ''' returns without an exception. A fault from the service is thrown as a FaultException.
        ''' The Entity passed in is only serialized into the request and is not changed by the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Delete", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Sub Delete(ByVal entity As Entity)
        
        ''' <summary>
        ''' Task-based form of Delete. The plain Task carries no result, so a fault shows up only as
        ''' the exception raised when the Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Delete", ReplyAction:="*")>  _
        Function DeleteAsync(ByVal entity As Entity) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Sends an Entity together with an Action and returns an InvokeResult, the type
        ''' GetProcessStatus accepts. The parameter's type Action is unrelated to the Action:= named
        ''' argument, which is a String property of OperationContractAttribute giving the SOAP
        ''' action. Both arguments are written in declaration order as child elements of one request
        ''' wrapper, so reordering or renaming entity and action changes the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Invoke", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Function Invoke(ByVal entity As Entity, ByVal action As Action) As InvokeResult
        
        ''' <summary>
        ''' Task-based form of Invoke. The InvokeResult comes back through the Task and can be
        ''' passed straight to GetProcessStatusAsync or GetProcessStatus, since those two members
        ''' share one Action and send the same message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/Invoke", ReplyAction:="*")>  _
        Function InvokeAsync(ByVal entity As Entity, ByVal action As Action) As System.Threading.Tasks.Task(Of InvokeResult)
        
        ''' <summary>
        ''' Sends an Entity and returns an array of File. The reply yields a new deserialized object
        ''' for each element it holds. The contract sets no bound on the count, so code should
        ''' handle an empty result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/GetFiles", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Function GetFiles(ByVal entity As Entity) As File()
        
        ''' <summary>
        ''' Task-based form of GetFiles. The Task's Result is the File array, and the whole array is
        ''' built in memory before the Task completes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/GetFiles", ReplyAction:="*")>  _
        Function GetFilesAsync(ByVal entity As Entity) As System.Threading.Tasks.Task(Of File())
        
        ''' <summary>
        ''' Sends an Entity and an array of File and returns nothing. XmlSerializer writes the array
        ''' elements in order, so the service receives the files in the array's order. Nothing and
        ''' an empty array need not produce the same XML, so callers should choose deliberately
        ''' which one to send when there are no files. Success is signalled only by the call
        ''' returning without an exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/PutFiles", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(EventHistoryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderAttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryTranAttributes())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LaborEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ItemWhereUsedRow())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(AttributeDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WipAdjustmentEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterialAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(DisassemblyEntryMaterial())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(BomOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(StepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MaterialEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MachineDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WorkCenterOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(ShiftDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(WhereUsedDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderMaterialDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOverheadDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderStepDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderToolDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetailAllocation())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryTranAttribute())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(MoveEntryDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(SalesOrderDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OperationDetail())),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(OrderOperationDetail()))>  _
        Sub PutFiles(ByVal entity As Entity, ByVal files() As File)
        
        ''' <summary>
        ''' Task-based form of PutFiles and the last member of the contract. It shares the Action of
        ''' PutFiles, its plain Task has no result, and awaiting it is what surfaces a fault from
        ''' the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/PutFiles", ReplyAction:="*")>  _
        Function PutFilesAsync(ByVal entity As Entity, ByVal files() As File) As System.Threading.Tasks.Task
    End Interface
    
End Namespace
