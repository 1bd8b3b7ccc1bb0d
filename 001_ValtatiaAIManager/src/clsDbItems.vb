' Reads, writes and deletes rows of the SQL Server table Items through ADO.NET. It also defines
' the typed DataTable, typed row and event-argument classes that hold those rows in memory. Each
' data method builds one SQL statement and binds SqlParameters, then either executes it or fills a
' new clsDtItems or clsDsItems through a SqlDataAdapter; the single-row readers return the first
' filled row, or Nothing when none came back. Most operations come in three forms: one opens its
' own connection from g_strConnectionString, one runs on a caller's connection, and one also
' passes the caller's SqlTransaction so the work commits or rolls back with the caller's other
' statements. Filter overloads take column names from parameter names, Sort overloads pass the
' caller's ORDER BY text through CheckOrderBy before appending it, and failures reach callers as
' ApplicationException with the original error kept as InnerException.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

''' <summary>
''' Every data member is Shared, so callers write clsDbItems.Insert, clsDbItems.GetDataTable and so
''' on without creating an instance. The nested classes give those methods their typed results.
''' </summary>
Friend NotInheritable Class clsDbItems
	
	''' <summary>
	''' Typed in-memory form of Items. InitClass defines seven columns in a fixed order, and the
	''' m_dc fields cache them for the row accessors in clsDrItems. NewRowFromBuilder makes every
	''' row a clsDrItems, which is what lets the rest of the class cast rows without checking their
	''' type first.
	''' </summary>
	Friend Class clsDtItems
		Inherits System.Data.TypedTableBase(Of clsDrItems)
		
		''' <summary>
		''' Cached column references read by every clsDrItems property. InitClass sets them as it
		''' creates the columns. InitVars sets them again by name whenever the columns came from
		''' somewhere else, as after Clone or deserialization.
		''' </summary>
		Private m_dcID As System.Data.DataColumn
		Private m_dcItemNumber As System.Data.DataColumn
		Private m_dcItemName As System.Data.DataColumn
		Private m_dcDescription As System.Data.DataColumn
		Private m_dcQtyOnHand As System.Data.DataColumn
		Private m_dcSellPrice As System.Data.DataColumn
		Private m_dcIsInventoried As System.Data.DataColumn
		
		
		''' <summary>
		''' Creates the complete schema. The table is named Items, and BeginInit and EndInit bracket
		''' InitClass so the seven columns are added as the table's initialization step.
		''' </summary>
		Public Sub New()
			MyBase.New()
			Me.TableName = "Items"
			Me.BeginInit()
			Me.InitClass()
			Me.EndInit()
		End Sub
		
		''' <summary>
		''' Copies table-level settings from another DataTable, but not its columns or rows.
		''' </summary>
		Friend Sub New(ByVal table As DataTable)
			MyBase.New()
			TableName = table.TableName
			' Case sensitivity, locale and namespace are copied only where the source overrides
			' its DataSet's value, so a setting the source merely inherited is not fixed on the
			' new table. These tests read table.DataSet, so the source table must belong to a
			' DataSet.
			If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
				Me.Locale = table.Locale
			End If
			If (table.Namespace <> table.DataSet.Namespace) Then
				Me.Namespace = table.Namespace
			End If
			' Prefix and MinimumCapacity are copied as they are. Neither InitClass nor InitVars is
			' called here, so the new table starts with no columns, and its m_dc fields stay
			' Nothing until columns are added and InitVars runs.
			Me.Prefix = table.Prefix
			Me.MinimumCapacity = table.MinimumCapacity
		End Sub
		
		''' <summary>
		''' Rebuilds a table from serialized data. The base constructor restores the columns, and
		''' InitVars then reconnects the m_dc fields to them by name, because only InitClass and
		''' InitVars ever set those fields.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			InitVars()
		End Sub

		''' <summary>
		''' The seven ...Column properties expose the cached columns, so clsDrItems can index its
		''' values by DataColumn object instead of looking up a name string on each access.
		''' </summary>
		Public ReadOnly Property IDColumn() As System.Data.DataColumn
			Get
				Return m_dcID
			End Get
		End Property

		Public ReadOnly Property ItemNumberColumn() As System.Data.DataColumn
			Get
				Return m_dcItemNumber
			End Get
		End Property

		Public ReadOnly Property ItemNameColumn() As System.Data.DataColumn
			Get
				Return m_dcItemName
			End Get
		End Property

		Public ReadOnly Property DescriptionColumn() As System.Data.DataColumn
			Get
				Return m_dcDescription
			End Get
		End Property

		Public ReadOnly Property QtyOnHandColumn() As System.Data.DataColumn
			Get
				Return m_dcQtyOnHand
			End Get
		End Property

		Public ReadOnly Property SellPriceColumn() As System.Data.DataColumn
			Get
				Return m_dcSellPrice
			End Get
		End Property

		Public ReadOnly Property IsInventoriedColumn() As System.Data.DataColumn
			Get
				Return m_dcIsInventoried
			End Get
		End Property

		''' <summary>
		''' Rows.Count includes rows marked Deleted that have not been accepted yet, so after a
		''' row's Delete this is not a count of live rows.
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>
		''' Default property, so dtItems(0) returns the first row already typed as clsDrItems. An
		''' index outside 0 to Count - 1 throws from the Rows collection.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal index As Integer) As clsDrItems
			Get
				Return CType(Me.Rows(index), clsDrItems)
			End Get
		End Property

		''' <summary>
		''' Typed versions of the four standard row events. Each one is raised from the matching
		''' On... override below, after the base event has run, with the row cast to clsDrItems.
		''' </summary>
		Public Event ItemsRowChanging As ItemsRowChangeEventHandler

		Public Event ItemsRowChanged As ItemsRowChangeEventHandler

		Public Event ItemsRowDeleting As ItemsRowChangeEventHandler

		Public Event ItemsRowDeleted As ItemsRowChangeEventHandler

		''' <summary>
		''' Rows.Add enforces the schema, so a row whose ID was never set is refused because ID does
		''' not allow DBNull. A row that already belongs to another table is refused as well.
		''' </summary>
		Public Overloads Sub AddItemsRow(ByVal row As clsDrItems)
			Me.Rows.Add(row)
		End Sub

		''' <summary>
		''' Creates, fills and adds a row in one call, and returns it for further use. The values
		''' must come in the order in which InitClass adds the columns.
		''' </summary>
		Public Overloads Function AddItemsRow(ByVal ID As System.Guid, ByVal ItemNumber As String, ByVal ItemName As String, ByVal Description As String, ByVal QtyOnHand As Decimal, ByVal SellPrice As Decimal, ByVal IsInventoried As Boolean) As clsDrItems
			Dim rowclsDrItems As clsDrItems = CType(Me.NewRow, clsDrItems)
			' Array positions map to columns by index: 0 ID, 1 ItemNumber, 2 ItemName, 3
			' Description, 4 QtyOnHand, 5 SellPrice, 6 IsInventoried. QtyOnHand, SellPrice and
			' IsInventoried arrive here as value types, so this overload cannot leave them as
			' DBNull; use NewItemsRow and the Set...Null methods for that.
			Dim columnValuesArray() As Object = New Object() {ID, ItemNumber, ItemName, Description, QtyOnHand, SellPrice, IsInventoried}
			rowclsDrItems.ItemArray = columnValuesArray
			Me.Rows.Add(rowclsDrItems)
			Return rowclsDrItems
		End Function

		''' <summary>
		''' The base Clone copies the schema into a table obtained from CreateInstance. InitVars
		''' then points the m_dc fields at the clone's own columns by name, so the row accessors on
		''' the copy read the copy.
		''' </summary>
		Public Overrides Function Clone() As DataTable
			Dim cln As clsDtItems = CType(MyBase.Clone, clsDtItems)
			cln.InitVars()
			Return cln
		End Function
		
		''' <summary>
		''' The base class calls this whenever it needs an empty table of the same kind, as in
		''' Clone, so that copies stay clsDtItems instead of becoming plain DataTable instances.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New clsDtItems()
		End Function

		''' <summary>
		''' Looks up each column by name. A name missing from Columns yields Nothing, and the
		''' clsDrItems property for that column then fails when used, so these names must match the
		''' ones InitClass creates.
		''' </summary>
		Friend Sub InitVars()
			Me.m_dcID = MyBase.Columns("ID")
			Me.m_dcItemNumber = MyBase.Columns("ItemNumber")
			Me.m_dcItemName = MyBase.Columns("ItemName")
			Me.m_dcDescription = MyBase.Columns("Description")
			Me.m_dcQtyOnHand = MyBase.Columns("QtyOnHand")
			Me.m_dcSellPrice = MyBase.Columns("SellPrice")
			Me.m_dcIsInventoried = MyBase.Columns("IsInventoried")
		End Sub
		
		''' <summary>
		''' Defines the schema. The column names match those in every SELECT of this class, which
		''' lets the adapters' Fill place each result column into the typed column of the same name.
		''' </summary>
		Private Sub InitClass()
			Me.m_dcID = New System.Data.DataColumn("ID", GetType(Guid), Nothing, System.Data.MappingType.Element)
			' ID is the only column that refuses DBNull. This is why clsDrItems offers Is...Null
			' and Set...Null methods for the other six columns and none for ID.
			Me.m_dcID.AllowDBNull = false
			MyBase.Columns.Add(Me.m_dcID)
			Me.m_dcItemNumber = New System.Data.DataColumn("ItemNumber", GetType(String), Nothing, System.Data.MappingType.Element)
			Me.m_dcItemNumber.AllowDBNull = true
			MyBase.Columns.Add(Me.m_dcItemNumber)
			Me.m_dcItemName = New System.Data.DataColumn("ItemName", GetType(String), Nothing, System.Data.MappingType.Element)
			Me.m_dcItemName.AllowDBNull = true
			MyBase.Columns.Add(Me.m_dcItemName)
			Me.m_dcDescription = New System.Data.DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
			Me.m_dcDescription.AllowDBNull = true
			MyBase.Columns.Add(Me.m_dcDescription)
			' QtyOnHand and SellPrice are Decimal columns, so quantities and prices such as 2.5 or
			' 19.99 are held exactly, without binary rounding.
			Me.m_dcQtyOnHand = New System.Data.DataColumn("QtyOnHand", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			Me.m_dcQtyOnHand.AllowDBNull = true
			MyBase.Columns.Add(Me.m_dcQtyOnHand)
			Me.m_dcSellPrice = New System.Data.DataColumn("SellPrice", GetType(Decimal), Nothing, System.Data.MappingType.Element)
			Me.m_dcSellPrice.AllowDBNull = true
			MyBase.Columns.Add(Me.m_dcSellPrice)
			' IsInventoried accepts DBNull, so a row can hold True, False or no value at all.
			Me.m_dcIsInventoried = New System.Data.DataColumn("IsInventoried", GetType(Boolean), Nothing, System.Data.MappingType.Element)
			Me.m_dcIsInventoried.AllowDBNull = true
			MyBase.Columns.Add(Me.m_dcIsInventoried)
		End Sub
		
		''' <summary>
		''' Returns a detached row with this table's columns. It joins Rows only when it is passed
		''' to AddItemsRow, and its ID must be set before that.
		''' </summary>
		Public Function NewItemsRow() As clsDrItems
			Return CType(Me.NewRow, clsDrItems)
		End Function
		
		''' <summary>
		''' Makes NewRow create clsDrItems objects, including the rows Fill creates. The CType casts
		''' in Item, NewItemsRow, AddItemsRow and every GetDataRow method rely on this override.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New clsDrItems(builder)
		End Function
		
		''' <summary>
		''' Reports clsDrItems to the base DataTable as the type of row this table creates.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(clsDrItems)
		End Function
		
		''' <summary>
		''' The base handler runs first, so ordinary RowChanged subscribers are notified before
		''' ItemsRowChanged subscribers. Both receive the same row and the same DataRowAction.
		''' </summary>
		Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			RaiseEvent ItemsRowChanged(Me, New clsDtItemsRowChangeEventArgs(CType(e.Row, clsDrItems), e.Action))
		End Sub
		
		''' <summary>
		''' Same order as OnRowChanged: the base RowChanging first, then ItemsRowChanging, while the
		''' change is still only proposed.
		''' </summary>
		Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
			RaiseEvent ItemsRowChanging(Me, New clsDtItemsRowChangeEventArgs(CType(e.Row, clsDrItems), e.Action))
		End Sub
		
		''' <summary>
		''' When this fires the row is already in the Deleted state. Handlers can use Row to
		''' identify it, but reading its current column values throws.
		''' </summary>
		Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			RaiseEvent ItemsRowDeleted(Me, New clsDtItemsRowChangeEventArgs(CType(e.Row, clsDrItems), e.Action))
		End Sub
		
		''' <summary>
		''' Fires before the row is marked Deleted, so handlers can still read its values here.
		''' </summary>
		Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			RaiseEvent ItemsRowDeleting(Me, New clsDtItemsRowChangeEventArgs(CType(e.Row, clsDrItems), e.Action))
		End Sub
		
		''' <summary>
		''' Rows.Remove detaches the row at once instead of marking it Deleted, so nothing about it
		''' is left behind for a later adapter update to delete from the database.
		''' </summary>
		Public Sub RemoveItemsRow(ByVal row As clsDrItems)
			Me.Rows.Remove(row)
		End Sub

		''' <summary>
		''' One signature serves all four typed events. e carries the clsDrItems involved and the
		''' DataRowAction that caused the event.
		''' </summary>
		Public Delegate Sub ItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtItemsRowChangeEventArgs)
	End Class
	
	''' <summary>
	''' Typed row for clsDtItems. Each column has a typed property, and each nullable column also
	''' has an Is...Null test and a Set...Null method. Reading a DBNull column through its property
	''' throws instead of returning a default value.
	''' </summary>
	Friend Class clsDrItems
		Inherits System.Data.DataRow
		
		''' <summary>
		''' The owning table, cast once in the constructor so that every property reaches its cached
		''' column directly.
		''' </summary>
		Private m_dtItems As clsDtItems
		
		''' <summary>
		''' The builder comes from the owning table, so Me.Table is already set when this
		''' constructor runs. The cast expects that table to be a clsDtItems.
		''' </summary>
		Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.m_dtItems = CType(Me.Table, clsDtItems)
		End Sub

		''' <summary>
		''' Has no DBNull handling, because the ID column refuses DBNull once a row is in the table.
		''' A fresh detached row has no ID yet, and reading it then fails with an unwrapped
		''' InvalidCastException.
		''' </summary>
		Public Property ID() As System.Guid
			Get
				Return CType(Me(Me.m_dtItems.IDColumn), System.Guid)
			End Get
			Set
				Me(Me.m_dtItems.IDColumn) = value
			End Set
		End Property

		''' <summary>
		''' Casting DBNull to String raises InvalidCastException, which the getter turns into a
		''' StrongTypingException with the cast error inside. Call IsItemNumberNull first whenever
		''' the column may be empty.
		''' </summary>
		Public Property ItemNumber() As String
			Get
				Try 
					Return CType(Me(Me.m_dtItems.ItemNumberColumn), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'ItemNumber' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtItems.ItemNumberColumn) = value
			End Set
		End Property

		''' <summary>
		''' True only for DBNull. An empty string is a value, so for "" this returns False.
		''' </summary>
		Public Function IsItemNumberNull() As Boolean
			Return Me.IsNull(Me.m_dtItems.ItemNumberColumn)
		End Function
		
		''' <summary>
		''' Stores DBNull. After that, IsItemNumberNull returns True and the ItemNumber getter
		''' throws.
		''' </summary>
		Public Sub SetItemNumberNull()
			Me(Me.m_dtItems.ItemNumberColumn) = System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' Follows the same DBNull rule as ItemNumber, so test IsItemNameNull before reading.
		''' </summary>
		Public Property ItemName() As String
			Get
				Try 
					Return CType(Me(Me.m_dtItems.ItemNameColumn), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'ItemName' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtItems.ItemNameColumn) = value
			End Set
		End Property

		Public Function IsItemNameNull() As Boolean
			Return Me.IsNull(Me.m_dtItems.ItemNameColumn)
		End Function
		
		''' <summary>
		''' Sets the name to DBNull, not to an empty string, so IsItemNameNull reports True
		''' afterwards.
		''' </summary>
		Public Sub SetItemNameNull()
			Me(Me.m_dtItems.ItemNameColumn) = System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' A DBNull description raises StrongTypingException instead of reading as an empty string.
		''' </summary>
		Public Property Description() As String
			Get
				Try 
					Return CType(Me(Me.m_dtItems.DescriptionColumn), String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'Description' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtItems.DescriptionColumn) = value
			End Set
		End Property

		Public Function IsDescriptionNull() As Boolean
			Return Me.IsNull(Me.m_dtItems.DescriptionColumn)
		End Function
		
		Public Sub SetDescriptionNull()
			Me(Me.m_dtItems.DescriptionColumn) = System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' Decimal is a value type, so a missing quantity cannot be read as Nothing. For DBNull the
		''' getter throws StrongTypingException instead of returning 0, and IsQtyOnHandNull tells an
		''' unknown quantity apart from zero.
		''' </summary>
		Public Property QtyOnHand() As Decimal
			Get
				Try 
					Return CType(Me(Me.m_dtItems.QtyOnHandColumn), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'QtyOnHand' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtItems.QtyOnHandColumn) = value
			End Set
		End Property

		Public Function IsQtyOnHandNull() As Boolean
			Return Me.IsNull(Me.m_dtItems.QtyOnHandColumn)
		End Function
		
		''' <summary>
		''' This method is the only way this class can make QtyOnHand DBNull, because the property
		''' setter takes a non-nullable Decimal.
		''' </summary>
		Public Sub SetQtyOnHandNull()
			Me(Me.m_dtItems.QtyOnHandColumn) = System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' As with QtyOnHand, a DBNull price throws instead of reading as 0, so test
		''' IsSellPriceNull first.
		''' </summary>
		Public Property SellPrice() As Decimal
			Get
				Try 
					Return CType(Me(Me.m_dtItems.SellPriceColumn), Decimal)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'SellPrice' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtItems.SellPriceColumn) = value
			End Set
		End Property

		Public Function IsSellPriceNull() As Boolean
			Return Me.IsNull(Me.m_dtItems.SellPriceColumn)
		End Function
		
		''' <summary>
		''' Clears the price to DBNull, which the Decimal setter alone cannot do.
		''' </summary>
		Public Sub SetSellPriceNull()
			Me(Me.m_dtItems.SellPriceColumn) = System.Convert.DBNull
		End Sub
		
		''' <summary>
		''' A DBNull flag throws instead of reading as False. IsIsInventoriedNull separates a flag
		''' that was never set from one set to False.
		''' </summary>
		Public Property IsInventoried() As Boolean
			Get
				Try 
					Return CType(Me(Me.m_dtItems.IsInventoriedColumn), Boolean)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'IsInventoried' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtItems.IsInventoriedColumn) = value
			End Set
		End Property

		Public Function IsIsInventoriedNull() As Boolean
			Return Me.IsNull(Me.m_dtItems.IsInventoriedColumn)
		End Function
		
		''' <summary>
		''' Sets the flag to DBNull, a third state next to True and False.
		''' </summary>
		Public Sub SetIsInventoriedNull()
			Me(Me.m_dtItems.IsInventoriedColumn) = System.Convert.DBNull
		End Sub
		
	End Class
	
	''' <summary>
	''' Read-only carrier for the typed row events. Both values are set once in the constructor and
	''' exposed through Row and Action.
	''' </summary>
	Friend Class clsDtItemsRowChangeEventArgs
		Inherits System.EventArgs
		
		Private eventRow As clsDrItems
		
		Private eventAction As DataRowAction
		
		Public Sub New(ByVal row As clsDrItems, ByVal action As DataRowAction)
			MyBase.New()
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		Public ReadOnly Property Row() As clsDrItems
			Get
				Return Me.eventRow
			End Get
		End Property
		
		''' <summary>
		''' Tells a handler what happened to the row, for example Add, Change, Delete or Commit.
		''' </summary>
		Public ReadOnly Property Action() As DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
	
