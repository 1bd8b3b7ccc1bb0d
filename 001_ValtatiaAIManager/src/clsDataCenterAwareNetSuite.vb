' Builds a NetSuite web service proxy that can point itself at the account's own data center, plus
' the certificate check it installs for every HTTPS call in the process. The constructor checks
' the given URI and then, unless told not to, asks the service for the account's domain and
' rebuilds the endpoint from it.
Option Strict Off
Option Explicit On
Imports System.Security.Cryptography
Imports System.Net
Imports System.Web.Services
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security


Public Class clsDataCenterAwareNetSuiteService
    Inherits com.netsuite.webservices.NetSuiteService
    Public Sub New(ByVal strAccount As String, ByVal strNetSuiteURI As String, ByVal blnDoNotSetURL As Boolean)
        ' The callback is static on ServicePointManager, so it covers every later HTTPS request in
        ' the process, not just this proxy.
        ServicePointManager.ServerCertificateValidationCallback = AddressOf clsMySSL.AcceptAllCertifications

        'make sure that the URI passed in is a valid URL
        Dim c As New Uri(strNetSuiteURI)
        If blnDoNotSetURL = False Then
            Dim urls As com.netsuite.webservices.DataCenterUrls = Me.getDataCenterUrls(strAccount).dataCenterUrls
            ' Only the path and query of the given URI are kept; for example, a path of /a/b?x=1
            ' becomes the looked-up domain followed by /a/b?x=1.
            Dim webserviceUrl As New Uri(urls.webservicesDomain + c.PathAndQuery)
            Me.Url = webserviceUrl.ToString
        End If

    End Sub
End Class

Public Class clsMySSL
    ''' <summary>
    ''' Returns True only when the TLS stack reported no policy errors.
    ''' </summary>
    Public Shared Function AcceptAllCertifications(ByVal sender As Object, ByVal certification As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        Return sslPolicyErrors = SslPolicyErrors.None
    End Function
End Class
