Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChkPagAtrasoBloqueiaDocs As System.Windows.Forms.CheckBox
    Friend WithEvents btnCodigosExternosAgrupados As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Declared without an As clause, so this field is an Object and starts as Nothing. It only
    ''' compiles with Option Strict Off, and every use of it is late-bound. A Boolean test on it
    ''' gives False until a value is assigned.
    ''' </summary>
    Private _isFormLoaded

    'Barra de navegação e menu contextual
    Private m_blnCloseEnabled As Boolean
    ''' <summary>
    ''' Nothing in this declaration creates the context, so it is Nothing until code assigns it. Any
    ''' member access before that fails.
    ''' </summary>
    Private _modelContext As Model.ModelContext

    ''' <summary>
    ''' Also Nothing until assigned, so reads of configuration values depend on that assignment
    ''' having run first.
    ''' </summary>
    Private configuracao As Model.ConfiguracoesTable

    ''' <summary>
    ''' Being a Boolean field, this is False until code sets it, so a freshly created form behaves
    ''' as if no new client is being entered.
    ''' </summary>
    Private NewCliente As Boolean

    'Para abrir o contextmenu
    Private clickedColumn As String

    'Simbolo da moeda gravada no cliente
    Private SimbMoeda As String

    ''' <summary>
    ''' Holds the result of a DataGridView hit test. It is Nothing until assigned, so its members
    ''' can only be read after a hit test has been stored here.
    ''' </summary>
    Private hit As System.Windows.Forms.DataGridView.HitTestInfo

End Class
