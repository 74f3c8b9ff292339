' The data layer as the forms use it: the Model's ModelContext and EntityContext, and the typed
' DataSet's TableAdapters, on a fresh database on the SQL Server stand-in.
Imports Brirobex.Model

Public Class DataLayerTests

    Public Sub New()
        ' The constructor runs before every test, so each test starts from the created database;
        ' the ZONAS keys asserted as 1 below depend on that table starting empty.
        TestDatabase.Create()
    End Sub

    ' Forms build it from My.Settings.BrirobexConnectionString, which TestDatabase points here.
    Private Shared Function OpenContext() As ModelContext
        Dim context As New ModelContext(TestDatabase.ConnectionString)
        ' Open reports success as a Boolean, so a connection that cannot be opened fails the test
        ' here rather than at the first query.
        Assert.True(context.Open())
        Return context
    End Function

    <Fact>
    Public Sub EntityIsInsertedListedUpdatedAndDeleted()
        Using model = OpenContext()
            Dim zona As New ZonasTable(model) With {.Descricao = "Norte", .Mercado = "PT"}
            ' For an insert, Save returns the new key; 1 shows the identity of ZONAS starts at 1
            ' on the created database.
            Dim id = zona.Save()
            Assert.Equal(1L, CLng(id))

            Dim context As New EntityContext(Of ZonasTable)(model, New ZonasTable(model, Nothing, Nothing))
            ' List takes filters, sort order and a third argument, all Nothing here, and returns a
            ' dictionary keyed by the entity key as text, so "1" picks the zone just saved.
            Dim listed = context.List(Nothing, Nothing, Nothing)("1")
            Assert.Equal("Norte", listed.Descricao)

            listed.Descricao = "Sul"
            ' On an entity that already has its key, Save updates the row and returns True instead
            ' of a new key.
            Assert.Equal(True, listed.Save())
            Assert.Equal("Sul", TestDatabase.Scalar("SELECT Descricao FROM ZONAS WHERE Codigo = 1"))

            Assert.True(listed.Delete())
            ' After Delete, the unfiltered list has nothing left.
            Assert.Empty(context.List(Nothing, Nothing, Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub AnInsertedEntityWithAnIntegerKeyHoldsItsNewKey()
        Using model = OpenContext()
            Dim zona As New ZonasTable(model) With {.Descricao = "Norte", .Mercado = "PT"}
            Assert.Equal(1L, CLng(zona.Save()))
            ' Besides returning the key, Save writes the generated identity back into Codigo.
            Assert.Equal(1, zona.Codigo)
        End Using
    End Sub

    <Fact>
    Public Sub AnEntityWithAFractionalDecimalKeyIsRefreshedByItsWholeKey()
        ' A polyline's lines are keyed below it: line 15.003 belongs to shape 15.
        TestDatabase.Execute("INSERT INTO CodExtCliDxfDrawDetail (Id, DxfDrawId, InternalId) VALUES (15, 1, 1), (15.003, 1, 3)")
        Using model = OpenContext()
            Dim line As New CodExtCliDxfDrawDetailTable(model, 15.003D)
            ' Refresh reads by the full decimal key 15.003, so it loads InternalId 3; matching on
            ' the whole part 15 would have loaded the shape's row with InternalId 1.
            Assert.True(line.Refresh())
            Assert.Equal(3D, line.InternalId)
        End Using
    End Sub

    <Fact>
    Public Sub ACustomerWithoutAZoneGetsABlankZone()
        TestDatabase.Execute("INSERT INTO CLIENTES (Codigo_Manual, Nome_Cliente, Tipo_Cliente, Activo, Zona_Cliente) VALUES ('C1', 'Cliente Um', 1, 1, NULL)")
        Using model = OpenContext()
            ' The customer is looked up by Codigo_Manual "C1" alone, with the other key left as
            ' Nothing.
            Dim cliente As New ClientesTable(model, Nothing, "C1")
            Assert.True(cliente.Refresh())
            Dim zona = cliente.GetZona()
            Assert.NotNull(zona)
            ' With Zona_Cliente NULL, GetZona still returns an object, with Codigo 0, rather than
            ' Nothing.
            Assert.Equal(0, zona.Codigo)
        End Using
    End Sub

    <Fact>
    Public Sub ADrawingWithoutShapesIsCopiedToALine()
        TestDatabase.Execute("INSERT INTO CodExtCliDxfDraw (Id, Name, ShapesCount, ShapePolylinesLinesCount) VALUES (7, 'Vazio', 0, 0)")
        Using model = OpenContext()
            Dim desenho As New CodExtCliDxfDrawTable(model, 7L)
            Assert.True(desenho.Refresh())
            Dim copia = desenho.CopyToDxfDraw(42)
            Assert.NotNull(copia)
            Assert.Equal("Vazio", copia.Name)
        End Using
    End Sub

    <Fact>
    Public Sub ListFiltersLikeAndSortsAsAsked()
        TestDatabase.Execute("INSERT INTO ZONAS (Descricao, Mercado) VALUES ('Norte', 'PT'), ('Sul', 'PT'), ('Porto', 'PT')")
        Using model = OpenContext()
            Dim context As New EntityContext(Of ZonasTable)(model, New ZonasTable(model, Nothing, Nothing))

            ' "%or%" is a LIKE pattern, so Norte and Porto match and Sul does not; sorting
            ' Descricao DESC then puts Porto before Norte.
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
            ' ExecuteNonQuery reports failure through ok instead of throwing, so the test can go
            ' on to roll back.
            model.ExecuteNonQuery("INSERT INTO ZONAS (Descricao, Mercado) VALUES ('Norte', 'PT')", Nothing, ok)
            Assert.True(ok)

            ' The seed already holds department ADM, so its key refuses a second one.
            model.ExecuteNonQuery("INSERT INTO DEPARTAMENTOS (Codigo, Descricao) VALUES ('ADM', 'Outro')", Nothing, ok)
            Assert.False(ok)
            Assert.True(model.RollbackTransaction())
        End Using

        ' Checked after the context is disposed and on another connection: the zone inserted
        ' successfully inside the transaction is gone, so the rollback covered the statement that
        ' had worked.
        Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM ZONAS")))
    End Sub

    <Fact>
    Public Sub AdapterSavesAnEditAndRefusesARowChangedBySomeoneElse()
        TestDatabase.Execute("INSERT INTO AGFORMAS (Desccricao, VAgrav, VMin) VALUES ('Circulo', 10, 1)")
        Dim data As New Brirobex.BrirobexDataset()
        Dim adapter As New Brirobex.BrirobexDatasetTableAdapters.AGFORMASTableAdapter()
        ' Fill returns the number of rows read, one here.
        Assert.Equal(1, adapter.Fill(data.AGFORMAS))

        data.AGFORMAS(0).VAgrav = 12D
        Assert.Equal(1, adapter.Update(data.AGFORMAS))
        Assert.Equal(12D, CDec(TestDatabase.Scalar("SELECT VAgrav FROM AGFORMAS")))

        ' The row is changed outside the adapter while the DataSet still holds 12 as its original
        ' VAgrav, so the next update finds no row matching that original value, throws
        ' DBConcurrencyException and leaves 15 in place.
        TestDatabase.Execute("UPDATE AGFORMAS SET VAgrav = 15")
        data.AGFORMAS(0).VAgrav = 20D
        Assert.Throws(Of DBConcurrencyException)(Sub() adapter.Update(data.AGFORMAS))
        Assert.Equal(15D, CDec(TestDatabase.Scalar("SELECT VAgrav FROM AGFORMAS")))
    End Sub
End Class
