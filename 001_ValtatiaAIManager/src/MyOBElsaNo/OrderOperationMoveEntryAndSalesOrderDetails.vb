' Declares six data classes that XmlSerializer maps to and from elements of one XML namespace:
' overhead, step and tool lines of an order, move-entry transaction lines with their attributes,
' and sales-order lines. Every class derives from Entity and keeps each value in a private field
' of a wrapper type such as StringValue or DecimalValue. Each field is exposed through a property
' whose setter stores the value and then calls the inherited RaisePropertyChanged with that
' property's name. The Order numbers on the serialization attributes fix the element sequence in
' the XML, and IsNullable makes an unset property appear as a nil element rather than vanish.
' MoveEntryDetail nests arrays of MoveEntryTranAttribute and MoveEntryDetailAllocation, so one
' detail serializes with its child collections inline. None of the members computes, checks or
' links values, so data enters only by assignment or deserialization and leaves only by reading or
' serialization.
Imports System.Xml.Serialization

Namespace MyOBElsaNo

    ''' <summary>
    ''' Serializable permits runtime serialization besides the XML mapping, and DebuggerStepThrough
    ''' makes the debugger step over these accessors instead of into them. DesignerCategory("code")
    ''' keeps the class out of the visual designer. XmlType binds the class to the namespace the
    ''' serializer expects when matching incoming elements, and the same attribute block repeats on
    ''' every class here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class OrderOverheadDetail
        Inherits Entity

        ''' <summary>
        ''' No field has an initializer, so a new instance holds Nothing in all seventeen slots.
        ''' Because every element is declared nullable, such an instance serializes as seventeen nil
        ''' elements until values are assigned.
        ''' </summary>
        Private costRateField As DecimalValue

        Private descriptionField As StringValue

        ''' <summary>
        ''' Factor, CostRate and TotalActualCost are independent wrappers; nothing in this class
        ''' multiplies one by another or derives a total, so any computed figure has to be assigned
        ''' explicitly.
        ''' </summary>
        Private factorField As DecimalValue

        Private lineIDField As IntValue

        Private operationNbrField As StringValue

        ''' <summary>
        ''' Overhead, OverheadDescription and OverheadType are stored separately, so assigning
        ''' Overhead does not refresh the description or type held here.
        ''' </summary>
        Private overheadField As StringValue

        Private overheadDescriptionField As StringValue

        Private overheadTypeField As StringValue

        ''' <summary>
        ''' The six phantom fields are declared separately in this class, OrderStepDetail and
        ''' OrderToolDetail rather than inherited from one place, so renaming or retyping one in a
        ''' class leaves the other two classes unchanged.
        ''' </summary>
        Private phantomBomIDField As StringValue

        Private phantomBOMLineIDField As IntValue

        Private phantomBOMOperNbrField As StringValue

        Private phantomLevelField As IntValue

        Private phantomMatlLineIDField As IntValue

        Private phantomMatlOperNbrField As StringValue

        Private totalActualCostField As DecimalValue

        Private typeField As StringValue

        Private wCFlagField As BooleanValue

        ''' <summary>
        ''' XmlSerializer requires that once any member of a type carries an explicit Order, every
        ''' serialized member of that type does, so a property added to this class needs its own
        ''' Order value or serializer creation fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property CostRate() As DecimalValue
            Get
                ' The getter creates nothing on demand, so reading a property that was never set
                ' or deserialized returns Nothing and callers must check before dereferencing it.
                Return Me.costRateField
            End Get
            Set
                ' The field is written before RaisePropertyChanged runs, so anything reacting to
                ' that call and reading the property back already sees the new value.
                Me.costRateField = value
                ' The setter never compares old and new, so assigning the same object again still
                ' makes the call. The name string must be edited together with the property if it
                ' is ever renamed, because nothing ties the two.
                Me.RaisePropertyChanged("CostRate")
            End Set
        End Property

        ''' <summary>
        ''' The XML element sequence follows these Order numbers, not the textual order of the
        ''' declarations. In this file the numbers rise in the same order as the property names
        ''' sort, so inserting a member at its alphabetical place means shifting the numbers of
        ''' those after it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Factor() As DecimalValue
            Get
                Return Me.factorField
            End Get
            Set
                Me.factorField = value
                Me.RaisePropertyChanged("Factor")
            End Set
        End Property

        ''' <summary>
        ''' LineID is an IntValue wrapper instead of Integer, so it can stay Nothing. With
        ''' IsNullable the element is then written with xsi:nil rather than a number, which keeps
        ''' "no value" distinct from zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property LineID() As IntValue
            Get
                Return Me.lineIDField
            End Get
            Set
                Me.lineIDField = value
                Me.RaisePropertyChanged("LineID")
            End Set
        End Property

        ''' <summary>
        ''' OperationNbr is carried as StringValue even though it names a number, so values such as
        ''' "10" and "010" remain different strings in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Overhead() As StringValue
            Get
                Return Me.overheadField
            End Get
            Set
                Me.overheadField = value
                Me.RaisePropertyChanged("Overhead")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property OverheadDescription() As StringValue
            Get
                Return Me.overheadDescriptionField
            End Get
            Set
                Me.overheadDescriptionField = value
                Me.RaisePropertyChanged("OverheadDescription")
            End Set
        End Property

        ''' <summary>
        ''' OverheadType and the later Type property are two distinct elements, at Order 7 and Order
        ''' 15; setting one does not affect the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property OverheadType() As StringValue
            Get
                Return Me.overheadTypeField
            End Get
            Set
                Me.overheadTypeField = value
                Me.RaisePropertyChanged("OverheadType")
            End Set
        End Property

        ''' <summary>
        ''' This property spells "Bom" while the next two use "BOM". With no ElementName given, the
        ''' XML element name is the property name exactly, and XML names are case-sensitive, so each
        ''' casing must stay as written for elements to match when read back.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property PhantomBomID() As StringValue
            Get
                Return Me.phantomBomIDField
            End Get
            Set
                Me.phantomBomIDField = value
                Me.RaisePropertyChanged("PhantomBomID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property PhantomBOMLineID() As IntValue
            Get
                Return Me.phantomBOMLineIDField
            End Get
            Set
                Me.phantomBOMLineIDField = value
                Me.RaisePropertyChanged("PhantomBOMLineID")
            End Set
        End Property

        ''' <summary>
        ''' PhantomBOMOperNbr is text and PhantomBOMLineID an integer wrapper; they are stored
        ''' independently, and nothing here checks that they refer to the same line.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
        Public Property PhantomBOMOperNbr() As StringValue
            Get
                Return Me.phantomBOMOperNbrField
            End Get
            Set
                Me.phantomBOMOperNbrField = value
                Me.RaisePropertyChanged("PhantomBOMOperNbr")
            End Set
        End Property

        ''' <summary>
        ''' PhantomLevel accepts any integer wrapper or Nothing; no range is enforced by this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>  _
        Public Property PhantomLevel() As IntValue
            Get
                Return Me.phantomLevelField
            End Get
            Set
                Me.phantomLevelField = value
                Me.RaisePropertyChanged("PhantomLevel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>  _
        Public Property PhantomMatlLineID() As IntValue
            Get
                Return Me.phantomMatlLineIDField
            End Get
            Set
                Me.phantomMatlLineIDField = value
                Me.RaisePropertyChanged("PhantomMatlLineID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>  _
        Public Property PhantomMatlOperNbr() As StringValue
            Get
                Return Me.phantomMatlOperNbrField
            End Get
            Set
                Me.phantomMatlOperNbrField = value
                Me.RaisePropertyChanged("PhantomMatlOperNbr")
            End Set
        End Property

        ''' <summary>
        ''' Order 14 puts TotalActualCost after the phantom block and before Type and WCFlag in the
        ''' serialized output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>  _
        Public Property TotalActualCost() As DecimalValue
            Get
                Return Me.totalActualCostField
            End Get
            Set
                Me.totalActualCostField = value
                Me.RaisePropertyChanged("TotalActualCost")
            End Set
        End Property

        ''' <summary>
        ''' Within this class the simple name Type resolves to this property, so code added here
        ''' that means System.Type has to qualify it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>  _
        Public Property Type() As StringValue
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        ''' <summary>
        ''' WCFlag uses a BooleanValue wrapper, so an unset flag is written as nil, which is
        ''' different from a wrapper that holds False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>  _
        Public Property WCFlag() As BooleanValue
            Get
                Return Me.wCFlagField
            End Get
            Set
                Me.wCFlagField = value
                Me.RaisePropertyChanged("WCFlag")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' OrderStepDetail has nine members, all with the same names and wrapper types as members of
    ''' OrderOverheadDetail, and no cost or quantity figures. Its Order values restart at 0 because
    ''' numbering is per type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class OrderStepDetail
        Inherits Entity

        ''' <summary>
        ''' As in the other classes, these fields start as Nothing and serialize as nil elements
        ''' until assigned.
        ''' </summary>
        Private descriptionField As StringValue

        Private lineIDField As IntValue

        Private operationNbrField As StringValue

        Private phantomBomIDField As StringValue

        Private phantomBOMLineIDField As IntValue

        Private phantomBOMOperNbrField As StringValue

        Private phantomLevelField As IntValue

        Private phantomMatlLineIDField As IntValue

        Private phantomMatlOperNbrField As StringValue

        ''' <summary>
        ''' Description is Order 0 here, so it is the first element of a step line.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        ''' <summary>
        ''' LineID sits at Order 1 in this class but at Order 3 in OrderOverheadDetail. A member
        ''' with the same name can therefore occupy different positions in different classes' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property LineID() As IntValue
            Get
                Return Me.lineIDField
            End Get
            Set
                Me.lineIDField = value
                Me.RaisePropertyChanged("LineID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        ''' <summary>
        ''' The phantom block takes Orders 3 to 8 here, one after another, in the same relative
        ''' sequence as in the overhead class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property PhantomBomID() As StringValue
            Get
                Return Me.phantomBomIDField
            End Get
            Set
                Me.phantomBomIDField = value
                Me.RaisePropertyChanged("PhantomBomID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property PhantomBOMLineID() As IntValue
            Get
                Return Me.phantomBOMLineIDField
            End Get
            Set
                Me.phantomBOMLineIDField = value
                Me.RaisePropertyChanged("PhantomBOMLineID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property PhantomBOMOperNbr() As StringValue
            Get
                Return Me.phantomBOMOperNbrField
            End Get
            Set
                Me.phantomBOMOperNbrField = value
                Me.RaisePropertyChanged("PhantomBOMOperNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property PhantomLevel() As IntValue
            Get
                Return Me.phantomLevelField
            End Get
            Set
                Me.phantomLevelField = value
                Me.RaisePropertyChanged("PhantomLevel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property PhantomMatlLineID() As IntValue
            Get
                Return Me.phantomMatlLineIDField
            End Get
            Set
                Me.phantomMatlLineIDField = value
                Me.RaisePropertyChanged("PhantomMatlLineID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property PhantomMatlOperNbr() As StringValue
            Get
                Return Me.phantomMatlOperNbrField
            End Get
            Set
                Me.phantomMatlOperNbrField = value
                Me.RaisePropertyChanged("PhantomMatlOperNbr")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' OrderToolDetail has sixteen members: the nine of OrderStepDetail plus tool identity,
    ''' quantity, use and cost figures, which begin at Order 9.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class OrderToolDetail
        Inherits Entity

        Private descriptionField As StringValue

        Private lineIDField As IntValue

        Private operationNbrField As StringValue

        Private phantomBomIDField As StringValue

        Private phantomBOMLineIDField As IntValue

        Private phantomBOMOperNbrField As StringValue

        Private phantomLevelField As IntValue

        Private phantomMatlLineIDField As IntValue

        Private phantomMatlOperNbrField As StringValue

        ''' <summary>
        ''' QtyRequired, UnitCost, TotalActualCost and TotalActualUses are stored independently;
        ''' this class never derives one from the others.
        ''' </summary>
        Private qtyRequiredField As DecimalValue

        Private toolIDField As StringValue

        Private toolIDDescriptionField As StringValue

        ''' <summary>
        ''' ToolIDToolID and ToolID are separate fields, each serialized under its own element name,
        ''' so setting one leaves the other untouched.
        ''' </summary>
        Private toolIDToolIDField As StringValue

        Private totalActualCostField As DecimalValue

        Private totalActualUsesField As DecimalValue

        Private unitCostField As DecimalValue

        ''' <summary>
        ''' Numbering restarts at 0 for this type, with Description first as in OrderStepDetail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property LineID() As IntValue
            Get
                Return Me.lineIDField
            End Get
            Set
                Me.lineIDField = value
                Me.RaisePropertyChanged("LineID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property PhantomBomID() As StringValue
            Get
                Return Me.phantomBomIDField
            End Get
            Set
                Me.phantomBomIDField = value
                Me.RaisePropertyChanged("PhantomBomID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property PhantomBOMLineID() As IntValue
            Get
                Return Me.phantomBOMLineIDField
            End Get
            Set
                Me.phantomBOMLineIDField = value
                Me.RaisePropertyChanged("PhantomBOMLineID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property PhantomBOMOperNbr() As StringValue
            Get
                Return Me.phantomBOMOperNbrField
            End Get
            Set
                Me.phantomBOMOperNbrField = value
                Me.RaisePropertyChanged("PhantomBOMOperNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property PhantomLevel() As IntValue
            Get
                Return Me.phantomLevelField
            End Get
            Set
                Me.phantomLevelField = value
                Me.RaisePropertyChanged("PhantomLevel")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property PhantomMatlLineID() As IntValue
            Get
                Return Me.phantomMatlLineIDField
            End Get
            Set
                Me.phantomMatlLineIDField = value
                Me.RaisePropertyChanged("PhantomMatlLineID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property PhantomMatlOperNbr() As StringValue
            Get
                Return Me.phantomMatlOperNbrField
            End Get
            Set
                Me.phantomMatlOperNbrField = value
                Me.RaisePropertyChanged("PhantomMatlOperNbr")
            End Set
        End Property

        ''' <summary>
        ''' QtyRequired at Order 9 follows the last phantom member. The tool members after it keep
        ''' rising in alphabetical order of their names.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property QtyRequired() As DecimalValue
            Get
                Return Me.qtyRequiredField
            End Get
            Set
                Me.qtyRequiredField = value
                Me.RaisePropertyChanged("QtyRequired")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
        Public Property ToolID() As StringValue
            Get
                Return Me.toolIDField
            End Get
            Set
                Me.toolIDField = value
                Me.RaisePropertyChanged("ToolID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>  _
        Public Property ToolIDDescription() As StringValue
            Get
                Return Me.toolIDDescriptionField
            End Get
            Set
                Me.toolIDDescriptionField = value
                Me.RaisePropertyChanged("ToolIDDescription")
            End Set
        End Property

        ''' <summary>
        ''' The element is named ToolIDToolID exactly as the property is spelled; it does not repeat
        ''' the ToolID element's content.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>  _
        Public Property ToolIDToolID() As StringValue
            Get
                Return Me.toolIDToolIDField
            End Get
            Set
                Me.toolIDToolIDField = value
                Me.RaisePropertyChanged("ToolIDToolID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>  _
        Public Property TotalActualCost() As DecimalValue
            Get
                Return Me.totalActualCostField
            End Get
            Set
                Me.totalActualCostField = value
                Me.RaisePropertyChanged("TotalActualCost")
            End Set
        End Property

        ''' <summary>
        ''' TotalActualUses is a DecimalValue rather than an integer wrapper, so the type itself
        ''' allows fractional counts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>  _
        Public Property TotalActualUses() As DecimalValue
            Get
                Return Me.totalActualUsesField
            End Get
            Set
                Me.totalActualUsesField = value
                Me.RaisePropertyChanged("TotalActualUses")
            End Set
        End Property

        ''' <summary>
        ''' UnitCost at Order 15 is the last element of a tool line.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>  _
        Public Property UnitCost() As DecimalValue
            Get
                Return Me.unitCostField
            End Get
            Set
                Me.unitCostField = value
                Me.RaisePropertyChanged("UnitCost")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' MoveEntryTranAttribute is one attribute entry. It is the item type of
    ''' MoveEntryDetail.TransactionAttributes, so each instance serializes as a child inside that
    ''' array's wrapper element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class MoveEntryTranAttribute
        Inherits Entity

        ''' <summary>
        ''' Attribute and AttributeID are two separate strings; neither is filled from the other
        ''' here.
        ''' </summary>
        Private attributeField As StringValue

        Private attributeIDField As StringValue

        Private descriptionField As StringValue

        ''' <summary>
        ''' ProdAttributeLineNbr and TranLineNbr are stored as plain integer wrappers, and this
        ''' class does not check that either points at an existing line.
        ''' </summary>
        Private prodAttributeLineNbrField As IntValue

        ''' <summary>
        ''' Required is only carried along; nothing in this class stops Value from being Nothing
        ''' when Required holds true.
        ''' </summary>
        Private requiredField As BooleanValue

        Private tranLineNbrField As IntValue

        Private valueField As StringValue

        ''' <summary>
        ''' With no ElementName given, this serializes as an element named Attribute. Inside the
        ''' class the simple name Attribute resolves to this property rather than System.Attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Attribute() As StringValue
            Get
                Return Me.attributeField
            End Get
            Set
                Me.attributeField = value
                Me.RaisePropertyChanged("Attribute")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property AttributeID() As StringValue
            Get
                Return Me.attributeIDField
            End Get
            Set
                Me.attributeIDField = value
                Me.RaisePropertyChanged("AttributeID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property ProdAttributeLineNbr() As IntValue
            Get
                Return Me.prodAttributeLineNbrField
            End Get
            Set
                Me.prodAttributeLineNbrField = value
                Me.RaisePropertyChanged("ProdAttributeLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Required() As BooleanValue
            Get
                Return Me.requiredField
            End Get
            Set
                Me.requiredField = value
                Me.RaisePropertyChanged("Required")
            End Set
        End Property

        ''' <summary>
        ''' TranLineNbr is an IntValue, so an unset line number goes out as nil rather than zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property TranLineNbr() As IntValue
            Get
                Return Me.tranLineNbrField
            End Get
            Set
                Me.tranLineNbrField = value
                Me.RaisePropertyChanged("TranLineNbr")
            End Set
        End Property

        ''' <summary>
        ''' In this setter the bare identifier value resolves to the implicit setter parameter,
        ''' which shadows the property Value under VB's case-insensitive lookup. Reaching the
        ''' property itself would need Me.Value, and assigning to it inside this setter would
        ''' recurse.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property Value() As StringValue
            Get
                Return Me.valueField
            End Get
            Set
                ' This stores the incoming argument into valueField, a different identifier from
                ' both the parameter and the property.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' MoveEntryDetail is one move transaction line with twenty-three members numbered Order 0 to
    ''' 22. Two of them are arrays that serialize as nested collections within the line.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class MoveEntryDetail
        Inherits Entity

        ''' <summary>
        ''' With a nullable XmlArray, an array left as Nothing is written as a nil Allocations
        ''' element. An empty array is written as an empty Allocations element with no children, so
        ''' the two cases stay distinguishable in the XML.
        ''' </summary>
        Private allocationsField() As MoveEntryDetailAllocation

        ''' <summary>
        ''' ExpirationDate is a DateTimeValue wrapper, so it can be nil independently of
        ''' LotSerialNbr.
        ''' </summary>
        Private expirationDateField As DateTimeValue

        ''' <summary>
        ''' The GL batch number and GL line number are a pair of separate fields; setting one never
        ''' fills the other.
        ''' </summary>
        Private gLBatchLineNbrField As IntValue

        Private gLBatchNbrField As StringValue

        ''' <summary>
        ''' INDocType, INRefNbr and INLineNbr are stored independently, and no consistency among
        ''' them is checked here.
        ''' </summary>
        Private iNDocTypeField As StringValue

        Private iNLineNbrField As IntValue

        Private iNRefNbrField As StringValue

        Private inventoryIDField As StringValue

        Private lineNbrField As IntValue

        Private locationField As StringValue

        Private lotSerialNbrField As StringValue

        Private operationNbrField As StringValue

        Private orderTypeField As StringValue

        Private productionNbrField As StringValue

        ''' <summary>
        ''' QtyisScrap, QtyScrapped and Quantity do not constrain each other; a line can carry any
        ''' combination of them.
        ''' </summary>
        Private qtyisScrapField As BooleanValue

        Private qtyScrappedField As DecimalValue

        Private quantityField As DecimalValue

        Private reasonCodeField As StringValue

        Private receiptNbrField As StringValue

        Private scrapActionField As StringValue

        Private subitemField As StringValue

        ''' <summary>
        ''' Items of this array are the MoveEntryTranAttribute class above, so each one serializes
        ''' with its own seven elements at Orders 0 to 6.
        ''' </summary>
        Private transactionAttributesField() As MoveEntryTranAttribute

        Private warehouseField As StringValue

        ''' <summary>
        ''' XmlArrayAttribute puts the items inside an outer Allocations element. Without
        ''' XmlArrayItem, each child element is named after its type, MoveEntryDetailAllocation.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Allocations() As MoveEntryDetailAllocation()
            Get
                ' The getter returns the array object itself, so replacing an element by index
                ' changes this entity without going through the setter and without a
                ' RaisePropertyChanged call.
                Return Me.allocationsField
            End Get
            Set
                ' .NET arrays have a fixed length, so adding an allocation means building a longer
                ' array and assigning it here, which is also what triggers the change call.
                Me.allocationsField = value
                Me.RaisePropertyChanged("Allocations")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places ExpirationDate directly after the Allocations wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property ExpirationDate() As DateTimeValue
            Get
                Return Me.expirationDateField
            End Get
            Set
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property GLBatchLineNbr() As IntValue
            Get
                Return Me.gLBatchLineNbrField
            End Get
            Set
                Me.gLBatchLineNbrField = value
                Me.RaisePropertyChanged("GLBatchLineNbr")
            End Set
        End Property

        ''' <summary>
        ''' GLBatchNbr is text at Order 3, following GLBatchLineNbr at Order 2 because the numbers
        ''' follow the alphabetical sequence of the names.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property GLBatchNbr() As StringValue
            Get
                Return Me.gLBatchNbrField
            End Get
            Set
                Me.gLBatchNbrField = value
                Me.RaisePropertyChanged("GLBatchNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property INDocType() As StringValue
            Get
                Return Me.iNDocTypeField
            End Get
            Set
                Me.iNDocTypeField = value
                Me.RaisePropertyChanged("INDocType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property INLineNbr() As IntValue
            Get
                Return Me.iNLineNbrField
            End Get
            Set
                Me.iNLineNbrField = value
                Me.RaisePropertyChanged("INLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property INRefNbr() As StringValue
            Get
                Return Me.iNRefNbrField
            End Get
            Set
                Me.iNRefNbrField = value
                Me.RaisePropertyChanged("INRefNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        ''' <summary>
        ''' LotSerialNbr is carried as text with no format check in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
        Public Property LotSerialNbr() As StringValue
            Get
                Return Me.lotSerialNbrField
            End Get
            Set
                Me.lotSerialNbrField = value
                Me.RaisePropertyChanged("LotSerialNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>  _
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>  _
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>  _
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set
                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>  _
        Public Property QtyisScrap() As BooleanValue
            Get
                Return Me.qtyisScrapField
            End Get
            Set
                Me.qtyisScrapField = value
                Me.RaisePropertyChanged("QtyisScrap")
            End Set
        End Property

        ''' <summary>
        ''' QtyScrapped is a separate decimal from Quantity; assigning one does not adjust the
        ''' other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>  _
        Public Property QtyScrapped() As DecimalValue
            Get
                Return Me.qtyScrappedField
            End Get
            Set
                Me.qtyScrappedField = value
                Me.RaisePropertyChanged("QtyScrapped")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>  _
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>  _
        Public Property ReasonCode() As StringValue
            Get
                Return Me.reasonCodeField
            End Get
            Set
                Me.reasonCodeField = value
                Me.RaisePropertyChanged("ReasonCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=18)>  _
        Public Property ReceiptNbr() As StringValue
            Get
                Return Me.receiptNbrField
            End Get
            Set
                Me.receiptNbrField = value
                Me.RaisePropertyChanged("ReceiptNbr")
            End Set
        End Property

        ''' <summary>
        ''' ScrapAction is free text as far as this class is concerned; any string or Nothing is
        ''' accepted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=19)>  _
        Public Property ScrapAction() As StringValue
            Get
                Return Me.scrapActionField
            End Get
            Set
                Me.scrapActionField = value
                Me.RaisePropertyChanged("ScrapAction")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=20)>  _
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        ''' <summary>
        ''' Order 21 places this array wrapper between Subitem and Warehouse, which shows that array
        ''' members share one numbering sequence with the scalar elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=21)>  _
        Public Property TransactionAttributes() As MoveEntryTranAttribute()
            Get
                Return Me.transactionAttributesField
            End Get
            Set
                ' Assigning Nothing here makes the TransactionAttributes element go out as nil, as
                ' described for Allocations.
                Me.transactionAttributesField = value
                Me.RaisePropertyChanged("TransactionAttributes")
            End Set
        End Property

        ''' <summary>
        ''' Warehouse at Order 22 is the last element of a move-entry line.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=22)>  _
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set
                Me.warehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' SalesOrderDetail is one sales-order line with eight members. It carries production fields
    ''' beside the item, description and quantity, using Orders 0 to 7.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class SalesOrderDetail
        Inherits Entity

        ''' <summary>
        ''' All eight fields start as Nothing and serialize as nil until assigned.
        ''' </summary>
        Private inventoryIDField As StringValue

        Private lineDescriptionField As StringValue

        Private lineNbrField As IntValue

        ''' <summary>
        ''' MarkForProduction is stored on its own; setting it does not create or fill ProductionNbr
        ''' or the other production fields here.
        ''' </summary>
        Private markForProductionField As BooleanValue

        Private productionNbrField As StringValue

        ''' <summary>
        ''' ProductionNbrOrderDate is a DateTimeValue wrapper, so it can be nil while ProductionNbr
        ''' holds a value, or the reverse.
        ''' </summary>
        Private productionNbrOrderDateField As DateTimeValue

        ''' <summary>
        ''' ProductionNbrQtytoProduce is kept apart from Quantity; the class never copies or
        ''' compares the two.
        ''' </summary>
        Private productionNbrQtytoProduceField As DecimalValue

        Private quantityField As DecimalValue

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property LineDescription() As StringValue
            Get
                Return Me.lineDescriptionField
            End Get
            Set
                Me.lineDescriptionField = value
                Me.RaisePropertyChanged("LineDescription")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        ''' <summary>
        ''' Order 3 puts MarkForProduction after LineNbr and before the three production members.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property MarkForProduction() As BooleanValue
            Get
                Return Me.markForProductionField
            End Get
            Set
                Me.markForProductionField = value
                Me.RaisePropertyChanged("MarkForProduction")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set
                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property ProductionNbrOrderDate() As DateTimeValue
            Get
                Return Me.productionNbrOrderDateField
            End Get
            Set
                Me.productionNbrOrderDateField = value
                Me.RaisePropertyChanged("ProductionNbrOrderDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property ProductionNbrQtytoProduce() As DecimalValue
            Get
                Return Me.productionNbrQtytoProduceField
            End Get
            Set
                Me.productionNbrQtytoProduceField = value
                Me.RaisePropertyChanged("ProductionNbrQtytoProduce")
            End Set
        End Property

        ''' <summary>
        ''' Quantity comes last at Order 7 because it sorts after the ProductionNbr names, not
        ''' because of any link to them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property
    End Class
End Namespace
