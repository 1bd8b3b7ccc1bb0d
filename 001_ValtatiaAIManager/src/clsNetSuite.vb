' Wraps a NetSuite SOAP proxy for searching, reading, initializing, adding, updating and deleting
' records, and builds the login data each request carries. The constructor builds the
' data-center-aware proxy from a clsNetSuiteAPIConfiguration. SetServicePreferences sets search
' paging and attaches the first login data through PrepareLoginPassport, so it comes before any
' search or record call. Each request wrapper calls the proxy in a loop, retrying while IsRetry
' recognises a concurrency error; all but Login throw if the final attempt still fails. The list
' helpers walk the result pages with SearchMoreWithID and refresh the login data before each page.
Option Strict On
Option Explicit On

Imports Valtatia.AI.Manager.com.netsuite.webservices
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net
Imports System.Web.Services
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Web.HttpApplication
Imports System.Web
Imports System.Threading

Public Class clsNetSuite
    ''' <summary>
    ''' One proxy is shared by every method, so preferences, passports and cookies set on it carry
    ''' over from call to call.
    ''' </summary>
    Private m_netSuiteService As com.netsuite.webservices.NetSuiteService
    Private m_netSuiteAPIConfigure As clsNetSuiteAPIConfiguration

    Public Sub New(objAPIConfigure As clsNetSuiteAPIConfiguration)
        Dim netsuiteURL As Uri
        Try
            m_netSuiteAPIConfigure = objAPIConfigure
            ' With token login the endpoint is rebuilt from the account's data center. Without it,
            ' the proxy keeps whatever Url its base constructor gave it, and NSApiUrl is only
            ' checked for URI format.
            m_netSuiteService = New clsDataCenterAwareNetSuiteService(objAPIConfigure.NSAccountID, objAPIConfigure.NSApiUrl, Not objAPIConfigure.NSUseTBA)
            ' 7 * 24 * 60 * 60 * 1000 = 604,800,000 milliseconds, or seven days, which still fits
            ' in an Integer.
            m_netSuiteService.Timeout = 7 * 24 * 60 * 60 * 1000
            netsuiteURL = New Uri("https://webservices.netsuite.com")
            ' With a cookie container, cookies the service returns on one call, such as a login
            ' session, are sent again on later calls.
            m_netSuiteService.CookieContainer = New CookieContainer()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' With the defaults, searches return five records per page, so 12 matches come back as 3
    ''' pages. Body fields only is on by default.
    ''' </summary>
    Public Sub SetServicePreferences(Optional blnEnableBodyFieldSearchOnly As Boolean = True, Optional intPageSize As Integer = 5)
        Dim preferences As Preferences = New Preferences()
        Dim searchPreferences As SearchPreferences = New SearchPreferences()
        ' The objects are attached before they are filled in; since the proxy holds the same
        ' instances, the values set below still reach the request.
        m_netSuiteService.preferences = preferences
        m_netSuiteService.searchPreferences = searchPreferences

        ' The generated proxy only sends an optional value-type field when its matching Specified
        ' flag is True; pageSizeSpecified below works the same way.
        preferences.warningAsErrorSpecified = True
        preferences.warningAsError = False
        searchPreferences.pageSize = intPageSize
        searchPreferences.pageSizeSpecified = True
        searchPreferences.bodyFieldsOnly = blnEnableBodyFieldSearchOnly
        PrepareLoginPassport()
    End Sub

    ''' <summary>
    ''' Builds the email, password, role and account passport used when token login is off; the role
    ''' is a reference that carries only its internal ID.
    ''' </summary>
    Public Function CreatePassport() As Passport
        Dim passport As Passport = New Passport()
        Dim role As RecordRef = New RecordRef()

        passport.email = m_netSuiteAPIConfigure.NSEmail
        passport.password = m_netSuiteAPIConfigure.NSPassword
        role.internalId = m_netSuiteAPIConfigure.NSRoleID
        passport.role = role
        passport.account = m_netSuiteAPIConfigure.NSAccountID
        Return passport
    End Function
    ''' <summary>
    ''' Each call produces a new nonce and timestamp, and therefore a new signature. The consumer
    ''' and token secrets only key the signature and are never placed on the passport.
    ''' </summary>
    Public Function CreateTokenPassport() As TokenPassport
        Dim account As String = m_netSuiteAPIConfigure.NSAccountID
        Dim consumerKey As String = m_netSuiteAPIConfigure.NSConsumerKey
        Dim consumerSecret As String = m_netSuiteAPIConfigure.NSConsumerSecret
        Dim tokenId As String = m_netSuiteAPIConfigure.NSTokenID
        Dim tokenSecret As String = m_netSuiteAPIConfigure.NSTokenSecret
        Dim nonce As String = ComputeNonce()
        Dim timestamp As Long = ComputeTimestamp()
        Dim signature As TokenPassportSignature = ComputeSignature(account, consumerKey,
                consumerSecret, tokenId, tokenSecret, nonce, timestamp)
        Dim tokenPassport As TokenPassport = New TokenPassport()

        tokenPassport.account = account
        tokenPassport.consumerKey = consumerKey
        tokenPassport.token = tokenId
        tokenPassport.nonce = nonce
        tokenPassport.timestamp = timestamp
        tokenPassport.signature = signature

        Return tokenPassport
    End Function
    ''' <summary>
    ''' Unlike the other wrappers, Login hands back the last response even when it failed, so the
    ''' caller has to check status itself. The retry count works as in IsRetry: if the limit were 3,
    ''' a run of concurrency errors leads to at most 5 calls.
    ''' </summary>
    Public Function Login(passport As Passport) As SessionResponse
        Dim retryNo As Integer = 0, strErrMsg As String
        Dim sessionResponse As SessionResponse
        While True
            sessionResponse = m_netSuiteService.login(passport)
            If sessionResponse.status.isSuccess Then
                Exit While
            Else
                ' Only the first status detail's message is used to decide whether to retry.
                strErrMsg = sessionResponse.status.statusDetail(0).message
                If IsRetry(strErrMsg, retryNo) Then
                    retryNo += 1
                Else
                    Exit While
                End If
            End If
        End While

        Return sessionResponse
    End Function

    ''' <summary>
    ''' A result returned from here always has a successful status, because a final failure is
    ''' turned into an exception carrying the last error message.
    ''' </summary>
    Public Function SearchRecord(ByVal objSearch As com.netsuite.webservices.SearchRecord) As SearchResult
        Dim retryNo As Integer = 0, strErrMsg As String
        Dim searchResults As SearchResult
        While True
            searchResults = m_netSuiteService.search(objSearch)
            If searchResults.status.isSuccess Then
                Exit While
            Else
                strErrMsg = searchResults.status.statusDetail(0).message
                If IsRetry(strErrMsg, retryNo) Then
                    retryNo += 1
                Else
                    Exit While
                End If
            End If
        End While

        If Not searchResults.status.isSuccess Then Throw New Exception(strErrMsg)
        Return searchResults
    End Function

    ''' <summary>
    ''' Fetches one page of an earlier search by its searchId. Pages are numbered from 1, so the
    ''' list helpers ask for page 2 right after the first search.
    ''' </summary>
    Public Function SearchMoreWithID(ByVal strSearchID As String, ByVal intPageIndex As Integer) As SearchResult
        Dim retryNo As Integer = 0, strErrMsg As String
        Dim searchResults As SearchResult
        While True
            searchResults = m_netSuiteService.searchMoreWithId(strSearchID, intPageIndex)
            If searchResults.status.isSuccess Then
                Exit While
            Else
                strErrMsg = searchResults.status.statusDetail(0).message
                If IsRetry(strErrMsg, retryNo) Then
                    retryNo += 1
                Else
                    Exit While
                End If
            End If
        End While

        If Not searchResults.status.isSuccess Then Throw New Exception(strErrMsg)
        Return searchResults
    End Function

    ''' <summary>
    ''' Same retry-then-throw pattern, around the service's initialize operation.
    ''' </summary>
    Public Function IniRecord(objRecord As InitializeRecord) As ReadResponse
        Dim retryNo As Integer = 0, strErrMsg As String
        Dim records As ReadResponse
        While True
            records = m_netSuiteService.initialize(objRecord)
            If records.status.isSuccess Then
                Exit While
            Else
                strErrMsg = records.status.statusDetail(0).message
                If IsRetry(strErrMsg, retryNo) Then
                    retryNo += 1
                Else
                    Exit While
                End If
            End If
        End While

        If Not records.status.isSuccess Then Throw New Exception(strErrMsg)
        Return records
    End Function

    ''' <summary>
    ''' Reads a single record by reference, retrying on concurrency errors and throwing on any other
    ''' failure.
    ''' </summary>
    Public Function GetRecord(objRecord As BaseRef) As ReadResponse
        Dim retryNo As Integer = 0, strErrMsg As String
        Dim records As ReadResponse
        While True
            records = m_netSuiteService.get(objRecord)
            If records.status.isSuccess Then
                Exit While
            Else
                strErrMsg = records.status.statusDetail(0).message
                If IsRetry(strErrMsg, retryNo) Then
                    retryNo += 1
                Else
                    Exit While
                End If
            End If
        End While

        If Not records.status.isSuccess Then Throw New Exception(strErrMsg)
        Return records
    End Function

    ''' <summary>
    ''' The add, update and delete wrappers below share the same loop: retry only on concurrency
    ''' errors, otherwise throw with the service's message.
    ''' </summary>
    Public Function AddRecord(objRecord As Record) As WriteResponse
        Dim retryNo As Integer = 0, strErrMsg As String
        Dim writeResponse As WriteResponse
        While True
            writeResponse = m_netSuiteService.add(objRecord)
            If writeResponse.status.isSuccess Then
                Exit While
            Else
                strErrMsg = writeResponse.status.statusDetail(0).message
                If IsRetry(strErrMsg, retryNo) Then
                    retryNo += 1
                Else
                    Exit While
                End If
            End If
        End While

        If Not writeResponse.status.isSuccess Then Throw New Exception(strErrMsg)
        Return writeResponse
    End Function
    Public Function UpdateRecord(objRecord As Record) As WriteResponse
        Dim retryNo As Integer = 0, strErrMsg As String
        Dim writeResponse As WriteResponse
        While True
            writeResponse = m_netSuiteService.update(objRecord)
            If writeResponse.status.isSuccess Then
                Exit While
            Else
                strErrMsg = writeResponse.status.statusDetail(0).message
                If IsRetry(strErrMsg, retryNo) Then
                    retryNo += 1
                Else
                    Exit While
                End If
            End If
        End While

        If Not writeResponse.status.isSuccess Then Throw New Exception(strErrMsg)
        Return writeResponse
    End Function

    ''' <summary>
    ''' The deletion reason is passed to the service together with the reference of the record to
    ''' delete.
    ''' </summary>
    Public Function DeleteRecord(objBaseRef As BaseRef, delReason As DeletionReason) As WriteResponse
        Dim retryNo As Integer = 0, strErrMsg As String
        Dim writeResponse As WriteResponse
        While True
            writeResponse = m_netSuiteService.delete(objBaseRef, delReason)
            If writeResponse.status.isSuccess Then
                Exit While
            Else
                strErrMsg = writeResponse.status.statusDetail(0).message
                If IsRetry(strErrMsg, retryNo) Then
                    retryNo += 1
                Else
                    Exit While
                End If
            End If
        End While

        If Not writeResponse.status.isSuccess Then Throw New Exception(strErrMsg)
        Return writeResponse
    End Function