#Region "Insert record to table Items"

	''' <summary>
	''' Insert record to table Items
	''' </summary>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	''' <remarks>Return System.Guid</remarks>
	Friend Shared Function Insert(ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?) As Guid
		' Inserts one row on a connection of its own and returns the new key. The key is created
		' here before the INSERT runs, so no second query is needed to learn it, and the caller
		' can use it at once to read or update the row.
		Try
			Const strInsert As String = "INSERT INTO [Items] " & _
				"([ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried]) " & _
				"VALUES (@ID, @ItemNumber, @ItemName, @Description, @QtyOnHand, @SellPrice, @IsInventoried)"
			
			' Guid.NewGuid yields a random key. Because the client creates it, the method can
			' return it without asking the server.
			Dim guidID As Guid = System.Guid.NewGuid
			
			' The connection lives only for this call, so the insert commits on its own and cannot
			' take part in a caller's transaction. Use the overloads that take a connection or a
			' transaction for that.
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strInsert, scConnection)
					' Every parameter gets an explicit SqlDbType, so a parameter holding DBNull
					' still has a declared SQL type.
					cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
					' Nothing becomes DBNull.Value because SqlClient treats a parameter whose
					' Value is Nothing as not supplied and rejects the command, while DBNull sends
					' SQL NULL. An empty string is not Nothing, so it is stored as an empty
					' string.
					If (strItemNumber Is Nothing) Then
						cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
					End If
					' Same Nothing-to-NULL rule for the name; the column receives exactly the
					' string given, with no trimming.
					If (strItemName Is Nothing) Then
						cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
					End If
					If (strDescription Is Nothing) Then
						cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
					End If
					' A Decimal? without a value equals Nothing, so the column receives NULL. A
					' value such as 12.5 is sent as that decimal.
					If (decQtyOnHand Is Nothing) Then
						cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
					End If
					If (decSellPrice Is Nothing) Then
						cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
					End If
					' Boolean? maps onto bit: True is stored as 1, False as 0, and no value as
					' NULL.
					If (blnIsInventoried Is Nothing) Then
						cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
					End If
					
					' The affected-row count is discarded. If the server refuses the insert, for
					' instance for a broken table constraint, the error surfaces as an exception
					' and is wrapped below.
					cmdSql.ExecuteNonQuery()
				End Using
				
				' Closes the connection before Using disposes it. Disposal also closes it when an
				' exception skips this step.
				scConnection.Close()
			End Using
			
			' Reached only after ExecuteNonQuery has succeeded, so the returned key belongs to a
			' row the server accepted.
			Return guidID
			
		Catch exThreadAbort As Threading.ThreadAbortException
			' A thread abort passes through unchanged instead of being wrapped with the other
			' errors.
			Throw
		Catch ex As Exception
			' Every other failure, including a failed Open, is wrapped here. The message starts
			' with the method name, and the original exception is kept as InnerException.
			Throw New ApplicationException("clsDbItems.Insert: Error inserting record to table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Insert record to table Items
	''' </summary>
	''' <param name="guidID"> key of the new record</param>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	Friend Shared Sub Insert(ByVal guidID As Guid, ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?)
		' Uses the same statement and NULL handling as the Insert that returns a key, but here the
		' caller provides guidID and so must choose a key that no other row uses.
		Try
			Const strInsert As String = "INSERT INTO [Items] " & _
				"([ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried]) " & _
				"VALUES (@ID, @ItemNumber, @ItemName, @Description, @QtyOnHand, @SellPrice, @IsInventoried)"
			
			' Again a short-lived connection of its own, so this insert commits independently of
			' any caller transaction.
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strInsert, scConnection)
					' The caller's key is sent exactly as given; this method neither checks nor
					' replaces it.
					cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
					' Nothing is again turned into DBNull.Value, so the column gets NULL instead
					' of the command failing for a missing parameter.
					If (strItemNumber Is Nothing) Then
						cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
					End If
					If (strItemName Is Nothing) Then
						cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
					End If
					If (strDescription Is Nothing) Then
						cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
					End If
					' A Decimal? quantity without a value is stored as NULL, not as 0.
					If (decQtyOnHand Is Nothing) Then
						cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
					End If
					If (decSellPrice Is Nothing) Then
						cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
					End If
					If (blnIsInventoried Is Nothing) Then
						cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
					End If
					
					' A server refusal of the row ends in the wrapped exception below. Nothing is
					' returned on success, because the caller already holds the key.
					cmdSql.ExecuteNonQuery()
				End Using
				
				' Closed explicitly before disposal, as in the Insert that returns a key.
				scConnection.Close()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Insert: Error inserting record to table ""Items"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Insert record to table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	''' <remarks>Return System.Guid</remarks>
	Friend Shared Function Insert(ByVal scConnection As SqlConnection, ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?) As Guid
		' Runs on the caller's connection, which must already be open because ExecuteNonQuery
		' never opens it. The connection is left open afterwards and stays the caller's to close.
		Try
			Const strInsert As String = "INSERT INTO [Items] " & _
				"([ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried]) " & _
				"VALUES (@ID, @ItemNumber, @ItemName, @Description, @QtyOnHand, @SellPrice, @IsInventoried)"
			
			' The key is still created on the client and returned, as in the overload with its own
			' connection.
			Dim guidID As Guid = System.Guid.NewGuid
			
			' Only the command is disposed here, not scConnection. The command carries no
			' transaction, so the connection must have no pending local transaction, since
			' SqlClient refuses such a command; the overload that takes stTransaction serves that
			' case.
			Using cmdSql As New SqlCommand(strInsert, scConnection)
				' The parameter rules match the other inserts: explicit types, and DBNull.Value
				' wherever the argument is Nothing.
				cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				If (strItemNumber Is Nothing) Then
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
				End If
				If (strItemName Is Nothing) Then
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
				End If
				If (strDescription Is Nothing) Then
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				If (decQtyOnHand Is Nothing) Then
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
				End If
				If (decSellPrice Is Nothing) Then
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
				End If
				If (blnIsInventoried Is Nothing) Then
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
				End If
				
				' The statement runs on whatever database the caller's connection points at, not
				' necessarily the one named by g_strConnectionString.
				cmdSql.ExecuteNonQuery()
			End Using
			
			' The key is returned only after ExecuteNonQuery has succeeded. If it throws, the
			' caller receives the wrapped exception and no key.
			Return guidID
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			' The caller's connection also stays open after a failure; closing or reusing it is up
			' to the caller.
			Throw New ApplicationException("clsDbItems.Insert: Error inserting record to table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Insert record to table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="guidID"> key of the new record</param>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	Friend Shared Sub Insert(ByVal scConnection As SqlConnection, ByVal guidID As Guid, ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?)
		' The caller supplies both the open connection and the key, so this overload opens, closes
		' and generates nothing.
		Try
			Const strInsert As String = "INSERT INTO [Items] " & _
				"([ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried]) " & _
				"VALUES (@ID, @ItemNumber, @ItemName, @Description, @QtyOnHand, @SellPrice, @IsInventoried)"
			
			' Built without a transaction, so the caller's connection must not be in the middle of
			' a local transaction.
			Using cmdSql As New SqlCommand(strInsert, scConnection)
				' The caller's key is bound as UniqueIdentifier without any check.
				cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				If (strItemNumber Is Nothing) Then
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
				End If
				If (strItemName Is Nothing) Then
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
				End If
				If (strDescription Is Nothing) Then
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				If (decQtyOnHand Is Nothing) Then
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
				End If
				If (decSellPrice Is Nothing) Then
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
				End If
				If (blnIsInventoried Is Nothing) Then
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
				End If
				
				' The affected-row count is ignored here, as in every insert in this class.
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			' The wrapped message is the same for all six Insert overloads; only InnerException
			' and the stack trace show which one failed.
			Throw New ApplicationException("clsDbItems.Insert: Error inserting record to table ""Items"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Insert record to table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	''' <remarks>Return System.Guid</remarks>
	Friend Shared Function Insert(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?) As Guid
		' Runs inside the caller's transaction, so the row becomes permanent only when the caller
		' commits and is undone if the caller rolls back. The returned key identifies the row for
		' the rest of that transaction.
		Try
			Const strInsert As String = "INSERT INTO [Items] " & _
				"([ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried]) " & _
				"VALUES (@ID, @ItemNumber, @ItemName, @Description, @QtyOnHand, @SellPrice, @IsInventoried)"
			
			' Known before the command runs, so the caller can use it in later statements of the
			' same transaction, for example in rows that refer to this item.
			Dim guidID As Guid = System.Guid.NewGuid
			
			' stTransaction must have been started on scConnection and must still be active.
			' SqlClient refuses a command whose transaction belongs to another connection.
			Using cmdSql As New SqlCommand(strInsert, scConnection, stTransaction)
				cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				If (strItemNumber Is Nothing) Then
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
				End If
				If (strItemName Is Nothing) Then
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
				End If
				If (strDescription Is Nothing) Then
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				If (decQtyOnHand Is Nothing) Then
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
				End If
				If (decSellPrice Is Nothing) Then
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
				End If
				If (blnIsInventoried Is Nothing) Then
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
				End If
				
				' This method makes no commit or rollback call, even when this step fails. After
				' catching the wrapped exception, the caller decides what happens to the
				' transaction.
				cmdSql.ExecuteNonQuery()
			End Using
			
			Return guidID
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			' Only this wrapped exception reaches the caller; the transaction object itself is not
			' touched here.
			Throw New ApplicationException("clsDbItems.Insert: Error inserting record to table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Insert record to table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="guidID"> key of the new record</param>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	Friend Shared Sub Insert(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid, ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?)
		' Transaction and key both come from the caller, as do the connection and the final
		' commit.
		Try
			Const strInsert As String = "INSERT INTO [Items] " & _
				"([ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried]) " & _
				"VALUES (@ID, @ItemNumber, @ItemName, @Description, @QtyOnHand, @SellPrice, @IsInventoried)"
			
			' The same conditions apply as for the other transactional insert: the transaction
			' must be active and started on scConnection.
			Using cmdSql As New SqlCommand(strInsert, scConnection, stTransaction)
				' The caller's key is sent unchanged within the transaction.
				cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				If (strItemNumber Is Nothing) Then
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
				End If
				If (strItemName Is Nothing) Then
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
				End If
				If (strDescription Is Nothing) Then
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				If (decQtyOnHand Is Nothing) Then
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
				End If
				If (decSellPrice Is Nothing) Then
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
				End If
				If (blnIsInventoried Is Nothing) Then
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
				End If
				
				' Nothing is returned and nothing is committed here.
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Insert: Error inserting record to table ""Items"": " & ex.Message, ex)
		End Try
	End Sub

#End Region ' Insert record to table Items

#Region "Update record in table Items"

	''' <summary>
	''' Update record in table Items
	''' </summary>
	''' <param name="guidID">ID</param>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	Friend Shared Sub Update(ByVal guidID As Guid, ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?)
		' Overwrites all six non-key columns of the rows with this ID in one statement. An
		' argument left as Nothing sets its column to NULL instead of keeping the stored value, so
		' callers that want to change only some columns use the SqlParameter overload.
		Try
			' If no row has this ID, no row changes. The zero count from ExecuteNonQuery is not
			' checked, so the call then returns without error.
			Const strUpdate As String = "UPDATE [Items] " & _
				"SET [ItemNumber] = @ItemNumber, [ItemName] = @ItemName, [Description] = @Description, " & _
					"[QtyOnHand] = @QtyOnHand, [SellPrice] = @SellPrice, [IsInventoried] = @IsInventoried " & _
				"WHERE [ID] = @ID"
				
			' The connection is opened and closed within the call, so the update commits on its
			' own.
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strUpdate, scConnection)
					' @ID feeds only the WHERE clause, so this statement never changes the key
					' itself.
					cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
					If (strItemNumber Is Nothing) Then
						cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
					End If
					If (strItemName Is Nothing) Then
						cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
					End If
					If (strDescription Is Nothing) Then
						cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
					End If
					' Passing Nothing here clears the stored quantity. To keep it, the caller must
					' pass the current value back in.
					If (decQtyOnHand Is Nothing) Then
						cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
					End If
					If (decSellPrice Is Nothing) Then
						cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
					End If
					If (blnIsInventoried Is Nothing) Then
						cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
					Else
						cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
					End If
					
					' A single UPDATE statement, so the six columns change together or, on error,
					' not at all.
					cmdSql.ExecuteNonQuery()
				End Using
				
				scConnection.Close()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			' Failures are wrapped with the method name, as in the inserts.
			Throw New ApplicationException("clsDbItems.Update: Error updating record in table ""Items"": " & ex.Message, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Update record in table Items
	''' </summary>
	''' <param name="guidID">ID</param>
	''' <param name="aspParams">Values to be updated</param>
	Friend Shared Sub Update(ByVal guidID As Guid, ByVal ParamArray aspParams() As SqlParameter)
		' Updates only the columns named by the given parameters. The name of each parameter,
		' minus its leading @, is used as the column name, so "@SellPrice" with the value 9.99
		' changes only the SellPrice of the row with this ID.
		Try
			Dim strParams As New List(Of String)
			
			' Every name is checked before any SQL is built or any connection opened, so one bad
			' name stops the whole update.
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					' Thrown inside the Try, so the outer catch wraps this ApplicationException in
					' another one whose message adds the method name.
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				strParams.Add("[" & spItem.ParameterName.TrimStart("@"c) & "] = " & spItem.ParameterName)
			Next
			
			' With @ItemName and @SellPrice the text becomes UPDATE [Items] SET [ItemName] =
			' @ItemName, [SellPrice] = @SellPrice WHERE [ID] = @ID. With no parameters the SET
			' list is empty, and the server rejects the statement, which reaches the caller as the
			' wrapped exception.
			Dim strUpdate As String = "UPDATE [Items]" & _
				" SET " & String.Join(", ", strParams.ToArray) & _
				" WHERE [ID] = @ID"
			
			' Uses its own connection, as the full-row Update does.
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strUpdate, scConnection)
					' @ID is bound for the WHERE clause. The caller's parameters are sent with
					' whatever type, size and value they carry, including DBNull.Value to set a
					' column to NULL.
					cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
					' AddRange attaches the caller's SqlParameter objects themselves, and a
					' SqlParameter can belong to only one command's collection at a time, so each
					' call needs newly created parameters.
					cmdSql.Parameters.AddRange(aspParams)
		
					' A parameter name that is not a column of Items fails at the server and is
					' reported through the wrapped exception.
					cmdSql.ExecuteNonQuery()
				End Using
				
				scConnection.Close()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Update: Error updating record in table ""Items"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Update record in table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="guidID">ID</param>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal guidID As Guid, ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?)
		' Full-row update on the caller's open connection. The connection is neither opened nor
		' closed here, and NULL handling matches the overload with its own connection.
		Try
			Const strUpdate As String = "UPDATE [Items] " & _
				"SET [ItemNumber] = @ItemNumber, [ItemName] = @ItemName, [Description] = @Description, " & _
					"[QtyOnHand] = @QtyOnHand, [SellPrice] = @SellPrice, [IsInventoried] = @IsInventoried " & _
				"WHERE [ID] = @ID"
				
			' No transaction is attached, so the connection must have no pending local
			' transaction.
			Using cmdSql As New SqlCommand(strUpdate, scConnection)
				' Only the WHERE clause uses the key.
				cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				If (strItemNumber Is Nothing) Then
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
				End If
				If (strItemName Is Nothing) Then
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
				End If
				If (strDescription Is Nothing) Then
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				If (decQtyOnHand Is Nothing) Then
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
				End If
				If (decSellPrice Is Nothing) Then
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
				End If
				If (blnIsInventoried Is Nothing) Then
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
				End If
					
				' All six columns are written even when the caller means to change only one,
				' because this overload has no way to leave a column untouched.
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Update: Error updating record in table ""Items"": " & ex.Message, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Update record in table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="guidID">ID</param>
	''' <param name="aspParams">Values to be updated</param>
	Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal guidID As Guid, ByVal ParamArray aspParams() As SqlParameter)
		' Partial update on the caller's open connection. The SET list is built from parameter
		' names exactly as in the partial Update that opens its own connection.
		Try
			Dim strParams As New List(Of String)
			
			For Each spItem As SqlParameter In aspParams
				' A name without the leading @ is refused before the command is built.
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				strParams.Add("[" & spItem.ParameterName.TrimStart("@"c) & "] = " & spItem.ParameterName)
			Next
			
			' For the single parameter @QtyOnHand the text reads UPDATE [Items] SET [QtyOnHand] =
			' @QtyOnHand WHERE [ID] = @ID.
			Dim strUpdate As String = "UPDATE [Items]" & _
				" SET " & String.Join(", ", strParams.ToArray) & _
				" WHERE [ID] = @ID"
			
			Using cmdSql As New SqlCommand(strUpdate, scConnection)
				cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				' From here on the parameter objects belong to this command's collection, so they
				' cannot be added to another command afterwards.
				cmdSql.Parameters.AddRange(aspParams)
	
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Update: Error updating record in table ""Items"": " & ex.Message, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Update record in table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="guidID">ID</param>
	''' <param name="strItemNumber">Value(s) for the column ItemNumber</param>
	''' <param name="strItemName">Value(s) for the column ItemName</param>
	''' <param name="strDescription">Value(s) for the column Description</param>
	''' <param name="decQtyOnHand">Value(s) for the column QtyOnHand</param>
	''' <param name="decSellPrice">Value(s) for the column SellPrice</param>
	''' <param name="blnIsInventoried">Value(s) for the column IsInventoried</param>
	Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid, ByVal strItemNumber As String, ByVal strItemName As String, ByVal strDescription As String, ByVal decQtyOnHand As Decimal?, ByVal decSellPrice As Decimal?, ByVal blnIsInventoried As Boolean?)
		' Full-row update inside the caller's transaction. The change is undone if the caller
		' rolls back, and later reads through the same transaction see the new values.
		Try
			Const strUpdate As String = "UPDATE [Items] " & _
				"SET [ItemNumber] = @ItemNumber, [ItemName] = @ItemName, [Description] = @Description, " & _
					"[QtyOnHand] = @QtyOnHand, [SellPrice] = @SellPrice, [IsInventoried] = @IsInventoried " & _
				"WHERE [ID] = @ID"
				
			' stTransaction must be active and started on scConnection.
			Using cmdSql As New SqlCommand(strUpdate, scConnection, stTransaction)
				cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				If (strItemNumber Is Nothing) Then
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = strItemNumber
				End If
				If (strItemName Is Nothing) Then
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = strItemName
				End If
				If (strDescription Is Nothing) Then
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
				If (decQtyOnHand Is Nothing) Then
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@QtyOnHand", SqlDbType.Decimal).Value = decQtyOnHand
				End If
				If (decSellPrice Is Nothing) Then
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@SellPrice", SqlDbType.Decimal).Value = decSellPrice
				End If
				If (blnIsInventoried Is Nothing) Then
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = DBNull.Value
				Else
					cmdSql.Parameters.Add("@IsInventoried", SqlDbType.Bit).Value = blnIsInventoried
				End If
					
				' No commit happens here; the caller decides once all of its statements have run.
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Update: Error updating record in table ""Items"": " & ex.Message, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Update record in table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="guidID">ID</param>
	''' <param name="aspParams">Values to be updated</param>
	Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid, ByVal ParamArray aspParams() As SqlParameter)
		' Partial update inside the caller's transaction, with the SET list built from parameter
		' names as in the other partial updates.
		Try
			Dim strParams As New List(Of String)
			
			For Each spItem As SqlParameter In aspParams
				' The same @ check as in the other partial updates. A failure stops before
				' anything reaches the server, so the transaction is left as it was.
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				strParams.Add("[" & spItem.ParameterName.TrimStart("@"c) & "] = " & spItem.ParameterName)
			Next
			
			' For example, the parameters @ItemNumber and @IsInventoried give SET [ItemNumber] =
			' @ItemNumber, [IsInventoried] = @IsInventoried, with a comma between the pairs.
			Dim strUpdate As String = "UPDATE [Items]" & _
				" SET " & String.Join(", ", strParams.ToArray) & _
				" WHERE [ID] = @ID"
			
			Using cmdSql As New SqlCommand(strUpdate, scConnection, stTransaction)
				cmdSql.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				' The caller's parameters join the command after @ID.
				cmdSql.Parameters.AddRange(aspParams)
	
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Update: Error updating record in table ""Items"": " & ex.Message, ex)
		End Try
	End Sub
	
