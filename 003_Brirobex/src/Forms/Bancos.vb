''' <summary>
''' Bancos e contas da empresa: the BANCOS table in the shared code-table editor.
''' </summary>
Public Class Bancos
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Bancos", "BANCOS", "ID", True)
    End Sub

End Class
