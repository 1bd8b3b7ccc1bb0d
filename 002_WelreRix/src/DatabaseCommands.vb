' Wraps one SqlCommand over a SqlConnection for text or stored-procedure queries. The constructor
' opens the connection and builds the command, exposed as SQLCommand; Addparameters then appends
' parameterised equality conditions to it, and ExecuteCommand runs a command into a DataSet or as
' a non-query, retrying once on error 1205. The quoting properties turn single values into SQL
' literal text for CheckDataType.
Option Explicit On

Imports System.Data.SqlClient

Public Class DatabaseCommands
    REM Implement  a class to handle create sql command
    Private _connectionstring As String
    Private mConnectionType As ConnectionType
    Private mobjConnection As SqlConnection
    Private mobjCommand As SqlCommand
    ''' <summary>
    ''' Backing field for SQLCommand; the constructor stores its command here and Addparameters
    ''' writes parameters and text to it.
    ''' </summary>
    Private _SqlCommand As SqlCommand

    Private _strValue As String
    Private _IntValue As String
    Private _dateValue As Date
    Private _doubleValue As Double

    Public Property connectionstring() As String
        Get
            Return _connectionstring
        End Get
        Set(ByVal Value As String)
            _connectionstring = Value
        End Set
    End Property

    Public Property SQLCommand() As SqlCommand
        Get
            Return _SqlCommand
        End Get
        Set(ByVal Value As SqlCommand)
            _SqlCommand = Value
        End Set
    End Property

    Public Property StringValue() As String
        Get
            ' Doubles each single quote and wraps the result in quotes, e.g. O'Neil becomes
            ' 'O''Neil'.
            Return "'" & Replace(_strValue, "'", "''") & "'"
        End Get
        Set(ByVal Value As String)
            _strValue = Value
        End Set
    End Property

    Public Property IntValue() As String
        Get
            Return _IntValue
        End Get
        Set(ByVal Value As String)
            _IntValue = Value
        End Set
    End Property

    Public Property DateValue() As String
        Get
            ' Renders only the date part, quoted in yyyy-MM-dd form; any time of day given to the
            ' setter is dropped.
            Return "'" & _dateValue.ToString("yyyy-MM-dd") & "'"
        End Get
        Set(ByVal Value As String)
            ' CDate parses with the current culture and throws InvalidCastException for text it
            ' cannot read.
            _dateValue = CDate(Value)
        End Set
    End Property

    Public Property DoubleValue() As Double
        Get
            Return _doubleValue
        End Get
        Set(ByVal Value As Double)
            _doubleValue = Value
        End Set
    End Property

    Public Enum ResultType
        DataSet
        DataExecute
    End Enum
    Private Enum ConnectionType
        SQLConnection
    End Enum

    ''' <summary>
    ''' Opens the connection at once, so a bad connection string or unreachable server fails here
    ''' rather than at execution; SqlException and other errors propagate to the caller.
    ''' </summary>
    Public Sub New(ByVal strQuery As String, ByVal tstrConnectString As String, ByVal tstrtype As CommandType)
        REM constructor

        Try
            mConnectionType = ConnectionType.SQLConnection
            Try
                If mConnectionType = ConnectionType.SQLConnection Then
                    mobjConnection = New SqlConnection(tstrConnectString)
                    Try
                        mobjConnection.Open()
                    Catch ex As SqlException
                        Dim ex1 As SqlException = ex
                        Throw ex1
                    End Try
                    mobjCommand = New SqlCommand()
                    With mobjCommand
                        .Connection = mobjConnection
                        'The value of strtype can be either Text or Stored Procedure
                        If tstrtype = CommandType.Text Then
                            .CommandType = CommandType.Text
                        End If
                        If tstrtype = CommandType.StoredProcedure Then
                            .CommandType = CommandType.StoredProcedure
                        End If
                        .CommandText = strQuery
                        ' CommandTimeout is in seconds, so each execution may run up to 1800 s, or
                        ' 30 minutes, before timing out.
                        .CommandTimeout = 1800
                        SQLCommand = mobjCommand
                    End With
                End If
            Catch ex As Exception
                Dim ex1 As Exception = ex
                Throw ex1
            End Try
        Catch ex As Exception
            Dim ex1 As Exception = ex
            Throw ex1
        End Try
    End Sub

    ''' <summary>
    ''' Runs the command passed in, not necessarily SQLCommand, on its own connection; returns the
    ''' filled DataSet for DataSet, the affected-row count for DataExecute, and Nothing for any
    ''' other value.
    ''' </summary>
    Public Function ExecuteCommand(ByVal command As SqlCommand, ByVal aintResultType As ResultType) As Object
        Dim objDataAdapter As SqlDataAdapter = Nothing
        Dim objDataset As Object = Nothing
        Dim objExecute As Object = Nothing

        REM this function exeute the command according to result type
        Try
            Select Case aintResultType
                Case ResultType.DataSet
                    If mConnectionType = ConnectionType.SQLConnection Then
                        objDataAdapter = New SqlDataAdapter()
                        objDataset = New DataSet
                        objDataAdapter.SelectCommand = command
                        Try
                            objDataAdapter.Fill(objDataset)
                        Catch ex As Exception
                            If (TypeOf ex Is SqlException) Then
                                If CType(ex, SqlException).Errors.Count > 0 Then
                                    ' The fill is retried only when the first error in the
                                    ' collection has number 1205, once and with no delay; a second
                                    ' failure, or any other error, is rethrown.
                                    If CType(ex, SqlException).Errors(0).Number = 1205 Then
                                        objDataAdapter.Fill(objDataset)
                                    Else
                                        Throw ex
                                    End If
                                Else
                                    Throw ex
                                End If
                            Else
                                Throw ex

                            End If
                        End Try
                        objDataAdapter = Nothing
                        Return objDataset
                    End If
                Case ResultType.DataExecute
                    If mConnectionType = ConnectionType.SQLConnection Then
                        Try
                            objExecute = command.ExecuteNonQuery
                        Catch ex As Exception
                            If (TypeOf ex Is SqlException) Then
                                If CType(ex, SqlException).Errors.Count > 0 Then
                                    If CType(ex, SqlException).Errors(0).Number = 1205 Then
                                        objExecute = command.ExecuteNonQuery
                                    Else
                                        Throw ex
                                    End If
                                Else
                                    Throw ex
                                End If
                            Else
                                Throw ex
                            End If
                        End Try
                    End If
            End Select

        Catch ex As Exception
            Throw ex
        End Try
        Return objExecute
    End Function


    Public Sub Addparameters(ByVal command As SqlCommand, ByVal paramname As String, ByVal value As Object)
        REM this function created for where clause
        Dim query As String = command.CommandText
        Dim parameterName As String = "@where" & CStr(SQLCommand.Parameters.Count)
        Dim hasWhere As Boolean = UCase(query).Contains("WHERE")
        If hasWhere = False Then
            query = query + " where " + paramname + " = " + parameterName
        ElseIf (hasWhere = True) Then
            query = query + " and " + paramname + " = " + parameterName
        End If
        SQLCommand.Parameters.AddWithValue(parameterName, WhereParameterValue(value))
        SQLCommand.CommandText = query
    End Sub

    Private Function WhereParameterValue(ByVal data As Object) As Object
        If TypeOf data Is DateTime Then
            ' DateTime values are passed as their date at midnight, dropping the time; other
            ' values pass through unchanged.
            Return CDate(data).Date
        End If
        Return data
    End Function

    ''' <summary>
    ''' Turns a value into SQL literal form through the matching property: String quoted and
    ''' escaped, Int32 as plain text, DateTime quoted as yyyy-MM-dd, Double as a number; other type
    ''' codes return Nothing, and a Nothing value throws from GetType.
    ''' </summary>
    Private Function CheckDataType(ByVal data As Object) As Object
        Dim obj As Object = Nothing
        REM this function used for check the data type of given the object
        Try
            Select Case System.Type.GetTypeCode(data.GetType)
                Case TypeCode.String
                    StringValue = CType(data, String)
                    obj = StringValue

                Case TypeCode.Int32
                    IntValue = CStr(data)
                    obj = IntValue

                Case TypeCode.DateTime
                    DateValue = CStr(data)
                    obj = DateValue

                Case TypeCode.Double
                    DoubleValue = CDbl(data)
                    obj = DoubleValue
            End Select

        Catch ex As Exception
            Throw ex

        End Try
        Return obj
    End Function

End Class