#End Region ' Update record in table Items

#Region "Get a data row from table Items"

	''' <summary>
	''' Returns the first row of an unfiltered SELECT, or Nothing when Items is empty. Without an
	''' ORDER BY, SQL Server does not define which row comes first, so repeated calls can return
	''' different rows.
	''' </summary>
	Friend Shared Function GetDataRow() As clsDrItems
		' Starts as Nothing and is set only when Fill produced a row, so an empty table yields
		' Nothing instead of an exception.
		Dim drItems As clsDrItems = Nothing
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					Using daSql As New SqlDataAdapter(cmdSql)
						Using dtItems As New clsDtItems
							' Fill puts each selected column into the typed column of the same
							' name, and NewRowFromBuilder makes every filled row a clsDrItems.
							daSql.Fill(dtItems)
							' The 0 < Count test covers the empty case, so callers must check the
							' result for Nothing before reading its properties.
							If (0 < dtItems.Rows.Count) Then
								drItems = CType(dtItems.Rows(0), clsDrItems)
							End If
						End Using
					End Using
				End Using
				
				' Fill has already copied the values into memory, so closing the connection does
				' not affect the row that is returned.
				scConnection.Close()
			End Using
			
			' The returned row is a disconnected copy. Changing its properties does not touch the
			' database; writes go through Insert or Update.
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Returns the first row whose columns equal every given parameter value, or Nothing if none
	''' match.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlParameter) As clsDrItems
		Dim drItems As clsDrItems = Nothing
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			' Each name must begin with @. Trim then removes @ from both ends of the name to form
			' the column name, so "@ItemNumber" yields [ItemNumber] = @ItemNumber.
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			' The two parameters @ItemName = "Bolt" and @IsInventoried = True give WHERE
			' [ItemName] = @ItemName AND [IsInventoried] = @IsInventoried. With no parameters
			' strWhere stays empty, and the result is the same as from the parameterless
			' GetDataRow.
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
					' A parameter holding DBNull.Value produces [col] = @col compared with NULL,
					' which is not true under SQL Server's default ANSI NULL handling, so it
					' matches no row.
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						Using dtItems As New clsDtItems
							daSql.Fill(dtItems)
							If (0 < dtItems.Rows.Count) Then
								' Only the first match is kept, even when several rows satisfy the
								' filter, and no ORDER BY decides which row that is.
								drItems = CType(dtItems.Rows(0), clsDrItems)
							End If
						End Using
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Works like the filtered GetDataRow, except that String-valued parameters are compared with
	''' LIKE, so their value acts as a pattern; all other values still use =.
	''' </summary>
	Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlParameter) As clsDrItems
		Dim drItems As clsDrItems = Nothing
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				' Same @ check and the same way of deriving the column name as in the equality
				' filters.
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					' The caller supplies the wildcards: "%bolt%" matches any value containing
					' bolt, while "Bolt" without wildcards matches much as = would. A DBNull or
					' numeric Value is not a String, so it takes the equality branch.
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			' All conditions are joined with AND, so a row must fit every pattern and every
			' equality.
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						Using dtItems As New clsDtItems
							daSql.Fill(dtItems)
							If (0 < dtItems.Rows.Count) Then
								' Only the first match is kept, in no defined order.
								drItems = CType(dtItems.Rows(0), clsDrItems)
							End If
						End Using
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Fetches the row with the given key, or Nothing when no row has that ID. AddWithValue infers
	''' the UniqueIdentifier type from the Guid argument.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal guidID As Guid) As clsDrItems
		Dim drItems As clsDrItems = Nothing
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					' The key is the only condition, and the first row that Fill returns for it is
					' the result.
					cmdSql.Parameters.AddWithValue("@ID", guidID)
					Using daSql As New SqlDataAdapter(cmdSql)
						Using dtItems As New clsDtItems
							daSql.Fill(dtItems)
							If (0 < dtItems.Rows.Count) Then
								drItems = CType(dtItems.Rows(0), clsDrItems)
							End If
						End Using
					End Using
				End Using
				
				' The row has already been copied into memory when the connection closes.
				scConnection.Close()
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

#End Region ' Get a data row from table Items

#Region "Get data table Items"

	''' <summary>
	''' Get data table Items
	''' </summary>
	Friend Shared Function GetDataTable() As clsDtItems
		' Loads every row of Items into a new typed table. An empty Items table gives a table with
		' zero rows, never Nothing.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dtItems As clsDtItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					Using daSql As New SqlDataAdapter(cmdSql)
						' Created inside the adapter block but not disposed, because it is the
						' return value and belongs to the caller from here on.
						dtItems = New clsDtItems
						
						daSql.Fill(dtItems)
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			' Returned after the connection is closed; the table holds its own copy of the data.
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Returns every row, sorted by strOrderBy. Column names cannot be passed as SqlParameters, so
	''' CheckOrderBy validates the sort text, which is then pasted into the SQL text.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtItems
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dtItems As clsDtItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				' With strOrderBy set to "[ItemName] DESC", the command text ends in ORDER BY
				' [ItemName] DESC. A rejected clause throws while the text is being built, before
				' any row is read, and the catch below wraps it.
				Using cmdSql As New SqlCommand(strSelect & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
					Using daSql As New SqlDataAdapter(cmdSql)
						dtItems = New clsDtItems
						
						daSql.Fill(dtItems)
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			' Server errors for a sort column that does not exist arrive here and are kept as
			' InnerException.
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Returns all rows matching every parameter by equality, in whatever order the server
	''' produces.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			' No parameters means no WHERE clause, and therefore every row.
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
					' The caller's parameters supply the values for the @names placed in the WHERE
					' text, and the same objects cannot be reused in another command afterwards.
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dtItems = New clsDtItems
						
						daSql.Fill(dtItems)
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Filters first, then sorts: the WHERE clause comes from the parameters and the ORDER BY from
	''' the validated strOrderBy. strOrderBy comes before the parameters because a ParamArray must
	''' be last in the signature.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				' For example, @IsInventoried = True with "SellPrice DESC" yields ... WHERE
				' [IsInventoried] = @IsInventoried ORDER BY SellPrice DESC.
				Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dtItems = New clsDtItems
						
						daSql.Fill(dtItems)
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Returns all rows matching the parameters, using LIKE for String values and = for the rest.
	''' </summary>
	Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		Try
			Dim colParams As New List(Of String)
			
			Dim dtItems As clsDtItems
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					' A String value of "A%" keeps the rows whose column starts with A. The
					' wildcards come from the caller; none are added here.
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dtItems = New clsDtItems
						
						daSql.Fill(dtItems)
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' LIKE filter plus validated sort. The WHERE text is complete before the ORDER BY is appended.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		Try
			Dim colParams As New List(Of String)
			
			Dim dtItems As clsDtItems
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				' For @ItemName = "%nut%" and "ItemNumber", the text ends in WHERE [ItemName] LIKE
				' @ItemName ORDER BY ItemNumber.
				Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dtItems = New clsDtItems
						
						daSql.Fill(dtItems)
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Key lookup returned as a table. An unknown ID gives an empty table, never Nothing, so
	''' callers check Count instead of testing for Nothing.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal guidID As Guid) As clsDtItems
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dtItems As clsDtItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					cmdSql.Parameters.AddWithValue("@ID", guidID)
					Using daSql As New SqlDataAdapter(cmdSql)
						dtItems = New clsDtItems
						
						daSql.Fill(dtItems)
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Key lookup with a sort appended. strSelect is a variable instead of a constant because the
	''' validated sort text is joined to it at run time.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDtItems
		Try
			Dim strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)
			
			Dim dtItems As clsDtItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					cmdSql.Parameters.AddWithValue("@ID", guidID)
					Using daSql As New SqlDataAdapter(cmdSql)
						dtItems = New clsDtItems
						
						daSql.Fill(dtItems)
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

#End Region ' Get data table Items

#Region "Get a DataSet from table Items"

	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <returns>Returns a strongly-typed DataSet</returns>
	Friend Shared Function GetDataSet() As clsDsItems
		' Fills a new clsDsItems with every row of Items and returns the whole DataSet instead of
		' a single table.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						' Fill writes into the DataSet table named "Items". With the adapter's
						' default settings, it creates that table if the DataSet has none by that
						' name.
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			' Returned after the connection closes; the DataSet is disconnected from the database.
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Same as GetDataSet, with the validated ORDER BY appended.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsItems
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				' CheckOrderBy runs while the command text is built, so invalid sort text fails
				' before the query runs.
				Using cmdSql As New SqlCommand(strSelect & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' <para>Get a strongly-typed DataSource from table Items</para>
	''' </summary>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetDataSet(ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' Equality filter built from the parameters, with the results loaded into the DataSet's
		' Items table.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			' No parameters means no WHERE clause, so every row is loaded.
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Equality filter plus validated sort, loaded into a new clsDsItems.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				' The WHERE clause comes before the ORDER BY in the text, as SQL requires.
				Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' <para>Get a strongly-typed DataSource from table Items</para>
	''' </summary>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' LIKE for String values and = for all others, loaded into a new clsDsItems.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					' The value is used as the LIKE pattern as it stands. % and _ in it act as
					' wildcards, so a literal underscore in a search value matches any single
					' character.
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' LIKE filter plus validated sort, loaded into a new clsDsItems.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				' The sort text passes CheckOrderBy before it is joined to the filter.
				Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get a strongly-typed DataSet from table Items
	''' </summary>
	''' <param name="guidID">ID</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSet(ByVal guidID As Guid) As clsDsItems
		' Key lookup loaded into a DataSet. The Items table holds the rows with that ID, or none
		' for an unknown ID.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					cmdSql.Parameters.AddWithValue("@ID", guidID)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Key lookup with a sort appended. The sort text is validated at run time, which is why
	''' strSelect is not a constant.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDsItems
		Try
			Dim strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					cmdSql.Parameters.AddWithValue("@ID", guidID)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get a strongly-typed DataRow from table Items
	''' </summary>
	''' <param name="guidID">ID</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetRecord(ByVal guidID As Guid) As clsDsItems
		' Returns a DataSet, not a row, and runs the same key query as GetDataSet(guidID); only
		' the error message text differs.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					cmdSql.Parameters.AddWithValue("@ID", guidID)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get a strongly-typed DataRow from table Items
	''' </summary>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetRecord(ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' Equality-filtered query loaded into a DataSet, the same work as GetDataSet with
		' parameters. Callers read the result's Items table.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get a strongly-typed DataRow from table Items
	''' </summary>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetRecordLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' LIKE-filtered query loaded into a DataSet, the same work as GetDataSetLike.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
					cmdSql.Parameters.AddRange(aspParams)
					Using daSql As New SqlDataAdapter(cmdSql)
						dsItems = New clsDsItems()
						
						daSql.Fill(dsItems, "Items")
				
					End Using
				End Using
				
				scConnection.Close()
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
#End Region ' Get a DataSet from table Items

#Region "Get data row Items, given a connection, optionally a transaction"

	''' <summary>
	''' Get data row Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection) As clsDrItems
		' First row of an unfiltered SELECT, read on the caller's connection, or Nothing when
		' Items is empty.
		Dim drItems As clsDrItems = Nothing
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			' There is no Open or Close here. Fill leaves an open connection open; given a closed
			' one, it opens it for the fill and closes it again.
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				Using daSql As New SqlDataAdapter(cmdSql)
					Using dtItems As New clsDtItems
						daSql.Fill(dtItems)
						If (0 < dtItems.Rows.Count) Then
							drItems = CType(dtItems.Rows(0), clsDrItems)
						End If
					End Using
				End Using
			End Using
			
			' The caller's connection is in the same state as before the call.
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			' On failure the caller's connection is also left as it was, since this method never
			' closes it.
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data row Items with conditions
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrItems
		' First row matching the equality filter, read on the caller's connection. The WHERE
		' clause is built from parameter names as in the overload with its own connection.
		Dim drItems As clsDrItems = Nothing
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			' An empty parameter list means no WHERE clause, so the first row of the whole table
			' comes back.
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			' No transaction is attached, so the connection must not have a pending local
			' transaction.
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					Using dtItems As New clsDtItems
						daSql.Fill(dtItems)
						If (0 < dtItems.Rows.Count) Then
							drItems = CType(dtItems.Rows(0), clsDrItems)
						End If
					End Using
				End Using
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data row Items with conditions
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrItems
		' First row matching the LIKE filter, read on the caller's connection. String values
		' become patterns, and every other value is compared with =.
		Dim drItems As clsDrItems = Nothing
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					' Wildcards such as % must already be part of the caller's value.
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					Using dtItems As New clsDtItems
						daSql.Fill(dtItems)
						If (0 < dtItems.Rows.Count) Then
							drItems = CType(dtItems.Rows(0), clsDrItems)
						End If
					End Using
				End Using
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data row Items data by key
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="guidID">key</param>
	''' <returns>clsDrItems</returns>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDrItems
		' Key lookup on the caller's connection; it returns Nothing when the ID is not found.
		Dim drItems As clsDrItems = Nothing
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					Using dtItems As New clsDtItems
						daSql.Fill(dtItems)
						If (0 < dtItems.Rows.Count) Then
							' The first row Fill produced for this key becomes the result.
							drItems = CType(dtItems.Rows(0), clsDrItems)
						End If
					End Using
				End Using
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection) As clsDtItems
		' Every row of Items, read through the caller's connection into a new typed table.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dtItems As clsDtItems
			
			' The command carries no transaction, so it needs a connection without a pending local
			' transaction.
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDtItems
		' Whole table sorted by the validated strOrderBy, on the caller's connection. As in every
		' Sort overload, strOrderBy is the first argument.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		' Equality-filtered table on the caller's connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
				' The caller's parameters are attached to this command and stay in its collection.
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		' Equality filter plus validated sort, on the caller's connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			' For "QtyOnHand ASC" and @IsInventoried, the text ends in WHERE [IsInventoried] =
			' @IsInventoried ORDER BY QtyOnHand ASC.
			Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		' LIKE filter for String values and = for others, on the caller's connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					' A String value of "%" matches every non-NULL value in that column, because
					' NULL never matches LIKE.
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		' LIKE filter plus validated sort, on the caller's connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDtItems
		' Key lookup on the caller's connection; an unknown ID gives an empty table.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDtItems
		' Key lookup plus validated sort, on the caller's connection.
		Try
			Dim strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection) As clsDsItems
		' Every row, read through the caller's connection into a new clsDsItems.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					' Loaded into the DataSet's Items table, which the adapter creates when it is
					' missing.
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDsItems
		' Whole table with validated sort, loaded into a new clsDsItems on the caller's
		' connection.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' Equality filter, loaded into a new clsDsItems on the caller's connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' Equality filter plus validated sort, loaded into a new clsDsItems on the caller's
		' connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' <para>Get a strongly-typed DataSource from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' LIKE filter, loaded into a new clsDsItems on the caller's connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' <para>Get a strongly-typed DataSource from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' LIKE filter plus validated sort, loaded into a new clsDsItems on the caller's
		' connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get a strongly-typed DataSet from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="guidID">ID</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDsItems
		' Key lookup, loaded into a new clsDsItems on the caller's connection.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get a strongly-typed DataSet from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="guidID">ID</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDsItems
		' Key lookup plus validated sort, loaded into a new clsDsItems on the caller's connection.
		Try
			Dim strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get a strongly-typed DataRow from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="guidID">ID</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal guidID As Guid) As clsDsItems
		' Same key query as GetDataSet with a connection, and it also returns the DataSet, not a
		' row.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get a strongly-typed DataRow from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' Equality-filtered DataSet on the caller's connection, the same work as GetDataSet with a
		' connection and parameters.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get a strongly-typed DataRow from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' LIKE-filtered DataSet on the caller's connection, the same work as GetDataSetLike with a
		' connection.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get data row Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDrItems
		' First row of an unfiltered SELECT, read inside the caller's transaction, so rows that
		' transaction has added or changed but not yet committed are visible.
		Dim drItems As clsDrItems = Nothing
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			' stTransaction must be active and belong to scConnection, otherwise SqlClient refuses
			' the command.
			Using cmdSql As New SqlCommand(strSelect, scConnection, stTransaction)
				Using daSql As New SqlDataAdapter(cmdSql)
					Using dtItems As New clsDtItems
						daSql.Fill(dtItems)
						If (0 < dtItems.Rows.Count) Then
							drItems = CType(dtItems.Rows(0), clsDrItems)
						End If
					End Using
				End Using
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			' The transaction is still active after a failure, because this method neither commits
			' nor rolls back.
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data row Items with conditions
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDrItems
		' First row matching the equality filter, read within the caller's transaction.
		Dim drItems As clsDrItems = Nothing
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			' With no parameters there is no WHERE clause, and the first row of the whole table
			' comes back.
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					Using dtItems As New clsDtItems
						daSql.Fill(dtItems)
						If (0 < dtItems.Rows.Count) Then
							drItems = CType(dtItems.Rows(0), clsDrItems)
						End If
					End Using
				End Using
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data row Items with conditions
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDrItems
		' First row matching the LIKE filter, read within the caller's transaction.
		Dim drItems As clsDrItems = Nothing
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					Using dtItems As New clsDtItems
						daSql.Fill(dtItems)
						If (0 < dtItems.Rows.Count) Then
							drItems = CType(dtItems.Rows(0), clsDrItems)
						End If
					End Using
				End Using
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data row Items data by key
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="guidID">key</param>
	''' <returns>clsDrItems</returns>
	Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDrItems
		' Key lookup within the caller's transaction, so it finds a row this same transaction
		' inserted before its commit.
		Dim drItems As clsDrItems = Nothing
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Using cmdSql As New SqlCommand(strSelect, scConnection, stTransaction)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					Using dtItems As New clsDtItems
						daSql.Fill(dtItems)
						If (0 < dtItems.Rows.Count) Then
							drItems = CType(dtItems.Rows(0), clsDrItems)
						End If
					End Using
				End Using
			End Using
			
			Return drItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataRow: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtItems
		' Every row, read within the caller's transaction into a new typed table.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection, stTransaction)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					' The connection is already open with its transaction, so Fill neither opens
					' nor closes it.
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDtItems
		' Whole table with validated sort, within the caller's transaction.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection, stTransaction)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		' Equality-filtered table within the caller's transaction.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		' Equality filter plus validated sort, within the caller's transaction.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		' LIKE filter within the caller's transaction.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtItems
		' LIKE filter plus validated sort, within the caller's transaction.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDtItems
		' Key lookup returned as a table, within the caller's transaction.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection, stTransaction)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get data table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <returns>dtItems</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDtItems
		' Key lookup plus validated sort, within the caller's transaction.
		Try
			Dim strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID ORDER BY " & CheckOrderBy(strOrderBy)
			
			Dim dtItems As clsDtItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection, stTransaction)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dtItems = New clsDtItems
					
					daSql.Fill(dtItems)
	
				End Using
			End Using
			
			Return dtItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataTable: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsItems
		' Every row, loaded into a new clsDsItems within the caller's transaction.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection, stTransaction)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsItems
		' Whole table with validated sort, loaded into a new clsDsItems within the transaction.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection, stTransaction)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' Equality filter, loaded into a new clsDsItems within the transaction.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' <para>Get a strongly-typed DataSet from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' Equality filter and validated sort, loaded into a new clsDsItems within the transaction.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' <para>Get a strongly-typed DataSource from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' LIKE filter, loaded into a new clsDsItems within the transaction.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' <para>Get a strongly-typed DataSource from table Items</para>
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' LIKE filter and validated sort, loaded into a new clsDsItems within the transaction.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere & " ORDER BY " & CheckOrderBy(strOrderBy), scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get a strongly-typed DataSet from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="guidID">ID</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDsItems
		' Key lookup, loaded into a new clsDsItems within the transaction.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection, stTransaction)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetDataSet: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get a strongly-typed DataSet from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="guidID">ID</param>
	''' <returns>Returns a strongly-typed DataSource</returns>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDsItems
		' Same key query as the transactional GetDataSet, and it also returns the DataSet.
		Try
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items] WHERE [ID] = @ID"
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect, scConnection, stTransaction)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Get a strongly-typed DataRow from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' Equality-filtered DataSet within the transaction, the same work as the transactional
		' GetDataSet with parameters.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Get a strongly-typed DataRow from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="aspParams">Condition fields</param>
	''' <returns>Return a strongly-typed DataSet</returns>
	Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsItems
		' LIKE-filtered DataSet within the transaction, the same work as the transactional
		' GetDataSetLike.
		Try
			Dim colParams As New List(Of String)
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName], [Description], [QtyOnHand], [SellPrice], [IsInventoried] FROM [Items]"
			Dim strWhere As String = ""
			For Each spItem As SqlParameter In aspParams
				If Not spItem.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spItem.ParameterName)
				End If
				'   : [key] = @key
				If TypeOf (spItem.Value) Is String Then
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] LIKE " & spItem.ParameterName)
				Else
					colParams.Add("[" & spItem.ParameterName.Trim("@"c) & "] = " & spItem.ParameterName)
				End If
			Next
			If (0 < colParams.Count) Then
				strWhere = " WHERE " & Join(colParams.ToArray, " AND ")
			End If
			
			Dim dsItems As clsDsItems
			
			Using cmdSql As New SqlCommand(strSelect & strWhere, scConnection, stTransaction)
				cmdSql.Parameters.AddRange(aspParams)
				Using daSql As New SqlDataAdapter(cmdSql)
					dsItems = New clsDsItems()
					
					daSql.Fill(dsItems, "Items")
	
				End Using
			End Using
			
			Return dsItems
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.GetRecord: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
#End Region ' Get data row Items, given a connection, optionally a transaction

