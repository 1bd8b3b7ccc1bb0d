Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace MyOBElsaNo
    
    ''' <summary>
    ''' The Return and Skip kinds carry no members of their own. Sent in a search entity, the
    ''' element's xsi:type alone tells the service to return the field (Return) or to leave it out
    ''' of the answer (Skip); the inherited Value is not read for them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class GuidReturn
        Inherits GuidValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class GuidSkip
        Inherits GuidValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DoubleReturn
        Inherits DoubleValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DoubleSkip
        Inherits DoubleValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ByteReturn
        Inherits ByteValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ByteSkip
        Inherits ByteValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ShortReturn
        Inherits ShortValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ShortSkip
        Inherits ShortValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class IntReturn
        Inherits IntValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class IntSkip
        Inherits IntValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class BooleanReturn
        Inherits BooleanValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class BooleanSkip
        Inherits BooleanValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DecimalReturn
        Inherits DecimalValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DecimalSkip
        Inherits DecimalValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DateTimeReturn
        Inherits DateTimeValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DateTimeSkip
        Inherits DateTimeValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class StringReturn
        Inherits StringValue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class StringSkip
        Inherits StringValue
    End Class
    
    ''' <summary>
    ''' Conditions a Search field applies. As in the other condition enums, each member is written by its
    ''' name, and Equal, the first, is what an unset condition sends.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Enum GuidCondition
        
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
    Public Enum DoubleCondition
        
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
    Public Enum ShortCondition
        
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
    Public Enum IntCondition
        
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
    Public Enum LongCondition
        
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
    Public Enum StringCondition
        
        '''<remarks/>
        Equal
        
        '''<remarks/>
        NotEqual
        
        '''<remarks/>
        Contains
        
        '''<remarks/>
        DoesNotContain
        
        '''<remarks/>
        StartsWith
        
        '''<remarks/>
        EndsWith
        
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
    
    ''' <summary>
    ''' How much of each matching record the service answers with. Default answers the fields the
    ''' request filled or marked Return; All every field; OnlySystem only the keys and ID; OnlySpecified
    ''' only the fields marked Return; None nothing but the ID.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Enum ReturnBehavior
        
        '''<remarks/>
        [Default]
        
        '''<remarks/>
        All
        
        '''<remarks/>
        OnlySystem
        
        '''<remarks/>
        OnlySpecified
        
        '''<remarks/>
        None
    End Enum
    
    ''' <summary>
    ''' State of a long action started by Invoke, as GetProcessStatus reports it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Enum ProcessStatus
        
        '''<remarks/>
        NotExists
        
        '''<remarks/>
        InProcess
        
        '''<remarks/>
        Completed
        
        '''<remarks/>
        Aborted
    End Enum
End Namespace
