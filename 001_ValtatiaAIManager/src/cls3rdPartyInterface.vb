' Decides whether a notification about a sales invoice, purchase order or purchase order receipt
' should be queued as a data-sync row, and writes that row. ProcessObject first reads the StatusID
' and Name values from the object's XML. It then uses the event type and object kind to pick an
' object data type and decide whether to queue. If it queues, it refreshes a matching unprocessed
' row or inserts a new one. Database errors are returned through the ByRef message instead of
' being thrown, so the caller can tell a skipped object from a failed one.
Imports WelreRix
Imports WelreRix.Integration
Imports System.Xml

Public Class cls3rdPartyInterface

    Private m_Logging As clsLogging = Nothing


    Public Sub New(logger As clsLogging)
        m_Logging = logger
    End Sub

    ''' <summary>
    ''' Returns True only when a row was written. False with an empty strErrorMessage means the
    ''' object was deliberately skipped; False with a message means the database step threw.
    ''' </summary>
    Public Function ProcessObject(objNotificationEventType As NotificationEventType,
                                  objSystemObject As SystemObject,
                                  xmlObjectData As XmlDocument,
                                  ByRef strErrorMessage As String) As Boolean

        Dim bIsOK As Boolean = False
        Dim bProcess As Boolean = False
        Dim iStatusID As Integer = 0
        Dim eObjectDataType As clsIntegration.ObjectDataType
        Dim strObjectDataKey As String = ""

        ' The "//StatusID" query searches the whole document, so the first StatusID element
        ' anywhere is used. If the node is missing, iStatusID stays 0 and never passes the status
        ' checks below.
        Dim objXmlNode As XmlNode = xmlObjectData.DocumentElement.SelectSingleNode("//StatusID")
        If Not objXmlNode Is Nothing Then
            iStatusID = clsMethods.ParseInteger(objXmlNode.InnerText)
        End If

        objXmlNode = xmlObjectData.DocumentElement.SelectSingleNode("//Name")
        If Not objXmlNode Is Nothing Then
            strObjectDataKey = objXmlNode.InnerText
        End If

        ' Deletes are queued whatever their status or completion state.
        If objNotificationEventType = NotificationEventType.Delete Then
            bProcess = True
            Select Case objSystemObject
                Case SystemObject.SalesInvoice
                    eObjectDataType = clsIntegration.ObjectDataType.SalesInvoice
                Case SystemObject.PurchaseOrder
                    eObjectDataType = clsIntegration.ObjectDataType.PurchaseOrder
                Case SystemObject.PurchaseOrderReceipt
                    eObjectDataType = clsIntegration.ObjectDataType.PurchaseOrderReceipt
            End Select
        Else
            Select Case objSystemObject
                Case SystemObject.SalesInvoice
                    eObjectDataType = clsIntegration.ObjectDataType.SalesInvoice
                    ' Non-delete events are queued only at status ID 2. For example, an update
                    ' with StatusID 1 leaves bProcess False, and the method returns False with no
                    ' message.
                    If iStatusID = 2 Then bProcess = True
                Case SystemObject.PurchaseOrder
                    eObjectDataType = clsIntegration.ObjectDataType.PurchaseOrder
                    If iStatusID = 2 Then bProcess = True
                Case SystemObject.PurchaseOrderReceipt
                    Dim objXmlNode1 As XmlNode = xmlObjectData.DocumentElement.SelectSingleNode("//Complete")
                    eObjectDataType = clsIntegration.ObjectDataType.PurchaseOrderReceipt
                    ' Receipts ignore StatusID and are queued only when a Complete node's text is
                    ' exactly "1".
                    If Not objXmlNode1 Is Nothing AndAlso objXmlNode1.InnerText = "1" Then bProcess = True             ' Complete
            End Select
        End If

        Try
            If bProcess Then
                Dim lstSqlParams As New List(Of SqlClient.SqlParameter)
                lstSqlParams.Add(New SqlClient.SqlParameter("@InterfaceID", clsIntegration.AppInterface.BrivoRixToNetSuite))
                lstSqlParams.Add(New SqlClient.SqlParameter("@ObjectEventType", objNotificationEventType))
                lstSqlParams.Add(New SqlClient.SqlParameter("@ObjectDataType", eObjectDataType))
                lstSqlParams.Add(New SqlClient.SqlParameter("@ObjectDataKey", strObjectDataKey))
                lstSqlParams.Add(New SqlClient.SqlParameter("@IsProcessed", False))
                ' Looks for a pending row with the same interface, event type, object type and
                ' key, so repeated notifications for one object collapse into a single unprocessed
                ' row.
                Dim dtDataSyncsRecord As DataTable = clsDbDataSyncs.GetDataTable(lstSqlParams.ToArray())
                If dtDataSyncsRecord.Rows.Count > 0 Then
                    ' Only the first matching row is refreshed. Its failure fields are reset and
                    ' its XML is replaced, so the latest data is retried from a clean failure
                    ' count.
                    Dim iRowId As Guid = dtDataSyncsRecord.Rows.Item(0)("ID")
                    lstSqlParams = New List(Of SqlClient.SqlParameter)
                    lstSqlParams.Add(New SqlClient.SqlParameter("@IsFailed", False))
                    lstSqlParams.Add(New SqlClient.SqlParameter("@DateFailed", DBNull.Value))
                    lstSqlParams.Add(New SqlClient.SqlParameter("@NoOfFailed", 0))
                    lstSqlParams.Add(New SqlClient.SqlParameter("@XmlData", xmlObjectData.OuterXml))
                    clsDbDataSyncs.Update(iRowId, lstSqlParams.ToArray())
                Else
                    ' A new row starts with zero failures, not processed, not failed, and is
                    ' stamped with the current local time.
                    clsDbDataSyncs.Insert(clsIntegration.AppInterface.BrivoRixToNetSuite, objNotificationEventType, eObjectDataType, strObjectDataKey, xmlObjectData.OuterXml, 0, False, False, DateTime.Now, Nothing, Nothing, Nothing)
                End If

                bIsOK = True
            End If
        Catch objException As Exception
            ' The exception is swallowed here, and its text goes back to the caller, which marks
            ' the message as failed.
            strErrorMessage = objException.Message
            bIsOK = False
        End Try

        Return bIsOK

    End Function
End Class
