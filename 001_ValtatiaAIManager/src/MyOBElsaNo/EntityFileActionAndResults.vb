' Declares the XML-serializable payload classes exchanged with a manufacturing SOAP service: a
' base record with ID, row number, note, delete flag and custom fields, a nullable long wrapper, a
' file with base64 content, an action base with no data, and result records for processing and
' invocation. Each class keeps its values in private backing fields behind properties whose
' setters store the value and then raise PropertyChanged through the class's own
' RaisePropertyChanged helper. XmlElement Order numbers fix the sequence of child elements, and
' the XmlInclude lists on Entity, LongValue and Action let XmlSerializer handle the listed derived
' types wherever the base type is declared.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MyOBElsaNo
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductionOrderDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillOfMaterial)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SalesOrderDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SaleOrder)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MoveEntryDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MoveEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OrderToolDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OrderStepDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductionOrderOperationTotal)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OrderMaterialDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OrderOperationDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MoveEntryDetailAllocation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WorkCenterOverheadDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MachineDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WorkCenter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WhereUsedDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MoveEntryTranAttribute)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MaterialEntryDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MaterialEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ShiftDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Tool)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomOverheadDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MaterialDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OperationDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductionOrderMove)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DisassemblyEntryMaterialAllocation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DisassemblyEntryMaterial)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DisassemblyEntryAttribute)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DisassemblyEntryAllocation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DisassemblyEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OrderOverheadDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ToolDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WipAdjustmentEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MaterialEntryDetailAllocation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AttributeDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomAttributes)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemWhereUsedRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemWhereUsedInquiry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Machine)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Overhead)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(StepDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LaborEntryTranAttributes)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LaborEntryDetailAllocation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LaborEntryDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LaborEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WipAdjustmentEntryDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OrderAttributeDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EventHistoryDetail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductionOrder)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductionOrderTotals))>  _
    Partial Public Class Entity
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds Nothing until an identifier is assigned; because the ID property sets IsNullable,
        ''' Nothing is written as an element marked xsi:nil rather than left out.
        ''' </summary>
        Private idField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' A LongValue reference rather than a bare Long, so the row number carries its own
        ''' nullable Value and may be any of the derived types listed on LongValue.
        ''' </summary>
        Private rowNumberField As LongValue
        
        Private noteField As String
        
        ''' <summary>
        ''' Plain Boolean with no Nothing state, so an entity never given a Delete value reads
        ''' False.
        ''' </summary>
        Private deleteField As Boolean
        
        ''' <summary>
        ''' The setter stores the caller's array reference without copying it, so later changes to
        ''' its elements show through here without any PropertyChanged being raised.
        ''' </summary>
        Private customFieldsField() As CustomField
        
        Private returnBehaviorField As ReturnBehavior
        
        ''' <summary>
        ''' Order 0 places ID first among this class's elements; every member carries an Order
        ''' because XmlSerializer requires either all or none of a type's elements to be ordered.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property ID() As System.Nullable(Of System.Guid)
            Get
                Return Me.idField
            End Get
            Set
                ' Stores first and notifies second, so a handler that reads ID inside the event
                ' already sees the new value.
                Me.idField = value
                ' Fires on every assignment, including one that repeats the current value, since
                ' no comparison is made before raising.
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as a nested RowNumber element whose own child holds the long, following
        ''' LongValue's layout.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property RowNumber() As LongValue
            Get
                Return Me.rowNumberField
            End Get
            Set
                Me.rowNumberField = value
                Me.RaisePropertyChanged("RowNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Without IsNullable, a Nothing note is simply omitted from the XML rather than written as
        ''' nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Note() As String
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
                Me.RaisePropertyChanged("Note")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Delete() As Boolean
            Get
                Return Me.deleteField
            End Get
            Set
                Me.deleteField = value
                Me.RaisePropertyChanged("Delete")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArray wraps the items in one CustomFields element with a child per CustomField; a
        ''' Nothing array produces no wrapper at all, while an empty array produces an empty wrapper
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4)>  _
        Public Property CustomFields() As CustomField()
            Get
                Return Me.customFieldsField
            End Get
            Set
                Me.customFieldsField = value
                Me.RaisePropertyChanged("CustomFields")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ReturnBehavior() As ReturnBehavior
            Get
                Return Me.returnBehaviorField
            End Get
            Set
                Me.returnBehaviorField = value
                Me.RaisePropertyChanged("ReturnBehavior")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain event declaration, so VB creates a hidden PropertyChangedEvent delegate field
        ''' that RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate to a local first, so a handler detached on another thread after
            ' the check cannot leave a Nothing delegate to be invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Is binds tighter than Not, so this reads as Not (propertyChanged Is Nothing); with
            ' no subscribers the method does nothing.
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes Me as sender and the name exactly as given; the names are string
                ' literals, so renaming a property without editing its string leaves listeners
                ' hearing the old name.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LongReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LongSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LongSearch))>  _
    Partial Public Class LongValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable(Of Long) lets the wrapper tell an absent value from zero: Nothing serializes as
        ''' a nil Value element, while 0 is written as the text 0.
        ''' </summary>
        Private valueField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' XmlSerializer writes base members first, so any members declared by the derived types in
        ''' this class's XmlInclude list come after this Value element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of Long)
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Raised for the wrapper only; an Entity holding this LongValue as RowNumber hears
                ' nothing when Value changes, because Entity raises RowNumber only when the
                ' reference itself is replaced.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local-copy guard as in Entity; each class repeats this helper because none of
            ' them shares a base class beyond Object.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class File
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The whole file is held in memory as one array, and the setter keeps the caller's array
        ''' rather than a copy.
        ''' </summary>
        Private contentField() As Byte
        
        Private nameField As String
        
        ''' <summary>
        ''' base64Binary makes XmlSerializer encode the bytes as base64 text; three bytes become
        ''' four characters, so a 300-byte file is written as 400 characters, about a third larger
        ''' than the raw data.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)>  _
        Public Property Content() As Byte()
            Get
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
                ' Replacing the array raises Content, but changing bytes inside the existing array
                ' raises nothing.
                Me.RaisePropertyChanged("Content")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 puts the name after the content, so a reader moving forward through the XML
        ''' meets the bytes before the file name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ReleaseMoveEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ReleaseMaterialEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ReleaseDisassemblyEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ReleaseWipAdjustmentEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ReleaseLaborEntry)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ReleaseProductionOrder)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PlanProductionOrder)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CreateLinkedProductionOrders)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CompleteProductionOrder)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CancelProductionOrder)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CalculateProductionOrderPlanCost))>  _
    Partial Public Class Action
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Action declares no data members; its XmlInclude list lets XmlSerializer accept any of
        ''' the listed derived classes where Action is declared, marking each with its concrete type
        ''' name through xsi:type.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived action classes can raise change notices for their own properties
        ''' through this same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ProcessResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Non-nullable Guid, so EntityId is always written and stays at the Guid default when an
        ''' incoming message lacks the element.
        ''' </summary>
        Private entityIdField As System.Guid
        
        Private statusField As ProcessStatus
        
        ''' <summary>
        ''' Integer with no Nothing state; a missing element leaves 0, which cannot be told apart
        ''' from a reported zero.
        ''' </summary>
        Private secondsField As Integer
        
        ''' <summary>
        ''' Stays Nothing unless the XML carries a message, and a Nothing message is omitted when
        ''' the object is written.
        ''' </summary>
        Private messageField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
                Me.RaisePropertyChanged("EntityId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Status() As ProcessStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' Notifies about Status alone; nothing here keeps Status, Seconds and Message
                ' consistent with each other, so callers that set several fields see one event per
                ' field.
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Seconds() As Integer
            Get
                Return Me.secondsField
            End Get
            Set
                Me.secondsField = value
                Me.RaisePropertyChanged("Seconds")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same guarded invoke as the other classes; handlers run synchronously on the thread
            ' that called the setter, so a slow handler delays that assignment.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class InvokeResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The only data member of this class; as a non-nullable Guid it always has a value and is
        ''' always serialized.
        ''' </summary>
        Private ticketIdField As System.Guid
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TicketId() As System.Guid
            Get
                Return Me.ticketIdField
            End Get
            Set
                ' XmlSerializer assigns through this setter while reading, but the object it has
                ' just created has no subscribers yet, so no event reaches anyone at that point.
                Me.ticketIdField = value
                Me.RaisePropertyChanged("TicketId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no handler attached the call is a no-op, so setting TicketId on an unobserved
            ' result costs only the field write and this check.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
