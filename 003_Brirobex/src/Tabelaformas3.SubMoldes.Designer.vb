Partial Class Tabelaformas3
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents M17_Altura2 As System.Windows.Forms.TextBox
    Friend WithEvents M17_Altura1 As System.Windows.Forms.TextBox
    Friend WithEvents M14_Raio As System.Windows.Forms.TextBox
    Friend WithEvents M14_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M13_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M13_Raio As System.Windows.Forms.TextBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents M16_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M16_Base As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents M15_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M15_Base As System.Windows.Forms.TextBox
    Friend WithEvents M18_Altura2 As System.Windows.Forms.TextBox
    Friend WithEvents M18_Altura1 As System.Windows.Forms.TextBox
    Friend WithEvents M18_Raio As System.Windows.Forms.TextBox
    Friend WithEvents M9_Base As System.Windows.Forms.TextBox
    Friend WithEvents M9_Altura As System.Windows.Forms.TextBox
    Friend WithEvents M25_LargInf As System.Windows.Forms.TextBox
    Friend WithEvents M25_LargSup As System.Windows.Forms.TextBox
    Friend WithEvents M26_LargSup As System.Windows.Forms.TextBox
    Friend WithEvents M26_LargInf As System.Windows.Forms.TextBox
    Friend WithEvents M27_LargDir As System.Windows.Forms.TextBox
    Friend WithEvents M27_LargEsq As System.Windows.Forms.TextBox
    Friend WithEvents M28_LargDir As System.Windows.Forms.TextBox
    Friend WithEvents M28_LargEsq As System.Windows.Forms.TextBox
    Friend WithEvents PnParametrico_Medidas As System.Windows.Forms.Panel
    Friend WithEvents Txt_X As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Y As System.Windows.Forms.TextBox
    Friend WithEvents TxtDiametro As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents BtnCancelarSM As System.Windows.Forms.Button
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents SUB_MOLDESBindingSource As System.Windows.Forms.BindingSource
End Class
