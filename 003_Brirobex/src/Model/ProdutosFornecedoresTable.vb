Imports System.Data
Imports System.Data.SqlClient

Namespace Model
    Public Class ProdutosFornecedoresTable
        Inherits AbstractEntity

        Private _CodAuto As Int64
        Public Property CodAuto As Int64
            Get
                Return _CodAuto
            End Get
            Protected Set(value As Int64)
                _CodAuto = value
            End Set
        End Property
        Public Property CodProduto As String
        Public Property CodFornecedor As Integer?
        Public Property Preco As Decimal?
        Public Property Data_Inicial As Date?
        Public Property Data_Final As Date?
        Public Property Fixo As Boolean?
        Public Property NomeFornecedor As String
        Public Property Ref_Forn As String
        Public Property Stock As Decimal?
        Public Property CodPrdAuto As Long?
        Public Property PrecoData As DateTime?
        Public Property PrecoDoc As String

        Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
            MyBase.New(modelContext, id, id2)
        End Sub

        Protected Overrides Sub TableMetaSetup()
            TableName = "produtos_fornecedores"
            TableKey = "CodAuto"
            TableIsKeyAuto = True
            TableFieldTextSizes.Add("CodProduto", 30)
            TableFieldTextSizes.Add("NomeFornecedor", 150)
            TableFieldTextSizes.Add("Ref_Forn", 50)
            TableFieldTextSizes.Add("PrecoDoc", 20)
            TableFieldDecimalSizes.Add("Preco", 18.3D)
            TableFieldDecimalSizes.Add("Stock", 18.3D)
        End Sub

        Public Function GetFornecedor() As FornecedoresTable
            ' Or does not short-circuit, so all three checks run. An entity with no key, one never
            ' loaded from the database, or one marked deleted gets no supplier.
            If (IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted) Then Return Nothing
            ' A null supplier becomes "" and an integer becomes its text form, for example 42
            ' becomes "42". That text is passed as the second id, not the first.
            Dim keyId As String = If(IsNothing(CodFornecedor), "", CodFornecedor)
            Dim objFornecedores As New Brirobex.Model.FornecedoresTable(Me.ModelContext, Nothing, keyId)
            ' With no supplier code the caller gets a fresh, initialised, empty supplier instead
            ' of Nothing, and the object built just above is dropped.
            If keyId.Trim = "" Then
                objFornecedores = New Brirobex.Model.FornecedoresTable(Me.ModelContext, Nothing, Nothing)
                objFornecedores.Init()
                Return objFornecedores
            End If
            ' Nothing here means the supplier row could not be loaded, which is different from the
            ' empty supplier returned for a missing code.
            If Not objFornecedores.Refresh Then
                Return Nothing
            End If
            Return objFornecedores
        End Function

        Public Function GetLastPriceFromProdutoCode(produtoCode As String) As Decimal
            Dim sqlOk As Boolean = False
            Dim queryResult As Object
            Dim sSQL As String = String.Empty
            Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)

            ' ISNULL turns the no-match case into 0. The subquery takes the newest row by
            ' PrecoData and skips rows without a supplier.
            sSQL += "SELECT ISNULL(("
            sSQL += "    SELECT TOP(1)"
            sSQL += "        Preco"
            sSQL += "    FROM Produtos_Fornecedores"
            sSQL += "    WHERE"
            sSQL += "        CodFornecedor IS NOT NULL AND"
            sSQL += "        CodProduto = @CodProduto"
            sSQL += "    ORDER BY PrecoData DESC"
            sSQL += "), 0) AS Preco"

            ' The product code goes in as a VarChar(50) parameter rather than being joined into
            ' the SQL text.
            parameters.Add(New SqlClient.SqlParameter("@CodProduto", SqlDbType.VarChar, 50), produtoCode)

            queryResult = ModelContext.ExecuteScalar(sSQL, parameters, sqlOk)

            ' A failed query is logged and returns -1, so callers can tell an error apart from 0,
            ' which means no priced row.
            If Not sqlOk Then
                ModelContext.LogException(ModelContext.LastException)
                Return -1
            End If

            Return CDec(queryResult)
        End Function

        Public Overrides Function Clone() As Object
            Throw New NotImplementedException()
        End Function
    End Class

End Namespace
