''' <summary>
''' Checks the data access layer against a store whose Category table starts empty in each test.
''' InsertStatement returns the new row's identity, and consecutive inserts get IDs one apart. A
''' Transaction object runs its inserts and reads inside the transaction once begun, and a rollback
''' discards the row it could read back. After a commit the same object still accepts inserts, and
''' both rows persist.
''' </summary>
Public Class DataStoreTests

    <Fact>
    Public Sub Insert_ReturnsNewIdentityOnItsConnection()
        TestApp.Run(
            Sub()
                Dim ll_First As Long = clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('One')")
                Dim ll_Second As Long = clsDataStore.Access.InsertStatement("INSERT INTO Category(catName) VALUES('Two')")
                Assert.Equal("Two", Sql("SELECT catName FROM Category WHERE CatID = " & ll_Second))
                Assert.Equal(ll_First + 1, ll_Second)
            End Sub)
    End Sub

    <Fact>
    Public Sub Transaction_RollbackDiscardsItsInserts()
        TestApp.Run(
            Sub()
                Dim lo_Transaction As New clsDataStore.Access.Transaction
                lo_Transaction.BeginTransaction()
                Dim ll_ID As Long = lo_Transaction.InsertStatement("INSERT INTO Category(catName) VALUES('Pending')")
                Assert.Equal("Pending", lo_Transaction.GetSingleValue("SELECT catName FROM Category WHERE CatID = " & ll_ID))
                lo_Transaction.RollbackTransaction()
                Assert.Equal(0L, Sql("SELECT COUNT(1) FROM Category"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Transaction_AfterCommitRunsStandAloneAgain()
        TestApp.Run(
            Sub()
                Dim lo_Transaction As New clsDataStore.Access.Transaction
                lo_Transaction.BeginTransaction()
                lo_Transaction.InsertStatement("INSERT INTO Category(catName) VALUES('Kept')")
                lo_Transaction.CommitTransaction()
                lo_Transaction.InsertStatement("INSERT INTO Category(catName) VALUES('Later')")
                Assert.Equal(2L, Sql("SELECT COUNT(1) FROM Category"))
            End Sub)
    End Sub

End Class
