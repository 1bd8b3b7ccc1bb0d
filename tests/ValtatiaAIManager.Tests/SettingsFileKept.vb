Imports Valtatia.AI.Manager

''' <summary>
''' Keeps the machine's settings.xml as it was before a test that saves the program's settings, and puts it back.
''' </summary>
Public NotInheritable Class SettingsFileKept
    Private ReadOnly m_bytKept As Byte()

    Public Sub New()
        m_bytKept = If(File.Exists(clsSettings.SettingsFile), File.ReadAllBytes(clsSettings.SettingsFile), Nothing)
    End Sub

    Public Sub PutBack()
        If m_bytKept Is Nothing Then File.Delete(clsSettings.SettingsFile) Else File.WriteAllBytes(clsSettings.SettingsFile, m_bytKept)
    End Sub
End Class
