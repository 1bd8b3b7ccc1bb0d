' Defines a strongly typed DataTable and DataRow pair for stocktake detail lines, nested inside
' the partial class clsDbStocktakeDetails. A freshly built table creates its nine columns in
' InitClass. A deserialized or cloned table instead rebinds its column fields by name through
' InitVars. The table creates its rows through NewRowFromBuilder, so each one is a
' clsDrStocktakeDetails that caches its owning table and reads and writes values through that
' table's column objects. Base row notifications are re-raised as typed events that carry the
' typed row and its DataRowAction.
Imports System
Imports System.Data
Imports System.Runtime.Serialization

Partial Friend NotInheritable Class clsDbStocktakeDetails

    ''' <summary>
    ''' Typed table whose column order, fixed by InitClass, is relied on by the positional ItemArray
    ''' in AddStocktakeDetailsRow and by the names InitVars looks up.
    ''' </summary>
    Friend Class clsDtStocktakeDetails
        Inherits TypedTableBase(Of clsDrStocktakeDetails)
#Region " Column Variables "
        ''' <summary>
        ''' Column fields stay Nothing until InitClass or InitVars runs, and every typed row
        ''' accessor goes through them.
        ''' </summary>
        Private m_dcID As DataColumn
        Private m_dcStocktakeID As DataColumn
        Private m_dcItemID As DataColumn
        Private m_dcItemNumber As DataColumn
        Private m_dcItemName As DataColumn
        Private m_dcQty As DataColumn
        Private m_dcIsUploaded As DataColumn
        Private m_dcDateCreated As DataColumn
        Private m_dcDateUploaded As DataColumn
#End Region

#Region " Constructors "
        ''' <summary>
        ''' BeginInit and EndInit bracket column creation so the table finishes initialising only
        ''' once all nine columns are in place.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "StocktakeDetails"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        ''' <summary>
        ''' Copies table-level settings from another table, which must belong to a DataSet because
        ''' table.DataSet is dereferenced. CaseSensitive, Locale and Namespace are only copied when
        ''' they differ from that DataSet's values, so settings the source inherited are not pinned
        ''' on this table. No columns are created and InitVars is not called here, so the column
        ''' properties return Nothing until columns exist and InitVars runs.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        ''' <summary>
        ''' The base constructor restores the schema and rows from the serialized state, then
        ''' InitVars points the column fields at those restored columns by name.
        ''' </summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
#End Region

#Region " Properties "
        Public ReadOnly Property IDColumn() As DataColumn
            Get
                Return Me.m_dcID
            End Get
        End Property
        Public ReadOnly Property StocktakeIDColumn() As DataColumn
            Get
                Return Me.m_dcStocktakeID
            End Get
        End Property
        Public ReadOnly Property ItemIDColumn() As DataColumn
            Get
                Return Me.m_dcItemID
            End Get
        End Property
        Public ReadOnly Property ItemNumberColumn() As DataColumn
            Get
                Return Me.m_dcItemNumber
            End Get
        End Property
        Public ReadOnly Property ItemNameColumn() As DataColumn
            Get
                Return Me.m_dcItemName
            End Get
        End Property
        Public ReadOnly Property QtyColumn() As DataColumn
            Get
                Return Me.m_dcQty
            End Get
        End Property
        Public ReadOnly Property IsUploadedColumn() As DataColumn
            Get
                Return Me.m_dcIsUploaded
            End Get
        End Property
        Public ReadOnly Property DateCreatedColumn() As DataColumn
            Get
                Return Me.m_dcDateCreated
            End Get
        End Property
        Public ReadOnly Property DateUploadedColumn() As DataColumn
            Get
                Return Me.m_dcDateUploaded
            End Get
        End Property
        ''' <summary>
        ''' Counts rows in the collection, including any marked Deleted but not yet accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        ''' <summary>
        ''' The cast holds for rows the table made itself, because NewRowFromBuilder always builds
        ''' clsDrStocktakeDetails; an index outside 0 to Count - 1 throws from Rows.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As clsDrStocktakeDetails
            Get
                Return CType(Me.Rows(index), clsDrStocktakeDetails)
            End Get
        End Property
