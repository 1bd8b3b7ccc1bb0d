''' <summary>
''' Typed data set holding the one Orders table that the clsDbOrders GetDataSet and GetRecord
''' methods fill (their Fill calls name the source table "Orders").
''' </summary>
Friend Class clsDsOrders
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Holds the typed Orders table for the Orders property. It is assigned in InitClass and
    ''' re-read from Tables by InitVars, and it is Nothing once the "Orders" table has been removed.
    ''' </summary>
    Private dtOrders As clsDbOrders.clsDtOrders

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Sub New()
        MyBase.New()
        ' The whole setup runs between BeginInit and EndInit, so the data set is treated as still
        ' initializing while its table and handlers are added.
        Me.BeginInit()
        Me.InitClass()
        ' One handler serves both collection events. Relations changes reach it too, but it acts
        ' on removals only.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    Public ReadOnly Property Orders() As clsDbOrders.clsDtOrders
        Get
            Return Me.dtOrders
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The clone from MyBase.Clone has its own table objects. Without InitVars its Orders
        ' property would not be tied to the "Orders" table it actually holds.
        Dim cln As clsDsOrders = CType(MyBase.Clone, clsDsOrders)
        cln.InitVars()
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Friend Sub InitVars()
        ' This is a lookup by table name. It returns Nothing when "Orders" is gone, and it throws
        ' InvalidCastException if the table under that name is not clsDtOrders.
        Me.dtOrders = CType(MyBase.Tables("Orders"), clsDbOrders.clsDtOrders)
        If (Not (Me.dtOrders) Is Nothing) Then
            ' This step is skipped when the table was removed, so removal leaves the field Nothing
            ' and does not raise an error.
            Me.dtOrders.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitClass()
        Me.DataSetName = "Orders"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Orders.xsd"
        ' Constraint checking is on, so Fill or row edits that break a unique or key constraint
        ' raise ConstraintException instead of being kept.
        Me.EnforceConstraints = True
        Me.dtOrders = New clsDbOrders.clsDtOrders()
        MyBase.Tables.Add(Me.dtOrders)
    End Sub

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Refreshing on Remove keeps the dtOrders field from referring to a table that has left
        ' the Tables collection.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

End Class
