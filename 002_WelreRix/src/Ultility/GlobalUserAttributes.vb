' Two attribute classes, each carrying a public Testable flag set from its constructor. With no
' AttributeUsage, they apply to the default targets.
Namespace Ultility

    Public Class TestableClass
        Inherits Attribute

        Public Sub New(ByVal canTest As Boolean)
            Testable = canTest
        End Sub
        Public Testable As Boolean
    End Class

    Public Class TestableMethod
        Inherits Attribute

        Public Sub New(ByVal canTest As Boolean)
            Testable = canTest
        End Sub
        Public Testable As Boolean
    End Class

End Namespace
