Imports System.Data.SqlClient
Imports System.Globalization
Imports Valtatia.AI.Utility

''' <summary>
''' Small helpers shared by the forms and the service.
''' </summary>
Public Class clsMethods

    ''' <summary>
    ''' Windows authentication ignores the user, password and timeout, as frmConfiguration does.
    ''' A timeout that is not a number leaves the provider's default.
    ''' </summary>
    Public Shared Function BuildConnectionString(ByVal blnUseWindowAuth As Boolean, ByVal strServer As String, ByVal strDatabase As String, ByVal strTimeOut As String, ByVal strUser As String, ByVal strPassword As String) As String
        Dim builder As New SqlConnectionStringBuilder
        builder.DataSource = strServer
        builder.InitialCatalog = strDatabase
        If blnUseWindowAuth Then
            builder.IntegratedSecurity = True
        Else
            builder.UserID = strUser
            builder.Password = strPassword
            If Converters.IsInteger(strTimeOut) Then builder.ConnectTimeout = Converters.ConvertToInteger(strTimeOut)
        End If
        Return builder.ConnectionString
    End Function

    ''' <summary>
    ''' Escapes text for an XML element's content.
    ''' </summary>
    Public Shared Function EncodeEntry(ByVal strValue As String) As String
        If strValue Is Nothing Then Return ""
        Return Security.SecurityElement.Escape(strValue)
    End Function

    ''' <summary>
    ''' DBNull, Nothing and text that is not a whole number give 0.
    ''' </summary>
    Public Shared Function ParseInteger(ByVal objValue As Object) As Integer
        Dim strValue As String = Convert.ToString(objValue).Trim
        If Converters.IsInteger(strValue) Then Return Converters.ConvertToInteger(strValue)
        Return 0
    End Function

    ''' <summary>
    ''' DBNull, Nothing and text that is not a number give 0. The value is rounded to
    ''' intDecimals places; -1 keeps every place.
    ''' </summary>
    Public Shared Function ParseDecimal(ByVal objValue As Object, ByVal intDecimals As Integer) As Decimal
        Dim strValue As String = Convert.ToString(objValue, CultureInfo.InvariantCulture).Trim
        If Not Converters.IsDecimal(strValue) Then Return 0
        Dim decValue As Decimal = Converters.ConvertToDecimal(strValue)
        If intDecimals < 0 Then Return decValue
        Return Math.Round(decValue, intDecimals, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Reads the ERP's XML dates (ISO 8601) and the local formats; anything else gives Date.MinValue.
    ''' </summary>
    Public Shared Function ParseDate(ByVal strValue As String) As Date
        Dim dtmValue As Date
        If Date.TryParse(strValue, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, dtmValue) Then Return dtmValue
        If Date.TryParse(strValue, dtmValue) Then Return dtmValue
        Return Date.MinValue
    End Function

End Class
