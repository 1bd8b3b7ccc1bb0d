' Runs as a Windows service that carries queued BrivoRix records into NetSuite and once a day
' copies NetSuite customers and vendors back into BrivoRix. OnStart loads settings and creates
' three timers but enables only a two-second one-shot timer. That timer builds the shared BrivoRix
' and NetSuite clients and only then enables the other two. The sync timer reads pending queue
' rows and passes sales invoices, purchase orders and purchase order receipts to handlers. Each
' handler adds, updates or deletes the NetSuite record, then marks the queue row processed, or
' failed with a raised failure count and a log entry. The download timer checks the clock on each
' tick and, at the configured minute once per day, sends batched customer and supplier additions
' and edits to BrivoRix.
Imports WelreRix
Imports Valtatia.AI.Manager.com.netsuite.webservices
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Xml
Imports System.Timers

''' <summary>
''' Service class whose fields are shared by the three timer handlers. Each handler disables its own
''' timer while it runs, so one timer's work never overlaps itself. The sync and download handlers
''' can still run at the same time on different timer threads.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class ValtatiaAIService
    Inherits System.ServiceProcess.ServiceBase

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Sync timer. Its interval is the configured number of seconds times 1000. Its handler turns
    ''' it off while it runs and turns it back on in Finally unless the service is stopping, so the
    ''' wait is counted from the end of each run.
    ''' </summary>
    Private WithEvents m_Timer As System.Timers.Timer
    ''' <summary>
    ''' One-shot start-up timer. It fires about two seconds after OnStart, and its handler disables
    ''' and disposes it before doing any work, so it never fires twice.
    ''' </summary>
    Private WithEvents m_TimerIniInterface As System.Timers.Timer
    ''' <summary>
    ''' Download check timer. It uses the same interval as the sync timer and only compares the
    ''' clock with the scheduled minute on each tick, so most ticks do nothing.
    ''' </summary>
    Private WithEvents m_TimerDownloadCustomerSupplier As System.Timers.Timer

    ''' <summary>
    ''' Schedule time compared as plain text with the current time formatted "hh:mm tt", so it must
    ''' be stored in exactly that form, for example "02:30 PM", or the download never runs.
    ''' </summary>
    Private m_strScheduleTimeCustomerSupplier As String

    ''' <summary>
    ''' Prefix put in front of most event log messages from this class.
    ''' </summary>
    Private m_strLoggingIniName As String = "ValtatiaAIService - "
    Private m_Logging As clsLogging
    Private m_strLoggingFolder As String
    Private m_strLoggingFileName As String = "Valtatia_AIService_Log"
    ''' <summary>
    ''' Set only by OnStop and read in the Finally blocks of the sync and download handlers, so
    ''' neither timer is turned back on after a stop.
    ''' </summary>
    Private m_blnServiceIsStopping = False
    ''' <summary>
    ''' Interval in seconds from settings, shared by the sync timer and the download check timer.
    ''' </summary>
    Private m_intScheduleIntervalInSecond As Integer
    ''' <summary>
    ''' Retry limit passed to the query that returns pending queue rows. Handlers store the row's
    ''' earlier failure count plus one each time a row fails.
    ''' </summary>
    Private m_intNoOfRetriesAllowed As Integer = 3
    ''' <summary>
    ''' BrivoRix interface built in IniBrivoRixNetSuiteVariables, started by the start-up timer
    ''' handler and stopped in OnStop. It stays Nothing when the BrivoRix-NetSuite interface setting
    ''' is off.
    ''' </summary>
    Private m_brivoRix As clsBrivoRixInterface
    ''' <summary>
    ''' Shared NetSuite client used by all three queue handlers. SetServicePreferences is called on
    ''' it before each lookup or write, and the values set there carry over to later calls until
    ''' changed.
    ''' </summary>
    Private m_netSuite As clsNetSuite
    ''' <summary>
    ''' Interface mapping rows for the BrivoRix-to-NetSuite interface, loaded once at start-up.
    ''' Mapping type 1 turns a cost code into a purchase item and type 2 into a sale item, so
    ''' mapping changes take effect only after a restart.
    ''' </summary>
    Private m_dtInterfaceMappings As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Standard designer dispose. The Finally makes sure the base class is disposed even if
    ''' disposing the container throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.ServiceName = "ValtatiaAIService"
    End Sub

    ''' <summary>
    ''' Must run before anything logs, because it creates m_Logging. OnStart calls it first. It also
    ''' loads the config option table that every GetConfigValue call in this class reads. The
    ''' download timer reloads that table on each tick.
    ''' </summary>
    Public Sub LoadLocalVariables()
        m_blnServiceIsStopping = False
        m_strLoggingFolder = g_strLoggingFolder
        m_Logging = New clsLogging(m_strLoggingFolder, m_strLoggingFileName)
        ' Interval in seconds, used for both repeating timers. A value of 60 becomes 60000 ms in
        ' OnStart.
        m_intScheduleIntervalInSecond = g_AppSettings.SyncServiceIntervalInSeconds
        m_strScheduleTimeCustomerSupplier = g_AppSettings.ScheduleTimeCustomerSupplier
        ' Global config option table holding subsidiary, department, location and custom field IDs
        ' used when building NetSuite records.
        g_dtConfigOption = clsDbConfigOptions.GetDataTable()
    End Sub
    ''' <summary>
    ''' Builds the BrivoRix and NetSuite clients from settings. Any exception is thrown on to the
    ''' start-up timer handler, which logs it. In that case the sync and download timers are never
    ''' enabled.
    ''' </summary>
    Public Sub IniBrivoRixNetSuiteVariables()
        Try
            ' Only mappings for the BrivoRixToNetSuite interface are kept, and the handlers look
            ' up cost codes in this table.
            m_dtInterfaceMappings = clsDbInterfaceMappings.GetDataTable(New SqlParameter("@InterfaceID", clsIntegration.AppInterface.BrivoRixToNetSuite))
            Dim strSQLDBNameBrivoRix As String = g_AppSettings.SQLDBNameBrivoRix
            Dim strSQLServerNameBrivoRix As String = g_AppSettings.SQLServerNameBrivoRix
            Dim blnSQLUseWindowAuthBrivoRix As Boolean = g_AppSettings.SQLUseWindowAuthBrivoRix
            Dim strSQLUserNameBrivoRix As String = g_AppSettings.SQLUserNameBrivoRix
            Dim strSQLUserPassBrivoRix As String = g_AppSettings.SQLUserPassBrivoRix
            Dim strSQLConnectionTimeOutBrivoRix As String = g_AppSettings.SQLConnectionTimeOutBrivoRix
            Dim strBrivoRixAdmin As String = g_AppSettings.SMUserName
            ' BrivoRix client built from the SQL connection settings and the configured admin user
            ' name. It is created here but started only by the start-up timer handler.
            m_brivoRix = New clsBrivoRixInterface(m_Logging, strSQLDBNameBrivoRix, strSQLServerNameBrivoRix, blnSQLUseWindowAuthBrivoRix, strSQLUserNameBrivoRix, strSQLUserPassBrivoRix, strSQLConnectionTimeOutBrivoRix, strBrivoRixAdmin)
            m_Logging.WriteEvent(m_strLoggingIniName & "Initializing BrivoRix Interface", EventLogEntryType.Information)


            ' NetSuite connection settings, covering token-based or email/password login. The same
            ' block is repeated in DownloadCustomer and DownloadSupplier, so a new connection
            ' setting has to be copied into all three places.
            Dim config As New clsNetSuiteAPIConfiguration
            config.NSApiUrl = g_AppSettings.NSApiUrl
            config.NSUseTBA = g_AppSettings.NSUseTBA
            config.NSConsumerKey = g_AppSettings.NSConsumerKey
            config.NSConsumerSecret = g_AppSettings.NSConsumerSecret
            config.NSTokenID = g_AppSettings.NSTokenID
            config.NSTokenSecret = g_AppSettings.NSTokenSecret
            config.NSEmail = g_AppSettings.NSEmail
            config.NSPassword = g_AppSettings.NSPassword
            config.NSRoleID = g_AppSettings.NSRoleID
            config.NSAccountID = g_AppSettings.NSAccountID
            config.NSApplcationID = g_AppSettings.NSApplcationID
            ' This client becomes m_netSuite, shared by every queue handler for the life of the
            ' service.
            m_netSuite = New clsNetSuite(config)
            m_Logging.WriteEvent(m_strLoggingIniName & "Initializing NetSuite Interface.", EventLogEntryType.Information)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Handles every pending queue row in the order the query returns them, each in its own Try. A
    ''' failure in one row is only logged, and the loop goes on to the next row. The outer Try
    ''' covers only the query itself. Exceptions thrown inside a handler before its own Try blocks
    ''' reach the per-row catch, which logs them but does not update the row.
    ''' </summary>
    Public Sub ProcessDataSync()
        Try
            ' Pending rows, limited by the retry count in m_intNoOfRetriesAllowed.
            Dim objData As DataTable = clsDbDataSyncs.GetPendingDataSyncs(m_intNoOfRetriesAllowed)

            For Each objRow As DataRow In objData.Rows
                Try
                    ' The ID column must hold a Guid. Other values throw here and the row is only
                    ' logged.
                    Dim guidRecordID As Guid = CType(objRow("ID"), Guid)
                    Dim intInterfaceID As clsIntegration.AppInterface = objRow("InterfaceID")
                    Dim intObjectEvent As clsIntegration.ObjectEventType = CType(objRow("ObjectEventType"), clsIntegration.ObjectEventType)
                    Dim intObjectDataType As clsIntegration.ObjectDataType = CType(objRow("ObjectDataType"), clsIntegration.ObjectDataType)
                    ' The earlier failure count is passed to the handler, which writes this value
                    ' plus one when the row fails again. For example, 2 becomes 3.
                    Dim intNoOfRetried As Integer = clsMethods.ParseInteger(objRow("NoOfFailed"))
                    ' Appending "" turns a DBNull key into an empty string. XmlData on the next
                    ' line has no such guard, and a DBNull there throws into the per-row catch.
                    Dim strDataKey As String = objRow("ObjectDataKey") & ""
                    Dim strData As String = objRow("XmlData")
                    Dim dtDateCreated As Date = objRow("DateCreated")

                    ' Only BrivoRix-to-NetSuite rows are handled. Rows for other interfaces are
                    ' passed over and left as they are.
                    If intInterfaceID = clsIntegration.AppInterface.BrivoRixToNetSuite Then
                        Dim xmlDoc As New XmlDocument
                        ' Malformed XML throws here. The per-row catch logs it and does not update
                        ' the row or its failure count.
                        xmlDoc.LoadXml(strData)
                        ' Data types other than these three match no Case, and the row is left
                        ' untouched.
                        Select Case intObjectDataType
                            Case clsIntegration.ObjectDataType.SalesInvoice
                                ProcessBrivoRixSaleInvoice(guidRecordID, xmlDoc, strDataKey, intObjectEvent, intNoOfRetried)
                            Case clsIntegration.ObjectDataType.PurchaseOrder
                                ProcessBrivoRixPurchaseOrder(guidRecordID, xmlDoc, strDataKey, intObjectEvent, intNoOfRetried)
                            Case clsIntegration.ObjectDataType.PurchaseOrderReceipt
                                ProcessBrivoRixPurchaseOrderReceipt(guidRecordID, xmlDoc, strDataKey, intObjectEvent, intNoOfRetried)
                        End Select

                    End If
                Catch ex As Exception
                    ' Per-row error. Only the message is logged, and the queue row is not marked
                    ' failed.
                    m_Logging.WriteEvent(m_strLoggingIniName & "ProcessDataSync() Error: " & ex.Message, EventLogEntryType.Error)
                End Try
            Next
        Catch ex As Exception
            m_Logging.WriteEvent(m_strLoggingIniName & "ProcessDataSync() Error: " & ex.Message, EventLogEntryType.Error)
        End Try
    End Sub
    Public Sub GetPO(ByVal strPONo As String)
        m_netSuite.SetServicePreferences(False, 5)
        Dim objNetSuitePO As com.netsuite.webservices.PurchaseOrder
        objNetSuitePO = m_netSuite.GetPurchaseOrderByJobRef("PO-00030", "889")
        Dim strCFDepartmentID As String = "1884"
        Dim strCFLocationID As String = "194"
        Dim objCF As New StringCustomFieldRef
        objCF.internalId = 1884
        objCF.value = "1111"
        objCF.scriptId = "custcol_brivorix_id"
        Dim objPOItem As PurchaseOrderItem = objNetSuitePO.itemList.item.Where(Function(f) If(f.customFieldList IsNot Nothing, f.customFieldList.Any(Function(cf) CType(cf, StringCustomFieldRef).internalId = strCFDepartmentID And CType(cf, StringCustomFieldRef).value = strCFLocationID), False)).FirstOrDefault
        Dim strNSItemID As String = ""
    End Sub
    Public Sub GetSI(ByVal strInvoiceNo As String)
        m_netSuite.SetServicePreferences(False, 5)
        Dim objNetSuiteSI As Invoice = m_netSuite.GetSaleInvoice("148284")
        Dim strCFDepartmentID As String = "1886"
        Dim strCFLocationID As String = "194"
        Dim strNSItemID As String = ""
    End Sub
    ''' <summary>
    ''' Customers from both subsidiaries are matched to BrivoRix by company name. All additions go
    ''' into one XML document and all edits into another, each sent in a single call.
    ''' </summary>
    Public Sub DownloadCustomer()
        ' The documents are built by string concatenation. Names and NetSuite IDs go through
        ' EncodeEntry, while the currency and type IDs from settings are inserted as they are. The
        ' closing root tag is added after the loop.
        Dim strCustomerAdd As String = "<CustomerObject>"
        Dim strCustomerEdit As String = "<CustomerObject>"
        ' Set when at least one entry is written. They decide whether each document is sent at
        ' all.
        Dim blnCanAdd As Boolean = False
        Dim blnCanEdit As Boolean = False

        Dim strBrivoRixDefaultCurrencyID As String = g_AppSettings.SMDefaultCurrencyID
        Dim strBrivoRixCustomerTypeID As String = g_AppSettings.SMCustomerTypeID

        ' Customers are fetched for both the primary and the secondary subsidiary, whose IDs come
        ' from the config option table.
        Dim strNSSubsidiaryPrimaryID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSubsidiaryPrimaryID")
        Dim strNSSubsidiarySecondaryID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSubsidiarySecondaryID")

        ' A separate NetSuite client is built for each download instead of using m_netSuite, so
        ' this method does not depend on the start-up interface setup.
        Dim config As New clsNetSuiteAPIConfiguration
        config.NSApiUrl = g_AppSettings.NSApiUrl
        config.NSUseTBA = g_AppSettings.NSUseTBA
        config.NSConsumerKey = g_AppSettings.NSConsumerKey
        config.NSConsumerSecret = g_AppSettings.NSConsumerSecret
        config.NSTokenID = g_AppSettings.NSTokenID
        config.NSTokenSecret = g_AppSettings.NSTokenSecret
        config.NSEmail = g_AppSettings.NSEmail
        config.NSPassword = g_AppSettings.NSPassword
        config.NSRoleID = g_AppSettings.NSRoleID
        config.NSAccountID = g_AppSettings.NSAccountID
        config.NSApplcationID = g_AppSettings.NSApplcationID
        Dim objNetSuite As New clsNetSuite(config)


        ' The page size comes from settings here, while the queue handlers pass 5.
        objNetSuite.SetServicePreferences(True, g_AppSettings.NSPageSize)

        Dim lstNetSuiteCustomer As List(Of Customer)
        lstNetSuiteCustomer = objNetSuite.GetCustomerList(strNSSubsidiaryPrimaryID, strNSSubsidiarySecondaryID)
        ' An empty list skips the loop, and both documents stay as bare root elements that are not
        ' sent.
        Dim intTotalCustomerNSCount As Integer = lstNetSuiteCustomer.Count

        For intCounterNSCustomer As Integer = 0 To intTotalCustomerNSCount - 1
            Dim objNetSuiteCustomer As Customer = lstNetSuiteCustomer(intCounterNSCustomer)
            Dim strCustomerName As String = objNetSuiteCustomer.companyName
            Dim strNSInternalID As String = objNetSuiteCustomer.internalId
            ' Matching is by name only, and the first matching row is used. Two NetSuite customers
            ' with the same name that is not yet in BrivoRix each produce an add entry.
            Dim dtBrivoRixCustomer As DataTable = clsDbSMCustomer.GetCustomerByName(strCustomerName)
            ' No BrivoRix customer with this name exists, so an add entry is written with the
            ' default currency, the customer type from settings, and the NetSuite internal ID as
            ' ExternalReference.
            If dtBrivoRixCustomer.Rows.Count = 0 Then
                strCustomerAdd &= "<Customer>"
                strCustomerAdd &= "<Name>" & clsMethods.EncodeEntry(strCustomerName) & "</Name>"
                strCustomerAdd &= "<CurrencyID>" & strBrivoRixDefaultCurrencyID & "</CurrencyID>"
                strCustomerAdd &= "<CustomerTypeID>" & strBrivoRixCustomerTypeID & "</CustomerTypeID>"
                strCustomerAdd &= "<ExternalReference>" & clsMethods.EncodeEntry(strNSInternalID) & "</ExternalReference>"
                strCustomerAdd &= "</Customer>"
                blnCanAdd = True
            Else
                ' Only the first matching row is compared and edited.
                Dim drBrivoRixCustomer As DataRow = dtBrivoRixCustomer.Rows(0)
                Dim intBrivoRixCustomerID As Integer = drBrivoRixCustomer("CustomerID")
                Dim intBrivoRixCustomerVersion As Integer = drBrivoRixCustomer("Version")
                Dim strBrivoRixExternalReference As String = drBrivoRixCustomer("ExternalReference") & ""
                Dim strBrivoRixCurrencyID As String = drBrivoRixCustomer("CurrencyID") & ""
                ' An edit is written when the trimmed, case-insensitive external reference differs
                ' from the NetSuite ID, when the currency is not the default, or when the
                ' reference is blank. For example, NetSuite ID "123" against reference " 123 "
                ' with the default currency gives no edit. A different currency gives an edit that
                ' resets it to the default. The name is not compared, because rows are found by
                ' name.
                If (strNSInternalID.Trim.ToUpper <> strBrivoRixExternalReference.Trim.ToUpper Or strBrivoRixCurrencyID <> strBrivoRixDefaultCurrencyID) Or strBrivoRixExternalReference.Trim.Length = 0 Then
                    strCustomerEdit &= "<Customer>"
                    strCustomerEdit &= "<CustomerID>" & intBrivoRixCustomerID.ToString & "</CustomerID>"
                    strCustomerEdit &= "<Name>" & clsMethods.EncodeEntry(strCustomerName) & "</Name>"
                    strCustomerEdit &= "<CurrencyID>" & strBrivoRixDefaultCurrencyID & "</CurrencyID>"
                    ' The row's current Version is sent back unchanged with the edit.
                    strCustomerEdit &= "<Version>" & intBrivoRixCustomerVersion.ToString & "</Version>"
                    strCustomerEdit &= "<CustomerTypeID>" & strBrivoRixCustomerTypeID & "</CustomerTypeID>"
                    strCustomerEdit &= "<ExternalReference>" & clsMethods.EncodeEntry(strNSInternalID) & "</ExternalReference>"
                    strCustomerEdit &= "</Customer>"
                    blnCanEdit = True
                End If
            End If
        Next

        ' Both documents are closed even when they are empty. They always parse, but the flags
        ' below decide whether they are sent.
        strCustomerAdd &= "</CustomerObject>"
        strCustomerEdit &= "</CustomerObject>"

        Dim strSQLDBNameBrivoRix As String = g_AppSettings.SQLDBNameBrivoRix
        Dim strSQLServerNameBrivoRix As String = g_AppSettings.SQLServerNameBrivoRix
        Dim blnSQLUseWindowAuthBrivoRix As Boolean = g_AppSettings.SQLUseWindowAuthBrivoRix
        Dim strSQLUserNameBrivoRix As String = g_AppSettings.SQLUserNameBrivoRix
        Dim strSQLUserPassBrivoRix As String = g_AppSettings.SQLUserPassBrivoRix
        Dim strSQLConnectionTimeOutBrivoRix As String = g_AppSettings.SQLConnectionTimeOutBrivoRix
        Dim strBrivoRixAdmin As String = g_AppSettings.SMUserName

        ' A separate BrivoRix client for this download only. It is neither started nor stopped
        ' here, unlike m_brivoRix.
        Dim objBrivoRix As New clsBrivoRixInterface(m_Logging, strSQLDBNameBrivoRix, strSQLServerNameBrivoRix, blnSQLUseWindowAuthBrivoRix, strSQLUserNameBrivoRix, strSQLUserPassBrivoRix, strSQLConnectionTimeOutBrivoRix, strBrivoRixAdmin)

        ' Nothing is sent when there are no entries, so an empty document never reaches BrivoRix.
        ' Action 1 is used for additions and 2 for edits.
        If blnCanAdd Then
            Dim objXmlDoc As New XmlDocument
            objXmlDoc.LoadXml(strCustomerAdd)
            objBrivoRix.ActionSystemObject("Customer", objXmlDoc, Integration.NotificationEventType.Insert, 0)
        End If
        ' This one-second pause runs even when neither document is sent.
        Thread.Sleep(1000)
        If blnCanEdit Then
            Dim objXmlDoc As New XmlDocument
            objXmlDoc.LoadXml(strCustomerEdit)
            objBrivoRix.ActionSystemObject("Customer", objXmlDoc, Integration.NotificationEventType.Update, 0)
        End If

    End Sub
    ''' <summary>
    ''' Same add-or-edit pattern as DownloadCustomer, but vendors come only from the secondary
    ''' subsidiary and there is no pause between the two sends. Both adds and edits write IsMill and
    ''' IsTransport as false, so an edit resets those flags on an existing supplier.
    ''' </summary>
    Public Sub DownloadSupplier()
        Dim strNSSubsidiarySecondaryID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSubsidiarySecondaryID")

        Dim strSupplierAdd As String = "<SupplierObject>"
        Dim strSupplierEdit As String = "<SupplierObject>"
        Dim blnCanAdd As Boolean = False
        Dim blnCanEdit As Boolean = False

        Dim strBrivoRixDefaultCurrencyID As String = g_AppSettings.SMDefaultCurrencyID
        Dim strBrivoRixSupplierTypeID As String = g_AppSettings.SMSupplierTypeID

        Dim config As New clsNetSuiteAPIConfiguration
        config.NSApiUrl = g_AppSettings.NSApiUrl
        config.NSUseTBA = g_AppSettings.NSUseTBA
        config.NSConsumerKey = g_AppSettings.NSConsumerKey
        config.NSConsumerSecret = g_AppSettings.NSConsumerSecret
        config.NSTokenID = g_AppSettings.NSTokenID
        config.NSTokenSecret = g_AppSettings.NSTokenSecret
        config.NSEmail = g_AppSettings.NSEmail
        config.NSPassword = g_AppSettings.NSPassword
        config.NSRoleID = g_AppSettings.NSRoleID
        config.NSAccountID = g_AppSettings.NSAccountID
        config.NSApplcationID = g_AppSettings.NSApplcationID
        ' Separate NetSuite client for this download, as in DownloadCustomer.
        Dim objNetSuite As New clsNetSuite(config)


        ' Paging uses the configured page size, as in DownloadCustomer.
        objNetSuite.SetServicePreferences(True, g_AppSettings.NSPageSize)

        Dim lstNetSuiteSupplier As List(Of Vendor)
        lstNetSuiteSupplier = objNetSuite.GetVendorList(strNSSubsidiarySecondaryID)
        Dim intTotalSupplierNSCount As Integer = lstNetSuiteSupplier.Count

        For intCounterNSSupplier As Integer = 0 To intTotalSupplierNSCount - 1
            Dim objNetSuiteSupplier As Vendor = lstNetSuiteSupplier(intCounterNSSupplier)
            ' A vendor with no company name gets an empty name, so it is looked up by "" and sent
            ' with an empty Name.
            Dim strSupplierName As String = If(objNetSuiteSupplier.companyName, "")
            Dim strNSInternalID As String = If(objNetSuiteSupplier.internalId, "")
            ' Matching is by name only, and only the first matching row is used.
            Dim dtBrivoRixSupplier As DataTable = clsDbSMSupplier.GetSupplierByName(strSupplierName)
            ' No supplier with this name exists, so an add entry is written with the default
            ' currency and supplier type, and with the NetSuite ID as ExternalReference.
            If dtBrivoRixSupplier.Rows.Count = 0 Then
                strSupplierAdd &= "<Supplier>"
                strSupplierAdd &= "<Name>" & clsMethods.EncodeEntry(strSupplierName) & "</Name>"
                strSupplierAdd &= "<CurrencyID>" & strBrivoRixDefaultCurrencyID & "</CurrencyID>"
                strSupplierAdd &= "<IsMill>false</IsMill>"
                strSupplierAdd &= "<IsTransport>false</IsTransport>"
                strSupplierAdd &= "<SupplierTypeID>" & strBrivoRixSupplierTypeID & "</SupplierTypeID>"
                strSupplierAdd &= "<ExternalReference>" & clsMethods.EncodeEntry(strNSInternalID) & "</ExternalReference>"
                strSupplierAdd &= "</Supplier>"
                blnCanAdd = True
            Else
                ' Existing supplier. Its ID, Version, reference and currency are read from the
                ' first matching row.
                Dim drBrivoRixSupplier As DataRow = dtBrivoRixSupplier.Rows(0)
                Dim intBrivoRixSupplierID As Integer = drBrivoRixSupplier("SupplierID")
                Dim intBrivoRixSupplierVersion As Integer = drBrivoRixSupplier("Version")
                Dim strBrivoRixExternalReference As String = drBrivoRixSupplier("ExternalReference") & ""
                Dim strBrivoRixCurrencyID As String = drBrivoRixSupplier("CurrencyID") & ""
                ' Same edit rule as for customers: a different trimmed, case-insensitive
                ' reference, a non-default currency, or a blank reference. Without parentheses all
                ' three conditions are joined by Or.
                If strNSInternalID.Trim.ToUpper <> strBrivoRixExternalReference.Trim.ToUpper Or strBrivoRixCurrencyID <> strBrivoRixDefaultCurrencyID Or strBrivoRixExternalReference.Trim.Length = 0 Then
                    strSupplierEdit &= "<Supplier>"
                    strSupplierEdit &= "<SupplierID>" & intBrivoRixSupplierID.ToString & "</SupplierID>"
                    strSupplierEdit &= "<Name>" & clsMethods.EncodeEntry(strSupplierName) & "</Name>"
                    strSupplierEdit &= "<CurrencyID>" & strBrivoRixDefaultCurrencyID & "</CurrencyID>"
                    strSupplierEdit &= "<IsMill>false</IsMill>"
                    strSupplierEdit &= "<IsTransport>false</IsTransport>"
                    ' The row's Version is sent back unchanged with the edit.
                    strSupplierEdit &= "<Version>" & intBrivoRixSupplierVersion.ToString & "</Version>"
                    strSupplierEdit &= "<SupplierTypeID>" & strBrivoRixSupplierTypeID & "</SupplierTypeID>"
                    strSupplierEdit &= "<ExternalReference>" & clsMethods.EncodeEntry(strNSInternalID) & "</ExternalReference>"
                    strSupplierEdit &= "</Supplier>"
                    blnCanEdit = True
                End If
            End If
        Next

        ' The documents are closed whether or not entries were added.
        strSupplierAdd &= "</SupplierObject>"
        strSupplierEdit &= "</SupplierObject>"

        Dim strSQLDBNameBrivoRix As String = g_AppSettings.SQLDBNameBrivoRix
        Dim strSQLServerNameBrivoRix As String = g_AppSettings.SQLServerNameBrivoRix
        Dim blnSQLUseWindowAuthBrivoRix As Boolean = g_AppSettings.SQLUseWindowAuthBrivoRix
        Dim strSQLUserNameBrivoRix As String = g_AppSettings.SQLUserNameBrivoRix
        Dim strSQLUserPassBrivoRix As String = g_AppSettings.SQLUserPassBrivoRix
        Dim strSQLConnectionTimeOutBrivoRix As String = g_AppSettings.SQLConnectionTimeOutBrivoRix
        Dim strBrivoRixAdmin As String = g_AppSettings.SMUserName

        ' Separate BrivoRix client used only for these two sends.
        Dim objBrivoRix As New clsBrivoRixInterface(m_Logging, strSQLDBNameBrivoRix, strSQLServerNameBrivoRix, blnSQLUseWindowAuthBrivoRix, strSQLUserNameBrivoRix, strSQLUserPassBrivoRix, strSQLConnectionTimeOutBrivoRix, strBrivoRixAdmin)

        ' Additions are sent before edits, each as one call, and only when that document has
        ' entries.
        If blnCanAdd Then
            Dim objXmlDoc As New XmlDocument
            objXmlDoc.LoadXml(strSupplierAdd)
            objBrivoRix.ActionSystemObject("Supplier", objXmlDoc, Integration.NotificationEventType.Insert, 0)
        End If

        If blnCanEdit Then
            Dim objXmlDoc As New XmlDocument
            objXmlDoc.LoadXml(strSupplierEdit)
            objBrivoRix.ActionSystemObject("Supplier", objXmlDoc, Integration.NotificationEventType.Update, 0)
        End If
    End Sub
    ''' <summary>
    ''' Adds, updates or deletes the NetSuite purchase order whose job-reference custom field equals
    ''' strDataKey, then records the result on the queue row. Exceptions thrown before the Try
    ''' blocks, such as a missing XML element or a failed lookup, go up to ProcessDataSync, which
    ''' only logs them and leaves the row as it is.
    ''' </summary>
    Private Sub ProcessBrivoRixPurchaseOrder(ByVal guidRecordID As Guid, ByVal xmlDoc As XmlDocument, ByVal strDataKey As String, ByVal objEventType As clsIntegration.ObjectEventType, ByVal intRetried As Integer)
        ' If no BrivoRix supplier row matches, this "-1" is what gets sent as the vendor reference.
        Dim strNSSupplierID As String = "-1"
        ' A missing SupplierID element makes SelectSingleNode return Nothing, and reading
        ' InnerText throws up to ProcessDataSync.
        Dim strSupplierID As String = xmlDoc.DocumentElement.SelectSingleNode("//PurchaseOrder/SupplierID").InnerText
        Dim dtSMSupplier As DataTable = clsDbSMSupplier.GetSupplierByID(strSupplierID)
        ' A supplier that exists but has a blank external reference fails the row at once. A log
        ' entry is written, NoOfFailed is set to the earlier count plus one and the row is marked
        ' failed, so no NetSuite call is made.
        If dtSMSupplier.Rows.Count > 0 Then
            strNSSupplierID = dtSMSupplier.Rows(0)("ExternalReference") & ""
            If strNSSupplierID.Trim.Length = 0 Then
                clsDbDataSyncLogs.Insert(guidRecordID, 0, "There is not External Reference for this supplier " & strSupplierID, Date.Now)
                Dim listParams As New List(Of SqlParameter)
                listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                listParams.Add(New SqlParameter("@IsFailed", True))
                listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
                Exit Sub
            End If
        End If
        ' The order date is used both as the created date of a new order and as the due date.
        Dim dtmTransactionDate As Date = clsMethods.ParseDate(xmlDoc.DocumentElement.SelectSingleNode("//PurchaseOrder/OrderDate").InnerText)
        ' The NetSuite IDs below all come from the config option table loaded at start and
        ' reloaded by the download timer.
        Dim strNSSubsidiarySecondaryID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSubsidiarySecondaryID")
        Dim strNSDepartmentID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSDepartmentID")
        Dim strNSLocationID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSLocationID")
        Dim strNSPOTypeFieldID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSPOTypeFieldID")
        Dim strNSPOTypeID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSPOTypeID")
        Dim strNSPOJobRefFieldID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSPOJobRefFieldID")
        Dim strNSBrivoRixIDFieldID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSBrivoRixIDFieldID")
        Dim strNSDeleteReasonCodeID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSDeleteReasonCodeID")
        Dim strNSPOApprovedID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSPOApprovedID")

        Dim dtmNSStartDate As Date = dtmTransactionDate
        Dim dtmNSEndDate As Date = dtmTransactionDate
        ' The XPath starts with //, so it selects every PurchaseOrderItem element anywhere in the
        ' document.
        Dim xmlPOItems As XmlNodeList = xmlDoc.DocumentElement.SelectNodes("//PurchaseOrderItem")

        ' Lookup call made with the lookup preferences. Writes below set the first argument to
        ' True again.
        m_netSuite.SetServicePreferences(False, 5)
        Dim objNetSuitePO As PurchaseOrder
        ' Nothing means no NetSuite order carries this job reference yet. The upsert branch then
        ' adds a new one.
        objNetSuitePO = m_netSuite.GetPurchaseOrderByJobRef(strDataKey, strNSPOJobRefFieldID)

        ' For a delete event, an order that is not found leads to no call and no update, so the
        ' queue row is left as it is.
        If objEventType = clsIntegration.ObjectEventType.Delete Then
            If objNetSuitePO IsNot Nothing Then
                Try
                    m_netSuite.SetServicePreferences(True, 5)
                    Dim refRecord As New RecordRef()
                    refRecord.[type] = RecordType.purchaseOrder
                    refRecord.typeSpecified = True
                    refRecord.internalId = objNetSuitePO.internalId
                    Dim refDeleteReason As New RecordRef
                    ' The deletion reason code comes from config. The memo is fixed text.
                    refDeleteReason.internalId = strNSDeleteReasonCodeID
                    Dim objDeletionReason As New DeletionReason
                    objDeletionReason.deletionReasonCode = refDeleteReason
                    objDeletionReason.deletionReasonMemo = "PO Deleted from BrivoRix"
                    Dim listParams As New List(Of SqlParameter)
                    Dim objWriteResponse As WriteResponse = m_netSuite.DeleteRecord(refRecord, objDeletionReason)
                    ' On success the row is marked processed. Otherwise each status detail message
                    ' is joined with a CrLf after it, so details "A" and "B" give "A", CrLf, "B",
                    ' CrLf. The text is logged and the row is marked failed.
                    If objWriteResponse.status.isSuccess Then
                        listParams.Add(New SqlParameter("@IsProcessed", True))
                        listParams.Add(New SqlParameter("@DateProcessed", Date.Now))
                    Else
                        Dim strMessage As String = ""
                        Dim detail As StatusDetail
                        For Each detail In objWriteResponse.status.statusDetail
                            strMessage &= detail.message & ControlChars.CrLf
                        Next

                        clsDbDataSyncLogs.Insert(guidRecordID, 0, strMessage, Date.Now)
                        listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                        listParams.Add(New SqlParameter("@IsFailed", True))
                        listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                    End If

                    ' A single update writes whichever parameter set was chosen above.
                    clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)

                Catch ex As Exception
                    ' Any exception in the delete, including a failed call, is logged against the
                    ' row and counted as one more failure.
                    clsDbDataSyncLogs.Insert(guidRecordID, 0, ex.Message, Date.Now)
                    Dim listParams As New List(Of SqlParameter)
                    listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                    listParams.Add(New SqlParameter("@IsFailed", True))
                    listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                    clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
                End Try
            End If
        Else
            ' Upsert branch. The created date is set only when no order was found, and that choice
            ' also decides between AddRecord and UpdateRecord below.
            Dim blnIsNewTransaction As Boolean = False
            If objNetSuitePO Is Nothing Then
                objNetSuitePO = New PurchaseOrder
                objNetSuitePO.createdDate = dtmNSStartDate
                objNetSuitePO.createdDateSpecified = True
                blnIsNewTransaction = True
            End If

            ' Vendor, due date, subsidiary, department and location are set on both new and
            ' existing orders, so an update overwrites them with the current values.
            Dim refEntity As New RecordRef
            refEntity.[type] = RecordType.vendor
            refEntity.typeSpecified = True
            refEntity.internalId = strNSSupplierID
            objNetSuitePO.entity = refEntity

            objNetSuitePO.dueDate = dtmNSEndDate
            objNetSuitePO.dueDateSpecified = True

            Dim refSubsidiary As New RecordRef
            refSubsidiary.[type] = RecordType.subsidiary
            refSubsidiary.typeSpecified = True
            refSubsidiary.internalId = strNSSubsidiarySecondaryID
            objNetSuitePO.subsidiary = refSubsidiary

            Dim refDepartment As New RecordRef
            refDepartment.[type] = RecordType.department
            refDepartment.typeSpecified = True
            refDepartment.internalId = strNSDepartmentID
            objNetSuitePO.department = refDepartment

            Dim refLocation As New RecordRef
            refLocation.[type] = RecordType.location
            refLocation.typeSpecified = True
            refLocation.internalId = strNSLocationID
            objNetSuitePO.location = refLocation

            ' The custom field list sent holds only the PO type select field and the job
            ' reference. The job reference is what later lookups by strDataKey find.
            Dim cfType As New SelectCustomFieldRef
            cfType.internalId = strNSPOTypeFieldID
            Dim lstType As New ListOrRecordRef
            lstType.internalId = strNSPOTypeID
            cfType.value = lstType

            Dim cfJobRef As New StringCustomFieldRef
            cfJobRef.internalId = strNSPOJobRefFieldID
            cfJobRef.value = strDataKey
            objNetSuitePO.customFieldList = New CustomFieldRef() {cfType, cfJobRef}

            Dim lstPOItems As New List(Of PurchaseOrderItem)
            ' One NetSuite line is built for each BrivoRix item in the XML.
            For Each xmlPOItem As XmlNode In xmlPOItems
                Dim objNetSuitePOItem As PurchaseOrderItem = Nothing
                ' A missing child element makes SelectSingleNode return Nothing and the InnerText
                ' access throw. The If only covers a Nothing InnerText.
                Dim strPOItemID As String = If(xmlPOItem.SelectSingleNode("./PurchaseOrderItemID").InnerText, "")

                Dim strDesc As String = If(xmlPOItem.SelectSingleNode("./Description").InnerText, "")
                Dim decQuantity As Decimal = clsMethods.ParseDecimal(xmlPOItem.SelectSingleNode("./OrderQuantity").InnerText, -1)
                Dim decPrice As Decimal = clsMethods.ParseDecimal(xmlPOItem.SelectSingleNode("./Value").InnerText, -1)
                Dim decVATValue As Decimal = clsMethods.ParseDecimal(xmlPOItem.SelectSingleNode("./TaxValue").InnerText, 3)
                Dim decTotalBeforeVAT As Decimal = clsMethods.ParseDecimal(xmlPOItem.SelectSingleNode("./Value").InnerText, 3)
                Dim decTotalAfterVAT As Decimal = clsMethods.ParseDecimal(xmlPOItem.SelectSingleNode("./TotalValueIncTaxSystem").InnerText, 3)

                ' Cost code of the line, used to find the NetSuite purchase item through mapping
                ' type 1.
                Dim strCostCodeID As String = If(xmlPOItem.SelectSingleNode("./CostCodeID").InnerText, "")
                ' Mapping type 1 maps a BrivoRix cost code to a NetSuite purchase item. An unmapped
                ' cost code leaves whatever value the lookup returns as the item ID.
                Dim strMappingValue As String = clsDbInterfaceMappings.GetMappingDestinationValue(m_dtInterfaceMappings, 1, strCostCodeID)

                ' Item reference built from the mapped value. It is used only when a new line is
                ' created.
                Dim refItemExpense As New RecordRef
                refItemExpense.[type] = RecordType.nonInventoryPurchaseItem
                refItemExpense.typeSpecified = True
                refItemExpense.internalId = strMappingValue

                Dim strPOItemDesc As String = strDesc
                ' Only an existing order has lines to match. A new order has no item list, so
                ' every line is created.
                If objNetSuitePO.itemList IsNot Nothing Then
                    ' An existing line is matched by its BrivoRix ID custom field. Every custom
                    ' field on every line is cast to StringCustomFieldRef, so each one must be of
                    ' that type.
                    objNetSuitePOItem = objNetSuitePO.itemList.item.Where(Function(f) If(f.customFieldList IsNot Nothing, f.customFieldList.Any(Function(cf) CType(cf, StringCustomFieldRef).internalId = strNSBrivoRixIDFieldID And CType(cf, StringCustomFieldRef).value = strPOItemID), False)).FirstOrDefault
                End If
                ' A matched existing line gets only its quantity changed. Its item, description,
                ' tax and gross amount stay as the lookup returned them. The Specified flags set
                ' to False keep the received, billed, match-bill and tax-rate values from being
                ' sent back.
                If objNetSuitePOItem IsNot Nothing Then
                    objNetSuitePOItem.quantity = decQuantity
                    objNetSuitePOItem.quantitySpecified = True
                    objNetSuitePOItem.quantityReceivedSpecified = False
                    objNetSuitePOItem.quantityBilledSpecified = False
                    objNetSuitePOItem.matchBillToReceiptSpecified = False
                    objNetSuitePOItem.taxRate1Specified = False
                    objNetSuitePOItem.taxRate2Specified = False
                Else
                    ' New line tagged with the BrivoRix item ID custom field, so a later sync of
                    ' the same order can match it.
                    objNetSuitePOItem = New PurchaseOrderItem()
                    objNetSuitePOItem.item = refItemExpense

                    Dim cfBrivoRixIDFieldID As New StringCustomFieldRef()
                    cfBrivoRixIDFieldID.internalId = strNSBrivoRixIDFieldID
                    cfBrivoRixIDFieldID.value = strPOItemID
                    objNetSuitePOItem.customFieldList = New CustomFieldRef() {cfBrivoRixIDFieldID}

                    objNetSuitePOItem.description = strPOItemDesc

                    ' Tax and gross amounts are taken straight from the XML and are not worked out
                    ' here.
                    objNetSuitePOItem.taxAmount = decVATValue
                    objNetSuitePOItem.taxAmountSpecified = True
                    objNetSuitePOItem.quantity = decQuantity
                    objNetSuitePOItem.quantitySpecified = True
                    objNetSuitePOItem.grossAmt = decTotalAfterVAT
                    objNetSuitePOItem.grossAmtSpecified = True
                    objNetSuitePOItem.quantityReceivedSpecified = False
                    objNetSuitePOItem.quantityBilledSpecified = False
                    objNetSuitePOItem.matchBillToReceiptSpecified = False
                    objNetSuitePOItem.taxRate1Specified = False
                    objNetSuitePOItem.taxRate2Specified = False
                End If
                ' Only lines present in the XML go into the list sent to NetSuite.
                lstPOItems.Add(objNetSuitePOItem)
            Next
            ' Header totals are not sent.
            objNetSuitePO.taxTotalSpecified = False
            objNetSuitePO.subTotalSpecified = False
            objNetSuitePO.totalSpecified = False

            Dim objPOItemList As New PurchaseOrderItemList
            objPOItemList.item = lstPOItems.ToArray
            objNetSuitePO.itemList = objPOItemList
            ' With replaceAll False, NetSuite keeps existing lines that are not in the submitted
            ' list instead of removing them. Deleting a line in BrivoRix therefore does not remove
            ' it in NetSuite.
            objNetSuitePO.itemList.replaceAll = False

            ' Approval status from config is set on every add and update.
            Dim refApprovalStatus As New RecordRef
            refApprovalStatus.internalId = strNSPOApprovedID
            objNetSuitePO.approvalStatus = refApprovalStatus


            Try
                Dim objWriteResponse As WriteResponse
                m_netSuite.SetServicePreferences(True, 5)
                Dim listParams As New List(Of SqlParameter)
                ' blnIsNewTransaction, set when the lookup found nothing, chooses add or update.
                If blnIsNewTransaction Then
                    objWriteResponse = m_netSuite.AddRecord(objNetSuitePO)
                Else
                    objWriteResponse = m_netSuite.UpdateRecord(objNetSuitePO)
                End If
                ' Same success and failure handling as the delete branch. The row is marked
                ' processed, or the joined status messages are logged and the row is marked failed
                ' with the count raised by one.
                If objWriteResponse.status.isSuccess Then
                    listParams.Add(New SqlParameter("@IsProcessed", True))
                    listParams.Add(New SqlParameter("@DateProcessed", Date.Now))
                Else
                    Dim strMessage As String = ""
                    Dim detail As StatusDetail
                    For Each detail In objWriteResponse.status.statusDetail
                        strMessage &= detail.message & ControlChars.CrLf
                    Next

                    clsDbDataSyncLogs.Insert(guidRecordID, 0, strMessage, Date.Now)
                    listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                    listParams.Add(New SqlParameter("@IsFailed", True))
                    listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                End If
                clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)

            Catch ex As Exception
                ' Any exception during the write is logged and counted as a failure on the row.
                clsDbDataSyncLogs.Insert(guidRecordID, 0, ex.Message, Date.Now)
                Dim listParams As New List(Of SqlParameter)
                listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                listParams.Add(New SqlParameter("@IsFailed", True))
                listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Creates a NetSuite item receipt from the purchase order named in the receipt XML. Lines are
    ''' marked received when their BrivoRix ID matches a receipt item, and the new receipt's
    ''' transaction number is stored on the queue row. When there are no receipt items, no order is
    ''' found, or the initialize call does not succeed, the row is left as it is.
    ''' </summary>
    Private Sub ProcessBrivoRixPurchaseOrderReceipt(ByVal guidRecordID As Guid, ByVal xmlDoc As XmlDocument, ByVal strDataKey As String, ByVal objEventType As clsIntegration.ObjectEventType, ByVal intRetried As Integer)
        Dim strNSPOJobRefFieldID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSPOJobRefFieldID")
        Dim strNSBrivoRixIDFieldID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSBrivoRixIDFieldID")
        ' Every PurchaseOrderReceiptItem element in the document. Their BrivoRix item IDs are
        ' compared with the NetSuite lines below.
        Dim xmlReceiptItems As XmlNodeList = xmlDoc.DocumentElement.SelectNodes("//PurchaseOrderReceiptItem")

        Dim strExternalRef As String = xmlDoc.DocumentElement.SelectSingleNode("//ExternalReference").InnerText
        Dim strPONo As String = ""
        ' The receipt date becomes the transaction date of the new NetSuite receipt.
        Dim dateReceipt As Date = clsMethods.ParseDate(xmlDoc.DocumentElement.SelectSingleNode("//PurchaseOrderReceipt/Date").InnerText)
        ' A receipt with no items leads to no NetSuite call, and the queue row is not updated.
        If xmlReceiptItems.Count > 0 Then
            ' Because the XPath starts with //, it searches the whole document from the root, not
            ' only the first item. It returns the first Order element in document order.
            strPONo = xmlReceiptItems(0).SelectSingleNode("//Order").InnerText

            m_netSuite.SetServicePreferences(True, 5)
            ' The order is found by the same job-reference custom field the purchase order handler
            ' writes. If none is found, nothing is done.
            Dim objNetSuitePO As PurchaseOrder = m_netSuite.GetPurchaseOrderByJobRef(strPONo, strNSPOJobRefFieldID)

            If objNetSuitePO IsNot Nothing Then
                Try
                    ' Asks NetSuite to build a new item receipt from the found order, so the lines
                    ' come from the order and not from the XML.
                    Dim objInit As New InitializeRecord
                    objInit.type = InitializeType.itemReceipt

                    Dim objInitRef As New InitializeRef()
                    objInitRef.typeSpecified = True
                    objInitRef.type = InitializeRefType.purchaseOrder
                    objInitRef.internalId = objNetSuitePO.internalId
                    objInit.reference = objInitRef

                    m_netSuite.SetServicePreferences(True, 5)
                    Dim objReadResponse As ReadResponse = m_netSuite.IniRecord(objInit)
                    If objReadResponse.status.isSuccess Then
                        ' The initialized record is read as an ItemReceipt, and its lines are
                        ' changed in place before it is added.
                        Dim objNetSuiteIR As ItemReceipt = objReadResponse.[record]
                        For intIRCounter As Integer = 0 To objNetSuiteIR.itemList.item.Count - 1
                            Dim objNetSuiteIRItem As ItemReceiptItem = objNetSuiteIR.itemList.item(intIRCounter)
                            ' Lines without custom fields are skipped and keep the values set by
                            ' the initialize call.
                            If objNetSuiteIRItem.customFieldList IsNot Nothing Then
                                Dim strNSItemID As String
                                ' Every custom field on the line is cast to StringCustomFieldRef.
                                ' A line that has custom fields but no BrivoRix ID field gives
                                ' Nothing here, and the next line throws into the catch, which
                                ' marks the row failed.
                                Dim cfJobRef As StringCustomFieldRef = objNetSuiteIRItem.customFieldList.Where(Function(cf) CType(cf, StringCustomFieldRef).internalId = strNSBrivoRixIDFieldID).FirstOrDefault
                                strNSItemID = cfJobRef.value
                                Dim decQuantity As Decimal
                                ' Each line starts as not received with quantity 0. Only lines
                                ' whose BrivoRix ID matches a receipt item are received. For
                                ' example, a receipt item with Quantity "5" gives quantity 5 and
                                ' itemReceive True.
                                objNetSuiteIRItem.quantity = 0
                                objNetSuiteIRItem.itemReceive = False
                                ' The IDs are compared as exact strings, so "12" does not match
                                ' "012". Only the first matching receipt item is used.
                                For Each xmlITem As XmlNode In xmlReceiptItems
                                    Dim strItemID1 As String = xmlITem.SelectSingleNode("./PurchaseOrderItemID").InnerText
                                    ' The quantity is parsed for each receipt item before the ID
                                    ' comparison, and only the value of the matching item is kept.
                                    decQuantity = clsMethods.ParseDecimal(xmlITem.SelectSingleNode("./Quantity").InnerText.Trim, -1)
                                    If strNSItemID = strItemID1 Then
                                        objNetSuiteIRItem.quantity = decQuantity
                                        objNetSuiteIRItem.itemReceive = True
                                        Exit For
                                    End If
                                Next
                                ' Sent for every checked line, so unmatched lines go to NetSuite
                                ' with itemReceive False.
                                objNetSuiteIRItem.itemReceiveSpecified = True
                            End If
                        Next
                        objNetSuiteIR.tranDateSpecified = True
                        objNetSuiteIR.tranDate = dateReceipt
                        ' The whole line list is sent with replaceAll True, so it replaces the
                        ' lines of the initialized receipt.
                        objNetSuiteIR.itemList.replaceAll = True

                        Dim listParams As New List(Of SqlParameter)
                        m_netSuite.SetServicePreferences(True, 5)
                        Dim objWriteResponse As WriteResponse = m_netSuite.AddRecord(objNetSuiteIR)
                        If objWriteResponse.status.isSuccess Then
                            Dim ref As RecordRef = objWriteResponse.baseRef
                            m_netSuite.SetServicePreferences(True, 5)
                            ' The added receipt is read back by its internal ID to get its
                            ' transaction number, which is stored as SyncedRefID. If this read
                            ' throws, the catch below marks the row failed even though the receipt
                            ' was added.
                            Dim objNetSuiteIR_Added As ItemReceipt = m_netSuite.GetItemReceiptByInternalID(ref.internalId)
                            listParams.Add(New SqlParameter("@SyncedRefID", objNetSuiteIR_Added.tranId))
                            listParams.Add(New SqlParameter("@IsProcessed", True))
                            listParams.Add(New SqlParameter("@DateProcessed", Date.Now))
                        Else
                            Dim strMessage As String = ""
                            Dim detail As StatusDetail
                            For Each detail In objWriteResponse.status.statusDetail
                                strMessage &= detail.message & ControlChars.CrLf
                            Next

                            ' The joined status messages are logged, and the row is marked failed
                            ' with the count raised by one.
                            clsDbDataSyncLogs.Insert(guidRecordID, 0, strMessage, Date.Now)
                            listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                            listParams.Add(New SqlParameter("@IsFailed", True))
                            listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                        End If
                        clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
                    Else

                    End If
                Catch ex As Exception
                    ' Any exception in this block, including a line with custom fields but no
                    ' BrivoRix ID field, is logged and counted as a failure.
                    clsDbDataSyncLogs.Insert(guidRecordID, 0, ex.Message, Date.Now)
                    Dim listParams As New List(Of SqlParameter)
                    listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                    listParams.Add(New SqlParameter("@IsFailed", True))
                    listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                    clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
                End Try

            End If

        End If
    End Sub
    ''' <summary>
    ''' Adds, updates or deletes the NetSuite invoice whose BrivoRix invoice number custom field
    ''' equals strDataKey. Lines are built from the BrivoRix invoice items table. The outer Try
    ''' catches everything outside the inner ones and only writes an event log entry, so such
    ''' failures leave the queue row as it is.
    ''' </summary>
    Private Sub ProcessBrivoRixSaleInvoice(ByVal guidRecordID As Guid, ByVal xmlDoc As XmlDocument, ByVal strDataKey As String, ByVal objEventType As clsIntegration.ObjectEventType, ByVal intRetried As Integer)
        Try
            ' Custom field, subsidiary, location and approval IDs from the config option table.
            Dim strNSSaleNoOfPieceFieldID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSaleNoOfPieceFieldID")
            Dim strNSSubsidiarySecondaryID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSubsidiarySecondaryID")
            Dim strNSLocationID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSLocationID")
            Dim strNSBrivoRixInvoiceNoFieldID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSBrivoRixInvoiceNoFieldID")
            Dim strNSBrivoRixIDFieldID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSBrivoRixIDFieldID")
            Dim strNSSaleInvoiceApprovedID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSaleInvoiceApprovedID")

            ' Invoice ID, number, date and customer come from the queued XML. A missing element
            ' throws into the outer catch.
            Dim strSalesInvoiceID = xmlDoc.DocumentElement.SelectSingleNode("//SalesInvoice/SalesInvoiceID").InnerText
            Dim strInvoiceNo = xmlDoc.DocumentElement.SelectSingleNode("//SalesInvoice/Name").InnerText
            Dim dtmInvoiceDate = clsMethods.ParseDate(xmlDoc.DocumentElement.SelectSingleNode("//SalesInvoice/InvoiceDate").InnerText)
            Dim strCustomerId = xmlDoc.DocumentElement.SelectSingleNode("//SalesInvoice/CustomerID").InnerText
            ' If no BrivoRix customer row matches, the invoice is sent with customer reference "0".
            Dim strNSCustomerID As String = "0"
            Dim dtSMCustomer As DataTable = clsDbSMCustomer.GetCustomerByID(strCustomerId)

            ' A customer that exists but has a blank external reference fails the row without
            ' calling NetSuite, in the same way as the purchase order supplier check.
            If dtSMCustomer.Rows.Count > 0 Then
                strNSCustomerID = dtSMCustomer.Rows(0)("ExternalReference") & ""
                If strNSCustomerID.Trim.Length = 0 Then
                    clsDbDataSyncLogs.Insert(guidRecordID, 0, "There is not External Reference for this customer " & strCustomerId, Date.Now)
                    Dim listParams As New List(Of SqlParameter)
                    listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                    listParams.Add(New SqlParameter("@IsFailed", True))
                    listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                    clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
                    Exit Sub
                End If
            End If

            ' Lookup call made with the lookup preferences. Writes below set the first argument to
            ' True.
            m_netSuite.SetServicePreferences(False, 5)
            Dim objNetSuiteSI As Invoice
            ' The invoice is found by the BrivoRix invoice number custom field matching
            ' strDataKey. Nothing means it is not in NetSuite yet.
            objNetSuiteSI = m_netSuite.GetSaleInvoiceByBrivoRixInvNo(strDataKey, strNSBrivoRixInvoiceNoFieldID)

            ' A delete whose invoice is not found in NetSuite does nothing, and the row stays pending.
            If objEventType = clsIntegration.ObjectEventType.Delete Then
                ' Unlike the purchase order delete, no deletion reason is passed, and the response
                ' is not checked.
                If objNetSuiteSI IsNot Nothing Then
                    Try
                        m_netSuite.SetServicePreferences(True, 5)
                        Dim refRecord As New RecordRef()
                        refRecord.[type] = RecordType.invoice
                        refRecord.typeSpecified = True
                        refRecord.internalId = objNetSuiteSI.internalId
                        ' DeleteRecord throws on a refusal, so a return is a success.
                        m_netSuite.DeleteRecord(refRecord, Nothing)
                        Dim listParams As New List(Of SqlParameter)
                        listParams.Add(New SqlParameter("@IsProcessed", True))
                        listParams.Add(New SqlParameter("@DateProcessed", Date.Now))
                        clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
                    Catch ex As Exception
                        clsDbDataSyncLogs.Insert(guidRecordID, 0, ex.Message, Date.Now)
                        Dim listParams As New List(Of SqlParameter)
                        listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                        listParams.Add(New SqlParameter("@IsFailed", True))
                        listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                        clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
                    End Try
                End If
            Else
                ' Header fields are set only on a new invoice. For an existing invoice only the
                ' line list changes, so customer, date, subsidiary and location are not updated.
                Dim blnIsNewTransaction As Boolean = False
                If objNetSuiteSI Is Nothing Then
                    blnIsNewTransaction = True
                    objNetSuiteSI = New Invoice
                    objNetSuiteSI.tranDate = dtmInvoiceDate
                    objNetSuiteSI.tranDateSpecified = True
                    Dim objEntity As New RecordRef
                    objEntity.[type] = RecordType.customer
                    objEntity.typeSpecified = True
                    objEntity.internalId = strNSCustomerID
                    objNetSuiteSI.entity = objEntity

                    Dim objSubsidiary As New RecordRef
                    objSubsidiary.[type] = RecordType.subsidiary
                    objSubsidiary.typeSpecified = True
                    objSubsidiary.internalId = strNSSubsidiarySecondaryID
                    objNetSuiteSI.subsidiary = objSubsidiary

                    Dim objLocation As New RecordRef
                    objLocation.[type] = RecordType.location
                    objLocation.typeSpecified = True
                    objLocation.internalId = strNSLocationID
                    objNetSuiteSI.location = objLocation

                    Dim objApprovedStatus As New RecordRef
                    objApprovedStatus.internalId = strNSSaleInvoiceApprovedID
                    objNetSuiteSI.approvalStatus = objApprovedStatus

                    ' The custom fields are the BrivoRix invoice number plus each listed select
                    ' field. With the fifteen listed IDs that makes sixteen fields.
                    Dim lstCustomField As New List(Of CustomFieldRef)

                    Dim cfInvNo As New StringCustomFieldRef
                    cfInvNo.internalId = strNSBrivoRixInvoiceNoFieldID
                    cfInvNo.value = strDataKey

                    lstCustomField.Add(cfInvNo)

                    Dim lstBankName As New List(Of String)
                    lstBankName.Add("549")
                    lstBankName.Add("550")
                    lstBankName.Add("551")
                    lstBankName.Add("552")
                    lstBankName.Add("553")
                    lstBankName.Add("554")
                    lstBankName.Add("555")
                    lstBankName.Add("556")
                    lstBankName.Add("557")
                    lstBankName.Add("563")
                    lstBankName.Add("1158")
                    lstBankName.Add("1159")
                    lstBankName.Add("1160")
                    lstBankName.Add("1161")
                    lstBankName.Add("1162")

                    ' Each listed custom field ID is set to the select-list entry whose internal
                    ' ID is "2".
                    For Each bank In lstBankName
                        Dim cfBank As New SelectCustomFieldRef
                        cfBank.internalId = bank
                        Dim objBank As New ListOrRecordRef
                        objBank.internalId = "2"
                        cfBank.value = objBank

                        lstCustomField.Add(cfBank)
                    Next
                    ' This list is set only on new invoices, which lets later lookups by the
                    ' invoice number field find the invoice.
                    objNetSuiteSI.customFieldList = lstCustomField.ToArray
                End If

                ' Invoice lines are read from the BrivoRix database by SalesInvoiceID, not from the
                ' queued XML. The lines sent are the ones current at sync time.
                Dim dtSMSalesInvoiceItem As DataTable = clsDbSMSalesInvoiceItem.GetDataTable(New SqlParameter("@SalesInvoiceID", strSalesInvoiceID))
                ' One InvoiceItem for each BrivoRix item row. Each is either the matching existing
                ' NetSuite line or a new one.
                Dim listSalesItem As New List(Of InvoiceItem)
                For Each drSalesItem As DataRow In dtSMSalesInvoiceItem.Rows
                    Dim objSIItem As InvoiceItem = Nothing
                    Dim strSalesItemID As String = drSalesItem("SalesInvoiceItemID") & ""
                    Dim strDesc As String = drSalesItem("Description") & ""
                    ' Quantity, value and tax are parsed from the item row.
                    Dim decQuantity As Decimal = clsMethods.ParseDecimal(drSalesItem("InvoicedQuantity"), -1)
                    Dim decTotalBeforeVAT As Decimal = clsMethods.ParseDecimal(drSalesItem("Value"), -1)
                    Dim decVATValue As Decimal = clsMethods.ParseDecimal(drSalesItem("TaxValue"), -1)
                    ' The gross amount is value plus tax. For example, 100 plus 20 gives a
                    ' grossAmt of 120.
                    Dim decTotalAfterVAT As Decimal = decTotalBeforeVAT + decVATValue

                    ' The cost code is parsed as an integer and turned back into text for the
                    ' mapping lookup, so 7 becomes "7".
                    Dim strCostCodeID As String = clsMethods.ParseInteger(drSalesItem("CostCodeID"))
                    ' Mapping type 2 maps a BrivoRix cost code to a NetSuite sale item.
                    Dim strMappingValue As String = clsDbInterfaceMappings.GetMappingDestinationValue(m_dtInterfaceMappings, 2, strCostCodeID)

                    Dim objItemRef As New RecordRef
                    ' Sale item reference from mapping type 2. It is used only when a new line is
                    ' created.
                    objItemRef.[type] = RecordType.nonInventorySaleItem
                    objItemRef.typeSpecified = True
                    objItemRef.internalId = strMappingValue

                    Dim strSIItemDesc As String = strDesc
                    If objNetSuiteSI.itemList IsNot Nothing Then
                        ' Existing lines are matched by their BrivoRix item ID custom field. Every
                        ' custom field on every line is cast to StringCustomFieldRef, as in the
                        ' purchase order handler.
                        objSIItem = objNetSuiteSI.itemList.item.Where(Function(f) If(f.customFieldList IsNot Nothing, f.customFieldList.Any(Function(cf) CType(cf, StringCustomFieldRef).internalId = strNSBrivoRixIDFieldID And CType(cf, StringCustomFieldRef).value = strSalesItemID), False)).FirstOrDefault
                    End If

                    ' A matched existing line is kept exactly as NetSuite returned it, with
                    ' nothing updated.
                    If objSIItem IsNot Nothing Then
                    Else
                        objSIItem = New InvoiceItem
                        objSIItem.item = objItemRef
                        objSIItem.description = strSIItemDesc

                        Dim cfBrivoRix As New StringCustomFieldRef
                        cfBrivoRix.internalId = strNSBrivoRixIDFieldID
                        cfBrivoRix.value = strSalesItemID

                        ' The piece count field holds the quantity as text, such as "12.5". The
                        ' NetSuite quantity itself is not sent, because quantitySpecified is
                        ' False.
                        Dim cfNoOfPcs As New StringCustomFieldRef
                        cfNoOfPcs.internalId = strNSSaleNoOfPieceFieldID
                        cfNoOfPcs.value = decQuantity
                        objSIItem.customFieldList = New CustomFieldRef() {cfNoOfPcs, cfBrivoRix}

                        objSIItem.quantitySpecified = False
                        objSIItem.grossAmt = decTotalAfterVAT
                        objSIItem.grossAmtSpecified = True

                    End If
                    listSalesItem.Add(objSIItem)
                Next

                ' Header totals are not sent.
                objNetSuiteSI.taxTotalSpecified = False
                objNetSuiteSI.subTotalSpecified = False
                objNetSuiteSI.totalSpecified = False

                Dim objSIItemList As New InvoiceItemList
                objSIItemList.item = listSalesItem.ToArray
                objNetSuiteSI.itemList = objSIItemList
                ' With replaceAll True, the submitted list replaces the invoice's lines. Existing
                ' lines whose BrivoRix ID is no longer in the items table are removed.
                objNetSuiteSI.itemList.replaceAll = True

                Try
                    Dim objWriteResponse As WriteResponse
                    m_netSuite.SetServicePreferences(True, 5)
                    Dim listParams As New List(Of SqlParameter)
                    ' blnIsNewTransaction, set when the lookup found nothing, chooses add or
                    ' update.
                    If blnIsNewTransaction Then
                        objWriteResponse = m_netSuite.AddRecord(objNetSuiteSI)
                    Else
                        objWriteResponse = m_netSuite.UpdateRecord(objNetSuiteSI)
                    End If
                    ' The row is marked processed on success. Otherwise the joined status messages
                    ' are logged and the row is marked failed with the count raised by one.
                    If objWriteResponse.status.isSuccess Then
                        listParams.Add(New SqlParameter("@IsProcessed", True))
                        listParams.Add(New SqlParameter("@DateProcessed", Date.Now))
                    Else
                        Dim strMessage As String = ""
                        Dim detail As StatusDetail
                        For Each detail In objWriteResponse.status.statusDetail
                            strMessage &= detail.message & ControlChars.CrLf
                        Next

                        clsDbDataSyncLogs.Insert(guidRecordID, 0, strMessage, Date.Now)
                        listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                        listParams.Add(New SqlParameter("@IsFailed", True))
                        listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                    End If
                    clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)

                Catch ex As Exception
                    ' Any exception during the write is logged and counted as a failure on the
                    ' row.
                    clsDbDataSyncLogs.Insert(guidRecordID, 0, ex.Message, Date.Now)
                    Dim listParams As New List(Of SqlParameter)
                    listParams.Add(New SqlParameter("@NoOfFailed", intRetried + 1))
                    listParams.Add(New SqlParameter("@IsFailed", True))
                    listParams.Add(New SqlParameter("@DateFailed", Date.Now))
                    clsDbDataSyncs.Update(guidRecordID, listParams.ToArray)
                End Try

            End If
        Catch ex As Exception
            ' The message names ProcessBrivoRixSaleOrder, not this method, so search the logs for
            ' that text.
            m_Logging.WriteEvent(m_strLoggingIniName & "ProcessBrivoRixSaleOrder() Error: " & ex.Message, System.Diagnostics.EventLogEntryType.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Loads settings and creates the timers if they do not exist yet. Only the start-up timer is
    ''' enabled here. The sync and download timers stay off until that timer's handler has built the
    ''' interfaces, so no queue work runs without m_netSuite.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)
        Try
            LoadLocalVariables()

            If m_Timer Is Nothing Then
                m_Timer = New System.Timers.Timer()
                ' The seconds setting becomes milliseconds, so 30 gives 30000. A zero or negative
                ' setting makes Interval throw, and the catch below logs it.
                m_Timer.Interval = m_intScheduleIntervalInSecond * 1000
            End If

            If m_TimerDownloadCustomerSupplier Is Nothing Then
                m_TimerDownloadCustomerSupplier = New System.Timers.Timer()
                m_TimerDownloadCustomerSupplier.Interval = m_intScheduleIntervalInSecond * 1000
            End If

            If m_TimerIniInterface Is Nothing Then
                m_TimerIniInterface = New System.Timers.Timer()
                ' The interface setup runs about two seconds later on a timer thread, outside
                ' OnStart.
                m_TimerIniInterface.Interval = 2000
                m_TimerIniInterface.Enabled = True
            End If
            m_Logging.WriteEvent("Valtatia - Accounting Interface Service has been started.", EventLogEntryType.Information)
        Catch ex As Exception
            m_Logging.WriteEvent(m_strLoggingIniName & "OnStart(). " & ex.Message, EventLogEntryType.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the stopping flag first, so a handler that is still running does not turn its timer
    ''' back on in Finally. It then turns off the repeating timers and stops the BrivoRix interface
    ''' if it was created.
    ''' </summary>
    Protected Overrides Sub OnStop()
        Try
            m_blnServiceIsStopping = True
            ' A handler already running is not interrupted. It finishes its current run and then
            ' leaves its timer off.
            If m_Timer IsNot Nothing Then
                m_Timer.Enabled = False
            End If
            If m_TimerDownloadCustomerSupplier IsNot Nothing Then
                m_TimerDownloadCustomerSupplier.Enabled = False
            End If
            ' A failure to stop the BrivoRix interface is ignored so that the stop still completes
            ' and is logged.
            If m_brivoRix IsNot Nothing Then
                Try
                    m_brivoRix.Stop()
                Catch ex As Exception

                End Try
            End If
            m_Logging.WriteEvent("Valtatia - Accounting Interface Service has been stopped.", EventLogEntryType.Information)
        Catch ex As Exception
            m_Logging.WriteEvent(m_strLoggingIniName & "OnStop(). " & ex.Message, EventLogEntryType.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The timer is turned off at the start and back on in Finally, so sync runs never overlap. The
    ''' next tick comes one full interval after the run ends.
    ''' </summary>
    Private Sub m_Timer_Elapsed(sender As Object, e As ElapsedEventArgs) Handles m_Timer.Elapsed
        Try
            m_Timer.Enabled = False
            Dim blnHasConnected As Boolean = False
            Try
                ' ProcessDataSync catches its own errors, so this catch only covers what escapes
                ' it.
                ProcessDataSync()
            Catch ex As Exception
                m_Logging.WriteEvent("m_Timer_Elapsed. Error: " & ex.Message, EventLogEntryType.Error)
            End Try
        Catch ex As Exception
            m_Logging.WriteEvent(m_strLoggingIniName & "m_Timer_Elapsed(). " & ex.Message, EventLogEntryType.Error)
        Finally
            If Not m_blnServiceIsStopping Then
                m_Timer.Enabled = True
            End If
        End Try
    End Sub
    ''' <summary>
    ''' One-shot start-up handler. When the BrivoRix-NetSuite interface setting is off, nothing else
    ''' runs, and the sync and download timers stay disabled for the life of the service.
    ''' </summary>
    Private Sub m_TimerIniInterface_Elapsed(sender As Object, e As ElapsedEventArgs) Handles m_TimerIniInterface.Elapsed
        Try
            m_TimerIniInterface.Enabled = False
            ' Disposed here, so this handler runs only once even if it fails. A failed setup is
            ' not retried until the service restarts.
            m_TimerIniInterface.Dispose()

            If g_AppSettings.INTFUseBrivoRixNetSuite Then
                ' If this throws, the catch below logs it. Start and the timer enabling are
                ' skipped, and the service runs with no sync.
                IniBrivoRixNetSuiteVariables()
                ' The BrivoRix interface is started only after both interfaces are built, and
                ' before any timer that uses them is enabled.
                m_brivoRix.Start()
                m_Logging.WriteEvent(m_strLoggingIniName & "BrivoRix Interface has been initialized.", EventLogEntryType.Information)
                m_Logging.WriteEvent(m_strLoggingIniName & "NetSuite Interface has been initialized.", EventLogEntryType.Information)

                ' The repeating timers are turned on only after both clients exist and BrivoRix
                ' has started.
                m_Timer.Enabled = True
                m_TimerDownloadCustomerSupplier.Enabled = True
            End If


        Catch ex As Exception
            m_Logging.WriteEvent(m_strLoggingIniName & "m_TimerIniInterface_Elapsed(). " & ex.Message, EventLogEntryType.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every tick and reloads the config option table. The download runs only when the
    ''' current minute equals the scheduled time and no download was recorded for today.
    ''' </summary>
    Private Sub m_TimerDownloadCustomerSupplier_Elapsed(sender As Object, e As ElapsedEventArgs) Handles m_TimerDownloadCustomerSupplier.Elapsed
        Try
            m_TimerDownloadCustomerSupplier.Enabled = False
            g_dtConfigOption = clsDbConfigOptions.GetDataTable()
            ' 12-hour clock with AM or PM in the current culture, so 14:30 gives "02:30 PM".
            Dim strTimeNow As String = DateTime.Now.ToString("hh:mm tt")
            ' The setting is read in the same format it is saved in below. An empty or unreadable
            ' value counts as never synced.
            Dim dtmLastSyncCustomerSupplier As DateTime
            If Not DateTime.TryParseExact(g_AppSettings.LastSyncedCustomerSupplier, "dd/MM/yyyy hh:mm:ss tt", System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None, dtmLastSyncCustomerSupplier) Then
                ' DateTime.MinValue never formats to today's date, so the first matching minute
                ' runs the download.
                dtmLastSyncCustomerSupplier = DateTime.MinValue
            End If
            ' Several ticks can fall within the scheduled minute, and the saved last-sync date
            ' stops repeat runs on the same day. With an interval above 60 seconds, a tick can
            ' miss the minute, and that day's download is skipped.
            If strTimeNow = m_strScheduleTimeCustomerSupplier And DateTime.Now.ToString("dd/MM/yyyy") <> dtmLastSyncCustomerSupplier.ToString("dd/MM/yyyy") Then
                Try
                    ' Customers are downloaded before suppliers, and each download has its own
                    ' catch, so a customer failure does not stop the supplier download.
                    DownloadCustomer()
                Catch ex As Exception
                    m_Logging.WriteEvent("m_TimerDownloadCustomerSupplier_DownloadCustomer. Error: " & ex.Message, EventLogEntryType.Error)
                End Try

                Try
                    DownloadSupplier()
                Catch ex As Exception
                    m_Logging.WriteEvent("m_TimerDownloadCustomerSupplier_DownloadSupplier. Error: " & ex.Message, EventLogEntryType.Error)
                End Try
                ' This is written even when one or both downloads above failed, because each has
                ' its own catch. A failed download is therefore not tried again until the next
                ' day's scheduled minute. The value is saved day-first, in the same format that is
                ' read back above.
                g_AppSettings.LastSyncedCustomerSupplier = DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt")
                ' Saves the settings so the same-day check still holds after a service restart.
                g_AppSettings.SaveSettings()
                m_Logging.WriteEvent("Finished Downloading Customer and Suppliers Data ", EventLogEntryType.Information)
            End If
        Catch ex As Exception
            m_Logging.WriteEvent("m_TimerDownloadCustomerSupplier. Error: " & ex.Message, EventLogEntryType.Error)
        Finally
            ' Turned back on after every tick unless OnStop has set the stopping flag.
            If Not m_blnServiceIsStopping Then
                m_TimerDownloadCustomerSupplier.Enabled = True
            End If
        End Try
    End Sub
End Class
