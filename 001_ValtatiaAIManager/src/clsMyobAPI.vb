Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Converters
Imports Newtonsoft.Json.Linq
Imports MYOB.AccountRight.SDK
Imports MYOB.AccountRight.SDK.Contracts
Imports MYOB.AccountRight.SDK.Contracts.Version2
Imports MYOB.AccountRight.SDK.Contracts.Version2.Contact
Imports MYOB.AccountRight.SDK.Contracts.Version2.Inventory
Imports MYOB.AccountRight.SDK.Contracts.Version2.Sale

''' <summary>
''' The AccountRight API over HTTP and JSON, held in g_maMyob. clsMyobHelper.ConnectToMyob makes it
''' for the API's address (with the cloud token and developer key, or neither for the local API),
''' and OpenCompanyFile chooses the company file and its user. A refusal with an Errors list comes
''' back as ApiValidationException; anything else that fails as ApiCommunicationException.
''' </summary>
Public Class clsMyobAPI
    ''' <summary>
    ''' The base address is stored with surrounding spaces and any trailing slashes removed. The "/"
    ''' joins in GetCompanyFiles and OpenCompanyFile therefore never produce "//".
    ''' </summary>
    Private m_strApiUrl As String
    Private m_strAccessToken As String
    Private m_strDeveloperKey As String
    ''' <summary>
    ''' Empty until OpenCompanyFile runs. CompanyFileUrl refuses to build a resource address while
    ''' it is empty.
    ''' </summary>
    Private m_strCompanyFileUrl As String = ""
    ''' <summary>
    ''' The value for the x-myobapi-cftoken header. It stays empty when the company file is opened
    ''' without a user, and then the header is not sent.
    ''' </summary>
    Private m_strCompanyFileToken As String = ""

    ''' <summary>
    ''' Shared by every call in both directions. Nothing-valued members are left out of the JSON
    ''' sent, and enums are written and read as their names, not their numbers.
    ''' </summary>
    Private Shared ReadOnly m_objJsonSettings As New JsonSerializerSettings With {
        .NullValueHandling = NullValueHandling.Ignore,
        .Converters = New List(Of JsonConverter) From {New StringEnumConverter()}}

    Public Sub New(ByVal strApiUrl As String, ByVal strAccessToken As String, ByVal strDeveloperKey As String)
        m_strApiUrl = strApiUrl.Trim.TrimEnd("/"c)
        m_strAccessToken = strAccessToken
        m_strDeveloperKey = strDeveloperKey
    End Sub

    Public Function GetCompanyFiles() As CompanyFile()
        ' A GET on the base address itself, with no company file token yet, returns the array of
        ' company files the API serves.
        Return JsonConvert.DeserializeObject(Of CompanyFile())(Send("GET", m_strApiUrl & "/", Nothing), m_objJsonSettings)
    End Function

    ''' <summary>
    ''' An empty user sends no company file credentials, for a file that has none.
    ''' </summary>
    Public Sub OpenCompanyFile(ByVal objCompanyFile As CompanyFile, ByVal strUserID As String, ByVal strPassword As String)
        ' Every later resource address starts from this base plus the chosen file's Id.
        m_strCompanyFileUrl = m_strApiUrl & "/" & objCompanyFile.Id.ToString
        ' The token is cleared first, so opening a file without a user does not send the previous
        ' file's credentials.
        m_strCompanyFileToken = ""
        If strUserID.Length > 0 Then
            ' The header value is Base64 of UTF-8 "user:password". An empty password still gives
            ' "user:" encoded.
            m_strCompanyFileToken = Convert.ToBase64String(Encoding.UTF8.GetBytes(strUserID & ":" & strPassword))
        End If
    End Sub

    ''' <summary>
    ''' strQuery is the OData query as the forms build it, e.g. "$top=1000&amp;$skip=0&amp;$filter=IsActive eq true".
    ''' </summary>
    Public Function GetContactCustomers(ByVal strQuery As String) As PagedCollection(Of Customer)
        ' strQuery goes after "?" exactly as given, with no encoding added here, so the caller
        ' must escape any characters a URL cannot hold.
        Return JsonConvert.DeserializeObject(Of PagedCollection(Of Customer))(Send("GET", CompanyFileUrl("/Contact/Customer/") & "?" & strQuery, Nothing), m_objJsonSettings)
    End Function

    Public Function GetInventoryItems(ByVal strQuery As String) As PagedCollection(Of Item)
        Return JsonConvert.DeserializeObject(Of PagedCollection(Of Item))(Send("GET", CompanyFileUrl("/Inventory/Item/") & "?" & strQuery, Nothing), m_objJsonSettings)
    End Function

    Public Sub InsertSaleItemInvoice(ByVal objInvoice As ItemInvoice)
        ' The invoice is posted as JSON. The text of a success response is discarded; a refusal
        ' surfaces as an exception from Send.
        Send("POST", CompanyFileUrl("/Sale/Invoice/Item/"), JsonConvert.SerializeObject(objInvoice, m_objJsonSettings))
    End Sub

    Private Function CompanyFileUrl(ByVal strResource As String) As String
        ' This is thrown before any request is made, so a missing OpenCompanyFile shows up as this
        ' message and not as an API error.
        If m_strCompanyFileUrl.Length = 0 Then Throw New Exception("No MYOB company file is open.")
        Return m_strCompanyFileUrl & strResource
    End Function

    Private Function Send(ByVal strMethod As String, ByVal strUrl As String, ByVal strBody As String) As String
        Try
            Dim objRequest As HttpWebRequest = CType(WebRequest.Create(strUrl), HttpWebRequest)
            objRequest.Method = strMethod
            objRequest.Accept = "application/json"
            objRequest.Headers("x-myobapi-version") = "v2"
            ' The company file credentials are attached only when OpenCompanyFile set a user.
            If m_strCompanyFileToken.Length > 0 Then objRequest.Headers("x-myobapi-cftoken") = m_strCompanyFileToken
            ' The local API is constructed with an empty access token, so neither the bearer token
            ' nor the developer key is sent to it.
            If m_strAccessToken.Length > 0 Then
                objRequest.Headers("Authorization") = "Bearer " & m_strAccessToken
                objRequest.Headers("x-myobapi-key") = m_strDeveloperKey
            End If
            ' Only POST passes a body. GET calls pass Nothing, and no content type or length is
            ' set for them.
            If strBody IsNot Nothing Then
                Dim bytBody As Byte() = Encoding.UTF8.GetBytes(strBody)
                objRequest.ContentType = "application/json"
                ' ContentLength counts UTF-8 bytes, not characters. For example, "é" adds 2 to the
                ' length.
                objRequest.ContentLength = bytBody.Length
                Using stmRequest As Stream = objRequest.GetRequestStream()
                    stmRequest.Write(bytBody, 0, bytBody.Length)
                End Using
            End If
            ' HttpWebRequest raises WebException for error status codes, so every failure lands in
            ' the Catch below.
            Using objResponse As WebResponse = objRequest.GetResponse()
                Using rdr As New StreamReader(objResponse.GetResponseStream())
                    Return rdr.ReadToEnd()
                End Using
            End Using
        Catch ex As WebException
            ' ex.Response is Nothing when no HTTP answer came back (for example a name lookup
            ' failure or a timeout). Such a failure goes straight to ApiCommunicationException.
            Dim objResponse As HttpWebResponse = TryCast(ex.Response, HttpWebResponse)
            ' Only a 400 answer is searched for an Errors list. Other statuses, such as 401 or
            ' 500, are reported as communication failures.
            If objResponse IsNot Nothing AndAlso objResponse.StatusCode = HttpStatusCode.BadRequest Then
                Dim lstErrors As List(Of [Error]) = ReadErrors(objResponse)
                ' A 400 whose body has no Errors key, an empty list or unreadable JSON falls
                ' through to ApiCommunicationException.
                If lstErrors IsNot Nothing AndAlso lstErrors.Count > 0 Then Throw New ApiValidationException(lstErrors)
            End If
            ' The original WebException is kept as the inner exception, with the API name put
            ' before its message.
            Throw New ApiCommunicationException("MYOB AccountRight API: " & ex.Message, ex)
        End Try
    End Function

    Private Shared Function ReadErrors(ByVal objResponse As HttpWebResponse) As List(Of [Error])
        Try
            ' The error response's stream is read once, here, so its body is not available later.
            Using rdr As New StreamReader(objResponse.GetResponseStream())
                Dim objBody As JObject = JObject.Parse(rdr.ReadToEnd())
                ' JSON without an "Errors" key gives Nothing, which Send treats the same as an
                ' empty list.
                If objBody("Errors") Is Nothing Then Return Nothing
                Return objBody("Errors").ToObject(Of List(Of [Error]))()
            End Using
        Catch ex As JsonException
            ' JsonException covers a body that is not JSON and an Errors value that does not fit
            ' List(Of Error). Other exceptions are not caught here and leave Send as they are.
            Return Nothing
        End Try
    End Function
End Class
