' Declares eight empty classes whose names match the area classes in LookupsNames; none of them
' holds any members.
Namespace SystemSettings.LookupsNamesExtended

    Public Class Item
    End Class

    Public Class Production
    End Class

    Public Class Estimating
    End Class

    Public Class Suppliers
    End Class

    Public Class SystemSettings
    End Class

    Public Class DocumentManagement
    End Class

    Public Class Customer
    End Class
    Public Class ContractManagement
    End Class
End Namespace