#Region "Use Basic Search"

    ''' <summary>
    ''' The value "-1" or an empty string means no filter. The secondary subsidiary is filtered on
    ''' the server through a subsidiary join. The primary subsidiary is filtered here, after each
    ''' page arrives, by exact comparison of internal IDs. Only customers whose isInactive flag is
    ''' False are searched for.
    ''' </summary>
    Public Function GetCustomerList(Optional strPrimarySubsidiaryID As String = "-1", Optional strSecondarySubsidiaryID As String = "-1") As List(Of Customer)
        Dim lstNSCus As New List(Of Customer)
        Dim objCusSearch As New CustomerSearch
        Dim objCusSearchBasic As New CustomerSearchBasic
        Dim uSearchBasicBoolean As New SearchBooleanField
        uSearchBasicBoolean.searchValueSpecified = True
        uSearchBasicBoolean.searchValue = False
        objCusSearchBasic.isInactive = uSearchBasicBoolean

        ' The multi-select field is always built but only joined into the search when a secondary
        ' subsidiary is given.
        Dim uSearchMulti As New SearchMultiSelectField
        uSearchMulti.operator = SearchMultiSelectFieldOperator.anyOf
        uSearchMulti.operatorSpecified = True
        If strSecondarySubsidiaryID <> "-1" And strSecondarySubsidiaryID <> "" Then
            Dim uRecordRef As New RecordRef
            uRecordRef.internalId = strSecondarySubsidiaryID
            Dim uMseSearch As New MseSubsidiarySearchBasic
            uMseSearch.subsidiary = uSearchMulti
            ' The search value is set after the field was attached to the join; since it is the
            ' same object, the join still sees it.
            uSearchMulti.searchValue = New RecordRef() {uRecordRef}
            objCusSearch.mseSubsidiaryJoin = uMseSearch
        End If
        objCusSearch.basic = objCusSearchBasic

        Dim objSearchResult As SearchResult = SearchRecord(objCusSearch)
        If objSearchResult.status.isSuccess Then
            If objSearchResult.totalRecords > 0 Then
                Dim objRecordList() As Record
                ' The bound totalPages is read once when the loop starts. With 12 matches and a
                ' page size of 5: pass 1 reads page 1 and fetches page 2, pass 2 reads page 2 and
                ' fetches page 3, and pass 3 reads page 3 and fetches nothing.
                For intPageIndex = 1 To objSearchResult.totalPages
                    objRecordList = objSearchResult.recordList
                    For i = 0 To objRecordList.Length - 1
                        ' Records of any other type in the page are skipped.
                        If TypeOf objRecordList(i) Is Customer Then
                            Dim objCustomer As Customer = CType(objRecordList(i), Customer)
                            If strPrimarySubsidiaryID <> "-1" And strPrimarySubsidiaryID <> "" Then
                                If objCustomer.subsidiary.internalId = strPrimarySubsidiaryID Then
                                    lstNSCus.Add(objCustomer)
                                End If
                            Else
                                lstNSCus.Add(objCustomer)
                            End If
                        End If
                    Next
                    If objSearchResult.pageIndex < objSearchResult.totalPages Then
                        ' With token login, each follow-up page gets a newly signed token passport
                        ' with its own nonce and timestamp.
                        PrepareLoginPassport()
                        ' The result variable is replaced, so the next pass reads the page just
                        ' fetched.
                        objSearchResult = SearchMoreWithID(objSearchResult.searchId, intPageIndex + 1)
                    End If
                Next


            End If
        End If
        Return lstNSCus
    End Function
    ''' <summary>
    ''' Counts active customers in all subsidiaries from the first page's totalRecords alone, so no
    ''' paging is needed.
    ''' </summary>
    Public Function GetCustomerCount() As Integer
        Dim intCustomerCount As Integer = 0
        Dim objCusSearch As New CustomerSearch
        Dim objCusSearchBasic As New CustomerSearchBasic
        Dim uSearchBasicBoolean As New SearchBooleanField
        uSearchBasicBoolean.searchValueSpecified = True
        uSearchBasicBoolean.searchValue = False
        objCusSearchBasic.isInactive = uSearchBasicBoolean
        objCusSearch.basic = objCusSearchBasic

        Dim objSearchResult As SearchResult = SearchRecord(objCusSearch)
        If objSearchResult.status.isSuccess Then
            intCustomerCount = objSearchResult.totalRecords
        End If
        Return intCustomerCount
    End Function
    ''' <summary>
    ''' Unlike GetCustomerList, the subsidiary filter here is applied by the server, on the vendor's
    ''' own subsidiary field. The same paging walk collects every active vendor.
    ''' </summary>
    Public Function GetVendorList(Optional strSubsidiaryID As String = "-1") As List(Of Vendor)
        Dim lstNSVen As New List(Of Vendor)
        Dim objVenSearch As New VendorSearch
        Dim objVenSearchBasic As New VendorSearchBasic
        Dim uSearchBasicBoolean As New SearchBooleanField
        uSearchBasicBoolean.searchValueSpecified = True
        uSearchBasicBoolean.searchValue = False
        objVenSearchBasic.isInactive = uSearchBasicBoolean
        If strSubsidiaryID <> "-1" And strSubsidiaryID <> "" Then
            Dim uRecordRef As New RecordRef
            uRecordRef.internalId = strSubsidiaryID
            Dim uSearchMulti As New SearchMultiSelectField
            uSearchMulti.operator = SearchMultiSelectFieldOperator.anyOf
            uSearchMulti.operatorSpecified = True
            uSearchMulti.searchValue = New RecordRef() {uRecordRef}
            objVenSearchBasic.subsidiary = uSearchMulti
        End If


        objVenSearch.basic = objVenSearchBasic

        Dim objSearchResult As SearchResult = SearchRecord(objVenSearch)
        If objSearchResult.status.isSuccess Then
            If objSearchResult.totalRecords > 0 Then
                Dim objRecordList() As Record
                For intPageIndex = 1 To objSearchResult.totalPages
                    objRecordList = objSearchResult.recordList

                    For i = 0 To objRecordList.Length - 1
                        If TypeOf objRecordList(i) Is Vendor Then
                            Dim objVendor As Vendor = CType(objRecordList(i), Vendor)
                            lstNSVen.Add(objVendor)
                        End If
                    Next
                    If objSearchResult.pageIndex < objSearchResult.totalPages Then
                        ' With token login, each follow-up page gets a newly signed token passport
                        ' with its own nonce and timestamp.
                        PrepareLoginPassport()
                        objSearchResult = SearchMoreWithID(objSearchResult.searchId, intPageIndex + 1)
                    End If
                Next


            End If
        End If
        Return lstNSVen
    End Function
    ''' <summary>
    ''' Searches invoice transactions whose tranId exactly equals the given value, converted with
    ''' CStr. It returns the first record found, or Nothing when nothing matches.
    ''' </summary>
    Public Function GetSaleInvoice(strInvNumber As Object) As Invoice
        Dim objNSInv As Invoice = Nothing
        Dim objTransSearch As New TransactionSearch
        Dim objSearchMultiSelectField As New SearchEnumMultiSelectField
        objSearchMultiSelectField.operator = SearchEnumMultiSelectFieldOperator.anyOf
        objSearchMultiSelectField.operatorSpecified = True
        Dim strSearchValues(1) As String
        strSearchValues(0) = "_invoice"
        objSearchMultiSelectField.searchValue = strSearchValues

        Dim objSearchTextField As New SearchStringField
        objSearchTextField.operator = SearchStringFieldOperator.is
        objSearchTextField.operatorSpecified = True
        objSearchTextField.searchValue = CStr(strInvNumber)

        Dim objTransSearchBasic As New TransactionSearchBasic
        objTransSearchBasic.type = objSearchMultiSelectField
        objTransSearchBasic.tranId = objSearchTextField
        objTransSearch.basic = objTransSearchBasic

        Dim objSearchResult As SearchResult = SearchRecord(objTransSearch)
        If objSearchResult.status.isSuccess Then
            If objSearchResult.totalRecords > 0 Then
                Dim objRecordList() As Record = objSearchResult.recordList
                objNSInv = CType(objRecordList(0), Invoice)
            End If
        End If
        Return objNSInv
    End Function
    ''' <summary>
    ''' Matches invoices on a custom string field, chosen by the field's internal ID, using an exact
    ''' "is" comparison. Only the first match is returned.
    ''' </summary>
    Public Function GetSaleInvoiceByBrivoRixInvNo(strInvoiceNumber As String, strBrivoRixInvNoCustomFieldID As String) As Invoice
        Dim objNSInv As Invoice = Nothing
        Dim objTransSearch As New TransactionSearch
        Dim objSearchMultiSelectField As New SearchEnumMultiSelectField
        objSearchMultiSelectField.operator = SearchEnumMultiSelectFieldOperator.anyOf
        objSearchMultiSelectField.operatorSpecified = True
        Dim strSearchValues(1) As String
        strSearchValues(0) = "_invoice"
        objSearchMultiSelectField.searchValue = strSearchValues

        Dim objCustomFieldSearch As New SearchStringCustomField
        objCustomFieldSearch.internalId = strBrivoRixInvNoCustomFieldID
        objCustomFieldSearch.operator = SearchStringFieldOperator.is
        objCustomFieldSearch.operatorSpecified = True
        objCustomFieldSearch.searchValue = strInvoiceNumber

        Dim objTransSearchBasic As New TransactionSearchBasic
        objTransSearchBasic.type = objSearchMultiSelectField
        objTransSearchBasic.customFieldList = {objCustomFieldSearch}
        objTransSearch.basic = objTransSearchBasic

        Dim objSearchResult As SearchResult = SearchRecord(objTransSearch)
        If objSearchResult.status.isSuccess Then
            If objSearchResult.totalRecords > 0 Then
                Dim objRecordList() As Record = objSearchResult.recordList
                objNSInv = CType(objRecordList(0), Invoice)
            End If
        End If
        Return objNSInv
    End Function
    ''' <summary>
    ''' The result variable starts as Nothing by default, so Nothing is returned when no purchase
    ''' order matches.
    ''' </summary>
    Public Function GetPurchaseOrder(strPONumber As Object) As PurchaseOrder
        Dim objNSPO As PurchaseOrder
        Dim objTransSearch As New TransactionSearch
        Dim objSearchMultiSelectField As New SearchEnumMultiSelectField
        objSearchMultiSelectField.operator = SearchEnumMultiSelectFieldOperator.anyOf
        objSearchMultiSelectField.operatorSpecified = True
        Dim strSearchValues(1) As String
        strSearchValues(0) = "_purchaseOrder"
        objSearchMultiSelectField.searchValue = strSearchValues

        Dim objSearchTextField As New SearchStringField
        objSearchTextField.operator = SearchStringFieldOperator.is
        objSearchTextField.operatorSpecified = True
        objSearchTextField.searchValue = CStr(strPONumber)

        Dim objTransSearchBasic As New TransactionSearchBasic
        objTransSearchBasic.type = objSearchMultiSelectField
        objTransSearchBasic.tranId = objSearchTextField
        objTransSearch.basic = objTransSearchBasic

        Dim objSearchResult As SearchResult = SearchRecord(objTransSearch)
        If objSearchResult.status.isSuccess Then
            If objSearchResult.totalRecords > 0 Then
                Dim objRecordList() As Record = objSearchResult.recordList
                objNSPO = CType(objRecordList(0), PurchaseOrder)
            End If
        End If
        Return objNSPO
    End Function
    ''' <summary>
    ''' Same as GetPurchaseOrder, except the match is on a custom field picked by its internal ID
    ''' instead of on tranId.
    ''' </summary>
    Public Function GetPurchaseOrderByJobRef(strPONumber As String, strJobRefCustomerFieldID As String) As PurchaseOrder
        Dim objNSPO As PurchaseOrder = Nothing
        Dim objTransSearch As New TransactionSearch
        Dim objSearchMultiSelectField As New SearchEnumMultiSelectField
        objSearchMultiSelectField.operator = SearchEnumMultiSelectFieldOperator.anyOf
        objSearchMultiSelectField.operatorSpecified = True
        Dim strSearchValues(1) As String
        strSearchValues(0) = "_purchaseOrder"
        objSearchMultiSelectField.searchValue = strSearchValues

        Dim objCustomFieldSearch As New SearchStringCustomField
        objCustomFieldSearch.internalId = strJobRefCustomerFieldID
        objCustomFieldSearch.operator = SearchStringFieldOperator.is
        objCustomFieldSearch.operatorSpecified = True
        objCustomFieldSearch.searchValue = strPONumber

        Dim objTransSearchBasic As New TransactionSearchBasic
        objTransSearchBasic.type = objSearchMultiSelectField
        objTransSearchBasic.customFieldList = {objCustomFieldSearch}
        objTransSearch.basic = objTransSearchBasic

        Dim objSearchResult As SearchResult = SearchRecord(objTransSearch)
        If objSearchResult.status.isSuccess Then
            If objSearchResult.totalRecords > 0 Then
                Dim objRecordList() As Record = objSearchResult.recordList
                objNSPO = CType(objRecordList(0), PurchaseOrder)
            End If
        End If
        Return objNSPO
    End Function

    Public Function GetItemReceiptByInternalID(strInternalID As Object) As ItemReceipt
        Dim objNSItemReceipt As ItemReceipt = Nothing
        Dim objRecordRef As New RecordRef
        ' The type and typeSpecified pair makes the reference name an item receipt, so the service
        ' knows which kind of record to read.
        objRecordRef.type = RecordType.itemReceipt
        objRecordRef.typeSpecified = True
        objRecordRef.internalId = CStr(strInternalID)

        Dim objReadResponse As ReadResponse = GetRecord(objRecordRef)
        If objReadResponse.status.isSuccess Then
            objNSItemReceipt = CType(objReadResponse.record, ItemReceipt)
        End If

        Return objNSItemReceipt
    End Function

    ''' <summary>
    ''' Token login attaches a freshly signed token passport. Otherwise the application ID and the
    ''' email passport are attached. This runs once from SetServicePreferences and again before each
    ''' further result page.
    ''' </summary>
    Private Sub PrepareLoginPassport()
        If m_netSuiteAPIConfigure.NSUseTBA Then
            m_netSuiteService.tokenPassport = CreateTokenPassport()
        Else
            m_netSuiteService.applicationInfo = CreateApplicationId()
            m_netSuiteService.passport = CreatePassport()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Only messages containing "Only one request" are retried, and only while the count is at or
    ''' below the global limit. Each retry blocks the calling thread for one second before the next
    ''' attempt.
    ''' </summary>
    Private Function IsRetry(strErrMsg As String, intCurrRetriedNo As Integer) As Boolean
        If strErrMsg.Contains("Only one request") And intCurrRetriedNo <= g_intNetsuiteTranRetryLimited Then
            Thread.Sleep(1000) 'Wait 1 sec
            Return True
        Else
            Return False
        End If
    End Function

