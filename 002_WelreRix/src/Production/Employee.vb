' Binds the integration wrapper to the Production Employee business object. It declares a relation
' joining Employee.EmployeeID to EmployeeHourlyRate.EmployeeID, and registers a COSTCODE lookup on
' the employee's CostCodeID element.
Imports ACELibrary.Production
Imports WelreRix.Base


Namespace Production
Public Class Employee
    Inherits BaseIntegrationObject

    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.Production.Employee)

        Dim EmployeeHourlyRate As New BaseIntegrationObject.Relation("EmployeeHourlyRate")
        EmployeeHourlyRate.ParentColumns.Add(New BaseIntegrationObject.RelationColumn("Employee", "EmployeeID"))
        EmployeeHourlyRate.ChildColumns.Add(New BaseIntegrationObject.RelationColumn("EmployeeHourlyRate", "EmployeeID"))
        Me.Relations.Add(EmployeeHourlyRate)

        ' The lookup key is paired with an XPath into the wrapper's XML document.
        Me.LookupColumns.Add(New BaseIntegrationObject.LookupColumn("COSTCODE", _
                                                                    "//EmployeeObject/Employee/CostCodeID"))

    End Sub

End Class
End Namespace
