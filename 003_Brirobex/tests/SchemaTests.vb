' The database made from 003_Brirobex/sql on the SQL Server stand-in, read by a job's own SQL.
Public Class SchemaTests

    <Fact>
    Public Sub ClientesListQueryReadsTheCustomersInCodeOrder()
        TestDatabase.Create()
        TestDatabase.Execute("INSERT INTO CLIENTES (Nome_Cliente, Codigo_Manual) VALUES ('Dez', '10')")
        TestDatabase.Execute("INSERT INTO CLIENTES (Nome_Cliente, Codigo_Manual) VALUES ('Nove', '9')")
        Dim data As New Brirobex.BrirobexDataset()
        Dim adapter As New Brirobex.BrirobexDatasetTableAdapters.CLIENTESTableAdapter()

        Assert.Equal(2, adapter.Fill(data.CLIENTES))

        Assert.Equal({"9", "10"}, data.CLIENTES.Select(Function(r) r.Codigo_Manual))
        ' The schema's default: the typed row refuses to read a NULL flag.
        Assert.False(data.CLIENTES(0).Activo)
    End Sub
End Class
