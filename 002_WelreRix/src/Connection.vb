Imports System.Data.SqlClient

''' <summary>
''' The ERP connection settings, held once for the whole process. WelreRix.Base.Connection
''' inherits this class, so both names read and write the same values.
''' </summary>
Public Class Connection

    Private Shared mServerName As String = ""
    Private Shared mDatabaseName As String = ""
    Private Shared mIntegratedSecurity As Boolean = True
    Private Shared mSQLUserName As String = ""
    Private Shared mSQLPassword As String = ""
    Private Shared mConnectionTimeOut As UInteger = 30
    Private Shared mBrivoRixUserName As String = ""
    Private Shared mBrivoRixPassword As String = ""

    Public Shared Property ServerName As String
        Get
            Return mServerName
        End Get
        Set(value As String)
            mServerName = value
        End Set
    End Property

    Public Shared Property DatabaseName As String
        Get
            Return mDatabaseName
        End Get
        Set(value As String)
            mDatabaseName = value
        End Set
    End Property

    Public Shared Property IntegratedSecurity As Boolean
        Get
            Return mIntegratedSecurity
        End Get
        Set(value As Boolean)
            mIntegratedSecurity = value
        End Set
    End Property

    Public Shared Property SQLUserName As String
        Get
            Return mSQLUserName
        End Get
        Set(value As String)
            mSQLUserName = value
        End Set
    End Property

    Public Shared Property SQLPassword As String
        Get
            Return mSQLPassword
        End Get
        Set(value As String)
            mSQLPassword = value
        End Set
    End Property

    ''' <summary>
    ''' Seconds to wait for the server when opening a connection.
    ''' </summary>
    Public Shared Property ConnectionTimeOut As UInteger
        Get
            Return mConnectionTimeOut
        End Get
        Set(value As UInteger)
            mConnectionTimeOut = value
        End Set
    End Property

    ''' <summary>
    ''' The ERP user that business objects act as.
    ''' </summary>
    Public Shared Property BrivoRixUserName As String
        Get
            Return mBrivoRixUserName
        End Get
        Set(value As String)
            mBrivoRixUserName = value
        End Set
    End Property

    Public Shared Property BrivoRixPassword As String
        Get
            Return mBrivoRixPassword
        End Get
        Set(value As String)
            mBrivoRixPassword = value
        End Set
    End Property

    ''' <summary>
    ''' Built from the settings above on every read: Windows authentication when
    ''' IntegratedSecurity is set, otherwise the SQL user and password.
    ''' </summary>
    Public Shared ReadOnly Property ConnectionString As String
        Get
            Dim builder As New SqlConnectionStringBuilder
            builder.DataSource = mServerName
            builder.InitialCatalog = mDatabaseName
            builder.IntegratedSecurity = mIntegratedSecurity
            If Not mIntegratedSecurity Then
                builder.UserID = mSQLUserName
                builder.Password = mSQLPassword
            End If
            builder.ConnectTimeout = CInt(mConnectionTimeOut)
            Return builder.ConnectionString
        End Get
    End Property

End Class
