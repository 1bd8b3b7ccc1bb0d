Imports System.IO

''' <summary>
''' Values shared by the window and the service. The connection strings are built from the saved
''' settings when the module is first touched; frmConfiguration and frmBrivoRixAPI rebuild them
''' when they save.
''' </summary>
Module mdlDeclaration
    Friend g_strConnectionString As String = clsMethods.BuildConnectionString(g_AppSettings.SQLUseWindowAuth, g_AppSettings.SQLServerName, g_AppSettings.SQLDBName, g_AppSettings.SQLConnectionTimeOut, g_AppSettings.SQLUserName, g_AppSettings.SQLUserPass)
    Friend g_strConnectionStringBrivoRix As String = clsMethods.BuildConnectionString(g_AppSettings.SQLUseWindowAuthBrivoRix, g_AppSettings.SQLServerNameBrivoRix, g_AppSettings.SQLDBNameBrivoRix, g_AppSettings.SQLConnectionTimeOutBrivoRix, g_AppSettings.SQLUserNameBrivoRix, g_AppSettings.SQLUserPassBrivoRix)

    ''' <summary>
    ''' Beside settings.xml, in a Logs folder.
    ''' </summary>
    Friend g_strLoggingFolder As String = Path.Combine(Path.GetDirectoryName(clsSettings.SettingsFile), "Logs")
    Friend g_strLoggingFileName As String = "Valtatia_AIManager_Log"

    ''' <summary>
    ''' The ConfigOptions table, loaded by the service and frmBrivoRixAPI.
    ''' </summary>
    Friend g_dtConfigOption As DataTable
    ''' <summary>
    ''' How often clsNetSuite retries a call that NetSuite refused with "Only one request".
    ''' </summary>
    Friend g_intNetsuiteTranRetryLimited As Integer = 3
    ''' <summary>
    ''' The AccountRight API, set by clsMyobHelper.ConnectToMyob.
    ''' </summary>
    Friend g_maMyob As clsMyobAPI
End Module
