' Defines three pairs of XML-serializable data classes: a list type that holds an array of entries
' plus a replaceAll flag, and the entry type whose properties carry the values of one entry.
' XmlSerializer goes from a list object into each array element and writes every entry as a
' repeated child element named after the array property, with no wrapper element around the
' entries. Each value-typed property of an entry is paired with a Specified flag. The serializer
' reads that flag to decide whether to write the value, and sets it when it reads the value back,
' so callers must set both to send a value. The types share no state, and the only ordering rule
' is that pairing of value and flag.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' XmlType qualifies this type and its children with the namespace given here when serialized.
    ''' Serializable also allows runtime binary serialization, and DebuggerStepThrough makes the
    ''' debugger step over these plain accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CustomerPaymentApplyList
        
        ''' <summary>
        ''' Holds the entries in caller order; leaving it Nothing or assigning an empty array both
        ''' result in no apply elements being written.
        ''' </summary>
        Private applyField() As CustomerPaymentApply
        
        ''' <summary>
        ''' Starts as true to match the DefaultValue on replaceAll. A newly built list therefore
        ''' leaves the attribute out of the XML unless a caller sets it to false.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        ''' <summary>
        ''' XmlElement on an array property makes every item a sibling apply element directly under
        ''' the list element. Without it the items would be nested inside an extra container
        ''' element. This element name shares its text with the Boolean apply member of each entry,
        ''' but the two sit at different depths.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("apply")>  _
        Public Property apply() As CustomerPaymentApply()
            Get
                Return Me.applyField
            End Get
            Set
                Me.applyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an XML attribute on the list element, not as a child. Because of
        ''' DefaultValue(true), the serializer writes it only when the value is false. When the
        ''' attribute is absent on reading, the field keeps its initial true.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of the apply list. Value-typed members come in pairs of a value field and a
    ''' Specified flag. String members have no flag because a Nothing reference is simply not
    ''' written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CustomerPaymentApply
        
        ''' <summary>
        ''' False is a real value for this Boolean, so applyFieldSpecified, not this field, decides
        ''' whether apply appears in the XML.
        ''' </summary>
        Private applyField As Boolean
        
        ''' <summary>
        ''' Specified flags default to false, so a newly built entry writes none of its value-typed
        ''' members until a caller turns the matching flag on.
        ''' </summary>
        Private applyFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Long defaults to zero, and that cannot be told apart from a deliberate zero;
        ''' docFieldSpecified carries the difference.
        ''' </summary>
        Private docField As Long
        
        Private docFieldSpecified As Boolean
        
        Private lineField As Long
        
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' An unset Date holds Date.MinValue, and only applyDateFieldSpecified keeps that value out
        ''' of the output.
        ''' </summary>
        Private applyDateField As Date
        
        Private applyDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed fields like this need no Specified partner. Nothing is omitted on write,
        ''' and the field stays Nothing when the element is absent on read.
        ''' </summary>
        Private jobField As String
        
        Private typeField As String
        
        Private refNumField As String
        
        ''' <summary>
        ''' Doubles are written as xs:double text, so values that Double cannot hold exactly, such
        ''' as 0.1, travel with binary rounding. totalFieldSpecified controls whether the value is
        ''' written, as for the other numbers.
        ''' </summary>
        Private totalField As Double
        
        Private totalFieldSpecified As Boolean
        
        Private dueField As Double
        
        Private dueFieldSpecified As Boolean
        
        Private currencyField As String
        
        Private discDateField As Date
        
        Private discDateFieldSpecified As Boolean
        
        Private discAmtField As Double
        
        Private discAmtFieldSpecified As Boolean
        
        Private discField As Double
        
        Private discFieldSpecified As Boolean
        
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Written as a child element named apply inside each entry element, but only when
        ''' applySpecified is True.
        ''' </summary>
        Public Property apply() As Boolean
            Get
                Return Me.applyField
            End Get
            Set
                Me.applyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still finds it through its
        ''' name, the member name followed by Specified, and uses it to decide whether apply is
        ''' written. Example: apply False with applySpecified True writes an apply element
        ''' containing false, while applySpecified False writes nothing for apply.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property applySpecified() As Boolean
            Get
                Return Me.applyFieldSpecified
            End Get
            Set
                Me.applyFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting doc alone does not send it; docSpecified must also be True. After a read, doc is
        ''' 0 both when the element was missing and when it held 0, and only docSpecified tells
        ''' these apart.
        ''' </summary>
        Public Property doc() As Long
            Get
                Return Me.docField
            End Get
            Set
                Me.docField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property docSpecified() As Boolean
            Get
                Return Me.docFieldSpecified
            End Get
            Set
                Me.docFieldSpecified = value
            End Set
        End Property
        
        Public Property line() As Long
            Get
                Return Me.lineField
            End Get
            Set
                Me.lineField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set by the serializer during reads when a line element was present, so it can be checked
        ''' before trusting line.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineSpecified() As Boolean
            Get
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as xs:dateTime text. The Kind of the assigned Date decides whether the text
        ''' carries a local offset, a trailing Z, or no zone at all.
        ''' </summary>
        Public Property applyDate() As Date
            Get
                Return Me.applyDateField
            End Get
            Set
                Me.applyDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for applyDate to be written. Otherwise the Date.MinValue default never
        ''' reaches the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property applyDateSpecified() As Boolean
            Get
                Return Me.applyDateFieldSpecified
            End Get
            Set
                Me.applyDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when not Nothing. An empty string still produces an empty element, which
        ''' differs from Nothing.
        ''' </summary>
        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain String with no checks here; whatever text is assigned is passed to the
        ''' serializer unchanged.
        ''' </summary>
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same as the other Strings: Nothing is omitted, and any other value, including an empty
        ''' one, is written as an element.
        ''' </summary>
        Public Property refNum() As String
            Get
                Return Me.refNumField
            End Get
            Set
                Me.refNumField = value
            End Set
        End Property
        
        ''' <summary>
        ''' total is written only when totalSpecified is True. A total of 0 without the flag is
        ''' indistinguishable from an absent total.
        ''' </summary>
        Public Property total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with total under the name rule described for applySpecified; renaming either one
        ''' would break the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' due is a separate Double from total. Each has its own flag, so one can be sent without
        ''' the other.
        ''' </summary>
        Public Property due() As Double
            Get
                Return Me.dueField
            End Get
            Set
                Me.dueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Left False unless the caller sets it or a read finds a due element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dueSpecified() As Boolean
            Get
                Return Me.dueFieldSpecified
            End Get
            Set
                Me.dueFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String, so it needs no flag: Nothing is left out of the XML.
        ''' </summary>
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A second Date with its own flag. Like applyDate, its Date.MinValue default is hidden
        ''' only while discDateSpecified is False.
        ''' </summary>
        Public Property discDate() As Date
            Get
                Return Me.discDateField
            End Get
            Set
                Me.discDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property discDateSpecified() As Boolean
            Get
                Return Me.discDateFieldSpecified
            End Get
            Set
                Me.discDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' discAmt and disc are independent Doubles. Setting one does not set the other or its
        ''' flag.
        ''' </summary>
        Public Property discAmt() As Double
            Get
                Return Me.discAmtField
            End Get
            Set
                Me.discAmtField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property discAmtSpecified() As Boolean
            Get
                Return Me.discAmtFieldSpecified
            End Get
            Set
                Me.discAmtFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent only together with discSpecified True; 0 with the flag on is sent as an explicit
        ''' zero.
        ''' </summary>
        Public Property disc() As Double
            Get
                Return Me.discField
            End Get
            Set
                Me.discField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property discSpecified() As Boolean
            Get
                Return Me.discFieldSpecified
            End Get
            Set
                Me.discFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' amount works like the other numbers: assigning it without also setting amountSpecified
        ''' leaves it out of the XML entirely.
        ''' </summary>
        Public Property amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last of the Specified flags in this entry. Every value-typed member above has exactly
        ''' one such partner, and Strings have none.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property amountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the apply list, except the items are CustomerPaymentCredit entries written as
    ''' repeated credit elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CustomerPaymentCreditList
        
        Private creditField() As CustomerPaymentCredit
        
        ''' <summary>
        ''' Initialised to true to agree with the DefaultValue below, so the attribute is written
        ''' only when set to false.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        ''' <summary>
        ''' Each credit item becomes a sibling credit element directly under the list element, with
        ''' no container element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("credit")>  _
        Public Property credit() As CustomerPaymentCredit()
            Get
                Return Me.creditField
            End Get
            Set
                Me.creditField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The attribute is omitted when true and kept at true on read when absent, exactly as in
        ''' the apply list.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses the same value-and-flag layout as the apply entry, but has creditDate in place of
    ''' applyDate and an appliedTo String. It has no job, discDate, discAmt or disc members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CustomerPaymentCredit
        
        Private applyField As Boolean
        
        Private applyFieldSpecified As Boolean
        
        Private docField As Long
        
        Private docFieldSpecified As Boolean
        
        Private lineField As Long
        
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' An unset creditDate holds Date.MinValue and is written only when
        ''' creditDateFieldSpecified is True.
        ''' </summary>
        Private creditDateField As Date
        
        Private creditDateFieldSpecified As Boolean
        
        Private typeField As String
        
        Private refNumField As String
        
        ''' <summary>
        ''' A String, so Nothing is omitted and there is no Specified partner.
        ''' </summary>
        Private appliedToField As String
        
        Private totalField As Double
        
        Private totalFieldSpecified As Boolean
        
        Private dueField As Double
        
        Private dueFieldSpecified As Boolean
        
        Private currencyField As String
        
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        Public Property apply() As Boolean
            Get
                Return Me.applyField
            End Get
            Set
                Me.applyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property applySpecified() As Boolean
            Get
                Return Me.applyFieldSpecified
            End Get
            Set
                Me.applyFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' As in the apply entry, doc is written only when docSpecified is True.
        ''' </summary>
        Public Property doc() As Long
            Get
                Return Me.docField
            End Get
            Set
                Me.docField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property docSpecified() As Boolean
            Get
                Return Me.docFieldSpecified
            End Get
            Set
                Me.docFieldSpecified = value
            End Set
        End Property
        
        Public Property line() As Long
            Get
                Return Me.lineField
            End Get
            Set
                Me.lineField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineSpecified() As Boolean
            Get
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as xs:dateTime text. The Kind of the Date decides whether a zone marker appears.
        ''' </summary>
        Public Property creditDate() As Date
            Get
                Return Me.creditDateField
            End Get
            Set
                Me.creditDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property creditDateSpecified() As Boolean
            Get
                Return Me.creditDateFieldSpecified
            End Get
            Set
                Me.creditDateFieldSpecified = value
            End Set
        End Property
        
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        Public Property refNum() As String
            Get
                Return Me.refNumField
            End Get
            Set
                Me.refNumField = value
            End Set
        End Property
        
        ''' <summary>
        ''' appliedTo is written only when not Nothing; an empty string still yields an empty
        ''' element.
        ''' </summary>
        Public Property appliedTo() As String
            Get
                Return Me.appliedToField
            End Get
            Set
                Me.appliedToField = value
            End Set
        End Property
        
        Public Property total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' due has its own flag, so it can be sent or left out independently of total.
        ''' </summary>
        Public Property due() As Double
            Get
                Return Me.dueField
            End Get
            Set
                Me.dueField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dueSpecified() As Boolean
            Get
                Return Me.dueFieldSpecified
            End Get
            Set
                Me.dueFieldSpecified = value
            End Set
        End Property
        
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set amountSpecified to True as well, or this value is not written.
        ''' </summary>
        Public Property amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property amountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the other two lists, with items written as repeated deposit elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CustomerPaymentDepositList
        
        Private depositField() As CustomerPaymentDeposit
        
        ''' <summary>
        ''' Starts true so a new deposit list writes no replaceAll attribute unless a caller sets it
        ''' to false.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        ''' <summary>
        ''' Each deposit item becomes a sibling deposit element directly under the list element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("deposit")>  _
        Public Property deposit() As CustomerPaymentDeposit()
            Get
                Return Me.depositField
            End Get
            Set
                Me.depositField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when false, because of the DefaultValue of true; an absent attribute leaves
        ''' it true after reading.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses the same value-and-flag layout again, with depositDate and a remaining Double. It has
    ''' no type, appliedTo, job or due members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class CustomerPaymentDeposit
        
        Private applyField As Boolean
        
        Private applyFieldSpecified As Boolean
        
        Private docField As Long
        
        Private docFieldSpecified As Boolean
        
        Private lineField As Long
        
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unset, this holds Date.MinValue, which is kept out of the XML while
        ''' depositDateFieldSpecified is False.
        ''' </summary>
        Private depositDateField As Date
        
        Private depositDateFieldSpecified As Boolean
        
        Private refNumField As String
        
        Private totalField As Double
        
        Private totalFieldSpecified As Boolean
        
        ''' <summary>
        ''' remaining is a Double with its own flag, independent of total and amount.
        ''' </summary>
        Private remainingField As Double
        
        Private remainingFieldSpecified As Boolean
        
        Private currencyField As String
        
        Private amountField As Double
        
        Private amountFieldSpecified As Boolean
        
        Public Property apply() As Boolean
            Get
                Return Me.applyField
            End Get
            Set
                Me.applyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property applySpecified() As Boolean
            Get
                Return Me.applyFieldSpecified
            End Get
            Set
                Me.applyFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' doc is written only when docSpecified is True; after a read, the flag shows whether the
        ''' element was present.
        ''' </summary>
        Public Property doc() As Long
            Get
                Return Me.docField
            End Get
            Set
                Me.docField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property docSpecified() As Boolean
            Get
                Return Me.docFieldSpecified
            End Get
            Set
                Me.docFieldSpecified = value
            End Set
        End Property
        
        Public Property line() As Long
            Get
                Return Me.lineField
            End Get
            Set
                Me.lineField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineSpecified() As Boolean
            Get
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as xs:dateTime text, and only when depositDateSpecified is True.
        ''' </summary>
        Public Property depositDate() As Date
            Get
                Return Me.depositDateField
            End Get
            Set
                Me.depositDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property depositDateSpecified() As Boolean
            Get
                Return Me.depositDateFieldSpecified
            End Get
            Set
                Me.depositDateFieldSpecified = value
            End Set
        End Property
        
        Public Property refNum() As String
            Get
                Return Me.refNumField
            End Get
            Set
                Me.refNumField = value
            End Set
        End Property
        
        Public Property total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: remaining 0 with remainingSpecified True writes an explicit zero, while the
        ''' flag set to False omits the element.
        ''' </summary>
        Public Property remaining() As Double
            Get
                Return Me.remainingField
            End Get
            Set
                Me.remainingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property remainingSpecified() As Boolean
            Get
                Return Me.remainingFieldSpecified
            End Get
            Set
                Me.remainingFieldSpecified = value
            End Set
        End Property
        
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like every other number here, amount needs amountSpecified set to True to be written.
        ''' </summary>
        Public Property amount() As Double
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last flag in the deposit entry, paired with amount through the member name followed by
        ''' Specified, as the serializer expects.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property amountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
    End Class
    
End Namespace
