Imports WelreRix

''' <summary>
''' Schema checks that run before any database work.
''' </summary>
Public Class WelreRixSchemaTests

    <Fact>
    Public Sub InvalidXmlIsRefusedByTheObjectsSchema()
        Dim customer As Base.BaseIntegrationObject = [Shared].Factory.Create("Customer")
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() customer.Insert("<CustomerObject><Customer><CustomerID>abc</CustomerID><Colour>red</Colour></Customer></CustomerObject>"))
        Assert.StartsWith("Invalid XML - Schema Validation Errors", ex.Message)
        Assert.Contains("Colour", ex.Message)
    End Sub
End Class
