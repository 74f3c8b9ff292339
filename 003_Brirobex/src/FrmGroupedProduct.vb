' Declares the designer-built part of a grouped-product form that inherits a simple master-detail
' view: it disposes its component container, declares the grid columns for four levels of data
' (header, body, detail and work), and holds the SQL text and working state the rest of the form
' uses. The listing query filters GroupedProductHeader rows by a substring of Code or Description,
' and a separate query counts all header rows. For the body, detail and work levels it keeps a
' current entity, an ordered dictionary of entities and a DataTable layout for the grids.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGroupedProduct
    Inherits Brirobex.View.FrmSimpleMasterDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base class dispose run even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization, and the managed
            ' components are left alone; the container may also be Nothing if no designer
            ' components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnDetailCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TxtWorkDescription As System.Windows.Forms.TextBox
    Friend WithEvents TxtDetailProductDescription As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Work-level grid columns; each carries a Work prefix and mirrors the fields kept for work
    ''' rows, including SUUID and STag.
    ''' </summary>
    Friend WithEvents GroupedProductWorkID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductWorkDetailID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductWorkWorkCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductWorkQuantity As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductWorkSUUID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductWorkSTag As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    ''' <summary>
    ''' Detail-level grid columns, with the same SUUID and STag pair as the work and body levels.
    ''' </summary>
    Friend WithEvents GroupedProductDetailID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductDetailBodyID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductDetailProductType As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductDetailProductCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductDetailSUUID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductDetailSTag As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    ''' <summary>
    ''' Unprefixed columns named ID, Code and Description match the key and filter field names
    ''' declared in the constants below.
    ''' </summary>
    Friend WithEvents ID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents Code As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents Description As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents ChildsCount As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents IsActive As DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn
    Friend WithEvents CreatedAt As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents CreatedBy As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents UpdatedAt As DevComponents.DotNetBar.Controls.DataGridViewDateTimeInputColumn
    Friend WithEvents UpdatedBy As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    ''' <summary>
    ''' Body-level columns, adding Width, Height and Quantity alongside the header link.
    ''' </summary>
    Friend WithEvents GroupedProductBodyID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodyHeaderID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodyProductType As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodyWidth As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodyHeight As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodyQuantity As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodySUUID As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents GroupedProductBodySTag As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn

#Region "Constants"
    ''' <summary>
    ''' Key column name, equal to the unprefixed ID grid column.
    ''' </summary>
    Private Const _IdFieldName As String = "ID"
    ''' <summary>
    ''' Two field names joined by a semicolon, the same two fields the listing query filters on.
    ''' </summary>
    Private Const _FilterFieldNames As String = "Code;Description"
    Private Const _Sql As String = "SELECT * FROM GroupedProductHeader " + _
                                   "WHERE Code LIKE '%' + @Code + '%' OR Description LIKE '%' + @Description + '%' " + _
                                   "ORDER BY Code ASC"
    Private Const _SqlCount As String = "SELECT COUNT(*) FROM GroupedProductHeader"
#End Region

#Region "Attributes"
    Private _locRM As System.Resources.ResourceManager

    'Contendrán los datos temporales en pantalla
    Private _bodyEntity As Brirobex.Model.GroupedProductBodyTable
    Private _detailEntity As Brirobex.Model.GroupedProductDetailTable
    Private _workEntity As Brirobex.Model.GroupedProductWorkTable

    'Contendrán los objetos temporales que se guardan en pantalla
    Private _bodyEntities As System.Collections.Specialized.OrderedDictionary
    ''' <summary>
    ''' OrderedDictionary keeps entries in insertion order and allows lookup both by key and by
    ''' position.
    ''' </summary>
    Private _detailEntities As System.Collections.Specialized.OrderedDictionary
    Private _workEntities As System.Collections.Specialized.OrderedDictionary

    'Se utilizarán para almacenar la estructura de los datasets temporales en los grid
    Private _bodyEntitiesStucture As DataTable
    Private _detailEntitiesStructure As DataTable
    Private _workEntitiesStructure As DataTable
#End Region

End Class
