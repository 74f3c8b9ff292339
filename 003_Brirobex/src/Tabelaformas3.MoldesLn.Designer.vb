Partial Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents M20_Base As System.Windows.Forms.TextBox
    Friend WithEvents M20_AngEnt As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents M19_LargInf As System.Windows.Forms.TextBox
    Friend WithEvents M19_LargSup As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents M10_Base As System.Windows.Forms.TextBox
    Friend WithEvents M10_Altura As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents M11_Base As System.Windows.Forms.TextBox
    Friend WithEvents M11_Raio As System.Windows.Forms.TextBox
    Friend WithEvents M11_Altura As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataRepeater1 As Microsoft.VisualBasic.PowerPacks.DataRepeater
    Friend WithEvents MOLDESLNBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BrirobexDataset As BrirobexDataset
    Friend WithEvents ImagemPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DescricaoLabel1 As System.Windows.Forms.Label
    Friend WithEvents MOLDES_LNTableAdapter As BrirobexDatasetTableAdapters.MOLDES_LNTableAdapter
    Friend WithEvents ItemTemplate As Microsoft.VisualBasic.PowerPacks.DataRepeaterItem
    Friend WithEvents Codigo_AutoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TableAdapterManager As BrirobexDatasetTableAdapters.TableAdapterManager
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents M5_Base As System.Windows.Forms.TextBox
    Friend WithEvents M5_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M7_AlturaEsq As System.Windows.Forms.TextBox
    Friend WithEvents M7_AlturaDir As System.Windows.Forms.TextBox
    Friend WithEvents M6_Base As System.Windows.Forms.TextBox
    Friend WithEvents M6_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M7_Base As System.Windows.Forms.TextBox
    Friend WithEvents M4_Raio As System.Windows.Forms.TextBox
    Friend WithEvents M8_Base As System.Windows.Forms.TextBox
    Friend WithEvents M8_AlturaEsq As System.Windows.Forms.TextBox
    Friend WithEvents M8_AlturaDir As System.Windows.Forms.TextBox
    Friend WithEvents M3_Diametro As System.Windows.Forms.TextBox
    Friend WithEvents M17_Base As System.Windows.Forms.TextBox
End Class
