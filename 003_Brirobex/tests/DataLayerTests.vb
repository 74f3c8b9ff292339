' The data layer as the forms use it: the Model's ModelContext and EntityContext, and the typed
' DataSet's TableAdapters, on a fresh database on the SQL Server stand-in.
Imports Brirobex.Model

Public Class DataLayerTests

    Public Sub New()
        TestDatabase.Create()
    End Sub

    ' Forms build it from My.Settings.BrirobexConnectionString, which TestDatabase points here.
    Private Shared Function OpenContext() As ModelContext
        Dim context As New ModelContext(TestDatabase.ConnectionString)
        Assert.True(context.Open())
        Return context
    End Function

    <Fact>
    Public Sub EntityIsInsertedListedUpdatedAndDeleted()
        Using model = OpenContext()
            Dim zona As New ZonasTable(model) With {.Descricao = "Norte", .Mercado = "PT"}
            Dim id = zona.Save()
            Assert.Equal(1L, CLng(id))

            Dim context As New EntityContext(Of ZonasTable)(model, New ZonasTable(model, Nothing, Nothing))
            Dim listed = context.List(Nothing, Nothing, Nothing)("1")
            Assert.Equal("Norte", listed.Descricao)

            listed.Descricao = "Sul"
            Assert.Equal(True, listed.Save())
            Assert.Equal("Sul", TestDatabase.Scalar("SELECT Descricao FROM ZONAS WHERE Codigo = 1"))

            Assert.True(listed.Delete())
            Assert.Empty(context.List(Nothing, Nothing, Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub ListFiltersLikeAndSortsAsAsked()
        TestDatabase.Execute("INSERT INTO ZONAS (Descricao, Mercado) VALUES ('Norte', 'PT'), ('Sul', 'PT'), ('Porto', 'PT')")
        Using model = OpenContext()
            Dim context As New EntityContext(Of ZonasTable)(model, New ZonasTable(model, Nothing, Nothing))

            Dim found = context.List(New Dictionary(Of String, Object) From {{"Descricao", "%or%"}},
                                     New Dictionary(Of String, String) From {{"Descricao", "DESC"}}, Nothing)

            Assert.Equal({"Porto", "Norte"}, found.Values.Select(Function(z) z.Descricao))
        End Using
    End Sub

    <Fact>
    Public Sub TransactionIsRolledBackWhenAStatementFails()
        Using model = OpenContext()
            Dim ok As Boolean
            Assert.True(model.BeginTransaction())
            model.ExecuteNonQuery("INSERT INTO ZONAS (Descricao, Mercado) VALUES ('Norte', 'PT')", Nothing, ok)
            Assert.True(ok)

            ' The seed already holds department ADM, so its key refuses a second one.
            model.ExecuteNonQuery("INSERT INTO DEPARTAMENTOS (Codigo, Descricao) VALUES ('ADM', 'Outro')", Nothing, ok)
            Assert.False(ok)
            Assert.True(model.RollbackTransaction())
        End Using

        Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM ZONAS")))
    End Sub

    <Fact>
    Public Sub AdapterSavesAnEditAndRefusesARowChangedBySomeoneElse()
        TestDatabase.Execute("INSERT INTO AGFORMAS (Desccricao, VAgrav, VMin) VALUES ('Circulo', 10, 1)")
        Dim data As New Brirobex.BrirobexDataset()
        Dim adapter As New Brirobex.BrirobexDatasetTableAdapters.AGFORMASTableAdapter()
        Assert.Equal(1, adapter.Fill(data.AGFORMAS))

        data.AGFORMAS(0).VAgrav = 12D
        Assert.Equal(1, adapter.Update(data.AGFORMAS))
        Assert.Equal(12D, CDec(TestDatabase.Scalar("SELECT VAgrav FROM AGFORMAS")))

        TestDatabase.Execute("UPDATE AGFORMAS SET VAgrav = 15")
        data.AGFORMAS(0).VAgrav = 20D
        Assert.Throws(Of DBConcurrencyException)(Sub() adapter.Update(data.AGFORMAS))
        Assert.Equal(15D, CDec(TestDatabase.Scalar("SELECT VAgrav FROM AGFORMAS")))
    End Sub
End Class
