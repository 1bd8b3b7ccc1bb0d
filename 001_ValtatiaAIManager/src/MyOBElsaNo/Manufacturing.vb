' Defines the XML-serializable data classes for production-order and operation records, each a
' plain holder of wrapped values with no logic of its own. A ProductionOrderDetail heads the tree:
' its Operations array holds OrderOperationDetail items, and each of those carries one
' ProductionOrderOperationTotal plus arrays of material, overhead, step and tool lines.
' OperationDetail has a similar shape but uses the non-order line types and a different element
' sequence. LongReturn, LongSkip and LongSearch extend LongValue, and the first two differ from it
' only in their XML type name. Every property setter stores the value and then passes the
' property's name to RaisePropertyChanged inherited from the base class; no setter validates,
' copies or cross-checks anything.
Namespace MyOBElsaNo

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class OperationDetail
        Inherits Entity

        ''' <summary>
        ''' OperationDetail is one operation record with scalar wrappers plus four child arrays.
        ''' Because every member carries an Order value, XmlSerializer reads and writes the elements
        ''' in that numbered sequence, not in declaration order. A new property must also get an
        ''' Order, or building the serializer fails with an inconsistent sequencing error. The value
        ''' of a new Order decides where its element sits among the others.
        ''' </summary>
        Private backflushLaborField As BooleanValue

        ''' <summary>
        ''' Time quantities in this class are carried as StringValue, not as a number, so nothing
        ''' here parses, checks or normalises them. Code that adds or compares times has to parse
        ''' the text itself and cope with whatever form the other side sends.
        ''' </summary>
        Private machineTimeField As StringValue

        ''' <summary>
        ''' A DecimalValue kept apart from MachineTime; setting one never changes the other, so a
        ''' caller that updates both has to assign both.
        ''' </summary>
        Private machineUnitsField As DecimalValue

        ''' <summary>
        ''' Child collections are plain arrays. With XmlArray IsNullable:=True, a Nothing array is
        ''' written as a nil container element, and an empty array is written as an empty container.
        ''' On reading, the two come back as Nothing and as a zero-length array, so code that walks
        ''' the array must handle Nothing before checking Length.
        ''' </summary>
        Private materialField() As MaterialDetail

        Private operationDescriptionField As StringValue

        ''' <summary>
        ''' The operation number is text, so operations compare and sort as strings: "10" sorts
        ''' before "9" in a plain string comparison.
        ''' </summary>
        Private operationNbrField As StringValue

        ''' <summary>
        ''' Overheads use BomOverheadDetail here, while OrderOperationDetail uses
        ''' OrderOverheadDetail. The two arrays cannot be assigned across classes without converting
        ''' each element.
        ''' </summary>
        Private overheadsField() As BomOverheadDetail

        Private queueTimeField As StringValue

        Private runTimeField As StringValue

        Private runUnitsField As DecimalValue

        Private scrapActionField As StringValue

        Private setupTimeField As StringValue

        ''' <summary>
        ''' Steps and Tools follow the same array rules as Material: Nothing and empty are different
        ''' on the wire, and the property hands out the array itself.
        ''' </summary>
        Private stepsField() As StepDetail

        Private toolsField() As ToolDetail

        ''' <summary>
        ''' WorkCenter is the last element in the sequence (Order 14); a property added after it
        ''' needs Order 15 or higher to keep the existing element positions.
        ''' </summary>
        Private workCenterField As StringValue

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property BackflushLabor() As BooleanValue
            Get
                ' The getter returns the stored reference as is, with no lazy creation. An
                ' instance built with New, or read from XML that lacked the element, gives Nothing
                ' here until something assigns it.
                Return Me.backflushLaborField
            End Get
            Set(value As BooleanValue)
                ' The field is written before the notification, so anything RaisePropertyChanged
                ' triggers that reads BackflushLabor already gets the new value. Swapping the two
                ' lines would expose the old value to that code.
                Me.backflushLaborField = value
                ' The name is a string literal that must match the property name exactly; renaming
                ' the property without editing this text sends the old name. The setter has no
                ' equality check, so it notifies on every assignment, even when the same reference
                ' is assigned again.
                Me.RaisePropertyChanged("BackflushLabor")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property MachineTime() As StringValue
            Get
                Return Me.machineTimeField
            End Get
            Set(value As StringValue)
                Me.machineTimeField = value
                Me.RaisePropertyChanged("MachineTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=2)>
        Public Property MachineUnits() As DecimalValue
            Get
                Return Me.machineUnitsField
            End Get
            Set(value As DecimalValue)
                Me.machineUnitsField = value
                Me.RaisePropertyChanged("MachineUnits")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=3)>
        Public Property Material() As MaterialDetail()
            Get
                ' Returns the live array, not a copy, so a caller that edits elements through it
                ' changes this object's contents directly.
                Return Me.materialField
            End Get
            Set(value As MaterialDetail())
                ' Only replacing the whole array runs this setter. Writing into an element, as in
                ' Material(0) = x, or changing a property of a MaterialDetail item, never reaches
                ' RaisePropertyChanged for "Material".
                Me.materialField = value
                Me.RaisePropertyChanged("Material")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=4)>
        Public Property OperationDescription() As StringValue
            Get
                Return Me.operationDescriptionField
            End Get
            Set(value As StringValue)
                Me.operationDescriptionField = value
                Me.RaisePropertyChanged("OperationDescription")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=5)>
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set(value As StringValue)
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=6)>
        Public Property Overheads() As BomOverheadDetail()
            Get
                Return Me.overheadsField
            End Get
            Set(value As BomOverheadDetail())
                ' Same whole-array rule as Material: a notification for "Overheads" happens only
                ' when a new array reference, or Nothing, is assigned.
                Me.overheadsField = value
                Me.RaisePropertyChanged("Overheads")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=7)>
        Public Property QueueTime() As StringValue
            Get
                Return Me.queueTimeField
            End Get
            Set(value As StringValue)
                Me.queueTimeField = value
                Me.RaisePropertyChanged("QueueTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=8)>
        Public Property RunTime() As StringValue
            Get
                Return Me.runTimeField
            End Get
            Set(value As StringValue)
                Me.runTimeField = value
                Me.RaisePropertyChanged("RunTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=9)>
        Public Property RunUnits() As DecimalValue
            Get
                Return Me.runUnitsField
            End Get
            Set(value As DecimalValue)
                Me.runUnitsField = value
                Me.RaisePropertyChanged("RunUnits")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=10)>
        Public Property ScrapAction() As StringValue
            Get
                Return Me.scrapActionField
            End Get
            Set(value As StringValue)
                Me.scrapActionField = value
                Me.RaisePropertyChanged("ScrapAction")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=11)>
        Public Property SetupTime() As StringValue
            Get
                Return Me.setupTimeField
            End Get
            Set(value As StringValue)
                Me.setupTimeField = value
                Me.RaisePropertyChanged("SetupTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=12)>
        Public Property Steps() As StepDetail()
            Get
                ' Returns the shared step array; holders of this reference see later element edits
                ' made through any other holder.
                Return Me.stepsField
            End Get
            Set(value As StepDetail())
                Me.stepsField = value
                Me.RaisePropertyChanged("Steps")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=13)>
        Public Property Tools() As ToolDetail()
            Get
                Return Me.toolsField
            End Get
            Set(value As ToolDetail())
                Me.toolsField = value
                Me.RaisePropertyChanged("Tools")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=14)>
        Public Property WorkCenter() As StringValue
            Get
                Return Me.workCenterField
            End Get
            Set(value As StringValue)
                Me.workCenterField = value
                ' All fifteen setters in this class share this two-step pattern: store the field,
                ' then notify by name.
                Me.RaisePropertyChanged("WorkCenter")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class OrderOperationDetail
        Inherits Entity

        ''' <summary>
        ''' OrderOperationDetail keeps operation values together with status, planned and actual
        ''' dates, quantities, phantom fields and a nested cost total. Same-named elements such as
        ''' BackflushLabor sit at different Order positions here (2) than in OperationDetail (0),
        ''' and the child arrays use the Order line types. The two classes therefore differ both in
        ''' XML sequence and in .NET type and cannot stand in for each other.
        ''' </summary>
        Private actualEndDateField As DateTimeValue

        ''' <summary>
        ''' Actual and planned dates are four separate DateTimeValue fields. Nothing here checks
        ''' that a start comes before its end or that actual dates exist before planned ones.
        ''' </summary>
        Private actualStartDateField As DateTimeValue

        Private backflushLaborField As BooleanValue

        Private machineTimeField As StringValue

        Private machineUnitsField As DecimalValue

        ''' <summary>
        ''' Material holds OrderMaterialDetail items, not MaterialDetail, so an array taken from an
        ''' OperationDetail has to be converted element by element before it can be assigned here.
        ''' </summary>
        Private materialField() As OrderMaterialDetail

        ''' <summary>
        ''' MoveTime appears only in this class and not in OperationDetail, so it has no counterpart
        ''' to copy from when building an order operation out of an OperationDetail.
        ''' </summary>
        Private moveTimeField As StringValue

        Private operationDescriptionField As StringValue

        Private operationNbrField As StringValue

        ''' <summary>
        ''' Operation status is free text in a StringValue; no set of allowed values is enforced
        ''' here, so any comparison against a status string depends on the exact text received.
        ''' </summary>
        Private operationStatusField As StringValue

        ''' <summary>
        ''' OperationTotal is a single nested object rather than an array. A Nothing value is
        ''' written as a nil element, so readers must check it for Nothing before reaching into its
        ''' cost fields.
        ''' </summary>
        Private operationTotalField As ProductionOrderOperationTotal

        Private overheadsField() As OrderOverheadDetail

        ''' <summary>
        ''' The phantom fields mix kinds: the BOM ID and operation numbers are StringValue, while
        ''' line IDs and the level are IntValue. Code that matches a phantom line has to compare
        ''' each field with the right type rather than treating them all as text.
        ''' </summary>
        Private phantomBomIDField As StringValue

        Private phantomBOMLineIDField As IntValue

        Private phantomBOMOperNbrField As StringValue

        ''' <summary>
        ''' PhantomLevel is held as an IntValue wrapper; as with every property here, nothing limits
        ''' its range or sign.
        ''' </summary>
        Private phantomLevelField As IntValue

        Private phantomMatlLineIDField As IntValue

        Private phantomMatlOperNbrField As StringValue

        ''' <summary>
        ''' Only the quantity among the phantom fields is a DecimalValue, so it can hold fractions
        ''' where the integer line IDs and level cannot.
        ''' </summary>
        Private phantomPriorLevelQtyField As DecimalValue

        Private planEndDateField As DateTimeValue

        Private planStartDateField As DateTimeValue

        ''' <summary>
        ''' The quantity fields are independent and none is derived from another. For example, with
        ''' QtytoProduce 10, assigning QtyComplete 4 leaves QtyRemaining and QtyScrapped exactly as
        ''' they were. A caller that wants them consistent must assign each one.
        ''' </summary>
        Private qtyCompleteField As DecimalValue

        Private qtyRemainingField As DecimalValue

        Private qtyScrappedField As DecimalValue

        ''' <summary>
        ''' The name's odd casing "QtytoProduce" is also the XML element name and the notification
        ''' string, so code that refers to it by text must use that exact spelling.
        ''' </summary>
        Private qtytoProduceField As DecimalValue

        Private queueTimeField As StringValue

        Private runTimeField As StringValue

        Private runUnitsField As DecimalValue

        Private scrapActionField As StringValue

        Private setupTimeField As StringValue

        Private stepsField() As OrderStepDetail

        Private toolsField() As OrderToolDetail

        ''' <summary>
        ''' TotalQty is separate from QtytoProduce and from the completed and remaining figures;
        ''' assigning it recalculates nothing.
        ''' </summary>
        Private totalQtyField As DecimalValue

        ''' <summary>
        ''' WorkCenter closes the sequence at Order 33, the highest number among this class's
        ''' members.
        ''' </summary>
        Private workCenterField As StringValue

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property ActualEndDate() As DateTimeValue
            Get
                Return Me.actualEndDateField
            End Get
            Set(value As DateTimeValue)
                Me.actualEndDateField = value
                Me.RaisePropertyChanged("ActualEndDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property ActualStartDate() As DateTimeValue
            Get
                Return Me.actualStartDateField
            End Get
            Set(value As DateTimeValue)
                Me.actualStartDateField = value
                Me.RaisePropertyChanged("ActualStartDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=2)>
        Public Property BackflushLabor() As BooleanValue
            Get
                ' BackflushLabor returns the same field as its counterpart in OperationDetail, but
                ' it is serialized third here because of its Order value of 2.
                Return Me.backflushLaborField
            End Get
            Set(value As BooleanValue)
                Me.backflushLaborField = value
                Me.RaisePropertyChanged("BackflushLabor")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=3)>
        Public Property MachineTime() As StringValue
            Get
                Return Me.machineTimeField
            End Get
            Set(value As StringValue)
                Me.machineTimeField = value
                Me.RaisePropertyChanged("MachineTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=4)>
        Public Property MachineUnits() As DecimalValue
            Get
                Return Me.machineUnitsField
            End Get
            Set(value As DecimalValue)
                Me.machineUnitsField = value
                Me.RaisePropertyChanged("MachineUnits")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=5)>
        Public Property Material() As OrderMaterialDetail()
            Get
                Return Me.materialField
            End Get
            Set(value As OrderMaterialDetail())
                Me.materialField = value
                Me.RaisePropertyChanged("Material")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=6)>
        Public Property MoveTime() As StringValue
            Get
                Return Me.moveTimeField
            End Get
            Set(value As StringValue)
                Me.moveTimeField = value
                Me.RaisePropertyChanged("MoveTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=7)>
        Public Property OperationDescription() As StringValue
            Get
                Return Me.operationDescriptionField
            End Get
            Set(value As StringValue)
                Me.operationDescriptionField = value
                Me.RaisePropertyChanged("OperationDescription")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=8)>
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set(value As StringValue)
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=9)>
        Public Property OperationStatus() As StringValue
            Get
                Return Me.operationStatusField
            End Get
            Set(value As StringValue)
                Me.operationStatusField = value
                Me.RaisePropertyChanged("OperationStatus")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=10)>
        Public Property OperationTotal() As ProductionOrderOperationTotal
            Get
                ' Returns the nested total object itself, so edits made through the returned
                ' reference go straight into this operation's totals without calling the
                ' OperationTotal setter.
                Return Me.operationTotalField
            End Get
            Set(value As ProductionOrderOperationTotal)
                ' Assigning a new total replaces the whole object, and RaisePropertyChanged gets
                ' "OperationTotal". Changes to individual cost fields inside it only notify on the
                ' inner object, through its own setters.
                Me.operationTotalField = value
                Me.RaisePropertyChanged("OperationTotal")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=11)>
        Public Property Overheads() As OrderOverheadDetail()
            Get
                Return Me.overheadsField
            End Get
            Set(value As OrderOverheadDetail())
                ' Like every array setter in the file, this stores the caller's array reference,
                ' so later changes the caller makes to that array show through this property.
                Me.overheadsField = value
                Me.RaisePropertyChanged("Overheads")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=12)>
        Public Property PhantomBomID() As StringValue
            Get
                Return Me.phantomBomIDField
            End Get
            Set(value As StringValue)
                Me.phantomBomIDField = value
                Me.RaisePropertyChanged("PhantomBomID")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=13)>
        Public Property PhantomBOMLineID() As IntValue
            Get
                Return Me.phantomBOMLineIDField
            End Get
            Set(value As IntValue)
                ' The value is stored as given, with no check against PhantomBOMOperNbr or
                ' PhantomBomID. The phantom fields may be set in any order or left partly Nothing.
                Me.phantomBOMLineIDField = value
                Me.RaisePropertyChanged("PhantomBOMLineID")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=14)>
        Public Property PhantomBOMOperNbr() As StringValue
            Get
                Return Me.phantomBOMOperNbrField
            End Get
            Set(value As StringValue)
                Me.phantomBOMOperNbrField = value
                Me.RaisePropertyChanged("PhantomBOMOperNbr")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=15)>
        Public Property PhantomLevel() As IntValue
            Get
                Return Me.phantomLevelField
            End Get
            Set(value As IntValue)
                Me.phantomLevelField = value
                Me.RaisePropertyChanged("PhantomLevel")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=16)>
        Public Property PhantomMatlLineID() As IntValue
            Get
                Return Me.phantomMatlLineIDField
            End Get
            Set(value As IntValue)
                Me.phantomMatlLineIDField = value
                Me.RaisePropertyChanged("PhantomMatlLineID")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=17)>
        Public Property PhantomMatlOperNbr() As StringValue
            Get
                Return Me.phantomMatlOperNbrField
            End Get
            Set(value As StringValue)
                Me.phantomMatlOperNbrField = value
                Me.RaisePropertyChanged("PhantomMatlOperNbr")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=18)>
        Public Property PhantomPriorLevelQty() As DecimalValue
            Get
                Return Me.phantomPriorLevelQtyField
            End Get
            Set(value As DecimalValue)
                Me.phantomPriorLevelQtyField = value
                Me.RaisePropertyChanged("PhantomPriorLevelQty")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=19)>
        Public Property PlanEndDate() As DateTimeValue
            Get
                Return Me.planEndDateField
            End Get
            Set(value As DateTimeValue)
                Me.planEndDateField = value
                Me.RaisePropertyChanged("PlanEndDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=20)>
        Public Property PlanStartDate() As DateTimeValue
            Get
                Return Me.planStartDateField
            End Get
            Set(value As DateTimeValue)
                Me.planStartDateField = value
                Me.RaisePropertyChanged("PlanStartDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=21)>
        Public Property QtyComplete() As DecimalValue
            Get
                Return Me.qtyCompleteField
            End Get
            Set(value As DecimalValue)
                Me.qtyCompleteField = value
                Me.RaisePropertyChanged("QtyComplete")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=22)>
        Public Property QtyRemaining() As DecimalValue
            Get
                Return Me.qtyRemainingField
            End Get
            Set(value As DecimalValue)
                Me.qtyRemainingField = value
                Me.RaisePropertyChanged("QtyRemaining")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=23)>
        Public Property QtyScrapped() As DecimalValue
            Get
                Return Me.qtyScrappedField
            End Get
            Set(value As DecimalValue)
                Me.qtyScrappedField = value
                Me.RaisePropertyChanged("QtyScrapped")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=24)>
        Public Property QtytoProduce() As DecimalValue
            Get
                Return Me.qtytoProduceField
            End Get
            Set(value As DecimalValue)
                Me.qtytoProduceField = value
                Me.RaisePropertyChanged("QtytoProduce")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=25)>
        Public Property QueueTime() As StringValue
            Get
                Return Me.queueTimeField
            End Get
            Set(value As StringValue)
                Me.queueTimeField = value
                Me.RaisePropertyChanged("QueueTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=26)>
        Public Property RunTime() As StringValue
            Get
                Return Me.runTimeField
            End Get
            Set(value As StringValue)
                Me.runTimeField = value
                Me.RaisePropertyChanged("RunTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=27)>
        Public Property RunUnits() As DecimalValue
            Get
                Return Me.runUnitsField
            End Get
            Set(value As DecimalValue)
                Me.runUnitsField = value
                Me.RaisePropertyChanged("RunUnits")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=28)>
        Public Property ScrapAction() As StringValue
            Get
                Return Me.scrapActionField
            End Get
            Set(value As StringValue)
                Me.scrapActionField = value
                Me.RaisePropertyChanged("ScrapAction")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=29)>
        Public Property SetupTime() As StringValue
            Get
                Return Me.setupTimeField
            End Get
            Set(value As StringValue)
                Me.setupTimeField = value
                Me.RaisePropertyChanged("SetupTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=30)>
        Public Property Steps() As OrderStepDetail()
            Get
                Return Me.stepsField
            End Get
            Set(value As OrderStepDetail())
                ' Steps uses OrderStepDetail here; replacing the array notifies "Steps", while
                ' editing an item of it does not.
                Me.stepsField = value
                Me.RaisePropertyChanged("Steps")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=31)>
        Public Property Tools() As OrderToolDetail()
            Get
                Return Me.toolsField
            End Get
            Set(value As OrderToolDetail())
                Me.toolsField = value
                Me.RaisePropertyChanged("Tools")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=32)>
        Public Property TotalQty() As DecimalValue
            Get
                Return Me.totalQtyField
            End Get
            Set(value As DecimalValue)
                Me.totalQtyField = value
                Me.RaisePropertyChanged("TotalQty")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=33)>
        Public Property WorkCenter() As StringValue
            Get
                Return Me.workCenterField
            End Get
            Set(value As StringValue)
                Me.workCenterField = value
                ' After this last setter, all thirty-four properties of the class follow the same
                ' store-then-notify sequence.
                Me.RaisePropertyChanged("WorkCenter")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class ProductionOrderOperationTotal
        Inherits Entity

        ''' <summary>
        ''' ProductionOrderOperationTotal is a flat set of cost figures: actual amounts, planned
        ''' amounts, variances, adjustments, scrap and work-in-process balances. Every figure is an
        ''' independent field with no arithmetic. For example, TotalVariance is not computed from
        ''' the separate variance fields, and PlanTotal is not the sum of the plan amounts; each
        ''' holds whatever was read or assigned.
        ''' </summary>
        Private actualFixedOverheadField As DecimalValue

        Private actualLaborField As DecimalValue

        ''' <summary>
        ''' The three labor-time members (ActualLaborTime, LaborTimeVariance, PlanLaborTime) are
        ''' StringValue while the money-like figures are DecimalValue. Adding a time to an amount
        ''' therefore needs explicit parsing and is not possible on the wrappers as they stand.
        ''' </summary>
        Private actualLaborTimeField As StringValue

        Private actualMachineField As DecimalValue

        Private actualMaterialField As DecimalValue

        Private actualToolField As DecimalValue

        Private actualVariableOverheadField As DecimalValue

        ''' <summary>
        ''' Adjustments is a DecimalValue like the other cost figures; its sign is not restricted,
        ''' so code reading it must not assume it is positive.
        ''' </summary>
        Private adjustmentsField As DecimalValue

        Private fixedOverheadVarianceField As DecimalValue

        ''' <summary>
        ''' LaborTimeVariance is text, like the other time fields, so a time variance cannot be
        ''' compared numerically with LaborVariance without parsing it first.
        ''' </summary>
        Private laborTimeVarianceField As StringValue

        Private laborVarianceField As DecimalValue

        Private machineVarianceField As DecimalValue

        Private materialVarianceField As DecimalValue

        ''' <summary>
        ''' The property name MFGtoInventory, including its casing, is used both as the XML element
        ''' name and as the notification string.
        ''' </summary>
        Private mFGtoInventoryField As DecimalValue

        ''' <summary>
        ''' PlanCostDate is the only date in the total. It is kept apart from the cost figures and
        ''' is not updated when they change.
        ''' </summary>
        Private planCostDateField As DateTimeValue

        Private planFixedOverheadField As DecimalValue

        Private planLaborField As DecimalValue

        Private planLaborTimeField As StringValue

        Private planMachineField As DecimalValue

        Private planMaterialField As DecimalValue

        ''' <summary>
        ''' PlanQty is stored alongside the plan amounts but does not scale them. Changing PlanQty
        ''' from 5 to 10 leaves PlanMaterial and the other plan figures unchanged.
        ''' </summary>
        Private planQtyField As DecimalValue

        Private planToolField As DecimalValue

        ''' <summary>
        ''' PlanTotal is an independent field; with PlanLabor 100 and PlanMaterial 50 assigned,
        ''' PlanTotal still holds its own value rather than 150.
        ''' </summary>
        Private planTotalField As DecimalValue

        Private planVariableOverheadField As DecimalValue

        Private scrapAmountField As DecimalValue

        Private toolVarianceField As DecimalValue

        Private totalVarianceField As DecimalValue

        Private variableOverheadVarianceField As DecimalValue

        Private wIPBalanceField As DecimalValue

        ''' <summary>
        ''' WIPTotal is the last element (Order 29); the Order numbers in this class follow the
        ''' declaration order of the properties.
        ''' </summary>
        Private wIPTotalField As DecimalValue

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property ActualFixedOverhead() As DecimalValue
            Get
                ' Returns the wrapper as stored; a total that was never filled gives Nothing for
                ' each figure rather than a zero amount.
                Return Me.actualFixedOverheadField
            End Get
            Set(value As DecimalValue)
                ' Setting one figure never touches the related variance or plan field; each of the
                ' thirty setters in this class is isolated in the same way.
                Me.actualFixedOverheadField = value
                Me.RaisePropertyChanged("ActualFixedOverhead")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property ActualLabor() As DecimalValue
            Get
                Return Me.actualLaborField
            End Get
            Set(value As DecimalValue)
                Me.actualLaborField = value
                Me.RaisePropertyChanged("ActualLabor")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=2)>
        Public Property ActualLaborTime() As StringValue
            Get
                Return Me.actualLaborTimeField
            End Get
            Set(value As StringValue)
                Me.actualLaborTimeField = value
                Me.RaisePropertyChanged("ActualLaborTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=3)>
        Public Property ActualMachine() As DecimalValue
            Get
                Return Me.actualMachineField
            End Get
            Set(value As DecimalValue)
                Me.actualMachineField = value
                Me.RaisePropertyChanged("ActualMachine")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=4)>
        Public Property ActualMaterial() As DecimalValue
            Get
                Return Me.actualMaterialField
            End Get
            Set(value As DecimalValue)
                Me.actualMaterialField = value
                Me.RaisePropertyChanged("ActualMaterial")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=5)>
        Public Property ActualTool() As DecimalValue
            Get
                Return Me.actualToolField
            End Get
            Set(value As DecimalValue)
                Me.actualToolField = value
                Me.RaisePropertyChanged("ActualTool")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=6)>
        Public Property ActualVariableOverhead() As DecimalValue
            Get
                Return Me.actualVariableOverheadField
            End Get
            Set(value As DecimalValue)
                Me.actualVariableOverheadField = value
                Me.RaisePropertyChanged("ActualVariableOverhead")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=7)>
        Public Property Adjustments() As DecimalValue
            Get
                Return Me.adjustmentsField
            End Get
            Set(value As DecimalValue)
                Me.adjustmentsField = value
                Me.RaisePropertyChanged("Adjustments")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=8)>
        Public Property FixedOverheadVariance() As DecimalValue
            Get
                Return Me.fixedOverheadVarianceField
            End Get
            Set(value As DecimalValue)
                Me.fixedOverheadVarianceField = value
                Me.RaisePropertyChanged("FixedOverheadVariance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=9)>
        Public Property LaborTimeVariance() As StringValue
            Get
                Return Me.laborTimeVarianceField
            End Get
            Set(value As StringValue)
                Me.laborTimeVarianceField = value
                Me.RaisePropertyChanged("LaborTimeVariance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=10)>
        Public Property LaborVariance() As DecimalValue
            Get
                Return Me.laborVarianceField
            End Get
            Set(value As DecimalValue)
                Me.laborVarianceField = value
                Me.RaisePropertyChanged("LaborVariance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=11)>
        Public Property MachineVariance() As DecimalValue
            Get
                Return Me.machineVarianceField
            End Get
            Set(value As DecimalValue)
                Me.machineVarianceField = value
                Me.RaisePropertyChanged("MachineVariance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=12)>
        Public Property MaterialVariance() As DecimalValue
            Get
                Return Me.materialVarianceField
            End Get
            Set(value As DecimalValue)
                Me.materialVarianceField = value
                Me.RaisePropertyChanged("MaterialVariance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=13)>
        Public Property MFGtoInventory() As DecimalValue
            Get
                Return Me.mFGtoInventoryField
            End Get
            Set(value As DecimalValue)
                Me.mFGtoInventoryField = value
                Me.RaisePropertyChanged("MFGtoInventory")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=14)>
        Public Property PlanCostDate() As DateTimeValue
            Get
                Return Me.planCostDateField
            End Get
            Set(value As DateTimeValue)
                Me.planCostDateField = value
                Me.RaisePropertyChanged("PlanCostDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=15)>
        Public Property PlanFixedOverhead() As DecimalValue
            Get
                Return Me.planFixedOverheadField
            End Get
            Set(value As DecimalValue)
                Me.planFixedOverheadField = value
                Me.RaisePropertyChanged("PlanFixedOverhead")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=16)>
        Public Property PlanLabor() As DecimalValue
            Get
                Return Me.planLaborField
            End Get
            Set(value As DecimalValue)
                Me.planLaborField = value
                Me.RaisePropertyChanged("PlanLabor")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=17)>
        Public Property PlanLaborTime() As StringValue
            Get
                Return Me.planLaborTimeField
            End Get
            Set(value As StringValue)
                Me.planLaborTimeField = value
                Me.RaisePropertyChanged("PlanLaborTime")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=18)>
        Public Property PlanMachine() As DecimalValue
            Get
                Return Me.planMachineField
            End Get
            Set(value As DecimalValue)
                Me.planMachineField = value
                Me.RaisePropertyChanged("PlanMachine")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=19)>
        Public Property PlanMaterial() As DecimalValue
            Get
                Return Me.planMaterialField
            End Get
            Set(value As DecimalValue)
                Me.planMaterialField = value
                Me.RaisePropertyChanged("PlanMaterial")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=20)>
        Public Property PlanQty() As DecimalValue
            Get
                Return Me.planQtyField
            End Get
            Set(value As DecimalValue)
                Me.planQtyField = value
                Me.RaisePropertyChanged("PlanQty")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=21)>
        Public Property PlanTool() As DecimalValue
            Get
                Return Me.planToolField
            End Get
            Set(value As DecimalValue)
                Me.planToolField = value
                Me.RaisePropertyChanged("PlanTool")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=22)>
        Public Property PlanTotal() As DecimalValue
            Get
                Return Me.planTotalField
            End Get
            Set(value As DecimalValue)
                Me.planTotalField = value
                Me.RaisePropertyChanged("PlanTotal")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=23)>
        Public Property PlanVariableOverhead() As DecimalValue
            Get
                Return Me.planVariableOverheadField
            End Get
            Set(value As DecimalValue)
                Me.planVariableOverheadField = value
                Me.RaisePropertyChanged("PlanVariableOverhead")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=24)>
        Public Property ScrapAmount() As DecimalValue
            Get
                Return Me.scrapAmountField
            End Get
            Set(value As DecimalValue)
                Me.scrapAmountField = value
                Me.RaisePropertyChanged("ScrapAmount")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=25)>
        Public Property ToolVariance() As DecimalValue
            Get
                Return Me.toolVarianceField
            End Get
            Set(value As DecimalValue)
                Me.toolVarianceField = value
                Me.RaisePropertyChanged("ToolVariance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=26)>
        Public Property TotalVariance() As DecimalValue
            Get
                ' TotalVariance is read back exactly as stored, with no recomputation from the
                ' individual variance fields at read time.
                Return Me.totalVarianceField
            End Get
            Set(value As DecimalValue)
                Me.totalVarianceField = value
                Me.RaisePropertyChanged("TotalVariance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=27)>
        Public Property VariableOverheadVariance() As DecimalValue
            Get
                Return Me.variableOverheadVarianceField
            End Get
            Set(value As DecimalValue)
                Me.variableOverheadVarianceField = value
                Me.RaisePropertyChanged("VariableOverheadVariance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=28)>
        Public Property WIPBalance() As DecimalValue
            Get
                Return Me.wIPBalanceField
            End Get
            Set(value As DecimalValue)
                Me.wIPBalanceField = value
                Me.RaisePropertyChanged("WIPBalance")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=29)>
        Public Property WIPTotal() As DecimalValue
            Get
                Return Me.wIPTotalField
            End Get
            Set(value As DecimalValue)
                Me.wIPTotalField = value
                Me.RaisePropertyChanged("WIPTotal")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class LongReturn
        Inherits LongValue
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class LongSkip
        Inherits LongValue
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class LongSearch
        Inherits LongValue

        ''' <summary>
        ''' LongSearch adds Condition and a second value, Value2, to the members inherited from
        ''' LongValue, and serializes them in that order after them. Condition is the only member in
        ''' the file without IsNullable:=True, so the serializer is not asked to write a nil marker
        ''' for it.
        ''' </summary>
        Private conditionField As LongCondition

        ''' <summary>
        ''' Value2 is a raw Nullable(Of Long), not a wrapper object. With IsNullable:=True, a value
        ''' with no HasValue is written as a nil element, and a nil element is read back as Nothing
        ''' rather than 0.
        ''' </summary>
        Private value2Field As System.Nullable(Of Long)

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Condition() As LongCondition
            Get
                Return Me.conditionField
            End Get
            Set(value As LongCondition)
                ' Condition is stored and announced like every other property; no check ties it to
                ' whether Value2 is set.
                Me.conditionField = value
                Me.RaisePropertyChanged("Condition")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property Value2() As System.Nullable(Of Long)
            Get
                ' Returns the Nullable(Of Long) by value, so callers get a copy of the structure
                ' and cannot change this field through the result.
                Return Me.value2Field
            End Get
            Set(value As System.Nullable(Of Long))
                ' Assigning Nothing clears the value, and RaisePropertyChanged still receives
                ' "Value2".
                Me.value2Field = value
                Me.RaisePropertyChanged("Value2")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class ProductionOrderDetail
        Inherits Entity

        ''' <summary>
        ''' ProductionOrderDetail is the top of the order tree: its header values sit beside an
        ''' Operations array of OrderOperationDetail items, each with its own totals and child
        ''' lines. Serializing one instance writes the whole tree below it, and replacing Operations
        ''' swaps every nested operation at once.
        ''' </summary>
        Private holdField As BooleanValue

        Private inventoryIDField As StringValue

        ''' <summary>
        ''' This header-level OperationNbr is a separate field from the OperationNbr on each item in
        ''' Operations; nothing keeps it in step with any of them.
        ''' </summary>
        Private operationNbrField As StringValue

        ''' <summary>
        ''' Operations follows the same array rules as the other collections in the file. Nothing
        ''' and empty differ in XML, only replacing the array triggers a notification, and the
        ''' getter hands out the live array.
        ''' </summary>
        Private operationsField() As OrderOperationDetail

        Private orderDateField As DateTimeValue

        Private orderTypeField As StringValue

        Private productionNbrField As StringValue

        ''' <summary>
        ''' ProductionOrderStatus and Status are two separate text fields; assigning one leaves the
        ''' other unchanged, and no allowed values are checked.
        ''' </summary>
        Private productionOrderStatusField As StringValue

        Private statusField As StringValue

        ''' <summary>
        ''' Subitem and Warehouse are plain text identifiers stored as given, with no lookup or
        ''' validation here.
        ''' </summary>
        Private subitemField As StringValue

        Private warehouseField As StringValue

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=0)>
        Public Property Hold() As BooleanValue
            Get
                Return Me.holdField
            End Get
            Set(value As BooleanValue)
                Me.holdField = value
                ' Notifies under "Hold" after the field is stored, so anything it triggers that
                ' reads Hold sees the new BooleanValue.
                Me.RaisePropertyChanged("Hold")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set(value As StringValue)
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=2)>
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set(value As StringValue)
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=3)>
        Public Property Operations() As OrderOperationDetail()
            Get
                ' Returns the stored Operations array itself, so callers iterating it see any
                ' element replacements made elsewhere through the same reference.
                Return Me.operationsField
            End Get
            Set(value As OrderOperationDetail())
                ' The new array is stored by reference; the caller's later edits to its elements
                ' change this order's operations without a further notification.
                Me.operationsField = value
                ' "Operations" is announced for the whole array. Changes inside one
                ' OrderOperationDetail notify only on that item, under its own property names.
                Me.RaisePropertyChanged("Operations")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=4)>
        Public Property OrderDate() As DateTimeValue
            Get
                Return Me.orderDateField
            End Get
            Set(value As DateTimeValue)
                Me.orderDateField = value
                Me.RaisePropertyChanged("OrderDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=5)>
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set(value As StringValue)
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=6)>
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set(value As StringValue)
                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=7)>
        Public Property ProductionOrderStatus() As StringValue
            Get
                Return Me.productionOrderStatusField
            End Get
            Set(value As StringValue)
                Me.productionOrderStatusField = value
                Me.RaisePropertyChanged("ProductionOrderStatus")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=8)>
        Public Property Status() As StringValue
            Get
                Return Me.statusField
            End Get
            Set(value As StringValue)
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=9)>
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set(value As StringValue)
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True, Order:=10)>
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set(value As StringValue)
                Me.warehouseField = value
                ' Warehouse is the final element of the order (Order 10); any new header property
                ' must take a higher Order to keep this sequence intact.
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class

End Namespace
