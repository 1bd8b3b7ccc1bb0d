Imports System.Data.SqlClient
Imports Valtatia.AI.Manager

''' <summary>
''' The data classes on the SQL Server stand-in: the interface database (clsDbConfigOptions) and the ERP
''' database (clsDbSMSupplier, whose inserts report the key through @@Identity).
''' </summary>
<Collection("SQL Server stand-in")>
Public Class SqlServerTests

    ''' <summary>
    ''' The read uses the key "synchour" while the insert used "SyncHour", so the row is found only
    ''' if the interface database matches config keys without regard to case.
    ''' </summary>
    <Fact>
    Public Sub ConfigOptionIsInsertedReadBackAndDeleted()
        clsDbConfigOptions.Insert("SyncHour", "6", Nothing)
        Dim dt As DataTable = clsDbConfigOptions.GetDataTable("synchour")
        Assert.Equal("6", dt.Rows(0)("ConfigValue"))
        ' Passing Nothing as the description stores NULL, which comes back from the DataTable as
        ' DBNull.Value rather than Nothing or an empty string.
        Assert.Equal(DBNull.Value, dt.Rows(0)("ConfigDescription"))
        clsDbConfigOptions.Delete("SyncHour")
        ' GetDataTable with no key returns every option, so a count of zero also requires that no
        ' other test in the shared collection has left an option behind.
        Assert.Equal(0, clsDbConfigOptions.GetDataTable().Rows.Count)
    End Sub

    <Fact>
    Public Sub MissingConfigKeyFailsAsTheServerReportsIt()
        ' A Nothing key is sent on to the server, which rejects it; Insert does not let the
        ' SqlException escape directly but wraps it in an ApplicationException, and the test
        ' depends on that wrapping.
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Sub() clsDbConfigOptions.Insert(Nothing, "x", "y"))
        Assert.IsType(Of SqlException)(ex.InnerException)
    End Sub

    <Fact>
    Public Sub SupplierInsertGivesItsIdentityAndRollbackLeavesNoRow()
        Using cn As New SqlConnection(g_strConnectionStringBrivoRix)
            cn.Open()
            Using tx As SqlTransaction = cn.BeginTransaction()
                Dim intRolledBack As Integer = InsertSupplier(cn, tx, "Rolled Back Pty")
                tx.Rollback()
                ' After Rollback the inserted row no longer exists, so a lookup by the key Insert
                ' returned inside the transaction finds no rows.
                Assert.Equal(0, clsDbSMSupplier.GetDataTable(intRolledBack).Rows.Count)
            End Using
            ' A Nothing transaction makes InsertSupplier call the overload without one, so this
            ' row is committed at once.
            Dim intID As Integer = InsertSupplier(cn, Nothing, "Acme Steel")
            Dim row As DataRow = clsDbSMSupplier.GetDataTable(intID).Rows(0)
            Assert.Equal("Acme Steel", row("Name"))
            Assert.Equal(True, row("IsMill"))
            ' System comes back as a Byte, so the expected value must be CByte(2) for Assert.Equal
            ' to match the 2 passed in InsertSupplier.
            Assert.Equal(CByte(2), row("System"))
            Assert.Equal(New Date(2024, 3, 1, 9, 30, 0), row("CreatedOn"))
            clsDbSMSupplier.Delete(cn, intID)
            Assert.Equal(0, clsDbSMSupplier.GetDataTable(intID).Rows.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Keeps the positional argument lists of the two Insert overloads identical apart from the
    ''' transaction, so the rolled-back row and the committed row differ only in name.
    ''' </summary>
    Private Shared Function InsertSupplier(ByVal cn As SqlConnection, ByVal tx As SqlTransaction, ByVal strName As String) As Integer
        Dim dtCreated As Date? = New Date(2024, 3, 1, 9, 30, 0)
        If tx Is Nothing Then
            Return clsDbSMSupplier.Insert(cn, strName, Nothing, 1, Nothing, Nothing, "test", dtCreated, Nothing, Nothing, 2, 0, 1, Nothing, True, False,
                                          Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        End If
        Return clsDbSMSupplier.Insert(cn, tx, strName, Nothing, 1, Nothing, Nothing, "test", dtCreated, Nothing, Nothing, 2, 0, 1, Nothing, True, False,
                                      Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Function
End Class
