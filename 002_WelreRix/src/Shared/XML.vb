' Validates an XML string against an XSD file stored beside the executing assembly. Every schema
' error is collected through a callback into one message, and the method throws if any were
' collected.
Imports ACELibrary
Imports WelreRix.Base
Imports System.IO
Imports System.Xml
Imports System.Reflection
Imports System.Xml.Schema

Namespace [Shared]
Class XML

    '   This function is used to validate the xml with the Schema
    Private mvalidXML As Boolean = True
    Private mValidationErrors As String = ""

    Friend Function Validate(ByVal xmlString As String, ByVal xsdFileName As String, ByRef validationMessages As String) As Boolean

        Dim xDoc As New XmlDocument
        xDoc.LoadXml(xmlString)
        ' A relative xsdFileName resolves against the assembly's folder, not the working
        ' directory.
        xDoc.Schemas.Add("", Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), xsdFileName))
        ' Both fields are reset on each call, so errors from an earlier call do not carry over.
        mvalidXML = True
        mValidationErrors = ""

        Dim eventHandler As ValidationEventHandler = AddressOf ValidationEventHandler
        xDoc.Validate(eventHandler)

        ' Errors are joined with CRLF into the exception text. With no errors, True is returned,
        ' so the method never returns False.
        If mValidationErrors <> "" Then
            mvalidXML = False
            Throw New Exception("Invalid XML - Schema Validation Errors: " & mValidationErrors)
        End If

        Return mvalidXML
    End Function

    Private Sub ValidationEventHandler(ByVal sender As Object, ByVal e As ValidationEventArgs)

        mValidationErrors += e.Message + vbCrLf

    End Sub


End Class
End Namespace