#Region "Delete record from table Items"

	''' <summary>
	''' Delete record from table Items
	''' </summary>
	''' <param name="guidID">Condition fields</param>
	Friend Shared Sub Delete(ByVal guidID As Guid)
		' Deletes the rows with this ID on a connection of its own, and the delete commits at
		' once. An ID that matches nothing deletes nothing and raises no error, because the
		' affected count is not checked.
		Try
			Const strDelete As String = "DELETE FROM [Items] WHERE [ID] = @ID"
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				
				Using cmdSql As New SqlCommand(strDelete, scConnection)
					' AddWithValue types @ID as UniqueIdentifier from the Guid.
					cmdSql.Parameters.AddWithValue("@ID", guidID)
					cmdSql.ExecuteNonQuery()
				End Using
				
				scConnection.Close()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Delete: Error deleting data from table ""Items"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Delete record from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	''' <param name="guidID">Condition fields</param>
	Friend Shared Sub Delete(ByVal scConnection As SqlConnection, ByVal guidID As Guid)
		' Delete on the caller's open connection with no transaction attached. The connection
		' stays open afterwards.
		Try
			Const strDelete As String = "DELETE FROM [Items] WHERE [ID] = @ID"
			Using cmdSql As New SqlCommand(strDelete, scConnection)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Delete: Error deleting data from table ""Items"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Delete record from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and enlisted in a transaction</param>
	''' <param name="stTransaction">Transaction in which this connection is enlisted in</param>
	''' <param name="guidID">Condition fields</param>
	Friend Shared Sub Delete(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid)
		' Delete inside the caller's transaction, so the row comes back if the caller rolls back.
		Try
			Const strDelete As String = "DELETE FROM [Items] WHERE [ID] = @ID"
			Using cmdSql As New SqlCommand(strDelete, scConnection, stTransaction)
				cmdSql.Parameters.AddWithValue("@ID", guidID)
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbItems.Delete: Error deleting data from table ""Items"": " & ex.Message, ex)
		End Try
	End Sub
	
