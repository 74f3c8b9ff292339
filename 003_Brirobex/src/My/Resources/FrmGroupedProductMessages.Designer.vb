Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Uma classe de recurso de tipo de alta segurança, para pesquisar cadeias de caracteres localizadas etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class FrmGroupedProductMessages
        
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
                    resourceMan = New Global.System.Resources.ResourceManager("Brirobex.FrmGroupedProductMessages", GetType(FrmGroupedProductMessages).Assembly)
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
        
        Friend Shared ReadOnly Property Error_Begining_Transaction() As String
            Get
                Return ResourceManager.GetString("Error_Begining_Transaction", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Committing_Transaction() As String
            Get
                Return ResourceManager.GetString("Error_Committing_Transaction", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Deleting_Entity() As String
            Get
                Return ResourceManager.GetString("Error_Deleting_Entity", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Deleting_Product() As String
            Get
                Return ResourceManager.GetString("Error_Deleting_Product", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Deleting_Structure() As String
            Get
                Return ResourceManager.GetString("Error_Deleting_Structure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Deleting_Work() As String
            Get
                Return ResourceManager.GetString("Error_Deleting_Work", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Getting_Server_Date() As String
            Get
                Return ResourceManager.GetString("Error_Getting_Server_Date", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Loading_Entity() As String
            Get
                Return ResourceManager.GetString("Error_Loading_Entity", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Loading_Initial_Data() As String
            Get
                Return ResourceManager.GetString("Error_Loading_Initial_Data", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Loading_Products() As String
            Get
                Return ResourceManager.GetString("Error_Loading_Products", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Loading_Structure() As String
            Get
                Return ResourceManager.GetString("Error_Loading_Structure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Loading_Works() As String
            Get
                Return ResourceManager.GetString("Error_Loading_Works", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Saving_Entity() As String
            Get
                Return ResourceManager.GetString("Error_Saving_Entity", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Saving_Product() As String
            Get
                Return ResourceManager.GetString("Error_Saving_Product", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Saving_Structure() As String
            Get
                Return ResourceManager.GetString("Error_Saving_Structure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Validating_Empty_Code() As String
            Get
                Return ResourceManager.GetString("Error_Validating_Empty_Code", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Validating_Empty_Description() As String
            Get
                Return ResourceManager.GetString("Error_Validating_Empty_Description", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Validating_Empty_Product_For_Structure() As String
            Get
                Return ResourceManager.GetString("Error_Validating_Empty_Product_For_Structure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Validating_Empty_Structure() As String
            Get
                Return ResourceManager.GetString("Error_Validating_Empty_Structure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Validating_Incorrect_Number_Of_Product_For_Structure() As String
            Get
                Return ResourceManager.GetString("Error_Validating_Incorrect_Number_Of_Product_For_Structure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Validating_Incorrect_Number_Of_Works_For_Structure() As String
            Get
                Return ResourceManager.GetString("Error_Validating_Incorrect_Number_Of_Works_For_Structure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Error_Validating_Incorrect_Product_Type_For_Structure() As String
            Get
                Return ResourceManager.GetString("Error_Validating_Incorrect_Product_Type_For_Structure", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Remove_Current_Entity() As String
            Get
                Return ResourceManager.GetString("Remove_Current_Entity", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
