' Maps rows of the funcionarios table onto an AbstractEntity subclass. The public properties hold
' the row's values. TableMetaSetup supplies the table name, sets Codigo as the auto key and gives
' length limits for the string columns. Codigo can be read by anyone but assigned only from this
' class or its subclasses, so outside code cannot set the key directly. Most non-string columns
' are nullable, so a missing value stays Nothing.
Imports Brirobex.DataSource

Namespace Model

	Public Class FuncionariosTable
		Inherits AbstractEntity

#Region "Fields"

		''' <summary>
		''' The Protected setter lets callers read the key but not assign it; only this class and
		''' its subclasses can set it.
		''' </summary>
		Public Property Codigo As Integer
			Get
				Return _Codigo
			End Get
			Protected Set(value As Integer)
				_Codigo = value
			End Set
		End Property
		''' <summary>
		''' An explicit backing field is needed because the property's setter has narrower access
		''' than its getter.
		''' </summary>
		Private _Codigo As Integer

		Public Property Nome As String
		Public Property Apelido As String
		Public Property User_Pass As String
		Public Property Departamento As String
		''' <summary>
		''' Foto is typed Object, so it accepts any value and callers must cast it when they read
		''' it.
		''' </summary>
		Public Property Foto As Object
		Public Property Morada As String
		Public Property Localidade As String
		Public Property Cod_Postal As String
		Public Property Cidade As String
		Public Property Distrito As String
		Public Property Email As String
		Public Property Telefone As String
		Public Property Telemovel As String
		Public Property NIF As String
		''' <summary>
		''' These nullable types let a column hold Nothing, which is kept apart from 0, False or a
		''' default date.
		''' </summary>
		Public Property Data_Criacao As Date?
		Public Property Criado_por As String
		Public Property IRS_IRC As [Single]?
		Public Property Activo As Boolean?
		Public Property Nome_Banco As String
		Public Property NIB As String
		Public Property Morada_Banco As String
		Public Property Localidade_Banco As String
		Public Property Cod_Postal_Banco As String
		Public Property Distrito_Banco As String
		Public Property Vendedor As Boolean?
		Public Property Comissao_1 As [Single]?
		Public Property Comissao_2 As [Single]?
		Public Property Metodo_Comissao_1 As Short?
		Public Property Metodo_Comissao_2 As Short?
		Public Property Metodo_Comissao_3 As Short?
		Public Property Alt_Percent_comissao_1 As Boolean?
		Public Property Alt_Percent_comissao_2 As Boolean?
		Public Property Alt_Percent_comissao_3 As Boolean?
		Public Property Calc_Base_Comissao_1 As Boolean?
		Public Property Calc_Base_Comissao_2 As Boolean?
		Public Property Grupo_Clientes As Short?
		Public Property Sec_Code As String
		Public Property User_Level As Short?
		Public Property NSS As String
		Public Property CodContabilistico As String

#End Region

		Public Sub New(modelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
			MyBase.New(modelContext, id, id2)
		End Sub

		Protected Overrides Sub TableMetaSetup()
			TableName = "funcionarios"
			TableKey = "Codigo"
			TableKey2 = Nothing
			TableIsKeyAuto = True

			' Only string columns get a length limit. Foto and the nullable numeric, date and
			' boolean columns have no entry, and these literal keys must be kept in step with the
			' property names by hand.
			TableFieldTextSizes.Add("Nome", 50)
			TableFieldTextSizes.Add("Apelido", 30)
			TableFieldTextSizes.Add("User_Pass", 128)
			TableFieldTextSizes.Add("Departamento", 3)
			TableFieldTextSizes.Add("Morada", 50)
			TableFieldTextSizes.Add("Localidade", 20)
			TableFieldTextSizes.Add("Cod_Postal", 8)
			TableFieldTextSizes.Add("Cidade", 20)
			TableFieldTextSizes.Add("Distrito", 20)
			TableFieldTextSizes.Add("Email", 50)
			TableFieldTextSizes.Add("Telefone", 20)
			TableFieldTextSizes.Add("Telemovel", 20)
			TableFieldTextSizes.Add("NIF", 12)
			TableFieldTextSizes.Add("Criado_por", 50)
			TableFieldTextSizes.Add("Nome_Banco", 30)
			TableFieldTextSizes.Add("NIB", 25)
			TableFieldTextSizes.Add("Morada_Banco", 50)
			TableFieldTextSizes.Add("Localidade_Banco", 20)
			TableFieldTextSizes.Add("Cod_Postal_Banco", 8)
			TableFieldTextSizes.Add("Distrito_Banco", 20)
			TableFieldTextSizes.Add("Sec_Code", 128)
			TableFieldTextSizes.Add("NSS", 12)
			TableFieldTextSizes.Add("CodContabilistico", 3)
		End Sub

		Public Overrides Function Clone() As Object
			Throw New NotImplementedException()
		End Function

	End Class
End Namespace
