Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' Client for the SOAP binding. Each operation has a blocking function, two event-based
    ''' asynchronous overloads and a private completion callback. SOAP headers are read from, or
    ''' written to, the public properties named in each method's SoapHeaderAttribute list, so those
    ''' properties must be set before the call. XmlInclude lets the serializer recognise
    ''' SearchColumnField values where a base type is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="NetSuiteBinding", [Namespace]:="urn:platform_2018_2.webservices.netsuite.com"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchColumnField))>  _
    Public Class NetSuiteService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' This holds the applicationInfo header. Every operation in this class lists that header,
        ''' including logout.
        ''' </summary>
        Private applicationInfoField As ApplicationInfo
        
        ''' <summary>
        ''' The header attributes reach this value only through the public partnerInfo property of
        ''' the same name. Inside the class, the field is read only by that property's getter.
        ''' </summary>
        Private partnerInfoField As PartnerInfo
        
        ''' <summary>
        ''' The loginOperationCompleted field and the similar fields below stay Nothing until the
        ''' first asynchronous call of that operation creates the delegate.
        ''' </summary>
        Private loginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The two-argument ssoLoginAsync assigns this field once and keeps it. No code in the
        ''' class sets it back to Nothing, so the same delegate serves every later ssoLogin on this
        ''' instance.
        ''' </summary>
        Private ssoLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' mapSsoAsync fills this field on its first run. The delegate targets
        ''' OnmapSsoOperationCompleted on this particular client instance.
        ''' </summary>
        Private mapSsoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The passport is sent as a header only by operations that list "passport". login takes
        ''' its Passport as an argument instead.
        ''' </summary>
        Private passportField As Passport
        
        ''' <summary>
        ''' changePasswordAsync hands this callback to InvokeAsync. It stays Nothing if only the
        ''' blocking changePassword function is ever used.
        ''' </summary>
        Private changePasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field is created on the first changeEmailAsync call. One delegate can serve every
        ''' call because each call's own data travels in the userState and the argument array, not
        ''' in the delegate.
        ''' </summary>
        Private changeEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' logoutAsync uses this callback. Because logout has no body arguments, userState is the
        ''' only per-call value that goes along with it.
        ''' </summary>
        Private logoutOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The tokenPassport is sent by the record, search and job operations. login, ssoLogin,
        ''' mapSso, changePassword, changeEmail, logout, searchMore and searchNext do not send it.
        ''' </summary>
        Private tokenPassportField As TokenPassport
        
        ''' <summary>
        ''' This is the backing store for preferences. It is only read when a request is built. A
        ''' response never changes it, because every attribute that names preferences leaves the
        ''' header direction at its default, which is sent and not received.
        ''' </summary>
        Private preferencesField As Preferences
        
        ''' <summary>
        ''' Nothing in this class sends documentInfo. It is filled in from the response of each
        ''' operation that lists it with Direction Out.
        ''' </summary>
        Private documentInfoField As DocumentInfo
        
        ''' <summary>
        ''' This callback serves addAsync. A single delegate handles all concurrent add calls, and
        ''' the base class tells them apart by their userState.
        ''' </summary>
        Private addOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' deleteAsync creates this delegate the first time it runs, and after that it is reused
        ''' unchanged.
        ''' </summary>
        Private deleteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only search, searchMore, searchMoreWithId, searchNext and asyncSearch send this value.
        ''' </summary>
        Private searchPreferencesField As SearchPreferences
        
        ''' <summary>
        ''' searchAsync uses this callback. An asynchronous SearchResult reaches callers only
        ''' through the searchCompleted event that this delegate leads to.
        ''' </summary>
        Private searchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' searchMoreAsync uses this callback. Pages fetched this way are reported through
        ''' searchMoreCompleted, which is a different event from the one for the first page.
        ''' </summary>
        Private searchMoreOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' searchMoreWithIdAsync stores its completion delegate here the first time it runs.
        ''' </summary>
        Private searchMoreWithIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' searchNextAsync caches its callback here. It points at OnsearchNextOperationCompleted.
        ''' </summary>
        Private searchNextOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' updateAsync uses this callback. It stays Nothing until the first asynchronous update.
        ''' </summary>
        Private updateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' upsertAsync caches its callback here. The delegate leads to the upsertCompleted event.
        ''' </summary>
        Private upsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' addListAsync uses this callback. Completion of the whole batch is reported once, through
        ''' addListCompleted.
        ''' </summary>
        Private addListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' deleteListAsync caches its delegate here. The delegate is bound to this instance.
        ''' </summary>
        Private deleteListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' updateListAsync uses this callback, which leads to updateListCompleted.
        ''' </summary>
        Private updateListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' upsertListAsync caches its callback here, following the same lazy pattern as the other
        ''' list writes.
        ''' </summary>
        Private upsertListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getAsync uses this callback. The ReadResponse for a single reference arrives through
        ''' getCompleted.
        ''' </summary>
        Private getOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getListAsync caches its delegate here. It is separate from the delegate for
        ''' asyncGetList, which is a different operation.
        ''' </summary>
        Private getListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getAllAsync uses this callback. It is created on the first asynchronous getAll call.
        ''' </summary>
        Private getAllOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getSavedSearchAsync caches its callback here.
        ''' </summary>
        Private getSavedSearchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getCustomizationIdAsync uses this callback, which leads to getCustomizationIdCompleted.
        ''' </summary>
        Private getCustomizationIdOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' initializeAsync caches its delegate here.
        ''' </summary>
        Private initializeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' initializeListAsync uses this callback. It is not the same field as the one for
        ''' asyncInitializeList.
        ''' </summary>
        Private initializeListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getSelectValueAsync caches its callback here. Every page request made through that
        ''' method shares it.
        ''' </summary>
        Private getSelectValueOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getItemAvailabilityAsync uses this callback.
        ''' </summary>
        Private getItemAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getBudgetExchangeRateAsync caches its delegate here.
        ''' </summary>
        Private getBudgetExchangeRateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getCurrencyRateAsync uses this callback, which leads to getCurrencyRateCompleted.
        ''' </summary>
        Private getCurrencyRateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getDataCenterUrlsAsync caches its callback here.
        ''' </summary>
        Private getDataCenterUrlsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getPostingTransactionSummaryAsync uses this callback. It serves every page and
        ''' operationId combination sent through that method.
        ''' </summary>
        Private getPostingTransactionSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getServerTimeAsync caches its delegate here.
        ''' </summary>
        Private getServerTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' attachAsync uses this callback. It is kept separate from the one for detach, even though
        ''' both operations return a WriteResponse.
        ''' </summary>
        Private attachOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' detachAsync caches its callback here.
        ''' </summary>
        Private detachOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' updateInviteeStatusAsync uses this callback, which is meant for the single-reference
        ''' form.
        ''' </summary>
        Private updateInviteeStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' updateInviteeStatusListAsync caches its delegate here. It is used for the array form.
        ''' </summary>
        Private updateInviteeStatusListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asyncAddListAsync uses this callback. The event it leads to carries only the status
        ''' result returned by the request.
        ''' </summary>
        Private asyncAddListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asyncUpdateListAsync caches its callback here.
        ''' </summary>
        Private asyncUpdateListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asyncUpsertListAsync uses this callback.
        ''' </summary>
        Private asyncUpsertListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asyncDeleteListAsync caches its delegate here.
        ''' </summary>
        Private asyncDeleteListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asyncGetListAsync uses this callback, which leads to asyncGetListCompleted.
        ''' </summary>
        Private asyncGetListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asyncInitializeListAsync caches its callback here.
        ''' </summary>
        Private asyncInitializeListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' asyncSearchAsync uses this callback. It is separate from searchOperationCompleted.
        ''' </summary>
        Private asyncSearchOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getAsyncResultAsync caches its delegate here. Polling several pages asynchronously
        ''' reuses this one delegate.
        ''' </summary>
        Private getAsyncResultOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' checkAsyncStatusAsync uses this callback, and repeated status polls share it.
        ''' </summary>
        Private checkAsyncStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getDeletedAsync caches its callback here. It is the last of the lazily created
        ''' completion delegates.
        ''' </summary>
        Private getDeletedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is False only while the default credentials were switched on by the constructor for
        ''' a local address and the caller has not set them since. Every other path leaves it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs before the Url and credential setup below.
            MyBase.New
            ' This assignment goes through the shadowed Url setter. At this point MyBase.Url holds
            ' no local address and the flag is still False, so the setter leaves the credentials
            ' alone. The address comes from application settings, so a wrong value there shows up
            ' as a failed call rather than a build error.
            Me.Url = My.MySettings.Default.Valtatia_AI_Manager_com_netsuite_webservices_NetSuiteService
            ' The settings value is parsed with System.Uri here. A relative or malformed value
            ' therefore throws UriFormatException from the constructor, before any call is made.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This runs only when the settings address has host localhost, matched without
                ' regard to case, and a port of 1024 or more. From then on, every request carries
                ' the current process's Windows credentials until the flag logic or the caller
                ' switches them off.
                Me.UseDefaultCredentials = true
                ' This line must stay after the one above. Setting Me.UseDefaultCredentials goes
                ' through the shadowed setter, which marks the choice as explicit. Resetting the
                ' flag here records that the credentials were switched on only because the address
                ' is local. If the two lines were swapped, the flag would stay True, and a later
                ' move to a remote Url would keep sending the Windows credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote address the flag is set to True even though the caller chose
                ' nothing. This makes later Url changes never touch UseDefaultCredentials on such
                ' an instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The string "applicationInfo" in the header attributes binds to this property by name.
        ''' Renaming the property without those strings breaks header handling at run time, not at
        ''' compile time.
        ''' </summary>
        Public Property applicationInfo() As ApplicationInfo
            Get
                ' The stored reference itself is returned. Editing the returned object therefore
                ' changes what the next listed operation sends, without going through the setter.
                Return Me.applicationInfoField
            End Get
            Set
                ' Any value is accepted, including Nothing. No copy is taken, so later edits to
                ' the assigned object also appear in later requests.
                Me.applicationInfoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' partnerInfo is sent by login, ssoLogin, mapSso, changePassword, changeEmail and the
        ''' record operations, but not by logout, searchMore or searchNext.
        ''' </summary>
        Public Property partnerInfo() As PartnerInfo
            Get
                ' The listed operations read this getter when each request is built, not when the
                ' property is assigned.
                Return Me.partnerInfoField
            End Get
            Set
                ' The value is stored as given, with no check. Code that shares one client across
                ' threads sees the latest assignment at whichever request is built next.
                Me.partnerInfoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting passport affects every later call that lists the passport header, until it is
        ''' changed or set to Nothing.
        ''' </summary>
        Public Property passport() As Passport
            Get
                ' This gives back only what the setter stored. The Passport argument of login
                ' never lands here, so a successful login leaves this property unchanged.
                Return Me.passportField
            End Get
            Set
                ' This setter does not touch tokenPassport. Both can be set at the same time, and
                ' an operation whose attributes list both headers sends both.
                Me.passportField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The same tokenPassport is reused for each call that lists it. Replacing it while
        ''' asynchronous calls are pending may affect any of them still to be sent.
        ''' </summary>
        Public Property tokenPassport() As TokenPassport
            Get
                ' The token is returned without any refresh. A stale token stays in place until
                ' the caller assigns a new one.
                Return Me.tokenPassportField
            End Get
            Set
                ' The value is stored as given. Nothing in this class fills in or checks the
                ' contents of the token.
                Me.tokenPassportField = value
            End Set
        End Property
        
        ''' <summary>
        ''' preferences is sent on reads, writes and jobs, but not on login, logout, the search
        ''' calls or getServerTime.
        ''' </summary>
        Public Property preferences() As Preferences
            Get
                ' Every operation that lists preferences shares this one object, so a single
                ' assignment affects all of them at once.
                Return Me.preferencesField
            End Get
            Set
                ' Only the reference is stored. Requests built after the assignment use the new
                ' object, and requests already sent are not affected.
                Me.preferencesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each response that returns documentInfo overwrites this value. With several asynchronous
        ''' calls pending on one instance, it reflects whichever one finished last.
        ''' </summary>
        Public Property documentInfo() As DocumentInfo
            Get
                ' This holds whatever the most recent response carrying documentInfo put here.
                ' Before any such response, it holds what the caller last assigned, which is
                ' Nothing by default because a class field starts as Nothing.
                Return Me.documentInfoField
            End Get
            Set
                ' The header machinery needs this setter to store the received header. A value
                ' assigned by a caller is never sent, because each attribute naming documentInfo
                ' marks it Out.
                Me.documentInfoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Changing searchPreferences between search and searchMore means the follow-up page
        ''' request goes with the new values.
        ''' </summary>
        Public Property searchPreferences() As SearchPreferences
            Get
                ' The stored object is returned as is. The search operations read it each time
                ' they build a request, so one object can govern a whole paging sequence.
                Return Me.searchPreferencesField
            End Get
            Set
                ' Nothing is accepted without complaint. This class supplies no default search
                ' preferences of its own.
                Me.searchPreferencesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows hides the base Url instead of overriding it. Code that sets Url through a
        ''' SoapHttpClientProtocol or WebClientProtocol reference goes straight to the base property
        ''' and skips the credential check above.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' This reads straight from the base class. A value written through a base-class
                ' reference therefore shows here as well.
                Return MyBase.Url
            End Get
            Set
                ' Example: the base Url has host localhost and port 8080, and the flag is False
                ' because the constructor switched credentials on. Assigning a remote address
                ' makes all three tests true, so the credentials are switched off. If the flag is
                ' True, the old address is remote, or the new address is also local, the
                ' credentials are left as they were.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly instead of going through the shadowed setter, so
                    ' the flag stays False. Nothing in this class switches the credentials back on
                    ' if the Url later returns to a local address.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the test above. The test needs MyBase.Url
                ' to still hold the old address; assigning first would compare the new address
                ' with itself.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is also a Shadows member. Setting UseDefaultCredentials through a base-class
        ''' reference does not mark the choice as explicit, so a later Url change through this class
        ''' may still switch the credentials off.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' This reports the base setting, which the constructor, the Url setter or a
                ' base-class reference may each have changed.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Example: the constructor switched credentials on for a local address. Assigning
                ' True here changes nothing visible, but it sets the flag, so a later move to a
                ' remote Url keeps the credentials on.
                MyBase.UseDefaultCredentials = value
                ' Once the caller has set the value, even to False, the Url setter never changes
                ' it again on this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event loginCompleted As loginCompletedEventHandler
        
        '''<remarks/>
        Public Event ssoLoginCompleted As ssoLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event mapSsoCompleted As mapSsoCompletedEventHandler
        
        '''<remarks/>
        Public Event changePasswordCompleted As changePasswordCompletedEventHandler
        
        '''<remarks/>
        Public Event changeEmailCompleted As changeEmailCompletedEventHandler
        
        '''<remarks/>
        Public Event logoutCompleted As logoutCompletedEventHandler
        
        '''<remarks/>
        Public Event addCompleted As addCompletedEventHandler
        
        '''<remarks/>
        Public Event deleteCompleted As deleteCompletedEventHandler
        
        '''<remarks/>
        Public Event searchCompleted As searchCompletedEventHandler
        
        '''<remarks/>
        Public Event searchMoreCompleted As searchMoreCompletedEventHandler
        
        '''<remarks/>
        Public Event searchMoreWithIdCompleted As searchMoreWithIdCompletedEventHandler
        
        '''<remarks/>
        Public Event searchNextCompleted As searchNextCompletedEventHandler
        
        '''<remarks/>
        Public Event updateCompleted As updateCompletedEventHandler
        
        '''<remarks/>
        Public Event upsertCompleted As upsertCompletedEventHandler
        
        '''<remarks/>
        Public Event addListCompleted As addListCompletedEventHandler
        
        '''<remarks/>
        Public Event deleteListCompleted As deleteListCompletedEventHandler
        
        '''<remarks/>
        Public Event updateListCompleted As updateListCompletedEventHandler
        
        '''<remarks/>
        Public Event upsertListCompleted As upsertListCompletedEventHandler
        
        '''<remarks/>
        Public Event getCompleted As getCompletedEventHandler
        
        '''<remarks/>
        Public Event getListCompleted As getListCompletedEventHandler
        
        '''<remarks/>
        Public Event getAllCompleted As getAllCompletedEventHandler
        
        '''<remarks/>
        Public Event getSavedSearchCompleted As getSavedSearchCompletedEventHandler
        
        '''<remarks/>
        Public Event getCustomizationIdCompleted As getCustomizationIdCompletedEventHandler
        
        '''<remarks/>
        Public Event initializeCompleted As initializeCompletedEventHandler
        
        '''<remarks/>
        Public Event initializeListCompleted As initializeListCompletedEventHandler
        
        '''<remarks/>
        Public Event getSelectValueCompleted As getSelectValueCompletedEventHandler
        
        '''<remarks/>
        Public Event getItemAvailabilityCompleted As getItemAvailabilityCompletedEventHandler
        
        '''<remarks/>
        Public Event getBudgetExchangeRateCompleted As getBudgetExchangeRateCompletedEventHandler
        
        '''<remarks/>
        Public Event getCurrencyRateCompleted As getCurrencyRateCompletedEventHandler
        
        '''<remarks/>
        Public Event getDataCenterUrlsCompleted As getDataCenterUrlsCompletedEventHandler
        
        '''<remarks/>
        Public Event getPostingTransactionSummaryCompleted As getPostingTransactionSummaryCompletedEventHandler
        
        '''<remarks/>
        Public Event getServerTimeCompleted As getServerTimeCompletedEventHandler
        
        '''<remarks/>
        Public Event attachCompleted As attachCompletedEventHandler
        
        '''<remarks/>
        Public Event detachCompleted As detachCompletedEventHandler
        
        '''<remarks/>
        Public Event updateInviteeStatusCompleted As updateInviteeStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event updateInviteeStatusListCompleted As updateInviteeStatusListCompletedEventHandler
        
        '''<remarks/>
        Public Event asyncAddListCompleted As asyncAddListCompletedEventHandler
        
        '''<remarks/>
        Public Event asyncUpdateListCompleted As asyncUpdateListCompletedEventHandler
        
        '''<remarks/>
        Public Event asyncUpsertListCompleted As asyncUpsertListCompletedEventHandler
        
        '''<remarks/>
        Public Event asyncDeleteListCompleted As asyncDeleteListCompletedEventHandler
        
        '''<remarks/>
        Public Event asyncGetListCompleted As asyncGetListCompletedEventHandler
        
        '''<remarks/>
        Public Event asyncInitializeListCompleted As asyncInitializeListCompletedEventHandler
        
        '''<remarks/>
        Public Event asyncSearchCompleted As asyncSearchCompletedEventHandler
        
        '''<remarks/>
        Public Event getAsyncResultCompleted As getAsyncResultCompletedEventHandler
        
        '''<remarks/>
        Public Event checkAsyncStatusCompleted As checkAsyncStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event getDeletedCompleted As getDeletedCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("login", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function login(ByVal passport As Passport) As <System.Xml.Serialization.XmlElementAttribute("sessionResponse")> SessionResponse
            ' Invoke finds the operation by the method name given here, and that name must equal
            ' the name of this function. Renaming either one without the other fails at call time,
            ' not at compile time. The array items must follow the order of the declared
            ' parameters. results(0) holds the single return value, and the cast throws
            ' InvalidCastException if the response carries another type. The passport goes in the
            ' message body as an argument. The passport property is not sent, because only
            ' applicationInfo and partnerInfo are listed as headers.
            Dim results() As Object = Me.Invoke("login", New Object() {passport})
            ' A fault from the service surfaces as a SoapException thrown by Invoke, so this line
            ' runs only after a successful response. If results(0) is Nothing, CType returns
            ' Nothing instead of throwing, so callers should test the returned session response
            ' for Nothing.
            Return CType(results(0),SessionResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub loginAsync(ByVal passport As Passport)
            ' Passing Nothing as userState means this call cannot be told apart from other calls
            ' started the same way when CancelAsync is used.
            Me.loginAsync(passport, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub loginAsync(ByVal passport As Passport, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous login and reused for
            ' every later one on this instance.
            If (Me.loginOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance. Completions of this client's login
                ' calls are therefore raised on this client's own loginCompleted event.
                Me.loginOperationCompleted = AddressOf Me.OnloginOperationCompleted
            End If
            ' InvokeAsync returns at once and reports through loginCompleted. The callback is
            ' posted through the async operation the base class creates for this call, so on a
            ' Windows Forms thread the handlers run on that UI thread. userState is the key
            ' CancelAsync looks for, so give each pending call that may need cancelling its own
            ' object.
            Me.InvokeAsync("login", New Object() {passport}, Me.loginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class passes an InvokeCompletedEventArgs as arg. The cast fails only if some
        ''' other caller hands this method a different object.
        ''' </summary>
        Private Sub OnloginOperationCompleted(ByVal arg As Object)
            ' loginCompletedEvent is the backing field VB creates for the loginCompleted event. If
            ' no handler is attached when the call finishes, the result and any error from the
            ' service are dropped without notice.
            If (Not (Me.loginCompletedEvent) Is Nothing) Then
                ' InvokeCompletedEventArgs is the completion record from the base library. Its
                ' Results array holds the deserialized return values in the same positions the
                ' blocking call reads them from.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, the error, the cancelled flag and the user state are passed
                ' on unchanged. A failed call arrives here with Error set, not as an exception
                ' thrown from loginAsync.
                RaiseEvent loginCompleted(Me, New loginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("ssoLogin", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ssoLogin(ByVal ssoPassport As SsoPassport) As <System.Xml.Serialization.XmlElementAttribute("sessionResponse")> SessionResponse
            ' ssoLogin sends its SsoPassport in the body. Like login, it sends only the
            ' applicationInfo and partnerInfo headers, so passport and tokenPassport are not sent.
            Dim results() As Object = Me.Invoke("ssoLogin", New Object() {ssoPassport})
            ' The SessionResponse comes back by the same single-element path as in login. Because
            ' documentInfo is not listed for ssoLogin, this call leaves that property unchanged.
            Return CType(results(0),SessionResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ssoLoginAsync(ByVal ssoPassport As SsoPassport)
            ' This passes Nothing as userState to the two-argument overload, which does all the
            ' real work.
            Me.ssoLoginAsync(ssoPassport, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ssoLoginAsync(ByVal ssoPassport As SsoPassport, ByVal userState As Object)
            ' The Nothing test lets the delegate be built lazily. There is no lock, so two threads
            ' starting ssoLoginAsync at the same moment may each build a delegate, but both target
            ' the same handler.
            If (Me.ssoLoginOperationCompleted Is Nothing) Then
                ' Only this line and the test above touch the field, so once it is set, every
                ' later ssoLoginAsync skips straight to InvokeAsync.
                Me.ssoLoginOperationCompleted = AddressOf Me.OnssoLoginOperationCompleted
            End If
            ' Completion is reported through ssoLoginCompleted on the context captured when this
            ' call starts.
            Me.InvokeAsync("ssoLogin", New Object() {ssoPassport}, Me.ssoLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This method is reached only through the delegate stored in ssoLoginOperationCompleted.
        ''' The base class calls it for a call that finished, failed or was cancelled.
        ''' </summary>
        Private Sub OnssoLoginOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the session response or fault from this call is
            ' discarded.
            If (Not (Me.ssoLoginCompletedEvent) Is Nothing) Then
                ' The cast unpacks the base-library completion record so that its four parts can
                ' be copied into the typed arguments for ssoLogin.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is Me, so a single handler attached to several clients can tell which
                ' one finished.
                RaiseEvent ssoLoginCompleted(Me, New ssoLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("mapSso", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mapSso(ByVal ssoCredentials As SsoCredentials) As <System.Xml.Serialization.XmlElementAttribute("sessionResponse")> SessionResponse
            ' mapSso sends its SsoCredentials as the body and returns a SessionResponse, the same
            ' result type as login.
            Dim results() As Object = Me.Invoke("mapSso", New Object() {ssoCredentials})
            ' The mapSso response is read from the first slot of the results and cast to
            ' SessionResponse. A response of another type throws at this cast instead of being
            ' returned.
            Return CType(results(0),SessionResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub mapSsoAsync(ByVal ssoCredentials As SsoCredentials)
            ' A call started through this overload carries no userState, so its completion handler
            ' cannot match it to a particular request by state.
            Me.mapSsoAsync(ssoCredentials, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mapSsoAsync(ByVal ssoCredentials As SsoCredentials, ByVal userState As Object)
            ' The field is tested on every call, but it is assigned only once per instance.
            If (Me.mapSsoOperationCompleted Is Nothing) Then
                ' The delegate created here outlives the call that made it, and it is shared by
                ' all later mapSso calls on this client.
                Me.mapSsoOperationCompleted = AddressOf Me.OnmapSsoOperationCompleted
            End If
            ' The single-argument overload passes Nothing here, so those calls cannot be singled
            ' out by CancelAsync.
            Me.InvokeAsync("mapSso", New Object() {ssoCredentials}, Me.mapSsoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs on the synchronization context captured when mapSsoAsync was called, not on
        ''' the thread that read the response.
        ''' </summary>
        Private Sub OnmapSsoOperationCompleted(ByVal arg As Object)
            ' A handler attached after the call has already finished receives nothing for that
            ' call, because this test sees the event as it is at completion time.
            If (Not (Me.mapSsoCompletedEvent) Is Nothing) Then
                ' When the event has no handlers, this line is skipped, so no cast is attempted
                ' and no event arguments are allocated.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Error, Cancelled and UserState values travel next to Results. A handler
                ' learns of a failure only by inspecting them.
                RaiseEvent mapSsoCompleted(Me, New mapSsoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("changePassword", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function changePassword(<System.Xml.Serialization.XmlElementAttribute("changePassword")> ByVal changePassword1 As ChangePassword) As <System.Xml.Serialization.XmlElementAttribute("sessionResponse")> SessionResponse
            ' The parameter is named changePassword1 because the function already uses the name
            ' changePassword. The XmlElement attribute keeps the element on the wire named
            ' "changePassword". This call also sends the passport header along with the body.
            Dim results() As Object = Me.Invoke("changePassword", New Object() {changePassword1})
            ' Because passport is listed for changePassword, the stored passport property goes out
            ' as a header with the ChangePassword body. The result comes back as a
            ' SessionResponse, not a WriteResponse.
            Return CType(results(0),SessionResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub changePasswordAsync(ByVal changePassword1 As ChangePassword)
            ' This forwards changePassword1 unchanged and passes Nothing as userState.
            Me.changePasswordAsync(changePassword1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub changePasswordAsync(ByVal changePassword1 As ChangePassword, ByVal userState As Object)
            ' Each instance creates the changePassword delegate at most once. A second client
            ' instance builds its own.
            If (Me.changePasswordOperationCompleted Is Nothing) Then
                ' The handler bound here is specific to changePassword and is not shared with
                ' changeEmail, which uses the same header set.
                Me.changePasswordOperationCompleted = AddressOf Me.OnchangePasswordOperationCompleted
            End If
            ' The ChangePassword object is serialised when the request is sent, so changing it
            ' before then may change what is sent.
            Me.InvokeAsync("changePassword", New Object() {changePassword1}, Me.changePasswordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class hands this method the completion record of one changePassword call at a
        ''' time.
        ''' </summary>
        Private Sub OnchangePasswordOperationCompleted(ByVal arg As Object)
            ' If the event has no subscriber at completion, both the session response and any
            ' error are lost.
            If (Not (Me.changePasswordCompletedEvent) Is Nothing) Then
                ' The record cast here carries the server's SessionResponse in Results when the
                ' call succeeded.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the four completion values exactly as the base
                ' class reported them.
                RaiseEvent changePasswordCompleted(Me, New changePasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("changeEmail", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function changeEmail(<System.Xml.Serialization.XmlElementAttribute("changeEmail")> ByVal changeEmail1 As ChangeEmail) As <System.Xml.Serialization.XmlElementAttribute("sessionResponse")> SessionResponse
            ' changeEmail follows the same naming rule as changePassword: the VB name changeEmail1
            ' and the element name "changeEmail" differ on purpose. The passport header goes with
            ' the body.
            Dim results() As Object = Me.Invoke("changeEmail", New Object() {changeEmail1})
            ' The result is read the same way as for changePassword: results(0) is cast to
            ' SessionResponse. A SOAP fault raised by Invoke skips this line.
            Return CType(results(0),SessionResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub changeEmailAsync(ByVal changeEmail1 As ChangeEmail)
            ' This is the overload without a userState. It cannot single out the call for
            ' CancelAsync.
            Me.changeEmailAsync(changeEmail1, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub changeEmailAsync(ByVal changeEmail1 As ChangeEmail, ByVal userState As Object)
            ' The lazy creation here works the same way as for the other operations, with no lock
            ' around the test.
            If (Me.changeEmailOperationCompleted Is Nothing) Then
                ' The delegate targets OnchangeEmailOperationCompleted on Me.
                Me.changeEmailOperationCompleted = AddressOf Me.OnchangeEmailOperationCompleted
            End If
            ' The argument array is built now and holds a reference to changeEmail1, not a copy.
            ' The headers are read from the properties when the request is written.
            Me.InvokeAsync("changeEmail", New Object() {changeEmail1}, Me.changeEmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This completion handler for changeEmail is private, so it can be reached only through
        ''' the stored delegate.
        ''' </summary>
        Private Sub OnchangeEmailOperationCompleted(ByVal arg As Object)
            ' The test reads the event's backing field directly, which is the only way VB code can
            ' check whether an event has subscribers.
            If (Not (Me.changeEmailCompletedEvent) Is Nothing) Then
                ' InvokeCompletedEventArgs is assumed here. An argument of any other type would
                ' throw InvalidCastException inside the completion path.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive a changeEmailCompletedEventArgs built from the same four
                ' values.
                RaiseEvent changeEmailCompleted(Me, New changeEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("logout", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function logout() As <System.Xml.Serialization.XmlElementAttribute("sessionResponse")> SessionResponse
            ' New Object(-1) {} is a zero-length array, because the upper bound -1 gives no
            ' elements, and logout takes no arguments. Only applicationInfo is sent as a header.
            Dim results() As Object = Me.Invoke("logout", New Object(-1) {})
            ' logout returns a SessionResponse like login does. Since no passport header is
            ' listed, logout does not send the passport property.
            Return CType(results(0),SessionResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub logoutAsync()
            ' This delegates with Nothing as userState. There is nothing else to pass, because
            ' logout takes no arguments.
            Me.logoutAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub logoutAsync(ByVal userState As Object)
            ' The test guards the one-time creation of the logout callback.
            If (Me.logoutOperationCompleted Is Nothing) Then
                ' The delegate is bound here and then reused by every later logoutAsync.
                Me.logoutOperationCompleted = AddressOf Me.OnlogoutOperationCompleted
            End If
            ' Asynchronous logout sends the same single header as the blocking form.
            Me.InvokeAsync("logout", New Object(-1) {}, Me.logoutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once a logout request has finished, failed or been cancelled.
        ''' </summary>
        Private Sub OnlogoutOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the logout outcome cannot be seen at all, because
            ' logoutAsync itself returns nothing.
            If (Not (Me.logoutCompletedEvent) Is Nothing) Then
                ' The Results array of the cast record holds the deserialized SessionResponse at
                ' index 0.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event gets this client as sender together with the unchanged completion
                ' values.
                RaiseEvent logoutCompleted(Me, New logoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("add", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function add(ByVal record As Record) As <System.Xml.Serialization.XmlElementAttribute("writeResponse")> WriteResponse
            ' add sends six headers and reads documentInfo back. It returns one WriteResponse for
            ' the single record.
            Dim results() As Object = Me.Invoke("add", New Object() {record})
            ' documentInfo is listed as Out, so by the time Invoke returns, the documentInfo
            ' property has been filled from this response, before results(0) is cast to
            ' WriteResponse.
            Return CType(results(0),WriteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub addAsync(ByVal record As Record)
            ' This calls the three-part path with Nothing as userState. Two add calls started this
            ' way cannot be told apart by state.
            Me.addAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub addAsync(ByVal record As Record, ByVal userState As Object)
            ' The first addAsync on an instance creates the delegate, and the later ones find it
            ' already set.
            If (Me.addOperationCompleted Is Nothing) Then
                ' The handler bound here turns each base completion into an addCompleted event.
                Me.addOperationCompleted = AddressOf Me.OnaddOperationCompleted
            End If
            ' The record is the only body argument. Header values are read from the properties
            ' when the request is built.
            Me.InvokeAsync("add", New Object() {record}, Me.addOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs on the captured context after the add request has completed or failed.
        ''' </summary>
        Private Sub OnaddOperationCompleted(ByVal arg As Object)
            ' If addCompleted has no subscriber when the call ends, the WriteResponse is dropped.
            If (Not (Me.addCompletedEvent) Is Nothing) Then
                ' The cast gives typed access to Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The single WriteResponse for the record is passed on inside the Results array.
                RaiseEvent addCompleted(Me, New addCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("delete", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function delete(ByVal baseRef As BaseRef, ByVal deletionReason As DeletionReason) As <System.Xml.Serialization.XmlElementAttribute("writeResponse")> WriteResponse
            ' The argument order must stay baseRef, then deletionReason, to match the declared
            ' parameters that Invoke maps them to.
            Dim results() As Object = Me.Invoke("delete", New Object() {baseRef, deletionReason})
            ' The two arguments produce one WriteResponse for the single reference. A fault raised
            ' by Invoke means this cast is never reached.
            Return CType(results(0),WriteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub deleteAsync(ByVal baseRef As BaseRef, ByVal deletionReason As DeletionReason)
            ' This forwards both values in the same order and adds Nothing as userState.
            Me.deleteAsync(baseRef, deletionReason, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub deleteAsync(ByVal baseRef As BaseRef, ByVal deletionReason As DeletionReason, ByVal userState As Object)
            ' The callback creation follows the same lazy pattern as add.
            If (Me.deleteOperationCompleted Is Nothing) Then
                ' The handler bound here is used for every deleteAsync on this client.
                Me.deleteOperationCompleted = AddressOf Me.OndeleteOperationCompleted
            End If
            ' The same two-item order applies on the asynchronous path.
            Me.InvokeAsync("delete", New Object() {baseRef, deletionReason}, Me.deleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this once a delete request has ended in any way.
        ''' </summary>
        Private Sub OndeleteOperationCompleted(ByVal arg As Object)
            ' The backing field is tested so that the completion record is cast only when someone
            ' is listening.
            If (Not (Me.deleteCompletedEvent) Is Nothing) Then
                ' The cast record carries the WriteResponse for the deleted reference in Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments hold the values the base class reported, unchanged.
                RaiseEvent deleteCompleted(Me, New deleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("searchPreferences"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("search", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function [search](ByVal searchRecord As SearchRecord) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> SearchResult
            ' The string "search" must match this function's name. The brackets around [search] do
            ' not change that name. This call sends searchPreferences but not preferences, and
            ' returns SearchResult in the core namespace.
            Dim results() As Object = Me.Invoke("search", New Object() {searchRecord})
            ' The returned SearchResult is also what holds the page information that searchMore
            ' and searchMoreWithId need later. The documentInfo property is refreshed from this
            ' response before the cast.
            Return CType(results(0),SearchResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub searchAsync(ByVal searchRecord As SearchRecord)
            ' This overload passes Nothing as userState. A search started this way cannot be
            ' cancelled on its own when other calls share that state.
            Me.searchAsync(searchRecord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub searchAsync(ByVal searchRecord As SearchRecord, ByVal userState As Object)
            ' The callback creation happens once per client.
            If (Me.searchOperationCompleted Is Nothing) Then
                ' The delegate created here is not shared with asyncSearch, which has its own
                ' field.
                Me.searchOperationCompleted = AddressOf Me.OnsearchOperationCompleted
            End If
            ' The result of an asynchronous search comes only through searchCompleted, so a page
            ' index for a later searchMore must be read in that handler.
            Me.InvokeAsync("search", New Object() {searchRecord}, Me.searchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handles completion of searchAsync on the context captured at the start of the call.
        ''' </summary>
        Private Sub OnsearchOperationCompleted(ByVal arg As Object)
            ' If there is no subscriber, the first page and its paging details are lost.
            If (Not (Me.searchCompletedEvent) Is Nothing) Then
                ' The cast unpacks the SearchResult from Results, or the Error that replaced it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is Me, which lets a handler reuse the same client for the follow-up
                ' page calls.
                RaiseEvent searchCompleted(Me, New searchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("searchPreferences"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("searchMore", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function searchMore(ByVal pageIndex As Integer) As <System.Xml.Serialization.XmlElementAttribute("searchResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> SearchResult
            ' searchMore sends only searchPreferences and applicationInfo and reads back
            ' documentInfo. It sends no passport, no tokenPassport and no search id, so pageIndex
            ' alone says which page to fetch.
            Dim results() As Object = Me.Invoke("searchMore", New Object() {pageIndex})
            ' If results(0) holds another type, the cast to SearchResult throws. If it is Nothing,
            ' the caller gets Nothing back.
            Return CType(results(0),SearchResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub searchMoreAsync(ByVal pageIndex As Integer)
            ' pageIndex is forwarded as an Integer value, so later changes to the caller's
            ' variable do not reach this call.
            Me.searchMoreAsync(pageIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub searchMoreAsync(ByVal pageIndex As Integer, ByVal userState As Object)
            ' The delegate is created lazily, like the other completion delegates.
            If (Me.searchMoreOperationCompleted Is Nothing) Then
                ' Every asynchronous page fetched through searchMoreAsync on this client shares
                ' this delegate.
                Me.searchMoreOperationCompleted = AddressOf Me.OnsearchMoreOperationCompleted
            End If
            ' pageIndex is boxed into the argument array as an Integer, and no range check happens
            ' on this side.
            Me.InvokeAsync("searchMore", New Object() {pageIndex}, Me.searchMoreOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when one page request ends. Each page request is reported separately.
        ''' </summary>
        Private Sub OnsearchMoreOperationCompleted(ByVal arg As Object)
            ' If no handler is attached at that moment, that page's results are discarded.
            If (Not (Me.searchMoreCompletedEvent) Is Nothing) Then
                ' The cast record holds that one page's SearchResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers tell concurrent page requests apart only by UserState, because
                ' pageIndex is not part of the completion values.
                RaiseEvent searchMoreCompleted(Me, New searchMoreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("searchPreferences"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("searchMoreWithId", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function searchMoreWithId(ByVal searchId As String, ByVal pageIndex As Integer) As <System.Xml.Serialization.XmlElementAttribute("searchResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> SearchResult
            ' Unlike searchMore, this sends the search id and the full set of authentication
            ' headers. Arguments go in the order searchId, pageIndex.
            Dim results() As Object = Me.Invoke("searchMoreWithId", New Object() {searchId, pageIndex})
            ' documentInfo and the full authentication headers go with this call. The result is
            ' cast to SearchResult, the same type as from search and searchMore.
            Return CType(results(0),SearchResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub searchMoreWithIdAsync(ByVal searchId As String, ByVal pageIndex As Integer)
            ' This adds Nothing as userState and keeps the order searchId, pageIndex.
            Me.searchMoreWithIdAsync(searchId, pageIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub searchMoreWithIdAsync(ByVal searchId As String, ByVal pageIndex As Integer, ByVal userState As Object)
            ' The callback field is created on first use, like the others.
            If (Me.searchMoreWithIdOperationCompleted Is Nothing) Then
                ' The handler bound here reports through searchMoreWithIdCompleted.
                Me.searchMoreWithIdOperationCompleted = AddressOf Me.OnsearchMoreWithIdOperationCompleted
            End If
            ' searchId and pageIndex are captured into the array now. pageIndex is boxed as a
            ' copy, and a String cannot change in place, so later changes by the caller do not
            ' alter this request.
            Me.InvokeAsync("searchMoreWithId", New Object() {searchId, pageIndex}, Me.searchMoreWithIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once a searchMoreWithId request has completed, failed or been cancelled.
        ''' </summary>
        Private Sub OnsearchMoreWithIdOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, this page is lost.
            If (Not (Me.searchMoreWithIdCompletedEvent) Is Nothing) Then
                ' The Results array holds the page as a SearchResult at index 0.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments are raised with Me as the sender.
                RaiseEvent searchMoreWithIdCompleted(Me, New searchMoreWithIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("searchPreferences"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("searchNext", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function searchNext() As <System.Xml.Serialization.XmlElementAttribute("searchResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> SearchResult
            ' searchNext takes no arguments, as the empty array shows, and sends the same reduced
            ' header set as searchMore.
            Dim results() As Object = Me.Invoke("searchNext", New Object(-1) {})
            ' Because passport and tokenPassport are not listed for searchNext, the authentication
            ' properties are not sent, and the result is cast to SearchResult.
            Return CType(results(0),SearchResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub searchNextAsync()
            ' This forwards Nothing as the only value, since there are no arguments.
            Me.searchNextAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub searchNextAsync(ByVal userState As Object)
            ' This is a one-time creation check for the searchNext delegate.
            If (Me.searchNextOperationCompleted Is Nothing) Then
                ' The delegate is stored on the instance for reuse.
                Me.searchNextOperationCompleted = AddressOf Me.OnsearchNextOperationCompleted
            End If
            ' Asynchronous searchNext carries no parameters, so only userState tells concurrent
            ' calls apart.
            Me.InvokeAsync("searchNext", New Object(-1) {}, Me.searchNextOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when a searchNext request finishes in any way.
        ''' </summary>
        Private Sub OnsearchNextOperationCompleted(ByVal arg As Object)
            ' With no subscriber at completion, the next page is discarded.
            If (Not (Me.searchNextCompletedEvent) Is Nothing) Then
                ' The record cast here holds the SearchResult for that page.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass through unchanged to searchNextCompleted.
                RaiseEvent searchNextCompleted(Me, New searchNextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("update", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function update(ByVal record As Record) As <System.Xml.Serialization.XmlElementAttribute("writeResponse")> WriteResponse
            ' update sends the same headers as add and returns a single WriteResponse.
            Dim results() As Object = Me.Invoke("update", New Object() {record})
            ' Like add, this refreshes documentInfo from the response before the cast. A SOAP
            ' fault throws from Invoke instead.
            Return CType(results(0),WriteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updateAsync(ByVal record As Record)
            ' This is the overload that supplies Nothing as userState.
            Me.updateAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updateAsync(ByVal record As Record, ByVal userState As Object)
            ' This guards the one-time creation of the update callback.
            If (Me.updateOperationCompleted Is Nothing) Then
                ' The handler bound here turns completions into updateCompleted events.
                Me.updateOperationCompleted = AddressOf Me.OnupdateOperationCompleted
            End If
            ' The record reference goes into the argument array now. Its contents are serialized
            ' only when the request is written.
            Me.InvokeAsync("update", New Object() {record}, Me.updateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the update request ends.
        ''' </summary>
        Private Sub OnupdateOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the WriteResponse for the update is dropped.
            If (Not (Me.updateCompletedEvent) Is Nothing) Then
                ' The cast gives access to the four completion values.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The WriteResponse travels inside Results to the handler.
                RaiseEvent updateCompleted(Me, New updateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("upsert", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function upsert(ByVal record As Record) As <System.Xml.Serialization.XmlElementAttribute("writeResponse")> WriteResponse
            ' upsert differs from add and update only in the operation name. The headers, argument
            ' and result type are the same.
            Dim results() As Object = Me.Invoke("upsert", New Object() {record})
            ' upsert returns a WriteResponse like add, read from the first result slot.
            Return CType(results(0),WriteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub upsertAsync(ByVal record As Record)
            ' This overload passes Nothing as userState, which leaves the call impossible to
            ' target on its own.
            Me.upsertAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub upsertAsync(ByVal record As Record, ByVal userState As Object)
            ' The delegate is created once for the instance.
            If (Me.upsertOperationCompleted Is Nothing) Then
                ' It is bound to OnupsertOperationCompleted.
                Me.upsertOperationCompleted = AddressOf Me.OnupsertOperationCompleted
            End If
            ' The record is the single body argument. The six listed header properties are read
            ' when the request is composed.
            Me.InvokeAsync("upsert", New Object() {record}, Me.upsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs for each completed, failed or cancelled upsert.
        ''' </summary>
        Private Sub OnupsertOperationCompleted(ByVal arg As Object)
            ' The event's backing field is tested before anything else is done.
            If (Not (Me.upsertCompletedEvent) Is Nothing) Then
                ' The completion record cast here holds the single WriteResponse.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive Me as the sender along with the unchanged values.
                RaiseEvent upsertCompleted(Me, New upsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("addList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addList(<System.Xml.Serialization.XmlElementAttribute("record")> ByVal record() As Record) As <System.Xml.Serialization.XmlElementAttribute("writeResponseList")> WriteResponseList
            ' The XmlElement "record" on the array sends each item as a repeated record element
            ' with no wrapper. An empty or Nothing array sends no records. The WriteResponseList
            ' that comes back covers the whole batch.
            Dim results() As Object = Me.Invoke("addList", New Object() {record})
            ' One WriteResponseList covers the whole batch. Matching entries back to the input
            ' records is left to the caller, using whatever the list itself carries.
            Return CType(results(0),WriteResponseList)
        End Function
        
        '''<remarks/>
        Public Overloads Sub addListAsync(ByVal record() As Record)
            ' The array reference is forwarded with Nothing as userState.
            Me.addListAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub addListAsync(ByVal record() As Record, ByVal userState As Object)
            ' The addList callback is created on the first call only.
            If (Me.addListOperationCompleted Is Nothing) Then
                ' The delegate bound here serves every addListAsync on this client.
                Me.addListOperationCompleted = AddressOf Me.OnaddListOperationCompleted
            End If
            ' The array is serialised when the request is written, so changing it before the call
            ' is sent may change what goes out.
            Me.InvokeAsync("addList", New Object() {record}, Me.addListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per batch, not once per record.
        ''' </summary>
        Private Sub OnaddListOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the response for the entire batch is lost.
            If (Not (Me.addListCompletedEvent) Is Nothing) Then
                ' The cast exposes the WriteResponseList in Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The batch result is raised through addListCompleted.
                RaiseEvent addListCompleted(Me, New addListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("deleteList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function deleteList(<System.Xml.Serialization.XmlElementAttribute("baseRef")> ByVal baseRef() As BaseRef, ByVal deletionReason As DeletionReason) As <System.Xml.Serialization.XmlElementAttribute("writeResponseList")> WriteResponseList
            ' Each BaseRef becomes a repeated baseRef element. One deletionReason applies to the
            ' whole list and follows the array in the argument order.
            Dim results() As Object = Me.Invoke("deleteList", New Object() {baseRef, deletionReason})
            ' The response comes back as a single WriteResponseList for every reference in the
            ' array.
            Return CType(results(0),WriteResponseList)
        End Function
        
        '''<remarks/>
        Public Overloads Sub deleteListAsync(ByVal baseRef() As BaseRef, ByVal deletionReason As DeletionReason)
            ' This keeps the array-then-reason order and adds Nothing as userState.
            Me.deleteListAsync(baseRef, deletionReason, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub deleteListAsync(ByVal baseRef() As BaseRef, ByVal deletionReason As DeletionReason, ByVal userState As Object)
            ' This is a lazy, unlocked creation of the deleteList callback.
            If (Me.deleteListOperationCompleted Is Nothing) Then
                ' The handler bound here raises deleteListCompleted.
                Me.deleteListOperationCompleted = AddressOf Me.OndeleteListOperationCompleted
            End If
            ' The order is the array first, then deletionReason, on the asynchronous path as well.
            Me.InvokeAsync("deleteList", New Object() {baseRef, deletionReason}, Me.deleteListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the deleteList request ends.
        ''' </summary>
        Private Sub OndeleteListOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the list response is dropped.
            If (Not (Me.deleteListCompletedEvent) Is Nothing) Then
                ' The record holds the WriteResponseList in Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four completion values are passed on unchanged.
                RaiseEvent deleteListCompleted(Me, New deleteListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("updateList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateList(<System.Xml.Serialization.XmlElementAttribute("record")> ByVal record() As Record) As <System.Xml.Serialization.XmlElementAttribute("writeResponseList")> WriteResponseList
            ' updateList sends the array as repeated record elements, just like addList.
            Dim results() As Object = Me.Invoke("updateList", New Object() {record})
            ' The batch response is cast to WriteResponseList. If results(0) is Nothing, the
            ' caller receives Nothing.
            Return CType(results(0),WriteResponseList)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updateListAsync(ByVal record() As Record)
            ' This forwards the array with Nothing as userState.
            Me.updateListAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updateListAsync(ByVal record() As Record, ByVal userState As Object)
            ' The check runs on every call, but the assignment happens only once.
            If (Me.updateListOperationCompleted Is Nothing) Then
                ' The delegate is bound to OnupdateListOperationCompleted.
                Me.updateListOperationCompleted = AddressOf Me.OnupdateListOperationCompleted
            End If
            ' The array reference is stored in the argument list, so edits to its elements before
            ' the request is written may change what is sent.
            Me.InvokeAsync("updateList", New Object() {record}, Me.updateListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per updateList batch.
        ''' </summary>
        Private Sub OnupdateListOperationCompleted(ByVal arg As Object)
            ' The backing field test decides whether the completion is reported at all.
            If (Not (Me.updateListCompletedEvent) Is Nothing) Then
                ' The cast gives access to the batch response.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The WriteResponseList goes out through updateListCompleted.
                RaiseEvent updateListCompleted(Me, New updateListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("upsertList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function upsertList(<System.Xml.Serialization.XmlElementAttribute("record")> ByVal record() As Record) As <System.Xml.Serialization.XmlElementAttribute("writeResponseList")> WriteResponseList
            ' upsertList uses the same element naming, so an empty array sends an empty request
            ' body.
            Dim results() As Object = Me.Invoke("upsertList", New Object() {record})
            ' The returned WriteResponseList covers every record in the array.
            Return CType(results(0),WriteResponseList)
        End Function
        
        '''<remarks/>
        Public Overloads Sub upsertListAsync(ByVal record() As Record)
            ' This is the overload without a userState.
            Me.upsertListAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub upsertListAsync(ByVal record() As Record, ByVal userState As Object)
            ' The upsertList delegate is created on first use.
            If (Me.upsertListOperationCompleted Is Nothing) Then
                ' Once bound, the handler is reused for the lifetime of the instance.
                Me.upsertListOperationCompleted = AddressOf Me.OnupsertListOperationCompleted
            End If
            ' The array and the stored headers are combined when the request is written.
            Me.InvokeAsync("upsertList", New Object() {record}, Me.upsertListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs for each upsertList batch that ends.
        ''' </summary>
        Private Sub OnupsertListOperationCompleted(ByVal arg As Object)
            ' Without a handler, the batch outcome is lost.
            If (Not (Me.upsertListCompletedEvent) Is Nothing) Then
                ' The cast record carries the list response.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Me is the sender and the values pass through unchanged.
                RaiseEvent upsertListCompleted(Me, New upsertListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("get", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function [get](ByVal baseRef As BaseRef) As <System.Xml.Serialization.XmlElementAttribute("readResponse")> ReadResponse
            ' The brackets around [get] are needed because Get is a VB keyword. The method name is
            ' still "get", which must equal this Invoke string.
            Dim results() As Object = Me.Invoke("get", New Object() {baseRef})
            ' The ReadResponse holds the outcome for the one reference. The documentInfo property
            ' has already been refreshed from this response.
            Return CType(results(0),ReadResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAsync(ByVal baseRef As BaseRef)
            ' This forwards the BaseRef with Nothing as userState.
            Me.getAsync(baseRef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAsync(ByVal baseRef As BaseRef, ByVal userState As Object)
            ' The get callback is created on first use.
            If (Me.getOperationCompleted Is Nothing) Then
                ' The bracketed method name is not needed here, because only the handler name
                ' appears.
                Me.getOperationCompleted = AddressOf Me.OngetOperationCompleted
            End If
            ' The BaseRef is the only body argument, and the ReadResponse comes back through
            ' getCompleted.
            Me.InvokeAsync("get", New Object() {baseRef}, Me.getOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the get request ends.
        ''' </summary>
        Private Sub OngetOperationCompleted(ByVal arg As Object)
            ' If no handler is subscribed, the read result is discarded.
            If (Not (Me.getCompletedEvent) Is Nothing) Then
                ' The cast exposes the ReadResponse in Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event carries the ReadResponse to subscribers.
                RaiseEvent getCompleted(Me, New getCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getList(<System.Xml.Serialization.XmlElementAttribute("baseRef")> ByVal baseRef() As BaseRef) As <System.Xml.Serialization.XmlElementAttribute("readResponseList")> ReadResponseList
            ' The references go as repeated baseRef elements, and one ReadResponseList returns for
            ' all of them.
            Dim results() As Object = Me.Invoke("getList", New Object() {baseRef})
            ' One ReadResponseList returns for the whole array of references.
            Return CType(results(0),ReadResponseList)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getListAsync(ByVal baseRef() As BaseRef)
            ' This forwards the array with Nothing as userState.
            Me.getListAsync(baseRef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getListAsync(ByVal baseRef() As BaseRef, ByVal userState As Object)
            ' The getList delegate is created only if it is still Nothing.
            If (Me.getListOperationCompleted Is Nothing) Then
                ' The delegate is bound to OngetListOperationCompleted on this instance.
                Me.getListOperationCompleted = AddressOf Me.OngetListOperationCompleted
            End If
            ' The array reference is stored in the argument list, and its elements are serialized
            ' later as repeated baseRef elements.
            Me.InvokeAsync("getList", New Object() {baseRef}, Me.getListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per getList request.
        ''' </summary>
        Private Sub OngetListOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the list of reads is dropped.
            If (Not (Me.getListCompletedEvent) Is Nothing) Then
                ' The cast record holds the ReadResponseList.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four completion values reach getListCompleted unchanged.
                RaiseEvent getListCompleted(Me, New getListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getAll", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAll(ByVal record As GetAllRecord) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetAllResult
            ' The parameter is called record but its type is GetAllRecord. Invoke passes it by
            ' position, so only its position matters, not its name.
            Dim results() As Object = Me.Invoke("getAll", New Object() {record})
            ' The result is read as a GetAllResult, which belongs to a different namespace from
            ' the request message.
            Return CType(results(0),GetAllResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAllAsync(ByVal record As GetAllRecord)
            ' This overload supplies Nothing as userState.
            Me.getAllAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAllAsync(ByVal record As GetAllRecord, ByVal userState As Object)
            ' The getAll callback is created on first use.
            If (Me.getAllOperationCompleted Is Nothing) Then
                ' The delegate is bound to OngetAllOperationCompleted.
                Me.getAllOperationCompleted = AddressOf Me.OngetAllOperationCompleted
            End If
            ' The GetAllRecord goes as the only argument, and the six listed headers are read at
            ' request time.
            Me.InvokeAsync("getAll", New Object() {record}, Me.getAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs after a getAll request ends in any way.
        ''' </summary>
        Private Sub OngetAllOperationCompleted(ByVal arg As Object)
            ' Without a handler, the GetAllResult is lost.
            If (Not (Me.getAllCompletedEvent) Is Nothing) Then
                ' The cast gives access to Results, which holds the GetAllResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass on to getAllCompleted.
                RaiseEvent getAllCompleted(Me, New getAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getSavedSearch", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSavedSearch(ByVal record As GetSavedSearchRecord) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetSavedSearchResult
            ' getSavedSearch also takes a parameter named record, here a GetSavedSearchRecord, and
            ' returns a GetSavedSearchResult in the core namespace.
            Dim results() As Object = Me.Invoke("getSavedSearch", New Object() {record})
            ' The GetSavedSearchResult is read from the first slot. A fault or transport error
            ' throws from Invoke before this line.
            Return CType(results(0),GetSavedSearchResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getSavedSearchAsync(ByVal record As GetSavedSearchRecord)
            ' This forwards with Nothing as userState.
            Me.getSavedSearchAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSavedSearchAsync(ByVal record As GetSavedSearchRecord, ByVal userState As Object)
            ' The callback is created lazily, with no lock.
            If (Me.getSavedSearchOperationCompleted Is Nothing) Then
                ' The handler bound here raises getSavedSearchCompleted.
                Me.getSavedSearchOperationCompleted = AddressOf Me.OngetSavedSearchOperationCompleted
            End If
            ' The GetSavedSearchRecord reference is stored now and serialized later.
            Me.InvokeAsync("getSavedSearch", New Object() {record}, Me.getSavedSearchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once the request has ended.
        ''' </summary>
        Private Sub OngetSavedSearchOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result is lost.
            If (Not (Me.getSavedSearchCompletedEvent) Is Nothing) Then
                ' The record holds the GetSavedSearchResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values reach subscribers unchanged.
                RaiseEvent getSavedSearchCompleted(Me, New getSavedSearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getCustomizationId", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomizationId(ByVal customizationType As CustomizationType, ByVal includeInactives As Boolean) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetCustomizationIdResult
            ' includeInactives is boxed as a Boolean in second position after customizationType.
            Dim results() As Object = Me.Invoke("getCustomizationId", New Object() {customizationType, includeInactives})
            ' The result is cast to GetCustomizationIdResult. A response of any other type throws
            ' at this cast.
            Return CType(results(0),GetCustomizationIdResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCustomizationIdAsync(ByVal customizationType As CustomizationType, ByVal includeInactives As Boolean)
            ' This keeps the argument order and passes Nothing as userState.
            Me.getCustomizationIdAsync(customizationType, includeInactives, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCustomizationIdAsync(ByVal customizationType As CustomizationType, ByVal includeInactives As Boolean, ByVal userState As Object)
            ' The getCustomizationId delegate is created on first use.
            If (Me.getCustomizationIdOperationCompleted Is Nothing) Then
                ' The handler is bound to this instance.
                Me.getCustomizationIdOperationCompleted = AddressOf Me.OngetCustomizationIdOperationCompleted
            End If
            ' includeInactives and customizationType are boxed into the array at this moment, so
            ' changing the caller's variables afterwards does not alter the request.
            Me.InvokeAsync("getCustomizationId", New Object() {customizationType, includeInactives}, Me.getCustomizationIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs for each getCustomizationId request that ends.
        ''' </summary>
        Private Sub OngetCustomizationIdOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the result is dropped.
            If (Not (Me.getCustomizationIdCompletedEvent) Is Nothing) Then
                ' The cast exposes the result in Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as the sender.
                RaiseEvent getCustomizationIdCompleted(Me, New getCustomizationIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("initialize", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function initialize(ByVal initializeRecord As InitializeRecord) As <System.Xml.Serialization.XmlElementAttribute("readResponse")> ReadResponse
            ' initialize returns a ReadResponse, the same type as get, although its input is an
            ' InitializeRecord rather than a reference.
            Dim results() As Object = Me.Invoke("initialize", New Object() {initializeRecord})
            ' The result is cast to ReadResponse. If results(0) is Nothing, the caller gets
            ' Nothing.
            Return CType(results(0),ReadResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub initializeAsync(ByVal initializeRecord As InitializeRecord)
            ' This forwards with Nothing as userState.
            Me.initializeAsync(initializeRecord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub initializeAsync(ByVal initializeRecord As InitializeRecord, ByVal userState As Object)
            ' The initialize callback is created once.
            If (Me.initializeOperationCompleted Is Nothing) Then
                ' The handler bound here raises initializeCompleted.
                Me.initializeOperationCompleted = AddressOf Me.OninitializeOperationCompleted
            End If
            ' The InitializeRecord reference goes into the array, and its contents are written
            ' when the request is sent.
            Me.InvokeAsync("initialize", New Object() {initializeRecord}, Me.initializeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once an initialize request has ended.
        ''' </summary>
        Private Sub OninitializeOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the initialized result is lost.
            If (Not (Me.initializeCompletedEvent) Is Nothing) Then
                ' The record carries the ReadResponse at index 0 of Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments reach handlers unchanged.
                RaiseEvent initializeCompleted(Me, New initializeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("initializeList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function initializeList(<System.Xml.Serialization.XmlElementAttribute("initializeRecord")> ByVal initializeRecord() As InitializeRecord) As <System.Xml.Serialization.XmlElementAttribute("readResponseList")> ReadResponseList
            ' Each InitializeRecord is sent as a repeated initializeRecord element.
            Dim results() As Object = Me.Invoke("initializeList", New Object() {initializeRecord})
            ' One ReadResponseList comes back for all of the initialize records.
            Return CType(results(0),ReadResponseList)
        End Function
        
        '''<remarks/>
        Public Overloads Sub initializeListAsync(ByVal initializeRecord() As InitializeRecord)
            ' This is the overload without a userState.
            Me.initializeListAsync(initializeRecord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub initializeListAsync(ByVal initializeRecord() As InitializeRecord, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.initializeListOperationCompleted Is Nothing) Then
                ' It is bound to OninitializeListOperationCompleted.
                Me.initializeListOperationCompleted = AddressOf Me.OninitializeListOperationCompleted
            End If
            ' The array is stored by reference, so editing it before the request is written may
            ' change what is sent.
            Me.InvokeAsync("initializeList", New Object() {initializeRecord}, Me.initializeListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per initializeList batch.
        ''' </summary>
        Private Sub OninitializeListOperationCompleted(ByVal arg As Object)
            ' Without a handler, the batch result is discarded.
            If (Not (Me.initializeListCompletedEvent) Is Nothing) Then
                ' The cast exposes the ReadResponseList.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass to initializeListCompleted.
                RaiseEvent initializeListCompleted(Me, New initializeListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getSelectValue", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSelectValue(ByVal fieldDescription As GetSelectValueFieldDescription, ByVal pageIndex As Integer) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetSelectValueResult
            ' The order is fieldDescription, then pageIndex. Fetching more select values means
            ' calling again with another pageIndex.
            Dim results() As Object = Me.Invoke("getSelectValue", New Object() {fieldDescription, pageIndex})
            ' One page of select values is cast to GetSelectValueResult. Each page needs its own
            ' call.
            Return CType(results(0),GetSelectValueResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getSelectValueAsync(ByVal fieldDescription As GetSelectValueFieldDescription, ByVal pageIndex As Integer)
            ' pageIndex is forwarded as a value, with Nothing as userState.
            Me.getSelectValueAsync(fieldDescription, pageIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSelectValueAsync(ByVal fieldDescription As GetSelectValueFieldDescription, ByVal pageIndex As Integer, ByVal userState As Object)
            ' The callback is created once per instance.
            If (Me.getSelectValueOperationCompleted Is Nothing) Then
                ' The handler bound here raises getSelectValueCompleted.
                Me.getSelectValueOperationCompleted = AddressOf Me.OngetSelectValueOperationCompleted
            End If
            ' pageIndex is boxed now, so concurrent page requests each keep their own index even
            ' when they come from the same caller variable.
            Me.InvokeAsync("getSelectValue", New Object() {fieldDescription, pageIndex}, Me.getSelectValueOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs for each page request that ends.
        ''' </summary>
        Private Sub OngetSelectValueOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, that page is lost.
            If (Not (Me.getSelectValueCompletedEvent) Is Nothing) Then
                ' The record carries the page result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers tell pages apart by UserState, since pageIndex is not returned with the
                ' completion values.
                RaiseEvent getSelectValueCompleted(Me, New getSelectValueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getItemAvailability", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getItemAvailability(ByVal itemAvailabilityFilter As ItemAvailabilityFilter) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetItemAvailabilityResult
            ' The filter is the only argument, and the result comes back as
            ' GetItemAvailabilityResult.
            Dim results() As Object = Me.Invoke("getItemAvailability", New Object() {itemAvailabilityFilter})
            ' The availability result is cast to GetItemAvailabilityResult. A fault throws from
            ' Invoke before this line.
            Return CType(results(0),GetItemAvailabilityResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getItemAvailabilityAsync(ByVal itemAvailabilityFilter As ItemAvailabilityFilter)
            ' This forwards the filter with Nothing as userState.
            Me.getItemAvailabilityAsync(itemAvailabilityFilter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getItemAvailabilityAsync(ByVal itemAvailabilityFilter As ItemAvailabilityFilter, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.getItemAvailabilityOperationCompleted Is Nothing) Then
                ' It is bound to OngetItemAvailabilityOperationCompleted.
                Me.getItemAvailabilityOperationCompleted = AddressOf Me.OngetItemAvailabilityOperationCompleted
            End If
            ' The filter reference is stored now and serialized later.
            Me.InvokeAsync("getItemAvailability", New Object() {itemAvailabilityFilter}, Me.getItemAvailabilityOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the request ends.
        ''' </summary>
        Private Sub OngetItemAvailabilityOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result is discarded.
            If (Not (Me.getItemAvailabilityCompletedEvent) Is Nothing) Then
                ' The cast exposes Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with the unchanged values.
                RaiseEvent getItemAvailabilityCompleted(Me, New getItemAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getBudgetExchangeRate", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getBudgetExchangeRate(ByVal budgetExchangeRateFilter As BudgetExchangeRateFilter) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetBudgetExchangeRateResult
            ' This exchange-rate call takes a single filter and sends the full header set,
            ' including preferences.
            Dim results() As Object = Me.Invoke("getBudgetExchangeRate", New Object() {budgetExchangeRateFilter})
            ' The rate result is cast to GetBudgetExchangeRateResult. If results(0) is Nothing,
            ' the caller receives Nothing.
            Return CType(results(0),GetBudgetExchangeRateResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getBudgetExchangeRateAsync(ByVal budgetExchangeRateFilter As BudgetExchangeRateFilter)
            ' This forwards the filter with Nothing as userState.
            Me.getBudgetExchangeRateAsync(budgetExchangeRateFilter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getBudgetExchangeRateAsync(ByVal budgetExchangeRateFilter As BudgetExchangeRateFilter, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.getBudgetExchangeRateOperationCompleted Is Nothing) Then
                ' The handler bound here raises getBudgetExchangeRateCompleted.
                Me.getBudgetExchangeRateOperationCompleted = AddressOf Me.OngetBudgetExchangeRateOperationCompleted
            End If
            ' The filter is the single body argument of this request.
            Me.InvokeAsync("getBudgetExchangeRate", New Object() {budgetExchangeRateFilter}, Me.getBudgetExchangeRateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per request, after it finishes, fails or is cancelled.
        ''' </summary>
        Private Sub OngetBudgetExchangeRateOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the rates are lost.
            If (Not (Me.getBudgetExchangeRateCompletedEvent) Is Nothing) Then
                ' The cast record holds the result in Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values reach handlers with Me as the sender.
                RaiseEvent getBudgetExchangeRateCompleted(Me, New getBudgetExchangeRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getCurrencyRate", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCurrencyRate(ByVal currencyRateFilter As CurrencyRateFilter) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetCurrencyRateResult
            ' getCurrencyRate is built like getBudgetExchangeRate but returns
            ' GetCurrencyRateResult.
            Dim results() As Object = Me.Invoke("getCurrencyRate", New Object() {currencyRateFilter})
            ' The result is cast to GetCurrencyRateResult, and another type throws
            ' InvalidCastException.
            Return CType(results(0),GetCurrencyRateResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCurrencyRateAsync(ByVal currencyRateFilter As CurrencyRateFilter)
            ' This is the overload without a userState.
            Me.getCurrencyRateAsync(currencyRateFilter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCurrencyRateAsync(ByVal currencyRateFilter As CurrencyRateFilter, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.getCurrencyRateOperationCompleted Is Nothing) Then
                ' It is bound to this instance.
                Me.getCurrencyRateOperationCompleted = AddressOf Me.OngetCurrencyRateOperationCompleted
            End If
            ' The filter reference is stored and serialized when the request is written.
            Me.InvokeAsync("getCurrencyRate", New Object() {currencyRateFilter}, Me.getCurrencyRateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the request ends.
        ''' </summary>
        Private Sub OngetCurrencyRateOperationCompleted(ByVal arg As Object)
            ' Without a handler, the result is lost.
            If (Not (Me.getCurrencyRateCompletedEvent) Is Nothing) Then
                ' The cast exposes the result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values are raised unchanged.
                RaiseEvent getCurrencyRateCompleted(Me, New getCurrencyRateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getDataCenterUrls", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDataCenterUrls(ByVal account As String) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetDataCenterUrlsResult
            ' The account is passed as a plain string and is not checked here. This call still
            ' sends the passport and tokenPassport headers when they are set.
            Dim results() As Object = Me.Invoke("getDataCenterUrls", New Object() {account})
            ' The data center result is cast to GetDataCenterUrlsResult. The account string is
            ' sent exactly as given, including Nothing.
            Return CType(results(0),GetDataCenterUrlsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getDataCenterUrlsAsync(ByVal account As String)
            ' This forwards account with Nothing as userState.
            Me.getDataCenterUrlsAsync(account, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getDataCenterUrlsAsync(ByVal account As String, ByVal userState As Object)
            ' The getDataCenterUrls delegate is created once.
            If (Me.getDataCenterUrlsOperationCompleted Is Nothing) Then
                ' The handler bound here raises getDataCenterUrlsCompleted.
                Me.getDataCenterUrlsOperationCompleted = AddressOf Me.OngetDataCenterUrlsOperationCompleted
            End If
            ' account is a String, so the value captured here cannot change before the request is
            ' written.
            Me.InvokeAsync("getDataCenterUrls", New Object() {account}, Me.getDataCenterUrlsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once the request has ended.
        ''' </summary>
        Private Sub OngetDataCenterUrlsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result is dropped.
            If (Not (Me.getDataCenterUrlsCompletedEvent) Is Nothing) Then
                ' The record holds the GetDataCenterUrlsResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass through unchanged.
                RaiseEvent getDataCenterUrlsCompleted(Me, New getDataCenterUrlsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getPostingTransactionSummary", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPostingTransactionSummary(ByVal fields As PostingTransactionSummaryField, ByVal filters As PostingTransactionSummaryFilter, ByVal pageIndex As Integer, ByVal operationId As String) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetPostingTransactionSummaryResult
            ' The four arguments must stay in the order fields, filters, pageIndex, operationId,
            ' to match the declared parameters.
            Dim results() As Object = Me.Invoke("getPostingTransactionSummary", New Object() {fields, filters, pageIndex, operationId})
            ' One page of the summary is cast to GetPostingTransactionSummaryResult. Later pages
            ' need another call with a different pageIndex.
            Return CType(results(0),GetPostingTransactionSummaryResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getPostingTransactionSummaryAsync(ByVal fields As PostingTransactionSummaryField, ByVal filters As PostingTransactionSummaryFilter, ByVal pageIndex As Integer, ByVal operationId As String)
            ' This forwards all four values in order and adds Nothing as userState.
            Me.getPostingTransactionSummaryAsync(fields, filters, pageIndex, operationId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getPostingTransactionSummaryAsync(ByVal fields As PostingTransactionSummaryField, ByVal filters As PostingTransactionSummaryFilter, ByVal pageIndex As Integer, ByVal operationId As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.getPostingTransactionSummaryOperationCompleted Is Nothing) Then
                ' It is bound to OngetPostingTransactionSummaryOperationCompleted.
                Me.getPostingTransactionSummaryOperationCompleted = AddressOf Me.OngetPostingTransactionSummaryOperationCompleted
            End If
            ' The asynchronous form passes the same four values in the same order before the
            ' callback and userState.
            Me.InvokeAsync("getPostingTransactionSummary", New Object() {fields, filters, pageIndex, operationId}, Me.getPostingTransactionSummaryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs for each summary page request that ends.
        ''' </summary>
        Private Sub OngetPostingTransactionSummaryOperationCompleted(ByVal arg As Object)
            ' Without a handler, that page is lost.
            If (Not (Me.getPostingTransactionSummaryCompletedEvent) Is Nothing) Then
                ' The cast exposes the page result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers match pages to requests only by UserState.
                RaiseEvent getPostingTransactionSummaryCompleted(Me, New getPostingTransactionSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getServerTime", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getServerTime() As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetServerTimeResult
            ' getServerTime takes no arguments and is the only operation here that sends the
            ' passport and tokenPassport headers without preferences.
            Dim results() As Object = Me.Invoke("getServerTime", New Object(-1) {})
            ' The time result is cast to GetServerTimeResult. The documentInfo property has been
            ' refreshed by the time this line runs.
            Return CType(results(0),GetServerTimeResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getServerTimeAsync()
            ' This forwards Nothing as the only value.
            Me.getServerTimeAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getServerTimeAsync(ByVal userState As Object)
            ' The callback is created once.
            If (Me.getServerTimeOperationCompleted Is Nothing) Then
                ' The handler bound here raises getServerTimeCompleted.
                Me.getServerTimeOperationCompleted = AddressOf Me.OngetServerTimeOperationCompleted
            End If
            ' The empty argument array has no elements, so only the five listed headers shape this
            ' request.
            Me.InvokeAsync("getServerTime", New Object(-1) {}, Me.getServerTimeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once the getServerTime request ends.
        ''' </summary>
        Private Sub OngetServerTimeOperationCompleted(ByVal arg As Object)
            ' Without a handler, the server time is discarded.
            If (Not (Me.getServerTimeCompletedEvent) Is Nothing) Then
                ' The record holds the GetServerTimeResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values reach subscribers unchanged.
                RaiseEvent getServerTimeCompleted(Me, New getServerTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("attach", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function attach(ByVal attachReference As AttachReference) As <System.Xml.Serialization.XmlElementAttribute("writeResponse")> WriteResponse
            ' attach takes one AttachReference and returns a single WriteResponse, like the write
            ' calls.
            Dim results() As Object = Me.Invoke("attach", New Object() {attachReference})
            ' The WriteResponse for the attach is read from the first slot.
            Return CType(results(0),WriteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub attachAsync(ByVal attachReference As AttachReference)
            ' This forwards the reference with Nothing as userState.
            Me.attachAsync(attachReference, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub attachAsync(ByVal attachReference As AttachReference, ByVal userState As Object)
            ' The attach callback is created on first use.
            If (Me.attachOperationCompleted Is Nothing) Then
                ' It is bound to OnattachOperationCompleted.
                Me.attachOperationCompleted = AddressOf Me.OnattachOperationCompleted
            End If
            ' The AttachReference is stored now and serialized later.
            Me.InvokeAsync("attach", New Object() {attachReference}, Me.attachOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the attach request ends.
        ''' </summary>
        Private Sub OnattachOperationCompleted(ByVal arg As Object)
            ' Without a handler, the WriteResponse is lost.
            If (Not (Me.attachCompletedEvent) Is Nothing) Then
                ' The cast exposes the completion values.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as the sender.
                RaiseEvent attachCompleted(Me, New attachCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("detach", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function detach(ByVal detachReference As DetachReference) As <System.Xml.Serialization.XmlElementAttribute("writeResponse")> WriteResponse
            ' detach mirrors attach, using a DetachReference.
            Dim results() As Object = Me.Invoke("detach", New Object() {detachReference})
            ' The WriteResponse is cast from results(0). Nothing there gives Nothing back to the
            ' caller.
            Return CType(results(0),WriteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub detachAsync(ByVal detachReference As DetachReference)
            ' This is the overload without a userState.
            Me.detachAsync(detachReference, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub detachAsync(ByVal detachReference As DetachReference, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.detachOperationCompleted Is Nothing) Then
                ' The handler bound here raises detachCompleted.
                Me.detachOperationCompleted = AddressOf Me.OndetachOperationCompleted
            End If
            ' The DetachReference is stored by reference in the argument array.
            Me.InvokeAsync("detach", New Object() {detachReference}, Me.detachOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per detach request.
        ''' </summary>
        Private Sub OndetachOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result is dropped.
            If (Not (Me.detachCompletedEvent) Is Nothing) Then
                ' The record carries the WriteResponse.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass through unchanged.
                RaiseEvent detachCompleted(Me, New detachCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("updateInviteeStatus", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateInviteeStatus(ByVal updateInviteeStatusReference As UpdateInviteeStatusReference) As <System.Xml.Serialization.XmlElementAttribute("writeResponse")> WriteResponse
            ' updateInviteeStatus returns one WriteResponse for its single reference.
            Dim results() As Object = Me.Invoke("updateInviteeStatus", New Object() {updateInviteeStatusReference})
            ' The single WriteResponse is cast from the first slot. A fault throws from Invoke
            ' before this line.
            Return CType(results(0),WriteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updateInviteeStatusAsync(ByVal updateInviteeStatusReference As UpdateInviteeStatusReference)
            ' This forwards with Nothing as userState.
            Me.updateInviteeStatusAsync(updateInviteeStatusReference, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updateInviteeStatusAsync(ByVal updateInviteeStatusReference As UpdateInviteeStatusReference, ByVal userState As Object)
            ' The delegate is created once.
            If (Me.updateInviteeStatusOperationCompleted Is Nothing) Then
                ' It is bound to OnupdateInviteeStatusOperationCompleted.
                Me.updateInviteeStatusOperationCompleted = AddressOf Me.OnupdateInviteeStatusOperationCompleted
            End If
            ' The reference goes into the array as the only argument.
            Me.InvokeAsync("updateInviteeStatus", New Object() {updateInviteeStatusReference}, Me.updateInviteeStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the request ends.
        ''' </summary>
        Private Sub OnupdateInviteeStatusOperationCompleted(ByVal arg As Object)
            ' Without a handler, the result is lost.
            If (Not (Me.updateInviteeStatusCompletedEvent) Is Nothing) Then
                ' The cast exposes the WriteResponse.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values are raised unchanged.
                RaiseEvent updateInviteeStatusCompleted(Me, New updateInviteeStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("updateInviteeStatusList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updateInviteeStatusList(<System.Xml.Serialization.XmlElementAttribute("updateInviteeStatusReference")> ByVal updateInviteeStatusReference() As UpdateInviteeStatusReference) As <System.Xml.Serialization.XmlElementAttribute("writeResponseList")> WriteResponseList
            ' Each reference is sent as a repeated updateInviteeStatusReference element, and one
            ' WriteResponseList comes back for all of them.
            Dim results() As Object = Me.Invoke("updateInviteeStatusList", New Object() {updateInviteeStatusReference})
            ' The batch response is cast to WriteResponseList.
            Return CType(results(0),WriteResponseList)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updateInviteeStatusListAsync(ByVal updateInviteeStatusReference() As UpdateInviteeStatusReference)
            ' This forwards the array with Nothing as userState.
            Me.updateInviteeStatusListAsync(updateInviteeStatusReference, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updateInviteeStatusListAsync(ByVal updateInviteeStatusReference() As UpdateInviteeStatusReference, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.updateInviteeStatusListOperationCompleted Is Nothing) Then
                ' The handler bound here raises updateInviteeStatusListCompleted.
                Me.updateInviteeStatusListOperationCompleted = AddressOf Me.OnupdateInviteeStatusListOperationCompleted
            End If
            ' The array is stored by reference, so edits to it before the request is written may
            ' change what is sent.
            Me.InvokeAsync("updateInviteeStatusList", New Object() {updateInviteeStatusReference}, Me.updateInviteeStatusListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per batch.
        ''' </summary>
        Private Sub OnupdateInviteeStatusListOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the batch outcome is dropped.
            If (Not (Me.updateInviteeStatusListCompletedEvent) Is Nothing) Then
                ' The record holds the list response.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values reach handlers unchanged.
                RaiseEvent updateInviteeStatusListCompleted(Me, New updateInviteeStatusListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("asyncAddList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asyncAddList(<System.Xml.Serialization.XmlElementAttribute("record")> ByVal record() As Record) As <System.Xml.Serialization.XmlElementAttribute("asyncStatusResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> AsyncStatusResult
            ' asyncAddList returns an AsyncStatusResult instead of per-record write responses. The
            ' outcome of the records is fetched later through checkAsyncStatus and getAsyncResult,
            ' which take a jobId. asyncAddListAsync below only makes this request itself
            ' non-blocking.
            Dim results() As Object = Me.Invoke("asyncAddList", New Object() {record})
            ' The returned status is cast to AsyncStatusResult. Without a handle from it, the
            ' later outcome cannot be fetched through this class.
            Return CType(results(0),AsyncStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asyncAddListAsync(ByVal record() As Record)
            ' This forwards the records with Nothing as userState.
            Me.asyncAddListAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asyncAddListAsync(ByVal record() As Record, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.asyncAddListOperationCompleted Is Nothing) Then
                ' It is bound to OnasyncAddListOperationCompleted.
                Me.asyncAddListOperationCompleted = AddressOf Me.OnasyncAddListOperationCompleted
            End If
            ' This is a client-side asynchronous call of the asyncAddList operation. Its
            ' completion event carries only the status result, not the outcome of the records.
            Me.InvokeAsync("asyncAddList", New Object() {record}, Me.asyncAddListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once the submission request itself ends.
        ''' </summary>
        Private Sub OnasyncAddListOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the returned status, and with it the way to query the
            ' job, is lost.
            If (Not (Me.asyncAddListCompletedEvent) Is Nothing) Then
                ' The cast exposes the AsyncStatusResult in Results.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The status is raised through asyncAddListCompleted.
                RaiseEvent asyncAddListCompleted(Me, New asyncAddListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("asyncUpdateList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asyncUpdateList(<System.Xml.Serialization.XmlElementAttribute("record")> ByVal record() As Record) As <System.Xml.Serialization.XmlElementAttribute("asyncStatusResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> AsyncStatusResult
            ' asyncUpdateList returns a status result, unlike updateList, which returns per-record
            ' responses.
            Dim results() As Object = Me.Invoke("asyncUpdateList", New Object() {record})
            ' The status comes back as AsyncStatusResult from the first slot.
            Return CType(results(0),AsyncStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asyncUpdateListAsync(ByVal record() As Record)
            ' This is the overload without a userState.
            Me.asyncUpdateListAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asyncUpdateListAsync(ByVal record() As Record, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.asyncUpdateListOperationCompleted Is Nothing) Then
                ' The handler bound here raises asyncUpdateListCompleted.
                Me.asyncUpdateListOperationCompleted = AddressOf Me.OnasyncUpdateListOperationCompleted
            End If
            ' The records array is stored by reference until the request is written.
            Me.InvokeAsync("asyncUpdateList", New Object() {record}, Me.asyncUpdateListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the submission ends.
        ''' </summary>
        Private Sub OnasyncUpdateListOperationCompleted(ByVal arg As Object)
            ' Without a handler, the job status is lost.
            If (Not (Me.asyncUpdateListCompletedEvent) Is Nothing) Then
                ' The record holds the AsyncStatusResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass through unchanged.
                RaiseEvent asyncUpdateListCompleted(Me, New asyncUpdateListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("asyncUpsertList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asyncUpsertList(<System.Xml.Serialization.XmlElementAttribute("record")> ByVal record() As Record) As <System.Xml.Serialization.XmlElementAttribute("asyncStatusResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> AsyncStatusResult
            ' asyncUpsertList returns an AsyncStatusResult, not a WriteResponseList.
            Dim results() As Object = Me.Invoke("asyncUpsertList", New Object() {record})
            ' The status result is read from results(0). Nothing there gives Nothing back.
            Return CType(results(0),AsyncStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asyncUpsertListAsync(ByVal record() As Record)
            ' This forwards with Nothing as userState.
            Me.asyncUpsertListAsync(record, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asyncUpsertListAsync(ByVal record() As Record, ByVal userState As Object)
            ' The delegate is created once.
            If (Me.asyncUpsertListOperationCompleted Is Nothing) Then
                ' It is bound to OnasyncUpsertListOperationCompleted.
                Me.asyncUpsertListOperationCompleted = AddressOf Me.OnasyncUpsertListOperationCompleted
            End If
            ' The array reference is captured now.
            Me.InvokeAsync("asyncUpsertList", New Object() {record}, Me.asyncUpsertListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per submission.
        ''' </summary>
        Private Sub OnasyncUpsertListOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the status is discarded.
            If (Not (Me.asyncUpsertListCompletedEvent) Is Nothing) Then
                ' The cast exposes the status result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as the sender.
                RaiseEvent asyncUpsertListCompleted(Me, New asyncUpsertListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("asyncDeleteList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asyncDeleteList(<System.Xml.Serialization.XmlElementAttribute("baseRef")> ByVal baseRef() As BaseRef, ByVal deletionReason As DeletionReason) As <System.Xml.Serialization.XmlElementAttribute("asyncStatusResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> AsyncStatusResult
            ' The argument order is the same as deleteList: the references first, then one
            ' deletionReason for all of them.
            Dim results() As Object = Me.Invoke("asyncDeleteList", New Object() {baseRef, deletionReason})
            ' The submission returns only an AsyncStatusResult for the whole list of references.
            Return CType(results(0),AsyncStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asyncDeleteListAsync(ByVal baseRef() As BaseRef, ByVal deletionReason As DeletionReason)
            ' This keeps the array-then-reason order with Nothing as userState.
            Me.asyncDeleteListAsync(baseRef, deletionReason, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asyncDeleteListAsync(ByVal baseRef() As BaseRef, ByVal deletionReason As DeletionReason, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.asyncDeleteListOperationCompleted Is Nothing) Then
                ' The handler bound here raises asyncDeleteListCompleted.
                Me.asyncDeleteListOperationCompleted = AddressOf Me.OnasyncDeleteListOperationCompleted
            End If
            ' Both values are captured in the same order as in the blocking call.
            Me.InvokeAsync("asyncDeleteList", New Object() {baseRef, deletionReason}, Me.asyncDeleteListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the submission ends.
        ''' </summary>
        Private Sub OnasyncDeleteListOperationCompleted(ByVal arg As Object)
            ' Without a handler, the status is lost.
            If (Not (Me.asyncDeleteListCompletedEvent) Is Nothing) Then
                ' The record holds the status result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass through unchanged.
                RaiseEvent asyncDeleteListCompleted(Me, New asyncDeleteListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("asyncGetList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asyncGetList(<System.Xml.Serialization.XmlElementAttribute("baseRef")> ByVal baseRef() As BaseRef) As <System.Xml.Serialization.XmlElementAttribute("asyncStatusResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> AsyncStatusResult
            ' asyncGetList returns a status result, not records. The ReadResponseList shape of
            ' getList does not apply here.
            Dim results() As Object = Me.Invoke("asyncGetList", New Object() {baseRef})
            ' The status is cast to AsyncStatusResult from the first slot.
            Return CType(results(0),AsyncStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asyncGetListAsync(ByVal baseRef() As BaseRef)
            ' This forwards the references with Nothing as userState.
            Me.asyncGetListAsync(baseRef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asyncGetListAsync(ByVal baseRef() As BaseRef, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.asyncGetListOperationCompleted Is Nothing) Then
                ' It is bound to OnasyncGetListOperationCompleted.
                Me.asyncGetListOperationCompleted = AddressOf Me.OnasyncGetListOperationCompleted
            End If
            ' The array is stored by reference and serialized later.
            Me.InvokeAsync("asyncGetList", New Object() {baseRef}, Me.asyncGetListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once the submission has ended.
        ''' </summary>
        Private Sub OnasyncGetListOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the status is dropped.
            If (Not (Me.asyncGetListCompletedEvent) Is Nothing) Then
                ' The cast exposes the status result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values are raised unchanged.
                RaiseEvent asyncGetListCompleted(Me, New asyncGetListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("asyncInitializeList", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asyncInitializeList(<System.Xml.Serialization.XmlElementAttribute("initializeRecord")> ByVal initializeRecord() As InitializeRecord) As <System.Xml.Serialization.XmlElementAttribute("asyncStatusResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> AsyncStatusResult
            ' The initialize records go as repeated initializeRecord elements, and only a status
            ' result comes back.
            Dim results() As Object = Me.Invoke("asyncInitializeList", New Object() {initializeRecord})
            ' The status result is read from results(0).
            Return CType(results(0),AsyncStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asyncInitializeListAsync(ByVal initializeRecord() As InitializeRecord)
            ' This is the overload without a userState.
            Me.asyncInitializeListAsync(initializeRecord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asyncInitializeListAsync(ByVal initializeRecord() As InitializeRecord, ByVal userState As Object)
            ' The callback is created once.
            If (Me.asyncInitializeListOperationCompleted Is Nothing) Then
                ' The handler bound here raises asyncInitializeListCompleted.
                Me.asyncInitializeListOperationCompleted = AddressOf Me.OnasyncInitializeListOperationCompleted
            End If
            ' The array reference is captured into the argument list.
            Me.InvokeAsync("asyncInitializeList", New Object() {initializeRecord}, Me.asyncInitializeListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the submission ends.
        ''' </summary>
        Private Sub OnasyncInitializeListOperationCompleted(ByVal arg As Object)
            ' Without a handler, the status is lost.
            If (Not (Me.asyncInitializeListCompletedEvent) Is Nothing) Then
                ' The record holds the AsyncStatusResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values reach subscribers unchanged.
                RaiseEvent asyncInitializeListCompleted(Me, New asyncInitializeListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("searchPreferences"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("asyncSearch", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function asyncSearch(ByVal searchRecord As SearchRecord) As <System.Xml.Serialization.XmlElementAttribute("asyncStatusResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> AsyncStatusResult
            ' asyncSearch sends searchPreferences like search, but returns an AsyncStatusResult
            ' instead of a SearchResult.
            Dim results() As Object = Me.Invoke("asyncSearch", New Object() {searchRecord})
            ' The status is cast to AsyncStatusResult. The search rows themselves are not part of
            ' this return.
            Return CType(results(0),AsyncStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub asyncSearchAsync(ByVal searchRecord As SearchRecord)
            ' This forwards the search record with Nothing as userState.
            Me.asyncSearchAsync(searchRecord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub asyncSearchAsync(ByVal searchRecord As SearchRecord, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.asyncSearchOperationCompleted Is Nothing) Then
                ' It is bound to OnasyncSearchOperationCompleted.
                Me.asyncSearchOperationCompleted = AddressOf Me.OnasyncSearchOperationCompleted
            End If
            ' The search record is stored now and serialized later, together with the current
            ' searchPreferences.
            Me.InvokeAsync("asyncSearch", New Object() {searchRecord}, Me.asyncSearchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once the submission ends.
        ''' </summary>
        Private Sub OnasyncSearchOperationCompleted(ByVal arg As Object)
            ' Without a handler, the status is discarded.
            If (Not (Me.asyncSearchCompletedEvent) Is Nothing) Then
                ' The cast exposes the status result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as the sender.
                RaiseEvent asyncSearchCompleted(Me, New asyncSearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getAsyncResult", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAsyncResult(ByVal jobId As String, ByVal pageIndex As Integer) As <System.Xml.Serialization.XmlElementAttribute("asyncResult")> AsyncResult
            ' The order is jobId, then pageIndex. The result type is AsyncResult, which differs
            ' from the AsyncStatusResult that checkAsyncStatus returns.
            Dim results() As Object = Me.Invoke("getAsyncResult", New Object() {jobId, pageIndex})
            ' One page of a job's outcome is cast to AsyncResult. Other pages need further calls
            ' with another pageIndex.
            Return CType(results(0),AsyncResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAsyncResultAsync(ByVal jobId As String, ByVal pageIndex As Integer)
            ' This keeps the jobId, pageIndex order and adds Nothing as userState.
            Me.getAsyncResultAsync(jobId, pageIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAsyncResultAsync(ByVal jobId As String, ByVal pageIndex As Integer, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.getAsyncResultOperationCompleted Is Nothing) Then
                ' The handler bound here raises getAsyncResultCompleted.
                Me.getAsyncResultOperationCompleted = AddressOf Me.OngetAsyncResultOperationCompleted
            End If
            ' jobId cannot change in place, and pageIndex is boxed now, so both values are fixed
            ' for this request.
            Me.InvokeAsync("getAsyncResult", New Object() {jobId, pageIndex}, Me.getAsyncResultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per page request.
        ''' </summary>
        Private Sub OngetAsyncResultOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, that page is lost.
            If (Not (Me.getAsyncResultCompletedEvent) Is Nothing) Then
                ' The record holds the AsyncResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers match pages to requests by UserState.
                RaiseEvent getAsyncResultCompleted(Me, New getAsyncResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("checkAsyncStatus", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function checkAsyncStatus(ByVal jobId As String) As <System.Xml.Serialization.XmlElementAttribute("asyncStatusResult", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> AsyncStatusResult
            ' checkAsyncStatus takes only the jobId string, and it is not checked on this side.
            Dim results() As Object = Me.Invoke("checkAsyncStatus", New Object() {jobId})
            ' The current status is cast to AsyncStatusResult. Polling again means another call
            ' with the same jobId.
            Return CType(results(0),AsyncStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub checkAsyncStatusAsync(ByVal jobId As String)
            ' This forwards jobId with Nothing as userState.
            Me.checkAsyncStatusAsync(jobId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub checkAsyncStatusAsync(ByVal jobId As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.checkAsyncStatusOperationCompleted Is Nothing) Then
                ' It is bound to OncheckAsyncStatusOperationCompleted.
                Me.checkAsyncStatusOperationCompleted = AddressOf Me.OncheckAsyncStatusOperationCompleted
            End If
            ' jobId is the only argument.
            Me.InvokeAsync("checkAsyncStatus", New Object() {jobId}, Me.checkAsyncStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs once per status poll.
        ''' </summary>
        Private Sub OncheckAsyncStatusOperationCompleted(ByVal arg As Object)
            ' Without a handler, the polled status is dropped.
            If (Not (Me.checkAsyncStatusCompletedEvent) Is Nothing) Then
                ' The cast exposes the status result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass through unchanged.
                RaiseEvent checkAsyncStatusCompleted(Me, New checkAsyncStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("passport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("documentInfo", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.Out),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("partnerInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("tokenPassport"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("applicationInfo"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("preferences"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("getDeleted", RequestNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", ResponseNamespace:="urn:messages_2018_2.platform.webservices.netsuite.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDeleted(ByVal getDeletedFilter As GetDeletedFilter, ByVal pageIndex As Integer) As <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")> GetDeletedResult
            ' The order is getDeletedFilter, then pageIndex. Fetching later pages means calling
            ' again with another index.
            Dim results() As Object = Me.Invoke("getDeleted", New Object() {getDeletedFilter, pageIndex})
            ' One page of the deleted-record result is cast to GetDeletedResult.
            Return CType(results(0),GetDeletedResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getDeletedAsync(ByVal getDeletedFilter As GetDeletedFilter, ByVal pageIndex As Integer)
            ' This keeps the filter, pageIndex order and adds Nothing as userState.
            Me.getDeletedAsync(getDeletedFilter, pageIndex, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getDeletedAsync(ByVal getDeletedFilter As GetDeletedFilter, ByVal pageIndex As Integer, ByVal userState As Object)
            ' The callback is created once.
            If (Me.getDeletedOperationCompleted Is Nothing) Then
                ' The handler bound here raises getDeletedCompleted.
                Me.getDeletedOperationCompleted = AddressOf Me.OngetDeletedOperationCompleted
            End If
            ' The filter is stored by reference, and pageIndex is boxed at this moment.
            Me.InvokeAsync("getDeleted", New Object() {getDeletedFilter, pageIndex}, Me.getDeletedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs for each getDeleted request that ends.
        ''' </summary>
        Private Sub OngetDeletedOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, that page is lost.
            If (Not (Me.getDeletedCompletedEvent) Is Nothing) Then
                ' The record holds the GetDeletedResult.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values are raised with Me as the sender.
                RaiseEvent getDeletedCompleted(Me, New getDeletedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This forwards to the base class, which looks up the pending call by the same
            ' userState object given to the *Async method. A cancelled call still finishes through
            ' its completion handler, with Cancelled set.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' This decides whether the constructor and the Url setter manage UseDefaultCredentials
        ''' automatically. Widening or narrowing the test changes which addresses get the current
        ''' Windows credentials without the caller asking.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing or empty address is treated as not local, so it skips the Uri parse. A
            ' string of only spaces is not caught here and reaches the parse below.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Example: both Nothing and the empty string return False here, so an unset or
                ' blank address counts as remote and leaves the credential handling alone.
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed address, and
            ' nothing here catches it. The constructor and the Url setter both reach this line, so
            ' a bad address fails there and not at call time.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' The host comparison ignores case, so LOCALHOST and LocalHost count as well.
                Return true
            End If
            ' Every other address that parses lands here. That includes a local path parsed as a
            ' file address, whose Port is -1.
            Return false
        End Function
    End Class
    
End Namespace
