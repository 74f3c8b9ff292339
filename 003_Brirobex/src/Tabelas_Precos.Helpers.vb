Imports System.Data.SqlClient

' The second category/product tree (TreeView2) that the price-table grid's double-click refreshes
' (Tabelas_Precos.Tabelas.vb); its clicks act as TreeView1's do.
Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Fills TreeView2 with categories as bold root nodes and their products as children. Products
    ''' are matched with DataTable.Select rather than a DataRelation, so a product whose category
    ''' has no matching row is simply left out instead of making the build throw.
    ''' </summary>
    Private Sub Arvore2()
        Dim ds As New DataSet
        Using connectionObj As New SqlConnection(My.Settings.BrirobexConnectionString)
            Using cmd1 As New SqlDataAdapter("SELECT Descricao FROM Categorias ORDER BY Descricao", connectionObj),
                  cmd2 As New SqlDataAdapter("SELECT DISTINCT Descricao, Categoria FROM Produtos", connectionObj)
                cmd1.Fill(ds, "Categorias")
                cmd2.Fill(ds, "Produtos")
            End Using
        End Using
        With Me.TreeView2
            .BeginUpdate()
            .Nodes.Clear()
            For Each categoria As DataRow In ds.Tables("Categorias").Rows
                Dim catNode As TreeNode = .Nodes.Add(categoria("Descricao").ToString())
                catNode.NodeFont = New Font(.Font, FontStyle.Bold)
                ' Single quotes are doubled so the filter stays a valid literal; for example, a
                ' category named d'arte becomes Categoria = 'd''arte'.
                For Each produto As DataRow In ds.Tables("Produtos").Select("Categoria = '" & categoria("Descricao").ToString().Replace("'", "''") & "'")
                    catNode.Nodes.Add(produto("Descricao").ToString())
                Next
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub TreeView2_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView2.NodeMouseClick
        ' The node comes from TreeView2's own event, so TreeView1's FullPath test still separates
        ' product nodes from category nodes.
        TreeView1_NodeMouseClick(sender, e)
    End Sub

End Class
