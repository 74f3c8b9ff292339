Imports System.Security.Cryptography
Imports System.Text

Namespace Model
	''' <summary>
	''' Maps a record of the "modulos" table, which holds nullable flags paired with description
	''' text and a Hash string, and checks that the flags and the company name still match that
	''' Hash. ValidateHash first requires a loaded, non-deleted record with a non-blank Hash. It
	''' then loads the company through LoadEmpresa and asks BuildModulosHashSignature for both the
	''' canonical text and its RSA-SHA1 signature. The stored Hash, passed through
	''' Funcoes_Partilhadas.SimpleCrypt, must equal that signature and must also verify against the
	''' embedded public key over the same text.
	''' </summary>
	Public Class ModulosTable
		Inherits AbstractEntity

#Region " Fields & Properties "

		Public Property Id As Integer
			Get
				Return _Id
			End Get
			Protected Set(value As Integer)
				_Id = value
			End Set
		End Property
		Private _Id As Integer

		Public Property Modulo1 As Boolean?

		Public Property Descricao1 As String

		Public Property Modulo1A As Boolean?

		Public Property Descricao2 As String

		Public Property Modulo1B As Boolean?

		Public Property Descricao3 As String

		Public Property Modulo1C As Boolean?

		Public Property Descricao4 As String

		Public Property Modulo2 As Boolean?

		Public Property Descricao5 As String

		Public Property Modulo3 As Boolean?

		Public Property Descricao6 As String

		Public Property Modulo4 As Boolean?

		Public Property Descricao7 As String

		Public Property Modulo5 As Boolean?

		Public Property Descricao8 As String

		Public Property Modulo6 As Boolean?

		Public Property Descricao9 As String

		Public Property AssTelefone As Boolean?

		Public Property Descricao10 As String

		Public Property AssRemota As Boolean?

		Public Property Descricao11 As String

		Public Property UpdatesAnuais As Boolean?

		Public Property Descricao12 As String

		Public Property Certificacao2011 As Boolean?

		Public Property Descricao13 As String

		Public Property CertificacaoAbril2012 As Boolean?

		Public Property Descricao14 As String

		Public Property GuiasAT As Boolean?

		Public Property Descricao15 As String

		Public Property MaquinasC As Boolean?

		Public Property Descricao16 As String

		Public Property Modulo3A As Boolean?

		Public Property Modulo3B As Boolean?

		Public Property Descricao3A As String

		Public Property Descricao3B As String

		Public Property Modulo1D As Boolean?

		Public Property Descricao1D As String

		Public Property Modulo1E As Boolean?

		Public Property Descricao1E As String

		Public Property Hash As String

#End Region ' Fields & Properties

		''' <summary>
		''' Both identifiers go unchanged to the AbstractEntity constructor.
		''' </summary>
		Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional id2 As Object = Nothing)
			MyBase.New(modelContext, id, id2)
		End Sub

		''' <summary>
		''' Declares table "modulos" with key "Id" and no auto-numbering. Each description column is
		''' sized to 300 characters and Hash to 255.
		''' </summary>
		Protected Overrides Sub TableMetaSetup()
			TableName = "modulos"
			TableKey = "Id"
			TableIsKeyAuto = False

			TableFieldTextSizes.Add("Descricao1", 300)
			TableFieldTextSizes.Add("Descricao2", 300)
			TableFieldTextSizes.Add("Descricao3", 300)
			TableFieldTextSizes.Add("Descricao4", 300)
			TableFieldTextSizes.Add("Descricao5", 300)
			TableFieldTextSizes.Add("Descricao6", 300)
			TableFieldTextSizes.Add("Descricao7", 300)
			TableFieldTextSizes.Add("Descricao8", 300)
			TableFieldTextSizes.Add("Descricao9", 300)
			TableFieldTextSizes.Add("Descricao10", 300)
			TableFieldTextSizes.Add("Descricao11", 300)
			TableFieldTextSizes.Add("Descricao12", 300)
			TableFieldTextSizes.Add("Descricao13", 300)
			TableFieldTextSizes.Add("Descricao14", 300)
			TableFieldTextSizes.Add("Descricao15", 300)
			TableFieldTextSizes.Add("Descricao16", 300)
			TableFieldTextSizes.Add("Descricao3A", 300)
			TableFieldTextSizes.Add("Descricao3B", 300)
			TableFieldTextSizes.Add("Descricao1D", 300)
			TableFieldTextSizes.Add("Descricao1E", 300)
			TableFieldTextSizes.Add("Hash", 255)
		End Sub

		Public Function ValidateHash() As Boolean
			' Fails when the record has no id, was never loaded from the database, or is marked
			' deleted.
			If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then
				Return False
			End If
			If IsNothing(Hash) Then Return False
			If Hash.Trim.Length = 0 Then Return False

			' Any company problem shows a message box and returns False, so this method is not
			' silent in a UI context.
			Dim empresa As EmpresaTable = LoadEmpresa()
			If IsNothing(empresa) Then
				MessageBox.Show("Erro reading company!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return False
			End If
			If IsNothing(empresa.CompanyName) Then
				MessageBox.Show("Error verifying company name!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Return False
			End If
			If (empresa.CompanyName.Trim.Length = 0) Then
				MessageBox.Show("Error verifying company name (empty)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Return False
			End If

			Dim text As String = String.Empty
			Dim builtHash As String = Nothing
			Dim readHash As String = Nothing
			Dim rsaProvider As RSACryptoServiceProvider = Nothing
			Dim encoder As Encoding = Nothing
			Dim textBytes As Byte() = Nothing
			Dim signature As Byte() = Nothing

			Try
				' Any failure to build the verifying key from the XML ends validation with False.
				rsaProvider = New RSACryptoServiceProvider
				rsaProvider.FromXmlString("<RSAKeyValue><Modulus>z+BNykeC0tOdC55p2G+FMO4dPjH7WxVVFzmNNtLyF2q0/y0h4NkeJoLNs0g1wo/HApJD5wR2BCa6RcRhisAmQQthoT84pqeSEhOL5h65Z9EeA90xmmFTh9sOHUta86Nz6WVwqI4kQLK9kY28i/1W089AKMiWfExwh2OMmiiCGuk=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>")
			Catch ex As Exception
				Return False
			End Try

			' BuildModulosHashSignature fills text ByRef with the canonical string that was
			' signed. It returns Nothing when the signing key cannot be loaded.
			builtHash = BuildModulosHashSignature(empresa, text)
			If IsNothing(builtHash) Or IsNothing(text) Then Return False

			' The stored Hash passes through SimpleCrypt before comparison. The comparison is an
			' exact, case-sensitive string match against the freshly built base64 signature.
			readHash = Funcoes_Partilhadas.SimpleCrypt(Me.Hash)
			If builtHash <> readHash Then
				Return False
			End If

			' hash matches, only remaining thing is to validate the signature in hash
			encoder = System.Text.Encoding.GetEncoding("Windows-1252")
			' The encoding must be the same Windows-1252 used in BuildModulosHashSignature, or the
			' bytes differ and verification fails.
			textBytes = encoder.GetBytes(text)
			' readHash equals builtHash at this point, and builtHash came from ToBase64String, so
			' it decodes.
			signature = Convert.FromBase64String(readHash)

			' Hashes textBytes with SHA1 and checks the signature against the public key loaded
			' above.
			Return rsaProvider.VerifyData(textBytes, "SHA1", signature)
		End Function

		''' <summary>
		''' Builds the text as the company name, then "@", then one character per flag in a fixed
		''' order: "1" for True, "0" for False, "2" for Nothing. For example, company "ACME" with
		''' Modulo1 True, Modulo1A Nothing and the other 18 flags False gives "ACME@12" followed by
		''' 18 zeros. This order differs from the declaration order, and changing it alters every
		''' signature.
		''' </summary>
		Private Function BuildModulosHashSignature(ByRef empresa As EmpresaTable, ByRef hashText As String) As String
			If IsNothing(Id) Then
				Return Nothing
			End If

			Dim text As String = String.Empty
			Dim rsaProvider As RSACryptoServiceProvider = Nothing
			Dim encoder As Encoding = Nothing
			Dim textBytes As Byte() = Nothing

			' Chr(64) is the "@" separator between the company name and the flag digits.
			hashText = empresa.CompanyName & Chr(64)
			hashText &= If(IsNothing(Me.Modulo1), "2", If(Me.Modulo1, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo1A), "2", If(Me.Modulo1A, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo1B), "2", If(Me.Modulo1B, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo1C), "2", If(Me.Modulo1C, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo1D), "2", If(Me.Modulo1D, "1", "0"))
			hashText &= If(IsNothing(Me.GuiasAT), "2", If(Me.GuiasAT, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo2), "2", If(Me.Modulo2, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo3), "2", If(Me.Modulo3, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo3A), "2", If(Me.Modulo3A, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo3B), "2", If(Me.Modulo3B, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo4), "2", If(Me.Modulo4, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo5), "2", If(Me.Modulo5, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo6), "2", If(Me.Modulo6, "1", "0"))
			hashText &= If(IsNothing(Me.AssTelefone), "2", If(Me.AssTelefone, "1", "0"))
			hashText &= If(IsNothing(Me.AssRemota), "2", If(Me.AssRemota, "1", "0"))
			hashText &= If(IsNothing(Me.Modulo1E), "2", If(Me.Modulo1E, "1", "0"))
			hashText &= If(IsNothing(Me.MaquinasC), "2", If(Me.MaquinasC, "1", "0"))
			hashText &= If(IsNothing(Me.Certificacao2011), "2", If(Me.Certificacao2011, "1", "0"))
			hashText &= If(IsNothing(Me.CertificacaoAbril2012), "2", If(Me.CertificacaoAbril2012, "1", "0"))
			hashText &= If(IsNothing(Me.UpdatesAnuais), "2", If(Me.UpdatesAnuais, "1", "0"))

			Try
				' If the signing key cannot be loaded, Nothing is returned, which ValidateHash
				' treats as invalid.
				rsaProvider = New RSACryptoServiceProvider
				rsaProvider.FromXmlString("RSA_PRIVATE_KEY_XML_PLACEHOLDER")
			Catch ex As Exception
				Return Nothing
			End Try

			encoder = System.Text.Encoding.GetEncoding("Windows-1252")
			textBytes = encoder.GetBytes(hashText)

			' SignData with SHA1 uses PKCS#1 v1.5 padding, which is deterministic. The same text
			' and key therefore always give the same base64 string, which is what lets
			' ValidateHash compare strings directly.
			Return Convert.ToBase64String(rsaProvider.SignData(textBytes, "SHA1"))
		End Function

		''' <summary>
		''' Lists every EmpresaTable row and returns the last value in the dictionary's enumeration
		''' order. It returns Nothing when the list is null or empty.
		''' </summary>
		Private Function LoadEmpresa() As EmpresaTable
			Dim ctx As EntityContext(Of EmpresaTable) = New EntityContext(Of EmpresaTable)(Me.ModelContext, New EmpresaTable(Me.ModelContext, Nothing, Nothing))
			Dim results As Dictionary(Of String, EmpresaTable) = ctx.List(Nothing, Nothing, Nothing)
			If IsNothing(results) Then
				Return Nothing
			End If
			If results.Count = 0 Then
				Return Nothing
			End If
			Return results.Values.Last
		End Function

		''' <summary>
		''' Performs a shallow copy, so any reference-typed members are shared with the original
		''' rather than duplicated.
		''' </summary>
		Public Overrides Function Clone() As Object
			Return Me.MemberwiseClone()
		End Function
	End Class

End Namespace
