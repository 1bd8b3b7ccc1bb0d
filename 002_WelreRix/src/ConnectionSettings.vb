''' <summary>
''' Edits the shared Connection settings through a form. The constructor fills the controls from
''' Connection. From then on, every text or check change runs SetConnectionSettings, which copies
''' all control values back into Connection and refreshes the connection-string label. The m_Loaded
''' flag keeps the constructor's own control assignments from writing half-filled values back. The
''' reset button reloads the controls from the public default fields, pushing them into Connection
''' through the same handlers. The save button raises SaveConnectionSettings with Connection's
''' current values, so the listener decides where they are stored.
''' </summary>
Public Class ConnectionSettings

    ''' <summary>
    ''' Stays False until the constructor has filled every control, and until then
    ''' SetConnectionSettings only updates enabled states and the label. Without it, filling
    ''' textboxDatabase first would copy the still-empty server and user boxes into Connection.
    ''' </summary>
    Private m_Loaded As Boolean = False
    Public Event SaveConnectionSettings(ByVal DatabaseName As String, ByVal ServerName As String, ByVal IntegratedSecurity As Boolean, ByVal SQLUserName As String, ByVal SQLPassword As String, ByVal ConnectionTimeOut As UInteger, ByVal BrivoRixUserName As String, ByVal BrivoRixPassword As String)
    ''' <summary>
    ''' These defaults are public, so a caller can change what the reset button restores. The
    ''' constructor never reads them.
    ''' </summary>
    Public DatabaseNameDefault As String = "lorvivia"
    Public ServerNameDefault As String = ".\lorvivia"
    Public SQLPasswordDefault As String = ""
    Public SQLUserNameDefault As String = ""
    Public IntegratedSecurityDefault As Boolean = True
    Public ConnectionTimeoutDefault As UInteger = 30
    Public BrivoRixPasswordDefault As String = "admin"
    Public BrivoRixUserNameDefault As String = "Admin"
#Region "Constructors"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        textboxDatabase.Text = Connection.DatabaseName
        textboxServer.Text = Connection.ServerName
        textboxSQLPassword.Text = Connection.SQLPassword
        textboxSQLUser.Text = Connection.SQLUserName
        textboxBrivoRixPassword.Text = Connection.BrivoRixPassword
        textboxBrivoRixUser.Text = Connection.BrivoRixUserName
        checkboxTrusted.Checked = Connection.IntegratedSecurity
        textboxConnectionTimeout.Text = Connection.ConnectionTimeOut.ToString()
        m_Loaded = True
    End Sub
#End Region
#Region "Properties"
    Public Property ShowSaveButton As Boolean
        Get
            Return buttonSaveConnectionSettings.Visible
        End Get
        Set(value As Boolean)
            buttonSaveConnectionSettings.Visible = value
        End Set
    End Property
#End Region
#Region "Methods"

    Private Sub SetConnectionSettings()
        If m_Loaded = True Then
            ' Clearing the SQL boxes raises their TextChanged again and re-enters this method. The
            ' nested call finds them already empty, so it changes nothing more and the recursion
            ' stops.
            If checkboxTrusted.Checked = True Then
                textboxSQLPassword.Text = String.Empty
                textboxSQLUser.Text = String.Empty
            End If
            Connection.DatabaseName = textboxDatabase.Text
            Connection.ServerName = textboxServer.Text
            Connection.SQLPassword = textboxSQLPassword.Text
            Connection.SQLUserName = textboxSQLUser.Text
            Connection.IntegratedSecurity = checkboxTrusted.Checked
            Dim temp As UInteger = 0
            ' A timeout that doesn't parse leaves Connection.ConnectionTimeOut at its previous
            ' value rather than zero.
            If UInteger.TryParse(textboxConnectionTimeout.Text, temp) = True Then
                Connection.ConnectionTimeOut = temp
            End If
            Connection.BrivoRixPassword = textboxBrivoRixPassword.Text
            Connection.BrivoRixUserName = textboxBrivoRixUser.Text
        End If
        ' Runs even before loading, so the SQL boxes start disabled when integrated security is
        ' on.
        textboxSQLPassword.Enabled = Not checkboxTrusted.Checked
        textboxSQLUser.Enabled = Not checkboxTrusted.Checked
        labelConnectString.Text = Connection.ConnectionString()

    End Sub
