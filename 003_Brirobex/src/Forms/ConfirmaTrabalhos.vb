''' <summary>
''' Confirmation of the works (DOCUMENTO_WORK_LN) still not done: the user ticks Pronto on the
''' works carried out and saves.
''' </summary>
Public Class ConfirmaTrabalhos
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Confirmar Trabalhos", "DOCUMENTO_WORK_LN", "CodAuto", True,
                   "CodAuto, CodigoCB, CodLinhaDocumento, Codwork, Quantidade, Valor, CodBarras, Cod_Lote, Pronto")
        Filtrar("Pronto", False)
    End Sub

End Class
