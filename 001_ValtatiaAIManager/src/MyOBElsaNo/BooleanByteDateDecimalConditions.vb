' Defines four enumerations of comparison operators, one each for boolean, byte, date-time and
' decimal values, which serialized request objects elsewhere can hold to pick how a field is
' tested. Every member carries no XmlEnum attribute, so the XML serializer writes and reads each
' value by its member name, and renaming a member changes what goes over the wire. Each enum's
' XmlType namespace places it in the same schema namespace, which must match the service's
' contract for deserialization to succeed. Byte, date-time and decimal share the same ordered and
' range operators, while date-time also adds relative-date tests such as Today and ThisMonth.
Namespace MyOBElsaNo
    
    ''' <summary>
    ''' BooleanCondition has only equality and null tests, since ordering or range comparisons have
    ''' no meaning for a true or false value. Member numbers run from zero in declaration order, so
    ''' inserting or reordering members shifts any stored integer values, though the XML form stays
    ''' name-based.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Enum BooleanCondition
        
        '''<remarks/>
        Equal
        
        '''<remarks/>
        NotEqual
        
        '''<remarks/>
        IsNull
        
        '''<remarks/>
        IsNotNull
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Enum ByteCondition
        
        '''<remarks/>
        Equal
        
        '''<remarks/>
        NotEqual
        
        '''<remarks/>
        IsBetween
        
        '''<remarks/>
        IsGreaterThan
        
        '''<remarks/>
        IsLessThan
        
        '''<remarks/>
        IsGreaterThanOrEqualsTo
        
        '''<remarks/>
        IsLessThanOrEqualsTo
        
        '''<remarks/>
        IsNull
        
        '''<remarks/>
        IsNotNull
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Enum DateTimeCondition
        
        '''<remarks/>
        Equal
        
        '''<remarks/>
        NotEqual
        
        '''<remarks/>
        IsBetween
        
        '''<remarks/>
        IsGreaterThan
        
        '''<remarks/>
        IsLessThan
        
        '''<remarks/>
        IsGreaterThanOrEqualsTo
        
        '''<remarks/>
        IsLessThanOrEqualsTo
        
        '''<remarks/>
        Today
        
        '''<remarks/>
        Overdue
        
        '''<remarks/>
        Tomorrow
        
        '''<remarks/>
        ThisWeek
        
        '''<remarks/>
        ThisMonth
        
        '''<remarks/>
        IsNull
        
        '''<remarks/>
        IsNotNull
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Enum DecimalCondition
        
        '''<remarks/>
        Equal
        
        '''<remarks/>
        NotEqual
        
        '''<remarks/>
        IsBetween
        
        '''<remarks/>
        IsGreaterThan
        
        '''<remarks/>
        IsLessThan
        
        '''<remarks/>
        IsGreaterThanOrEqualsTo
        
        '''<remarks/>
        IsLessThanOrEqualsTo
        
        '''<remarks/>
        IsNull
        
        '''<remarks/>
        IsNotNull
    End Enum
    
End Namespace
