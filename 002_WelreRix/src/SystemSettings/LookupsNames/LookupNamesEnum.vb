' Groups lookup-list names as string constants, one class per application area, so callers can
' refer to a lookup by a named constant instead of literal text. Every class holds only constants;
' nothing here is computed or holds state.
Namespace SystemSettings.LookupsNames

    Public Class Item
        ''' <summary>
        ''' Item holds 25 constants. Where a constant name uses an underscore, its value uses a
        ''' hyphen instead: LOCATIONTYPE_NOSITE is "LOCATIONTYPE-NOSITE" and ITEMLOCATION_ALL is
        ''' "ITEMLOCATION-ALL". Callers receive the value, not the name.
        ''' </summary>
        Public Const LOCATIONTYPE As String = "LOCATIONTYPE"
        Public Const LOCATIONTYPE_NOSITE As String = "LOCATIONTYPE-NOSITE"
        Public Const WEIGHTAREACALCTYPE As String = "WEIGHTAREACALCTYPE"
        Public Const LINEARWEIGHTCALCTYPEWITHEACH As String = "LINEARWEIGHTCALCTYPEWITHEACH"
        Public Const LINEARWEIGHTAREACALC As String = "LINEARWEIGHTAREACALC"
        Public Const SECTIONTYPE As String = "SECTIONTYPE"
        Public Const REGION As String = "REGION"
        Public Const ALLREGIONS As String = "ALLREGIONS"
        Public Const SECTIONGROUP As String = "SECTIONGROUP"
        Public Const ITEMTYPE As String = "ITEMTYPE"
        Public Const NONSTEELITEMS As String = "NONSTEELITEMS"
        Public Const SECTIONROLLTYPE As String = "SECTIONROLLTYPE"
        Public Const PRICEUNIT As String = "PRICEUNIT"
        Public Const GRADE As String = "GRADE"
        Public Const ITEMLOCATION_ALL As String = "ITEMLOCATION-ALL"
        Public Const ITEMLOCATION_STORAGE As String = "ITEMLOCATION-STORAGE"
        Public Const ITEMLOCATION_WORKSHOP As String = "ITEMLOCATION-WORKSHOP"
        Public Const ITEMLOCATION_SUBCONTRACTOR As String = "ITEMLOCATION-SUBCONTRACTOR"
        Public Const ITEMLOCATION_ERESTIONSITE As String = "ITEMLOCATION-ERESTIONSITE"
        Public Const DELIVERTOLOCATION As String = "DELIVERTOLOCATION"
        Public Const ITEMCLASSIFICATION As String = "ITEMCLASSIFICATION"
        Public Const TRANSACTIONTYPE As String = "TRANSACTIONTYPE"
        Public Const ITEMINVENTORYREPORTS As String = "ITEMINVENTORYREPORTS"
        Public Const INVENTORYTRACKINGOPTION As String = "INVENTORYTRACKINGOPTION"
        Public Const TRACKINVENTORYLEVELOPTION As String = "TRACKINVENTORYLEVELOPTION"
    End Class

    ''' <summary>
    ''' Five production lookup names, each value identical to its constant name.
    ''' </summary>
    Public Class Production
        Public Const PRODUCTIONREPORTS As String = "PRODUCTIONREPORTS"
        Public Const PRODUCTIONPROCESS As String = "PRODUCTIONPROCESS"
        Public Const PRODUCTIONWORKSTATION As String = "PRODUCTIONWORKSTATION"
        Public Const TRAILERS As String = "TRAILERS"
        Public Const WORKORDERTYPE As String = "WORKORDERTYPE"
    End Class

    ''' <summary>
    ''' Nine estimating lookup names, each value identical to its constant name.
    ''' </summary>
    Public Class Estimating
        Public Const ENQUIRY As String = "ENQUIRY"
        Public Const ENQUIRYCATEGORY As String = "ENQUIRYCATEGORY"
        Public Const DESIGNTYPE As String = "DESIGNTYPE"
        Public Const DESIGNER As String = "DESIGNER"
        Public Const ARCHITECT As String = "ARCHITECT"
        Public Const ENGINEER As String = "ENGINEER"
        Public Const QUANTITYSURVEYOR As String = "QUANTITYSURVEYOR"
        Public Const ENQUIRYSTATUS As String = "ENQUIRYSTATUS"
        Public Const ENQUIRYOPENCLOSED As String = "ENQUIRYOPENCLOSED"
    End Class

    ''' <summary>
    ''' Four supplier lookup names, each value identical to its constant name.
    ''' </summary>
    Public Class Suppliers
        Public Const SUPPLIERTYPE As String = "SUPPLIERTYPE"
        Public Const SUPPLIER As String = "SUPPLIER"
        Public Const SHIPPINGAGENT As String = "SHIPPINGAGENT"
        Public Const PURCHASEORDERSTATUS As String = "PURCHASEORDERSTATUS"
    End Class

    ''' <summary>
    ''' Inside SystemSettings.LookupsNames, the name SystemSettings resolves to this class before
    ''' the enclosing namespace. Code placed in this namespace must fully qualify the outer
    ''' namespace to reach it.
    ''' </summary>
    Public Class SystemSettings
        Public Const SYSTEMREPORTGROUP As String = "SYSTEMREPORTGROUP"
        Public Const STATUS As String = "STATUS"
        ''' <summary>
        ''' Unlike the other values here, this one is mixed case ("CostCentre") while its constant
        ''' is upper case. Keep the value exactly as written.
        ''' </summary>
        Public Const COSTCENTRE As String = "CostCentre"
        Public Const COSTCODE As String = "COSTCODE"
        Public Const CURRENCY As String = "CURRENCY"
        Public Const SYSTEMMODULE As String = "SYSTEMMODULE"
        Public Const TAXCODE As String = "TAXCODE"
        Public Const PAYMENTTERMS As String = "PAYMENTTERMS"
        ''' <summary>
        ''' The digit follows a hyphen in the value but not in the name, so TRANSACTIONINTERFACE5
        ''' gives "TRANSACTIONINTERFACE-5", and likewise for 6 and 7.
        ''' </summary>
        Public Const TRANSACTIONINTERFACE5 As String = "TRANSACTIONINTERFACE-5"
        Public Const TRANSACTIONINTERFACE6 As String = "TRANSACTIONINTERFACE-6"
        Public Const TRANSACTIONINTERFACE7 As String = "TRANSACTIONINTERFACE-7"
        Public Const REPORTPARAMETERCONTROLTYPE As String = "REPORTPARAMETERCONTROLTYPE"
        Public Const REPORTPARAMETERLOOKUPTYPE As String = "REPORTPARAMETERLOOKUPTYPE"
        Public Const TIMEUNITS As String = "TIMEUNITS"
        Public Const FACILITY As String = "FACILITY"
        ''' <summary>
        ''' The constant is CALENDARCODE, but its value carries a PLANNING prefix:
        ''' "PLANNINGCALENDARCODE".
        ''' </summary>
        Public Const CALENDARCODE As String = "PLANNINGCALENDARCODE"
    End Class

    Public Class DocumentManagement
        Public Const DOCUMENTTRANSMITTALREASON As String = "DOCUMENTTRANSMITTALREASON"
        Public Const COMPANYTYPE As String = "COMPANYTYPE"
        Public Const COMPANYNAME As String = "COMPANYNAME"
    End Class

    ''' <summary>
    ''' Seven customer and sales lookup names, each value identical to its constant name.
    ''' </summary>
    Public Class Customer
        Public Const CUSTOMER As String = "CUSTOMER"
        Public Const CUSTOMERTYPE As String = "CUSTOMERTYPE"
        Public Const SOCATEGORY As String = "SOCATEGORY"
        Public Const SOTYPE As String = "SOTYPE"
        Public Const SOSTATUS As String = "SOSTATUS"
        Public Const SISTATUS As String = "SISTATUS"
        Public Const SITYPE As String = "SITYPE"
    End Class
    ''' <summary>
    ''' Four contract management lookup names, each value identical to its constant name.
    ''' </summary>
    Public Class ContractManagement
        Public Const PROJECT As String = "PROJECT"
        Public Const NESTINGANDORDERINGTYPE As String = "NESTINGANDORDERINGTYPE"
        Public Const PHASELOTSOURCE As String = "PHASELOTSOURCE"
        Public Const EDIFILEFORMAT As String = "EDIFILEFORMAT"
    End Class

End Namespace
