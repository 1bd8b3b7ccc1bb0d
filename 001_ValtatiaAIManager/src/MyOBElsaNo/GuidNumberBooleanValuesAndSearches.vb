' Defines XML-serializable wrappers that each carry one optional typed value (Guid, Double, Byte,
' Short, Integer or Boolean), and, for each type, a search variant that adds a condition and a
' second operand. Each value class owns the PropertyChanged event and a protected
' RaisePropertyChanged helper. Every property setter, including those in the search subclasses,
' stores the new value first and then calls that helper with the property's own name. A search
' instance serializes as Value, then Condition, then Value2, because the serializer writes
' base-class elements before those of the derived class. The XmlInclude attributes on each value
' class let the serializer accept the listed subclasses, including its search variant, wherever
' the base type is declared.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MyOBElsaNo
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GuidReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GuidSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GuidSearch)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class GuidValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for Value. A new instance starts with Nothing here, meaning no Guid has
        ''' been supplied, which is distinct from any actual Guid.
        ''' </summary>
        Private valueField As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' IsNullable:=true makes the serializer write a Nothing value as an element marked xsi:nil
        ''' instead of dropping it, and on reading, a nil element sets Value back to Nothing. Order
        ''' 0 puts it first in this type's element sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of System.Guid)
            Get
                Return Me.valueField
            End Get
            Set
                ' The field is assigned before the notification, so a handler that reads Value
                ' inside PropertyChanged sees the new value. No equality check is made, so
                ' assigning the same Guid twice raises the event twice.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared only here. GuidSearch reaches it through RaisePropertyChanged, because Visual
        ''' Basic does not let a derived class use RaiseEvent on an inherited event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so subclasses can notify for their own properties. The string passed must
        ''' match the property name exactly, since listeners compare against it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work the same on
            ' instances with no listeners, such as those filled in by the deserializer.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class GuidSearch
        Inherits GuidValue
        
        ''' <summary>
        ''' Holds the comparison selector for this search. Until it is set, it holds its type's
        ''' default value. It is serialized between the inherited Value and Value2.
        ''' </summary>
        Private conditionField As GuidCondition
        
        ''' <summary>
        ''' Unlike Value, this is a plain Guid, not a nullable one, so it cannot express absence. An
        ''' instance that never sets it still carries the Guid default.
        ''' </summary>
        Private value2Field As System.Guid
        
        ''' <summary>
        ''' Order 0 counts only within GuidSearch. The inherited Value is still written before it,
        ''' giving the sequence Value, Condition, Value2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As GuidCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' There is no IsNullable here because a plain Guid has no null state for the serializer to
        ''' mark as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value2() As System.Guid
            Get
                Return Me.value2Field
            End Get
            Set
                ' Same store-then-notify order as the base setters. The event reports "Value2", so
                ' a listener that filters on "Value" does not react to this change.
                Me.value2Field = value
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DoubleReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DoubleSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DoubleSearch)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DoubleValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing means no number was given, which differs from 0.0. For example, a DoubleValue
        ''' that is never assigned serializes as a nil element, not as 0.
        ''' </summary>
        Private valueField As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of Double)
            Get
                Return Me.valueField
            End Get
            Set
                ' Stores the value and then raises PropertyChanged with "Value". Assigning Nothing
                ' also raises the event, so listeners must handle a missing value.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers receive the DoubleValue or DoubleSearch instance as sender, because
        ''' RaisePropertyChanged always passes Me.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is the only route by which DoubleSearch can fire the inherited event for its
        ''' Condition and Value2 properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DoubleSearch
        Inherits DoubleValue
        
        ''' <summary>
        ''' Comparison selector for this search, written after the inherited Value and before
        ''' Value2.
        ''' </summary>
        Private conditionField As DoubleCondition
        
        ''' <summary>
        ''' Nullable, unlike GuidSearch.Value2, so a search can leave the second operand unset. It
        ''' then serializes as a nil element rather than as 0.
        ''' </summary>
        Private value2Field As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As DoubleCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=true here mirrors Value, so both operands round-trip Nothing through XML in
        ''' the same way.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Value2() As System.Nullable(Of Double)
            Get
                Return Me.value2Field
            End Get
            Set
                ' The store comes before the notification so that handlers see the new Value2.
                ' Setting 2.5 raises PropertyChanged once with "Value2".
                Me.value2Field = value
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ByteReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ByteSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ByteSearch)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ByteValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds Nothing or a Byte from 0 to 255. A wider number outside that range overflows when
        ''' it is converted to Byte, before this setter ever runs.
        ''' </summary>
        Private valueField As System.Nullable(Of Byte)
        
        ''' <summary>
        ''' A nil element on input yields Nothing. A present element must parse as a Byte, or
        ''' deserialization fails for the whole object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of Byte)
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' This notifies after the store, as in every setter in this file.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is Me and the argument carries only the property name. The old value is
            ' not reported, so a listener that needs it must keep its own copy.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ByteSearch
        Inherits ByteValue
        
        ''' <summary>
        ''' Comparison selector paired with Value and Value2. It has no IsNullable, so it is always
        ''' serialized with some value.
        ''' </summary>
        Private conditionField As ByteCondition
        
        ''' <summary>
        ''' Nullable Byte, so a search with only one operand can leave it as Nothing.
        ''' </summary>
        Private value2Field As System.Nullable(Of Byte)
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As ByteCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places this after Condition and after the inherited Value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Value2() As System.Nullable(Of Byte)
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
                ' Raises "Value2" even when the stored Byte did not change.
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ShortReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ShortSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ShortSearch)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ShortValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds Nothing or a Short from -32768 to 32767.
        ''' </summary>
        Private valueField As System.Nullable(Of Short)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of Short)
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ShortSearch
        Inherits ShortValue
        
        ''' <summary>
        ''' Comparison selector for ShortSearch, serialized after the inherited Value.
        ''' </summary>
        Private conditionField As ShortCondition
        
        ''' <summary>
        ''' A plain Short, not nullable, so an unset Value2 reads as 0. For example, a search built
        ''' with only Value = 5 still serializes Value2 as 0, which looks the same as an explicit 0.
        ''' </summary>
        Private value2Field As Short
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As ShortCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' There is no IsNullable here because a Short always has a value to write.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value2() As Short
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
                ' Notifies "Value2" after the store. There is no check against the previous value.
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IntReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IntSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IntSearch)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class IntValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds Nothing or an Integer, and serializes as nil when Nothing.
        ''' </summary>
        Private valueField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of Integer)
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' A listener subscribed to PropertyChanged sees "Value" on every assignment,
                ' including an assignment of Nothing.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class IntSearch
        Inherits IntValue
        
        ''' <summary>
        ''' Comparison selector for IntSearch, written between Value and Value2.
        ''' </summary>
        Private conditionField As IntCondition
        
        ''' <summary>
        ''' Nullable, so an IntSearch with Value = 3 and no Value2 serializes as Value 3, then
        ''' Condition, then a nil Value2.
        ''' </summary>
        Private value2Field As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As IntCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=true keeps an unset Value2 as an explicit nil element instead of omitting
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Value2() As System.Nullable(Of Integer)
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BooleanReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BooleanSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BooleanSearch)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class BooleanValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Three states: True, False, or Nothing. Nothing means unspecified and serializes as nil,
        ''' so it is not read back as False.
        ''' </summary>
        Private valueField As System.Nullable(Of Boolean)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of Boolean)
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Store first, then notify, so a handler that reads Value during the event sees
                ' the new state.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event is raised synchronously on the caller's thread, so the setter returns only
            ' after every handler has run.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class BooleanSearch
        Inherits BooleanValue
        
        ''' <summary>
        ''' Comparison selector for BooleanSearch, written after the inherited Value.
        ''' </summary>
        Private conditionField As BooleanCondition
        
        ''' <summary>
        ''' Nullable, so the second operand can be left unspecified rather than defaulting to False.
        ''' </summary>
        Private value2Field As System.Nullable(Of Boolean)
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As BooleanCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 puts this element last: Value, Condition, Value2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Value2() As System.Nullable(Of Boolean)
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
                ' Raises "Value2" after the store, completing the same notification pattern used
                ' by every setter in this file.
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
End Namespace