#Region "Common methods"
    ''' <summary>
    ''' Twenty random bytes are drawn, but only the first four become an Int32; its absolute value
    ''' is written as decimal digits, so -12345 becomes "12345".
    ''' </summary>
    Private Function ComputeNonce() As String
        Dim nonce As String
        Dim cryptoRng As RNGCryptoServiceProvider = New RNGCryptoServiceProvider()
        Dim _nonceBytes(19) As Byte ' Generate a nonce.
        cryptoRng.GetBytes(_nonceBytes)
        nonce = Math.Abs(BitConverter.ToInt32(_nonceBytes, 0)).ToString()

        Return nonce
    End Function
    Private Function ComputeTimestamp() As Long
        ' Whole seconds since the Unix epoch in UTC. CLng rounds the fraction to the nearest whole
        ' second, so 100.6 seconds becomes 101.
        Dim timestamp As Long = CLng(DateTime.UtcNow.Subtract(New DateTime(1970, 1, 1)).TotalSeconds)
        Return timestamp
    End Function
    Private Function ComputeSignature(compId As String, consumerKey As String,
      consumerSecret As String, tokenId As String,
      tokenSecret As String, nonce As String, timestamp As Long) As TokenPassportSignature

        ' The field order must match what the server rebuilds: for account A, consumer key K,
        ' token T, nonce N and timestamp 10 the string is "A&K&T&N&10".
        Dim baseString As String =
          compId + "&" + consumerKey + "&" + tokenId + "&" + nonce + "&" & timestamp

        Dim key As String =
          consumerSecret + "&" + tokenSecret

        Dim signature As String = String.Empty
        ' ASCIIEncoding replaces any non-ASCII character with '?' before hashing, so such
        ' characters in the key or base string change the signature.
        Dim utf As ASCIIEncoding = New ASCIIEncoding()
        Dim keyBytes() As Byte = utf.GetBytes(key)
        Dim baseStringBytes() As Byte = utf.GetBytes(baseString)

        Using mac As System.Security.Cryptography.HMACSHA1 = New HMACSHA1(keyBytes)
            Dim macBytes As Byte() = mac.ComputeHash(baseStringBytes)
            ' The HMAC-SHA1 of the base string, keyed with both secrets joined by "&", is sent as
            ' Base64.
            signature = Convert.ToBase64String(macBytes)
        End Using

        Dim tokenPassportSig As TokenPassportSignature = New TokenPassportSignature()
        ' The algorithm name has to match the HMACSHA1 hash used above.
        tokenPassportSig.algorithm = "HMAC-SHA1"
        tokenPassportSig.Value = signature
        Return tokenPassportSig
    End Function
    ''' <summary>
    ''' Supplies the application ID that goes with the email passport when token login is off.
    ''' </summary>
    Private Function CreateApplicationId() As ApplicationInfo
        Dim appInfo As ApplicationInfo = New ApplicationInfo
        appInfo.applicationId = m_netSuiteAPIConfigure.NSApplcationID
        Return appInfo
    End Function

#End Region
End Class
