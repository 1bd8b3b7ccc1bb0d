' Defines the result-row shapes that an XML search service returns for custom lists and records,
' support issues, topics and solutions, budgets, paychecks, time sheets, time entries, time bills
' and Hcm jobs. Each class derives from SearchRow and is mapped by XmlSerializer: reading a
' response fills the properties, and writing a row turns them back into elements. In every class,
' basic holds the columns of the searched record itself, and each xxxJoin property holds the
' columns taken from one related record type. Where a class has customSearchJoin, it holds a
' repeated list of custom joins. The classes share no state and call nothing; every property is a
' plain field wrapper, so a row holds only what the serializer or the caller stored, and readers
' must check each join for Nothing before use.
Option Strict On
Option Explicit On

Imports System

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' These attributes recur on every class here with only the namespace changing. Serializable
    ''' allows runtime serialization of the row. DebuggerStepThrough makes the debugger step over
    ''' the accessors. DesignerCategory("code") stops designers from opening the class as a
    ''' component. XmlType gives the class its XML name in the customization setup namespace; if a
    ''' response names the type in another namespace, the serializer cannot match it to this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customization_2018_2.setup.webservices.netsuite.com")>  _
    Public Class CustomListSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Columns of the custom list itself. The field stays Nothing when the row has no basic
        ''' element, and a Nothing value is left out when the row is written.
        ''' </summary>
        Private basicField As CustomListSearchRowBasic
        
        ''' <summary>
        ''' Columns of an employee joined as the user. Other rows in this file use the same employee
        ''' column type, so only the element name userJoin identifies which related employee this
        ''' is.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As CustomListSearchRowBasic
            Get
                ' Nothing is computed on read; the getter returns whatever the serializer or a
                ' caller last stored, Nothing included.
                Return Me.basicField
            End Get
            Set
                ' The setter does no validation: any value, Nothing included, replaces the earlier
                ' one, and clearing it drops the userJoin-free basic columns from the next write.
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                ' Declared after basic, so the serializer writes userJoin after basic; moving the
                ' property changes the element order of the output.
                Return Me.userJoinField
            End Get
            Set
                ' Setting Nothing removes the join from this row when it is written, because the
                ' serializer omits null members.
                Me.userJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customization_2018_2.setup.webservices.netsuite.com")>  _
    Public Class CustomRecordSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Custom record rows carry far more than custom list rows: besides basic there are file,
        ''' message, owner, user and note joins plus a repeated custom join list.
        ''' </summary>
        Private basicField As CustomRecordSearchRowBasic
        
        ''' <summary>
        ''' File columns joined to the custom record; independent of the other joins, so any subset
        ''' of them can be present.
        ''' </summary>
        Private fileJoinField As FileSearchRowBasic
        
        ''' <summary>
        ''' Message columns joined to the custom record; Nothing when the row brought no
        ''' messagesJoin element.
        ''' </summary>
        Private messagesJoinField As MessageSearchRowBasic
        
        ''' <summary>
        ''' ownerJoin and userJoin share EmployeeSearchRowBasic, so the type cannot tell them apart.
        ''' They differ only by element name, and renaming either property would move data from one
        ''' to the other without any error.
        ''' </summary>
        Private ownerJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' The employee joined as the user, kept separate from the owner above even when both hold
        ''' the same person.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Note columns joined to the record through userNotesJoin.
        ''' </summary>
        Private userNotesJoinField As NoteSearchRowBasic
        
        ''' <summary>
        ''' Because the property carries XmlElement("customSearchJoin"), each array item is written
        ''' as its own customSearchJoin element directly inside the row, with no wrapping element.
        ''' On reading, each such element becomes one item in document order. Nothing and an empty
        ''' array are both possible, so callers must handle both before indexing.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As CustomRecordSearchRowBasic
            Get
                ' Returns the stored basic columns unchanged; no default object is created when
                ' the field is Nothing.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fileJoin() As FileSearchRowBasic
            Get
                ' Returns Nothing when the search asked for no file join or none matched, so check
                ' before reading file columns.
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property messagesJoin() As MessageSearchRowBasic
            Get
                Return Me.messagesJoinField
            End Get
            Set
                Me.messagesJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ownerJoin() As EmployeeSearchRowBasic
            Get
                Return Me.ownerJoinField
            End Get
            Set
                ' Assigning here does not touch userJoin, even though both hold the same column
                ' type.
                Me.ownerJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userNotesJoin() As NoteSearchRowBasic
            Get
                Return Me.userNotesJoinField
            End Get
            Set
                Me.userNotesJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' Returns the array itself, not a copy: writing into an element of the returned
                ' array changes this row.
                Return Me.customSearchJoinField
            End Get
            Set
                ' Keeps the caller's array as is. Later changes the caller makes to that array
                ' show in this row and in its next serialization.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class IssueSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Columns of the support issue itself. The class lives in the support lists namespace, not
        ''' the customization one above, so its XML name differs even though the pattern is the
        ''' same.
        ''' </summary>
        Private basicField As IssueSearchRowBasic
        
        ''' <summary>
        ''' Support case columns joined to the issue. The same SupportCaseSearchRowBasic type
        ''' appears in solution, time entry and time bill rows.
        ''' </summary>
        Private caseJoinField As SupportCaseSearchRowBasic
        
        ''' <summary>
        ''' employeeJoin and userJoin below both use EmployeeSearchRowBasic and are told apart only
        ''' by their element names.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' File columns joined to the issue, of the same type as the file join in custom record
        ''' rows.
        ''' </summary>
        Private fileJoinField As FileSearchRowBasic
        
        ''' <summary>
        ''' The product team join uses the entity group column type, so it carries group columns,
        ''' not employee columns.
        ''' </summary>
        Private productTeamJoinField As EntityGroupSearchRowBasic
        
        ''' <summary>
        ''' The employee joined as the user, separate from employeeJoin above.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Note columns joined to the issue.
        ''' </summary>
        Private userNotesJoinField As NoteSearchRowBasic
        
        ''' <summary>
        ''' Repeated custom joins written as flat customSearchJoin elements, in array order.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As IssueSearchRowBasic
            Get
                ' Returns the issue columns as stored; Nothing if the row had no basic element.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property caseJoin() As SupportCaseSearchRowBasic
            Get
                Return Me.caseJoinField
            End Get
            Set
                Me.caseJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property employeeJoin() As EmployeeSearchRowBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fileJoin() As FileSearchRowBasic
            Get
                Return Me.fileJoinField
            End Get
            Set
                Me.fileJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property productTeamJoin() As EntityGroupSearchRowBasic
            Get
                ' Returns entity group columns. Reading them as employee data would be a type
                ' mismatch, since the property type is EntityGroupSearchRowBasic.
                Return Me.productTeamJoinField
            End Get
            Set
                Me.productTeamJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userNotesJoin() As NoteSearchRowBasic
            Get
                Return Me.userNotesJoinField
            End Get
            Set
                Me.userNotesJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' The returned array is the live field, so sorting or editing it in place reorders
                ' or changes the custom joins this row will write.
                Return Me.customSearchJoinField
            End Get
            Set
                ' Assigning an empty array and assigning Nothing are separate states held as
                ' given. The setter does not turn one into the other.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class TopicSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Topic rows have no customSearchJoin property, so any customSearchJoin elements inside a
        ''' topic row have no member to map to.
        ''' </summary>
        Private basicField As TopicSearchRowBasic
        
        ''' <summary>
        ''' Uses SolutionSearchRowBasic, while SolutionSearchRow below uses TopicSearchRowBasic for
        ''' its topic join. The two row types link to each other only through these column types.
        ''' </summary>
        Private solutionJoinField As SolutionSearchRowBasic
        
        ''' <summary>
        ''' The employee joined as the user for a topic row.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As TopicSearchRowBasic
            Get
                ' Returns the topic columns exactly as read or assigned.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property solutionJoin() As SolutionSearchRowBasic
            Get
                ' Nothing here means the row has no solution join, not an empty one; no empty
                ' object is substituted.
                Return Me.solutionJoinField
            End Get
            Set
                Me.solutionJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Public Class SolutionSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Columns of the solution itself, in the support lists namespace like issue and topic
        ''' rows.
        ''' </summary>
        Private basicField As SolutionSearchRowBasic
        
        ''' <summary>
        ''' Support case columns joined to the solution.
        ''' </summary>
        Private caseJoinField As SupportCaseSearchRowBasic
        
        ''' <summary>
        ''' Same type as basic: basic holds the solution that was found, and this field holds a
        ''' related solution. Code reading a row must go by the property name, not the type, to tell
        ''' them apart.
        ''' </summary>
        Private relatedSolutionJoinField As SolutionSearchRowBasic
        
        ''' <summary>
        ''' Topic columns joined to the solution, the reverse of TopicSearchRow's solutionJoin.
        ''' </summary>
        Private topicJoinField As TopicSearchRowBasic
        
        ''' <summary>
        ''' The employee joined as the user for a solution row.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Note columns joined to the solution.
        ''' </summary>
        Private userNotesJoinField As NoteSearchRowBasic
        
        ''' <summary>
        ''' Repeated custom joins, each written as its own customSearchJoin element.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As SolutionSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property caseJoin() As SupportCaseSearchRowBasic
            Get
                Return Me.caseJoinField
            End Get
            Set
                Me.caseJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property relatedSolutionJoin() As SolutionSearchRowBasic
            Get
                ' Returns the related solution's columns. A caller expecting the found solution
                ' must read basic instead.
                Return Me.relatedSolutionJoinField
            End Get
            Set
                ' Assigning the same object to both basic and relatedSolutionJoin is allowed; the
                ' setter does not compare them.
                Me.relatedSolutionJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property topicJoin() As TopicSearchRowBasic
            Get
                Return Me.topicJoinField
            End Get
            Set
                Me.topicJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userNotesJoin() As NoteSearchRowBasic
            Get
                Return Me.userNotesJoinField
            End Get
            Set
                Me.userNotesJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' Same rules as the other customSearchJoin getters: the live array or Nothing is
                ' returned.
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:financial_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class BudgetSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Budget rows offer no related-record joins, only their own columns and custom joins. The
        ''' class sits in the financial transactions namespace.
        ''' </summary>
        Private basicField As BudgetSearchRowBasic
        
        ''' <summary>
        ''' The only repeated member of a budget row; each item is one customSearchJoin element
        ''' written straight under the row.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As BudgetSearchRowBasic
            Get
                ' Returns the budget columns as stored, with no default when absent.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' Returns the array without copying, so any changes made through it are kept in
                ' the row.
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class PaycheckSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Paycheck rows carry employee and payroll item joins and have no customSearchJoin. The
        ''' class sits in the employees transactions namespace.
        ''' </summary>
        Private basicField As PaycheckSearchRowBasic
        
        ''' <summary>
        ''' Employee columns joined to the paycheck; here the employee is under employeeJoin, and
        ''' there is no userJoin.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Payroll item columns joined to the paycheck.
        ''' </summary>
        Private payrollItemJoinField As PayrollItemSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As PaycheckSearchRowBasic
            Get
                ' Returns paycheck columns as read; Nothing if the row had no basic element.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property employeeJoin() As EmployeeSearchRowBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property payrollItemJoin() As PayrollItemSearchRowBasic
            Get
                ' Returns Nothing when no payroll item join was read or set.
                Return Me.payrollItemJoinField
            End Get
            Set
                Me.payrollItemJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TimeSheetSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Time sheet rows join employees, time bills and time entries, and carry custom joins;
        ''' namespace employees transactions.
        ''' </summary>
        Private basicField As TimeSheetSearchRowBasic
        
        ''' <summary>
        ''' Employee columns joined to the time sheet.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Time bill columns joined to the sheet. TimeBillSearchRow in turn has a timeSheetJoin, so
        ''' the link runs both ways through the column types.
        ''' </summary>
        Private timeBillJoinField As TimeBillSearchRowBasic
        
        ''' <summary>
        ''' Time entry columns joined to the sheet; TimeEntrySearchRow likewise has a timeSheetJoin.
        ''' </summary>
        Private timeEntryJoinField As TimeEntrySearchRowBasic
        
        ''' <summary>
        ''' Repeated custom joins for the time sheet, written as flat customSearchJoin elements.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As TimeSheetSearchRowBasic
            Get
                ' Returns the stored time sheet columns unchanged.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property employeeJoin() As EmployeeSearchRowBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property timeBillJoin() As TimeBillSearchRowBasic
            Get
                Return Me.timeBillJoinField
            End Get
            Set
                Me.timeBillJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property timeEntryJoin() As TimeEntrySearchRowBasic
            Get
                ' Nothing means no time entry join came with this row.
                Return Me.timeEntryJoinField
            End Get
            Set
                Me.timeEntryJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TimeEntrySearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Time entry rows hold seventeen join properties besides basic and customSearchJoin. Each
        ''' join is independent and may be Nothing, so no join can be assumed from the presence of
        ''' another.
        ''' </summary>
        Private basicField As TimeEntrySearchRowBasic
        
        ''' <summary>
        ''' Phone call columns joined to the entry, held under the shorter name callJoin.
        ''' </summary>
        Private callJoinField As PhoneCallSearchRowBasic
        
        ''' <summary>
        ''' Support case columns joined to the entry.
        ''' </summary>
        Private caseJoinField As SupportCaseSearchRowBasic
        
        ''' <summary>
        ''' Classification columns, exposed under the name classJoin.
        ''' </summary>
        Private classJoinField As ClassificationSearchRowBasic
        
        ''' <summary>
        ''' Customer columns joined to the entry.
        ''' </summary>
        Private customerJoinField As CustomerSearchRowBasic
        
        ''' <summary>
        ''' Department columns joined to the entry.
        ''' </summary>
        Private departmentJoinField As DepartmentSearchRowBasic
        
        ''' <summary>
        ''' employeeJoin and userJoin below share EmployeeSearchRowBasic and differ only by element
        ''' name.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Calendar event columns, exposed as eventJoin.
        ''' </summary>
        Private eventJoinField As CalendarEventSearchRowBasic
        
        ''' <summary>
        ''' Item columns joined to the entry.
        ''' </summary>
        Private itemJoinField As ItemSearchRowBasic
        
        ''' <summary>
        ''' Job columns joined to the entry.
        ''' </summary>
        Private jobJoinField As JobSearchRowBasic
        
        ''' <summary>
        ''' Location columns joined to the entry.
        ''' </summary>
        Private locationJoinField As LocationSearchRowBasic
        
        ''' <summary>
        ''' Project task columns; projectTaskAssignmentJoin below uses a different column type for
        ''' the assignment.
        ''' </summary>
        Private projectTaskJoinField As ProjectTaskSearchRowBasic
        
        ''' <summary>
        ''' Project task assignment columns, separate from the project task itself.
        ''' </summary>
        Private projectTaskAssignmentJoinField As ProjectTaskAssignmentSearchRowBasic
        
        ''' <summary>
        ''' Resource allocation columns joined to the entry.
        ''' </summary>
        Private resourceAllocationJoinField As ResourceAllocationSearchRowBasic
        
        ''' <summary>
        ''' Task columns joined to the entry, a type separate from ProjectTaskSearchRowBasic.
        ''' </summary>
        Private taskJoinField As TaskSearchRowBasic
        
        ''' <summary>
        ''' Here timeSheetJoin comes before userJoin and vendorJoin, while in TimeBillSearchRow it
        ''' comes after them. The serializer writes elements in declaration order, so each class's
        ''' order must be kept as it stands.
        ''' </summary>
        Private timeSheetJoinField As TimeSheetSearchRowBasic
        
        ''' <summary>
        ''' The employee joined as the user for the entry.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Vendor columns joined to the entry.
        ''' </summary>
        Private vendorJoinField As VendorSearchRowBasic
        
        ''' <summary>
        ''' Repeated custom joins for the entry.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As TimeEntrySearchRowBasic
            Get
                ' Returns the time entry columns as stored.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property callJoin() As PhoneCallSearchRowBasic
            Get
                Return Me.callJoinField
            End Get
            Set
                Me.callJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property caseJoin() As SupportCaseSearchRowBasic
            Get
                Return Me.caseJoinField
            End Get
            Set
                Me.caseJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property classJoin() As ClassificationSearchRowBasic
            Get
                ' Returns classification columns; the property name is classJoin even though the
                ' type is ClassificationSearchRowBasic.
                Return Me.classJoinField
            End Get
            Set
                Me.classJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property customerJoin() As CustomerSearchRowBasic
            Get
                Return Me.customerJoinField
            End Get
            Set
                Me.customerJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property departmentJoin() As DepartmentSearchRowBasic
            Get
                Return Me.departmentJoinField
            End Get
            Set
                Me.departmentJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property employeeJoin() As EmployeeSearchRowBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eventJoin() As CalendarEventSearchRowBasic
            Get
                ' Returns calendar event columns, or Nothing if no event join is present.
                Return Me.eventJoinField
            End Get
            Set
                Me.eventJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemJoin() As ItemSearchRowBasic
            Get
                Return Me.itemJoinField
            End Get
            Set
                Me.itemJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property jobJoin() As JobSearchRowBasic
            Get
                Return Me.jobJoinField
            End Get
            Set
                Me.jobJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property locationJoin() As LocationSearchRowBasic
            Get
                Return Me.locationJoinField
            End Get
            Set
                Me.locationJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property projectTaskJoin() As ProjectTaskSearchRowBasic
            Get
                Return Me.projectTaskJoinField
            End Get
            Set
                Me.projectTaskJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property projectTaskAssignmentJoin() As ProjectTaskAssignmentSearchRowBasic
            Get
                Return Me.projectTaskAssignmentJoinField
            End Get
            Set
                Me.projectTaskAssignmentJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property resourceAllocationJoin() As ResourceAllocationSearchRowBasic
            Get
                Return Me.resourceAllocationJoinField
            End Get
            Set
                Me.resourceAllocationJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taskJoin() As TaskSearchRowBasic
            Get
                Return Me.taskJoinField
            End Get
            Set
                Me.taskJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property timeSheetJoin() As TimeSheetSearchRowBasic
            Get
                ' Returns the joined time sheet columns, which are the reverse of
                ' TimeSheetSearchRow's timeEntryJoin.
                Return Me.timeSheetJoinField
            End Get
            Set
                Me.timeSheetJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vendorJoin() As VendorSearchRowBasic
            Get
                Return Me.vendorJoinField
            End Get
            Set
                Me.vendorJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' The live array is returned; copy it before changing it if the row must stay as
                ' read.
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TimeBillSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Time bill rows mirror time entry rows, plus a chargeJoin, for eighteen join properties
        ''' in all. The class uses the same namespace as time entry and time sheet rows.
        ''' </summary>
        Private basicField As TimeBillSearchRowBasic
        
        ''' <summary>
        ''' Phone call columns joined to the bill.
        ''' </summary>
        Private callJoinField As PhoneCallSearchRowBasic
        
        ''' <summary>
        ''' Support case columns joined to the bill.
        ''' </summary>
        Private caseJoinField As SupportCaseSearchRowBasic
        
        ''' <summary>
        ''' Charge columns. This is the one join a time bill row has that a time entry row lacks.
        ''' </summary>
        Private chargeJoinField As ChargeSearchRowBasic
        
        ''' <summary>
        ''' Classification columns under classJoin.
        ''' </summary>
        Private classJoinField As ClassificationSearchRowBasic
        
        ''' <summary>
        ''' Customer columns joined to the bill.
        ''' </summary>
        Private customerJoinField As CustomerSearchRowBasic
        
        ''' <summary>
        ''' Department columns joined to the bill.
        ''' </summary>
        Private departmentJoinField As DepartmentSearchRowBasic
        
        ''' <summary>
        ''' Employee columns; userJoin below uses the same type and differs only by element name.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Calendar event columns joined to the bill.
        ''' </summary>
        Private eventJoinField As CalendarEventSearchRowBasic
        
        ''' <summary>
        ''' Item columns joined to the bill.
        ''' </summary>
        Private itemJoinField As ItemSearchRowBasic
        
        ''' <summary>
        ''' Job columns joined to the bill.
        ''' </summary>
        Private jobJoinField As JobSearchRowBasic
        
        ''' <summary>
        ''' Location columns joined to the bill.
        ''' </summary>
        Private locationJoinField As LocationSearchRowBasic
        
        ''' <summary>
        ''' Project task columns joined to the bill.
        ''' </summary>
        Private projectTaskJoinField As ProjectTaskSearchRowBasic
        
        ''' <summary>
        ''' Project task assignment columns joined to the bill.
        ''' </summary>
        Private projectTaskAssignmentJoinField As ProjectTaskAssignmentSearchRowBasic
        
        ''' <summary>
        ''' Resource allocation columns joined to the bill.
        ''' </summary>
        Private resourceAllocationJoinField As ResourceAllocationSearchRowBasic
        
        ''' <summary>
        ''' Task columns joined to the bill.
        ''' </summary>
        Private taskJoinField As TaskSearchRowBasic
        
        ''' <summary>
        ''' The employee joined as the user for the bill.
        ''' </summary>
        Private userJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Vendor columns joined to the bill.
        ''' </summary>
        Private vendorJoinField As VendorSearchRowBasic
        
        ''' <summary>
        ''' Declared after vendorJoin, unlike TimeEntrySearchRow, so a time bill row writes its time
        ''' sheet join near the end, just before the custom joins.
        ''' </summary>
        Private timeSheetJoinField As TimeSheetSearchRowBasic
        
        ''' <summary>
        ''' Repeated custom joins for the bill, each its own customSearchJoin element.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As TimeBillSearchRowBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property callJoin() As PhoneCallSearchRowBasic
            Get
                Return Me.callJoinField
            End Get
            Set
                Me.callJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property caseJoin() As SupportCaseSearchRowBasic
            Get
                Return Me.caseJoinField
            End Get
            Set
                Me.caseJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property chargeJoin() As ChargeSearchRowBasic
            Get
                ' Returns charge columns, or Nothing when the row has no charge join.
                Return Me.chargeJoinField
            End Get
            Set
                Me.chargeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property classJoin() As ClassificationSearchRowBasic
            Get
                Return Me.classJoinField
            End Get
            Set
                Me.classJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property customerJoin() As CustomerSearchRowBasic
            Get
                Return Me.customerJoinField
            End Get
            Set
                Me.customerJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property departmentJoin() As DepartmentSearchRowBasic
            Get
                Return Me.departmentJoinField
            End Get
            Set
                Me.departmentJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property employeeJoin() As EmployeeSearchRowBasic
            Get
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eventJoin() As CalendarEventSearchRowBasic
            Get
                Return Me.eventJoinField
            End Get
            Set
                Me.eventJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemJoin() As ItemSearchRowBasic
            Get
                Return Me.itemJoinField
            End Get
            Set
                Me.itemJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property jobJoin() As JobSearchRowBasic
            Get
                Return Me.jobJoinField
            End Get
            Set
                Me.jobJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property locationJoin() As LocationSearchRowBasic
            Get
                Return Me.locationJoinField
            End Get
            Set
                Me.locationJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property projectTaskJoin() As ProjectTaskSearchRowBasic
            Get
                Return Me.projectTaskJoinField
            End Get
            Set
                Me.projectTaskJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property projectTaskAssignmentJoin() As ProjectTaskAssignmentSearchRowBasic
            Get
                Return Me.projectTaskAssignmentJoinField
            End Get
            Set
                Me.projectTaskAssignmentJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property resourceAllocationJoin() As ResourceAllocationSearchRowBasic
            Get
                Return Me.resourceAllocationJoinField
            End Get
            Set
                Me.resourceAllocationJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taskJoin() As TaskSearchRowBasic
            Get
                Return Me.taskJoinField
            End Get
            Set
                Me.taskJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userJoin() As EmployeeSearchRowBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vendorJoin() As VendorSearchRowBasic
            Get
                Return Me.vendorJoinField
            End Get
            Set
                Me.vendorJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property timeSheetJoin() As TimeSheetSearchRowBasic
            Get
                ' Its position after vendorJoin fixes where this element is written. Moving the
                ' property to match TimeEntrySearchRow would change the output order.
                Return Me.timeSheetJoinField
            End Get
            Set
                Me.timeSheetJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' Returns the live custom join array or Nothing.
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Public Class HcmJobSearchRow
        Inherits SearchRow
        
        ''' <summary>
        ''' Hcm job rows sit in the employees lists namespace, not the transactions one, and carry
        ''' only basic columns, an employee join and custom joins.
        ''' </summary>
        Private basicField As HcmJobSearchRowBasic
        
        ''' <summary>
        ''' Employee columns joined to the job; there is no userJoin in this class.
        ''' </summary>
        Private employeeJoinField As EmployeeSearchRowBasic
        
        ''' <summary>
        ''' Repeated custom joins for the job.
        ''' </summary>
        Private customSearchJoinField() As CustomSearchRowBasic
        
        '''<remarks/>
        Public Property basic() As HcmJobSearchRowBasic
            Get
                ' Returns the job columns as stored.
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property employeeJoin() As EmployeeSearchRowBasic
            Get
                ' Returns Nothing when no employee join was read or set.
                Return Me.employeeJoinField
            End Get
            Set
                Me.employeeJoinField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")>  _
        Public Property customSearchJoin() As CustomSearchRowBasic()
            Get
                ' The array is shared with the caller, not copied, so changing an item in place
                ' changes this row.
                Return Me.customSearchJoinField
            End Get
            Set
                ' Stores the given array; Nothing removes every customSearchJoin element from the
                ' next write.
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
    
End Namespace
