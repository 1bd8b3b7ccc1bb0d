' Holds every setting of the program as public fields of one class and stores them as a single XML
' file. The module field loads the shared instance once through the parameterless LoadSettings,
' which never throws and falls back to a new object holding the field defaults. Code reads or
' changes fields on that shared instance and then calls a SaveSettings overload to write it back.
' The overloads that take a path read or write another file and leave the shared instance
' unchanged.
Imports System
Imports System.IO

Module MyAppSettingsModule
    ''' <summary>
    ''' This runs once, on first access to the module. LoadSettings catches every exception, so a
    ''' missing or unreadable file gives default values here instead of a type initialization
    ''' failure.
    ''' </summary>
    Friend g_AppSettings As clsSettings = clsSettings.LoadSettings()
End Module

''' <summary>
''' XmlSerializer does not use this attribute. It writes each public field as an element named after
''' the field. On reading it starts from a new instance, so a field absent from the file keeps the
''' default written here. Renaming a field therefore makes existing files lose that value.
''' </summary>
<Serializable()>
Public Class clsSettings
    Public SQLServerName As String = ""
    Public SQLDBName As String = ""
    Public SQLUseWindowAuth As Boolean = True
    Public SQLUserName As String = ""
    Public SQLUserPass As String = ""
    ''' <summary>
    ''' The timeout is kept as text rather than a number, so each consumer converts it itself. The
    ''' serializer accepts any string here.
    ''' </summary>
    Public SQLConnectionTimeOut As String = "30"

    ''' <summary>
    ''' This is a master switch plus one flag per integration. The flags are independent booleans,
    ''' and nothing in this class stops several of them from being true at once.
    ''' </summary>
    Public INTFEnable As Boolean = True
    Public INTFUseMYOB As Boolean = True
    Public INTFUseMYOBAdv As Boolean = False
    Public INTFUseXero As Boolean = False
    Public INTFUseBrivoRixNetSuite As Boolean = False
    Public INTFUseKounta As Boolean = False
    ''' <summary>
    ''' The default of 5 also applies whenever a loaded file lacks this element.
    ''' </summary>
    Public SyncServiceIntervalInSeconds As Integer = 5
    Public ValtatiaLogic As Boolean = False

    Public MYOBDeveloperKey As String = ""
    Public MYOBDeveloperSecret As String = ""
    Public MYOBUseCloud As Boolean = False
    Public MYOBRedirectURL As String = "http://desktop"
    Public MYOBLocalApiUrl As String = "http://localhost:8080/accountright"
    Public MYOBCompanyFile As String = ""
    Public MYOBCompanyFileName As String = "Unknown. Please select"
    Public MYOBNeedAuthorized As Boolean = True
    Public MYOBUserID As String = "Administrator"
    Public MYOBPassword As String = ""
    Public MYOBAuthUrl As String = "https://secure.myob.com/oauth2"
    Public MYOBCloudApiUrl As String = "https://api.myob.com/accountright"

    Public NSApiUrl As String = "https://webservices.NETSUITE.com/services/NetSuitePort_2018_2"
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
    Public NSPageSize As Integer = 500

    ''' <summary>
    ''' A second SQL connection set with the same shape and defaults as the first, including Windows
    ''' authentication on and a timeout of "30". It is stored separately so the two databases can
    ''' differ.
    ''' </summary>
    Public SQLServerNameBrivoRix As String = ""
    Public SQLDBNameBrivoRix As String = ""
    Public SQLUseWindowAuthBrivoRix As Boolean = True
    Public SQLUserNameBrivoRix As String = ""
    Public SQLUserPassBrivoRix As String = ""
    Public SQLConnectionTimeOutBrivoRix As String = "30"

    Public SMUserName As String = ""
    Public SMDefaultCurrencyID As String = "1"
    Public SMCustomerTypeID As String = "1"
    Public SMSupplierTypeID As String = "1"
    Public LastSyncedCustomerSupplier As String = "04/10/2013 08:10:20 AM"
    Public ScheduleTimeCustomerSupplier As String = "11:00 PM"

    Public KountaDeveloperKey As String = ""
    Public KountaDeveloperSecret As String = ""
    Public KountaRedirectURL As String = "http://desktop"
    Public KountaAuthUrl As String = "https://my.kounta.com/authorize"
    Public KountaTokenUrl As String = "https://my.kounta.com/token"
    Public KountaApiUrl As String = "https://api.kounta.com/v1"
    Public KountaCompanyID As String = ""
    Public KountaCompanyName As String = "Unknown. Please select"
    Public KountaSiteID As String = ""
    Public KountaSiteName As String = "Unknown. Please select"

    Public MyobAdvWSEndpointURL As String = ""
    Public MyobAdvAPIUsername As String = ""
    Public MyobAdvAPIPass As String = ""
    Public MyobAdvCompanyName As String = ""
    Public MyobAdvBranchName As String = "WA"
    Public MyobAdvExLabelPath As String = ""
    Public MyobAdvExLabelDataPath As String = ""
    Public MyobAdvExLabelContentLabelPath As String = ""
    Public MyobAdvExLabelDispatchLabelPath As String = ""
    Public MyobAdvExLabelStockLabelPath As String = ""
    ''' <summary>
    ''' The scanner loader trims and upper-cases this value and treats "DISABLED" as no scanner, so
    ''' the default leaves scanning off.
    ''' </summary>
    Public MyobAdvScannerOPOSName As String = "Disabled"
    Public MyobAdvEnablePrintDispatchLabel As Boolean = True

    Public XeroDeveloperKey As String = ""
    Public XeroDeveloperSecret As String = ""
    Public XeroRedirectURL As String = "http://desktop"
    Public XeroAuthUrl As String = "https://my.Xero.com/authorize"
    Public XeroTokenUrl As String = "https://my.Xero.com/token"
    Public XeroApiUrl As String = "https://api.Xero.com/v1"
    Public XeroCompanyID As String = ""
    Public XeroCompanyName As String = "Unknown. Please select"
    Public XeroSiteID As String = ""
    Public XeroSiteName As String = "Unknown. Please select"


    ''' <summary>
    ''' All four SaveSettings overloads create the folder if needed and
    ''' truncate any existing file. The default save passes errors on to its caller; the other
    ''' overloads swallow every exception, so their callers cannot tell whether the save worked.
    ''' </summary>
    Public Sub SaveSettings()
        ' The bare Throw passes the exception up with its stack trace intact. The file may already
        ' be truncated if serialization fails part way.
        Try
            Dim fileSettings As New FileInfo(SettingsFile)

            If Not fileSettings.Directory.Exists Then
                fileSettings.Directory.Create()
            End If

            Using fstrSettings As New FileStream(fileSettings.FullName, FileMode.Create)
                ' A new serializer is built on every call. The XmlSerializer(Type) constructor
                ' caches its generated code, so repeated calls reuse it.
                Dim xmlSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(clsSettings))
                xmlSerializer.Serialize(fstrSettings, Me)
                fstrSettings.Flush()
                fstrSettings.Close()
            End Using
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes any instance, not necessarily g_AppSettings, to the shared settings path.
    ''' </summary>
    Shared Sub SaveSettings(objSettings As clsSettings)
        Try
            Dim fileSettings As New FileInfo(SettingsFile)

            If Not fileSettings.Directory.Exists Then
                fileSettings.Directory.Create()
            End If

            Using fstrSettings As New FileStream(fileSettings.FullName, FileMode.Create)
                Dim xmlSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(clsSettings))
                xmlSerializer.Serialize(fstrSettings, objSettings)
                fstrSettings.Flush()
                fstrSettings.Close()
            End Using
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes this instance to a chosen file. A relative strPath resolves against the current
    ''' directory of the process, as FileInfo does.
    ''' </summary>
    Public Sub SaveSettings(strPath As String)
        Try
            Dim fileSettings As New FileInfo(strPath)

            If Not fileSettings.Directory.Exists Then
                fileSettings.Directory.Create()
            End If

            Using fstrSettings As New FileStream(fileSettings.FullName, FileMode.Create)
                Dim xmlSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(clsSettings))
                xmlSerializer.Serialize(fstrSettings, Me)
                fstrSettings.Flush()
                fstrSettings.Close()
            End Using
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes the given object to the given path.
    ''' </summary>
    Shared Sub SaveSettings(objSettings As clsSettings, strPath As String)
        Try
            Dim fileSettings As New FileInfo(strPath)

            If Not fileSettings.Directory.Exists Then
                fileSettings.Directory.Create()
            End If

            Using fstrSettings As New FileStream(fileSettings.FullName, FileMode.Create)
                Dim xmlSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(clsSettings))
                xmlSerializer.Serialize(fstrSettings, objSettings)
                fstrSettings.Flush()
                fstrSettings.Close()
            End Using
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The directory is created even for a read, so a first run leaves an empty settings folder. A
    ''' missing file, bad XML or any I/O error all return a new default instance, and a later save
    ''' writes that over the old file.
    ''' </summary>
    Shared Function LoadSettings() As clsSettings
        Try
            Dim fileSettings As New FileInfo(SettingsFile)
            If Not fileSettings.Directory.Exists Then
                fileSettings.Directory.Create()
            End If
            If fileSettings.Exists Then
                ' Read access with FileShare.Read lets other readers open the file during the
                ' load. If a writer holds the file open, the open fails and the defaults come
                ' back.
                Using fstrSettings As New FileStream(fileSettings.FullName, FileMode.Open, FileAccess.Read, FileShare.Read)
                    Dim xmlSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(clsSettings))
                    LoadSettings = CType(xmlSerializer.Deserialize(fstrSettings), clsSettings)
                    fstrSettings.Close()
                End Using
            Else
                LoadSettings = New clsSettings
            End If
        Catch ex As Exception
            LoadSettings = New clsSettings
        End Try
    End Function

    Shared Function LoadSettings(strPath As String) As clsSettings
        Try
            Dim fileSettings As New FileInfo(strPath)
            If Not fileSettings.Directory.Exists Then
                fileSettings.Directory.Create()
            End If
            If fileSettings.Exists Then
                ' Unlike the default path, this opens with the default read-write access of
                ' FileStream. A read-only file or location therefore makes the open throw, and the
                ' catch returns defaults.
                Using fstrSettings As New FileStream(fileSettings.FullName, FileMode.Open)
                    Dim xmlSerializer As System.Xml.Serialization.XmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(clsSettings))
                    LoadSettings = CType(xmlSerializer.Deserialize(fstrSettings), clsSettings)
                    fstrSettings.Close()
                End Using
            Else
                LoadSettings = New clsSettings
            End If
        Catch
            LoadSettings = New clsSettings
        End Try
    End Function

    ''' <summary>
    ''' Under CommonApplicationData, so every Windows user on the machine shares one file. On a
    ''' typical install that is ProgramData\Valtatia\Accounting Interface\settings.xml.
    ''' </summary>
    Public Shared ReadOnly Property SettingsFile() As String
        Get
            Return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Valtatia\Accounting Interface"), "settings.xml")
        End Get
    End Property

End Class
