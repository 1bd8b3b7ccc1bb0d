' Declares Win32 functions so managed code can flash a window's caption and read string or integer
' values from INI files. The integer reader is split into a public wrapper that takes its default
' as a string and a private native declaration that takes an integer.
Imports System.Runtime.InteropServices
Imports System.Text


Module ModuleDllImport
#Region "Windows API Flash Window"
    ''' <summary>
    ''' DLL Import FlashWindow; to communicate with unmanage code
    ''' </summary>
    <DllImport("user32.dll")>
    Public Function FlashWindow(ByVal hwnd As IntPtr, ByVal bInvert As Boolean) As Boolean
    End Function
#End Region

#Region "Windows API Get Private INI Profile String"
    ''' <summary>
    ''' The function copies the value into lpReturnedString, up to nSize characters, and returns the
    ''' number of characters copied.
    ''' </summary>
    <DllImport("kernel32")>
    Function GetPrivateProfileString(
    ByVal lpApplicationName As String,
    ByVal lpKeyName As String,
    ByVal lpDefault As String,
    ByVal lpReturnedString As StringBuilder,
    ByVal nSize As Integer,
    ByVal lpFileName As String) As Integer
    End Function

    Function GetPrivateProfileInt(
                                 ByVal lpAppName As String,
                                 ByVal lpKeyName As String,
                                 ByVal lpDefault As String,
                                 ByVal lpFileName As String) As Integer
        ' CInt turns the string default into the integer the native call needs: "5" becomes 5. A
        ' non-numeric default throws InvalidCastException before kernel32 is called.
        Return NativeGetPrivateProfileInt(lpAppName, lpKeyName, CInt(lpDefault), lpFileName)
    End Function

    ''' <summary>
    ''' EntryPoint binds this private name to the kernel32 GetPrivateProfileInt export, so the
    ''' public wrapper can keep its string-typed default.
    ''' </summary>
    <DllImport("kernel32", EntryPoint:="GetPrivateProfileInt")>
    Private Function NativeGetPrivateProfileInt(
                                 ByVal lpAppName As String,
                                 ByVal lpKeyName As String,
                                 ByVal nDefault As Integer,
                                 ByVal lpFileName As String) As Integer
    End Function
#End Region

End Module
