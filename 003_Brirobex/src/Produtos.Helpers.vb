Imports System.Data.SqlClient
Imports MessageBox = BrirobexComponents.MessageBox

' Members that Gravar_Artigo (Produtos.GravarArtigo.vb) calls: the automatic weight, the price-table
' lines of the saved product and the category tree.
Partial Public Class Produtos
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>With "weight automatic" ticked, the weight is recomputed from the sizes and thicknesses.</summary>
    Private Sub Calcula_Preco_Peso()
        If ChkPesoAuto.Checked Then
            PesoTextBox.Text = GetPesoAuto().ToString
        End If
    End Sub

    ''' <summary>
    ''' Keeps the price tables in step with a saved product: lines of its former code follow a code
    ''' change, and every table without a line for it gets one at the product's base price.
    ''' </summary>
    Private Sub Verifica_Tabela_Precos(ByVal codigoAnterior As String, ByVal categoriaAnterior As String)
        Dim codigo As String = CodigoTextBox.Text.Trim
        If codigo.Length = 0 Then Exit Sub
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                cn.Open()
                If Not String.IsNullOrEmpty(codigoAnterior) AndAlso codigoAnterior.Trim <> codigo Then
                    Using cmd As New SqlCommand("UPDATE TBPRECOS_LN SET CodProduto = @Codigo WHERE CodProduto = @CodigoAnterior", cn)
                        cmd.Parameters.AddWithValue("@Codigo", codigo)
                        cmd.Parameters.AddWithValue("@CodigoAnterior", codigoAnterior.Trim)
                        cmd.ExecuteNonQuery()
                    End Using
                End If
                Using cmd As New SqlCommand("INSERT INTO TBPRECOS_LN (Id_CB, CodProduto, Preco, Preco_Duplo, Preco_Triplo, Preco_Chapa, DESCONTO) " &
                                            "SELECT cb.ID, p.Codigo, 0, 0, 0, 0, 0 FROM TBPRECOS_CB cb INNER JOIN PRODUTOS p ON p.Codigo = @Codigo " &
                                            "WHERE NOT EXISTS (SELECT 1 FROM TBPRECOS_LN ln WHERE ln.Id_CB = cb.ID AND ln.CodProduto = @Codigo)", cn)
                    cmd.Parameters.AddWithValue("@Codigo", codigo)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Erro ao actualizar as tabelas de preços do artigo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>Categories with their products, as in the price tables' tree.</summary>
    Private Function Arvore()
        Dim ds As New DataSet
        Using connectionObj As New SqlConnection(My.Settings.BrirobexConnectionString)
            Using cmd1 As New SqlDataAdapter("SELECT Descricao FROM Categorias ORDER BY Descricao", connectionObj),
                  cmd2 As New SqlDataAdapter("SELECT DISTINCT Descricao, Categoria FROM Produtos", connectionObj)
                cmd1.Fill(ds, "Categorias")
                cmd2.Fill(ds, "Produtos")
            End Using
        End Using
        With Me.TreeView1
            .BeginUpdate()
            .Nodes.Clear()
            For Each categoria As DataRow In ds.Tables("Categorias").Rows
                Dim catNode As TreeNode = .Nodes.Add(categoria("Descricao").ToString())
                catNode.NodeFont = New Font(.Font, FontStyle.Bold)
                For Each produto As DataRow In ds.Tables("Produtos").Select("Categoria = '" & categoria("Descricao").ToString().Replace("'", "''") & "'")
                    catNode.Nodes.Add(produto("Descricao").ToString())
                Next
            Next
            .EndUpdate()
            If .Nodes.Count > 0 Then .Nodes(0).EnsureVisible()
        End With
        Return 0
    End Function

End Class
