Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmSerial
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

End Class
