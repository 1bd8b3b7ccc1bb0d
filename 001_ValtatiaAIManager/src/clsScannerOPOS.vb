' Wraps one barcode scanner found through the POS for .NET PosExplorer, chosen by the service
' object name given to the constructor. Load opens, claims and enables that device and reports
' failures as a returned message instead of throwing. Enable and Disable switch the device on and
' off while it stays claimed, and Unload releases and closes it. Each scan arrives through
' DataEvent, is turned into ASCII text with control characters removed, and is raised as
' BarcodeScanned.
Imports Microsoft.PointOfService
Imports System
Imports System.Text
Imports System.Windows.Forms

Public Class clsScannerOPOS

    ' variables to hold property values
    Private m_strScannerOPOSName As String = ""
    Private m_peExplorer As PosExplorer
    ''' <summary>
    ''' WithEvents binds the DataEvent handler to whatever instance this field holds, so assigning a
    ''' new scanner moves the handler to it.
    ''' </summary>
    Private WithEvents m_sScanner As Scanner

    ' OPOS constants
    ' states
    Const OPOS_S_CLOSED As Integer = 1
    Const OPOS_S_IDLE As Integer = 2
    Const OPOS_S_BUSY As Integer = 3
    Const OPOS_S_ERROR As Integer = 4
    ' errors
    Const OPOSERR As Integer = 100
    Const OPOSERREXT As Integer = 200
    ' Result codes
    Const OPOS_SUCCESS As Integer = 0
    Const OPOS_E_CLOSED As Integer = 101
    Const OPOS_E_CLAIMED As Integer = 102
    Const OPOS_E_NOTCLAIMED As Integer = 103
    Const OPOS_E_NOSERVICE As Integer = 104
    Const OPOS_E_DISABLED As Integer = 105
    Const OPOS_E_ILLEGAL As Integer = 106
    Const OPOS_E_NOHARDWARE As Integer = 107
    Const OPOS_E_OFFLINE As Integer = 108
    Const OPOS_E_NOEXIST As Integer = 109
    Const OPOS_E_EXISTS As Integer = 110
    Const OPOS_E_FAILURE As Integer = 111
    Const OPOS_E_TIMEOUT As Integer = 112
    Const OPOS_E_BUSY As Integer = 113
    Const OPOS_E_EXTENDED As Integer = 114


    Public Event BarcodeScanned(ByVal strBarcodeData As String)

    ''' <summary>
    ''' Each step has its own Try, so a failure in one, such as releasing a device that was never
    ''' claimed, still lets the later steps run. The field is cleared only when Close succeeds.
    ''' </summary>
    Private Sub DeactivateScanner()

        If m_sScanner IsNot Nothing Then
            Try
                m_sScanner.DeviceEnabled = False
            Catch objEx As PosControlException
            Catch ex As Exception
            End Try

            Try
                m_sScanner.Release()
            Catch objEx As PosControlException
            Catch ex As Exception
            End Try

            ' Close scanner
            Try
                m_sScanner.Close()
                m_sScanner = Nothing
            Catch objEx As PosControlException
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns an empty string on success and a message otherwise. intClaimTimer is passed to Claim
    ''' as its timeout in milliseconds.
    ''' </summary>
    Public Function Load(intClaimTimer As Integer) As String
        Load = ""

        m_peExplorer = New PosExplorer()
        m_peExplorer.Refresh()

        Try
            ' The match is trimmed and case-insensitive, so " disabled " also counts as no
            ' scanner.
            If String.IsNullOrEmpty(m_strScannerOPOSName) OrElse m_strScannerOPOSName.Trim.ToUpper = "DISABLED" Then
                Load = "No Scanner Detected"
                Exit Function
            End If

        Catch ex As Exception
            Load = ex.Message
        End Try

        Try
            Dim intCount As Integer = 0
            ' The service object name must match exactly, including case. Every path inside the
            ' Try leaves the loop, so only the first matching device is tried. When none matches,
            ' Load returns an empty string and the field keeps its earlier value.
            For Each dv As DeviceInfo In m_peExplorer.GetDevices(DeviceType.Scanner)
                If dv.ServiceObjectName = m_strScannerOPOSName Then
                    Try
                        intCount = intCount + 1
                        m_sScanner = CType(m_peExplorer.CreateInstance(dv), Scanner)

                        DeactivateScanner()

                        ' POS for .NET requires Open before Claim and Claim before DeviceEnabled,
                        ' so these steps must stay in this order.
                        m_sScanner.Open()

                        ' claim the scanner
                        m_sScanner.Claim(intClaimTimer)

                        ' enable the scanner
                        m_sScanner.DeviceEnabled = True

                        ' we need to process the data
                        m_sScanner.DecodeData = True

                        ' and we want events
                        m_sScanner.DataEventEnabled = True

                        Exit For
                    Catch poserrx As PosControlException
                        ' An unplugged device is recognized only by this text in the exception
                        ' message. Any other wording returns the raw message.
                        If InStr(poserrx.Message, "not connected") > 0 Then
                            Load = "The scanner is not connected to the system or is not powered on."
                        Else
                            Load = poserrx.Message
                        End If
                        Exit For
                    Catch ex As Exception
                        Load = ex.Message
                        Exit For
                    End Try
                End If
            Next
        Catch ex As Exception
            m_sScanner = Nothing
            Load = ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Release runs only while the claim is held, and any error is swallowed. Dropping the explorer
    ''' means a later Load builds a new one.
    ''' </summary>
    Public Sub Unload()

        'if we haven't claimed the scanner, no need to release
        Try
            If Not m_sScanner Is Nothing Then

                If m_sScanner.Claimed Then
                    m_sScanner.Release()
                End If
                m_sScanner.Close()
                m_sScanner = Nothing
            End If
        Catch
        End Try

        If Not m_peExplorer Is Nothing Then m_peExplorer = Nothing

    End Sub

    ''' <summary>
    ''' Returns False when there is no scanner or when reading Claimed throws.
    ''' </summary>
    Public Function IsClaim() As Boolean
        IsClaim = False
        Try
            If Not m_sScanner Is Nothing Then
                If m_sScanner.Claimed Then
                    IsClaim = True
                End If
            End If
        Catch
        End Try
    End Function

    Public Sub Disable()
        Try
            If Not m_sScanner Is Nothing Then
                m_sScanner.DeviceEnabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Disable, a failure here is shown to the user in a message box instead of being
    ''' swallowed.
    ''' </summary>
    Public Sub Enable()
        Try
            If Not m_sScanner Is Nothing Then
                m_sScanner.DeviceEnabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only stores the name. No device is touched until Load.
    ''' </summary>
    Public Sub New(ByVal strScannerOPOSName As String)
        m_strScannerOPOSName = strScannerOPOSName
    End Sub

    Private Sub m_sScanner_DataEvent(sender As Object, e As DataEventArgs) Handles m_sScanner.DataEvent
        Dim sData As String = ""

        ' Load sets DecodeData, so normally ScanDataLabel, the label without symbology framing, is
        ' used. ASCII decoding turns any byte above 127 into a question mark.
        If m_sScanner.DecodeData Then
            sData = Encoding.ASCII.GetString(m_sScanner.ScanDataLabel)
        Else
            sData = Encoding.ASCII.GetString(m_sScanner.ScanData)
        End If

        Try
            'clear the input buffer
            sData = System.Text.RegularExpressions.Regex.Replace(Trim(sData), "[\x01-\x1F]", "")
            m_sScanner.ClearInput()

            ' Exceptions thrown by BarcodeScanned handlers land in the empty Catch and are
            ' dropped.
            RaiseEvent BarcodeScanned(sData)
        Catch ex As Exception
        Finally
            ' The device clears DataEventEnabled after delivering each event, so re-enabling it
            ' here lets the next scan arrive.
            m_sScanner.DataEventEnabled = True
        End Try

    End Sub

End Class
