Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Uma classe de recurso de tipo de alta segurança, para pesquisar cadeias de caracteres localizadas etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class WinFormStrings
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
            MyBase.New()
        End Sub
        
        '''<summary>
        '''  Retorna a instância de ResourceManager armazenada em cache usada por essa classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Brirobex.WinFormStrings", GetType(WinFormStrings).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Substitui a propriedade CurrentUICulture do thread atual para todas as
        '''  pesquisas de recursos que usam essa classe de recurso de tipo de alta segurança.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property Pagamento__Check_Letter_Devolution() As String
            Get
                Return ResourceManager.GetString("Pagamento__Check_Letter_Devolution", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__gridMaster__Cod_Cliente() As String
            Get
                Return ResourceManager.GetString("Pagamento__gridMaster__Cod_Cliente", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__gridMaster__Codigo() As String
            Get
                Return ResourceManager.GetString("Pagamento__gridMaster__Codigo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__gridMaster__Data_Emissao() As String
            Get
                Return ResourceManager.GetString("Pagamento__gridMaster__Data_Emissao", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__gridMaster__Desconto() As String
            Get
                Return ResourceManager.GetString("Pagamento__gridMaster__Desconto", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__gridMaster__GrandTotal() As String
            Get
                Return ResourceManager.GetString("Pagamento__gridMaster__GrandTotal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__gridMaster__Nome_Cliente() As String
            Get
                Return ResourceManager.GetString("Pagamento__gridMaster__Nome_Cliente", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__gridMaster__Valor_Pagamento() As String
            Get
                Return ResourceManager.GetString("Pagamento__gridMaster__Valor_Pagamento", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__List() As String
            Get
                Return ResourceManager.GetString("Pagamento__List", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__Payment() As String
            Get
                Return ResourceManager.GetString("Pagamento__Payment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__With_Logo() As String
            Get
                Return ResourceManager.GetString("Pagamento__With_Logo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Pagamento__Without_Logo() As String
            Get
                Return ResourceManager.GetString("Pagamento__Without_Logo", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
