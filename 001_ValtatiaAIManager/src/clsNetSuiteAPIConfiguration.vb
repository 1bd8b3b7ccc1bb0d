''' <summary>
''' Plain public settings read by clsNetSuite: endpoint URL, token-login switch, token credentials,
''' email, password and role, plus account and application IDs; token login is on by default.
''' </summary>
Public Class clsNetSuiteAPIConfiguration
    Public NSApiUrl As String = "http://localhost:8080/accountright"
    Public NSUseTBA As Boolean = True
    Public NSConsumerKey As String = ""
    Public NSConsumerSecret As String = ""
    Public NSTokenID As String = ""
    Public NSTokenSecret As String = ""
    Public NSEmail As String = ""
    Public NSPassword As String = ""
    Public NSRoleID As String = ""
    Public NSAccountID As String = ""
    Public NSApplcationID As String = ""
End Class