#End Region ' Delete record from table Items

	''' <summary>
	''' Get Item list 
	''' </summary>
	Friend Shared Function GetItemList() As DataTable
		' Returns an untyped DataTable named Items with six columns; IsInventoried is not
		' selected. The table starts without a schema, so Fill creates its columns from the names
		' and types in the query result.
		Try
			Dim dtItems As DataTable
			
			Const strSelect As String = "SELECT [ID], [ItemNumber], [ItemName]," & _
				" [Description], [QtyOnHand], [SellPrice] FROM [Items]"
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()
				Using cmdSql As New SqlCommand(strSelect, scConnection)
					Using daSql As New SqlDataAdapter(cmdSql)
						' A plain DataTable instead of clsDtItems, so rows are read by column
						' name, as in row("ItemName"), and DBNull comes back as a value instead of
						' raising StrongTypingException.
						dtItems = New DataTable("Items")
						daSql.Fill(dtItems)
					End Using
				End Using
				scConnection.Close()
			End Using
			
			Return dtItems
			
		Catch ex As Exception
			' This method has only one catch, so exceptions of every type are wrapped here.
			Throw New ApplicationException("clsDbItems.GetItemList: Error retrieving data from table ""Items"": " & ex.Message, ex)
		End Try
	End Function
	
	''' <summary>
	''' Delete all record from table Items
	''' </summary>
	''' <param name="scConnection">SqlConnection. It must be valid and open</param>
	Friend Shared Sub DeleteAll(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction)
		' Removes every row of Items inside the caller's transaction, and a rollback by the caller
		' restores them. The number of rows deleted is not reported.
		Try
			Const strDelete As String = "DELETE FROM [Items]"
			' The transaction must be active and started on scConnection.
			Using cmdSql As New SqlCommand(strDelete, scConnection, stTransaction)
				cmdSql.ExecuteNonQuery()
			End Using
			
		Catch ex As Exception
			' As in GetItemList, a single catch wraps exceptions of every type.
			Throw New ApplicationException("clsDbItems.DeleteAll: Error deleting data from table ""Items"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Accepts only column names, brackets, commas, dots and sort keywords in an ORDER BY clause
	''' </summary>
	Private Shared Function CheckOrderBy(ByVal strOrderBy As String) As String
		' The pattern admits only a comma-separated list of column names, each plain or in
		' square brackets, optionally dotted, and optionally followed by ASC or DESC. For
		' example, "[ItemName] DESC, QtyOnHand" passes, while "LEN(ItemName)" is rejected for
		' its parentheses. Because the whole list is optional, both Nothing and "" pass this
		' check. The caller then sends a bare ORDER BY, which the server refuses.
		Dim strName As String = "(?:\[[\w\s]+\]|\w+)(?:\.(?:\[[\w\s]+\]|\w+))*"
		' Each term may have whitespace around it, so " ItemName  ASC " is accepted and passed on
		' with its spaces. Bracketed names may contain spaces, so "[Item Name]" passes, but any
		' other punctuation inside the brackets fails.
		Dim strTerm As String = "\s*" & strName & "(?:\s+(?:ASC|DESC))?\s*"
		' IgnoreCase admits asc or Desc as well as ASC and DESC. The ^ and $ anchors force the
		' whole text to match, so a valid list followed by a semicolon, a comment marker or a
		' second statement is rejected.
		If (strOrderBy IsNot Nothing) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^(?:" & strTerm & "(?:," & strTerm & ")*)?$", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
			' The message includes the rejected text, and callers see it wrapped inside their own
			' ApplicationException.
			Throw New ApplicationException("Invalid ORDER BY clause: " & strOrderBy)
		End If
		' Returns the input unchanged instead of a rebuilt clause, so callers concatenate exactly
		' the text that was checked.
		Return strOrderBy
	End Function

End Class
