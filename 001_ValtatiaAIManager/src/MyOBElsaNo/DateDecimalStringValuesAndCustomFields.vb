' Defines data classes that XmlSerializer reads and writes under one XML namespace. The classes
' carry typed values, search criteria, custom fields and an event history record. The Value
' classes wrap a single Date, Decimal or String. The Search subclasses add a condition and a
' second operand. The CustomField family pairs a view name and a field name with one typed holder.
' Every property setter stores its argument and then raises PropertyChanged with the property's
' name, which lets the objects back data binding, and the XML attributes fix element order, nil
' handling and which subclasses may stand in for a declared base type.
Option Strict On
Option Explicit On


Namespace MyOBElsaNo
    
    ''' <summary>
    ''' XmlInclude lets XmlSerializer accept a DateTimeReturn, DateTimeSkip or DateTimeSearch
    ''' wherever a DateTimeValue is declared, for example in CustomDateTimeField.Value or
    ''' EventHistoryDetail.CreatedAt. It marks the element with xsi:type so the reader can rebuild
    ''' the right subclass. A new subclass left off this list makes serialization of it fail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DateTimeReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DateTimeSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DateTimeSearch))>  _
    Public Class DateTimeValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable so that "no date" can be told apart from a real date. Together with IsNullable
        ''' below, Nothing is written as an element marked xsi:nil="true" instead of being dropped
        ''' from the XML.
        ''' </summary>
        Private valueField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Once any member of a type uses Order, XmlSerializer requires every serialized element of
        ''' that type to carry one. A new element property here needs an Order too, or building the
        ''' serializer throws.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of Date)
            Get
                Return Me.valueField
            End Get
            Set
                ' The setter does no equality check, so assigning the same date twice raises
                ' PropertyChanged twice. The field is stored first so that handlers reading Value
                ' already see the new date.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected and not Private because VB lets only the declaring class raise its event.
        ''' DateTimeSearch must call this to notify about Condition and Value2.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent is a no-op when no handler is attached, so no null check is needed. The
            ' name passed must match the property's exact spelling, or bound views will not
            ' refresh it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class DateTimeSearch
        Inherits DateTimeValue
        
        ''' <summary>
        ''' Holds the comparison selector that DateTimeSearch adds to the inherited Value. Nothing
        ''' here validates it against the dates.
        ''' </summary>
        Private conditionField As DateTimeCondition
        
        ''' <summary>
        ''' A second date beside the inherited Value. This class never checks or clears it when
        ''' Condition changes, so a stale Value2 stays and is serialized.
        ''' </summary>
        Private value2Field As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Order numbers rank elements within this class only. XmlSerializer writes inherited
        ''' members first, so a DateTimeSearch is written as Value, then Condition, then Value2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As DateTimeCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable true, a search that leaves Value2 as Nothing still emits a Value2
        ''' element marked xsi:nil. For example, Value=1 Jan, Condition set, Value2=Nothing gives
        ''' three elements, the last one nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Value2() As System.Nullable(Of Date)
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as DateTimeValue for Decimal amounts. Decimal keeps exact base-10 digits, so 0.1
    ''' written and read back stays 0.1. XmlInclude admits DecimalReturn, DecimalSkip and
    ''' DecimalSearch in place of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DecimalReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DecimalSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DecimalSearch))>  _
    Public Class DecimalValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing means "no amount". The IsNullable setting below turns it into an xsi:nil
        ''' element, not a missing one.
        ''' </summary>
        Private valueField As System.Nullable(Of Decimal)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Value() As System.Nullable(Of Decimal)
            Get
                Return Me.valueField
            End Get
            Set
                ' As with the date holder, every assignment raises the event, even one that
                ' repeats the current amount.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' DecimalSearch relies on this protected helper, since only this class can raise its
        ''' event.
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
    Public Class DecimalSearch
        Inherits DecimalValue
        
        ''' <summary>
        ''' Comparison selector for decimal searches, written after the inherited Value element.
        ''' </summary>
        Private conditionField As DecimalCondition
        
        ''' <summary>
        ''' Second decimal operand. For example, Value=10 and Value2=20 are both sent as given, and
        ''' no ordering between them is enforced here.
        ''' </summary>
        Private value2Field As System.Nullable(Of Decimal)
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As DecimalCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable with IsNullable true, so Value2=Nothing is written as a nil element in the same
        ''' way as Value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Value2() As System.Nullable(Of Decimal)
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' String counterpart of the holders above. XmlInclude admits StringReturn, StringSkip and
    ''' StringSearch wherever StringValue is declared, such as CustomStringField.Value and most
    ''' EventHistoryDetail properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(StringReturn)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(StringSkip)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(StringSearch))>  _
    Public Class StringValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' String is already a reference type, so no Nullable wrapper is needed to express "no
        ''' text".
        ''' </summary>
        Private valueField As String
        
        ''' <summary>
        ''' No IsNullable here. When Value is Nothing, the element is left out of the XML, not
        ''' written with xsi:nil, unlike the Date and Decimal holders.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' Raises on every assignment, including one that sets the same text again.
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
    Public Class StringSearch
        Inherits StringValue
        
        ''' <summary>
        ''' Comparison selector for text searches. It serializes after the inherited Value and
        ''' before Value2.
        ''' </summary>
        Private conditionField As StringCondition
        
        ''' <summary>
        ''' Second text operand, kept independent of Condition just as in the other Search classes.
        ''' </summary>
        Private value2Field As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Condition() As StringCondition
            Get
                Return Me.conditionField
            End Get
            Set
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property
        
        ''' <summary>
        ''' Lacking IsNullable, a Value2 of Nothing is omitted entirely. This differs from
        ''' DateTimeSearch and DecimalSearch, whose Value2 is written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value2() As String
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' MustInherit, so only one of the ten listed subclasses can exist at run time. XmlInclude lets
    ''' a property or array declared as CustomField hold any of them, and the deserializer picks the
    ''' class from xsi:type. A new custom field kind needs both a subclass and an entry here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomGuidField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomDoubleField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomByteField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomShortField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomLongField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomIntField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomBooleanField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomDateTimeField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomDecimalField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomStringField))>  _
    Public MustInherit Class CustomField
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Together with fieldNameField, names which view and which field the custom value belongs
        ''' to. No check is made that either is set.
        ''' </summary>
        Private viewNameField As String
        
        Private fieldNameField As String
        
        ''' <summary>
        ''' XmlAttribute writes the name as an attribute of the element, not a child element, so it
        ''' takes no part in element Order. A Nothing value leaves the attribute out. The XML name
        ''' is the property name exactly as spelled, lowercase first letter included, so renaming
        ''' the property changes the wire format.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property viewName() As String
            Get
                Return Me.viewNameField
            End Get
            Set
                Me.viewNameField = value
                Me.RaisePropertyChanged("viewName")
            End Set
        End Property
        
        ''' <summary>
        ''' Same attribute rules as viewName. Both attributes sit on whatever element the
        ''' CustomField subclass is written as.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property fieldName() As String
            Get
                Return Me.fieldNameField
            End Get
            Set
                Me.fieldNameField = value
                Me.RaisePropertyChanged("fieldName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all ten subclasses, which cannot raise the base event themselves.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Each Custom...Field subclass adds only a Value element holding one typed holder. The view
    ''' and field names come from CustomField as attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomGuidField
        Inherits CustomField
        
        ''' <summary>
        ''' Reassigning Value raises this object's PropertyChanged. Changing data inside the holder
        ''' object does not raise an event on this CustomGuidField.
        ''' </summary>
        Private valueField As GuidValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As GuidValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomDoubleField
        Inherits CustomField
        
        ''' <summary>
        ''' Holds a DoubleValue. Only swapping the holder for another raises the change event on
        ''' this field.
        ''' </summary>
        Private valueField As DoubleValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As DoubleValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomByteField
        Inherits CustomField
        
        ''' <summary>
        ''' Holds a ByteValue. Without IsNullable on the element, a Nothing holder produces no Value
        ''' element.
        ''' </summary>
        Private valueField As ByteValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As ByteValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomShortField
        Inherits CustomField
        
        ''' <summary>
        ''' ShortValue holder. Its serialization follows the same rules as the other custom field
        ''' kinds.
        ''' </summary>
        Private valueField As ShortValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As ShortValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomLongField
        Inherits CustomField
        
        ''' <summary>
        ''' LongValue holder, the same holder type that EventHistoryDetail uses for EventID.
        ''' </summary>
        Private valueField As LongValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As LongValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomIntField
        Inherits CustomField
        
        ''' <summary>
        ''' IntValue holder. It is written as the only child element, after the inherited
        ''' attributes.
        ''' </summary>
        Private valueField As IntValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As IntValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomBooleanField
        Inherits CustomField
        
        ''' <summary>
        ''' BooleanValue holder. Leaving it Nothing omits the Value element instead of sending
        ''' false.
        ''' </summary>
        Private valueField As BooleanValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As BooleanValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomDateTimeField
        Inherits CustomField
        
        ''' <summary>
        ''' Declared as DateTimeValue, so thanks to DateTimeValue's XmlInclude list this can also
        ''' hold a DateTimeSearch, written with xsi:type. A CustomDateTimeField may thus carry
        ''' search criteria, not only a plain date.
        ''' </summary>
        Private valueField As DateTimeValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As DateTimeValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomDecimalField
        Inherits CustomField
        
        ''' <summary>
        ''' DecimalValue holder. It may also be a DecimalSearch or another listed subclass, in the
        ''' same way as the date field.
        ''' </summary>
        Private valueField As DecimalValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As DecimalValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class CustomStringField
        Inherits CustomField
        
        ''' <summary>
        ''' StringValue holder. When its inner Value is Nothing, the inner element is omitted but
        ''' this Value element is still written.
        ''' </summary>
        Private valueField As StringValue
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As StringValue
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A record with nine wrapped properties built on Entity. It calls RaisePropertyChanged without
    ''' declaring it, so that helper and the event come from Entity. Elements follow Order 0 to 8
    ''' after any members Entity serializes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class EventHistoryDetail
        Inherits Entity
        
        ''' <summary>
        ''' Each backing field holds a holder object, not a raw value. A property can therefore be
        ''' Nothing or hold a holder whose own Value is Nothing.
        ''' </summary>
        Private batchNbrField As StringValue
        
        Private createdAtField As DateTimeValue
        
        Private createdByField As StringValue
        
        Private createdScreenField As StringValue
        
        Private createdScreenIDField As StringValue
        
        Private descriptionField As StringValue
        
        Private docTypeField As StringValue
        
        ''' <summary>
        ''' The only Long-typed member. The other eight are string or date holders.
        ''' </summary>
        Private eventIDField As LongValue
        
        Private typeField As StringValue
        
        ''' <summary>
        ''' IsNullable true, so BatchNbr=Nothing is written as a nil element, not omitted. Receivers
        ''' can see the property even when it is unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property BatchNbr() As StringValue
            Get
                Return Me.batchNbrField
            End Get
            Set
                Me.batchNbrField = value
                Me.RaisePropertyChanged("BatchNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property CreatedAt() As DateTimeValue
            Get
                Return Me.createdAtField
            End Get
            Set
                ' Two levels of emptiness. CreatedAt=Nothing writes CreatedAt as nil.
                ' CreatedAt=New DateTimeValue with Value=Nothing writes CreatedAt containing a nil
                ' Value element.
                Me.createdAtField = value
                Me.RaisePropertyChanged("CreatedAt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property CreatedBy() As StringValue
            Get
                Return Me.createdByField
            End Get
            Set
                Me.createdByField = value
                Me.RaisePropertyChanged("CreatedBy")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property CreatedScreen() As StringValue
            Get
                Return Me.createdScreenField
            End Get
            Set
                Me.createdScreenField = value
                Me.RaisePropertyChanged("CreatedScreen")
            End Set
        End Property
        
        ''' <summary>
        ''' CreatedScreenID is a separate element from CreatedScreen, and nothing here keeps the two
        ''' consistent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property CreatedScreenID() As StringValue
            Get
                Return Me.createdScreenIDField
            End Get
            Set
                Me.createdScreenIDField = value
                Me.RaisePropertyChanged("CreatedScreenID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property DocType() As StringValue
            Get
                Return Me.docTypeField
            End Get
            Set
                Me.docTypeField = value
                Me.RaisePropertyChanged("DocType")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 7 places EventID after DocType and before Type. Changing any Order number here
        ''' changes the element sequence that readers of this XML expect.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property EventID() As LongValue
            Get
                Return Me.eventIDField
            End Get
            Set
                Me.eventIDField = value
                Me.RaisePropertyChanged("EventID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property Type() As StringValue
            Get
                Return Me.typeField
            End Get
            Set
                ' Raises PropertyChanged with the name "Type", which must stay in step with the
                ' property's name.
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
    End Class
    
End Namespace
