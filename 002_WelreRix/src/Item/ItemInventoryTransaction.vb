' Routes inventory transaction requests to one of four ACELibrary business objects (transfer,
' facility transfer, adjustment, exchange reservations) according to the integer
' ItemTransactionTypeID. Searches go through mBusinessObject, while reads pick a business object
' by the sign of the ID or by the type stored on the loaded header. Inserts and updates read the
' type from the incoming XML, rename its three generic element names to that kind's aliases,
' retarget the single relation and the schema file, then validate and save. GetDataSet changes the
' relation, schema file name and lookup list on the instance, so each write call leaves them set
' for the kind it handled.
Imports System.IO
Imports System.Xml
Imports ACELibrary.Item

Namespace Item
Public Class ItemInventoryTransaction
    Inherits WelreRix.Base.BaseIntegrationObject

    ''' <summary>
    ''' Element names as callers send them: the object wrapper, the header and the line. Index x of
    ''' each alias array below replaces index x here, so all four arrays must keep the same length
    ''' and order.
    ''' </summary>
    Private m_RealTables() As String = {"ItemInventoryTransactionObject", "ItemInventoryTransaction", "ItemInventoryTransactionLine"}
    ''' <summary>
    ''' Shared by transfer and facility-transfer types; the header and line names match the paths of
    ''' the transfer lookup columns added in the constructor.
    ''' </summary>
    Private m_TransferAliases() As String = {"ItemInventoryTransferObject", "ItemInventoryTransfer", "ItemInventoryTransferLine"}
    Private m_AdjustmentAliases() As String = {"ItemInventoryAdjustmentObject", "ItemInventoryAdjustment", "ItemInventoryAdjustmentItem"}
    Private m_ExchangeAliases() As String = {"ItemInventoryExchangeObject", "ItemInventoryExchange", "ItemInventoryExchangeItem"}
    ''' <summary>
    ''' Type ID sets that decide routing. No type appears in two sets, so the order in which the
    ''' sets are tested never changes the outcome, and an ID outside all four is rejected by Insert
    ''' and Update.
    ''' </summary>
    Private m_TransferTypes() As Integer = {3, 4, 5, 7, 8, 9, 17}
    Private m_FacilityTransferTypes() As Integer = {23}
    Private m_AdjustmentTypes() As Integer = {11}
    Private m_ExchangeTypes() As Integer = {22}

    ''' <summary>
    ''' One business object per kind, each opened in the constructor with the connection's user name
    ''' and connection string; every read and write here except Search goes through them.
    ''' </summary>
    Private m_TransferBO As ACELibrary.Item.ItemTransfer
    Private m_AdjustmentBO As ACELibrary.Item.ItemAdjustment
    Private m_ExchangeBO As ACELibrary.Item.ItemExchangeReservations
    Private m_FacilityTransferBO As ACELibrary.Item.ItemFacilityTransfer

    Public Sub New()

        BusinessObjectType = GetType(ACELibrary.Item.ItemTransactionSearch)

        m_TransferBO = New ACELibrary.Item.ItemTransfer(Connection.BrivoRixUserName, Connection.ConnectionString)
        m_AdjustmentBO = New ACELibrary.Item.ItemAdjustment(Connection.BrivoRixUserName, Connection.ConnectionString)
        m_ExchangeBO = New ACELibrary.Item.ItemExchangeReservations(Connection.BrivoRixUserName, Connection.ConnectionString)
        m_FacilityTransferBO = New ACELibrary.Item.ItemFacilityTransfer(Connection.BrivoRixUserName, Connection.ConnectionString)

        ' Ties the wrapper to the header on TransactionID using the generic names; GetDataSet
        ' renames both table names in place to the kind's aliases, so Relations(0) must remain
        ' this relation.
        Dim rel As New Relation("ItemInventoryTransactionLine")
        rel.ParentColumns.Add(New RelationColumn(m_RealTables(0), "TransactionID"))
        rel.ChildColumns.Add(New RelationColumn(m_RealTables(1), "TransactionID"))
        Me.Relations.Add(rel)

        'GetSchemaDataSet boilerplate requirements- provide details of what constitutes a lookup column
        'ItemInventoryTransfer
        LookupColumns.Add(New LookupColumn("TRANSACTIONTYPE", "//ItemInventoryTransfer/ItemTransactionTypeID"))
        ' This transfer location entry uses the all-locations list; transfer writes append a
        ' second, per-type entry for the same path in GetDataSet.
        LookupColumns.Add(New LookupColumn("ITEMLOCATION-ALL", "//ItemInventoryTransfer/ItemLocationID"))
        LookupColumns.Add(New LookupColumn("SHIPPINGAGENT", "//ItemInventoryTransfer/ShippingAgent"))
        LookupColumns.Add(New LookupColumn("ITEMCLASSIFICATION", "//ItemInventoryTransfer/ItemClassificationID"))

        'ItemInventoryTransferLine
        LookupColumns.Add(New LookupColumn("TRANSACTIONTYPE", "//ItemInventoryTransferLine/ItemTransactionTypeID"))
        LookupColumns.Add(New LookupColumn("ITEMCLASSIFICATION", "//ItemInventoryTransferLine/ItemClassificationID"))
        LookupColumns.Add(New LookupColumn("PRICEUNIT", "//ItemInventoryTransferLine/UnitID"))
        LookupColumns.Add(New LookupColumn("SUPPLIER", "//ItemInventoryTransferLine/SupplierID"))

        'ItemInventoryAdjustment
        LookupColumns.Add(New LookupColumn("TRANSACTIONTYPE", "//ItemInventoryAdjustment/ItemTransactionTypeID"))
        LookupColumns.Add(New LookupColumn("ITEMLOCATION-ALL", "//ItemInventoryAdjustment/ItemLocationID"))

        'ItemInventoryAdjustmentItem
        LookupColumns.Add(New LookupColumn("TRANSACTIONTYPE", "//ItemInventoryAdjustmentItem/ItemTransactionTypeID"))
        LookupColumns.Add(New LookupColumn("ITEMLOCATION-ALL", "//ItemInventoryAdjustmentItem/ItemLocationID"))
        LookupColumns.Add(New LookupColumn("ITEMCLASSIFICATION", "//ItemInventoryAdjustmentItem/ItemClassificationID"))
        LookupColumns.Add(New LookupColumn("COSTCODE", "//ItemInventoryAdjustmentItem/CostCodeID"))
        LookupColumns.Add(New LookupColumn("PRICEUNIT", "//ItemInventoryAdjustmentItem/UnitID"))
        LookupColumns.Add(New LookupColumn("SUPPLIER", "//ItemInventoryAdjustmentItem/SupplierID"))

        'ItemInventoryExchange
        LookupColumns.Add(New LookupColumn("TRANSACTIONTYPE", "//ItemInventoryExchange/ItemTransactionTypeID"))

        'ItemInventoryExchangeItem
        LookupColumns.Add(New LookupColumn("TRANSACTIONTYPE", "//ItemInventoryExchangeItem/ItemTransactionTypeID"))
        LookupColumns.Add(New LookupColumn("ITEMLOCATION-ALL", "//ItemInventoryExchangeItem/ItemLocationID"))
        LookupColumns.Add(New LookupColumn("ITEMCLASSIFICATION", "//ItemInventoryExchangeItem/ItemClassificationID"))
        LookupColumns.Add(New LookupColumn("COSTCODE", "//ItemInventoryExchangeItem/CostCodeID"))
        LookupColumns.Add(New LookupColumn("PRICEUNIT", "//ItemInventoryExchangeItem/UnitID"))
        LookupColumns.Add(New LookupColumn("SUPPLIER", "//ItemInventoryExchangeItem/SupplierID"))

    End Sub

    ''' <summary>
    ''' Shorthand search by transaction ID, name and type; everything else takes the full overload's
    ''' defaults, including blank dates, which that overload turns into a window from 30 days back
    ''' to 7 days ahead.
    ''' </summary>
    Overloads Function Search(ByVal BusinessObjectID As Integer, _
                              ByVal Name As String, _
                              ByVal transactionTypeId As Integer, _
                              Optional ByVal RowCount As Integer = 1000) As XmlDocument
        Return Search(BusinessObjectID, 0, Name, 0, Nothing, Nothing, 0, 0, 2, "*", 0, "*", transactionTypeId, 0, False, RowCount)
    End Function

    Overloads Function Search(Optional ByVal TransactionID As Integer = 0, _
                              Optional ByVal ItemID As Integer = 0, _
                              Optional ByVal Name As String = "*", _
                              Optional ByVal SectionTypeID As Integer = 0, _
                              Optional ByVal FromDate As Date = Nothing, _
                              Optional ByVal ToDate As Date = Nothing, _
                              Optional ByVal ContractID As Integer = 0, _
                              Optional ByVal PhaseID As Integer = 0, _
                              Optional ByVal TransactionStatus As Integer = 2, _
                              Optional ByVal SectionSize As String = "*", _
                              Optional ByVal ItemTypeID As Integer = 0, _
                              Optional ByVal ItemName As String = "*", _
                              Optional ByVal TransactionTypeID As Integer = -1, _
                              Optional ByVal WorkOrderID As Integer = 0, _
                              Optional ByVal ShowOpenTransactionsOnly As Boolean = False, _
                              Optional ByVal RowCount As Integer = 1000) _
                              As XmlDocument

        Dim xmlDoc As New XmlDocument
        Dim params() As Object
        'No date has input from the field equipment then if there is no date selected yet from the Client
        'Then use the net 30 days from previous method in Backend

        If FromDate = Nothing Then
            ' A Date left at Nothing equals Date.MinValue, so an omitted FromDate becomes today
            ' minus 30 days; with ToDate below, a call made on day D searches D-30 through D+7.
            FromDate = Now.Date.AddDays(-30)
        End If


        If ToDate = Nothing Then
            ToDate = Now.Date.AddDays(+7)
        End If

        ' The array is positional: RowCount leads and TransactionID sits near the end, unlike the
        ' signature, so reordering it changes which filter each value reaches.
        params = {RowCount, ItemID, Name, SectionTypeID, FromDate, ToDate, ContractID, PhaseID, _
                  TransactionStatus, SectionSize, ItemTypeID, ItemName, TransactionTypeID, TransactionID, WorkOrderID, _
                    ShowOpenTransactionsOnly}
        ' GetXml carries data only, without a schema, unlike GetByID's output.
        xmlDoc.LoadXml(mBusinessObject.Search(params).GetXml())

        Return xmlDoc
    End Function

    ''' <summary>
    ''' Returns Nothing when GetByIDDataset resolves no dataset, otherwise the dataset as XML with
    ''' its inline schema.
    ''' </summary>
    Public Overrides Function GetByID(ByVal BusinessObjectID As Integer) As System.Xml.XmlDocument

        Dim xmlDoc As New XmlDocument
        Dim ds As New DataSet
        ds = GetByIDDataset(BusinessObjectID)
        If ds Is Nothing Then
            Return Nothing
        End If

        xmlDoc.LoadXml(GetByIDDataset(BusinessObjectID).GetXml)

        Dim myWriter As New StringWriter()
        ' WriteSchema puts the XSD ahead of the data, and this content replaces whatever the
        ' document held before.
        ds.WriteXml(myWriter, XmlWriteMode.WriteSchema)
        xmlDoc.LoadXml(myWriter.ToString())
        Return xmlDoc

    End Function

    ''' <summary>
    ''' A negative ID asks for an empty template of transaction type Abs(ID): -11 loads an
    ''' adjustment through GetByID(0), -23 a facility transfer, while -6 matches no set and returns
    ''' Nothing. Zero or a positive ID is treated as a stored transaction.
    ''' </summary>
    Function GetByIDDataset(ByVal BusinessObjectID As Integer) As DataSet

        Dim ds As DataSet
        If BusinessObjectID < 0 Then
            If Array.IndexOf(m_AdjustmentTypes, Math.Abs(BusinessObjectID)) > -1 Then
                ds = m_AdjustmentBO.GetByID(0)
            ElseIf Array.IndexOf(m_ExchangeTypes, Math.Abs(BusinessObjectID)) > -1 Then
                ds = m_ExchangeBO.GetByID(0, False)
            ElseIf Array.IndexOf(m_FacilityTransferTypes, Math.Abs(BusinessObjectID)) > -1 Then
                ds = m_FacilityTransferBO.GetByID(0, False)
            ElseIf Array.IndexOf(m_TransferTypes, Math.Abs(BusinessObjectID)) > -1 Then
                ds = m_TransferBO.GetByID(0, False)
            Else
                Return Nothing
            End If
        Else

            ' Stored records are first read through the transfer object; the first header row's
            ' ItemTransactionTypeID decides whether the same ID is reloaded through the adjustment
            ' or exchange object. Transfer and facility-transfer types, an empty result and any
            ' other type keep this first read.
            ds = m_TransferBO.GetByID(BusinessObjectID)
            If ds IsNot Nothing Then
                If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then

                    If Array.IndexOf(m_AdjustmentTypes, ds.Tables(0).Rows(0)("ItemTransactionTypeID")) > -1 Then
                        ds = m_AdjustmentBO.GetByID(BusinessObjectID)

                    ElseIf Array.IndexOf(m_ExchangeTypes, ds.Tables(0).Rows(0)("ItemTransactionTypeID")) > -1 Then
                        ds = m_ExchangeBO.GetByID(BusinessObjectID)

                    End If
                End If
            End If
        End If

        ' Metadata defaults are applied before the meta tables are removed, on whichever dataset
        ' was chosen above.
        ApplyMetaDataDefaults(ds)
        RemoveMetaTables(ds)
        Return ds

    End Function

    ''' <summary>
    ''' LoadXml raises XmlException on malformed input before any routing happens.
    ''' </summary>
    Overrides Function Insert(ByVal xmlString As String) As Integer
        Dim xmlDoc As New XmlDocument
        xmlDoc.LoadXml(xmlString)
        Return Insert(xmlDoc)
    End Function

    Overrides Function Insert(ByVal xmlDocument As XmlDocument) As Integer

        Dim node As XmlNode

        ' Remember that we're passing a reference to the request
        ' So I need to match the components that are altered on the business object
        node = xmlDocument.SelectSingleNode("//ItemTransactionTypeID")

        ' The first ItemTransactionTypeID element in document order, header or line, decides the
        ' route. Missing, non-integer and unsupported values each raise a different exception
        ' before anything is written.
        If node IsNot Nothing Then
            Dim lItemTransactionType As Integer
            If Integer.TryParse(node.InnerText, lItemTransactionType) Then
                If Array.IndexOf(m_TransferTypes, lItemTransactionType) > -1 OrElse Array.IndexOf(m_AdjustmentTypes, lItemTransactionType) > -1 OrElse Array.IndexOf(m_ExchangeTypes, lItemTransactionType) > -1 OrElse Array.IndexOf(m_FacilityTransferTypes, lItemTransactionType) > -1 Then
                    ' GetDataSet must run before Validate: it rewrites xmlDocument itself to the
                    ' alias element names and sets the schema file and relation for this kind, so
                    ' validation sees the renamed document. The caller's document stays renamed
                    ' afterwards.
                    Dim ds As DataSet = GetDataSet(xmlDocument, lItemTransactionType)
                    If Not Validate(xmlDocument) Then
                        ' -1 signals failed validation; nothing has been saved at this point.
                        Return -1
                    End If
                    If Array.IndexOf(m_TransferTypes, lItemTransactionType) > -1 Then
                        Return m_TransferBO.Insert(ds)
                    ElseIf Array.IndexOf(m_FacilityTransferTypes, lItemTransactionType) > -1 Then
                        Return m_FacilityTransferBO.Insert(ds)
                    ElseIf Array.IndexOf(m_AdjustmentTypes, lItemTransactionType) > -1 Then
                        Return m_AdjustmentBO.Insert(ds)
                    Else

                        ' Only exchange type 22 reaches here, because the outer test already
                        ' rejected every type outside the four sets.
                        Return m_ExchangeBO.Insert(ds)

                    End If
                Else
                    Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}] for Object Property [{2}]={3}", System.Reflection.MethodInfo.GetCurrentMethod(), ToString, node.Name, lItemTransactionType))
                End If
            Else
                Throw New Exception(String.Format("Method [{0}] of Class [{1}] could not be called as Object Property [{2}] is invalid", System.Reflection.MethodInfo.GetCurrentMethod(), ToString, node.Name))
            End If
        Else
            Throw New Exception(String.Format("Method [{0}] of Class [{1}] could not be called as Object Property [{2}] was not specified", System.Reflection.MethodInfo.GetCurrentMethod(), ToString, "ItemTransactionTypeID"))
        End If

    End Function
    ''' <summary>
    ''' Renames the generic elements to the aliases of the type's kind, points the relation and
    ''' schema file at that kind, and returns a DataSet read from the renamed XML, which also
    ''' replaces the content of xmlDocument.
    ''' </summary>
    Private Function GetDataSet(ByRef xmlDocument As XmlDocument, ByVal TransactionType As Integer) As DataSet
        'Need to manipulate the XML so to map to the original BusinessObject Tables correctly
        'and then reverse the effect before returning the DataSet

        Dim xmlValue As String = xmlDocument.InnerXml
        Dim ds As New DataSet

        If Array.IndexOf(m_TransferTypes, TransactionType) > -1 OrElse Array.IndexOf(m_FacilityTransferTypes, TransactionType) > -1 Then
            For x As Integer = 0 To m_RealTables.Length - 1
                ' Each name is replaced in its open, self-closing and close forms with the
                ' brackets included, so ItemInventoryTransaction never matches inside
                ' ItemInventoryTransactionObject; for type 3, <ItemInventoryTransactionLine>
                ' becomes <ItemInventoryTransferLine>. A tag with attributes or inner whitespace
                ' is not matched and keeps its generic name.
                xmlValue = xmlValue.Replace("<" & Me.m_RealTables(x) & ">", "<" & Me.m_TransferAliases(x) & ">").Replace("<" & Me.m_RealTables(x) & "/>", "<" & Me.m_TransferAliases(x) & "/>").Replace("</" & Me.m_RealTables(x) & ">", "</" & Me.m_TransferAliases(x) & ">")
            Next

            ' The relation instance persists between calls, so every branch resets both table
            ' names instead of relying on an earlier call.
            Me.Relations(0).ParentColumns(0).TableName = Me.m_TransferAliases(0)
            Me.Relations(0).ChildColumns(0).TableName = Me.m_TransferAliases(1)
            XSDSchemaFileName = "Item\ItemTransfer.xsd"

            ' Keeps at most one appended transfer location lookup, since the previous call's entry
            ' is last and gets replaced. On the first transfer call the last entry is the exchange
            ' supplier lookup, so nothing is removed; the constructor's own entry for this path at
            ' index 1 stays.
            If LookupColumns.Item(LookupColumns.Count - 1).NodeName = "//ItemInventoryTransfer/ItemLocationID" Then
                LookupColumns.RemoveAt(LookupColumns.Count - 1)
            End If
            ' Types 3, 5, 7 and 8 narrow the location list to one location kind; 4, 9, 17 and
            ' facility type 23 fall to Case Else and list all locations.
            Select Case TransactionType
                Case 3
                    'From Storage
                    LookupColumns.Add(New LookupColumn("ITEMLOCATION-STORAGE", "//ItemInventoryTransfer/ItemLocationID"))
                Case 5
                    'From Work Shop
                    LookupColumns.Add(New LookupColumn("ITEMLOCATION-WORKSHOP", "//ItemInventoryTransfer/ItemLocationID"))
                Case 7
                    'From ERestion Site
                    LookupColumns.Add(New LookupColumn("ITEMLOCATION-ERESTIONSITE", "//ItemInventoryTransfer/ItemLocationID"))
                Case 8
                    'From Sub-Contractor
                    LookupColumns.Add(New LookupColumn("ITEMLOCATION-SUBCONTRACTOR", "//ItemInventoryTransfer/ItemLocationID"))
                Case Else
                    'Show All Locations
                    LookupColumns.Add(New LookupColumn("ITEMLOCATION-ALL", "//ItemInventoryTransfer/ItemLocationID"))
            End Select

        ElseIf Array.IndexOf(m_AdjustmentTypes, TransactionType) > -1 Then
            ' The line table becomes ItemInventoryAdjustmentItem, matching the adjustment lookup
            ' paths; no location lookup is swapped for this kind.
            For x As Integer = 0 To m_RealTables.Length - 1
                xmlValue = xmlValue.Replace("<" & Me.m_RealTables(x) & ">", "<" & Me.m_AdjustmentAliases(x) & ">").Replace("<" & Me.m_RealTables(x) & "/>", "<" & Me.m_AdjustmentAliases(x) & "/>").Replace("</" & Me.m_RealTables(x) & ">", "</" & Me.m_AdjustmentAliases(x) & ">")
            Next
            Me.Relations(0).ParentColumns(0).TableName = Me.m_AdjustmentAliases(0)
            Me.Relations(0).ChildColumns(0).TableName = Me.m_AdjustmentAliases(1)
            XSDSchemaFileName = "Item\ItemAdjustment.xsd"
        Else
            ' Reached for any type outside the transfer, facility and adjustment sets; the callers
            ' only pass exchange type 22 here.
            For x As Integer = 0 To m_RealTables.Length - 1
                xmlValue = xmlValue.Replace("<" & Me.m_RealTables(x) & ">", "<" & Me.m_ExchangeAliases(x) & ">").Replace("<" & Me.m_RealTables(x) & "/>", "<" & Me.m_ExchangeAliases(x) & "/>").Replace("</" & Me.m_RealTables(x) & ">", "</" & Me.m_ExchangeAliases(x) & ">")
            Next
            Me.Relations(0).ParentColumns(0).TableName = Me.m_ExchangeAliases(0)
            Me.Relations(0).ChildColumns(0).TableName = Me.m_ExchangeAliases(1)
            XSDSchemaFileName = "Item\ItemExchange.xsd"
        End If

        ' Replacing the caller's document keeps it in step with the DataSet, so the validation
        ' that follows checks the renamed elements.
        xmlDocument.LoadXml(xmlValue)
        Dim reader As New StringReader(xmlValue)
        ' Tables take their names from the renamed elements, e.g. ItemInventoryTransfer and
        ' ItemInventoryTransferLine for a transfer.
        ds.ReadXml(reader)
        reader.Close()

        Return ds

    End Function
    ''' <summary>
    ''' LoadXml raises XmlException on malformed input before the XmlDocument overload runs.
    ''' </summary>
    Public Overrides Sub Update(ByVal xmlString As String)
        Dim xmlDoc As New XmlDocument
        xmlDoc.LoadXml(xmlString)
        Update(xmlDoc)
    End Sub

    Public Overrides Sub Update(ByVal xmlDocument As XmlDocument)

        Dim node As XmlNode

        ' Remember that we're passing a reference to the request
        ' So I need to match the components that are altered on the business object
        node = xmlDocument.SelectSingleNode("//ItemTransactionTypeID")

        ' Type lookup, routing and the three exceptions match Insert.
        If node IsNot Nothing Then
            Dim lItemTransactionType As Integer
            If Integer.TryParse(node.InnerText, lItemTransactionType) Then
                If Array.IndexOf(m_TransferTypes, lItemTransactionType) > -1 OrElse Array.IndexOf(m_AdjustmentTypes, lItemTransactionType) > -1 OrElse Array.IndexOf(m_ExchangeTypes, lItemTransactionType) > -1 OrElse Array.IndexOf(m_FacilityTransferTypes, lItemTransactionType) > -1 Then

                    Dim ds As DataSet = GetDataSet(xmlDocument, lItemTransactionType)
                    ' Unlike Insert, a document that fails validation ends the call with nothing
                    ' updated and no error or return value to signal it.
                    If Validate(xmlDocument) Then

                        ' Each branch returns after its update, so only one business object saves;
                        ' exchange is the fall-through case.
                        If Array.IndexOf(m_TransferTypes, lItemTransactionType) > -1 Then
                            m_TransferBO.Update(ds)
                            Return
                        End If

                        If Array.IndexOf(m_FacilityTransferTypes, lItemTransactionType) > -1 Then
                            m_FacilityTransferBO.Update(ds)
                            Return
                        End If

                        If Array.IndexOf(m_AdjustmentTypes, lItemTransactionType) > -1 Then
                            m_AdjustmentBO.Update(ds)
                            Return
                        End If

                        m_ExchangeBO.Update(ds)
                        Return

                    End If
                Else
                    Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}] for Object Property [{2}]={3}", System.Reflection.MethodInfo.GetCurrentMethod(), ToString, node.Name, lItemTransactionType))
                End If
            Else
                Throw New Exception(String.Format("Method [{0}] of Class [{1}] could not be called as Object Property [{2}] is invalid", System.Reflection.MethodInfo.GetCurrentMethod(), ToString, node.Name))
            End If
        Else
            Throw New Exception(String.Format("Method [{0}] of Class [{1}] could not be called as Object Property [{2}] was not specified", System.Reflection.MethodInfo.GetCurrentMethod(), ToString, "ItemTransactionTypeID"))
        End If

    End Sub

    ''' <summary>
    ''' Each of the four user-field members always throws NotSupportedException naming the method
    ''' and this instance's ToString, and the attributes hide them from IntelliSense and property
    ''' grids.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    <ComponentModel.Browsable(False)>
    Public Overrides Function GetUserFields() As System.Xml.XmlDocument
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodInfo.GetCurrentMethod(), ToString))
    End Function

    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    <ComponentModel.Browsable(False)>
    Public Overrides Sub UpdateUserFields(ByVal xmlDocument As System.Xml.XmlDocument)
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodInfo.GetCurrentMethod(), ToString))
    End Sub

    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    <ComponentModel.Browsable(False)>
    Public Overrides Function GetUserFieldData(ByVal BusinessObjectID As Integer) As System.Xml.XmlDocument
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodInfo.GetCurrentMethod(), ToString))
    End Function

    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    <ComponentModel.Browsable(False)>
    Public Overrides Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As XmlDocument)
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodInfo.GetCurrentMethod(), ToString))
    End Sub
End Class
End Namespace