#End Region

#Region " Events "
        ''' <summary>
        ''' Each event is raised after the matching base handler has run, and only when a handler is
        ''' attached.
        ''' </summary>
        Public Event StocktakeDetailsRowChanging As StocktakeDetailsRowChangeEventHandler
        Public Event StocktakeDetailsRowChanged As StocktakeDetailsRowChangeEventHandler
        Public Event StocktakeDetailsRowDeleting As StocktakeDetailsRowChangeEventHandler
        Public Event StocktakeDetailsRowDeleted As StocktakeDetailsRowChangeEventHandler
#End Region

#Region " Methods "
        Public Overloads Sub AddStocktakeDetailsRow(ByVal row As clsDrStocktakeDetails)
            Me.Rows.Add(row)
        End Sub
        ''' <summary>
        ''' Values are placed by position, so the array order must match InitClass: ID, StocktakeID,
        ''' ItemID, ItemNumber, ItemName, Qty, IsUploaded, DateCreated, DateUploaded. For example,
        ''' Qty = 3.5D lands at index 5, which is the Qty column. Because Date and Guid are value
        ''' types, callers cannot pass DBNull here. A row created this way therefore has every
        ''' column filled, and unset arguments arrive as Date.MinValue or Guid.Empty.
        ''' </summary>
        Public Overloads Function AddStocktakeDetailsRow(ByVal ID As Guid, ByVal StocktakeID As Guid, ByVal ItemID As Guid, ByVal ItemNumber As String, ByVal ItemName As String, ByVal Qty As Decimal, ByVal IsUploaded As Boolean, ByVal DateCreated As Date, ByVal DateUploaded As Date) As clsDrStocktakeDetails
            Dim rowStocktakeDetailsRow As clsDrStocktakeDetails = CType(Me.NewRow, clsDrStocktakeDetails)
            Dim aobjColumnValues() As Object = {ID, StocktakeID, ItemID, ItemNumber, ItemName, Qty, IsUploaded, DateCreated, DateUploaded}
            rowStocktakeDetailsRow.ItemArray = aobjColumnValues
            Me.Rows.Add(rowStocktakeDetailsRow)
            Return rowStocktakeDetailsRow
        End Function
        ''' <summary>
        ''' The base clone builds the copy through CreateInstance, then InitVars rebinds the copy's
        ''' column fields by name to its own columns so its typed properties do not point at any
        ''' other column objects.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As clsDtStocktakeDetails = CType(MyBase.Clone, clsDtStocktakeDetails)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Used by the base class whenever it needs a blank table of the same kind, so clones and
        ''' copies stay typed.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New clsDtStocktakeDetails()
        End Function
        ''' <summary>
        ''' Lookup is by column name, and a name that is not found leaves the field Nothing, so any
        ''' rename in InitClass must be repeated here.
        ''' </summary>
        Friend Sub InitVars()
            Me.m_dcID = MyBase.Columns("ID")
            Me.m_dcStocktakeID = MyBase.Columns("StocktakeID")
            Me.m_dcItemID = MyBase.Columns("ItemID")
            Me.m_dcItemNumber = MyBase.Columns("ItemNumber")
            Me.m_dcItemName = MyBase.Columns("ItemName")
            Me.m_dcQty = MyBase.Columns("Qty")
            Me.m_dcIsUploaded = MyBase.Columns("IsUploaded")
            Me.m_dcDateCreated = MyBase.Columns("DateCreated")
            Me.m_dcDateUploaded = MyBase.Columns("DateUploaded")
        End Sub
        ''' <summary>
        ''' Only ID rejects DBNull, and every other column accepts it. No column has an expression
        ''' or default value, so fields not assigned on a new row stay DBNull. MappingType.Element
        ''' writes each column as an XML element when the table is serialized to XML.
        ''' </summary>
        Private Sub InitClass()
            Me.m_dcID = New DataColumn("ID", GetType(System.Guid), Nothing, MappingType.Element)
            Me.m_dcID.AllowDBNull = False
            MyBase.Columns.Add(Me.m_dcID)
            Me.m_dcStocktakeID = New DataColumn("StocktakeID", GetType(System.Guid), Nothing, MappingType.Element)
            Me.m_dcStocktakeID.AllowDBNull = True
            MyBase.Columns.Add(Me.m_dcStocktakeID)
            Me.m_dcItemID = New DataColumn("ItemID", GetType(System.Guid), Nothing, MappingType.Element)
            Me.m_dcItemID.AllowDBNull = True
            MyBase.Columns.Add(Me.m_dcItemID)
            Me.m_dcItemNumber = New DataColumn("ItemNumber", GetType(System.String), Nothing, MappingType.Element)
            Me.m_dcItemNumber.AllowDBNull = True
            MyBase.Columns.Add(Me.m_dcItemNumber)
            Me.m_dcItemName = New DataColumn("ItemName", GetType(System.String), Nothing, MappingType.Element)
            Me.m_dcItemName.AllowDBNull = True
            MyBase.Columns.Add(Me.m_dcItemName)
            Me.m_dcQty = New DataColumn("Qty", GetType(System.Decimal), Nothing, MappingType.Element)
            Me.m_dcQty.AllowDBNull = True
            MyBase.Columns.Add(Me.m_dcQty)
            Me.m_dcIsUploaded = New DataColumn("IsUploaded", GetType(System.Boolean), Nothing, MappingType.Element)
            Me.m_dcIsUploaded.AllowDBNull = True
            MyBase.Columns.Add(Me.m_dcIsUploaded)
            Me.m_dcDateCreated = New DataColumn("DateCreated", GetType(System.DateTime), Nothing, MappingType.Element)
            Me.m_dcDateCreated.AllowDBNull = True
            MyBase.Columns.Add(Me.m_dcDateCreated)
            Me.m_dcDateUploaded = New DataColumn("DateUploaded", GetType(System.DateTime), Nothing, MappingType.Element)
            Me.m_dcDateUploaded.AllowDBNull = True
            MyBase.Columns.Add(Me.m_dcDateUploaded)
        End Sub
        ''' <summary>
        ''' Returns a detached typed row with the table's schema; it is not part of Rows until
        ''' passed to AddStocktakeDetailsRow.
        ''' </summary>
        Public Function NewStocktakeDetailsRow() As clsDrStocktakeDetails
            Return CType(Me.NewRow, clsDrStocktakeDetails)
        End Function
        ''' <summary>
        ''' The hook through which NewRow and row loading create rows, which is what makes every row
        ''' created here a clsDrStocktakeDetails.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New clsDrStocktakeDetails(builder)
        End Function
        ''' <summary>
        ''' Tells the base class the row type so that typed rows are created consistently.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(clsDrStocktakeDetails)
        End Function
        ''' <summary>
        ''' The base handler runs first, so plain RowChanged subscribers are notified before the
        ''' typed StocktakeDetailsRowChanged event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.StocktakeDetailsRowChangedEvent) Is Nothing) Then
                RaiseEvent StocktakeDetailsRowChanged(Me, New clsDtStocktakeDetailsRowChangeEventArgs(CType(e.Row, clsDrStocktakeDetails), e.Action))
            End If
        End Sub
        ''' <summary>
        ''' Raised before the change is committed to the row, so a handler that throws can stop the
        ''' change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.StocktakeDetailsRowChangingEvent) Is Nothing) Then
                RaiseEvent StocktakeDetailsRowChanging(Me, New clsDtStocktakeDetailsRowChangeEventArgs(CType(e.Row, clsDrStocktakeDetails), e.Action))
            End If
        End Sub
        ''' <summary>
        ''' The row passed on is already in the Deleted state, so reading its current values will
        ''' fail.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.StocktakeDetailsRowDeletedEvent) Is Nothing) Then
                RaiseEvent StocktakeDetailsRowDeleted(Me, New clsDtStocktakeDetailsRowChangeEventArgs(CType(e.Row, clsDrStocktakeDetails), e.Action))
            End If
        End Sub
        ''' <summary>
        ''' Raised before deletion takes effect, while the row's values can still be read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.StocktakeDetailsRowDeletingEvent) Is Nothing) Then
                RaiseEvent StocktakeDetailsRowDeleting(Me, New clsDtStocktakeDetailsRowChangeEventArgs(CType(e.Row, clsDrStocktakeDetails), e.Action))
            End If
        End Sub
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely instead of marking it Deleted,
        ''' so the removal is not kept as a pending deletion in the table's change tracking.
        ''' </summary>
        Public Sub RemoveStocktakeDetailsRow(ByVal row As clsDrStocktakeDetails)
            Me.Rows.Remove(row)
        End Sub
#End Region

        ''' <summary>
        ''' Signature shared by all four typed row events.
        ''' </summary>
        Public Delegate Sub StocktakeDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtStocktakeDetailsRowChangeEventArgs)

    End Class

    ''' <summary>
    ''' Typed row whose properties map one to one onto the table's columns.
    ''' </summary>
    Friend Class clsDrStocktakeDetails
        Inherits DataRow
        ''' <summary>
        ''' Set once at construction from the row's table and used for every column lookup, so the
        ''' row is tied to the table that created it.
        ''' </summary>
        Private m_dtStocktakeDetails As clsDtStocktakeDetails
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_dtStocktakeDetails = CType(Me.Table, clsDtStocktakeDetails)
        End Sub

        ''' <summary>
        ''' ID is the only non-nullable column, so its getter has no DBNull check, and a plain CType
        ''' is enough for rows built by the table's add methods.
        ''' </summary>
        Public Property ID() As System.Guid
            Get
                Return CType(MyBase.Item(Me.m_dtStocktakeDetails.IDColumn),System.Guid)
            End Get
            Set(value As Guid)
                MyBase.Item(Me.m_dtStocktakeDetails.IDColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' A DBNull value makes CType throw InvalidCastException, which is rethrown as
        ''' StrongTypingException with the original as the inner exception. Callers should test
        ''' IsStocktakeIDNull before reading.
        ''' </summary>
        Public Property StocktakeID() As System.Guid
            Get
                Try
                    Return CType(MyBase.Item(Me.m_dtStocktakeDetails.StocktakeIDColumn),System.Guid)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'StocktakeID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(value As Guid)
                MyBase.Item(Me.m_dtStocktakeDetails.StocktakeIDColumn) = value
            End Set
        End Property
        Public Function IsStocktakeIDNull() As Boolean
            Return Me.IsNull(Me.m_dtStocktakeDetails.StocktakeIDColumn)
        End Function
        ''' <summary>
        ''' Accepted because StocktakeID allows DBNull; this is the only way to clear a Guid column,
        ''' since Guid.Empty is a value rather than null.
        ''' </summary>
        Public Sub SetStocktakeIDNull()
            MyBase.Item(Me.m_dtStocktakeDetails.StocktakeIDColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Same DBNull-to-StrongTypingException pattern as StocktakeID; check IsItemIDNull first.
        ''' </summary>
        Public Property ItemID() As System.Guid
            Get
                Try
                    Return CType(MyBase.Item(Me.m_dtStocktakeDetails.ItemIDColumn), System.Guid)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ItemID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(value As Guid)
                MyBase.Item(Me.m_dtStocktakeDetails.ItemIDColumn) = value
            End Set
        End Property
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.m_dtStocktakeDetails.ItemIDColumn)
        End Function
        Public Sub SetItemIDNull()
            MyBase.Item(Me.m_dtStocktakeDetails.ItemIDColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' A DBNull cannot be cast to String, so an unset ItemNumber throws here instead of
        ''' returning Nothing or an empty string.
        ''' </summary>
        Public Property ItemNumber() As String
            Get
                Try
                    Return CType(MyBase.Item(Me.m_dtStocktakeDetails.ItemNumberColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ItemNumber' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                MyBase.Item(Me.m_dtStocktakeDetails.ItemNumberColumn) = value
            End Set
        End Property
        Public Function IsItemNumberNull() As Boolean
            Return Me.IsNull(Me.m_dtStocktakeDetails.ItemNumberColumn)
        End Function
        Public Sub SetItemNumberNull()
            MyBase.Item(Me.m_dtStocktakeDetails.ItemNumberColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Same rule as ItemNumber: test IsItemNameNull before reading to avoid a
        ''' StrongTypingException.
        ''' </summary>
        Public Property ItemName() As String
            Get
                Try
                    Return CType(MyBase.Item(Me.m_dtStocktakeDetails.ItemNameColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ItemName' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(value As String)
                MyBase.Item(Me.m_dtStocktakeDetails.ItemNameColumn) = value
            End Set
        End Property
        Public Function IsItemNameNull() As Boolean
            Return Me.IsNull(Me.m_dtStocktakeDetails.ItemNameColumn)
        End Function
        Public Sub SetItemNameNull()
            MyBase.Item(Me.m_dtStocktakeDetails.ItemNameColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Reading an unset Qty throws rather than returning zero, so zero and unset stay
        ''' distinguishable through IsQtyNull.
        ''' </summary>
        Public Property Qty() As Decimal
            Get
                Try
                    Return CType(MyBase.Item(Me.m_dtStocktakeDetails.QtyColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Qty' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(value As Decimal)
                MyBase.Item(Me.m_dtStocktakeDetails.QtyColumn) = value
            End Set
        End Property
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.m_dtStocktakeDetails.QtyColumn)
        End Function
        Public Sub SetQtyNull()
            MyBase.Item(Me.m_dtStocktakeDetails.QtyColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' An unset IsUploaded is neither True nor False: the getter throws, so check
        ''' IsIsUploadedNull first when the value may be DBNull.
        ''' </summary>
        Public Property IsUploaded() As Boolean
            Get
                Try
                    Return CType(MyBase.Item(Me.m_dtStocktakeDetails.IsUploadedColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'IsUploaded' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(value As Boolean)
                MyBase.Item(Me.m_dtStocktakeDetails.IsUploadedColumn) = value
            End Set
        End Property
        Public Function IsIsUploadedNull() As Boolean
            Return Me.IsNull(Me.m_dtStocktakeDetails.IsUploadedColumn)
        End Function
        Public Sub SetIsUploadedNull()
            MyBase.Item(Me.m_dtStocktakeDetails.IsUploadedColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' DateCreated has no default value, so rows made through NewStocktakeDetailsRow hold
        ''' DBNull here until the date is assigned.
        ''' </summary>
        Public Property DateCreated() As System.DateTime
            Get
                Try
                    Return CType(MyBase.Item(Me.m_dtStocktakeDetails.DateCreatedColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DateCreated' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(value As Date)
                MyBase.Item(Me.m_dtStocktakeDetails.DateCreatedColumn) = value
            End Set
        End Property
        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(Me.m_dtStocktakeDetails.DateCreatedColumn)
        End Function
        Public Sub SetDateCreatedNull()
            MyBase.Item(Me.m_dtStocktakeDetails.DateCreatedColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Reading this while it is DBNull throws StrongTypingException; IsDateUploadedNull
        ''' distinguishes that case from a stored date.
        ''' </summary>
        Public Property DateUploaded() As System.DateTime
            Get
                Try
                    Return CType(MyBase.Item(Me.m_dtStocktakeDetails.DateUploadedColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DateUploaded' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(value As Date)
                MyBase.Item(Me.m_dtStocktakeDetails.DateUploadedColumn) = value
            End Set
        End Property
        Public Function IsDateUploadedNull() As Boolean
            Return Me.IsNull(Me.m_dtStocktakeDetails.DateUploadedColumn)
        End Function
        ''' <summary>
        ''' Stores DBNull so that IsDateUploadedNull reports True afterwards.
        ''' </summary>
        Public Sub SetDateUploadedNull()
            MyBase.Item(Me.m_dtStocktakeDetails.DateUploadedColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event data holding the affected typed row and the action reported by the base DataTable
    ''' event; both are set once in the constructor and exposed read-only.
    ''' </summary>
    Friend Class clsDtStocktakeDetailsRowChangeEventArgs
        Inherits EventArgs
        Private eventRow As clsDrStocktakeDetails
        Private eventAction As DataRowAction
        Public Sub New(ByVal row As clsDrStocktakeDetails, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As clsDrStocktakeDetails
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
