' Deletes, for one given code, the AGRAVAMENTOS_LINHA rows whose description is "Área minima".
Imports System.Data.SqlClient

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Apagar Documentos"


    Private Sub Apaga_linhas_Area_Minima(ByVal CodLinha As String)

        ' A Nothing code becomes empty, and single quotes are doubled so the value stays inside
        ' the SQL string literal.
        Funcoes_Partilhadas.Executa_Query_Sem_Retorno_Sem_OK("DELETE FROM  AGRAVAMENTOS_LINHA WHERE CODIGO = '" & If(CodLinha, "").Replace("'", "''") & "' AND DESCRICAO = '" & "Área minima" & "'", "", "Erro ao apagar linhas de área minima!")

    End Sub

#End Region

End Class
