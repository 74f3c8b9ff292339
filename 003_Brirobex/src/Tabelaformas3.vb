' Declares the controls and private state of a form styled by DotNetBar's Office 2007 form class.
' The controls are panels, labels and text boxes for measurements such as bases, radii, heights,
' diameters and widths, two data grids, a table adapter for the SUB_MOLDES table, and picture
' boxes. As a partial class, these declarations merge with the form's other parts into one type,
' so code there can reach every control here by name. Each control field is Friend and WithEvents,
' so handlers in any part of the class can bind to its events through Handles clauses, and code
' elsewhere in the assembly can read the fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every WithEvents field here, this stays Nothing until an instance is assigned, and any
    ''' handler bound with Handles is reattached whenever the field is assigned again.
    ''' </summary>
    Friend WithEvents PnMolde As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LblDesc_Molde As System.Windows.Forms.Label
    Friend WithEvents LblMolde As System.Windows.Forms.Label
    Friend WithEvents PnDesign As System.Windows.Forms.Panel
    Friend WithEvents PnDados_Mold As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The M12_ prefix shares Panel12's number, but declaring these fields side by side does not
    ''' nest them; each control's parent container is set where the controls are created and added.
    ''' </summary>
    Friend WithEvents M12_Base As System.Windows.Forms.TextBox
    Friend WithEvents M12_Raio As System.Windows.Forms.TextBox
    Friend WithEvents M12_Altura As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Text boxes hold strings only, so any code that uses a measurement from a box like this one
    ''' must parse the text and handle an empty box or text that is not a number.
    ''' </summary>
    Friend WithEvents M1_Diametro As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents M2_Raio As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents M21_Altura2 As System.Windows.Forms.TextBox
    Friend WithEvents M21_Altura1 As System.Windows.Forms.TextBox
    Friend WithEvents M21_Flecha As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents M22_LargSup As System.Windows.Forms.TextBox
    Friend WithEvents M22_LargInf As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Typed adapter from the project's BrirobexDataset for the SUB_MOLDES table. Until it is
    ''' assigned, the field is Nothing and any Fill or query call on it throws a null reference
    ''' exception.
    ''' </summary>
    Friend WithEvents SUB_MOLDESTableAdapter As Brirobex.BrirobexDatasetTableAdapters.SUB_MOLDESTableAdapter
    ''' <summary>
    ''' This is one of two grids on the form, with DGSMoldes being the other, so code must address
    ''' the right field by name.
    ''' </summary>
    Friend WithEvents SUB_MOLDESDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents PnParametrico_Tipo As System.Windows.Forms.Panel
    ''' <summary>
    ''' These generic columns sit beside SUB_MOLDESDataGridView. Which grid owns each column, and
    ''' the data property each binds to, is set where the columns are added.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtLargura As System.Windows.Forms.TextBox
    Friend WithEvents TxtAltura As System.Windows.Forms.TextBox
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The four margin-style boxes (top, left, bottom, right) are separate fields, so code that
    ''' reads them as a set has to read all four.
    ''' </summary>
    Friend WithEvents TxtTop As System.Windows.Forms.TextBox
    Friend WithEvents TxtEsq As System.Windows.Forms.TextBox
    Friend WithEvents TxtBot As System.Windows.Forms.TextBox
    Friend WithEvents TxtDir As System.Windows.Forms.TextBox
    Friend WithEvents M19_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M22_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M20_Med_Entrada As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Parametrico_0 to Parametrico_2 are numbered from zero, so code that picks one by a type
    ''' value needs that value in the range 0 to 2.
    ''' </summary>
    Friend WithEvents Parametrico_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Parametrico_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Parametrico_0 As System.Windows.Forms.PictureBox
    Friend WithEvents DGSMoldes As System.Windows.Forms.DataGridView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents M29_Raio As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_X2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Y2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    ''' <summary>
    ''' These named columns cover a code, a description, two X/Y coordinate pairs and a diameter;
    ''' their order in the grid is set where the columns are added, not by this declaration order.
    ''' </summary>
    Friend WithEvents CodForma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CrdX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CrdY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CrdX2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CrdY2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDiametro As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Private integer that starts at 0 until assigned, so a check on it before assignment sees 0
    ''' rather than an unset marker.
    ''' </summary>
    Private Tipo_Molde As Integer


    ''' <summary>
    ''' Unlike the integer fields, this string starts as Nothing, so calling a string method on it
    ''' before assignment throws.
    ''' </summary>
    Private CMolde As String
    ''' <summary>
    ''' Like Tipo_Molde, this integer starts at 0, and that value cannot be told apart from an
    ''' assigned 0.
    ''' </summary>
    Private TSMolde As Integer
    Private Tipo_SubMolde As String
    ''' <summary>
    ''' This private integer also starts at 0, and being private, only the parts of this partial
    ''' class can change it.
    ''' </summary>
    Private Ln_Sub_molde As Integer
End Class
