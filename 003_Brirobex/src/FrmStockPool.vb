''' <summary>
''' Declares the public class FrmStockPool, adding no members or behavior here.
''' </summary>
Public Class FrmStockPool

End Class
