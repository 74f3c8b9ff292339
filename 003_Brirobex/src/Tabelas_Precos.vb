Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView
Imports DevComponents.DotNetBar
Imports Microsoft.Reporting.WinForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Tabelas_Precos
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Being a form-level field, this text outlives each method, so a method that runs a query
    ''' without first assigning it sends whatever the previous method left here.
    ''' </summary>
    Private strSQL As String  'String para por queries SQL
    Private _parentNodeText As String


    Private _modelContext As Model.ModelContext

End Class
