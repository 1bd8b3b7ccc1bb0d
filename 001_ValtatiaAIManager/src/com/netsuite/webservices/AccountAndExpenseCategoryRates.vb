' Holds an account record and two list wrappers as plain data for XmlSerializer, which maps each
' public property to an element or attribute in the namespace named on the type. The classes only
' store values: no getter or setter validates, converts or touches another member. Account keeps
' each optional value-typed member next to an XmlIgnore'd Boolean "Specified" flag. The serializer
' writes the member only while that flag is True, and sets the flag itself when it reads the
' element. String, RecordRef and array members have no flag and are left out when Nothing. Each
' list wrapper pairs an array with a replaceAll attribute that starts as True.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class Account
        Inherits Record
        
        ''' <summary>
        ''' Paired with acctTypeFieldSpecified below: an enum field always holds some value, so the
        ''' flag alone tells the serializer whether the caller meant to send it.
        ''' </summary>
        Private acctTypeField As AccountType
        
        ''' <summary>
        ''' Starts False, so a new Account leaves out acctType until a caller sets acctTypeSpecified
        ''' to True; reading a document that has the element sets it to True.
        ''' </summary>
        Private acctTypeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed members such as this RecordRef have no Specified flag; Nothing means the
        ''' element is not written, and a missing element leaves the field Nothing after reading.
        ''' </summary>
        Private unitsTypeField As RecordRef
        
        Private unitField As RecordRef
        
        ''' <summary>
        ''' Nothing leaves the element out, while an empty string is still written as an empty
        ''' element, so the two reach the receiver as different inputs.
        ''' </summary>
        Private acctNumberField As String
        
        Private acctNameField As String
        
        Private legalNameField As String
        
        Private includeChildrenField As Boolean
        
        Private includeChildrenFieldSpecified As Boolean
        
        Private currencyField As RecordRef
        
        ''' <summary>
        ''' Kept as text, not as a number, so whatever string is assigned is sent unparsed and
        ''' unchecked; being a reference type, it needs no Specified flag.
        ''' </summary>
        Private exchangeRateField As String
        
        Private generalRateField As ConsolidatedRate
        
        Private generalRateFieldSpecified As Boolean
        
        Private parentField As RecordRef
        
        Private cashFlowRateField As ConsolidatedRate
        
        Private cashFlowRateFieldSpecified As Boolean
        
        Private billableExpensesAcctField As RecordRef
        
        Private deferralAcctField As RecordRef
        
        Private descriptionField As String
        
        ''' <summary>
        ''' A Long defaults to 0, so 0 after reading is ambiguous; check curDocNumSpecified to tell
        ''' a received 0 from an absent element.
        ''' </summary>
        Private curDocNumField As Long
        
        Private curDocNumFieldSpecified As Boolean
        
        Private isInactiveField As Boolean
        
        Private isInactiveFieldSpecified As Boolean
        
        Private departmentField As RecordRef
        
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        ''' <summary>
        ''' Nothing writes no wrapper element, while an empty array writes an empty wrapper; the two
        ''' may be treated differently by the receiver.
        ''' </summary>
        Private restrictToAccountingBookListField() As RecordRef
        
        Private inventoryField As Boolean
        
        Private inventoryFieldSpecified As Boolean
        
        Private eliminateField As Boolean
        
        Private eliminateFieldSpecified As Boolean
        
        Private subsidiaryListField() As RecordRef
        
        Private category1099miscField As RecordRef
        
        Private localizationsListField As AccountLocalizationsList
        
        ''' <summary>
        ''' Example: setting openingBalance to 1500.0 but leaving openingBalanceSpecified False
        ''' sends no opening balance at all; both must be set for the value to be written.
        ''' </summary>
        Private openingBalanceField As Double
        
        Private openingBalanceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Defaults to DateTime.MinValue; only a True tranDateSpecified makes the serializer write
        ''' it, so an unset date is never sent as that minimum value.
        ''' </summary>
        Private tranDateField As DateTime
        
        Private tranDateFieldSpecified As Boolean
        
        Private revalueField As Boolean
        
        Private revalueFieldSpecified As Boolean
        
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' internalId and externalId are written as XML attributes on the record element, not as
        ''' child elements; Nothing omits the attribute.
        ''' </summary>
        Private internalIdField As String
        
        Private externalIdField As String
        
        '''<remarks/>
        Public Property acctType() As AccountType
            Get
                Return Me.acctTypeField
            End Get
            Set
                ' Assigning here does not change acctTypeFieldSpecified, so setting a value
                ' without also setting acctTypeSpecified has no effect on the output.
                Me.acctTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property acctTypeSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself; the serializer finds it by the
                ' "Specified" suffix matching the acctType property name.
                Return Me.acctTypeFieldSpecified
            End Get
            Set
                ' Setting this True while acctType still holds its default writes that default
                ' enum value, which may not be what was intended.
                Me.acctTypeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property unitsType() As RecordRef
            Get
                Return Me.unitsTypeField
            End Get
            Set
                ' Stored by reference as given; later changes to the same RecordRef object show up
                ' here too.
                Me.unitsTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property unit() As RecordRef
            Get
                Return Me.unitField
            End Get
            Set
                Me.unitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property acctNumber() As String
            Get
                Return Me.acctNumberField
            End Get
            Set
                Me.acctNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property acctName() As String
            Get
                Return Me.acctNameField
            End Get
            Set
                Me.acctNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property legalName() As String
            Get
                Return Me.legalNameField
            End Get
            Set
                Me.legalNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property includeChildren() As Boolean
            Get
                Return Me.includeChildrenField
            End Get
            Set
                ' includeChildren is a Boolean whose default False cannot be told apart from an
                ' explicit False without includeChildrenSpecified.
                Me.includeChildrenField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property includeChildrenSpecified() As Boolean
            Get
                Return Me.includeChildrenFieldSpecified
            End Get
            Set
                Me.includeChildrenFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property currency() As RecordRef
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property exchangeRate() As String
            Get
                Return Me.exchangeRateField
            End Get
            Set
                Me.exchangeRateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property generalRate() As ConsolidatedRate
            Get
                Return Me.generalRateField
            End Get
            Set
                ' Like the other flagged members, the value is only written when
                ' generalRateSpecified is True; cashFlowRate follows the same pair rule.
                Me.generalRateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property generalRateSpecified() As Boolean
            Get
                Return Me.generalRateFieldSpecified
            End Get
            Set
                Me.generalRateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property parent() As RecordRef
            Get
                Return Me.parentField
            End Get
            Set
                Me.parentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cashFlowRate() As ConsolidatedRate
            Get
                Return Me.cashFlowRateField
            End Get
            Set
                Me.cashFlowRateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cashFlowRateSpecified() As Boolean
            Get
                Return Me.cashFlowRateFieldSpecified
            End Get
            Set
                Me.cashFlowRateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property billableExpensesAcct() As RecordRef
            Get
                Return Me.billableExpensesAcctField
            End Get
            Set
                Me.billableExpensesAcctField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property deferralAcct() As RecordRef
            Get
                Return Me.deferralAcctField
            End Get
            Set
                Me.deferralAcctField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property curDocNum() As Long
            Get
                Return Me.curDocNumField
            End Get
            Set
                ' No range check: any Long, negative values included, is stored and written as
                ' given once curDocNumSpecified is True.
                Me.curDocNumField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property curDocNumSpecified() As Boolean
            Get
                Return Me.curDocNumFieldSpecified
            End Get
            Set
                Me.curDocNumFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property isInactive() As Boolean
            Get
                Return Me.isInactiveField
            End Get
            Set
                ' Clearing a flag by sending False requires isInactiveSpecified to be True; with
                ' the flag False, the False value is simply not written.
                Me.isInactiveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isInactiveSpecified() As Boolean
            Get
                Return Me.isInactiveFieldSpecified
            End Get
            Set
                Me.isInactiveFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [class]() As RecordRef
            Get
                ' Brackets let the VB keyword Class serve as a property name; the element it maps
                ' to is still named "class".
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("recordRef", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>  _
        Public Property restrictToAccountingBookList() As RecordRef()
            Get
                ' Each item is written as a "recordRef" element in the core namespace; with
                ' IsNullable False, Nothing entries inside the array are skipped rather than
                ' written as nil elements.
                Return Me.restrictToAccountingBookListField
            End Get
            Set
                ' The array reference is stored as is, so later changes to its elements by the
                ' caller change what gets serialized.
                Me.restrictToAccountingBookListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property inventory() As Boolean
            Get
                Return Me.inventoryField
            End Get
            Set
                Me.inventoryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property inventorySpecified() As Boolean
            Get
                Return Me.inventoryFieldSpecified
            End Get
            Set
                Me.inventoryFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eliminate() As Boolean
            Get
                Return Me.eliminateField
            End Get
            Set
                Me.eliminateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property eliminateSpecified() As Boolean
            Get
                Return Me.eliminateFieldSpecified
            End Get
            Set
                Me.eliminateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("recordRef", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>  _
        Public Property subsidiaryList() As RecordRef()
            Get
                Return Me.subsidiaryListField
            End Get
            Set
                ' subsidiaryList follows the same item naming and Nothing handling as
                ' restrictToAccountingBookList.
                Me.subsidiaryListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property category1099misc() As RecordRef
            Get
                Return Me.category1099miscField
            End Get
            Set
                Me.category1099miscField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property localizationsList() As AccountLocalizationsList
            Get
                ' When this is Nothing, no localizations element is written at all, and its
                ' replaceAll setting has no effect.
                Return Me.localizationsListField
            End Get
            Set
                Me.localizationsListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property openingBalance() As Double
            Get
                ' Reading a document without this element leaves it at 0.0 and
                ' openingBalanceSpecified False; a received 0.0 has the flag set to True.
                Return Me.openingBalanceField
            End Get
            Set
                Me.openingBalanceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property openingBalanceSpecified() As Boolean
            Get
                Return Me.openingBalanceFieldSpecified
            End Get
            Set
                Me.openingBalanceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranDate() As DateTime
            Get
                Return Me.tranDateField
            End Get
            Set
                ' The stored DateTime keeps whatever Kind the caller gave it; the serializer's
                ' text form depends on that Kind.
                Me.tranDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tranDateSpecified() As Boolean
            Get
                Return Me.tranDateFieldSpecified
            End Get
            Set
                Me.tranDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property revalue() As Boolean
            Get
                Return Me.revalueField
            End Get
            Set
                ' revalue, inventory and eliminate all use the same value-plus-flag pattern as
                ' isInactive.
                Me.revalueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property revalueSpecified() As Boolean
            Get
                Return Me.revalueFieldSpecified
            End Get
            Set
                Me.revalueFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=False)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' Items are written as "customField" elements in the core namespace; Nothing
                ' entries are skipped for the same IsNullable False reason as the recordRef lists.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                ' No format check: any string, empty included, is written as the attribute value,
                ' and only Nothing leaves the attribute out.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class AccountLocalizationsList
        
        ''' <summary>
        ''' XmlElementAttribute on the property writes each item directly as an
        ''' "accountLocalizations" element, with no extra wrapper around the array.
        ''' </summary>
        Private accountLocalizationsField() As AccountLocalizations
        
        ''' <summary>
        ''' Initialized to True to match DefaultValue(True), so a new instance writes no replaceAll
        ''' attribute, and reading a document without it keeps True.
        ''' </summary>
        Private replaceAllField As Boolean = True
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("accountLocalizations")>  _
        Public Property accountLocalizations() As AccountLocalizations()
            Get
                Return Me.accountLocalizationsField
            End Get
            Set
                ' Nothing or an empty array both write no item elements, so the receiver sees only
                ' the list element with its replaceAll attribute.
                Me.accountLocalizationsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(True)>  _
        Public Property replaceAll() As Boolean
            Get
                ' Because of DefaultValue(True), only False is written, as replaceAll="false";
                ' True is left out of the XML.
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Class ExpenseCategoryRatesList
        
        ''' <summary>
        ''' Same shape as AccountLocalizationsList: items are written directly as
        ''' "expenseCategoryRates" elements with no wrapper.
        ''' </summary>
        Private expenseCategoryRatesField() As ExpenseCategoryRates
        
        ''' <summary>
        ''' Starts True to match DefaultValue(True); assigning False is the only way to make the
        ''' serializer emit the attribute.
        ''' </summary>
        Private replaceAllField As Boolean = True
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("expenseCategoryRates")>  _
        Public Property expenseCategoryRates() As ExpenseCategoryRates()
            Get
                Return Me.expenseCategoryRatesField
            End Get
            Set
                ' The array is kept by reference without copying; items appended later by
                ' replacing the array must go through this setter.
                Me.expenseCategoryRatesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(True)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                ' Example: replaceAll = False gives the attribute replaceAll="false"; setting it
                ' back to True removes the attribute from the output again.
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
End Namespace
