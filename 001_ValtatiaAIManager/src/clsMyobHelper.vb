Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web
Imports Newtonsoft.Json.Linq

''' <summary>
''' Sets up g_maMyob for the MYOB forms from the saved MYOB settings. The local AccountRight API
''' needs no sign-in; the cloud API needs the token that "Grant Access To Myob" obtains, kept beside
''' settings.xml in MyobOAuth.json and refreshed when it runs out.
''' </summary>
Public Class clsMyobHelper

    Private Shared ReadOnly Property TokenFile() As String
        Get
            Return Path.Combine(Path.GetDirectoryName(clsSettings.SettingsFile), "MyobOAuth.json")
        End Get
    End Property

    ''' <summary>
    ''' blnGrantAccess signs in to MYOB again (cloud only), replacing any saved token.
    ''' </summary>
    Public Shared Sub ConnectToMyob(ByVal blnGrantAccess As Boolean)
        If Not g_AppSettings.MYOBUseCloud Then
            g_maMyob = New clsMyobAPI(g_AppSettings.MYOBLocalApiUrl, "", "")
            Exit Sub
        End If

        Dim objToken As JObject = Nothing
        If blnGrantAccess Then
            ' The grant's button has no Try of its own, so its failure is shown here.
            Try
                objToken = SignIn()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
                Exit Sub
            End Try
        ElseIf File.Exists(TokenFile) Then
            objToken = JObject.Parse(File.ReadAllText(TokenFile))
            If CDate(objToken("expires")) <= Date.UtcNow.AddMinutes(1) Then
                objToken = RequestToken("grant_type=refresh_token&refresh_token=" & HttpUtility.UrlEncode(CStr(objToken("refresh_token"))))
            End If
        Else
            Throw New Exception("Access to MYOB has not been granted yet. Please use 'Grant Access To Myob' in Myob API.")
        End If
        g_maMyob = New clsMyobAPI(g_AppSettings.MYOBCloudApiUrl, CStr(objToken("access_token")), g_AppSettings.MYOBDeveloperKey)
    End Sub

    ''' <summary>
    ''' Opens the company file saved in the settings, with the saved user when the file needs one.
    ''' ConnectToMyob must have run.
    ''' </summary>
    Public Shared Sub OpenCompanyFile()
        Dim strCompanyFile As String = g_AppSettings.MYOBCompanyFile
        Dim objFile = g_maMyob.GetCompanyFiles().FirstOrDefault(Function(f) f.Id.ToString.Equals(strCompanyFile, StringComparison.OrdinalIgnoreCase))
        If objFile Is Nothing Then
            Throw New Exception("The MYOB company file '" & strCompanyFile & "' was not found. Please select the company file in Myob API.")
        End If
        If g_AppSettings.MYOBNeedAuthorized Then
            g_maMyob.OpenCompanyFile(objFile, g_AppSettings.MYOBUserID, g_AppSettings.MYOBPassword)
        Else
            g_maMyob.OpenCompanyFile(objFile, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Gives the user MYOB's sign-in address to open in a browser, takes back the address the browser
    ''' lands on (or its code alone) and trades the code for a token.
    ''' </summary>
    Private Shared Function SignIn() As JObject
        Dim strUrl As String = g_AppSettings.MYOBAuthUrl.TrimEnd("/"c) & "/account/authorize?client_id=" & HttpUtility.UrlEncode(g_AppSettings.MYOBDeveloperKey) &
            "&redirect_uri=" & HttpUtility.UrlEncode(g_AppSettings.MYOBRedirectURL) & "&response_type=code&scope=CompanyFile"
        Dim strCode As String = InputBox("Open this address in a browser and sign in to MYOB, then paste here the address the browser lands on (or its code).", "Grant Access To Myob", strUrl).Trim
        If strCode.Contains("?") Then strCode = HttpUtility.ParseQueryString(strCode.Substring(strCode.IndexOf("?"c) + 1))("code")
        If String.IsNullOrEmpty(strCode) Then Throw New Exception("MYOB sign-in did not grant access.")
        Return RequestToken("grant_type=authorization_code&code=" & HttpUtility.UrlEncode(strCode) & "&redirect_uri=" & HttpUtility.UrlEncode(g_AppSettings.MYOBRedirectURL))
    End Function

    ''' <summary>
    ''' Posts the grant with the developer key and secret, and saves the token with its expiry.
    ''' </summary>
    Private Shared Function RequestToken(ByVal strGrant As String) As JObject
        Dim strForm As String = "client_id=" & HttpUtility.UrlEncode(g_AppSettings.MYOBDeveloperKey) & "&client_secret=" & HttpUtility.UrlEncode(g_AppSettings.MYOBDeveloperSecret) & "&" & strGrant
        Dim objToken As JObject
        Try
            Using client As New WebClient()
                client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                objToken = JObject.Parse(client.UploadString(g_AppSettings.MYOBAuthUrl.TrimEnd("/"c) & "/v1/authorize", strForm))
            End Using
        Catch ex As WebException
            Throw New Exception("MYOB sign-in failed: " & ex.Message, ex)
        End Try
        objToken("expires") = Date.UtcNow.AddSeconds(clsMethods.ParseInteger(objToken("expires_in")))
        Directory.CreateDirectory(Path.GetDirectoryName(TokenFile))
        File.WriteAllText(TokenFile, objToken.ToString())
        Return objToken
    End Function
End Class