#End Region
#Region "Events"
    Private Sub textboxServer_TextChanged(sender As Object, e As EventArgs) Handles textboxServer.TextChanged
        SetConnectionSettings()
    End Sub
    Private Sub textboxDatabase_TextChanged(sender As Object, e As EventArgs) Handles textboxDatabase.TextChanged
        SetConnectionSettings()
    End Sub
    Private Sub checkboxTrusted_CheckedChanged(sender As Object, e As EventArgs) Handles checkboxTrusted.CheckedChanged
        SetConnectionSettings()
    End Sub

    Private Sub textboxSQLUser_TextChanged(sender As Object, e As EventArgs) Handles textboxSQLUser.TextChanged
        SetConnectionSettings()
    End Sub
    Private Sub textboxSQLPassword_TextChanged(sender As Object, e As EventArgs) Handles textboxSQLPassword.TextChanged
        SetConnectionSettings()
    End Sub
    Private Sub textboxBrivoRixUser_TextChanged(sender As Object, e As EventArgs) Handles textboxBrivoRixUser.TextChanged
        SetConnectionSettings()
    End Sub
    Private Sub textboxBrivoRixPassword_TextChanged(sender As Object, e As EventArgs) Handles textboxBrivoRixPassword.TextChanged
        SetConnectionSettings()
    End Sub
    Private Sub textboxConnectionTimeout_TextChanged(sender As Object, e As EventArgs) Handles textboxConnectionTimeout.TextChanged
        If TypeOf sender Is TextBox Then
            Dim temp As String = CType(sender, TextBox).Text
            Dim temp2 As UInteger = 0
            If UInteger.TryParse(temp, temp2) = True Then
                SetConnectionSettings()
                Return
            End If
        End If
        ' Invalid text such as "3x", "-5" or an empty box is replaced by the last accepted
        ' timeout, for example 30. That assignment raises this handler again, which parses "30"
        ' and updates Connection, and the call below then refreshes once more.
        textboxConnectionTimeout.Text = Connection.ConnectionTimeOut.ToString()
        SetConnectionSettings()
    End Sub
    Private Sub buttonResetConnectionSettings_Click(sender As Object, e As EventArgs) Handles buttonResetConnectionSettings.Click
        ' Each assignment fires its change handler, so Connection is updated field by field and
        ' holds a mix of old and new values until the last line. With IntegratedSecurityDefault
        ' True, the SQL user and password set here are cleared again when the checkbox is applied.
        textboxDatabase.Text = DatabaseNameDefault
        textboxServer.Text = ServerNameDefault
        textboxSQLPassword.Text = SQLPasswordDefault
        textboxSQLUser.Text = SQLUserNameDefault
        textboxBrivoRixPassword.Text = BrivoRixPasswordDefault
        textboxBrivoRixUser.Text = BrivoRixUserNameDefault
        checkboxTrusted.Checked = IntegratedSecurityDefault
        textboxConnectionTimeout.Text = ConnectionTimeoutDefault.ToString
    End Sub
    Private Sub buttonSaveConnectionSettings_Click(sender As Object, e As EventArgs) Handles buttonSaveConnectionSettings.Click
        ' Sends Connection's values rather than the controls'. They match because each edit has
        ' already been copied over, and an unparsable timeout has been reverted.
        RaiseEvent SaveConnectionSettings(Connection.DatabaseName, Connection.ServerName, Connection.IntegratedSecurity, Connection.SQLUserName, Connection.SQLPassword, Connection.ConnectionTimeOut, Connection.BrivoRixUserName, Connection.BrivoRixPassword)
    End Sub
#End Region
End Class
