''' <summary>
''' Typed data set holding the one Customers table that the clsDbCustomers GetDataSet and GetRecord
''' methods fill (their Fill calls name the source table "Customers").
''' </summary>
Friend Class clsDsCustomers
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Backing field for the Customers property. It is set in InitClass, and again in InitVars
    ''' after a clone or after a table is removed. If a table named "Customers" is removed, it
    ''' becomes Nothing.
    ''' </summary>
    Private dtCustomers As clsDbCustomers.clsDtCustomers

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket the setup so that building the table and hooking the
        ' schema events happen as one initialization.
        Me.BeginInit()
        Me.InitClass()
        ' The one handler watches both the Tables and the Relations collections. Only a Remove
        ' action makes it act (see SchemaChanged).
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    Public ReadOnly Property Customers() As clsDbCustomers.clsDtCustomers
        Get
            Return Me.dtCustomers
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' MyBase.Clone builds a new clsDsCustomers whose tables are new objects. InitVars must
        ' then point the clone's field at its own "Customers" table, not at this instance's table.
        Dim cln As clsDsCustomers = CType(MyBase.Clone, clsDsCustomers)
        cln.InitVars()
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Friend Sub InitVars()
        ' The table is looked up by the name "Customers". If no table has that name, the field
        ' becomes Nothing. If a table of another type has that name, CType throws
        ' InvalidCastException.
        Me.dtCustomers = CType(MyBase.Tables("Customers"), clsDbCustomers.clsDtCustomers)
        ' The Nothing check covers a removed table, so the table's own InitVars is only called on
        ' a table that exists.
        If (Not (Me.dtCustomers) Is Nothing) Then
            Me.dtCustomers.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitClass()
        Me.DataSetName = "Customers"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Customers.xsd"
        ' With EnforceConstraints True, the table's unique and key constraints are checked as rows
        ' change and when a Fill ends. A row that breaks them raises ConstraintException.
        Me.EnforceConstraints = True
        Me.dtCustomers = New clsDbCustomers.clsDtCustomers()
        MyBase.Tables.Add(Me.dtCustomers)
    End Sub

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Added tables and relations need no work here. Only a removal can leave dtCustomers
        ' pointing at a table that is no longer in the set.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

End Class
